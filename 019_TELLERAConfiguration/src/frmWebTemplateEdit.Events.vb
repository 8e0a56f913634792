' Event handlers for the web template edit form respond to control changes. They mark unsaved
' edits through DataChanged, choose which button Enter presses on each tab, and switch labels and
' controls between date-based and day-count or cutoff-time layouts. Most of the heavier work is
' passed on to helper methods such as SetMode, MoveLDAPGroups and the registry and help-text
' editors. The _Mode field caches the template's mode, so a real mode switch can be detected and
' the picked categories, event types, user defined fields and rooms cleared. _FormLoaded limits
' the FormActivated setup to the first activation.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.SqlDtos
Imports System.Drawing.Drawing2D

Partial Public Class frmWebTemplateEdit
    Inherits EditForm

#Region "Constructor"

#End Region '#Region "Constructor"

#Region "Variables"

    ''' <summary>
    ''' Mode last applied to the pickers. Zero means it has not been read yet, and the mode handler
    ''' then loads it from the WebTemplate before comparing.
    ''' </summary>
    Private _Mode As WebTemplateMode
    ''' <summary>
    ''' Set on the first FormActivated call, so that setup is skipped on later activations of the
    ''' same form instance.
    ''' </summary>
    Private _FormLoaded As Boolean

#End Region '#Region "Variables"

