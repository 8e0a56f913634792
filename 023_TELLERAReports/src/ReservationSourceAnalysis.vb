' Produces the reservation source analysis in four layouts: by source, or by building and source,
' each based either on booking dates or on date added. GetReport builds the table report. When a
' chart is wanted, it loads the data again for each chart. With a setup form open, the charts go
' into MergeReports. With no form, every report is run with shared margins and its pages are
' appended to the main document, and a criteria page follows if the saved settings ask for one.
' LoadReportData fills the query parameters and rebuilds the shared AnalysisSettings columns,
' captions and extra parameters on every call. Without a form, options come from saved settings
' through GetSetting.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Reports.ReservationSourceAnalysis
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports DataDynamics.ActiveReports

Public Class ReservationSourceAnalysis
    Inherits ReportSetup

    Enum ReservationSourceAnalysisFormat
        BySourceBookingDate = 1
        ByBuildingBySourceBookingDate
        BySourceDateAdded
        ByBuildingBySourceDateAdded
    End Enum

    ''' <summary>
    ''' Delegates with setup ID 0 and no connection, so TempConnection stays Nothing and
    ''' LoadReportData goes through SetReportingDatabase.
    ''' </summary>
    Public Sub New()
        Me.New(0, Nothing)
    End Sub

    ''' <summary>
    ''' A connection passed in is kept in TempConnection. LoadReportData then skips
    ''' SetReportingDatabase and uses it ahead of any reporting connection.
    ''' </summary>
    Public Sub New(Optional reportSetupID As Integer = 0 _
                       , Optional connection As SqlConnection = Nothing)
        Try
            Me.ReportSetupID = reportSetupID
            TempConnection = connection

            ReportType = ReportType.ReservationSourceAnalysis
            Title = "Reservation Source Analysis"
            UseBuildings = True
            UseStatuses = True
            UseEventTypes = True
            UseGroupTypes = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusCanceled = True
            ShowStatusWait = True
            GetData()
            ' LoadReportData later fills in this object's stored procedure, column formats,
            ' captions and parameters for the chosen layout.
            With AnalysisSettings
                .IDLevel = AnalysisIDLevel.BookingIDs
            End With
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Function BuildReportComment(ByVal strDateType As String) As String
        Dim strReportComment As String

        ' A period from 9:00 to 18:00 on one day formats both ends to the same short date, so only
        ' one date is printed.
        If Format(StartDate, TELLERAUser.FormatDateShort) = Format(EndDate, TELLERAUser.FormatDateShort) Then
            strReportComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort)
        Else
            strReportComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, TELLERAUser.FormatDateShort)
        End If
        If Len(strDateType) > 0 Then
            strReportComment &= " " & strDateType
        End If
        Dim reportComment As String = String.Empty
        ' With a setup form open, the comment typed there is used. Otherwise the saved
        ' ReportComment setting is used, which defaults to empty.
        If Not (Form Is Nothing) Then
            reportComment = DirectCast(Form, frmReportSetupStatistics).ReportComment
        Else
            reportComment = CStr(GetSetting("ReportComment", String.Empty))
        End If

        If Len(reportComment) > 0 Then
            strReportComment &= ControlChars.CrLf & ControlChars.CrLf & reportComment
        End If

        Return strReportComment
    End Function

    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        ' This is set only from saved settings, so it stays False whenever a setup form exists,
        ' and no criteria page is added in that case.
        Dim includeCriteria As Boolean
        Try
            Dim R As DataDynamics.ActiveReports.ActiveReport = Nothing
            Dim includeChart As Boolean

            If Not (Form Is Nothing) Then
                ' With a form open, its chart checkbox decides. Otherwise the DisplayChart setting
                ' decides, with a default of False.
                includeChart = DirectCast(Form, frmReportSetupStatistics).chkDisplayChart.Checked
            Else
                includeChart = CBool(GetSetting("DisplayChart", False))
                includeCriteria = CBool(GetSetting("IncludeReportCriteria", False))
            End If


            ' Each branch loads its own data and chooses the comment suffix by whether the format
            ' is based on booking dates or date added. Any other FormatID leaves R as Nothing.
            Select Case FormatID
                Case ReservationSourceAnalysisFormat.BySourceBookingDate, ReservationSourceAnalysisFormat.BySourceDateAdded
                    R = New rptReservationSourceAnalysis()
                    R.DataSource = LoadReportData(FormatID)
                    If FormatID = ReservationSourceAnalysisFormat.BySourceBookingDate Then
                        DirectCast(R, rptReservationSourceAnalysis).ReportComment = BuildReportComment("(Booking Dates)")
                    Else
                        DirectCast(R, rptReservationSourceAnalysis).ReportComment = BuildReportComment("(Date Added)")
                    End If

                Case ReservationSourceAnalysisFormat.ByBuildingBySourceBookingDate, ReservationSourceAnalysisFormat.ByBuildingBySourceDateAdded
                    R = New rptReservationSourceAnalysis_ByBuilding()
                    R.DataSource = LoadReportData(FormatID)
                    If FormatID = ReservationSourceAnalysisFormat.ByBuildingBySourceBookingDate Then
                        DirectCast(R, rptReservationSourceAnalysis_ByBuilding).ReportComment = BuildReportComment("(Booking Dates)")
                    Else
                        DirectCast(R, rptReservationSourceAnalysis_ByBuilding).ReportComment = BuildReportComment("(Date Added)")
                    End If

            End Select
            ' Charts are separate reports with their own data loads. The main report's view is
            ' read only to find the building IDs.
            If includeChart Then

                Dim rptChart As rptReservationSourceAnalysisChart
                Dim reportMargin As DataDynamics.ActiveReports.Document.Margins
                Select Case FormatID
                    Case ReservationSourceAnalysisFormat.BySourceBookingDate, ReservationSourceAnalysisFormat.BySourceDateAdded
                        rptChart = New rptReservationSourceAnalysisChart()
                        ' This is a second query with building ID -1, using the same parameters as
                        ' the main table load.
                        rptChart.DataSource = LoadReportData(FormatID)
                        If FormatID = ReservationSourceAnalysisFormat.BySourceBookingDate Then
                            rptChart.ReportComment = BuildReportComment("(Booking Dates)")
                        Else
                            rptChart.ReportComment = BuildReportComment("(Date Added)")
                        End If

                        ' With a form open, the chart is queued in MergeReports. Without one, both
                        ' reports are run here with the same margins, and the chart pages are
                        ' appended to R's document so the caller gets a single document.
                        If Not Form Is Nothing Then
                            MergeReports.Add(rptChart)
                        Else
                            reportMargin = New DataDynamics.ActiveReports.Document.Margins(0.5F, 0.25F, 0.4F, 0.25F)
                            R.PageSettings.Margins = reportMargin
                            R.Run()

                            rptChart.PageSettings.Margins = reportMargin
                            rptChart.Run()
                            R.Document.Pages.AddRange(rptChart.Document.Pages)
                        End If

                        If includeCriteria Then

                            ' The criteria report is titled with the format text from GetFormat,
                            ' and its pages go after the chart pages.
                            Dim reportDetail As ActiveReport = GetReportCriteriaReport(False, GetFormat(FormatID))

                            reportDetail.Run()
                            R.Document.Pages.AddRange(reportDetail.Document.Pages)
                        End If

                    Case ReservationSourceAnalysisFormat.ByBuildingBySourceBookingDate, ReservationSourceAnalysisFormat.ByBuildingBySourceDateAdded
                        ' Keeps the building IDs already charted, so each building gets one chart
                        ' even though the main view has a row per building and source.
                        Dim builds As New List(Of Integer)

                        ' Rows are sorted by Building and then source, so the charts follow the
                        ' table's building order. For example, rows for buildings 7, 7 and 3
                        ' create a chart for 7 and then one for 3.
                        For Each drv As DataRowView In R.DataSource
                            If Not builds.Contains(drv("BuildingID")) Then
                                builds.Add(drv("BuildingID"))
                                rptChart = New rptReservationSourceAnalysisChart()
                                ' Sends this building as @ChartBuildingID. Because the ID isn't
                                ' -1, AnalysisSettings.Parameters keeps the set from the main
                                ' load.
                                rptChart.DataSource = LoadReportData(FormatID, drv("BuildingID"))
                                If FormatID = ReservationSourceAnalysisFormat.ByBuildingBySourceBookingDate Then
                                    ' Prefixes the building name, giving for example "Annex -
                                    ' Reporting Period: …".
                                    rptChart.ReportComment = drv("Building") & " - " & BuildReportComment("(Booking Dates)")
                                Else
                                    rptChart.ReportComment = drv("Building") & " - " & BuildReportComment("(Date Added)")
                                End If
                                MergeReports.Add(rptChart)
                            End If
                        Next

                        ' Unlike the by-source branch, charts are queued in MergeReports whether
                        ' or not a form exists. Only without a form are R and every queued report
                        ' run here and their pages appended.
                        If Form Is Nothing Then
                            reportMargin = New DataDynamics.ActiveReports.Document.Margins(0.5F, 0.25F, 0.4F, 0.25F)
                            R.PageSettings.Margins = reportMargin
                            R.Run()

                            For Each report As DataDynamics.ActiveReports.ActiveReport In MergeReports
                                report.PageSettings.Margins = reportMargin
                                report.Run()
                                R.Document.Pages.AddRange(report.Document.Pages)
                            Next
                        End If
                        ' Criteria pages come last, after all building charts.
                        If includeCriteria Then
                            Dim reportDetail As ActiveReport = GetReportCriteriaReport(False, GetFormat(FormatID))

                            reportDetail.Run()
                            R.Document.Pages.AddRange(reportDetail.Document.Pages)
                        End If

                End Select
            End If

            Return R
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    Protected Overrides Sub SetFormats()
        Try
            Dim myTable As DataTable = New DataTable("Data")

            myTable.Columns.Add("Description", Type.GetType("System.String"))
            myTable.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(myTable, GetFormat(ReservationSourceAnalysisFormat.BySourceBookingDate), ReservationSourceAnalysisFormat.BySourceBookingDate)
            AddFormat(myTable, GetFormat(ReservationSourceAnalysisFormat.ByBuildingBySourceBookingDate), ReservationSourceAnalysisFormat.ByBuildingBySourceBookingDate)
            AddFormat(myTable, GetFormat(ReservationSourceAnalysisFormat.BySourceDateAdded), ReservationSourceAnalysisFormat.BySourceDateAdded)
            AddFormat(myTable, GetFormat(ReservationSourceAnalysisFormat.ByBuildingBySourceDateAdded), ReservationSourceAnalysisFormat.ByBuildingBySourceDateAdded)

            Formats = New DataView(myTable)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Select Case True returns the text of the first case whose comparison holds, and any other
    ''' value gives an empty string. SetFormats and the criteria report both call this, so the list
    ''' entry and the criteria title match.
    ''' </summary>
    Private Function GetFormat(ByVal format As ReservationSourceAnalysisFormat) As String
        Select Case True
            Case ReservationSourceAnalysisFormat.BySourceBookingDate = format
                Return "By Source (Booking Date)"
            Case ReservationSourceAnalysisFormat.ByBuildingBySourceBookingDate = format
                Return "By " & TELLERASettings.BuildingTitleSingular & " By Source (Booking Date)"
            Case ReservationSourceAnalysisFormat.BySourceDateAdded = format
                Return "By Source (Date Added)"
            Case ReservationSourceAnalysisFormat.ByBuildingBySourceDateAdded = format
                Return "By " & TELLERASettings.BuildingTitleSingular & " By Source (Date Added)"
            Case Else
                Return String.Empty
        End Select
    End Function

    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try
            Form = New frmReportSetupStatistics(Me)
            Form.MdiParent = frmBase

            ' The statistics setup form shows the chart option, which GetReport reads through
            ' chkDisplayChart.
            DirectCast(Form, frmReportSetupStatistics).UseDisplayChart = True

            Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Function LoadReportData(intFormatID As Integer) As DataView
        ' -1 marks the main load. It is sent as @ChartBuildingID in building layouts, and it is
        ' the only value that hands the parameter collection to AnalysisSettings.
        Return LoadReportData(intFormatID, -1)
    End Function
    Private Function LoadReportData(intFormatID As Integer, intBuildingID As Integer) As DataView
        Dim DA As DataAccessComponent = Nothing
        Try
            Dim params As SqlParameterCollection
            Dim dv As DataView = Nothing
            Dim SqlString As String
            Dim strSort As String
            DA = New DataAccessComponent()
            params = DA.ParameterCollection
            params.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            params.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            params.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            ' The user ID comes from GetUserID, not TELLERAUser directly.
            params.Add("@UserID", SqlDbType.Int).Value = GetUserID()

            Dim bookingStartOnly, includeInactiveRooms As Boolean
            ' Without a form, BookingStartsOnly is forced to True, and inactive rooms follow the
            ' IncludeInactiveRooms setting with a default of False.
            If Not (Form Is Nothing) Then
                bookingStartOnly = Form.BookingStartsOnly
                includeInactiveRooms = Form.IncludeInactiveRooms
            Else
                bookingStartOnly = True
                includeInactiveRooms = CBool(GetSetting("IncludeInactiveRooms", False))
            End If
            params.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bookingStartOnly
            params.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = includeInactiveRooms

            ' Only the building layouts take @ChartBuildingID, and only the date-added layouts
            ' take @ByDateAdded. The other layouts leave these parameters out entirely.
            If (intFormatID = ReservationSourceAnalysisFormat.ByBuildingBySourceBookingDate) OrElse (intFormatID = ReservationSourceAnalysisFormat.ByBuildingBySourceDateAdded) Then
                params.Add("@ChartBuildingID", SqlDbType.Int).Value = intBuildingID
            End If
            If (intFormatID = ReservationSourceAnalysisFormat.BySourceDateAdded) OrElse (intFormatID = ReservationSourceAnalysisFormat.ByBuildingBySourceDateAdded) Then
                params.Add("@ByDateAdded", SqlDbType.Bit).Value = True
            End If
            SqlString = String.Empty
            strSort = String.Empty
            With AnalysisSettings
                ' Cleared first because every call, including each chart load, repopulates the
                ' same AnalysisSettings. Without this, captions and parameters would pile up
                ' across calls.
                .ClearColumns()
                .Captions.Clear()
                .OtherParameters.Clear()
                Select Case intFormatID
                    Case ReservationSourceAnalysisFormat.BySourceBookingDate, ReservationSourceAnalysisFormat.BySourceDateAdded
                        SqlString = "tellera_RPT_ReservationSourceAnalysis"
                        strSort = "ReservationSourceDescription"
                        ' Indices refer to the by-source result. Percent columns are 3, 5, 7, 9
                        ' and 11, and decimal columns are 4 and 6.
                        .ColumnsVisible = 12
                        .DecimalColumns.Add(4)
                        .DecimalColumns.Add(6)
                        .PercentColumns.Add(3)
                        .PercentColumns.Add(5)
                        .PercentColumns.Add(7)
                        .PercentColumns.Add(9)
                        .PercentColumns.Add(11)
                        .Captions.Add(New DXGridCaption("ReservationSourceDescription", "Reservation Source"))
                        .Captions.Add(New DXGridCaption("SetupCount", "Est. Attendance"))
                        .Captions.Add(New DXGridCaption("Attendance", "Act. Attendance"))
                        .Captions.Add(New DXGridCaption("BC", "Booking Count Percent"))
                        .Captions.Add(New DXGridCaption("RH", "Reserved Hours Percent"))
                        .Captions.Add(New DXGridCaption("EH", "Event Hours Percent"))
                        .Captions.Add(New DXGridCaption("SC", "Est. Attendance Percent"))
                        .Captions.Add(New DXGridCaption("ATT", "Act. Attendance Percent"))
                        ' Pairs the parameter name @ReservationSourceID with the
                        ' ReservationSourceID column of the result.
                        .OtherParameters.Add(New Common.BaseObjects.AnalysisParameter("@ReservationSourceID", "ReservationSourceID", SqlDbType.Int))
                    Case ReservationSourceAnalysisFormat.ByBuildingBySourceBookingDate, ReservationSourceAnalysisFormat.ByBuildingBySourceDateAdded
                        SqlString = "tellera_RPT_ReservationSourceAnalysis_ByBuilding"
                        strSort = "Building, ReservationSourceDescription"
                        ' Building is the first column, so every index sits one above the
                        ' by-source layout. For example, percent column 3 becomes 4, decimal
                        ' column 4 becomes 5, and 12 visible columns become 13.
                        .ColumnsVisible = 13
                        .DecimalColumns.Add(5)
                        .DecimalColumns.Add(7)
                        .PercentColumns.Add(4)
                        .PercentColumns.Add(6)
                        .PercentColumns.Add(8)
                        .PercentColumns.Add(10)
                        .PercentColumns.Add(12)
                        ' The building caption uses the configured building title, matching the
                        ' format names from GetFormat.
                        .Captions.Add(New DXGridCaption("Building", TELLERASettings.BuildingTitleSingular))
                        .Captions.Add(New DXGridCaption("ReservationSourceDescription", "Reservation Source"))
                        .Captions.Add(New DXGridCaption("SetupCount", "Est. Attendance"))
                        .Captions.Add(New DXGridCaption("Attendance", "Act. Attendance"))
                        .Captions.Add(New DXGridCaption("BC", "Booking Count Percent"))
                        .Captions.Add(New DXGridCaption("RH", "Reserved Hours Percent"))
                        .Captions.Add(New DXGridCaption("EH", "Event Hours Percent"))
                        .Captions.Add(New DXGridCaption("SC", "Est. Attendance Percent"))
                        .Captions.Add(New DXGridCaption("ATT", "Act. Attendance Percent"))
                        ' Unlike the by-source layout, BuildingID is paired as well, ahead of the
                        ' source parameter.
                        .OtherParameters.Add(New Common.BaseObjects.AnalysisParameter("@BuildingID", "BuildingID", SqlDbType.Int))
                        .OtherParameters.Add(New Common.BaseObjects.AnalysisParameter("@ReservationSourceID", "ReservationSourceID", SqlDbType.Int))
                End Select
                .StoredProcedure = SqlString
                ' This is the same collection object, so the XML filter lists added below also
                ' appear in AnalysisSettings.Parameters. Only the main load (@ChartBuildingID -1)
                ' sets it, so a per-building chart load doesn't narrow the analysis to its building.
                If intBuildingID = -1 Then .Parameters = params
            End With
            ' A passed-in connection skips SetReportingDatabase and always takes the first branch
            ' below, so no filter XML lists are sent with it.
            If TempConnection Is Nothing Then
                SetReportingDatabase(ReportType)
            End If

            ' TempConnection wins over any reporting connection. With neither, the Retrieve
            ' overload without a connection is used.
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                If TempConnection Is Nothing Then
                    dv = DA.Retrieve(SqlString, strSort, params)
                Else
                    dv = DA.Retrieve(TempConnection, SqlString, strSort, params)
                End If
            Else
                ' The four filter lists match the building, status, event type and group type
                ' filters turned on in the constructor.
                params.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
                params.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                params.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[EventType])
                params.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[GroupType])
                dv = DA.Retrieve(DataAccessComponent.ReportingDatabaseConnection, SqlString, strSort, params)
            End If

            ' Clearing DA after disposal on the normal path keeps it from being disposed a second
            ' time.
            DA.Dispose()
            DA = Nothing
            params = Nothing
            Return dv
        Catch ex As Exception
            ' On failure the component is disposed before the error is handled, and the caller
            ' receives Nothing as the data source.
            If DA IsNot Nothing Then DA.Dispose()
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

End Class
