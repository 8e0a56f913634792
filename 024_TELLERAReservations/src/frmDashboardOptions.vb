' Provides a dialog that shows and edits the current user's dashboard preferences held on
' TELLERAUser. On load, FillForm copies each stored display type and show flag into the controls,
' enables or hides each section from license keys and security, wires the section checkboxes and
' calls EnableGroupBoxes once. Each later checkbox change reruns EnableGroupBoxes, which forces
' the Never radio and disables the section whenever its checkbox is cleared. Only OK runs
' SaveDashboardSettings, which copies the controls back and pushes the day count to
' DataAccessComponent.
#Region " Option Statements "

Option Explicit On
Option Infer Off

#End Region

#Region " Imports Statements "

Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Functions
Imports System.Math
#End Region

#Region " Custom Namespace "

#End Region

''' <summary>
''' Dialog for the user's dashboard settings. It loads from TELLERAUser, limits choices by
''' license and security, and writes back only on OK.
''' </summary>
Public Class frmDashboardOptions

#Region " Constructors "

#End Region

#Region " Local Variables "

#End Region

#Region "Event Handlers"

    ''' <summary>
    ''' Everything the dialog shows comes from FillForm; no other setup runs on load.
    ''' </summary>
    Private Sub frmDashboardOptions_Load(ByVal eventSender As System.Object,
                                         ByVal eventArgs As System.EventArgs) Handles Me.Load

        FillForm()

    End Sub

    Private Sub btnCancel_Click(ByVal eventSender As System.Object,
                                ByVal eventArgs As System.EventArgs) Handles btnCancel.Click

        ' Closes without calling SaveDashboardSettings, so TELLERAUser keeps the values it had
        ' before the dialog opened.
        Me.Close()

    End Sub

    Private Sub btnOK_Click(ByVal eventSender As System.Object,
                            ByVal eventArgs As System.EventArgs) Handles btnOK.Click

        ' SaveDashboardSettings closes the form itself, but only if every write succeeds.
        SaveDashboardSettings()

    End Sub

    ''' <summary>
    ''' Wired by AddHandler in FillForm to six checkboxes, not only the web reservations one, so any
    ''' of them reruns the whole EnableGroupBoxes pass.
    ''' </summary>
    Private Sub chkShowWebReservations_CheckedChanged(sender As Object,
                                                      e As System.EventArgs)

        EnableGroupBoxes()

    End Sub

#End Region

#Region " Local Methods "

    ''' <summary>
    ''' Loads control state from TELLERAUser and TELLERASettings in a fixed order: radios first,
    ''' then section availability, then checkbox values, and only then the change handlers.
    ''' </summary>
    Private Sub FillForm()

        Try

            ' The caption uses the configured building title, so a BuildingTitleSingular of "Room"
            ' reads "Room Hours Exceptions".
            gbBuildingHoursExceptions.Text = TELLERASettings.BuildingTitleSingular & " Hours Exceptions"
            chkShowBuildingHoursExceptions.Text = "Show " & TELLERASettings.BuildingTitleSingular & " Hours Exceptions"

            ' Each Select maps a stored DashboardDisplayType onto one radio of its group; an
            ' unmatched value checks none of that group's radios here.
            Select Case TELLERAUser.NotificationsDisplayType
                Case DashboardDisplayType.Automatically
                    rdoNotificationsAuto.Checked = True
                Case DashboardDisplayType.Never
                    rdoNotificationsNever.Checked = True
                Case DashboardDisplayType.StartupOnly
                    rdoNotificationsStartup.Checked = True
            End Select

            Select Case TELLERAUser.CourseUpdatesDisplayType
                Case DashboardDisplayType.Automatically
                    rdoCourseUpdatesAuto.Checked = True
                Case DashboardDisplayType.Never
                    rdoCourseUpdatesNever.Checked = True
                Case DashboardDisplayType.StartupOnly
                    rdoCourseUpdatesStartup.Checked = True
            End Select

            Select Case TELLERAUser.RemindersDisplayType
                Case DashboardDisplayType.Automatically
                    rdoRemindersAuto.Checked = True
                Case DashboardDisplayType.Never
                    rdoRemindersNever.Checked = True
                Case DashboardDisplayType.StartupOnly
                    rdoRemindersStartup.Checked = True
            End Select

            Select Case TELLERAUser.WebReservationsDisplayType
                Case DashboardDisplayType.Automatically
                    rdoWebReservationsAuto.Checked = True
                Case DashboardDisplayType.StartupOnly
                    rdoWebReservationsStartup.Checked = True
                Case DashboardDisplayType.Never
                    rdoWebReservationsNever.Checked = True
            End Select

            Select Case TELLERAUser.WebRequestsDisplayType
                Case DashboardDisplayType.Automatically
                    rdoWebRequestsAuto.Checked = True
                Case DashboardDisplayType.Never
                    rdoWebRequestsNever.Checked = True
                Case DashboardDisplayType.StartupOnly
                    rdoWebRequestsStartup.Checked = True
            End Select

            ' Only Never and StartupOnly are mapped for the wait list, reconfirm dates and
            ' building hours exceptions groups.
            Select Case TELLERAUser.WaitListDisplayType
                Case DashboardDisplayType.Never
                    rdoWaitListNever.Checked = True
                Case DashboardDisplayType.StartupOnly
                    rdoWaitListStartup.Checked = True
            End Select

            Select Case TELLERAUser.ReconfirmDatesDisplayType
                Case DashboardDisplayType.Never
                    rdoReconfirmDatesNever.Checked = True
                Case DashboardDisplayType.StartupOnly
                    rdoReconfirmDatesStartup.Checked = True
            End Select

            Select Case TELLERAUser.BuildingHoursExceptionsDisplayType
                Case DashboardDisplayType.Never
                    rdoBuildingHoursExceptionsNever.Checked = True
                Case DashboardDisplayType.StartupOnly
                    rdoBuildingHoursExceptionsStartup.Checked = True
            End Select

            '**** now enable groupboxes based on security and if items exist
            gbNotifications.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.Dashboard)
            ' Course updates need both the WebCourseBrowser license key and catalog security;
            ' either one missing hides the section.
            gbCourseUpdates.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.WebCourseBrowser) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.ETCourseCatalog)
            gbReminders.Visible = True
            ' Reminders are always shown but only usable with AccessReminders security.
            gbReminders.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[AccessReminders])
            gbWebReservations.Visible = True
            ' A WebUserLimit of 0 disables web reservations even when the user has WebReservations
            ' security.
            gbWebReservations.Enabled = TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations])
            ' Web requests accept either the WebEvents key or a positive web user limit; with
            ' WebEvents present and a limit of 0, requests are enabled while reservations stay
            ' disabled.
            gbWebRequests.Enabled = (TELLERASettings.LicenseKeys.Contains(LicenseKey.WebEvents) OrElse TELLERASettings.WebUserLimit >
                                     0) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations])
            gbWaitList.Visible = True
            ' The wait list section also needs wait-list statuses to exist for this user, not just
            ' the report permission.
            gbWaitList.Enabled = TELLERAUser.WaitListStatusesExist AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[WaitListReport])

            gbReconfirmDates.Visible = True
            gbReconfirmDates.Enabled = TELLERAUser.ReconfirmStatusesExist AndAlso TELLERAUser.SecurityAccess(SecurityProcess.ReconfirmDates)

            gbBuildingHoursExceptions.Visible = True
            gbBuildingHoursExceptions.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.BuildingHoursExceptions)

            '****** now set the checkboxes based on the security above
            chkShowWebRequests.Enabled = (TELLERASettings.LicenseKeys.Contains(LicenseKey.WebEvents) OrElse TELLERASettings.WebUserLimit >
                                          0) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations])
            ' Each checkbox below gets the same condition as its group box, so a user who cannot
            ' use a section cannot tick it either.
            chkShowReminders.Visible = True
            chkShowReminders.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[AccessReminders])
            chkShowWebReservations.Visible = True
            chkShowWebReservations.Enabled = TELLERASettings.WebUserLimit > 0 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations])
            chkShowWaitList.Visible = True
            chkShowWaitList.Enabled = TELLERAUser.WaitListStatusesExist AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[WaitListReport])

            chkShowReconfirmDates.Visible = True
            chkShowReconfirmDates.Enabled = TELLERAUser.ReconfirmStatusesExist AndAlso TELLERAUser.SecurityAccess(SecurityProcess.ReconfirmDates)

            chkShowBuildingHoursExceptions.Visible = True
            chkShowBuildingHoursExceptions.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.BuildingHoursExceptions)

            chkShowAnalytics.Visible = True
            chkShowExecutiveOverview.Visible = True
            ' The startup option is not gated by license or security.
            chkDisplayAtStartup.Checked = TELLERAUser.AutomaticallyCheckDashboardAtStartup

            ' ANDing with Enabled means a stored True shows unchecked once the user has lost
            ' access; for example, DashboardShowReminders True without AccessReminders loads as
            ' unchecked.
            chkShowReminders.Checked = TELLERAUser.DashboardShowReminders AndAlso chkShowReminders.Enabled
            chkShowWebReservations.Checked = TELLERAUser.DashboardShowWebReservations AndAlso chkShowWebReservations.Enabled
            chkShowWebRequests.Checked = TELLERAUser.DashboardShowWebRequests AndAlso chkShowWebRequests.Enabled
            chkShowWaitList.Checked = TELLERAUser.DashboardShowWaitList AndAlso chkShowWaitList.Enabled
            chkShowReconfirmDates.Checked = TELLERAUser.DashboardShowReconfirmDates AndAlso chkShowReconfirmDates.Enabled
            chkShowBuildingHoursExceptions.Checked = TELLERAUser.DashboardShowBuildingHoursExceptions AndAlso chkShowBuildingHoursExceptions.Enabled
            chkShowAnalytics.Checked = TELLERAUser.DashboardShowAnalytics AndAlso chkShowAnalytics.Enabled
            chkShowExecutiveOverview.Checked = TELLERAUser.DashboardShowExecutiveOverview AndAlso chkShowExecutiveOverview.Enabled

            ' The day count is loaded before the handlers are attached, like everything above.
            numThruToday.Value = TELLERAUser.DashboardThruTodayDays

            ' Handlers are added only after all Checked values are set, so filling the form does
            ' not fire EnableGroupBoxes once per checkbox; the single call at the end applies it
            ' once.
            AddHandler chkShowWebReservations.CheckedChanged,
                       AddressOf chkShowWebReservations_CheckedChanged
            AddHandler chkShowReminders.CheckedChanged,
                       AddressOf chkShowWebReservations_CheckedChanged
            AddHandler chkShowWebRequests.CheckedChanged,
                       AddressOf chkShowWebReservations_CheckedChanged
            AddHandler chkShowWaitList.CheckedChanged,
                       AddressOf chkShowWebReservations_CheckedChanged
            AddHandler chkShowReconfirmDates.CheckedChanged,
                       AddressOf chkShowWebReservations_CheckedChanged
            AddHandler chkShowBuildingHoursExceptions.CheckedChanged,
                       AddressOf chkShowWebReservations_CheckedChanged

            ' Overrides the group box Enabled values set above from each checkbox; because a
            ' checkbox can only be checked when it was enabled under the same condition, the two
            ' agree.
            EnableGroupBoxes()

        Catch ex As Exception

            ' An exception here leaves later controls unset and, if thrown before the AddHandler
            ' calls, leaves the checkboxes unwired.
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Writes every control back to TELLERAUser, then marks the dialog OK and closes it.
    ''' </summary>
    Private Sub SaveDashboardSettings()

        Try

            '***** save the check boxes first
            TELLERAUser.AutomaticallyCheckDashboardAtStartup = chkDisplayAtStartup.Checked
            ' Disabled checkboxes are always unchecked, so a user without access saves False here,
            ' replacing a stored True.
            TELLERAUser.DashboardShowReminders = chkShowReminders.Checked
            TELLERAUser.DashboardShowWebReservations = chkShowWebReservations.Checked
            TELLERAUser.DashboardShowWebRequests = chkShowWebRequests.Checked
            TELLERAUser.DashboardShowWaitList = chkShowWaitList.Checked
            TELLERAUser.DashboardShowReconfirmDates = chkShowReconfirmDates.Checked
            TELLERAUser.DashboardShowBuildingHoursExceptions = chkShowBuildingHoursExceptions.Checked
            TELLERAUser.DashboardShowAnalytics = chkShowAnalytics.Checked
            TELLERAUser.DashboardShowExecutiveOverview = chkShowExecutiveOverview.Checked

            ' Radios in a group are mutually exclusive; if none is checked, the stored display
            ' type is left unchanged.
            If rdoNotificationsAuto.Checked Then
                TELLERAUser.NotificationsDisplayType = DashboardDisplayType.Automatically
            Else
                If rdoNotificationsNever.Checked Then
                    TELLERAUser.NotificationsDisplayType = DashboardDisplayType.Never
                Else
                    If rdoNotificationsStartup.Checked Then
                        TELLERAUser.NotificationsDisplayType = DashboardDisplayType.StartupOnly
                    End If
                End If
            End If

            If rdoCourseUpdatesAuto.Checked Then
                TELLERAUser.CourseUpdatesDisplayType = DashboardDisplayType.Automatically
            Else
                If rdoCourseUpdatesNever.Checked Then
                    TELLERAUser.CourseUpdatesDisplayType = DashboardDisplayType.Never
                Else
                    If rdoCourseUpdatesStartup.Checked Then
                        TELLERAUser.CourseUpdatesDisplayType = DashboardDisplayType.StartupOnly
                    End If
                End If
            End If

            If rdoRemindersAuto.Checked Then
                TELLERAUser.RemindersDisplayType = DashboardDisplayType.Automatically
            Else
                If rdoRemindersNever.Checked Then
                    TELLERAUser.RemindersDisplayType = DashboardDisplayType.Never
                Else
                    If rdoRemindersStartup.Checked Then
                        TELLERAUser.RemindersDisplayType = DashboardDisplayType.StartupOnly
                    End If
                End If
            End If

            If rdoWebReservationsAuto.Checked Then
                TELLERAUser.WebReservationsDisplayType = DashboardDisplayType.Automatically
            Else
                If rdoWebReservationsStartup.Checked Then
                    TELLERAUser.WebReservationsDisplayType = DashboardDisplayType.StartupOnly
                Else
                    If rdoWebReservationsNever.Checked Then
                        TELLERAUser.WebReservationsDisplayType = DashboardDisplayType.Never
                    End If
                End If
            End If

            If rdoWebRequestsAuto.Checked Then
                TELLERAUser.WebRequestsDisplayType = DashboardDisplayType.Automatically
            Else
                If rdoWebRequestsNever.Checked Then
                    TELLERAUser.WebRequestsDisplayType = DashboardDisplayType.Never
                Else
                    If rdoWebRequestsStartup.Checked Then
                        TELLERAUser.WebRequestsDisplayType = DashboardDisplayType.StartupOnly
                    End If
                End If
            End If

            ' Wait list, reconfirm dates and building hours exceptions offer only StartupOnly and
            ' Never.
            If rdoWaitListStartup.Checked Then
                TELLERAUser.WaitListDisplayType = DashboardDisplayType.StartupOnly
            Else
                If rdoWaitListNever.Checked Then
                    TELLERAUser.WaitListDisplayType = DashboardDisplayType.Never
                End If
            End If

            If rdoReconfirmDatesNever.Checked Then
                TELLERAUser.ReconfirmDatesDisplayType = DashboardDisplayType.Never
            Else
                If rdoReconfirmDatesStartup.Checked Then
                    TELLERAUser.ReconfirmDatesDisplayType = DashboardDisplayType.StartupOnly
                End If
            End If

            If rdoBuildingHoursExceptionsNever.Checked Then
                TELLERAUser.BuildingHoursExceptionsDisplayType = DashboardDisplayType.Never
            Else
                If rdoBuildingHoursExceptionsStartup.Checked Then
                    TELLERAUser.BuildingHoursExceptionsDisplayType = DashboardDisplayType.StartupOnly
                End If
            End If
            ' A fractional control value is rounded by CType rather than truncated.
            TELLERAUser.DashboardThruTodayDays = CType(numThruToday.Value, Integer)
            ' Copies the same day count to DataAccessComponent so both places hold the number the
            ' user just chose.
            TELLERA.Common.DataAccessComponent.ThruTodayDays = TELLERAUser.DashboardThruTodayDays

            ' Set only after every write succeeds, so a caller seeing OK knows all settings were
            ' stored; on an exception, properties written earlier keep their new values and the
            ' form stays open.
            DialogResult = DialogResult.OK

            Me.Close()

        Catch ex As Exception

            ' The dialog remains open after an error, so the user can retry or cancel.
            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Keeps each section's radios consistent with its checkbox: a cleared checkbox forces Never
    ''' and locks the group, so a saved display type is never anything but Never for a section that
    ''' is switched off.
    ''' </summary>
    Private Sub EnableGroupBoxes()

        Try

            If chkShowReminders.Checked Then

                ' Reminders checks AccessReminders security again rather than assuming it.
                gbReminders.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[AccessReminders])

            Else

                ' Setting Never before disabling means SaveDashboardSettings stores Never; for
                ' example, unticking reminders when RemindersAuto was selected saves
                ' RemindersDisplayType as Never.
                rdoRemindersNever.Checked = True
                gbReminders.Enabled = False

            End If

            If chkShowWebReservations.Checked Then

                ' Enabling here without a security check relies on the checkbox having been
                ' checkable only when the section was permitted.
                gbWebReservations.Enabled = True

            Else

                rdoWebReservationsNever.Checked = True
                gbWebReservations.Enabled = False

            End If

            If chkShowWebRequests.Checked Then

                gbWebRequests.Enabled = True

            Else

                rdoWebRequestsNever.Checked = True
                gbWebRequests.Enabled = False

            End If

            If chkShowWaitList.Checked Then

                gbWaitList.Enabled = True

            Else

                rdoWaitListNever.Checked = True
                gbWaitList.Enabled = False

            End If

            If chkShowReconfirmDates.Checked Then

                gbReconfirmDates.Enabled = True

            Else

                rdoReconfirmDatesNever.Checked = True
                gbReconfirmDates.Enabled = False

            End If

            If chkShowBuildingHoursExceptions.Checked Then

                gbBuildingHoursExceptions.Enabled = True

            Else

                rdoBuildingHoursExceptionsNever.Checked = True
                gbBuildingHoursExceptions.Enabled = False

            End If

        Catch ex As Exception

            ' Any error stops the pass, leaving later sections in their previous enabled state.
            ErrorHandler(ex)

        End Try

    End Sub

#End Region

End Class

#Region " End Namespace "

#End Region
