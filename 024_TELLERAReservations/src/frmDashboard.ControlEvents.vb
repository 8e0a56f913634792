' Connects the dashboard form's buttons, grids, combo boxes and date pickers to the form's fill,
' refresh and action routines. Most handlers only delegate, but filter changes first set
' per-dashboard check and refresh flags and then call the matching Fill method, so the fill runs
' with those flags already in place. Each date-range pair follows one pattern: an out-of-order
' range is pulled back into order and a TELLERAException is thrown, and the handler's own catch
' passes it to ErrorHandler, so the list is not refilled. In the notifications grid, a short timer
' tells a plain selection apart from a double-click. The first time splDashboard becomes visible,
' tmrLoad is started.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls.GroupBoxButton
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Data
Imports System.ComponentModel
Imports System.Math
Imports TELLERA.License
Imports TELLERA.Common
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.UserControls
Imports TELLERA.CoursesService.DTO
Imports TELLERA.Common.Controls.Grid
Imports TELLERA.Common.BaseObjects.GridColumn
Imports TELLERA.Common.Streams
Imports TELLERA.Common.UserControls.DomainControls
Imports TELLERA.Common.UserControls.SummerConfirmation
Imports System.Collections.Generic


Partial Public Class frmDashboard
    Inherits GenericForm
    ''' <summary>
    ''' Set once and never cleared in this code, so the initial load is started only once.
    ''' </summary>
    Private blnLoadStarted As Boolean
    ''' <summary>
    ''' Caption for the confirmation box shown before reminders are marked completed.
    ''' </summary>
    Private msgBoxCaption As String = "Reminders"

#Region " Dashboard Types "

    ''' <summary>
    ''' Each dashboard button only passes its own DashboardType to SetDashboard, which switches the
    ''' visible dashboard.
    ''' </summary>
    Private Sub btnNotifications_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNotifications.Click
        SetDashboard(DashboardType.Notifications)
    End Sub

    Private Sub btnCourseUpdates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCourseUpdates.Click
        SetDashboard(DashboardType.CourseUpdates)
    End Sub

    Private Sub btnReminders_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReminders.Click
        SetDashboard(DashboardType.Reminders)
    End Sub

    Private Sub btnWebRequests_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWebRequests.Click
        SetDashboard(DashboardType.WebRequests)
    End Sub

    Private Sub btnReconfirmDates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReconfirmDates.Click
        SetDashboard(DashboardType.ReconfirmDates)
    End Sub

    Private Sub btnWebReservations_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWebReservations.Click
        SetDashboard(DashboardType.WebReservations)
    End Sub

    Private Sub btnWaitList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnWaitList.Click
        SetDashboard(DashboardType.WaitList)
    End Sub

    Private Sub btnBuildingHoursExceptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnBuildingHoursExceptions.Click
        SetDashboard(DashboardType.BuildingHoursExceptions)
    End Sub

    Private Sub btnAnalytics_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAnalytics.Click
        SetDashboard(DashboardType.Analytics)
    End Sub

    Private Sub btnExecutiveOverview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExecutiveOverview.Click
        SetDashboard(DashboardType.ExecutiveOverview)
    End Sub

#End Region

