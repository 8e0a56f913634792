' Sets up the wait list report. The constructor fixes the report type and title, enables the
' building and status filters with the wait status shown, and then loads base data. ShowForm opens
' the plain setup form and leaves its options at their defaults. GetReport builds the Standard
' layout and binds rows from LoadReportData. That method runs tellera_RPT_WaitList sorted by
' booking date, booking start time and group name. GetReport then adds a period comment from
' BuildReportComment. Both helpers cast Form to frmReportSetupNoOptions, so ShowForm must have run
' first.
Imports System.Windows.Forms
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.DataAccessComponent

Public Class WaitList
    Inherits ReportSetup

#Region "Enumerations"
    Enum WaitListFormats
        Standard = 1            'Date,Event Start Time,Company Name
    End Enum

#End Region

#Region "Constructor"
    Public Sub New()
        MyBase.New()

        Try
            ' This value is passed to SetReportingDatabase inside LoadReportData to choose the
            ' data source.
            ReportType = CType(-66, ReportType)
            Title = "Wait List"
            UseBuildings = True
            UseStatuses = True
            ShowStatusWait = True

            'Load Data
            GetData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region


#Region "Methods"
    ''' <summary>
    ''' Returns the report comment.
    ''' </summary>
    ''' <returns>String - containing the report comment.</returns>
    ''' <remarks>
    ''' Created - 2008.12.28
    ''' </remarks>
    Private Function BuildReportComment(ByVal strDateType As String) As String
        Dim strReturnComment As String

        ' The dates are compared as formatted short strings, so two times on the same calendar day
        ' print one date instead of a range.
        If Format(StartDate, TELLERAUser.FormatDateShort) = Format(EndDate, TELLERAUser.FormatDateShort) Then
            strReturnComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort)
        Else
            strReturnComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, TELLERAUser.FormatDateShort)
        End If

        If strDateType <> String.Empty Then strReturnComment &= " " & strDateType
        ' A comment typed on the form is added after a blank line when it is not empty.
        If DirectCast(Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then strReturnComment &= vbCrLf & vbCrLf & DirectCast(Form, frmReportSetupNoOptions).ReportComment

        Return strReturnComment
    End Function

    Public Overrides Function GetReport() As ActiveReport

        Dim rptSpecific As ActiveReport = Nothing
        Dim strDateDescription As String = String.Empty

        Try
            ' A FormatID other than Standard skips every branch, so rptSpecific is returned as
            ' Nothing.
            Select Case CType(FormatID, WaitListFormats)
                Case WaitListFormats.Standard
                    rptSpecific = New rptWaitList
                    ' WaitListFormats.Standard is passed directly instead of FormatID.
                    rptSpecific.DataSource = LoadReportData(WaitListFormats.Standard)
                    ' An empty date description is passed, so only the period line and any user
                    ' comment appear.
                    DirectCast(rptSpecific, rptWaitList).ReportComment = BuildReportComment("")
            End Select

            Return rptSpecific

        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function

    Protected Overrides Sub SetFormats()
        Try
            Dim dtTable As New DataTable("Data")
            dtTable.Columns.Add("Description", Type.GetType("System.String"))
            dtTable.Columns.Add("ID", Type.GetType("System.Int32"))

            ' The enum value is converted to Integer for the ID column, and GetReport casts it
            ' back from FormatID.
            AddFormat(dtTable, "Standard", WaitListFormats.Standard)

            Formats = New DataView(dtTable)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            ' No Use flags are set on the form, so it keeps its own defaults for times, end date
            ' and comment.
            Form = New frmReportSetupNoOptions(Me)
            Form.MdiParent = frmBase
            Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the necessary data for this report.
    ''' </summary>
    ''' <returns>the data to be binded to the reports</returns>
    ''' <remarks>
    ''' Created - 2008.12.28
    ''' </remarks>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
        Dim dac As Common.DataAccessComponent = Nothing
        Try
            dac = New Common.DataAccessComponent
            Dim col As System.Data.SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim dv As DataView = Nothing

            'Add Report Parameters
            col.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            col.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            col.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            col.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            ' Unlike the visitor report, no city-exclusion parameter is sent.
            col.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

            'Get Report Data
            Functions.SetReportingDatabase(ReportType)
            Select Case CType(intFormatID, WaitListFormats)
                Case WaitListFormats.Standard
                    ' ReportingDatabaseConnection comes through the imported DataAccessComponent
                    ' after SetReportingDatabase runs. The building and status XML filters are
                    ' sent only when this connection exists.
                    If ReportingDatabaseConnection Is Nothing Then
                        dv = dac.Retrieve("tellera_RPT_WaitList", "BookingDate, TimeBookingStart, GroupName", col)
                    Else
                        col.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
                        col.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                        dv = dac.Retrieve(ReportingDatabaseConnection, "tellera_RPT_WaitList", "BookingDate, TimeBookingStart, GroupName", col)
                    End If
            End Select

            ' dac is set to Nothing after Dispose so that the Catch does not dispose it again.
            dac.Dispose()
            dac = Nothing
            col = Nothing

            Return dv
        Catch ex As Exception
            ' dac is Nothing if its constructor threw, hence the check before Dispose.
            If dac IsNot Nothing Then dac.Dispose()
            ErrorHandler(ex)
            Return Nothing
        End Try
    End Function
#End Region

End Class
