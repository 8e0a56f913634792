' Routes the navigator form's menu clicks, toolbar buttons, grid selection, double-click and key
' events to the form's action methods, so most handlers here only delegate. The Tools button
' builds its popup on each click from the type of treSelectedNode, the gvData selection and the
' copy buffer held in aintCopy and intCopyType, then strips those temporary entries once the popup
' closes. The Edit, double-click and key handlers check the Enabled state of the matching toolbar
' button, so keyboard and grid actions follow the same enablement as the buttons. The Activated
' handler does one-time setup and consumes refresh flags (blnForceRefresh, blnRefreshEmailCount,
' blnRefreshAttachmentCount) raised elsewhere in the class.
Imports System.Math
Imports TELLERA.Common.Controls.General
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Recur
Imports TELLERA.Common.Globals.Cache
Imports TELLERA.Configuration
Imports TELLERA.Configuration.ModuleEnum
Imports TELLERA.Common.Controls.DataGrid
Imports TELLERA.Common.Controls
Imports TELLERA.Outlook
Imports TELLERA.Reports.ReportManager
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Kernel
Imports TELLERA.Client.Core
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.LocalData
Imports MenuItem = System.Windows.Forms.MenuItem

Partial Public Class frmNavigator : Inherits GenericForm
    Private blnFirstActivationDone As Boolean

