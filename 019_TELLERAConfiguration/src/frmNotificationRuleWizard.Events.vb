' Wires the notification rule wizard's controls to shared helpers of the partial class, so nearly
' every checkbox, combo, picker and link handler ends in EnableNext, EnableFinish or
' SetNotificationRuleSummary and the navigation buttons and summary follow the current choices.
' The rule-type radio buttons choose which option panels and recipient groups are shown, and
' whether the email tab is present, always keeping the audit tab after it. Summary link labels
' swap the visible panel through the shared pnlActivePanel field. The email grid edits the table
' behind dvwEmailAddresses, and the category, grouping, resource and state handlers feed
' objCurrentNotificationRule, listOfResources and listOfStates.
#Region " Imports "

Imports TELLERA.Common.Classes
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common
Imports TELLERA.Common.Data

#End Region

Partial Public Class frmNotificationRuleWizard : Inherits GenericForm

#Region " Variables "

    ''' <summary>
    ''' Declared WithEvents so their LinkClicked events can be bound in the Handles clause of
    ''' lblUsers_LinkClicked below.
    ''' </summary>
    Private WithEvents lblUsers As LinkLabel
    Private WithEvents lblNotifcationType As LinkLabel
    Private WithEvents lblRooms As LinkLabel
    Private WithEvents lblStatuses As LinkLabel
    Private WithEvents lblEventTypes As LinkLabel
    Private WithEvents lblSource As LinkLabel
    Private WithEvents lblBookingDisplay As LinkLabel
    Private WithEvents lblDaySensitivity As LinkLabel
    Private WithEvents lblStates As LinkLabel
    Private WithEvents lblGroupings As LinkLabel
    Private WithEvents lblResources As LinkLabel
    Private WithEvents lblServiceOrderFields As LinkLabel


#End Region

