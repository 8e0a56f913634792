' Handles the copy, delete and display commands of the navigator form, which pairs the tree
' treNavigator with the child grid gvData and side grids for attachments, drawings, comments,
' reminders and user defined fields. Copying records the IDs and category IDs of either the
' selected tree node or the highlighted grid rows into aintCopy, and also sets intCopyType and an
' inventory-conflict flag for use elsewhere in the class. Deleting works on a tree node or on
' highlighted rows, asks for confirmation where a prompt is shown, calls the business object's
' Delete, then flags the affected node for refresh and refills its lists and menus. Display
' methods build a new filter node of the wanted kind, carrying reservation, booking and service
' order IDs from the source node, and pass it to FillHeaderList. Each entry point catches its own
' exceptions and hands them to Functions.ErrorHandler.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration
Imports System.Windows.Forms
Imports TELLERA.Common.LocalData
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.Common.Data
Imports System.Runtime.InteropServices

Partial Public Class frmNavigator
    Inherits GenericForm

#Region " Member Variables "

#End Region

#Region " Delete Functions "

    ''' <summary>
    ''' Highlighted grid rows take priority over the tree: the tree's selected node is copied only
    ''' when gvData has no selected rows. Clearing aintCopy first means a new copy replaces the
    ''' previous one instead of adding to it. If neither branch matches, aintCopy stays empty and
    ''' the menu is still rebuilt.
    ''' </summary>
    Private Sub CopyItems()
        Try
            aintCopy.Clear()
            ' The flag starts False and is set True as soon as any copied item has a catering,
            ' resource or rooming category. One such item among many is enough.
            blnPrintInventoryConflicts = False
            If Me.gvData.SelectedRowsCount = 0 Then
                If TypeOf Me.treNavigator.SelectedNode Is ServiceOrderNode Then
                    intCopyType = CopyType.ServiceOrder
                    Dim pCopy As New CopiedItem
                    pCopy.ID = CType(Me.treNavigator.SelectedNode, ServiceOrderNode).ID
                    pCopy.CategoryID = CType(Me.treNavigator.SelectedNode, ServiceOrderNode).CategoryID
                    aintCopy.Add(pCopy)
                    Select Case CType(Me.treNavigator.SelectedNode, ServiceOrderNode).CategoryType
                        Case CategoryType.Catering, CategoryType.Resource, CategoryType.Rooming
                            blnPrintInventoryConflicts = True
                    End Select
                ElseIf TypeOf Me.treNavigator.SelectedNode Is ServiceOrderDetailNode Then
                    intCopyType = CopyType.ServiceOrderDetail
                    Dim pCopy As New CopiedItem
                    pCopy.ID = CType(Me.treNavigator.SelectedNode, ServiceOrderDetailNode).ID
                    ' A detail node has no category of its own here, so the category is read from
                    ' its parent. The cast assumes the parent is a ServiceOrderNode; otherwise it
                    ' throws and ErrorHandler reports the error.
                    pCopy.CategoryID = CType(Me.treNavigator.SelectedNode.Parent, ServiceOrderNode).CategoryID
                    aintCopy.Add(pCopy)
                    Select Case CType(Me.treNavigator.SelectedNode.Parent, ServiceOrderNode).CategoryType
                        Case CategoryType.Catering, CategoryType.Resource, CategoryType.Rooming
                            blnPrintInventoryConflicts = True
                    End Select
                End If
            Else
                ' treChildGridNode is the node whose children fill gvData. A booking parent means
                ' the rows are service orders, and a service order parent means the rows are
                ' service order details.
                If TypeOf treChildGridNode Is BookingNode Then
                    intCopyType = CopyType.ServiceOrder
                    For Each intRow As Integer In Me.gvData.GetSelectedRows()
                        ' Group header rows hold no record, so they are skipped. Invalid row
                        ' handles are filtered out as well.
                        If Not Me.gvData.IsGroupRow(intRow) AndAlso Me.gvData.IsValidRowHandle(intRow) Then
                            Dim pCopy As New CopiedItem
                            ' IDs are parsed from the cell's display text, so CInt throws on empty
                            ' or non-numeric text. Rows already added stay in aintCopy when that
                            ' happens.
                            pCopy.ID = CInt(Me.gvData.GetRowCellDisplayText(intRow, "ID"))
                            pCopy.CategoryID = CInt(Me.gvData.GetRowCellDisplayText(intRow, "CategoryID"))
                            aintCopy.Add(pCopy)
                            Select Case Me.gvData.GetRowCellDisplayText(intRow, "CategoryType").ToString
                                ' These three codes set the same flag that the tree path sets for
                                ' the catering, resource and rooming category types.
                                Case "CAT", "RES", "RSO"
                                    blnPrintInventoryConflicts = True
                            End Select
                        End If
                    Next
                ElseIf TypeOf treChildGridNode Is ServiceOrderNode Then
                    Dim treSubNode As ServiceOrderNode = CType(treChildGridNode, ServiceOrderNode)
                    intCopyType = CopyType.ServiceOrderDetail
                    For Each intRow As Int32 In Me.gvData.GetSelectedRows()
                        If Not Me.gvData.IsGroupRow(intRow) Then
                            Dim pCopy As New CopiedItem
                            pCopy.ID = CInt(Me.gvData.GetRowCellDisplayText(intRow, "ID"))
                            ' Every detail row under one service order takes that service order's
                            ' category from the parent node, not from a grid column.
                            pCopy.CategoryID = treSubNode.CategoryID
                            aintCopy.Add(pCopy)
                        End If
                    Next
                End If
            End If
            ' The context menu is rebuilt for treSelectedNode once aintCopy and intCopyType hold
            ' the new copy state.
            Me.SetContextMenu(Me.treSelectedNode)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' If no tree node is selected, the cast passes Nothing on. No type test in the overload
    ''' matches, blnDelete stays False, and nothing is deleted or refreshed.
    ''' </summary>
    Private Sub DeleteItem()
        Me.DeleteItem(CType(Me.treNavigator.SelectedNode, NavigatorNode))
    End Sub

    Private Sub DeleteItem(ByVal treNode As NavigatorNode)
        Dim blnDelete As Boolean

        Try
            Me.Cursor = Cursors.WaitCursor
            ' These child-information nodes are never deleted themselves. The delete is redirected
            ' to their parent node, and that parent is deleted only if it is a booking, service
            ' order or service order detail.
            If TypeOf treNode Is PropertyNode OrElse _
               TypeOf treNode Is ReminderNode OrElse _
               TypeOf treNode Is CommentNode OrElse _
               TypeOf treNode Is AttachmentNode OrElse _
               TypeOf treNode Is UserDefinedFieldNode OrElse _
               TypeOf treNode Is TransactionNode OrElse _
               TypeOf treNode Is HistoryNode OrElse _
               TypeOf treNode Is EmailNode OrElse _
               TypeOf treNode Is BillingReferenceAllocationNode OrElse _
               TypeOf treNode Is PONumberAllocationNode Then
                treNode = DirectCast(treNode.Parent, NavigatorNode)
            End If
            ' treSelectedNode is set to the effective target, so after a redirect it points at the
            ' parent record instead of the child-information node.
            Me.treSelectedNode = treNode

            ' Only these three node types are deleted. Any other node, for example a reservation,
            ' leaves blnDelete False, so none of the refresh steps below run.
            If TypeOf treNode Is BookingNode Then
                blnDelete = (New Booking).Delete(CType(treNode, BookingNode).ID)
            ElseIf TypeOf treNode Is ServiceOrderNode Then
                blnDelete = (New ServiceOrder).Delete(CType(treNode, ServiceOrderNode).ID)
            ElseIf TypeOf treNode Is ServiceOrderDetailNode Then
                Dim pItem As New ServiceOrderDetail
                pItem.Load(CType(treNode, ServiceOrderDetailNode).ID)
                ' Loading the detail first is what exposes HasPackageChildren. Answering No leaves
                ' DeletePackageChildren at whatever value Load left it.
                If pItem.HasPackageChildren Then
                    If MessageBox.Show("Do you also wish to delete all of the items that are included in this Package?", "Delete Package Items", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        pItem.DeletePackageChildren = True
                    End If
                End If
                blnDelete = pItem.Delete(CType(treNode, ServiceOrderDetailNode).ID)
            End If

            If blnDelete Then
                If TypeOf treNode Is ServiceOrderDetailNode Then
                    ' Once a detail is removed, its parent service order renumbers the remaining
                    ' details. This uses treNode.Parent before the selection moves.
                    CType(treNode.Parent, ServiceOrderNode).UpdateSequenceNumber()
                End If
                ' Selection moves to the parent. treNode is then read back from SelectedNode so
                ' that the node refreshed, refilled and given a new menu is the one the tree now
                ' shows.
                Me.treNavigator.SelectedNode = treNode.Parent
                treNode = DirectCast(Me.treNavigator.SelectedNode, NavigatorNode)
                treNode.Refresh = True
                Me.FillChildList(treNode)
                Me.SetContextMenu(treNode)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' The cursor is restored even when a cast, load or delete throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub DeleteAttachments()
        Try
            ' An empty selection raises TELLERAException. It is caught below and handed to
            ' ErrorHandler, so nothing is deleted.
            If Me.dgvAttachments.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            ' Button2 makes No the default answer, so pressing Enter does not delete anything.
            If MessageBox.Show("Is it OK to delete the selected Attachment(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim pAttachment As New Attachment
                ' One Attachment instance is reused for every selected row, with each row's ID
                ' cell cast to Int32. The list is refreshed once after the loop for the node
                ' currently selected in the tree.
                For Each dgr As DataGridViewRow In Me.dgvAttachments.SelectedRows
                    pAttachment.Delete(CType(dgr.Cells("ID").Value, Int32), True)
                Next
                RefreshAttachments(CType(Me.treNavigator.SelectedNode, NavigatorNode))
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Works like attachment deletion, but the prompt speaks of detaching, and the drawings list is
    ''' refreshed for the tree's selected node.
    ''' </summary>
    Private Sub DeleteDrawings()
        Try
            If Me.dgvDrawings.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            If MessageBox.Show("Is it OK to detach the selected Drawing(s)?", "Detach", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim pDrawing As New RoomDrawing
                For Each dgr As DataGridViewRow In Me.dgvDrawings.SelectedRows
                    pDrawing.Delete(CType(dgr.Cells("ID").Value, Int32), True)
                Next
                RefreshDrawings(CType(Me.treNavigator.SelectedNode, NavigatorNode))
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the highlighted gvData rows under treChildGridNode: bookings under a reservation,
    ''' service orders under a booking, or details under a service order. The object created at the
    ''' start decides how each row is handled. Child counts on the node are adjusted one row at a
    ''' time instead of being reloaded, and then the node is rebuilt.
    ''' </summary>
    Private Sub DeleteChildren()
        Try
            If Me.gvData.SelectedRowsCount = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If
            Cursor.Current = Cursors.WaitCursor
            Dim strResource As String = String.Empty
            Dim treChildNode As NavigatorNode = Me.treChildGridNode
            ' If treChildNode is none of the three types, objObject stays Nothing and strResource
            ' stays empty. The loop then deletes nothing, but the refresh steps still run after a
            ' Yes.
            Dim objObject As Object = Nothing

            If TypeOf treChildNode Is ReservationNode Then
                strResource = "Booking(s)"
                objObject = New Booking
            ElseIf TypeOf treChildNode Is BookingNode Then
                strResource = "Booking Detail(s)"
                objObject = New ServiceOrder
            ElseIf TypeOf treChildNode Is ServiceOrderNode Then
                strResource = "Item(s)"
                objObject = New ServiceOrderDetail
            End If

            If MessageBox.Show("Is it OK to delete the selected " & strResource & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                For Each intRow As Integer In Me.gvData.GetSelectedRows()
                    If Not Me.gvData.IsGroupRow(intRow) AndAlso Me.gvData.IsValidRowHandle(intRow) Then
                        If TypeOf objObject Is Booking Then
                            DirectCast(objObject, Booking).Delete(CInt(Me.gvData.GetRowCellDisplayText(intRow, "ID")), True)
                            ' Each deleted booking ID is added as display text to the reservation
                            ' node's RefreshBookingIDs.
                            DirectCast(treChildNode, ReservationNode).RefreshBookingIDs.Add(Me.gvData.GetRowCellDisplayText(intRow, "ID"))
                            ' When deleted records are shown, counts are left unchanged. Otherwise
                            ' each row lowers the count by one: 5 bookings with 2 rows deleted
                            ' gives BookingCount 3.
                            If Not NavigatorNode.ShowDeleted Then DirectCast(treChildNode, ReservationNode).BookingCount -= 1
                        ElseIf TypeOf objObject Is ServiceOrder Then
                            DirectCast(objObject, ServiceOrder).Delete(CInt(Me.gvData.GetRowCellDisplayText(intRow, "ID")), True)
                            If Not NavigatorNode.ShowDeleted Then DirectCast(treChildNode, BookingNode).ServiceOrderCount -= 1
                        ElseIf TypeOf objObject Is ServiceOrderDetail Then
                            ' A new ServiceOrderDetail is created and loaded for each row, so the
                            ' DeletePackageChildren choice for one package does not carry over to
                            ' the next row. Booking and ServiceOrder instances are reused across
                            ' rows.
                            objObject = New ServiceOrderDetail
                            DirectCast(objObject, ServiceOrderDetail).Load(CInt(Me.gvData.GetRowCellDisplayText(intRow, "ID")))
                            If DirectCast(objObject, ServiceOrderDetail).HasPackageChildren Then
                                If MessageBox.Show("Do you also wish to delete all of the items that are included in the '" & Me.gvData.GetRowCellDisplayText(intRow, "Resource") & "' Package?", "Delete Package Items", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                                    DirectCast(objObject, ServiceOrderDetail).DeletePackageChildren = True
                                End If
                            End If
                            DirectCast(objObject, ServiceOrderDetail).Delete(CInt(Me.gvData.GetRowCellDisplayText(intRow, "ID")), True)
                            If Not NavigatorNode.ShowDeleted Then DirectCast(treChildNode, ServiceOrderNode).ServiceOrderDetailCount -= 1
                            ' Renumbering runs after every detail delete, not once after the loop.
                            CType(treChildNode, ServiceOrderNode).UpdateSequenceNumber()
                        End If
                    End If
                Next
                ' The context menu is rebuilt here only when service orders were deleted from a
                ' booking.
                If TypeOf objObject Is ServiceOrder Then
                    Me.SetContextMenu(treChildNode)
                End If
                ' The refresh flag and BuildChildNodes rebuild the tree children before
                ' FillChildList refills the grid. Focus then returns to the tree and the child
                ' buttons are reset.
                treChildNode.Refresh = True
                treChildNode.BuildChildNodes()
                Me.FillChildList(treChildNode)
                MyBase.SelectControl(Me.treNavigator)
                Me.SetChildButtons()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' This method sets Cursor.Current, while DeleteItem sets the form's Cursor property.
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub DeleteComments()
        Try
            If Me.dgvComments.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            If MessageBox.Show("Is it OK to delete the selected Comment(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim pComment As New Comment
                For Each dgr As DataGridViewRow In Me.dgvComments.SelectedRows
                    pComment.Delete(CType(dgr.Cells("ID").Value, Int32), True)
                Next
                RefreshComments(CType(Me.treNavigator.SelectedNode, NavigatorNode))
                ' Of the side-grid deletes, only comment deletion calls SetCommentsIcon after
                ' refreshing its list.
                SetCommentsIcon()
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same confirm, delete-by-ID loop and refresh pattern as the other side grids, applied to
    ''' reminders.
    ''' </summary>
    Private Sub DeleteReminders()
        Try
            If Me.dgvReminders.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            If MessageBox.Show("Is it OK to delete the selected Reminder(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim pReminder As New Reminder
                For Each dgr As DataGridViewRow In Me.dgvReminders.SelectedRows
                    pReminder.Delete(CType(dgr.Cells("ID").Value, Int32), True)
                Next
                RefreshReminders(CType(Me.treNavigator.SelectedNode, NavigatorNode))
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same pattern again for user defined fields, refreshed for the tree's selected node.
    ''' </summary>
    Private Sub DeleteUserDefinedFields()
        Try
            If Me.dgvUDFs.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            If MessageBox.Show("Is it OK to delete the selected User Defined Field(s)?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                Dim pUserDefinedField As New UserDefinedField
                For Each dgr As DataGridViewRow In Me.dgvUDFs.SelectedRows
                    pUserDefinedField.Delete(CType(dgr.Cells("ID").Value, Int32), True)
                Next
                RefreshUserDefinedFields(CType(Me.treNavigator.SelectedNode, NavigatorNode))
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Display Functions "

    ''' <summary>
    ''' Each parameterless Display overload uses the node stored on its side grid's NavigatorNode
    ''' property.
    ''' </summary>
    Private Sub DisplayAttachments()
        Me.DisplayAttachments(Me.dgvAttachments.NavigatorNode)
    End Sub

    ''' <summary>
    ''' An AttachmentNode is flagged for refresh and reloaded as it is. Any other node gets a new
    ''' AttachmentNode filter with IDs copied from it: a service order 12 under booking 7 and
    ''' reservation 3 gives ReservationID 3, BookingID 7 and ServiceOrderID 12.
    ''' </summary>
    Private Sub DisplayAttachments(ByVal treNode As NavigatorNode)
        Try
            If TypeOf treNode Is AttachmentNode Then
                treNode.Refresh = True
                Me.FillHeaderList(treNode, True)
            Else
                Dim treNewNode As New AttachmentNode
                If TypeOf treNode Is ReservationNode Then
                    treNewNode.ReservationID = DirectCast(treNode, ReservationNode).ID
                End If
                If TypeOf treNode Is BookingNode Then
                    treNewNode.ReservationID = DirectCast(treNode, BookingNode).ReservationID
                    treNewNode.BookingID = DirectCast(treNode, BookingNode).ID
                End If
                If TypeOf treNode Is ServiceOrderNode Then
                    treNewNode.ReservationID = DirectCast(treNode, ServiceOrderNode).ReservationID
                    treNewNode.BookingID = DirectCast(treNode, ServiceOrderNode).BookingID
                    treNewNode.ServiceOrderID = DirectCast(treNode, ServiceOrderNode).ID
                End If
                ' The filter node takes the source node's ForeColor, so the header list is shown
                ' in the same colour as the node it came from.
                treNewNode.ForeColor = treNode.ForeColor
                Me.FillHeaderList(treNewNode, True)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub DisplayDrawings()
        Me.DisplayDrawings(Me.dgvDrawings.NavigatorNode)
    End Sub
    ''' <summary>
    ''' Only an existing DrawingNode or a BookingNode leads to a fill. From any other node type the
    ''' method does nothing.
    ''' </summary>
    Private Sub DisplayDrawings(ByVal treNode As NavigatorNode)
        Try
            If TypeOf treNode Is DrawingNode Then
                treNode.Refresh = True
                Me.FillHeaderList(treNode, True)
            ElseIf TypeOf treNode Is BookingNode Then
                Dim treNewNode As New DrawingNode
                treNewNode.ReservationID = DirectCast(treNode, BookingNode).ReservationID
                treNewNode.BookingID = DirectCast(treNode, BookingNode).ID
                treNewNode.ForeColor = treNode.ForeColor
                Me.FillHeaderList(treNewNode, True)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub DisplayComments()
        Me.DisplayComments(Me.dgvComments.NavigatorNode)
    End Sub

    Private Sub DisplayComments(ByVal treNode As NavigatorNode)
        Try
            If TypeOf treNode Is CommentNode Then
                treNode.Refresh = True
                Me.FillHeaderList(treNode, True)
            Else
                Dim treNewNode As New CommentNode
                If TypeOf treNode Is ReservationNode Then
                    treNewNode.ReservationID = DirectCast(treNode, ReservationNode).ID
                End If
                If TypeOf treNode Is BookingNode Then
                    treNewNode.ReservationID = DirectCast(treNode, BookingNode).ReservationID
                    treNewNode.BookingID = DirectCast(treNode, BookingNode).ID
                End If
                If TypeOf treNode Is ServiceOrderNode Then
                    treNewNode.ReservationID = DirectCast(treNode, ServiceOrderNode).ReservationID
                    treNewNode.BookingID = DirectCast(treNode, ServiceOrderNode).BookingID
                    treNewNode.ServiceOrderID = DirectCast(treNode, ServiceOrderNode).ID
                End If
                treNewNode.ForeColor = treNode.ForeColor
                Me.FillHeaderList(treNewNode, True)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub DisplayTransactions()
        Me.DisplayTransactions(Me.dgvTransactions.NavigatorNode)
    End Sub

    ''' <summary>
    ''' Transactions are filtered by reservation only. From a booking or service order node, the new
    ''' TransactionNode gets no ID set before it is filled.
    ''' </summary>
    Private Sub DisplayTransactions(ByVal treNode As NavigatorNode)
        Try
            If TypeOf treNode Is TransactionNode Then
                treNode.Refresh = True
                Me.FillHeaderList(treNode, True)
            Else
                Dim treNewNode As New TransactionNode
                If TypeOf treNode Is ReservationNode Then
                    treNewNode.ReservationID = DirectCast(treNode, ReservationNode).ID
                End If
                treNewNode.ForeColor = treNode.ForeColor
                Me.FillHeaderList(treNewNode, True)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other Display methods, an existing HistoryNode is filled without setting Refresh,
    ''' and there is no parameterless overload. Service order detail nodes are also handled here, so
    ''' the filter can carry all four IDs.
    ''' </summary>
    Private Sub DisplayHistory(ByVal treNode As NavigatorNode)
        Try
            If TypeOf treNode Is HistoryNode Then
                Me.FillHeaderList(treNode, True)
            Else
                Dim treNewNode As New HistoryNode
                If TypeOf treNode Is ReservationNode Then
                    treNewNode.ReservationID = DirectCast(treNode, ReservationNode).ID
                End If
                If TypeOf treNode Is BookingNode Then
                    treNewNode.ReservationID = DirectCast(treNode, BookingNode).ReservationID
                    treNewNode.BookingID = DirectCast(treNode, BookingNode).ID
                End If
                If TypeOf treNode Is ServiceOrderNode Then
                    treNewNode.ReservationID = DirectCast(treNode, ServiceOrderNode).ReservationID
                    treNewNode.BookingID = DirectCast(treNode, ServiceOrderNode).BookingID
                    treNewNode.ServiceOrderID = DirectCast(treNode, ServiceOrderNode).ID
                End If
                If TypeOf treNode Is ServiceOrderDetailNode Then
                    treNewNode.ReservationID = DirectCast(treNode, ServiceOrderDetailNode).ReservationID
                    treNewNode.BookingID = DirectCast(treNode, ServiceOrderDetailNode).BookingID
                    treNewNode.ServiceOrderID = DirectCast(treNode, ServiceOrderDetailNode).ServiceOrderID
                    treNewNode.ServiceOrderDetailID = DirectCast(treNode, ServiceOrderDetailNode).ID
                End If
                treNewNode.ForeColor = treNode.ForeColor
                Me.FillHeaderList(treNewNode, True)
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region


End Class
