' Builds the Attendee Visitor report, which has one Standard layout. The constructor sets the
' report type, the title and the building, status and group type filters, then calls GetData.
' ShowForm opens a setup form without specific times or an end date. GetReport builds the header
' comment from the period and the user's comment, then binds the rows that ReportData fetches
' through tellera_RPT_AttendeeVisitorReport. When Form is set it supplies the comment and
' BookingStartsOnly; when it is Nothing, saved settings supply both.
Imports System
Imports System.Windows.Forms
Imports DataDynamics.ActiveReports

Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants

''' <summary>
''' The attendees and visitors of the period's bookings, by booking date, with whether each
''' attended.
''' </summary>
Public Class AttendeeVisitorReport
    Inherits ReportSetup

    ''' <summary>
    ''' Its only value, 1, is the ID that SetFormats adds and the only case GetReport handles.
    ''' </summary>
    Enum ReportFormat
        Standard = 1
    End Enum

    Public Sub New(Optional ByVal reportSetupID As Integer = 0, Optional ByVal connection As SqlClient.SqlConnection = Nothing)
        MyBase.New()

        Try
            Me.ReportSetupID = reportSetupID
            Me.TempConnection = connection
            ReportType = ReportType.AttendeeVisitorReport
            Title = "Attendee Visitor Report"
            UseBuildings = True
            UseStatuses = True
            ' No event type filter is set here, and ReportData likewise sends no event type list.
            UseGroupTypes = True

            ShowStatusBookedSpace = True
            ShowStatusInfoOnly = True

            GetData()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Function GetReport() As ActiveReport
        Try
            Dim rptSpecific As ActiveReport = Nothing

            ' Any FormatID other than 1 leaves rptSpecific as Nothing. The DataSource line then
            ' throws, and the catch returns Nothing.
            Select Case CType(FormatID, ReportFormat)
                Case ReportFormat.Standard
                    rptSpecific = New rptAttendeeVisitorReport()
                    DirectCast(rptSpecific, rptAttendeeVisitorReport).ReportComment = BuildReportComment()
            End Select

            ' ReportData returns Nothing on failure, and the report is then returned bound to no
            ' data.
            rptSpecific.DataSource = ReportData()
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

            AddFormat(dtTable, "Standard", CInt(ReportFormat.Standard))

            Formats = New DataView(dtTable)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Public Overrides Sub ShowForm(ByVal frmBase As Form)
        Try
            Form = New frmReportSetupNoOptions(Me)
            Form.MdiParent = frmBase
            DirectCast(Form, frmReportSetupNoOptions).UseSpecificTimes = False
            DirectCast(Form, frmReportSetupNoOptions).UseEndDate = False
            Form.Show()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>The reporting period, and under it the user's comment when there is one.</summary>
    Private Function BuildReportComment() As String
        Dim strReturnComment As String

        ' The dates are compared as text in the user's short format, so a start at 9:00 and an end
        ' at 17:00 on one day show that date once. Dates on different days print as "start thru
        ' end".
        If Format(StartDate, TELLERAUser.FormatDateShort) = Format(EndDate, TELLERAUser.FormatDateShort) Then
            strReturnComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort)
        Else
            strReturnComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, TELLERAUser.FormatDateShort)
        End If

        Dim strComment As String
        If Form IsNot Nothing Then
            strComment = DirectCast(Form, frmReportSetupNoOptions).ReportComment
        Else
            strComment = CType(GetSetting("ReportComment", String.Empty), String)
        End If
        ' VB string comparison treats Nothing as empty, so a missing comment adds nothing. A
        ' present comment follows the period after a blank line.
        If strComment <> String.Empty Then strReturnComment &= vbCrLf & vbCrLf & strComment

        Return strReturnComment
    End Function

    Private Function ReportData() As DataView
        Dim dac As Common.DataAccessComponent = Nothing
        Try
            dac = New Common.DataAccessComponent
            Dim col As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim dvwData As DataView
            Const strSP As String = "tellera_RPT_AttendeeVisitorReport"
            ' Given to Retrieve as the row order: booking date, event start time, group, then
            ' room.
            Const strOrderBy As String = "BookingDate, TimeEventStart, GroupName, RoomDescription"

            col.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
            col.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
            col.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
            col.Add("@UserID", SqlDbType.Int).Value = GetUserID
            If Form IsNot Nothing Then
                col.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly
            Else
                ' With no form, the saved BookingStartsOnly setting is used, and it defaults to
                ' True.
                col.Add("@BookingStartsOnly", SqlDbType.Bit).Value = GetSetting("BookingStartsOnly", True)
            End If

            ' A supplied connection skips SetReportingDatabase and is used without the filter
            ' lists.
            If TempConnection Is Nothing Then Functions.SetReportingDatabase(ReportType)
            If Common.DataAccessComponent.ReportingDatabaseConnection Is Nothing OrElse TempConnection IsNot Nothing Then
                If TempConnection Is Nothing Then
                    dvwData = dac.Retrieve(strSP, strOrderBy, col)
                Else
                    dvwData = dac.Retrieve(TempConnection, strSP, strOrderBy, col)
                End If
            Else
                ' Only the reporting-database path sends the building, status and group type
                ' filters as XML.
                col.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
                col.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])
                col.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.GroupType)
                dvwData = dac.Retrieve(Common.DataAccessComponent.ReportingDatabaseConnection, strSP, strOrderBy, col)
            End If

            Return dvwData
        Catch ex As Exception
            ErrorHandler(ex)
            Return Nothing
        Finally
            ' Runs whether the retrieval succeeded or failed.
            If dac IsNot Nothing Then dac.Dispose()
        End Try
    End Function

End Class
