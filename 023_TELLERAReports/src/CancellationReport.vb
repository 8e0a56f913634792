' Builds the Cancellation Report in two formats, by booking date or by cancel date. Both formats
' use the same report class and stored procedure. They differ only in the SortDate value sent to
' the query and set on the report, and in the label added to the header comment. The constructor
' sets which filters and the canceled status option the setup window offers, ShowForm opens that
' window, and GetReport loads the data, builds the comment and returns the report. The comment and
' the query read the window held in Form, so ShowForm must run before GetReport.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccessComponent
Imports System.Data.SqlClient

Public Class CancellationReport
	Inherits ReportSetup
	
#Region " Class Level Declarations "
	Public Enum CancellationReportFormat
		ByBookingDate = 1			'Default
		ByCancelDate = 2
	End Enum
#End Region

#Region "Constuctors"

	Public Sub New()
		Try
			Me.ReportType = ReportType.CancellationReport
			Title = "Cancellation Report"
			UseBuildings = True
			UseStatuses = True
			UseEventTypes = True
			UseGroupTypes = True
			ShowStatusCanceled = True
			GetData()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try

	End Sub

#End Region

#Region " Public Class Procedures "
	''' <summary>
	''' Builds the header text. The dates are compared after formatting with the user's short date
	''' format, so a range that starts and ends on the same day shows a single date. For example,
	''' 8:00 to 17:00 on one day with "(Booking Dates)" gives "Reporting Period: ", that one date,
	''' then " (Booking Dates)". A non-empty user comment from the setup window is appended after a
	''' blank line; Len of Nothing is 0, so a missing comment adds nothing.
	''' </summary>
	Private Function BuildReportComment(ByVal strDateType As String) As String
		Dim strComment As String
		
		'  Build comment from defaults
		If Format(StartDate, Variables.TELLERAUser.FormatDateShort) = Format(EndDate, Variables.TELLERAUser.FormatDateShort) Then
			strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort)
		Else
			strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, Variables.TELLERAUser.FormatDateShort)
		End If
		
		If Len(strDateType) > 0 Then
			strComment &= " " & strDateType
		End If
		
		'  Add user report comment
		If Len(CType(Form, frmReportSetupNoOptions).ReportComment) > 0 Then strComment &= (ControlChars.CrLf & ControlChars.CrLf & CType(Form, frmReportSetupNoOptions).ReportComment)
		
		Return strComment
	End Function

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
		Try
			Dim rptTemp As DataDynamics.ActiveReports.ActiveReport = Nothing
			
			' For a FormatID that matches no case, rptTemp stays Nothing and Nothing is returned.
			Select Case CType(Me.FormatID, CancellationReportFormat)
				Case CancellationReportFormat.ByBookingDate
					rptTemp = New rptCancellationReport
					rptTemp.DataSource = LoadReportData(CancellationReportFormat.ByBookingDate)
					CType(rptTemp, rptCancellationReport).ReportComment = BuildReportComment("(Booking Dates)")
					' The same enum value is what LoadReportData sends as @SortDate, so the report
					' and the query agree on which date orders the rows.
					CType(rptTemp, rptCancellationReport).SortDate = CancellationReportFormat.ByBookingDate
				Case CancellationReportFormat.ByCancelDate
					rptTemp = New rptCancellationReport
					rptTemp.DataSource = LoadReportData(CancellationReportFormat.ByCancelDate)
					CType(rptTemp, rptCancellationReport).ReportComment = BuildReportComment("(Cancel Dates)")
					CType(rptTemp, rptCancellationReport).SortDate = CancellationReportFormat.ByCancelDate
			End Select
			
			Return rptTemp
			
		Catch ex As Exception
			Functions.ErrorHandler(ex)
			Return Nothing
		End Try
	End Function

	Protected Overrides Sub SetFormats()
		Try
			Dim dtTemp As New DataTable("Data")
			dtTemp.Columns.Add("Description", Type.GetType("System.String"))
			dtTemp.Columns.Add("ID", Type.GetType("System.Int32"))
			
			AddFormat(dtTemp, "By Booking Date", CancellationReportFormat.ByBookingDate)
			AddFormat(dtTemp, "By Cancel Date ", CancellationReportFormat.ByCancelDate)
			
			Formats = New DataView(dtTemp)
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try
			Form = New frmReportSetupNoOptions(Me)
			Form.MdiParent = frmBase
			CType(Form, frmReportSetupNoOptions).Show()
		Catch ex As Exception
			Functions.ErrorHandler(ex)
		End Try
	End Sub

	Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
		Dim objDataAccess As DataAccessComponent = Nothing
		Try
			' Declare objects.
			objDataAccess = New DataAccessComponent
			Dim prmCollection As SqlParameterCollection = objDataAccess.ParameterCollection
			Dim strSort As String
			Dim dv As DataView
			
			prmCollection.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			prmCollection.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			prmCollection.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			prmCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
			' A value of 1 selects booking dates and 2 selects cancel dates, as in
			' CancellationReportFormat. The returned SortDate column leads the sort below.
			prmCollection.Add("@SortDate", SqlDbType.Int).Value = intFormatID
			prmCollection.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

			strSort = "SortDate, SubDate, ReservationID"
			
			Functions.SetReportingDatabase(ReportType)
			
			' The default connection gets only the parameters above. The reporting connection also
			' gets four XML filter lists from GetFilterXML, for buildings, statuses, event types
			' and group types.
			If ReportingDatabaseConnection Is Nothing Then
				dv = objDataAccess.Retrieve("tellera_RPT_CancellationReport", strSort, prmCollection)
			Else
				prmCollection.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Building)
				prmCollection.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.Status)
				prmCollection.Add("@EventTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.EventType)
				prmCollection.Add("@GroupTypeList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.GroupType)
				dv = objDataAccess.Retrieve(ReportingDatabaseConnection, "tellera_RPT_CancellationReport", strSort, prmCollection)
			End If

			' Disposed and set to Nothing here, so the Finally block disposes only when an
			' exception skipped this step.
			objDataAccess.Dispose()

			objDataAccess = Nothing
			prmCollection = Nothing

			Return dv
		Catch ex As Exception
			Functions.ErrorHandler(ex)
			Return Nothing
		Finally
			If objDataAccess IsNot Nothing Then objDataAccess.Dispose()
		End Try
	End Function

#End Region

End Class