#Region " Form Events "

    ''' <summary>
    ''' Every change in the gvData selection recomputes the child-list buttons through
    ''' SetChildButtons, so their Enabled state always reflects the current rows.
    ''' </summary>
    Private Sub gvData_SelectionChanged(ByVal sender As Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles gvData.SelectionChanged
        SetChildButtons()
    End Sub

    Private Sub mnuReservationNewBooking_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReservationNewBooking.Click
        AddNewBooking()
    End Sub

    Private Sub mnuCommonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommonDelete.Click
        DeleteItem()
    End Sub

    Private Sub mnuServiceOrderNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuServiceOrderNewItem.Click
        AddNewBookingDetailItem()
    End Sub

#Region " Menu and Buttons "

#Region " All Properties "

    ''' <summary>
    ''' One handler serves the six detail grids; a selection change in any of them re-runs
    ''' SetHeaderButtons, whose button states the Edit and KeyUp handlers below then read through
    ''' each button's Enabled property.
    ''' </summary>
    Private Sub dgvReminders_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvReminders.SelectionChanged, dgvComments.SelectionChanged, _
                dgvAttachments.SelectionChanged, dgvTransactions.SelectionChanged, dgvDrawings.SelectionChanged, dgvUDFs.SelectionChanged
        SetHeaderButtons()
    End Sub

    ''' <summary>
    ''' The top-level and the detail menu entries share this handler, so both run the same
    ''' AddNewComment path; the reminder and attachment entries below follow the same pairing.
    ''' </summary>
    Private Sub mnuNewComment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewComment.Click, mnuDetailNewComment.Click
        AddNewComment()
    End Sub

    Private Sub mnuNewReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewReminder.Click, mnuDetailNewReminder.Click
        AddNewReminder()
    End Sub

    Private Sub mnuNewAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewAttachment.Click, mnuDetailNewAttachment.Click
        AddNewAttachment()
    End Sub

    Private Sub mnuViewAttachment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ViewAttachment()
    End Sub

    ''' <summary>
    ''' Three menu items from the booking, reservation and service-order menus all land on the same
    ''' AddNewUserDefinedField call.
    ''' </summary>
    Private Sub mnuReservationNewUDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookingNewUDF.Click, mnuReservationNewUDF.Click, mnuServiceOrderNewUserDefinedField.Click
        AddNewUserDefinedField()
    End Sub

#End Region

#Region " Wizards "

    Private Sub mnuToolsWizards_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToolsWizards.Click
        ' Tool.None is passed, so no particular wizard is requested; each wizard entry below
        ' passes its own Tool value to the same LoadTool.
        LoadTool(frmNavigatorTools.Tool.None)
    End Sub

    Private Sub mnuChangeBookingMiscellaneousWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeBookingMiscellaneousWizard.Click
        LoadTool(frmNavigatorTools.Tool.ChangeBookingMiscellaneous)
    End Sub

    Private Sub mnuChangeRoomWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChangeRoomWizard.Click
        LoadTool(frmNavigatorTools.Tool.ChangeRoom)
    End Sub

    Private Sub mnuMoveBookingsWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMoveBookingsWizard.Click
        LoadTool(frmNavigatorTools.Tool.MoveBooking)
    End Sub

    Private Sub mnuCopyReservation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopyReservation.Click
        LoadTool(frmNavigatorTools.Tool.CopyReservation)
    End Sub

    Private Sub mnuCopyBookingDetailsWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyBookingDetailsWizard.Click
        LoadTool(frmNavigatorTools.Tool.CopyBookingDetails)
    End Sub

    Private Sub mnuAddBookingDetailsWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddBookingDetailsWizard.Click
        LoadTool(frmNavigatorTools.Tool.AddBookingDetails)
    End Sub

    Private Sub mnuAddItemWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddItemWizard.Click
        LoadTool(frmNavigatorTools.Tool.AddItem)
    End Sub

    Private Sub mnuDeleteBookingDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteBookingDetails.Click
        LoadTool(frmNavigatorTools.Tool.DeleteBookingDetails)
    End Sub

    Private Sub mnuDeleteItemWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteItemWizard.Click
        LoadTool(frmNavigatorTools.Tool.DeleteItem)
    End Sub

    Private Sub mnuCopyBookingsWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCopyBookingsWizard.Click
        LoadTool(frmNavigatorTools.Tool.CopyBookings)
    End Sub

#End Region

#Region "Common Copy/Paste"

    Private Sub mnuCommonCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommonCopy.Click
        Try
            ' sender is late-bound and its Text is compared with "Copy". Clones made in
            ' btnTools_Click keep this Click handler (MenuItem.CloneMenu copies events) but get
            ' renamed, for example "Copy Selected Items", so only an entry titled exactly "Copy"
            ' clears the gvData selection before CopyItems runs; renamed entries keep the selected
            ' rows for CopyItems.
            If sender.Text = "Copy" Then gvData.ClearSelection()
            CopyItems()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuCommonPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommonPaste.Click
        Try
            ' Same rule as copy: a "Paste Into Selected ..." clone keeps the grid selection, while
            ' an entry still titled exactly "Paste" clears it first. Clones made for the
            ' no-selection case in btnTools_Click are not renamed and keep the caption of
            ' mnuCommonPaste.
            If sender.Text = "Paste" Then gvData.ClearSelection()
            PasteItems()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

    Private Sub mnuCommonMarkAsReviewed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommonMarkAsReviewed.Click
        MarkAsReviewed()
    End Sub

    Private Sub mnuCommonMarkAsUnreviewed_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCommonMarkAsUnreviewed.Click
        MarkAsUnreviewed()
    End Sub

    Private Sub mnuPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookingPrintConfirmation.Click
        SendConfirmation()
    End Sub

    Private Sub mnuEditCharges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditCharges.Click
        EditCharges()
    End Sub

    Private Sub mnuEditCounts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditCounts.Click
        EditCounts()
    End Sub

#Region "Toolbar Button Events"

    ''' <summary>
    ''' Up to five entries are cloned or borrowed per click, chosen by whether the node is deleted,
    ''' whether gvData has selected rows, the node type and what the copy buffer holds. For a
    ''' deleted node nothing is added, but the popup is still shown with its fixed items.
    ''' </summary>
    Private Sub btnTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTools.Click

        Try

            ' Each of these locals starts as Nothing and stays so unless a branch below picks it;
            ' the add and remove blocks touch only the ones that were set.
            Dim menuSplit As MenuItem
            Dim menuCopy As MenuItem
            Dim menuPaste As MenuItem
            Dim menuReview As MenuItem
            Dim menuUnreview As MenuItem

            If treSelectedNode.Deleted = False Then
                ' SelectedRowsCount is an integer used as a condition, so any nonzero count takes
                ' this branch; aintCopy.Count is tested the same way below.
                If gvData.SelectedRowsCount Then

                    ' Reservation with rows selected: only paste is offered, and only when the
                    ' buffer holds CopyType.ServiceOrder entries, which are pasted into the
                    ' selected bookings.
                    If TypeOf treSelectedNode Is ReservationNode Then
                        If aintCopy.Count Then
                            If intCopyType = CopyType.ServiceOrder Then
                                menuSplit = mnuCommonSplitter1
                                menuPaste = mnuCommonPaste.CloneMenu
                                menuPaste.Text = "Paste Into Selected Bookings"
                            End If
                        End If

                    ElseIf TypeOf treSelectedNode Is BookingNode Then
                        ' Booking with rows selected: copy is always offered, paste when the
                        ' buffer holds ServiceOrderDetail entries, and the review marks when the
                        ' ReviewBooking license key is present. Example: two rows selected, a
                        ' ServiceOrderDetail buffer and the license give splitter, copy, paste,
                        ' reviewed and unreviewed, five entries.
                        menuSplit = mnuCommonSplitter1
                        menuCopy = mnuCommonCopy.CloneMenu
                        menuCopy.Text = "Copy Selected Booking Details"

                        If aintCopy.Count Then
                            If intCopyType = CopyType.ServiceOrderDetail Then
                                menuPaste = mnuCommonPaste.CloneMenu
                                menuPaste.Text = "Paste Into Selected Booking Details"
                            End If
                        End If
                        If TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.ReviewBooking) Then
                            menuReview = mnuCommonMarkAsReviewed.CloneMenu()
                            menuUnreview = mnuCommonMarkAsUnreviewed.CloneMenu()
                        End If
                    ElseIf TypeOf treSelectedNode Is ServiceOrderNode Then
                        ' Service order with rows selected: only copy is offered; pasting into a
                        ' service order happens in the no-selection branch below.
                        menuSplit = mnuCommonSplitter1
                        menuCopy = mnuCommonCopy.CloneMenu
                        menuCopy.Text = "Copy Selected Items"

                    End If

                Else

                    ' No rows selected: paste targets the node itself, so a booking accepts a
                    ' ServiceOrder buffer and a service order accepts a ServiceOrderDetail buffer;
                    ' a reservation node gets nothing here.
                    If TypeOf treSelectedNode Is BookingNode Then
                        If aintCopy.Count Then
                            If intCopyType = CopyType.ServiceOrder Then
                                menuSplit = mnuCommonSplitter1
                                menuPaste = mnuCommonPaste.CloneMenu
                            End If
                        End If

                    ElseIf TypeOf treSelectedNode Is ServiceOrderNode Then

                        If aintCopy.Count Then
                            If intCopyType = CopyType.ServiceOrderDetail Then
                                menuSplit = mnuCommonSplitter1
                                menuPaste = mnuCommonPaste.CloneMenu
                            End If
                        End If

                    End If

                End If

                ' Entries are appended after the fixed items of ctxTools in a set order: splitter,
                ' copy, paste, review, unreview.
                If Not menuSplit Is Nothing Then ctxTools.MenuItems.Add(menuSplit)
                If Not menuCopy Is Nothing Then ctxTools.MenuItems.Add(menuCopy)
                If Not menuPaste Is Nothing Then ctxTools.MenuItems.Add(menuPaste)
                If Not menuReview Is Nothing Then ctxTools.MenuItems.Add(menuReview)
                If Not menuUnreview Is Nothing Then ctxTools.MenuItems.Add(menuUnreview)
            End If

            ' The point is in pnlChildControls coordinates and places the popup under the left
            ' edge of btnTools. ContextMenu.Show returns only after the popup is dismissed, so the
            ' removals below run after the user's choice has been handled.
            ctxTools.Show(pnlChildControls, New Point(btnTools.Left, btnTools.Top + btnTools.Height))

            ' Removing the temporary entries returns ctxTools to its fixed items, so repeated
            ' clicks do not pile up duplicates.
            If Not menuSplit Is Nothing Then ctxTools.MenuItems.Remove(menuSplit)
            If Not menuCopy Is Nothing Then ctxTools.MenuItems.Remove(menuCopy)
            If Not menuPaste Is Nothing Then ctxTools.MenuItems.Remove(menuPaste)
            If Not menuReview Is Nothing Then ctxTools.MenuItems.Remove(menuReview)
            If Not menuUnreview Is Nothing Then ctxTools.MenuItems.Remove(menuUnreview)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnSelectInTree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSelectInTree.Click
        OpenListItem(False, True)
    End Sub

    Private Sub btnAttachmentNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttachmentNew.Click
        AddNewAttachment()
    End Sub

    Private Sub btnAttachmentEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttachmentEdit.Click, dgvAttachments.DoubleClick
        ' A click on the button forces it enabled, while a double-click on dgvAttachments edits
        ' only when the selection has already left the button enabled.
        If sender Is btnAttachmentEdit Then btnAttachmentEdit.Enabled = True
        If btnAttachmentEdit.Enabled Then EditAttachment()
    End Sub

    Private Sub btnAttachmentDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttachmentDelete.Click
        DeleteAttachments()
    End Sub

    Private Sub btnAttachmentView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAttachmentView.Click
        ViewAttachment()
    End Sub

