' Decides which dashboard sections the user can see by combining license keys, settings, security
' access and the user's own dashboard preferences. It marks the buttons of sections that have
' pending items with an asterisk and opens the first suitable section. SetUpForm makes these
' choices, hands the result to SetDashboard and then starts tmrSetSplitters. Each section's Set
' routine does its control setup only on its first call, guarded by a Static flag. On later calls
' SetExecutiveOverview only refills its data, and the other Set routines do nothing.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.List
Imports Common = TELLERA.Common
Imports System.ComponentModel

Partial Public Class frmDashboard
    Inherits GenericForm

#Region " Form "

    Private Sub SetUpForm()
        Try

            ' Disabling tmrLoad first means the timer cannot raise this setup again while it runs.
            tmrLoad.Enabled = False

            ' Most flags need three things: a license or setting, security access and the user's
            ' Dashboard preference. Notifications need existing rules and the RoomManager license
            ' but no preference. Course updates need the Academic license and ModifyCourseUpdates,
            ' also with no preference. Analytics and executive overview depend on the preference
            ' alone.
            Dim blnNotificationsSecurity As Boolean = TELLERAUser.NotificationRulesExist AndAlso TELLERASettings.LicenseKeys.Contains(LicenseKey.RoomManager)
            Dim blnRemindersSecurity As Boolean = TELLERAUser.SecurityAccess(SecurityProcess.[AccessReminders]) AndAlso
             TELLERAUser.DashboardShowReminders
            Dim blnWebReservationsSecurity As Boolean = TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations]) AndAlso
             TELLERAUser.DashboardShowWebReservations
            ' Either the WebRequestForms license or a positive web user limit is enough here. The
            ' WebReservations security process is still required.
            Dim blnWebRequestsSecurity As Boolean = (TELLERASettings.LicenseKeys.Contains(LicenseKey.WebRequestForms) OrElse TELLERASettings.WebUserLimit > 0) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations]) AndAlso
            TELLERAUser.DashboardShowWebRequests
            Dim blnWaitListSecurity As Boolean = TELLERAUser.WaitListStatusesExist AndAlso TELLERAUser.SecurityAccess(SecurityProcess.AllowWaitListReservationEntry) AndAlso
            TELLERAUser.DashboardShowWaitList
            Dim blnReconfirmDateSecurity As Boolean = TELLERAUser.ReconfirmStatusesExist AndAlso TELLERAUser.SecurityAccess(SecurityProcess.AllowReconfirmReservations) AndAlso TELLERAUser.DashboardShowReconfirmDates
            Dim blnBuildingHoursExceptionsSecurity As Boolean = TELLERAUser.SecurityAccess(SecurityProcess.[BuildingHoursExceptions]) AndAlso TELLERAUser.DashboardShowBuildingHoursExceptions
            Dim blnAnalyticsSecurity As Boolean = TELLERAUser.DashboardShowAnalytics
            Dim blnExecutiveSecurity As Boolean = TELLERAUser.DashboardShowExecutiveOverview
            Dim blnCourseUpdatesSecurity As Boolean = TELLERASettings.LicenseKeys.Contains(LicenseKey.Academic) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.ModifyCourseUpdates)

            ' A hidden button is never considered by the fallback selection further down, because
            ' that selection reads these Visible values.
            btnNotifications.Visible = blnNotificationsSecurity
            btnCourseUpdates.Visible = blnCourseUpdatesSecurity
            btnReminders.Visible = blnRemindersSecurity
            btnWebReservations.Visible = blnWebReservationsSecurity
            btnWebRequests.Visible = blnWebRequestsSecurity
            btnWaitList.Visible = blnWaitListSecurity
            btnReconfirmDates.Visible = blnReconfirmDateSecurity
            btnBuildingHoursExceptions.Visible = blnBuildingHoursExceptionsSecurity
            btnAnalytics.Visible = blnAnalyticsSecurity
            btnExecutiveOverview.Visible = blnExecutiveSecurity

            ' The EndsWith test stops a second asterisk when setup runs again. A known pending
            ' state is marked directly. Otherwise the section is only queried when the user may
            ' see it, and NotificationsExist is read again after the check. For example,
            ' "Notifications" with nothing known, access granted and the check finding items
            ' becomes "Notifications*".
            If Not btnNotifications.Text.EndsWith("*") Then
                If NotificationsExist Then
                    btnNotifications.Text += "*"
                Else
                    If blnNotificationsSecurity Then
                        CheckNotifications()
                        If NotificationsExist Then btnNotifications.Text += "*"
                    End If
                End If
            End If

            ' Uses the same asterisk pattern as notifications, so CheckCourseUpdates is only
            ' called for users licensed and allowed to modify course updates.
            If Not btnCourseUpdates.Text.EndsWith("*") Then
                If CourseUpdatesExist Then
                    btnCourseUpdates.Text += "*"
                Else
                    If blnCourseUpdatesSecurity Then
                        CheckCourseUpdates()
                        If CourseUpdatesExist Then btnCourseUpdates.Text += "*"
                    End If
                End If
            End If

            ' Reminders follow the same rule: the check runs only when neither the asterisk nor
            ' RemindersExist is already set and the button is visible.
            If Not btnReminders.Text.EndsWith("*") Then
                If RemindersExist Then
                    btnReminders.Text += "*"
                Else
                    If blnRemindersSecurity Then
                        CheckReminders()
                        If RemindersExist Then btnReminders.Text += "*"
                    End If
                End If
            End If

            If Not btnWebReservations.Text.EndsWith("*") Then
                If WebReservationsExist Then
                    btnWebReservations.Text += "*"
                Else
                    If blnWebReservationsSecurity Then
                        CheckWebReservations()
                        If WebReservationsExist Then btnWebReservations.Text += "*"
                    End If
                End If
            End If

            If Not btnWebRequests.Text.EndsWith("*") Then
                If WebRequestsExist Then
                    btnWebRequests.Text += "*"
                Else
                    If blnWebRequestsSecurity Then
                        CheckWebRequests()
                        If WebRequestsExist Then btnWebRequests.Text += "*"
                    End If
                End If
            End If

            ' The wait list is only queried when wait-list statuses exist and the user may enter
            ' wait-list reservations.
            If Not btnWaitList.Text.EndsWith("*") Then
                If WaitListExist Then
                    btnWaitList.Text += "*"
                Else
                    If blnWaitListSecurity Then
                        CheckWaitList()
                        If WaitListExist Then btnWaitList.Text += "*"
                    End If
                End If
            End If

            If Not btnReconfirmDates.Text.EndsWith("*") Then
                If ReconfirmDatesExist Then
                    btnReconfirmDates.Text += "*"
                Else
                    If blnReconfirmDateSecurity Then
                        CheckReconfirmDates()
                        If ReconfirmDatesExist Then btnReconfirmDates.Text += "*"
                    End If
                End If
            End If

            If Not btnBuildingHoursExceptions.Text.EndsWith("*") Then
                If BuildingHoursExceptionsExist Then
                    btnBuildingHoursExceptions.Text += "*"
                Else
                    If blnBuildingHoursExceptionsSecurity Then
                        CheckBuildingHoursExceptions()
                        If BuildingHoursExceptionsExist Then btnBuildingHoursExceptions.Text += "*"
                    End If
                End If
            End If

            ' This is True only when no section has pending items. In that case any permitted
            ' section qualifies in the chain below. Otherwise only a permitted section with
            ' pending items can be chosen.
            Dim blnDefaultButton As Boolean = Not NotificationsExist AndAlso Not RemindersExist AndAlso Not WebReservationsExist AndAlso Not WebRequestsExist AndAlso Not WaitListExist AndAlso Not ReconfirmDatesExist AndAlso Not BuildingHoursExceptionsExist AndAlso Not CourseUpdatesExist

            ' intDefault starts at zero. The nested tests give a priority order: notifications,
            ' course updates, reminders, web reservations, web requests, wait list, reconfirm
            ' dates, then building hours exceptions. Analytics and executive overview qualify only
            ' when nothing is pending. Example: a user without notification rules, with pending
            ' reminders and wait-list items, gets Reminders.
            Dim intDefault As DashboardType
            If blnNotificationsSecurity AndAlso (blnDefaultButton OrElse NotificationsExist) Then
                intDefault = DashboardType.Notifications
            Else
                If blnCourseUpdatesSecurity AndAlso (blnDefaultButton OrElse CourseUpdatesExist) Then
                    intDefault = DashboardType.CourseUpdates
                Else
                    If blnRemindersSecurity AndAlso (blnDefaultButton OrElse RemindersExist) Then
                        intDefault = DashboardType.Reminders
                    Else
                        If blnWebReservationsSecurity AndAlso (blnDefaultButton OrElse WebReservationsExist) Then
                            intDefault = DashboardType.WebReservations
                        Else
                            If blnWebRequestsSecurity AndAlso (blnDefaultButton OrElse WebRequestsExist) Then
                                intDefault = DashboardType.WebRequests
                            Else
                                If blnWaitListSecurity AndAlso (blnDefaultButton OrElse WaitListExist) Then
                                    intDefault = DashboardType.WaitList
                                Else
                                    If blnReconfirmDateSecurity AndAlso TELLERAUser.SecurityAccess(SecurityProcess.AllowReconfirmReservations) AndAlso (blnDefaultButton OrElse ReconfirmDatesExist) Then
                                        intDefault = DashboardType.ReconfirmDates
                                    Else
                                        If blnBuildingHoursExceptionsSecurity AndAlso (blnDefaultButton OrElse BuildingHoursExceptionsExist) Then
                                            intDefault = DashboardType.BuildingHoursExceptions
                                        Else
                                            If blnAnalyticsSecurity AndAlso blnDefaultButton Then
                                                intDefault = DashboardType.Analytics
                                            Else
                                                If blnExecutiveSecurity AndAlso blnDefaultButton Then
                                                    intDefault = DashboardType.ExecutiveOverview
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If

            ' Zero means no branch above matched. That can happen when an Exist flag is set only
            ' for a section the user cannot see. The code then falls back to the first visible
            ' button in the same order. If no button is visible, zero is passed on.
            If intDefault = 0 Then
                If btnNotifications.Visible Then
                    intDefault = DashboardType.Notifications
                ElseIf btnCourseUpdates.Visible
                    intDefault = DashboardType.CourseUpdates
                ElseIf btnReminders.Visible Then
                    intDefault = DashboardType.Reminders
                ElseIf btnWebReservations.Visible Then
                    intDefault = DashboardType.WebReservations
                ElseIf btnWebRequests.Visible Then
                    intDefault = DashboardType.WebRequests
                ElseIf btnWaitList.Visible Then
                    intDefault = DashboardType.WaitList
                ElseIf btnReconfirmDates.Visible Then
                    intDefault = DashboardType.ReconfirmDates
                ElseIf btnBuildingHoursExceptions.Visible Then
                    intDefault = DashboardType.BuildingHoursExceptions
                ElseIf btnAnalytics.Visible Then
                    intDefault = DashboardType.Analytics
                ElseIf btnExecutiveOverview.Visible Then
                    intDefault = DashboardType.ExecutiveOverview
                End If
            End If

            SetDashboard(intDefault)

            ' The first column of the notification rule grid is sized to its displayed cells only
            ' when notifications are the current section and the grid reports no saved columns.
            Select Case intDashboardType
                Case DashboardType.Notifications
                    If Not dgvNotificationRule.ColumnsSaved Then
                        dgvNotificationRule.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                    End If
            End Select

            ' The splitter timer is started only after the dashboard has been chosen and laid out.
            tmrSetSplitters.Enabled = True
        Catch ex As ObjectDisposedException

        Catch ex As ArgumentOutOfRangeException

        Catch ex As Exception
            ' ObjectDisposedException and ArgumentOutOfRangeException are swallowed without a
            ' message, and setup simply stops at that point. Every other exception goes to
            ' ErrorHandler.
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Analytics "

    ''' <summary>
    ''' The Static flag keeps its value across calls on this form instance, so the date list, grid
    ''' formats, menu captions and query list are set up once. The flag is set before the work, so a
    ''' failure partway through is not retried on later calls.
    ''' </summary>
    Private Sub SetAnalytics()
        Static blnFormLoaded As Boolean
        Try
            If Not blnFormLoaded Then
                blnFormLoaded = True

                cboDates.DataSource = Common.LocalList.Dates()

                dgvResults.TimeFormat = TELLERAUser.FormatTime
                dgvResults.DateFormat = TELLERAUser.FormatDateShortPlusDay

                ' The menu captions take the configured room titles, so they follow the naming set
                ' in TELLERASettings.
                mnuFilterBySpecificRoom.Text = "When Filtering By Specific " & TELLERASettings.RoomTitleSingular
                mnuIncludeComboRoomComponents.Text = "Include Related Combo " & TELLERASettings.RoomTitlePlural

                FillQueryList()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows only the current user's favorite queries, meaning rows whose UserFavorite is nonzero.
    ''' The first column header reports the grid's row count after binding, for example "Queries
    ''' (3)" for three favorites.
    ''' </summary>
    Private Sub FillQueryList()
        Try
            Dim dvList As DataView = Queries(TELLERAUser.ID)
            dvList.RowFilter = "UserFavorite <> 0"
            dgvQueries.DataSource = dvList
            dgvQueries.Columns(0).HeaderText = "Queries (" & dgvQueries.RowCount & ")"
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Executive Overview "

    ''' <summary>
    ''' Formats, the starting date and the overview type list are set once. FillExecutiveOverview
    ''' runs on every call, so the overview is refreshed each time this section is shown.
    ''' </summary>
    Private Sub SetExecutiveOverview()
        Static blnFormLoaded As Boolean
        Try
            If Not blnFormLoaded Then
                blnFormLoaded = True
                calOverviewDate.DateFormat = TELLERAUser.FormatDateShortPlusDay
                ' The overview date starts at the value from GetTodayOffSet rather than a raw
                ' system date.
                calOverviewDate.DateSelected = Common.Functions.GetTodayOffSet()
                cboOverviewType.DataSource = ExecutiveOverviewTypes()
            End If
            FillExecutiveOverview()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds an in-memory table of six overview choices. Each choice pairs a caption with its
    ''' ExecutiveOverviewType value in ID. The view sorts by Description, so the list order is
    ''' alphabetical rather than insertion order. The group and room captions come from settings, so
    ''' their positions move with those titles; "By Category", for instance, always comes before "By
    ''' Event Type".
    ''' </summary>
    Private Function ExecutiveOverviewTypes() As DataView
        Dim dv As New DataView()
        Dim dtOverviewType As New DataTable("Data")
        dtOverviewType.Columns.Add("Description", Type.[GetType]("System.String"))
        dtOverviewType.Columns.Add("ID", Type.[GetType]("System.Int32"))

        Dim dr As DataRow
        dr = dtOverviewType.NewRow
        dr("Description") = "By Status"
        dr("ID") = ExecutiveOverviewType.Status
        dtOverviewType.Rows.Add(dr)

        dr = dtOverviewType.NewRow
        dr("Description") = "By Event Type"
        dr("ID") = ExecutiveOverviewType.EventType
        dtOverviewType.Rows.Add(dr)

        dr = dtOverviewType.NewRow
        dr("Description") = "By " & TELLERASettings.GroupTitleSingular & " Type"
        dr("ID") = ExecutiveOverviewType.GroupType
        dtOverviewType.Rows.Add(dr)

        dr = dtOverviewType.NewRow
        dr("Description") = "By " & TELLERASettings.RoomTitleSingular & " Type"
        dr("ID") = ExecutiveOverviewType.RoomType
        dtOverviewType.Rows.Add(dr)

        dr = dtOverviewType.NewRow
        dr("Description") = "By Reservation Source"
        dr("ID") = ExecutiveOverviewType.ReservationSource
        dtOverviewType.Rows.Add(dr)

        dr = dtOverviewType.NewRow
        dr("Description") = "By Category"
        dr("ID") = ExecutiveOverviewType.Category
        dtOverviewType.Rows.Add(dr)

        dv.Table = dtOverviewType
        dv.Sort = "Description"

        Return dv
    End Function

#End Region

#Region " Notifications "

    ''' <summary>
    ''' Grid formats, the new-only preference and the rule list are set once.
    ''' </summary>
    Private Sub SetNotifications()
        Static blnFormLoaded As Boolean
        Try
            If Not blnFormLoaded Then
                blnFormLoaded = True

                dgvItems.DateFormat = TELLERAUser.FormatDateShortPlusDay
                dgvItems.TimeFormat = TELLERAUser.FormatTime

                ' The checkbox is set from the user's preference before its handler is attached
                ' below, so loading the saved value does not trigger a refresh.
                chkShowNewOnly.Checked = TELLERAUser.NotificationsShowNewOnly

                FillNotificationRules()

                dgvNotifications.DateFormat = TELLERAUser.FormatDateShortPlusDay
                dgvNotifications.TimeFormat = TELLERAUser.FormatTime

                ' These handlers are added inside the one-time block because adding them on every
                ' call would make each checkbox change run the handler more than once. The three
                ' filter checkboxes share one handler, while the new-only checkbox triggers the
                ' notification refresh routine.
                AddHandler chkOld.CheckedChanged, AddressOf chkOld_CheckedChanged
                AddHandler chkReviewed.CheckedChanged, AddressOf chkOld_CheckedChanged
                AddHandler chkUnreviewed.CheckedChanged, AddressOf chkOld_CheckedChanged
                AddHandler chkShowNewOnly.CheckedChanged, AddressOf btnRefreshNotifications_Click
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Course Updates "

    ''' <summary>
    ''' Fills the domain terms grid once. Only when that grid comes back empty are course dates and
    ''' crosslistings refreshed, with True passed to both, and the course update buttons set and
    ''' enabled. When terms exist, none of those four calls run here.
    ''' </summary>
    Private Sub SetCourseUpdates()
        Static blnFormLoaded As Boolean
        Try
            If Not blnFormLoaded Then
                blnFormLoaded = True
                dgvDomainTerms.DateFormat = TELLERAUser.FormatDateTimeShort
                FillDomainTerms()
                If dgvDomainTerms.RowCount = 0 Then
                    RefreshCourseDates(True)
                    RefreshCrosslistings(True)
                    SetCourseUpdatesButtons()
                    EnableCourseUpdatesButtons()
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
