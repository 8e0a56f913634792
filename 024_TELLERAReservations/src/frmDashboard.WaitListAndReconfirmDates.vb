' Runs the dashboard's wait-list, reconfirm-dates and building-hours-exceptions panels, each with
' a view selector, start and end date pickers and a grid. A Set routine binds the view choices,
' applies the user's date and time formats, wires event handlers and runs the first fill, and a
' guard flag stops it from running twice. A Fill routine validates the view and any custom dates,
' saves dashboard settings, marks the panel's button with an asterisk when items exist, rebinds
' the grid from its Get function and relabels columns by position. A Get function queries only
' while its refresh flag is set and otherwise hands back the cached DataView. A GoTo routine opens
' the selected row's reservation and raises a check flag.
Option Explicit On
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects

Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region "Class Level Variable Declarations"

    Private blnSettingWaitList As Boolean
    ''' <summary>
    ''' Set as soon as SetReconfirmDates begins and not cleared in the code here, so later calls
    ''' return at once and do not add event handlers a second time or reset the view to ThruToday.
    ''' </summary>
    Private blnSettingReconfirmDates As Boolean
    ''' <summary>
    ''' Same one-time guard for SetBuildingHoursExceptions.
    ''' </summary>
    Private blnSettingBuildingHoursExceptions As Boolean

#End Region

#Region "Controls"

#End Region

#Region "Wait List"

    ''' <summary>
    ''' Reloads the wait-list grid. Validation errors are thrown and then caught here, so
    ''' ErrorHandler reports them and the Finally block still restores the cursor. Callers never
    ''' receive the exception.
    ''' </summary>
    Private Sub FillWaitList()
        Try
            ' Returns before touching any control while blnClosing is set.
            If blnClosing Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor
            ' EMSIDNothing means no view is chosen. Focus moves to the combo before the throw, so
            ' the user ends up on the missing field.
            If cboWaitListView.CheckValueSelected = Constants.EMSIDNothing Then
                cboWaitListView.Focus()
                Throw New Exception("View is required.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If
            ' Custom dates are checked only when a refresh is pending. Without one, GetWaitList
            ' returns the cached view and never reads the pickers.
            If blnRefreshWaitList Then
                If CInt(cboWaitListView.SelectedValue) = ReminderView.UserSpecified Then
                    ' A picker with no date holds the default Date value, and that value is
                    ' treated as empty.
                    If calWaitListDateStart.DateSelected = New Date() Then
                        calWaitListDateStart.Focus()
                        Throw New Exception("Starting Date is required.", TELLERA.Common.Globals.Variables.TELLERAException)
                    End If
                    If calWaitListDateEnd.DateSelected = New Date() Then
                        calWaitListDateEnd.Focus()
                        Throw New Exception("Ending Date is required.", TELLERA.Common.Globals.Variables.TELLERAException)
                    End If
                End If
            End If
            ' Settings are saved on every fill, including fills that reuse the cached view.
            SaveDashboardSettings()
            DataAccessComponent.CheckWaitList()
            ' The EndsWith test keeps repeated fills from adding a second asterisk. The Replace
            ' call removes any asterisk once no wait-list items exist.
            If DataAccessComponent.WaitListExist Then
                If Not btnWaitList.Text.EndsWith("*") Then btnWaitList.Text &= "*"
            Else
                btnWaitList.Text = btnWaitList.Text.Replace("*", String.Empty)
            End If
            ' With no cached view, the refresh flag is forced on so that GetWaitList runs a query
            ' instead of returning Nothing.
            If dvwWaitList Is Nothing Then
                blnRefreshWaitList = True
            End If
            dvwWaitList = GetWaitList()
            dgvWaitList.DataSource = dvwWaitList
            ' The header shows the bound row count, so 12 rows gives "Date (12)". Headers are set
            ' by column index, so they depend on the column order that List.WaitList returns.
            dgvWaitList.Columns(0).HeaderText = "Date (" & CStr(dgvWaitList.Rows.Count) & ")"
            dgvWaitList.Columns(4).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            dgvWaitList.Columns(5).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            dgvWaitList.Columns(6).HeaderText = Variables.TELLERASettings.RoomTitleSingular & " Type"
            dgvWaitList.Columns(7).HeaderText = Variables.TELLERASettings.GroupTitleSingular
            dgvWaitList.Columns(8).HeaderText = Variables.TELLERASettings.GroupTitleSingular & " Type"
            ' Columns are auto-sized only when the grid has no saved layout, so widths the user
            ' has set are kept.
            If Not dgvWaitList.ColumnsSaved Then
                dgvWaitList.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvWaitList.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvWaitList.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvWaitList.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvWaitList.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvWaitList.AutoResizeColumn(8, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Enables the go-to button only when exactly one row is selected and the user has booking
    ''' access.
    ''' </summary>
    Private Sub EnableWaitListButtons()
        Try
            btnGoToWaitList.Enabled = (dgvWaitList.SelectedRows.Count = 1) AndAlso _
                                      (Variables.TELLERAUser.SecurityAccess(SecurityProcess.AccessBooking))
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Returns the cached dvwWaitList unless blnRefreshWaitList is set. When it is set, this turns
    ''' the chosen view into a date range, gathers the checked filters, queries again and replaces
    ''' the cache.
    ''' </summary>
    Private Function GetWaitList() As DataView
        Dim sSelect As String
        Dim dtmStartDate As Date
        Dim dtmEndDate As Date
        Try
            sSelect = String.Empty
            If blnRefreshWaitList Then
                ' With base day D from GetTodayOffSet and DashboardThruTodayDays = 3, ThruToday
                ' gives D−3 to D, Today gives D to D, Tomorrow gives D+1 to D+1, NextWeek gives
                ' D+1 to D+7, which leaves out D itself, and ThruNextWeek gives D−3 to D+7.
                Select Case CType(cboWaitListView.SelectedValue, ReminderView)
                    Case ReminderView.ThruToday
                        dtmStartDate = Common.Functions.GetTodayOffSet().AddDays(Variables.TELLERAUser.DashboardThruTodayDays * -1)
                        dtmEndDate = Common.Functions.GetTodayOffSet()
                    Case ReminderView.Today
                        dtmStartDate = Common.Functions.GetTodayOffSet()
                        dtmEndDate = Common.Functions.GetTodayOffSet()
                    Case ReminderView.Tomorrow
                        dtmStartDate = Common.Functions.GetTodayOffSet().AddDays(1)
                        dtmEndDate = Common.Functions.GetTodayOffSet().AddDays(1)
                    Case ReminderView.NextWeek
                        dtmStartDate = Common.Functions.GetTodayOffSet().AddDays(1)
                        dtmEndDate = Common.Functions.GetTodayOffSet().AddDays(7)
                    Case ReminderView.ThruNextWeek
                        dtmStartDate = Common.Functions.GetTodayOffSet().AddDays(Variables.TELLERAUser.DashboardThruTodayDays * -1)
                        dtmEndDate = Common.Functions.GetTodayOffSet().AddDays(7)
                    Case ReminderView.UserSpecified
                        ' An empty end date takes the start date, which makes a one-day range. The
                        ' value is written back to the picker so the screen matches the query.
                        If calWaitListDateEnd.DateSelected = New Date() Then
                            calWaitListDateEnd.DateSelected = calWaitListDateStart.DateSelected
                        End If
                        dtmStartDate = calWaitListDateStart.DateSelected
                        dtmEndDate = calWaitListDateEnd.DateSelected
                End Select
                Dim dac As New DataAccessComponent
                dac.ParameterCollection()
                Dim selectedStatusIDs As New List(Of Integer)
                Dim selectedBuildingIDs As New List(Of Integer)
                ' Status and building filters come from the Checked columns of dgvStatuses and
                ' dgvBuildings. EditedFormattedValue reads a checkbox that is still being edited,
                ' so a tick the user has not committed still counts. If nothing is checked, empty
                ' lists are passed on.
                For Each row As DataGridViewRow In dgvStatuses.Rows
                    If CType(row.Cells("Checked").EditedFormattedValue, Boolean) Then
                        selectedStatusIDs.Add(CType(row.Cells("ID").Value, Integer))
                    End If
                Next
                For Each row As DataGridViewRow In dgvBuildings.Rows
                    If CType(row.Cells("Checked").EditedFormattedValue, Boolean) Then
                        selectedBuildingIDs.Add(CType(row.Cells("ID").Value, Integer))
                    End If
                Next
                ' Adding 1439 minutes moves the end forward to 23:59 on the same day. For example,
                ' a range from D 00:00 to D 00:00 becomes D 00:00 to D 23:59, so the whole last
                ' day is included.
                dvwWaitList = List.WaitList(dtmStartDate, dtmEndDate.AddMinutes(1439), selectedStatusIDs, selectedBuildingIDs, Variables.TELLERAUser.ID)
            End If
            Return dvwWaitList
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
            ' Gives back Nothing after ErrorHandler has reported the failure.
            Return Nothing
        Finally
            ' blnRefreshWaitList is cleared whether the query succeeds or fails.
            blnRefreshWaitList = False
        End Try
    End Function
    ''' <summary>
    ''' Opens the selected row's reservation through the MDI parent's NewNavigator, passing the
    ''' ReservationID and ID cells. MdiParent must be a BaseForm or the cast throws, and
    ''' ErrorHandler reports that error.
    ''' </summary>
    Private Sub GoToWaitListBooking()
        Try
            Dim row As DataGridViewRow = dgvWaitList.RowSelected
            ' With no row selected, a message exception is thrown and ErrorHandler shows it to the
            ' user.
            If row Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            CType(MdiParent, BaseForm).NewNavigator(CType(row.Cells("ReservationID").Value, Integer), CType(row.Cells("ID").Value, Integer))
            ' Raised only after the navigator call returns without an error.
            blnCheckWaitList = True
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Reconfirm Dates"

    ''' <summary>
    ''' One-time setup for the reconfirm-dates panel. The guard flag is set before any other work,
    ''' so a failure partway through still blocks a retry.
    ''' </summary>
    Private Sub SetReconfirmDates()
        Try
            If blnSettingReconfirmDates Then Exit Sub
            blnSettingReconfirmDates = True
            cboReconfirmDatesView.DataSource = ReminderViews()
            ' The panel starts on the ThruToday view, which GetReconfirmDates turns into the past
            ' DashboardThruTodayDays days up to the base day.
            cboReconfirmDatesView.SelectedValue = ReminderView.ThruToday
            dgvReconfirmDates.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvReconfirmDates.TimeFormat = Variables.TELLERAUser.FormatTime
            calReconfirmDatesDateStart.DateFormat = Variables.TELLERAUser.FormatDateShort
            calReconfirmDatesDateEnd.DateFormat = Variables.TELLERAUser.FormatDateShort
            ' Handlers are added only here, and the guard keeps this code from running twice, so
            ' each event reaches its handler once.
            AddHandler dgvReconfirmDates.SelectionChanged, AddressOf dgvReconfirmDates_SelectionChanged
            AddHandler cboReconfirmDatesView.SelectionChangeCommitted, AddressOf cboReconfirmDatesView_SelectionChangeCommitted
            ' SelectedValueValidated is sent to the same handler as SelectionChangeCommitted, so
            ' both a committed pick and validation of the combo's value lead to the same response.
            AddHandler cboReconfirmDatesView.SelectedValueValidated, AddressOf cboReconfirmDatesView_SelectionChangeCommitted
            AddHandler calReconfirmDatesDateEnd.DateValidated, AddressOf calReconfirmDatesDateEnd_DateValidated
            AddHandler calReconfirmDatesDateStart.DateValidated, AddressOf calReconfirmDatesDateStart_DateValidated
            ' The first fill runs after the view and formats are set, because FillReconfirmDates
            ' rejects a missing view and the grid's date format must be in place before the data
            ' is bound.
            FillReconfirmDates()
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Works like FillWaitList but for reconfirm due dates. It uses the blnRefreshReconfirmDates
    ''' and dvwReconfirmDates cache and its own validation messages.
    ''' </summary>
    Private Sub FillReconfirmDates()
        Try
            If blnClosing Then
                Exit Sub
            End If
            Cursor = Cursors.WaitCursor
            If cboReconfirmDatesView.CheckValueSelected = Constants.EMSIDNothing Then
                cboReconfirmDatesView.Focus()
                Throw New Exception("View is required.", TELLERA.Common.Globals.Variables.TELLERAException)
            End If
            If blnRefreshReconfirmDates Then
                If CInt(cboReconfirmDatesView.SelectedValue) = ReminderView.UserSpecified Then
                    If calReconfirmDatesDateStart.DateSelected = New Date() Then
                        calReconfirmDatesDateStart.Focus()
                        Throw New Exception("Starting Due Date is required.", TELLERA.Common.Globals.Variables.TELLERAException)
                    End If
                    If calReconfirmDatesDateEnd.DateSelected = New Date() Then
                        calReconfirmDatesDateEnd.Focus()
                        Throw New Exception("Ending Due Date is required.", TELLERA.Common.Globals.Variables.TELLERAException)
                    End If
                End If
            End If
            SaveDashboardSettings()
            DataAccessComponent.CheckReconfirmDates()
            ' The EndsWith test keeps the asterisk on btnReconfirmDates to a single one. Replace
            ' removes it when no reconfirm dates exist.
            If DataAccessComponent.ReconfirmDatesExist Then
                If Not btnReconfirmDates.Text.EndsWith("*") Then btnReconfirmDates.Text &= "*"
            Else
                btnReconfirmDates.Text = btnReconfirmDates.Text.Replace("*", String.Empty)
            End If
            ' A missing cache forces a query so the grid is never bound from an empty cache on the
            ' first load.
            If dvwReconfirmDates Is Nothing Then
                blnRefreshReconfirmDates = True
            End If
            dvwReconfirmDates = GetReconfirmDates()
            dgvReconfirmDates.DataSource = dvwReconfirmDates
            ' Columns 4, 5 and 9 through 13 are relabelled with the building, room, group and
            ' contact titles from the site settings. Columns 6 through 8 keep their headers, so
            ' this index list must follow the column order of List.ReconfirmDates.
            dgvReconfirmDates.Columns(0).HeaderText = "Date (" & CStr(dgvReconfirmDates.Rows.Count) & ")"
            dgvReconfirmDates.Columns(4).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            dgvReconfirmDates.Columns(5).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            dgvReconfirmDates.Columns(9).HeaderText = Variables.TELLERASettings.GroupTitleSingular
            dgvReconfirmDates.Columns(10).HeaderText = Variables.TELLERASettings.FirstContactTitle
            dgvReconfirmDates.Columns(11).HeaderText = Variables.TELLERASettings.FirstContactTitle & " Phone"
            dgvReconfirmDates.Columns(12).HeaderText = Variables.TELLERASettings.SecondContactTitle
            dgvReconfirmDates.Columns(13).HeaderText = Variables.TELLERASettings.SecondContactTitle & " Phone"
            ' Only these relabelled columns and the date column are auto-sized, and only when the
            ' user has no saved layout.
            If Not dgvReconfirmDates.ColumnsSaved Then
                dgvReconfirmDates.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvReconfirmDates.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvReconfirmDates.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvReconfirmDates.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvReconfirmDates.AutoResizeColumn(10, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvReconfirmDates.AutoResizeColumn(11, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvReconfirmDates.AutoResizeColumn(12, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvReconfirmDates.AutoResizeColumn(13, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub EnableReconfirmDatesButtons()
        Try
            btnGoToReconfirmDate.Enabled = (dgvReconfirmDates.SelectedRows.Count = 1) AndAlso _
                                           (Variables.TELLERAUser.SecurityAccess(SecurityProcess.AccessBooking))
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same view-to-range mapping as GetWaitList. It also reads the same dgvStatuses and
    ''' dgvBuildings filters, so checking a filter affects both lists once each is refreshed.
    ''' </summary>
    Private Function GetReconfirmDates() As DataView
        Dim sSelect As String
        Dim dtmStartDate As Date
        Dim dtmEndDate As Date
        Try
            sSelect = String.Empty
            If blnRefreshReconfirmDates Then
                Select Case CType(cboReconfirmDatesView.SelectedValue, ReminderView)
                    Case ReminderView.ThruToday
                        dtmStartDate = Common.Functions.GetTodayOffSet().AddDays(Variables.TELLERAUser.DashboardThruTodayDays * -1)
                        dtmEndDate = Common.Functions.GetTodayOffSet()
                    Case ReminderView.Today
                        dtmStartDate = Common.Functions.GetTodayOffSet()
                        dtmEndDate = Common.Functions.GetTodayOffSet()
                    Case ReminderView.Tomorrow
                        dtmStartDate = Common.Functions.GetTodayOffSet().AddDays(1)
                        dtmEndDate = Common.Functions.GetTodayOffSet().AddDays(1)
                    Case ReminderView.NextWeek
                        dtmStartDate = Common.Functions.GetTodayOffSet().AddDays(1)
                        dtmEndDate = Common.Functions.GetTodayOffSet().AddDays(7)
                    Case ReminderView.ThruNextWeek
                        dtmStartDate = Common.Functions.GetTodayOffSet().AddDays(Variables.TELLERAUser.DashboardThruTodayDays * -1)
                        dtmEndDate = Common.Functions.GetTodayOffSet().AddDays(7)
                    Case ReminderView.UserSpecified
                        ' An empty end due date copies the start date, which gives a single-day
                        ' range.
                        If calReconfirmDatesDateEnd.DateSelected = New Date() Then
                            calReconfirmDatesDateEnd.DateSelected = calReconfirmDatesDateStart.DateSelected
                        End If
                        dtmStartDate = calReconfirmDatesDateStart.DateSelected
                        dtmEndDate = calReconfirmDatesDateEnd.DateSelected
                End Select
                Dim dac As New DataAccessComponent
                dac.ParameterCollection()
                Dim selectedStatusIDs As New List(Of Integer)
                Dim selectedBuildingIDs As New List(Of Integer)
                For Each row As DataGridViewRow In dgvStatuses.Rows
                    If CType(row.Cells("Checked").EditedFormattedValue, Boolean) Then
                        selectedStatusIDs.Add(CType(row.Cells("ID").Value, Integer))
                    End If
                Next
                For Each row As DataGridViewRow In dgvBuildings.Rows
                    If CType(row.Cells("Checked").EditedFormattedValue, Boolean) Then
                        selectedBuildingIDs.Add(CType(row.Cells("ID").Value, Integer))
                    End If
                Next
                ' The 1439-minute extension makes the query cover the whole of the end day.
                dvwReconfirmDates = List.ReconfirmDates(dtmStartDate, dtmEndDate.AddMinutes(1439), selectedStatusIDs, selectedBuildingIDs, Variables.TELLERAUser.ID)
            End If
            Return dvwReconfirmDates
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            ' Cleared even when the query fails, so the next fill reuses the cache unless
            ' blnRefreshReconfirmDates is set again.
            blnRefreshReconfirmDates = False
        End Try
    End Function
    ''' <summary>
    ''' Opens the selected reconfirm row's reservation in a new navigator. This needs a selected row
    ''' and a BaseForm parent.
    ''' </summary>
    Private Sub GoToReconfirmDateBooking()
        Try
            Dim row As DataGridViewRow = dgvReconfirmDates.RowSelected
            If row Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            CType(MdiParent, BaseForm).NewNavigator(CType(row.Cells("ReservationID").Value, Integer), CType(row.Cells("ID").Value, Integer))
            ' Raised only after the navigator has opened without an error.
            blnCheckReconfirmDates = True
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Building Hours Exceptions"

    ''' <summary>
    ''' One-time setup for the building-hours-exceptions panel, following the same pattern as
    ''' SetReconfirmDates. The guard flag is raised first, so repeated calls do nothing.
    ''' </summary>
    Private Sub SetBuildingHoursExceptions()
        Try
            If blnSettingBuildingHoursExceptions Then Exit Sub
            blnSettingBuildingHoursExceptions = True
            cboBuildingHoursExceptionsView.DataSource = ReminderViews()
            ' The default view is ThruToday, and it must be set before the fill because the fill
            ' rejects a missing view.
            cboBuildingHoursExceptionsView.SelectedValue = ReminderView.ThruToday
            dgvBuildingHoursExceptions.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvBuildingHoursExceptions.TimeFormat = Variables.TELLERAUser.FormatTime
            calBuildingHoursExceptionsDateStart.DateFormat = Variables.TELLERAUser.FormatDateShort
            calBuildingHoursExceptionsDateEnd.DateFormat = Variables.TELLERAUser.FormatDateShort
            ' Handlers are wired once here. Validating the combo value is sent to the same handler
            ' as a committed selection, and each date picker's DateValidated event has its own
            ' handler.
            AddHandler dgvBuildingHoursExceptions.SelectionChanged, AddressOf dgvBuildingHoursExceptions_SelectionChanged
            AddHandler cboBuildingHoursExceptionsView.SelectionChangeCommitted, AddressOf cboBuildingHoursExceptionsView_SelectionChangeCommitted
            AddHandler cboBuildingHoursExceptionsView.SelectedValueValidated, AddressOf cboBuildingHoursExceptionsView_SelectionChangeCommitted
            AddHandler calBuildingHoursExceptionsDateEnd.DateValidated, AddressOf calBuildingHoursExceptionsDateEnd_DateValidated
            AddHandler calBuildingHoursExceptionsDateStart.DateValidated, AddressOf calBuildingHoursExceptionsDateStart_DateValidated
            ' The first fill runs only after the formats and handlers are in place.
            FillBuildingHoursExceptions()
        Catch ex As Exception
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