#End Region

#Region "Comment Buttons"

    Private Sub btnCommentNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommentNew.Click
        AddNewComment()
    End Sub

    Private Sub btnCommentEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommentEdit.Click, dgvComments.DoubleClick
        If sender Is btnCommentEdit Then btnCommentEdit.Enabled = True


        ' Editing runs only while the button is enabled and captioned "&Edit" (the ampersand marks
        ' the access key). Otherwise, with exactly one row selected whose Deleted cell is nonzero,
        ' the comment is loaded by its ID as a DeletedItem and shown in frmDeletedView, owned by
        ' MdiParent.
        If btnCommentEdit.Enabled AndAlso btnCommentEdit.Text = "&Edit" Then
            EditComment()
        Else
            If dgvComments.SelectedRows.Count = 1 Then

                Dim dataGridRow As DataGridViewRow = dgvComments.RowSelected
                ' A Deleted value of 0 leaves this branch doing nothing, so only rows flagged as
                ' deleted open the viewer.
                If Not dataGridRow.Cells("Deleted").Value = 0 Then

                    Dim deletedComment As New DeletedItem(DeletedItem.DeletedItemType.Comment)
                    deletedComment.Load(dataGridRow.Cells("ID").Value)
                    Dim ShowDeletedComment As frmDeletedView = New frmDeletedView(deletedComment)
                    ShowDeletedComment.ShowDialog(MdiParent)
                    ' A form shown with ShowDialog is not disposed when it closes, so it is
                    ' disposed here once the dialog returns.
                    ShowDeletedComment.Dispose()
                End If

            End If
        End If


    End Sub

    Private Sub btnCommentDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCommentDelete.Click
        DeleteComments()
    End Sub

