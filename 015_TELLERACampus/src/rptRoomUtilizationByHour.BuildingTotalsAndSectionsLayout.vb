Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        CType(Me.txtBuildingTotalColumn10, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn10, DataDynamics.ActiveReports.ARControl).DataField = "MinutesColumn10"
        CType(Me.txtBuildingTotalColumn10, DataDynamics.ActiveReports.ARControl).Height = 0.1875!
        CType(Me.txtBuildingTotalColumn10, DataDynamics.ActiveReports.ARControl).Left = 7.308333!
        CType(Me.txtBuildingTotalColumn10, DataDynamics.ActiveReports.ARControl).Name = "txtBuildingTotalColumn10"
        Me.txtBuildingTotalColumn10.Style = "text-align: right; font-size: 8pt; "
        Me.txtBuildingTotalColumn10.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn10.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn10.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn10.Text = "TotalColumn10"
        CType(Me.txtBuildingTotalColumn10, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.txtBuildingTotalColumn10, DataDynamics.ActiveReports.ARControl).Width = 0.4!
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).DataField = "MinutesColumn11"
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Height = 0.1875!
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Left = 7.708333!
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Name = "txtBuildingTotalColumn11"
        Me.txtBuildingTotalColumn11.Style = "text-align: right; font-size: 8pt; "
        Me.txtBuildingTotalColumn11.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn11.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn11.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn11.Text = "TotalColumn11"
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.txtBuildingTotalColumn11, DataDynamics.ActiveReports.ARControl).Width = 0.4!
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).DataField = "MinutesColumn12"
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Height = 0.1875!
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Left = 8.108334!
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Name = "txtBuildingTotalColumn12"
        Me.txtBuildingTotalColumn12.Style = "text-align: right; font-size: 8pt; "
        Me.txtBuildingTotalColumn12.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn12.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn12.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn12.Text = "TotalColumn12"
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.txtBuildingTotalColumn12, DataDynamics.ActiveReports.ARControl).Width = 0.4!
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).DataField = "MinutesColumn13"
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Height = 0.1875!
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Left = 8.508333!
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Name = "txtBuildingTotalColumn13"
        Me.txtBuildingTotalColumn13.Style = "text-align: right; font-size: 8pt; "
        Me.txtBuildingTotalColumn13.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn13.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn13.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn13.Text = "TotalColumn13"
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.txtBuildingTotalColumn13, DataDynamics.ActiveReports.ARControl).Width = 0.4!
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).DataField = "MinutesColumn14"
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Height = 0.1875!
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Left = 8.908334!
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Name = "txtBuildingTotalColumn14"
        Me.txtBuildingTotalColumn14.Style = "text-align: right; font-size: 8pt; "
        Me.txtBuildingTotalColumn14.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn14.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn14.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn14.Text = "TotalColumn14"
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.txtBuildingTotalColumn14, DataDynamics.ActiveReports.ARControl).Width = 0.4!
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).DataField = "Total"
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Height = 0.1875!
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Left = 9.308333!
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Name = "txtBuildingTotal"
        Me.txtBuildingTotal.Style = "text-align: right; font-size: 8pt; "
        Me.txtBuildingTotal.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotal.Text = "Total"
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.txtBuildingTotal, DataDynamics.ActiveReports.ARControl).Width = 0.68!
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Left = 0.0!
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; "
        Me.Label1.Text = "Total"
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Label1, DataDynamics.ActiveReports.ARControl).Width = 3.25!
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Height = 0.0!
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Left = 0.0!
        Me.Line1.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line1.LineWeight = 1.0!
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Name = "Line1"
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Top = 0.1875!
        CType(Me.Line1, DataDynamics.ActiveReports.ARControl).Width = 10.0!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 10.0!
        Me.Line1.Y1 = 0.1875!
        Me.Line1.Y2 = 0.1875!
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Left = 3.708333!
        Me.Line2.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line2.LineWeight = 1.0!
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Name = "Line2"
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line2, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line2.X1 = 3.708333!
        Me.Line2.X2 = 3.708333!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.1879999!
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Left = 4.108333!
        Me.Line4.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line4.LineWeight = 1.0!
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Name = "Line4"
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line4, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line4.X1 = 4.108333!
        Me.Line4.X2 = 4.108333!
        Me.Line4.Y1 = 0.0!
        Me.Line4.Y2 = 0.1879999!
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Left = 4.508333!
        Me.Line72.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line72.LineWeight = 1.0!
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Name = "Line72"
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line72, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line72.X1 = 4.508333!
        Me.Line72.X2 = 4.508333!
        Me.Line72.Y1 = 0.0!
        Me.Line72.Y2 = 0.1879999!
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Left = 4.908333!
        Me.Line73.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line73.LineWeight = 1.0!
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Name = "Line73"
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line73, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line73.X1 = 4.908333!
        Me.Line73.X2 = 4.908333!
        Me.Line73.Y1 = 0.0!
        Me.Line73.Y2 = 0.1879999!
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Left = 5.308333!
        Me.Line74.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line74.LineWeight = 1.0!
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Name = "Line74"
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line74, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line74.X1 = 5.308333!
        Me.Line74.X2 = 5.308333!
        Me.Line74.Y1 = 0.0!
        Me.Line74.Y2 = 0.1879999!
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Left = 5.708333!
        Me.Line75.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line75.LineWeight = 1.0!
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Name = "Line75"
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line75, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line75.X1 = 5.708333!
        Me.Line75.X2 = 5.708333!
        Me.Line75.Y1 = 0.0!
        Me.Line75.Y2 = 0.1879999!
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Left = 6.108333!
        Me.Line76.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line76.LineWeight = 1.0!
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Name = "Line76"
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line76, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line76.X1 = 6.108333!
        Me.Line76.X2 = 6.108333!
        Me.Line76.Y1 = 0.0!
        Me.Line76.Y2 = 0.1879999!
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Left = 6.508333!
        Me.Line77.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line77.LineWeight = 1.0!
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Name = "Line77"
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line77, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line77.X1 = 6.508333!
        Me.Line77.X2 = 6.508333!
        Me.Line77.Y1 = 0.0!
        Me.Line77.Y2 = 0.1879999!
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Left = 6.908333!
        Me.Line78.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line78.LineWeight = 1.0!
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Name = "Line78"
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line78, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line78.X1 = 6.908333!
        Me.Line78.X2 = 6.908333!
        Me.Line78.Y1 = 0.0!
        Me.Line78.Y2 = 0.1879999!
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Left = 7.308333!
        Me.Line79.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line79.LineWeight = 1.0!
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Name = "Line79"
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line79, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line79.X1 = 7.308333!
        Me.Line79.X2 = 7.308333!
        Me.Line79.Y1 = 0.0!
        Me.Line79.Y2 = 0.1879999!
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Left = 7.71!
        Me.Line80.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line80.LineWeight = 1.0!
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Name = "Line80"
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line80, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line80.X1 = 7.71!
        Me.Line80.X2 = 7.71!
        Me.Line80.Y1 = 0.0!
        Me.Line80.Y2 = 0.1879999!
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Left = 8.108334!
        Me.Line81.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line81.LineWeight = 1.0!
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Name = "Line81"
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line81, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line81.X1 = 8.108334!
        Me.Line81.X2 = 8.108334!
        Me.Line81.Y1 = 0.0!
        Me.Line81.Y2 = 0.1879999!
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Left = 8.508333!
        Me.Line82.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line82.LineWeight = 1.0!
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Name = "Line82"
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line82, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line82.X1 = 8.508333!
        Me.Line82.X2 = 8.508333!
        Me.Line82.Y1 = 0.0!
        Me.Line82.Y2 = 0.1879999!
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Left = 8.908334!
        Me.Line83.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line83.LineWeight = 1.0!
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Name = "Line83"
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line83, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line83.X1 = 8.908334!
        Me.Line83.X2 = 8.908334!
        Me.Line83.Y1 = 0.0!
        Me.Line83.Y2 = 0.1879999!
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Left = 3.308333!
        Me.Line84.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line84.LineWeight = 1.0!
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Name = "Line84"
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line84, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line84.X1 = 3.308333!
        Me.Line84.X2 = 3.308333!
        Me.Line84.Y1 = 0.0!
        Me.Line84.Y2 = 0.1879999!
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Left = 9.308333!
        Me.Line85.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line85.LineWeight = 1.0!
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Name = "Line85"
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line85, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line85.X1 = 9.308333!
        Me.Line85.X2 = 9.308333!
        Me.Line85.Y1 = 0.0!
        Me.Line85.Y2 = 0.1879999!
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Left = 0.0!
        Me.Line86.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line86.LineWeight = 1.0!
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Name = "Line86"
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line86, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line86.X1 = 0.0!
        Me.Line86.X2 = 0.0!
        Me.Line86.Y1 = 0.0!
        Me.Line86.Y2 = 0.1879999!
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Border.BottomColor = System.Drawing.Color.Black
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Border.LeftColor = System.Drawing.Color.Black
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Border.RightColor = System.Drawing.Color.Black
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Border.TopColor = System.Drawing.Color.Black
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Height = 0.1879999!
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Left = 10.0!
        Me.Line87.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line87.LineWeight = 1.0!
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Name = "Line87"
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Top = 0.0!
        CType(Me.Line87, DataDynamics.ActiveReports.ARControl).Width = 0.0!
        Me.Line87.X1 = 10.0!
        Me.Line87.X2 = 10.0!
        Me.Line87.Y1 = 0.0!
        Me.Line87.Y2 = 0.1879999!
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghBuilding)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBuilding)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: norma" & _
                    "l; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black; " & _
                    "", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bo" & _
                    "ld; font-style: italic; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPercentages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblhour13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtColumn14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalColumn14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGrandTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHourlyRoomUtilization, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGraphHour14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour0Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour1Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour2Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour3Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour4Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour5Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour6Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour7Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour8Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour9Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour10Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour11Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour12Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour13Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl70, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl80, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lbl90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour14Bar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour11BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour14BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour13BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour12BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour10BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour9BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour8BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour7BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour6BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour5BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour4BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour3BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour2BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour1BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour0BarText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuilding, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingResultsCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotalColumn14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBuildingTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