#Region " Buildings "

    ''' <summary>
    ''' One handler serves both the buildings grid and the statuses grid, so checking either filter
    ''' reloads whichever dashboard is current. Web Reservations, Wait List, Reconfirm Dates and
    ''' Building Hours Exceptions set both their check and refresh flags before their Fill call. Web
    ''' Requests sets only its check flag and calls SetWebRequests. Executive Overview sets only its
    ''' refresh flag. For Notifications, Course Updates, Reminders and Analytics, no branch matches
    ''' and nothing happens.
    ''' </summary>
    Private Sub dgvBuildings_CheckChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal blnChecked As Boolean) Handles dgvBuildings.CheckChanged, dgvStatuses.CheckChanged
        Try
            Select Case intDashboardType
                Case DashboardType.WebReservations
                    blnCheckWebReservations = True
                    blnRefreshWebReservations = True
                    FillWebReservations()
                Case DashboardType.WebRequests
                    blnCheckWebRequests = True
                    SetWebRequests()
                Case DashboardType.WaitList
                    blnCheckWaitList = True
                    blnRefreshWaitList = True
                    FillWaitList()
                Case DashboardType.ReconfirmDates
                    blnCheckReconfirmDates = True
                    blnRefreshReconfirmDates = True

                    FillReconfirmDates()
                Case DashboardType.BuildingHoursExceptions
                    blnCheckBuildingHoursExceptions = True
                    blnRefreshBuildingHoursExceptions = True

                    FillBuildingHoursExceptions()
                Case DashboardType.ExecutiveOverview
                    blnRefreshExecutiveOverview = True

                    FillExecutiveOverview()
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Forms "

    ''' <summary>
    ''' A web-requests refresh that was set aside is run when the form is next activated.
    ''' </summary>
    Private Sub frmDashboard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If Not blnRefreshWebRequests Then Exit Sub

            ' The flag is cleared before SetWebRequests is called, so one setting of the flag
            ' leads to a single reload on activation, even if the reload throws.
            blnRefreshWebRequests = False

            SetWebRequests()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub splDashboard_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Once blnLoadStarted is set this handler does nothing, so tmrLoad is started at most once. That
            ' happens the first time splDashboard is visible.
            If blnLoadStarted Then Exit Sub
            If Not splDashboard.Visible Then Exit Sub

            blnLoadStarted = True

            ' The flag is set before the timer is enabled, so a later visibility change returns at
            ' the first check.
            tmrLoad.Enabled = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Notifications "

    ''' <summary>
    ''' A change in the selected rule reloads the notifications shown for it.
    ''' </summary>
    Private Sub dgvNotificationRule_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvNotificationRule.SelectionChanged
        FillNotifications()
    End Sub

    ''' <summary>
    ''' The selection-driven refresh is not run here. The timer is started instead, so a
    ''' double-click that follows within its interval can cancel the refresh.
    ''' </summary>
    Private Sub dgvNotifications_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvNotifications.SelectionChanged
        Try
            tmrDoubleClick.Enabled = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The timer fires once: it disables itself first. If btnGoTo_Click saw the timer still
    ''' running, blnDoubleClicked is set, and this tick only clears the flag and skips the refill.
    ''' For example, a selection followed by a double-click before the tick navigates without
    ''' reloading the lists. A selection alone refills the notification lists and the button states.
    ''' </summary>
    Private Sub tmrDoubleClick_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrDoubleClick.Tick
        Try
            tmrDoubleClick.Enabled = False
            If blnDoubleClicked Then
                blnDoubleClicked = False
            Else
                FillNotificationLists()
                ButtonControlNotifications()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With Reviewed checked and Unreviewed clear, unchecking Reviewed checks Unreviewed.
    ''' Unchecking the last box therefore moves the check to the other box rather than leaving both
    ''' clear, so the filter never excludes both groups.
    ''' </summary>
    Private Sub chkOld_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' make sure at least one is checked
            If Not chkReviewed.Checked And Not chkUnreviewed.Checked Then
                If sender Is chkReviewed Then
                    chkUnreviewed.Checked = True
                Else
                    chkReviewed.Checked = True
                End If
            End If

            ' The refill runs only after the checkboxes are back in a valid state.
            FillNotifications(False)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This handler serves both the button and a grid double-click. It does nothing while btnGoTo
    ''' is disabled, so a double-click obeys the same enabling rules as the button.
    ''' </summary>
    Private Sub btnGoTo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGoTo.Click, dgvNotifications.DoubleClick
        If btnGoTo.Enabled Then
            ' This records whether a selection refresh is still pending, so the timer tick can
            ' skip it. Clicking the button while the timer is running sets the flag as well.
            blnDoubleClicked = tmrDoubleClick.Enabled
            GoToNotificationRecord()
        End If
    End Sub

    Private Sub btnReviewed_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReviewed.Click
        MarkAsReviewed()
    End Sub

    Private Sub btnDeleteNotification_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDeleteNotification.Click
        DeleteNotification()
    End Sub

    Private Sub btnRefreshNotifications_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshNotifications.Click
        ' The rules are reloaded before the notifications, so the notifications list is built
        ' against the refreshed rule list.
        FillNotificationRules()
        FillNotifications()
    End Sub

    Private Sub btnPrintChanges_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrintChanges.Click
        PrintList("Changes", dgvHistory)
    End Sub

#End Region

#Region " Course Updates "

    ''' <summary>
    ''' A new term selection refreshes both the course dates and the crosslistings. Each call gets
    ''' True.
    ''' </summary>
    Private Sub dgvDomainTerms_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgvDomainTerms.SelectionChanged
        RefreshCourseDates(True)
        RefreshCrosslistings(True)
    End Sub

    Private Sub dgvCourses_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
            Handles dgvCourses.SelectionChanged
        ' Buttons are re-enabled to fit the current course selection.
        EnableCourseUpdatesButtons()
    End Sub

    ''' <summary>
    ''' Double-clicking either the courses grid or the crosslist validation grid does the same as
    ''' the Open button.
    ''' </summary>
    Private Sub btnCourseUpdatesOpen_Click(sender As Object, e As EventArgs) Handles btnCourseUpdatesOpen.Click, dgvCourses.DoubleClick, dgvCrosslistValidation.DoubleClick
        CourseUpdatesOpenNavigator()
    End Sub

    Private Sub btnCourseUpdatesRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCourseUpdatesRefresh.Click
        RefreshCourseData()
    End Sub

    Private Sub btnCourseUpdatesPrint_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btnCourseUpdatesPrint.Click
        ' The tab that is showing chooses both the grid that is printed and the report title. Any
        ' tab other than tabCourses prints the crosslist validation grid.
        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                PrintList("Course Updates", dgvCourses)
            Else
                PrintList("Crosslist Validation", dgvCrosslistValidation)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCourseUpdatesUnselectAll_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btnCourseUpdatesUnselectAll.Click
        ' Clears the selection in the grid of the visible tab and gives that grid focus, so
        ' keyboard selection can continue there.
        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                dgvCourses.ClearSelection()
                dgvCourses.Focus()
            Else
                dgvCrosslistValidation.ClearSelection()
                dgvCrosslistValidation.Focus()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCourseUpdatesSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btnCourseUpdatesSelectAll.Click
        ' Selects every row of the visible tab's grid. The tab test matches the one used by Print
        ' and Unselect All.
        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                dgvCourses.SelectAll()
                dgvCourses.Focus()
            Else
                dgvCrosslistValidation.SelectAll()
                dgvCrosslistValidation.Focus()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCourseUpdatesProcess_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btnCourseUpdatesProcess.Click
        ProcessCourseUpdates()
    End Sub

    Private Sub btnCourseUpdatesUnshare_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btnCourseUpdatesUnshare.Click
        ' On the courses tab this unshares courses. On any other tab it unshares the
        ' crosslistings.
        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                Unshare()
            Else
                UnShareCrosslistings()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCourseUpdatesShare_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btnCourseUpdatesShare.Click
        ' Share follows the same tab split as Unshare: courses on tabCourses, crosslistings
        ' otherwise.
        Try
            If tabPostPublishCourses.SelectedTab Is tabCourses Then
                Share()
            Else
                ShareCrosslistings()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnCourseUpdatesAssign_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btnCourseUpdatesAssign.Click
        AssignRoom()
    End Sub

    Private Sub btnCourseUpdatesChangeParent_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btnCourseUpdatesChangeParent.Click
        ChangeCourseParent()
    End Sub

    Private Sub tabPostPublishCourses_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) _
            Handles tabPostPublishCourses.SelectedIndexChanged
        ' Which buttons apply depends on the tab, so they are reset whenever the tab changes.
        SetCourseUpdatesButtons()
    End Sub

    Private Sub btnCourseUpdatesEdit_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btnCourseUpdatesEdit.Click
        EditCourseDates()
    End Sub

    Private Sub btnCourseDatesSwap_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btnCourseUpdatesSwap.Click
        SwapCourseDatesRooms()
    End Sub

    Private Sub btnCourseUpdatesConflicts_Click(ByVal sender As Object, ByVal e As EventArgs) _
            Handles btnCourseUpdatesConflicts.Click
        ViewConflicts()
    End Sub

#End Region

#Region " Reminders "

    ''' <summary>
    ''' UserSpecified turns on the due-date range controls and empties the list until a range is
    ''' entered. Any other view clears both dates, disables them and reloads the list. The button
    ''' states are updated on both paths.
    ''' </summary>
    Private Sub cboView_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If CInt(cboView.SelectedValue) = ReminderView.UserSpecified Then
                lblDateDue.Enabled = True
                lblDateDueTo.Enabled = True
                calDateDueStart.Enabled = True
                calDateDueEnd.Enabled = True

                calDateDueStart.Focus()

                ' The list is filtered to ID -9999 and the header count is set to 0. The list
                ' stays in that state until a date handler refills it.
                dvwReminders.RowFilter = "ID = " & -9999

                dgvReminders.DataSource = dvwReminders

                dgvReminders.Columns(0).HeaderText = "Reminders (0)"

                ' The first column is auto-sized only when no saved column layout exists, so a
                ' user's saved widths are kept.
                If dgvReminders.ColumnsSaved = False Then
                    dgvReminders.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            Else
                lblDateDue.Enabled = False
                lblDateDueTo.Enabled = False
                calDateDueStart.Enabled = False
                calDateDueEnd.Enabled = False

                ' Both dates are cleared so that a later switch back to UserSpecified starts with
                ' an empty range.
                calDateDueStart.DateSelected = Nothing
                calDateDueEnd.DateSelected = Nothing

                blnRefreshReminders = True

                FillReminderList()
            End If

            EnableReminderButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' If the end date is empty, it takes the start date, so a single date gives a one-day range.
    ''' If the end date is earlier, the start date is pulled back to the end date, the start date is
    ''' selected, and an error is raised. The error skips the refill below, so the list stays
    ''' filtered to the earlier range.
    ''' </summary>
    Private Sub calDateDueStart_DateValidated()
        Try

            If calDateDueEnd.DateSelected = Nothing Then
                calDateDueEnd.DateSelected = calDateDueStart.DateSelected

            ElseIf calDateDueEnd.DateSelected < calDateDueStart.DateSelected Then
                calDateDueStart.DateSelected = calDateDueEnd.DateSelected

                SelectControl(calDateDueStart)

                Throw New Exception("Start Date cannot be later than End Date.", TELLERAException)
            End If

            blnRefreshReminders = True

            FillReminderList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub calDateDueEnd_DateValidated()
        Try
            ' The check runs only when an end date exists. An earlier end date is reset to the
            ' start date and reported. For example, a start of day 10 and an end of day 8 leaves
            ' both dates on day 10.
            If calDateDueEnd.DateSelected < calDateDueStart.DateSelected AndAlso calDateDueEnd.DateSelected <> Nothing Then
                calDateDueEnd.DateSelected = calDateDueStart.DateSelected
                calDateDueEnd.Focus()

                Throw New Exception("End Date must be later than Start Date.", TELLERAException)
            End If

            ' With no start date, the range is incomplete, so the list is not reloaded. Entering
            ' the start date will refill it.
            If calDateDueStart.DateSelected <> Nothing Then
                blnRefreshReminders = True

                FillReminderList()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Same rules as the due-date start handler, applied to the completed-date range. An empty end
    ''' date copies the start date, and an earlier end date pulls the start date back and raises an
    ''' error.
    ''' </summary>
    Private Sub calDateCompletedStart_DateValidated()
        Try
            If calDateCompletedEnd.DateSelected = Nothing Then
                calDateCompletedEnd.DateSelected = calDateCompletedStart.DateSelected

            ElseIf calDateCompletedEnd.DateSelected < calDateCompletedStart.DateSelected Then
                calDateCompletedStart.DateSelected = calDateCompletedEnd.DateSelected

                SelectControl(calDateCompletedStart)

                Throw New Exception("Start Date cannot be later than End Date.", TELLERAException)
            End If

            blnRefreshReminders = True

            FillReminderList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the due-date end handler. An end date earlier than the start date is reset to the
    ''' start date, and the list reloads only once a start date exists.
    ''' </summary>
    Private Sub calDateCompletedEnd_DateValidated()
        Try
            If calDateCompletedEnd.DateSelected < calDateCompletedStart.DateSelected AndAlso calDateCompletedEnd.DateSelected <> Nothing Then
                calDateCompletedEnd.DateSelected = calDateCompletedStart.DateSelected
                calDateCompletedEnd.Focus()

                Throw New Exception("End Date must be later than Start Date.", TELLERAException)
            End If

            If calDateCompletedStart.DateSelected <> Nothing Then
                blnRefreshReminders = True

                FillReminderList()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checking Exclude Completed disables the completed-date range and clears it, so a hidden
    ''' range cannot go on filtering. Unchecking it re-enables the range controls empty.
    ''' </summary>
    Private Sub chkExcludeCompleted_CheckedChanged(sender As Object, e As EventArgs)
        Try
            lblDateCompleted.Enabled = Not chkExcludeCompleted.Checked
            lblDateCompletedTo.Enabled = Not chkExcludeCompleted.Checked
            calDateCompletedStart.Enabled = Not chkExcludeCompleted.Checked
            calDateCompletedEnd.Enabled = Not chkExcludeCompleted.Checked

            If chkExcludeCompleted.Checked Then
                calDateCompletedStart.DateSelected = Nothing
                calDateCompletedEnd.DateSelected = Nothing
            End If

            FillReminderList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' This handler covers typing in the search box and both committed and validated changes in the
    ''' reminder-type and attached-to combos. Each keystroke in the search box refills the list.
    ''' </summary>
    Private Sub txtSearch_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtSearch.TextChanged, cboReminderType.SelectedValueValidated, cboReminderType.SelectionChangeCommitted, _
                cboAttachedTo.SelectedValueValidated, cboAttachedTo.SelectionChangeCommitted
        FillReminderList()
    End Sub

    Private Sub btnGoToReminder_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnGoToReminder.Click
        GoToReminderParent()
    End Sub

    Private Sub chkHideCanceled_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The choice is saved on TELLERAUser and copied to DataAccessComponent before the refill,
        ' so the reload happens with the new setting in place.
        TELLERAUser.RemindersHideCancelled = chkHideCanceled.Checked
        DataAccessComponent.HideCancelledReminders = TELLERAUser.RemindersHideCancelled
        FillReminderList()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            ' blnClosing is set before focus moves to the button and before Close is called. The
            ' Closing handler below sets it as well, so the flag is raised however the form
            ' closes.
            blnClosing = True

            btnClose.Focus()

            Me.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmDashboard_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        blnClosing = True
    End Sub

    Protected Sub dgvReminders_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        EnableReminderButtons()
    End Sub

    ''' <summary>
    ''' Marks every selected reminder completed as of GetTodayOffSet. If no row is highlighted, an
    ''' error is raised.
    ''' </summary>
    Private Sub btnCompleted_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnCompleted.Click
        Try
            If dgvReminders.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            ' This check runs before anything is saved. If any selected row already shows Yes in
            ' the completed column (index 5), the whole action stops. For example, with three rows
            ' selected and one already completed, none of the three are saved.
            For Each DataGridViewRow As DataGridViewRow In dgvReminders.SelectedRows
                If Nz(DataGridViewRow.Cells(5).Value, String.Empty) = YesNo.Yes Then
                    Throw New Exception("One or more selected Reminders have already been completed.", TELLERAException)
                End If
            Next

            With dgvReminders
                ' Button2 (No) is the default button, so pressing Enter cancels.
                If MessageBox.Show("Is it OK to set the selected Reminders as 'Completed'?", _
                                   msgBoxCaption, _
                                   MessageBoxButtons.YesNo, _
                                   MessageBoxIcon.Question, _
                                   MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            End With

            For Each DataGridViewRow As DataGridViewRow In dgvReminders.SelectedRows
                ' Only rows not already marked Yes are changed. Each reminder is loaded by the
                ' value in the cell whose index equals the grid's ColumnsVisible count, given the
                ' completed date, and saved by itself.
                If Nz(DataGridViewRow.Cells(5).Value, String.Empty) <> YesNo.Yes Then
                    With New Reminder

                        .Load(DataGridViewRow.Cells(dgvReminders.ColumnsVisible).Value)

                        .DateCompleted = GetTodayOffSet()

                        .Save()

                    End With
                End If
            Next

            ' The refresh flag is set so the refill reloads the reminders and shows the new
            ' completed dates.
            blnRefreshReminders = True

            FillReminderList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnRefreshReminders_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshReminders.Click
        ' The refresh flag is set before the refill, as every other full reload in this form does.
        blnRefreshReminders = True

        FillReminderList()
    End Sub

    Private Sub btnPrintReminders_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrintReminders.Click
        PrintReminders()
    End Sub

    Private Sub btnDeleteReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnDeleteReminder.Click
        DeleteReminder()
    End Sub

    Private Sub btnNewReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnNewReminder.Click
        NewReminder()
    End Sub

    Private Sub btnEditReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditReminder.Click, _
        dgvReminders.DoubleClick
        EditReminder()
    End Sub

    ''' <summary>
    ''' Checking or unchecking a user sets both the refresh flag and the check flag for reminders
    ''' before the list is refilled.
    ''' </summary>
    Private Sub dgvUsers_CheckChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal blnChecked As Boolean) Handles dgvUsers.CheckChanged
        blnRefreshReminders = True
        blnCheckReminders = True

        FillReminderList()
    End Sub

#End Region

#Region " Reassign Reminders "

    Private Sub btnReassignReminders_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReassignReminders.Click
        ReassignReminders()
    End Sub

#End Region

#Region " Web Reservations "

    ''' <summary>
    ''' Follows the same pattern as the reminders view combo, using the same
    ''' ReminderView.UserSpecified value. The only difference is that one panel enables or disables
    ''' the whole date range.
    ''' </summary>
    Private Sub cboWebReservationsView_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If CInt(cboWebReservationsView.SelectedValue) = ReminderView.UserSpecified Then
                pnlWebReservationsDates.Enabled = True

                calWebReservationsDateStart.Focus()

                ' The list stays filtered to ID -9999 with a count of 0 until the date handlers
                ' below refill it.
                dvwWebReservations.RowFilter = "ID = " & -9999

                dgvWebReservations.DataSource = dvwWebReservations

                dgvWebReservations.Columns(0).HeaderText = "Date (0)"

                If dgvWebReservations.ColumnsSaved = False Then
                    dgvWebReservations.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If

            Else

                pnlWebReservationsDates.Enabled = False

                calWebReservationsDateStart.DateSelected = Nothing
                calWebReservationsDateEnd.DateSelected = Nothing

                blnRefreshWebReservations = True

                FillWebReservations()
            End If

            ' The chosen view is stored on TELLERAUser in both branches, so the user's choice is
            ' kept whichever view is picked.
            TELLERAUser.DashboardWebReservationsView = cboWebReservationsView.SelectedValue

            EnableWebReservationsButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' If the end date is empty, it takes the start date. If the end date is earlier, the start
    ''' date is pulled back to it, the start date is selected, and an error is raised, which skips
    ''' the reload.
    ''' </summary>
    Private Sub calWebReservationsDateStart_DateValidated()
        Try
            If calWebReservationsDateEnd.DateSelected = Nothing Then
                calWebReservationsDateEnd.DateSelected = calWebReservationsDateStart.DateSelected

            ElseIf calWebReservationsDateEnd.DateSelected < calWebReservationsDateStart.DateSelected Then
                calWebReservationsDateStart.DateSelected = calWebReservationsDateEnd.DateSelected

                SelectControl(calWebReservationsDateStart)

                Throw New Exception("Start Date cannot be later than End Date.", TELLERAException)
            End If

            blnRefreshWebReservations = True

            FillWebReservations()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub calWebReservationsDateEnd_DateValidated()
        Try
            ' An end date earlier than the start date is reset to the start date and reported. The
            ' reload below runs only when a start date is set.
            If calWebReservationsDateEnd.DateSelected < calWebReservationsDateStart.DateSelected AndAlso calWebReservationsDateEnd.DateSelected <> Nothing Then
                calWebReservationsDateEnd.DateSelected = calWebReservationsDateStart.DateSelected
                calWebReservationsDateEnd.Focus()

                Throw New Exception("End Date must be later than Start Date.", TELLERAException)
            End If

            If calWebReservationsDateStart.DateSelected <> Nothing Then
                blnRefreshWebReservations = True

                FillWebReservations()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvWebReservations_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        EnableWebReservationsButtons()
    End Sub

    ''' <summary>
    ''' A grid double-click opens the reservation, just as the Go To button does.
    ''' </summary>
    Private Sub btnGoToWebReservations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoToWebReservations.Click, dgvWebReservations.DoubleClick
        GoToWebReservation()
    End Sub

    Private Sub btnRefreshWebReservations_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshWebReservations.Click
        ' The refresh flag is set so that FillWebReservations reloads the data.
        blnRefreshWebReservations = True

        FillWebReservations()
    End Sub