#End Region

#Region "Reminder Buttons"

    Private Sub btnReminderNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReminderNew.Click
        AddNewReminder()
    End Sub

    Private Sub btnReminderEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReminderEdit.Click, dgvReminders.DoubleClick
        ' Same pattern as the comment handler, applied to dgvReminders with
        ' DeletedItemType.Reminder; the selected row is read twice from the grid rather than held
        ' in a local.
        If sender Is btnReminderEdit Then btnReminderEdit.Enabled = True
        If btnReminderEdit.Enabled AndAlso btnReminderEdit.Text = "&Edit" Then
            EditReminder()
        Else
            If dgvReminders.SelectedRows.Count = 1 Then
                If Not dgvReminders.RowSelected.Cells("Deleted").Value = 0 Then

                    Dim deletedReminder As New DeletedItem(DeletedItem.DeletedItemType.Reminder)
                    deletedReminder.Load(dgvReminders.RowSelected.Cells("ID").Value)
                    Dim ShowDeletedReminders As frmDeletedView = New frmDeletedView(deletedReminder)
                    ShowDeletedReminders.ShowDialog(MdiParent)
                    ShowDeletedReminders.Dispose()
                End If

            End If
        End If
    End Sub

    Private Sub btnReminderDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReminderDelete.Click
        DeleteReminders()
    End Sub