#Region " Subs & Functions "

    Private Sub frmNotificationRuleWizard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The two recipient checkboxes take their captions from TELLERASettings before FillForm
        ' runs.
        Me.cbFirstContact.Text = TELLERASettings.FirstContactTitle
        Me.cbGroup.Text = TELLERASettings.GroupTitleSingular
        FillForm()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One handler for all of these checkbox and category combo events; each change only has
    ''' EnableNext re-evaluated, whichever control raised it.
    ''' </summary>
    Private Sub chkBookingDateTimeChanges_CheckedChanged( _
     ByVal sender As System.Object, _
     ByVal e As System.EventArgs) Handles _
     chkNewBookings.CheckedChanged, _
     chkBookingDateTimeChanges.CheckedChanged, _
     chkServiceOrderChanges.CheckedChanged, _
     chkBookingRoomChanges.CheckedChanged, _
     chkBookingStatusChanges.CheckedChanged, _
     chkServiceOrderDeletionCancellations.CheckedChanged, _
     chkNewServiceOrders.CheckedChanged, _
     chkClient.CheckedChanged, _
     chkWeb.CheckedChanged, _
     chkEventCoordinatorDashboard.CheckedChanged, _
     chkEventCoordinatorEmail.CheckedChanged, _
     chkWebUserEmail.CheckedChanged, _
     cboCategory.SelectionChangeCommitted, _
     cboCategory.SelectedValueValidated, _
     cboCategory.Leave, _
     cbFirstContact.CheckedChanged, _
     cbGroup.CheckedChanged
        EnableNext()
    End Sub

    ''' <summary>
    ''' Checking one radio of a group unchecks another, so CheckedChanged fires twice per switch;
    ''' the Checked test below lets only the newly checked radio rebuild the layout.
    ''' </summary>
    Private Sub rdoBooking_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoBooking.CheckedChanged, rdoServiceOrder.CheckedChanged, rdoUDF.CheckedChanged, rdoWebUser.CheckedChanged, rdoVIP.CheckedChanged, rdoAttendees.CheckedChanged
        Try
            ' Returns early while the event-type picker has no item list, so radio events raised
            ' before the picker is filled do nothing.
            If pikEventTypes.Items Is Nothing Then Exit Sub
            ' Proceeds when the summary tab is present or the SchedulingPlus license is absent.
            ' With the license and no summary tab yet, the handler exits; without the license it
            ' always continues.
            If Not (tabItem.TabPages.Contains(tabSummary) OrElse TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.SchedulingPlus) = False) Then
                Exit Sub
            End If

            If CType(sender, TELLERA.Common.Controls.RadioButton).Checked Then

                ' TabPages.Add appends at the end, so the audit tab is removed and added back
                ' after the email tab to keep it last. The email format list is bound and set to
                ' the rule's format only when the tab is restored.
                If Not tabItem.TabPages.Contains(tabEmail) Then
                    tabItem.TabPages.Remove(tabAudit)
                    tabItem.TabPages.Add(tabEmail)
                    tabItem.TabPages.Add(tabAudit)
                    cboEmailFormat.DataSource = LocalList.EmailFormats()
                    cboEmailFormat.SelectedValue = objCurrentNotificationRule.EmailFormat
                End If

                If sender Is rdoBooking Then

                    ' Booking rules show the booking and day-sensitivity panels and enable all
                    ' three recipient groups.
                    pnlBooking.Visible = True
                    pnlServiceOrder.Visible = False
                    pnlUDF.Visible = False
                    pnlDaySensitivity.Visible = True
                    gbEventCoordinator.Enabled = True
                    gbWebUser.Enabled = True
                    gbClient.Enabled = True

                ElseIf sender Is rdoServiceOrder OrElse sender Is rdoAttendees Then

                    ' Service order and attendee rules share the service-order panel and differ
                    ' only in which checkboxes it shows.
                    pnlBooking.Visible = False
                    pnlServiceOrder.Visible = True
                    pnlUDF.Visible = False
                    pnlDaySensitivity.Visible = True
                    gbEventCoordinator.Enabled = True
                    gbWebUser.Enabled = True
                    gbClient.Enabled = True

                    If sender Is rdoAttendees Then
                        ' For attendees the visitor check-in box is forced on and moved into the
                        ' slot of chkNewServiceOrders, whose three service-order boxes are hidden.
                        ' Switching back to service orders unchecks and hides it and shows them
                        ' again.
                        chkVisitorCheckIn.Checked = True
                        chkVisitorCheckIn.Visible = True
                        chkVisitorCheckIn.Top = chkNewServiceOrders.Top
                        chkNewServiceOrders.Visible = False
                        chkServiceOrderChanges.Visible = False
                        chkServiceOrderDeletionCancellations.Visible = False
                    Else
                        chkVisitorCheckIn.Checked = False
                        chkVisitorCheckIn.Visible = False

                        chkNewServiceOrders.Visible = True
                        chkServiceOrderChanges.Visible = True
                        chkServiceOrderDeletionCancellations.Visible = True

                    End If

                    ' Runs for both service order and attendee rules, after the checkbox layout is
                    ' set.
                    SetCategories()

                ElseIf sender Is rdoWebUser Then

                    ' Web-user rules hide every option panel, clear the subject line, disable and
                    ' uncheck every recipient option and drop the email tab. The block above adds
                    ' it back when another type is checked.
                    pnlBooking.Visible = False
                    pnlServiceOrder.Visible = False
                    pnlUDF.Visible = False
                    pnlDaySensitivity.Visible = False
                    txtEmailSubjectLine.Text = String.Empty
                    gbEventCoordinator.Enabled = False
                    gbWebUser.Enabled = False
                    gbClient.Enabled = False
                    chkEventCoordinatorDashboard.Checked = False
                    chkEventCoordinatorEmail.Checked = False
                    chkWebUserEmail.Checked = False
                    cbFirstContact.Checked = False
                    cbGroup.Checked = False
                    If tabItem.TabPages.Contains(tabEmail) Then tabItem.TabPages.Remove(tabEmail)

                ElseIf sender Is rdoVIP Then

                    ' VIP rules force the client and web boxes on, and lines below lock them.
                    ' Recipient groups are cleared and disabled as for web users, but the email
                    ' tab stays.
                    pnlBooking.Visible = False
                    pnlServiceOrder.Visible = False
                    pnlUDF.Visible = False
                    chkClient.Checked = True
                    chkWeb.Checked = True
                    pnlDaySensitivity.Visible = False
                    gbEventCoordinator.Enabled = False
                    gbWebUser.Enabled = False
                    gbClient.Enabled = False
                    chkEventCoordinatorDashboard.Checked = False
                    chkEventCoordinatorEmail.Checked = False
                    chkWebUserEmail.Checked = False
                    cbFirstContact.Checked = False
                    cbGroup.Checked = False

                ElseIf sender Is rdoUDF Then

                    ' UDF rules show the UDF and day-sensitivity panels and re-enable the
                    ' recipient groups.
                    pnlBooking.Visible = False
                    pnlServiceOrder.Visible = False
                    pnlUDF.Visible = True
                    pnlDaySensitivity.Visible = True
                    gbEventCoordinator.Enabled = True
                    gbWebUser.Enabled = True
                    gbClient.Enabled = True

                End If

                ' The new-booking display group shows only for booking rules under the
                ' SchedulingPlus license.
                gbDisplayNewBookingsAs.Visible = rdoBooking.Checked AndAlso TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.SchedulingPlus)
                ' The client and web boxes are locked only while VIP is checked; leaving VIP
                ' unlocks them but keeps them checked.
                chkClient.Enabled = Not rdoVIP.Checked
                chkWeb.Enabled = Not rdoVIP.Checked

                EnableNext()
                EnableFinish()

            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub rdoBookingInformation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoBookingInformation.CheckedChanged, rdoReservationInformation.CheckedChanged
        Try
            ' Setting Checked below raises this handler again; blnSettingInformationRadios blocks that re-entry. Whichever
            ' radio raised the event ends up checked and the other cleared.
            If blnSettingInformationRadios = False Then
                blnSettingInformationRadios = True
                CType(sender, TELLERA.Common.Controls.RadioButton).Checked = True
                If sender Is rdoBookingInformation Then
                    rdoReservationInformation.Checked = False
                ElseIf sender Is rdoReservationInformation Then
                    rdoBookingInformation.Checked = False
                End If
                ' blnSettingInformationRadios is reset only on success; an exception above leaves it True and this handler
                ' then does nothing.
                blnSettingInformationRadios = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        MoveNext()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrevious.Click
        MovePrevious()
    End Sub

    Private Sub rpRooms_Updated() Handles rpRooms.Updated
        EnableNext()
    End Sub

    ''' <summary>
    ''' One handler for the summary link labels: it hides the current panel, shows the linked one
    ''' and records it in pnlActivePanel.
    ''' </summary>
    Private Sub lblUsers_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lblUsers.LinkClicked, lblNotifcationType.LinkClicked, lblRooms.LinkClicked, lblStatuses.LinkClicked, lblEventTypes.LinkClicked, lblSource.LinkClicked, lblBookingDisplay.LinkClicked, lblDaySensitivity.LinkClicked, lblStates.LinkClicked, lblGroupings.LinkClicked, lblResources.LinkClicked
        Try
            ' Does nothing until pnlActivePanel has been assigned, since the old panel must be
            ' hidden first.
            If pnlActivePanel Is Nothing Then Exit Sub
            pnlActivePanel.Visible = False
            If sender Is lblUsers Then
                pnlUsers.Visible = True
                pnlActivePanel = pnlUsers
            ElseIf sender Is lblNotifcationType Then
                pnlNotificationType.Visible = True
                pnlActivePanel = pnlNotificationType
            ElseIf sender Is lblRooms Then
                pnlRooms.Visible = True
                pnlActivePanel = pnlRooms
            ElseIf sender Is lblStatuses Then
                pnlStatuses.Visible = True
                pnlActivePanel = pnlStatuses
            ElseIf sender Is lblEventTypes Then
                pnlEventTypes.Visible = True
                pnlActivePanel = pnlEventTypes

            ElseIf sender Is lblSource OrElse sender Is lblBookingDisplay OrElse sender Is lblDaySensitivity Then
                pnlNotificationType.Visible = True
                pnlActivePanel = pnlNotificationType

            ElseIf sender Is lblStates Then
                pnlNotificationType.Visible = True
                pnlActivePanel = pnlNotificationType
            ElseIf sender Is lblGroupings Then
                pnlNotificationType.Visible = True
                pnlActivePanel = pnlNotificationType
            ElseIf sender Is lblResources Then
                pnlNotificationType.Visible = True
                pnlActivePanel = pnlNotificationType
            End If
            ' Previous is hidden exactly when the notification type panel is the one now shown.
            btnPrevious.Visible = Not pnlNotificationType.Visible
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnAddEmailAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEmailAddress.Click
        Try
            ' An empty text box opens the attendee picker and adds one row per chosen attendee's
            ' "Email Address"; otherwise the typed text is added as a single row.
            If txtEmailAddress.Text = String.Empty Then
                Dim frmAttendeePicker As New frmAttendeePicker
                If frmAttendeePicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    For Each drv As DataRowView In frmAttendeePicker.SelectedAttendees
                        Dim drw As DataRow = dvwEmailAddresses.Table.NewRow
                        drw("EmailAddress") = drv("Email Address")
                        dvwEmailAddresses.Table.Rows.Add(drw)
                    Next
                End If
            Else
                Dim drw As DataRow = dvwEmailAddresses.Table.NewRow
                drw("EmailAddress") = txtEmailAddress.Text
                dvwEmailAddresses.Table.Rows.Add(drw)
                ' AcceptChanges commits every pending change in the table, including rows marked
                ' deleted by btnRemove_Click.
                dvwEmailAddresses.Table.AcceptChanges()
            End If
            FillEmailAddresses()
            EnableNext()
            ' Cleared and refocused so the next address can be typed straight away.
            txtEmailAddress.Text = String.Empty
            txtEmailAddress.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Try

            ' With no highlighted row an exception carrying the prompt is thrown and caught below
            ' by ErrorHandler.
            If (dgvEmailAddresses.RowSelected Is Nothing) Then Throw New Exception("Select (highlight) an item from the list.", TELLERAException)

            ' The addresses in cell 0 are collected first, so the deletions below do not run while
            ' the grid's selected rows are being enumerated.
            Dim selectedEmailAddresses As New List(Of String)
            For Each row As DataGridViewRow In dgvEmailAddresses.SelectedRows
                selectedEmailAddresses.Add(row.Cells(0).Value)
            Next

            For Each selectedEmailAddress As String In selectedEmailAddresses
                ' Single quotes are doubled for the filter expression, so a'b@x becomes 'a''b@x'.
                ' A nonzero Count is True, and only the first match is deleted; a deleted row
                ' leaves the view, so a second selected row with the same address deletes the next
                ' match.
                dvwEmailAddresses.RowFilter = "EmailAddress = '" & selectedEmailAddress.Replace("'", "''") & "'"
                If dvwEmailAddresses.Count Then dvwEmailAddresses(0).Delete()
            Next
            FillEmailAddresses()
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtEmailAddress_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmailAddress.Enter
        Try
            ' While the address box has focus, pressing Enter clicks the add button.
            Me.AcceptButton = btnAddEmailAddress
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Try
            If txtDescription.Text = String.Empty Then
                ' The form caption follows the description, falling back to the wizard title when
                ' it is empty.
                Me.Text = "Notification Rule Wizard"
            Else
                Me.Text = txtDescription.Text
            End If
            EnableNext()
            EnableFinish()
            If Not TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.SchedulingPlus) Then
                ' Without SchedulingPlus the subject line is rebuilt on every keystroke, replacing
                ' any manual edit: "Room Change" gives "Room Change - Reservation No. %1%", with
                ' %1% kept literally.
                txtEmailSubjectLine.Text = txtDescription.Text & " - Reservation No. %1%"
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click
        SaveNotificationRule()
    End Sub

    Private Sub numDaySensitivity_ValueValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles numDaySensitivity.ValueValidated
        SetNotificationRuleSummary()
    End Sub

    Private Sub pikEventTypes_Updated() Handles pikEventTypes.Updated, pikUsers.Updated, pikStatuses.Updated
        SetNotificationRuleSummary()
        EnableNext()
        EnableFinish()
    End Sub