#Region "Event Handlers"

    Private Sub dgvTranslations_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvTranslations.CellValueChanged
        Try
            ' A RowIndex below zero is a header rather than a data row, so only real rows are
            ' flagged.
            If e.RowIndex >= 0 Then
                DataChanged = True
                ' Setting the row's Edited cell to 1 marks this particular row as changed, in
                ' addition to the form-wide DataChanged flag.
                dgvTranslations.Rows.Item(e.RowIndex).
                        Cells.Item("Edited").Value = 1
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub tabItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabItem.SelectedIndexChanged
        Try
            ' On the LDAP groups tab, Enter runs the group lookup instead of OK. On terms and
            ' conditions there is no accept button at all, so Enter does not press OK. The
            ' checkout checkbox is visible only while the Categories tab is selected.
            If tabItem.SelectedTab Is tabLDAPGroups Then
                AcceptButton = btnDisplay
                chkAvailableAtCheckout.Visible = False
            ElseIf tabItem.SelectedTab Is tabTermsAndConditions Then
                AcceptButton = Nothing
                chkAvailableAtCheckout.Visible = False
            ElseIf tabItem.SelectedTab Is tabCategories Then
                AcceptButton = btnOK
                chkAvailableAtCheckout.Visible = True
            Else
                AcceptButton = btnOK
                chkAvailableAtCheckout.Visible = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboMaxDays_SelectedValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboMaxDays.SelectionChangeCommitted, cboMaxDays.SelectedValueValidated, cboMinDays.SelectionChangeCommitted, cboMinDays.SelectedValueValidated
        Try

            ' Both the min and max day combos share this handler. The sender's displayed text
            ' picks the layout, and any other text leaves the controls untouched.
            Dim Selection As String = sender.Text.ToString
            Select Case Selection
                ' On the max combo, the day-count box is swapped for a cleared date picker. On the
                ' min combo, the date picker is enabled and the cutoff panel disabled.
                Case "Specific Date"
                    If sender Is cboMaxDays Then
                        lblMaxDays.Text = "Only Allow New Bookings Prior To This Date:"
                        lblMaxBookingsPerDateRange.Text = "Max No. Bookings Prior To Specified Date:"
                        calMaxDays.Visible = True
                        calMaxDays.DateSelected = Nothing
                        txtMaxDays.Visible = False
                    Else
                        lblMinDays.Enabled = True
                        calMinDays.Enabled = True
                        calMinDays.DateSelected = Nothing
                        ' Unchecking a checked cutoff box fires
                        ' chkNewBookingUseCutOff_CheckedChanged. That handler resets hours to
                        ' enabled, days to 1 and disables the cutoff time panel before the min
                        ' cutoff panel itself is disabled.
                        chkNewBookingUseCutoff.Checked = False
                        pnlMinCutOff.Enabled = False
                    End If
                ' The reverse of Specific Date: the max combo goes back to the day-count box, and
                ' the min combo disables its date picker and re-enables the cutoff panel.
                Case "Range of Days"
                    If sender Is cboMaxDays Then
                        lblMaxDays.Text = "Only Allow New Bookings Within Range of This Many Days:"
                        lblMaxBookingsPerDateRange.Text = "Max No. Bookings Per Date Range:"
                        calMaxDays.Visible = False
                        calMaxDays.DateSelected = Nothing
                        txtMaxDays.Visible = True
                    Else
                        lblMinDays.Enabled = False
                        calMinDays.Enabled = False
                        calMinDays.DateSelected = Nothing
                        pnlMinCutOff.Enabled = True
                    End If
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboMode_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.SelectionChangeCommitted, cboMode.SelectedValueValidated
        Try
            ' If no mode is chosen, the first entry is forced, so the comparison below has a
            ' selected value to work with.
            If cboMode.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                cboMode.SelectedIndex = 0
            End If

            ' A zero _Mode means nothing is cached yet, so the stored template mode is read first.
            ' Without this, the first commit would look like a change and wipe all pickers.
            If _Mode = 0 Then _Mode = DirectCast(TELLERAObject, WebTemplate).Mode
            If cboMode.SelectedValue <> _Mode Then
                _Mode = cboMode.SelectedValue
                ' Captured before anything is cleared, so the warning appears only if something
                ' was really removed. Event types are not counted in this check.
                Dim HadItems As Boolean = pikCategories.Items.Count > 0 OrElse pikUDFs.Items.Count > 0 OrElse rpRooms.Rooms.Count > 0

                ' Tells the template object its mode changed, alongside the picker lists being
                ' emptied below.
                DirectCast(TELLERAObject, WebTemplate).ModeChanged = True

                pikCategories.MoveItems(ListAction.RemoveAll)
                pikEventTypes.MoveItems(ListAction.RemoveAll)
                pikUDFs.MoveItems(ListAction.RemoveAll)
                rpRooms.MoveRooms(ListAction.RemoveAll)
                rpRooms.MoveRooms(ListAction.RemoveAll, True)


                If HadItems Then
                    MessageBox.Show("Categories, Event Types, " & Variables.TELLERASettings.RoomTitlePlural & ", User Defined Fields, Parameters, and Help Text will need to be reconfigured.", "Mode Change", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

                ' Basic mode forces the template to inactive and locks the checkbox. Other modes
                ' unlock it but keep whatever check state it already had.
                If cboMode.SelectedValue <> WebTemplateMode.Basic Then
                    chkInactive.Enabled = True
                Else
                    chkInactive.Checked = True
                    chkInactive.Enabled = False
                End If
            End If
            ' Runs on every commit, including when the mode did not change, so the layout is
            ' refreshed each time.
            SetMode()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDescription.TextChanged
        Try
            ' The window caption follows the description as it is typed.
            Text = txtDescription.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkCancelUseCutOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCancelUseCutoff.CheckedChanged
        Try
            ' Cutoff-time mode zeroes and disables the hours count and enables the time panel.
            ' Unchecking resets the time picker to a fixed baseline, sets days back to 1 and
            ' restores hours-based cutoff.
            If chkCancelUseCutoff.Checked Then
                numCancelCutOffHours.Value = 0
                numCancelCutOffHours.Enabled = False
                lblCancelCutOffHours.Enabled = False
                pnlCancelCutOffTime.Enabled = True

            Else
                timCancelCutOffTime.TimeSelected = #01/02/1900#
                numCancelCutOffDays.Value = 1
                pnlCancelCutOffTime.Enabled = False
                numCancelCutOffHours.Enabled = True
                lblCancelCutOffHours.Enabled = True

            End If
            ' SetCancelBookingInProgress also runs when the hours value is validated. It is rerun
            ' here because both branches change or re-enable that hours value.
            SetCancelBookingInProgress()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkNewBookingUseCutOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNewBookingUseCutoff.CheckedChanged
        Try
            If chkNewBookingUseCutoff.Checked Then
                numNewBookingCutOffHours.Value = 0
                numNewBookingCutOffHours.Enabled = False
                lblNewBookingCutoffHours.Enabled = False
                pnlNewBookingCutOffTime.Enabled = True
            Else
                ' Same reset as the cancel cutoff handler, but no follow-up in-progress refresh is
                ' made for new bookings.
                timNewBookingCutOffTime.TimeSelected = #01/02/1900#
                numNewBookingCutOffDays.Value = 1
                pnlNewBookingCutOffTime.Enabled = False
                numNewBookingCutOffHours.Enabled = True
                lblNewBookingCutoffHours.Enabled = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub


    Private Sub btnDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay.Click
        FillLDAPGroups()
    End Sub

    ''' <summary>
    ''' Double-clicking the available grid acts like the add-selected button.
    ''' </summary>
    Private Sub btnAddSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvAvailable.DoubleClick, btnAddSelected.Click
        MoveLDAPGroups(ListAction.AddSelected)
    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click
        MoveLDAPGroups(ListAction.RemoveAll)
    End Sub

    ''' <summary>
    ''' Double-clicking the selected grid acts like the remove-selected button.
    ''' </summary>
    Private Sub btnRemoveSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvSelected.DoubleClick, btnRemoveSelected.Click
        MoveLDAPGroups(ListAction.RemoveSelected)
    End Sub

    ''' <summary>
    ''' Both LDAP grids share this handler, so button states are refreshed whenever either selection
    ''' moves.
    ''' </summary>
    Private Sub dgvAvailable_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAvailable.SelectionChanged, dgvSelected.SelectionChanged
        ButtonControlLDAPGroups()
    End Sub

    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        SetDefaultBuildingLabel()
    End Sub

    Private Sub chkAllowCancelBookingInProgress_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAllowCancelBookingInProgress.CheckedChanged
        SetCancelBookingInProgressStatus()
    End Sub

    Private Sub numCancelCutOffHours_ValueValidated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCancelCutOffHours.ValueValidated
        SetCancelBookingInProgress()
    End Sub

#Region "Parameters"
    ''' <summary>
    ''' Changing the area reloads the parameter list for that area.
    ''' </summary>
    Private Sub cboArea_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboArea.SelectionChangeCommitted, cboArea.SelectedValueValidated
        FillRegistry()
    End Sub

    ''' <summary>
    ''' Double-clicking the parameter grid opens the same editor as the edit button.
    ''' </summary>
    Private Sub btnRegistryEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegistryEdit.Click, dgvParameters.DoubleClick
        EditRegistry()
    End Sub

    Private Sub btnRegistryUseGlobal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRegistryUseGlobal.Click
        UseGlobalRegistry()
    End Sub
#End Region '#Region "Parameters"

#Region "HelpText"
    ''' <summary>
    ''' Double-clicking the help text grid opens the same editor as the edit button.
    ''' </summary>
    Private Sub btnWebTextEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWebTextEdit.Click, dgvWebText.DoubleClick
        EditWebText()
    End Sub

    Private Sub btnWebTextUseGlobal_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWebTextUseGlobal.Click
        UseGlobalWebText()
    End Sub
#End Region '#Region "HelpText"

    Private Sub chkVideoConference_CheckedChanged(sender As Object, e As EventArgs)
        Try
            ' Unchecked sets the feature combo to value 0 with SelectNothingFlag off. Checked
            ' calls SelectNothing instead. SetMode then refreshes the layout.
            If chkVideoConference.Checked = False Then
                cboFeature.SelectNothingFlag = False
                cboFeature.SelectedValue = 0
            Else
                cboFeature.SelectNothing()
            End If
            SetMode()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#Region "Terms and Conditions"
    Private Sub txtSearchParameters_TextChanged(sender As Object, e As EventArgs) Handles txtSearchParameters.TextChanged
        SetFilter()
    End Sub

    Private Sub rdoHTML_CheckedChanged(sender As Object, e As EventArgs) Handles rdoHTML.CheckedChanged, rdoPlainText.CheckedChanged
        Try
            ' Switching between the radios raises events on both, and rdoPlainText fires whether
            ' it becomes checked or unchecked. So SetHTMLText runs once per switch, while
            ' SetHTMLControl runs only for the radio that became checked.
            If sender Is rdoPlainText Then
                SetHTMLText()
            End If
            If CType(sender, TELLERA.Common.Controls.RadioButton).Checked Then
                SetHTMLControl()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtHTML_Leave(sender As Object, e As EventArgs) Handles txtHTML.Leave
        SetHTMLText()
    End Sub

    Private Sub txtPlainText_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlainText.Leave
        Try
            ' Plain text is copied into the HTML body only while the form has unsaved edits. This
            ' replaces BodyHtml with the raw text.
            If DataChanged Then
                txtHTML.BodyHtml = txtPlainText.Text
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region '#Region "Terms and Conditions"

#End Region '#Region "Event Handlers"

#Region "Form"

#Region "Form Controls"
    Private Sub chkOutlook_CheckedChanged(sender As Object, e As EventArgs)
        SetMode()
    End Sub

    Private Sub chkMobileDeviceEnabled_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
        Try
            ' The warning appears only when the box becomes checked. Unchecking is silent.
            If chkMobileDeviceEnabled.Checked Then
                MessageBox.Show("If this template includes Categories, please note that users will not be able to add or manage Categories on the mobile application or the mobile version of the web application.", "Warning", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkAvailableAtCheckout_CheckedChanged(sender As Object, e As EventArgs) Handles chkAvailableAtCheckout.CheckedChanged
        Try
            DataChanged = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region '#Region "Form Controls"

    Protected Overrides Sub FormActivated()
        Try
            If Not _FormLoaded Then
                _FormLoaded = True
                ' A TemplateID of 0 marks a template not yet stored, so the form starts with
                ' DataChanged set even before any edit.
                If DirectCast(TELLERAObject, WebTemplate).TemplateID = 0 Then
                    DataChanged = True
                End If
                tabItem.TabStop = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region '#Region "Form"

End Class