#End Region

#Region "UDF Buttons"

    Private Sub btnUserDefinedFieldNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserDefinedFieldNew.Click
        AddNewUserDefinedField()
    End Sub

    Private Sub btnUserDefinedFieldEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserDefinedFieldEdit.Click, dgvUDFs.DoubleClick
        ' Same pattern again for dgvUDFs, using DeletedItemType.UDF for rows whose Deleted cell is
        ' nonzero.
        If sender Is btnUserDefinedFieldEdit Then btnUserDefinedFieldEdit.Enabled = True
        If btnUserDefinedFieldEdit.Enabled AndAlso btnUserDefinedFieldEdit.Text = "&Edit" Then
            EditUserDefinedField()
        Else
            If dgvUDFs.SelectedRows.Count = 1 Then

                Dim dataGridRow As DataGridViewRow = dgvUDFs.RowSelected
                If Not dataGridRow.Cells("Deleted").Value = 0 Then

                    Dim deletedUDF As New DeletedItem(DeletedItem.DeletedItemType.UDF)
                    deletedUDF.Load(dataGridRow.Cells("ID").Value)
                    Dim ShowDeletedUDF As frmDeletedView = New frmDeletedView(deletedUDF)
                    ShowDeletedUDF.ShowDialog(MdiParent)
                    ShowDeletedUDF.Dispose()
                End If

            End If
        End If

    End Sub

    Private Sub btnUserDefinedFieldDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUserDefinedFieldDelete.Click
        DeleteUserDefinedFields()
    End Sub

#End Region

#Region "Drawing Buttons"

    Private Sub btnOpenDrawing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawingOpen.Click
        OpenDrawing()
    End Sub

    Private Sub btnAttachDrawing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawingNew.Click
        Try
            ' The button performs no action itself; it only opens ctxNewDrawing just below itself,
            ' in pnlDrawingControls coordinates.
            ctxNewDrawing.Show(pnlDrawingControls, New Point(btnDrawingNew.Left, btnDrawingNew.Top + btnDrawingNew.Height))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnEditDrawing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawingEdit.Click, dgvDrawings.DoubleClick
        ' As with attachments, a double-click on dgvDrawings only edits while btnDrawingEdit is
        ' enabled.
        If sender Is btnDrawingEdit Then btnDrawingEdit.Enabled = True
        If btnDrawingEdit.Enabled Then
            EditDrawing()
        End If
    End Sub

    Private Sub btnDetachDrawing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDrawingDetach.Click
        DeleteDrawings()
    End Sub

#End Region

