' Fills the navigator form's detail tabs and edit dialogs from the node selected in the tree. Most
' Display methods either pass a node of the tab's own type straight to FillHeaderList, or build a
' new node of that type and copy into it the reservation, booking and service order IDs and the
' fore color of the selected node. The web request display loads a WebRequest into the form-level
' objWebRequest and builds a two-column Field/Value table through the AddWebRequestSetting
' overloads. It then binds the child grids and calls SetWebRequestServiceOrderDetails, which reads
' objWebRequest and the selected category row, so it only shows details once the request is
' loaded. The edit methods open a dialog for the selected grid row and redisplay the tab after OK,
' and errors in each method go to ErrorHandler instead of propagating.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects

Partial Public Class frmNavigator
    Inherits GenericForm

    ''' <summary>
    ''' An EmailNode is shown as it is. For any other node a new EmailNode is built, and only a
    ''' ReservationNode gives it an ID; booking or service order nodes leave the new node's IDs at
    ''' their defaults.
    ''' </summary>
    Private Sub DisplayEmails(treNode As NavigatorNode)
        Try
            If TypeOf treNode Is EmailNode Then
                'Check instance type
                'Display email headers
                FillHeaderList(treNode, True)
            Else
                Dim objNode As New EmailNode
                'If Calling from reservation, use reservation id
                If TypeOf treNode Is ReservationNode Then
                    objNode.ReservationID = DirectCast(treNode, ReservationNode).ID
                End If
                ' Carries the tree node's color over to the built node before it is formatted.
                objNode.ForeColor = treNode.ForeColor
                'Format header and display
                FillHeaderList(objNode, True)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The DirectCast needs a ServiceOrderDetailNode; any other node raises InvalidCastException,
    ''' which goes to ErrorHandler. The grid's NavigatorNode is set before binding, and the header
    ''' buttons are updated last.
    ''' </summary>
    Private Sub DisplaySelections(treNode As NavigatorNode)
        Try
            dgvSelections.NavigatorNode = treNode
            dgvSelections.DataSource = DirectCast(treNode, ServiceOrderDetailNode).GetSelections
            SetHeaderButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The type checks are separate If statements, so a node matching more than one type has its
    ''' IDs set by each in turn, and the last one wins. For example, a BookingNode with
    ''' ReservationID 12 and ID 30 gives a PropertyNode with ReservationID 12, BookingID 30 and no
    ''' ServiceOrderID.
    ''' </summary>
    Private Sub DisplayProperties(treNode As NavigatorNode)
        Try
            Dim objNode As New PropertyNode
            If TypeOf treNode Is ReservationNode Then
                objNode.ReservationID = DirectCast(treNode, ReservationNode).ID
            End If
            If TypeOf treNode Is BookingNode Then
                objNode.ReservationID = DirectCast(treNode, BookingNode).ReservationID
                objNode.BookingID = DirectCast(treNode, BookingNode).ID
            End If
            If TypeOf treNode Is ServiceOrderNode Then
                objNode.ReservationID = DirectCast(treNode, ServiceOrderNode).ReservationID
                objNode.BookingID = DirectCast(treNode, ServiceOrderNode).BookingID
                objNode.ServiceOrderID = DirectCast(treNode, ServiceOrderNode).ID
                ' Only the service order branch copies CategoryType.
                objNode.CategoryType = DirectCast(treNode, ServiceOrderNode).CategoryType
            End If
            ' A ServiceOrderDetailNode is passed itself, so the PropertyNode built above goes
            ' unused in that case.
            If TypeOf treNode Is ServiceOrderDetailNode Then
                FillHeaderList(treNode, True)
            Else
                objNode.ForeColor = treNode.ForeColor
                FillHeaderList(objNode, True)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same scheme as DisplayProperties but without CategoryType: IDs are copied by node type, and
    ''' a ServiceOrderDetailNode is passed as it is.
    ''' </summary>
    Private Sub DisplayBillingReferenceAllocations(treNode As NavigatorNode)
        Try
            Dim objNode As New BillingReferenceAllocationNode
            If TypeOf treNode Is ReservationNode Then
                objNode.ReservationID = DirectCast(treNode, ReservationNode).ID
            End If
            If TypeOf treNode Is BookingNode Then
                objNode.ReservationID = DirectCast(treNode, BookingNode).ReservationID
                objNode.BookingID = DirectCast(treNode, BookingNode).ID
            End If
            If TypeOf treNode Is ServiceOrderNode Then
                objNode.ReservationID = DirectCast(treNode, ServiceOrderNode).ReservationID
                objNode.BookingID = DirectCast(treNode, ServiceOrderNode).BookingID
                objNode.ServiceOrderID = DirectCast(treNode, ServiceOrderNode).ID
            End If
            If TypeOf treNode Is ServiceOrderDetailNode Then
                FillHeaderList(treNode, True)
            Else
                objNode.ForeColor = treNode.ForeColor
                FillHeaderList(objNode, True)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same scheme for PO number allocations: a ServiceOrderNode fills all three IDs, a BookingNode
    ''' two, a ReservationNode one.
    ''' </summary>
    Private Sub DisplayPONumberAllocations(treNode As NavigatorNode)
        Try
            Dim objNode As New PONumberAllocationNode
            If TypeOf treNode Is ReservationNode Then
                objNode.ReservationID = DirectCast(treNode, ReservationNode).ID
            End If
            If TypeOf treNode Is BookingNode Then
                objNode.ReservationID = DirectCast(treNode, BookingNode).ReservationID
                objNode.BookingID = DirectCast(treNode, BookingNode).ID
            End If
            If TypeOf treNode Is ServiceOrderNode Then
                objNode.ReservationID = DirectCast(treNode, ServiceOrderNode).ReservationID
                objNode.BookingID = DirectCast(treNode, ServiceOrderNode).BookingID
                objNode.ServiceOrderID = DirectCast(treNode, ServiceOrderNode).ID
            End If
            If TypeOf treNode Is ServiceOrderDetailNode Then
                FillHeaderList(treNode, True)
            Else
                objNode.ForeColor = treNode.ForeColor
                FillHeaderList(objNode, True)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Redisplays from the node already bound to the reminders grid, so the caller needs no tree
    ''' node.
    ''' </summary>
    Private Sub DisplayReminders()
        DisplayReminders(dgvReminders.NavigatorNode)
    End Sub

    Private Sub DisplayReminders(treNode As NavigatorNode)
        Try
            If TypeOf treNode Is ReminderNode Then
                ' Only an existing ReminderNode gets Refresh set before refilling; a newly built
                ' node in the Else branch is passed without it.
                treNode.Refresh = True
                FillHeaderList(treNode, True)
            Else
                Dim objNode As New ReminderNode
                If TypeOf treNode Is ReservationNode Then
                    objNode.ReservationID = DirectCast(treNode, ReservationNode).ID
                End If
                If TypeOf treNode Is BookingNode Then
                    objNode.ReservationID = DirectCast(treNode, BookingNode).ReservationID
                    objNode.BookingID = DirectCast(treNode, BookingNode).ID
                End If
                If TypeOf treNode Is ServiceOrderNode Then
                    objNode.ReservationID = DirectCast(treNode, ServiceOrderNode).ReservationID
                    objNode.BookingID = DirectCast(treNode, ServiceOrderNode).BookingID
                    objNode.ServiceOrderID = DirectCast(treNode, ServiceOrderNode).ID
                End If
                objNode.ForeColor = treNode.ForeColor
                FillHeaderList(objNode, True)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Redisplays from the node already bound to the UDF grid.
    ''' </summary>
    Private Sub DisplayUDFs()
        DisplayUDFs(dgvUDFs.NavigatorNode)
    End Sub

    Private Sub DisplayUDFs(treNode As NavigatorNode)
        Try
            Dim objNode As New UserDefinedFieldNode
            ' Unlike the other Display methods, the ID branches below use ElseIf, so at most one
            ' of them applies. objNode is created even when this branch passes treNode instead.
            If TypeOf treNode Is UserDefinedFieldNode Then
                treNode.Refresh = True
                FillHeaderList(treNode, True)
            Else
                If TypeOf treNode Is ReservationNode Then
                    objNode.ReservationID = DirectCast(treNode, ReservationNode).ID
                ElseIf TypeOf treNode Is BookingNode Then
                    objNode.ReservationID = DirectCast(treNode, BookingNode).ReservationID
                    objNode.BookingID = DirectCast(treNode, BookingNode).ID
                ElseIf TypeOf treNode Is ServiceOrderNode Then
                    objNode.ReservationID = DirectCast(treNode, ServiceOrderNode).ReservationID
                    objNode.BookingID = DirectCast(treNode, ServiceOrderNode).BookingID
                    objNode.ServiceOrderID = DirectCast(treNode, ServiceOrderNode).ID
                End If
                objNode.ForeColor = treNode.ForeColor
                FillHeaderList(objNode, True)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The DirectCast needs a ReservationNode, and its WebRequestID picks the request. The loaded
    ''' request stays in objWebRequest for SetWebRequestServiceOrderDetails.
    ''' </summary>
    Private Sub DisplayWebRequest(treNode As NavigatorNode)
        Try
            objWebRequest = New WebRequest
            objWebRequest.Load(DirectCast(treNode, ReservationNode).WebRequestID)
            'Format DataTable for Details grid
            Dim dtbData As New DataTable("Data")
            ' The column names Field and Value must match the names the three-argument
            ' AddWebRequestSetting writes to.
            dtbData.Columns.Add("Field", Type.GetType("System.String"))
            dtbData.Columns.Add("Value", Type.GetType("System.String"))
            ' Dates and times go through the DateTime overload with the user's format strings, so
            ' an unset value shows as blank.
            AddWebRequestSetting(dtbData, "Date Requested", objWebRequest.DateRequested, TELLERAUser.FormatDateTimeShort)
            AddWebRequestSetting(dtbData, "Web User", objWebRequest.WebUser)
            AddWebRequestSetting(dtbData, TELLERASettings.GroupTitleSingular, objWebRequest.GroupName)
            AddWebRequestSetting(dtbData, "Contact", objWebRequest.Contact)
            AddWebRequestSetting(dtbData, "Phone", objWebRequest.Phone)
            AddWebRequestSetting(dtbData, "Fax", objWebRequest.Fax)
            AddWebRequestSetting(dtbData, "Email Address", objWebRequest.EmailAddress)
            AddWebRequestSetting(dtbData, "Event Name", objWebRequest.EventName)
            AddWebRequestSetting(dtbData, "Start Time", objWebRequest.StartTime, TELLERAUser.FormatTime)
            AddWebRequestSetting(dtbData, "End Time", objWebRequest.EndTime, TELLERAUser.FormatTime)
            AddWebRequestSetting(dtbData, "Event Type", objWebRequest.EventType)
            AddWebRequestSetting(dtbData, TELLERASettings.BuildingTitleSingular, objWebRequest.Building)
            AddWebRequestSetting(dtbData, TELLERASettings.RoomTitleSingular, objWebRequest.Room)
            ' The setup type and count are joined into one value; for example, "Theater" and 50
            ' give "Theater for 50".
            AddWebRequestSetting(dtbData, "Setup Type", String.Concat(objWebRequest.SetupType, " for ", objWebRequest.SetupCount))
            AddWebRequestSetting(dtbData, "Notes", objWebRequest.Notes)
            'Create Grid View
            Dim dtvData As New DataView(dtbData)
            dgvWebRequestDetails.DataSource = dtvData
            dgvWebRequestDates.DataSource = objWebRequest.Dates
            dgvWebRequestCategories.DataSource = objWebRequest.ServiceOrders
            dgvWebRequestUDFs.DataSource = objWebRequest.UDFs
            ' Runs after the categories grid is bound, because it reads that grid's selected row.
            SetWebRequestServiceOrderDetails()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Nothing for a DateTime is its default value, DateTime.MinValue, and that is shown as an
    ''' empty string instead of a formatted date.
    ''' </summary>
    Private Sub AddWebRequestSetting(ByRef dtb As DataTable, strField As String, dteValue As DateTime, strFormat As String)
        If dteValue = Nothing Then
            AddWebRequestSetting(dtb, strField, String.Empty)
        Else
            AddWebRequestSetting(dtb, strField, Format(dteValue, strFormat))
        End If
    End Sub

    ''' <summary>
    ''' Maps a Boolean to the text Yes or No and hands it to the string overload.
    ''' </summary>
    Private Sub AddWebRequestSetting(ByRef dtb As DataTable, strField As String, blnValue As Boolean)
        If blnValue Then
            AddWebRequestSetting(dtb, strField, "Yes")
        Else
            AddWebRequestSetting(dtb, strField, "No")
        End If
    End Sub

    ''' <summary>
    ''' The string overload, where the others end: it appends one row holding the field label and
    ''' its text.
    ''' </summary>
    Private Sub AddWebRequestSetting(ByRef dtb As DataTable, strField As String, strValue As String)
        Dim drwRow As DataRow
        drwRow = dtb.NewRow
        drwRow.Item("Field") = strField
        drwRow.Item("Value") = strValue
        dtb.Rows.Add(drwRow)
    End Sub

    ''' <summary>
    ''' With no loaded request or no selected category, it clears the resource grid and shows it in
    ''' place of the notes box.
    ''' </summary>
    Private Sub SetWebRequestServiceOrderDetails()
        Try
            If objWebRequest Is Nothing OrElse dgvWebRequestCategories.RowSelected Is Nothing Then
                dgvWebRequestResources.DataSource = Nothing
                dgvWebRequestResources.Visible = True
                txtWebRequestSODNotes.Visible = False
            Else
                ' Filters the shared ServiceOrderDetails view to the selected category. A selected
                ' ID of 7 gives "WebRequestServiceOrderID = 7", and the filter stays on the view
                ' for the next call.
                objWebRequest.ServiceOrderDetails.RowFilter = "WebRequestServiceOrderID = " & dgvWebRequestCategories.RowSelected.Cells("ID").Value
                ' A category whose type code is "NOT" shows the Notes of the first filtered row in
                ' a text box instead of the grid, falling back through Nz to String.Empty. If the
                ' filtered view is empty, Item(0) throws and the error goes to ErrorHandler.
                If dgvWebRequestCategories.RowSelected.Cells("ResourceCategoryTypeCode").Value = "NOT" Then
                    txtWebRequestSODNotes.Text = Nz(objWebRequest.ServiceOrderDetails.Item(0)("Notes"), String.Empty)
                    dgvWebRequestResources.Visible = False
                    txtWebRequestSODNotes.Visible = True
                Else
                    dgvWebRequestResources.DataSource = objWebRequest.ServiceOrderDetails
                    dgvWebRequestResources.Visible = True
                    txtWebRequestSODNotes.Visible = False
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the attachment of the selected row in its edit dialog. With no row selected it throws
    ''' a message that ErrorHandler reports.
    ''' </summary>
    Private Sub EditAttachment()
        Dim r As DataGridViewRow = dgvAttachments.RowSelected
        Dim node As NavigatorNode = dgvAttachments.NavigatorNode
        Dim objAttachment As Attachment
        Dim frm As frmAttachmentEdit
        Try
            If r Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            objAttachment = New Attachment
            objAttachment.Load(r.Cells("ID").Value)
            frm = New frmAttachmentEdit(objAttachment)
            ' The dialog is owned by the MDI parent. The list is refilled and the edited item
            ' reselected by ID only after OK and only while the attachments tab is still shown.
            If frm.ShowDialog(Me.MdiParent) = DialogResult.OK AndAlso tabNavigator.SelectedTab Is tabAttachments Then
                DisplayAttachments()
                dgvAttachments.Focus()
                dgvAttachments.SelectItem(objAttachment.ID)
            End If
            ' Disposed whichever button closed the dialog; an exception before this point skips
            ' it.
            frm.Dispose()
            objAttachment = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern for room drawings: load by the row's ID, edit in a dialog, then refresh and
    ''' reselect only after OK while the drawings tab is shown.
    ''' </summary>
    Private Sub EditDrawing()
        Dim r As DataGridViewRow = dgvDrawings.RowSelected
        Dim node As NavigatorNode = dgvDrawings.NavigatorNode
        Dim objRoomDrawing As RoomDrawing
        Dim frm As frmRoomDrawingEdit
        Try
            If r Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            objRoomDrawing = New RoomDrawing
            objRoomDrawing.Load(r.Cells("ID").Value)
            frm = New frmRoomDrawingEdit(objRoomDrawing)
            If frm.ShowDialog(Me.MdiParent) = DialogResult.OK AndAlso tabNavigator.SelectedTab Is tabDrawings Then
                DisplayDrawings()
                dgvDrawings.Focus()
                dgvDrawings.SelectItem(objRoomDrawing.ID)
            End If
            frm.Dispose()
            objRoomDrawing = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Edits whatever node is selected in the tree, returning the result of the node-taking
    ''' overload.
    ''' </summary>
    Private Function EditItem() As Boolean
        Return EditItem(treNavigator.SelectedNode)
    End Function

End Class
