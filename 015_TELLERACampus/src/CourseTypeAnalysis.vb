' Builds the Course Type Analysis campus report from a statistics setup form. The constructor sets
' the title and report type, turns off the unused base filters, registers five output formats and
' loads job data. ShowForm creates the setup form, and GetReport reads term, scenario, dates,
' weekdays and comment back from it. GetReport picks a layout by FormatID and calls
' LoadReportData, which passes the form values to one stored procedure. GetReport,
' BuildReportComment and LoadReportData all cast Form to frmReportSetupStatistics, so ShowForm has
' to run first.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Enumerations
Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Configuration
Imports System.Data.SqlClient
Imports System.Windows.Forms

Public Class CourseTypeAnalysis
	Inherits ReportSetupCampus

#Region "Enumerations"
	''' <summary>
	''' These values match the IDs registered in SetFormats, and FormatID is cast to this enum in
	''' GetReport and LoadReportData, so the two lists must stay in step.
	''' </summary>
	Public Enum ReportFormats
		Detail = 1
		ChartBySection = 2
		ChartByMeetings = 3
		ChartByHours = 4
		ChartByEnrollment = 5
	End Enum
#End Region

#Region "Constructor"
	Public Sub New()

		MyBase.New()

		Try
			Title = "Course Type Analysis"
			ReportType = ReportType.[CampusCourseTypeAnalysis]
			UseBuildings = False
			UseCategories = False
			UseEventTypes = False
			UseGroupTypes = False
			UseRoomTypes = False
			UseStatuses = False

			' Build the data structures to hold the formats.
			SetFormats()

			' Get the job data and report formats needed to run this report.
			GetData()

		Catch ex As Exception
			' Errors go to ErrorHandler instead of being thrown, so the object is still created if
			' setup fails partway.
			ErrorHandler(ex)
		End Try

	End Sub
#End Region

#Region "Private Functions"
	''' <summary>
	''' Build the header text: the reporting period, an optional time range, and the user's own
	''' comment after a blank line.
	''' </summary>
	Private Function BuildReportComment() As String

		Dim strComment As String

		' Compare the formatted short dates rather than the DateTime values, so two times on the
		' same day print as a single date instead of a range.
		If Format(StartDate, Variables.TELLERAUser.FormatDateShort) = Format(EndDate, Variables.TELLERAUser.FormatDateShort) Then
			strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort)
		Else
			strComment = "Reporting Period: " & Format(StartDate, Variables.TELLERAUser.FormatDateShort) & " thru " & Format(EndDate, Variables.TELLERAUser.FormatDateShort)
		End If

		' With specific times chosen, the same StartDate and EndDate are formatted again as times,
		' e.g. one date followed by "(start - end)".
		If CType(Form, frmReportSetupStatistics).chkUseSpecificTimes.Checked = True Then
			' Add the time range.
			strComment = strComment & " (" & Format(StartDate, Variables.TELLERAUser.FormatTime) & " - " & Format(EndDate, Variables.TELLERAUser.FormatTime) & ")"
		End If

		' Len returns 0 for Nothing as well as for an empty string, so a missing comment adds no
		' blank lines.
		If Len(CType(Form, frmReportSetupStatistics).ReportComment) > 0 Then
			strComment = strComment & vbNewLine & vbNewLine & CType(Form, frmReportSetupStatistics).ReportComment
		End If

		Return strComment

	End Function
#End Region