#End Region

#Region " Web Requests "

    ''' <summary>
    ''' Buttons are re-enabled to match the web requests that are now selected.
    ''' </summary>
    Private Sub dgvWebRequests_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvWebRequests.SelectionChanged
        EnableWebRequestButtons()
    End Sub

    Private Sub btnWebRequestPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebRequestPrint.Click
        PrintWebRequests()
    End Sub

    ''' <summary>
    ''' A grid double-click edits the request, just as the Edit button does.
    ''' </summary>
    Private Sub btnWebRequestEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebRequestEdit.Click, dgvWebRequests.DoubleClick
        EditWebRequest()
    End Sub

    Private Sub btnWebRequestDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebRequestDelete.Click
        DeleteWebRequests()
    End Sub

    Private Sub btnWebRequestRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWebRequestRefresh.Click
        SetWebRequests()
    End Sub

    ''' <summary>
    ''' The same code runs whether the room is committed from the list or validated after typing.
    ''' When CheckValueSelected equals Constants.EMSIDNothing, SelectedValue is set to -1 before the
    ''' web requests are reloaded.
    ''' </summary>
    Private Sub cboRoom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboRoom.SelectionChangeCommitted, cboRoom.SelectedValueValidated
        Try
            If cboRoom.CheckValueSelected = Constants.EMSIDNothing Then
                cboRoom.SelectedValue = -1
            End If

            SetWebRequests()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Wait List "

    ''' <summary>
    ''' Works like the web reservations view combo. One panel enables or disables the date range,
    ''' and the list is emptied until dates are entered. Unlike that combo, it does not store the
    ''' chosen view on TELLERAUser.
    ''' </summary>
    Private Sub cboWaitListView_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If CInt(cboWaitListView.SelectedValue) = ReminderView.UserSpecified Then
                pnlWaitListDates.Enabled = True

                calWaitListDateStart.Focus()

                ' The list is filtered to ID -9999 and the header count reads 0 until a date range
                ' is entered.
                dvwWaitList.RowFilter = "ID = " & -9999

                dgvWaitList.DataSource = dvwWaitList

                dgvWaitList.Columns(0).HeaderText = "Date (0)"

                If dgvWaitList.ColumnsSaved = False Then
                    dgvWaitList.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If

            Else

                pnlWaitListDates.Enabled = False

                ' Both dates are cleared and the refresh flag is set, so FillWaitList reloads the
                ' data for the chosen view.
                calWaitListDateStart.DateSelected = Nothing
                calWaitListDateEnd.DateSelected = Nothing

                blnRefreshWaitList = True

                FillWaitList()
            End If

            ' Button states are updated on both paths, after the grid contents have changed.
            EnableWaitListButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
