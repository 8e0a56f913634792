' Builds the setup for two campus statistics reports, classroom utilization and academic-unit
' statistics, on top of ReportSetupCampus. Each constructor sets a title and report type, switches
' off the shared building, category, event-type, group-type, room-type and status filters, fills
' the format list through SetFormats and then calls GetData. ShowForm opens a
' frmReportSetupStatistics as an MDI child and stores it in Me.Form. GetReport later picks an
' ActiveReports report by FormatID, adds a comment from BuildReportComment, and fills it through
' LoadReportData, which reads the form's controls into SQL parameters for a stored procedure. Both
' BuildReportComment and LoadReportData cast Me.Form, so ShowForm must run before GetReport;
' otherwise the member access throws, the error goes to ErrorHandler, and the report comes back as
' Nothing.
Option Strict Off
Option Explicit On

Public Class ClassroomUtilization
	Inherits ReportSetupCampus

#Region " Constants "

	''' <summary>
	''' IDs start at 1 and are the values stored in the format table's ID column. FormatID is cast
	''' back to this enum, so the numbers here must match what SetFormats adds.
	''' </summary>
	Enum ReportFormats
		Detail = 1
		ChartByBuilding
		ChartByRoomType
		ChartByRoomSize
	End Enum

#End Region

#Region " Class Overrides "

	Public Sub New()
		MyBase.New()

		' A failure here is passed to ErrorHandler and not rethrown, so the object can be returned
		' with only part of its setup done.
		Try

			Me.Title = "Classroom Utilization"
			Me.ReportType = Common.Constants.ReportType.[CampusClassroomUtilization]
			' The generic filters are off because selection comes from the statistics form
			' instead: term, scenario, weekdays and hours.
			Me.UseBuildings = False
			Me.UseCategories = False
			Me.UseEventTypes = False
			Me.UseGroupTypes = False
			Me.UseRoomTypes = False
			Me.UseStatuses = False

			Me.SetFormats()
			Me.GetData()

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)

		End Try
	End Sub

#End Region

#Region " Private Methods "

	''' <summary>
	''' Dates are compared as formatted short-date strings, not as DateTime values. A start and end
	''' on the same day but at different times therefore print one date, not "X thru X". The hours
	''' basis comes next, then the user's comment after a blank line. Len returns 0 for Nothing, so
	''' a missing comment is skipped.
	''' </summary>
	Private Function BuildReportComment() As String
		Dim strComment As String

		If Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) Then
			strComment = "Reporting Period: " & Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		Else
			strComment = "Reporting Period: " & Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		End If

		' The label's parentheses are stripped so its text can go inside this comment's own
		' parentheses. A label reading "(X)" becomes " (Based on X)" on its own line.
		strComment &= vbCrLf & " (Based on " & CType(Me.Form, frmReportSetupStatistics).lblHoursPerWeek.Text.Replace("(", String.Empty).Replace(")", String.Empty) & ")"

		If Len(CType(Me.Form, frmReportSetupStatistics).ReportComment) > 0 Then
			strComment &= vbCrLf & vbCrLf & CType(Me.Form, frmReportSetupStatistics).ReportComment
		End If

		Return strComment
	End Function

#End Region

