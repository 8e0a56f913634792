' Sets up the academic class meeting utilization report. The constructor names the report, turns
' on only the building and room type filters and fills the format list. ShowForm opens the setup
' form, and GetReport builds the ActiveReports report for the chosen format and binds it to rows
' from a stored procedure. LoadReportData reads the day and period counts straight from that form,
' so ShowForm must have run before GetReport. Every method hands exceptions to the shared
' ErrorHandler; the functions then return Nothing.
Option Strict Off
Option Explicit On

''' <summary>
''' Setup object for the academic class meeting utilization: per room, the class meetings booked
''' in the reporting period against a target number of class meetings, grouped by building.
''' </summary>
Public Class AcademicTimeBlockUtilization
	Inherits ReportSetupCampus

	Enum ReportFormats
		ByBuilding = 1
	End Enum

#Region " Class Overrides "

	Public Sub New()
		MyBase.New()

		Try

			Me.Title = "Academic Class Meeting Utilization"
			Me.ReportType = Common.Constants.ReportType.[CampusAcademicTimeBlockUtilization]
			Me.UseBuildings = True
			Me.UseCategories = False
			Me.UseEventTypes = False
			Me.UseGroupTypes = False
			Me.UseRoomTypes = True
			Me.UseStatuses = False

			Me.SetFormats()
			Me.GetData()

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)

		End Try
	End Sub

#End Region

#Region " Private Methods "

	Private Function BuildReportComment() As String
		Dim strComment As String

		' The dates are compared after short-date formatting, so a period that starts and ends on
		' the same calendar day, whatever the times, prints one date rather than the same date
		' twice around "thru".
		If Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) Then
			strComment = "Reporting Period: " & Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		Else
			strComment = "Reporting Period: " & Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		End If

		' The user's comment from the setup form follows the period line after a blank line; an
		' empty comment adds nothing.
		If Len(Me.Form.ReportComment) > 0 Then
			strComment &= vbCrLf & vbCrLf & Me.Form.ReportComment
		End If

		Return strComment
	End Function

#End Region

#Region " Public Methods "

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
		Try

			Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing

			' Only ByBuilding creates a report. Any other FormatID leaves rpt as Nothing, so the
			' DataSource assignment raises and the Catch returns Nothing.
			Select Case CType(Me.FormatID, ReportFormats)
				Case ReportFormats.ByBuilding
					rpt = New rptAcademicTimeBlockUtilization
					CType(rpt, rptAcademicTimeBlockUtilization).ReportComment = BuildReportComment()
			End Select

			rpt.DataSource = LoadReportData(Me.FormatID)

			Return rpt

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)
			Return Nothing

		End Try
	End Function

	Protected Overrides Sub SetFormats()
		Try

			Dim dtbl As New DataTable("Data")

			dtbl.Columns.Add("Description", Type.GetType("System.String"))
			dtbl.Columns.Add("ID", Type.GetType("System.Int32"))

			' The format label joins "By" with the configured singular building title, so it
			' follows that setting.
			Me.AddFormat(dtbl, "By " & Common.Globals.Variables.TELLERASettings.BuildingTitleSingular, ReportFormats.ByBuilding)

			Me.Formats = New DataView(dtbl)

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)

		End Try
	End Sub

	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try

			' The form is kept in Me.Form because LoadReportData later casts it back to this type
			' to read its numeric controls.
			Me.Form = New frmReportSetupAcademicTimeBlockUtilization(Me)
			Me.Form.MdiParent = frmBase
			Me.Form.Show()

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)

		End Try
	End Sub

	Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
		Try

			Dim dac As Common.DataAccessComponent = New Common.DataAccessComponent
			Dim prms As System.Data.SqlClient.SqlParameterCollection = dac.ParameterCollection

			Dim strOrderBy As String = String.Empty

			prms.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
			prms.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
			prms.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
			prms.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
			' Both counts come from numeric controls on the setup form. The cast raises if Me.Form
			' is Nothing or another form type, and the Catch then turns the result into Nothing.
			prms.Add("@NumberOfDays", SqlDbType.Int).Value = CType(Me.Form, frmReportSetupAcademicTimeBlockUtilization).numNumberOfDays.Value
			prms.Add("@TotalNumberPeriods", SqlDbType.Int).Value = CType(Me.Form, frmReportSetupAcademicTimeBlockUtilization).numTotalNumberPeriods.Value
			prms.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = Me.Form.IncludeInactiveRooms
			prms.Add("@FormatID", SqlDbType.Int).Value = intFormatID

			' rptAcademicTimeBlockUtilization groups on BuildingDescription and prints a room
			' once for rows that follow each other.
			Select Case CType(intFormatID, ReportFormats)
				Case ReportFormats.ByBuilding
					strOrderBy = "BuildingDescription, RoomDescription"
			End Select

			' Retrieve runs the stored procedure with these parameters and sorts the rows by
			' strOrderBy. The view is returned through the function name.
			LoadReportData = dac.Retrieve("tellera_CAM_AcademicTimeBlockUtilizationReport", strOrderBy, prms)

			dac.Dispose()
			dac = Nothing
			prms = Nothing

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)
			Return Nothing

		End Try
	End Function

#End Region

End Class
