' Builds a seat occupancy report in one of four layouts and sets up its filter options and
' analysis-grid settings. The constructor turns on the filter groups and status options, calls
' GetData, then sets up AnalysisSettings. GetReport chooses a layout by FormatID and fills it from
' LoadReportData, which builds the stored-procedure parameters and returns a sorted DataView. It
' takes the header text from BuildReportComment. While Form is set, which ShowForm does, options
' come from it; otherwise they are read from saved settings.
Imports DataDynamics
Imports TELLERA.Common

Public Class SeatOccupancyReport
    Inherits Common.BaseObjects.ReportSetup

    ''' <summary>
    ''' Chains to the main constructor with setup ID 0 and no connection.
    ''' </summary>
    Public Sub New()
        Me.New(0, Nothing)
    End Sub

    ''' <summary>
    ''' The setup ID, connection and all the Use/Show flags are assigned before GetData runs. Any
    ''' exception goes to ErrorHandler and the constructor still returns, so the object can be left
    ''' only partly configured.
    ''' </summary>
    Public Sub New(Optional reportSetupID As Int32 = 0, Optional connection As SqlClient.SqlConnection = Nothing)
        Try
            MyBase.ReportSetupID = reportSetupID
            TempConnection = connection
            ReportType = Constants.ReportType.SeatOccupancyReport
            Title = "Seat Occupancy Report"

            UseBuildings = True
            UseStatuses = True
            UseEventTypes = True
            UseGroupTypes = True
            UseRoomTypes = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusCanceled = True
            ShowStatusWait = True

            GetData()

            AnalysisSettings.IDLevel = TELLERA.Common.Constants.AnalysisIDLevel.Course_Section_Instructor
            AnalysisSettings.ColumnsVisible = Constants.AnalysisColumn.Description Or Constants.AnalysisColumn.TotalBookings
            ' Grid columns 3 to 7, 9 and 10 are treated as numbers, and columns 8 and 11 as
            ' percentages; these indexes must stay in step with the procedure's result columns.
            AnalysisSettings.NumberColumns.Add(3)
            AnalysisSettings.NumberColumns.Add(4)
            AnalysisSettings.NumberColumns.Add(5)
            AnalysisSettings.NumberColumns.Add(6)
            AnalysisSettings.NumberColumns.Add(7)
            AnalysisSettings.NumberColumns.Add(9)
            AnalysisSettings.NumberColumns.Add(10)

            AnalysisSettings.PercentColumns.Add(8)
            AnalysisSettings.PercentColumns.Add(11)

            ' Captions use the site's singular building and room titles instead of the raw column
            ' names.
            AnalysisSettings.Captions.Add(New BaseObjects.DXGridCaption("BuildingDescription", Globals.Variables.TELLERASettings.BuildingTitleSingular))
            AnalysisSettings.Captions.Add(New BaseObjects.DXGridCaption("RoomType", Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"))
            AnalysisSettings.Captions.Add(New BaseObjects.DXGridCaption("RoomDescription", Globals.Variables.TELLERASettings.RoomTitleSingular))

            ' Adds an @RoomID parameter tied to the RoomID column, in addition to the retrieval
            ' parameters LoadReportData puts on AnalysisSettings.
            AnalysisSettings.OtherParameters.Add(New BaseObjects.AnalysisParameter("@RoomID", "RoomID", SqlDbType.Int))
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The comment text comes from Form when one exists, otherwise from the saved "ReportComment"
    ''' setting.
    ''' </summary>
    Private Function BuildReportComment(strDateType As String) As String
        Dim strValue As String
        Dim strComment As String

        If Form IsNot Nothing Then
            strComment = Form.ReportComment
        Else
            strComment = GetSetting("ReportComment", String.Empty)
        End If

        ' Compares the two dates as formatted strings, so values that differ only in ways the
        ' short format hides produce a single date. For example, start and end both formatting as
        ' "S" give "Reporting Period: S". Otherwise the result is "Reporting Period: S thru E".
        If Format(StartDate, Globals.Variables.TELLERAUser.FormatDateShort) = Format(EndDate, Globals.Variables.TELLERAUser.FormatDateShort) Then
            strValue = "Reporting Period: " & Format(StartDate, Globals.Variables.TELLERAUser.FormatDateShort)
        Else
            strValue = "Reporting Period: " & Format(StartDate, Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, Globals.Variables.TELLERAUser.FormatDateShort)
        End If
        ' Every caller in this class passes an empty date type, so only the comment, placed after
        ' a blank line, is ever appended.
        If Len(strDateType) > 0 Then strValue &= " " & strDateType
        If Len(strComment) > 0 Then strValue &= vbCrLf & vbCrLf & strComment

        Return strValue
    End Function

    ''' <summary>
    ''' These values are the IDs stored in the Formats table and compared against FormatID and
    ''' intFormatID.
    ''' </summary>
    Enum SeatOccupancyFormat
        DetailByBuilding = 1
        SummaryByBuilding = 2
        SummaryByBuildingByRoomType = 3
        SummaryByRoomType = 4
    End Enum

    Public Overrides Function GetReport() As ActiveReports.ActiveReport
        Dim reportStatistics As ActiveReports.ActiveReport
        Dim reportCriteria As ActiveReports.ActiveReport
        Dim includeReportCriteria As Boolean

        Try
            reportStatistics = Nothing
            ' IncludeReportCriteria is read only when there is no form. With a form open,
            ' includeReportCriteria keeps its default of False and no criteria pages are added.
            If Form Is Nothing Then
                includeReportCriteria = GetSetting("IncludeReportCriteria", False)
            End If
            ' A FormatID that matches no case leaves reportStatistics as Nothing, and Nothing is
            ' returned (if criteria are included, the first use of it throws and the handler
            ' returns Nothing).
            Select Case FormatID
                Case SeatOccupancyFormat.DetailByBuilding
                    reportStatistics = New rptSeatOccupancyReport
                    reportStatistics.DataSource = LoadReportData(SeatOccupancyFormat.DetailByBuilding)
                    CType(reportStatistics, rptSeatOccupancyReport).ReportComment = BuildReportComment(String.Empty)
                Case SeatOccupancyFormat.SummaryByBuilding
                    reportStatistics = New rptSeatOccupancyReportSummaryByBuilding
                    reportStatistics.DataSource = LoadReportData(SeatOccupancyFormat.SummaryByBuilding)
                    CType(reportStatistics, rptSeatOccupancyReportSummaryByBuilding).ReportComment = BuildReportComment(String.Empty)
                Case SeatOccupancyFormat.SummaryByBuildingByRoomType
                    reportStatistics = New rptSeatOccupancyReportSummaryByBuildingByRoomType
                    reportStatistics.DataSource = LoadReportData(SeatOccupancyFormat.SummaryByBuildingByRoomType)
                    CType(reportStatistics, rptSeatOccupancyReportSummaryByBuildingByRoomType).ReportComment = BuildReportComment(String.Empty)
                Case SeatOccupancyFormat.SummaryByRoomType
                    reportStatistics = New rptSeatOccupancyReportSummaryByRoomType
                    reportStatistics.DataSource = LoadReportData(SeatOccupancyFormat.SummaryByRoomType)
                    CType(reportStatistics, rptSeatOccupancyReportSummaryByRoomType).ReportComment = BuildReportComment(String.Empty)
            End Select

            ' Both reports are run before the merge, because a report's Document has pages only
            ' after Run.
            If includeReportCriteria Then
                Dim margins As New ActiveReports.Document.Margins(0.5, 0.25, 0.4, 0.25)
                reportStatistics.PageSettings.Margins = margins
                reportStatistics.Run()
                reportCriteria = GetReportCriteriaReport(False, GetFormat(FormatID))
                reportCriteria.Run()

                ' The criteria pages go after the statistics pages in one document, so a single
                ' report object is returned.
                reportStatistics.Document.Pages.AddRange(reportCriteria.Document.Pages)
            End If

            GetReport = reportStatistics
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            GetReport = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Makes one row per layout, in enum order, with a Description label from GetFormat and the
    ''' enum value as ID, and exposes them as the Formats view.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            'Create the table object to store the data
            Dim tblFormats As New DataTable("Data")
            tblFormats.Columns.Add("Description", Type.GetType("System.String"))
            tblFormats.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(tblFormats, GetFormat(SeatOccupancyFormat.DetailByBuilding), SeatOccupancyFormat.DetailByBuilding)
            AddFormat(tblFormats, GetFormat(SeatOccupancyFormat.SummaryByBuilding), SeatOccupancyFormat.SummaryByBuilding)
            AddFormat(tblFormats, GetFormat(SeatOccupancyFormat.SummaryByBuildingByRoomType), SeatOccupancyFormat.SummaryByBuildingByRoomType)
            AddFormat(tblFormats, GetFormat(SeatOccupancyFormat.SummaryByRoomType), SeatOccupancyFormat.SummaryByRoomType)

            Formats = New DataView(tblFormats)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the labels from the site's terms. For example, with titles "Building" and "Room",
    ''' SummaryByBuildingByRoomType gives "Summary By Building By Room Type". Any other value gives
    ''' an empty string.
    ''' </summary>
    Private Function GetFormat(format As SeatOccupancyFormat) As String
        Select Case format
            Case SeatOccupancyFormat.DetailByBuilding
                GetFormat = "Detail By " & Globals.Variables.TELLERASettings.BuildingTitleSingular
            Case SeatOccupancyFormat.SummaryByBuilding
                GetFormat = "Summary By " & Globals.Variables.TELLERASettings.BuildingTitleSingular
            Case SeatOccupancyFormat.SummaryByBuildingByRoomType
                GetFormat = "Summary By " & Globals.Variables.TELLERASettings.BuildingTitleSingular & " By " & Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"
            Case SeatOccupancyFormat.SummaryByRoomType
                GetFormat = "Summary By " & Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"
            Case Else
                GetFormat = String.Empty
        End Select
    End Function

    ''' <summary>
    ''' After this runs, Form is set, and BuildReportComment, GetReport and LoadReportData read
    ''' their options from the form instead of the saved settings.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
        Try
            Form = New frmReportSetupStatistics(Me)
            Form.MdiParent = frmBase
            Form.Show()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Dim objDataAccess As DataAccessComponent = Nothing
        Dim param As SqlClient.SqlParameterCollection
        Dim view As DataView
        Dim strSort As String
        Dim strSP As String
        Dim bookingStartsOnly As Boolean
        Dim includeInactiveRooms As Boolean

        Try
            objDataAccess = New DataAccessComponent
            param = objDataAccess.ParameterCollection
            view = Nothing

            ' These four parameters are sent on every retrieval path.
            param.Add("@ReportStartDate", System.Data.SqlDbType.DateTime).Value = StartDate
            param.Add("@ReportEndDate", System.Data.SqlDbType.DateTime).Value = EndDate
            param.Add("@ReportSetupID", System.Data.SqlDbType.Int).Value = ReportSetupID
            param.Add("@UserID", SqlDbType.Int).Value = GetUserID()
            If Form IsNot Nothing Then
                bookingStartsOnly = Form.BookingStartsOnly
                ' With a form, both options come from its current values.
                includeInactiveRooms = Form.IncludeInactiveRooms
            Else
                ' Without a form, booking-starts-only is read from the saved settings, on by
                ' default.
                bookingStartsOnly = GetSetting("BookingStartsOnly", True)
                ' Inactive rooms are left out unless the saved setting turns them on.
                includeInactiveRooms = GetSetting("IncludeInactiveRooms", False)
            End If
            param.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bookingStartsOnly

            strSP = String.Empty
            strSort = String.Empty

            ' The sort order follows the report's grouping: by building then room for the detail
            ' layout, and by the grouping keys for the summaries.
            Select Case intFormatID
                Case SeatOccupancyFormat.DetailByBuilding
                    strSort = "BuildingDescription, RoomDescription"
                Case SeatOccupancyFormat.SummaryByBuilding
                    strSort = "BuildingDescription"
                Case SeatOccupancyFormat.SummaryByBuildingByRoomType
                    strSort = "BuildingDescription, RoomType"
                Case SeatOccupancyFormat.SummaryByRoomType
                    strSort = "RoomType"
            End Select

            ' All four layouts share one procedure. An unknown format ID leaves strSP empty and
            ' adds no @IncludeInactiveRooms parameter.
            Select Case intFormatID
                Case SeatOccupancyFormat.DetailByBuilding, SeatOccupancyFormat.SummaryByBuilding, SeatOccupancyFormat.SummaryByBuildingByRoomType, SeatOccupancyFormat.SummaryByRoomType
                    strSP = "tellera_RPT_SeatOccupancyReport"
                    param.Add("@IncludeInactiveRooms", System.Data.SqlDbType.Bit).Value = includeInactiveRooms
            End Select

            ' The procedure name and parameters are stored on AnalysisSettings before retrieval.
            AnalysisSettings.StoredProcedure = strSP
            AnalysisSettings.Parameters = param

            ' The reporting database is chosen only when no temporary connection was passed to the
            ' constructor.
            If TempConnection Is Nothing Then
                SetReportingDatabase(ReportType)
            End If

            ' There are three paths. A temporary connection always wins. With no reporting
            ' connection, the component's default retrieval is used. Otherwise the filter lists
            ' are added as XML and the query runs on the reporting connection.
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                If TempConnection Is Nothing Then
                    view = objDataAccess.Retrieve(strSP, strSort, param)
                Else
                    view = objDataAccess.Retrieve(TempConnection, strSP, strSort, param)
                End If
            Else
                ' The building, status, event type, group type and room type filters are sent as
                ' parameters only on the reporting-connection path.
                param.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.[Building])
                param.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.Status)
                param.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.EventType)
                param.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.[GroupType])
                param.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(Constants.ReportConstraintType.RoomType)
                view = objDataAccess.Retrieve(DataAccessComponent.ReportingDatabaseConnection, strSP, strSort, param)
            End If

            ' The data component is disposed on success here and in the Catch block on failure.
            objDataAccess.Dispose()
            objDataAccess = Nothing
            param = Nothing

            Return view
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
            ' On failure, the error is handed to ErrorHandler and Nothing is returned, so callers
            ' get a report with no DataSource rows.
            If objDataAccess IsNot Nothing Then objDataAccess.Dispose()
            Return Nothing
        End Try

    End Function

End Class