#Region "UDF Subs & Functions"

    Private Sub cboUDFType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUDFType.SelectionChangeCommitted, cboUDFType.SelectedValueValidated
        Try
            ' With no UDF type chosen, the type falls back to ParentType.ReservationUDF before the
            ' lists are rebound.
            If cboUDFType.CheckValueSelected = Constants.EMSIDNothing Then cboUDFType.SelectedValue = ParentType.ReservationUDF
            cboUDF.SelectNothingFlag = False
            cboUDFValue.SelectNothingFlag = False
            cboUDF.DataSource = List.UDFDefinitions(cboUDFType.SelectedValue, True)
            ' The value list is rebound from whatever UDF the freshly bound cboUDF now selects, so
            ' type, field and value stay consistent.
            cboUDFValue.DataSource = List.UDFDefinitionItems(cboUDF.SelectedValue, False)
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboUDF_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUDF.SelectionChangeCommitted, cboUDF.SelectedValueValidated
        Try
            ' With no UDF chosen the first entry is selected, so the value list is always loaded
            ' for an actual entry.
            If cboUDF.CheckValueSelected = Constants.EMSIDNothing Then cboUDF.SelectedIndex = 0
            cboUDFValue.DataSource = List.UDFDefinitionItems(cboUDF.SelectedValue, False)
            EnableNext()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboUDFValue_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUDFValue.SelectionChangeCommitted, cboUDFValue.SelectedValueValidated
        EnableNext()
    End Sub

