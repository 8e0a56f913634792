Partial Public Class rptAcademicBook
    Inherits DataDynamics.ActiveReports.ActiveReport
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents ghRoom As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfRoom As DataDynamics.ActiveReports.GroupFooter

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptAcademicBook))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.lblTick2330Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick2230Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick2130Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick2030Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick1930Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick1830Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick1730Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick1630Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick1530Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick1430Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick1330Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick1230Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick1130Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick1030Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick930Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick830Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick730Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick630Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick530Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick430Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick230Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick330Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick130Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick030Line = New DataDynamics.ActiveReports.Line()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.lblTick0 = New DataDynamics.ActiveReports.Line()
        Me.lblHour0 = New DataDynamics.ActiveReports.Label()
        Me.lblTick1 = New DataDynamics.ActiveReports.Line()
        Me.lblTick015 = New DataDynamics.ActiveReports.Line()
        Me.lblTick030 = New DataDynamics.ActiveReports.Line()
        Me.lblTick045 = New DataDynamics.ActiveReports.Line()
        Me.Line17 = New DataDynamics.ActiveReports.Line()
        Me.Line18 = New DataDynamics.ActiveReports.Line()
        Me.lblHour1 = New DataDynamics.ActiveReports.Label()
        Me.Line19 = New DataDynamics.ActiveReports.Line()
        Me.Line20 = New DataDynamics.ActiveReports.Line()
        Me.Line21 = New DataDynamics.ActiveReports.Line()
        Me.Line22 = New DataDynamics.ActiveReports.Line()
        Me.Line23 = New DataDynamics.ActiveReports.Line()
        Me.Line24 = New DataDynamics.ActiveReports.Line()
        Me.Line25 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2 = New DataDynamics.ActiveReports.Line()
        Me.lblTick115 = New DataDynamics.ActiveReports.Line()
        Me.lblTick130 = New DataDynamics.ActiveReports.Line()
        Me.lblTick145 = New DataDynamics.ActiveReports.Line()
        Me.lblHour2 = New DataDynamics.ActiveReports.Label()
        Me.lblTick3 = New DataDynamics.ActiveReports.Line()
        Me.lblTick215 = New DataDynamics.ActiveReports.Line()
        Me.lblTick230 = New DataDynamics.ActiveReports.Line()
        Me.lblTick245 = New DataDynamics.ActiveReports.Line()
        Me.lblHour3 = New DataDynamics.ActiveReports.Label()
        Me.lblTick4 = New DataDynamics.ActiveReports.Line()
        Me.lblTick315 = New DataDynamics.ActiveReports.Line()
        Me.lblTick330 = New DataDynamics.ActiveReports.Line()
        Me.lblTick345 = New DataDynamics.ActiveReports.Line()
        Me.lblHour4 = New DataDynamics.ActiveReports.Label()
        Me.lblTick5 = New DataDynamics.ActiveReports.Line()
        Me.lblTick415 = New DataDynamics.ActiveReports.Line()
        Me.lblTick430 = New DataDynamics.ActiveReports.Line()
        Me.lblTick445 = New DataDynamics.ActiveReports.Line()
        Me.lblHour5 = New DataDynamics.ActiveReports.Label()
        Me.lblTick6 = New DataDynamics.ActiveReports.Line()
        Me.lblTick515 = New DataDynamics.ActiveReports.Line()
        Me.lblTick530 = New DataDynamics.ActiveReports.Line()
        Me.lblTick545 = New DataDynamics.ActiveReports.Line()
        Me.lblHour6 = New DataDynamics.ActiveReports.Label()
        Me.lblTick7 = New DataDynamics.ActiveReports.Line()
        Me.lblTick615 = New DataDynamics.ActiveReports.Line()
        Me.lblTick630 = New DataDynamics.ActiveReports.Line()
        Me.lblTick645 = New DataDynamics.ActiveReports.Line()
        Me.lblHour7 = New DataDynamics.ActiveReports.Label()
        Me.lblTick8 = New DataDynamics.ActiveReports.Line()
        Me.lblTick715 = New DataDynamics.ActiveReports.Line()
        Me.lblTick730 = New DataDynamics.ActiveReports.Line()
        Me.lblTick745 = New DataDynamics.ActiveReports.Line()
        Me.lblHour8 = New DataDynamics.ActiveReports.Label()
        Me.lblTick9 = New DataDynamics.ActiveReports.Line()
        Me.lblTick815 = New DataDynamics.ActiveReports.Line()
        Me.lblTick830 = New DataDynamics.ActiveReports.Line()
        Me.lblTick845 = New DataDynamics.ActiveReports.Line()
        Me.lblHour9 = New DataDynamics.ActiveReports.Label()
        Me.lblTick10 = New DataDynamics.ActiveReports.Line()
        Me.lblTick915 = New DataDynamics.ActiveReports.Line()
        Me.lblTick930 = New DataDynamics.ActiveReports.Line()
        Me.lblTick945 = New DataDynamics.ActiveReports.Line()
        Me.lblHour10 = New DataDynamics.ActiveReports.Label()
        Me.lblTick11 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1015 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1030 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1045 = New DataDynamics.ActiveReports.Line()
        Me.lblHour11 = New DataDynamics.ActiveReports.Label()
        Me.lblTick12 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1115 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1130 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1145 = New DataDynamics.ActiveReports.Line()
        Me.lblHour12 = New DataDynamics.ActiveReports.Label()
        Me.lblTick13 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1215 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1230 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1245 = New DataDynamics.ActiveReports.Line()
        Me.lblHour13 = New DataDynamics.ActiveReports.Label()
        Me.lblTick14 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1315 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1330 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1345 = New DataDynamics.ActiveReports.Line()
        Me.lblHour14 = New DataDynamics.ActiveReports.Label()
        Me.lblTick15 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1415 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1430 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1445 = New DataDynamics.ActiveReports.Line()
        Me.lblHour15 = New DataDynamics.ActiveReports.Label()
        Me.lblTick16 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1515 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1530 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1545 = New DataDynamics.ActiveReports.Line()
        Me.lblHour16 = New DataDynamics.ActiveReports.Label()
        Me.lblTick17 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1615 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1630 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1645 = New DataDynamics.ActiveReports.Line()
        Me.lblHour17 = New DataDynamics.ActiveReports.Label()
        Me.lblTick18 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1715 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1730 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1745 = New DataDynamics.ActiveReports.Line()
        Me.lblHour18 = New DataDynamics.ActiveReports.Label()
        Me.lblTick19 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1815 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1830 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1845 = New DataDynamics.ActiveReports.Line()
        Me.lblHour19 = New DataDynamics.ActiveReports.Label()
        Me.lblTick20 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1915 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1930 = New DataDynamics.ActiveReports.Line()
        Me.lblTick1945 = New DataDynamics.ActiveReports.Line()
        Me.lblHour20 = New DataDynamics.ActiveReports.Label()
        Me.lblTick21 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2015 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2030 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2045 = New DataDynamics.ActiveReports.Line()
        Me.lblHour21 = New DataDynamics.ActiveReports.Label()
        Me.lblTick22 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2115 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2130 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2145 = New DataDynamics.ActiveReports.Line()
        Me.lblHour22 = New DataDynamics.ActiveReports.Label()
        Me.lblTick23 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2215 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2230 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2245 = New DataDynamics.ActiveReports.Line()
        Me.lblHour23 = New DataDynamics.ActiveReports.Label()
        Me.lblTick24 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2315 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2330 = New DataDynamics.ActiveReports.Line()
        Me.lblTick2345 = New DataDynamics.ActiveReports.Line()
        Me.lblHour24 = New DataDynamics.ActiveReports.Label()
        Me.lblTick0Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick1Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick2Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick3Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick4Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick5Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick6Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick7Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick8Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick9Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick10Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick11Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick12Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick13Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick14Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick15Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick16Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick17Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick18Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick19Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick20Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick21Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick22Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick23Line = New DataDynamics.ActiveReports.Line()
        Me.lblTick24Line = New DataDynamics.ActiveReports.Line()
        Me.Line70 = New DataDynamics.ActiveReports.Line()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.ghRoom = New DataDynamics.ActiveReports.GroupHeader()
        Me.lblDayName1 = New DataDynamics.ActiveReports.Label()
        Me.lblDayName6 = New DataDynamics.ActiveReports.Label()
        Me.lblDayName5 = New DataDynamics.ActiveReports.Label()
        Me.lblDayName4 = New DataDynamics.ActiveReports.Label()
        Me.lblDayName3 = New DataDynamics.ActiveReports.Label()
        Me.lblDayName2 = New DataDynamics.ActiveReports.Label()
        Me.lblDayName7 = New DataDynamics.ActiveReports.Label()
        Me.lblDay7 = New DataDynamics.ActiveReports.Label()
        Me.lblDay6 = New DataDynamics.ActiveReports.Label()
        Me.lblDay5 = New DataDynamics.ActiveReports.Label()
        Me.lblDay4 = New DataDynamics.ActiveReports.Label()
        Me.lblDay3 = New DataDynamics.ActiveReports.Label()
        Me.lblDay2 = New DataDynamics.ActiveReports.Label()
        Me.lblDay1 = New DataDynamics.ActiveReports.Label()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.linHour2 = New DataDynamics.ActiveReports.Line()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Line2 = New DataDynamics.ActiveReports.Line()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.Line6 = New DataDynamics.ActiveReports.Line()
        Me.Line7 = New DataDynamics.ActiveReports.Line()
        Me.Line8 = New DataDynamics.ActiveReports.Line()
        Me.Line9 = New DataDynamics.ActiveReports.Line()
        Me.Line10 = New DataDynamics.ActiveReports.Line()
        Me.Line11 = New DataDynamics.ActiveReports.Line()
        Me.gfRoom = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.lblHour13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour23, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHour24, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDayName1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDayName6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDayName5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDayName4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDayName3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDayName2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDayName7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDay7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDay6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDay5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDay4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDay3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1})
        Me.PageHeader.Height = 0.375!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Scheduling Company"
        Me.lblCompanyName.Top = 0.0625!
        Me.lblCompanyName.Width = 3.9375!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Academic Book"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 5.875!
        '
        'Detail
        '
        Me.Detail.CanGrow = False
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblTick2330Line, Me.lblTick2230Line, Me.lblTick2130Line, Me.lblTick2030Line, Me.lblTick1930Line, Me.lblTick1830Line, Me.lblTick1730Line, Me.lblTick1630Line, Me.lblTick1530Line, Me.lblTick1430Line, Me.lblTick1330Line, Me.lblTick1230Line, Me.lblTick1130Line, Me.lblTick1030Line, Me.lblTick930Line, Me.lblTick830Line, Me.lblTick730Line, Me.lblTick630Line, Me.lblTick530Line, Me.lblTick430Line, Me.lblTick230Line, Me.lblTick330Line, Me.lblTick130Line, Me.lblTick030Line, Me.Label3, Me.lblTick0, Me.lblHour0, Me.lblTick1, Me.lblTick015, Me.lblTick030, Me.lblTick045, Me.Line17, Me.Line18, Me.lblHour1, Me.Line19, Me.Line20, Me.Line21, Me.Line22, Me.Line23, Me.Line24, Me.Line25, Me.lblTick2, Me.lblTick115, Me.lblTick130, Me.lblTick145, Me.lblHour2, Me.lblTick3, Me.lblTick215, Me.lblTick230, Me.lblTick245, Me.lblHour3, Me.lblTick4, Me.lblTick315, Me.lblTick330, Me.lblTick345, Me.lblHour4, Me.lblTick5, Me.lblTick415, Me.lblTick430, Me.lblTick445, Me.lblHour5, Me.lblTick6, Me.lblTick515, Me.lblTick530, Me.lblTick545, Me.lblHour6, Me.lblTick7, Me.lblTick615, Me.lblTick630, Me.lblTick645, Me.lblHour7, Me.lblTick8, Me.lblTick715, Me.lblTick730, Me.lblTick745, Me.lblHour8, Me.lblTick9, Me.lblTick815, Me.lblTick830, Me.lblTick845, Me.lblHour9, Me.lblTick10, Me.lblTick915, Me.lblTick930, Me.lblTick945, Me.lblHour10, Me.lblTick11, Me.lblTick1015, Me.lblTick1030, Me.lblTick1045, Me.lblHour11, Me.lblTick12, Me.lblTick1115, Me.lblTick1130, Me.lblTick1145, Me.lblHour12, Me.lblTick13, Me.lblTick1215, Me.lblTick1230, Me.lblTick1245, Me.lblHour13, Me.lblTick14, Me.lblTick1315, Me.lblTick1330, Me.lblTick1345, Me.lblHour14, Me.lblTick15, Me.lblTick1415, Me.lblTick1430, Me.lblTick1445, Me.lblHour15, Me.lblTick16, Me.lblTick1515, Me.lblTick1530, Me.lblTick1545, Me.lblHour16, Me.lblTick17, Me.lblTick1615, Me.lblTick1630, Me.lblTick1645, Me.lblHour17, Me.lblTick18, Me.lblTick1715, Me.lblTick1730, Me.lblTick1745, Me.lblHour18, Me.lblTick19, Me.lblTick1815, Me.lblTick1830, Me.lblTick1845, Me.lblHour19, Me.lblTick20, Me.lblTick1915, Me.lblTick1930, Me.lblTick1945, Me.lblHour20, Me.lblTick21, Me.lblTick2015, Me.lblTick2030, Me.lblTick2045, Me.lblHour21, Me.lblTick22, Me.lblTick2115, Me.lblTick2130, Me.lblTick2145, Me.lblHour22, Me.lblTick23, Me.lblTick2215, Me.lblTick2230, Me.lblTick2245, Me.lblHour23, Me.lblTick24, Me.lblTick2315, Me.lblTick2330, Me.lblTick2345, Me.lblHour24, Me.lblTick0Line, Me.lblTick1Line, Me.lblTick2Line, Me.lblTick3Line, Me.lblTick4Line, Me.lblTick5Line, Me.lblTick6Line, Me.lblTick7Line, Me.lblTick8Line, Me.lblTick9Line, Me.lblTick10Line, Me.lblTick11Line, Me.lblTick12Line, Me.lblTick13Line, Me.lblTick14Line, Me.lblTick15Line, Me.lblTick16Line, Me.lblTick17Line, Me.lblTick18Line, Me.lblTick19Line, Me.lblTick20Line, Me.lblTick21Line, Me.lblTick22Line, Me.lblTick23Line, Me.lblTick24Line, Me.Line70})
        Me.Detail.Height = 6.656!
        Me.Detail.Name = "Detail"
        '
        'lblTick2330Line
        '
        Me.lblTick2330Line.Height = 0!
        Me.lblTick2330Line.Left = 1.1875!
        Me.lblTick2330Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick2330Line.LineWeight = 1.0!
        Me.lblTick2330Line.Name = "lblTick2330Line"
        Me.lblTick2330Line.Top = 6.4572!
        Me.lblTick2330Line.Width = 8.75!
        Me.lblTick2330Line.X1 = 1.1875!
        Me.lblTick2330Line.X2 = 9.9375!
        Me.lblTick2330Line.Y1 = 6.4572!
        Me.lblTick2330Line.Y2 = 6.4572!
        '
        'lblTick2230Line
        '
        Me.lblTick2230Line.Height = 0!
        Me.lblTick2230Line.Left = 1.1875!
        Me.lblTick2230Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick2230Line.LineWeight = 1.0!
        Me.lblTick2230Line.Name = "lblTick2230Line"
        Me.lblTick2230Line.Top = 6.1852!
        Me.lblTick2230Line.Width = 8.75!
        Me.lblTick2230Line.X1 = 1.1875!
        Me.lblTick2230Line.X2 = 9.9375!
        Me.lblTick2230Line.Y1 = 6.1852!
        Me.lblTick2230Line.Y2 = 6.1852!
        '
        'lblTick2130Line
        '
        Me.lblTick2130Line.Height = 0!
        Me.lblTick2130Line.Left = 1.1875!
        Me.lblTick2130Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick2130Line.LineWeight = 1.0!
        Me.lblTick2130Line.Name = "lblTick2130Line"
        Me.lblTick2130Line.Top = 5.908!
        Me.lblTick2130Line.Width = 8.75!
        Me.lblTick2130Line.X1 = 1.1875!
        Me.lblTick2130Line.X2 = 9.9375!
        Me.lblTick2130Line.Y1 = 5.908!
        Me.lblTick2130Line.Y2 = 5.908!
        '
        'lblTick2030Line
        '
        Me.lblTick2030Line.Height = 0!
        Me.lblTick2030Line.Left = 1.1875!
        Me.lblTick2030Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick2030Line.LineWeight = 1.0!
        Me.lblTick2030Line.Name = "lblTick2030Line"
        Me.lblTick2030Line.Top = 5.636!
        Me.lblTick2030Line.Width = 8.75!
        Me.lblTick2030Line.X1 = 1.1875!
        Me.lblTick2030Line.X2 = 9.9375!
        Me.lblTick2030Line.Y1 = 5.636!
        Me.lblTick2030Line.Y2 = 5.636!
        '
        'lblTick1930Line
        '
        Me.lblTick1930Line.Height = 0!
        Me.lblTick1930Line.Left = 1.1875!
        Me.lblTick1930Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick1930Line.LineWeight = 1.0!
        Me.lblTick1930Line.Name = "lblTick1930Line"
        Me.lblTick1930Line.Top = 5.364!
        Me.lblTick1930Line.Width = 8.75!
        Me.lblTick1930Line.X1 = 1.1875!
        Me.lblTick1930Line.X2 = 9.9375!
        Me.lblTick1930Line.Y1 = 5.364!
        Me.lblTick1930Line.Y2 = 5.364!
        '
        'lblTick1830Line
        '
        Me.lblTick1830Line.Height = 0!
        Me.lblTick1830Line.Left = 1.1875!
        Me.lblTick1830Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick1830Line.LineWeight = 1.0!
        Me.lblTick1830Line.Name = "lblTick1830Line"
        Me.lblTick1830Line.Top = 5.092!
        Me.lblTick1830Line.Width = 8.75!
        Me.lblTick1830Line.X1 = 1.1875!
        Me.lblTick1830Line.X2 = 9.9375!
        Me.lblTick1830Line.Y1 = 5.092!
        Me.lblTick1830Line.Y2 = 5.092!
        '
        'lblTick1730Line
        '
        Me.lblTick1730Line.Height = 0!
        Me.lblTick1730Line.Left = 1.1875!
        Me.lblTick1730Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick1730Line.LineWeight = 1.0!
        Me.lblTick1730Line.Name = "lblTick1730Line"
        Me.lblTick1730Line.Top = 4.82!
        Me.lblTick1730Line.Width = 8.75!
        Me.lblTick1730Line.X1 = 1.1875!
        Me.lblTick1730Line.X2 = 9.9375!
        Me.lblTick1730Line.Y1 = 4.82!
        Me.lblTick1730Line.Y2 = 4.82!
        '
        'lblTick1630Line
        '
        Me.lblTick1630Line.Height = 0!
        Me.lblTick1630Line.Left = 1.1875!
        Me.lblTick1630Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick1630Line.LineWeight = 1.0!
        Me.lblTick1630Line.Name = "lblTick1630Line"
        Me.lblTick1630Line.Top = 4.548!
        Me.lblTick1630Line.Width = 8.75!
        Me.lblTick1630Line.X1 = 1.1875!
        Me.lblTick1630Line.X2 = 9.9375!
        Me.lblTick1630Line.Y1 = 4.548!
        Me.lblTick1630Line.Y2 = 4.548!
        '
        'lblTick1530Line
        '
        Me.lblTick1530Line.Height = 0!
        Me.lblTick1530Line.Left = 1.1875!
        Me.lblTick1530Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick1530Line.LineWeight = 1.0!
        Me.lblTick1530Line.Name = "lblTick1530Line"
        Me.lblTick1530Line.Top = 4.276!
        Me.lblTick1530Line.Width = 8.75!
        Me.lblTick1530Line.X1 = 1.1875!
        Me.lblTick1530Line.X2 = 9.9375!
        Me.lblTick1530Line.Y1 = 4.276!
        Me.lblTick1530Line.Y2 = 4.276!
        '
        'lblTick1430Line
        '
        Me.lblTick1430Line.Height = 0!
        Me.lblTick1430Line.Left = 1.1875!
        Me.lblTick1430Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick1430Line.LineWeight = 1.0!
        Me.lblTick1430Line.Name = "lblTick1430Line"
        Me.lblTick1430Line.Top = 4.004!
        Me.lblTick1430Line.Width = 8.75!
        Me.lblTick1430Line.X1 = 1.1875!
        Me.lblTick1430Line.X2 = 9.9375!
        Me.lblTick1430Line.Y1 = 4.004!
        Me.lblTick1430Line.Y2 = 4.004!
        '
        'lblTick1330Line
        '
        Me.lblTick1330Line.Height = 0!
        Me.lblTick1330Line.Left = 1.1875!
        Me.lblTick1330Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick1330Line.LineWeight = 1.0!
        Me.lblTick1330Line.Name = "lblTick1330Line"
        Me.lblTick1330Line.Top = 3.732!
        Me.lblTick1330Line.Width = 8.75!
        Me.lblTick1330Line.X1 = 1.1875!
        Me.lblTick1330Line.X2 = 9.9375!
        Me.lblTick1330Line.Y1 = 3.732!
        Me.lblTick1330Line.Y2 = 3.732!
        '
        'lblTick1230Line
        '
        Me.lblTick1230Line.Height = 0!
        Me.lblTick1230Line.Left = 1.1875!
        Me.lblTick1230Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick1230Line.LineWeight = 1.0!
        Me.lblTick1230Line.Name = "lblTick1230Line"
        Me.lblTick1230Line.Top = 3.46!
        Me.lblTick1230Line.Width = 8.75!
        Me.lblTick1230Line.X1 = 1.1875!
        Me.lblTick1230Line.X2 = 9.9375!
        Me.lblTick1230Line.Y1 = 3.46!
        Me.lblTick1230Line.Y2 = 3.46!
        '
        'lblTick1130Line
        '
        Me.lblTick1130Line.Height = 0!
        Me.lblTick1130Line.Left = 1.1875!
        Me.lblTick1130Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick1130Line.LineWeight = 1.0!
        Me.lblTick1130Line.Name = "lblTick1130Line"
        Me.lblTick1130Line.Top = 3.188!
        Me.lblTick1130Line.Width = 8.75!
        Me.lblTick1130Line.X1 = 1.1875!
        Me.lblTick1130Line.X2 = 9.9375!
        Me.lblTick1130Line.Y1 = 3.188!
        Me.lblTick1130Line.Y2 = 3.188!
        '
        'lblTick1030Line
        '
        Me.lblTick1030Line.Height = 0!
        Me.lblTick1030Line.Left = 1.1875!
        Me.lblTick1030Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick1030Line.LineWeight = 1.0!
        Me.lblTick1030Line.Name = "lblTick1030Line"
        Me.lblTick1030Line.Top = 2.916!
        Me.lblTick1030Line.Width = 8.75!
        Me.lblTick1030Line.X1 = 1.1875!
        Me.lblTick1030Line.X2 = 9.9375!
        Me.lblTick1030Line.Y1 = 2.916!
        Me.lblTick1030Line.Y2 = 2.916!
        '
        'lblTick930Line
        '
        Me.lblTick930Line.Height = 0!
        Me.lblTick930Line.Left = 1.1875!
        Me.lblTick930Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick930Line.LineWeight = 1.0!
        Me.lblTick930Line.Name = "lblTick930Line"
        Me.lblTick930Line.Top = 2.644!
        Me.lblTick930Line.Width = 8.75!
        Me.lblTick930Line.X1 = 1.1875!
        Me.lblTick930Line.X2 = 9.9375!
        Me.lblTick930Line.Y1 = 2.644!
        Me.lblTick930Line.Y2 = 2.644!
        '
        'lblTick830Line
        '
        Me.lblTick830Line.Height = 0!
        Me.lblTick830Line.Left = 1.1875!
        Me.lblTick830Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick830Line.LineWeight = 1.0!
        Me.lblTick830Line.Name = "lblTick830Line"
        Me.lblTick830Line.Top = 2.372!
        Me.lblTick830Line.Width = 8.75!
        Me.lblTick830Line.X1 = 1.1875!
        Me.lblTick830Line.X2 = 9.9375!
        Me.lblTick830Line.Y1 = 2.372!
        Me.lblTick830Line.Y2 = 2.372!
        '
        'lblTick730Line
        '
        Me.lblTick730Line.Height = 0!
        Me.lblTick730Line.Left = 1.1875!
        Me.lblTick730Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick730Line.LineWeight = 1.0!
        Me.lblTick730Line.Name = "lblTick730Line"
        Me.lblTick730Line.Top = 2.1!
        Me.lblTick730Line.Width = 8.75!
        Me.lblTick730Line.X1 = 1.1875!
        Me.lblTick730Line.X2 = 9.9375!
        Me.lblTick730Line.Y1 = 2.1!
        Me.lblTick730Line.Y2 = 2.1!
        '
        'lblTick630Line
        '
        Me.lblTick630Line.Height = 0!
        Me.lblTick630Line.Left = 1.1875!
        Me.lblTick630Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick630Line.LineWeight = 1.0!
        Me.lblTick630Line.Name = "lblTick630Line"
        Me.lblTick630Line.Top = 1.828!
        Me.lblTick630Line.Width = 8.75!
        Me.lblTick630Line.X1 = 1.1875!
        Me.lblTick630Line.X2 = 9.9375!
        Me.lblTick630Line.Y1 = 1.828!
        Me.lblTick630Line.Y2 = 1.828!
        '
        'lblTick530Line
        '
        Me.lblTick530Line.Height = 0!
        Me.lblTick530Line.Left = 1.1875!
        Me.lblTick530Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick530Line.LineWeight = 1.0!
        Me.lblTick530Line.Name = "lblTick530Line"
        Me.lblTick530Line.Top = 1.556!
        Me.lblTick530Line.Width = 8.75!
        Me.lblTick530Line.X1 = 1.1875!
        Me.lblTick530Line.X2 = 9.9375!
        Me.lblTick530Line.Y1 = 1.556!
        Me.lblTick530Line.Y2 = 1.556!
        '
        'lblTick430Line
        '
        Me.lblTick430Line.Height = 0!
        Me.lblTick430Line.Left = 1.1875!
        Me.lblTick430Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick430Line.LineWeight = 1.0!
        Me.lblTick430Line.Name = "lblTick430Line"
        Me.lblTick430Line.Top = 1.284!
        Me.lblTick430Line.Width = 8.75!
        Me.lblTick430Line.X1 = 1.1875!
        Me.lblTick430Line.X2 = 9.9375!
        Me.lblTick430Line.Y1 = 1.284!
        Me.lblTick430Line.Y2 = 1.284!
        '
        'lblTick230Line
        '
        Me.lblTick230Line.Height = 0!
        Me.lblTick230Line.Left = 1.1875!
        Me.lblTick230Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick230Line.LineWeight = 1.0!
        Me.lblTick230Line.Name = "lblTick230Line"
        Me.lblTick230Line.Top = 0.74!
        Me.lblTick230Line.Width = 8.75!
        Me.lblTick230Line.X1 = 1.1875!
        Me.lblTick230Line.X2 = 9.9375!
        Me.lblTick230Line.Y1 = 0.74!
        Me.lblTick230Line.Y2 = 0.74!
        '
        'lblTick330Line
        '
        Me.lblTick330Line.Height = 0!
        Me.lblTick330Line.Left = 1.1875!
        Me.lblTick330Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick330Line.LineWeight = 1.0!
        Me.lblTick330Line.Name = "lblTick330Line"
        Me.lblTick330Line.Top = 1.012!
        Me.lblTick330Line.Width = 8.75!
        Me.lblTick330Line.X1 = 1.1875!
        Me.lblTick330Line.X2 = 9.9375!
        Me.lblTick330Line.Y1 = 1.012!
        Me.lblTick330Line.Y2 = 1.012!
        '
        'lblTick130Line
        '
        Me.lblTick130Line.Height = 0!
        Me.lblTick130Line.Left = 1.1875!
        Me.lblTick130Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick130Line.LineWeight = 1.0!
        Me.lblTick130Line.Name = "lblTick130Line"
        Me.lblTick130Line.Top = 0.468!
        Me.lblTick130Line.Width = 8.75!
        Me.lblTick130Line.X1 = 1.1875!
        Me.lblTick130Line.X2 = 9.9375!
        Me.lblTick130Line.Y1 = 0.468!
        Me.lblTick130Line.Y2 = 0.468!
        '
        'lblTick030Line
        '
        Me.lblTick030Line.Height = 0!
        Me.lblTick030Line.Left = 1.1875!
        Me.lblTick030Line.LineColor = System.Drawing.SystemColors.ControlLight
        Me.lblTick030Line.LineWeight = 1.0!
        Me.lblTick030Line.Name = "lblTick030Line"
        Me.lblTick030Line.Top = 0.196!
        Me.lblTick030Line.Width = 8.75!
        Me.lblTick030Line.X1 = 1.1875!
        Me.lblTick030Line.X2 = 9.9375!
        Me.lblTick030Line.Y1 = 0.196!
        Me.lblTick030Line.Y2 = 0.196!
        '
        'Label3
        '
        Me.Label3.Height = 6.656!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "background-color: infobackground; text-align: center; vertical-align: middle"
        Me.Label3.Text = ""
        Me.Label3.Top = 0!
        Me.Label3.Width = 1.1875!
        '
        'lblTick0
        '
        Me.lblTick0.Height = 0!
        Me.lblTick0.Left = 0.875!
        Me.lblTick0.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick0.LineWeight = 1.0!
        Me.lblTick0.Name = "lblTick0"
        Me.lblTick0.Top = 0.0625!
        Me.lblTick0.Width = 0.3125!
        Me.lblTick0.X1 = 0.875!
        Me.lblTick0.X2 = 1.1875!
        Me.lblTick0.Y1 = 0.0625!
        Me.lblTick0.Y2 = 0.0625!
        '
        'lblHour0
        '
        Me.lblHour0.Height = 0.1875!
        Me.lblHour0.HyperLink = Nothing
        Me.lblHour0.Left = 0.4375!
        Me.lblHour0.Name = "lblHour0"
        Me.lblHour0.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour0.Text = "12a"
        Me.lblHour0.Top = 0!
        Me.lblHour0.Width = 0.375!
        '
        'lblTick1
        '
        Me.lblTick1.Height = 0!
        Me.lblTick1.Left = 0.875!
        Me.lblTick1.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1.LineWeight = 1.0!
        Me.lblTick1.Name = "lblTick1"
        Me.lblTick1.Top = 0.332!
        Me.lblTick1.Width = 0.3125!
        Me.lblTick1.X1 = 0.875!
        Me.lblTick1.X2 = 1.1875!
        Me.lblTick1.Y1 = 0.332!
        Me.lblTick1.Y2 = 0.332!
        '
        'lblTick015
        '
        Me.lblTick015.Height = 0!
        Me.lblTick015.Left = 1.0!
        Me.lblTick015.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick015.LineWeight = 1.0!
        Me.lblTick015.Name = "lblTick015"
        Me.lblTick015.Top = 0.128!
        Me.lblTick015.Width = 0.1875!
        Me.lblTick015.X1 = 1.0!
        Me.lblTick015.X2 = 1.1875!
        Me.lblTick015.Y1 = 0.128!
        Me.lblTick015.Y2 = 0.128!
        '
        'lblTick030
        '
        Me.lblTick030.Height = 0!
        Me.lblTick030.Left = 1.0!
        Me.lblTick030.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick030.LineWeight = 1.0!
        Me.lblTick030.Name = "lblTick030"
        Me.lblTick030.Top = 0.196!
        Me.lblTick030.Width = 0.1875!
        Me.lblTick030.X1 = 1.0!
        Me.lblTick030.X2 = 1.1875!
        Me.lblTick030.Y1 = 0.196!
        Me.lblTick030.Y2 = 0.196!
        '
        'lblTick045
        '
        Me.lblTick045.Height = 0!
        Me.lblTick045.Left = 1.0!
        Me.lblTick045.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick045.LineWeight = 1.0!
        Me.lblTick045.Name = "lblTick045"
        Me.lblTick045.Top = 0.264!
        Me.lblTick045.Width = 0.1875!
        Me.lblTick045.X1 = 1.0!
        Me.lblTick045.X2 = 1.1875!
        Me.lblTick045.Y1 = 0.264!
        Me.lblTick045.Y2 = 0.264!
        '
        'Line17
        '
        Me.Line17.Height = 6.656!
        Me.Line17.Left = 1.1875!
        Me.Line17.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0!
        Me.Line17.Width = 0!
        Me.Line17.X1 = 1.1875!
        Me.Line17.X2 = 1.1875!
        Me.Line17.Y1 = 0!
        Me.Line17.Y2 = 6.656!
        '
        'Line18
        '
        Me.Line18.Height = 6.656!
        Me.Line18.Left = 0!
        Me.Line18.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0!
        Me.Line18.Width = 0!
        Me.Line18.X1 = 0!
        Me.Line18.X2 = 0!
        Me.Line18.Y1 = 0!
        Me.Line18.Y2 = 6.656!
        '
        'lblHour1
        '
        Me.lblHour1.Height = 0.1875!
        Me.lblHour1.HyperLink = Nothing
        Me.lblHour1.Left = 0.4375!
        Me.lblHour1.Name = "lblHour1"
        Me.lblHour1.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour1.Text = "1"
        Me.lblHour1.Top = 0.264!
        Me.lblHour1.Width = 0.375!
        '
        'Line19
        '
        Me.Line19.Height = 6.656!
        Me.Line19.Left = 2.4375!
        Me.Line19.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line19.LineWeight = 1.0!
        Me.Line19.Name = "Line19"
        Me.Line19.Top = 0!
        Me.Line19.Width = 0!
        Me.Line19.X1 = 2.4375!
        Me.Line19.X2 = 2.4375!
        Me.Line19.Y1 = 0!
        Me.Line19.Y2 = 6.656!
        '
        'Line20
        '
        Me.Line20.Height = 6.656!
        Me.Line20.Left = 3.6875!
        Me.Line20.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line20.LineWeight = 1.0!
        Me.Line20.Name = "Line20"
        Me.Line20.Top = 0!
        Me.Line20.Width = 0!
        Me.Line20.X1 = 3.6875!
        Me.Line20.X2 = 3.6875!
        Me.Line20.Y1 = 0!
        Me.Line20.Y2 = 6.656!
        '
        'Line21
        '
        Me.Line21.Height = 6.656!
        Me.Line21.Left = 4.9375!
        Me.Line21.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line21.LineWeight = 1.0!
        Me.Line21.Name = "Line21"
        Me.Line21.Top = 0!
        Me.Line21.Width = 0!
        Me.Line21.X1 = 4.9375!
        Me.Line21.X2 = 4.9375!
        Me.Line21.Y1 = 0!
        Me.Line21.Y2 = 6.656!
        '
        'Line22
        '
        Me.Line22.Height = 6.656!
        Me.Line22.Left = 6.1875!
        Me.Line22.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line22.LineWeight = 1.0!
        Me.Line22.Name = "Line22"
        Me.Line22.Top = 0!
        Me.Line22.Width = 0!
        Me.Line22.X1 = 6.1875!
        Me.Line22.X2 = 6.1875!
        Me.Line22.Y1 = 0!
        Me.Line22.Y2 = 6.656!
        '
        'Line23
        '
        Me.Line23.Height = 6.656!
        Me.Line23.Left = 7.4375!
        Me.Line23.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line23.LineWeight = 1.0!
        Me.Line23.Name = "Line23"
        Me.Line23.Top = 0!
        Me.Line23.Width = 0!
        Me.Line23.X1 = 7.4375!
        Me.Line23.X2 = 7.4375!
        Me.Line23.Y1 = 0!
        Me.Line23.Y2 = 6.656!
        '
        'Line24
        '
        Me.Line24.Height = 6.656!
        Me.Line24.Left = 8.6875!
        Me.Line24.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line24.LineWeight = 1.0!
        Me.Line24.Name = "Line24"
        Me.Line24.Top = 0!
        Me.Line24.Width = 0!
        Me.Line24.X1 = 8.6875!
        Me.Line24.X2 = 8.6875!
        Me.Line24.Y1 = 0!
        Me.Line24.Y2 = 6.656!
        '
        'Line25
        '
        Me.Line25.Height = 6.656!
        Me.Line25.Left = 9.9375!
        Me.Line25.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line25.LineWeight = 1.0!
        Me.Line25.Name = "Line25"
        Me.Line25.Top = 0!
        Me.Line25.Width = 0!
        Me.Line25.X1 = 9.9375!
        Me.Line25.X2 = 9.9375!
        Me.Line25.Y1 = 0!
        Me.Line25.Y2 = 6.656!
        '
        'lblTick2
        '
        Me.lblTick2.Height = 0!
        Me.lblTick2.Left = 0.875!
        Me.lblTick2.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2.LineWeight = 1.0!
        Me.lblTick2.Name = "lblTick2"
        Me.lblTick2.Top = 0.604!
        Me.lblTick2.Width = 0.3125!
        Me.lblTick2.X1 = 0.875!
        Me.lblTick2.X2 = 1.1875!
        Me.lblTick2.Y1 = 0.604!
        Me.lblTick2.Y2 = 0.604!
        '
        'lblTick115
        '
        Me.lblTick115.Height = 0!
        Me.lblTick115.Left = 1.0!
        Me.lblTick115.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick115.LineWeight = 1.0!
        Me.lblTick115.Name = "lblTick115"
        Me.lblTick115.Top = 0.4!
        Me.lblTick115.Width = 0.1875!
        Me.lblTick115.X1 = 1.0!
        Me.lblTick115.X2 = 1.1875!
        Me.lblTick115.Y1 = 0.4!
        Me.lblTick115.Y2 = 0.4!
        '
        'lblTick130
        '
        Me.lblTick130.Height = 0!
        Me.lblTick130.Left = 1.0!
        Me.lblTick130.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick130.LineWeight = 1.0!
        Me.lblTick130.Name = "lblTick130"
        Me.lblTick130.Top = 0.468!
        Me.lblTick130.Width = 0.1875!
        Me.lblTick130.X1 = 1.0!
        Me.lblTick130.X2 = 1.1875!
        Me.lblTick130.Y1 = 0.468!
        Me.lblTick130.Y2 = 0.468!
        '
        'lblTick145
        '
        Me.lblTick145.Height = 0!
        Me.lblTick145.Left = 1.0!
        Me.lblTick145.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick145.LineWeight = 1.0!
        Me.lblTick145.Name = "lblTick145"
        Me.lblTick145.Top = 0.536!
        Me.lblTick145.Width = 0.1875!
        Me.lblTick145.X1 = 1.0!
        Me.lblTick145.X2 = 1.1875!
        Me.lblTick145.Y1 = 0.536!
        Me.lblTick145.Y2 = 0.536!
        '
        'lblHour2
        '
        Me.lblHour2.Height = 0.1875!
        Me.lblHour2.HyperLink = Nothing
        Me.lblHour2.Left = 0.4375!
        Me.lblHour2.Name = "lblHour2"
        Me.lblHour2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour2.Text = "2"
        Me.lblHour2.Top = 0.536!
        Me.lblHour2.Width = 0.375!
        '
        'lblTick3
        '
        Me.lblTick3.Height = 0!
        Me.lblTick3.Left = 0.875!
        Me.lblTick3.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick3.LineWeight = 1.0!
        Me.lblTick3.Name = "lblTick3"
        Me.lblTick3.Top = 0.876!
        Me.lblTick3.Width = 0.3125!
        Me.lblTick3.X1 = 0.875!
        Me.lblTick3.X2 = 1.1875!
        Me.lblTick3.Y1 = 0.876!
        Me.lblTick3.Y2 = 0.876!
        '
        'lblTick215
        '
        Me.lblTick215.Height = 0!
        Me.lblTick215.Left = 1.0!
        Me.lblTick215.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick215.LineWeight = 1.0!
        Me.lblTick215.Name = "lblTick215"
        Me.lblTick215.Top = 0.672!
        Me.lblTick215.Width = 0.1875!
        Me.lblTick215.X1 = 1.0!
        Me.lblTick215.X2 = 1.1875!
        Me.lblTick215.Y1 = 0.672!
        Me.lblTick215.Y2 = 0.672!
        '
        'lblTick230
        '
        Me.lblTick230.Height = 0!
        Me.lblTick230.Left = 1.0!
        Me.lblTick230.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick230.LineWeight = 1.0!
        Me.lblTick230.Name = "lblTick230"
        Me.lblTick230.Top = 0.74!
        Me.lblTick230.Width = 0.1875!
        Me.lblTick230.X1 = 1.0!
        Me.lblTick230.X2 = 1.1875!
        Me.lblTick230.Y1 = 0.74!
        Me.lblTick230.Y2 = 0.74!
        '
        'lblTick245
        '
        Me.lblTick245.Height = 0!
        Me.lblTick245.Left = 1.0!
        Me.lblTick245.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick245.LineWeight = 1.0!
        Me.lblTick245.Name = "lblTick245"
        Me.lblTick245.Top = 0.808!
        Me.lblTick245.Width = 0.1875!
        Me.lblTick245.X1 = 1.0!
        Me.lblTick245.X2 = 1.1875!
        Me.lblTick245.Y1 = 0.808!
        Me.lblTick245.Y2 = 0.808!
        '
        'lblHour3
        '
        Me.lblHour3.Height = 0.1875!
        Me.lblHour3.HyperLink = Nothing
        Me.lblHour3.Left = 0.4375!
        Me.lblHour3.Name = "lblHour3"
        Me.lblHour3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour3.Text = "3"
        Me.lblHour3.Top = 0.808!
        Me.lblHour3.Width = 0.375!
        '
        'lblTick4
        '
        Me.lblTick4.Height = 0!
        Me.lblTick4.Left = 0.875!
        Me.lblTick4.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick4.LineWeight = 1.0!
        Me.lblTick4.Name = "lblTick4"
        Me.lblTick4.Top = 1.148!
        Me.lblTick4.Width = 0.3125!
        Me.lblTick4.X1 = 0.875!
        Me.lblTick4.X2 = 1.1875!
        Me.lblTick4.Y1 = 1.148!
        Me.lblTick4.Y2 = 1.148!
        '
        'lblTick315
        '
        Me.lblTick315.Height = 0!
        Me.lblTick315.Left = 1.0!
        Me.lblTick315.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick315.LineWeight = 1.0!
        Me.lblTick315.Name = "lblTick315"
        Me.lblTick315.Top = 0.944!
        Me.lblTick315.Width = 0.1875!
        Me.lblTick315.X1 = 1.0!
        Me.lblTick315.X2 = 1.1875!
        Me.lblTick315.Y1 = 0.944!
        Me.lblTick315.Y2 = 0.944!
        '
        'lblTick330
        '
        Me.lblTick330.Height = 0!
        Me.lblTick330.Left = 1.0!
        Me.lblTick330.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick330.LineWeight = 1.0!
        Me.lblTick330.Name = "lblTick330"
        Me.lblTick330.Top = 1.012!
        Me.lblTick330.Width = 0.1875!
        Me.lblTick330.X1 = 1.0!
        Me.lblTick330.X2 = 1.1875!
        Me.lblTick330.Y1 = 1.012!
        Me.lblTick330.Y2 = 1.012!
        '
        'lblTick345
        '
        Me.lblTick345.Height = 0!
        Me.lblTick345.Left = 1.0!
        Me.lblTick345.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick345.LineWeight = 1.0!
        Me.lblTick345.Name = "lblTick345"
        Me.lblTick345.Top = 1.08!
        Me.lblTick345.Width = 0.1875!
        Me.lblTick345.X1 = 1.0!
        Me.lblTick345.X2 = 1.1875!
        Me.lblTick345.Y1 = 1.08!
        Me.lblTick345.Y2 = 1.08!
        '
        'lblHour4
        '
        Me.lblHour4.Height = 0.1875!
        Me.lblHour4.HyperLink = Nothing
        Me.lblHour4.Left = 0.4375!
        Me.lblHour4.Name = "lblHour4"
        Me.lblHour4.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour4.Text = "4"
        Me.lblHour4.Top = 1.08!
        Me.lblHour4.Width = 0.375!
        '
        'lblTick5
        '
        Me.lblTick5.Height = 0!
        Me.lblTick5.Left = 0.875!
        Me.lblTick5.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick5.LineWeight = 1.0!
        Me.lblTick5.Name = "lblTick5"
        Me.lblTick5.Top = 1.42!
        Me.lblTick5.Width = 0.3125!
        Me.lblTick5.X1 = 0.875!
        Me.lblTick5.X2 = 1.1875!
        Me.lblTick5.Y1 = 1.42!
        Me.lblTick5.Y2 = 1.42!
        '
        'lblTick415
        '
        Me.lblTick415.Height = 0!
        Me.lblTick415.Left = 1.0!
        Me.lblTick415.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick415.LineWeight = 1.0!
        Me.lblTick415.Name = "lblTick415"
        Me.lblTick415.Top = 1.216!
        Me.lblTick415.Width = 0.1875!
        Me.lblTick415.X1 = 1.0!
        Me.lblTick415.X2 = 1.1875!
        Me.lblTick415.Y1 = 1.216!
        Me.lblTick415.Y2 = 1.216!
        '
        'lblTick430
        '
        Me.lblTick430.Height = 0!
        Me.lblTick430.Left = 1.0!
        Me.lblTick430.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick430.LineWeight = 1.0!
        Me.lblTick430.Name = "lblTick430"
        Me.lblTick430.Top = 1.284!
        Me.lblTick430.Width = 0.1875!
        Me.lblTick430.X1 = 1.0!
        Me.lblTick430.X2 = 1.1875!
        Me.lblTick430.Y1 = 1.284!
        Me.lblTick430.Y2 = 1.284!
        '
        'lblTick445
        '
        Me.lblTick445.Height = 0!
        Me.lblTick445.Left = 1.0!
        Me.lblTick445.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick445.LineWeight = 1.0!
        Me.lblTick445.Name = "lblTick445"
        Me.lblTick445.Top = 1.352!
        Me.lblTick445.Width = 0.1875!
        Me.lblTick445.X1 = 1.0!
        Me.lblTick445.X2 = 1.1875!
        Me.lblTick445.Y1 = 1.352!
        Me.lblTick445.Y2 = 1.352!
        '
        'lblHour5
        '
        Me.lblHour5.Height = 0.1875!
        Me.lblHour5.HyperLink = Nothing
        Me.lblHour5.Left = 0.4375!
        Me.lblHour5.Name = "lblHour5"
        Me.lblHour5.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour5.Text = "5"
        Me.lblHour5.Top = 1.352!
        Me.lblHour5.Width = 0.375!
        '
        'lblTick6
        '
        Me.lblTick6.Height = 0!
        Me.lblTick6.Left = 0.875!
        Me.lblTick6.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick6.LineWeight = 1.0!
        Me.lblTick6.Name = "lblTick6"
        Me.lblTick6.Top = 1.692!
        Me.lblTick6.Width = 0.3125!
        Me.lblTick6.X1 = 0.875!
        Me.lblTick6.X2 = 1.1875!
        Me.lblTick6.Y1 = 1.692!
        Me.lblTick6.Y2 = 1.692!
        '
        'lblTick515
        '
        Me.lblTick515.Height = 0!
        Me.lblTick515.Left = 1.0!
        Me.lblTick515.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick515.LineWeight = 1.0!
        Me.lblTick515.Name = "lblTick515"
        Me.lblTick515.Top = 1.488!
        Me.lblTick515.Width = 0.1875!
        Me.lblTick515.X1 = 1.0!
        Me.lblTick515.X2 = 1.1875!
        Me.lblTick515.Y1 = 1.488!
        Me.lblTick515.Y2 = 1.488!
        '
        'lblTick530
        '
        Me.lblTick530.Height = 0!
        Me.lblTick530.Left = 1.0!
        Me.lblTick530.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick530.LineWeight = 1.0!
        Me.lblTick530.Name = "lblTick530"
        Me.lblTick530.Top = 1.556!
        Me.lblTick530.Width = 0.1875!
        Me.lblTick530.X1 = 1.0!
        Me.lblTick530.X2 = 1.1875!
        Me.lblTick530.Y1 = 1.556!
        Me.lblTick530.Y2 = 1.556!
        '
        'lblTick545
        '
        Me.lblTick545.Height = 0!
        Me.lblTick545.Left = 1.0!
        Me.lblTick545.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick545.LineWeight = 1.0!
        Me.lblTick545.Name = "lblTick545"
        Me.lblTick545.Top = 1.624!
        Me.lblTick545.Width = 0.1875!
        Me.lblTick545.X1 = 1.0!
        Me.lblTick545.X2 = 1.1875!
        Me.lblTick545.Y1 = 1.624!
        Me.lblTick545.Y2 = 1.624!
        '
        'lblHour6
        '
        Me.lblHour6.Height = 0.1875!
        Me.lblHour6.HyperLink = Nothing
        Me.lblHour6.Left = 0.4375!
        Me.lblHour6.Name = "lblHour6"
        Me.lblHour6.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour6.Text = "6"
        Me.lblHour6.Top = 1.624!
        Me.lblHour6.Width = 0.375!
        '
        'lblTick7
        '
        Me.lblTick7.Height = 0!
        Me.lblTick7.Left = 0.875!
        Me.lblTick7.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick7.LineWeight = 1.0!
        Me.lblTick7.Name = "lblTick7"
        Me.lblTick7.Top = 1.964!
        Me.lblTick7.Width = 0.3125!
        Me.lblTick7.X1 = 0.875!
        Me.lblTick7.X2 = 1.1875!
        Me.lblTick7.Y1 = 1.964!
        Me.lblTick7.Y2 = 1.964!
        '
        'lblTick615
        '
        Me.lblTick615.Height = 0!
        Me.lblTick615.Left = 1.0!
        Me.lblTick615.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick615.LineWeight = 1.0!
        Me.lblTick615.Name = "lblTick615"
        Me.lblTick615.Top = 1.76!
        Me.lblTick615.Width = 0.1875!
        Me.lblTick615.X1 = 1.0!
        Me.lblTick615.X2 = 1.1875!
        Me.lblTick615.Y1 = 1.76!
        Me.lblTick615.Y2 = 1.76!
        '
        'lblTick630
        '
        Me.lblTick630.Height = 0!
        Me.lblTick630.Left = 1.0!
        Me.lblTick630.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick630.LineWeight = 1.0!
        Me.lblTick630.Name = "lblTick630"
        Me.lblTick630.Top = 1.828!
        Me.lblTick630.Width = 0.1875!
        Me.lblTick630.X1 = 1.0!
        Me.lblTick630.X2 = 1.1875!
        Me.lblTick630.Y1 = 1.828!
        Me.lblTick630.Y2 = 1.828!
        '
        'lblTick645
        '
        Me.lblTick645.Height = 0!
        Me.lblTick645.Left = 1.0!
        Me.lblTick645.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick645.LineWeight = 1.0!
        Me.lblTick645.Name = "lblTick645"
        Me.lblTick645.Top = 1.896!
        Me.lblTick645.Width = 0.1875!
        Me.lblTick645.X1 = 1.0!
        Me.lblTick645.X2 = 1.1875!
        Me.lblTick645.Y1 = 1.896!
        Me.lblTick645.Y2 = 1.896!
        '
        'lblHour7
        '
        Me.lblHour7.Height = 0.1875!
        Me.lblHour7.HyperLink = Nothing
        Me.lblHour7.Left = 0.4375!
        Me.lblHour7.Name = "lblHour7"
        Me.lblHour7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour7.Text = "7"
        Me.lblHour7.Top = 1.896!
        Me.lblHour7.Width = 0.375!
        '
        'lblTick8
        '
        Me.lblTick8.Height = 0!
        Me.lblTick8.Left = 0.875!
        Me.lblTick8.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick8.LineWeight = 1.0!
        Me.lblTick8.Name = "lblTick8"
        Me.lblTick8.Top = 2.236!
        Me.lblTick8.Width = 0.3125!
        Me.lblTick8.X1 = 0.875!
        Me.lblTick8.X2 = 1.1875!
        Me.lblTick8.Y1 = 2.236!
        Me.lblTick8.Y2 = 2.236!
        '
        'lblTick715
        '
        Me.lblTick715.Height = 0!
        Me.lblTick715.Left = 1.0!
        Me.lblTick715.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick715.LineWeight = 1.0!
        Me.lblTick715.Name = "lblTick715"
        Me.lblTick715.Top = 2.032!
        Me.lblTick715.Width = 0.1875!
        Me.lblTick715.X1 = 1.0!
        Me.lblTick715.X2 = 1.1875!
        Me.lblTick715.Y1 = 2.032!
        Me.lblTick715.Y2 = 2.032!
        '
        'lblTick730
        '
        Me.lblTick730.Height = 0!
        Me.lblTick730.Left = 1.0!
        Me.lblTick730.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick730.LineWeight = 1.0!
        Me.lblTick730.Name = "lblTick730"
        Me.lblTick730.Top = 2.1!
        Me.lblTick730.Width = 0.1875!
        Me.lblTick730.X1 = 1.0!
        Me.lblTick730.X2 = 1.1875!
        Me.lblTick730.Y1 = 2.1!
        Me.lblTick730.Y2 = 2.1!
        '
        'lblTick745
        '
        Me.lblTick745.Height = 0!
        Me.lblTick745.Left = 1.0!
        Me.lblTick745.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick745.LineWeight = 1.0!
        Me.lblTick745.Name = "lblTick745"
        Me.lblTick745.Top = 2.168!
        Me.lblTick745.Width = 0.1875!
        Me.lblTick745.X1 = 1.0!
        Me.lblTick745.X2 = 1.1875!
        Me.lblTick745.Y1 = 2.168!
        Me.lblTick745.Y2 = 2.168!
        '
        'lblHour8
        '
        Me.lblHour8.Height = 0.1875!
        Me.lblHour8.HyperLink = Nothing
        Me.lblHour8.Left = 0.4375!
        Me.lblHour8.Name = "lblHour8"
        Me.lblHour8.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour8.Text = "8"
        Me.lblHour8.Top = 2.168!
        Me.lblHour8.Width = 0.375!
        '
        'lblTick9
        '
        Me.lblTick9.Height = 0!
        Me.lblTick9.Left = 0.875!
        Me.lblTick9.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick9.LineWeight = 1.0!
        Me.lblTick9.Name = "lblTick9"
        Me.lblTick9.Top = 2.508!
        Me.lblTick9.Width = 0.3125!
        Me.lblTick9.X1 = 0.875!
        Me.lblTick9.X2 = 1.1875!
        Me.lblTick9.Y1 = 2.508!
        Me.lblTick9.Y2 = 2.508!
        '
        'lblTick815
        '
        Me.lblTick815.Height = 0!
        Me.lblTick815.Left = 1.0!
        Me.lblTick815.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick815.LineWeight = 1.0!
        Me.lblTick815.Name = "lblTick815"
        Me.lblTick815.Top = 2.304!
        Me.lblTick815.Width = 0.1875!
        Me.lblTick815.X1 = 1.0!
        Me.lblTick815.X2 = 1.1875!
        Me.lblTick815.Y1 = 2.304!
        Me.lblTick815.Y2 = 2.304!
        '
        'lblTick830
        '
        Me.lblTick830.Height = 0!
        Me.lblTick830.Left = 1.0!
        Me.lblTick830.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick830.LineWeight = 1.0!
        Me.lblTick830.Name = "lblTick830"
        Me.lblTick830.Top = 2.372!
        Me.lblTick830.Width = 0.1875!
        Me.lblTick830.X1 = 1.0!
        Me.lblTick830.X2 = 1.1875!
        Me.lblTick830.Y1 = 2.372!
        Me.lblTick830.Y2 = 2.372!
        '
        'lblTick845
        '
        Me.lblTick845.Height = 0!
        Me.lblTick845.Left = 1.0!
        Me.lblTick845.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick845.LineWeight = 1.0!
        Me.lblTick845.Name = "lblTick845"
        Me.lblTick845.Top = 2.44!
        Me.lblTick845.Width = 0.1875!
        Me.lblTick845.X1 = 1.0!
        Me.lblTick845.X2 = 1.1875!
        Me.lblTick845.Y1 = 2.44!
        Me.lblTick845.Y2 = 2.44!
        '
        'lblHour9
        '
        Me.lblHour9.Height = 0.1875!
        Me.lblHour9.HyperLink = Nothing
        Me.lblHour9.Left = 0.4375!
        Me.lblHour9.Name = "lblHour9"
        Me.lblHour9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour9.Text = "9"
        Me.lblHour9.Top = 2.44!
        Me.lblHour9.Width = 0.375!
        '
        'lblTick10
        '
        Me.lblTick10.Height = 0!
        Me.lblTick10.Left = 0.875!
        Me.lblTick10.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick10.LineWeight = 1.0!
        Me.lblTick10.Name = "lblTick10"
        Me.lblTick10.Top = 2.78!
        Me.lblTick10.Width = 0.3125!
        Me.lblTick10.X1 = 0.875!
        Me.lblTick10.X2 = 1.1875!
        Me.lblTick10.Y1 = 2.78!
        Me.lblTick10.Y2 = 2.78!
        '
        'lblTick915
        '
        Me.lblTick915.Height = 0!
        Me.lblTick915.Left = 1.0!
        Me.lblTick915.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick915.LineWeight = 1.0!
        Me.lblTick915.Name = "lblTick915"
        Me.lblTick915.Top = 2.576!
        Me.lblTick915.Width = 0.1875!
        Me.lblTick915.X1 = 1.0!
        Me.lblTick915.X2 = 1.1875!
        Me.lblTick915.Y1 = 2.576!
        Me.lblTick915.Y2 = 2.576!
        '
        'lblTick930
        '
        Me.lblTick930.Height = 0!
        Me.lblTick930.Left = 1.0!
        Me.lblTick930.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick930.LineWeight = 1.0!
        Me.lblTick930.Name = "lblTick930"
        Me.lblTick930.Top = 2.644!
        Me.lblTick930.Width = 0.1875!
        Me.lblTick930.X1 = 1.0!
        Me.lblTick930.X2 = 1.1875!
        Me.lblTick930.Y1 = 2.644!
        Me.lblTick930.Y2 = 2.644!
        '
        'lblTick945
        '
        Me.lblTick945.Height = 0!
        Me.lblTick945.Left = 1.0!
        Me.lblTick945.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick945.LineWeight = 1.0!
        Me.lblTick945.Name = "lblTick945"
        Me.lblTick945.Top = 2.712!
        Me.lblTick945.Width = 0.1875!
        Me.lblTick945.X1 = 1.0!
        Me.lblTick945.X2 = 1.1875!
        Me.lblTick945.Y1 = 2.712!
        Me.lblTick945.Y2 = 2.712!
        '
        'lblHour10
        '
        Me.lblHour10.Height = 0.1875!
        Me.lblHour10.HyperLink = Nothing
        Me.lblHour10.Left = 0.4375!
        Me.lblHour10.Name = "lblHour10"
        Me.lblHour10.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour10.Text = "10"
        Me.lblHour10.Top = 2.712!
        Me.lblHour10.Width = 0.375!
        '
        'lblTick11
        '
        Me.lblTick11.Height = 0!
        Me.lblTick11.Left = 0.875!
        Me.lblTick11.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick11.LineWeight = 1.0!
        Me.lblTick11.Name = "lblTick11"
        Me.lblTick11.Top = 3.052!
        Me.lblTick11.Width = 0.3125!
        Me.lblTick11.X1 = 0.875!
        Me.lblTick11.X2 = 1.1875!
        Me.lblTick11.Y1 = 3.052!
        Me.lblTick11.Y2 = 3.052!
        '
        'lblTick1015
        '
        Me.lblTick1015.Height = 0!
        Me.lblTick1015.Left = 1.0!
        Me.lblTick1015.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1015.LineWeight = 1.0!
        Me.lblTick1015.Name = "lblTick1015"
        Me.lblTick1015.Top = 2.848!
        Me.lblTick1015.Width = 0.1875!
        Me.lblTick1015.X1 = 1.0!
        Me.lblTick1015.X2 = 1.1875!
        Me.lblTick1015.Y1 = 2.848!
        Me.lblTick1015.Y2 = 2.848!
        '
        'lblTick1030
        '
        Me.lblTick1030.Height = 0!
        Me.lblTick1030.Left = 1.0!
        Me.lblTick1030.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1030.LineWeight = 1.0!
        Me.lblTick1030.Name = "lblTick1030"
        Me.lblTick1030.Top = 2.916!
        Me.lblTick1030.Width = 0.1875!
        Me.lblTick1030.X1 = 1.0!
        Me.lblTick1030.X2 = 1.1875!
        Me.lblTick1030.Y1 = 2.916!
        Me.lblTick1030.Y2 = 2.916!
        '
        'lblTick1045
        '
        Me.lblTick1045.Height = 0!
        Me.lblTick1045.Left = 1.0!
        Me.lblTick1045.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1045.LineWeight = 1.0!
        Me.lblTick1045.Name = "lblTick1045"
        Me.lblTick1045.Top = 2.984!
        Me.lblTick1045.Width = 0.1875!
        Me.lblTick1045.X1 = 1.0!
        Me.lblTick1045.X2 = 1.1875!
        Me.lblTick1045.Y1 = 2.984!
        Me.lblTick1045.Y2 = 2.984!
        '
        'lblHour11
        '
        Me.lblHour11.Height = 0.1875!
        Me.lblHour11.HyperLink = Nothing
        Me.lblHour11.Left = 0.4375!
        Me.lblHour11.Name = "lblHour11"
        Me.lblHour11.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour11.Text = "11"
        Me.lblHour11.Top = 2.984!
        Me.lblHour11.Width = 0.375!
        '
        'lblTick12
        '
        Me.lblTick12.Height = 0!
        Me.lblTick12.Left = 0.875!
        Me.lblTick12.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick12.LineWeight = 1.0!
        Me.lblTick12.Name = "lblTick12"
        Me.lblTick12.Top = 3.324!
        Me.lblTick12.Width = 0.3125!
        Me.lblTick12.X1 = 0.875!
        Me.lblTick12.X2 = 1.1875!
        Me.lblTick12.Y1 = 3.324!
        Me.lblTick12.Y2 = 3.324!
        '
        'lblTick1115
        '
        Me.lblTick1115.Height = 0!
        Me.lblTick1115.Left = 1.0!
        Me.lblTick1115.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1115.LineWeight = 1.0!
        Me.lblTick1115.Name = "lblTick1115"
        Me.lblTick1115.Top = 3.12!
        Me.lblTick1115.Width = 0.1875!
        Me.lblTick1115.X1 = 1.0!
        Me.lblTick1115.X2 = 1.1875!
        Me.lblTick1115.Y1 = 3.12!
        Me.lblTick1115.Y2 = 3.12!
        '
        'lblTick1130
        '
        Me.lblTick1130.Height = 0!
        Me.lblTick1130.Left = 1.0!
        Me.lblTick1130.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1130.LineWeight = 1.0!
        Me.lblTick1130.Name = "lblTick1130"
        Me.lblTick1130.Top = 3.188!
        Me.lblTick1130.Width = 0.1875!
        Me.lblTick1130.X1 = 1.0!
        Me.lblTick1130.X2 = 1.1875!
        Me.lblTick1130.Y1 = 3.188!
        Me.lblTick1130.Y2 = 3.188!
        '
        'lblTick1145
        '
        Me.lblTick1145.Height = 0!
        Me.lblTick1145.Left = 1.0!
        Me.lblTick1145.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1145.LineWeight = 1.0!
        Me.lblTick1145.Name = "lblTick1145"
        Me.lblTick1145.Top = 3.256!
        Me.lblTick1145.Width = 0.1875!
        Me.lblTick1145.X1 = 1.0!
        Me.lblTick1145.X2 = 1.1875!
        Me.lblTick1145.Y1 = 3.256!
        Me.lblTick1145.Y2 = 3.256!
        '
        'lblHour12
        '
        Me.lblHour12.Height = 0.1875!
        Me.lblHour12.HyperLink = Nothing
        Me.lblHour12.Left = 0.4375!
        Me.lblHour12.Name = "lblHour12"
        Me.lblHour12.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour12.Text = "12p"
        Me.lblHour12.Top = 3.256!
        Me.lblHour12.Width = 0.375!
        '
        'lblTick13
        '
        Me.lblTick13.Height = 0!
        Me.lblTick13.Left = 0.875!
        Me.lblTick13.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick13.LineWeight = 1.0!
        Me.lblTick13.Name = "lblTick13"
        Me.lblTick13.Top = 3.596!
        Me.lblTick13.Width = 0.3125!
        Me.lblTick13.X1 = 0.875!
        Me.lblTick13.X2 = 1.1875!
        Me.lblTick13.Y1 = 3.596!
        Me.lblTick13.Y2 = 3.596!
        '
        'lblTick1215
        '
        Me.lblTick1215.Height = 0!
        Me.lblTick1215.Left = 1.0!
        Me.lblTick1215.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1215.LineWeight = 1.0!
        Me.lblTick1215.Name = "lblTick1215"
        Me.lblTick1215.Top = 3.392!
        Me.lblTick1215.Width = 0.1875!
        Me.lblTick1215.X1 = 1.0!
        Me.lblTick1215.X2 = 1.1875!
        Me.lblTick1215.Y1 = 3.392!
        Me.lblTick1215.Y2 = 3.392!
        '
        'lblTick1230
        '
        Me.lblTick1230.Height = 0!
        Me.lblTick1230.Left = 1.0!
        Me.lblTick1230.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1230.LineWeight = 1.0!
        Me.lblTick1230.Name = "lblTick1230"
        Me.lblTick1230.Top = 3.46!
        Me.lblTick1230.Width = 0.1875!
        Me.lblTick1230.X1 = 1.0!
        Me.lblTick1230.X2 = 1.1875!
        Me.lblTick1230.Y1 = 3.46!
        Me.lblTick1230.Y2 = 3.46!
        '
        'lblTick1245
        '
        Me.lblTick1245.Height = 0!
        Me.lblTick1245.Left = 1.0!
        Me.lblTick1245.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1245.LineWeight = 1.0!
        Me.lblTick1245.Name = "lblTick1245"
        Me.lblTick1245.Top = 3.528!
        Me.lblTick1245.Width = 0.1875!
        Me.lblTick1245.X1 = 1.0!
        Me.lblTick1245.X2 = 1.1875!
        Me.lblTick1245.Y1 = 3.528!
        Me.lblTick1245.Y2 = 3.528!
        '
        'lblHour13
        '
        Me.lblHour13.Height = 0.1875!
        Me.lblHour13.HyperLink = Nothing
        Me.lblHour13.Left = 0.4375!
        Me.lblHour13.Name = "lblHour13"
        Me.lblHour13.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour13.Text = "1"
        Me.lblHour13.Top = 3.528!
        Me.lblHour13.Width = 0.375!
        '
        'lblTick14
        '
        Me.lblTick14.Height = 0!
        Me.lblTick14.Left = 0.875!
        Me.lblTick14.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick14.LineWeight = 1.0!
        Me.lblTick14.Name = "lblTick14"
        Me.lblTick14.Top = 3.868!
        Me.lblTick14.Width = 0.3125!
        Me.lblTick14.X1 = 0.875!
        Me.lblTick14.X2 = 1.1875!
        Me.lblTick14.Y1 = 3.868!
        Me.lblTick14.Y2 = 3.868!
        '
        'lblTick1315
        '
        Me.lblTick1315.Height = 0!
        Me.lblTick1315.Left = 1.0!
        Me.lblTick1315.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1315.LineWeight = 1.0!
        Me.lblTick1315.Name = "lblTick1315"
        Me.lblTick1315.Top = 3.664!
        Me.lblTick1315.Width = 0.1875!
        Me.lblTick1315.X1 = 1.0!
        Me.lblTick1315.X2 = 1.1875!
        Me.lblTick1315.Y1 = 3.664!
        Me.lblTick1315.Y2 = 3.664!
        '
        'lblTick1330
        '
        Me.lblTick1330.Height = 0!
        Me.lblTick1330.Left = 1.0!
        Me.lblTick1330.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1330.LineWeight = 1.0!
        Me.lblTick1330.Name = "lblTick1330"
        Me.lblTick1330.Top = 3.732!
        Me.lblTick1330.Width = 0.1875!
        Me.lblTick1330.X1 = 1.0!
        Me.lblTick1330.X2 = 1.1875!
        Me.lblTick1330.Y1 = 3.732!
        Me.lblTick1330.Y2 = 3.732!
        '
        'lblTick1345
        '
        Me.lblTick1345.Height = 0!
        Me.lblTick1345.Left = 1.0!
        Me.lblTick1345.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1345.LineWeight = 1.0!
        Me.lblTick1345.Name = "lblTick1345"
        Me.lblTick1345.Top = 3.8!
        Me.lblTick1345.Width = 0.1875!
        Me.lblTick1345.X1 = 1.0!
        Me.lblTick1345.X2 = 1.1875!
        Me.lblTick1345.Y1 = 3.8!
        Me.lblTick1345.Y2 = 3.8!
        '
        'lblHour14
        '
        Me.lblHour14.Height = 0.1875!
        Me.lblHour14.HyperLink = Nothing
        Me.lblHour14.Left = 0.4375!
        Me.lblHour14.Name = "lblHour14"
        Me.lblHour14.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour14.Text = "2"
        Me.lblHour14.Top = 3.8!
        Me.lblHour14.Width = 0.375!
        '
        'lblTick15
        '
        Me.lblTick15.Height = 0!
        Me.lblTick15.Left = 0.875!
        Me.lblTick15.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick15.LineWeight = 1.0!
        Me.lblTick15.Name = "lblTick15"
        Me.lblTick15.Top = 4.14!
        Me.lblTick15.Width = 0.3125!
        Me.lblTick15.X1 = 0.875!
        Me.lblTick15.X2 = 1.1875!
        Me.lblTick15.Y1 = 4.14!
        Me.lblTick15.Y2 = 4.14!
        '
        'lblTick1415
        '
        Me.lblTick1415.Height = 0!
        Me.lblTick1415.Left = 1.0!
        Me.lblTick1415.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1415.LineWeight = 1.0!
        Me.lblTick1415.Name = "lblTick1415"
        Me.lblTick1415.Top = 3.936!
        Me.lblTick1415.Width = 0.1875!
        Me.lblTick1415.X1 = 1.0!
        Me.lblTick1415.X2 = 1.1875!
        Me.lblTick1415.Y1 = 3.936!
        Me.lblTick1415.Y2 = 3.936!
        '
        'lblTick1430
        '
        Me.lblTick1430.Height = 0!
        Me.lblTick1430.Left = 1.0!
        Me.lblTick1430.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1430.LineWeight = 1.0!
        Me.lblTick1430.Name = "lblTick1430"
        Me.lblTick1430.Top = 4.004!
        Me.lblTick1430.Width = 0.1875!
        Me.lblTick1430.X1 = 1.0!
        Me.lblTick1430.X2 = 1.1875!
        Me.lblTick1430.Y1 = 4.004!
        Me.lblTick1430.Y2 = 4.004!
        '
        'lblTick1445
        '
        Me.lblTick1445.Height = 0!
        Me.lblTick1445.Left = 1.0!
        Me.lblTick1445.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1445.LineWeight = 1.0!
        Me.lblTick1445.Name = "lblTick1445"
        Me.lblTick1445.Top = 4.072!
        Me.lblTick1445.Width = 0.1875!
        Me.lblTick1445.X1 = 1.0!
        Me.lblTick1445.X2 = 1.1875!
        Me.lblTick1445.Y1 = 4.072!
        Me.lblTick1445.Y2 = 4.072!
        '
        'lblHour15
        '
        Me.lblHour15.Height = 0.1875!
        Me.lblHour15.HyperLink = Nothing
        Me.lblHour15.Left = 0.4375!
        Me.lblHour15.Name = "lblHour15"
        Me.lblHour15.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour15.Text = "3"
        Me.lblHour15.Top = 4.072!
        Me.lblHour15.Width = 0.375!
        '
        'lblTick16
        '
        Me.lblTick16.Height = 0!
        Me.lblTick16.Left = 0.875!
        Me.lblTick16.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick16.LineWeight = 1.0!
        Me.lblTick16.Name = "lblTick16"
        Me.lblTick16.Top = 4.412!
        Me.lblTick16.Width = 0.3125!
        Me.lblTick16.X1 = 0.875!
        Me.lblTick16.X2 = 1.1875!
        Me.lblTick16.Y1 = 4.412!
        Me.lblTick16.Y2 = 4.412!
        '
        'lblTick1515
        '
        Me.lblTick1515.Height = 0!
        Me.lblTick1515.Left = 1.0!
        Me.lblTick1515.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1515.LineWeight = 1.0!
        Me.lblTick1515.Name = "lblTick1515"
        Me.lblTick1515.Top = 4.208!
        Me.lblTick1515.Width = 0.1875!
        Me.lblTick1515.X1 = 1.0!
        Me.lblTick1515.X2 = 1.1875!
        Me.lblTick1515.Y1 = 4.208!
        Me.lblTick1515.Y2 = 4.208!
        '
        'lblTick1530
        '
        Me.lblTick1530.Height = 0!
        Me.lblTick1530.Left = 1.0!
        Me.lblTick1530.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1530.LineWeight = 1.0!
        Me.lblTick1530.Name = "lblTick1530"
        Me.lblTick1530.Top = 4.276!
        Me.lblTick1530.Width = 0.1875!
        Me.lblTick1530.X1 = 1.0!
        Me.lblTick1530.X2 = 1.1875!
        Me.lblTick1530.Y1 = 4.276!
        Me.lblTick1530.Y2 = 4.276!
        '
        'lblTick1545
        '
        Me.lblTick1545.Height = 0!
        Me.lblTick1545.Left = 1.0!
        Me.lblTick1545.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1545.LineWeight = 1.0!
        Me.lblTick1545.Name = "lblTick1545"
        Me.lblTick1545.Top = 4.344!
        Me.lblTick1545.Width = 0.1875!
        Me.lblTick1545.X1 = 1.0!
        Me.lblTick1545.X2 = 1.1875!
        Me.lblTick1545.Y1 = 4.344!
        Me.lblTick1545.Y2 = 4.344!
        '
        'lblHour16
        '
        Me.lblHour16.Height = 0.1875!
        Me.lblHour16.HyperLink = Nothing
        Me.lblHour16.Left = 0.4375!
        Me.lblHour16.Name = "lblHour16"
        Me.lblHour16.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour16.Text = "4"
        Me.lblHour16.Top = 4.344!
        Me.lblHour16.Width = 0.375!
        '
        'lblTick17
        '
        Me.lblTick17.Height = 0!
        Me.lblTick17.Left = 0.875!
        Me.lblTick17.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick17.LineWeight = 1.0!
        Me.lblTick17.Name = "lblTick17"
        Me.lblTick17.Top = 4.684!
        Me.lblTick17.Width = 0.3125!
        Me.lblTick17.X1 = 0.875!
        Me.lblTick17.X2 = 1.1875!
        Me.lblTick17.Y1 = 4.684!
        Me.lblTick17.Y2 = 4.684!
        '
        'lblTick1615
        '
        Me.lblTick1615.Height = 0!
        Me.lblTick1615.Left = 1.0!
        Me.lblTick1615.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1615.LineWeight = 1.0!
        Me.lblTick1615.Name = "lblTick1615"
        Me.lblTick1615.Top = 4.48!
        Me.lblTick1615.Width = 0.1875!
        Me.lblTick1615.X1 = 1.0!
        Me.lblTick1615.X2 = 1.1875!
        Me.lblTick1615.Y1 = 4.48!
        Me.lblTick1615.Y2 = 4.48!
        '
        'lblTick1630
        '
        Me.lblTick1630.Height = 0!
        Me.lblTick1630.Left = 1.0!
        Me.lblTick1630.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1630.LineWeight = 1.0!
        Me.lblTick1630.Name = "lblTick1630"
        Me.lblTick1630.Top = 4.548!
        Me.lblTick1630.Width = 0.1875!
        Me.lblTick1630.X1 = 1.0!
        Me.lblTick1630.X2 = 1.1875!
        Me.lblTick1630.Y1 = 4.548!
        Me.lblTick1630.Y2 = 4.548!
        '
        'lblTick1645
        '
        Me.lblTick1645.Height = 0!
        Me.lblTick1645.Left = 1.0!
        Me.lblTick1645.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1645.LineWeight = 1.0!
        Me.lblTick1645.Name = "lblTick1645"
        Me.lblTick1645.Top = 4.616!
        Me.lblTick1645.Width = 0.1875!
        Me.lblTick1645.X1 = 1.0!
        Me.lblTick1645.X2 = 1.1875!
        Me.lblTick1645.Y1 = 4.616!
        Me.lblTick1645.Y2 = 4.616!
        '
        'lblHour17
        '
        Me.lblHour17.Height = 0.1875!
        Me.lblHour17.HyperLink = Nothing
        Me.lblHour17.Left = 0.4375!
        Me.lblHour17.Name = "lblHour17"
        Me.lblHour17.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour17.Text = "5"
        Me.lblHour17.Top = 4.616!
        Me.lblHour17.Width = 0.375!
        '
        'lblTick18
        '
        Me.lblTick18.Height = 0!
        Me.lblTick18.Left = 0.875!
        Me.lblTick18.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick18.LineWeight = 1.0!
        Me.lblTick18.Name = "lblTick18"
        Me.lblTick18.Top = 4.956!
        Me.lblTick18.Width = 0.3125!
        Me.lblTick18.X1 = 0.875!
        Me.lblTick18.X2 = 1.1875!
        Me.lblTick18.Y1 = 4.956!
        Me.lblTick18.Y2 = 4.956!
        '
        'lblTick1715
        '
        Me.lblTick1715.Height = 0!
        Me.lblTick1715.Left = 1.0!
        Me.lblTick1715.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1715.LineWeight = 1.0!
        Me.lblTick1715.Name = "lblTick1715"
        Me.lblTick1715.Top = 4.752!
        Me.lblTick1715.Width = 0.1875!
        Me.lblTick1715.X1 = 1.0!
        Me.lblTick1715.X2 = 1.1875!
        Me.lblTick1715.Y1 = 4.752!
        Me.lblTick1715.Y2 = 4.752!
        '
        'lblTick1730
        '
        Me.lblTick1730.Height = 0!
        Me.lblTick1730.Left = 1.0!
        Me.lblTick1730.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1730.LineWeight = 1.0!
        Me.lblTick1730.Name = "lblTick1730"
        Me.lblTick1730.Top = 4.82!
        Me.lblTick1730.Width = 0.1875!
        Me.lblTick1730.X1 = 1.0!
        Me.lblTick1730.X2 = 1.1875!
        Me.lblTick1730.Y1 = 4.82!
        Me.lblTick1730.Y2 = 4.82!
        '
        'lblTick1745
        '
        Me.lblTick1745.Height = 0!
        Me.lblTick1745.Left = 1.0!
        Me.lblTick1745.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1745.LineWeight = 1.0!
        Me.lblTick1745.Name = "lblTick1745"
        Me.lblTick1745.Top = 4.888!
        Me.lblTick1745.Width = 0.1875!
        Me.lblTick1745.X1 = 1.0!
        Me.lblTick1745.X2 = 1.1875!
        Me.lblTick1745.Y1 = 4.888!
        Me.lblTick1745.Y2 = 4.888!
        '
        'lblHour18
        '
        Me.lblHour18.Height = 0.1875!
        Me.lblHour18.HyperLink = Nothing
        Me.lblHour18.Left = 0.4375!
        Me.lblHour18.Name = "lblHour18"
        Me.lblHour18.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour18.Text = "6"
        Me.lblHour18.Top = 4.888!
        Me.lblHour18.Width = 0.375!
        '
        'lblTick19
        '
        Me.lblTick19.Height = 0!
        Me.lblTick19.Left = 0.875!
        Me.lblTick19.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick19.LineWeight = 1.0!
        Me.lblTick19.Name = "lblTick19"
        Me.lblTick19.Top = 5.228!
        Me.lblTick19.Width = 0.3125!
        Me.lblTick19.X1 = 0.875!
        Me.lblTick19.X2 = 1.1875!
        Me.lblTick19.Y1 = 5.228!
        Me.lblTick19.Y2 = 5.228!
        '
        'lblTick1815
        '
        Me.lblTick1815.Height = 0!
        Me.lblTick1815.Left = 1.0!
        Me.lblTick1815.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1815.LineWeight = 1.0!
        Me.lblTick1815.Name = "lblTick1815"
        Me.lblTick1815.Top = 5.024!
        Me.lblTick1815.Width = 0.1875!
        Me.lblTick1815.X1 = 1.0!
        Me.lblTick1815.X2 = 1.1875!
        Me.lblTick1815.Y1 = 5.024!
        Me.lblTick1815.Y2 = 5.024!
        '
        'lblTick1830
        '
        Me.lblTick1830.Height = 0!
        Me.lblTick1830.Left = 1.0!
        Me.lblTick1830.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1830.LineWeight = 1.0!
        Me.lblTick1830.Name = "lblTick1830"
        Me.lblTick1830.Top = 5.092!
        Me.lblTick1830.Width = 0.1875!
        Me.lblTick1830.X1 = 1.0!
        Me.lblTick1830.X2 = 1.1875!
        Me.lblTick1830.Y1 = 5.092!
        Me.lblTick1830.Y2 = 5.092!
        '
        'lblTick1845
        '
        Me.lblTick1845.Height = 0!
        Me.lblTick1845.Left = 1.0!
        Me.lblTick1845.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1845.LineWeight = 1.0!
        Me.lblTick1845.Name = "lblTick1845"
        Me.lblTick1845.Top = 5.16!
        Me.lblTick1845.Width = 0.1875!
        Me.lblTick1845.X1 = 1.0!
        Me.lblTick1845.X2 = 1.1875!
        Me.lblTick1845.Y1 = 5.16!
        Me.lblTick1845.Y2 = 5.16!
        '
        'lblHour19
        '
        Me.lblHour19.Height = 0.1875!
        Me.lblHour19.HyperLink = Nothing
        Me.lblHour19.Left = 0.4375!
        Me.lblHour19.Name = "lblHour19"
        Me.lblHour19.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour19.Text = "7"
        Me.lblHour19.Top = 5.16!
        Me.lblHour19.Width = 0.375!
        '
        'lblTick20
        '
        Me.lblTick20.Height = 0!
        Me.lblTick20.Left = 0.875!
        Me.lblTick20.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick20.LineWeight = 1.0!
        Me.lblTick20.Name = "lblTick20"
        Me.lblTick20.Top = 5.5!
        Me.lblTick20.Width = 0.3125!
        Me.lblTick20.X1 = 0.875!
        Me.lblTick20.X2 = 1.1875!
        Me.lblTick20.Y1 = 5.5!
        Me.lblTick20.Y2 = 5.5!
        '
        'lblTick1915
        '
        Me.lblTick1915.Height = 0!
        Me.lblTick1915.Left = 1.0!
        Me.lblTick1915.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1915.LineWeight = 1.0!
        Me.lblTick1915.Name = "lblTick1915"
        Me.lblTick1915.Top = 5.296!
        Me.lblTick1915.Width = 0.1875!
        Me.lblTick1915.X1 = 1.0!
        Me.lblTick1915.X2 = 1.1875!
        Me.lblTick1915.Y1 = 5.296!
        Me.lblTick1915.Y2 = 5.296!
        '
        'lblTick1930
        '
        Me.lblTick1930.Height = 0!
        Me.lblTick1930.Left = 1.0!
        Me.lblTick1930.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1930.LineWeight = 1.0!
        Me.lblTick1930.Name = "lblTick1930"
        Me.lblTick1930.Top = 5.364!
        Me.lblTick1930.Width = 0.1875!
        Me.lblTick1930.X1 = 1.0!
        Me.lblTick1930.X2 = 1.1875!
        Me.lblTick1930.Y1 = 5.364!
        Me.lblTick1930.Y2 = 5.364!
        '
        'lblTick1945
        '
        Me.lblTick1945.Height = 0!
        Me.lblTick1945.Left = 1.0!
        Me.lblTick1945.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1945.LineWeight = 1.0!
        Me.lblTick1945.Name = "lblTick1945"
        Me.lblTick1945.Top = 5.432!
        Me.lblTick1945.Width = 0.1875!
        Me.lblTick1945.X1 = 1.0!
        Me.lblTick1945.X2 = 1.1875!
        Me.lblTick1945.Y1 = 5.432!
        Me.lblTick1945.Y2 = 5.432!
        '
        'lblHour20
        '
        Me.lblHour20.Height = 0.1875!
        Me.lblHour20.HyperLink = Nothing
        Me.lblHour20.Left = 0.4375!
        Me.lblHour20.Name = "lblHour20"
        Me.lblHour20.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour20.Text = "8"
        Me.lblHour20.Top = 5.432!
        Me.lblHour20.Width = 0.375!
        '
        'lblTick21
        '
        Me.lblTick21.Height = 0!
        Me.lblTick21.Left = 0.875!
        Me.lblTick21.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick21.LineWeight = 1.0!
        Me.lblTick21.Name = "lblTick21"
        Me.lblTick21.Top = 5.772!
        Me.lblTick21.Width = 0.3125!
        Me.lblTick21.X1 = 0.875!
        Me.lblTick21.X2 = 1.1875!
        Me.lblTick21.Y1 = 5.772!
        Me.lblTick21.Y2 = 5.772!
        '
        'lblTick2015
        '
        Me.lblTick2015.Height = 0!
        Me.lblTick2015.Left = 1.0!
        Me.lblTick2015.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2015.LineWeight = 1.0!
        Me.lblTick2015.Name = "lblTick2015"
        Me.lblTick2015.Top = 5.568!
        Me.lblTick2015.Width = 0.1875!
        Me.lblTick2015.X1 = 1.0!
        Me.lblTick2015.X2 = 1.1875!
        Me.lblTick2015.Y1 = 5.568!
        Me.lblTick2015.Y2 = 5.568!
        '
        'lblTick2030
        '
        Me.lblTick2030.Height = 0!
        Me.lblTick2030.Left = 1.0!
        Me.lblTick2030.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2030.LineWeight = 1.0!
        Me.lblTick2030.Name = "lblTick2030"
        Me.lblTick2030.Top = 5.636!
        Me.lblTick2030.Width = 0.1875!
        Me.lblTick2030.X1 = 1.0!
        Me.lblTick2030.X2 = 1.1875!
        Me.lblTick2030.Y1 = 5.636!
        Me.lblTick2030.Y2 = 5.636!
        '
        'lblTick2045
        '
        Me.lblTick2045.Height = 0!
        Me.lblTick2045.Left = 1.0!
        Me.lblTick2045.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2045.LineWeight = 1.0!
        Me.lblTick2045.Name = "lblTick2045"
        Me.lblTick2045.Top = 5.704!
        Me.lblTick2045.Width = 0.1875!
        Me.lblTick2045.X1 = 1.0!
        Me.lblTick2045.X2 = 1.1875!
        Me.lblTick2045.Y1 = 5.704!
        Me.lblTick2045.Y2 = 5.704!
        '
        'lblHour21
        '
        Me.lblHour21.Height = 0.1875!
        Me.lblHour21.HyperLink = Nothing
        Me.lblHour21.Left = 0.4375!
        Me.lblHour21.Name = "lblHour21"
        Me.lblHour21.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour21.Text = "9"
        Me.lblHour21.Top = 5.704!
        Me.lblHour21.Width = 0.375!
        '
        'lblTick22
        '
        Me.lblTick22.Height = 0!
        Me.lblTick22.Left = 0.875!
        Me.lblTick22.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick22.LineWeight = 1.0!
        Me.lblTick22.Name = "lblTick22"
        Me.lblTick22.Top = 6.0492!
        Me.lblTick22.Width = 0.3125!
        Me.lblTick22.X1 = 0.875!
        Me.lblTick22.X2 = 1.1875!
        Me.lblTick22.Y1 = 6.0492!
        Me.lblTick22.Y2 = 6.0492!
        '
        'lblTick2115
        '
        Me.lblTick2115.Height = 0!
        Me.lblTick2115.Left = 1.0!
        Me.lblTick2115.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2115.LineWeight = 1.0!
        Me.lblTick2115.Name = "lblTick2115"
        Me.lblTick2115.Top = 5.84!
        Me.lblTick2115.Width = 0.1875!
        Me.lblTick2115.X1 = 1.0!
        Me.lblTick2115.X2 = 1.1875!
        Me.lblTick2115.Y1 = 5.84!
        Me.lblTick2115.Y2 = 5.84!
        '
        'lblTick2130
        '
        Me.lblTick2130.Height = 0!
        Me.lblTick2130.Left = 1.0!
        Me.lblTick2130.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2130.LineWeight = 1.0!
        Me.lblTick2130.Name = "lblTick2130"
        Me.lblTick2130.Top = 5.908!
        Me.lblTick2130.Width = 0.1875!
        Me.lblTick2130.X1 = 1.0!
        Me.lblTick2130.X2 = 1.1875!
        Me.lblTick2130.Y1 = 5.908!
        Me.lblTick2130.Y2 = 5.908!
        '
        'lblTick2145
        '
        Me.lblTick2145.Height = 0!
        Me.lblTick2145.Left = 1.0!
        Me.lblTick2145.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2145.LineWeight = 1.0!
        Me.lblTick2145.Name = "lblTick2145"
        Me.lblTick2145.Top = 5.976!
        Me.lblTick2145.Width = 0.1875!
        Me.lblTick2145.X1 = 1.0!
        Me.lblTick2145.X2 = 1.1875!
        Me.lblTick2145.Y1 = 5.976!
        Me.lblTick2145.Y2 = 5.976!
        '
        'lblHour22
        '
        Me.lblHour22.Height = 0.1875!
        Me.lblHour22.HyperLink = Nothing
        Me.lblHour22.Left = 0.4375!
        Me.lblHour22.Name = "lblHour22"
        Me.lblHour22.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour22.Text = "10"
        Me.lblHour22.Top = 5.976!
        Me.lblHour22.Width = 0.375!
        '
        'lblTick23
        '
        Me.lblTick23.Height = 0!
        Me.lblTick23.Left = 0.875!
        Me.lblTick23.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick23.LineWeight = 1.0!
        Me.lblTick23.Name = "lblTick23"
        Me.lblTick23.Top = 6.3212!
        Me.lblTick23.Width = 0.3125!
        Me.lblTick23.X1 = 0.875!
        Me.lblTick23.X2 = 1.1875!
        Me.lblTick23.Y1 = 6.3212!
        Me.lblTick23.Y2 = 6.3212!
        '
        'lblTick2215
        '
        Me.lblTick2215.Height = 0!
        Me.lblTick2215.Left = 1.0!
        Me.lblTick2215.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2215.LineWeight = 1.0!
        Me.lblTick2215.Name = "lblTick2215"
        Me.lblTick2215.Top = 6.1172!
        Me.lblTick2215.Width = 0.1875!
        Me.lblTick2215.X1 = 1.0!
        Me.lblTick2215.X2 = 1.1875!
        Me.lblTick2215.Y1 = 6.1172!
        Me.lblTick2215.Y2 = 6.1172!
        '
        'lblTick2230
        '
        Me.lblTick2230.Height = 0!
        Me.lblTick2230.Left = 1.0!
        Me.lblTick2230.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2230.LineWeight = 1.0!
        Me.lblTick2230.Name = "lblTick2230"
        Me.lblTick2230.Top = 6.1852!
        Me.lblTick2230.Width = 0.1875!
        Me.lblTick2230.X1 = 1.0!
        Me.lblTick2230.X2 = 1.1875!
        Me.lblTick2230.Y1 = 6.1852!
        Me.lblTick2230.Y2 = 6.1852!
        '
        'lblTick2245
        '
        Me.lblTick2245.Height = 0!
        Me.lblTick2245.Left = 1.0!
        Me.lblTick2245.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2245.LineWeight = 1.0!
        Me.lblTick2245.Name = "lblTick2245"
        Me.lblTick2245.Top = 6.2532!
        Me.lblTick2245.Width = 0.1875!
        Me.lblTick2245.X1 = 1.0!
        Me.lblTick2245.X2 = 1.1875!
        Me.lblTick2245.Y1 = 6.2532!
        Me.lblTick2245.Y2 = 6.2532!
        '
        'lblHour23
        '
        Me.lblHour23.Height = 0.1875!
        Me.lblHour23.HyperLink = Nothing
        Me.lblHour23.Left = 0.4375!
        Me.lblHour23.Name = "lblHour23"
        Me.lblHour23.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour23.Text = "11"
        Me.lblHour23.Top = 6.2532!
        Me.lblHour23.Width = 0.375!
        '
        'lblTick24
        '
        Me.lblTick24.Height = 0!
        Me.lblTick24.Left = 0.875!
        Me.lblTick24.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick24.LineWeight = 1.0!
        Me.lblTick24.Name = "lblTick24"
        Me.lblTick24.Top = 6.5932!
        Me.lblTick24.Width = 0.3125!
        Me.lblTick24.X1 = 0.875!
        Me.lblTick24.X2 = 1.1875!
        Me.lblTick24.Y1 = 6.5932!
        Me.lblTick24.Y2 = 6.5932!
        '
        'lblTick2315
        '
        Me.lblTick2315.Height = 0!
        Me.lblTick2315.Left = 1.0!
        Me.lblTick2315.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2315.LineWeight = 1.0!
        Me.lblTick2315.Name = "lblTick2315"
        Me.lblTick2315.Top = 6.3892!
        Me.lblTick2315.Width = 0.1875!
        Me.lblTick2315.X1 = 1.0!
        Me.lblTick2315.X2 = 1.1875!
        Me.lblTick2315.Y1 = 6.3892!
        Me.lblTick2315.Y2 = 6.3892!
        '
        'lblTick2330
        '
        Me.lblTick2330.Height = 0!
        Me.lblTick2330.Left = 1.0!
        Me.lblTick2330.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2330.LineWeight = 1.0!
        Me.lblTick2330.Name = "lblTick2330"
        Me.lblTick2330.Top = 6.4572!
        Me.lblTick2330.Width = 0.1875!
        Me.lblTick2330.X1 = 1.0!
        Me.lblTick2330.X2 = 1.1875!
        Me.lblTick2330.Y1 = 6.4572!
        Me.lblTick2330.Y2 = 6.4572!
        '
        'lblTick2345
        '
        Me.lblTick2345.Height = 0!
        Me.lblTick2345.Left = 1.0!
        Me.lblTick2345.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2345.LineWeight = 1.0!
        Me.lblTick2345.Name = "lblTick2345"
        Me.lblTick2345.Top = 6.5252!
        Me.lblTick2345.Width = 0.1875!
        Me.lblTick2345.X1 = 1.0!
        Me.lblTick2345.X2 = 1.1875!
        Me.lblTick2345.Y1 = 6.5252!
        Me.lblTick2345.Y2 = 6.5252!
        '
        'lblHour24
        '
        Me.lblHour24.Height = 0.1875!
        Me.lblHour24.HyperLink = Nothing
        Me.lblHour24.Left = 0.438!
        Me.lblHour24.Name = "lblHour24"
        Me.lblHour24.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblHour24.Text = "12a"
        Me.lblHour24.Top = 6.468!
        Me.lblHour24.Width = 0.375!
        '
        'lblTick0Line
        '
        Me.lblTick0Line.Height = 0!
        Me.lblTick0Line.Left = 1.1875!
        Me.lblTick0Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick0Line.LineWeight = 1.0!
        Me.lblTick0Line.Name = "lblTick0Line"
        Me.lblTick0Line.Top = 0.0625!
        Me.lblTick0Line.Width = 8.75!
        Me.lblTick0Line.X1 = 1.1875!
        Me.lblTick0Line.X2 = 9.9375!
        Me.lblTick0Line.Y1 = 0.0625!
        Me.lblTick0Line.Y2 = 0.0625!
        '
        'lblTick1Line
        '
        Me.lblTick1Line.Height = 0!
        Me.lblTick1Line.Left = 1.1875!
        Me.lblTick1Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick1Line.LineWeight = 1.0!
        Me.lblTick1Line.Name = "lblTick1Line"
        Me.lblTick1Line.Top = 0.332!
        Me.lblTick1Line.Width = 8.75!
        Me.lblTick1Line.X1 = 1.1875!
        Me.lblTick1Line.X2 = 9.9375!
        Me.lblTick1Line.Y1 = 0.332!
        Me.lblTick1Line.Y2 = 0.332!
        '
        'lblTick2Line
        '
        Me.lblTick2Line.Height = 0!
        Me.lblTick2Line.Left = 1.1875!
        Me.lblTick2Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick2Line.LineWeight = 1.0!
        Me.lblTick2Line.Name = "lblTick2Line"
        Me.lblTick2Line.Top = 0.604!
        Me.lblTick2Line.Width = 8.75!
        Me.lblTick2Line.X1 = 1.1875!
        Me.lblTick2Line.X2 = 9.9375!
        Me.lblTick2Line.Y1 = 0.604!
        Me.lblTick2Line.Y2 = 0.604!
        '
        'lblTick3Line
        '
        Me.lblTick3Line.Height = 0!
        Me.lblTick3Line.Left = 1.1875!
        Me.lblTick3Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick3Line.LineWeight = 1.0!
        Me.lblTick3Line.Name = "lblTick3Line"
        Me.lblTick3Line.Top = 0.876!
        Me.lblTick3Line.Width = 8.75!
        Me.lblTick3Line.X1 = 1.1875!
        Me.lblTick3Line.X2 = 9.9375!
        Me.lblTick3Line.Y1 = 0.876!
        Me.lblTick3Line.Y2 = 0.876!
        '
        'lblTick4Line
        '
        Me.lblTick4Line.Height = 0!
        Me.lblTick4Line.Left = 1.1875!
        Me.lblTick4Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick4Line.LineWeight = 1.0!
        Me.lblTick4Line.Name = "lblTick4Line"
        Me.lblTick4Line.Top = 1.148!
        Me.lblTick4Line.Width = 8.75!
        Me.lblTick4Line.X1 = 1.1875!
        Me.lblTick4Line.X2 = 9.9375!
        Me.lblTick4Line.Y1 = 1.148!
        Me.lblTick4Line.Y2 = 1.148!
        '
        'lblTick5Line
        '
        Me.lblTick5Line.Height = 0!
        Me.lblTick5Line.Left = 1.1875!
        Me.lblTick5Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick5Line.LineWeight = 1.0!
        Me.lblTick5Line.Name = "lblTick5Line"
        Me.lblTick5Line.Top = 1.42!
        Me.lblTick5Line.Width = 8.75!
        Me.lblTick5Line.X1 = 1.1875!
        Me.lblTick5Line.X2 = 9.9375!
        Me.lblTick5Line.Y1 = 1.42!
        Me.lblTick5Line.Y2 = 1.42!
        '
        'lblTick6Line
        '
        Me.lblTick6Line.Height = 0!
        Me.lblTick6Line.Left = 1.1875!
        Me.lblTick6Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick6Line.LineWeight = 1.0!
        Me.lblTick6Line.Name = "lblTick6Line"
        Me.lblTick6Line.Top = 1.692!
        Me.lblTick6Line.Width = 8.75!
        Me.lblTick6Line.X1 = 1.1875!
        Me.lblTick6Line.X2 = 9.9375!
        Me.lblTick6Line.Y1 = 1.692!
        Me.lblTick6Line.Y2 = 1.692!
        '
        'lblTick7Line
        '
        Me.lblTick7Line.Height = 0!
        Me.lblTick7Line.Left = 1.1875!
        Me.lblTick7Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick7Line.LineWeight = 1.0!
        Me.lblTick7Line.Name = "lblTick7Line"
        Me.lblTick7Line.Top = 1.964!
        Me.lblTick7Line.Width = 8.75!
        Me.lblTick7Line.X1 = 1.1875!
        Me.lblTick7Line.X2 = 9.9375!
        Me.lblTick7Line.Y1 = 1.964!
        Me.lblTick7Line.Y2 = 1.964!
        '
        'lblTick8Line
        '
        Me.lblTick8Line.Height = 0!
        Me.lblTick8Line.Left = 1.1875!
        Me.lblTick8Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick8Line.LineWeight = 1.0!
        Me.lblTick8Line.Name = "lblTick8Line"
        Me.lblTick8Line.Top = 2.236!
        Me.lblTick8Line.Width = 8.75!
        Me.lblTick8Line.X1 = 1.1875!
        Me.lblTick8Line.X2 = 9.9375!
        Me.lblTick8Line.Y1 = 2.236!
        Me.lblTick8Line.Y2 = 2.236!
        '
        'lblTick9Line
        '
        Me.lblTick9Line.Height = 0!
        Me.lblTick9Line.Left = 1.1875!
        Me.lblTick9Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick9Line.LineWeight = 1.0!
        Me.lblTick9Line.Name = "lblTick9Line"
        Me.lblTick9Line.Top = 2.508!
        Me.lblTick9Line.Width = 8.75!
        Me.lblTick9Line.X1 = 1.1875!
        Me.lblTick9Line.X2 = 9.9375!
        Me.lblTick9Line.Y1 = 2.508!
        Me.lblTick9Line.Y2 = 2.508!
        '
        'lblTick10Line
        '
        Me.lblTick10Line.Height = 0!
        Me.lblTick10Line.Left = 1.1875!
        Me.lblTick10Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick10Line.LineWeight = 1.0!
        Me.lblTick10Line.Name = "lblTick10Line"
        Me.lblTick10Line.Top = 2.78!
        Me.lblTick10Line.Width = 8.75!
        Me.lblTick10Line.X1 = 1.1875!
        Me.lblTick10Line.X2 = 9.9375!
        Me.lblTick10Line.Y1 = 2.78!
        Me.lblTick10Line.Y2 = 2.78!
        '
        'lblTick11Line
        '
        Me.lblTick11Line.Height = 0!
        Me.lblTick11Line.Left = 1.1875!
        Me.lblTick11Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick11Line.LineWeight = 1.0!
        Me.lblTick11Line.Name = "lblTick11Line"
        Me.lblTick11Line.Top = 3.052!
        Me.lblTick11Line.Width = 8.75!
        Me.lblTick11Line.X1 = 1.1875!
        Me.lblTick11Line.X2 = 9.9375!
        Me.lblTick11Line.Y1 = 3.052!
        Me.lblTick11Line.Y2 = 3.052!
        '
        'lblTick12Line
        '
        Me.lblTick12Line.Height = 0!
        Me.lblTick12Line.Left = 1.1875!
        Me.lblTick12Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick12Line.LineWeight = 1.0!
        Me.lblTick12Line.Name = "lblTick12Line"
        Me.lblTick12Line.Top = 3.324!
        Me.lblTick12Line.Width = 8.75!
        Me.lblTick12Line.X1 = 1.1875!
        Me.lblTick12Line.X2 = 9.9375!
        Me.lblTick12Line.Y1 = 3.324!
        Me.lblTick12Line.Y2 = 3.324!
        '
        'lblTick13Line
        '
        Me.lblTick13Line.Height = 0!
        Me.lblTick13Line.Left = 1.1875!
        Me.lblTick13Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick13Line.LineWeight = 1.0!
        Me.lblTick13Line.Name = "lblTick13Line"
        Me.lblTick13Line.Top = 3.596!
        Me.lblTick13Line.Width = 8.75!
        Me.lblTick13Line.X1 = 1.1875!
        Me.lblTick13Line.X2 = 9.9375!
        Me.lblTick13Line.Y1 = 3.596!
        Me.lblTick13Line.Y2 = 3.596!
        '
        'lblTick14Line
        '
        Me.lblTick14Line.Height = 0!
        Me.lblTick14Line.Left = 1.1875!
        Me.lblTick14Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick14Line.LineWeight = 1.0!
        Me.lblTick14Line.Name = "lblTick14Line"
        Me.lblTick14Line.Top = 3.868!
        Me.lblTick14Line.Width = 8.75!
        Me.lblTick14Line.X1 = 1.1875!
        Me.lblTick14Line.X2 = 9.9375!
        Me.lblTick14Line.Y1 = 3.868!
        Me.lblTick14Line.Y2 = 3.868!
        '
        'lblTick15Line
        '
        Me.lblTick15Line.Height = 0!
        Me.lblTick15Line.Left = 1.1875!
        Me.lblTick15Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick15Line.LineWeight = 1.0!
        Me.lblTick15Line.Name = "lblTick15Line"
        Me.lblTick15Line.Top = 4.14!
        Me.lblTick15Line.Width = 8.75!
        Me.lblTick15Line.X1 = 1.1875!
        Me.lblTick15Line.X2 = 9.9375!
        Me.lblTick15Line.Y1 = 4.14!
        Me.lblTick15Line.Y2 = 4.14!
        '
        'lblTick16Line
        '
        Me.lblTick16Line.Height = 0!
        Me.lblTick16Line.Left = 1.1875!
        Me.lblTick16Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick16Line.LineWeight = 1.0!
        Me.lblTick16Line.Name = "lblTick16Line"
        Me.lblTick16Line.Top = 4.412!
        Me.lblTick16Line.Width = 8.75!
        Me.lblTick16Line.X1 = 1.1875!
        Me.lblTick16Line.X2 = 9.9375!
        Me.lblTick16Line.Y1 = 4.412!
        Me.lblTick16Line.Y2 = 4.412!
        '
        'lblTick17Line
        '
        Me.lblTick17Line.Height = 0!
        Me.lblTick17Line.Left = 1.1875!
        Me.lblTick17Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick17Line.LineWeight = 1.0!
        Me.lblTick17Line.Name = "lblTick17Line"
        Me.lblTick17Line.Top = 4.684!
        Me.lblTick17Line.Width = 8.75!
        Me.lblTick17Line.X1 = 1.1875!
        Me.lblTick17Line.X2 = 9.9375!
        Me.lblTick17Line.Y1 = 4.684!
        Me.lblTick17Line.Y2 = 4.684!
        '
        'lblTick18Line
        '
        Me.lblTick18Line.Height = 0!
        Me.lblTick18Line.Left = 1.1875!
        Me.lblTick18Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick18Line.LineWeight = 1.0!
        Me.lblTick18Line.Name = "lblTick18Line"
        Me.lblTick18Line.Top = 4.956!
        Me.lblTick18Line.Width = 8.75!
        Me.lblTick18Line.X1 = 1.1875!
        Me.lblTick18Line.X2 = 9.9375!
        Me.lblTick18Line.Y1 = 4.956!
        Me.lblTick18Line.Y2 = 4.956!
        '
        'lblTick19Line
        '
        Me.lblTick19Line.Height = 0!
        Me.lblTick19Line.Left = 1.1875!
        Me.lblTick19Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick19Line.LineWeight = 1.0!
        Me.lblTick19Line.Name = "lblTick19Line"
        Me.lblTick19Line.Top = 5.228!
        Me.lblTick19Line.Width = 8.75!
        Me.lblTick19Line.X1 = 1.1875!
        Me.lblTick19Line.X2 = 9.9375!
        Me.lblTick19Line.Y1 = 5.228!
        Me.lblTick19Line.Y2 = 5.228!
        '
        'lblTick20Line
        '
        Me.lblTick20Line.Height = 0!
        Me.lblTick20Line.Left = 1.1875!
        Me.lblTick20Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick20Line.LineWeight = 1.0!
        Me.lblTick20Line.Name = "lblTick20Line"
        Me.lblTick20Line.Top = 5.5!
        Me.lblTick20Line.Width = 8.75!
        Me.lblTick20Line.X1 = 1.1875!
        Me.lblTick20Line.X2 = 9.9375!
        Me.lblTick20Line.Y1 = 5.5!
        Me.lblTick20Line.Y2 = 5.5!
        '
        'lblTick21Line
        '
        Me.lblTick21Line.Height = 0!
        Me.lblTick21Line.Left = 1.1875!
        Me.lblTick21Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick21Line.LineWeight = 1.0!
        Me.lblTick21Line.Name = "lblTick21Line"
        Me.lblTick21Line.Top = 5.772!
        Me.lblTick21Line.Width = 8.75!
        Me.lblTick21Line.X1 = 1.1875!
        Me.lblTick21Line.X2 = 9.9375!
        Me.lblTick21Line.Y1 = 5.772!
        Me.lblTick21Line.Y2 = 5.772!
        '
        'lblTick22Line
        '
        Me.lblTick22Line.Height = 0!
        Me.lblTick22Line.Left = 1.1875!
        Me.lblTick22Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick22Line.LineWeight = 1.0!
        Me.lblTick22Line.Name = "lblTick22Line"
        Me.lblTick22Line.Top = 6.0492!
        Me.lblTick22Line.Width = 8.75!
        Me.lblTick22Line.X1 = 1.1875!
        Me.lblTick22Line.X2 = 9.9375!
        Me.lblTick22Line.Y1 = 6.0492!
        Me.lblTick22Line.Y2 = 6.0492!
        '
        'lblTick23Line
        '
        Me.lblTick23Line.Height = 0!
        Me.lblTick23Line.Left = 1.1875!
        Me.lblTick23Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick23Line.LineWeight = 1.0!
        Me.lblTick23Line.Name = "lblTick23Line"
        Me.lblTick23Line.Top = 6.3212!
        Me.lblTick23Line.Width = 8.75!
        Me.lblTick23Line.X1 = 1.1875!
        Me.lblTick23Line.X2 = 9.9375!
        Me.lblTick23Line.Y1 = 6.3212!
        Me.lblTick23Line.Y2 = 6.3212!
        '
        'lblTick24Line
        '
        Me.lblTick24Line.Height = 0!
        Me.lblTick24Line.Left = 1.1875!
        Me.lblTick24Line.LineColor = System.Drawing.SystemColors.ControlDark
        Me.lblTick24Line.LineWeight = 1.0!
        Me.lblTick24Line.Name = "lblTick24Line"
        Me.lblTick24Line.Top = 6.5932!
        Me.lblTick24Line.Width = 8.75!
        Me.lblTick24Line.X1 = 1.1875!
        Me.lblTick24Line.X2 = 9.9375!
        Me.lblTick24Line.Y1 = 6.5932!
        Me.lblTick24Line.Y2 = 6.5932!
        '
        'Line70
        '
        Me.Line70.Height = 0!
        Me.Line70.Left = 0!
        Me.Line70.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line70.LineWeight = 1.0!
        Me.Line70.Name = "Line70"
        Me.Line70.Top = 6.65!
        Me.Line70.Width = 9.9375!
        Me.Line70.X1 = 0!
        Me.Line70.X2 = 9.9375!
        Me.Line70.Y1 = 6.65!
        Me.Line70.Y2 = 6.65!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages, Me.lblReportFooterDate})
        Me.PageFooter.Height = 0.3958333!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.0625!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.0625!
        Me.Line3.Y2 = 0.0625!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.0!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.125!
        Me.lblTELLERA.Width = 2.0!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.6875!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.125!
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
        Me.txtPageNumber.Top = 0.125!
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
        Me.txtNumberOfPages.Top = 0.125!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.125!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'ghRoom
        '
        Me.ghRoom.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblDayName1, Me.lblDayName6, Me.lblDayName5, Me.lblDayName4, Me.lblDayName3, Me.lblDayName2, Me.lblDayName7, Me.lblDay7, Me.lblDay6, Me.lblDay5, Me.lblDay4, Me.lblDay3, Me.lblDay2, Me.lblDay1, Me.txtDescription, Me.Label2, Me.Line5, Me.linHour2, Me.Line1, Me.Line2, Me.Line4, Me.Line6, Me.Line7, Me.Line8, Me.Line9, Me.Line10, Me.Line11})
        Me.ghRoom.DataField = "RoomDescription"
        Me.ghRoom.Height = 0.5729167!
        Me.ghRoom.Name = "ghRoom"
        '
        'lblDayName1
        '
        Me.lblDayName1.Height = 0.1875!
        Me.lblDayName1.HyperLink = Nothing
        Me.lblDayName1.Left = 1.1875!
        Me.lblDayName1.Name = "lblDayName1"
        Me.lblDayName1.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDayName1.Text = "DayName 1"
        Me.lblDayName1.Top = 0.1875!
        Me.lblDayName1.Width = 1.25!
        '
        'lblDayName6
        '
        Me.lblDayName6.Height = 0.1875!
        Me.lblDayName6.HyperLink = Nothing
        Me.lblDayName6.Left = 7.4375!
        Me.lblDayName6.Name = "lblDayName6"
        Me.lblDayName6.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDayName6.Text = "DayName 6"
        Me.lblDayName6.Top = 0.1875!
        Me.lblDayName6.Width = 1.25!
        '
        'lblDayName5
        '
        Me.lblDayName5.Height = 0.1875!
        Me.lblDayName5.HyperLink = Nothing
        Me.lblDayName5.Left = 6.1875!
        Me.lblDayName5.Name = "lblDayName5"
        Me.lblDayName5.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDayName5.Text = "DayName 5"
        Me.lblDayName5.Top = 0.1875!
        Me.lblDayName5.Width = 1.25!
        '
        'lblDayName4
        '
        Me.lblDayName4.Height = 0.1875!
        Me.lblDayName4.HyperLink = Nothing
        Me.lblDayName4.Left = 4.9375!
        Me.lblDayName4.Name = "lblDayName4"
        Me.lblDayName4.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDayName4.Text = "DayName 4"
        Me.lblDayName4.Top = 0.1875!
        Me.lblDayName4.Width = 1.25!
        '
        'lblDayName3
        '
        Me.lblDayName3.Height = 0.1875!
        Me.lblDayName3.HyperLink = Nothing
        Me.lblDayName3.Left = 3.6875!
        Me.lblDayName3.Name = "lblDayName3"
        Me.lblDayName3.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDayName3.Text = "DayName 3"
        Me.lblDayName3.Top = 0.1875!
        Me.lblDayName3.Width = 1.25!
        '
        'lblDayName2
        '
        Me.lblDayName2.Height = 0.1875!
        Me.lblDayName2.HyperLink = Nothing
        Me.lblDayName2.Left = 2.4375!
        Me.lblDayName2.Name = "lblDayName2"
        Me.lblDayName2.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDayName2.Text = "DayName 2"
        Me.lblDayName2.Top = 0.1875!
        Me.lblDayName2.Width = 1.25!
        '
        'lblDayName7
        '
        Me.lblDayName7.Height = 0.1875!
        Me.lblDayName7.HyperLink = Nothing
        Me.lblDayName7.Left = 8.6875!
        Me.lblDayName7.Name = "lblDayName7"
        Me.lblDayName7.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDayName7.Text = "DayName 7"
        Me.lblDayName7.Top = 0.1875!
        Me.lblDayName7.Width = 1.25!
        '
        'lblDay7
        '
        Me.lblDay7.Height = 0.1875!
        Me.lblDay7.HyperLink = Nothing
        Me.lblDay7.Left = 8.6875!
        Me.lblDay7.Name = "lblDay7"
        Me.lblDay7.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDay7.Text = "Day 7"
        Me.lblDay7.Top = 0.375!
        Me.lblDay7.Width = 1.25!
        '
        'lblDay6
        '
        Me.lblDay6.Height = 0.1875!
        Me.lblDay6.HyperLink = Nothing
        Me.lblDay6.Left = 7.4375!
        Me.lblDay6.Name = "lblDay6"
        Me.lblDay6.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDay6.Text = "Day 6"
        Me.lblDay6.Top = 0.375!
        Me.lblDay6.Width = 1.25!
        '
        'lblDay5
        '
        Me.lblDay5.Height = 0.1875!
        Me.lblDay5.HyperLink = Nothing
        Me.lblDay5.Left = 6.1875!
        Me.lblDay5.Name = "lblDay5"
        Me.lblDay5.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDay5.Text = "Day 5"
        Me.lblDay5.Top = 0.375!
        Me.lblDay5.Width = 1.25!
        '
        'lblDay4
        '
        Me.lblDay4.Height = 0.1875!
        Me.lblDay4.HyperLink = Nothing
        Me.lblDay4.Left = 4.9375!
        Me.lblDay4.Name = "lblDay4"
        Me.lblDay4.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDay4.Text = "Day 4"
        Me.lblDay4.Top = 0.375!
        Me.lblDay4.Width = 1.25!
        '
        'lblDay3
        '
        Me.lblDay3.Height = 0.1875!
        Me.lblDay3.HyperLink = Nothing
        Me.lblDay3.Left = 3.6875!
        Me.lblDay3.Name = "lblDay3"
        Me.lblDay3.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDay3.Text = "Day 3"
        Me.lblDay3.Top = 0.375!
        Me.lblDay3.Width = 1.25!
        '
        'lblDay2
        '
        Me.lblDay2.Height = 0.1875!
        Me.lblDay2.HyperLink = Nothing
        Me.lblDay2.Left = 2.4375!
        Me.lblDay2.Name = "lblDay2"
        Me.lblDay2.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDay2.Text = "Day 2"
        Me.lblDay2.Top = 0.375!
        Me.lblDay2.Width = 1.25!
        '
        'lblDay1
        '
        Me.lblDay1.Height = 0.1875!
        Me.lblDay1.HyperLink = Nothing
        Me.lblDay1.Left = 1.1875!
        Me.lblDay1.Name = "lblDay1"
        Me.lblDay1.Style = "font-size: 8pt; text-align: center; vertical-align: middle"
        Me.lblDay1.Text = "Day 1"
        Me.lblDay1.Top = 0.375!
        Me.lblDay1.Width = 1.25!
        '
        'txtDescription
        '
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.Height = 0.188!
        Me.txtDescription.Left = 0!
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Style = "font-weight: bold; text-align: center"
        Me.txtDescription.Text = "Description"
        Me.txtDescription.Top = 0!
        Me.txtDescription.Width = 10.0!
        '
        'Label2
        '
        Me.Label2.Height = 0.375!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "background-color: infobackground; font-size: 8pt; text-align: center; vertical-align: middle"
        Me.Label2.Text = "Time"
        Me.Label2.Top = 0.1875!
        Me.Label2.Width = 1.1875!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.5625!
        Me.Line5.Width = 9.9375!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 9.9375!
        Me.Line5.Y1 = 0.5625!
        Me.Line5.Y2 = 0.5625!
        '
        'linHour2
        '
        Me.linHour2.Height = 0.375!
        Me.linHour2.Left = 1.1875!
        Me.linHour2.LineColor = System.Drawing.SystemColors.ControlDark
        Me.linHour2.LineWeight = 1.0!
        Me.linHour2.Name = "linHour2"
        Me.linHour2.Top = 0.1875!
        Me.linHour2.Width = 0!
        Me.linHour2.X1 = 1.1875!
        Me.linHour2.X2 = 1.1875!
        Me.linHour2.Y1 = 0.1875!
        Me.linHour2.Y2 = 0.5625!
        '
        'Line1
        '
        Me.Line1.Height = 0.375!
        Me.Line1.Left = 0!
        Me.Line1.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.1875!
        Me.Line1.Width = 0!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 0!
        Me.Line1.Y1 = 0.1875!
        Me.Line1.Y2 = 0.5625!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0!
        Me.Line2.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.1875!
        Me.Line2.Width = 9.9375!
        Me.Line2.X1 = 0!
        Me.Line2.X2 = 9.9375!
        Me.Line2.Y1 = 0.1875!
        Me.Line2.Y2 = 0.1875!
        '
        'Line4
        '
        Me.Line4.Height = 0.375!
        Me.Line4.Left = 2.4375!
        Me.Line4.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 0.1875!
        Me.Line4.Width = 0!
        Me.Line4.X1 = 2.4375!
        Me.Line4.X2 = 2.4375!
        Me.Line4.Y1 = 0.1875!
        Me.Line4.Y2 = 0.5625!
        '
        'Line6
        '
        Me.Line6.Height = 0.375!
        Me.Line6.Left = 3.6875!
        Me.Line6.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.1875!
        Me.Line6.Width = 0!
        Me.Line6.X1 = 3.6875!
        Me.Line6.X2 = 3.6875!
        Me.Line6.Y1 = 0.1875!
        Me.Line6.Y2 = 0.5625!
        '
        'Line7
        '
        Me.Line7.Height = 0.375!
        Me.Line7.Left = 4.9375!
        Me.Line7.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.1875!
        Me.Line7.Width = 0!
        Me.Line7.X1 = 4.9375!
        Me.Line7.X2 = 4.9375!
        Me.Line7.Y1 = 0.1875!
        Me.Line7.Y2 = 0.5625!
        '
        'Line8
        '
        Me.Line8.Height = 0.375!
        Me.Line8.Left = 6.1875!
        Me.Line8.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line8.LineWeight = 1.0!
        Me.Line8.Name = "Line8"
        Me.Line8.Top = 0.1875!
        Me.Line8.Width = 0!
        Me.Line8.X1 = 6.1875!
        Me.Line8.X2 = 6.1875!
        Me.Line8.Y1 = 0.1875!
        Me.Line8.Y2 = 0.5625!
        '
        'Line9
        '
        Me.Line9.Height = 0.375!
        Me.Line9.Left = 7.4375!
        Me.Line9.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.1875!
        Me.Line9.Width = 0!
        Me.Line9.X1 = 7.4375!
        Me.Line9.X2 = 7.4375!
        Me.Line9.Y1 = 0.1875!
        Me.Line9.Y2 = 0.5625!
        '
        'Line10
        '
        Me.Line10.Height = 0.375!
        Me.Line10.Left = 8.6875!
        Me.Line10.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.1875!
        Me.Line10.Width = 0!
        Me.Line10.X1 = 8.6875!
        Me.Line10.X2 = 8.6875!
        Me.Line10.Y1 = 0.1875!
        Me.Line10.Y2 = 0.5625!
        '
        'Line11
        '
        Me.Line11.Height = 0.375!
        Me.Line11.Left = 9.9375!
        Me.Line11.LineColor = System.Drawing.SystemColors.ControlDark
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.1875!
        Me.Line11.Width = 0!
        Me.Line11.X1 = 9.9375!
        Me.Line11.X2 = 9.9375!
        Me.Line11.Y1 = 0.1875!
        Me.Line11.Y2 = 0.5625!
        '
        'gfRoom
        '
        Me.gfRoom.Height = 0!
        Me.gfRoom.Name = "gfRoom"
        '
        'rptAcademicBook
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.25!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.25!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.042!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghRoom)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfRoom)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.lblHour13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHour24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDayName1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDayName6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDayName5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDayName4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDayName3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDayName2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDayName7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDay7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDay6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDay5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDay4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
End Class