#Region " Transaction Buttons "

    Private Sub btnNewTransaction_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewTransaction.Click
        Try
            ' Opens ctxNewTransaction under the button in pnlTransactionControls coordinates; the
            ' invoice and payment choices are handled by their own menu handlers.
            ctxNewTransaction.Show(pnlTransactionControls, New Point(btnNewTransaction.Left, btnNewTransaction.Top + btnNewTransaction.Height))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnReprintInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReprintInvoice.Click
        ReprintInvoices()
    End Sub

    Private Sub btnVoidInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnVoidInvoice.Click
        Try
            ' The void path follows the selected row's TransactionType: an Invoice row goes to
            ' VoidInvoice, every other value to VoidPayment.
            If CInt(dgvTransactions.RowSelected.Cells("TransactionType").Value) = TransactionType.Invoice Then
                VoidInvoice()
            Else
                VoidPayment()
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditTransaction.Click, dgvTransactions.DoubleClick
        Try
            ' Matters mainly for double-clicks on dgvTransactions: with both edit and reprint
            ' disabled nothing happens, and either one enabled lets the action through.
            If btnEditTransaction.Enabled = False AndAlso btnReprintInvoice.Enabled = False Then Exit Sub

            ' The message exception carries TELLERAException as its inner exception and is handed
            ' to ErrorHandler by the Catch below.
            If dgvTransactions.RowSelected Is Nothing Then Throw New System.Exception("Select (highlight) an item from the list.", TELLERAException)

            ' Invoice rows are reprinted rather than edited; every other row is treated as a
            ' payment.
            If CInt(dgvTransactions.RowSelected.Cells("TransactionType").Value) = TransactionType.Invoice Then
                ReprintInvoices()
            Else
                ' EditPayment is called on the MDI parent cast to BaseForm with the row's ID; the
                ' transaction list for treSelectedNode is redrawn only when it returns True.
                If CType(MdiParent, BaseForm).EditPayment(CInt(dgvTransactions.RowSelected.Cells("ID").Value)) = True Then
                    DisplayTransactions(treSelectedNode)
                End If
            End If


        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuNewPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewPayment.Click
        NewPayment()
    End Sub

    Private Sub mnuNewInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewInvoice.Click
        NewInvoice()
    End Sub

    Private Sub mnuNewDrawingAttach_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewDrawingAttach.Click, mnuNewDrawing.Click
        ' Two menu items share AddNewDrawing, while creating a new drawing has its own handler
        ' below.
        AddNewDrawing()
    End Sub

    Private Sub mnuNewDrawingCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNewDrawingCreate.Click
        CreateNewDrawing()
    End Sub

    Private Sub mnuConfirmationSettings_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuConfirmationSettings.Click
        ConfirmationSettings()

    End Sub

    Private Sub mnuReservationNewInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReservationNewInvoice.Click
        NewInvoice()
    End Sub

    Private Sub mnuReservationNewPayment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReservationNewPayment.Click
        NewPayment()
    End Sub

    Private Sub btnUpdateSIS_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdateSIS.Click
        UpdateSIS()
    End Sub

#End Region

    Private Sub mnuOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        Try
            Dim optDialog As frmNavigatorOptions = New frmNavigatorOptions()
            ' Only OK applies the options: blnForceTabReset is raised before SetOptions(True), so
            ' the flag is already set while options are reapplied. Any other result just disposes
            ' the dialog.
            If optDialog.ShowDialog(MdiParent) = DialogResult.OK Then
                blnForceTabReset = True

                SetOptions(True)
            End If
            optDialog.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
#End Region

    Private Sub btnHistoryView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHistoryView.Click, dgvHistory.DoubleClick
        ViewHistory()
    End Sub

    Private Sub btnPrintHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrintHistory.Click
        PrintList("History", dgvHistory)
    End Sub

#Region " Toolbar Button Events "

    ''' <summary>
    ''' The toolbar button and the list menu item share this handler, as do the New and Print pairs
    ''' below.
    ''' </summary>
    Private Sub btnChildDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChildDelete.Click, mnuListDelete.Click
        DeleteChildren()
    End Sub

    Private Sub btnChildNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChildNew.Click, mnuListNew.Click
        NewListItem()
    End Sub

    Private Sub btnChildPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChildPrint.Click, mnuListPrint.Click
        PrintListItem()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuServiceOrderPrint.Click, btnPrint.Click, btnPropertiesPrint.Click
        Try
            ' Three controls share this handler: a ServiceOrderNode prints its service order, and
            ' every other node type sends the confirmation instead.
            If TypeOf treSelectedNode Is ServiceOrderNode Then
                PrintServiceOrder(treSelectedNode)
            Else
                SendConfirmation()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Private Sub mnuTransactionReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTransactionReport.Click
        PrintTransactionReport()

    End Sub

    Private Sub mnuSetupWorksheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetupWorksheet.Click
        PrintSetupWorksheet()
    End Sub

    Private Sub mnuServiceOrders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuServiceOrders.Click
        PrintServiceOrders()

    End Sub

    Private Sub mnuResourceInventoryConflicts_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles mnuResourceInventoryConflicts.Click
        PrintResourceInventoryConflicts(Me, intReservationID)

    End Sub

