' Loads an AutomatedReport into an edit form and writes the user's choices back to it. The report
' source is either a saved (memorized) report, narrowed by report section and then report type, or
' a query-builder query, narrowed by query type. The form also holds a daily, weekly or monthly
' schedule, the execution time and time zone, the reporting period and the email recipients.
' FillForm reads from the views that SetFieldDataSources loads, so that method must run first.
' GetFieldValues copies the controls back, writing only the fields that belong to the chosen
' source, frequency and period. The DataViews kept in fields are shared state: the filter methods
' and event handlers change their RowFilter, and the email view is edited in place and handed to
' the object.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.LocalData
Imports TELLERA.SqlDtos

''' <summary>
''' Edit form for an AutomatedReport. All reads and writes go through TELLERAObject cast to that
''' type.
''' </summary>
Public Class frmAutomatedReportEdit
    Inherits EditForm
    ''' <summary>
    ''' Saved reports for the current user, with an added Section column. Its RowFilter is switched
    ''' by FilterMemorizedReports and briefly by FillForm's ID lookup, and the view backs
    ''' cboMemorizedReport.
    ''' </summary>
    Dim memorizedReports As DataView
    ''' <summary>
    ''' Report types built from the saved reports; FilterReportTypes narrows this view by section
    ''' and binds it to cboReportType.
    ''' </summary>
    Dim reportTypes As DataView
    ''' <summary>
    ''' Recipient addresses. The add and remove buttons edit this view in place, and GetFieldValues
    ''' assigns it to the object.
    ''' </summary>
    Dim dvwEmailAddresses As DataView
    ''' <summary>
    ''' Queries offered for reports; cbQueryType's handler sets the RowFilter by query type.
    ''' </summary>
    Dim queryReports As DataView
    ''' <summary>
    ''' Holds the query list's filter while FillForm narrows the view to one ID, so that filter is
    ''' restored afterwards.
    ''' </summary>
    Dim qrFilter As String

#Region "Constructors"

    ''' <summary>
    ''' Hands the report to the base form, which exposes it as TELLERAObject; the designer controls
    ''' are built afterwards.
    ''' </summary>
    Public Sub New(ByVal objAutomatedReport As AutomatedReport)
        MyBase.New(objAutomatedReport)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

#End Region

