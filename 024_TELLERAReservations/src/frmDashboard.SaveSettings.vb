' Saves the filter choices a user makes on the dashboard's side grids and restyles the dashboard's
' navigation buttons. SaveDashboardSettings reads which rows are ticked in the status, building or
' user grids, chosen by the current dashboard type. It rebuilds the matching ID lists on the
' shared current-user object, and most branches then assign those lists to properties of the
' common data access component. HighlightButton marks one navigation button as selected with
' system colours and returns every other listed button to the unselected look. Both procedures
' pass any exception to the common error handler instead of letting it reach the caller.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrinting
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Data

Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Declarations"

#End Region

#Region "Support Procedures"

    ''' <summary>
    ''' Each branch first empties the user's lists and then adds the ID of every ticked row, so an
    ''' unticked ID drops out and a re-ticked one is not added twice; with rows 3 and 7 ticked the
    ''' status list ends as {3, 7} in grid order.
    ''' </summary>
    Private Sub SaveDashboardSettings()
        Try
            ' A dashboard type that has no Case below leaves every saved list as it was.
            Select Case intDashboardType
                Case DashboardType.WebReservations
                    Variables.TELLERAUser.WebReservationsStatuses.Clear()
                    Variables.TELLERAUser.WebReservationsBuildings.Clear()
                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        ' EditedFormattedValue is read instead of Value so that a checkbox the
                        ' user has just clicked, but whose edit the grid has not yet committed, is
                        ' counted with its new state.
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.WebReservationsStatuses.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.WebReservationsBuildings.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    ' These assignments run only after both loops finish, so the data access
                    ' component receives the completed lists rather than half-built ones.
                    Common.DataAccessComponent.WebReservationsStatuses = Variables.TELLERAUser.WebReservationsStatuses
                    Common.DataAccessComponent.WebReservationsBuildings = Variables.TELLERAUser.WebReservationsBuildings

                Case DashboardType.WebRequests
                    Variables.TELLERAUser.WebRequestBuildings.Clear()
                    Variables.TELLERAUser.WebRequestStatuses.Clear()
                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.WebRequestStatuses.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.WebRequestBuildings.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    Common.DataAccessComponent.WebRequestStatuses = Variables.TELLERAUser.WebRequestStatuses
                    Common.DataAccessComponent.WebRequestBuildings = Variables.TELLERAUser.WebRequestBuildings

                ' Only the users grid is read for reminders; the status and building grids play no
                ' part in this branch.
                Case DashboardType.Reminders
                    Variables.TELLERAUser.RemindersResponsibleUsers.Clear()
                    For Each row As DataGridViewRow In dgvUsers.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.RemindersResponsibleUsers.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    ' The current user is always kept among the responsible users even when their
                    ' row is left unticked, and the Contains check avoids a second copy; for user
                    ' 12 with rows 4 and 9 ticked the list becomes {4, 9, 12}.
                    If Not Variables.TELLERAUser.RemindersResponsibleUsers.Contains(Variables.TELLERAUser.ID) Then
                        Variables.TELLERAUser.RemindersResponsibleUsers.Add(Variables.TELLERAUser.ID)
                    End If
                    Common.DataAccessComponent.ResponsibleUsers = Variables.TELLERAUser.RemindersResponsibleUsers
                Case DashboardType.WaitList
                    Variables.TELLERAUser.WaitListStatuses.Clear()
                    Variables.TELLERAUser.WaitListBuildings.Clear()
                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.WaitListStatuses.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.WaitListBuildings.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    Common.DataAccessComponent.WaitListStatuses = Variables.TELLERAUser.WaitListStatuses
                    Common.DataAccessComponent.WaitListBuildings = Variables.TELLERAUser.WaitListBuildings
                ' Follows the same clear, collect statuses, collect buildings, assign order as the
                ' web reservation branch.
                Case DashboardType.ReconfirmDates
                    Variables.TELLERAUser.ReconfirmDatesStatuses.Clear()
                    Variables.TELLERAUser.ReconfirmDatesBuildings.Clear()
                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.ReconfirmDatesStatuses.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.ReconfirmDatesBuildings.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    Common.DataAccessComponent.ReconfirmDatesStatuses = Variables.TELLERAUser.ReconfirmDatesStatuses
                    Common.DataAccessComponent.ReconfirmDatesBuildings = Variables.TELLERAUser.ReconfirmDatesBuildings
                Case DashboardType.BuildingHoursExceptions
                    Variables.TELLERAUser.BuildingHoursExceptionsStatuses.Clear()
                    Variables.TELLERAUser.BuildingHoursExceptionsBuildings.Clear()
                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.BuildingHoursExceptionsStatuses.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.BuildingHoursExceptionsBuildings.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    Common.DataAccessComponent.BuildingHoursExceptionsStatuses = Variables.TELLERAUser.BuildingHoursExceptionsStatuses
                    Common.DataAccessComponent.BuildingHoursExceptionsBuildings = Variables.TELLERAUser.BuildingHoursExceptionsBuildings
                ' Rebuilds the user's status and building lists from the two grids in the same way
                ' as the branches above.
                Case DashboardType.ExecutiveOverview
                    Variables.TELLERAUser.ExecutiveOverviewStatuses.Clear()
                    Variables.TELLERAUser.ExecutiveOverviewBuildings.Clear()
                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.ExecutiveOverviewStatuses.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If CBool(row.Cells("Checked").EditedFormattedValue) Then
                            Variables.TELLERAUser.ExecutiveOverviewBuildings.Add(CInt(row.Cells("ID").Value))
                        End If
                    Next
            End Select
        Catch ex As Exception
            ' An error here, for example an ID cell that CInt cannot convert, arrives after Clear
            ' has already run, so the list involved keeps only the IDs added before the failing
            ' row.
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Selection is shown only through colours; the button's enabled state and click handling are
    ''' not touched.
    ''' </summary>
    Private Sub HighlightButton(ByVal btn As Common.Controls.Button)
        Try
            ' The ten navigation buttons are listed so that one loop can restyle them all; a
            ' button missing from this list is never reset by later calls.
            Dim lstButtons As New List(Of Common.Controls.Button)
            lstButtons.Add(btnNotifications)
            lstButtons.Add(btnCourseUpdates)
            lstButtons.Add(btnReminders)
            lstButtons.Add(btnWebReservations)
            lstButtons.Add(btnWebRequests)
            lstButtons.Add(btnWaitList)
            lstButtons.Add(btnReconfirmDates)
            lstButtons.Add(btnBuildingHoursExceptions)
            lstButtons.Add(btnAnalytics)
            lstButtons.Add(btnExecutiveOverview)

            ' If btn is Nothing or is not one of the listed buttons, no branch matches it and
            ' every listed button gets the unselected colours.
            For Each button As Common.Controls.Button In lstButtons
                ' Is compares object references, so only the exact control instance passed in gets
                ' highlighted.
                If button Is btn Then
                    button.BackColor = SystemColors.Highlight
                    button.ForeColor = SystemColors.HighlightText
                    ' The hover colour is also changed so that moving the mouse over the selected
                    ' button keeps it looking different from the plain Control background.
                    button.FlatAppearance.MouseOverBackColor = SystemColors.HotTrack
                Else
                    ' Unselected buttons share the default control background with hot-track
                    ' coloured text and a lighter hover shade.
                    button.BackColor = SystemColors.Control
                    button.ForeColor = SystemColors.HotTrack
                    button.FlatAppearance.MouseOverBackColor = SystemColors.ControlLightLight
                End If
            Next
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try


    End Sub

#End Region

End Class
