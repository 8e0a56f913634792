''' <summary>
''' The piece of the designer code that the other pieces call as InitializeComponentPart3: the page
''' footer, the first eight grand-total columns, the chart frame and the controls of the page and
''' report footers.
''' </summary>
Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'txtTotalColumn0
        '
        Me.txtTotalColumn0.DataField = "MinutesColumn0"
        Me.txtTotalColumn0.Height = 0.1875!
        Me.txtTotalColumn0.Left = 3.308333!
        Me.txtTotalColumn0.Name = "txtTotalColumn0"
        Me.txtTotalColumn0.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn0.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn0.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn0.Text = "TotalColumn0"
        Me.txtTotalColumn0.Top = 0.0!
        Me.txtTotalColumn0.Width = 0.4!
        '
        'txtTotalColumn1
        '
        Me.txtTotalColumn1.DataField = "MinutesColumn1"
        Me.txtTotalColumn1.Height = 0.1875!
        Me.txtTotalColumn1.Left = 3.708333!
        Me.txtTotalColumn1.Name = "txtTotalColumn1"
        Me.txtTotalColumn1.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn1.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn1.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn1.Text = "TotalColumn1"
        Me.txtTotalColumn1.Top = 0.0!
        Me.txtTotalColumn1.Width = 0.4!
        '
        'txtTotalColumn2
        '
        Me.txtTotalColumn2.DataField = "MinutesColumn2"
        Me.txtTotalColumn2.Height = 0.1875!
        Me.txtTotalColumn2.Left = 4.108333!
        Me.txtTotalColumn2.Name = "txtTotalColumn2"
        Me.txtTotalColumn2.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn2.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn2.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn2.Text = "TotalColumn2"
        Me.txtTotalColumn2.Top = 0.0!
        Me.txtTotalColumn2.Width = 0.4!
        '
        'txtTotalColumn3
        '
        Me.txtTotalColumn3.DataField = "MinutesColumn3"
        Me.txtTotalColumn3.Height = 0.1875!
        Me.txtTotalColumn3.Left = 4.508333!
        Me.txtTotalColumn3.Name = "txtTotalColumn3"
        Me.txtTotalColumn3.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn3.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn3.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn3.Text = "TotalColumn3"
        Me.txtTotalColumn3.Top = 0.0!
        Me.txtTotalColumn3.Width = 0.4!
        '
        'txtTotalColumn4
        '
        Me.txtTotalColumn4.DataField = "MinutesColumn4"
        Me.txtTotalColumn4.Height = 0.1875!
        Me.txtTotalColumn4.Left = 4.908333!
        Me.txtTotalColumn4.Name = "txtTotalColumn4"
        Me.txtTotalColumn4.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn4.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn4.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn4.Text = "TotalColumn4"
        Me.txtTotalColumn4.Top = 0.0!
        Me.txtTotalColumn4.Width = 0.4!
        '
        'txtTotalColumn5
        '
        Me.txtTotalColumn5.DataField = "MinutesColumn5"
        Me.txtTotalColumn5.Height = 0.1875!
        Me.txtTotalColumn5.Left = 5.308333!
        Me.txtTotalColumn5.Name = "txtTotalColumn5"
        Me.txtTotalColumn5.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn5.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn5.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn5.Text = "TotalColumn5"
        Me.txtTotalColumn5.Top = 0.0!
        Me.txtTotalColumn5.Width = 0.4!
        '
        'txtTotalColumn6
        '
        Me.txtTotalColumn6.DataField = "MinutesColumn6"
        Me.txtTotalColumn6.Height = 0.1875!
        Me.txtTotalColumn6.Left = 5.708333!
        Me.txtTotalColumn6.Name = "txtTotalColumn6"
        Me.txtTotalColumn6.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn6.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn6.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn6.Text = "TotalColumn6"
        Me.txtTotalColumn6.Top = 0.0!
        Me.txtTotalColumn6.Width = 0.4!
        '
        'txtTotalColumn7
        '
        Me.txtTotalColumn7.DataField = "MinutesColumn7"
        Me.txtTotalColumn7.Height = 0.1875!
        Me.txtTotalColumn7.Left = 6.108333!
        Me.txtTotalColumn7.Name = "txtTotalColumn7"
        Me.txtTotalColumn7.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn7.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn7.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn7.Text = "TotalColumn7"
        Me.txtTotalColumn7.Top = 0.0!
        Me.txtTotalColumn7.Width = 0.4!
        '
        'shpChartBase
        '
        Me.shpChartBase.Height = 3.0625!
        Me.shpChartBase.Left = 3.333333!
        Me.shpChartBase.Name = "shpChartBase"
        Me.shpChartBase.Top = 0.5625!
        Me.shpChartBase.Width = 5.2!
        '
        'shpChart
        '
        Me.shpChart.Height = 3.0625!
        Me.shpChart.Left = 3.333333!
        Me.shpChart.Name = "shpChart"
        Me.shpChart.Top = 0.5625!
        Me.shpChart.Width = 5.2!
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.125!
        Me.Line3.Y2 = 0.125!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.Left = 0.0!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1875!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.Height = 0.1875!
        Me.lblPages.Left = 3.8125!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1875!
        Me.lblPages.Width = 2.375!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.Left = 7.375!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1875!
        Me.lblTELLERA.Width = 2.625!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtPageNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 6.25!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1875!
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 6.5!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1875!
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.4375!
        Me.PageFooter.Name = "PageFooter"
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblGrandTotal, Me.txtTotalColumn0, Me.txtTotalColumn1, Me.txtTotalColumn2, Me.txtTotalColumn3, Me.txtTotalColumn4, Me.txtTotalColumn5, Me.txtTotalColumn6, Me.txtTotalColumn7, Me.txtTotalColumn8, Me.txtTotalColumn9, Me.txtTotalColumn10, Me.txtTotalColumn11, Me.txtTotalColumn12, Me.txtTotalColumn13, Me.txtTotalColumn14, Me.txtReportTotal, Me.linGT0, Me.linGT1, Me.linGT2, Me.linGT3, Me.linGT4, Me.linGT5, Me.linGT6, Me.linGT7, Me.linGT8, Me.linGT9, Me.linGT10, Me.linGT11, Me.linGT12, Me.linGT13, Me.linGT14, Me.linGT15, Me.linGT16, Me.linGT17, Me.linGT18, Me.linGT19, Me.lblHourlyRoomUtilization, Me.shpChartBase, Me.shpChart, Me.lblGraphHour0, Me.lblGraphHour1, Me.lblGraphHour2, Me.lblGraphHour3, Me.lblGraphHour4, Me.lblGraphHour5, Me.lblGraphHour6, Me.lblGraphHour7, Me.lblGraphHour8, Me.lblGraphHour9, Me.lblGraphHour10, Me.lblGraphHour11, Me.lblGraphHour12, Me.lblGraphHour13, Me.lblGraphHour14, Me.lblHour0Bar, Me.lblHour1Bar, Me.lblHour2Bar, Me.lblHour3Bar, Me.lblHour4Bar, Me.lblHour5Bar, Me.lblHour6Bar, Me.lblHour7Bar, Me.lblHour8Bar, Me.lblHour9Bar, Me.lblHour10Bar, Me.lblHour11Bar, Me.lblHour12Bar, Me.lblHour13Bar, Me.lblHour14Bar, Me.lblHour0BarText, Me.lblHour1BarText, Me.lblHour2BarText, Me.lblHour3BarText, Me.lblHour4BarText, Me.lblHour5BarText, Me.lblHour6BarText, Me.lblHour7BarText, Me.lblHour8BarText, Me.lblHour9BarText, Me.lblHour10BarText, Me.lblHour11BarText, Me.lblHour12BarText, Me.lblHour13BarText, Me.lblHour14BarText, Me.lbl10, Me.lbl20, Me.lbl30, Me.lbl40, Me.lbl50, Me.lbl60, Me.lbl70, Me.lbl80, Me.lbl90, Me.lin10Tick, Me.lin20Tick, Me.lin30Tick, Me.lin40Tick, Me.lin50Tick, Me.lin60Tick, Me.lin70Tick, Me.lin80Tick, Me.lin90Tick})
        Me.ReportFooter.Height = 3.8125!
        Me.ReportFooter.Name = "ReportFooter"
    End Sub

End Class
