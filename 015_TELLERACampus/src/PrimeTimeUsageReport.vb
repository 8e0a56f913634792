' Builds the campus prime time usage report in four formats: a detail listing by academic unit and
' three charts that count sections, class meetings or class hours. The constructor turns off the
' building, category, event type, group type, room type and status filters, registers the formats
' and calls GetData. ShowForm opens the statistics setup form. GetReport then builds the report or
' chart for the chosen FormatID and fills it through LoadReportData, which passes the form's term,
' scenario, day and prime time choices to one stored procedure. Both methods cast Form to
' frmReportSetupStatistics, so ShowForm must run before them.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class PrimeTimeUsageReport
	Inherits ReportSetupCampus

#Region "Enumerations"

	Public Enum ReportFormats
		DetailByUnit = 1
		ChartBySection = 2
		ChartByMeetings = 3
		ChartByHours = 4
	End Enum

#End Region

#Region "Constructor"

	Public Sub New()

		MyBase.New()

		Try

			Me.Title = "Prime Time Usage Report"
			Me.ReportType = Common.Constants.ReportType.[CampusPrimeTimeUsageReport]
			Me.UseBuildings = False
			Me.UseCategories = False
			Me.UseEventTypes = False
			Me.UseGroupTypes = False
			Me.UseRoomTypes = False
			Me.UseStatuses = False

			'   Initialize functionality
			Me.SetFormats()

			Me.GetData()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' Dates are compared in short format, so a range that starts and ends on the same day gives
	''' one date, while any other range gives "start thru end".
	''' </summary>
	Private Function BuildReportComment() As String

		Dim strText As String

		'   Add the date range
		If (Format(Me.StartDate, TELLERAUser.FormatDateShort) = Format(Me.EndDate, TELLERAUser.FormatDateShort)) Then
			strText = "Reporting Period: " & Format(Me.StartDate, TELLERAUser.FormatDateShort)
		Else
			strText = "Reporting Period: " & Format(Me.StartDate, TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, TELLERAUser.FormatDateShort)
		End If

		'   Specific Times
		If CType(Form, frmReportSetupStatistics).chkUseSpecificTimes.Checked = True Then
			strText = strText & " (" & Format(Me.StartDate, TELLERAUser.FormatTime) & " - " & Format(Me.EndDate, TELLERAUser.FormatTime) & ")"
		End If

		'   User-defined comment text
		If Len(CType(Form, frmReportSetupStatistics).ReportComment) > 0 Then
			strText = strText & ControlChars.CrLf & ControlChars.CrLf & CType(Form, frmReportSetupStatistics).ReportComment
		End If

		Return strText

	End Function

#End Region

#Region "Base Methods"

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

		Try

			Dim rptReport As DataDynamics.ActiveReports.ActiveReport = Nothing

			' Any FormatID outside the enumeration matches no case, so rptReport stays Nothing and
			' Nothing is returned.
			Select Case FormatID
				Case ReportFormats.DetailByUnit
					rptReport = New rptPrimeTimeUsageReport
					' The comment is built before LoadReportData runs, so it shows StartDate and
					' EndDate before LoadReportData can replace their times with the prime time
					' window.
					CType(rptReport, rptPrimeTimeUsageReport).ReportComment = BuildReportComment()
					rptReport.DataSource = LoadReportData(FormatID)
				Case ReportFormats.ChartBySection, ReportFormats.ChartByMeetings, ReportFormats.ChartByHours
					rptReport = New rptStatisticsChart()
					' Only the chart formats set AllowNoData; the detail format leaves it
					' unchanged.
					Me.AllowNoData = True
					CType(rptReport, rptStatisticsChart).ReportComment = BuildReportComment()
					CType(rptReport, rptStatisticsChart).ChartData = LoadReportData(FormatID)
					CType(rptReport, rptStatisticsChart).ReportName = Me.Title
					' Only the sections chart gets a legend header; the meetings and hours charts
					' leave it empty.
					If (FormatID = ReportFormats.ChartBySection) Then
						CType(rptReport, rptStatisticsChart).LegendHeader = "Legend"
					Else
						CType(rptReport, rptStatisticsChart).LegendHeader = String.Empty
					End If
					CType(rptReport, rptStatisticsChart).LegendFooter = String.Empty
					' The horizontal axis uses the plural academic unit title. For the sections
					' chart, LoadReportData renames the first data column to the singular title.
					CType(rptReport, rptStatisticsChart).HorizontalAxisTitle = TELLERASettings.AcademicUnitTitlePlural
					CType(rptReport, rptStatisticsChart).MarkerStyle = Common.Constants.ChartMarkerStyle.None
					CType(rptReport, rptStatisticsChart).MarkerSize = Common.Constants.ChartMarkerSize.Medium
					Select Case FormatID
						Case ReportFormats.ChartBySection
							CType(rptReport, rptStatisticsChart).VerticalAxisTitle = "Sections"
						Case ReportFormats.ChartByMeetings
							CType(rptReport, rptStatisticsChart).VerticalAxisTitle = "Class Meetings"
						Case ReportFormats.ChartByHours
							CType(rptReport, rptStatisticsChart).VerticalAxisTitle = "Class Hours"
					End Select
			End Select

			Return rptReport

		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		End Try

	End Function

	''' <summary>
	''' Builds a Description/ID table whose IDs match ReportFormats. The order of the AddFormat
	''' calls sets the order in which the formats are listed.
	''' </summary>
	Protected Overrides Sub SetFormats()

		Try

			Dim objTable As New DataTable("Data")

			objTable.Columns.Add("Description", Type.GetType("System.String"))
			objTable.Columns.Add("ID", Type.GetType("System.Int32"))
			AddFormat(objTable, "Detail", ReportFormats.DetailByUnit)
			AddFormat(objTable, "Chart - Sections", ReportFormats.ChartBySection)
			AddFormat(objTable, "Chart - Class Meetings", ReportFormats.ChartByMeetings)
			AddFormat(objTable, "Chart - Class Hours", ReportFormats.ChartByHours)
			Me.Formats = New DataView(objTable)

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	''' <summary>
	''' The form is built with this setup object. Monday through Friday are preset on, while
	''' Saturday and Sunday keep the form's defaults.
	''' </summary>
	Public Overrides Sub ShowForm(ByVal frmBase As Form)

		Try

			Me.Form = New frmReportSetupStatistics(Me)
			Me.Form.MdiParent = frmBase
			CType(Me.Form, frmReportSetupStatistics).UseHoursPerDay = False
			CType(Me.Form, frmReportSetupStatistics).ShowSpecificTimes = False
			CType(Me.Form, frmReportSetupStatistics).UsePrimeTime = True
			CType(Me.Form, frmReportSetupStatistics).chkMonday.Checked = True
			CType(Me.Form, frmReportSetupStatistics).chkTuesday.Checked = True
			CType(Me.Form, frmReportSetupStatistics).chkWednesday.Checked = True
			CType(Me.Form, frmReportSetupStatistics).chkThursday.Checked = True
			CType(Me.Form, frmReportSetupStatistics).chkFriday.Checked = True
			CType(Me.Form, frmReportSetupStatistics).UseIncludeUnassigned = True
			CType(Me.Form, frmReportSetupStatistics).UseIncludeAllActiveScenarios = False
			Me.Form.Show()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

