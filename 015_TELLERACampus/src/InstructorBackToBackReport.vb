' Sets up and produces a campus report of instructor back-to-back bookings, sorted by reason,
' instructor, start time and course. The constructor sets the title and report type, turns off the
' building, category, event type, group type, room type and status filters, and registers the
' single "By Course" format. ShowForm opens the statistics setup form with the time-gap option on.
' GetReport then reads that form's comment, term, scenario, weekday boxes and gap minutes to run
' the stored procedure and bind the resulting view to the report. Because BuildReportComment and
' LoadReportData both cast Form to frmReportSetupStatistics, ShowForm must run before GetReport.
Imports DataDynamics.ActiveReports
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects

Public Class InstructorBackToBackReport
 Inherits ReportSetupCampus

 ''' <summary>
 ''' These values serve as format IDs in the Formats table and are cast back from FormatID in
 ''' GetReport and LoadReportData.
 ''' </summary>
 Public Enum ReportFormats

  Standard = 1

 End Enum

 Public Sub New()
  Try

   Title = "Instructor Back To Back Report"
   ReportType = Constants.ReportType.[CampusInstructorBackToBackReport]

   UseBuildings = False
   UseCategories = False
   UseEventTypes = False
   UseGroupTypes = False
   UseRoomTypes = False
   UseStatuses = False

   SetFormats()
   Me.GetData()

  Catch ex As Exception
   Functions.ErrorHandler(ex)
  End Try
 End Sub

 Private Function BuildReportComment() As String
  Dim strComment As String

  ' The dates are compared as formatted strings, so a range inside one calendar day prints a
  ' single date. For example, 9:00 to 17:00 on the same day shows one date, not "date thru date".
  If Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort) Then
   strComment = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort)
  Else
   strComment = "Reporting Period: " & Format(Me.StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, Variables.TELLERAUser.FormatDateShort)
  End If

  ' The user's own comment from the setup form is added after a blank line, but only when it is
  ' not empty.
  If Len(DirectCast(Form, frmReportSetupStatistics).ReportComment) > 0 Then
   strComment &= ControlChars.CrLf & ControlChars.CrLf & DirectCast(Form, frmReportSetupStatistics).ReportComment
  End If

  Return strComment
 End Function

 Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
  Dim rpt As ActiveReport

  Try

   rpt = Nothing
   ' Only Standard creates a report. Any other FormatID leaves rpt as Nothing, so setting
   ' ReportComment raises an exception, the handler runs and Nothing is returned.
   Select Case CType(Me.FormatID, ReportFormats)
    Case ReportFormats.Standard
     rpt = New rptInstructorBackToBackReport
   End Select
   DirectCast(rpt, rptInstructorBackToBackReport).ReportComment = BuildReportComment()
   rpt.DataSource = LoadReportData(Me.FormatID)
   Return rpt

  Catch ex As Exception
   Functions.ErrorHandler(ex)
   Return Nothing
  End Try
 End Function

 Protected Overrides Sub SetFormats()
  Try

   ' Each format is one Description/ID row, and "By Course" is stored with ID 1.
   Dim tbl As New DataTable("Data")
   tbl.Columns.Add("Description", Type.GetType("System.String"))
   tbl.Columns.Add("ID", Type.GetType("System.Int32"))

   AddFormat(tbl, "By Course", ReportFormats.Standard)
   Formats = New DataView(tbl)
  Catch ex As Exception
   Functions.ErrorHandler(ex)
  End Try
 End Sub

 Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
  Try

   Form = New frmReportSetupStatistics(Me)
   Form.MdiParent = frmBase

   ' Of the three options set here, only the time gap is on; its value is sent as @TimeGapMinutes
   ' in LoadReportData.
   DirectCast(Form, frmReportSetupStatistics).UseHoursPerDay = False
   DirectCast(Form, frmReportSetupStatistics).UseTimeGapMinutes = True
   DirectCast(Form, frmReportSetupStatistics).UseIncludeAllActiveScenarios = False

   Form.Show()

  Catch ex As Exception
   Call Functions.ErrorHandler(ex)
  End Try

 End Sub

 Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
  Dim da As DataAccessComponent = Nothing
  Try
   da = New DataAccessComponent
   Dim params As SqlClient.SqlParameterCollection = da.ParameterCollection()
   Dim sortstring As String = String.Empty

   ' Each weekday checkbox is passed as its own bit, and the term and scenario are the combo
   ' boxes' selected values.
   params.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
   params.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
   params.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
   params.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
   params.Add("@DomainTermID", SqlDbType.Int).Value = DirectCast(Form, frmReportSetupStatistics).cboTerm.SelectedValue
   params.Add("@ScenarioID", SqlDbType.Int).Value = DirectCast(Form, frmReportSetupStatistics).cboScenario.SelectedValue
   params.Add("@Sunday", SqlDbType.Bit).Value = DirectCast(DirectCast(Form, frmReportSetupStatistics).chkSunday, CheckBox).Checked
   params.Add("@Monday", SqlDbType.Bit).Value = DirectCast(DirectCast(Form, frmReportSetupStatistics).chkMonday, CheckBox).Checked
   params.Add("@Tuesday", SqlDbType.Bit).Value = DirectCast(DirectCast(Form, frmReportSetupStatistics).chkTuesday, CheckBox).Checked
   params.Add("@Wednesday", SqlDbType.Bit).Value = DirectCast(DirectCast(Form, frmReportSetupStatistics).chkWednesday, CheckBox).Checked
   params.Add("@Thursday", SqlDbType.Bit).Value = DirectCast(DirectCast(Form, frmReportSetupStatistics).chkThursday, CheckBox).Checked
   params.Add("@Friday", SqlDbType.Bit).Value = DirectCast(DirectCast(Form, frmReportSetupStatistics).chkFriday, CheckBox).Checked
   params.Add("@Saturday", SqlDbType.Bit).Value = DirectCast(DirectCast(Form, frmReportSetupStatistics).chkSaturday, CheckBox).Checked
   params.Add("@TimeGapMinutes", SqlDbType.Int).Value = DirectCast(Form, frmReportSetupStatistics).numTimeGapMinutes.Value
   params.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

   ' Only Standard sets a sort order; any other format ID leaves the sort string empty when it is
   ' passed to Retrieve.
   Select Case CType(intFormatID, ReportFormats)
    Case ReportFormats.Standard
     sortstring = "Reason, Instructor, StartTime, Course"
   End Select

   Dim dv As DataView = da.Retrieve("tellera_CAM_InstructorBackToBackReport", sortstring, params)
   ' On success the component is disposed here; the Catch block disposes it on failure.
   da.Dispose()
   da = Nothing
   params = Nothing

   Return dv

  Catch ex As Exception
   Functions.ErrorHandler(ex)
   If da IsNot Nothing Then da.Dispose()
   Return Nothing
  End Try
 End Function

End Class
