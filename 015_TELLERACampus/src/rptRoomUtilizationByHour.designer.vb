Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "ActiveReports Designer generated code"

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblPercentages = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.lblHour0 = New DataDynamics.ActiveReports.Label
        Me.lblHour1 = New DataDynamics.ActiveReports.Label
        Me.lblHour2 = New DataDynamics.ActiveReports.Label
        Me.lblHour3 = New DataDynamics.ActiveReports.Label
        Me.lblHour4 = New DataDynamics.ActiveReports.Label
        Me.lblHour5 = New DataDynamics.ActiveReports.Label
        Me.lblHour6 = New DataDynamics.ActiveReports.Label
        Me.lblHour7 = New DataDynamics.ActiveReports.Label
        Me.lblHour8 = New DataDynamics.ActiveReports.Label
        Me.lblHour9 = New DataDynamics.ActiveReports.Label
        Me.lblHour10 = New DataDynamics.ActiveReports.Label
        Me.lblHour11 = New DataDynamics.ActiveReports.Label
        Me.lblHour12 = New DataDynamics.ActiveReports.Label
        Me.lblhour13 = New DataDynamics.ActiveReports.Label
        Me.lblHour14 = New DataDynamics.ActiveReports.Label
        Me.Label30 = New DataDynamics.ActiveReports.Label
        Me.Line17 = New DataDynamics.ActiveReports.Line()
        Me.Line19 = New DataDynamics.ActiveReports.Line()
        Me.Line20 = New DataDynamics.ActiveReports.Line()
        Me.Line21 = New DataDynamics.ActiveReports.Line()
        Me.Line22 = New DataDynamics.ActiveReports.Line()
        Me.Line23 = New DataDynamics.ActiveReports.Line()
        Me.Line24 = New DataDynamics.ActiveReports.Line()
        Me.Line25 = New DataDynamics.ActiveReports.Line()
        Me.Line26 = New DataDynamics.ActiveReports.Line()
        Me.Line27 = New DataDynamics.ActiveReports.Line()
        Me.Line28 = New DataDynamics.ActiveReports.Line()
        Me.Line29 = New DataDynamics.ActiveReports.Line()
        Me.Line30 = New DataDynamics.ActiveReports.Line()
        Me.Line31 = New DataDynamics.ActiveReports.Line()
        Me.Line32 = New DataDynamics.ActiveReports.Line()
        Me.Line33 = New DataDynamics.ActiveReports.Line()
        Me.Line18 = New DataDynamics.ActiveReports.Line()
        Me.Line34 = New DataDynamics.ActiveReports.Line()
        Me.Line35 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn0 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn4 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn6 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn7 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn8 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn9 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn10 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn11 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn12 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn13 = New DataDynamics.ActiveReports.TextBox()
        Me.txtColumn14 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.Line6 = New DataDynamics.ActiveReports.Line()
        Me.Line36 = New DataDynamics.ActiveReports.Line()
        Me.Line37 = New DataDynamics.ActiveReports.Line()
        Me.Line38 = New DataDynamics.ActiveReports.Line()
        Me.Line39 = New DataDynamics.ActiveReports.Line()
        Me.Line40 = New DataDynamics.ActiveReports.Line()
        Me.Line41 = New DataDynamics.ActiveReports.Line()
        Me.Line42 = New DataDynamics.ActiveReports.Line()
        Me.Line43 = New DataDynamics.ActiveReports.Line()
        Me.Line44 = New DataDynamics.ActiveReports.Line()
        Me.Line45 = New DataDynamics.ActiveReports.Line()
        Me.Line46 = New DataDynamics.ActiveReports.Line()
        Me.Line47 = New DataDynamics.ActiveReports.Line()
        Me.Line48 = New DataDynamics.ActiveReports.Line()
        Me.Line49 = New DataDynamics.ActiveReports.Line()
        Me.Line50 = New DataDynamics.ActiveReports.Line()
        Me.Line51 = New DataDynamics.ActiveReports.Line()
        Me.Line52 = New DataDynamics.ActiveReports.Line()
        Me.Line53 = New DataDynamics.ActiveReports.Line()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader()
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter()
        Me.txtTotalColumn0 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn4 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn6 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn7 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn8 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn9 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn10 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn11 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn12 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn13 = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotalColumn14 = New DataDynamics.ActiveReports.TextBox()
        Me.txtReportTotal = New DataDynamics.ActiveReports.TextBox()
        Me.lblGrandTotal = New DataDynamics.ActiveReports.Label()
        Me.linGT1 = New DataDynamics.ActiveReports.Line()
        Me.lblHourlyRoomUtilization = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour0 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour1 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour2 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour3 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour4 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour5 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour6 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour7 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour8 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour9 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour10 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour11 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour12 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour13 = New DataDynamics.ActiveReports.Label()
        Me.lblGraphHour14 = New DataDynamics.ActiveReports.Label()
        Me.lblHour0Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour1Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour2Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour3Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour4Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour5Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour6Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour7Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour8Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour9Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour10Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour11Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour12Bar = New DataDynamics.ActiveReports.Label()
        Me.lblHour13Bar = New DataDynamics.ActiveReports.Label()
        Me.lbl50 = New DataDynamics.ActiveReports.Label()
        Me.lbl10 = New DataDynamics.ActiveReports.Label()
        Me.lbl20 = New DataDynamics.ActiveReports.Label()
        Me.lbl30 = New DataDynamics.ActiveReports.Label()
        Me.lbl40 = New DataDynamics.ActiveReports.Label()
        Me.lbl60 = New DataDynamics.ActiveReports.Label()
        Me.lbl70 = New DataDynamics.ActiveReports.Label()
        Me.lbl80 = New DataDynamics.ActiveReports.Label()
        Me.lbl90 = New DataDynamics.ActiveReports.Label()
        Me.lblHour14Bar = New DataDynamics.ActiveReports.Label()
        Me.lin50Tick = New DataDynamics.ActiveReports.Line()
        Me.lin40Tick = New DataDynamics.ActiveReports.Line()
        Me.lin30Tick = New DataDynamics.ActiveReports.Line()
        Me.lin20Tick = New DataDynamics.ActiveReports.Line()
        Me.lin10Tick = New DataDynamics.ActiveReports.Line()
        Me.lin60Tick = New DataDynamics.ActiveReports.Line()
        Me.lin90Tick = New DataDynamics.ActiveReports.Line()
        Me.lin80Tick = New DataDynamics.ActiveReports.Line()
        Me.lin70Tick = New DataDynamics.ActiveReports.Line()
        Me.shpChartBase = New DataDynamics.ActiveReports.Shape()
        Me.shpChart = New DataDynamics.ActiveReports.Shape()
        Me.lblHour11BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour14BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour13BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour12BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour10BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour9BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour8BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour7BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour6BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour5BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour4BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour3BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour2BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour1BarText = New DataDynamics.ActiveReports.Label()
        Me.lblHour0BarText = New DataDynamics.ActiveReports.Label()
        Me.linGT2 = New DataDynamics.ActiveReports.Line()
        Me.linGT4 = New DataDynamics.ActiveReports.Line()
        Me.linGT5 = New DataDynamics.ActiveReports.Line()
        Me.linGT6 = New DataDynamics.ActiveReports.Line()
        Me.linGT7 = New DataDynamics.ActiveReports.Line()
        Me.linGT8 = New DataDynamics.ActiveReports.Line()
        Me.linGT9 = New DataDynamics.ActiveReports.Line()
        Me.linGT10 = New DataDynamics.ActiveReports.Line()
        Me.linGT11 = New DataDynamics.ActiveReports.Line()
        Me.linGT12 = New DataDynamics.ActiveReports.Line()
        Me.linGT13 = New DataDynamics.ActiveReports.Line()
        Me.linGT14 = New DataDynamics.ActiveReports.Line()
        Me.linGT15 = New DataDynamics.ActiveReports.Line()
        Me.linGT16 = New DataDynamics.ActiveReports.Line()
        Me.linGT17 = New DataDynamics.ActiveReports.Line()
        Me.linGT3 = New DataDynamics.ActiveReports.Line()
        Me.linGT18 = New DataDynamics.ActiveReports.Line()
        Me.linGT19 = New DataDynamics.ActiveReports.Line()
        Me.linGT0 = New DataDynamics.ActiveReports.Line()
        Me.ghBuilding = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtBuilding = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingResultsCount = New DataDynamics.ActiveReports.TextBox()
        Me.gfBuilding = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtBuildingTotalColumn0 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn4 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn5 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn6 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn7 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn8 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn9 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn10 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn11 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn12 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn13 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotalColumn14 = New DataDynamics.ActiveReports.TextBox()
        Me.txtBuildingTotal = New DataDynamics.ActiveReports.TextBox()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Line2 = New DataDynamics.ActiveReports.Line()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.Line72 = New DataDynamics.ActiveReports.Line()
        Me.Line73 = New DataDynamics.ActiveReports.Line()
        Me.Line74 = New DataDynamics.ActiveReports.Line()
        Me.Line75 = New DataDynamics.ActiveReports.Line()
        Me.Line76 = New DataDynamics.ActiveReports.Line()
        Me.Line77 = New DataDynamics.ActiveReports.Line()
        Me.Line78 = New DataDynamics.ActiveReports.Line()
        Me.Line79 = New DataDynamics.ActiveReports.Line()
        Me.Line80 = New DataDynamics.ActiveReports.Line()
        Me.Line81 = New DataDynamics.ActiveReports.Line()
        Me.Line82 = New DataDynamics.ActiveReports.Line()
        Me.Line83 = New DataDynamics.ActiveReports.Line()
        Me.Line84 = New DataDynamics.ActiveReports.Line()
        Me.Line85 = New DataDynamics.ActiveReports.Line()
        Me.Line86 = New DataDynamics.ActiveReports.Line()
        Me.Line87 = New DataDynamics.ActiveReports.Line()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPercentages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblhour13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtColumn14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalColumn14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHourlyRoomUtilization, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGraphHour14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour0Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour1Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour2Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour3Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour4Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour5Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour6Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour7Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour8Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour9Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour10Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour11Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour12Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour13Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl30, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl40, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl70, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl80, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lbl90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour14Bar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour11BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour14BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour13BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour12BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour10BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour9BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour8BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour7BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour6BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour5BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour4BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour3BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour2BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour1BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour0BarText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuilding, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingResultsCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotalColumn14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBuildingTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.txtReportComment, Me.lblPercentages})
        Me.PageHeader.Height = 0.7708333!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Border.BottomColor = System.Drawing.Color.Black
        Me.lblCompanyName.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.LeftColor = System.Drawing.Color.Black
        Me.lblCompanyName.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.RightColor = System.Drawing.Color.Black
        Me.lblCompanyName.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Border.TopColor = System.Drawing.Color.Black
        Me.lblCompanyName.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "ddo-char-set: 0; font-size: 12pt; "
        Me.lblCompanyName.Text = "Northwind Traders Ltd."
        Me.lblCompanyName.Top = 0.0505!
        Me.lblCompanyName.Width = 3.9375!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Border.BottomColor = System.Drawing.Color.Black
        Me.lblReportTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Border.LeftColor = System.Drawing.Color.Black
        Me.lblReportTitle.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Border.RightColor = System.Drawing.Color.Black
        Me.lblReportTitle.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Border.TopColor = System.Drawing.Color.Black
        Me.lblReportTitle.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "ddo-char-set: 0; text-align: right; font-size: 12pt; "
        Me.lblReportTitle.Text = "Utilization By Room"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'txtReportComment
        '
        Me.txtReportComment.Border.BottomColor = System.Drawing.Color.Black
        Me.txtReportComment.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportComment.Border.LeftColor = System.Drawing.Color.Black
        Me.txtReportComment.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportComment.Border.RightColor = System.Drawing.Color.Black
        Me.txtReportComment.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportComment.Border.TopColor = System.Drawing.Color.Black
        Me.txtReportComment.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 1.75!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "ddo-char-set: 0; text-align: center; "
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.35!
        Me.txtReportComment.Width = 6.5!
        '
        'lblPercentages
        '
        Me.lblPercentages.Border.BottomColor = System.Drawing.Color.Black
        Me.lblPercentages.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPercentages.Border.LeftColor = System.Drawing.Color.Black
        Me.lblPercentages.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPercentages.Border.RightColor = System.Drawing.Color.Black
        Me.lblPercentages.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPercentages.Border.TopColor = System.Drawing.Color.Black
        Me.lblPercentages.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblPercentages.Height = 0.1875!
        Me.lblPercentages.HyperLink = Nothing
        Me.lblPercentages.Left = 1.75!
        Me.lblPercentages.Name = "lblPercentages"
        Me.lblPercentages.Style = "text-align: center; "
        Me.lblPercentages.Text = "All figures are percentages"
        Me.lblPercentages.Top = 0.5625!
        Me.lblPercentages.Width = 6.5!
        '
        'Line5
        '
        Me.Line5.Border.BottomColor = System.Drawing.Color.Black
        Me.Line5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.LeftColor = System.Drawing.Color.Black
        Me.Line5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.RightColor = System.Drawing.Color.Black
        Me.Line5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.TopColor = System.Drawing.Color.Black
        Me.Line5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.5!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 0.5!
        Me.Line5.Y2 = 0.5!
        '
        'Label9
        '
        Me.Label9.Border.BottomColor = System.Drawing.Color.Black
        Me.Label9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.LeftColor = System.Drawing.Color.Black
        Me.Label9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.RightColor = System.Drawing.Color.Black
        Me.Label9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.TopColor = System.Drawing.Color.Black
        Me.Label9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.0!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-weight: bold; font-size: 8pt; "
        Me.Label9.Text = "Location"
        Me.Label9.Top = 0.3125!
        Me.Label9.Width = 3.25!
        '
        'lblHour0
        '
        Me.lblHour0.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour0.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour0.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour0.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour0.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour0.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour0.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour0.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour0.Height = 0.1875!
        Me.lblHour0.HyperLink = Nothing
        Me.lblHour0.Left = 3.308333!
        Me.lblHour0.Name = "lblHour0"
        Me.lblHour0.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour0.Text = "6a"
        Me.lblHour0.Top = 0.3125!
        Me.lblHour0.Width = 0.4!
        '
        'lblHour1
        '
        Me.lblHour1.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour1.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour1.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour1.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour1.Height = 0.1875!
        Me.lblHour1.HyperLink = Nothing
        Me.lblHour1.Left = 3.708333!
        Me.lblHour1.Name = "lblHour1"
        Me.lblHour1.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour1.Text = "7a"
        Me.lblHour1.Top = 0.3125!
        Me.lblHour1.Width = 0.4!
        '
        'lblHour2
        '
        Me.lblHour2.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour2.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour2.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour2.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour2.Height = 0.1875!
        Me.lblHour2.HyperLink = Nothing
        Me.lblHour2.Left = 4.108333!
        Me.lblHour2.Name = "lblHour2"
        Me.lblHour2.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour2.Text = "8a"
        Me.lblHour2.Top = 0.3125!
        Me.lblHour2.Width = 0.4!
        '
        'lblHour3
        '
        Me.lblHour3.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour3.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour3.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour3.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour3.Height = 0.1875!
        Me.lblHour3.HyperLink = Nothing
        Me.lblHour3.Left = 4.508333!
        Me.lblHour3.Name = "lblHour3"
        Me.lblHour3.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour3.Text = "9a"
        Me.lblHour3.Top = 0.3125!
        Me.lblHour3.Width = 0.4!
        '
        'lblHour4
        '
        Me.lblHour4.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour4.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour4.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour4.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour4.Height = 0.1875!
        Me.lblHour4.HyperLink = Nothing
        Me.lblHour4.Left = 4.908333!
        Me.lblHour4.Name = "lblHour4"
        Me.lblHour4.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour4.Text = "10a"
        Me.lblHour4.Top = 0.3125!
        Me.lblHour4.Width = 0.4!
        '
        'lblHour5
        '
        Me.lblHour5.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour5.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour5.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour5.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour5.Height = 0.1875!
        Me.lblHour5.HyperLink = Nothing
        Me.lblHour5.Left = 5.308333!
        Me.lblHour5.Name = "lblHour5"
        Me.lblHour5.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour5.Text = "11a"
        Me.lblHour5.Top = 0.3125!
        Me.lblHour5.Width = 0.4!
        '
        'lblHour6
        '
        Me.lblHour6.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour6.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour6.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour6.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour6.Height = 0.1875!
        Me.lblHour6.HyperLink = Nothing
        Me.lblHour6.Left = 5.708333!
        Me.lblHour6.Name = "lblHour6"
        Me.lblHour6.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour6.Text = "12p"
        Me.lblHour6.Top = 0.3125!
        Me.lblHour6.Width = 0.4!
        '
        'lblHour7
        '
        Me.lblHour7.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour7.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour7.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour7.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour7.Height = 0.1875!
        Me.lblHour7.HyperLink = Nothing
        Me.lblHour7.Left = 6.108333!
        Me.lblHour7.Name = "lblHour7"
        Me.lblHour7.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour7.Text = "1p"
        Me.lblHour7.Top = 0.3125!
        Me.lblHour7.Width = 0.4!
        '
        'lblHour8
        '
        Me.lblHour8.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour8.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour8.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour8.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour8.Height = 0.1875!
        Me.lblHour8.HyperLink = Nothing
        Me.lblHour8.Left = 6.508333!
        Me.lblHour8.Name = "lblHour8"
        Me.lblHour8.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour8.Text = "2p"
        Me.lblHour8.Top = 0.3125!
        Me.lblHour8.Width = 0.4!
        '
        'lblHour9
        '
        Me.lblHour9.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour9.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour9.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour9.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour9.Height = 0.1875!
        Me.lblHour9.HyperLink = Nothing
        Me.lblHour9.Left = 6.908333!
        Me.lblHour9.Name = "lblHour9"
        Me.lblHour9.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour9.Text = "3p"
        Me.lblHour9.Top = 0.3125!
        Me.lblHour9.Width = 0.4!
        '
        'lblHour10
        '
        Me.lblHour10.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour10.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour10.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour10.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour10.Height = 0.1875!
        Me.lblHour10.HyperLink = Nothing
        Me.lblHour10.Left = 7.308333!
        Me.lblHour10.Name = "lblHour10"
        Me.lblHour10.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour10.Text = "4p"
        Me.lblHour10.Top = 0.3125!
        Me.lblHour10.Width = 0.4!
        '
        'lblHour11
        '
        Me.lblHour11.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour11.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour11.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour11.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour11.Height = 0.1875!
        Me.lblHour11.HyperLink = Nothing
        Me.lblHour11.Left = 7.708333!
        Me.lblHour11.Name = "lblHour11"
        Me.lblHour11.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour11.Text = "5p"
        Me.lblHour11.Top = 0.3125!
        Me.lblHour11.Width = 0.4!
        '
        'lblHour12
        '
        Me.lblHour12.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour12.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour12.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour12.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour12.Height = 0.1875!
        Me.lblHour12.HyperLink = Nothing
        Me.lblHour12.Left = 8.108334!
        Me.lblHour12.Name = "lblHour12"
        Me.lblHour12.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblHour12.Text = "6p"
        Me.lblHour12.Top = 0.3125!
        Me.lblHour12.Width = 0.4!
        '
        'lblhour13
        '
        Me.lblhour13.Border.BottomColor = System.Drawing.Color.Black
        Me.lblhour13.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblhour13.Border.LeftColor = System.Drawing.Color.Black
        Me.lblhour13.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblhour13.Border.RightColor = System.Drawing.Color.Black
        Me.lblhour13.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblhour13.Border.TopColor = System.Drawing.Color.Black
        Me.lblhour13.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblhour13.Height = 0.1875!
        Me.lblhour13.HyperLink = Nothing
        Me.lblhour13.Left = 8.508333!
        Me.lblhour13.Name = "lblhour13"
        Me.lblhour13.Style = "text-align: right; font-weight: bold; font-size: 8pt; "
        Me.lblhour13.Text = "7p"
        Me.lblhour13.Top = 0.3125!
        Me.lblhour13.Width = 0.4!
        '
        'lblHour14
        '
        Me.lblHour14.Border.BottomColor = System.Drawing.Color.Black
        Me.lblHour14.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour14.Border.LeftColor = System.Drawing.Color.Black
        Me.lblHour14.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour14.Border.RightColor = System.Drawing.Color.Black
        Me.lblHour14.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour14.Border.TopColor = System.Drawing.Color.Black
        Me.lblHour14.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHour14.Height = 0.1875!
        Me.lblHour14.HyperLink = Nothing
        Me.lblHour14.Left = 8.908334!
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
    End Sub

#End Region

End Class
