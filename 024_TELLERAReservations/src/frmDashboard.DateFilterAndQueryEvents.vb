' Event handlers for the dashboard form's tabs: the waiting list, reconfirm dates, building hours
' exceptions, run query and executive overview lists, plus FillForm, which applies user and site
' settings when the form loads. Each of the three reminder lists has a start and end calendar pair
' that the handlers keep in order. A bad pick snaps one date back and throws, so ErrorHandler
' reports it and the refill is skipped. Before each Fill call for those three lists, the handlers
' set that list's blnRefresh flag to True. The run query handlers change the shared
' objCurrentFilter and then call SetFilterSimple to redraw it, while user choices such as the
' record limit are written back to TELLERAUser.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants

Partial Public Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm
    ' Columns of the Reconfirm Dates and Building Hours Exceptions grids; the date is the first.
    Private Enum ColumnID
        ''' <summary>
        ''' Both values are 0 and are passed as the column index to AutoResizeColumn, so changing
        ''' one value moves the resized column in only its own grid.
        ''' </summary>
        ReconfirmDate = 0
        BuildingHoursExceptionDate = 0
    End Enum

#Region "Global Variables"
    'General

    'Refreshing

    'Run Query Tab

#End Region 'Global Variables

#Region "Waiting List"

    ''' <summary>
    ''' Fires after the start calendar's date is validated; only the start date is corrected here,
    ''' never the end date.
    ''' </summary>
    Private Sub calWaitListDateStart_DateValidated()
        Try
            ' An empty end date (Date.MinValue) takes the start date, so picking a start of 5
            ' March with no end gives the range 5 March to 5 March.
            If calWaitListDateEnd.DateSelected = Date.MinValue Then
                calWaitListDateEnd.DateSelected = calWaitListDateStart.DateSelected
            ElseIf calWaitListDateEnd.DateSelected < calWaitListDateStart.DateSelected Then
                ' With the end at 3 March and a new start of 9 March, the start is pulled back to
                ' 3 March before the error is raised.
                calWaitListDateStart.DateSelected = calWaitListDateEnd.DateSelected
                SelectControl(calWaitListDateStart)
                ' The throw goes straight to the Catch below, so the refresh flag and FillWaitList
                ' further down are skipped for an inverted range.
                Throw New Exception("Start Date cannot be later than End Date.", TELLERAException)
            End If
            blnRefreshWaitList = True
            FillWaitList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Counterpart to the start handler, but here it is the end date that gets corrected; a cleared
    ''' end date (Date.MinValue) is allowed and raises no error.
    ''' </summary>
    Private Sub calWaitListDateEnd_DateValidated()
        Try
            ' The MinValue test lets the user clear the end date without it counting as earlier
            ' than the start.
            If calWaitListDateEnd.DateSelected < calWaitListDateStart.DateSelected AndAlso calWaitListDateEnd.DateSelected <> Date.MinValue Then
                calWaitListDateEnd.DateSelected = calWaitListDateStart.DateSelected
                calWaitListDateEnd.Focus()
                Throw New Exception("End Date must be later than Start Date.", TELLERAException)
            End If
            ' The list is only refilled once a start date exists; an end date alone does not
            ' trigger a reload.
            If calWaitListDateStart.DateSelected <> Date.MinValue Then
                blnRefreshWaitList = True
                FillWaitList()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes which waiting list buttons are usable for the newly selected row.
    ''' </summary>
    Private Sub dgvWaitList_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        EnableWaitListButtons()
    End Sub

    ''' <summary>
    ''' Handles both the button and a double-click on the grid, so double-clicking a row opens the
    ''' same booking the button would.
    ''' </summary>
    Private Sub btnGoToWaitList_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGoToWaitList.Click, dgvWaitList.DoubleClick
        GoToWaitListBooking()
    End Sub

    Private Sub btnRefreshWaitList_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshWaitList.Click
        blnRefreshWaitList = True
        FillWaitList()
    End Sub

#End Region 'Waiting List

#Region "Reconfirm Dates"

    ''' <summary>
    ''' Switching to the user-specified view only prepares the date panel and leaves the grid empty
    ''' until dates are chosen; any other view reloads at once from the view alone.
    ''' </summary>
    Private Sub cboReconfirmDatesView_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If CInt(cboReconfirmDatesView.SelectedValue) = ReminderView.UserSpecified Then
                pnlReconfirmDatesDates.Enabled = True

                calReconfirmDatesDateStart.Focus()
                ' This row filter clears the grid until the user picks a range.
                dvwReconfirmDates.RowFilter = "ID = " & -9999 'Force clear the grid
                dgvReconfirmDates.DataSource = dvwReconfirmDates
                ' The header count reads zero to match the cleared grid.
                dgvReconfirmDates.Columns(0).HeaderText = "Date (0)"
                ' The date column is auto-sized only when the user has no saved column layout, so
                ' saved widths are not overwritten.
                If dgvReconfirmDates.ColumnsSaved = False Then
                    dgvReconfirmDates.AutoResizeColumn(ColumnID.ReconfirmDate, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            Else
                pnlReconfirmDatesDates.Enabled = False
                ' Resetting both calendars to MinValue means the next user-specified pick starts
                ' from an empty end date, which the start handler then fills with the start date.
                calReconfirmDatesDateStart.DateSelected = Date.MinValue 'Clears calendars to be usable
                calReconfirmDatesDateEnd.DateSelected = Date.MinValue
                blnRefreshReconfirmDates = True
                FillReconfirmDates()
            End If
            ' Runs on both paths, so button state follows the cleared grid as well as the reloaded
            ' one.
            EnableReconfirmDatesButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same ordering rules as the waiting list start handler. For example, with the end at
    ''' 1 June, a start of 4 June is reset to 1 June and an error is raised.
    ''' </summary>
    Private Sub calReconfirmDatesDateStart_DateValidated()
        Try
            If calReconfirmDatesDateEnd.DateSelected = Date.MinValue Then
                calReconfirmDatesDateEnd.DateSelected = calReconfirmDatesDateStart.DateSelected
            ElseIf calReconfirmDatesDateEnd.DateSelected < calReconfirmDatesDateStart.DateSelected Then
                calReconfirmDatesDateStart.DateSelected = calReconfirmDatesDateEnd.DateSelected
                SelectControl(calReconfirmDatesDateStart)
                ' Raised after the correction and focus change, so the calendar already shows the
                ' fixed date when ErrorHandler reports it.
                Throw New Exception("Start Date cannot be later than End Date.", TELLERAException)
            End If
            blnRefreshReconfirmDates = True
            FillReconfirmDates()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' With the start at 4 June, an end of 2 June is reset to 4 June and focus stays on the end
    ''' calendar for another try.
    ''' </summary>
    Private Sub calReconfirmDatesDateEnd_DateValidated()
        Try
            If calReconfirmDatesDateEnd.DateSelected < calReconfirmDatesDateStart.DateSelected AndAlso calReconfirmDatesDateEnd.DateSelected <> Date.MinValue Then
                calReconfirmDatesDateEnd.DateSelected = calReconfirmDatesDateStart.DateSelected
                calReconfirmDatesDateEnd.Focus()
                Throw New Exception("End Date must be later than Start Date.", TELLERAException)
            End If
            ' Clearing the end date with a start still set goes on to refill the list.
            If calReconfirmDatesDateStart.DateSelected <> Date.MinValue Then
                blnRefreshReconfirmDates = True
                FillReconfirmDates()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the reconfirm buttons enabled or disabled to suit the current selection.
    ''' </summary>
    Private Sub dgvReconfirmDates_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        EnableReconfirmDatesButtons()
    End Sub

    ''' <summary>
    ''' Grid double-click and the button share one handler, so both take the same path to the
    ''' booking.
    ''' </summary>
    Private Sub btnGoToReconfirmDate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGoToReconfirmDate.Click, dgvReconfirmDates.DoubleClick
        GoToReconfirmDateBooking()
    End Sub

    Private Sub btnRefreshReconfirmDates_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshReconfirmDates.Click
        blnRefreshReconfirmDates = True
        FillReconfirmDates()
    End Sub