#End Region

    Private Sub frmNavigator_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Runs on every activation; the setup block below is guarded to run once, while the
        ' refresh flags are checked each time.
        Try

            ' blnFirstActivationDone guards the setup below so it runs only on the first activation, not on every
            ' return to this window.
            If blnFirstActivationDone = False Then
                blnFirstActivationDone = True

                ' The alert timer starts only when alerts are not disabled; its Tick handler
                ' switches it off again, so alerts open once per enabling.
                tmrGroupAlert.Enabled = Not blnDisableAlert
                treNavigator.Scrollable = True
                ' A single loaded reservation is expanded right away when it is the selected node;
                ' with several reservations the tree keeps its state.
                If aintReservations.Count = 1 AndAlso TypeOf treSelectedNode Is ReservationNode Then
                    treSelectedNode.Expand()
                End If
                gvData.ClearSelection()

            End If

            If blnForceRefresh Then
                ' Each refresh flag is cleared before its work runs, so a request is served once
                ' even though Activated fires repeatedly, and a failure in the work does not cause
                ' a retry on the next activation.
                blnForceRefresh = False
                FillTree()
            End If

            If blnRefreshEmailCount Then
                blnRefreshEmailCount = False

                ' For a booking, the email count lives on its parent ReservationNode, which is
                ' updated; the tab caption is rewritten only when the reservation itself is
                ' selected. Example: an EmailCount of 3 gives "Emails (3)".
                If TypeOf treSelectedNode Is BookingNode Then
                    CType(treSelectedNode.Parent, ReservationNode).UpdateEmails(True)
                ElseIf TypeOf treSelectedNode Is ReservationNode Then
                    CType(treSelectedNode, ReservationNode).UpdateEmails(True)
                    tabEmail.Text = "Emails (" & CType(treSelectedNode, ReservationNode).EmailCount & ")"

                End If

            End If

            If blnRefreshAttachmentCount Then
                blnRefreshAttachmentCount = False

                ' Same handling as emails: the parent reservation is updated for a booking, and
                ' the tab caption, such as "Attachments (2)", is set only for a selected
                ' reservation.
                If TypeOf treSelectedNode Is BookingNode Then
                    CType(treSelectedNode.Parent, ReservationNode).UpdateAttachments()
                ElseIf TypeOf treSelectedNode Is ReservationNode Then
                    CType(treSelectedNode, ReservationNode).UpdateAttachments()
                    tabAttachments.Text = "Attachments (" & CType(treSelectedNode, ReservationNode).AttachmentCount & ")"
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

    Private Sub mnuBookingExplodeCombination_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookingExplodeCombination.Click
        ExplodeComboBooking(treSelectedNode)
    End Sub

    Private Sub btnUpdatePricing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdatePricing.Click
        UpdateRatePlan()
    End Sub

    Private Sub btnUpdateStatus_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUpdateStatus.Click
        ' Opens the status wizard for the selected node cast to ReservationNode, passing True as
        ' the third argument.
        LoadTool(frmNavigatorTools.Tool.ChangeBookingStatus, CType(treSelectedNode, ReservationNode), True)
    End Sub

#Region "RightClick Menu"

    Private Sub mnuReservationRemoveFromList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuReservationRemoveFromList.Click
        Try
            ' Drops the reservation from both the ID list and the tree, then moves the selection
            ' to the first root node.
            Dim node As ReservationNode = treSelectedNode

            ' The ID is removed from aintReservations before the node goes, keeping the list in
            ' step with the reservations shown in the tree.
            aintReservations.Remove(node.ID)
            node.Remove()
            ' Scrollable is switched off while the selection jumps to the first node and back on
            ' afterwards, as in the first-activation setup.
            treNavigator.Scrollable = False
            treNavigator.SelectedNode = treNavigator.Nodes(0)
            treNavigator.Scrollable = True

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Outlook"

    Private Sub btnOutlook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOutlook.Click

        Try
            ctxOutlook.Show(pnlSummaryControls, New Point(btnOutlook.Left, btnOutlook.Top + btnOutlook.Height))
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuAddAppointment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAddAppointment.Click
        AddAppointment()
    End Sub

    Private Sub mnuSendInvitation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSendInvitation.Click
        ' Same AddAppointment call as the entry above, with True passed for the invitation case.
        AddAppointment(True)
    End Sub
