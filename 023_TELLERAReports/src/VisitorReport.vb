' Sets up the visitor report. The constructor fixes the report type and title, turns on the
' building, status and group-type filters, and then loads base data. ShowForm opens the setup form
' that has no extra options. It hides specific times, the end date and comment entry, and shows a
' city-exclusion box. GetReport builds the Standard layout, attaches a reporting-period comment
' and binds rows that ReportData fetches from the tellera_RPT_VisitorReport procedure.
' BuildReportComment and ReportData both cast Form to frmReportSetupNoOptions, so ShowForm has to
' run before GetReport.
Imports System
Imports System.Windows.Forms
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants

Public Class VisitorReport
    Inherits ReportSetup

#Region "Enumerations"
    Enum ReportFormat
        Standard = 1
    End Enum
#End Region

#Region "Constructors"
    Public Sub New()
        MyBase.New()

        Try
            ' The cast turns a raw integer into a ReportType. ReportData later passes this same
            ' value to SetReportingDatabase to choose where data is read from.
            ReportType = CType(-130, ReportType)
            Title = "Visitor Report"
            UseBuildings = True
            UseStatuses = True
            UseGroupTypes = True

            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True

            'Load Data
            GetData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Overridden Methods"
    ''' <summary>
    ''' Returns the specific report to be run from this class.
    ''' </summary>
    ''' <returns>ActiveReports.ActiveReport</returns>
    Public Overrides Function GetReport() As ActiveReport
        Try
            Dim rptSpecific As ActiveReport = Nothing
            Dim strDateDescription As String = String.Empty

            ' Standard is the only format defined. Any other FormatID leaves rptSpecific as
            ' Nothing, so the DataSource assignment below throws and the Catch returns Nothing.
            Select Case CType(FormatID, ReportFormat)
                Case ReportFormat.Standard
                    rptSpecific = New rptVisitorReport()
                    ' strDateDescription is still empty here, so the comment holds only the period
                    ' and any comment typed on the form.
                    DirectCast(rptSpecific, rptVisitorReport).ReportComment = BuildReportComment(strDateDescription)
            End Select

            ' ReportData gets the same FormatID, which it uses only to pick the sort order.
            rptSpecific.DataSource = ReportData(FormatID)
            Return rptSpecific
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    ''' <summary>
    ''' Main procedure for populating/sizing the Formats data, allowing it to display in the form's main drop down.
    ''' </summary>
    Protected Overrides Sub SetFormats()
        Try
            ' Description holds the display text and ID holds the integer that GetReport later
            ' casts back to ReportFormat.
            Dim dtTable As New DataTable("Data")
            dtTable.Columns.Add("Description", Type.GetType("System.String"))
            dtTable.Columns.Add("ID", Type.GetType("System.Int32"))

            AddFormat(dtTable, "Standard", CInt(ReportFormat.Standard))

            Formats = New DataView(dtTable)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            ' A new form replaces Form on each call. BuildReportComment and ReportData cast Form
            ' to frmReportSetupNoOptions, so it must stay this type.
            Form = New frmReportSetupNoOptions(Me)
            Form.MdiParent = frmBase
            DirectCast(Form, frmReportSetupNoOptions).UseSpecificTimes = False
            ' The end-date input is hidden, yet EndDate still feeds both the comment and
            ' @ReportEndDate, so its value comes from outside this form option.
            DirectCast(Form, frmReportSetupNoOptions).UseEndDate = False
            DirectCast(Form, frmReportSetupNoOptions).UseReportComment = False
            ' This enables txtExcludeCities, whose raw text ReportData sends as @ExcludeCities.
            DirectCast(Form, frmReportSetupNoOptions).UseExcludeCities = True
            Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Returns the report comment.
    ''' </summary>
    ''' <param name="strDateType">Date Description</param>
    ''' <returns>Report Comment String</returns>
    Private Function BuildReportComment(ByVal strDateType As String) As String
        Dim strReturnComment As String

        ' The dates are compared as short-format strings, so a 09:00 start and a 17:00 end on the
        ' same day give one date. Dates on different days give "start thru end".
        If Format(StartDate, TELLERAUser.FormatDateShort) = Format(EndDate, TELLERAUser.FormatDateShort) Then
            strReturnComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort)
        Else
            strReturnComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, TELLERAUser.FormatDateShort)
        End If

        If strDateType <> String.Empty Then strReturnComment &= " " & strDateType
        ' A non-empty user comment goes after a blank line, below the period line.
        If DirectCast(Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then strReturnComment &= vbCrLf & vbCrLf & DirectCast(Form, frmReportSetupNoOptions).ReportComment

        Return strReturnComment
    End Function

    ''' <summary>
    ''' The method adds the shared parameters, chooses the sort order, and then runs the procedure
    ''' on either the default connection or the separate reporting connection.
    ''' </summary>
    Private Function ReportData(ByVal intFormatID As Integer) As DataView
        Dim dac As Common.DataAccessComponent = Nothing
        Try
            dac = New Common.DataAccessComponent
            Dim col As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim dvwData As DataView
            Dim strOrderBy As String = String.Empty

            'Add Report Parameters
            col.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            col.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            col.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            col.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            col.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly
            col.Add("@ExcludeCities", SqlDbType.NVarChar).Value = DirectCast(Form, frmReportSetupNoOptions).txtExcludeCities.Text

            'Determine display order
            Select Case CType(intFormatID, ReportFormat)
                Case ReportFormat.Standard
                    strOrderBy = "BookingDate, TimeEventStart, GroupName, RoomDescription"
            End Select

            'Get Report Data
            Functions.SetReportingDatabase(ReportType)
            ' With no reporting connection the procedure runs without filter lists. With one, the
            ' building, status and group-type selections are added as XML parameters.
            If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
                dvwData = dac.Retrieve("tellera_RPT_VisitorReport", strOrderBy, col)
            Else
                col.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
                col.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                col.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.GroupType)
                dvwData = dac.Retrieve(Common.DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_VisitorReport", strOrderBy, col)
            End If
            ' Setting dac to Nothing after disposing it keeps the Catch from disposing it a second
            ' time.
            dac.Dispose()
            dac = Nothing
            col = Nothing

            Return dvwData
        Catch ex As Exception
            ' dac is still Nothing if creating it failed, so it is checked before disposing.
            If dac IsNot Nothing Then dac.Dispose()
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function
#End Region

End Class
