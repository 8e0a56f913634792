Partial Public Class rptRoomUtilizationByHour
    Inherits DataDynamics.ActiveReports.ActiveReport

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptRoomUtilizationByHour))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblPercentages = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.lblLocation = New DataDynamics.ActiveReports.Label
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
        Me.Line17 = New DataDynamics.ActiveReports.Line
        Me.Line19 = New DataDynamics.ActiveReports.Line
        Me.Line20 = New DataDynamics.ActiveReports.Line
        Me.Line21 = New DataDynamics.ActiveReports.Line
        Me.Line22 = New DataDynamics.ActiveReports.Line
        Me.Line23 = New DataDynamics.ActiveReports.Line
        Me.Line24 = New DataDynamics.ActiveReports.Line
        Me.Line25 = New DataDynamics.ActiveReports.Line
        Me.Line26 = New DataDynamics.ActiveReports.Line
        Me.Line27 = New DataDynamics.ActiveReports.Line
        Me.Line28 = New DataDynamics.ActiveReports.Line
        Me.Line29 = New DataDynamics.ActiveReports.Line
        Me.Line30 = New DataDynamics.ActiveReports.Line
        Me.Line31 = New DataDynamics.ActiveReports.Line
        Me.Line32 = New DataDynamics.ActiveReports.Line
        Me.Line33 = New DataDynamics.ActiveReports.Line
        Me.Line18 = New DataDynamics.ActiveReports.Line
        Me.Line34 = New DataDynamics.ActiveReports.Line
        Me.Line35 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtRoom = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn0 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn1 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn2 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn3 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn4 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn5 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn6 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn7 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn8 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn9 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn10 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn11 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn12 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn13 = New DataDynamics.ActiveReports.TextBox
        Me.txtColumn14 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.Line36 = New DataDynamics.ActiveReports.Line
        Me.Line37 = New DataDynamics.ActiveReports.Line
        Me.Line38 = New DataDynamics.ActiveReports.Line
        Me.Line39 = New DataDynamics.ActiveReports.Line
        Me.Line40 = New DataDynamics.ActiveReports.Line
        Me.Line41 = New DataDynamics.ActiveReports.Line
        Me.Line42 = New DataDynamics.ActiveReports.Line
        Me.Line43 = New DataDynamics.ActiveReports.Line
        Me.Line44 = New DataDynamics.ActiveReports.Line
        Me.Line45 = New DataDynamics.ActiveReports.Line
        Me.Line46 = New DataDynamics.ActiveReports.Line
        Me.Line47 = New DataDynamics.ActiveReports.Line
        Me.Line48 = New DataDynamics.ActiveReports.Line
        Me.Line49 = New DataDynamics.ActiveReports.Line
        Me.Line50 = New DataDynamics.ActiveReports.Line
        Me.Line51 = New DataDynamics.ActiveReports.Line
        Me.Line52 = New DataDynamics.ActiveReports.Line
        Me.Line53 = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.txtTotalColumn0 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn1 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn2 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn3 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn4 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn5 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn6 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn7 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn8 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn9 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn10 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn11 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn12 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn13 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalColumn14 = New DataDynamics.ActiveReports.TextBox
        Me.txtReportTotal = New DataDynamics.ActiveReports.TextBox
        Me.lblGrandTotal = New DataDynamics.ActiveReports.Label
        Me.linGT1 = New DataDynamics.ActiveReports.Line
        Me.lblHourlyRoomUtilization = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour0 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour1 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour2 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour3 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour4 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour5 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour6 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour7 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour8 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour9 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour10 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour11 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour12 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour13 = New DataDynamics.ActiveReports.Label
        Me.lblGraphHour14 = New DataDynamics.ActiveReports.Label
        Me.lblHour0Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour1Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour2Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour3Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour4Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour5Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour6Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour7Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour8Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour9Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour10Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour11Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour12Bar = New DataDynamics.ActiveReports.Label
        Me.lblHour13Bar = New DataDynamics.ActiveReports.Label
        Me.lbl50 = New DataDynamics.ActiveReports.Label
        Me.lbl10 = New DataDynamics.ActiveReports.Label
        Me.lbl20 = New DataDynamics.ActiveReports.Label
        Me.lbl30 = New DataDynamics.ActiveReports.Label
        Me.lbl40 = New DataDynamics.ActiveReports.Label
        Me.lbl60 = New DataDynamics.ActiveReports.Label
        Me.lbl70 = New DataDynamics.ActiveReports.Label
        Me.lbl80 = New DataDynamics.ActiveReports.Label
        Me.lbl90 = New DataDynamics.ActiveReports.Label
        Me.lblHour14Bar = New DataDynamics.ActiveReports.Label
        Me.lin50Tick = New DataDynamics.ActiveReports.Line
        Me.lin40Tick = New DataDynamics.ActiveReports.Line
        Me.lin30Tick = New DataDynamics.ActiveReports.Line
        Me.lin20Tick = New DataDynamics.ActiveReports.Line
        Me.lin10Tick = New DataDynamics.ActiveReports.Line
        Me.lin60Tick = New DataDynamics.ActiveReports.Line
        Me.lin90Tick = New DataDynamics.ActiveReports.Line
        Me.lin80Tick = New DataDynamics.ActiveReports.Line
        Me.lin70Tick = New DataDynamics.ActiveReports.Line
        Me.shpChartBase = New DataDynamics.ActiveReports.Shape
        Me.shpChart = New DataDynamics.ActiveReports.Shape
        Me.lblHour11BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour14BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour13BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour12BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour10BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour9BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour8BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour7BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour6BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour5BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour4BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour3BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour2BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour1BarText = New DataDynamics.ActiveReports.Label
        Me.lblHour0BarText = New DataDynamics.ActiveReports.Label
        Me.linGT2 = New DataDynamics.ActiveReports.Line
        Me.linGT4 = New DataDynamics.ActiveReports.Line
        Me.linGT5 = New DataDynamics.ActiveReports.Line
        Me.linGT6 = New DataDynamics.ActiveReports.Line
        Me.linGT7 = New DataDynamics.ActiveReports.Line
        Me.linGT8 = New DataDynamics.ActiveReports.Line
        Me.linGT9 = New DataDynamics.ActiveReports.Line
        Me.linGT10 = New DataDynamics.ActiveReports.Line
        Me.linGT11 = New DataDynamics.ActiveReports.Line
        Me.linGT12 = New DataDynamics.ActiveReports.Line
        Me.linGT13 = New DataDynamics.ActiveReports.Line
        Me.linGT14 = New DataDynamics.ActiveReports.Line
        Me.linGT15 = New DataDynamics.ActiveReports.Line
        Me.linGT16 = New DataDynamics.ActiveReports.Line
        Me.linGT17 = New DataDynamics.ActiveReports.Line
        Me.linGT3 = New DataDynamics.ActiveReports.Line
        Me.linGT18 = New DataDynamics.ActiveReports.Line
        Me.linGT19 = New DataDynamics.ActiveReports.Line
        Me.linGT0 = New DataDynamics.ActiveReports.Line
        Me.ghBuilding = New DataDynamics.ActiveReports.GroupHeader
        Me.txtBuilding = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingResultsCount = New DataDynamics.ActiveReports.TextBox
        Me.gfBuilding = New DataDynamics.ActiveReports.GroupFooter
        Me.txtBuildingTotalColumn0 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn1 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn2 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn3 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn4 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn5 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn6 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn7 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn8 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn9 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn10 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn11 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn12 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn13 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotalColumn14 = New DataDynamics.ActiveReports.TextBox
        Me.txtBuildingTotal = New DataDynamics.ActiveReports.TextBox
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.Line72 = New DataDynamics.ActiveReports.Line
        Me.Line73 = New DataDynamics.ActiveReports.Line
        Me.Line74 = New DataDynamics.ActiveReports.Line
        Me.Line75 = New DataDynamics.ActiveReports.Line
        Me.Line76 = New DataDynamics.ActiveReports.Line
        Me.Line77 = New DataDynamics.ActiveReports.Line
        Me.Line78 = New DataDynamics.ActiveReports.Line
        Me.Line79 = New DataDynamics.ActiveReports.Line
        Me.Line80 = New DataDynamics.ActiveReports.Line
        Me.Line81 = New DataDynamics.ActiveReports.Line
        Me.Line82 = New DataDynamics.ActiveReports.Line
        Me.Line83 = New DataDynamics.ActiveReports.Line
        Me.Line84 = New DataDynamics.ActiveReports.Line
        Me.Line85 = New DataDynamics.ActiveReports.Line
        Me.Line86 = New DataDynamics.ActiveReports.Line
        Me.Line87 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPercentages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Example Facilities Company"
        Me.lblCompanyName.Top = 0.0505!
        Me.lblCompanyName.Width = 3.9375!
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Height = 0.25!
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Left = 4.125!
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.lblReportTitle.Text = "Utilization By Room"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'txtReportComment
        '
        Me.txtReportComment.Height = 0.2!
        Me.txtReportComment.Left = 1.75!
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
        Me.txtReportComment.Text = "ReportComment"
        Me.txtReportComment.Top = 0.35!
        Me.txtReportComment.Width = 6.5!
        '
        'lblPercentages
        '
        Me.lblPercentages.Height = 0.1875!
        Me.lblPercentages.HyperLink = Nothing
        Me.lblPercentages.Left = 1.75!
        Me.lblPercentages.Name = "lblPercentages"
        Me.lblPercentages.Style = "text-align: center"
        Me.lblPercentages.Text = "All figures are percentages"
        Me.lblPercentages.Top = 0.5625!
        Me.lblPercentages.Width = 6.5!
        '
        'Line5
        '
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
        'lblLocation
        '
        Me.lblLocation.Height = 0.1875!
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Left = 0.0!
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Style = "font-size: 8pt; font-weight: bold"
        Me.lblLocation.Text = "Location"
        Me.lblLocation.Top = 0.3125!
        Me.lblLocation.Width = 3.25!
        '
        'lblHour0
        '
        Me.lblHour0.Height = 0.1875!
        Me.lblHour0.HyperLink = Nothing
        Me.lblHour0.Left = 3.308333!
        Me.lblHour0.Name = "lblHour0"
        Me.lblHour0.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour0.Text = "6a"
        Me.lblHour0.Top = 0.3125!
        Me.lblHour0.Width = 0.4!
        '
        'lblHour1
        '
        Me.lblHour1.Height = 0.1875!
        Me.lblHour1.HyperLink = Nothing
        Me.lblHour1.Left = 3.708333!
        Me.lblHour1.Name = "lblHour1"
        Me.lblHour1.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour1.Text = "7a"
        Me.lblHour1.Top = 0.3125!
        Me.lblHour1.Width = 0.4!
        '
        'lblHour2
        '
        Me.lblHour2.Height = 0.1875!
        Me.lblHour2.HyperLink = Nothing
        Me.lblHour2.Left = 4.108333!
        Me.lblHour2.Name = "lblHour2"
        Me.lblHour2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour2.Text = "8a"
        Me.lblHour2.Top = 0.3125!
        Me.lblHour2.Width = 0.4!
        '
        'lblHour3
        '
        Me.lblHour3.Height = 0.1875!
        Me.lblHour3.HyperLink = Nothing
        Me.lblHour3.Left = 4.508333!
        Me.lblHour3.Name = "lblHour3"
        Me.lblHour3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour3.Text = "9a"
        Me.lblHour3.Top = 0.3125!
        Me.lblHour3.Width = 0.4!
        '
        'lblHour4
        '
        Me.lblHour4.Height = 0.1875!
        Me.lblHour4.HyperLink = Nothing
        Me.lblHour4.Left = 4.908333!
        Me.lblHour4.Name = "lblHour4"
        Me.lblHour4.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour4.Text = "10a"
        Me.lblHour4.Top = 0.3125!
        Me.lblHour4.Width = 0.4!
        '
        'lblHour5
        '
        Me.lblHour5.Height = 0.1875!
        Me.lblHour5.HyperLink = Nothing
        Me.lblHour5.Left = 5.308333!
        Me.lblHour5.Name = "lblHour5"
        Me.lblHour5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour5.Text = "11a"
        Me.lblHour5.Top = 0.3125!
        Me.lblHour5.Width = 0.4!
        '
        'lblHour6
        '
        Me.lblHour6.Height = 0.1875!
        Me.lblHour6.HyperLink = Nothing
        Me.lblHour6.Left = 5.708333!
        Me.lblHour6.Name = "lblHour6"
        Me.lblHour6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour6.Text = "12p"
        Me.lblHour6.Top = 0.3125!
        Me.lblHour6.Width = 0.4!
        '
        'lblHour7
        '
        Me.lblHour7.Height = 0.1875!
        Me.lblHour7.HyperLink = Nothing
        Me.lblHour7.Left = 6.108333!
        Me.lblHour7.Name = "lblHour7"
        Me.lblHour7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour7.Text = "1p"
        Me.lblHour7.Top = 0.3125!
        Me.lblHour7.Width = 0.4!
        '
        'lblHour8
        '
        Me.lblHour8.Height = 0.1875!
        Me.lblHour8.HyperLink = Nothing
        Me.lblHour8.Left = 6.508333!
        Me.lblHour8.Name = "lblHour8"
        Me.lblHour8.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour8.Text = "2p"
        Me.lblHour8.Top = 0.3125!
        Me.lblHour8.Width = 0.4!
        '
        'lblHour9
        '
        Me.lblHour9.Height = 0.1875!
        Me.lblHour9.HyperLink = Nothing
        Me.lblHour9.Left = 6.908333!
        Me.lblHour9.Name = "lblHour9"
        Me.lblHour9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour9.Text = "3p"
        Me.lblHour9.Top = 0.3125!
        Me.lblHour9.Width = 0.4!
        '
        'lblHour10
        '
        Me.lblHour10.Height = 0.1875!
        Me.lblHour10.HyperLink = Nothing
        Me.lblHour10.Left = 7.308333!
        Me.lblHour10.Name = "lblHour10"
        Me.lblHour10.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour10.Text = "4p"
        Me.lblHour10.Top = 0.3125!
        Me.lblHour10.Width = 0.4!
        '
        'lblHour11
        '
        Me.lblHour11.Height = 0.1875!
        Me.lblHour11.HyperLink = Nothing
        Me.lblHour11.Left = 7.708333!
        Me.lblHour11.Name = "lblHour11"
        Me.lblHour11.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour11.Text = "5p"
        Me.lblHour11.Top = 0.3125!
        Me.lblHour11.Width = 0.4!
        '
        'lblHour12
        '
        Me.lblHour12.Height = 0.1875!
        Me.lblHour12.HyperLink = Nothing
        Me.lblHour12.Left = 8.108334!
        Me.lblHour12.Name = "lblHour12"
        Me.lblHour12.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour12.Text = "6p"
        Me.lblHour12.Top = 0.3125!
        Me.lblHour12.Width = 0.4!
        '
        'lblhour13
        '
        Me.lblhour13.Height = 0.1875!
        Me.lblhour13.HyperLink = Nothing
        Me.lblhour13.Left = 8.508333!
        Me.lblhour13.Name = "lblhour13"
        Me.lblhour13.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblhour13.Text = "7p"
        Me.lblhour13.Top = 0.3125!
        Me.lblhour13.Width = 0.4!
        '
        'lblHour14
        '
        Me.lblHour14.Height = 0.1875!
        Me.lblHour14.HyperLink = Nothing
        Me.lblHour14.Left = 8.908334!
        Me.lblHour14.Name = "lblHour14"
        Me.lblHour14.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour14.Text = "8p"
        Me.lblHour14.Top = 0.3125!
        Me.lblHour14.Width = 0.4!
        '
        'Label30
        '
        Me.Label30.Height = 0.1875!
        Me.Label30.HyperLink = Nothing
        Me.Label30.Left = 9.3125!
        Me.Label30.Name = "Label30"
        Me.Label30.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label30.Text = "Average"
        Me.Label30.Top = 0.3125!
        Me.Label30.Width = 0.68!
        '
        'Line17
        '
        Me.Line17.Height = 0.0!
        Me.Line17.Left = 0.0!
        Me.Line17.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.3125!
        Me.Line17.Width = 10.0!
        Me.Line17.X1 = 0.0!
        Me.Line17.X2 = 10.0!
        Me.Line17.Y1 = 0.3125!
        Me.Line17.Y2 = 0.3125!
        '
        'Line19
        '
        Me.Line19.Height = 0.1875!
        Me.Line19.Left = 0.0!
        Me.Line19.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0.3125!
        Me.Line19.Width = 0.0!
        Me.Line19.X1 = 0.0!
        Me.Line19.X2 = 0.0!
        Me.Line19.Y1 = 0.3125!
        Me.Line19.Y2 = 0.5!
        '
        'Line20
        '
        Me.Line20.Height = 0.1875!
        Me.Line20.Left = 3.708333!
        Me.Line20.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0.3125!
        Me.Line20.Width = 0.0!
        Me.Line20.X1 = 3.708333!
        Me.Line20.X2 = 3.708333!
        Me.Line20.Y1 = 0.3125!
        Me.Line20.Y2 = 0.5!
        '
        'Line21
        '
        Me.Line21.Height = 0.1875!
        Me.Line21.Left = 4.108333!
        Me.Line21.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line21.LineWeight = 1.0!
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 0.3125!
        Me.Line21.Width = 0.0!
        Me.Line21.X1 = 4.108333!
        Me.Line21.X2 = 4.108333!
        Me.Line21.Y1 = 0.3125!
        Me.Line21.Y2 = 0.5!
        '
        'Line22
        '
        Me.Line22.Height = 0.1875!
        Me.Line22.Left = 4.508333!
        Me.Line22.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line22.LineWeight = 1.0!
        Me.Line22.Name = "Line22"
        Me.Line22.Top = 0.3125!
        Me.Line22.Width = 0.0!
        Me.Line22.X1 = 4.508333!
        Me.Line22.X2 = 4.508333!
        Me.Line22.Y1 = 0.3125!
        Me.Line22.Y2 = 0.5!
        '
        'Line23
        '
        Me.Line23.Height = 0.1875!
        Me.Line23.Left = 4.908333!
        Me.Line23.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line23.LineWeight = 1.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 0.3125!
        Me.Line23.Width = 0.0!
        Me.Line23.X1 = 4.908333!
        Me.Line23.X2 = 4.908333!
        Me.Line23.Y1 = 0.3125!
        Me.Line23.Y2 = 0.5!
        '
        'Line24
        '
        Me.Line24.Height = 0.1875!
        Me.Line24.Left = 5.308333!
        Me.Line24.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line24.LineWeight = 1.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 0.3125!
        Me.Line24.Width = 0.0!
        Me.Line24.X1 = 5.308333!
        Me.Line24.X2 = 5.308333!
        Me.Line24.Y1 = 0.3125!
        Me.Line24.Y2 = 0.5!
        '
        'Line25
        '
        Me.Line25.Height = 0.1875!
        Me.Line25.Left = 5.708333!
        Me.Line25.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line25.LineWeight = 1.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 0.3125!
        Me.Line25.Width = 0.0!
        Me.Line25.X1 = 5.708333!
        Me.Line25.X2 = 5.708333!
        Me.Line25.Y1 = 0.3125!
        Me.Line25.Y2 = 0.5!
        '
        'Line26
        '
        Me.Line26.Height = 0.1875!
        Me.Line26.Left = 6.108333!
        Me.Line26.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line26.LineWeight = 1.0!
        Me.Line26.Name = "Line26"
        Me.Line26.Top = 0.3125!
        Me.Line26.Width = 0.0!
        Me.Line26.X1 = 6.108333!
        Me.Line26.X2 = 6.108333!
        Me.Line26.Y1 = 0.3125!
        Me.Line26.Y2 = 0.5!
        '
        'Line27
        '
        Me.Line27.Height = 0.1875!
        Me.Line27.Left = 6.508333!
        Me.Line27.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line27.LineWeight = 1.0!
        Me.Line27.Name = "Line27"
        Me.Line27.Top = 0.3125!
        Me.Line27.Width = 0.0!
        Me.Line27.X1 = 6.508333!
        Me.Line27.X2 = 6.508333!
        Me.Line27.Y1 = 0.3125!
        Me.Line27.Y2 = 0.5!
        '
        'Line28
        '
        Me.Line28.Height = 0.1875!
        Me.Line28.Left = 6.908333!
        Me.Line28.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line28.LineWeight = 1.0!
        Me.Line28.Name = "Line28"
        Me.Line28.Top = 0.3125!
        Me.Line28.Width = 0.0!
        Me.Line28.X1 = 6.908333!
        Me.Line28.X2 = 6.908333!
        Me.Line28.Y1 = 0.3125!
        Me.Line28.Y2 = 0.5!
        '
        'Line29
        '
        Me.Line29.Height = 0.1875!
        Me.Line29.Left = 7.308333!
        Me.Line29.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line29.LineWeight = 1.0!
        Me.Line29.Name = "Line29"
        Me.Line29.Top = 0.3125!
        Me.Line29.Width = 0.0!
        Me.Line29.X1 = 7.308333!
        Me.Line29.X2 = 7.308333!
        Me.Line29.Y1 = 0.3125!
        Me.Line29.Y2 = 0.5!
        '
        'Line30
        '
        Me.Line30.Height = 0.1875!
        Me.Line30.Left = 7.71!
        Me.Line30.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line30.LineWeight = 1.0!
        Me.Line30.Name = "Line30"
        Me.Line30.Top = 0.3125!
        Me.Line30.Width = 0.0!
        Me.Line30.X1 = 7.71!
        Me.Line30.X2 = 7.71!
        Me.Line30.Y1 = 0.3125!
        Me.Line30.Y2 = 0.5!
        '
        'Line31
        '
        Me.Line31.Height = 0.1875!
        Me.Line31.Left = 8.108334!
        Me.Line31.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line31.LineWeight = 1.0!
        Me.Line31.Name = "Line31"
        Me.Line31.Top = 0.3125!
        Me.Line31.Width = 0.0!
        Me.Line31.X1 = 8.108334!
        Me.Line31.X2 = 8.108334!
        Me.Line31.Y1 = 0.3125!
        Me.Line31.Y2 = 0.5!
        '
        'Line32
        '
        Me.Line32.Height = 0.1875!
        Me.Line32.Left = 8.508333!
        Me.Line32.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line32.LineWeight = 1.0!
        Me.Line32.Name = "Line32"
        Me.Line32.Top = 0.3125!
        Me.Line32.Width = 0.0!
        Me.Line32.X1 = 8.508333!
        Me.Line32.X2 = 8.508333!
        Me.Line32.Y1 = 0.3125!
        Me.Line32.Y2 = 0.5!
        '
        'Line33
        '
        Me.Line33.Height = 0.1875!
        Me.Line33.Left = 8.908334!
        Me.Line33.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line33.LineWeight = 1.0!
        Me.Line33.Name = "Line33"
        Me.Line33.Top = 0.3125!
        Me.Line33.Width = 0.0!
        Me.Line33.X1 = 8.908334!
        Me.Line33.X2 = 8.908334!
        Me.Line33.Y1 = 0.3125!
        Me.Line33.Y2 = 0.5!
        '
        'Line18
        '
        Me.Line18.Height = 0.1875!
        Me.Line18.Left = 3.3125!
        Me.Line18.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.3125!
        Me.Line18.Width = 0.0!
        Me.Line18.X1 = 3.3125!
        Me.Line18.X2 = 3.3125!
        Me.Line18.Y1 = 0.3125!
        Me.Line18.Y2 = 0.5!
        '
        'Line34
        '
        Me.Line34.Height = 0.1875!
        Me.Line34.Left = 9.308333!
        Me.Line34.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line34.LineWeight = 1.0!
        Me.Line34.Name = "Line34"
        Me.Line34.Top = 0.3125!
        Me.Line34.Width = 0.0!
        Me.Line34.X1 = 9.308333!
        Me.Line34.X2 = 9.308333!
        Me.Line34.Y1 = 0.3125!
        Me.Line34.Y2 = 0.5!
        '
        'Line35
        '
        Me.Line35.Height = 0.1875!
        Me.Line35.Left = 10.0!
        Me.Line35.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line35.LineWeight = 1.0!
        Me.Line35.Name = "Line35"
        Me.Line35.Top = 0.3125!
        Me.Line35.Width = 0.0!
        Me.Line35.X1 = 10.0!
        Me.Line35.X2 = 10.0!
        Me.Line35.Y1 = 0.3125!
        Me.Line35.Y2 = 0.5!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtRoom, Me.txtColumn0, Me.txtColumn1, Me.txtColumn2, Me.txtColumn3, Me.txtColumn4, Me.txtColumn5, Me.txtColumn6, Me.txtColumn7, Me.txtColumn8, Me.txtColumn9, Me.txtColumn10, Me.txtColumn11, Me.txtColumn12, Me.txtColumn13, Me.txtColumn14, Me.txtTotal, Me.Line6, Me.Line36, Me.Line37, Me.Line38, Me.Line39, Me.Line40, Me.Line41, Me.Line42, Me.Line43, Me.Line44, Me.Line45, Me.Line46, Me.Line47, Me.Line48, Me.Line49, Me.Line50, Me.Line51, Me.Line52, Me.Line53})
        Me.Detail.Height = 0.1875!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtRoom
        '
        Me.txtRoom.DataField = "Room"
        Me.txtRoom.Height = 0.1875!
        Me.txtRoom.Left = 0.0!
        Me.txtRoom.MultiLine = False
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.Style = "font-size: 8pt; white-space: nowrap"
        Me.txtRoom.Text = "Room"
        Me.txtRoom.Top = 0.0!
        Me.txtRoom.Width = 3.25!
        '
        'txtColumn0
        '
        Me.txtColumn0.DataField = "Column0"
        Me.txtColumn0.Height = 0.1875!
        Me.txtColumn0.Left = 3.308333!
        Me.txtColumn0.Name = "txtColumn0"
        Me.txtColumn0.OutputFormat = resources.GetString("txtColumn0.OutputFormat")
        Me.txtColumn0.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn0.Text = "Column0"
        Me.txtColumn0.Top = 0.0!
        Me.txtColumn0.Width = 0.4!
        '
        'txtColumn1
        '
        Me.txtColumn1.DataField = "Column1"
        Me.txtColumn1.Height = 0.1875!
        Me.txtColumn1.Left = 3.708333!
        Me.txtColumn1.Name = "txtColumn1"
        Me.txtColumn1.OutputFormat = resources.GetString("txtColumn1.OutputFormat")
        Me.txtColumn1.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn1.Text = "Column1"
        Me.txtColumn1.Top = 0.0!
        Me.txtColumn1.Width = 0.4!
        '
        'txtColumn2
        '
        Me.txtColumn2.DataField = "Column2"
        Me.txtColumn2.Height = 0.1875!
        Me.txtColumn2.Left = 4.108333!
        Me.txtColumn2.Name = "txtColumn2"
        Me.txtColumn2.OutputFormat = resources.GetString("txtColumn2.OutputFormat")
        Me.txtColumn2.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn2.Text = "Column2"
        Me.txtColumn2.Top = 0.0!
        Me.txtColumn2.Width = 0.4!
        '
        'txtColumn3
        '
        Me.txtColumn3.DataField = "Column3"
        Me.txtColumn3.Height = 0.1875!
        Me.txtColumn3.Left = 4.508333!
        Me.txtColumn3.Name = "txtColumn3"
        Me.txtColumn3.OutputFormat = resources.GetString("txtColumn3.OutputFormat")
        Me.txtColumn3.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn3.Text = "Column3"
        Me.txtColumn3.Top = 0.0!
        Me.txtColumn3.Width = 0.4!
        '
        'txtColumn4
        '
        Me.txtColumn4.DataField = "Column4"
        Me.txtColumn4.Height = 0.1875!
        Me.txtColumn4.Left = 4.908333!
        Me.txtColumn4.Name = "txtColumn4"
        Me.txtColumn4.OutputFormat = resources.GetString("txtColumn4.OutputFormat")
        Me.txtColumn4.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn4.Text = "Column4"
        Me.txtColumn4.Top = 0.0!
        Me.txtColumn4.Width = 0.4!
        '
        'txtColumn5
        '
        Me.txtColumn5.DataField = "Column5"
        Me.txtColumn5.Height = 0.1875!
        Me.txtColumn5.Left = 5.308333!
        Me.txtColumn5.Name = "txtColumn5"
        Me.txtColumn5.OutputFormat = resources.GetString("txtColumn5.OutputFormat")
        Me.txtColumn5.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn5.Text = "Column5"
        Me.txtColumn5.Top = 0.0!
        Me.txtColumn5.Width = 0.4!
        '
        'txtColumn6
        '
        Me.txtColumn6.DataField = "Column6"
        Me.txtColumn6.Height = 0.1875!
        Me.txtColumn6.Left = 5.708333!
        Me.txtColumn6.Name = "txtColumn6"
        Me.txtColumn6.OutputFormat = resources.GetString("txtColumn6.OutputFormat")
        Me.txtColumn6.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn6.Text = "Column6"
        Me.txtColumn6.Top = 0.0!
        Me.txtColumn6.Width = 0.4!
        '
        'txtColumn7
        '
        Me.txtColumn7.DataField = "Column7"
        Me.txtColumn7.Height = 0.1875!
        Me.txtColumn7.Left = 6.108333!
        Me.txtColumn7.Name = "txtColumn7"
        Me.txtColumn7.OutputFormat = resources.GetString("txtColumn7.OutputFormat")
        Me.txtColumn7.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn7.Text = "Column7"
        Me.txtColumn7.Top = 0.0!
        Me.txtColumn7.Width = 0.4!
        '
        'txtColumn8
        '
        Me.txtColumn8.DataField = "Column8"
        Me.txtColumn8.Height = 0.1875!
        Me.txtColumn8.Left = 6.508333!
        Me.txtColumn8.Name = "txtColumn8"
        Me.txtColumn8.OutputFormat = resources.GetString("txtColumn8.OutputFormat")
        Me.txtColumn8.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn8.Text = "Column8"
        Me.txtColumn8.Top = 0.0!
        Me.txtColumn8.Width = 0.4!
        '
        'txtColumn9
        '
        Me.txtColumn9.DataField = "Column9"
        Me.txtColumn9.Height = 0.1875!
        Me.txtColumn9.Left = 6.908333!
        Me.txtColumn9.Name = "txtColumn9"
        Me.txtColumn9.OutputFormat = resources.GetString("txtColumn9.OutputFormat")
        Me.txtColumn9.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn9.Text = "Column9"
        Me.txtColumn9.Top = 0.0!
        Me.txtColumn9.Width = 0.4!
        '
        'txtColumn10
        '
        Me.txtColumn10.DataField = "Column10"
        Me.txtColumn10.Height = 0.1875!
        Me.txtColumn10.Left = 7.308333!
        Me.txtColumn10.Name = "txtColumn10"
        Me.txtColumn10.OutputFormat = resources.GetString("txtColumn10.OutputFormat")
        Me.txtColumn10.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn10.Text = "Column10"
        Me.txtColumn10.Top = 0.0!
        Me.txtColumn10.Width = 0.4!
        '
        'txtColumn11
        '
        Me.txtColumn11.DataField = "Column11"
        Me.txtColumn11.Height = 0.1875!
        Me.txtColumn11.Left = 7.708333!
        Me.txtColumn11.Name = "txtColumn11"
        Me.txtColumn11.OutputFormat = resources.GetString("txtColumn11.OutputFormat")
        Me.txtColumn11.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn11.Text = "Column11"
        Me.txtColumn11.Top = 0.0!
        Me.txtColumn11.Width = 0.4!
        '
        'txtColumn12
        '
        Me.txtColumn12.DataField = "Column12"
        Me.txtColumn12.Height = 0.1875!
        Me.txtColumn12.Left = 8.108334!
        Me.txtColumn12.Name = "txtColumn12"
        Me.txtColumn12.OutputFormat = resources.GetString("txtColumn12.OutputFormat")
        Me.txtColumn12.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn12.Text = "Column12"
        Me.txtColumn12.Top = 0.0!
        Me.txtColumn12.Width = 0.4!
        '
        'txtColumn13
        '
        Me.txtColumn13.DataField = "Column13"
        Me.txtColumn13.Height = 0.1875!
        Me.txtColumn13.Left = 8.508333!
        Me.txtColumn13.Name = "txtColumn13"
        Me.txtColumn13.OutputFormat = resources.GetString("txtColumn13.OutputFormat")
        Me.txtColumn13.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn13.Text = "Column13"
        Me.txtColumn13.Top = 0.0!
        Me.txtColumn13.Width = 0.4!
        '
        'txtColumn14
        '
        Me.txtColumn14.DataField = "Column14"
        Me.txtColumn14.Height = 0.1875!
        Me.txtColumn14.Left = 8.908334!
        Me.txtColumn14.Name = "txtColumn14"
        Me.txtColumn14.OutputFormat = resources.GetString("txtColumn14.OutputFormat")
        Me.txtColumn14.Style = "font-size: 8pt; text-align: right"
        Me.txtColumn14.Text = "Column14"
        Me.txtColumn14.Top = 0.0!
        Me.txtColumn14.Width = 0.4!
        '
        'txtTotal
        '
        Me.txtTotal.DataField = "Total"
        Me.txtTotal.Height = 0.1875!
        Me.txtTotal.Left = 9.308333!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = resources.GetString("txtTotal.OutputFormat")
        Me.txtTotal.Style = "font-size: 8pt; text-align: right"
        Me.txtTotal.Text = "Total"
        Me.txtTotal.Top = 0.0!
        Me.txtTotal.Width = 0.68!
        '
        'Line6
        '
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 0.0!
        Me.Line6.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.1875!
        Me.Line6.Width = 10.0!
        Me.Line6.X1 = 0.0!
        Me.Line6.X2 = 10.0!
        Me.Line6.Y1 = 0.1875!
        Me.Line6.Y2 = 0.1875!
        '
        'Line36
        '
        Me.Line36.Height = 0.1879999!
        Me.Line36.Left = 0.0!
        Me.Line36.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line36.LineWeight = 1.0!
        Me.Line36.Name = "Line36"
        Me.Line36.Top = 0.0!
        Me.Line36.Width = 0.0!
        Me.Line36.X1 = 0.0!
        Me.Line36.X2 = 0.0!
        Me.Line36.Y1 = 0.0!
        Me.Line36.Y2 = 0.1879999!
        '
        'Line37
        '
        Me.Line37.Height = 0.1879999!
        Me.Line37.Left = 3.708333!
        Me.Line37.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line37.LineWeight = 1.0!
        Me.Line37.Name = "Line37"
        Me.Line37.Top = 0.0!
        Me.Line37.Width = 0.0!
        Me.Line37.X1 = 3.708333!
        Me.Line37.X2 = 3.708333!
        Me.Line37.Y1 = 0.0!
        Me.Line37.Y2 = 0.1879999!
        '
        'Line38
        '
        Me.Line38.Height = 0.1879999!
        Me.Line38.Left = 4.108333!
        Me.Line38.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line38.LineWeight = 1.0!
        Me.Line38.Name = "Line38"
        Me.Line38.Top = 0.0!
        Me.Line38.Width = 0.0!
        Me.Line38.X1 = 4.108333!
        Me.Line38.X2 = 4.108333!
        Me.Line38.Y1 = 0.0!
        Me.Line38.Y2 = 0.1879999!
        '
        'Line39
        '
        Me.Line39.Height = 0.1879999!
        Me.Line39.Left = 4.508333!
        Me.Line39.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line39.LineWeight = 1.0!
        Me.Line39.Name = "Line39"
        Me.Line39.Top = 0.0!
        Me.Line39.Width = 0.0!
        Me.Line39.X1 = 4.508333!
        Me.Line39.X2 = 4.508333!
        Me.Line39.Y1 = 0.0!
        Me.Line39.Y2 = 0.1879999!
        '
        'Line40
        '
        Me.Line40.Height = 0.1879999!
        Me.Line40.Left = 4.908333!
        Me.Line40.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line40.LineWeight = 1.0!
        Me.Line40.Name = "Line40"
        Me.Line40.Top = 0.0!
        Me.Line40.Width = 0.0!
        Me.Line40.X1 = 4.908333!
        Me.Line40.X2 = 4.908333!
        Me.Line40.Y1 = 0.0!
        Me.Line40.Y2 = 0.1879999!
        '
        'Line41
        '
        Me.Line41.Height = 0.1879999!
        Me.Line41.Left = 5.308333!
        Me.Line41.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line41.LineWeight = 1.0!
        Me.Line41.Name = "Line41"
        Me.Line41.Top = 0.0!
        Me.Line41.Width = 0.0!
        Me.Line41.X1 = 5.308333!
        Me.Line41.X2 = 5.308333!
        Me.Line41.Y1 = 0.0!
        Me.Line41.Y2 = 0.1879999!
        '
        'Line42
        '
        Me.Line42.Height = 0.1879999!
        Me.Line42.Left = 5.708333!
        Me.Line42.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line42.LineWeight = 1.0!
        Me.Line42.Name = "Line42"
        Me.Line42.Top = 0.0!
        Me.Line42.Width = 0.0!
        Me.Line42.X1 = 5.708333!
        Me.Line42.X2 = 5.708333!
        Me.Line42.Y1 = 0.0!
        Me.Line42.Y2 = 0.1879999!
        '
        'Line43
        '
        Me.Line43.Height = 0.1879999!
        Me.Line43.Left = 6.108333!
        Me.Line43.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line43.LineWeight = 1.0!
        Me.Line43.Name = "Line43"
        Me.Line43.Top = 0.0!
        Me.Line43.Width = 0.0!
        Me.Line43.X1 = 6.108333!
        Me.Line43.X2 = 6.108333!
        Me.Line43.Y1 = 0.0!
        Me.Line43.Y2 = 0.1879999!
        '
        'Line44
        '
        Me.Line44.Height = 0.1879999!
        Me.Line44.Left = 6.508333!
        Me.Line44.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line44.LineWeight = 1.0!
        Me.Line44.Name = "Line44"
        Me.Line44.Top = 0.0!
        Me.Line44.Width = 0.0!
        Me.Line44.X1 = 6.508333!
        Me.Line44.X2 = 6.508333!
        Me.Line44.Y1 = 0.0!
        Me.Line44.Y2 = 0.1879999!
        '
        'Line45
        '
        Me.Line45.Height = 0.1879999!
        Me.Line45.Left = 6.908333!
        Me.Line45.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line45.LineWeight = 1.0!
        Me.Line45.Name = "Line45"
        Me.Line45.Top = 0.0!
        Me.Line45.Width = 0.0!
        Me.Line45.X1 = 6.908333!
        Me.Line45.X2 = 6.908333!
        Me.Line45.Y1 = 0.0!
        Me.Line45.Y2 = 0.1879999!
        '
        'Line46
        '
        Me.Line46.Height = 0.1879999!
        Me.Line46.Left = 7.308333!
        Me.Line46.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line46.LineWeight = 1.0!
        Me.Line46.Name = "Line46"
        Me.Line46.Top = 0.0!
        Me.Line46.Width = 0.0!
        Me.Line46.X1 = 7.308333!
        Me.Line46.X2 = 7.308333!
        Me.Line46.Y1 = 0.0!
        Me.Line46.Y2 = 0.1879999!
        '
        'Line47
        '
        Me.Line47.Height = 0.1879999!
        Me.Line47.Left = 7.71!
        Me.Line47.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line47.LineWeight = 1.0!
        Me.Line47.Name = "Line47"
        Me.Line47.Top = 0.0!
        Me.Line47.Width = 0.0!
        Me.Line47.X1 = 7.71!
        Me.Line47.X2 = 7.71!
        Me.Line47.Y1 = 0.0!
        Me.Line47.Y2 = 0.1879999!
        '
        'Line48
        '
        Me.Line48.Height = 0.1879999!
        Me.Line48.Left = 8.108334!
        Me.Line48.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line48.LineWeight = 1.0!
        Me.Line48.Name = "Line48"
        Me.Line48.Top = 0.0!
        Me.Line48.Width = 0.0!
        Me.Line48.X1 = 8.108334!
        Me.Line48.X2 = 8.108334!
        Me.Line48.Y1 = 0.0!
        Me.Line48.Y2 = 0.1879999!
        '
        'Line49
        '
        Me.Line49.Height = 0.1879999!
        Me.Line49.Left = 8.508333!
        Me.Line49.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line49.LineWeight = 1.0!
        Me.Line49.Name = "Line49"
        Me.Line49.Top = 0.0!
        Me.Line49.Width = 0.0!
        Me.Line49.X1 = 8.508333!
        Me.Line49.X2 = 8.508333!
        Me.Line49.Y1 = 0.0!
        Me.Line49.Y2 = 0.1879999!
        '
        'Line50
        '
        Me.Line50.Height = 0.1879999!
        Me.Line50.Left = 8.908334!
        Me.Line50.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line50.LineWeight = 1.0!
        Me.Line50.Name = "Line50"
        Me.Line50.Top = 0.0!
        Me.Line50.Width = 0.0!
        Me.Line50.X1 = 8.908334!
        Me.Line50.X2 = 8.908334!
        Me.Line50.Y1 = 0.0!
        Me.Line50.Y2 = 0.1879999!
        '
        'Line51
        '
        Me.Line51.Height = 0.1879999!
        Me.Line51.Left = 3.308333!
        Me.Line51.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line51.LineWeight = 1.0!
        Me.Line51.Name = "Line51"
        Me.Line51.Top = 0.0!
        Me.Line51.Width = 0.0!
        Me.Line51.X1 = 3.308333!
        Me.Line51.X2 = 3.308333!
        Me.Line51.Y1 = 0.0!
        Me.Line51.Y2 = 0.1879999!
        '
        'Line52
        '
        Me.Line52.Height = 0.1879999!
        Me.Line52.Left = 9.308333!
        Me.Line52.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line52.LineWeight = 1.0!
        Me.Line52.Name = "Line52"
        Me.Line52.Top = 0.0!
        Me.Line52.Width = 0.0!
        Me.Line52.X1 = 9.308333!
        Me.Line52.X2 = 9.308333!
        Me.Line52.Y1 = 0.0!
        Me.Line52.Y2 = 0.1879999!
        '
        'Line53
        '
        Me.Line53.Height = 0.1879999!
        Me.Line53.Left = 10.0!
        Me.Line53.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line53.LineWeight = 1.0!
        Me.Line53.Name = "Line53"
        Me.Line53.Top = 0.0!
        Me.Line53.Width = 0.0!
        Me.Line53.X1 = 10.0!
        Me.Line53.X2 = 10.0!
        Me.Line53.Y1 = 0.0!
        Me.Line53.Y2 = 0.1879999!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3958333!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.07291666!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.07291666!
        Me.Line3.Y2 = 0.07291666!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.0!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1354167!
        Me.lblTELLERA.Width = 2.0!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.006944444!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1428611!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.6875!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1354167!
        Me.lblPages.Width = 2.3125!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.625!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1354167!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 7.875!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1354167!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.CanShrink = True
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalColumn0, Me.txtTotalColumn1, Me.txtTotalColumn2, Me.txtTotalColumn3, Me.txtTotalColumn4, Me.txtTotalColumn5, Me.txtTotalColumn6, Me.txtTotalColumn7, Me.txtTotalColumn8, Me.txtTotalColumn9, Me.txtTotalColumn10, Me.txtTotalColumn11, Me.txtTotalColumn12, Me.txtTotalColumn13, Me.txtTotalColumn14, Me.txtReportTotal, Me.lblGrandTotal, Me.linGT1, Me.lblHourlyRoomUtilization, Me.lblGraphHour0, Me.lblGraphHour1, Me.lblGraphHour2, Me.lblGraphHour3, Me.lblGraphHour4, Me.lblGraphHour5, Me.lblGraphHour6, Me.lblGraphHour7, Me.lblGraphHour8, Me.lblGraphHour9, Me.lblGraphHour10, Me.lblGraphHour11, Me.lblGraphHour12, Me.lblGraphHour13, Me.lblGraphHour14, Me.lblHour0Bar, Me.lblHour1Bar, Me.lblHour2Bar, Me.lblHour3Bar, Me.lblHour4Bar, Me.lblHour5Bar, Me.lblHour6Bar, Me.lblHour7Bar, Me.lblHour8Bar, Me.lblHour9Bar, Me.lblHour10Bar, Me.lblHour11Bar, Me.lblHour12Bar, Me.lblHour13Bar, Me.lbl50, Me.lbl10, Me.lbl20, Me.lbl30, Me.lbl40, Me.lbl60, Me.lbl70, Me.lbl80, Me.lbl90, Me.lblHour14Bar, Me.lin50Tick, Me.lin40Tick, Me.lin30Tick, Me.lin20Tick, Me.lin10Tick, Me.lin60Tick, Me.lin90Tick, Me.lin80Tick, Me.lin70Tick, Me.shpChartBase, Me.shpChart, Me.lblHour11BarText, Me.lblHour14BarText, Me.lblHour13BarText, Me.lblHour12BarText, Me.lblHour10BarText, Me.lblHour9BarText, Me.lblHour8BarText, Me.lblHour7BarText, Me.lblHour6BarText, Me.lblHour5BarText, Me.lblHour4BarText, Me.lblHour3BarText, Me.lblHour2BarText, Me.lblHour1BarText, Me.lblHour0BarText, Me.linGT2, Me.linGT4, Me.linGT5, Me.linGT6, Me.linGT7, Me.linGT8, Me.linGT9, Me.linGT10, Me.linGT11, Me.linGT12, Me.linGT13, Me.linGT14, Me.linGT15, Me.linGT16, Me.linGT17, Me.linGT3, Me.linGT18, Me.linGT19, Me.linGT0})
        Me.ReportFooter.Height = 4.052083!
        Me.ReportFooter.KeepTogether = True
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtTotalColumn0
        '
        Me.txtTotalColumn0.DataField = "MinutesColumn0"
        Me.txtTotalColumn0.Height = 0.1875!
        Me.txtTotalColumn0.Left = 3.308333!
        Me.txtTotalColumn0.Name = "txtTotalColumn0"
        Me.txtTotalColumn0.Style = "font-size: 8pt; text-align: right"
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
        Me.txtTotalColumn1.Style = "font-size: 8pt; text-align: right"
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
        Me.txtTotalColumn2.Style = "font-size: 8pt; text-align: right"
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
        Me.txtTotalColumn3.Style = "font-size: 8pt; text-align: right"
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
        Me.txtTotalColumn4.Style = "font-size: 8pt; text-align: right"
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
        Me.txtTotalColumn5.Style = "font-size: 8pt; text-align: right"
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
        Me.txtTotalColumn6.Style = "font-size: 8pt; text-align: right"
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
        Me.txtTotalColumn7.Style = "font-size: 8pt; text-align: right"
        Me.txtTotalColumn7.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn7.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn7.Text = "TotalColumn7"
        Me.txtTotalColumn7.Top = 0.0!
        Me.txtTotalColumn7.Width = 0.4!
        '
        'txtTotalColumn8
        '
        Me.txtTotalColumn8.DataField = "MinutesColumn8"
        Me.txtTotalColumn8.Height = 0.1875!
        Me.txtTotalColumn8.Left = 6.508333!
        Me.txtTotalColumn8.Name = "txtTotalColumn8"
        Me.txtTotalColumn8.Style = "font-size: 8pt; text-align: right"
        Me.txtTotalColumn8.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn8.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn8.Text = "TotalColumn8"
        Me.txtTotalColumn8.Top = 0.0!
        Me.txtTotalColumn8.Width = 0.4!
        '
        'txtTotalColumn9
        '
        Me.txtTotalColumn9.DataField = "MinutesColumn9"
        Me.txtTotalColumn9.Height = 0.1875!
        Me.txtTotalColumn9.Left = 6.908333!
        Me.txtTotalColumn9.Name = "txtTotalColumn9"
        Me.txtTotalColumn9.Style = "font-size: 8pt; text-align: right"
        Me.txtTotalColumn9.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn9.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn9.Text = "TotalColumn9"
        Me.txtTotalColumn9.Top = 0.0!
        Me.txtTotalColumn9.Width = 0.4!
        '
        'txtTotalColumn10
        '
        Me.txtTotalColumn10.DataField = "MinutesColumn10"
        Me.txtTotalColumn10.Height = 0.1875!
        Me.txtTotalColumn10.Left = 7.308333!
        Me.txtTotalColumn10.Name = "txtTotalColumn10"
        Me.txtTotalColumn10.Style = "font-size: 8pt; text-align: right"
        Me.txtTotalColumn10.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn10.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn10.Text = "TotalColumn10"
        Me.txtTotalColumn10.Top = 0.0!
        Me.txtTotalColumn10.Width = 0.4!
        '
        'txtTotalColumn11
        '
        Me.txtTotalColumn11.DataField = "MinutesColumn11"
        Me.txtTotalColumn11.Height = 0.1875!
        Me.txtTotalColumn11.Left = 7.708333!
        Me.txtTotalColumn11.Name = "txtTotalColumn11"
        Me.txtTotalColumn11.Style = "font-size: 8pt; text-align: right"
        Me.txtTotalColumn11.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn11.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn11.Text = "TotalColumn11"
        Me.txtTotalColumn11.Top = 0.0!
        Me.txtTotalColumn11.Width = 0.4!
        '
        'txtTotalColumn12
        '
        Me.txtTotalColumn12.DataField = "MinutesColumn12"
        Me.txtTotalColumn12.Height = 0.1875!
        Me.txtTotalColumn12.Left = 8.108334!
        Me.txtTotalColumn12.Name = "txtTotalColumn12"
        Me.txtTotalColumn12.Style = "font-size: 8pt; text-align: right"
        Me.txtTotalColumn12.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn12.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn12.Text = "TotalColumn12"
        Me.txtTotalColumn12.Top = 0.0!
        Me.txtTotalColumn12.Width = 0.4!
        '
        'txtTotalColumn13
        '
        Me.txtTotalColumn13.DataField = "MinutesColumn13"
        Me.txtTotalColumn13.Height = 0.1875!
        Me.txtTotalColumn13.Left = 8.508333!
        Me.txtTotalColumn13.Name = "txtTotalColumn13"
        Me.txtTotalColumn13.Style = "font-size: 8pt; text-align: right"
        Me.txtTotalColumn13.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn13.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn13.Text = "TotalColumn13"
        Me.txtTotalColumn13.Top = 0.0!
        Me.txtTotalColumn13.Width = 0.4!
        '
        'txtTotalColumn14
        '
        Me.txtTotalColumn14.DataField = "MinutesColumn14"
        Me.txtTotalColumn14.Height = 0.1875!
        Me.txtTotalColumn14.Left = 8.908334!
        Me.txtTotalColumn14.Name = "txtTotalColumn14"
        Me.txtTotalColumn14.Style = "font-size: 8pt; text-align: right"
        Me.txtTotalColumn14.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotalColumn14.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotalColumn14.Text = "TotalColumn14"
        Me.txtTotalColumn14.Top = 0.0!
        Me.txtTotalColumn14.Width = 0.4!
        '
        'txtReportTotal
        '
        Me.txtReportTotal.DataField = "Total"
        Me.txtReportTotal.Height = 0.1875!
        Me.txtReportTotal.Left = 9.308333!
        Me.txtReportTotal.Name = "txtReportTotal"
        Me.txtReportTotal.Style = "font-size: 8pt; text-align: right"
        Me.txtReportTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtReportTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtReportTotal.Text = "Total"
        Me.txtReportTotal.Top = 0.0!
        Me.txtReportTotal.Width = 0.68!
        '
        'lblGrandTotal
        '
        Me.lblGrandTotal.Height = 0.1875!
        Me.lblGrandTotal.HyperLink = Nothing
        Me.lblGrandTotal.Left = 0.0!
        Me.lblGrandTotal.Name = "lblGrandTotal"
        Me.lblGrandTotal.Style = "font-size: 8pt"
        Me.lblGrandTotal.Text = "Grand Total"
        Me.lblGrandTotal.Top = 0.0!
        Me.lblGrandTotal.Width = 3.25!
        '
        'linGT1
        '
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
        Me.lblHourlyRoomUtilization.Height = 0.1875!
        Me.lblHourlyRoomUtilization.HyperLink = Nothing
        Me.lblHourlyRoomUtilization.Left = 3.083333!
        Me.lblHourlyRoomUtilization.Name = "lblHourlyRoomUtilization"
        Me.lblHourlyRoomUtilization.Style = "font-size: 8pt; font-weight: bold; text-align: center"
        Me.lblHourlyRoomUtilization.Text = "Hourly Room Utilization"
        Me.lblHourlyRoomUtilization.Top = 0.3333333!
        Me.lblHourlyRoomUtilization.Width = 5.458334!
        '
        'lblGraphHour0
        '
        Me.lblGraphHour0.Height = 0.1875!
        Me.lblGraphHour0.HyperLink = Nothing
        Me.lblGraphHour0.Left = 3.083333!
        Me.lblGraphHour0.Name = "lblGraphHour0"
        Me.lblGraphHour0.Style = "font-size: 8pt"
        Me.lblGraphHour0.Text = "6a"
        Me.lblGraphHour0.Top = 0.5625!
        Me.lblGraphHour0.Width = 0.25!
        '
        'lblGraphHour1
        '
        Me.lblGraphHour1.Height = 0.1875!
        Me.lblGraphHour1.HyperLink = Nothing
        Me.lblGraphHour1.Left = 3.083333!
        Me.lblGraphHour1.Name = "lblGraphHour1"
        Me.lblGraphHour1.Style = "font-size: 8pt"
        Me.lblGraphHour1.Text = "7a"
        Me.lblGraphHour1.Top = 0.7708333!
        Me.lblGraphHour1.Width = 0.25!
        '
        'lblGraphHour2
        '
        Me.lblGraphHour2.Height = 0.1875!
        Me.lblGraphHour2.HyperLink = Nothing
        Me.lblGraphHour2.Left = 3.083333!
        Me.lblGraphHour2.Name = "lblGraphHour2"
        Me.lblGraphHour2.Style = "font-size: 8pt"
        Me.lblGraphHour2.Text = "8a"
        Me.lblGraphHour2.Top = 0.9791667!
        Me.lblGraphHour2.Width = 0.25!
        '
        'lblGraphHour3
        '
        Me.lblGraphHour3.Height = 0.1875!
        Me.lblGraphHour3.HyperLink = Nothing
        Me.lblGraphHour3.Left = 3.083333!
        Me.lblGraphHour3.Name = "lblGraphHour3"
        Me.lblGraphHour3.Style = "font-size: 8pt"
        Me.lblGraphHour3.Text = "9a"
        Me.lblGraphHour3.Top = 1.1875!
        Me.lblGraphHour3.Width = 0.25!
        '
        'lblGraphHour4
        '
        Me.lblGraphHour4.Height = 0.1875!
        Me.lblGraphHour4.HyperLink = Nothing
        Me.lblGraphHour4.Left = 3.083333!
        Me.lblGraphHour4.Name = "lblGraphHour4"
        Me.lblGraphHour4.Style = "font-size: 8pt"
        Me.lblGraphHour4.Text = "10a"
        Me.lblGraphHour4.Top = 1.395833!
        Me.lblGraphHour4.Width = 0.25!
        '
        'lblGraphHour5
        '
        Me.lblGraphHour5.Height = 0.1875!
        Me.lblGraphHour5.HyperLink = Nothing
        Me.lblGraphHour5.Left = 3.083333!
        Me.lblGraphHour5.Name = "lblGraphHour5"
        Me.lblGraphHour5.Style = "font-size: 8pt"
        Me.lblGraphHour5.Text = "11a"
        Me.lblGraphHour5.Top = 1.604167!
        Me.lblGraphHour5.Width = 0.25!
        '
        'lblGraphHour6
        '
        Me.lblGraphHour6.Height = 0.1875!
        Me.lblGraphHour6.HyperLink = Nothing
        Me.lblGraphHour6.Left = 3.083333!
        Me.lblGraphHour6.Name = "lblGraphHour6"
        Me.lblGraphHour6.Style = "font-size: 8pt"
        Me.lblGraphHour6.Text = "12p"
        Me.lblGraphHour6.Top = 1.8125!
        Me.lblGraphHour6.Width = 0.25!
        '
        'lblGraphHour7
        '
        Me.lblGraphHour7.Height = 0.1875!
        Me.lblGraphHour7.HyperLink = Nothing
        Me.lblGraphHour7.Left = 3.083333!
        Me.lblGraphHour7.Name = "lblGraphHour7"
        Me.lblGraphHour7.Style = "font-size: 8pt"
        Me.lblGraphHour7.Text = "1p"
        Me.lblGraphHour7.Top = 2.020833!
        Me.lblGraphHour7.Width = 0.25!
        '
        'lblGraphHour8
        '
        Me.lblGraphHour8.Height = 0.1875!
        Me.lblGraphHour8.HyperLink = Nothing
        Me.lblGraphHour8.Left = 3.083333!
        Me.lblGraphHour8.Name = "lblGraphHour8"
        Me.lblGraphHour8.Style = "font-size: 8pt"
        Me.lblGraphHour8.Text = "2p"
        Me.lblGraphHour8.Top = 2.229167!
        Me.lblGraphHour8.Width = 0.25!
        '
        'lblGraphHour9
        '
        Me.lblGraphHour9.Height = 0.1875!
        Me.lblGraphHour9.HyperLink = Nothing
        Me.lblGraphHour9.Left = 3.083333!
        Me.lblGraphHour9.Name = "lblGraphHour9"
        Me.lblGraphHour9.Style = "font-size: 8pt"
        Me.lblGraphHour9.Text = "3p"
        Me.lblGraphHour9.Top = 2.4375!
        Me.lblGraphHour9.Width = 0.25!
        '
        'lblGraphHour10
        '
        Me.lblGraphHour10.Height = 0.1875!
        Me.lblGraphHour10.HyperLink = Nothing
        Me.lblGraphHour10.Left = 3.083333!
        Me.lblGraphHour10.Name = "lblGraphHour10"
        Me.lblGraphHour10.Style = "font-size: 8pt"
        Me.lblGraphHour10.Text = "4p"
        Me.lblGraphHour10.Top = 2.645833!
        Me.lblGraphHour10.Width = 0.25!
        '
        'lblGraphHour11
        '
        Me.lblGraphHour11.Height = 0.1875!
        Me.lblGraphHour11.HyperLink = Nothing
        Me.lblGraphHour11.Left = 3.083333!
        Me.lblGraphHour11.Name = "lblGraphHour11"
        Me.lblGraphHour11.Style = "font-size: 8pt"
        Me.lblGraphHour11.Text = "5p"
        Me.lblGraphHour11.Top = 2.854167!
        Me.lblGraphHour11.Width = 0.25!
        '
        'lblGraphHour12
        '
        Me.lblGraphHour12.Height = 0.1875!
        Me.lblGraphHour12.HyperLink = Nothing
        Me.lblGraphHour12.Left = 3.083333!
        Me.lblGraphHour12.Name = "lblGraphHour12"
        Me.lblGraphHour12.Style = "font-size: 8pt"
        Me.lblGraphHour12.Text = "6p"
        Me.lblGraphHour12.Top = 3.0625!
        Me.lblGraphHour12.Width = 0.25!
        '
        'lblGraphHour13
        '
        Me.lblGraphHour13.Height = 0.1875!
        Me.lblGraphHour13.HyperLink = Nothing
        Me.lblGraphHour13.Left = 3.083333!
        Me.lblGraphHour13.Name = "lblGraphHour13"
        Me.lblGraphHour13.Style = "font-size: 8pt"
        Me.lblGraphHour13.Text = "7p"
        Me.lblGraphHour13.Top = 3.270833!
        Me.lblGraphHour13.Width = 0.25!
        '
        'lblGraphHour14
        '
        Me.lblGraphHour14.Height = 0.1875!
        Me.lblGraphHour14.HyperLink = Nothing
        Me.lblGraphHour14.Left = 3.083333!
        Me.lblGraphHour14.Name = "lblGraphHour14"
        Me.lblGraphHour14.Style = "font-size: 8pt"
        Me.lblGraphHour14.Text = "8p"
        Me.lblGraphHour14.Top = 3.479167!
        Me.lblGraphHour14.Width = 0.25!
        '
        'lblHour0Bar
        '
        Me.lblHour0Bar.Height = 0.173!
        Me.lblHour0Bar.HyperLink = Nothing
        Me.lblHour0Bar.Left = 3.333333!
        Me.lblHour0Bar.Name = "lblHour0Bar"
        Me.lblHour0Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour0Bar.Text = ""
        Me.lblHour0Bar.Top = 0.5625!
        Me.lblHour0Bar.Width = 1.166667!
        '
        'lblHour1Bar
        '
        Me.lblHour1Bar.Height = 0.173!
        Me.lblHour1Bar.HyperLink = Nothing
        Me.lblHour1Bar.Left = 3.333333!
        Me.lblHour1Bar.Name = "lblHour1Bar"
        Me.lblHour1Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour1Bar.Text = ""
        Me.lblHour1Bar.Top = 0.7708333!
        Me.lblHour1Bar.Width = 1.166667!
        '
        'lblHour2Bar
        '
        Me.lblHour2Bar.Height = 0.173!
        Me.lblHour2Bar.HyperLink = Nothing
        Me.lblHour2Bar.Left = 3.333333!
        Me.lblHour2Bar.Name = "lblHour2Bar"
        Me.lblHour2Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour2Bar.Text = ""
        Me.lblHour2Bar.Top = 0.9791667!
        Me.lblHour2Bar.Width = 1.166667!
        '
        'lblHour3Bar
        '
        Me.lblHour3Bar.Height = 0.173!
        Me.lblHour3Bar.HyperLink = Nothing
        Me.lblHour3Bar.Left = 3.333333!
        Me.lblHour3Bar.Name = "lblHour3Bar"
        Me.lblHour3Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour3Bar.Text = ""
        Me.lblHour3Bar.Top = 1.1875!
        Me.lblHour3Bar.Width = 1.166667!
        '
        'lblHour4Bar
        '
        Me.lblHour4Bar.Height = 0.173!
        Me.lblHour4Bar.HyperLink = Nothing
        Me.lblHour4Bar.Left = 3.333333!
        Me.lblHour4Bar.Name = "lblHour4Bar"
        Me.lblHour4Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour4Bar.Text = ""
        Me.lblHour4Bar.Top = 1.395833!
        Me.lblHour4Bar.Width = 1.166667!
        '
        'lblHour5Bar
        '
        Me.lblHour5Bar.Height = 0.173!
        Me.lblHour5Bar.HyperLink = Nothing
        Me.lblHour5Bar.Left = 3.333333!
        Me.lblHour5Bar.Name = "lblHour5Bar"
        Me.lblHour5Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour5Bar.Text = ""
        Me.lblHour5Bar.Top = 1.604167!
        Me.lblHour5Bar.Width = 1.166667!
        '
        'lblHour6Bar
        '
        Me.lblHour6Bar.Height = 0.173!
        Me.lblHour6Bar.HyperLink = Nothing
        Me.lblHour6Bar.Left = 3.333333!
        Me.lblHour6Bar.Name = "lblHour6Bar"
        Me.lblHour6Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour6Bar.Text = ""
        Me.lblHour6Bar.Top = 1.8125!
        Me.lblHour6Bar.Width = 1.166667!
        '
        'lblHour7Bar
        '
        Me.lblHour7Bar.Height = 0.173!
        Me.lblHour7Bar.HyperLink = Nothing
        Me.lblHour7Bar.Left = 3.333333!
        Me.lblHour7Bar.Name = "lblHour7Bar"
        Me.lblHour7Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour7Bar.Text = ""
        Me.lblHour7Bar.Top = 2.020833!
        Me.lblHour7Bar.Width = 1.166667!
        '
        'lblHour8Bar
        '
        Me.lblHour8Bar.Height = 0.173!
        Me.lblHour8Bar.HyperLink = Nothing
        Me.lblHour8Bar.Left = 3.333333!
        Me.lblHour8Bar.Name = "lblHour8Bar"
        Me.lblHour8Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour8Bar.Text = ""
        Me.lblHour8Bar.Top = 2.229167!
        Me.lblHour8Bar.Width = 1.166667!
        '
        'lblHour9Bar
        '
        Me.lblHour9Bar.Height = 0.173!
        Me.lblHour9Bar.HyperLink = Nothing
        Me.lblHour9Bar.Left = 3.333333!
        Me.lblHour9Bar.Name = "lblHour9Bar"
        Me.lblHour9Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour9Bar.Text = ""
        Me.lblHour9Bar.Top = 2.4375!
        Me.lblHour9Bar.Width = 1.166667!
        '
        'lblHour10Bar
        '
        Me.lblHour10Bar.Height = 0.173!
        Me.lblHour10Bar.HyperLink = Nothing
        Me.lblHour10Bar.Left = 3.333333!
        Me.lblHour10Bar.Name = "lblHour10Bar"
        Me.lblHour10Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour10Bar.Text = ""
        Me.lblHour10Bar.Top = 2.645833!
        Me.lblHour10Bar.Width = 1.166667!
        '
        'lblHour11Bar
        '
        Me.lblHour11Bar.Height = 0.173!
        Me.lblHour11Bar.HyperLink = Nothing
        Me.lblHour11Bar.Left = 3.333333!
        Me.lblHour11Bar.Name = "lblHour11Bar"
        Me.lblHour11Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour11Bar.Text = ""
        Me.lblHour11Bar.Top = 2.854167!
        Me.lblHour11Bar.Width = 1.166667!
        '
        'lblHour12Bar
        '
        Me.lblHour12Bar.Height = 0.173!
        Me.lblHour12Bar.HyperLink = Nothing
        Me.lblHour12Bar.Left = 3.333333!
        Me.lblHour12Bar.Name = "lblHour12Bar"
        Me.lblHour12Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour12Bar.Text = ""
        Me.lblHour12Bar.Top = 3.0625!
        Me.lblHour12Bar.Width = 1.166667!
        '
        'lblHour13Bar
        '
        Me.lblHour13Bar.Height = 0.173!
        Me.lblHour13Bar.HyperLink = Nothing
        Me.lblHour13Bar.Left = 3.333333!
        Me.lblHour13Bar.Name = "lblHour13Bar"
        Me.lblHour13Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour13Bar.Text = ""
        Me.lblHour13Bar.Top = 3.270833!
        Me.lblHour13Bar.Width = 1.166667!
        '
        'lbl50
        '
        Me.lbl50.Height = 0.1875!
        Me.lbl50.HyperLink = Nothing
        Me.lbl50.Left = 5.833333!
        Me.lbl50.Name = "lbl50"
        Me.lbl50.Style = "font-size: 8pt; text-align: center"
        Me.lbl50.Text = "50%"
        Me.lbl50.Top = 3.791667!
        Me.lbl50.Width = 0.2916665!
        '
        'lbl10
        '
        Me.lbl10.Height = 0.1875!
        Me.lbl10.HyperLink = Nothing
        Me.lbl10.Left = 3.708333!
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Style = "font-size: 8pt; text-align: center"
        Me.lbl10.Text = "10"
        Me.lbl10.Top = 3.791667!
        Me.lbl10.Width = 0.2916665!
        '
        'lbl20
        '
        Me.lbl20.Height = 0.1875!
        Me.lbl20.HyperLink = Nothing
        Me.lbl20.Left = 4.25!
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Style = "font-size: 8pt; text-align: center"
        Me.lbl20.Text = "20"
        Me.lbl20.Top = 3.791667!
        Me.lbl20.Width = 0.2916665!
        '
        'lbl30
        '
        Me.lbl30.Height = 0.1875!
        Me.lbl30.HyperLink = Nothing
        Me.lbl30.Left = 4.75!
        Me.lbl30.Name = "lbl30"
        Me.lbl30.Style = "font-size: 8pt; text-align: center"
        Me.lbl30.Text = "30"
        Me.lbl30.Top = 3.791667!
        Me.lbl30.Width = 0.2916665!
        '
        'lbl40
        '
        Me.lbl40.Height = 0.1875!
        Me.lbl40.HyperLink = Nothing
        Me.lbl40.Left = 5.291667!
        Me.lbl40.Name = "lbl40"
        Me.lbl40.Style = "font-size: 8pt; text-align: center"
        Me.lbl40.Text = "40"
        Me.lbl40.Top = 3.791667!
        Me.lbl40.Width = 0.2916665!
        '
        'lbl60
        '
        Me.lbl60.Height = 0.1875!
        Me.lbl60.HyperLink = Nothing
        Me.lbl60.Left = 6.291667!
        Me.lbl60.Name = "lbl60"
        Me.lbl60.Style = "font-size: 8pt; text-align: center"
        Me.lbl60.Text = "60"
        Me.lbl60.Top = 3.791667!
        Me.lbl60.Width = 0.2916665!
        '
        'lbl70
        '
        Me.lbl70.Height = 0.1875!
        Me.lbl70.HyperLink = Nothing
        Me.lbl70.Left = 6.833333!
        Me.lbl70.Name = "lbl70"
        Me.lbl70.Style = "font-size: 8pt; text-align: center"
        Me.lbl70.Text = "70"
        Me.lbl70.Top = 3.791667!
        Me.lbl70.Width = 0.2916665!
        '
        'lbl80
        '
        Me.lbl80.Height = 0.1875!
        Me.lbl80.HyperLink = Nothing
        Me.lbl80.Left = 7.375!
        Me.lbl80.Name = "lbl80"
        Me.lbl80.Style = "font-size: 8pt; text-align: center"
        Me.lbl80.Text = "80"
        Me.lbl80.Top = 3.791667!
        Me.lbl80.Width = 0.2916665!
        '
        'lbl90
        '
        Me.lbl90.Height = 0.1875!
        Me.lbl90.HyperLink = Nothing
        Me.lbl90.Left = 7.875!
        Me.lbl90.Name = "lbl90"
        Me.lbl90.Style = "font-size: 8pt; text-align: center"
        Me.lbl90.Text = "90"
        Me.lbl90.Top = 3.791667!
        Me.lbl90.Width = 0.2916665!
        '
        'lblHour14Bar
        '
        Me.lblHour14Bar.Height = 0.173!
        Me.lblHour14Bar.HyperLink = Nothing
        Me.lblHour14Bar.Left = 3.333333!
        Me.lblHour14Bar.Name = "lblHour14Bar"
        Me.lblHour14Bar.Style = "background-color: DarkGray; font-size: 8pt"
        Me.lblHour14Bar.Text = ""
        Me.lblHour14Bar.Top = 3.479167!
        Me.lblHour14Bar.Width = 1.166667!
        '
        'lin50Tick
        '
        Me.lin50Tick.Height = 0.125!
        Me.lin50Tick.Left = 5.933001!
        Me.lin50Tick.LineWeight = 1.0!
        Me.lin50Tick.Name = "lin50Tick"
        Me.lin50Tick.Top = 3.625!
        Me.lin50Tick.Width = 0.0!
        Me.lin50Tick.X1 = 5.933001!
        Me.lin50Tick.X2 = 5.933001!
        Me.lin50Tick.Y1 = 3.625!
        Me.lin50Tick.Y2 = 3.75!
        '
        'lin40Tick
        '
        Me.lin40Tick.Height = 0.125!
        Me.lin40Tick.Left = 5.413!
        Me.lin40Tick.LineWeight = 1.0!
        Me.lin40Tick.Name = "lin40Tick"
        Me.lin40Tick.Top = 3.625!
        Me.lin40Tick.Width = 0.0!
        Me.lin40Tick.X1 = 5.413!
        Me.lin40Tick.X2 = 5.413!
        Me.lin40Tick.Y1 = 3.625!
        Me.lin40Tick.Y2 = 3.75!
        '
        'lin30Tick
        '
        Me.lin30Tick.Height = 0.125!
        Me.lin30Tick.Left = 4.893!
        Me.lin30Tick.LineWeight = 1.0!
        Me.lin30Tick.Name = "lin30Tick"
        Me.lin30Tick.Top = 3.625!
        Me.lin30Tick.Width = 0.0!
        Me.lin30Tick.X1 = 4.893!
        Me.lin30Tick.X2 = 4.893!
        Me.lin30Tick.Y1 = 3.625!
        Me.lin30Tick.Y2 = 3.75!
        '
        'lin20Tick
        '
        Me.lin20Tick.Height = 0.125!
        Me.lin20Tick.Left = 4.373!
        Me.lin20Tick.LineWeight = 1.0!
        Me.lin20Tick.Name = "lin20Tick"
        Me.lin20Tick.Top = 3.625!
        Me.lin20Tick.Width = 0.0!
        Me.lin20Tick.X1 = 4.373!
        Me.lin20Tick.X2 = 4.373!
        Me.lin20Tick.Y1 = 3.625!
        Me.lin20Tick.Y2 = 3.75!
        '
        'lin10Tick
        '
        Me.lin10Tick.Height = 0.125!
        Me.lin10Tick.Left = 3.853!
        Me.lin10Tick.LineWeight = 1.0!
        Me.lin10Tick.Name = "lin10Tick"
        Me.lin10Tick.Top = 3.625!
        Me.lin10Tick.Width = 0.0!
        Me.lin10Tick.X1 = 3.853!
        Me.lin10Tick.X2 = 3.853!
        Me.lin10Tick.Y1 = 3.625!
        Me.lin10Tick.Y2 = 3.75!
        '
        'lin60Tick
        '
        Me.lin60Tick.Height = 0.125!
        Me.lin60Tick.Left = 6.453!
        Me.lin60Tick.LineWeight = 1.0!
        Me.lin60Tick.Name = "lin60Tick"
        Me.lin60Tick.Top = 3.625!
        Me.lin60Tick.Width = 0.0!
        Me.lin60Tick.X1 = 6.453!
        Me.lin60Tick.X2 = 6.453!
        Me.lin60Tick.Y1 = 3.625!
        Me.lin60Tick.Y2 = 3.75!
        '
        'lin90Tick
        '
        Me.lin90Tick.Height = 0.125!
        Me.lin90Tick.Left = 8.013!
        Me.lin90Tick.LineWeight = 1.0!
        Me.lin90Tick.Name = "lin90Tick"
        Me.lin90Tick.Top = 3.625!
        Me.lin90Tick.Width = 0.0!
        Me.lin90Tick.X1 = 8.013!
        Me.lin90Tick.X2 = 8.013!
        Me.lin90Tick.Y1 = 3.625!
        Me.lin90Tick.Y2 = 3.75!
        '
        'lin80Tick
        '
        Me.lin80Tick.Height = 0.125!
        Me.lin80Tick.Left = 7.493!
        Me.lin80Tick.LineWeight = 1.0!
        Me.lin80Tick.Name = "lin80Tick"
        Me.lin80Tick.Top = 3.625!
        Me.lin80Tick.Width = 0.0!
        Me.lin80Tick.X1 = 7.493!
        Me.lin80Tick.X2 = 7.493!
        Me.lin80Tick.Y1 = 3.625!
        Me.lin80Tick.Y2 = 3.75!
        '
        'lin70Tick
        '
        Me.lin70Tick.Height = 0.125!
        Me.lin70Tick.Left = 6.973!
        Me.lin70Tick.LineWeight = 1.0!
        Me.lin70Tick.Name = "lin70Tick"
        Me.lin70Tick.Top = 3.625!
        Me.lin70Tick.Width = 0.0!
        Me.lin70Tick.X1 = 6.973!
        Me.lin70Tick.X2 = 6.973!
        Me.lin70Tick.Y1 = 3.625!
        Me.lin70Tick.Y2 = 3.75!
        '
        'shpChartBase
        '
        Me.shpChartBase.Height = 3.666667!
        Me.shpChartBase.Left = 3.0!
        Me.shpChartBase.Name = "shpChartBase"
        Me.shpChartBase.RoundingRadius = 9.999999!
        Me.shpChartBase.Top = 0.2916667!
        Me.shpChartBase.Width = 5.625!
        '
        'shpChart
        '
        Me.shpChart.Height = 3.125!
        Me.shpChart.Left = 3.333!
        Me.shpChart.Name = "shpChart"
        Me.shpChart.RoundingRadius = 9.999999!
        Me.shpChart.Top = 0.563!
        Me.shpChart.Width = 5.2!
        '
        'lblHour11BarText
        '
        Me.lblHour11BarText.Height = 0.173!
        Me.lblHour11BarText.HyperLink = Nothing
        Me.lblHour11BarText.Left = 4.541667!
        Me.lblHour11BarText.Name = "lblHour11BarText"
        Me.lblHour11BarText.Style = "font-size: 7pt"
        Me.lblHour11BarText.Text = "5p"
        Me.lblHour11BarText.Top = 2.854167!
        Me.lblHour11BarText.Width = 0.416667!
        '
        'lblHour14BarText
        '
        Me.lblHour14BarText.Height = 0.173!
        Me.lblHour14BarText.HyperLink = Nothing
        Me.lblHour14BarText.Left = 4.541667!
        Me.lblHour14BarText.Name = "lblHour14BarText"
        Me.lblHour14BarText.Style = "font-size: 7pt"
        Me.lblHour14BarText.Text = "8p"
        Me.lblHour14BarText.Top = 3.479167!
        Me.lblHour14BarText.Width = 0.416667!
        '
        'lblHour13BarText
        '
        Me.lblHour13BarText.Height = 0.173!
        Me.lblHour13BarText.HyperLink = Nothing
        Me.lblHour13BarText.Left = 4.541667!
        Me.lblHour13BarText.Name = "lblHour13BarText"
        Me.lblHour13BarText.Style = "font-size: 7pt"
        Me.lblHour13BarText.Text = "7p"
        Me.lblHour13BarText.Top = 3.270833!
        Me.lblHour13BarText.Width = 0.416667!
        '
        'lblHour12BarText
        '
        Me.lblHour12BarText.Height = 0.173!
        Me.lblHour12BarText.HyperLink = Nothing
        Me.lblHour12BarText.Left = 4.541667!
        Me.lblHour12BarText.Name = "lblHour12BarText"
        Me.lblHour12BarText.Style = "font-size: 7pt"
        Me.lblHour12BarText.Text = "6p"
        Me.lblHour12BarText.Top = 3.0625!
        Me.lblHour12BarText.Width = 0.416667!
        '
        'lblHour10BarText
        '
        Me.lblHour10BarText.Height = 0.173!
        Me.lblHour10BarText.HyperLink = Nothing
        Me.lblHour10BarText.Left = 4.541667!
        Me.lblHour10BarText.Name = "lblHour10BarText"
        Me.lblHour10BarText.Style = "font-size: 7pt"
        Me.lblHour10BarText.Text = "4p"
        Me.lblHour10BarText.Top = 2.645833!
        Me.lblHour10BarText.Width = 0.416667!
        '
        'lblHour9BarText
        '
        Me.lblHour9BarText.Height = 0.173!
        Me.lblHour9BarText.HyperLink = Nothing
        Me.lblHour9BarText.Left = 4.541667!
        Me.lblHour9BarText.Name = "lblHour9BarText"
        Me.lblHour9BarText.Style = "font-size: 7pt"
        Me.lblHour9BarText.Text = "3p"
        Me.lblHour9BarText.Top = 2.4375!
        Me.lblHour9BarText.Width = 0.416667!
        '
        'lblHour8BarText
        '
        Me.lblHour8BarText.Height = 0.173!
        Me.lblHour8BarText.HyperLink = Nothing
        Me.lblHour8BarText.Left = 4.541667!
        Me.lblHour8BarText.Name = "lblHour8BarText"
        Me.lblHour8BarText.Style = "font-size: 7pt"
        Me.lblHour8BarText.Text = "2p"
        Me.lblHour8BarText.Top = 2.229167!
        Me.lblHour8BarText.Width = 0.416667!
        '
        'lblHour7BarText
        '
        Me.lblHour7BarText.Height = 0.173!
        Me.lblHour7BarText.HyperLink = Nothing
        Me.lblHour7BarText.Left = 4.541667!
        Me.lblHour7BarText.Name = "lblHour7BarText"
        Me.lblHour7BarText.Style = "font-size: 7pt"
        Me.lblHour7BarText.Text = "1p"
        Me.lblHour7BarText.Top = 2.020833!
        Me.lblHour7BarText.Width = 0.416667!
        '
        'lblHour6BarText
        '
        Me.lblHour6BarText.Height = 0.173!
        Me.lblHour6BarText.HyperLink = Nothing
        Me.lblHour6BarText.Left = 4.541667!
        Me.lblHour6BarText.Name = "lblHour6BarText"
        Me.lblHour6BarText.Style = "font-size: 7pt"
        Me.lblHour6BarText.Text = "12p"
        Me.lblHour6BarText.Top = 1.8125!
        Me.lblHour6BarText.Width = 0.416667!
        '
        'lblHour5BarText
        '
        Me.lblHour5BarText.Height = 0.173!
        Me.lblHour5BarText.HyperLink = Nothing
        Me.lblHour5BarText.Left = 4.541667!
        Me.lblHour5BarText.Name = "lblHour5BarText"
        Me.lblHour5BarText.Style = "font-size: 7pt"
        Me.lblHour5BarText.Text = "11a"
        Me.lblHour5BarText.Top = 1.604167!
        Me.lblHour5BarText.Width = 0.416667!
        '
        'lblHour4BarText
        '
        Me.lblHour4BarText.Height = 0.173!
        Me.lblHour4BarText.HyperLink = Nothing
        Me.lblHour4BarText.Left = 4.541667!
        Me.lblHour4BarText.Name = "lblHour4BarText"
        Me.lblHour4BarText.Style = "font-size: 7pt"
        Me.lblHour4BarText.Text = "10a"
        Me.lblHour4BarText.Top = 1.395833!
        Me.lblHour4BarText.Width = 0.416667!
        '
        'lblHour3BarText
        '
        Me.lblHour3BarText.Height = 0.173!
        Me.lblHour3BarText.HyperLink = Nothing
        Me.lblHour3BarText.Left = 4.541666!
        Me.lblHour3BarText.Name = "lblHour3BarText"
        Me.lblHour3BarText.Style = "font-size: 7pt"
        Me.lblHour3BarText.Text = "9a"
        Me.lblHour3BarText.Top = 1.1875!
        Me.lblHour3BarText.Width = 0.4166675!
        '
        'lblHour2BarText
        '
        Me.lblHour2BarText.Height = 0.173!
        Me.lblHour2BarText.HyperLink = Nothing
        Me.lblHour2BarText.Left = 4.541666!
        Me.lblHour2BarText.Name = "lblHour2BarText"
        Me.lblHour2BarText.Style = "font-size: 7pt"
        Me.lblHour2BarText.Text = "8a"
        Me.lblHour2BarText.Top = 0.9791667!
        Me.lblHour2BarText.Width = 0.4166675!
        '
        'lblHour1BarText
        '
        Me.lblHour1BarText.Height = 0.173!
        Me.lblHour1BarText.HyperLink = Nothing
        Me.lblHour1BarText.Left = 4.541666!
        Me.lblHour1BarText.Name = "lblHour1BarText"
        Me.lblHour1BarText.Style = "font-size: 7pt"
        Me.lblHour1BarText.Text = "7a"
        Me.lblHour1BarText.Top = 0.7708333!
        Me.lblHour1BarText.Width = 0.4166675!
        '
        'lblHour0BarText
        '
        Me.lblHour0BarText.Height = 0.173!
        Me.lblHour0BarText.HyperLink = Nothing
        Me.lblHour0BarText.Left = 4.541667!
        Me.lblHour0BarText.Name = "lblHour0BarText"
        Me.lblHour0BarText.Style = "font-size: 7pt"
        Me.lblHour0BarText.Text = "6a"
        Me.lblHour0BarText.Top = 0.5625!
        Me.lblHour0BarText.Width = 0.416667!
        '
        'linGT2
        '
        Me.linGT2.Height = 0.1879999!
        Me.linGT2.Left = 0.0!
        Me.linGT2.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT2.LineWeight = 1.0!
        Me.linGT2.Name = "linGT2"
        Me.linGT2.Top = 0.0!
        Me.linGT2.Width = 0.0!
        Me.linGT2.X1 = 0.0!
        Me.linGT2.X2 = 0.0!
        Me.linGT2.Y1 = 0.0!
        Me.linGT2.Y2 = 0.1879999!
        '
        'linGT4
        '
        Me.linGT4.Height = 0.1879999!
        Me.linGT4.Left = 3.708333!
        Me.linGT4.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT4.LineWeight = 1.0!
        Me.linGT4.Name = "linGT4"
        Me.linGT4.Top = 0.0!
        Me.linGT4.Width = 0.0!
        Me.linGT4.X1 = 3.708333!
        Me.linGT4.X2 = 3.708333!
        Me.linGT4.Y1 = 0.0!
        Me.linGT4.Y2 = 0.1879999!
        '
        'linGT5
        '
        Me.linGT5.Height = 0.1879999!
        Me.linGT5.Left = 4.108333!
        Me.linGT5.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT5.LineWeight = 1.0!
        Me.linGT5.Name = "linGT5"
        Me.linGT5.Top = 0.0!
        Me.linGT5.Width = 0.0!
        Me.linGT5.X1 = 4.108333!
        Me.linGT5.X2 = 4.108333!
        Me.linGT5.Y1 = 0.0!
        Me.linGT5.Y2 = 0.1879999!
        '
        'linGT6
        '
        Me.linGT6.Height = 0.1879999!
        Me.linGT6.Left = 4.508333!
        Me.linGT6.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT6.LineWeight = 1.0!
        Me.linGT6.Name = "linGT6"
        Me.linGT6.Top = 0.0!
        Me.linGT6.Width = 0.0!
        Me.linGT6.X1 = 4.508333!
        Me.linGT6.X2 = 4.508333!
        Me.linGT6.Y1 = 0.0!
        Me.linGT6.Y2 = 0.1879999!
        '
        'linGT7
        '
        Me.linGT7.Height = 0.1879999!
        Me.linGT7.Left = 4.908333!
        Me.linGT7.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT7.LineWeight = 1.0!
        Me.linGT7.Name = "linGT7"
        Me.linGT7.Top = 0.0!
        Me.linGT7.Width = 0.0!
        Me.linGT7.X1 = 4.908333!
        Me.linGT7.X2 = 4.908333!
        Me.linGT7.Y1 = 0.0!
        Me.linGT7.Y2 = 0.1879999!
        '
        'linGT8
        '
        Me.linGT8.Height = 0.1879999!
        Me.linGT8.Left = 5.308333!
        Me.linGT8.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT8.LineWeight = 1.0!
        Me.linGT8.Name = "linGT8"
        Me.linGT8.Top = 0.0!
        Me.linGT8.Width = 0.0!
        Me.linGT8.X1 = 5.308333!
        Me.linGT8.X2 = 5.308333!
        Me.linGT8.Y1 = 0.0!
        Me.linGT8.Y2 = 0.1879999!
        '
        'linGT9
        '
        Me.linGT9.Height = 0.1879999!
        Me.linGT9.Left = 5.708333!
        Me.linGT9.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT9.LineWeight = 1.0!
        Me.linGT9.Name = "linGT9"
        Me.linGT9.Top = 0.0!
        Me.linGT9.Width = 0.0!
        Me.linGT9.X1 = 5.708333!
        Me.linGT9.X2 = 5.708333!
        Me.linGT9.Y1 = 0.0!
        Me.linGT9.Y2 = 0.1879999!
        '
        'linGT10
        '
        Me.linGT10.Height = 0.1879999!
        Me.linGT10.Left = 6.108333!
        Me.linGT10.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT10.LineWeight = 1.0!
        Me.linGT10.Name = "linGT10"
        Me.linGT10.Top = 0.0!
        Me.linGT10.Width = 0.0!
        Me.linGT10.X1 = 6.108333!
        Me.linGT10.X2 = 6.108333!
        Me.linGT10.Y1 = 0.0!
        Me.linGT10.Y2 = 0.1879999!
        '
        'linGT11
        '
        Me.linGT11.Height = 0.1879999!
        Me.linGT11.Left = 6.508333!
        Me.linGT11.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT11.LineWeight = 1.0!
        Me.linGT11.Name = "linGT11"
        Me.linGT11.Top = 0.0!
        Me.linGT11.Width = 0.0!
        Me.linGT11.X1 = 6.508333!
        Me.linGT11.X2 = 6.508333!
        Me.linGT11.Y1 = 0.0!
        Me.linGT11.Y2 = 0.1879999!
        '
        'linGT12
        '
        Me.linGT12.Height = 0.1879999!
        Me.linGT12.Left = 6.908333!
        Me.linGT12.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT12.LineWeight = 1.0!
        Me.linGT12.Name = "linGT12"
        Me.linGT12.Top = 0.0!
        Me.linGT12.Width = 0.0!
        Me.linGT12.X1 = 6.908333!
        Me.linGT12.X2 = 6.908333!
        Me.linGT12.Y1 = 0.0!
        Me.linGT12.Y2 = 0.1879999!
        '
        'linGT13
        '
        Me.linGT13.Height = 0.1879999!
        Me.linGT13.Left = 7.308333!
        Me.linGT13.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT13.LineWeight = 1.0!
        Me.linGT13.Name = "linGT13"
        Me.linGT13.Top = 0.0!
        Me.linGT13.Width = 0.0!
        Me.linGT13.X1 = 7.308333!
        Me.linGT13.X2 = 7.308333!
        Me.linGT13.Y1 = 0.0!
        Me.linGT13.Y2 = 0.1879999!
        '
        'linGT14
        '
        Me.linGT14.Height = 0.1879999!
        Me.linGT14.Left = 7.71!
        Me.linGT14.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT14.LineWeight = 1.0!
        Me.linGT14.Name = "linGT14"
        Me.linGT14.Top = 0.0!
        Me.linGT14.Width = 0.0!
        Me.linGT14.X1 = 7.71!
        Me.linGT14.X2 = 7.71!
        Me.linGT14.Y1 = 0.0!
        Me.linGT14.Y2 = 0.1879999!
        '
        'linGT15
        '
        Me.linGT15.Height = 0.1879999!
        Me.linGT15.Left = 8.108334!
        Me.linGT15.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT15.LineWeight = 1.0!
        Me.linGT15.Name = "linGT15"
        Me.linGT15.Top = 0.0!
        Me.linGT15.Width = 0.0!
        Me.linGT15.X1 = 8.108334!
        Me.linGT15.X2 = 8.108334!
        Me.linGT15.Y1 = 0.0!
        Me.linGT15.Y2 = 0.1879999!
        '
        'linGT16
        '
        Me.linGT16.Height = 0.1879999!
        Me.linGT16.Left = 8.508333!
        Me.linGT16.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT16.LineWeight = 1.0!
        Me.linGT16.Name = "linGT16"
        Me.linGT16.Top = 0.0!
        Me.linGT16.Width = 0.0!
        Me.linGT16.X1 = 8.508333!
        Me.linGT16.X2 = 8.508333!
        Me.linGT16.Y1 = 0.0!
        Me.linGT16.Y2 = 0.1879999!
        '
        'linGT17
        '
        Me.linGT17.Height = 0.1879999!
        Me.linGT17.Left = 8.908334!
        Me.linGT17.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT17.LineWeight = 1.0!
        Me.linGT17.Name = "linGT17"
        Me.linGT17.Top = 0.0!
        Me.linGT17.Width = 0.0!
        Me.linGT17.X1 = 8.908334!
        Me.linGT17.X2 = 8.908334!
        Me.linGT17.Y1 = 0.0!
        Me.linGT17.Y2 = 0.1879999!
        '
        'linGT3
        '
        Me.linGT3.Height = 0.1879999!
        Me.linGT3.Left = 3.308333!
        Me.linGT3.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT3.LineWeight = 1.0!
        Me.linGT3.Name = "linGT3"
        Me.linGT3.Top = 0.0!
        Me.linGT3.Width = 0.0!
        Me.linGT3.X1 = 3.308333!
        Me.linGT3.X2 = 3.308333!
        Me.linGT3.Y1 = 0.0!
        Me.linGT3.Y2 = 0.1879999!
        '
        'linGT18
        '
        Me.linGT18.Height = 0.1879999!
        Me.linGT18.Left = 9.308333!
        Me.linGT18.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT18.LineWeight = 1.0!
        Me.linGT18.Name = "linGT18"
        Me.linGT18.Top = 0.0!
        Me.linGT18.Width = 0.0!
        Me.linGT18.X1 = 9.308333!
        Me.linGT18.X2 = 9.308333!
        Me.linGT18.Y1 = 0.0!
        Me.linGT18.Y2 = 0.1879999!
        '
        'linGT19
        '
        Me.linGT19.Height = 0.1879999!
        Me.linGT19.Left = 10.0!
        Me.linGT19.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.linGT19.LineWeight = 1.0!
        Me.linGT19.Name = "linGT19"
        Me.linGT19.Top = 0.0!
        Me.linGT19.Width = 0.0!
        Me.linGT19.X1 = 10.0!
        Me.linGT19.X2 = 10.0!
        Me.linGT19.Y1 = 0.0!
        Me.linGT19.Y2 = 0.1879999!
        '
        'linGT0
        '
        Me.linGT0.Height = 0.0!
        Me.linGT0.Left = 0.0!
        Me.linGT0.LineWeight = 1.0!
        Me.linGT0.Name = "linGT0"
        Me.linGT0.Top = 0.0!
        Me.linGT0.Width = 10.0!
        Me.linGT0.X1 = 0.0!
        Me.linGT0.X2 = 10.0!
        Me.linGT0.Y1 = 0.0!
        Me.linGT0.Y2 = 0.0!
        '
        'ghBuilding
        '
        Me.ghBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblLocation, Me.lblHour0, Me.lblHour1, Me.lblHour2, Me.lblHour3, Me.lblHour4, Me.lblHour5, Me.lblHour6, Me.lblHour7, Me.lblHour8, Me.lblHour9, Me.lblHour10, Me.lblHour11, Me.lblHour12, Me.lblhour13, Me.lblHour14, Me.Label30, Me.Line17, Me.Line20, Me.Line21, Me.Line22, Me.Line23, Me.Line24, Me.Line25, Me.Line26, Me.Line27, Me.Line28, Me.Line29, Me.Line30, Me.Line31, Me.Line32, Me.Line33, Me.Line18, Me.Line34, Me.Line19, Me.txtBuilding, Me.Line5, Me.Line35, Me.txtBuildingResultsCount})
        Me.ghBuilding.DataField = "Building"
        Me.ghBuilding.Height = 0.5104167!
        Me.ghBuilding.Name = "ghBuilding"
        Me.ghBuilding.NewPage = DataDynamics.ActiveReports.NewPage.Before
        '
        'txtBuilding
        '
        Me.txtBuilding.DataField = "Building"
        Me.txtBuilding.Height = 0.1875!
        Me.txtBuilding.Left = 0.0!
        Me.txtBuilding.MultiLine = False
        Me.txtBuilding.Name = "txtBuilding"
        Me.txtBuilding.Style = "font-size: 10pt; font-weight: bold; white-space: nowrap"
        Me.txtBuilding.Text = "Building"
        Me.txtBuilding.Top = 0.0!
        Me.txtBuilding.Width = 3.25!
        '
        'txtBuildingResultsCount
        '
        Me.txtBuildingResultsCount.DataField = "BuildingResultsCount"
        Me.txtBuildingResultsCount.Height = 0.1875!
        Me.txtBuildingResultsCount.Left = 3.3125!
        Me.txtBuildingResultsCount.Name = "txtBuildingResultsCount"
        Me.txtBuildingResultsCount.OutputFormat = resources.GetString("txtBuildingResultsCount.OutputFormat")
        Me.txtBuildingResultsCount.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingResultsCount.Text = "BuildingResultsCount"
        Me.txtBuildingResultsCount.Top = 0.0!
        Me.txtBuildingResultsCount.Visible = False
        Me.txtBuildingResultsCount.Width = 0.4!
        '
        'gfBuilding
        '
        Me.gfBuilding.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBuildingTotalColumn0, Me.txtBuildingTotalColumn1, Me.txtBuildingTotalColumn2, Me.txtBuildingTotalColumn3, Me.txtBuildingTotalColumn4, Me.txtBuildingTotalColumn5, Me.txtBuildingTotalColumn6, Me.txtBuildingTotalColumn7, Me.txtBuildingTotalColumn8, Me.txtBuildingTotalColumn9, Me.txtBuildingTotalColumn10, Me.txtBuildingTotalColumn11, Me.txtBuildingTotalColumn12, Me.txtBuildingTotalColumn13, Me.txtBuildingTotalColumn14, Me.txtBuildingTotal, Me.Label1, Me.Line1, Me.Line2, Me.Line4, Me.Line72, Me.Line73, Me.Line74, Me.Line75, Me.Line76, Me.Line77, Me.Line78, Me.Line79, Me.Line80, Me.Line81, Me.Line82, Me.Line83, Me.Line84, Me.Line85, Me.Line86, Me.Line87})
        Me.gfBuilding.Height = 0.1949444!
        Me.gfBuilding.KeepTogether = True
        Me.gfBuilding.Name = "gfBuilding"
        '
        'txtBuildingTotalColumn0
        '
        Me.txtBuildingTotalColumn0.DataField = "MinutesColumn0"
        Me.txtBuildingTotalColumn0.Height = 0.1875!
        Me.txtBuildingTotalColumn0.Left = 3.308333!
        Me.txtBuildingTotalColumn0.Name = "txtBuildingTotalColumn0"
        Me.txtBuildingTotalColumn0.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn0.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn0.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn0.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn0.Text = "TotalColumn0"
        Me.txtBuildingTotalColumn0.Top = 0.0!
        Me.txtBuildingTotalColumn0.Width = 0.4!
        '
        'txtBuildingTotalColumn1
        '
        Me.txtBuildingTotalColumn1.DataField = "MinutesColumn1"
        Me.txtBuildingTotalColumn1.Height = 0.1875!
        Me.txtBuildingTotalColumn1.Left = 3.708333!
        Me.txtBuildingTotalColumn1.Name = "txtBuildingTotalColumn1"
        Me.txtBuildingTotalColumn1.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn1.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn1.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn1.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn1.Text = "TotalColumn1"
        Me.txtBuildingTotalColumn1.Top = 0.0!
        Me.txtBuildingTotalColumn1.Width = 0.4!
        '
        'txtBuildingTotalColumn2
        '
        Me.txtBuildingTotalColumn2.DataField = "MinutesColumn2"
        Me.txtBuildingTotalColumn2.Height = 0.1875!
        Me.txtBuildingTotalColumn2.Left = 4.108333!
        Me.txtBuildingTotalColumn2.Name = "txtBuildingTotalColumn2"
        Me.txtBuildingTotalColumn2.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn2.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn2.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn2.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn2.Text = "TotalColumn2"
        Me.txtBuildingTotalColumn2.Top = 0.0!
        Me.txtBuildingTotalColumn2.Width = 0.4!
        '
        'txtBuildingTotalColumn3
        '
        Me.txtBuildingTotalColumn3.DataField = "MinutesColumn3"
        Me.txtBuildingTotalColumn3.Height = 0.1875!
        Me.txtBuildingTotalColumn3.Left = 4.508333!
        Me.txtBuildingTotalColumn3.Name = "txtBuildingTotalColumn3"
        Me.txtBuildingTotalColumn3.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn3.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn3.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn3.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn3.Text = "TotalColumn3"
        Me.txtBuildingTotalColumn3.Top = 0.0!
        Me.txtBuildingTotalColumn3.Width = 0.4!
        '
        'txtBuildingTotalColumn4
        '
        Me.txtBuildingTotalColumn4.DataField = "MinutesColumn4"
        Me.txtBuildingTotalColumn4.Height = 0.1875!
        Me.txtBuildingTotalColumn4.Left = 4.908333!
        Me.txtBuildingTotalColumn4.Name = "txtBuildingTotalColumn4"
        Me.txtBuildingTotalColumn4.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn4.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn4.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn4.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn4.Text = "TotalColumn4"
        Me.txtBuildingTotalColumn4.Top = 0.0!
        Me.txtBuildingTotalColumn4.Width = 0.4!
        '
        'txtBuildingTotalColumn5
        '
        Me.txtBuildingTotalColumn5.DataField = "MinutesColumn5"
        Me.txtBuildingTotalColumn5.Height = 0.1875!
        Me.txtBuildingTotalColumn5.Left = 5.308333!
        Me.txtBuildingTotalColumn5.Name = "txtBuildingTotalColumn5"
        Me.txtBuildingTotalColumn5.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn5.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn5.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn5.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn5.Text = "TotalColumn5"
        Me.txtBuildingTotalColumn5.Top = 0.0!
        Me.txtBuildingTotalColumn5.Width = 0.4!
        '
        'txtBuildingTotalColumn6
        '
        Me.txtBuildingTotalColumn6.DataField = "MinutesColumn6"
        Me.txtBuildingTotalColumn6.Height = 0.1875!
        Me.txtBuildingTotalColumn6.Left = 5.708333!
        Me.txtBuildingTotalColumn6.Name = "txtBuildingTotalColumn6"
        Me.txtBuildingTotalColumn6.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn6.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn6.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn6.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn6.Text = "TotalColumn6"
        Me.txtBuildingTotalColumn6.Top = 0.0!
        Me.txtBuildingTotalColumn6.Width = 0.4!
        '
        'txtBuildingTotalColumn7
        '
        Me.txtBuildingTotalColumn7.DataField = "MinutesColumn7"
        Me.txtBuildingTotalColumn7.Height = 0.1875!
        Me.txtBuildingTotalColumn7.Left = 6.108333!
        Me.txtBuildingTotalColumn7.Name = "txtBuildingTotalColumn7"
        Me.txtBuildingTotalColumn7.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn7.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn7.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn7.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn7.Text = "TotalColumn7"
        Me.txtBuildingTotalColumn7.Top = 0.0!
        Me.txtBuildingTotalColumn7.Width = 0.4!
        '
        'txtBuildingTotalColumn8
        '
        Me.txtBuildingTotalColumn8.DataField = "MinutesColumn8"
        Me.txtBuildingTotalColumn8.Height = 0.1875!
        Me.txtBuildingTotalColumn8.Left = 6.508333!
        Me.txtBuildingTotalColumn8.Name = "txtBuildingTotalColumn8"
        Me.txtBuildingTotalColumn8.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn8.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn8.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn8.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn8.Text = "TotalColumn8"
        Me.txtBuildingTotalColumn8.Top = 0.0!
        Me.txtBuildingTotalColumn8.Width = 0.4!
        '
        'txtBuildingTotalColumn9
        '
        Me.txtBuildingTotalColumn9.DataField = "MinutesColumn9"
        Me.txtBuildingTotalColumn9.Height = 0.1875!
        Me.txtBuildingTotalColumn9.Left = 6.908333!
        Me.txtBuildingTotalColumn9.Name = "txtBuildingTotalColumn9"
        Me.txtBuildingTotalColumn9.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn9.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn9.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn9.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn9.Text = "TotalColumn9"
        Me.txtBuildingTotalColumn9.Top = 0.0!
        Me.txtBuildingTotalColumn9.Width = 0.4!
        '
        'txtBuildingTotalColumn10
        '
        Me.txtBuildingTotalColumn10.DataField = "MinutesColumn10"
        Me.txtBuildingTotalColumn10.Height = 0.1875!
        Me.txtBuildingTotalColumn10.Left = 7.308333!
        Me.txtBuildingTotalColumn10.Name = "txtBuildingTotalColumn10"
        Me.txtBuildingTotalColumn10.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn10.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn10.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn10.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn10.Text = "TotalColumn10"
        Me.txtBuildingTotalColumn10.Top = 0.0!
        Me.txtBuildingTotalColumn10.Width = 0.4!
        '
        'txtBuildingTotalColumn11
        '
        Me.txtBuildingTotalColumn11.DataField = "MinutesColumn11"
        Me.txtBuildingTotalColumn11.Height = 0.1875!
        Me.txtBuildingTotalColumn11.Left = 7.708333!
        Me.txtBuildingTotalColumn11.Name = "txtBuildingTotalColumn11"
        Me.txtBuildingTotalColumn11.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn11.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn11.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn11.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn11.Text = "TotalColumn11"
        Me.txtBuildingTotalColumn11.Top = 0.0!
        Me.txtBuildingTotalColumn11.Width = 0.4!
        '
        'txtBuildingTotalColumn12
        '
        Me.txtBuildingTotalColumn12.DataField = "MinutesColumn12"
        Me.txtBuildingTotalColumn12.Height = 0.1875!
        Me.txtBuildingTotalColumn12.Left = 8.108334!
        Me.txtBuildingTotalColumn12.Name = "txtBuildingTotalColumn12"
        Me.txtBuildingTotalColumn12.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn12.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn12.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn12.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn12.Text = "TotalColumn12"
        Me.txtBuildingTotalColumn12.Top = 0.0!
        Me.txtBuildingTotalColumn12.Width = 0.4!
        '
        'txtBuildingTotalColumn13
        '
        Me.txtBuildingTotalColumn13.DataField = "MinutesColumn13"
        Me.txtBuildingTotalColumn13.Height = 0.1875!
        Me.txtBuildingTotalColumn13.Left = 8.508333!
        Me.txtBuildingTotalColumn13.Name = "txtBuildingTotalColumn13"
        Me.txtBuildingTotalColumn13.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn13.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn13.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn13.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn13.Text = "TotalColumn13"
        Me.txtBuildingTotalColumn13.Top = 0.0!
        Me.txtBuildingTotalColumn13.Width = 0.4!
        '
        'txtBuildingTotalColumn14
        '
        Me.txtBuildingTotalColumn14.DataField = "MinutesColumn14"
        Me.txtBuildingTotalColumn14.Height = 0.1875!
        Me.txtBuildingTotalColumn14.Left = 8.908334!
        Me.txtBuildingTotalColumn14.Name = "txtBuildingTotalColumn14"
        Me.txtBuildingTotalColumn14.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotalColumn14.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotalColumn14.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotalColumn14.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotalColumn14.Text = "TotalColumn14"
        Me.txtBuildingTotalColumn14.Top = 0.0!
        Me.txtBuildingTotalColumn14.Width = 0.4!
        '
        'txtBuildingTotal
        '
        Me.txtBuildingTotal.DataField = "Total"
        Me.txtBuildingTotal.Height = 0.1875!
        Me.txtBuildingTotal.Left = 9.308333!
        Me.txtBuildingTotal.Name = "txtBuildingTotal"
        Me.txtBuildingTotal.Style = "font-size: 8pt; text-align: right"
        Me.txtBuildingTotal.SummaryGroup = "ghBuilding"
        Me.txtBuildingTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtBuildingTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtBuildingTotal.Text = "Total"
        Me.txtBuildingTotal.Top = 0.0!
        Me.txtBuildingTotal.Width = 0.68!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt"
        Me.Label1.Text = "Total"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 3.25!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.1875!
        Me.Line1.Width = 10.0!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 10.0!
        Me.Line1.Y1 = 0.1875!
        Me.Line1.Y2 = 0.1875!
        '
        'Line2
        '
        Me.Line2.Height = 0.1879999!
        Me.Line2.Left = 3.708333!
        Me.Line2.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.0!
        Me.Line2.Width = 0.0!
        Me.Line2.X1 = 3.708333!
        Me.Line2.X2 = 3.708333!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.1879999!
        '
        'Line4
        '
        Me.Line4.Height = 0.1879999!
        Me.Line4.Left = 4.108333!
        Me.Line4.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.0!
        Me.Line4.Width = 0.0!
        Me.Line4.X1 = 4.108333!
        Me.Line4.X2 = 4.108333!
        Me.Line4.Y1 = 0.0!
        Me.Line4.Y2 = 0.1879999!
        '
        'Line72
        '
        Me.Line72.Height = 0.1879999!
        Me.Line72.Left = 4.508333!
        Me.Line72.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line72.LineWeight = 1.0!
        Me.Line72.Name = "Line72"
        Me.Line72.Top = 0.0!
        Me.Line72.Width = 0.0!
        Me.Line72.X1 = 4.508333!
        Me.Line72.X2 = 4.508333!
        Me.Line72.Y1 = 0.0!
        Me.Line72.Y2 = 0.1879999!
        '
        'Line73
        '
        Me.Line73.Height = 0.1879999!
        Me.Line73.Left = 4.908333!
        Me.Line73.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line73.LineWeight = 1.0!
        Me.Line73.Name = "Line73"
        Me.Line73.Top = 0.0!
        Me.Line73.Width = 0.0!
        Me.Line73.X1 = 4.908333!
        Me.Line73.X2 = 4.908333!
        Me.Line73.Y1 = 0.0!
        Me.Line73.Y2 = 0.1879999!
        '
        'Line74
        '
        Me.Line74.Height = 0.1879999!
        Me.Line74.Left = 5.308333!
        Me.Line74.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line74.LineWeight = 1.0!
        Me.Line74.Name = "Line74"
        Me.Line74.Top = 0.0!
        Me.Line74.Width = 0.0!
        Me.Line74.X1 = 5.308333!
        Me.Line74.X2 = 5.308333!
        Me.Line74.Y1 = 0.0!
        Me.Line74.Y2 = 0.1879999!
        '
        'Line75
        '
        Me.Line75.Height = 0.1879999!
        Me.Line75.Left = 5.708333!
        Me.Line75.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line75.LineWeight = 1.0!
        Me.Line75.Name = "Line75"
        Me.Line75.Top = 0.0!
        Me.Line75.Width = 0.0!
        Me.Line75.X1 = 5.708333!
        Me.Line75.X2 = 5.708333!
        Me.Line75.Y1 = 0.0!
        Me.Line75.Y2 = 0.1879999!
        '
        'Line76
        '
        Me.Line76.Height = 0.1879999!
        Me.Line76.Left = 6.108333!
        Me.Line76.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line76.LineWeight = 1.0!
        Me.Line76.Name = "Line76"
        Me.Line76.Top = 0.0!
        Me.Line76.Width = 0.0!
        Me.Line76.X1 = 6.108333!
        Me.Line76.X2 = 6.108333!
        Me.Line76.Y1 = 0.0!
        Me.Line76.Y2 = 0.1879999!
        '
        'Line77
        '
        Me.Line77.Height = 0.1879999!
        Me.Line77.Left = 6.508333!
        Me.Line77.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line77.LineWeight = 1.0!
        Me.Line77.Name = "Line77"
        Me.Line77.Top = 0.0!
        Me.Line77.Width = 0.0!
        Me.Line77.X1 = 6.508333!
        Me.Line77.X2 = 6.508333!
        Me.Line77.Y1 = 0.0!
        Me.Line77.Y2 = 0.1879999!
        '
        'Line78
        '
        Me.Line78.Height = 0.1879999!
        Me.Line78.Left = 6.908333!
        Me.Line78.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line78.LineWeight = 1.0!
        Me.Line78.Name = "Line78"
        Me.Line78.Top = 0.0!
        Me.Line78.Width = 0.0!
        Me.Line78.X1 = 6.908333!
        Me.Line78.X2 = 6.908333!
        Me.Line78.Y1 = 0.0!
        Me.Line78.Y2 = 0.1879999!
        '
        'Line79
        '
        Me.Line79.Height = 0.1879999!
        Me.Line79.Left = 7.308333!
        Me.Line79.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line79.LineWeight = 1.0!
        Me.Line79.Name = "Line79"
        Me.Line79.Top = 0.0!
        Me.Line79.Width = 0.0!
        Me.Line79.X1 = 7.308333!
        Me.Line79.X2 = 7.308333!
        Me.Line79.Y1 = 0.0!
        Me.Line79.Y2 = 0.1879999!
        '
        'Line80
        '
        Me.Line80.Height = 0.1879999!
        Me.Line80.Left = 7.71!
        Me.Line80.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line80.LineWeight = 1.0!
        Me.Line80.Name = "Line80"
        Me.Line80.Top = 0.0!
        Me.Line80.Width = 0.0!
        Me.Line80.X1 = 7.71!
        Me.Line80.X2 = 7.71!
        Me.Line80.Y1 = 0.0!
        Me.Line80.Y2 = 0.1879999!
        '
        'Line81
        '
        Me.Line81.Height = 0.1879999!
        Me.Line81.Left = 8.108334!
        Me.Line81.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line81.LineWeight = 1.0!
        Me.Line81.Name = "Line81"
        Me.Line81.Top = 0.0!
        Me.Line81.Width = 0.0!
        Me.Line81.X1 = 8.108334!
        Me.Line81.X2 = 8.108334!
        Me.Line81.Y1 = 0.0!
        Me.Line81.Y2 = 0.1879999!
        '
        'Line82
        '
        Me.Line82.Height = 0.1879999!
        Me.Line82.Left = 8.508333!
        Me.Line82.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line82.LineWeight = 1.0!
        Me.Line82.Name = "Line82"
        Me.Line82.Top = 0.0!
        Me.Line82.Width = 0.0!
        Me.Line82.X1 = 8.508333!
        Me.Line82.X2 = 8.508333!
        Me.Line82.Y1 = 0.0!
        Me.Line82.Y2 = 0.1879999!
        '
        'Line83
        '
        Me.Line83.Height = 0.1879999!
        Me.Line83.Left = 8.908334!
        Me.Line83.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line83.LineWeight = 1.0!
        Me.Line83.Name = "Line83"
        Me.Line83.Top = 0.0!
        Me.Line83.Width = 0.0!
        Me.Line83.X1 = 8.908334!
        Me.Line83.X2 = 8.908334!
        Me.Line83.Y1 = 0.0!
        Me.Line83.Y2 = 0.1879999!
        '
        'Line84
        '
        Me.Line84.Height = 0.1879999!
        Me.Line84.Left = 3.308333!
        Me.Line84.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line84.LineWeight = 1.0!
        Me.Line84.Name = "Line84"
        Me.Line84.Top = 0.0!
        Me.Line84.Width = 0.0!
        Me.Line84.X1 = 3.308333!
        Me.Line84.X2 = 3.308333!
        Me.Line84.Y1 = 0.0!
        Me.Line84.Y2 = 0.1879999!
        '
        'Line85
        '
        Me.Line85.Height = 0.1879999!
        Me.Line85.Left = 9.308333!
        Me.Line85.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line85.LineWeight = 1.0!
        Me.Line85.Name = "Line85"
        Me.Line85.Top = 0.0!
        Me.Line85.Width = 0.0!
        Me.Line85.X1 = 9.308333!
        Me.Line85.X2 = 9.308333!
        Me.Line85.Y1 = 0.0!
        Me.Line85.Y2 = 0.1879999!
        '
        'Line86
        '
        Me.Line86.Height = 0.1879999!
        Me.Line86.Left = 0.0!
        Me.Line86.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line86.LineWeight = 1.0!
        Me.Line86.Name = "Line86"
        Me.Line86.Top = 0.0!
        Me.Line86.Width = 0.0!
        Me.Line86.X1 = 0.0!
        Me.Line86.X2 = 0.0!
        Me.Line86.Y1 = 0.0!
        Me.Line86.Y2 = 0.1879999!
        '
        'Line87
        '
        Me.Line87.Height = 0.1879999!
        Me.Line87.Left = 10.0!
        Me.Line87.LineColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.Line87.LineWeight = 1.0!
        Me.Line87.Name = "Line87"
        Me.Line87.Top = 0.0!
        Me.Line87.Width = 0.0!
        Me.Line87.X1 = 10.0!
        Me.Line87.X2 = 10.0!
        Me.Line87.Y1 = 0.0!
        Me.Line87.Y2 = 0.1879999!
        '
        'rptRoomUtilizationByHour
        '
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fon" & _
                    "t-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: itali" & _
                    "c", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPercentages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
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
