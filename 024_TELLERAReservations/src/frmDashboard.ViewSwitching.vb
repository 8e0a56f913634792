' Switches the dashboard form between its views and fills the shared status and building filter
' grids that most views use. SetDashboard suspends painting, saves settings while the outgoing
' view is still current, records the new view, and then raises that view's panels. For filtered
' views it loads statuses and buildings through ReportStatuses/ReportBuildings and
' SetStatuses/SetBuildings, re-checks the user's saved selections, and finally calls the view's
' own loader. The Finally block restores painting and the cursor whatever happened. DisplayOptions
' shows the options dialog and, on OK, saves settings and enables tmrLoad.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    Private Sub SetDashboard(ByVal intType As DashboardType)

        Try
            ' Selecting the view that is already shown does nothing. Exit Sub inside Try still
            ' runs the Finally block, which resends the redraw-on message even though painting was
            ' never turned off.
            If intDashboardType = intType Then Exit Sub
            Application.DoEvents()
            Cursor.Current = Cursors.WaitCursor

            ' This returns before painting is suspended; the Finally block tests the same field,
            ' so it does no redraw work in this case either.
            If splDashboard Is Nothing Then Exit Sub
            ' WM_SETREDRAW with wParam 0 stops the form from painting while panels are shown and
            ' reordered below; the Finally block sends 1 and invalidates to paint the finished
            ' result once.
            SendMessage(Me.Handle, WM_SETREDRAW, 0, 0)

            ' This must come before intDashboardType is reassigned, so that anything it reads from
            ' the current view type still refers to the view being left.
            Call SaveDashboardSettings()

            intDashboardType = intType

            ' Each case highlights its button, shows its panels and calls BringToFront in
            ' sequence, so the last panel raised ends up on top of its siblings. Panels of the
            ' previous view are never hidden here; the new ones are simply raised above them.
            Select Case intDashboardType
                Case DashboardType.Notifications
                    Call HighlightButton(btnNotifications)
                    pnlDashboardControls.Visible = True
                    pnlNotificationRules.Visible = True
                    pnlNotificationControls.Visible = True
                    pnlNotifications.Visible = True
                    pnlNotificationRules.BringToFront()
                    pnlNotificationControls.BringToFront()
                    pnlNotifications.BringToFront()
                    Call SetNotifications()
                Case DashboardType.CourseUpdates
                    Call HighlightButton(btnCourseUpdates)
                    pnlDomainTerms.Visible = True
                    pnlDashboardControls.Visible = True
                    pnlCourseUpdatesControls.Visible = True
                    pnlCourseUpdates.Visible = True
                    pnlDomainTerms.BringToFront()
                    pnlCourseUpdatesControls.BringToFront()
                    pnlCourseUpdates.BringToFront()
                    Call SetCourseUpdates()
                Case DashboardType.Reminders
                    Call HighlightButton(btnReminders)
                    ' Reminders hides the shared dashboard controls and does not use the status
                    ' and building grids.
                    pnlDashboardControls.Visible = False
                    pnlReminders.Visible = True
                    pnlRemindersResponsibleUsers.Visible = True
                    pnlReminders.BringToFront()
                    pnlRemindersResponsibleUsers.BringToFront()
                    Call SetReminders()
                Case DashboardType.WebReservations
                    Call HighlightButton(btnWebReservations)
                    pnlDashboardControls.Visible = True
                    pnlWebReservations.Visible = True
                    pnlWebReservationsControls.Visible = True
                    pnlBuildingStatuses.Visible = True
                    pnlWebReservations.BringToFront()
                    pnlWebReservationsControls.BringToFront()
                    pnlBuildingStatuses.BringToFront()
                    Dim dvwStatuses As DataView = Me.ReportStatuses()
                    ' Keeps the row whose ID is -1 whatever its Active value, plus every active
                    ' status; a status with Active = 0 and ID 5 would be dropped.
                    dvwStatuses.RowFilter = "ID = -1 OR Active <> 0"
                    Call SetStatuses(dvwStatuses)
                    Call SetBuildings(Me.ReportBuildings, 3)

                    ' Re-checks each status whose ID is in the user's saved list for this view;
                    ' statuses not in the list are left as SetStatuses bound them.
                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.WebReservationsStatuses.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    ' If the first row ends up checked, every row is checked. When the grid has no
                    ' rows, Rows(0) throws and the general Catch below reports it.
                    If Functions.Nz(dgvStatuses.Rows(0).Cells("Checked").Value, False) Then
                        dgvStatuses.CheckAll()
                    End If
                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.WebReservationsBuildings.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    If Functions.Nz(dgvBuildings.Rows(0).Cells("Checked").Value, False) Then
                        dgvBuildings.CheckAll()
                    End If

                    Call SetWebReservations()
                Case DashboardType.WebRequests
                    Call HighlightButton(btnWebRequests)
                    pnlDashboardControls.Visible = True
                    pnlWebRequests.Visible = True
                    pnlWebRequestsControls.Visible = True
                    pnlBuildingStatuses.Visible = True
                    pnlWebRequests.BringToFront()
                    pnlWebRequestsControls.BringToFront()
                    pnlBuildingStatuses.BringToFront()
                    ' Web requests take their statuses from a local list rather than from the
                    ' database query, so no Active filter is applied.
                    Call SetStatuses(TELLERA.Common.LocalList.WebRequestStatuses(True))

                    ' A "(no preference)" row with ID 0 is added to the view's underlying table so
                    ' it shows and can be checked like a building; if the user's saved
                    ' WebRequestBuildings contains 0, that row is checked by the loop below.
                    Dim dvwRooms As DataView = Me.ReportBuildings

                    Dim rwNew As DataRow = dvwRooms.Table.NewRow
                    rwNew("ID") = 0
                    rwNew("Description") = "(no preference)"
                    rwNew("Type") = "(no preference)"
                    rwNew("View") = "0"
                    rwNew("OriginalValue") = "0"
                    rwNew("Selected") = "0"
                    dvwRooms.Table.Rows.Add(rwNew)
                    Call SetBuildings(dvwRooms, 3)

                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.WebRequestStatuses.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    If Functions.Nz(dgvStatuses.Rows(0).Cells("Checked").Value, False) Then
                        dgvStatuses.CheckAll()
                    End If
                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.WebRequestBuildings.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    If Functions.Nz(dgvBuildings.Rows(0).Cells("Checked").Value, False) Then
                        dgvBuildings.CheckAll()
                    End If

                    Call SetWebRequests()

                Case DashboardType.WaitList
                    Call HighlightButton(btnWaitList)
                    pnlDashboardControls.Visible = True
                    pnlWaitList.Visible = True
                    pnlWaitListControls.Visible = True
                    pnlBuildingStatuses.Visible = True
                    pnlWaitList.BringToFront()
                    pnlWaitListControls.BringToFront()
                    pnlBuildingStatuses.BringToFront()
                    Dim dvwStatuses As DataView = Me.ReportStatuses()
                    ' The enum is concatenated as its numeric value; for instance, if
                    ' StatusType.Wait were 2 the filter would read "ID = -1 OR (StatusTypeID = 2
                    ' AND Active <> 0)".
                    dvwStatuses.RowFilter = "ID = -1 OR (StatusTypeID = " & Constants.StatusType.Wait & " AND Active <> 0)"
                    Call SetStatuses(dvwStatuses)
                    Call SetBuildings(Me.ReportBuildings, 3)

                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.WaitListStatuses.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    If Functions.Nz(dgvStatuses.Rows(0).Cells("Checked").Value, False) Then
                        dgvStatuses.CheckAll()
                    End If
                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.WaitListBuildings.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    If Functions.Nz(dgvBuildings.Rows(0).Cells("Checked").Value, False) Then
                        dgvBuildings.CheckAll()
                    End If

                    Call SetWaitList()
                Case DashboardType.ReconfirmDates
                    Call HighlightButton(btnReconfirmDates)
                    pnlDashboardControls.Visible = True
                    pnlReconfirmDates.Visible = True
                    pnlReconfirmDatesControls.Visible = True
                    pnlBuildingStatuses.Visible = True
                    pnlReconfirmDates.BringToFront()
                    pnlReconfirmDatesControls.BringToFront()
                    pnlBuildingStatuses.BringToFront()
                    Dim dvwStatuses As DataView = Me.ReportStatuses()
                    ' Only active statuses with a nonzero ReconfirmDate value pass, plus the row
                    ' with ID -1.
                    dvwStatuses.RowFilter = "ID = -1 OR (ReconfirmDate <> 0 AND Active <> 0)"
                    Call SetStatuses(dvwStatuses)
                    Call SetBuildings(Me.ReportBuildings, 3)

                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.ReconfirmDatesStatuses.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    If Functions.Nz(dgvStatuses.Rows(0).Cells("Checked").Value, False) Then
                        dgvStatuses.CheckAll()
                    End If

                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.ReconfirmDatesBuildings.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    If Functions.Nz(dgvBuildings.Rows(0).Cells("Checked").Value, False) Then
                        dgvBuildings.CheckAll()
                    End If

                    Call SetReconfirmDates()
                Case DashboardType.BuildingHoursExceptions
                    Call HighlightButton(btnBuildingHoursExceptions)
                    pnlDashboardControls.Visible = True
                    pnlBuildingHoursExceptions.Visible = True
                    pnlBuildingHoursExceptionsControls.Visible = True
                    pnlBuildingStatuses.Visible = True
                    pnlBuildingHoursExceptions.BringToFront()
                    pnlBuildingHoursExceptionsControls.BringToFront()
                    pnlBuildingStatuses.BringToFront()
                    Dim dvwStatuses As DataView = Me.ReportStatuses()
                    ' The opposite test to the wait list: every active status whose type is not
                    ' BookedSpace passes, plus the row with ID -1.
                    dvwStatuses.RowFilter = "ID = -1 OR (StatusTypeID <> " & Constants.StatusType.BookedSpace & " AND Active <> 0)"
                    Call SetStatuses(dvwStatuses)
                    Call SetBuildings(Me.ReportBuildings, 3)

                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.BuildingHoursExceptionsStatuses.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    If Functions.Nz(dgvStatuses.Rows(0).Cells("Checked").Value, False) Then
                        dgvStatuses.CheckAll()
                    End If

                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.BuildingHoursExceptionsBuildings.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    If Functions.Nz(dgvBuildings.Rows(0).Cells("Checked").Value, False) Then
                        dgvBuildings.CheckAll()
                    End If

                    Call SetBuildingHoursExceptions()
                Case DashboardType.Analytics
                    Call HighlightButton(btnAnalytics)
                    ' Analytics hides the shared controls and shows the query panels only; no
                    ' filter grids are loaded.
                    pnlDashboardControls.Visible = False
                    pnlQueries.Visible = True
                    pnlQueryList.Visible = True
                    pnlQueries.BringToFront()
                    pnlQueryList.BringToFront()
                    Call SetAnalytics()
                Case DashboardType.ExecutiveOverview
                    Call HighlightButton(btnExecutiveOverview)
                    ' The executive overview hides the shared dashboard controls but still uses
                    ' the status and building grids, with the same status filter as web
                    ' reservations.
                    pnlDashboardControls.Visible = False
                    pnlExecutiveOverview.Visible = True
                    pnlBuildingStatuses.Visible = True
                    pnlExecutiveOverview.BringToFront()
                    pnlBuildingStatuses.BringToFront()

                    Dim dvwStatuses As DataView = Me.ReportStatuses()
                    dvwStatuses.RowFilter = "ID = -1 OR Active <> 0"
                    Call SetStatuses(dvwStatuses)
                    Call SetBuildings(Me.ReportBuildings, 3)

                    For Each row As DataGridViewRow In dgvStatuses.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.ExecutiveOverviewStatuses.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    If Functions.Nz(dgvStatuses.Rows(0).Cells("Checked").Value, False) Then
                        dgvStatuses.CheckAll()
                    End If
                    For Each row As DataGridViewRow In dgvBuildings.Rows
                        If TELLERA.Common.Globals.Variables.TELLERAUser.ExecutiveOverviewBuildings.Contains(row.Cells("ID").Value) Then
                            row.Cells("Checked").Value = True
                        End If
                    Next
                    If Functions.Nz(dgvBuildings.Rows(0).Cells("Checked").Value, False) Then
                        dgvBuildings.CheckAll()
                    End If

                    Call SetExecutiveOverview()
            End Select

        Catch exObjectDisposed As System.ObjectDisposedException
            ' A disposed form or control ends the switch silently; the Finally block then skips
            ' its work because of the IsDisposed check.
            Exit Sub
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        Finally
            ' Runs after every outcome, including the early exits and caught errors, so the form
            ' is never left with painting off or the wait cursor shown.
            If splDashboard IsNot Nothing AndAlso Not Me.IsDisposed Then
                splDashboard.Visible = True
                SendMessage(Me.Handle, WM_SETREDRAW, 1, 0)
                ' Invalidate(True) repaints the form and all its children, since nothing was drawn
                ' while redraw was off.
                Me.Invalidate(True)
                Cursor.Current = Cursors.Default
                Application.DoEvents()
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Loads the building constraint rows for the current user from tellera_RPT_Constraints, with
    ''' ReportSetupID 0 and IncludeAll set, passing "Type, Description" as the second argument. The
    ''' data access component is disposed before the view is returned, and callers keep using the
    ''' view afterwards, including adding rows to its table.
    ''' </summary>
    Private Function ReportBuildings() As DataView
        Dim dac As New TELLERA.Common.DataAccessComponent
        Dim pcl As SqlClient.SqlParameterCollection = dac.ParameterCollection

        pcl.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
        pcl.Add("@ReportSetupID", SqlDbType.Int).Value = 0
        pcl.Add("@UserID", SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID
        pcl.Add("@ConstraintType", SqlDbType.Int).Value = ReportConstraintType.[Building]
        pcl.Add("@IncludeAll", SqlDbType.Bit).Value = True
        Dim dvw As DataView = dac.Retrieve("tellera_RPT_Constraints", "Type, Description", pcl)
        dac.Dispose()
        pcl = Nothing
        Return dvw
    End Function

    ''' <summary>
    ''' Same query as ReportBuildings but for the status constraint type, passing "Description" as
    ''' the second argument. Callers narrow the returned view with their own RowFilter.
    ''' </summary>
    Private Function ReportStatuses() As DataView
        Dim dac As New TELLERA.Common.DataAccessComponent
        Dim pcl As SqlClient.SqlParameterCollection = dac.ParameterCollection

        pcl.Add("@EditType", SqlDbType.Int).Value = EditType.Retrieve
        pcl.Add("@ReportSetupID", SqlDbType.Int).Value = 0
        pcl.Add("@UserID", SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID
        pcl.Add("@ConstraintType", SqlDbType.Int).Value = ReportConstraintType.[Status]
        pcl.Add("@IncludeAll", SqlDbType.Bit).Value = True
        Dim dvw As DataView = dac.Retrieve("tellera_RPT_Constraints", "Description", pcl)
        dac.Dispose()
        pcl = Nothing
        Return dvw
    End Function


    ''' <summary>
    ''' Binds the status grid and writes the row count into column 1's header; because the grid is
    ''' bound to the filtered view, the count is taken after filtering, so 7 passing rows give
    ''' "Status (7)".
    ''' </summary>
    Private Sub SetStatuses(ByVal dvw As DataView)
        Try
            dgvStatuses.Clear()
            dgvStatuses.DataSource = dvw
            dgvStatuses.Columns(1).HeaderText = "Status (" & dgvStatuses.Rows.Count & ")"
            ' The column is auto-sized only when the grid has no saved column layout, so a user's
            ' saved widths are not overwritten.
            If Not dgvStatuses.ColumnsSaved Then dgvStatuses.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
            ' With sorting disabled on both columns, clicking a header cannot reorder rows, so the
            ' first row that SetDashboard tests stays at index 0.
            dgvStatuses.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvStatuses.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Binds the building grid. ColumnsVisible is set before DataSource; every caller in this file
    ''' passes 3.
    ''' </summary>
    Private Sub SetBuildings(ByVal dvw As DataView, ByVal intColumnsVisible As Integer)
        Try
            dgvBuildings.Clear()
            dgvBuildings.ColumnsVisible = intColumnsVisible
            dgvBuildings.DataSource = dvw
            ' The header uses the configured singular title plus the row count; with a title of
            ' "Room" and 12 rows it reads "Room (12)", and for web requests the count includes the
            ' added "(no preference)" row.
            dgvBuildings.Columns(1).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & " (" & dgvBuildings.Rows.Count & ")"
            If Not dgvBuildings.ColumnsSaved Then dgvBuildings.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the options dialog modally, owned by the MDI parent. Only on OK are settings saved and
    ''' tmrLoad enabled; on any other result nothing changes.
    ''' </summary>
    Private Sub DisplayOptions()

        Try
            Dim frmDashboardOptions As New frmDashboardOptions
            If frmDashboardOptions.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then
                Call SaveDashboardSettings()
                tmrLoad.Enabled = True
            End If
            ' The dialog is disposed after either result; if an exception is raised before this
            ' line, it goes to the error handler instead.
            frmDashboardOptions.Dispose()

        Catch ex As Exception
            Call Functions.ErrorHandler(ex)
        End Try

    End Sub


End Class
