' Manages the dashboard form's lifecycle: filling it on load, finishing setup from timers, and
' saving the user's layout and options when it closes. On close, splitter positions and
' query-builder choices are written to TELLERAUser. The DataAccessComponent check flags are then
' recomputed from license keys, security access and each section's display type. Any pending
' checks run next, and the MDI parent's dashboard indicator is refreshed. tmrSetSplitters restores
' the saved splitter positions only when they fit the current control size.
Option Strict Off

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

#End Region

#Region " Properties "

    ''' <summary>
    ''' Write-only: callers can set blnRefreshWebRequests but can never read it back through this
    ''' property.
    ''' </summary>
    Public WriteOnly Property RefreshWebRequests() As Boolean
        Set(ByVal Value As Boolean)
            Me.blnRefreshWebRequests = Value
        End Set
    End Property

    Public Property CourseDatesXList() As DataView
        Get
            Return Me._CourseDatesXList
        End Get
        Set(ByVal Value As DataView)
            Me._CourseDatesXList = Value
        End Set
    End Property

#End Region

#Region " Methods "

    ''' <summary>
    ''' Exceptions are handed to ErrorHandler and e.Cancel is never set, so a failure here does not
    ''' stop the form from closing.
    ''' </summary>
    Private Sub frmDashboard_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Me.SaveDashboardSettings()

            TELLERAUser.NotificationsShowNewOnly = chkShowNewOnly.Checked
            TELLERAUser.NotificationVSplitterPosition = splNotifications.SplitterDistance
            TELLERAUser.NotificationHSplitterPosition = splDashboard.SplitterDistance

            ' Each check flag is True only when the feature is available to this user and that
            ' section's display type is HideCheck; otherwise the check is switched off.
            DataAccessComponent.NotificationCheck = TELLERAUser.NotificationRulesExist AndAlso TELLERAUser.NotificationsDisplayType = Constants.DashboardDisplayType.HideCheck

            DataAccessComponent.CourseUpdatesCheck = TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.CourseUpdates) AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.CourseUpdates) AndAlso TELLERAUser.CourseUpdatesDisplayType = Constants.DashboardDisplayType.HideCheck
            DataAccessComponent.RemindersCheck = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[AccessReminders]) AndAlso TELLERAUser.RemindersDisplayType = Constants.DashboardDisplayType.HideCheck

            DataAccessComponent.WebReservationsCheck = TELLERAUser.SecurityAccess(Constants.SecurityProcess.WebReservations) AndAlso TELLERAUser.WebReservationsDisplayType = Constants.DashboardDisplayType.HideCheck
            ' Web requests qualify through either the license key or a positive WebUserLimit. For
            ' example, with no key but a WebUserLimit of 5, a user with WebReservations access and
            ' HideCheck still gets the check.
            DataAccessComponent.WebRequestsCheck = (TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.WebReservationsEvents) OrElse TELLERASettings.WebUserLimit > 0) AndAlso TELLERAUser.SecurityAccess(Constants.SecurityProcess.WebReservations) AndAlso TELLERAUser.WebRequestsDisplayType = Constants.DashboardDisplayType.HideCheck

            ' These three checks are always switched off on close, whatever the user's settings.
            DataAccessComponent.WaitListCheck = False

            ' Reconfirm Dates
            DataAccessComponent.ReconfirmDatesCheck = False

            'Building Hours Exceptions
            DataAccessComponent.BuildingHoursExceptionsCheck = False

            TELLERAUser.QueryBuilderIncludeComboRoomComponents = mnuIncludeComboRoomComponents.Checked

            ' Unlimited is stored as 0. If no menu item is checked, the previously stored count is
            ' kept.
            If mnu100.Checked Then
                TELLERAUser.QueryBuilderNumberOfRecords = 100
            ElseIf mnu250.Checked Then
                TELLERAUser.QueryBuilderNumberOfRecords = 250
            ElseIf mnu500.Checked Then
                TELLERAUser.QueryBuilderNumberOfRecords = 500
            ElseIf mnu1000.Checked Then
                TELLERAUser.QueryBuilderNumberOfRecords = 1000
            ElseIf mnuUnlimited.Checked Then
                TELLERAUser.QueryBuilderNumberOfRecords = 0
            End If

            ' These blnCheck flags are separate from the Check properties set above; each one that
            ' is set runs its check immediately, in this fixed order.
            If blnCheckNotifications Then
                DataAccessComponent.CheckNotifications()
            End If
            If blnCheckCourseUpdates Then
                DataAccessComponent.CheckCourseUpdates()
            End If
            If blnCheckReminders Then
                DataAccessComponent.CheckReminders()
            End If
            If blnCheckWebReservations Then
                DataAccessComponent.CheckWebReservations()
            End If
            If blnCheckWebRequests Then
                DataAccessComponent.CheckWebRequests()
            End If
            If blnCheckWaitList Then
                DataAccessComponent.CheckWaitList()
            End If
            If blnCheckReconfirmDates Then
                DataAccessComponent.CheckReconfirmDates()
            End If
            If blnCheckBuildingHoursExceptions Then
                DataAccessComponent.CheckBuildingHoursExceptions()
            End If

            ' DirectCast needs the MDI parent to be a BaseForm. A missing parent or a different
            ' type throws into the Catch block, so the indicator is not refreshed.
            DirectCast(Me.MdiParent, BaseForm).SetDashboardIndicator()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmDashboard_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
		FillForm()
	End Sub

    Private Sub tmrSetSplitters_Tick(sender As System.Object, e As System.EventArgs) Handles tmrSetSplitters.Tick
        Try
            ' The timer is disabled first so that the restore runs only once.
            Me.tmrSetSplitters.Enabled = False

            ' A saved position is applied only between Panel1MinSize and the control size minus
            ' Panel2MinSize. For example, with a height of 400, a Panel2MinSize of 25 and a saved
            ' value of 390, 390 > 375, so the current distance is kept.
            If TELLERAUser.NotificationVSplitterPosition >= Me.splNotifications.Panel1MinSize AndAlso TELLERAUser.NotificationVSplitterPosition <= Me.splNotifications.Height - Me.splNotifications.Panel2MinSize Then
				Me.splNotifications.SplitterDistance = TELLERAUser.NotificationVSplitterPosition
			End If
            If TELLERAUser.NotificationHSplitterPosition >= Me.splDashboard.Panel1MinSize AndAlso TELLERAUser.NotificationHSplitterPosition <= Me.splDashboard.Width - Me.splDashboard.Panel2MinSize Then
				Me.splDashboard.SplitterDistance = TELLERAUser.NotificationHSplitterPosition
			End If

            ' Only the grids of the current dashboard type get their last column resized; any type
            ' not listed resizes both the statuses and buildings grids.
            Select Case intDashboardType
                Case DashboardType.Notifications
                    dgvNotificationRule.SetLastColumnWidth()
                Case DashboardType.CourseUpdates
                    dgvDomainTerms.SetLastColumnWidth()
                Case DashboardType.Reminders
                    dgvUsers.SetLastColumnWidth()
                Case Else
                    dgvStatuses.SetLastColumnWidth()
                    dgvBuildings.SetLastColumnWidth()
            End Select

        Catch ex As Exception
            ErrorHandler(ex, False)
        End Try
    End Sub

	''' <summary>
	''' Setup runs from this timer, whereas the Load event only calls FillForm.
	''' </summary>
	Private Sub tmrLoad_Tick(sender As System.Object, e As System.EventArgs) Handles tmrLoad.Tick
        SetUpForm()
    End Sub

    Private Sub mnuOptions_Click(sender As System.Object, e As System.EventArgs) Handles mnuOptions.Click
        DisplayOptions()
    End Sub

#End Region
End Class