#Region "Public Functions"
	Public Overrides Function GetReport() As DataDynamics.ActiveReports.ActiveReport

		Try
			Dim rpt As DataDynamics.ActiveReports.ActiveReport = Nothing
			' Read the selected term row now. Only the enrollment chart uses it, through its
			' Published field.
			Dim drv As DataRowView = CType(CType(Form, frmReportSetupStatistics).cboTerm.SelectedItem, DataRowView)

			Select Case CType(FormatID, ReportFormats)
                Case ReportFormats.Detail
                    rpt = New rptCourseTypeAnalysis()
                    CType(rpt, rptCourseTypeAnalysis).ReportComment = BuildReportComment()
                    ' Each layout calls LoadReportData on its own, so with the chart option on,
                    ' the stored procedure runs twice with the same parameters and each report
                    ' gets a separate DataView.
                    rpt.DataSource = LoadReportData(Me.FormatID)

                    If CType(Form, frmReportSetupStatistics).chkDisplayChart.Checked = True Then
                        Dim rptChild As New rptCourseTypeAnalysisChart
                        rptChild.DataSource = LoadReportData(Me.FormatID)
                        rptChild.ReportComment = BuildReportComment()
                        ' The chart goes into the base MergeReports list rather than being
                        ' returned, so only the detail report comes back from this method.
                        MergeReports.Add(rptChild)
                    End If

                Case ReportFormats.ChartBySection, ReportFormats.ChartByMeetings, ReportFormats.ChartByHours, ReportFormats.ChartByEnrollment

                    rpt = New rptStatisticsChart()
                    ' Only the chart formats are allowed to produce an empty report.
                    AllowNoData = True
                    CType(rpt, rptStatisticsChart).ReportComment = BuildReportComment()

                    Dim dvTemp As DataView = LoadReportData(Me.FormatID)

                    If Me.FormatID = ReportFormats.ChartByEnrollment Then
                        ' For a published term keep actual enrollment; otherwise keep estimated
                        ' enrollment. Rename whichever column remains to "Avg. Enrollment" so the
                        ' chart shows one series under one label.
                        If drv("Published") <> 0 Then
                            dvTemp.Table.Columns.Remove("EstimatedEnrollment")
                            dvTemp.Table.Columns("ActualEnrollment").ColumnName = "Avg. Enrollment"
                        Else
                            dvTemp.Table.Columns.Remove("ActualEnrollment")
                            dvTemp.Table.Columns("EstimatedEnrollment").ColumnName = "Avg. Enrollment"
                        End If
                    End If

                    CType(rpt, rptStatisticsChart).ChartData = dvTemp
                    CType(rpt, rptStatisticsChart).ReportName = Me.Title
                    CType(rpt, rptStatisticsChart).LegendHeader = String.Empty
                    CType(rpt, rptStatisticsChart).LegendFooter = String.Empty
                    CType(rpt, rptStatisticsChart).HorizontalAxisTitle = "Course Types"
                    CType(rpt, rptStatisticsChart).MarkerStyle = ChartMarkerStyle.Circle
                    CType(rpt, rptStatisticsChart).MarkerSize = ChartMarkerSize.Small

                    ' The vertical axis title follows the format. The other chart settings above
                    ' apply to all four chart formats.
                    Select Case CType(Me.FormatID, ReportFormats)
                        Case ReportFormats.ChartBySection
                            CType(rpt, rptStatisticsChart).VerticalAxisTitle = "Sections"
                        Case ReportFormats.ChartByMeetings
                            CType(rpt, rptStatisticsChart).VerticalAxisTitle = "Class Meetings"
                        Case ReportFormats.ChartByHours
                            CType(rpt, rptStatisticsChart).VerticalAxisTitle = "Class Hours"
                        Case ReportFormats.ChartByEnrollment
                            CType(rpt, rptStatisticsChart).VerticalAxisTitle = "Avg. Enrollment"
                    End Select
            End Select

			' rpt stays Nothing when FormatID matches no ReportFormats value.
			Return rpt

		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		End Try

	End Function

	Protected Overrides Sub SetFormats()

		Try
			' Description is the text shown for each format, and ID is the value that later comes
			' back as FormatID.
			Dim tblFormats As New DataTable("Data")
			tblFormats.Columns.Add("Description", Type.GetType("System.String"))
			tblFormats.Columns.Add("ID", Type.GetType("System.Int32"))
			AddFormat(tblFormats, "Detail", 1)
            AddFormat(tblFormats, "Chart - Sections", 2)
            AddFormat(tblFormats, "Chart - Class Meetings", 3)
            AddFormat(tblFormats, "Chart - Class Hours", 4)
            AddFormat(tblFormats, "Chart - Avg. Actual Enrollment", 5)
			Formats = New DataView(tblFormats)

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	Public Overrides Sub ShowForm(ByVal frmBase As Form)

		Try
			' A new setup form replaces any earlier one on each call. Report building reads its
			' controls later.
			Form = New frmReportSetupStatistics(Me)
			Form.MdiParent = frmBase
            CType(Form, frmReportSetupStatistics).UseHoursPerDay = False
            CType(Form, frmReportSetupStatistics).UseDisplayPieChart = True
            CType(Form, frmReportSetupStatistics).UseIncludeAllActiveScenarios = False
            Form.Show()

		Catch ex As Exception
			ErrorHandler(ex)
		End Try

	End Sub

	Private Function LoadReportData(ByVal intFormatID As Integer) As DataView

		Try
			Dim dc As New TELLERA.Common.DataAccessComponent
			Dim prmCollection As SqlParameterCollection = dc.ParameterCollection
			Dim strSortColumns As String = String.Empty
			Dim dvReportData As DataView

			' Every filter the user set on the form is passed to the procedure, with each weekday
			' check box sent as a bit.
			prmCollection.Add("@ReportStartDate", SqlDbType.DateTime).Value = StartDate
			prmCollection.Add("@ReportEndDate", SqlDbType.DateTime).Value = EndDate
			prmCollection.Add("@ReportSetupID", SqlDbType.Int).Value = ReportSetupID
			prmCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            prmCollection.Add("@DomainTermID", SqlDbType.Int).Value = CType(Form, frmReportSetupStatistics).cboTerm.SelectedValue
			prmCollection.Add("@ScenarioID", SqlDbType.Int).Value = CType(Form, frmReportSetupStatistics).cboScenario.SelectedValue
			prmCollection.Add("@Sunday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkSunday.Checked
			prmCollection.Add("@Monday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkMonday.Checked
			prmCollection.Add("@Tuesday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkTuesday.Checked
			prmCollection.Add("@Wednesday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkWednesday.Checked
			prmCollection.Add("@Thursday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkThursday.Checked
			prmCollection.Add("@Friday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkFriday.Checked
			prmCollection.Add("@Saturday", SqlDbType.Bit).Value = CType(Form, frmReportSetupStatistics).chkSaturday.Checked

            prmCollection.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Form.BookingStartsOnly

            ' Send the format ID so the same procedure can return rows shaped for each format.
            prmCollection.Add("@FormatID", SqlDbType.Int).Value = intFormatID

			' Only the detail format asks for a sort on Description. The chart formats pass an
			' empty sort string.
			Select Case CType(intFormatID, ReportFormats)
				Case ReportFormats.Detail
					strSortColumns = "Description"
			End Select

			Try
				dvReportData = dc.Retrieve("tellera_CAM_CourseTypeAnalysisReport", strSortColumns, prmCollection)
			Finally
				dc.Dispose()
			End Try
			dc = Nothing
			prmCollection = Nothing
			Return dvReportData

		Catch ex As Exception
			ErrorHandler(ex)
			Return Nothing
		End Try

	End Function
#End Region

End Class