#End Region

#Region " Reports "

    Private Sub mnuReservationPrintBEO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBanquetEventOrder.Click
        PrintBanquetEventOrder()
    End Sub

#End Region

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click, btnPropertiesClose.Click
        ' Both close buttons share this handler and simply close the form.
        Close()
    End Sub

#Region "Context Menu Actions"
    Private Sub mnuReservationAddToCalendar_Click(sender As Object, e As EventArgs) Handles mnuReservationAddToCalendar.Click
        ' The calendar and invitation entries both call AddReservationAppointment and differ only
        ' in the Boolean passed.
        AddReservationAppointment(False)
    End Sub

    Private Sub mnuReservationSendInvitation_Click(sender As Object, e As EventArgs) Handles mnuReservationSendInvitation.Click
        AddReservationAppointment(True)
    End Sub
#End Region


#Region " DataGrid Events "

#Region "KeyUp"

    Private Sub dgvChildren_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gvData.KeyUp
        Try

            Dim row As DataRow = gvData.GetFocusedDataRow

            ' Delete needs btnChildDelete enabled and a focused data row; Insert needs only
            ' btnChildNew enabled, so the keys follow the toolbar state.
            If e.KeyCode = Keys.Delete AndAlso btnChildDelete.Enabled AndAlso Not row Is Nothing Then
                DeleteChildren()
            End If

            If e.KeyCode = Keys.Insert AndAlso btnChildNew.Enabled Then
                NewListItem()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvAttachments_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvAttachments.KeyUp
        Try

            ' Same key rules as the main grid, with RowSelected standing in for the focused row;
            ' the reminder, comment and UDF grids below repeat this with their own buttons.
            If e.KeyCode = Keys.Delete AndAlso btnAttachmentDelete.Enabled AndAlso Not dgvAttachments.RowSelected Is Nothing Then
                DeleteAttachments()
            End If

            If e.KeyCode = Keys.Insert AndAlso btnAttachmentNew.Enabled Then
                AddNewAttachment()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvReminders_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvReminders.KeyUp
        Try

            If e.KeyCode = Keys.Delete AndAlso btnReminderDelete.Enabled AndAlso Not dgvReminders.RowSelected Is Nothing Then
                DeleteReminders()
            End If

            If e.KeyCode = Keys.Insert AndAlso btnReminderNew.Enabled Then
                AddNewReminder()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvComments_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvComments.KeyUp
        Try

            If e.KeyCode = Keys.Delete AndAlso btnCommentDelete.Enabled AndAlso Not dgvComments.RowSelected Is Nothing Then
                DeleteComments()
            End If

            If e.KeyCode = Keys.Insert AndAlso btnCommentNew.Enabled Then
                AddNewComment()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvUDFs_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvUDFs.KeyUp
        Try

            If e.KeyCode = Keys.Delete AndAlso btnUserDefinedFieldDelete.Enabled AndAlso Not dgvUDFs.RowSelected Is Nothing Then
                DeleteUserDefinedFields()
            End If

            If e.KeyCode = Keys.Insert AndAlso btnUserDefinedFieldNew.Enabled Then
                AddNewUserDefinedField()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#End Region

    Private Sub tmrGroupAlert_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGroupAlert.Tick
        Try
            ' Switching the timer off first makes each enabling a one-shot: OpenAlerts runs once,
            ' and in this file only the first activation turns the timer on.
            tmrGroupAlert.Enabled = False

            OpenAlerts()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuReservationConfirmation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReservationConfirmation.Click
        SendConfirmation()
    End Sub

    Private Sub mnuConfirmation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConfirmation.Click
        ' Passes True where the reservation confirmation entry uses the default argument; both go
        ' through SendConfirmation.
        SendConfirmation(True)
    End Sub

End Class
