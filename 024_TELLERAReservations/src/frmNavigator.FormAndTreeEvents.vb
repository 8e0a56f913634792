Imports System.ComponentModel
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Constants
Imports DevExpress.XtraGrid.Views.Base
Imports TELLERA.Common.Controls
Imports MenuItem = System.Windows.Forms.MenuItem


Partial Public Class frmNavigator : Inherits GenericForm
    Private blnEditing As Boolean

#Region "Member Variables"

    Private treLastTabNode As NavigatorNode
    Private WithEvents ctxMenu As ContextMenu

#End Region

#Region "Properties"

    Public WriteOnly Property ForceRefresh() As Boolean
        Set(ByVal value As Boolean)
            blnForceRefresh = value
        End Set
    End Property

    Public WriteOnly Property DisableAlert() As Boolean
        Set(ByVal value As Boolean)
            blnDisableAlert = value
        End Set
    End Property

    Public WriteOnly Property ForceInventoryCheck() As Boolean
        Set(ByVal value As Boolean)
            blnForceInventoryCheck = value
        End Set
    End Property

#End Region

#Region "Execution Code"

    Private Sub frmNavigator_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Try

            ' Preserve the Horizontal Splitter Position
            TELLERAUser.NavigatorSplitterPositionH = splItems.SplitterDistance

            ' Preserve the Vertical Splitter Position
            TELLERAUser.NavigatorSplitterPositionV = splNavigator.SplitterDistance

            ' Save the Grid Column layout
            If intPreviousListType <> NavigatorListType.None AndAlso blnSaveGridView Then
                TELLERAGridSettings.Save(Me, gvData, String.Empty, _
                                     CType(intPreviousListType, Integer), CategoryType.Undefined)
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try


    End Sub

    Private Sub gvData_ColumnPositionChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' This marks the grid layout as changed, so closing the form persists it.
        blnSaveGridView = True

    End Sub

    Private Sub gvData_StartGrouping(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvData.StartGrouping

        Try

            ' The setting is rebuilt on every grouping change, and only for video-conference
            ' reservations. It ends True only if "UTC Start" is one of the grouped columns, and
            ' other node types leave it untouched.
            If TypeOf (treSelectedNode) Is ReservationNode Then
                If DirectCast(treSelectedNode, ReservationNode).VideoConference Then
                    TELLERAUser.NavigatorGroupByUTCDate = False
                    For intGroupColumn As Integer = 0 To gvData.GroupedColumns.Count - 1
                        If gvData.GroupedColumns(intGroupColumn).FieldName = "UTC Start" Then
                            TELLERAUser.NavigatorGroupByUTCDate = True
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub frmNavigator_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Initialize the form
        FillForm()

    End Sub

    Private Sub treNavigator_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)

        Try

            treActualSelectedNode = DirectCast(e.Node, NavigatorNode)
            ' This must be captured before treSelectedNode is reassigned. The early exit below
            ' compares it by reference, so reselecting within the same owning item skips the menu
            ' and list rebuild.
            trePreviousNode = treSelectedNode

            ' Set the correct treSelectedNode value
            If TypeOf treActualSelectedNode Is ReminderNode OrElse _
              TypeOf treActualSelectedNode Is CommentNode OrElse _
              TypeOf treActualSelectedNode Is AttachmentNode OrElse _
              TypeOf treActualSelectedNode Is UserDefinedFieldNode OrElse _
              TypeOf treActualSelectedNode Is HistoryNode OrElse _
              TypeOf treActualSelectedNode Is TransactionNode OrElse _
              TypeOf treActualSelectedNode Is DrawingNode OrElse _
              TypeOf treActualSelectedNode Is EmailNode Then

                ' Set the correct treSelectedNode value
                treSelectedNode = DirectCast(treActualSelectedNode.Parent, NavigatorNode)
            Else
                ' Leaf types such as reminders, comments, attachments and history resolve to their
                ' parent, so the panels and list show the owning item. treActualSelectedNode keeps
                ' the clicked leaf, and the Finally block uses it to choose the tab.
                treSelectedNode = treActualSelectedNode
            End If

            ' If the selected node is the same as the previous selected node, then exit
            If trePreviousNode Is treSelectedNode Then Exit Sub

            ' Resets the button text
            btnPrint.Text = "Con&firmation"
            btnChildPrint.Text = "Confir&mation"
            btnPropertiesPrint.Text = "Con&firmation"

            ' The menu is cleared here and rebuilt by SetContextMenu after the panels are filled.
            ' The print labels above are reset on every selection and then overridden per node
            ' type.
            treNavigator.ContextMenu = Nothing
            ' Disable the confirmation menu option by default
            mnuConfirmation.Enabled = False

            ' When nothing is selected, the wizard and discount menus keep whatever state the
            ' previous selection left. They are only recalculated for the four node types below.
            If Not treSelectedNode Is Nothing Then
                ' Disable Change Booking Date/Time options on reservation nodes for VC CODE
                If TypeOf treSelectedNode Is ReservationNode Then
                    mnuChangeBookingDateTimeWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingDateTime)

                    ' Disable the Move Bookings Menu if the reservation is a VC code so that they must move the entire VC for all service orders
                    mnuMoveBookingsWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingDateTime) AndAlso _
                                                    DirectCast(treSelectedNode, ReservationNode).PAMID = String.Empty AndAlso _
                                                    Not DirectCast(treSelectedNode, ReservationNode).KeepVCTogether

                    ' Disable the Copy Bookings Menu if the reservation is a VC code so that they must copy the entire VC for all service orders
                    mnuCopyBookingsWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CopyBookings) AndAlso _
                                                    DirectCast(treSelectedNode, ReservationNode).PAMID = String.Empty AndAlso _
                                                    Not DirectCast(treSelectedNode, ReservationNode).KeepVCTogether

                    ' Enable confirmation and set its action to be taken upon selection
                    mnuConfirmation.Enabled = mnuReservationConfirmation.Enabled

                    ' Enable the Reservation Discount button only if appropriate for the highlighted reservation
                    mnuApplyReservationDiscount.Enabled = DirectCast(treSelectedNode, ReservationNode).ChargableCategoryAccess
                End If

                ' Disable Change Booking Date/Time options on reservation detail nodes for VC CODE
                If TypeOf treSelectedNode Is BookingNode Then

                    ' The code assumes a fixed tree depth: a booking's Parent is its reservation.
                    ' The CType throws if the tree is built differently, and ErrorHandler then
                    ' catches it with the menus only partly updated.
                    mnuChangeBookingDateTimeWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingDateTime)

                    ' Disable the Move Bookings Menu if the reservation is a VC code so that they must move the entire VC for all service orders
                    mnuMoveBookingsWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingDateTime) AndAlso _
                                                    CType(treSelectedNode.Parent, ReservationNode).PAMID = String.Empty AndAlso _
                                                    Not CType(treSelectedNode.Parent, ReservationNode).KeepVCTogether

                    ' Disable the Copy Bookings Menu if the reservation is a VC code so that they must copy the entire VC for all service orders
                    mnuCopyBookingsWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CopyBookings) AndAlso _
                                                    CType(treSelectedNode.Parent, ReservationNode).PAMID = String.Empty AndAlso _
                                                    Not CType(treSelectedNode.Parent, ReservationNode).KeepVCTogether

                    ' Adjust the label on the print button for reservation detail objects
                    btnChildPrint.Text = "&Print"

                    ' Enable confirmation and set its action to be taken upon selection
                    mnuConfirmation.Enabled = mnuReservationConfirmation.Enabled
                End If

                ' Disable Change Booking Date/Time options on servie order nodes for VC CODE
                If TypeOf treSelectedNode Is ServiceOrderNode Then
                    ' A service order sits two levels below its reservation, so Parent.Parent must
                    ' be the ReservationNode.
                    mnuChangeBookingDateTimeWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingDateTime)

                    ' Disable the Move Bookings Menu if the reservation is a VC code so that they must move the entire VC for all service orders
                    mnuMoveBookingsWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingDateTime) AndAlso _
                                                    CType(treSelectedNode.Parent.Parent, ReservationNode).PAMID = String.Empty AndAlso _
                                                    Not CType(treSelectedNode.Parent.Parent, ReservationNode).KeepVCTogether

                    ' Disable the Copy Bookings Menu if the reservation is a VC code so that they must copy the entire VC for all service orders
                    mnuCopyBookingsWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CopyBookings) AndAlso _
                                                    CType(treSelectedNode.Parent.Parent, ReservationNode).PAMID = String.Empty AndAlso _
                                                    Not CType(treSelectedNode.Parent.Parent, ReservationNode).KeepVCTogether

                    ' Revert back to the proper label for the print button on the service order tab.
                    btnPrint.Text = "&Print"
                    ' Service orders print directly rather than through the confirmation, on both
                    ' the main and properties tabs.
                    btnPropertiesPrint.Text = "&Print"
                End If

                ' Disable Change Booking Date/Time options on servie order detail nodes for VC CODE
                If TypeOf treSelectedNode Is ServiceOrderDetailNode Then
                    ' A service order detail sits three levels below its reservation.
                    mnuChangeBookingDateTimeWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingDateTime)

                    ' Disable the Move Bookings Menu if the reservation is a VC code so that they must move the entire VC for all service orders
                    mnuMoveBookingsWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingDateTime) AndAlso _
                                                    CType(treSelectedNode.Parent.Parent.Parent, ReservationNode).PAMID = String.Empty AndAlso _
                                                    Not CType(treSelectedNode.Parent.Parent.Parent, ReservationNode).KeepVCTogether

                    ' Disable the Copy Bookings Menu if the reservation is a VC code so that they must copy the entire VC for all service orders
                    mnuCopyBookingsWizard.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.CopyBookings) AndAlso _
                                                    CType(treSelectedNode.Parent.Parent.Parent, ReservationNode).PAMID = String.Empty AndAlso _
                                                    Not CType(treSelectedNode.Parent.Parent.Parent, ReservationNode).KeepVCTogether
                End If

                ' Build the tools menu applicable to the selected item.
                BuildToolsMenu()
            End If

            ' Populate the child area
            FillChildList(treSelectedNode)

            ' Build context menu for the tree node.
            SetContextMenu(treActualSelectedNode)

            ' Set the context menu for the List view.
            SetContextMenuList()

            If Not treSelectedNode Is Nothing Then

                ' Define a variable to hold the message to display on the form
                Dim strMessage As String = String.Empty
                ' License keys are checked in order, so GroupWise wins over Google Calendar, and
                ' Outlook is the fallback. With both keys licensed the label reads "Notes
                ' Appointment".
                Dim strType As String

                If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GroupWiseIntegration) Then
                    strType = "Notes"
                ElseIf TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GoogleCalendarIntegration) Then
                    strType = "Google Calendar"
                Else
                    strType = "Outlook"
                End If

                ' Populate the invoiced items label.
                If TypeOf treSelectedNode Is ReservationNode Then
                    ' The reservation and rate plan IDs always come from the owning reservation.
                    ' For selections that are not one of these four types, both keep their
                    ' previous values.
                    intReservationID = DirectCast(treSelectedNode, ReservationNode).ID
                    intRatePlanID = DirectCast(treSelectedNode, ReservationNode).RatePlanID

                    ' The label combines the calendar link (PAMID) and the conference code. For
                    ' example, a non-empty PAMID and conference code with invoiced items gives
                    ' "Outlook/Skype Meeting - Items have been invoiced".
                    If DirectCast(treSelectedNode, ReservationNode).ConferenceCode = String.Empty Then
                        If DirectCast(treSelectedNode, ReservationNode).PAMID = String.Empty Then
                            strMessage = "Items have been invoiced"
                        ElseIf DirectCast(treSelectedNode, ReservationNode).InvoicedItemsExist Then
                            strMessage = strType & " Appointment - Items have been invoiced"
                        Else
                            strMessage = strType & " Appointment"
                        End If
                    Else
                        If DirectCast(treSelectedNode, ReservationNode).PAMID = String.Empty Then
                            If DirectCast(treSelectedNode, ReservationNode).InvoicedItemsExist Then
                                strMessage = "Skype Meeting - Items have been invoiced"
                            Else
                                strMessage = "Skype Meeting"
                            End If
                        Else
                            If DirectCast(treSelectedNode, ReservationNode).InvoicedItemsExist Then
                                strMessage = strType & "/Skype Meeting - Items have been invoiced"
                            Else
                                strMessage = strType & "/Skype Meeting"
                            End If
                        End If
                    End If
                End If


                If TypeOf treSelectedNode Is BookingNode Then
                    intReservationID = CType(treSelectedNode.Parent, ReservationNode).ID
                    intRatePlanID = CType(treSelectedNode.Parent, ReservationNode).RatePlanID

                    If DirectCast(treSelectedNode.Parent, ReservationNode).ConferenceCode = String.Empty Then
                        If DirectCast(treSelectedNode.Parent, ReservationNode).PAMID = String.Empty Then
                            strMessage = "Items have been invoiced"
                        ElseIf DirectCast(treSelectedNode.Parent, ReservationNode).InvoicedItemsExist Then
                            strMessage = strType & " Appointment - Items have been invoiced"
                        Else
                            strMessage = strType & " Appointment"
                        End If
                    Else
                        If DirectCast(treSelectedNode.Parent, ReservationNode).PAMID = String.Empty Then
                            If DirectCast(treSelectedNode.Parent, ReservationNode).InvoicedItemsExist Then
                                strMessage = "Skype Meeting - Items have been invoiced"
                            Else
                                strMessage = "Skype Meeting"
                            End If
                        Else
                            If DirectCast(treSelectedNode.Parent, ReservationNode).InvoicedItemsExist Then
                                strMessage = strType & "/Skype Meeting - Items have been invoiced"
                            Else
                                strMessage = strType & "/Skype Meeting"
                            End If
                        End If
                    End If
                End If

                ' The wording for service orders is "Skype Appointment", not "Skype Meeting". Keep
                ' this difference in mind when editing the reservation and booking branches
                ' together.
                If TypeOf treSelectedNode Is ServiceOrderNode Then
                    intReservationID = DirectCast(treSelectedNode.Parent.Parent, ReservationNode).ID
                    intRatePlanID = DirectCast(treSelectedNode.Parent.Parent, ReservationNode).RatePlanID

                    If CType(treSelectedNode.Parent.Parent, ReservationNode).ConferenceCode = String.Empty Then
                        If CType(treSelectedNode.Parent.Parent, ReservationNode).PAMID = String.Empty Then
                            strMessage = "Items have been invoiced"
                        ElseIf CType(treSelectedNode.Parent.Parent, ReservationNode).InvoicedItemsExist Then
                            strMessage = strType & " Appointment - Items have been invoiced"
                        Else
                            strMessage = strType & " Appointment"
                        End If
                    Else
                        If CType(treSelectedNode.Parent.Parent, ReservationNode).PAMID = String.Empty Then
                            If CType(treSelectedNode.Parent.Parent, ReservationNode).InvoicedItemsExist Then
                                strMessage = "Skype Appointment - Items have been invoiced"
                            Else
                                strMessage = "Skype Appointment"
                            End If
                        Else
                            If CType(treSelectedNode.Parent.Parent, ReservationNode).InvoicedItemsExist Then
                                strMessage = strType & "/Skype Appointment - Items have been invoiced"
                            Else
                                strMessage = strType & "/Skype Appointment"
                            End If
                        End If
                    End If
                End If

                ' Service order detail nodes never check ConferenceCode. Only the calendar link
                ' and invoiced state decide their label.
                If TypeOf treSelectedNode Is ServiceOrderDetailNode Then
                    intReservationID = DirectCast(treSelectedNode.Parent.Parent.Parent, ReservationNode).ID
                    intRatePlanID = DirectCast(treSelectedNode.Parent.Parent.Parent, ReservationNode).RatePlanID

                    If DirectCast(treSelectedNode.Parent.Parent.Parent, ReservationNode).PAMID = String.Empty Then
                        strMessage = "Items have been invoiced"
                    ElseIf DirectCast(treSelectedNode.Parent.Parent.Parent, ReservationNode).InvoicedItemsExist Then
                        strMessage = strType & " Appointment - Items have been invoiced"
                    Else
                        strMessage = strType & " Appointment"
                    End If
                End If

                ' Set the text to the label
                lblReservationInvoiced.Text = strMessage
                ' The same text goes to all three panels, so it is correct whichever information
                ' tab is showing.
                lblBookingInvoiced.Text = strMessage
                lblServiceOrderInvoiced.Text = strMessage
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally

            ' This Finally block also runs after the early Exit Sub above. Picking a reminder,
            ' comment or other leaf under the item already shown therefore still switches to that
            ' leaf's tab.
            Try

                If Not treSelectedNode Is Nothing Then

                    ' Set the reservation tab to the courseinfo tab if id must be shown
                    If TypeOf treActualSelectedNode Is ReservationNode Then
                        ' ShowCourseInfo is checked only when the reservation itself was clicked.
                        ' A reservation reached through one of its leaf nodes keeps the leaf's tab
                        ' instead.
                        If DirectCast(treActualSelectedNode, ReservationNode).ShowCourseInfo Then
                            tabNavigator.SelectedTab = tabCourseInfo
                        End If
                    End If

                    If TypeOf treActualSelectedNode Is ReminderNode Then
                        tabNavigator.SelectedTab = tabReminders
                    End If

                    If TypeOf treActualSelectedNode Is CommentNode Then
                        tabNavigator.SelectedTab = tabComments
                    End If

                    If TypeOf treActualSelectedNode Is AttachmentNode Then
                        tabNavigator.SelectedTab = tabAttachments
                    End If

                    If TypeOf treActualSelectedNode Is DrawingNode Then
                        tabNavigator.SelectedTab = tabDrawings
                    End If

                    If TypeOf treActualSelectedNode Is HistoryNode Then
                        tabNavigator.SelectedTab = tabHistory
                    End If

                    If TypeOf treActualSelectedNode Is EmailNode Then
                        tabNavigator.SelectedTab = tabEmail
                    End If

                    If TypeOf treActualSelectedNode Is UserDefinedFieldNode Then
                        tabNavigator.SelectedTab = tabUserDefinedFields
                    End If

                    If TypeOf treActualSelectedNode Is TransactionNode Then
                        tabNavigator.SelectedTab = tabTransactions
                    End If

                End If


            Catch ex As Exception
                ErrorHandler(ex)
            End Try

        End Try

    End Sub

    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Close the form
        Me.Close()

    End Sub

    Private Sub treNavigator_AfterExpand(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treNavigator.AfterExpand

        Try

            ' The child nodes are built on every expand, so expanding shows current data for that
            ' branch.
            DirectCast(e.Node, NavigatorNode).BuildChildNodes()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub mnuOpenReservation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpenReservation.Click

        ' Open a reservation
        OpenReservation()

    End Sub

    Private Sub mnuAlerts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAlerts.Click

        ' Open the alerts window
        OpenAlerts(False, True)

    End Sub

    Private Sub mnuRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuRefresh.Click

        ' Refresh the tree
        FillTree()

    End Sub

    Private Sub mnuChangeBookingDateTimeWizard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuChangeBookingDateTimeWizard.Click

        ' Open the wizard
        LoadTool(frmNavigatorTools.Tool.ChangeBookingDateTime)

    End Sub

    Private Sub mnuChangeBookingStatusWizard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuChangeBookingStatusWizard.Click

        ' Open the wizard
        LoadTool(frmNavigatorTools.Tool.ChangeBookingStatus)

    End Sub

    Private Sub mnuApplyReservationDiscount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuApplyReservationDiscount.Click
        ' Open the discount form
        LoadTool(frmNavigatorTools.Tool.ReservationDiscount)

    End Sub

    Private Sub treNavigator_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treNavigator.MouseDown

        Try

            ' Was the right mouse button clicked?
            If e.Button = Windows.Forms.MouseButtons.Right Then

                ' Select the tree node that was clicked
                Dim objClickedNode As NavigatorNode = DirectCast(treNavigator.GetNodeAt(New Point(e.X, e.Y)), NavigatorNode)
                ' GetNodeAt returns Nothing for a click on empty space. The selection then stays
                ' unchanged, and the checks below apply to the node that was already selected.
                If Not objClickedNode Is Nothing Then
                    treNavigator.SelectedNode = objClickedNode
                End If

                ' Verify that the node is a reservation
                Dim objReservation As ReservationNode = TryCast(treNavigator.SelectedNode, ReservationNode)
                If objReservation IsNot Nothing Then

                    Dim blnBookingDisabled As Boolean = False

                    ' Find the new menu option
                    For Each objMenu As MenuItem In treNavigator.ContextMenu.MenuItems

                        ' Find the New MenuItem
                        If objMenu.Text = "New" Then

                            ' Find the New Booking Detail MenuItem
                            For Each objSubMenu As MenuItem In objMenu.MenuItems

                                ' Find the New Booking Detail MenuItem
                                If objSubMenu.Text = "Booking" Then

                                    ' If the proper setup has not been met, disable the menu option.
                                    If Not String.IsNullOrEmpty(objReservation.PAMID) Then
                                        ' A reservation linked to a calendar appointment
                                        ' (non-empty PAMID) may not receive new bookings from this
                                        ' menu.
                                        objSubMenu.Enabled = False
                                        blnBookingDisabled = True
                                        Exit For
                                    Else
                                        objSubMenu.Enabled = True
                                    End If

                                End If
                            Next

                            ' The flag carries the inner Exit For out of the outer loop, since
                            ' VB's Exit For leaves only the innermost loop.
                            If blnBookingDisabled Then Exit For

                        End If
                    Next

                End If

                ' Set the selof this control.  This must be done after our code above to awknowledge changes 
                ' after the tree has the focus.
                SelectControl(treNavigator)

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub mnuExpand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuExpand.Click

        ' Tell the code to keep the connection open
        DataAccessComponent.PersistConnection = True

        ' Expand the tree node
        treSelectedNode.ExpandAll()

        ' Tell the code not to keep the connection open
        DataAccessComponent.PersistConnection = False

    End Sub

    Private Sub mnuCollapse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCollapse.Click

        ' Collapse the tree node
        treSelectedNode.Collapse()

        ' Load the list.
        FillChildList(DirectCast(treNavigator.SelectedNode, NavigatorNode))

    End Sub

    Private Sub mnuBookingDetailSpecific_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Create a new reservation detail
        AddNewBookingDetail(DirectCast(sender, MenuItem))

    End Sub

    Private Sub tabNavigator_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabNavigator.SelectedIndexChanged

        Try

            If Not CType(sender, TabControl).SelectedTab Is Nothing Then

                ' Preinitialize treLastTabNode
                If treLastTabNode Is Nothing Then treLastTabNode = treSelectedNode

                ' Is this a new tab?
                If CType(sender, TabControl).SelectedTab.TabIndex <> intTabIndex OrElse treLastTabNode.GetType.ToString <> treSelectedNode.GetType.ToString Then
                    ' This is a new tab selection
                    TabChanged()
                End If

                ' Set the new tab index
                intTabIndex = CType(sender, TabControl).SelectedTab.TabIndex

                ' Preserve the previous navigator object type
                treLastTabNode = treSelectedNode

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnChildEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChildEdit.Click, mnuListEdit.Click

        Try

            ' If no items are selected, let the user know and exit
            If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            OpenListItem(True)

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Restore the cursor
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommonEdit.Click, pnlBookingInformation.DoubleClick, lblBookingEventTime.DoubleClick, lblBookingLocation.DoubleClick, lblBookingStatus.DoubleClick, lblBookingReservedTime.DoubleClick, lblBookingEventName.DoubleClick, lblBookingDate.DoubleClick, pnlReservationInformation.DoubleClick, lblStatus.DoubleClick, lblPhone.DoubleClick, lblContact.DoubleClick, lblContactLabel.DoubleClick, lblEventName.DoubleClick, lblGroup.DoubleClick, lblGroupLabel.DoubleClick, pnlServiceOrderInformation.DoubleClick, pnlServiceOrderService.DoubleClick, lblServiceOrderTime.DoubleClick, lblServiceOrderService.DoubleClick, lblServiceOrderCategory.DoubleClick, lblServiceOrderLocation.DoubleClick, lblServiceOrderDate.DoubleClick, lblServiceOrderStatus.DoubleClick, btnEdit.Click, btnPropertiesEdit.Click, lblSOTime.DoubleClick, lblSOService.DoubleClick, lblSOCategory.DoubleClick, lblSOLocation.DoubleClick, lblSODate.DoubleClick, lblSOStatus.DoubleClick, lblStatusReservationLabel.DoubleClick, lblPhoneLabel.DoubleClick, lblEventNameReservationLabel.DoubleClick, lblBookingEventTimeLabel.DoubleClick, lblBookingLocationLabel.DoubleClick, lblBookingStatusLabel.DoubleClick, lblBookingReservedTimeLabel.DoubleClick, lblBookingEventNameLabel.DoubleClick, lblBookingDateLabel.DoubleClick, lblSalesperson.DoubleClick, lblSalespersonLabel.DoubleClick, lblEventCoordinator.DoubleClick, lblEventCoordinatorLabel.DoubleClick, lblBookingSetupType.DoubleClick, lblBookingSetupTypeLabel.DoubleClick, lblBookingSetupCount.DoubleClick, lblBookingSetupCountLabel.DoubleClick, lblSOID.DoubleClick, lblSOIDLabel.DoubleClick, lblReservationID.DoubleClick, lblReservationIDLabel.DoubleClick, lblBookingID.DoubleClick, lblBookingIDLabel.DoubleClick

        Try

            ' Set the hourglass cursor
            Me.Cursor = Cursors.WaitCursor

            ' Flag is used to prevent the secondary click on the edit button from occuring when the 
            ' edit form opens with mouse key depressed in a button
            If Not blnEditing Then
                ' Set flag to block duplicate messages
                blnEditing = True

                ' Edit the item
                If EditItem() AndAlso CType(treNavigator.SelectedNode, NavigatorNode).Refresh Then
                    ' Refresh the tree
                    FillChildList(DirectCast(treNavigator.SelectedNode, NavigatorNode))
                End If

                ' Reset Flag
                blnEditing = False
            End If

        Catch ex As Exception
            ' A failed edit must not block the later edit clicks.
            blnEditing = False
            ErrorHandler(ex)
        Finally
            ' Restore the cursor
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub dgvProperties_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvProperties.DoubleClick

        Try


            ' If we can edit, display edit form. Otherwise display the selected value in a view form
            If btnPropertiesEdit.Enabled Then
                ' Set the hourglass cursor
                Me.Cursor = Cursors.WaitCursor

                ' Edit the item
                If EditItem() AndAlso CType(treNavigator.SelectedNode, NavigatorNode).Refresh Then
                    ' Refresh the tree
                    FillChildList(DirectCast(treNavigator.SelectedNode, NavigatorNode))
                End If

            ElseIf Not dgvProperties.RowSelected Is Nothing Then
                ' Create the form
                Dim frmView As New frmPropertiesView

                ' Define the parameters on the view form
                frmView.PropertyName = CType(dgvProperties.RowSelected.Cells("Field").Value, String)
                frmView.PropertyValue = CType(dgvProperties.RowSelected.Cells("Value").Value, String)

                ' Show the form
                frmView.ShowDialog(MdiParent)
                ' A form shown with ShowDialog is not disposed when it closes, so it is disposed
                ' here explicitly.
                frmView.Dispose()

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            ' Restore the cursor
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub frmNavigator_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Try

            ' Close any tool form
            If Not frmNavigatorToolsResults Is Nothing Then frmNavigatorToolsResults.Close()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvChildren_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles gvData.DoubleClick

        Try

            ' Return if there are no rows
            If gvData.SelectedRowsCount = 0 Then Return

            ' See if they clicked on the row image
            If btnChildEdit.Enabled OrElse TELLERAUser.NavigatorFolderDoubleClickMode <> NavigatorDoubleClickMode.ReservationsOnly Then

                ' Open the list item
                OpenListItem()

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub gvData_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvData.FocusedRowChanged

        Try

            ' Update buttons
            If e.FocusedRowHandle >= 0 Then SetChildButtons()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
