Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Me.txtTotalColumn8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn8.DataField = "MinutesColumn8"
        Me.txtTotalColumn8.Height = 0.1875!
        Me.txtTotalColumn8.Left = 6.508333!
        Me.txtTotalColumn8.Name = "txtTotalColumn8"
        Me.txtTotalColumn8.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn8.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn8.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn8.Text = "TotalColumn8"
        Me.txtTotalColumn8.Top = 0.0!
        Me.txtTotalColumn8.Width = 0.4!
        '
        'txtTotalColumn9
        '
        Me.txtTotalColumn9.Border.BottomColor = System.Drawing.Color.Black
        Me.txtTotalColumn9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn9.Border.LeftColor = System.Drawing.Color.Black
        Me.txtTotalColumn9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn9.Border.RightColor = System.Drawing.Color.Black
        Me.txtTotalColumn9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn9.Border.TopColor = System.Drawing.Color.Black
        Me.txtTotalColumn9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn9.DataField = "MinutesColumn9"
        Me.txtTotalColumn9.Height = 0.1875!
        Me.txtTotalColumn9.Left = 6.908333!
        Me.txtTotalColumn9.Name = "txtTotalColumn9"
        Me.txtTotalColumn9.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn9.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn9.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn9.Text = "TotalColumn9"
        Me.txtTotalColumn9.Top = 0.0!
        Me.txtTotalColumn9.Width = 0.4!
        '
        'txtTotalColumn10
        '
        Me.txtTotalColumn10.Border.BottomColor = System.Drawing.Color.Black
        Me.txtTotalColumn10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn10.Border.LeftColor = System.Drawing.Color.Black
        Me.txtTotalColumn10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn10.Border.RightColor = System.Drawing.Color.Black
        Me.txtTotalColumn10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn10.Border.TopColor = System.Drawing.Color.Black
        Me.txtTotalColumn10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn10.DataField = "MinutesColumn10"
        Me.txtTotalColumn10.Height = 0.1875!
        Me.txtTotalColumn10.Left = 7.308333!
        Me.txtTotalColumn10.Name = "txtTotalColumn10"
        Me.txtTotalColumn10.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn10.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn10.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn10.Text = "TotalColumn10"
        Me.txtTotalColumn10.Top = 0.0!
        Me.txtTotalColumn10.Width = 0.4!
        '
        'txtTotalColumn11
        '
        Me.txtTotalColumn11.Border.BottomColor = System.Drawing.Color.Black
        Me.txtTotalColumn11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn11.Border.LeftColor = System.Drawing.Color.Black
        Me.txtTotalColumn11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn11.Border.RightColor = System.Drawing.Color.Black
        Me.txtTotalColumn11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn11.Border.TopColor = System.Drawing.Color.Black
        Me.txtTotalColumn11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn11.DataField = "MinutesColumn11"
        Me.txtTotalColumn11.Height = 0.1875!
        Me.txtTotalColumn11.Left = 7.708333!
        Me.txtTotalColumn11.Name = "txtTotalColumn11"
        Me.txtTotalColumn11.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn11.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn11.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn11.Text = "TotalColumn11"
        Me.txtTotalColumn11.Top = 0.0!
        Me.txtTotalColumn11.Width = 0.4!
        '
        'txtTotalColumn12
        '
        Me.txtTotalColumn12.Border.BottomColor = System.Drawing.Color.Black
        Me.txtTotalColumn12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn12.Border.LeftColor = System.Drawing.Color.Black
        Me.txtTotalColumn12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn12.Border.RightColor = System.Drawing.Color.Black
        Me.txtTotalColumn12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn12.Border.TopColor = System.Drawing.Color.Black
        Me.txtTotalColumn12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn12.DataField = "MinutesColumn12"
        Me.txtTotalColumn12.Height = 0.1875!
        Me.txtTotalColumn12.Left = 8.108334!
        Me.txtTotalColumn12.Name = "txtTotalColumn12"
        Me.txtTotalColumn12.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn12.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn12.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn12.Text = "TotalColumn12"
        Me.txtTotalColumn12.Top = 0.0!
        Me.txtTotalColumn12.Width = 0.4!
        '
        'txtTotalColumn13
        '
        Me.txtTotalColumn13.Border.BottomColor = System.Drawing.Color.Black
        Me.txtTotalColumn13.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn13.Border.LeftColor = System.Drawing.Color.Black
        Me.txtTotalColumn13.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn13.Border.RightColor = System.Drawing.Color.Black
        Me.txtTotalColumn13.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn13.Border.TopColor = System.Drawing.Color.Black
        Me.txtTotalColumn13.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn13.DataField = "MinutesColumn13"
        Me.txtTotalColumn13.Height = 0.1875!
        Me.txtTotalColumn13.Left = 8.508333!
        Me.txtTotalColumn13.Name = "txtTotalColumn13"
        Me.txtTotalColumn13.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn13.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn13.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn13.Text = "TotalColumn13"
        Me.txtTotalColumn13.Top = 0.0!
        Me.txtTotalColumn13.Width = 0.4!
        '
        'txtTotalColumn14
        '
        Me.txtTotalColumn14.Border.BottomColor = System.Drawing.Color.Black
        Me.txtTotalColumn14.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn14.Border.LeftColor = System.Drawing.Color.Black
        Me.txtTotalColumn14.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn14.Border.RightColor = System.Drawing.Color.Black
        Me.txtTotalColumn14.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn14.Border.TopColor = System.Drawing.Color.Black
        Me.txtTotalColumn14.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotalColumn14.DataField = "MinutesColumn14"
        Me.txtTotalColumn14.Height = 0.1875!
        Me.txtTotalColumn14.Left = 8.908334!
        Me.txtTotalColumn14.Name = "txtTotalColumn14"
        Me.txtTotalColumn14.Style = "text-align: right; font-size: 8pt; "
        Me.txtTotalColumn14.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn14.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn14.Text = "TotalColumn14"
        Me.txtTotalColumn14.Top = 0.0!
        Me.txtTotalColumn14.Width = 0.4!
        '
        'txtReportTotal
        '
        Me.txtReportTotal.Border.BottomColor = System.Drawing.Color.Black
        Me.txtReportTotal.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportTotal.Border.LeftColor = System.Drawing.Color.Black
        Me.txtReportTotal.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportTotal.Border.RightColor = System.Drawing.Color.Black
        Me.txtReportTotal.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportTotal.Border.TopColor = System.Drawing.Color.Black
        Me.txtReportTotal.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportTotal.DataField = "Total"
        Me.txtReportTotal.Height = 0.1875!
        Me.txtReportTotal.Left = 9.308333!
        Me.txtReportTotal.Name = "txtReportTotal"
        Me.txtReportTotal.Style = "text-align: right; font-size: 8pt; "
        Me.txtReportTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtReportTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtReportTotal.Text = "Total"
        Me.txtReportTotal.Top = 0.0!
        Me.txtReportTotal.Width = 0.68!
        '
        'lblGrandTotal
        '
        Me.lblGrandTotal.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGrandTotal.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGrandTotal.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGrandTotal.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGrandTotal.Border.RightColor = System.Drawing.Color.Black
        Me.lblGrandTotal.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGrandTotal.Border.TopColor = System.Drawing.Color.Black
        Me.lblGrandTotal.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGrandTotal.Height = 0.1875!
        Me.lblGrandTotal.HyperLink = Nothing
        Me.lblGrandTotal.Left = 0.0!
        Me.lblGrandTotal.Name = "lblGrandTotal"
        Me.lblGrandTotal.Style = "font-size: 8pt; "
        Me.lblGrandTotal.Text = "Grand Total"
        Me.lblGrandTotal.Top = 0.0!
        Me.lblGrandTotal.Width = 3.25!
        '
        'linGT1
        '
        Me.linGT1.Border.BottomColor = System.Drawing.Color.Black
        Me.linGT1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.linGT1.Border.LeftColor = System.Drawing.Color.Black
        Me.linGT1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.linGT1.Border.RightColor = System.Drawing.Color.Black
        Me.linGT1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.linGT1.Border.TopColor = System.Drawing.Color.Black
        Me.linGT1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.linGT1.Height = 0.0!
        Me.linGT1.Left = 0.0!
        Me.linGT1.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT1.LineWeight = 1.0!
        Me.linGT1.Name = "linGT1"
        Me.linGT1.Top = 0.1875!
        Me.linGT1.Width = 10.0!
        Me.linGT1.X1 = 0.0!
        Me.linGT1.X2 = 10.0!
        Me.linGT1.Y1 = 0.1875!
        Me.linGT1.Y2 = 0.1875!
        '
        'lblHourlyRoomUtilization
        '
        Me.lblHourlyRoomUtilization.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHourlyRoomUtilization.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHourlyRoomUtilization.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHourlyRoomUtilization.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHourlyRoomUtilization.Border.RightColor = System.Drawing.Color.Black
        Me.lblHourlyRoomUtilization.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHourlyRoomUtilization.Border.TopColor = System.Drawing.Color.Black
        Me.lblHourlyRoomUtilization.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHourlyRoomUtilization.Height = 0.1875!
        Me.lblHourlyRoomUtilization.HyperLink = Nothing
        Me.lblHourlyRoomUtilization.Left = 3.083333!
        Me.lblHourlyRoomUtilization.Name = "lblHourlyRoomUtilization"
        Me.lblHourlyRoomUtilization.Style = "text-align: center; font-weight: bold; font-size: 8pt; "
        Me.lblHourlyRoomUtilization.Text = "Hourly Room Utilization"
        Me.lblHourlyRoomUtilization.Top = 0.3333333!
        Me.lblHourlyRoomUtilization.Width = 5.458334!
        '
        'lblGraphHour0
        '
        Me.lblGraphHour0.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour0.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour0.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour0.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour0.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour0.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour0.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour0.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour0.Height = 0.1875!
        Me.lblGraphHour0.HyperLink = Nothing
        Me.lblGraphHour0.Left = 3.083333!
        Me.lblGraphHour0.Name = "lblGraphHour0"
        Me.lblGraphHour0.Style = "font-size: 8pt; "
        Me.lblGraphHour0.Text = "6a"
        Me.lblGraphHour0.Top = 0.5625!
        Me.lblGraphHour0.Width = 0.25!
        '
        'lblGraphHour1
        '
        Me.lblGraphHour1.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour1.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour1.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour1.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour1.Height = 0.1875!
        Me.lblGraphHour1.HyperLink = Nothing
        Me.lblGraphHour1.Left = 3.083333!
        Me.lblGraphHour1.Name = "lblGraphHour1"
        Me.lblGraphHour1.Style = "font-size: 8pt; "
        Me.lblGraphHour1.Text = "7a"
        Me.lblGraphHour1.Top = 0.7708333!
        Me.lblGraphHour1.Width = 0.25!
        '
        'lblGraphHour2
        '
        Me.lblGraphHour2.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour2.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour2.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour2.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour2.Height = 0.1875!
        Me.lblGraphHour2.HyperLink = Nothing
        Me.lblGraphHour2.Left = 3.083333!
        Me.lblGraphHour2.Name = "lblGraphHour2"
        Me.lblGraphHour2.Style = "font-size: 8pt; "
        Me.lblGraphHour2.Text = "8a"
        Me.lblGraphHour2.Top = 0.9791667!
        Me.lblGraphHour2.Width = 0.25!
        '
        'lblGraphHour3
        '
        Me.lblGraphHour3.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour3.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour3.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour3.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour3.Height = 0.1875!
        Me.lblGraphHour3.HyperLink = Nothing
        Me.lblGraphHour3.Left = 3.083333!
        Me.lblGraphHour3.Name = "lblGraphHour3"
        Me.lblGraphHour3.Style = "font-size: 8pt; "
        Me.lblGraphHour3.Text = "9a"
        Me.lblGraphHour3.Top = 1.1875!
        Me.lblGraphHour3.Width = 0.25!
        '
        'lblGraphHour4
        '
        Me.lblGraphHour4.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour4.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour4.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour4.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour4.Height = 0.1875!
        Me.lblGraphHour4.HyperLink = Nothing
        Me.lblGraphHour4.Left = 3.083333!
        Me.lblGraphHour4.Name = "lblGraphHour4"
        Me.lblGraphHour4.Style = "font-size: 8pt; "
        Me.lblGraphHour4.Text = "10a"
        Me.lblGraphHour4.Top = 1.395833!
        Me.lblGraphHour4.Width = 0.25!
        '
        'lblGraphHour5
        '
        Me.lblGraphHour5.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour5.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour5.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour5.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour5.Height = 0.1875!
        Me.lblGraphHour5.HyperLink = Nothing
        Me.lblGraphHour5.Left = 3.083333!
        Me.lblGraphHour5.Name = "lblGraphHour5"
        Me.lblGraphHour5.Style = "font-size: 8pt; "
        Me.lblGraphHour5.Text = "11a"
        Me.lblGraphHour5.Top = 1.604167!
        Me.lblGraphHour5.Width = 0.25!
        '
        'lblGraphHour6
        '
        Me.lblGraphHour6.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour6.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour6.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour6.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour6.Height = 0.1875!
        Me.lblGraphHour6.HyperLink = Nothing
        Me.lblGraphHour6.Left = 3.083333!
        Me.lblGraphHour6.Name = "lblGraphHour6"
        Me.lblGraphHour6.Style = "font-size: 8pt; "
        Me.lblGraphHour6.Text = "12p"
        Me.lblGraphHour6.Top = 1.8125!
        Me.lblGraphHour6.Width = 0.25!
        '
        'lblGraphHour7
        '
        Me.lblGraphHour7.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour7.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour7.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour7.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour7.Height = 0.1875!
        Me.lblGraphHour7.HyperLink = Nothing
        Me.lblGraphHour7.Left = 3.083333!
        Me.lblGraphHour7.Name = "lblGraphHour7"
        Me.lblGraphHour7.Style = "font-size: 8pt; "
        Me.lblGraphHour7.Text = "1p"
        Me.lblGraphHour7.Top = 2.020833!
        Me.lblGraphHour7.Width = 0.25!
        '
        'lblGraphHour8
        '
        Me.lblGraphHour8.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour8.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour8.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour8.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour8.Height = 0.1875!
        Me.lblGraphHour8.HyperLink = Nothing
        Me.lblGraphHour8.Left = 3.083333!
        Me.lblGraphHour8.Name = "lblGraphHour8"
        Me.lblGraphHour8.Style = "font-size: 8pt; "
        Me.lblGraphHour8.Text = "2p"
        Me.lblGraphHour8.Top = 2.229167!
        Me.lblGraphHour8.Width = 0.25!
        '
        'lblGraphHour9
        '
        Me.lblGraphHour9.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour9.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour9.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour9.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour9.Height = 0.1875!
        Me.lblGraphHour9.HyperLink = Nothing
        Me.lblGraphHour9.Left = 3.083333!
        Me.lblGraphHour9.Name = "lblGraphHour9"
        Me.lblGraphHour9.Style = "font-size: 8pt; "
        Me.lblGraphHour9.Text = "3p"
        Me.lblGraphHour9.Top = 2.4375!
        Me.lblGraphHour9.Width = 0.25!
        '
        'lblGraphHour10
        '
        Me.lblGraphHour10.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour10.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour10.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour10.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour10.Height = 0.1875!
        Me.lblGraphHour10.HyperLink = Nothing
        Me.lblGraphHour10.Left = 3.083333!
        Me.lblGraphHour10.Name = "lblGraphHour10"
        Me.lblGraphHour10.Style = "font-size: 8pt; "
        Me.lblGraphHour10.Text = "4p"
        Me.lblGraphHour10.Top = 2.645833!
        Me.lblGraphHour10.Width = 0.25!
        '
        'lblGraphHour11
        '
        Me.lblGraphHour11.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour11.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour11.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour11.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour11.Height = 0.1875!
        Me.lblGraphHour11.HyperLink = Nothing
        Me.lblGraphHour11.Left = 3.083333!
        Me.lblGraphHour11.Name = "lblGraphHour11"
        Me.lblGraphHour11.Style = "font-size: 8pt; "
        Me.lblGraphHour11.Text = "5p"
        Me.lblGraphHour11.Top = 2.854167!
        Me.lblGraphHour11.Width = 0.25!
        '
        'lblGraphHour12
        '
        Me.lblGraphHour12.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour12.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour12.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour12.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour12.Height = 0.1875!
        Me.lblGraphHour12.HyperLink = Nothing
        Me.lblGraphHour12.Left = 3.083333!
        Me.lblGraphHour12.Name = "lblGraphHour12"
        Me.lblGraphHour12.Style = "font-size: 8pt; "
        Me.lblGraphHour12.Text = "6p"
        Me.lblGraphHour12.Top = 3.0625!
        Me.lblGraphHour12.Width = 0.25!
        '
        'lblGraphHour13
        '
        Me.lblGraphHour13.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour13.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour13.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour13.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour13.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour13.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour13.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour13.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour13.Height = 0.1875!
        Me.lblGraphHour13.HyperLink = Nothing
        Me.lblGraphHour13.Left = 3.083333!
        Me.lblGraphHour13.Name = "lblGraphHour13"
        Me.lblGraphHour13.Style = "font-size: 8pt; "
        Me.lblGraphHour13.Text = "7p"
        Me.lblGraphHour13.Top = 3.270833!
        Me.lblGraphHour13.Width = 0.25!
        '
        'lblGraphHour14
        '
        Me.lblGraphHour14.Border.BottomColor = System.Drawing.Color.Black
        Me.lblGraphHour14.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour14.Border.LeftColor = System.Drawing.Color.Black
        Me.lblGraphHour14.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour14.Border.RightColor = System.Drawing.Color.Black
        Me.lblGraphHour14.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour14.Border.TopColor = System.Drawing.Color.Black
        Me.lblGraphHour14.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblGraphHour14.Height = 0.1875!
        Me.lblGraphHour14.HyperLink = Nothing
        Me.lblGraphHour14.Left = 3.083333!
        Me.lblGraphHour14.Name = "lblGraphHour14"
        Me.lblGraphHour14.Style = "font-size: 8pt; "
        Me.lblGraphHour14.Text = "8p"
        Me.lblGraphHour14.Top = 3.479167!
        Me.lblGraphHour14.Width = 0.25!
        '
        'lblHour0Bar
        '
        Me.lblHour0Bar.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour0Bar.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour0Bar.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour0Bar.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour0Bar.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour0Bar.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour0Bar.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour0Bar.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour0Bar.Height = 0.173!
        Me.lblHour0Bar.HyperLink = Nothing
        Me.lblHour0Bar.Left = 3.333333!
        Me.lblHour0Bar.Name = "lblHour0Bar"
        Me.lblHour0Bar.Style = "background-color: DarkGray; font-size: 8pt; "
        Me.lblHour0Bar.Text = ""
        Me.lblHour0Bar.Top = 0.5625!
        Me.lblHour0Bar.Width = 1.166667!
        '
        'lblHour1Bar
        '
        Me.lblHour1Bar.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour1Bar.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour1Bar.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour1Bar.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour1Bar.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour1Bar.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour1Bar.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour1Bar.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour1Bar.Height = 0.173!
        Me.lblHour1Bar.HyperLink = Nothing
        Me.lblHour1Bar.Left = 3.333333!
        Me.lblHour1Bar.Name = "lblHour1Bar"
        Me.lblHour1Bar.Style = "background-color: DarkGray; font-size: 8pt; "
        Me.lblHour1Bar.Text = ""
        Me.lblHour1Bar.Top = 0.7708333!
        Me.lblHour1Bar.Width = 1.166667!
        '
        'lblHour2Bar
        '
        Me.lblHour2Bar.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour2Bar.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour2Bar.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour2Bar.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour2Bar.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour2Bar.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour2Bar.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour2Bar.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour2Bar.Height = 0.173!
        Me.lblHour2Bar.HyperLink = Nothing
        Me.lblHour2Bar.Left = 3.333333!
        Me.lblHour2Bar.Name = "lblHour2Bar"
        Me.lblHour2Bar.Style = "background-color: DarkGray; font-size: 8pt; "
        Me.lblHour2Bar.Text = ""
        Me.lblHour2Bar.Top = 0.9791667!
        Me.lblHour2Bar.Width = 1.166667!
        '
        'lblHour3Bar
        '
        Me.lblHour3Bar.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour3Bar.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour3Bar.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour3Bar.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour3Bar.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour3Bar.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour3Bar.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour3Bar.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour3Bar.Height = 0.173!
        Me.lblHour3Bar.HyperLink = Nothing
        Me.lblHour3Bar.Left = 3.333333!
        Me.lblHour3Bar.Name = "lblHour3Bar"
        Me.lblHour3Bar.Style = "background-color: DarkGray; font-size: 8pt; "
        Me.lblHour3Bar.Text = ""
        Me.lblHour3Bar.Top = 1.1875!
        Me.lblHour3Bar.Width = 1.166667!
        '
        'lblHour4Bar
        '
        Me.lblHour4Bar.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour4Bar.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour4Bar.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour4Bar.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour4Bar.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour4Bar.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour4Bar.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour4Bar.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour4Bar.Height = 0.173!
        Me.lblHour4Bar.HyperLink = Nothing
        Me.lblHour4Bar.Left = 3.333333!
        Me.lblHour4Bar.Name = "lblHour4Bar"
        Me.lblHour4Bar.Style = "background-color: DarkGray; font-size: 8pt; "
        Me.lblHour4Bar.Text = ""
        Me.lblHour4Bar.Top = 1.395833!
        Me.lblHour4Bar.Width = 1.166667!
        '
        'lblHour5Bar
        '
        Me.lblHour5Bar.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour5Bar.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour5Bar.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour5Bar.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour5Bar.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour5Bar.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour5Bar.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour5Bar.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour5Bar.Height = 0.173!
        Me.lblHour5Bar.HyperLink = Nothing
        Me.lblHour5Bar.Left = 3.333333!
        Me.lblHour5Bar.Name = "lblHour5Bar"
        Me.lblHour5Bar.Style = "background-color: DarkGray; font-size: 8pt; "
        Me.lblHour5Bar.Text = ""
        Me.lblHour5Bar.Top = 1.604167!
        Me.lblHour5Bar.Width = 1.166667!
        '
        'lblHour6Bar
        '
        Me.lblHour6Bar.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour6Bar.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour6Bar.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour6Bar.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour6Bar.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour6Bar.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour6Bar.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour6Bar.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour6Bar.Height = 0.173!
        Me.lblHour6Bar.HyperLink = Nothing
        Me.lblHour6Bar.Left = 3.333333!
        Me.lblHour6Bar.Name = "lblHour6Bar"
        Me.lblHour6Bar.Style = "background-color: DarkGray; font-size: 8pt; "
        Me.lblHour6Bar.Text = ""
        Me.lblHour6Bar.Top = 1.8125!
        Me.lblHour6Bar.Width = 1.166667!
        '
        'lblHour7Bar
        '
        Me.lblHour7Bar.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour7Bar.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour7Bar.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour7Bar.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour7Bar.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour7Bar.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour7Bar.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour7Bar.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour7Bar.Height = 0.173!
        Me.lblHour7Bar.HyperLink = Nothing
        Me.lblHour7Bar.Left = 3.333333!
        Me.lblHour7Bar.Name = "lblHour7Bar"
        Me.lblHour7Bar.Style = "background-color: DarkGray; font-size: 8pt; "
        Me.lblHour7Bar.Text = ""
        Me.lblHour7Bar.Top = 2.020833!
        Me.lblHour7Bar.Width = 1.166667!
        '
        'lblHour8Bar
        '
        Me.lblHour8Bar.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour8Bar.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour8Bar.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour8Bar.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour8Bar.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour8Bar.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour8Bar.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour8Bar.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour8Bar.Height = 0.173!
        Me.lblHour8Bar.HyperLink = Nothing
        Me.lblHour8Bar.Left = 3.333333!
        Me.lblHour8Bar.Name = "lblHour8Bar"
        Me.lblHour8Bar.Style = "background-color: DarkGray; font-size: 8pt; "
        Me.lblHour8Bar.Text = ""
        Me.lblHour8Bar.Top = 2.229167!
        Me.lblHour8Bar.Width = 1.166667!
        '
        'lblHour9Bar
        '
        Me.lblHour9Bar.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour9Bar.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour9Bar.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour9Bar.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour9Bar.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour9Bar.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour9Bar.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour9Bar.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour9Bar.Height = 0.173!
        Me.lblHour9Bar.HyperLink = Nothing
        Me.lblHour9Bar.Left = 3.333333!
        Me.lblHour9Bar.Name = "lblHour9Bar"
        Me.lblHour9Bar.Style = "background-color: DarkGray; font-size: 8pt; "
        Me.lblHour9Bar.Text = ""
        Me.lblHour9Bar.Top = 2.4375!
        Me.lblHour9Bar.Width = 1.166667!
        '
        'lblHour10Bar
        '
        Me.lblHour10Bar.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour10Bar.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour10Bar.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour10Bar.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour10Bar.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour10Bar.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    End Sub
End Class