#Region "Form Methods"

    ''' <summary>
    ''' Copies the report into the controls. The section and type filters are applied before the
    ''' saved-report combo is set, because FilterMemorizedReports clears that combo's selection.
    ''' </summary>
    Protected Overloads Overrides Sub FillForm()
        ' Both stay 0 unless a saved-report row is found, which leaves the section and type combos
        ' unfiltered.
        Dim intReportSection As ReportSection
        Dim intReportID As Integer
        Try
            Cursor = Cursors.WaitCursor
            Call MyBase.FillForm()

            txtDescription.Text = CType(TELLERAObject, AutomatedReport).Description

            Call SetReportSection()
            gbQuery.Visible = False
            gbSavedReports.Visible = False
            'Check if report is associated with Query or SavedReport
            If CType(TELLERAObject, AutomatedReport).QueryBuilderID <> 0 Then
                gbQuery.Visible = True
                rbQuery.Checked = True
                qrFilter = queryReports.RowFilter
                ' Narrows the view to the linked query to read its FilterType, which preselects
                ' the matching query type.
                queryReports.RowFilter = "ID = " & CType(TELLERAObject, AutomatedReport).QueryBuilderID
                If queryReports.Count > 0 Then
                    Dim report As DataRowView = queryReports(0)
                    cbQueryType.SelectedValue = CInt(report.Item("FilterType"))
                End If
                queryReports.RowFilter = qrFilter
            ElseIf CType(TELLERAObject, AutomatedReport).MemorizedReportID <> 0 Then
                gbSavedReports.Visible = True
                rbSavedReport.Checked = True
                Dim filter As String = memorizedReports.RowFilter
                ' Looks up the linked saved report to get its computed Section and its ReportID,
                ' which drive the section and type filters below.
                memorizedReports.RowFilter = "ID = " & CType(TELLERAObject, AutomatedReport).MemorizedReportID
                If memorizedReports.Count > 0 Then
                    Dim report As DataRowView = memorizedReports(0)
                    intReportSection = report.Item("Section")
                    intReportID = report.Item("ReportID")
                End If
                memorizedReports.RowFilter = filter
            Else
                ' With neither link set, the form opens in saved-report mode.
                gbSavedReports.Visible = True
                rbSavedReport.Checked = True
            End If
            'End Check


            cboReportSection.SelectedValue = intReportSection
            ' The section chosen by SetReportSection has just been replaced by the saved report's
            ' section, or by 0. FilterReportTypes then filters the types by that section and
            ' preselects the report's type.
            Call FilterReportTypes(intReportID)

            ' Set last, after the filtering has cleared the saved-report combo. For a query, both
            ' combos are left with nothing selected except cboQuery.
            If CType(TELLERAObject, AutomatedReport).QueryBuilderID <> 0 Then
                cboQuery.SelectedValue = CType(TELLERAObject, AutomatedReport).QueryBuilderID
                cboMemorizedReport.SelectNothing()
            ElseIf CType(TELLERAObject, AutomatedReport).MemorizedReportID = Nothing Then
                cboMemorizedReport.SelectNothing()
                cboQuery.SelectNothing()
            Else
                cboMemorizedReport.SelectNothingFlag = False
                cboMemorizedReport.SelectedValue = CType(TELLERAObject, AutomatedReport).MemorizedReportID
            End If


            ' The handlers are attached only after the combos have been set in code, so the
            ' selections made above do not trigger refiltering.
            AddHandler cboReportSection.SelectedValueValidated, AddressOf cboReportSection_SelectionChangeCommitted
            AddHandler cboReportSection.SelectionChangeCommitted, AddressOf cboReportSection_SelectionChangeCommitted
            AddHandler cboReportType.SelectedValueValidated, AddressOf cboReportType_SelectionChangeCommitted
            AddHandler cboReportType.SelectionChangeCommitted, AddressOf cboReportType_SelectionChangeCommitted


            ' FrequencyType values 0, 1 and 2 select the daily, weekly and monthly options; any
            ' other value leaves every frequency option unchecked.
            Select Case CType(TELLERAObject, AutomatedReport).FrequencyType
                Case 0
                    rdoDaily.Checked = True
                    chkWeekdaysOnly.Checked = CType(TELLERAObject, AutomatedReport).WeekdaysOnly
                Case 1
                    rdoWeekly.Checked = True
                    numWeeks.Value = CType(TELLERAObject, AutomatedReport).WeekNumber
                    chkSunday.Checked = CType(TELLERAObject, AutomatedReport).Sunday
                    chkMonday.Checked = CType(TELLERAObject, AutomatedReport).Monday
                    chkTuesday.Checked = CType(TELLERAObject, AutomatedReport).Tuesday
                    chkWednesday.Checked = CType(TELLERAObject, AutomatedReport).Wednesday
                    chkThursday.Checked = CType(TELLERAObject, AutomatedReport).Thursday
                    chkFriday.Checked = CType(TELLERAObject, AutomatedReport).Friday
                    chkSaturday.Checked = CType(TELLERAObject, AutomatedReport).Saturday
                Case 2
                    rdoMonthly.Checked = True
                    If CType(TELLERAObject, AutomatedReport).LastDayOfMonth = True Then
                        rdoLastDayMonth.Checked = True
                    Else
                        rdoSpecificDay.Checked = True
                        numSpecificDay.Value = CType(TELLERAObject, AutomatedReport).DayOfMonth
                    End If
            End Select

            timExecutionTime.TimeSelected = CType(TELLERAObject, AutomatedReport).ExecutionTime
            cboTimeZone.SelectedValue = CType(TELLERAObject, AutomatedReport).TimeZoneID

            ' A LastExecution of Nothing means there is no execution to show, so the label is
            ' hidden.
            If CType(TELLERAObject, AutomatedReport).LastExecution = Nothing Then
                lblLastExecution.Visible = False
            Else
                Dim dtrTimeZone As DataRowView = CType(cboTimeZone.SelectedItem, DataRowView)
                Dim strAbbreviation As String = String.Empty
                Dim intMinutes As Integer = Nothing
                ' Without a selected time zone, the abbreviation stays empty and the offset stays
                ' 0.
                If Not dtrTimeZone Is Nothing Then
                    strAbbreviation = CType(Nz(dtrTimeZone.Item("Abbreviation"), String.Empty), String)


                    Dim dtrUTC As DataTableReader = Nothing
                    Dim cmd As TELLERA.Common.DataAccessComponent = New TELLERA.Common.DataAccessComponent

                    ' Reads this zone's offset in minutes for the period that covers the current
                    ' UTC time. If no row is returned, or the value does not parse as an integer,
                    ' the offset stays 0.
                    dtrUTC = cmd.ExecuteReader("SELECT Minutes FROM dbo.tblTimeZone AS TTZ WHERE ID = " & CInt(dtrTimeZone.Item("Id")) & " AND GETUTCDATE() BETWEEN GMTStartDate AND GMTEndDate")
                    If dtrUTC.Read Then
                        If Not Integer.TryParse(CType(dtrUTC("Minutes"), String), intMinutes) Then
                            intMinutes = 0
                        End If
                    End If
                    dtrUTC.Close()
                    cmd.Dispose()
                End If
                ' Rebuilds the last execution as its date plus the scheduled hour and minute, then
                ' subtracts the offset to get datUTCTime.
                Dim datExecData As DateTime = TELLERA.Common.Functions.DateOnly(CType(TELLERAObject, AutomatedReport).LastExecution)
                datExecData = datExecData.AddHours(CType(TELLERAObject, AutomatedReport).ExecutionTime.Hour)
                Dim datExecTime As DateTime = datExecData.AddMinutes(CType(TELLERAObject, AutomatedReport).ExecutionTime.Minute)
                Dim datUTCTime As DateTime = datExecTime.AddMinutes(-intMinutes)

                ' Comparing the yyyyMMdd integers compares calendar days. Example with an offset
                ' of -300: a 22:00 run on day 10 gives UTC 03:00 on day 11. Day 10 is earlier, so
                ' the shown time moves back to 22:00 on day 9. A positive offset moves the UTC
                ' time earlier, so it never triggers this.
                If Integer.Parse(datExecTime.ToString("yyyyMMdd")) < Integer.Parse(datUTCTime.ToString("yyyyMMdd")) Then
                    datExecTime = datExecTime.AddDays(-1)
                End If

                ' The zone abbreviation is appended in parentheses only when one was found.
                lblLastExecution.Text = "Last Executed: " & Format(datExecTime, Variables.TELLERAUser.FormatDateTimeShort) & IIf(strAbbreviation = String.Empty, String.Empty, " (" & strAbbreviation & ")")
            End If

            cboReportingPeriod.SelectedValue = CType(TELLERAObject, AutomatedReport).ReportingPeriod
            ' The day count and the include-date option apply only to the two day-range periods,
            ' so the panel is shown only for them.
            If cboReportingPeriod.SelectedValue = AutomatedReportPeriod.DayRangeEndingToday Or cboReportingPeriod.SelectedValue = AutomatedReportPeriod.DayRangeEndingYesterday Then
                pnlReportingPeriodSpecialSelections.Visible = True
                numReportingPeriodDays.Value = CType(TELLERAObject, AutomatedReport).ReportingPeriodDays
                chkIncludeReportDate.Checked = CType(TELLERAObject, AutomatedReport).IncludeReportDate
            End If

            ' Reuses a view already on the object, such as one assigned by GetFieldValues;
            ' otherwise it loads the stored addresses for this report ID.
            If Not CType(TELLERAObject, AutomatedReport).EmailAddresses Is Nothing Then
                dvwEmailAddresses = CType(TELLERAObject, AutomatedReport).EmailAddresses
            Else
                dvwEmailAddresses = TELLERA.Common.List.AutomatedReportEmailAddresses(CType(TELLERAObject, AutomatedReport).ID)
            End If

            ' btnRemove_Click deletes rows through this view, which needs AllowDelete.
            dvwEmailAddresses.AllowDelete = True
            Call FillEmailAddresses()
            txtEmailFrom.Text = CType(TELLERAObject, AutomatedReport).EmailFrom
            txtEmailSubjectLine.Text = CType(TELLERAObject, AutomatedReport).EmailSubjectLine
            ' Legend text for the %1% placeholder.
            lblLegend.Text = "%1% = Reporting Period" & vbCrLf

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Loads every list the form binds to. If the user has no saved reports,
    ''' NoMemorizedReportsMessage closes the form, but the remaining lists are still loaded.
    ''' </summary>
    Protected Overloads Overrides Sub SetFieldDataSources()
        Try
            Call MyBase.SetFieldDataSources()

            'get userDefined memorizedReports
            memorizedReports = TELLERA.Common.List.MemorizedReports(Variables.TELLERAUser.ID, Variables.TELLERAUser.Type)
            ' The Section column must exist on the saved-report rows before the section list and
            ' the type list are built from that view.
            InitializeMemorizedReports()
            NoMemorizedReportsMessage(memorizedReports)
            cboReportSection.DataSource = TELLERA.Common.LocalList.AutomatedReportSections(memorizedReports)

            'include names of both User Defined and K Prompt reports for automated processing
            reportTypes = TELLERA.Common.LocalList.AutomatedReportTypes(memorizedReports)

            cboTimeZone.DataSource = TELLERA.Common.List.TimeZones(True, False, False)
            cboReportingPeriod.DataSource = TELLERA.Common.LocalList.AutomatedReportPeriods()

            queryReports = TELLERA.Common.List.QueryBuilderForReports(Variables.TELLERAUser.ID, False, True)
            ' The combo is bound to the view itself, so RowFilter changes made by cbQueryType's
            ' handler show up in cboQuery.
            cboQuery.DataSource = queryReports
            cbQueryType.DataSource = TELLERA.Common.List.QueryTypesForReports()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the control values back into the report. Only one source is kept, and the other ID is
    ''' set to 0. Fields of the frequencies and periods that were not chosen are not written, so
    ''' they keep whatever the object already held.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()

        Call MyBase.GetFieldValues()

        CType(TELLERAObject, AutomatedReport).Description = txtDescription.Text
        If rbSavedReport.Checked = True Then
            CType(TELLERAObject, AutomatedReport).MemorizedReportID = cboMemorizedReport.CheckValueSelected
            CType(TELLERAObject, AutomatedReport).QueryBuilderID = 0
        Else
            CType(TELLERAObject, AutomatedReport).QueryBuilderID = cboQuery.SelectedValue
            CType(TELLERAObject, AutomatedReport).MemorizedReportID = 0
        End If
        If rdoDaily.Checked = True Then
            CType(TELLERAObject, AutomatedReport).FrequencyType = ExecutionFrequency.Daily
            CType(TELLERAObject, AutomatedReport).WeekdaysOnly = chkWeekdaysOnly.Checked
        ElseIf rdoWeekly.Checked = True Then
            CType(TELLERAObject, AutomatedReport).FrequencyType = ExecutionFrequency.Weekly
            CType(TELLERAObject, AutomatedReport).WeekNumber = numWeeks.Value
            CType(TELLERAObject, AutomatedReport).Sunday = chkSunday.Checked
            CType(TELLERAObject, AutomatedReport).Monday = chkMonday.Checked
            CType(TELLERAObject, AutomatedReport).Tuesday = chkTuesday.Checked
            CType(TELLERAObject, AutomatedReport).Wednesday = chkWednesday.Checked
            CType(TELLERAObject, AutomatedReport).Thursday = chkThursday.Checked
            CType(TELLERAObject, AutomatedReport).Friday = chkFriday.Checked
            CType(TELLERAObject, AutomatedReport).Saturday = chkSaturday.Checked
        ElseIf rdoMonthly.Checked = True Then
            CType(TELLERAObject, AutomatedReport).FrequencyType = ExecutionFrequency.Monthly
            ' When LastDayOfMonth is set, DayOfMonth is left unchanged.
            CType(TELLERAObject, AutomatedReport).LastDayOfMonth = rdoLastDayMonth.Checked
            If Not rdoLastDayMonth.Checked Then
                CType(TELLERAObject, AutomatedReport).DayOfMonth = numSpecificDay.Value
            End If
        End If

        CType(TELLERAObject, AutomatedReport).ExecutionTime = timExecutionTime.TimeSelected
        CType(TELLERAObject, AutomatedReport).TimeZoneID = cboTimeZone.CheckValueSelected

        CType(TELLERAObject, AutomatedReport).ReportingPeriod = cboReportingPeriod.CheckValueSelected
        If cboReportingPeriod.SelectedValue = AutomatedReportPeriod.DayRangeEndingToday Or cboReportingPeriod.SelectedValue = AutomatedReportPeriod.DayRangeEndingYesterday Then
            CType(TELLERAObject, AutomatedReport).ReportingPeriodDays = numReportingPeriodDays.Value
            CType(TELLERAObject, AutomatedReport).IncludeReportDate = chkIncludeReportDate.Checked
        End If
        ' Stores the view itself, including any pending added or deleted rows.
        CType(TELLERAObject, AutomatedReport).EmailAddresses = dvwEmailAddresses
        CType(TELLERAObject, AutomatedReport).EmailSubjectLine = txtEmailSubjectLine.Text
        CType(TELLERAObject, AutomatedReport).EmailFrom = txtEmailFrom.Text

    End Sub

    ''' <summary>
    ''' Adds a Section column to the table behind the saved reports and fills each row from its
    ''' ReportID through GetReportSectionByReportType. This lets rows be filtered by section.
    ''' Because the column is added to the table, every view over that table sees it.
    ''' </summary>
    Private Sub InitializeMemorizedReports()
        Try
            Dim dtbReports As DataTable = memorizedReports.Table
            dtbReports.Columns.Add("Section", GetType(System.Int32))

            For Each drReport As DataRow In dtbReports.Rows
                drReport.Item("Section") = GetReportSectionByReportType(CType(drReport.Item("ReportID"), ReportType))
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Picks a section by testing ReportID against ReportSectionDaily, ReportSectionSales and
    ''' ReportSectionStatistics in that order. If the ID is defined in more than one, the last match
    ''' wins. If it is defined in none, the combo is left as it is.
    ''' </summary>
    Private Sub SetReportSection()
        Try
            If [Enum].IsDefined(GetType(ReportSectionDaily), Convert.ToInt32(CType(TELLERAObject, AutomatedReport).ReportID)) Then
                cboReportSection.SelectedValue = ReportSection.Daily
            End If

            If [Enum].IsDefined(GetType(ReportSectionSales), Convert.ToInt32(CType(TELLERAObject, AutomatedReport).ReportID)) Then
                cboReportSection.SelectedValue = ReportSection.Sales
            End If

            If [Enum].IsDefined(GetType(ReportSectionStatistics), Convert.ToInt32(CType(TELLERAObject, AutomatedReport).ReportID)) Then
                cboReportSection.SelectedValue = ReportSection.Statistics
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows an error list and closes the form when the view has no rows; otherwise it does
    ''' nothing. The parameter hides the field of the same name.
    ''' </summary>
    Private Sub NoMemorizedReportsMessage(ByVal memorizedReports As DataView)
        Try
            Dim strMessage As String = "No Saved Report records exist for this User."
            Dim objErrors As ErrorList = New ErrorList

            If memorizedReports.Count = 0 Then objErrors.Add(strMessage)

            If objErrors.ErrorsExist Then
                objErrors.Show()
                objErrors = Nothing
                Me.Close()
                Exit Sub
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Refilters the report types by the selected section and preselects intReportTypeID, then
    ''' refilters the saved reports. The cboReportType handlers are detached while the data source
    ''' and selection change, so those assignments do not run FilterMemorizedReports by themselves.
    ''' They are reattached at the end.
    ''' </summary>
    Private Sub FilterReportTypes(ByVal intReportTypeID As Integer)
        Try
            RemoveHandler cboReportType.SelectedValueValidated, AddressOf cboReportType_SelectionChangeCommitted
            RemoveHandler cboReportType.SelectionChangeCommitted, AddressOf cboReportType_SelectionChangeCommitted

            If cboReportSection.SelectedValue = 0 Then
                reportTypes.RowFilter = String.Empty
            Else
                ' Rows with Section 0 are kept with every section. Example: section 2 gives
                ' "Section = 2 OR Section = 0".
                reportTypes.RowFilter = "Section = " & cboReportSection.SelectedValue & " OR Section = " & 0

            End If


            cboReportType.DataSource = reportTypes

            cboReportType.SelectedValue = intReportTypeID

            Call FilterMemorizedReports(intReportTypeID)

            AddHandler cboReportType.SelectedValueValidated, AddressOf cboReportType_SelectionChangeCommitted
            AddHandler cboReportType.SelectionChangeCommitted, AddressOf cboReportType_SelectionChangeCommitted
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The report type outranks the section. With type 5, only rows with ReportID 5 show; with type
    ''' 0 and section 3, rows with Section 3 show; with both at 0, every row shows. The saved-report
    ''' selection is then cleared, so callers must set it again afterwards.
    ''' </summary>
    Private Sub FilterMemorizedReports(ByVal intReportTypeID As Integer)
        Try
            Dim intReportSectionID As Integer = cboReportSection.SelectedValue

            If intReportTypeID = 0 Then
                If intReportSectionID = 0 Then
                    memorizedReports.RowFilter = String.Empty
                Else
                    memorizedReports.RowFilter = "Section = " & intReportSectionID.ToString
                End If
            Else
                memorizedReports.RowFilter = "ReportID = " & intReportTypeID.ToString
            End If
            cboMemorizedReport.DataSource = memorizedReports
            cboMemorizedReport.SelectNothing()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds the grid to the full address view and puts the row count in the column header.
    ''' Clearing RowFilter undoes the single-address filter that btnRemove_Click leaves behind.
    ''' </summary>
    Private Sub FillEmailAddresses()
        Try
            Cursor = Cursors.WaitCursor
            dvwEmailAddresses.RowFilter = String.Empty

            dgvEmailAddresses.DataSource = dvwEmailAddresses

            dgvEmailAddresses.Columns(0).HeaderText = "Email Address (" & dgvEmailAddresses.Rows.Count & ")"

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Counts the checked days and disables numWeeks when more than one is checked. This matches
    ''' the day handler, which keeps a single day when numWeeks is above 1.
    ''' </summary>
    Private Sub DisableNumWeeks()
        Try
            Dim intChecked As Integer
            If chkMonday.Checked = True Then intChecked += 1
            If chkTuesday.Checked = True Then intChecked += 1
            If chkWednesday.Checked = True Then intChecked += 1
            If chkThursday.Checked = True Then intChecked += 1
            If chkFriday.Checked = True Then intChecked += 1
            If chkSaturday.Checked = True Then intChecked += 1
            If chkSunday.Checked = True Then intChecked += 1

            If intChecked > 1 Then
                numWeeks.Enabled = False
            Else
                numWeeks.Enabled = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Form Events"

    ''' <summary>
    ''' Changing the section resets the type to 0, which also refilters the saved reports and clears
    ''' their selection.
    ''' </summary>
    Private Sub cboReportSection_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FilterReportTypes(0)
    End Sub

    Private Sub cboReportType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
        Call FilterMemorizedReports(cboReportType.SelectedValue)
    End Sub

    ''' <summary>
    ''' Shows the days panel only for the two day-range periods; otherwise it is hidden, and its
    ''' values are kept.
    ''' </summary>
    Private Sub cboReportingPeriod_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReportingPeriod.SelectionChangeCommitted, cboReportingPeriod.SelectedValueValidated
        Try
            If cboReportingPeriod.SelectedValue = AutomatedReportPeriod.DayRangeEndingToday Or cboReportingPeriod.SelectedValue = AutomatedReportPeriod.DayRangeEndingYesterday Then
                pnlReportingPeriodSpecialSelections.Visible = True
            Else
                pnlReportingPeriodSpecialSelections.Visible = False
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' One handler serves the three frequency buttons and shows the matching panel. The one-day
    ''' note is hidden for daily and monthly. For weekly, it is shown only when numWeeks is above 1
    ''' and is left as it was otherwise.
    ''' </summary>
    Private Sub rdoDaily_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDaily.CheckedChanged, rdoWeekly.CheckedChanged, rdoMonthly.CheckedChanged
        Try
            pnlDaily.Visible = rdoDaily.Checked
            pnlWeekly.Visible = rdoWeekly.Checked
            pnlMonthly.Visible = rdoMonthly.Checked
            If rdoDaily.Checked = True Or rdoMonthly.Checked = True Then
                lblOneDayOfWeek.Visible = False
            End If
            If rdoWeekly.Checked = True Then
                ' numWeeks.Text is a string compared with a number, so it is converted at run
                ' time. Non-numeric text throws, and the exception goes to ErrorHandler.
                If numWeeks.Text > 1 Then
                    lblOneDayOfWeek.Visible = True
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rdoLastDayMonth_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoSpecificDay.CheckedChanged, rdoLastDayMonth.CheckedChanged
        Try
            ' The day number is shown only when a specific day is chosen.
            numSpecificDay.Visible = rdoSpecificDay.Checked

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' An empty box opens the attendee picker and adds each picked attendee's "Email Address"
    ''' value; otherwise, the typed text is added. Addresses are not checked for duplicates or
    ''' format.
    ''' </summary>
    Private Sub btnAddEmailAddress_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddEmailAddress.Click
        Dim drwEmailAddress As DataRow
        Dim dlgAttendeePicker As frmAttendeePicker


        Try
            If txtEmailAddress.Text = String.Empty Then
                dlgAttendeePicker = New frmAttendeePicker
                If dlgAttendeePicker.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    For Each drvReceiver As DataRowView In dlgAttendeePicker.SelectedAttendees
                        drwEmailAddress = dvwEmailAddresses.Table.NewRow()
                        drwEmailAddress.Item("EmailAddress") = drvReceiver.Item("Email Address")
                        dvwEmailAddresses.Table.Rows.Add(drwEmailAddress)
                    Next
                End If
            Else
                drwEmailAddress = dvwEmailAddresses.Table.NewRow()
                drwEmailAddress.Item("EmailAddress") = txtEmailAddress.Text
                dvwEmailAddresses.Table.Rows.Add(drwEmailAddress)
                ' AcceptChanges accepts every pending change in the table. Rows deleted earlier by
                ' btnRemove_Click are dropped, and rows added through the picker become unchanged
                ' rows.
                dvwEmailAddresses.Table.AcceptChanges()
            End If

            ' The grid is refreshed, then the box is cleared and focused for the next entry.
            Call FillEmailAddresses()
            txtEmailAddress.Text = String.Empty
            txtEmailAddress.Focus()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the selected addresses into a list first, because deleting rows would change the
    ''' grid's selection while it is being walked.
    ''' </summary>
    Private Sub btnRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemove.Click
        Dim strEmails As List(Of String)

        Try
            ' With nothing selected, the throw sends the message to ErrorHandler and ends the
            ' click.
            If dgvEmailAddresses.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            strEmails = New List(Of String)
            For Each dgvrSelected As DataGridViewRow In dgvEmailAddresses.SelectedRows
                strEmails.Add(dgvrSelected.Cells(0).Value)
            Next

            For Each strEmail As String In strEmails
                ' Single quotes are doubled to fit the RowFilter string literal; for example, a'b
                ' becomes 'a''b'. Only the first matching row is deleted for each selected entry,
                ' and an address that is no longer present is skipped.
                dvwEmailAddresses.RowFilter = "EmailAddress = '" & strEmail.Replace("'", "''") & "'"
                If dvwEmailAddresses.Count = 0 Then Continue For
                dvwEmailAddresses.Item(0).Delete()
            Next

            ' FillEmailAddresses also clears the filter the loop left behind.
            Call FillEmailAddresses()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pressing Enter while typing an address triggers the add button.
    ''' </summary>
    Private Sub txtEmailAddress_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmailAddress.Enter
        Try
            'add email
            Me.AcceptButton = btnAddEmailAddress

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' While numWeeks is above 1, checking any day unchecks the other six, so a multi-week schedule
    ''' keeps one day. The day is found by the sender's caption, so the checkbox captions must match
    ''' these names. Each uncheck raises this handler again, but Checked is then False, so nothing
    ''' more happens. With numWeeks at 1 or less, DisableNumWeeks locks numWeeks once two or more
    ''' days are checked.
    ''' </summary>
    Private Sub chkMonday_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMonday.CheckedChanged, chkTuesday.CheckedChanged, chkWednesday.CheckedChanged, chkThursday.CheckedChanged, chkFriday.CheckedChanged, chkSaturday.CheckedChanged, chkSunday.CheckedChanged
        Try

            If numWeeks.Text > 1 Then
                If sender.Text = "Monday" AndAlso sender.Checked = True Then
                    chkTuesday.Checked = False
                    chkWednesday.Checked = False
                    chkThursday.Checked = False
                    chkFriday.Checked = False
                    chkSaturday.Checked = False
                    chkSunday.Checked = False
                ElseIf sender.Text = "Tuesday" AndAlso sender.Checked = True Then
                    chkMonday.Checked = False
                    chkWednesday.Checked = False
                    chkThursday.Checked = False
                    chkFriday.Checked = False
                    chkSaturday.Checked = False
                    chkSunday.Checked = False
                ElseIf sender.Text = "Wednesday" AndAlso sender.Checked = True Then
                    chkMonday.Checked = False
                    chkTuesday.Checked = False
                    chkThursday.Checked = False
                    chkFriday.Checked = False
                    chkSaturday.Checked = False
                    chkSunday.Checked = False
                ElseIf sender.Text = "Thursday" AndAlso sender.Checked = True Then
                    chkMonday.Checked = False
                    chkTuesday.Checked = False
                    chkWednesday.Checked = False
                    chkFriday.Checked = False
                    chkSaturday.Checked = False
                    chkSunday.Checked = False
                ElseIf sender.Text = "Friday" AndAlso sender.Checked = True Then
                    chkMonday.Checked = False
                    chkTuesday.Checked = False
                    chkWednesday.Checked = False
                    chkThursday.Checked = False
                    chkSaturday.Checked = False
                    chkSunday.Checked = False
                ElseIf sender.Text = "Saturday" AndAlso sender.Checked = True Then
                    chkMonday.Checked = False
                    chkTuesday.Checked = False
                    chkWednesday.Checked = False
                    chkThursday.Checked = False
                    chkFriday.Checked = False
                    chkSunday.Checked = False
                ElseIf sender.Text = "Sunday" AndAlso sender.Checked = True Then
                    chkMonday.Checked = False
                    chkTuesday.Checked = False
                    chkWednesday.Checked = False
                    chkThursday.Checked = False
                    chkFriday.Checked = False
                    chkSaturday.Checked = False
                End If
            Else
                'counts checkboxes
                DisableNumWeeks()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Empty text is left alone. Text that does not parse as an integer is reset to "1", which
    ''' raises this handler again. The one-day note shows for values above 1.
    ''' </summary>
    Private Sub numWeeks_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numWeeks.TextChanged
        Try
            If numWeeks.Text.Trim.Length > 0 Then
                Dim intValue As Integer = 0
                If Integer.TryParse(numWeeks.Text, intValue) Then

                    If numWeeks.Text > 1 Then
                        lblOneDayOfWeek.Visible = True
                    Else
                        lblOneDayOfWeek.Visible = False
                    End If
                Else
                    numWeeks.Text = "1"
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' A value of -9999 clears the filter, so every query shows. Any other type shows queries of
    ''' that type plus those with FilterType -1.
    ''' </summary>
    Private Sub cbQueryType_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cbQueryType.SelectionChangeCommitted
        If cbQueryType.SelectedValue <> -9999 Then
            queryReports.RowFilter = " FilterType=" & cbQueryType.SelectedValue & " OR FilterType=-1"
        Else
            queryReports.RowFilter = ""
        End If
    End Sub

    ''' <summary>
    ''' Handles both source buttons: it shows the matching group and clears the other mode's
    ''' selections. Query mode sets the section and type to -1 and the saved report to 0.
    ''' Saved-report mode sets the query to 0 and the query type to -9999.
    ''' </summary>
    Private Sub rbQuery_CheckedChanged(sender As Object, e As EventArgs) Handles rbQuery.CheckedChanged, rbSavedReport.CheckedChanged
        gbQuery.Visible = False
        gbSavedReports.Visible = False
        If rbQuery.Checked Then
            gbQuery.Visible = True
            cboReportType.SelectedValue = -1
            cboReportSection.SelectedValue = -1
            cboMemorizedReport.SelectedValue = 0
        Else
            gbSavedReports.Visible = True
            cboQuery.SelectedValue = 0
            cbQueryType.SelectedValue = -9999
        End If
    End Sub

#End Region

End Class
