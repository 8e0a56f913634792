' Builds the no-show report. The constructor sets the report type and title, turns on the building
' and status filters, and loads setup data. ShowForm opens a setup form with specific times, end
' date and comment entry switched off. SetFormats offers two layouts, by time and by room.
' GetReport puts either layout into the same report design, adds a period comment, and takes its
' data from ReportData, where the only difference between the layouts is the sort order.
' ReportData calls the stored procedure through the shared reporting connection when one exists,
' and adds the building and status filter XML only on that path.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Reports.NoShowReport
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls

Public Class NoShowReport
	Inherits ReportSetup

	''' <summary>
	''' The values double as format IDs in the Formats list. Room follows Time, so it is 2, which
	''' GetReport handles together with Time as Case 1, 2.
	''' </summary>
	Enum ReportFormat
		Time = 1
		Room
	End Enum

	Public Sub New()
		Try
			ReportType = ReportType.NoShowReport
			Title = "No Show Report"
			UseBuildings = True
			UseStatuses = True
			ShowStatusBookedSpace = True
			ShowStatusInfoOnly = True

			GetData()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
		Try
			Dim R As DataDynamics.ActiveReports.ActiveReport = Nothing

			Select Case FormatID
				Case 1, 2
					R = New rptNoShowReport()
					DirectCast(R, rptNoShowReport).ReportComment = BuildReportComment(String.Empty)
			End Select
			R.DataSource = ReportData(FormatID)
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

			AddFormat(myTable, "By Time", ReportFormat.Time)
			' The caption uses the configured room title, so the label follows the site's wording
			' while the ID stays 2.
			AddFormat(myTable, "By " & TELLERASettings.RoomTitleSingular, ReportFormat.Room)

			Formats = New DataView(myTable)
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try
			Form = New frmReportSetupNoOptions(Me)

			Form.MdiParent = frmBase
			DirectCast(Form, frmReportSetupNoOptions).ShowSpecificTimes = False
			DirectCast(Form, frmReportSetupNoOptions).UseEndDate = False
			DirectCast(Form, frmReportSetupNoOptions).UseReportComment = False

			Form.Show()
		Catch ex As Exception
			ErrorHandler(ex)
		End Try
	End Sub

	Private Function BuildReportComment(ByVal strDateType As String) As String
		Dim strReportComment As String

		' The dates are compared after short formatting. A start of 8:00 and an end of 17:00 on
		' the same day therefore print one date instead of a range.
		If Format(StartDate, TELLERAUser.FormatDateShort) = Format(EndDate, TELLERAUser.FormatDateShort) Then
			strReportComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort)
		Else
			strReportComment = "Reporting Period: " & Format(StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, TELLERAUser.FormatDateShort)
		End If
		If strDateType <> String.Empty Then
			strReportComment &= " " & strDateType
		End If
		' When the setup form holds a comment, two line breaks separate it from the period line.
		If DirectCast(Form, frmReportSetupNoOptions).ReportComment <> String.Empty Then
			strReportComment &= ControlChars.CrLf & ControlChars.CrLf & DirectCast(Form, frmReportSetupNoOptions).ReportComment
		End If
		Return strReportComment
	End Function

	Private Function ReportData(ByVal intFormatID As Integer) As DataView
		Dim DA As DataAccessComponent = Nothing
		Try
			Dim params As SqlParameterCollection
			Dim dv As DataView

			Dim strSort As String = String.Empty

			DA = New DataAccessComponent()
			params = DA.ParameterCollection

			params.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			params.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			params.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			params.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
			params.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

			' Both layouts group by BookingDate first. Time then orders by start time and group,
			' while Room orders by room and then start time.
			Select Case intFormatID
				Case ReportFormat.Time
					strSort = "BookingDate, TimeEventStart, GroupName, RoomDescription"
				Case ReportFormat.Room
					strSort = "BookingDate, RoomDescription, TimeEventStart"
			End Select

			' This runs before the check below so that the shared ReportingDatabaseConnection
			' reflects this report type.
			SetReportingDatabase(ReportType)

			If DataAccessComponent.ReportingDatabaseConnection Is Nothing Then
				dv = DA.Retrieve("tellera_RPT_NoShowReport", strSort, params)
			Else
				' The filter lists go only to the reporting-connection call. The plain Retrieve
				' sends just the date, setup, user and booking-start parameters.
				params.Add("@BuildingList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Building])
				params.Add("@StatusList", SqlDbType.Xml).Value = GetFilterXML(ReportConstraintType.[Status])

				dv = DA.Retrieve(DataAccessComponent.ReportingDatabaseConnection, "tellera_RPT_NoShowReport", strSort, params)
			End If

			DA.Dispose()
			' Clearing DA keeps the Finally block from disposing it a second time.
			DA = Nothing
			params = Nothing

			Return dv
		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		Finally
			If DA IsNot Nothing Then DA.Dispose()
		End Try
	End Function

End Class
