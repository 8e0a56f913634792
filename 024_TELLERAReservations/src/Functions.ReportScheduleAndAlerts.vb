' Decides from stored schedule settings whether an automated report is due, works out the date
' range it should cover, and renders the report as a PDF or Excel file in a new temporary folder.
' It also holds helpers that look up check-in visitors and that check for or show alerts.
' AutomatedReportReadyToSend opens its own connection and returns a ReadyToSendAndToday holding
' the due flag and an effective "today", which may have been moved forward for Friday runs.
' CalculateReportingPeriod turns such a date into a StartAndEndDates spanning whole days, the type
' that FormatSubjectLine, BuildAttachment and BuildQueryBuilderAttachment take. BuildAttachment
' builds the report object through GetActiveReport, while the query-builder path runs saved SQL
' into a grid and exports that.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls
Imports TELLERA.Configuration
Imports TELLERA.Outlook
Imports System.Web.Services
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Kernel
Imports TELLERA.Common
Imports TELLERA.License
Imports TELLERA.Client.Core
Imports TELLERA.AppFacadeTranslator
Imports System.IO
Imports DevExpress.XtraPrinting
Imports System.Runtime.InteropServices
Imports System.Runtime.CompilerServices
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports TELLERA.Reports
Imports TELLERA.Common.BaseObjects.Globals
Imports DataDynamics.ActiveReports.Export
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.QueryRequestDtos

