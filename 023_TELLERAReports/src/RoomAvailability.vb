' Builds the single-format room availability report and sets up the grid analysis that goes with
' it. The constructor sets the type, a title built from the room title setting, and building,
' status and room type filter defaults, and calls GetData. It then fills AnalysisSettings with
' captions, a date column and parameters that map the Date, BuildingID and RoomTypeID columns to
' procedure parameters. GetReport creates the report, adds the period comment and binds rows from
' ReportData, which also gives AnalysisSettings the procedure name and parameter collection.
' ShowForm opens the generic setup form with analysis on and the comment option off.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports System.Data.SqlClient

Public Class RoomAvailability
    Inherits ReportSetup

    ''' <summary>
    ''' The available reports
    ''' </summary>
    Public Enum ReportFormat As Integer
        ''' <summary>
        ''' This is the only format; SetFormats lists it as "By Date".
        ''' </summary>
        Standard = 1
    End Enum

    Public Sub New(Optional reportSetupID As Integer = 0, Optional connection As SqlClient.SqlConnection = Nothing)
        Try
            ReportType = ReportType.RoomAvailability
            Title = Variables.TELLERASettings.RoomTitleSingular & " Availability"
            Me.ReportSetupID = reportSetupID
            TempConnection = connection
            'Default the filters to show all the data if the options is available
            UseBuildings = True
            UseStatuses = True
            UseRoomTypes = True
            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True
            ShowStatusWait = True
            GetData()

            ' AnalysisSettings is filled after GetData, with the room type as the ID level and six
            ' visible columns.
            AnalysisSettings.IDLevel = AnalysisIDLevel.RoomType
            AnalysisSettings.ColumnsVisible = 6
            AnalysisSettings.DateColumns.Add(0)
            AnalysisSettings.Captions.Add(New DXGridCaption("Building", Variables.TELLERASettings.BuildingTitleSingular))
            AnalysisSettings.Captions.Add(New DXGridCaption("RoomType", Variables.TELLERASettings.RoomTitleSingular & " Type"))
            AnalysisSettings.Captions.Add(New DXGridCaption("RoomTypeCount", "Quantity"))
            ' Each AnalysisParameter pairs a procedure parameter with a column name and a SQL
            ' type. For example, @DetailDate takes its value from the Date column as a DateTime.
            AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@DetailDate", "Date", SqlDbType.DateTime))
            AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@BuildingID", "BuildingID", SqlDbType.Int))
            AnalysisSettings.OtherParameters.Add(New AnalysisParameter("@RoomTypeID", "RoomTypeID", SqlDbType.Int))

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns the report
    ''' </summary>
    ''' <returns>ActiveReport</returns>
    Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
        Try
            Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing
            ' An unmatched FormatID leaves rptReport as Nothing, so setting DataSource below
            ' throws, and the Catch returns Nothing.
            Select Case FormatID
                Case ReportFormat.Standard
                    rptReport = New rptRoomAvailability
                    ' An empty date type means the comment holds only the period and any note.
                    CType(rptReport, rptRoomAvailability).ReportComment = BuildReportComment(String.Empty)
            End Select

            rptReport.DataSource = ReportData(FormatID)

            Return rptReport
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' The available formats for this report
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            Dim dt As New System.Data.DataTable("Data")
            Dim dcDescription As New DataColumn("Description", Type.GetType("System.String"))
            Dim dcID As New DataColumn("ID", Type.GetType("System.Int32"))
            dt.Columns.Add(dcDescription)
            dt.Columns.Add(dcID)
            AddFormat(dt, "By Date", ReportFormat.Standard)
            Formats = New DataView(dt)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Creates and shows the report setup form
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            ' BuildReportComment casts Form to frmReportSetupNoOptions, so this form type must
            ' stay the same.
            Form = New Reports.frmReportSetupNoOptions(Me)
            CType(Form, Form).MdiParent = frmBase
            CType(Form, Reports.frmReportSetupNoOptions).ShowSpecificTimes = False
            CType(Form, Reports.frmReportSetupNoOptions).UseReportComment = False
            CType(Form, Reports.frmReportSetupNoOptions).EnableAnalysis = True
            CType(Form, Form).Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Produces the comment that will be on the report
    ''' </summary>
    ''' <param name="strDateType">The type of date usage</param>
    ''' <returns>String</returns>
    Private Function BuildReportComment(strDateType As String) As String
        'This will hold the comment
        Dim reportComment As String

        'See if this is the report for a single date or different dates
        If Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort) Then
            'This is for a single date
            reportComment = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort)
        Else
            'This is for several dates
            reportComment = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort)
        End If

        'Add the date type, if available
        If Len(strDateType) > 0 Then reportComment = reportComment & " " & strDateType

        'See if there is a note to add
        Dim strNote As String = String.Empty
        If Me.Form IsNot Nothing Then
            ' A note of "Ground floor only" on a one-day report gives the period line, a blank
            ' line, and then the note.
            strNote = (CType(Me.Form, frmReportSetupNoOptions).ReportComment)
        Else
            strNote = GetSetting("ReportComment", String.Empty)
        End If

        'Add the comment
        If Len(strNote) > 0 Then reportComment = reportComment & vbCrLf & vbCrLf & strNote

        'Return the comment
        Return reportComment
    End Function

    ''' <summary>
    ''' Returns the data for the report
    ''' </summary>
    ''' <returns>DataView</returns>
    Private Function ReportData(ByVal intFormatID As Integer) As DataView
        ' dac is declared outside the Try so that Finally can dispose it after a failure. On
        ' success it is set to Nothing first, so Finally skips it.
        Dim dac As DataAccessComponent = Nothing
        Try
            dac = New DataAccessComponent
            Dim parms As SqlParameterCollection = dac.ParameterCollection
            Dim dvData As DataView
            Dim sort As String = String.Empty

            parms.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            parms.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            parms.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            parms.Add("@UserID", SqlDbType.Int).Value = GetUserID

            Dim strProcedure = "tellera_RPT_RoomAvailability"

            Select Case intFormatID
                Case ReportFormat.Standard
                    ' Rows are ordered by date, then building, then room type.
                    sort = "Date, Building, RoomType"
            End Select

            ' AnalysisSettings receives the procedure name and parameters on every call, before
            ' the connection path below is chosen.
            AnalysisSettings.StoredProcedure = strProcedure
            AnalysisSettings.Parameters = parms

            If TempConnection Is Nothing Then SetReportingDatabase(ReportType)

            ' A reporting database connection, when present, is used unless TempConnection
            ' was passed. Only then are the building, status and room type lists sent.
            If DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                If TempConnection Is Nothing Then
                    dvData = dac.Retrieve(strProcedure, sort, parms)
                Else
                    dvData = dac.Retrieve(TempConnection, strProcedure, sort, parms)
                End If
            Else
                ' GetFilterXML builds the XML for each constraint type, including the room type
                ' list, which only this report sends.
                parms.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
                parms.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                parms.Add("@RoomTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[RoomType])
                dvData = dac.Retrieve(DataAccessComponent.ReportingDatabaseConnection, strProcedure, sort, parms)
            End If

            dac.Dispose()
            dac = Nothing
            parms = Nothing
            Return dvData
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        Finally
            If dac IsNot Nothing Then dac.Dispose()
        End Try
    End Function
End Class
