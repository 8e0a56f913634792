' Builds the group statistics report in a summary or a detail layout, either from a setup form or
' headless from saved settings. ShowForm attaches a frmReportSetupStatistics; while Me.Form is
' set, the comment, BookingStartsOnly and IncludeInactiveRooms come from it, otherwise from
' GetSetting. GetReport picks the ActiveReports layout by FormatID, fills it from LoadReportData
' and, on headless runs, may append a criteria report's pages. LoadReportData fills
' AnalysisSettings for the chosen format and runs the matching stored procedure on a connection
' given to the constructor, else on the reporting database, else on the default connection.
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.DataAccessComponent

Public Class GroupStatistics
    Inherits ReportSetup

#Region " Public Enums "

    Public Enum GroupStatisticsFormat
        Summary = 1
        Detail = 2
    End Enum

#End Region

#Region " Public Constructor "

    ''' <summary>
    ''' Chains to the optional-argument constructor with no setup ID and no connection.
    ''' </summary>
    Public Sub New()
        Me.New(0, Nothing)
    End Sub

    Public Sub New(Optional reportSetupID As Integer = 0, Optional connection As SqlConnection = Nothing)

        Try

            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection

            Me.ReportType = ReportType.GroupStatistics
            Me.Title = TELLERASettings.GroupTitleSingular & " Statistics"
            Me.UseBuildings = True
            Me.UseStatuses = True
            Me.UseEventTypes = True
            Me.UseGroupTypes = True
            Me.ShowStatusBookedSpace = True
            Me.ShowStatusInfoOnly = True
            Me.ShowStatusCanceled = True
            Me.ShowStatusWait = True

            ' The Use and Show flags are assigned before GetData() runs, so anything it reads from
            ' them already holds this report's values.
            Me.GetData()

            Me.AnalysisSettings.IDLevel = AnalysisIDLevel.ID2

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' The comment comes from the open form, or from the saved ReportComment setting when there is
    ''' no form. Start and end are compared after formatting with the user's short date format, so a
    ''' range that starts and ends on the same day at different times shows one date instead of the
    ''' same date twice around "thru".
    ''' </summary>
    Private Function BuildReportComment(ByVal strDateType As String) As String

        Dim strReportComment As String
        Dim strDateLine As String

        If Me.Form IsNot Nothing Then
            strReportComment = Me.Form.ReportComment
        Else
            strReportComment = CStr(Me.GetSetting("ReportComment", String.Empty))
        End If

        If Format(Me.StartDate, TELLERAUser.FormatDateShort) = Format(Me.EndDate, TELLERAUser.FormatDateShort) Then
            strDateLine = "Reporting Period: " & Format(Me.StartDate, TELLERAUser.FormatDateShort)
        Else
            strDateLine = "Reporting Period: " & Format(Me.StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, TELLERAUser.FormatDateShort)
        End If

        ' Both calls in GetReport pass String.Empty, so nothing is appended there.
        If Len(strDateType) > 0 Then
            strDateLine &= " " & strDateType
        End If

        If Len(strReportComment) > 0 Then
            strReportComment = strDateLine & vbCrLf & vbCrLf & strReportComment
        Else
            strReportComment = strDateLine
        End If

        Return strReportComment

    End Function

    ''' <summary>
    ''' Gives the text used both in the format list and for the criteria report, so the two always
    ''' match; a value outside the enum gives an empty string.
    ''' </summary>
    Private Function GetFormat(format As GroupStatisticsFormat) As String

        Select Case format

            Case GroupStatisticsFormat.Summary
                Return "Summary"

            Case GroupStatisticsFormat.Detail
                Return "Detail"

            Case Else
                Return String.Empty

        End Select

    End Function

#End Region

#Region " Public Methods "

    'Get the report
    Public Overrides Function GetReport() As ActiveReport

        Dim arReport As ActiveReport = Nothing
        Dim includeReportCriteria As Boolean

        Try

            ' With a form, includeReportCriteria stays False, so criteria pages are only ever
            ' added to headless runs that saved IncludeReportCriteria as True.
            If Me.Form Is Nothing Then
                includeReportCriteria = CBool(Me.GetSetting("IncludeReportCriteria", False))
            End If

            ' A FormatID other than 1 or 2 matches no case and leaves arReport as Nothing, so the
            ' method returns Nothing, either directly or through the Catch when criteria are
            ' requested.
            Select Case CType(Me.FormatID, GroupStatisticsFormat)

                Case GroupStatisticsFormat.Summary
                    arReport = New rptGroupStatistics_Summary()
                    arReport.DataSource = LoadReportData(GroupStatisticsFormat.Summary)
                    CType(arReport, rptGroupStatistics_Summary).ReportComment = BuildReportComment(String.Empty)

                Case GroupStatisticsFormat.Detail
                    arReport = New rptGroupStatistics()
                    arReport.DataSource = LoadReportData(GroupStatisticsFormat.Detail)
                    CType(arReport, rptGroupStatistics).ReportComment = BuildReportComment(String.Empty)

            End Select

            ' Run() fills arReport.Document.Pages, so the main report runs first; the criteria
            ' report's pages are then added after its last page, which means this path returns an
            ' already generated report while the other path returns one not yet run.
            If includeReportCriteria Then

                Dim criteriaMargins As New Margins(0.5, 0.25, 0.4, 0.25)
                arReport.PageSettings.Margins = criteriaMargins
                arReport.Run()

                Dim reportCriteriaReport = Me.GetReportCriteriaReport(False, Me.GetFormat(CType(Me.FormatID, GroupStatisticsFormat)))
                reportCriteriaReport.Run()

                arReport.Document.Pages.AddRange(reportCriteriaReport.Document.Pages)

            End If

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        End Try

        Return arReport

    End Function

    Protected Overrides Sub SetFormats()

        Try

            ' Each AddFormat call adds one choice whose text comes from GetFormat and whose ID is
            ' the enum value that GetReport later casts FormatID back to.
            Dim dt As New DataTable("Data")
            dt.Columns.Add("Description", System.Type.GetType("System.String"))
            dt.Columns.Add("ID", System.Type.GetType("System.Int32"))

            Me.AddFormat(dt, GetFormat(GroupStatisticsFormat.Summary), GroupStatisticsFormat.Summary)
            AddFormat(dt, GetFormat(GroupStatisticsFormat.Detail), GroupStatisticsFormat.Detail)

            Me.Formats = New DataView(dt)

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    'Show form
    Public Overrides Sub ShowForm(ByVal frmBase As Form)

        Try

            ' Setting Me.Form switches BuildReportComment and LoadReportData from saved settings
            ' to the form's values; the form is shown non-modally as an MDI child of frmBase.
            Me.Form = New frmReportSetupStatistics(Me)
            Me.Form.MdiParent = frmBase
            Me.Form.Show()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Returns a sorted DataView of report rows, or Nothing after any error, which ErrorHandler
    ''' reports.
    ''' </summary>
    Private Function LoadReportData(intFormatID As Integer) As DataView

        Dim cDA As DataAccessComponent = Nothing
        Try

            cDA = New DataAccessComponent()
            Dim cParameters As SqlParameterCollection = cDA.ParameterCollection()
            Dim dvReportData As DataView = Nothing
            Dim strStoredProcedure As String = String.Empty
            Dim strSortBy As String = String.Empty
            Dim bBookingStartsOnly As Boolean
            Dim bIncludeInactiveRooms As Boolean

            cParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
            cParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
            cParameters.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            cParameters.Add("@UserID", SqlDbType.Int).Value = Me.GetUserID()

            ' Without a form, BookingStartsOnly comes from the saved settings, defaulting to
            ' True.
            If Me.Form IsNot Nothing Then
                bBookingStartsOnly = Me.Form.BookingStartsOnly
                bIncludeInactiveRooms = Me.Form.IncludeInactiveRooms
            Else
                bBookingStartsOnly = CBool(Me.GetSetting("BookingStartsOnly", True))
                bIncludeInactiveRooms = CBool(Me.GetSetting("IncludeInactiveRooms", False))
            End If

            cParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = bBookingStartsOnly
            cParameters.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = bIncludeInactiveRooms

            ' AnalysisSettings is cleared first so repeated calls rebuild captions and extra
            ' parameters for the chosen format instead of adding to the previous set.
            Me.AnalysisSettings.ClearColumns()
            Me.AnalysisSettings.Captions.Clear()
            Me.AnalysisSettings.OtherParameters.Clear()

            Select Case CType(intFormatID, GroupStatisticsFormat)

                ' Summary rows are sorted by group type alone, while Detail also sorts by group
                ' name within each type.
                Case GroupStatisticsFormat.Summary
                    strStoredProcedure = "tellera_RPT_GroupStatistics_Summary"
                    strSortBy = "GroupTypeDescription"
                    Me.AnalysisSettings.ColumnsVisible = 9
                    Me.AnalysisSettings.DecimalColumns.Add(3)
                    Me.AnalysisSettings.DecimalColumns.Add(5)
                    Me.AnalysisSettings.PercentColumns.Add(2)
                    Me.AnalysisSettings.PercentColumns.Add(4)
                    Me.AnalysisSettings.PercentColumns.Add(6)
                    Me.AnalysisSettings.PercentColumns.Add(8)
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("GroupTypeDescription", TELLERASettings.GroupTitleSingular & " Type"))
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("SetupCount", "Est. Attendance"))
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("BC", "Booking Count Percent"))
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("RH", "Reserved Hours Percent"))
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("EH", "Event Hours Percent"))
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("SC", "Est. Attendance Percent"))
                    Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@GroupTypeID", "GroupTypeID", SqlDbType.Int))

                Case GroupStatisticsFormat.Detail
                    strStoredProcedure = "tellera_RPT_GroupStatistics"
                    strSortBy = "GroupTypeDescription, GroupName"
                    Me.AnalysisSettings.ColumnsVisible = 7
                    Me.AnalysisSettings.DecimalColumns.Add(3)
                    Me.AnalysisSettings.DecimalColumns.Add(4)
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("GroupTypeDescription", TELLERASettings.GroupTitleSingular & " Type"))
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("GroupName", TELLERASettings.GroupTitleSingular))
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("SetupCount", "Est. Attendance"))
                    Me.AnalysisSettings.Captions.Add(New DXGridCaption("Attendance", "Act. Attendance"))
                    Me.AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@GroupID", "GroupID", SqlDbType.Int))

            End Select

            Me.AnalysisSettings.StoredProcedure = strStoredProcedure
            Me.AnalysisSettings.Parameters = cParameters

            If Me.TempConnection Is Nothing Then
                Functions.SetReportingDatabase(Me.ReportType)
            End If

            ' With a constructor connection, or with no reporting connection after the lookup, the
            ' procedure runs without the four XML filter lists; only the reporting-database path
            ' adds them. Because of OrElse, a reporting connection left over from an earlier
            ' report is ignored whenever a constructor connection exists.
            If ReportingDatabaseConnection Is Nothing OrElse Me.TempConnection IsNot Nothing Then
                If Me.TempConnection Is Nothing Then
                    dvReportData = cDA.Retrieve(strStoredProcedure, strSortBy, cParameters)
                Else
                    dvReportData = cDA.Retrieve(Me.TempConnection, strStoredProcedure, strSortBy, cParameters)
                End If
            Else
                cParameters.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Building)
                cParameters.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                cParameters.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.EventType)
                cParameters.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.GroupType)
                dvReportData = cDA.Retrieve(ReportingDatabaseConnection, strStoredProcedure, strSortBy, cParameters)
            End If

            ' Clearing cDA after disposing it keeps the Finally block from disposing it a second
            ' time; on an exception the Finally block does the disposing instead.
            cDA.Dispose()
            cDA = Nothing
            cParameters = Nothing

            Return dvReportData

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing
        Finally
            If cDA IsNot Nothing Then cDA.Dispose()
        End Try

    End Function

#End Region

End Class