#End Region

    Private Sub btn_browseResources_Click(sender As Object, e As EventArgs) Handles btn_browseResources.Click

        ' Unless the category is -9999, the current resource joins listOfResources and the combo
        ' is switched to MultipleSelections before GetMultipleResources runs; the summary is
        ' refreshed either way.
        If cboCategory.SelectedValue <> -9999 Then
            listOfResources.Add(cbo_Resource.SelectedValue)
            cbo_Resource.SelectedValue = MultipleSelections
            GetMultipleResources()
        End If
        SetNotificationRuleSummary()
    End Sub

    Private Sub btnBrowseStates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBrowseStates.Click
        Try

            ' Same pattern as the resource browse button, using listOfStates, cboState and
            ' GetMultipleStates, but wrapped so errors go to ErrorHandler.
            If cboCategory.SelectedValue <> -9999 Then
                listOfStates.Add(cboState.SelectedValue)
                cboState.SelectedValue = MultipleSelections
                GetMultipleStates()
            End If
            SetNotificationRuleSummary()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedValueValidated, cboCategory.SelectionChangeCommitted
        'does not update the proper selected value unless it is on change commited
        SetCategory()
    End Sub

    Private Sub cbo_Grouping_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbo_Grouping.SelectionChangeCommitted, cbo_Grouping.SelectedValueValidated
        ' Any selection previously stored in the rule's resources table is cleared before the
        ' resource list is refiltered.
        ClearSelectedField(objCurrentNotificationRule.Resources.Table)

        ' Grouping -1 restores the original filter. Any other grouping, for example 12, yields
        ' "(ID = '-1' OR GroupingID = '-99991' OR GroupingID = 12) AND " followed by
        ' orginalRowFilter.
        If cbo_Grouping.SelectedValue = -1 Then
            dvwResources.RowFilter = orginalRowFilter
            SetTriggerForSOResourceGroupingAndResource(True)
        Else
            SetTriggerForSOResourceGroupingAndResource(False)
            'Adding in a EMPTY select option to get the code to work
            dvwResources.RowFilter = "(ID = '-1' OR GroupingID = '-99991' OR GroupingID = " & cbo_Grouping.SelectedValue & ") AND " & orginalRowFilter

        End If
        ' The resource combo is reset to -1 after refiltering, so no resource from the old
        ' grouping stays selected.
        cbo_Resource.SelectedValue = -1
        ValidateResourceList()
        SetNotificationRuleSummary()
    End Sub

    Private Sub cbo_Resource_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbo_Resource.SelectionChangeCommitted, cbo_Resource.SelectedValueValidated
        ' A single resource clears the stored selection, with the trigger on only for -1.
        ' MultipleSelections instead opens GetMultipleResources, and the trigger is turned off.
        If cbo_Resource.SelectedValue <> MultipleSelections Then
            ClearSelectedField(objCurrentNotificationRule.Resources.Table)
            If cbo_Resource.SelectedValue = -1 Then
                SetTriggerForSOResourceGroupingAndResource(True)

            Else


                SetTriggerForSOResourceGroupingAndResource(False)
            End If
        Else
            GetMultipleResources()

            SetTriggerForSOResourceGroupingAndResource(False)
        End If

        SetNotificationRuleSummary()

    End Sub

#End Region

End Class