#Region " Public Methods "

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
		Try

			Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing

			' A FormatID outside the enum matches no case, so rpt stays Nothing and that is what
			' is returned.
			Select Case CType(Me.FormatID, ReportFormats)

				Case ReportFormats.Detail
					rpt = New rptRoomStatistics
					CType(rpt, rptRoomStatistics).ReportComment = BuildReportComment()
					' The Detail report binds the view as its DataSource, while the chart formats
					' pass the same kind of view through ChartData.
					rpt.DataSource = LoadReportData(Me.FormatID)

				Case ReportFormats.ChartByBuilding, ReportFormats.ChartByRoomType, ReportFormats.ChartByRoomSize
					' AllowNoData is set on the base only on the chart path; the Detail path
					' leaves it as it was.
					MyBase.AllowNoData = True
					rpt = New rptStatisticsChart
					CType(rpt, rptStatisticsChart).ReportComment = BuildReportComment()
					CType(rpt, rptStatisticsChart).ChartData = LoadReportData(Me.FormatID)
					' The chart is set up with a vertical axis titled "Percent" and Max100 turned
					' on. All three chart formats share these settings and differ only in the axis
					' title and series count.
					CType(rpt, rptStatisticsChart).Max100 = True
					CType(rpt, rptStatisticsChart).ReportName = Me.Title
					CType(rpt, rptStatisticsChart).LegendHeader = "Legend"
					CType(rpt, rptStatisticsChart).LegendFooter = String.Empty
					Select Case CType(Me.FormatID, ReportFormats)
						Case ReportFormats.ChartByBuilding
							CType(rpt, rptStatisticsChart).HorizontalAxisTitle = Common.Globals.Variables.TELLERASettings.BuildingTitlePlural
						Case ReportFormats.ChartByRoomType
							CType(rpt, rptStatisticsChart).HorizontalAxisTitle = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type"
						Case ReportFormats.ChartByRoomSize
							CType(rpt, rptStatisticsChart).HorizontalAxisTitle = Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Size"
							' Only the room-size chart sets TotalSeries to 2; the other charts
							' keep the report's own value.
							CType(rpt, rptStatisticsChart).TotalSeries = 2
					End Select
					CType(rpt, rptStatisticsChart).MarkerStyle = Common.Constants.ChartMarkerStyle.Dot
					CType(rpt, rptStatisticsChart).MarkerSize = Common.Constants.ChartMarkerSize.Medium
					CType(rpt, rptStatisticsChart).VerticalAxisTitle = "Percent"

			End Select

			Return rpt

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)
			Return Nothing

		End Try
	End Function

	''' <summary>
	''' Builds a Description/ID table in which each ID is an enum value, so the format the user
	''' picks maps straight back through CType. The descriptions use the configured building and
	''' room terms, so the "By building" entry shows whatever singular building title the settings
	''' hold.
	''' </summary>
	Protected Overrides Sub SetFormats()
		Try

			Dim dtbl As New DataTable("Data")

			dtbl.Columns.Add("Description", Type.GetType("System.String"))
			dtbl.Columns.Add("ID", Type.GetType("System.Int32"))

			Me.AddFormat(dtbl, ReportFormats.Detail.ToString, ReportFormats.Detail)
			Me.AddFormat(dtbl, "Chart - By " & Common.Globals.Variables.TELLERASettings.BuildingTitleSingular, ReportFormats.ChartByBuilding)
			Me.AddFormat(dtbl, "Chart - By " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type", ReportFormats.ChartByRoomType)
			Me.AddFormat(dtbl, "Chart - By " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Size", ReportFormats.ChartByRoomSize)

			Me.Formats = New DataView(dtbl)

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)

		End Try
	End Sub

	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try

			' Me.Form is cast to frmReportSetupStatistics later in BuildReportComment and
			' LoadReportData, so it must be this form type. These two options turn on the
			' checkboxes that feed @IncludeAllActiveScenarios and @IncludeInactiveRooms.
			Me.Form = New frmReportSetupStatistics(Me)
			Me.Form.MdiParent = frmBase
			CType(Me.Form, frmReportSetupStatistics).UseIncludeAllActiveScenarios = True
			CType(Me.Form, frmReportSetupStatistics).UseInactiveCampusRooms = True
			Me.Form.Show()

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)

		End Try
	End Sub

	''' <summary>
	''' Each parameter is read from the current form state when the report is generated, so changes
	''' the user makes between runs are picked up. The result view is sorted by a column list chosen
	''' for the format.
	''' </summary>
	Private Function LoadReportData(ByVal intFormatID As Integer) As DataView
		Try

			Dim dac As Common.DataAccessComponent = New Common.DataAccessComponent
			Dim prms As System.Data.SqlClient.SqlParameterCollection = dac.ParameterCollection

			Dim strOrderBy As String = String.Empty

			' The parameter names must match those of tellera_CAM_ClassroomUtilizationReport.
			prms.Add("@ReportStartDate", SqlDbType.DateTime).Value = Me.StartDate
			prms.Add("@ReportEndDate", SqlDbType.DateTime).Value = Me.EndDate
			prms.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
			prms.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID
			prms.Add("@DomainTermID", SqlDbType.Int).Value = CType(Me.Form, frmReportSetupStatistics).cboTerm.SelectedValue
			prms.Add("@ScenarioID", SqlDbType.Int).Value = CType(Me.Form, frmReportSetupStatistics).cboScenario.SelectedValue
			prms.Add("@Sunday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkSunday.Checked
			prms.Add("@Monday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkMonday.Checked
			prms.Add("@Tuesday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkTuesday.Checked
			prms.Add("@Wednesday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkWednesday.Checked
			prms.Add("@Thursday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkThursday.Checked
			prms.Add("@Friday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkFriday.Checked
			prms.Add("@Saturday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkSaturday.Checked
			' Hours per day is sent as Float so fractional values from the numeric control keep
			' their decimals.
			prms.Add("@NumberOfHours", SqlDbType.Float).Value = CType(Me.Form, frmReportSetupStatistics).numHoursPerDay.Value
			prms.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Me.Form.BookingStartsOnly
			prms.Add("@IncludeAllActiveScenarios", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkIncludeAllActiveScenarios.Checked
			prms.Add("@IncludeInactiveRooms", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkIncludeInactiveCampusRooms.Checked
			prms.Add("@FormatID", SqlDbType.Int).Value = intFormatID

			' The order matches the grouping of each report. For example, the room-size chart
			' sorts by RoomSizeSequence rather than by a size label, so its points appear in
			' sequence order. Detail sorts by room within building.
			Select Case CType(intFormatID, ReportFormats)
				Case ReportFormats.Detail
					strOrderBy = "BuildingDescription, RoomDescription"
				Case ReportFormats.ChartByBuilding
					strOrderBy = "BuildingDescription"
				Case ReportFormats.ChartByRoomType
					strOrderBy = "RoomType"
				Case ReportFormats.ChartByRoomSize
					strOrderBy = "RoomSizeSequence"
			End Select

			' The Finally disposes the data component even when Retrieve throws. The exception
			' then reaches the outer Catch, which reports it and returns Nothing.
			Try
				LoadReportData = dac.Retrieve("tellera_CAM_ClassroomUtilizationReport", strOrderBy, prms)
			Finally
				dac.Dispose()
			End Try
			dac = Nothing
			prms = Nothing

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)
			Return Nothing

		End Try
	End Function

#End Region

End Class

''' <summary>
''' Same setup pattern for academic-unit statistics, with two table formats and no charts. Its
''' comment has no hours basis, and its form hides the hours-per-day control.
''' </summary>
Public Class AcademicUnitStatistics
	Inherits ReportSetupCampus


#Region " Constants "

	Enum ReportFormats
		ByAcademicUnit = 1
		ByTimeBlock
	End Enum

#End Region

#Region " Class Overrides "

	Public Sub New()
		MyBase.New()

		Try

			' The title uses the configured singular academic-unit term rather than fixed text.
			Me.Title = Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular & " Statistics"
			Me.ReportType = Common.Constants.ReportType.[CampusAcademicUnitStatistics]
			Me.UseBuildings = False
			Me.UseCategories = False
			Me.UseEventTypes = False
			Me.UseGroupTypes = False
			Me.UseRoomTypes = False
			Me.UseStatuses = False

			Me.SetFormats()
			Me.GetData()

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)

		End Try
	End Sub

#End Region

#Region " Private Methods "

	''' <summary>
	''' Uses the same same-day rule as the classroom version but leaves out the "Based on" hours
	''' line, since this report's form hides hours per day.
	''' </summary>
	Private Function BuildReportComment() As String
		Dim strComment As String

		If Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) = Format(Me.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) Then
			strComment = "Reporting Period: " & Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		Else
			strComment = "Reporting Period: " & Format(Me.StartDate, Common.Globals.Variables.TELLERAUser.FormatDateShort) & " thru " & Format(Me.EndDate, Common.Globals.Variables.TELLERAUser.FormatDateShort)
		End If

		If Len(CType(Me.Form, frmReportSetupStatistics).ReportComment) > 0 Then
			strComment &= vbCrLf & vbCrLf & CType(Me.Form, frmReportSetupStatistics).ReportComment
		End If

		Return strComment
	End Function

#End Region

#Region " Public Methods "

	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport
		Try

			Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing

			' Both formats create a report with a comment, and the data source is set once after
			' the Select. An unknown FormatID leaves rpt as Nothing, so setting DataSource throws;
			' the Catch reports it and returns Nothing.
			Select Case CType(Me.FormatID, ReportFormats)
				Case ReportFormats.ByAcademicUnit
					rpt = New rptAcademicUnitStatistics
					CType(rpt, rptAcademicUnitStatistics).ReportComment = BuildReportComment()

				Case ReportFormats.ByTimeBlock
					rpt = New rptAcademicUnitStatistics_ByTimeBlock
					CType(rpt, rptAcademicUnitStatistics_ByTimeBlock).ReportComment = BuildReportComment()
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

			' The ByAcademicUnit description uses the configured academic-unit term, while the
			' time-block entry uses fixed text.
			Me.AddFormat(dtbl, "By " & Common.Globals.Variables.TELLERASettings.AcademicUnitTitleSingular, ReportFormats.ByAcademicUnit)
			Me.AddFormat(dtbl, "By Academic Time Block", ReportFormats.ByTimeBlock)

			Me.Formats = New DataView(dtbl)

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)

		End Try
	End Sub

	Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)
		Try

			Me.Form = New frmReportSetupStatistics(Me)
			Me.Form.MdiParent = frmBase
			' These options match the parameter set sent below: the hours control is hidden, the
			' unassigned checkbox is shown for @IncludeUnassigned, and the all-active-scenarios
			' option is turned off.
			CType(Me.Form, frmReportSetupStatistics).UseHoursPerDay = False
			CType(Me.Form, frmReportSetupStatistics).UseIncludeUnassigned = True
			CType(Me.Form, frmReportSetupStatistics).UseIncludeAllActiveScenarios = False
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
			prms.Add("@DomainTermID", SqlDbType.Int).Value = CType(Me.Form, frmReportSetupStatistics).cboTerm.SelectedValue
			prms.Add("@ScenarioID", SqlDbType.Int).Value = CType(Me.Form, frmReportSetupStatistics).cboScenario.SelectedValue
			prms.Add("@Sunday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkSunday.Checked
			prms.Add("@Monday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkMonday.Checked
			prms.Add("@Tuesday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkTuesday.Checked
			prms.Add("@Wednesday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkWednesday.Checked
			prms.Add("@Thursday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkThursday.Checked
			prms.Add("@Friday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkFriday.Checked
			prms.Add("@Saturday", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkSaturday.Checked
			prms.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Me.Form.BookingStartsOnly
			prms.Add("@IncludeUnassigned", SqlDbType.Bit).Value = CType(Me.Form, frmReportSetupStatistics).chkIncludeUnassigned.Checked
			' Unlike the classroom report, no @NumberOfHours, @IncludeAllActiveScenarios or
			' @IncludeInactiveRooms is sent. The parameter set must match
			' tellera_CAM_AcademicUnitStatisticsReport.
			prms.Add("@FormatID", SqlDbType.Int).Value = intFormatID

			' The time-block view sorts by block sequence, then days and times, so units are
			' listed within each block; the unit view sorts by description only.
			Select Case CType(intFormatID, ReportFormats)
				Case ReportFormats.ByAcademicUnit
					strOrderBy = "UnitDescription"
				Case ReportFormats.ByTimeBlock
					strOrderBy = "Sequence, Days, StartTime, EndTime, UnitDescription"
			End Select

			' Disposal happens even when Retrieve fails, as in the classroom report.
			Try
				LoadReportData = dac.Retrieve("tellera_CAM_AcademicUnitStatisticsReport", strOrderBy, prms)
			Finally
				dac.Dispose()
			End Try
			dac = Nothing
			prms = Nothing

		Catch ex As Exception

			Common.Globals.Functions.ErrorHandler(ex)
			Return Nothing

		End Try
	End Function

#End Region

End Class
