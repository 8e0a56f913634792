' Produces room statistics reports in four layouts: detail by building, and summaries by building,
' by building and room type, and by room type. The constructor sets the report type, title, filter
' options and the analysis grid settings, and it can take a setup ID and a connection for running
' without the setup form. GetReport creates the layout for FormatID, loads its data through
' LoadReportData and adds a header comment from BuildReportComment. Both of those helpers read
' their options from the setup form when ShowForm has created one, and from saved settings
' otherwise. LoadReportData also records the stored procedure and parameters in AnalysisSettings.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient
Imports TELLERA.Common.BaseObjects

Public Class RoomStatistics
    Inherits TELLERA.Common.BaseObjects.ReportSetup

#Region "Public Enumerations"
    Public Enum RoomStatisticsFormat As Integer
        DetailByBuilding = 1
        SummaryByBuilding = 2
        SummaryByBuildingByRoomType = 3
        SummaryByRoomType = 4
    End Enum
#End Region

    Public Sub New()
        ' Chains to the full constructor with no setup ID and no connection, so the report uses
        ' the normal reporting database setup.
        Me.New(0, Nothing)
    End Sub

    ''' <summary>
    ''' A nonzero reportSetupID together with a connection lets the report run from saved settings
    ''' over that connection. LoadReportData then skips SetReportingDatabase and the XML filter
    ''' parameters.
    ''' </summary>
    Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlConnection = Nothing)

        Try

            ' Set the report type and title
            Me.ReportType = Constants.ReportType.RoomStatistics
            Me.Title = TELLERASettings.RoomTitleSingular + " Statistics"

            ' Assign report id
            Me.ReportSetupID = reportSetupID

            ' Assign Database Connection 
            Me.TempConnection = connection

            ' Set Properties
            Me.UseBuildings = True
            ' These flags choose which filter lists and status options the base class and setup
            ' form offer. They are set before GetData so the base class can use them when it loads
            ' setup data.
            Me.UseStatuses = True
            Me.UseEventTypes = True
            Me.UseGroupTypes = True
            Me.UseRoomTypes = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusCanceled = True
            Me.ShowStatusWait = True

            ' Get the data we need for this report
            MyBase.GetData()

            ' Set the Analysis Settings for this report
            Me.AnalysisSettings.IDLevel = AnalysisIDLevel.Room
            ' The analysis grid shows eight columns, and columns 4 and 5 are added to
            ' DecimalColumns.
            Me.AnalysisSettings.ColumnsVisible = 8
            Me.AnalysisSettings.DecimalColumns.Add(4)
            Me.AnalysisSettings.DecimalColumns.Add(5)

            ' Now add the captions..for consistency.....
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("BuildingDescription", Variables.TELLERASettings.BuildingTitleSingular))
            ' Each caption pairs a column name from the result set with a display label. Building
            ' and room labels follow the configured terms.
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("RoomType", Variables.TELLERASettings.RoomTitleSingular + " Type"))
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("RoomDescription", Variables.TELLERASettings.RoomTitleSingular))
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("SetupCount", "Est. Attendance"))
            Me.AnalysisSettings.Captions.Add(New DXGridCaption("Attendance", "Act. Attendance"))

            ' Now add in the other parameters
            Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@RoomID", "RoomID", SqlDbType.Int))

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Builds the header text: a reporting period (one date when start and end share a
    ''' short-formatted date, otherwise "start thru end"), an optional date-type suffix, then any
    ''' comment after a blank line.
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String

        Dim strTime As String = String.Empty

        ' Determine if the report is for one day
        If Format(Me.StartDate, TELLERAUser.FormatDateShort) = Format(Me.EndDate, TELLERAUser.FormatDateShort) Then
            strTime = "Reporting Period: " + Format(Me.StartDate, TELLERAUser.FormatDateShort)
        Else
            strTime = "Reporting Period: " + Format(Me.StartDate, TELLERAUser.FormatDateShort) + " thru " + Format(Me.EndDate, TELLERAUser.FormatDateShort)
        End If

        ' Len returns 0 for Nothing as well as for an empty string, so a missing value adds
        ' nothing.
        If Len(strDateType) > 0 Then strTime = strTime + " " + strDateType

        Dim strComment As String = String.Empty
        ' Without a setup form, the comment comes from the saved "ReportComment" setting, which
        ' defaults to an empty string.
        If Me.Form IsNot Nothing Then
            strComment = CType(Me.Form, frmReportSetupStatistics).ReportComment
        Else
            strComment = CType(Me.GetSetting("ReportComment", String.Empty), String)
        End If

        If Len(strComment) > 0 Then strTime = strTime + vbCrLf + vbCrLf + strComment

        ' Return the string
        Return strTime

    End Function

    ''' <summary>
    ''' Each case creates its own layout, loads that layout's data and sets the header comment. A
    ''' FormatID outside 1 to 4 matches no case, and Nothing is returned without calling
    ''' ErrorHandler.
    ''' </summary>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

        Try

            Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing

            Select Case CType(Me.FormatID, RoomStatistics.RoomStatisticsFormat)
                Case Reports.RoomStatistics.RoomStatisticsFormat.DetailByBuilding
                    rpt = New rptRoomStatistics
                    ' Loading the data also updates AnalysisSettings with the stored procedure and
                    ' parameters for this format.
                    rpt.DataSource = LoadReportData(RoomStatisticsFormat.DetailByBuilding)

                    ' Set the report comment
                    Dim rptBase As rptRoomStatistics
                    rptBase = CType(rpt, rptRoomStatistics)

                    rptBase.ReportComment = BuildReportComment("")

                Case Reports.RoomStatistics.RoomStatisticsFormat.SummaryByBuilding
                    rpt = New rptRoomStatisticsSummaryByBuilding
                    rpt.DataSource = LoadReportData(RoomStatisticsFormat.SummaryByBuilding)

                    ' Set the report comment
                    Dim rptBase As rptRoomStatisticsSummaryByBuilding
                    rptBase = CType(rpt, rptRoomStatisticsSummaryByBuilding)

                    rptBase.ReportComment = BuildReportComment("")

                Case Reports.RoomStatistics.RoomStatisticsFormat.SummaryByBuildingByRoomType
                    rpt = New rptRoomStatisticsSummaryByBuildingByRoomType
                    rpt.DataSource = LoadReportData(RoomStatisticsFormat.SummaryByBuildingByRoomType)

                    ' Set the report comment
                    Dim rptBase As rptRoomStatisticsSummaryByBuildingByRoomType
                    rptBase = CType(rpt, rptRoomStatisticsSummaryByBuildingByRoomType)

                    rptBase.ReportComment = BuildReportComment("")

                Case Reports.RoomStatistics.RoomStatisticsFormat.SummaryByRoomType
                    rpt = New rptRoomStatisticsSummaryByRoomType
                    rpt.DataSource = LoadReportData(RoomStatisticsFormat.SummaryByRoomType)

                    ' Set the report comment
                    Dim rptBase As rptRoomStatisticsSummaryByRoomType
                    rptBase = CType(rpt, rptRoomStatisticsSummaryByRoomType)

                    rptBase.ReportComment = BuildReportComment("")

            End Select

            Return rpt

        Catch ex As Exception

            ErrorHandler(ex)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Registers the four layouts with labels built from the configured building and room terms.
    ''' For example, a "Hall" building term gives "Detail By Hall". The IDs match
    ''' RoomStatisticsFormat.
    ''' </summary>
    Protected Overrides Sub SetFormats()

        Try

            ' Create a new data table
            Dim tbl As New DataTable("Data")

            ' Create the columns for the table
            tbl.Columns.Add("Description", Type.GetType("System.String"))
            tbl.Columns.Add("ID", Type.GetType("System.Int32"))

            ' Add the formats to the format dataview
            AddFormat(tbl, "Detail By " + Variables.TELLERASettings.BuildingTitleSingular, RoomStatisticsFormat.DetailByBuilding)
            AddFormat(tbl, "Summary By " + Variables.TELLERASettings.BuildingTitleSingular, RoomStatisticsFormat.SummaryByBuilding)
            AddFormat(tbl, "Summary By " + Variables.TELLERASettings.BuildingTitleSingular + " By " + Variables.TELLERASettings.RoomTitleSingular + " Type", RoomStatisticsFormat.SummaryByBuildingByRoomType)
            AddFormat(tbl, "Summary By " + Variables.TELLERASettings.RoomTitleSingular + " Type", RoomStatisticsFormat.SummaryByRoomType)

            Me.Formats = New DataView(tbl)

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

        Try

            ' Create a new form
            Me.Form = New frmReportSetupStatistics(Me)
            Me.Form.MdiParent = frmBase

            ' Show the form
            Me.Form.Show()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Sends the date range, setup ID, user and option flags to the statistics stored procedure and
    ''' returns the rows sorted for the format.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView

        Dim dac As TELLERA.Common.DataAccessComponent = Nothing

        Try

            dac = New TELLERA.Common.DataAccessComponent
            Dim paramCollection As SqlClient.SqlParameterCollection = dac.ParameterCollection()
            Dim viewData As DataView = Nothing

            paramCollection.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            paramCollection.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            paramCollection.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            ' The user ID comes from GetUserID rather than directly from the logged-in user.
            paramCollection.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID

            ' Set our Booking Class option
            Dim blnBookingStartsOnly As Boolean
            Dim blnIncludeInactiveRooms As Boolean

            ' With a form, both options come from it. Without one, they come from the saved
            ' settings: BookingStartsOnly defaults to True and IncludeInactiveRooms to False.
            If Me.Form IsNot Nothing Then
                blnBookingStartsOnly = Me.Form.BookingStartsOnly
                blnIncludeInactiveRooms = Me.Form.IncludeInactiveRooms
            Else
                blnBookingStartsOnly = CType(Me.GetSetting("BookingStartsOnly", True), Boolean)
                blnIncludeInactiveRooms = CType(Me.GetSetting("IncludeInactiveRooms", False), Boolean)
            End If


            ' The options are read before any stored procedure is picked. BookingStartsOnly is
            ' sent for every format.
            paramCollection.Add("@BookingStartsOnly", SqlDbType.Bit).Value = blnBookingStartsOnly

            Dim strStoredProc As String = String.Empty
            Dim strOrderBy As String = String.Empty


            ' Only the sort order differs between formats. For example, SummaryByBuilding sorts by
            ' BuildingDescription alone.
            Select Case CType(intFormatID, RoomStatistics.RoomStatisticsFormat)
                Case Reports.RoomStatistics.RoomStatisticsFormat.DetailByBuilding
                    strOrderBy = "BuildingDescription, RoomDescription"

                Case Reports.RoomStatistics.RoomStatisticsFormat.SummaryByBuilding
                    strOrderBy = "BuildingDescription"

                Case Reports.RoomStatistics.RoomStatisticsFormat.SummaryByBuildingByRoomType
                    strOrderBy = "BuildingDescription, RoomType"

                Case Reports.RoomStatistics.RoomStatisticsFormat.SummaryByRoomType
                    strOrderBy = "RoomType"

            End Select

            ' All four formats share one procedure and the IncludeInactiveRooms flag. Any other ID
            ' leaves strStoredProc empty and adds no flag.
            Select Case CType(intFormatID, RoomStatistics.RoomStatisticsFormat)
                Case RoomStatistics.RoomStatisticsFormat.DetailByBuilding, _
                     RoomStatistics.RoomStatisticsFormat.SummaryByBuilding, _
                     RoomStatistics.RoomStatisticsFormat.SummaryByBuildingByRoomType, _
                     RoomStatistics.RoomStatisticsFormat.SummaryByRoomType

                    strStoredProc = "tellera_RPT_RoomStatistics"
                    paramCollection.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = blnIncludeInactiveRooms

            End Select

            ' The analysis settings receive the procedure name and parameter collection built
            ' here, so they reflect the format that was loaded last.
            Me.AnalysisSettings.StoredProcedure = strStoredProc
            Me.AnalysisSettings.Parameters = paramCollection

            ' SetReportingDatabase is called only when no connection was passed in, so the
            ' supplied connection decides where the query runs.
            If Me.TempConnection Is Nothing Then Functions.SetReportingDatabase(Me.ReportType)

            ' TempConnection, when given, takes priority over ReportingDatabaseConnection.
            If TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then

                If Me.TempConnection Is Nothing Then
                    ' With neither a temporary nor a reporting connection, the procedure runs on
                    ' the default connection without filter XML.
                    viewData = dac.Retrieve(strStoredProc, strOrderBy, paramCollection)
                Else
                    viewData = dac.Retrieve(Me.TempConnection, strStoredProc, strOrderBy, paramCollection)
                End If

            Else
                ' Add an addition parameter for the xml filter
                paramCollection.Add("@BuildingList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[Building])
                ' Only the reporting-database path sends XML lists for the building, status, event
                ' type, group type and room type filters.
                paramCollection.Add("@StatusList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[Status])
                paramCollection.Add("@EventTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[EventType])
                paramCollection.Add("@GroupTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[GroupType])
                paramCollection.Add("@RoomTypeList", SqlDbType.Xml).Value = Me.GetFilterXML(ReportConstraintType.[RoomType])
                viewData = dac.Retrieve(TELLERA.Common.DataAccessComponent.ReportingDatabaseConnection, strStoredProc, strOrderBy, paramCollection)
            End If

            ' Free up resources
            dac.Dispose()
            ' Setting dac to Nothing after disposing it means the Catch block below does not
            ' dispose it a second time.
            dac = Nothing

            paramCollection = Nothing

            Return viewData

        Catch ex As Exception

            ErrorHandler(ex)
            ' There is no Finally block, so the Catch disposes the component itself before
            ' returning Nothing.
            If dac IsNot Nothing Then dac.Dispose()
            Return Nothing

        End Try

    End Function

End Class