Partial Public Class Functions
#Region "CheckIn"
    ''' <summary>
    ''' Returns the visitors tied to a service order from a stored procedure, passing "VisitorName"
    ''' as the Retrieve argument after the procedure name. The caller's connection is used and left
    ''' open. Any exception is logged through LogEmailNotificationError and Nothing is returned, so
    ''' callers must check for Nothing before using the view.
    ''' </summary>
    Public Shared Function GetVisitorCheckInVisitors(intServiceOrderID As Integer, cnn As SqlClient.SqlConnection) As DataView
        Try
            Dim da As New TELLERA.Common.DataAccessComponent
            Dim prmCollection As SqlClient.SqlParameterCollection = da.ParameterCollection
            prmCollection.Add("@ServiceOrderID", SqlDbType.Int).Value = intServiceOrderID

            Dim dvVisitors = da.Retrieve(cnn, "tellera_RES_Notifications_VisitorCheckIn_Visitors", "VisitorName", prmCollection)

            da.Dispose()
            prmCollection = Nothing

            Return dvVisitors

        Catch ex As Exception
            LogEmailNotificationError(ex)

            Return Nothing
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Works out whether an automated report is due right now. It builds its own connection from
    ''' the server, database and authentication mode, reads one settings row, and applies the rule
    ''' for the row's frequency type. The result carries the due flag and the date-time the report
    ''' should treat as today, which is the kind of value CalculateReportingPeriod takes.
    ''' </summary>
    Public Shared Function AutomatedReportReadyToSend(ByVal intAutomatedReportID As Integer, ByVal strServer As String, ByVal strDatabase As String, ByVal intConnectionMode As DatabaseConnectionMode)
        Dim blnReadyToSend As Boolean
        Dim dteLastRan As Date
        Dim dac As New TELLERA.Common.DataAccessComponent
        Dim prmCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection
        Dim readyToSend = New ReadyToSendAndToday()
        Dim cnn As SqlClient.SqlConnection

        ' TELLERA authentication builds the string through TempConnectionString; every other mode
        ' connects with Windows integrated security (SSPI).
        If intConnectionMode = DatabaseConnectionMode.TELLERAAuthentication Then
            cnn = New SqlClient.SqlConnection(TELLERA.Common.DataAccessComponent.TempConnectionString(strServer, strDatabase, True))
        Else
            cnn = New SqlClient.SqlConnection("Data Source=" & strServer & ";Integrated Security=SSPI;Initial Catalog=" & strDatabase)
        End If
        cnn.Open()

        prmCollection.Add("@AutomatedReportID", SqlDbType.Int).Value = intAutomatedReportID

        Dim reportSettings = dac.Retrieve(cnn, "tellera_RES_GetAutomatedReportSettings", prmCollection)

        ' The current moment comes from the settings row's Today column rather than the local
        ' clock, so the comparisons below are against that value. The procedure must return at
        ' least one row or indexing row 0 throws.
        Dim dteToday As Date = reportSettings(0)("Today")
        Dim intFrequencyType As ExecutionFrequency = reportSettings(0)("FrequencyType")
        Dim dteExecutionTime As Date = reportSettings(0)("ExecutionTime")
        Dim tsExecutionTimeOnly As TimeSpan = dteExecutionTime.TimeOfDay
        ' ReportingPeriod is optional in the result set; when the column is missing the period
        ' stays 0, which only matters for the Friday adjustment below.
        Dim intReportingPeriod As AutomatedReportPeriod = 0
        If reportSettings(0).DataView.Table.Columns.Contains("ReportingPeriod") Then
            intReportingPeriod = reportSettings(0)("ReportingPeriod")
        End If

        ' A null LastExecution becomes an empty string here and leaves dteLastRan at Nothing
        ' (Date.MinValue), which reads as "never ran". Otherwise only the date part is kept, so
        ' comparisons are by calendar day.
        If reportSettings(0)("LastExecution").ToString <> String.Empty Then
            Dim dte As Date = reportSettings(0)("LastExecution")
            dteLastRan = dte.Date
        End If

        Dim tsCutoffTime As TimeSpan

        If intFrequencyType = ExecutionFrequency.Daily Then
            'If execution time is 11:00 AM, report will be considered ready to send if
            'the current time is between 11:00 - 11:02 AM and the report hasn't
            'already been sent.
            tsCutoffTime = tsExecutionTimeOnly.Add(New TimeSpan(0, 2, 0))

            ' Both comparisons are strict, so exactly the execution time or exactly two minutes
            ' after it does not qualify. The second clause already covers the never-ran case,
            ' since MinValue is earlier than any date. Example: last run yesterday, execution
            ' 11:00, now 11:01:30 gives True; now 11:02:10 gives False.
            If (dteLastRan = Nothing And tsExecutionTimeOnly < dteToday.TimeOfDay And tsCutoffTime > dteToday.TimeOfDay) _
               Or (dteLastRan < dteToday.Date And tsExecutionTimeOnly < dteToday.TimeOfDay And tsCutoffTime > dteToday.TimeOfDay) Then

                ' With WeekdaysOnly set, Saturday and Sunday never send, even inside the window.
                If CBool(reportSettings(0)("WeekdaysOnly")) = True Then
                    If dteToday.DayOfWeek <> DayOfWeek.Saturday AndAlso dteToday.DayOfWeek <> DayOfWeek.Sunday Then
                        blnReadyToSend = True

                        ' On a Friday with a Tomorrow reporting period, the returned today is
                        ' pushed two days to Sunday, so a "tomorrow" range computed from it lands
                        ' on Monday instead of Saturday. The time of day is kept. This shift
                        ' happens only for daily, weekdays-only schedules.
                        If dteToday.DayOfWeek = DayOfWeek.Friday AndAlso intReportingPeriod = AutomatedReportPeriod.Tomorrow Then
                            dteToday = dteToday.AddDays(2)
                        End If
                    End If
                Else
                    blnReadyToSend = True
                End If
            End If
        ElseIf intFrequencyType = ExecutionFrequency.Weekly Then

            ' WeekNumber sets the minimum gap in days since the last run: 1 needs at least one
            ' day, while 2, 3 and 4 need 14, 21 and 28. Any other value leaves the report not due.
            Dim intWeekNumber As Integer = CInt(reportSettings(0)("WeekNumber"))
            Dim blnMonday As Boolean = CBool(reportSettings(0)("Monday"))
            Dim blnTuesday As Boolean = CBool(reportSettings(0)("Tuesday"))
            Dim blnWednesday As Boolean = CBool(reportSettings(0)("Wednesday"))
            Dim blnThursday As Boolean = CBool(reportSettings(0)("Thursday"))
            Dim blnFriday As Boolean = CBool(reportSettings(0)("Friday"))
            Dim blnSaturday As Boolean = CBool(reportSettings(0)("Saturday"))
            Dim blnSunday As Boolean = CBool(reportSettings(0)("Sunday"))
            ' Whole days between today and the last run date. When the report never ran,
            ' dteLastRan is MinValue and the gap is large enough to pass every threshold.
            Dim intDaysDifference As Integer = (dteToday.Date - dteLastRan).Days

            Select Case intWeekNumber
                Case 1
                    blnReadyToSend = WeeklyFreqDayCheck(dteToday, intDaysDifference, tsExecutionTimeOnly, 1, blnMonday, blnTuesday, blnWednesday, blnThursday, blnFriday, blnSaturday, blnSunday)
                Case 2
                    blnReadyToSend = WeeklyFreqDayCheck(dteToday, intDaysDifference, tsExecutionTimeOnly, 14, blnMonday, blnTuesday, blnWednesday, blnThursday, blnFriday, blnSaturday, blnSunday)
                Case 3
                    blnReadyToSend = WeeklyFreqDayCheck(dteToday, intDaysDifference, tsExecutionTimeOnly, 21, blnMonday, blnTuesday, blnWednesday, blnThursday, blnFriday, blnSaturday, blnSunday)
                Case 4
                    blnReadyToSend = WeeklyFreqDayCheck(dteToday, intDaysDifference, tsExecutionTimeOnly, 28, blnMonday, blnTuesday, blnWednesday, blnThursday, blnFriday, blnSaturday, blnSunday)
                Case Else

            End Select

        ElseIf intFrequencyType = ExecutionFrequency.Monthly Then

            ' Monthly schedules send at most once per calendar day, and only after the execution
            ' time has passed, with no two-minute window.
            If dteLastRan <> dteToday.Date Then
                If CType(reportSettings(0)("LastDayOfMonth"), Boolean) Then
                    ' Day 0 of next month is the last day of this month; in a 30-day month it is
                    ' the 30th, and for December month 13 rolls over so the result is December 31.
                    ' Year and month here come from the local clock (Now), not from dteToday.
                    Dim dte As System.DateTime = DateSerial(Now.Year, Now.Month + 1, 0)

                    If dteToday.Date = dte And dteExecutionTime.TimeOfDay < dteToday.TimeOfDay Then
                        blnReadyToSend = True
                    End If
                Else
                    ' A DayOfMonth larger than the current month's length never matches, so such a
                    ' report does not send that month.
                    Dim intDayOfMonth As Integer = reportSettings(0)("DayOfMonth")

                    If dteToday.Day = intDayOfMonth And dteExecutionTime.TimeOfDay < dteToday.TimeOfDay Then
                        blnReadyToSend = True
                    End If
                End If
            End If
        End If

        readyToSend.DteToday = dteToday
        readyToSend.BlnReadyToSend = blnReadyToSend

        dac.Dispose()
        prmCollection.Clear()
        cnn.Dispose()

        Return readyToSend
    End Function

    ''' <summary>
    ''' True only when at least daysInWeek days have passed since the last run, today's weekday is
    ''' one of the flagged days, and the current time is past the execution time. Example: with
    ''' daysInWeek 14, a flagged Monday 10 days after the last run returns False; at 14 days it
    ''' returns True once the clock passes the execution time.
    ''' </summary>
    Private Shared Function WeeklyFreqDayCheck(ByVal today As Date, ByVal intDaysDifference As Integer, ByVal executionTimeOnly As TimeSpan, _
                                      ByVal daysInWeek As Integer, ByVal blnMonday As Boolean, ByVal blnTuesday As Boolean, _
                                      ByVal blnWednesday As Boolean, ByVal blnThursday As Boolean, ByVal blnFriday As Boolean, _
                                      ByVal blnSaturday As Boolean, ByVal blnSunday As Boolean) As Boolean
        Dim blnCheck As Boolean
        If intDaysDifference >= daysInWeek Then
            If blnMonday And today.DayOfWeek = DayOfWeek.Monday AndAlso today.TimeOfDay > executionTimeOnly Then
                blnCheck = True
            End If
            If blnTuesday And today.DayOfWeek = DayOfWeek.Tuesday AndAlso today.TimeOfDay > executionTimeOnly Then
                blnCheck = True
            End If
            If blnWednesday And today.DayOfWeek = DayOfWeek.Wednesday AndAlso today.TimeOfDay > executionTimeOnly Then
                blnCheck = True
            End If
            If blnThursday And today.DayOfWeek = DayOfWeek.Thursday AndAlso today.TimeOfDay > executionTimeOnly Then
                blnCheck = True
            End If
            If blnFriday And today.DayOfWeek = DayOfWeek.Friday AndAlso today.TimeOfDay > executionTimeOnly Then
                blnCheck = True
            End If
            If blnSaturday And today.DayOfWeek = DayOfWeek.Saturday AndAlso today.TimeOfDay > executionTimeOnly Then
                blnCheck = True
            End If
            If blnSunday And today.DayOfWeek = DayOfWeek.Sunday AndAlso today.TimeOfDay > executionTimeOnly Then
                blnCheck = True
            End If
        End If
        Return blnCheck
    End Function

    ''' <summary>
    ''' Builds an email subject. An empty subject falls back to the description with no date
    ''' inserted. Otherwise every "%1%" placeholder is replaced with the report's date formatted
    ''' with strDateFormat, or with "start - end" when the range spans more than one calendar day,
    ''' such as a Monday-to-Sunday week.
    ''' </summary>
    Private Shared Function FormatSubjectLine(strDescription As String, strSubjectLine As String, reportDates As StartAndEndDates, strDateFormat As String) As String
        ' Nz with String.Empty as the fallback lets a missing subject take the description path
        ' below.
        strSubjectLine = Nz(strSubjectLine, String.Empty)
        Dim dateString As String

        If strSubjectLine = String.Empty Then
            strSubjectLine = strDescription
        Else
            If reportDates.StartDate.Date = reportDates.EndDate.Date Then
                dateString = reportDates.StartDate.ToString(strDateFormat)
            Else
                dateString = reportDates.StartDate.ToString(strDateFormat) & " - " & reportDates.EndDate.ToString(strDateFormat)
            End If
            strSubjectLine = strSubjectLine.Replace("%1%", dateString)
        End If

        Return strSubjectLine
    End Function

    ''' <summary>
    ''' Maps a reporting period code to a start and end date around dteToday. Weeks run Monday to
    ''' Sunday, and months use DateSerial's day-0 rule for their last day. Periods not listed leave
    ''' both dates at their defaults before the time normalization at the end.
    ''' </summary>
    Private Shared Function CalculateReportingPeriod(dteToday As Date, _
                                                     reportingPeriod As AutomatedReportPeriod, _
                                                     reportingPeriodDays As Integer, _
                                                     includeReportDate As Boolean)
        Dim reportDates = New StartAndEndDates()
        Dim intDayOfWeek As Integer = dteToday.DayOfWeek
        Dim tsStartTime As New TimeSpan(0, 0, 0)
        Dim tsEndTime As New TimeSpan(23, 59, 59)
        Dim intDifferenceFromSunday As Integer

        Select Case reportingPeriod
            Case AutomatedReportPeriod.ReportProcessingDate
                reportDates.StartDate = dteToday.Date
                reportDates.EndDate = dteToday.Date
            Case AutomatedReportPeriod.Yesterday
                reportDates.StartDate = dteToday.Date.AddDays(-1)
                reportDates.EndDate = dteToday.Date.AddDays(-1)
            Case AutomatedReportPeriod.Tomorrow
                reportDates.StartDate = dteToday.Date.AddDays(1)
                reportDates.EndDate = dteToday.Date.AddDays(1)
            Case AutomatedReportPeriod.LastWeek
                ' DayOfWeek numbers Sunday as 0; moving it to 7 makes Monday 1 through Sunday 7,
                ' so a Sunday belongs to the week that began the previous Monday.
                If intDayOfWeek < 1 Then
                    intDayOfWeek = intDayOfWeek + 7
                End If
                ' Days back to the Monday of the previous week. For a Wednesday (3) that is 3 - 1
                ' + 7 = 9, so the range runs from the Monday nine days earlier to the Sunday six
                ' days after it; on a Sunday (7) it is 13 days back.
                intDifferenceFromSunday = intDayOfWeek - 1
                intDifferenceFromSunday = intDifferenceFromSunday + 7
                reportDates.StartDate = dteToday.AddDays(-intDifferenceFromSunday)
                reportDates.EndDate = reportDates.StartDate.AddDays(6)
            Case AutomatedReportPeriod.NextWeek
                If intDayOfWeek < 1 Then
                    intDayOfWeek = intDayOfWeek + 7
                End If
                ' Here the difference is negative, so subtracting it moves forward. Wednesday
                ' gives 3 - 1 - 7 = -5, starting five days later on the next Monday; Sunday gives
                ' -1, starting the following day.
                intDifferenceFromSunday = intDayOfWeek - 1
                intDifferenceFromSunday = intDifferenceFromSunday - 7
                reportDates.StartDate = dteToday.AddDays(-intDifferenceFromSunday)
                reportDates.EndDate = reportDates.StartDate.AddDays(6)
            Case AutomatedReportPeriod.ThisMonth
                reportDates.StartDate = DateSerial(dteToday.Year, dteToday.Month, 1)
                ' Day 0 of the next month is the last day of this month; DateSerial rolls month 13
                ' into January of the next year, so December still ends on the 31st.
                reportDates.EndDate = DateSerial(dteToday.Year, dteToday.Month + 1, 0)
            Case AutomatedReportPeriod.LastMonth
                Dim intMonth As Integer = dteToday.Month - 1

                ' January's previous month is December of the previous year, and DateSerial(year -
                ' 1, 13, 0) resolves to December 31 of that year.
                If intMonth = 0 Then
                    intMonth = 12
                    reportDates.StartDate = DateSerial((dteToday.Year - 1), intMonth, 1)
                    reportDates.EndDate = DateSerial(dteToday.Year - 1, intMonth + 1, 0)
                Else
                    reportDates.StartDate = DateSerial(dteToday.Year, intMonth, 1)
                    reportDates.EndDate = DateSerial(dteToday.Year, intMonth + 1, 0)
                End If
            Case AutomatedReportPeriod.NextMonth
                Dim intMonth As Integer = dteToday.Month + 1

                ' December's next month is January of the next year, ending at DateSerial(year +
                ' 1, 2, 0), the last day of January.
                If intMonth = 13 Then
                    intMonth = 1
                    reportDates.StartDate = DateSerial((dteToday.Year + 1), intMonth, 1)
                    reportDates.EndDate = DateSerial(dteToday.Year + 1, intMonth + 1, 0)
                Else
                    reportDates.StartDate = DateSerial(dteToday.Year, intMonth, 1)
                    reportDates.EndDate = DateSerial(dteToday.Year, intMonth + 1, 0)
                End If
            Case AutomatedReportPeriod.YearToDate
                reportDates.StartDate = DateSerial(dteToday.Year, 1, 1)
                reportDates.EndDate = dteToday
            Case AutomatedReportPeriod.EntireYear
                reportDates.StartDate = DateSerial(dteToday.Year, 1, 1)
                reportDates.EndDate = DateSerial(dteToday.Year, 12, 31)
            Case AutomatedReportPeriod.PreviousNumberOfDays
                ' The start is reportingPeriodDays before today and the end is today or yesterday.
                ' With 7 days on the 10th, the range is the 3rd to the 10th (eight days) or the
                ' 3rd to the 9th (seven days).
                reportDates.StartDate = dteToday.AddDays(-reportingPeriodDays)

                If includeReportDate = True Then
                    reportDates.EndDate = dteToday
                Else
                    reportDates.EndDate = dteToday.AddDays(-1)
                End If
            Case AutomatedReportPeriod.FollowingNumberOfDays
                ' The start is today or tomorrow, and the end is always today plus the count, so 7
                ' days from the 10th ends on the 17th either way.
                If includeReportDate = True Then
                    reportDates.StartDate = dteToday
                Else
                    reportDates.StartDate = dteToday.AddDays(1)
                End If

                reportDates.EndDate = dteToday.AddDays(reportingPeriodDays)
        End Select

        ' Whatever the period, the start is moved to midnight and the end to 23:59:59, so both
        ' ends cover whole days and YearToDate ends at the close of today rather than at the
        ' current time.
        reportDates.StartDate = reportDates.StartDate.Date + tsStartTime
        reportDates.EndDate = reportDates.EndDate.Date + tsEndTime

        Return reportDates
    End Function

    ''' <summary>
    ''' Renders a memorized report for the date range and exports it as a PDF named after the report
    ''' type. The file goes in a new temporary folder named from the current UTC tick count, and the
    ''' file path is returned. An empty string means there was nothing to send.
    ''' </summary>
    Private Shared Function BuildAttachment(cnn As SqlClient.SqlConnection, memorizedReportID As Integer, rptType As ReportType, reportDates As StartAndEndDates, userID As Integer) As String
        Dim rpt As DataDynamics.ActiveReports.ActiveReport = GetActiveReport(cnn, memorizedReportID, rptType, reportDates.StartDate, reportDates.EndDate, userID)
        Dim strFolder As String = Date.UtcNow.Ticks.ToString
        System.IO.Directory.CreateDirectory(System.IO.Path.GetTempPath & strFolder)

        Dim strReportType As String = GetReportType(rptType)
        Dim strFilePath As String = System.IO.Path.GetTempPath & strFolder & "\" & strReportType & ".pdf"
        Dim PDF As New DataDynamics.ActiveReports.Export.Pdf.PdfExport

        ' Report types outside GetNoDataReportTypes are skipped when the report has no pages yet
        ' and its data source holds no DataView rows. BenchmarkMetricsReport is exported even when
        ' empty.
        If GetNoDataReportTypes.Contains(rptType) = False AndAlso
            rpt.Document.Pages.Count = 0 AndAlso (CType(rpt.DataSource, DataView) Is Nothing OrElse CType(rpt.DataSource, DataView).Count = 0) Then
            Return String.Empty
        End If

        ' A report that has not been rendered yet gets fixed page margins and is run here, so the
        ' export receives a generated document.
        If rpt.Document.Pages.Count = 0 Then
            Dim margin As New DataDynamics.ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
            rpt.PageSettings.Margins = margin
            rpt.Run()
        End If

        PDF.Export(rpt.Document, strFilePath)

        Return strFilePath
    End Function

    ''' <summary>
    ''' Exports a saved query-builder query as an Excel file named after the description, with
    ''' characters unfit for file names removed, inside a new temporary folder named from the
    ''' current UTC tick count. The query's event start date filter is overwritten with the
    ''' reporting range before the SQL is built. An empty result yields an empty string instead of a
    ''' file.
    ''' </summary>
    Private Shared Function BuildQueryBuilderAttachment(cnn As SqlClient.SqlConnection, queryBuilderID As Integer, description As String, _
                                                  reportDates As StartAndEndDates, userID As Integer) As String
        Dim strFolder As String = Date.UtcNow.Ticks.ToString
        System.IO.Directory.CreateDirectory(System.IO.Path.GetTempPath & strFolder)

        Dim strFileName As String = RemoveFileNameSpecialCharacters(description)
        Dim strFilePath As String = System.IO.Path.GetTempPath & strFolder & "\" & strFileName & ".xls"

        Dim queryFilter As New BrowseFilter(BrowseMode.Normal)
        queryFilter.Load(queryBuilderID, cnn)

        ' The event start date field is looked up first with the default search, then with False
        ' as the second argument. It is added as a new reservation field only when both lookups
        ' miss, so the date filter can always be set.
        Dim browseFields As BrowseField = queryFilter.FindField(BrowseFieldType.EventStartDate)

        If browseFields Is Nothing Then
            browseFields = queryFilter.FindField(BrowseFieldType.EventStartDate, False)
        End If

        If browseFields Is Nothing Then
            browseFields = queryFilter.AddField(New BrowseFieldReservation(queryFilter, BrowseFieldType.EventStartDate, False), False)
        End If

        ' The start is formatted as a date only and the end with date and time, so an end of
        ' 23:59:59 from CalculateReportingPeriod keeps the whole last day inside BETWEEN.
        browseFields.SetFilter(BrowseOperator.BETWEEN,
                                   Format(reportDates.StartDate.Date, TELLERAUser.FormatDateShort),
                                   Format(reportDates.EndDate, TELLERAUser.FormatDateTimeShort))

        ' The grid is placed on this form, which is never shown and is disposed after the export.
        Dim frm As New Form
        Dim dvReport As DataView = (New TELLERA.Common.DataAccessComponent).Retrieve(cnn, queryFilter.GetSQL(userID), CType(Nothing, List(Of SqlClient.SqlParameter)))

        If dvReport.Count = 0 Then
            Return String.Empty
        Else
            Dim gcReport As GridControl = New GridControl
            Dim gvReport As GridView = New GridView
            gcReport.MainView = gvReport
            Dim ds As DXGridSettings = GetGridViewSettings(queryFilter)

            gvReport.GridControl = gcReport
            gvReport.OptionsBehavior.AutoPopulateColumns = True
            gvReport.OptionsBehavior.Editable = False
            gvReport.OptionsCustomization.AllowQuickHideColumns = False
            gvReport.OptionsView.ColumnAutoWidth = False
            gvReport.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.True
            gvReport.OptionsView.ShowIndicator = False
            gvReport.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.True
            frm.Controls.Add(gcReport)

            ' Clearing the columns and the data source before binding, inside BeginUpdate and
            ' EndUpdate, lets AutoPopulateColumns create the columns afresh from the result view.
            gcReport.BeginUpdate()
            gvReport.Columns.Clear()
            gcReport.DataSource = Nothing
            gcReport.DataSource = dvReport
            gcReport.EndUpdate()

            ' Saved grid settings from the query are applied after binding, once the columns
            ' exist.
            SetGridView(gvReport, ds)

            ' TextExportMode.Value writes cell values rather than display text to the spreadsheet.
            OutputToExcel(gvReport, description, TextExportMode.Value, strFilePath)

            frm.Dispose()
            frm = Nothing

            Return strFilePath
        End If
    End Function

    ''' <summary>
    ''' Lists report types that are still exported when they have no data; a new list is built on
    ''' each call.
    ''' </summary>
    Private Shared Function GetNoDataReportTypes() As List(Of ReportType)
        Return New List(Of ReportType) From {ReportType.BenchmarkMetricsReport}
    End Function

    ''' <summary>
    ''' Creates the ReportSetup subclass for a report type from the memorized report ID and the
    ''' connection, sets the user and date range, and returns the built ActiveReport. Several types
    ''' map to classes with other names: EventSchedule builds ActivitySchedule, Schedules builds
    ''' EventSchedule, and ResourceCalendar builds ResourceSchedule. Unlisted types return Nothing.
    ''' </summary>
    Private Shared Function GetActiveReport(cnn As SqlClient.SqlConnection, memorizedReportID As Integer, rptType As ReportType, startDate As DateTime, endDate As DateTime, userID As Integer) As DataDynamics.ActiveReports.ActiveReport
        Dim TELLERAReport As ReportSetup

        Select Case rptType
            Case ReportType.Schedules
                TELLERAReport = New EventSchedule(memorizedReportID, cnn)
            Case ReportType.EventCalendar
                TELLERAReport = New TELLERA.Reports.Calendar(memorizedReportID, cnn)
            Case ReportType.RoomCards
                TELLERAReport = New RoomCards(memorizedReportID, cnn)
            Case ReportType.EventSchedule
                TELLERAReport = New ActivitySchedule(memorizedReportID, cnn)
            Case ReportType.SetupWorksheet
                TELLERAReport = New SetupWorksheet(memorizedReportID, cnn)
            Case ReportType.ResourceSchedule
                TELLERAReport = New ServiceOrderSchedule(memorizedReportID, cnn)
            Case ReportType.ResourceScheduleByDate
                TELLERAReport = New ServiceOrders(memorizedReportID, cnn)
            Case ReportType.BanquetEventOrder
                TELLERAReport = New BanquetEventOrder(memorizedReportID, cnn)
            Case ReportType.ResourceCalendar
                TELLERAReport = New ResourceSchedule(memorizedReportID, cnn)
            Case ReportType.[ServiceOrderChangeReport]
                TELLERAReport = New ServiceOrderChangeReport(memorizedReportID, cnn)
            Case ReportType.AttendeeVisitorReport
                TELLERAReport = New AttendeeVisitorReport(memorizedReportID, cnn)
            Case ReportType.ProductionAreaReport
                TELLERAReport = New ProductionAreaReport(memorizedReportID, cnn)
            Case ReportType.SalesbyGroupType
                TELLERAReport = New SalesbyGroupType(memorizedReportID, cnn)
            Case ReportType.SalesbyGroup
                TELLERAReport = New SalesbyGroup(memorizedReportID, cnn)
            Case ReportType.SalesbyCategory
                TELLERAReport = New SalesbyCategory(memorizedReportID, cnn)
            Case ReportType.SalesbyResource
                TELLERAReport = New SalesbyResource(memorizedReportID, cnn)
            Case ReportType.SalesByReservation
                TELLERAReport = New SalesbyReservation(memorizedReportID, cnn)
            Case ReportType.SalesByBillingReference
                TELLERAReport = New SalesbyBillingReference(memorizedReportID, cnn)
            Case ReportType.SalesbyBooking
                TELLERAReport = New SalesbyBooking(memorizedReportID, cnn)
            Case ReportType.StatusChangesbyReservation
                TELLERAReport = New StatusChangesByReservation(memorizedReportID, cnn)
            Case ReportType.StatusChangesbyBooking
                TELLERAReport = New StatusChangesByBooking(memorizedReportID, cnn)
            Case ReportType.RoomStatistics
                TELLERAReport = New RoomStatistics(memorizedReportID, cnn)
            Case ReportType.RoomUtilization
                TELLERAReport = New RoomUtilization(memorizedReportID, cnn)
            Case ReportType.RoomUtilizationByHour
                TELLERAReport = New RoomUtilizationByHour(memorizedReportID, cnn)
            Case ReportType.ResourceUtilizationByHour
                TELLERAReport = New ResourceUtilizationByHour(memorizedReportID, cnn)
            Case ReportType.GroupStatistics
                TELLERAReport = New GroupStatistics(memorizedReportID, cnn)
            Case ReportType.EventTypeAnalysis
                TELLERAReport = New EventTypeAnalysis(memorizedReportID, cnn)
            Case ReportType.ReservationSourceAnalysis
                TELLERAReport = New ReservationSourceAnalysis(memorizedReportID, cnn)
            Case ReportType.ResourceStatistics
                TELLERAReport = New ResourceStatistics(memorizedReportID, cnn)
            Case ReportType.DisplayGridAvailability
                TELLERAReport = New RoomAvailability(memorizedReportID, cnn)
            Case ReportType.[SetupCountAnalysis]
                TELLERAReport = New SetupCountAnalysis(memorizedReportID, cnn)
            Case ReportType.SeatOccupancyReport
                TELLERAReport = New SeatOccupancyReport(memorizedReportID, cnn)
            Case ReportType.BenchmarkMetricsReport
                TELLERAReport = New BenchmarkMetricsReport(memorizedReportID, cnn)
            Case Else
                Return Nothing
        End Select

        ' The user and dates are set after construction so they are in place when GetReport is
        ' called.
        TELLERAReport.ReportUserID = userID
        TELLERAReport.StartDate = startDate
        TELLERAReport.EndDate = endDate

        Return TELLERAReport.GetReport
    End Function

    ''' <summary>
    ''' The shorter overloads pass 0 for every ID they do not take and all end in the five-ID
    ''' version.
    ''' </summary>
    Public Shared Function AlertsExist(intGroupID As Integer) As Boolean
        Return AlertsExist(intGroupID, 0, 0, 0, 0)
    End Function
    Public Shared Function AlertsExist(intGroupID As Integer, intBillToGroup As Integer) As Boolean
        Return AlertsExist(intGroupID, intBillToGroup, 0, 0, 0)
    End Function
    Public Shared Function AlertsExist(intGroupID As Integer, intBillToGroup As Integer, intReservationID As Integer) As Boolean
        Return AlertsExist(intGroupID, intBillToGroup, intReservationID, 0, 0)
    End Function
    Public Shared Function AlertsExist(intGroupID As Integer, intBillToGroup As Integer, intReservationID As Integer, intBookingID As Integer) As Boolean
        Return AlertsExist(intGroupID, intBillToGroup, intReservationID, intBookingID, 0)
    End Function
    ''' <summary>
    ''' Asks the stored procedure whether any alerts apply to the given group, bill-to group,
    ''' reservation, booking or service order, with 0 for IDs not in play. No returned row means
    ''' False. On an exception ErrorHandler runs and the function ends without a Return, so it
    ''' yields False, Boolean's default.
    ''' </summary>
    Public Shared Function AlertsExist(intGroupID As Integer, intBillToGroup As Integer, intReservationID As Integer, intBookingID As Integer, intServiceOrderID As Integer) As Boolean
        Try
            Dim da As New TELLERA.Common.DataAccessComponent
            Dim prmCollection As SqlClient.SqlParameterCollection = da.ParameterCollection

            prmCollection.Add("@GroupID", SqlDbType.Int).Value = intGroupID
            prmCollection.Add("@BillToGroupID", SqlDbType.Int).Value = intBillToGroup
            prmCollection.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
            prmCollection.Add("@BookingID", SqlDbType.Int).Value = intBookingID
            prmCollection.Add("@ServiceOrderID", SqlDbType.Int).Value = intServiceOrderID

            Dim drCheck As DataTableReader = da.ExecuteReader("tellera_RES_AlertsExist", prmCollection)
            Dim blnExists As Boolean

            If drCheck.Read Then
                blnExists = CBool(drCheck("AlertsExist"))
            End If

            drCheck.Close()
            da.Dispose()
            prmCollection = Nothing
            Return blnExists

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Function

    ''' <summary>
    ''' The shorter overloads pass 0 for missing IDs, and False for OKCancel and, unless it is
    ''' given, for ShowAll.
    ''' </summary>
    Public Shared Function DisplayAlerts(intGroupID As Integer) As DialogResult
        Return DisplayAlerts(intGroupID, 0, 0)
    End Function
    Public Shared Function DisplayAlerts(intGroupID As Integer, intBillToGroupID As Integer) As DialogResult
        Return DisplayAlerts(intGroupID, intBillToGroupID, 0)
    End Function
    Public Shared Function DisplayAlerts(intGroupID As Integer, intBillToGroupID As Integer, intReservationID As Integer) As DialogResult
        Return DisplayAlerts(intGroupID, intBillToGroupID, intReservationID, 0, 0, False, False)
    End Function
    Public Shared Function DisplayAlerts(intGroupID As Integer, intBillToGroupID As Integer, intReservationID As Integer, blnShowAll As Boolean) As DialogResult
        Return DisplayAlerts(intGroupID, intBillToGroupID, intReservationID, 0, 0, False, blnShowAll)
    End Function
    Public Shared Function DisplayAlerts(intGroupID As Integer, intBillToGroupID As Integer, intReservationID As Integer, intBookingID As Integer) As DialogResult
        Return DisplayAlerts(intGroupID, intBillToGroupID, intReservationID, intBookingID, 0, False, False)
    End Function
    Public Shared Function DisplayAlerts(intGroupID As Integer, intBillToGroupID As Integer, intReservationID As Integer, intBookingID As Integer, intServiceOrderID As Integer) As DialogResult
        Return DisplayAlerts(intGroupID, intBillToGroupID, intReservationID, intBookingID, intServiceOrderID, False, False)
    End Function
    Public Shared Function DisplayAlerts(intGroupID As Integer, intBillToGroupID As Integer, intReservationID As Integer, intBookingID As Integer, intServiceOrderID As Integer, blnOKCancel As Boolean) As DialogResult
        Return DisplayAlerts(intGroupID, intBillToGroupID, intReservationID, intBookingID, intServiceOrderID, blnOKCancel, False)
    End Function
    ''' <summary>
    ''' Shows the alerts dialog modally, owned by the application's base form, with OKCancel set on
    ''' the form before it opens. The result is returned after the form is disposed. On an exception
    ''' ErrorHandler runs and the function returns DialogResult.None, the enum's default.
    ''' </summary>
    Public Shared Function DisplayAlerts(intGroupID As Integer, intBillToGroupID As Integer, intReservationID As Integer, intBookingID As Integer, intServiceOrderID As Integer, blnOKCancel As Boolean, blnShowAll As Boolean) As DialogResult

        Try
            Dim frm As New TELLERA.Reservations.frmAlerts(intGroupID, intBillToGroupID, intReservationID, intBookingID, intServiceOrderID, blnShowAll)

            frm.OKCancel = blnOKCancel

            Dim result As DialogResult = frm.ShowDialog(TELLERA.Common.DataAccessComponent.BaseForm)
            frm.Dispose()

            Return result
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Function

End Class