#End Region 'Reconfirm Dates

#Region "Building Hours Exceptions"

    ''' <summary>
    ''' Works the same way as the reconfirm dates view selector: the user-specified view empties the
    ''' grid and waits for dates, and any other view clears the calendars and reloads.
    ''' </summary>
    Private Sub cboBuildingHoursExceptionsView_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs)
        Try
            If CInt(cboBuildingHoursExceptionsView.SelectedValue) = ReminderView.UserSpecified Then
                pnlBuildingHoursExceptionsDates.Enabled = True
                calBuildingHoursExceptionsDateStart.Focus()
                ' The grid is cleared by the same row filter used on the reconfirm dates tab.
                dvwBuildingHoursExceptions.RowFilter = "ID = " & -9999 'Force clear the grid
                dgvBuildingHoursExceptions.DataSource = dvwBuildingHoursExceptions
                dgvBuildingHoursExceptions.Columns(0).HeaderText = "Date (0)"
                If dgvBuildingHoursExceptions.ColumnsSaved = False Then
                    dgvBuildingHoursExceptions.AutoResizeColumn(ColumnID.BuildingHoursExceptionDate, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If
            Else
                pnlBuildingHoursExceptionsDates.Enabled = False
                ' Unlike the reconfirm version, this has no inline note, but it clears both
                ' calendars to MinValue for the same reason.
                calBuildingHoursExceptionsDateStart.DateSelected = Date.MinValue
                calBuildingHoursExceptionsDateEnd.DateSelected = Date.MinValue
                blnRefreshBuildingHoursExceptions = True
                FillBuildingHoursExceptions()
            End If
            EnableBuildingHoursExceptionsButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The end date is filled from the start date when empty, and the start is rolled back when it
    ''' passes the end; only a valid range reaches FillBuildingHoursExceptions.
    ''' </summary>
    Private Sub calBuildingHoursExceptionsDateStart_DateValidated()
        Try
            If calBuildingHoursExceptionsDateEnd.DateSelected = Date.MinValue Then
                calBuildingHoursExceptionsDateEnd.DateSelected = calBuildingHoursExceptionsDateStart.DateSelected
            ElseIf calBuildingHoursExceptionsDateEnd.DateSelected < calBuildingHoursExceptionsDateStart.DateSelected Then
                calBuildingHoursExceptionsDateStart.DateSelected = calBuildingHoursExceptionsDateEnd.DateSelected
                SelectControl(calBuildingHoursExceptionsDateStart)
                Throw New Exception("Start Date cannot be later than End Date.", TELLERAException)
            End If
            blnRefreshBuildingHoursExceptions = True
            FillBuildingHoursExceptions()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The end date is checked only when it is set; the list is refilled only when a start date
    ''' exists.
    ''' </summary>
    Private Sub calBuildingHoursExceptionsDateEnd_DateValidated()
        Try
            If calBuildingHoursExceptionsDateEnd.DateSelected < calBuildingHoursExceptionsDateStart.DateSelected AndAlso calBuildingHoursExceptionsDateEnd.DateSelected <> Date.MinValue Then
                calBuildingHoursExceptionsDateEnd.DateSelected = calBuildingHoursExceptionsDateStart.DateSelected
                calBuildingHoursExceptionsDateEnd.Focus()
                Throw New Exception("End Date must be later than Start Date.", TELLERAException)
            End If
            If calBuildingHoursExceptionsDateStart.DateSelected <> Date.MinValue Then
                blnRefreshBuildingHoursExceptions = True
                FillBuildingHoursExceptions()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Recomputes building hours exceptions button state for the new selection.
    ''' </summary>
    Private Sub dgvBuildingHoursExceptions_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs)
        EnableBuildingHoursExceptionsButtons()
    End Sub

    ''' <summary>
    ''' The button and a double-click on a grid row both open the selected exception's booking.
    ''' </summary>
    Private Sub btnGoToBuildingHoursExceptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGoToBuildingHoursExceptions.Click, dgvBuildingHoursExceptions.DoubleClick
        GotoBuildingHoursExceptionsBooking()
    End Sub

    Private Sub btnRefreshBuildingHoursExceptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefreshBuildingHoursExceptions.Click
        blnRefreshBuildingHoursExceptions = True
        FillBuildingHoursExceptions()
    End Sub

#End Region 'Building Hours Exceptions

#Region "Run Query"

    ''' <summary>
    ''' The point is built from the button's own Left, Top and Height, so the menu drops just below
    ''' it; a button at Left 10, Top 5 and Height 23 opens the menu at (10, 28) within pnlResults.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExport.Click
        ctxExport.Show(pnlResults, New Point(btnExport.Left, btnExport.Top + btnExport.Height))
    End Sub

    ''' <summary>
    ''' Every selection change in the query list reloads the query, so moving through rows switches
    ''' queries without a click.
    ''' </summary>
    Private Sub dgvQueries_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgvQueries.SelectionChanged
        SetQuery()
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefresh.Click
        GetData()
    End Sub

    ''' <summary>
    ''' Time settings are applied before the simple filter is redrawn so that the filter shows the
    ''' new times.
    ''' </summary>
    Private Sub chkUseSpecificTimes_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkUseSpecificTimes.CheckedChanged
        SetTimes()
        SetFilterSimple()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        Try
            ' Printing needs a current query, since its description becomes the report title.
            If objCurrentFilter Is Nothing Then Exit Sub
            ' If no results have been loaded yet, the query runs first so the printout is not
            ' empty.
            If dgvResults.DataSource Is Nothing Then GetData()

            PrintList(objCurrentFilter.Description, dgvResults, txtReportComment.Text)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Typing a date by hand switches the dates combo to ChooseFromDatesList; blnSettingDates stops
    ''' that switch when the dates are being set by code.
    ''' </summary>
    Private Sub calDateStart_DateValidated() Handles calDateStart.DateValidated
        Try
            If Not blnSettingDates Then cboDates.SelectedValue = DatesType.ChooseFromDatesList
            ' Start and end are worked out first, then the specific times, then the filter text,
            ' so each step reads the values the step before it set.
            SetStartEndDates()
            SetSpecificTimes()
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the list tabs, an inverted range here shows a message box instead of throwing, so the
    ''' handler goes on and updates the filter with the corrected end date.
    ''' </summary>
    Private Sub calDateEnd_DateValidated() Handles calDateEnd.DateValidated
        Try
            If Not blnSettingDates Then cboDates.SelectedValue = DatesType.ChooseFromDatesList
            ' A cleared end date (Date.MinValue) is exempt, so clearing it causes no error.
            If calDateEnd.DateSelected < calDateStart.DateSelected AndAlso calDateEnd.DateSelected <> Date.MinValue Then
                MessageBox.Show("End Date cannot be earlier than Start Date", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                calDateEnd.DateSelected = calDateStart.DateSelected
                SelectControl(calDateEnd)
            End If
            SetSpecificTimes()
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#Region "Options"

    ''' <summary>
    ''' Toggles the option and then reloads the current query with the new setting.
    ''' </summary>
    Private Sub mnuIncludeComboRoomComponents_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuIncludeComboRoomComponents.Click
        Try
            mnuIncludeComboRoomComponents.Checked = Not mnuIncludeComboRoomComponents.Checked
            objCurrentFilter.IncludeComboRoomComponents = mnuIncludeComboRoomComponents.Checked
            ' The filter is cleared before Load is called with the filter's own ID, so the same
            ' query is rebuilt from scratch with the new setting.
            objCurrentFilter.Clear()
            objCurrentFilter.Load(objCurrentFilter.ID)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' One handler serves all five record-limit items, which behave like radio buttons.
    ''' </summary>
    Private Sub mnuNumber_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnu100.Click, mnu250.Click, mnu500.Click, mnu1000.Click, mnuUnlimited.Click
        Dim mnuSender As MenuItem = DirectCast(sender, MenuItem)
        mnuSender.Checked = True
        If mnuSender Is mnuUnlimited Then
            ' Unlimited is stored as 0, which FillForm maps back to the Unlimited item.
            TELLERAUser.QueryBuilderNumberOfRecords = 0
        Else
            ' The limit is parsed from the item's caption, so a caption of 250 stores 250;
            ' captions must stay plain numbers.
            TELLERAUser.QueryBuilderNumberOfRecords = CInt(mnuSender.Text)
        End If
        ' Every other item in the same menu is unchecked, leaving exactly one checked.
        For Each mnu As MenuItem In mnuSender.Parent.MenuItems
            If Not mnu Is mnuSender Then mnu.Checked = False
        Next
    End Sub

#End Region 'Options

    ''' <summary>
    ''' Both the commit and the validated event trigger SetDomain, so typed and picked values take
    ''' the same path.
    ''' </summary>
    Private Sub cboDomain_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboDomain.SelectionChangeCommitted, cboDomain.SelectedValueValidated
        SetDomain()
    End Sub

    Private Sub cboTerm_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboTerm.SelectionChangeCommitted, cboTerm.SelectedValueValidated
        Try
            ' If nothing valid is selected, the first item is selected so that the value read
            ' below is defined.
            If cboTerm.CheckValueSelected = Constants.EMSIDNothing Then cboTerm.SelectedIndex = 0
            Dim intTerm As Integer = CInt(cboTerm.SelectedValue)
            Dim strTerm As String = cboTerm.Text
            Dim objField As BrowseField = objCurrentFilter.FindField(BrowseFieldType.btRoomSecurityGroupValuesCoursesTerm, True)
            ' A value of -1 removes the term condition from the filter; any other value adds or
            ' updates it.
            If intTerm <> -1 Then
                If objField Is Nothing Then
                    ' The term field is created only once and marked as an advanced filter; later
                    ' picks reuse it, so the filter never holds a duplicate term condition.
                    objField = objCurrentFilter.AddField(New BrowseFieldAcademic(objCurrentFilter, BrowseFieldType.btRoomSecurityGroupValuesCoursesTerm, False), False)
                    objField.AdvancedFilter = True
                End If
                ' Sets an equality test on the term ID and passes the display text along; picking
                ' a term with value 7 gives Term Equal 7.
                objField.SetFilter(BrowseOperator.Equal, intTerm, Nothing, strTerm)
            Else
                If Not objField Is Nothing Then objCurrentFilter.RemoveField(objField)
            End If
            ' The filter text is redrawn on both paths, so removing the term shows up at once.
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboDates_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboDates.SelectionChangeCommitted, cboDates.SelectedValueValidated
        SetDates()
    End Sub

    Private Sub btnChart_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnChart.Click
        ChartData()
    End Sub

    Private Sub ExcelToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExcelToolStripMenuItem.Click
        Export(False)
    End Sub

    Private Sub XMLToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles XMLToolStripMenuItem.Click
        Export(True)
    End Sub

    Private Sub mnuSelectQueries_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSelectQueries.Click
        SelectQueries()
    End Sub

#End Region 'Run Query

#Region "Executive Overview"

    ''' <summary>
    ''' Both the commit and the validated events refresh the overview for the chosen type.
    ''' </summary>
    Private Sub cboOverviewType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboOverviewType.SelectionChangeCommitted, cboOverviewType.SelectedValueValidated
        FillExecutiveOverview()
    End Sub

    Private Sub calOverviewDate_DateValidated() Handles calOverviewDate.DateValidated
        FillExecutiveOverview()
    End Sub

    Private Sub btnToday_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnToday.Click
        Try
            ' Jumps to the offset "today" from GetTodayOffSet instead of the raw system date.
            calOverviewDate.DateSelected = GetTodayOffSet()
            FillExecutiveOverview()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnNextDay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNextDay.Click
        Try
            ' With no date chosen, stepping starts from the offset today, so Next shows tomorrow
            ' rather than a day after Date.MinValue.
            If calOverviewDate.DateSelected = Date.MinValue Then
                calOverviewDate.DateSelected = GetTodayOffSet.AddDays(1)
            Else
                calOverviewDate.DateSelected = calOverviewDate.DateSelected.AddDays(1)
            End If
            FillExecutiveOverview()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnPreviousDay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPreviousDay.Click
        Try
            ' Mirrors Next Day: an empty calendar steps back from the offset today.
            If calOverviewDate.DateSelected = Date.MinValue Then
                calOverviewDate.DateSelected = GetTodayOffSet.AddDays(-1)
            Else
                calOverviewDate.DateSelected = calOverviewDate.DateSelected.AddDays(-1)
            End If
            FillExecutiveOverview()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region 'Executive Overview

#Region "Common Functions"

    ''' <summary>
    ''' Applies the user's date and time formats to the grids, sets the query option menu from
    ''' stored preferences, sets captions from site titles, and then either starts the load timer or
    ''' shows the dashboard panel.
    ''' </summary>
    Private Sub FillForm()
        Try
            dgvWebRequests.DateFormat = TELLERAUser.FormatDateShort
            dgvWebRequests.TimeFormat = TELLERAUser.FormatDateTimeShort
            dgvCourses.TimeFormat = TELLERAUser.FormatTime
            dgvCrosslistValidation.TimeFormat = TELLERAUser.FormatTime
            dgvCourses.DateFormat = TELLERAUser.FormatDateShort
            dgvCrosslistValidation.DateFormat = TELLERAUser.FormatDateShort
            dgvNotified.DateFormat = TELLERAUser.FormatDateTimeShort

            'Run Query Tab
            'Options Menu
            mnuQueryOptions.ContextMenu = ctxOptions
            mnuIncludeComboRoomComponents.Checked = TELLERAUser.QueryBuilderIncludeComboRoomComponents
            ' Only 0, 100, 250, 500 and 1000 match a case; any other stored limit leaves all five
            ' items as they are.
            Select Case TELLERAUser.QueryBuilderNumberOfRecords
                Case 0
                    mnu100.Checked = False
                    mnu250.Checked = False
                    mnu500.Checked = False
                    mnu1000.Checked = False
                    mnuUnlimited.Checked = True
                Case 100
                    mnu100.Checked = True
                    mnu250.Checked = False
                    mnu500.Checked = False
                    mnu1000.Checked = False
                    mnuUnlimited.Checked = False
                Case 250
                    mnu100.Checked = False
                    mnu250.Checked = True
                    mnu500.Checked = False
                    mnu1000.Checked = False
                    mnuUnlimited.Checked = False
                Case 500
                    mnu100.Checked = False
                    mnu250.Checked = False
                    mnu500.Checked = True
                    mnu1000.Checked = False
                    mnuUnlimited.Checked = False
                Case 1000
                    mnu100.Checked = False
                    mnu250.Checked = False
                    mnu500.Checked = False
                    mnu1000.Checked = True
                    mnuUnlimited.Checked = False
            End Select

            ' Captions take the site's own singular names for buildings and rooms; the ampersand
            ' makes H the access key.
            btnBuildingHoursExceptions.Text = TELLERASettings.BuildingTitleSingular & " &Hours Exceptions"
            lblRoom.Text = TELLERASettings.RoomTitleSingular & ":"
            ' Both notification rules for the user and the Notifications license key are needed to
            ' start tmrLoad.
            If TELLERAUser.NotificationRulesExist AndAlso TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Notifications) Then
                tmrLoad.Enabled = True
            Else
                ' The handler is attached before Visible is set to True so that it sees this
                ' change.
                AddHandler splDashboard.VisibleChanged, AddressOf splDashboard_VisibleChanged
                splDashboard.Visible = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region 'Common Functions

End Class
