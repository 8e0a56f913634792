' Runs the Navigator's tool, open, paste and mark actions, mostly by confirming with the user,
' calling a dialog or a stored procedure, and then rebuilding the tree or child list. LoadTool
' opens a frmNavigatorTools dialog for one reservation node and reacts to its tool mode with a
' results window, an inventory conflict report, a booking confirmation or a success message. The
' child-grid methods read the rows of gvData and relate them to treChildGridNode, the node whose
' children the grid lists. PasteItems checks the items in aintCopy against the chosen targets,
' collects those targets in aintPaste, and sends both as XML to a stored procedure.
' aintReservations holds reservation IDs and is extended when a reservation is opened or a tool
' reports a reservation that is not yet in it.
#Region " Imports "

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports MenuItem = System.Windows.Forms.MenuItem
#End Region

Partial Public Class frmNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Declarations "

#End Region

#Region " Methods "

#Region " Helper "

    ''' <summary>
    ''' Shows the tool dialog for intType against the given reservation node, then applies the
    ''' follow-up for that tool. blnReservationStatusChange is passed to the dialog and also decides
    ''' whether the dialog's send-confirmation choice is honoured and saved for a status change.
    ''' </summary>
    Private Sub LoadTool(ByVal intType As frmNavigatorTools.Tool, _
                         ByVal treReservationNode As ReservationNode, _
                         ByVal blnReservationStatusChange As Boolean)

        Try
            ' Only one results window is kept open at a time, so any earlier one is closed before
            ' a new tool run can replace the field.
            If Not frmNavigatorToolsResults Is Nothing Then
                frmNavigatorToolsResults.Close()
            End If

            Dim frmTools As New frmNavigatorTools(treReservationNode.ID, intType, treReservationNode.StatusID, treReservationNode.Status, treReservationNode.RatePlanID, treReservationNode.PAMID, treReservationNode.KeepVCTogether, blnReservationStatusChange, treReservationNode.ShowCourseInfo, treReservationNode.ActualEnrollment)

            If frmTools.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.Cancel Then
                ' Cancel normally means nothing happened and the method returns here. A room
                ' change or booking-details add can already be saved when the dialog is cancelled,
                ' for example after RoomChanged is set, so those two cases fall through to the
                ' same refresh as an OK result.
                If (Not (frmTools.ToolMode = frmNavigatorTools.Tool.ChangeRoom AndAlso frmTools.RoomChanged)) AndAlso Not (frmTools.ToolMode = frmNavigatorTools.Tool.AddBookingDetails AndAlso frmTools.BookingDetailsAdded) Then
                    frmTools.Dispose()
                    frmTools = Nothing
                    Exit Sub
                End If
            End If

            ' The first group of modes ends with its own Exit Sub, so it skips the shared tail
            ' below. That tail records the reservation, refills the tree and, for copy and move
            ' modes, selects the target reservation.
            Select Case frmTools.ToolMode
                Case frmNavigatorTools.Tool.ChangeBookingDateTime, _
                    frmNavigatorTools.Tool.ChangeBookingStatus, _
                    frmNavigatorTools.Tool.ChangeRoom

                    Dim dv As DataView = frmTools.Results
                    Dim blnOptionChecked As Boolean

                    If frmTools.ToolMode = frmNavigatorTools.Tool.ChangeBookingStatus AndAlso blnReservationStatusChange Then
                        blnOptionChecked = frmTools.SendConfirmation
                        TELLERAUser.NavigatorBookingStatusChangeSendConfirmation = blnOptionChecked
                    End If

                    ' The filter keeps only rows whose Changed column is 0, so dv.Count is the
                    ' number of bookings the tool did not change.
                    dv.RowFilter = "Changed = 0"

                    ' The results window is skipped only when the user asked to see unchanged
                    ' results alone and every row changed. In that case the tree is still
                    ' refilled.
                    If TELLERAUser.NavigatorToolsShowUnchangedResultsOnly = False OrElse dv.Count > 0 Then
                        ' A confirmation is sent only if the tool changed every booking. For
                        ' example, with three bookings of which one failed, dv.Count is 1 and
                        ' blnOptionChecked becomes False. In the Else branch dv.Count is already
                        ' 0, so the flag keeps the user's choice.
                        If blnOptionChecked Then
                            blnOptionChecked = dv.Count = 0
                        End If

                        ' The results form takes frmTools.Results itself, and FillTree runs before
                        ' Show so the tree is current when the window appears.
                        frmNavigatorToolsResults = New frmNavigatorToolsResults(Me, frmTools.ToolModeDescription, intReservationID, frmTools.Results)
                        frmNavigatorToolsResults.MdiParent = Me.MdiParent

                        FillTree()

                        frmNavigatorToolsResults.Show()
                    Else
                        FillTree()
                    End If

                    If TELLERASettings.CheckResourceInventory Then
                        ' The conflict check uses intReservationID, the Navigator's current
                        ' reservation, and not the ID reported back by the dialog.
                        PrintResourceInventoryConflicts(Me, intReservationID, True)
                    End If

                    If blnOptionChecked Then
                        ' FindReservation is looked up again after FillTree, so the confirmation
                        ' is built from the refreshed tree data.
                        SendConfirmation(FindReservation(intReservationID))
                    End If

                    If frmTools.ToolMode = frmNavigatorTools.Tool.ChangeRoom Then
                        ' Course info is refreshed after a room change only with the classroom
                        ' license and when the reservation still shows course info after the tree
                        ' refill.
                        If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.TELLERAClassroom) AndAlso FindReservation(intReservationID).ShowCourseInfo Then
                            SetCourseInfo()
                        End If
                    End If

                    frmTools.Dispose()
                    frmTools = Nothing
                    Exit Sub

                Case frmNavigatorTools.Tool.CopyReservation, _
                    frmNavigatorTools.Tool.CopyBookings

                    ' blnChangeMade is cleared when any booking was skipped for a building
                    ' closure. The success message is then suppressed, because the closure message
                    ' has already told the user what happened.
                    Dim blnChangeMade As Boolean = True

                    If frmTools.CopyReservationBuildingClosuresCount > 0 Then
                        blnChangeMade = False

                        If frmTools.CopyReservationBuildingClosuresCount = 1 Then
                            MessageBox.Show(frmTools.CopyReservationBuildingClosuresCount & " Booking was not copied due to " & TELLERASettings.BuildingTitleSingular & " Closure.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show(frmTools.CopyReservationBuildingClosuresCount & " Bookings were not copied due to " & TELLERASettings.BuildingTitleSingular & " Closures.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                    ' OrElse skips the inventory check when it is turned off. Otherwise the
                    ' success message appears only if PrintResourceInventoryConflicts returns
                    ' False. For copies the check runs on frmTools.ReservationID, the reservation
                    ' the dialog reports, which can differ from the current one.
                    If (Not TELLERASettings.CheckResourceInventory) OrElse _
                       (Not PrintResourceInventoryConflicts(Me, frmTools.ReservationID, True)) Then
                        If blnChangeMade Then
                            MessageBox.Show("Changes made successfully.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                Case frmNavigatorTools.Tool.MoveBooking, _
                    frmNavigatorTools.Tool.CopyBookingDetails, _
                    frmNavigatorTools.Tool.AddBookingDetails, _
                    frmNavigatorTools.Tool.AddItem
                    If (Not TELLERASettings.CheckResourceInventory) OrElse _
                       (Not PrintResourceInventoryConflicts(Me, intReservationID, True)) Then

                        MessageBox.Show("Changes made successfully.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Case Else
                    MessageBox.Show("Changes made successfully.", "Message", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Select

            ' The reservation reported by the dialog is added to aintReservations once, so
            ' repeated tool runs on the same reservation add no duplicates.
            If aintReservations.Contains(frmTools.ReservationID) = False Then
                aintReservations.Add(frmTools.ReservationID)
            End If

            FillTree()

            ' Copy and move modes can produce or change another reservation, so the tree selection
            ' jumps to the dialog's ReservationID and tmrGroupAlert is re-enabled, as
            ' OpenReservation also does after a selection.
            If frmTools.ToolMode = frmNavigatorTools.Tool.CopyReservation OrElse frmTools.ToolMode = frmNavigatorTools.Tool.CopyBookings OrElse frmTools.ToolMode = frmNavigatorTools.Tool.MoveBooking Then
                SelectReservation(frmTools.ReservationID)
                tmrGroupAlert.Enabled = True
            End If

            frmTools.Dispose()
            frmTools = Nothing

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Child Grid "

    ''' <summary>
    ''' Handles the child grid's New button by the type of treChildGridNode. A reservation gets a
    ''' new booking, a service order gets a new detail item, and a booking gets a popup menu of
    ''' choices from ctxNew. Any other node type does nothing.
    ''' </summary>
    Private Sub NewListItem()

        Try
            Dim treNode As NavigatorNode = treChildGridNode

            If TypeOf treNode Is ReservationNode Then
                AddNewBooking()
            ElseIf TypeOf treNode Is BookingNode Then
                Dim ctxChildNew As New ContextMenu

                ' Reminder, comment, attachment, user-defined-field, drawing and separator entries
                ' are left out of the popup. Every other entry is cloned, because a WinForms
                ' MenuItem can belong to only one menu and adding the original would take it out
                ' of ctxNew.
                For Each mnuNewItem As MenuItem In ctxNew.MenuItems
                    Select Case mnuNewItem.Text
                        Case "Reminder", "Comment", "Attachment", "User Defined Field", "-", "Drawing"
                        Case Else
                            ctxChildNew.MenuItems.Add(mnuNewItem.CloneMenu)
                    End Select
                Next

                ' The popup is placed just below btnChildNew, in pnlChildControls coordinates.
                ctxChildNew.Show(Me.pnlChildControls, New Point(btnChildNew.Left, btnChildNew.Top + btnChildNew.Height))
            ElseIf TypeOf treNode Is ServiceOrderNode Then
                AddNewBookingDetailItem()
            End If

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Opens the focused grid row using the double-click setting, with no forced edit and no forced
    ''' tree selection.
    ''' </summary>
    Private Sub OpenListItem()
        OpenListItem(False, False)
    End Sub
    Private Sub OpenListItem(ByVal blnForceEdit As Boolean)
        OpenListItem(blnForceEdit, False)
    End Sub
    ''' <summary>
    ''' Acts on the focused grid row as a child of treChildGridNode. The row's ID column is used to
    ''' find the matching booking, service order or service order detail node. The item is then
    ''' either edited in place or selected and expanded in the tree.
    ''' </summary>
    Private Sub OpenListItem(ByVal blnForceEdit As Boolean, ByVal blnForceSelectInTree As Boolean)

        Try
            Dim drw As DataRow = gvData.GetFocusedDataRow

            ' A missing focused row, an empty selection or a first selected row that is a group
            ' header all count as nothing selected. The message is raised as an exception with
            ' TELLERAException as the inner exception, so it goes through ErrorHandler.
            If drw Is Nothing OrElse _
                gvData.SelectedRowsCount = 0 OrElse _
                gvData.IsGroupRow(gvData.GetSelectedRows(0)) Then

                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Cursor = Cursors.WaitCursor

            Dim treNode As NavigatorNode = treChildGridNode

            ' The three If blocks test mutually exclusive node types, so at most one runs for a
            ' given node.
            If TypeOf treNode Is ReservationNode Then
                Dim treChildNode As NavigatorNode

                treChildNode = FindBookingNode(treNode, CType(drw.Item("ID"), Integer))

                ' Editing happens only when the caller does not force a tree selection and either
                ' the user's double-click mode is OpenItem or blnForceEdit is set. Otherwise the
                ' child is selected in the tree.
                If Not blnForceSelectInTree Then
                    If TELLERAUser.NavigatorFolderDoubleClickMode = Constants.NavigatorDoubleClickMode.OpenItem OrElse blnForceEdit Then
                        ' After a successful edit, the grid is refilled from the parent node and
                        ' the edited row is selected again by its ID, so the user stays on the
                        ' same item. Exit Sub still runs the Finally, which restores the cursor.
                        If EditItem(treChildNode) Then
                            FillChildList(treNode)
                            grdChildren.Focus()
                            SelectGridViewRow(gvData, CType(treChildNode, BookingNode).ID)
                        End If
                        Exit Sub
                    End If
                End If

                treNavigator.SelectedNode = treChildNode
                treNavigator.SelectedNode.Expand()
                SelectControl(treNavigator)
            End If

            If TypeOf treNode Is BookingNode Then
                Dim treChildNode As NavigatorNode

                treChildNode = FindServiceOrderNode(treNode, CType(drw.Item("ID"), Integer))

                If Not blnForceSelectInTree Then
                    If TELLERAUser.NavigatorFolderDoubleClickMode = Constants.NavigatorDoubleClickMode.OpenItem OrElse blnForceEdit Then

                        If EditItem(treChildNode) Then
                            FillChildList(treNode)
                            grdChildren.Focus()
                            SelectGridViewRow(gvData, CType(treChildNode, ServiceOrderNode).ID)
                        End If
                        Exit Sub
                    End If
                End If

                treNavigator.SelectedNode = treChildNode
                treNavigator.SelectedNode.Expand()
                SelectControl(treNavigator)
            End If

            If TypeOf treNode Is ServiceOrderNode Then
                Dim treChildNode As NavigatorNode

                treChildNode = FindServiceOrderDetailNode(treNode, CType(drw.Item("ID"), Integer))

                If Not blnForceSelectInTree Then
                    If TELLERAUser.NavigatorFolderDoubleClickMode = Constants.NavigatorDoubleClickMode.OpenItem OrElse blnForceEdit Then
                        If EditItem(treChildNode) Then
                            FillChildList(treNode)
                            grdChildren.Focus()
                            SelectGridViewRow(gvData, CType(treChildNode, ServiceOrderDetailNode).ID)
                        End If
                        Exit Sub
                    End If
                End If

                treNavigator.SelectedNode = treChildNode
                treNavigator.SelectedNode.Expand()
                SelectControl(treNavigator)
            End If

        Catch ex As System.Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region " Tools "

#Region " Open "

    ''' <summary>
    ''' Opens the reservation-only search dialog. On OK, the chosen reservation is loaded into the
    ''' tree if it is not already there, and then selected.
    ''' </summary>
    Private Sub OpenReservation()
        Try
            Dim frmNavigatorFind As New frmReservationOpen()

            frmNavigatorFind.ReservationOnly = True

            If frmNavigatorFind.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                ' Scrolling is turned off while the tree may be refilled and the reservation
                ' selected, and is turned back on afterwards.
                treNavigator.Scrollable = False

                ' The chosen reservation becomes the Navigator's current reservation in
                ' intReservationID, which later tool and paste actions pass to the inventory
                ' conflict check.
                intReservationID = frmNavigatorFind.ID

                ' FillTree runs only when a new ID is added; a reservation already listed is just
                ' selected.
                If aintReservations.Contains(intReservationID) = False Then
                    aintReservations.Add(intReservationID)
                    FillTree()
                End If

                SelectReservation(frmNavigatorFind.ID)
                treNavigator.Scrollable = True

                tmrGroupAlert.Enabled = True
            End If

            frmNavigatorFind.Dispose()
            frmNavigatorFind = Nothing

        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Pastes the copied items in aintCopy by copy type. Booking details (service orders) go onto
    ''' bookings, and detail items go into a service order. With no grid rows selected, the target
    ''' is the selected tree node; otherwise the targets are the selected grid rows. Every check
    ''' runs before any database call, so a failed check or a No answer changes nothing.
    ''' </summary>
    Private Sub PasteItems()
        Try
            Dim strMessage As String
            Dim dba As DataAccessComponent
            Dim prc As SqlClient.SqlParameterCollection
            Dim drw As DataRow
            Dim intID As Integer
            Dim objItem As CopiedItem
            Dim blnExists As Boolean
            Dim blnNotAvailable As Boolean

            ' aintPaste is cleared at the start, so targets from an earlier paste are never
            ' reused.
            aintPaste.Clear()

            If gvData.SelectedRowsCount = 0 Then
                Select Case intCopyType
                    Case CopyType.ServiceOrder
                        For Each objItem In aintCopy
                            ' A category the booking already has is allowed but flagged for the
                            ' overwrite warning. A category that is neither existing nor available
                            ' stops the scan and aborts the paste.
                            If CType(treNavigator.SelectedNode, BookingNode).ExistingCategories.Contains(objItem.CategoryID) Then
                                blnExists = True
                            Else
                                If Not CType(treNavigator.SelectedNode, BookingNode).CategoriesAvailable.Contains(objItem.CategoryID) Then
                                    blnNotAvailable = True
                                    Exit For
                                End If
                            End If
                        Next

                        If blnNotAvailable Then
                            Throw New Exception(TELLERASettings.BuildingTitleSingular & " access is not allowed for one or more of the Categories copied.", TELLERAException)
                        End If

                        If blnExists Then
                            strMessage = "One or more Categories already exist on this Booking and will be overwritten. Are you sure you want to paste these Booking Details?"
                        Else
                            strMessage = "Are you sure you want to paste these Booking Details?"
                        End If

                        If MessageBox.Show(strMessage, "Paste Booking Details", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        End If

                        ' For service orders, the target is the booking selected in the tree, so
                        ' the tree selection must be a BookingNode here.
                        aintPaste.Add(CType(treNavigator.SelectedNode, BookingNode).ID)
                    Case CopyType.ServiceOrderDetail
                        For Each objItem In aintCopy
                            ' Each copied detail must belong to the same category as the target
                            ' service order. One mismatch rejects the whole paste.
                            If objItem.CategoryID <> CType(treNavigator.SelectedNode, ServiceOrderNode).CategoryID Then
                                Throw New Exception("Copied items cannot be pasted into this Category.", TELLERAException)
                            End If
                        Next

                        If MessageBox.Show("Are you sure you want to paste these items?", "Paste Items", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        End If

                        aintPaste.Add(CType(treNavigator.SelectedNode, ServiceOrderNode).ID)
                End Select
            Else
                Select Case intCopyType
                    Case CopyType.ServiceOrder
                        For Each objItem In aintCopy
                            ' Every copied item is checked against every selected non-group row.
                            ' Child nodes are built first so that ExistingCategories and
                            ' CategoriesAvailable are filled. A booking with a cross-listed parent
                            ' booking rejects the paste at once.
                            For Each intID In gvData.GetSelectedRows()
                                If (Not gvData.IsGroupRow(intID)) AndAlso gvData.IsValidRowHandle(intID) Then
                                    Dim treBookingNode As BookingNode

                                    treBookingNode = FindBookingNode(treChildGridNode, gvData.GetRowCellDisplayText(intID, "ID"))
                                    treBookingNode.BuildChildNodes()

                                    If treBookingNode.ParentCrossListBookingID <> 0 Then
                                        Throw New Exception("Access to one or more of the selected Bookings is not allowed.", TELLERAException)
                                    End If

                                    If treBookingNode.ExistingCategories.Contains(objItem.CategoryID) Then
                                        blnExists = True
                                    Else
                                        If Not treBookingNode.CategoriesAvailable.Contains(objItem.CategoryID) Then
                                            blnNotAvailable = True
                                            ' This Exit For leaves only the row loop, so the outer
                                            ' check below is needed to stop the item loop as well.
                                            Exit For
                                        End If
                                    End If
                                End If
                            Next

                            If blnNotAvailable Then
                                Exit For
                            End If
                        Next

                        If blnNotAvailable Then
                            Throw New Exception(TELLERASettings.BuildingTitleSingular & " access to one or more of the selected Bookings is not allowed for one or more of the Categories copied.", TELLERAException)
                        End If

                        If blnExists Then
                            strMessage = "One or more Categories already exist and will be overwritten. Are you sure you want to paste these Booking Details?"
                        Else
                            strMessage = "Are you sure you want to paste these Booking Details?"
                        End If

                        If MessageBox.Show(strMessage, "Paste Booking Details", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        End If
                    Case CopyType.ServiceOrderDetail
                        For Each objItem In aintCopy
                            ' With rows selected, detail items are checked only against the
                            ' CategoryID of the focused row, not against each selected row.
                            If Not objItem.CategoryID = gvData.GetFocusedDataRow.Item("CategoryID") Then
                                Throw New Exception("Copied items cannot be pasted into this Category.", TELLERAException)
                            End If
                        Next

                        If MessageBox.Show("Are you sure you want to paste these items?", "Paste Items", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then
                            Exit Sub
                        End If
                End Select

                ' The grid's ID display text is added to aintPaste and converted to an integer,
                ' skipping group rows and invalid handles.
                For Each intID In gvData.GetSelectedRows()
                    If (Not gvData.IsGroupRow(intID)) AndAlso gvData.IsValidRowHandle(intID) Then
                        aintPaste.Add(gvData.GetRowCellDisplayText(intID, "ID"))
                    End If
                Next
            End If

            dba = New DataAccessComponent()
            prc = dba.ParameterCollection()
            Dim dst As New DataSet("Bookings")
            Dim dsoRecords As New DataSet("ServiceOrders")
            Dim dsodRecords As New DataSet("ServiceOrderDetails")

            Select Case intCopyType
                Case CopyType.ServiceOrder

                    ' Each list becomes a DataSet with one Data table whose ID column is written
                    ' as an XML attribute. For example, bookings 5 and 9 give GetXml output of
                    ' <Bookings><Data ID="5" /><Data ID="9" /></Bookings>, which is passed as an
                    ' NVarChar parameter.
                    dst.Tables.Add("Data")
                    dst.Tables("Data").Columns.Add("ID", GetType(String)).ColumnMapping = MappingType.Attribute

                    For Each intID In aintPaste
                        drw = dst.Tables("Data").NewRow
                        drw.Item("ID") = intID
                        dst.Tables("Data").Rows.Add(drw)
                    Next

                    dsoRecords.Tables.Add("Data")
                    dsoRecords.Tables("Data").Columns.Add("ID", GetType(String)).ColumnMapping = MappingType.Attribute

                    For Each objItem In aintCopy
                        drw = dsoRecords.Tables("Data").NewRow
                        drw.Item("ID") = objItem.ID
                        dsoRecords.Tables("Data").Rows.Add(drw)
                    Next

                    prc.Add("@BookingList", SqlDbType.NVarChar).Value = dst.GetXml()
                    prc.Add("@ServiceOrderList", SqlDbType.NVarChar).Value = dsoRecords.GetXml()
                    prc.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

                    dba.Execute("tellera_RES_NavigatorTools_CopyBookingDetails", prc)
                Case CopyType.ServiceOrderDetail

                    dsodRecords.Tables.Add("Data")
                    dsodRecords.Tables("Data").Columns.Add("ID", GetType(String)).ColumnMapping = MappingType.Attribute

                    For Each objItem In aintCopy
                        drw = dsodRecords.Tables("Data").NewRow
                        drw.Item("ID") = objItem.ID
                        dsodRecords.Tables("Data").Rows.Add(drw)
                    Next

                    ' The detail-item procedure takes a single service order ID, the first entry
                    ' in aintPaste. If aintPaste is empty, this index throws, and ErrorHandler
                    ' receives the exception.
                    intID = aintPaste(0)

                    prc.Add("@ServiceOrderID", SqlDbType.Int).Value = intID
                    prc.Add("@ServiceOrderDetailList", SqlDbType.NVarChar).Value = dsodRecords.GetXml()
                    prc.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                    prc.Add("@Source", SqlDbType.Int).Value = Constants.NotificationSource.Navigator
                    prc.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                    dba.Execute("tellera_RES_Navigator_CopyBookingDetailItems", prc)
            End Select

            ' The tree is refilled after either paste. The inventory conflict check then runs only
            ' when both the global setting and blnPrintInventoryConflicts are on.
            FillTree()

            If TELLERASettings.CheckResourceInventory AndAlso blnPrintInventoryConflicts Then
                PrintResourceInventoryConflicts(Me, intReservationID, True)
            End If
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub

#Region " Mark "

    Private Sub MarkAsReviewed()
        MarkAsReviewed(True)
    End Sub
    ''' <summary>
    ''' Sets the reviewed flag of the service orders selected in the grid to blnReviewed. The order
    ''' is: validate the selection, confirm with the user, send all IDs to the stored procedure in
    ''' one call, then rebuild the child list.
    ''' </summary>
    Private Sub MarkAsReviewed(ByVal blnReviewed As Boolean)
        Dim intItemCount As Integer

        Try
            If gvData.SelectedRowsCount = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim strWarning As String = String.Empty
            Dim strErrorText As String = String.Empty
            Dim strStatus As String = "Reviewed"

            If Not blnReviewed Then
                strStatus = "Unreviewed"
            End If

            ' Any non-empty error text left by validation aborts the action before the
            ' confirmation is shown.
            ValidateServiceOrders(strErrorText, intItemCount, strWarning, True, False)

            If Not strErrorText = String.Empty Then
                Throw New Exception(strErrorText, TELLERAException)
            End If

            If MessageBox.Show("Are you sure you want to mark the selected Service Orders as '" & strStatus & "'?", "Mark As " & strStatus, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            Dim arrServiceOrders As New List(Of Integer)
            Dim dba As DataAccessComponent = New DataAccessComponent()
            Dim prc As SqlClient.SqlParameterCollection = dba.ParameterCollection()

            Dim treNode As NavigatorNode

            ' Only real data rows are collected; group rows and invalid handles are skipped, and
            ' the grid's ID display text is converted to an integer.
            For Each intID As Integer In gvData.GetSelectedRows()
                If (Not gvData.IsGroupRow(intID)) AndAlso gvData.IsValidRowHandle(intID) Then
                    arrServiceOrders.Add(gvData.GetRowCellDisplayText(intID, "ID"))
                End If
            Next

            ' Unlike PasteItems, the IDs here are sent as an Xml-typed parameter, built by
            ' GetIDsXML from the collected list.
            prc.Add("@ServiceOrderList", SqlDbType.Xml).Value = GetIDsXML(arrServiceOrders, "ServiceOrders")
            prc.Add("@UserName", SqlDbType.NVarChar).Value = TELLERAUser.Name
            prc.Add("@Reviewed", SqlDbType.Bit).Value = blnReviewed
            prc.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

            dba.Execute("tellera_RES_ServiceOrders_MarkAsReviewed", prc)
            dba.Dispose()
            dba = Nothing
            prc = Nothing

            treNode = treChildGridNode

            ' The grid's parent node is flagged for refresh and its child nodes are rebuilt before
            ' the list is refilled, so the grid is filled from the rebuilt node rather than from
            ' its earlier children.
            treNode.Refresh = True
            treNode.BuildChildNodes()

            FillChildList(treNode)
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try
    End Sub
    Private Sub MarkAsUnreviewed()
        MarkAsReviewed(False)
    End Sub

#End Region

#End Region

#End Region

End Class