#End Region

#Region "Data Methods"

	''' <summary>
	''' Each call makes a new data access component and parameter set, runs the stored procedure and
	''' returns its rows as a DataView.
	''' </summary>
	Private Function LoadReportData(ByVal intFormatID As Integer) As DataView

		Try

			Dim objData As New Common.DataAccessComponent
			Dim colParameters As SqlClient.SqlParameterCollection = objData.ParameterCollection
			Dim dvwData As DataView = Nothing
			Dim strOrder As String = String.Empty

			' When prime time is given as times, each date is kept and its time is replaced. For
			' example, a window of 8:00 to 17:00 makes StartDate 8:00 on its day and EndDate 17:00
			' on its day. The properties themselves change, so later calls see the new times.
			If CType(Form, frmReportSetupStatistics).rdoPrimeTimeTimes.Checked = True Then
				StartDate = CombineDateTime(DateOnly(StartDate), CType(Form, frmReportSetupStatistics).timPrimeTimeStartTime.TimeSelected)
				EndDate = CombineDateTime(DateOnly(EndDate), CType(Form, frmReportSetupStatistics).timPrimeTimeEndTime.TimeSelected)
			End If
			colParameters.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			colParameters.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			colParameters.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			colParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
			colParameters.Add("@DomainTermID", SqlDbType.Int).Value = CType(Form, frmReportSetupStatistics).cboTerm.SelectedValue
			colParameters.Add("@ScenarioID", SqlDbType.Int).Value = CType(Form, frmReportSetupStatistics).cboScenario.SelectedValue
			colParameters.Add("@Sunday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkSunday.Checked
			colParameters.Add("@Monday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkMonday.Checked
			colParameters.Add("@Tuesday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkTuesday.Checked
			colParameters.Add("@Wednesday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkWednesday.Checked
			colParameters.Add("@Thursday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkThursday.Checked
			colParameters.Add("@Friday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkFriday.Checked
			colParameters.Add("@Saturday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkSaturday.Checked
			' BookingStartsOnly is read from the base Form without a cast.
			colParameters.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly
			colParameters.Add("@IncludeUnassigned", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkIncludeUnassigned.Checked
			colParameters.Add("@FormatID", SqlDbType.Int).Value = intFormatID
			' Set when the template option is chosen. The start and end times are only rewritten
			' when the times option is checked.
			colParameters.Add("@ByTemplate", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).rdoPrimeTimeTemplate.Checked

			' Only the detail and sections formats sort by Description. The other formats pass an
			' empty order.
			Select Case CType(intFormatID, ReportFormats)
				Case ReportFormats.DetailByUnit, ReportFormats.ChartBySection
					strOrder = "Description"
			End Select

			dvwData = objData.Retrieve("tellera_CAM_PrimeTimeUsageReport", strOrder, colParameters)

			' For the sections chart, renames the first column to the singular academic unit
			' title.
			If (intFormatID = ReportFormats.ChartBySection) Then
				dvwData.Table.Columns(0).ColumnName = TELLERASettings.AcademicUnitTitleSingular
			End If

			' The component is disposed once the data is retrieved, and the DataView is returned.
			objData.Dispose()
			objData = Nothing
			colParameters = Nothing

			Return dvwData

		Catch ex As Exception
			' On error this returns Nothing, which GetReport then assigns as the DataSource or
			' ChartData.
			ErrorHandler(ex)
			Return Nothing
		End Try

	End Function

#End Region

End Class
