' Fills the dashboard's building-hours-exceptions grid, opens the booking behind a selected row,
' and turns a date-preset combo choice into start and end calendar dates.
' FillBuildingHoursExceptions validates the view, saves dashboard settings, marks the tab button,
' then binds whatever GetBuildingHoursExceptions returns. The two share the cached view
' dvwBuildingHoursExceptions and the flag blnRefreshBuildingHoursExceptions: a new query runs only
' while the flag is set, and the flag is cleared after every fetch attempt. SetDates is separate
' and holds blnSettingDates raised only while it writes calDateStart and calDateEnd.
Imports System.Windows.Forms
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Controls


Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    ' Class Variables

#Region "BUILDING HOURS EXCEPTIONS"
    ''' <summary>
    ''' Validates the filter, refreshes the tab marker and rebinds the grid; any failure, including
    ''' the validation messages, goes to ErrorHandler.
    ''' </summary>
    Private Sub FillBuildingHoursExceptions()
        Try
            ' Exit Sub inside Try still runs Finally, so the cursor is reset to Default even when
            ' the form is closing.
            If blnClosing Then
                Exit Sub
            Else
                Cursor = Cursors.WaitCursor
            End If

            ' Focus moves to the missing field before throwing, so the user lands on it after
            ' ErrorHandler reports the message.
            If cboBuildingHoursExceptionsView.CheckValueSelected = Constants.EMSIDNothing Then
                cboBuildingHoursExceptionsView.Focus()
                Throw New Exception("View is required.", TELLERAException)
            End If

            ' Dates are only checked when a new query is pending; reusing the cached view needs no
            ' dates. For view value 4 both calendars must hold a date.
            If blnRefreshBuildingHoursExceptions Then
                ' Check if data fields are available
                If CInt(cboBuildingHoursExceptionsView.SelectedValue) = 4 Then
                    If calBuildingHoursExceptionsDateStart.DateSelected = Nothing Then
                        calBuildingHoursExceptionsDateStart.Focus()
                        Throw New Exception("Starting Due Date is required.", TELLERAException)
                    End If
                    If calBuildingHoursExceptionsDateEnd.DateSelected = Nothing Then
                        calBuildingHoursExceptionsDateEnd.Focus()
                        Throw New Exception("Ending Due Date is required.", TELLERAException)
                    End If
                End If
            End If

            ' Settings are saved before the data is fetched, so the current choices persist even
            ' if the fetch fails.
            SaveDashboardSettings()

            ' Check if building hours exceptions are available.
            DataAccessComponent.CheckBuildingHoursExceptions()
            ' The asterisk is appended only once while exceptions exist; otherwise Replace strips
            ' every asterisk from the button text.
            If DataAccessComponent.BuildingHoursExceptionsExist Then
                If Not btnBuildingHoursExceptions.Text.EndsWith("*") Then
                    btnBuildingHoursExceptions.Text += "*"
                End If
            Else
                btnBuildingHoursExceptions.Text = btnBuildingHoursExceptions.Text.Replace("*", String.Empty)
            End If

            ' With no cached view yet, a refresh is forced so GetBuildingHoursExceptions queries
            ' rather than returning Nothing.
            If dvwBuildingHoursExceptions Is Nothing Then
                blnRefreshBuildingHoursExceptions = True
            End If

            dvwBuildingHoursExceptions = GetBuildingHoursExceptions()
            dgvBuildingHoursExceptions.DataSource = dvwBuildingHoursExceptions
            ' The first header shows the row count, e.g. 12 rows gives "Date (12)".
            dgvBuildingHoursExceptions.Columns(0).HeaderText = "Date (" & dgvBuildingHoursExceptions.Rows.Count & ")"

            dgvBuildingHoursExceptions.Columns(4).HeaderText = TELLERASettings.BuildingTitleSingular
            dgvBuildingHoursExceptions.Columns(5).HeaderText = TELLERASettings.RoomTitleSingular
            dgvBuildingHoursExceptions.Columns(6).HeaderText = TELLERASettings.GroupTitleSingular

            ' Auto-sizing runs only when ColumnsSaved is false, so stored widths are left
            ' untouched.
            If Not dgvBuildingHoursExceptions.ColumnsSaved Then
                dgvBuildingHoursExceptions.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBuildingHoursExceptions.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBuildingHoursExceptions.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBuildingHoursExceptions.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub EnableBuildingHoursExceptionsButtons()
        Try
            ' Enabled only when exactly one row is selected and the user has EditBookings access.
            btnGoToBuildingHoursExceptions.Enabled = dgvBuildingHoursExceptions.SelectedRows.Count = 1 AndAlso TELLERAUser.SecurityAccess(SecurityProcess.EditBookings)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the cached view unless blnRefreshBuildingHoursExceptions is set, in which case it
    ''' builds a date range and the checked status and building IDs and queries afresh.
    ''' </summary>
    Private Function GetBuildingHoursExceptions() As DataView
        Dim strWhereClause As String = String.Empty
        Dim datDateStart As Date
        Dim datDateEnd As Date

        Try
            If blnRefreshBuildingHoursExceptions Then
                Dim dashboardView As ReminderView = cboBuildingHoursExceptionsView.SelectedValue
                ' ThruToday looks back DashboardThruTodayDays from today: with 7 days and today
                ' the 10th, the range is the 3rd to the 10th. ThruNextWeek uses the same start but
                ' ends today plus 7. A view matching no case leaves both dates at Date's default
                ' value.
                Select Case dashboardView
                    Case ReminderView.ThruToday
                        datDateEnd = GetTodayOffSet()
                        datDateStart = datDateEnd.AddDays(CInt(TELLERAUser.DashboardThruTodayDays) * -1)
                        datDateEnd = GetTodayOffSet()
                    Case ReminderView.Today
                        datDateStart = GetTodayOffSet()
                        datDateEnd = GetTodayOffSet()
                    Case ReminderView.Tomorrow
                        datDateStart = GetTodayOffSet().AddDays(1)
                        datDateEnd = GetTodayOffSet().AddDays(1)
                    Case ReminderView.NextWeek
                        datDateStart = GetTodayOffSet().AddDays(1)
                        datDateEnd = GetTodayOffSet().AddDays(7)
                    Case ReminderView.ThruNextWeek
                        datDateEnd = GetTodayOffSet()
                        datDateStart = datDateEnd.AddDays(CInt(TELLERAUser.DashboardThruTodayDays) * -1)
                        datDateEnd = GetTodayOffSet().AddDays(7)
                    Case ReminderView.UserSpecified
                        ' A blank end date is filled from the start date, so a single-day range
                        ' needs only the start picked.
                        If calBuildingHoursExceptionsDateEnd.DateSelected = Nothing Then
                            calBuildingHoursExceptionsDateEnd.DateSelected = calBuildingHoursExceptionsDateStart.DateSelected
                        End If
                        datDateStart = calBuildingHoursExceptionsDateStart.DateSelected
                        datDateEnd = calBuildingHoursExceptionsDateEnd.DateSelected
                End Select

                Dim dac As New DataAccessComponent
                dac.ParameterCollection()

                Dim statuses As New List(Of Integer)
                ' EditedFormattedValue reads the checkbox state including an edit not yet
                ' committed. No checked rows gives an empty list.
                For Each row As DataGridViewRow In dgvStatuses.Rows
                    If CBool(row.Cells("Checked").EditedFormattedValue) Then
                        statuses.Add(CInt(row.Cells("ID").Value))
                    End If
                Next
                Dim buildings As New List(Of Integer)
                For Each row As DataGridViewRow In dgvBuildings.Rows
                    If CBool(row.Cells("Checked").EditedFormattedValue) Then
                        buildings.Add(CInt(row.Cells("ID").Value))
                    End If
                Next
                Dim userID As Integer = TELLERAUser.ID
                ' Adding 1439 minutes stretches a midnight end date to 23:59 of that day, e.g. the
                ' 10th 00:00 becomes the 10th 23:59.
                dvwBuildingHoursExceptions = List.BuildingHoursExceptions(datDateStart, datDateEnd.AddMinutes(1439), statuses, buildings, userID)
            End If

            Return dvwBuildingHoursExceptions

        Catch ex As Exception
            ' On failure Nothing is returned; the caller's Nothing check then forces a refresh on
            ' the next fill.
            ErrorHandler(ex)
            Return Nothing
        Finally
            ' The flag is cleared even after an error, so later calls reuse the cache until
            ' something sets it again.
            blnRefreshBuildingHoursExceptions = False
        End Try

    End Function

    ''' <summary>
    ''' Loads the booking whose ID sits in the selected row and opens it through the MDI parent's
    ''' navigator.
    ''' </summary>
    Private Sub GotoBuildingHoursExceptionsBooking()
        Dim objBooking As New Booking

        Try
            If dgvBuildingHoursExceptions.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            ' The ID is taken from the cell whose index equals ColumnsVisible; DirectCast needs
            ' that value to be an Integer, else the cast throws into ErrorHandler.
            objBooking.Load(DirectCast(dgvBuildingHoursExceptions.RowSelected.Cells(dgvBuildingHoursExceptions.ColumnsVisible).Value, Integer))
            ' MdiParent must be a BaseForm for this cast to succeed.
            DirectCast(MdiParent, BaseForm).NewNavigator(objBooking.ReservationID, objBooking.ID)

            objBooking = Nothing

            ' Set only after loading and navigation succeed; a thrown error leaves
            ' blnCheckBuildingHoursExceptions unchanged.
            blnCheckBuildingHoursExceptions = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Writes calDateStart and calDateEnd from the cboDates preset, defaulting to Monthly when
    ''' nothing is selected.
    ''' </summary>
    Private Sub SetDates()
        Try
            ' Raised for the whole method and lowered in Finally, even on error.
            blnSettingDates = True

            If cboDates.CheckValueSelected = Constants.EMSIDNothing Then
                cboDates.SelectedValue = DatesType.Monthly
            End If

            ' The integer is used as a Boolean: any nonzero preset unchecks specific times, zero
            ' leaves the box alone.
            If CInt(cboDates.SelectedValue) Then
                chkUseSpecificTimes.Checked = False
            End If

            Select Case CType(cboDates.SelectedValue, DatesType)
                Case DatesType.PreviousMonth
                    ' With today on 15 March, this gives 1 February to the day before 1 March; in
                    ' January AddMonths rolls back into December of the prior year.
                    calDateStart.DateSelected = DateSerial(GetTodayOffSet.AddMonths(-1).Year, GetTodayOffSet.AddMonths(-1).Month, 1)
                    calDateEnd.DateSelected = DateSerial(GetTodayOffSet.Year, GetTodayOffSet.Month, 1).AddDays(-1)

                Case DatesType.PreviousQuarter
                    ' The quarter is chosen by the month three months ago: in February that is
                    ' November, giving 1 October to 31 December of last year.
                    Select Case GetTodayOffSet.AddMonths(-3).Month
                        Case 1, 2, 3
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.AddMonths(-3).Year, 1, 1)
                            calDateEnd.DateSelected = DateSerial(GetTodayOffSet.AddMonths(-3).Year, 4, 1).AddDays(-1)
                        Case 4, 5, 6
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.AddMonths(-3).Year, 4, 1)
                            calDateEnd.DateSelected = DateSerial(GetTodayOffSet.AddMonths(-3).Year, 7, 1).AddDays(-1)
                        Case 7, 8, 9
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.AddMonths(-3).Year, 7, 1)
                            calDateEnd.DateSelected = DateSerial(GetTodayOffSet.AddMonths(-3).Year, 10, 1).AddDays(-1)
                        Case 10, 11, 12
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.AddMonths(-3).Year, 10, 1)
                            ' When three months ago is October to December, today is in January to
                            ' March of the next year, so 1 January of today's year minus one day
                            ' is 31 December of the quarter's year.
                            calDateEnd.DateSelected = DateSerial(GetTodayOffSet.Year, 1, 1).AddDays(-1)
                    End Select

                Case DatesType.PreviousYear
                    calDateStart.DateSelected = DateSerial(GetTodayOffSet.AddYears(-1).Year, 1, 1)
                    calDateEnd.DateSelected = DateSerial(GetTodayOffSet.AddYears(-1).Year, 12, 31)

                Case DatesType.Monthly
                    calDateStart.DateSelected = DateSerial(GetTodayOffSet.Year, GetTodayOffSet.Month, 1)
                    ' Month end is the first of next month minus one day; in December this rolls
                    ' to 1 January next year and gives 31 December.
                    calDateEnd.DateSelected = DateSerial(GetTodayOffSet.AddMonths(1).Year, GetTodayOffSet.AddMonths(1).Month, 1).AddDays(-1)

                Case DatesType.Quarterly
                    Select Case GetTodayOffSet.Month
                        Case 1, 2, 3
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.Year, 1, 1)
                            calDateEnd.DateSelected = DateSerial(GetTodayOffSet.Year, 4, 1).AddDays(-1)
                        Case 4, 5, 6
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.Year, 4, 1)
                            calDateEnd.DateSelected = DateSerial(GetTodayOffSet.Year, 7, 1).AddDays(-1)
                        Case 7, 8, 9
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.Year, 7, 1)
                            calDateEnd.DateSelected = DateSerial(GetTodayOffSet.Year, 10, 1).AddDays(-1)
                        Case 10, 11, 12
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.Year, 10, 1)
                            ' Year + 1 makes 1 January of next year, one day after 31 December.
                            calDateEnd.DateSelected = DateSerial(GetTodayOffSet.Year + 1, 1, 1).AddDays(-1)
                    End Select

                ' Starts on the current quarter's first day and ends today.
                Case DatesType.QuarterToDate
                    Select Case GetTodayOffSet.Month
                        Case 1, 2, 3
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.Year, 1, 1)
                        Case 4, 5, 6
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.Year, 4, 1)
                        Case 7, 8, 9
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.Year, 7, 1)
                        Case 10, 11, 12
                            calDateStart.DateSelected = DateSerial(GetTodayOffSet.Year, 10, 1)
                    End Select
                    calDateEnd.DateSelected = GetTodayOffSet()

                Case DatesType.Yearly
                    calDateStart.DateSelected = DateSerial(GetTodayOffSet.Year, 1, 1)
                    calDateEnd.DateSelected = DateSerial(GetTodayOffSet.Year, 12, 31)

                Case DatesType.YearToDate
                    calDateStart.DateSelected = DateSerial(GetTodayOffSet.Year, 1, 1)
                    calDateEnd.DateSelected = GetTodayOffSet()

                ' UserSpecified leaves both calendars as the user set them.
                Case DatesType.UserSpecified
            End Select
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            blnSettingDates = False
        End Try
    End Sub

End Class
