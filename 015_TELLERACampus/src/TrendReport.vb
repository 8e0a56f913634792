' Lets the user pick one of three campus trend report formats and builds the matching
' ActiveReports output. The constructor calls SetFormats and then GetData. ShowForm creates the
' statistics setup form. LoadReportData reads that form's controls to fill the parameters for
' tellera_CAM_TrendReport, so it relies on ShowForm having set Me.Form. Both tabular formats bind
' one DataView to a single report. The chart format keeps every result table in dstCharts and
' builds one line chart per table: the first chart is returned and the others go into
' MergeReports.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Chart
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals


Public Class TrendReport
    Inherits TELLERA.Campus.ReportSetupCampus

    Public Enum ReportFormats ' DO NOT RENUMBER
        ByTerm = 1
        ByTermByDepartment = 2
        Chart = 3
    End Enum

    ''' <summary>
    ''' Filled only by LoadReportData for the Chart format and read back by GetReport, which makes
    ''' one chart for each table it holds.
    ''' </summary>
    Private dstCharts As DataSet

    Public Sub New()

        MyBase.New()

        Try

            Me.Title = "Trend Report"
            Me.ReportType = Constants.ReportType.[CampusTrendReport]
            ' These base filters are switched off, and LoadReportData sends no building, category,
            ' event type, group type, room type or status parameters.
            Me.UseBuildings = False
            Me.UseCategories = False
            Me.UseEventTypes = False
            Me.UseGroupTypes = False
            Me.UseRoomTypes = False
            Me.UseStatuses = False
            Me.SetFormats()
            Me.GetData()

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Casts FormatID back to the enum to choose a report class. It returns Nothing when the ID
    ''' matches no case, and also after an exception has gone to the shared error handler.
    ''' </summary>
    Public Overrides Function GetReport() As ActiveReport

        Dim rpt As ActiveReport = Nothing
        Dim intFormatID As ReportFormats
        Dim dvwData As DataView
        Dim rptLine As rptStatisticsChart

        Try

            ' CType does not check that the integer is a defined member, so an unknown ID falls
            ' through the Select and rpt stays Nothing.
            intFormatID = CType(Me.FormatID, ReportFormats)

            Select Case intFormatID

                Case ReportFormats.ByTerm

                    rpt = New TELLERA.Campus.rptTrendReportByTerm()
                    CType(rpt, rptTrendReportByTerm).ReportComment = Me.Form.ReportComment
                    ' LoadReportData returns Nothing if retrieval failed, so the report can be
                    ' bound to Nothing here.
                    rpt.DataSource = Me.LoadReportData(Me.FormatID)

                Case ReportFormats.ByTermByDepartment

                    rpt = New TELLERA.Campus.rptTrendReportByTermByAcademicUnit()
                    CType(rpt, rptTrendReportByTermByAcademicUnit).ReportComment = Me.Form.ReportComment
                    rpt.DataSource = Me.LoadReportData(Me.FormatID)

                Case TELLERA.Campus.TrendReport.ReportFormats.Chart

                    ' The returned view is discarded, because the loop below reads dstCharts,
                    ' which this call assigns.
                    Me.LoadReportData(Me.FormatID)
                    Me.AllowNoData = True
                    ' Decided not to check for NoData, as showing a blank chart in this was can be helpful.

                    For Each tbl As DataTable In Me.dstCharts.Tables

                        dvwData = New DataView(tbl)
                        ' Sorting each table by StartDate puts the terms along the horizontal axis
                        ' in date order.
                        dvwData.Sort = "StartDate"

                        ' The first table becomes the returned report and each later table becomes
                        ' an extra chart. For example, three tables give one returned chart plus
                        ' two entries in MergeReports. With zero tables, rpt stays Nothing.
                        If rpt Is Nothing Then

                            rpt = New rptStatisticsChart()
                            CType(rpt, rptStatisticsChart).ReportComment = Me.Form.ReportComment
                            CType(rpt, rptStatisticsChart).ChartData = dvwData
                            CType(rpt, rptStatisticsChart).TotalSeries = 1
                            CType(rpt, rptStatisticsChart).ChartType = CType(0, DataDynamics.ActiveReports.Chart.ChartType)
                            CType(rpt, rptStatisticsChart).Max100 = True
                            CType(rpt, rptStatisticsChart).ReportName = Me.Title
                            CType(rpt, rptStatisticsChart).LegendHeader = String.Empty
                            CType(rpt, rptStatisticsChart).LegendFooter = String.Empty
                            CType(rpt, rptStatisticsChart).HorizontalAxisTitle = "Terms" ' header 1
                            CType(rpt, rptStatisticsChart).MarkerStyle = ChartMarkerStyle.Circles
                            CType(rpt, rptStatisticsChart).MarkerSize = ChartMarkerSize.Medium
                            ' The axis label is the name of the second column of each table, so
                            ' the procedure's column naming decides the label, and every table
                            ' needs at least two columns.
                            CType(rpt, rptStatisticsChart).VerticalAxisTitle = dvwData.Table.Columns.Item(1).ColumnName ' header 2

                        Else

                            rptLine = New rptStatisticsChart()
                            rptLine.ReportComment = Me.Form.ReportComment
                            rptLine.ChartData = dvwData
                            rptLine.TotalSeries = 1
                            rptLine.ChartType = CType(0, DataDynamics.ActiveReports.Chart.ChartType)
                            rptLine.Max100 = True
                            rptLine.ReportName = Me.Title
                            rptLine.LegendHeader = String.Empty
                            rptLine.LegendFooter = String.Empty
                            rptLine.HorizontalAxisTitle = "Terms" ' header 1
                            rptLine.MarkerStyle = ChartMarkerStyle.Circles
                            rptLine.MarkerSize = ChartMarkerSize.Medium
                            rptLine.VerticalAxisTitle = dvwData.Table.Columns.Item(1).ColumnName ' header 2
                            ' Later charts are not returned; they are added to MergeReports next
                            ' to the first chart.
                            Me.MergeReports.Add(rptLine)

                        End If

                    Next

            End Select

            Return rpt

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Builds a Description/ID table of the selectable formats. Each ID is an enum value, so
    ''' GetReport can cast the chosen FormatID straight back.
    ''' </summary>
    Protected Overrides Sub SetFormats()

        Dim dtbFormats As DataTable

        Try

            dtbFormats = New DataTable("Data")
            dtbFormats.Columns.Add("Description", System.Type.GetType("System.String"))
            dtbFormats.Columns.Add("ID", System.Type.GetType("System.Int32"))
            Me.AddFormat(dtbFormats, "By Term", ReportFormats.ByTerm)
            ' The label uses the configured academic unit title, so the wording varies while the
            ' ID stays ByTermByDepartment.
            Me.AddFormat(dtbFormats, "By Term By " & TELLERASettings.AcademicUnitTitleSingular, ReportFormats.ByTermByDepartment)
            Me.AddFormat(dtbFormats, "Chart", ReportFormats.Chart)
            Me.Formats = New DataView(dtbFormats)

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Creates the statistics setup form as an MDI child of frmBase and sets its Use switches
    ''' before Show, so the form already has its configuration when it appears.
    ''' </summary>
    Public Overrides Sub ShowForm(ByVal frmBase As System.Windows.Forms.Form)

        Try

            'Set up form
            Me.Form = New TELLERA.Campus.frmReportSetupStatistics(Me)
            Me.Form.MdiParent = frmBase
            CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).UseTerms = True
            CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).UseIncludeAllActiveScenarios = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).UseStartDate = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).UseEndDate = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).UseTerm = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).UseScenario = False
            CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).UseIncludeUnassigned = True
            Me.Form.Show()

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Builds one parameter set from the setup form and calls tellera_CAM_TrendReport. Tabular
    ''' formats get a single DataView. The chart format keeps the whole DataSet in dstCharts and
    ''' returns a view of its first table. If anything fails, the component is disposed and Nothing
    ''' is returned.
    ''' </summary>
    Private Function LoadReportData(ByVal intFormatID As Integer) As DataView

        Dim cmm As DataAccessComponent = Nothing
        Dim prm As SqlClient.SqlParameterCollection
        Dim dvwData As DataView = Nothing
        Dim strSortBy As String = String.Empty

        Try

            'Retrieve data for report

            cmm = New DataAccessComponent
            prm = cmm.ParameterCollection
            prm.Add("@ReportSetupID", SqlDbType.Int).Value = Me.ReportSetupID
            prm.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            prm.Add("@DomainID", SqlDbType.Int).Value = CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).cboDomain.SelectedValue
            ' Each weekday checkbox is sent as its own bit, letting the procedure filter by the
            ' selected days.
            prm.Add("@Sunday", SqlDbType.Bit).Value = CType(CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).chkSunday, CheckBox).Checked
            prm.Add("@Monday", SqlDbType.Bit).Value = CType(CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).chkMonday, CheckBox).Checked
            prm.Add("@Tuesday", SqlDbType.Bit).Value = CType(CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).chkTuesday, CheckBox).Checked
            prm.Add("@Wednesday", SqlDbType.Bit).Value = CType(CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).chkWednesday, CheckBox).Checked
            prm.Add("@Thursday", SqlDbType.Bit).Value = CType(CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).chkThursday, CheckBox).Checked
            prm.Add("@Friday", SqlDbType.Bit).Value = CType(CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).chkFriday, CheckBox).Checked
            prm.Add("@Saturday", SqlDbType.Bit).Value = CType(CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).chkSaturday, CheckBox).Checked
            ' The hours-per-day control's value is sent as @NumberOfHours.
            prm.Add("@NumberOfHours", SqlDbType.Int).Value = CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).numHoursPerDay.Value
            prm.Add("@BookingStartsOnly", SqlDbType.Bit).Value = Me.Form.BookingStartsOnly
            prm.Add("@ShowUnassignedRooms", SqlDbType.Bit).Value = CType(CType(Me.Form, TELLERA.Campus.frmReportSetupStatistics).chkIncludeUnassigned, CheckBox).Checked
            prm.Add("@FormatID", SqlDbType.Int).Value = intFormatID

            ' Both tabular formats call the same procedure. Only the column list given to Retrieve
            ' differs: UnitDescription is added for the department breakdown.
            Select Case intFormatID

                Case ReportFormats.ByTerm

                    dvwData = cmm.Retrieve("tellera_CAM_TrendReport", "StartDate, Description", prm)

                Case ReportFormats.ByTermByDepartment

                    dvwData = cmm.Retrieve("tellera_CAM_TrendReport", "StartDate, Description, UnitDescription", prm)

                Case ReportFormats.Chart

                    ' The chart format needs every result table, not just the first one, so the
                    ' whole DataSet is retrieved and kept for GetReport.
                    dstCharts = cmm.RetrieveDataset("tellera_CAM_TrendReport", prm)
                    dvwData = New DataView(dstCharts.Tables(0))

            End Select

            cmm.Dispose()
            cmm = Nothing
            prm = Nothing

            Return dvwData

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
            ' The success path's Dispose was skipped when the exception was thrown, so the
            ' component is released here instead.
            If cmm IsNot Nothing Then cmm.Dispose()
            Return Nothing

        End Try

    End Function

End Class
