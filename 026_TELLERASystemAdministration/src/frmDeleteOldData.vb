' Lets an administrator choose which kinds of old data to purge, set a cutoff date for each, check
' those choices and pass them in one stored procedure call. Each category checkbox handler turns
' its date picker on and sets it 180 days back, or clears it and turns it off when unticked. On
' load the form takes its label text from settings and hides options based on licensing and
' configuration. OK runs DeleteOldData, which validates the dates, asks for confirmation and sends
' every flag plus the dates of ticked categories. Cancel just closes the form.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports System.Windows.Forms

Public Class frmDeleteOldData
    Inherits GenericForm

    ''' <summary>
    ''' Ticking sets the cutoff to 180 days before today's offset date, which already meets the
    ''' 90-day minimum that DeleteOldData enforces, so the user can accept the default. Unticking
    ''' also clears and turns off the archive option, so that option goes out as false whenever
    ''' bookings deletion is off.
    ''' </summary>
    Private Sub chkBookings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBookings.CheckedChanged
        Try
            If chkBookings.Checked Then
                calBookingDate.DateSelected = GetTodayOffSet.AddDays(-180)
                calBookingDate.Enabled = True

                'Archive Bookings cannot be checked without deleting bookings
                chkArchiveBookings.Checked = True
                chkArchiveBookings.Enabled = True
            Else
                ' Nothing on a Date is its minimum value. DeleteOldData treats that value as
                ' missing only for ticked categories, and unticked categories send no date
                ' parameter at all.
                calBookingDate.DateSelected = Nothing
                calBookingDate.Enabled = False
                chkArchiveBookings.Checked = False
                chkArchiveBookings.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This follows the bookings pattern but has no linked archive option. It is a separate
    ''' category from chkBookings and from the chkArchiveBookings option that handler controls.
    ''' </summary>
    Private Sub chkArchivedBookings_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkArchivedBookings.CheckedChanged
        Try
            If chkArchivedBookings.Checked Then
                calArchivedBookingDate.DateSelected = GetTodayOffSet.AddDays(-180)
                calArchivedBookingDate.Enabled = True
            Else
                calArchivedBookingDate.DateSelected = Nothing
                calArchivedBookingDate.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkHolidays_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHolidays.CheckedChanged
        Try
            If chkHolidays.Checked Then
                calHolidayDate.DateSelected = GetTodayOffSet.AddDays(-180)
                calHolidayDate.Enabled = True
            Else
                calHolidayDate.DateSelected = Nothing
                calHolidayDate.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The same tick/untick pattern repeats for each remaining dated category down to the kiosk
    ''' handler.
    ''' </summary>
    Private Sub chkBuildingHours_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBuildingHours.CheckedChanged
        Try
            If chkBuildingHours.Checked Then
                calBuildingHoursDate.DateSelected = GetTodayOffSet.AddDays(-180)
                calBuildingHoursDate.Enabled = True
            Else
                calBuildingHoursDate.DateSelected = Nothing
                calBuildingHoursDate.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkHistory_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHistory.CheckedChanged
        Try
            If chkHistory.Checked Then
                calHistoryDate.DateSelected = GetTodayOffSet.AddDays(-180)
                calHistoryDate.Enabled = True
            Else
                calHistoryDate.DateSelected = Nothing
                calHistoryDate.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkAttachments_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAttachments.CheckedChanged
        Try
            If chkAttachments.Checked Then
                calAttachmentsDate.DateSelected = GetTodayOffSet.AddDays(-180)
                calAttachmentsDate.Enabled = True
            Else
                calAttachmentsDate.DateSelected = Nothing
                calAttachmentsDate.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkEmailHistory_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkEmailHistory.CheckedChanged
        Try
            If chkEmailHistory.Checked Then
                calEmailHistoryDate.DateSelected = GetTodayOffSet.AddDays(-180)
                calEmailHistoryDate.Enabled = True
            Else
                calEmailHistoryDate.DateSelected = Nothing
                calEmailHistoryDate.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub chkNotifications_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNotifications.CheckedChanged
        Try
            If chkNotifications.Checked Then
                calNotificationsDate.DateSelected = GetTodayOffSet.AddDays(-180)
                calNotificationsDate.Enabled = True
            Else
                calNotificationsDate.DateSelected = Nothing
                calNotificationsDate.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The 180-day default also clears the shorter 30-day minimum that applies to kiosk
    ''' transactions.
    ''' </summary>
    Private Sub chkKioskTransactions_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkKioskTransactions.CheckedChanged
        Try
            If chkKioskTransactions.Checked Then
                calKioskTransactionsDate.DateSelected = GetTodayOffSet.AddDays(-180)
                calKioskTransactionsDate.Enabled = True
            Else
                calKioskTransactionsDate.DateSelected = Nothing
                calKioskTransactionsDate.Enabled = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validation, confirmation and the database call all happen in DeleteOldData. The form closes
    ''' there only on success or when nothing is ticked.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DeleteOldData()
    End Sub

    Private Sub frmDeleteOldData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub FillForm()
        Try

            ' Labels use the configured wording for groups and buildings. The building hours
            ' validation messages use the same singular title.
            chkUnusedGroups.Text = "Unused " & Variables.TELLERASettings.GroupTitlePlural
            chkBuildingHours.Text = Variables.TELLERASettings.BuildingTitleSingular & " Hours On Or Before:"
            ' Without the Kiosk license key, both the checkbox and its date picker are hidden, so
            ' the user cannot tick that category.
            If Not Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Kiosk) Then chkKioskTransactions.Visible = False : calKioskTransactionsDate.Visible = False

            ' The unused-users option is shown only when web users are linked to groups and
            ' OBBEVODomain is off. Otherwise it stays unticked and its flag is sent as false.
            chkUnusedWebUsersTiedToGroups.Visible = Variables.TELLERASettings.LinkWebUsersToGroups AndAlso Not DataAccessComponent.OBBEVODomain

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub DeleteOldData()
        Try

            ' If none of the twelve categories is ticked, there is nothing to delete, so the form
            ' closes without validating or asking. The archive option is not in this list because
            ' it only matters alongside chkBookings.
            If chkBookings.Checked OrElse chkArchivedBookings.Checked OrElse chkHistory.Checked OrElse chkUnusedGroups.Checked OrElse chkUnusedContacts.Checked OrElse chkEmailHistory.Checked OrElse chkHolidays.Checked OrElse chkBuildingHours.Checked OrElse chkNotifications.Checked OrElse chkAttachments.Checked OrElse chkKioskTransactions.Checked OrElse chkUnusedWebUsersTiedToGroups.Checked Then

            Else
                Me.Close()
                Return
            End If

            ' Validation messages are collected here so that a single Errors.Show call reports
            ' every problem before anything is deleted.
            Dim Errors As New ErrorList

            'Bookings Date Validation
            If chkBookings.Checked Then
                ' An unset picker holds the minimum date, which fails only the required check,
                ' because that value is never later than the limit. A recent date fails only the
                ' second check. The test is strictly later-than, so a cutoff exactly 90 days back
                ' passes and one 89 days back fails.
                If calBookingDate.DateSelected = Nothing Then calBookingDate.Focus() : Errors.Add("Booking Date is required.")
                If calBookingDate.DateSelected > GetTodayOffSet.AddDays(-90) Then calBookingDate.Focus() : Errors.Add("Booking Date must be at least 90 days prior to today.")
            End If

            ' Archived bookings have their own cutoff, separate from the bookings date.
            If chkArchivedBookings.Checked Then
                If calArchivedBookingDate.DateSelected = Nothing Then calArchivedBookingDate.Focus() : Errors.Add("Archived Booking Date is required.")
                If calArchivedBookingDate.DateSelected > GetTodayOffSet.AddDays(-90) Then calArchivedBookingDate.Focus() : Errors.Add("Archived Booking Date must be at least 90 days prior to today.")
            End If

            'History Date Validation
            If chkHistory.Checked Then
                ' In these three blocks, focus moves only if no error has been recorded yet, so an
                ' earlier failing picker keeps focus. The single-line checks elsewhere always take
                ' focus, so the last of them to fail wins.
                If calHistoryDate.DateSelected = Nothing Then
                    If Not Errors.ErrorsExist Then calHistoryDate.Focus()
                    Errors.Add("History Date is required.")
                End If
                If calHistoryDate.DateSelected > GetTodayOffSet.AddDays(-90) Then
                    If Not Errors.ErrorsExist Then calHistoryDate.Focus()
                    Errors.Add("History Date must be at least 90 days prior to today.")
                End If
            End If

            'Attachments Date Validation
            If chkAttachments.Checked Then
                If calAttachmentsDate.DateSelected = Nothing Then
                    If Not Errors.ErrorsExist Then calAttachmentsDate.Focus()
                    Errors.Add("Attachments Date is required.")
                End If
                If calAttachmentsDate.DateSelected > GetTodayOffSet.AddDays(-90) Then
                    If Not Errors.ErrorsExist Then calAttachmentsDate.Focus()
                    Errors.Add("Attachments Date must be at least 90 days prior to today.")
                End If
            End If

            'Email History Date Validation
            If chkEmailHistory.Checked Then
                If calEmailHistoryDate.DateSelected = Nothing Then
                    If Not Errors.ErrorsExist Then calEmailHistoryDate.Focus()
                    Errors.Add("Email History Date is required.")
                End If
                If calEmailHistoryDate.DateSelected > GetTodayOffSet.AddDays(-90) Then
                    If Not Errors.ErrorsExist Then calEmailHistoryDate.Focus()
                    Errors.Add("Email History Date must be at least 90 days prior to today.")
                End If
            End If

            'Holiday Date Validation
            If chkHolidays.Checked Then
                ' The messages call this category Special Date, although its controls are named
                ' for holidays.
                If calHolidayDate.DateSelected = Nothing Then calHolidayDate.Focus() : Errors.Add("Special Date is required.")
                If calHolidayDate.DateSelected > GetTodayOffSet.AddDays(-90) Then calHolidayDate.Focus() : Errors.Add("Special Date must be at least 90 days prior to today.")
            End If

            'Building Hours Date Validation
            If chkBuildingHours.Checked Then
                ' The building title comes from settings, so these messages match the renamed
                ' checkbox label.
                If calBuildingHoursDate.DateSelected = Nothing Then calBuildingHoursDate.Focus() : Errors.Add(Variables.TELLERASettings.BuildingTitleSingular & " Hours Date is required.")
                If calBuildingHoursDate.DateSelected > GetTodayOffSet.AddDays(-90) Then calBuildingHoursDate.Focus() : Errors.Add(Variables.TELLERASettings.BuildingTitleSingular & " Hour Date must be at least 90 days prior to today.")
            End If

            'Notifications Date Validation
            If chkNotifications.Checked Then
                If calNotificationsDate.DateSelected = Nothing Then calNotificationsDate.Focus() : Errors.Add("Notifications Date is required.")
                If calNotificationsDate.DateSelected > GetTodayOffSet.AddDays(-90) Then calNotificationsDate.Focus() : Errors.Add("Notifications Date must be at least 90 days prior to today.")
            End If

            'Kiosk Transaction Date Validation
            If chkKioskTransactions.Checked Then
                If calKioskTransactionsDate.DateSelected = Nothing Then calKioskTransactionsDate.Focus() : Errors.Add("Kiosk Transactions Date is required.")
                ' Kiosk transactions use a 30-day minimum instead of 90. The line continuation
                ' keeps Errors.Add inside the single-line If, so the message is added only when
                ' the date fails.
                If calKioskTransactionsDate.DateSelected > GetTodayOffSet.AddDays(-30) Then calKioskTransactionsDate.Focus() : _
                        Errors.Add("Kiosk Transactions Date must be at least 30 days prior to today.")
            End If

            ' Any error stops here, before the confirmation, and leaves the form open with the
            ' user's selections so the dates can be corrected. The Finally block still runs on
            ' this exit.
            If Errors.ErrorsExist Then Errors.Show() : Exit Sub

            ' Button2 makes No the default, so pressing Enter declines and only an explicit Yes
            ' continues.
            If MessageBox.Show("Deleting this data will be permanent. Is it OK to continue?", "Delete Old Data", _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = _
                                Windows.Forms.DialogResult.No Then Exit Sub

            ' The wait cursor is set only after confirmation. Finally restores it on success, on
            ' exception and on every early exit.
            Me.Cursor = Cursors.WaitCursor

            Dim da As New Common.DataAccessComponent
            ' Parameters go straight into the component's own collection, which is then handed
            ' back to Execute.
            Dim Params As SqlClient.SqlParameterCollection = da.ParameterCollection

            With Params
                ' Every flag is always sent, ticked or not, so the procedure receives a full set
                ' of bit values including the archive option.
                .Add("@DeleteBookings", SqlDbType.Bit).Value = chkBookings.Checked
                .Add("@DeleteArchivedBookings", SqlDbType.Bit).Value = chkArchivedBookings.Checked
                .Add("@DeleteHistory", SqlDbType.Bit).Value = chkHistory.Checked
                .Add("@DeleteAttachments", SqlDbType.Bit).Value = chkAttachments.Checked
                .Add("@DeleteUnusedGroups", SqlDbType.Bit).Value = chkUnusedGroups.Checked
                .Add("@DeleteUnusedContacts", SqlDbType.Bit).Value = chkUnusedContacts.Checked
                .Add("@DeleteEmailHistory", SqlDbType.Bit).Value = chkEmailHistory.Checked
                .Add("@DeleteHolidays", SqlDbType.Bit).Value = chkHolidays.Checked
                .Add("@DeleteBuildingHours", SqlDbType.Bit).Value = chkBuildingHours.Checked
                .Add("@DeleteNotifications", SqlDbType.Bit).Value = chkNotifications.Checked
                .Add("@DeleteKioskTransactions", SqlDbType.Bit).Value = chkKioskTransactions.Checked
                .Add("@DeleteUnusedWebUsers", SqlDbType.Bit).Value = chkUnusedWebUsersTiedToGroups.Checked
                .Add("@ArchiveBookings", SqlDbType.Bit).Value = chkArchiveBookings.Checked

                ' Date parameters are added only for ticked categories. AddMinutes(1439) adds 23
                ' hours 59 minutes, so a picker value at midnight becomes 23:59 of the same day
                ' and the cutoff covers that whole day, as the On Or Before label wording
                ' suggests.
                If chkBookings.Checked Then .Add("@BookingDate", SqlDbType.DateTime).Value = _
                        calBookingDate.DateSelected.AddMinutes(1439)
                If chkArchivedBookings.Checked Then .Add("@ArchivedBookingDate", SqlDbType.DateTime).Value = _
                        calArchivedBookingDate.DateSelected.AddMinutes(1439)
                If chkHistory.Checked Then .Add("@HistoryDate", SqlDbType.DateTime).Value = _
                        calHistoryDate.DateSelected.AddMinutes(1439)
                If chkAttachments.Checked Then .Add("@AttachmentDate", SqlDbType.DateTime).Value = _
                        calAttachmentsDate.DateSelected.AddMinutes(1439)
                If chkEmailHistory.Checked Then .Add("@EmailHistoryDate", SqlDbType.DateTime).Value = _
                        calEmailHistoryDate.DateSelected.AddMinutes(1439)
                If chkHolidays.Checked Then .Add("@HolidayDate", SqlDbType.DateTime).Value = _
                        calHolidayDate.DateSelected.AddMinutes(1439)
                If chkBuildingHours.Checked Then .Add("@BuildingHoursDate", SqlDbType.DateTime).Value = _
                        calBuildingHoursDate.DateSelected.AddMinutes(1439)
                If chkNotifications.Checked Then .Add("@NotificationsDate", SqlDbType.DateTime).Value = _
                        calNotificationsDate.DateSelected.AddMinutes(1439)
                If chkKioskTransactions.Checked Then .Add("@KioskTransactionsDate", SqlDbType.DateTime).Value = _
                        calKioskTransactionsDate.DateSelected.AddMinutes(1439)

                ' The parameter is NVarChar with no explicit size, so ADO.NET infers the size from
                ' the user name's length.
                .Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            End With

            ' One stored procedure call carries out all selected deletions. If it throws, the
            ' catch reports the error, the completion message is skipped and the form stays open.
            da.Execute("tellera_ADM_DeleteOldData", Params)

            MessageBox.Show("Delete Old Data is complete.", "Delete Old Data", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The form closes only after a successful run, so a failed run leaves the selections
            ' in place for another attempt.
            Me.Close()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

End Class
