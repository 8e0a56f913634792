' Edits the navigator preferences held on TELLERAUser through a tabbed options form. On load,
' FillForm binds the category list and the footer message list, copies each preference into its
' control, and then enables control groups by security access and email settings. The controls act
' as working copies until OK runs SaveOptions, which checks the footer choice and then copies each
' control back onto TELLERAUser. The category list and the Highlight All box share one stored
' list, where the single value -1 stands for every category. Cancel only closes the form, so edits
' made on the form are not copied back.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

''' <summary>
''' Options dialog that loads the current user's navigator preferences into the controls on load and
''' writes them back to TELLERAUser only when OK succeeds.
''' </summary>
Public Class frmNavigatorOptions

    ''' <summary>
    ''' All loading happens in FillForm when the form is first shown, before the user can change
    ''' anything.
    ''' </summary>
    Private Sub frmNavigatorOptions_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        FillForm()
    End Sub

    ''' <summary>
    ''' Nothing is written to TELLERAUser here, so every change made on the form is dropped.
    ''' </summary>
    Private Sub btnCancel_Click(sender As Object, e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' SaveOptions closes the form itself, but only if it gets through every assignment without an
    ''' exception.
    ''' </summary>
    Private Sub btnOK_Click(sender As Object, e As System.EventArgs) Handles btnOK.Click
        SaveOptions()
    End Sub

    ''' <summary>
    ''' Highlight All and individual categories exclude each other: checking the box clears every
    ''' category check and locks the list, so SaveOptions stores only -1. Unchecking it unlocks the
    ''' list but does not restore earlier checks. The handler also runs when FillForm checks the box
    ''' for a stored -1.
    ''' </summary>
    Private Sub chkHighlightAll_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chkHighlightAll.CheckedChanged
        Try
            If chkHighlightAll.Checked Then
                For Each lviItem As ListViewItem In lvwCategories.Items
                    lviItem.Checked = False
                Next
                lvwCategories.Enabled = False
            Else
                lvwCategories.Enabled = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The dialog is seeded with the label's current color so it opens on the existing choice. The
    ''' label's BackColor is the only place the chosen color is kept until SaveOptions copies it.
    ''' Cancelling the dialog leaves the label unchanged.
    ''' </summary>
    Private Sub btnInvoicedColor_Click(sender As System.Object, e As System.EventArgs) Handles btnInvoicedColor.Click
        Try
            clrInvoiced.Color = lblInvoicedColor.BackColor
            If clrInvoiced.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                lblInvoicedColor.BackColor = clrInvoiced.Color
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#Region " Private Methods "

    ''' <summary>
    ''' Both data sources are bound first because later steps depend on them. The footer
    ''' SelectedValue and the category checks can only match entries that are already loaded. An
    ''' exception anywhere stops the copying, and controls not yet reached keep their designer
    ''' values.
    ''' </summary>
    Private Sub FillForm()
        Try
            gbBookingEdit.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.BookingEdit)

            lvwCategories.DataSource = List.Categories(False)

            cboServiceOrdersFooter.DataSource = List.Messages(True)

            'General...
            chkShowDeletedItems.Checked = TELLERAUser.NavigatorShowDeleted
            chkShowOldBookings.Checked = TELLERAUser.NavigatorShowOld
            chkShowCanceledBookings.Checked = TELLERAUser.NavigatorShowCanceled
            chkHideEmptyTabs.Checked = TELLERAUser.NavigatorHideEmptyTabs
            chkShowWizardsInToolsMenu.Checked = TELLERAUser.NavigatorShowWizardsInMenu
            ' Any stored mode other than OpensTheItem is shown as Expands Folder.
            If TELLERAUser.NavigatorFolderDoubleClickMode = NavigatorDoubleClickMode.OpensTheItem Then
                rdoOpensTheItem.Checked = True
            Else
                rdoExpandsFolder.Checked = True
            End If
            If TELLERAUser.NavigatorToolsShowUnchangedResultsOnly Then
                rdoShowUnchangedOnly.Checked = True
            Else
                rdoAlwaysShow.Checked = True
            End If
            ' There is no Case Else. A stored value outside these four leaves the radio buttons as
            ' designed, and SaveOptions then leaves the option unchanged if none of them is
            ' checked.
            Select Case TELLERAUser.NavigatorSendConfirmationOption
                Case NavigatorSendConfirmationOption.AlwaysPrompt
                    rdoAlwaysPrompt.Checked = True
                Case NavigatorSendConfirmationOption.Email
                    rdoEmail.Checked = True
                Case NavigatorSendConfirmationOption.Print
                    rdoPrint.Checked = True
                Case NavigatorSendConfirmationOption.PrintPreview
                    rdoPrintPreview.Checked = True
            End Select
            ' A value other than these two checks neither button. SaveOptions then saves
            ' ReservedTime, because it treats anything not EventTime that way.
            Select Case TELLERAUser.NavigatorBookingDisplayTime
                Case NavigatorBookingDisplayTime.ReservedTime
                    rdoReservedTime.Checked = True
                Case NavigatorBookingDisplayTime.EventTime
                    rdoEventTime.Checked = True
            End Select
            lblInvoicedColor.BackColor = TELLERAUser.NavigatorInvoicedBackColor

            'At A Glance Tab...
            chkReservationsShowReminders.Checked = TELLERAUser.NavigatorShowReservationReminders
            chkReservationsShowComments.Checked = TELLERAUser.NavigatorShowReservationComments
            chkReservationsShowAttachments.Checked = TELLERAUser.NavigatorShowReservationAttachments
            chkReservationsShowUDFs.Checked = TELLERAUser.NavigatorShowReservationUDFs
            chkReservationsShowTransactions.Checked = TELLERAUser.NavigatorShowReservationTransactions
            chkReservationsShowHistory.Checked = TELLERAUser.NavigatorShowReservationHistory
            chkReservationsShowEmails.Checked = TELLERAUser.NavigatorShowReservationEmails

            chkBookingsShowReminders.Checked = TELLERAUser.NavigatorShowBookingReminders
            chkBookingsShowComments.Checked = TELLERAUser.NavigatorShowBookingComments
            chkBookingsShowAttachments.Checked = TELLERAUser.NavigatorShowBookingAttachments
            chkBookingsShowDrawings.Checked = TELLERAUser.NavigatorShowBookingDrawings
            chkBookingsShowUDFs.Checked = TELLERAUser.NavigatorShowBookingUDFs
            chkBookingsShowHistory.Checked = TELLERAUser.NavigatorShowBookingHistory

            chkSOShowReminders.Checked = TELLERAUser.NavigatorShowServiceOrderReminders
            chkSOShowComments.Checked = TELLERAUser.NavigatorShowServiceOrderComments
            chkSOShowUDFs.Checked = TELLERAUser.NavigatorShowServiceOrderUDFs
            chkSOShowHistory.Checked = TELLERAUser.NavigatorShowServiceOrderHistory

            chkSODShowHistory.Checked = TELLERAUser.NavigatorShowServiceOrderDetailHistory

            chkShowPricing.Checked = TELLERAUser.NavigatorServiceOrdersShowPricing
            chkShowItemNotes.Checked = TELLERAUser.NavigatorServiceOrdersShowItemNotes
            chkShowItemSpecialInstructions.Checked = TELLERAUser.NavigatorServiceOrdersShowItemSpecialInstructions
            ' NumericUpDown throws if the stored day count lies outside its Minimum and Maximum.
            ' That would skip every assignment after this one.
            numHighlightDays.Value = TELLERAUser.NavigatorServiceOrdersHighlightDays
            cboServiceOrdersFooter.SelectedValue = TELLERAUser.NavigatorServiceOrdersFooterID

            'BookingEdit Group...
            chkBookingEditAutoAdjustReservedTime.Checked = TELLERAUser.NavigatorBookingEditAutoAdjustReservedTime

            'Highlight Categories Tab...
            If TELLERAUser.NavigatorHighlightCategories.Contains(-1) Then
                chkHighlightAll.Checked = True
            Else
                For Each lviItem As ListViewItem In lvwCategories.Items
                    If TELLERAUser.NavigatorHighlightCategories.Contains(CInt(lviItem.SubItems(3).Text)) Then
                        lviItem.Checked = True
                    End If
                Next
            End If

            'Now adjust the Send Confirmation options based on security and email settings...
            gbConfirmation.Enabled = ( _
                TELLERAUser.Type = UserType.SystemAdmin OrElse _
                TELLERAUser.SecurityAccess(SecurityProcess.ReservationSave) OrElse TELLERAUser.DepartmentIsValid _
                )
            ' This runs after the radio buttons are set, so Email can be checked yet disabled. The
            ' whole confirmation group is enabled for system admins, for users with reservation
            ' save access, or when DepartmentIsValid holds. Email additionally needs email turned
            ' on in the settings and at least one of Outlook, Lotus Notes or a non-empty SMTP
            ' server.
            rdoEmail.Enabled = ( _
                TELLERASettings.UseEmail AndAlso ( _
                TELLERAUser.UseOutlook OrElse _
                TELLERAUser.UseLotusNotes OrElse _
                TELLERAUser.SMTPServer <> String.Empty _
                ))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SaveOptions()
        Try
            ' The footer is checked before any assignment. A missing footer therefore raises an
            ' exception that leaves TELLERAUser untouched and the form open.
            If cboServiceOrdersFooter.CheckValueSelected = Constants.EMSIDNothing Then
                Throw New Exception("Footer Message is required.", TELLERAException)
            End If

            'General Tab...

            TELLERAUser.NavigatorShowDeleted = chkShowDeletedItems.Checked
            TELLERAUser.NavigatorShowOld = chkShowOldBookings.Checked
            TELLERAUser.NavigatorShowCanceled = chkShowCanceledBookings.Checked
            TELLERAUser.NavigatorHideEmptyTabs = chkHideEmptyTabs.Checked
            TELLERAUser.NavigatorShowWizardsInMenu = chkShowWizardsInToolsMenu.Checked
            If rdoOpensTheItem.Checked Then
                TELLERAUser.NavigatorFolderDoubleClickMode = NavigatorDoubleClickMode.OpensTheItem
            Else
                TELLERAUser.NavigatorFolderDoubleClickMode = NavigatorDoubleClickMode.ExpandsFolder
            End If
            ' The flag is stored as the inverse of Always Show, mirroring how FillForm picks
            ' between the two buttons.
            TELLERAUser.NavigatorToolsShowUnchangedResultsOnly = Not rdoAlwaysShow.Checked
            ' If none of the four buttons is checked, the stored option keeps its previous value.
            If rdoAlwaysPrompt.Checked Then
                TELLERAUser.NavigatorSendConfirmationOption = NavigatorSendConfirmationOption.AlwaysPrompt
            ElseIf rdoPrintPreview.Checked Then
                TELLERAUser.NavigatorSendConfirmationOption = NavigatorSendConfirmationOption.PrintPreview
            ElseIf rdoEmail.Checked Then
                TELLERAUser.NavigatorSendConfirmationOption = NavigatorSendConfirmationOption.Email
            ElseIf rdoPrint.Checked Then
                TELLERAUser.NavigatorSendConfirmationOption = NavigatorSendConfirmationOption.Print
            End If
            ' Anything other than Event Time is saved as ReservedTime.
            If rdoEventTime.Checked Then
                TELLERAUser.NavigatorBookingDisplayTime = NavigatorBookingDisplayTime.EventTime
            Else
                TELLERAUser.NavigatorBookingDisplayTime = NavigatorBookingDisplayTime.ReservedTime
            End If
            TELLERAUser.NavigatorInvoicedBackColor = lblInvoicedColor.BackColor

            'At A Glance Tab...

            TELLERAUser.NavigatorShowReservationReminders = chkReservationsShowReminders.Checked
            TELLERAUser.NavigatorShowReservationComments = chkReservationsShowComments.Checked
            TELLERAUser.NavigatorShowReservationAttachments = chkReservationsShowAttachments.Checked
            TELLERAUser.NavigatorShowReservationUDFs = chkReservationsShowUDFs.Checked
            TELLERAUser.NavigatorShowReservationTransactions = chkReservationsShowTransactions.Checked
            TELLERAUser.NavigatorShowReservationHistory = chkReservationsShowHistory.Checked
            TELLERAUser.NavigatorShowReservationEmails = chkReservationsShowEmails.Checked

            TELLERAUser.NavigatorShowBookingReminders = chkBookingsShowReminders.Checked
            TELLERAUser.NavigatorShowBookingComments = chkBookingsShowComments.Checked
            TELLERAUser.NavigatorShowBookingAttachments = chkBookingsShowAttachments.Checked
            TELLERAUser.NavigatorShowBookingDrawings = chkBookingsShowDrawings.Checked
            TELLERAUser.NavigatorShowBookingUDFs = chkBookingsShowUDFs.Checked
            TELLERAUser.NavigatorShowBookingHistory = chkBookingsShowHistory.Checked

            TELLERAUser.NavigatorShowServiceOrderReminders = chkSOShowReminders.Checked
            TELLERAUser.NavigatorShowServiceOrderComments = chkSOShowComments.Checked
            TELLERAUser.NavigatorShowServiceOrderUDFs = chkSOShowUDFs.Checked
            TELLERAUser.NavigatorShowServiceOrderHistory = chkSOShowHistory.Checked

            TELLERAUser.NavigatorShowServiceOrderDetailHistory = chkSODShowHistory.Checked

            TELLERAUser.NavigatorServiceOrdersShowPricing = chkShowPricing.Checked
            TELLERAUser.NavigatorServiceOrdersShowItemNotes = chkShowItemNotes.Checked
            TELLERAUser.NavigatorServiceOrdersShowItemSpecialInstructions = chkShowItemSpecialInstructions.Checked
            ' NumericUpDown.Value is a Decimal. CInt rounds it to the nearest integer, with ties
            ' going to even, so 2.5 becomes 2.
            TELLERAUser.NavigatorServiceOrdersHighlightDays = CInt(numHighlightDays.Value)
            ' SelectedValue was confirmed above, so this conversion works on a chosen footer
            ' entry.
            TELLERAUser.NavigatorServiceOrdersFooterID = CInt(cboServiceOrdersFooter.SelectedValue)

            'BookingEdit Group...
            TELLERAUser.NavigatorBookingEditAutoAdjustReservedTime = chkBookingEditAutoAdjustReservedTime.Checked


            'Highlight Categories Tab...

            TELLERAUser.NavigatorHighlightCategories.Clear()

            ' The list was cleared just above, so it is rebuilt from scratch. Highlight All saves
            ' the single entry -1. Otherwise the IDs of the checked rows are saved, for example 4
            ' and 7. With no rows checked, the list stays empty.
            If chkHighlightAll.Checked Then
                TELLERAUser.NavigatorHighlightCategories.Add(-1)
            Else
                ' CheckedItems includes only rows the user ticked. The category ID is read from
                ' the same column index 3 that FillForm matches against.
                For Each lviItem As ListViewItem In lvwCategories.CheckedItems
                    TELLERAUser.NavigatorHighlightCategories.Add(CInt(lviItem.SubItems(3).Text))
                Next
            End If

            ' This is reached only after every assignment. An exception earlier leaves the form
            ' open, with the assignments made before it already applied to TELLERAUser.
            DialogResult = Windows.Forms.DialogResult.OK
            ' DialogResult is set to OK just before closing, so a caller that checks the result
            ' sees OK only after a full save.
            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
