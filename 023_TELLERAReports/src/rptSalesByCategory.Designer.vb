<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptSalesByCategory
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso MyBase.Components IsNot Nothing Then
            MyBase.Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents ghCategoryDescription As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfCategoryDescription As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCategory As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents lblServiceType As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSales As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtServiceTypeDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox11 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox12 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalSales As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCurrencyTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox8 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox10 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line13 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line14 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox14 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line16 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox16 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line18 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtCategoryDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalSales As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox9 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line11 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox13 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line15 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox15 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line17 As DataDynamics.ActiveReports.Line
    Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents txtCurrencyDescription As DataDynamics.ActiveReports.TextBox

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptSalesByCategory))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblCategory = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblAmount = New DataDynamics.ActiveReports.Label
        Me.lblServiceType = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtSales = New DataDynamics.ActiveReports.TextBox
        Me.txtServiceTypeDescription = New DataDynamics.ActiveReports.TextBox
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox11 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox12 = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.txtGrandTotalSales = New DataDynamics.ActiveReports.TextBox
        Me.lblCurrencyTotal = New DataDynamics.ActiveReports.TextBox
        Me.TextBox8 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox10 = New DataDynamics.ActiveReports.TextBox
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Me.Line13 = New DataDynamics.ActiveReports.Line
        Me.Line14 = New DataDynamics.ActiveReports.Line
        Me.TextBox14 = New DataDynamics.ActiveReports.TextBox
        Me.Line16 = New DataDynamics.ActiveReports.Line
        Me.TextBox16 = New DataDynamics.ActiveReports.TextBox
        Me.Line18 = New DataDynamics.ActiveReports.Line
        Me.ghCategoryDescription = New DataDynamics.ActiveReports.GroupHeader
        Me.txtCategoryDescription = New DataDynamics.ActiveReports.TextBox
        Me.gfCategoryDescription = New DataDynamics.ActiveReports.GroupFooter
        Me.txtTotalSales = New DataDynamics.ActiveReports.TextBox
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox
        Me.Line9 = New DataDynamics.ActiveReports.Line
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox9 = New DataDynamics.ActiveReports.TextBox
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.Line11 = New DataDynamics.ActiveReports.Line
        Me.TextBox13 = New DataDynamics.ActiveReports.TextBox
        Me.Line15 = New DataDynamics.ActiveReports.Line
        Me.TextBox15 = New DataDynamics.ActiveReports.TextBox
        Me.Line17 = New DataDynamics.ActiveReports.Line
        Me.ghCurrency = New DataDynamics.ActiveReports.GroupHeader
        Me.txtCurrencyDescription = New DataDynamics.ActiveReports.TextBox
        Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblServiceType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtServiceTypeDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblCategory, Me.Line5, Me.txtReportComment, Me.lblAmount, Me.lblServiceType, Me.Label5, Me.Label6, Me.Label7, Me.Label8})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "SelvaLin and Associates, Inc."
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
        Me.lblReportTitle.Text = "Sales by Category"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'lblCategory
        '
        Me.lblCategory.Height = 0.1875!
        Me.lblCategory.HyperLink = Nothing
        Me.lblCategory.Left = 0.0875!
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Style = "font-weight: bold"
        Me.lblCategory.Text = "Category"
        Me.lblCategory.Top = 0.6000001!
        Me.lblCategory.Width = 2.9125!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8194444!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 0.8194444!
        Me.Line5.Y2 = 0.8194444!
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
        'lblAmount
        '
        Me.lblAmount.Height = 0.1875!
        Me.lblAmount.HyperLink = Nothing
        Me.lblAmount.Left = 8.75!
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Style = "font-weight: bold; text-align: right"
        Me.lblAmount.Text = "Sales"
        Me.lblAmount.Top = 0.6000001!
        Me.lblAmount.Width = 1.187499!
        '
        'lblServiceType
        '
        Me.lblServiceType.Height = 0.1875!
        Me.lblServiceType.HyperLink = Nothing
        Me.lblServiceType.Left = 3.125!
        Me.lblServiceType.Name = "lblServiceType"
        Me.lblServiceType.Style = "font-weight: bold"
        Me.lblServiceType.Text = "Service Type"
        Me.lblServiceType.Top = 0.6000001!
        Me.lblServiceType.Width = 2.448!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 5.635!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-weight: bold; text-align: right"
        Me.Label5.Text = "# of Svc"
        Me.Label5.Top = 0.6!
        Me.Label5.Width = 0.625!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 6.3225!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-weight: bold; text-align: right"
        Me.Label6.Text = "Estimated"
        Me.Label6.Top = 0.6!
        Me.Label6.Width = 0.7291667!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 7.115!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-weight: bold; text-align: right"
        Me.Label7.Text = "Guaranteed"
        Me.Label7.Top = 0.6000001!
        Me.Label7.Width = 0.8499999!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 8.020833!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-weight: bold; text-align: right"
        Me.Label8.Text = "Actual"
        Me.Label8.Top = 0.6000001!
        Me.Label8.Width = 0.6874991!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSales, Me.txtServiceTypeDescription, Me.TextBox5, Me.TextBox6, Me.TextBox11, Me.TextBox12})
        Me.Detail.Height = 0.2291667!
        Me.Detail.Name = "Detail"
        '
        'txtSales
        '
        Me.txtSales.DataField = "Amount"
        Me.txtSales.Height = 0.1875!
        Me.txtSales.Left = 8.75!
        Me.txtSales.Name = "txtSales"
        Me.txtSales.OutputFormat = resources.GetString("txtSales.OutputFormat")
        Me.txtSales.Style = "text-align: right"
        Me.txtSales.Text = "Amount"
        Me.txtSales.Top = 0.0!
        Me.txtSales.Width = 1.1875!
        '
        'txtServiceTypeDescription
        '
        Me.txtServiceTypeDescription.DataField = "ServiceTypeDescription"
        Me.txtServiceTypeDescription.Height = 0.1875!
        Me.txtServiceTypeDescription.Left = 3.125!
        Me.txtServiceTypeDescription.Name = "txtServiceTypeDescription"
        Me.txtServiceTypeDescription.Text = "ServiceTypeDescription"
        Me.txtServiceTypeDescription.Top = 0.0!
        Me.txtServiceTypeDescription.Width = 2.448!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "SOCount"
        Me.TextBox5.Height = 0.1875!
        Me.TextBox5.Left = 5.635!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
        Me.TextBox5.Style = "text-align: right"
        Me.TextBox5.Text = "SOCount"
        Me.TextBox5.Top = 0.0!
        Me.TextBox5.Width = 0.6145834!
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "EstimatedCount"
        Me.TextBox6.Height = 0.1875!
        Me.TextBox6.Left = 6.312083!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
        Me.TextBox6.Style = "text-align: right"
        Me.TextBox6.Text = "EstimatedCount"
        Me.TextBox6.Top = 0.0!
        Me.TextBox6.Width = 0.7291667!
        '
        'TextBox11
        '
        Me.TextBox11.DataField = "GuaranteedCount"
        Me.TextBox11.Height = 0.1875!
        Me.TextBox11.Left = 7.115!
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.OutputFormat = resources.GetString("TextBox11.OutputFormat")
        Me.TextBox11.Style = "text-align: right"
        Me.TextBox11.Text = "GuaranteedCount"
        Me.TextBox11.Top = 0.0!
        Me.TextBox11.Width = 0.8433337!
        '
        'TextBox12
        '
        Me.TextBox12.DataField = "ActualCount"
        Me.TextBox12.Height = 0.1875!
        Me.TextBox12.Left = 8.020833!
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.OutputFormat = resources.GetString("TextBox12.OutputFormat")
        Me.TextBox12.Style = "text-align: right"
        Me.TextBox12.Text = "ActualCount"
        Me.TextBox12.Top = 0.0!
        Me.TextBox12.Width = 0.6874991!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3958333!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.07291666!
        Me.Line3.Width = 10.0!
        Me.Line3.X1 = 0!
        Me.Line3.X2 = 10.0!
        Me.Line3.Y1 = 0.07291666!
        Me.Line3.Y2 = 0.07291666!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4!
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
        Me.ReportFooter.Height = 0.0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtGrandTotalSales
        '
        Me.txtGrandTotalSales.DataField = "Amount"
        Me.txtGrandTotalSales.Height = 0.1875!
        Me.txtGrandTotalSales.Left = 8.757!
        Me.txtGrandTotalSales.Name = "txtGrandTotalSales"
        Me.txtGrandTotalSales.OutputFormat = resources.GetString("txtGrandTotalSales.OutputFormat")
        Me.txtGrandTotalSales.Style = "text-align: right"
        Me.txtGrandTotalSales.SummaryGroup = "ghCurrency"
        Me.txtGrandTotalSales.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtGrandTotalSales.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtGrandTotalSales.Text = "Amount"
        Me.txtGrandTotalSales.Top = 0.125!
        Me.txtGrandTotalSales.Width = 1.1875!
        '
        'lblCurrencyTotal
        '
        Me.lblCurrencyTotal.Height = 0.1875!
        Me.lblCurrencyTotal.Left = 3.3825!
        Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
        Me.lblCurrencyTotal.Style = "text-align: right"
        Me.lblCurrencyTotal.Text = "Grand Total"
        Me.lblCurrencyTotal.Top = 0.125!
        Me.lblCurrencyTotal.Width = 2.1975!
        '
        'TextBox8
        '
        Me.TextBox8.DataField = "SOCount"
        Me.TextBox8.Height = 0.1875!
        Me.TextBox8.Left = 5.635!
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.OutputFormat = resources.GetString("TextBox8.OutputFormat")
        Me.TextBox8.Style = "text-align: right"
        Me.TextBox8.SummaryGroup = "ghCurrency"
        Me.TextBox8.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox8.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox8.Text = "SOCount"
        Me.TextBox8.Top = 0.125!
        Me.TextBox8.Width = 0.6145834!
        '
        'TextBox10
        '
        Me.TextBox10.DataField = "EstimatedCount"
        Me.TextBox10.Height = 0.1875!
        Me.TextBox10.Left = 6.312084!
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.OutputFormat = resources.GetString("TextBox10.OutputFormat")
        Me.TextBox10.Style = "text-align: right"
        Me.TextBox10.SummaryGroup = "ghCurrency"
        Me.TextBox10.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox10.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox10.Text = "EstimatedCount"
        Me.TextBox10.Top = 0.125!
        Me.TextBox10.Width = 0.7291667!
        '
        'Line12
        '
        Me.Line12.Height = 0!
        Me.Line12.Left = 8.763945!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.06944445!
        Me.Line12.Width = 1.1875!
        Me.Line12.X1 = 8.763945!
        Me.Line12.X2 = 9.951445!
        Me.Line12.Y1 = 0.06944445!
        Me.Line12.Y2 = 0.06944445!
        '
        'Line13
        '
        Me.Line13.Height = 0!
        Me.Line13.Left = 5.631529!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.0625!
        Me.Line13.Width = 0.6180549!
        Me.Line13.X1 = 5.631529!
        Me.Line13.X2 = 6.249584!
        Me.Line13.Y1 = 0.0625!
        Me.Line13.Y2 = 0.0625!
        '
        'Line14
        '
        Me.Line14.Height = 0!
        Me.Line14.Left = 6.312084!
        Me.Line14.LineWeight = 1.0!
        Me.Line14.Name = "Line14"
        Me.Line14.Top = 0.06944445!
        Me.Line14.Width = 0.729167!
        Me.Line14.X1 = 6.312084!
        Me.Line14.X2 = 7.041251!
        Me.Line14.Y1 = 0.06944445!
        Me.Line14.Y2 = 0.06944445!
        '
        'TextBox14
        '
        Me.TextBox14.DataField = "GuaranteedCount"
        Me.TextBox14.Height = 0.1875!
        Me.TextBox14.Left = 7.122!
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.OutputFormat = resources.GetString("TextBox14.OutputFormat")
        Me.TextBox14.Style = "text-align: right"
        Me.TextBox14.SummaryGroup = "ghCurrency"
        Me.TextBox14.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox14.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox14.Text = "GuaranteedCount"
        Me.TextBox14.Top = 0.125!
        Me.TextBox14.Width = 0.8433337!
        '
        'Line16
        '
        Me.Line16.Height = 0.000444442!
        Me.Line16.Left = 7.122!
        Me.Line16.LineWeight = 1.0!
        Me.Line16.Name = "Line16"
        Me.Line16.Top = 0.06900001!
        Me.Line16.Width = 0.8433328!
        Me.Line16.X1 = 7.122!
        Me.Line16.X2 = 7.965333!
        Me.Line16.Y1 = 0.06900001!
        Me.Line16.Y2 = 0.06944445!
        '
        'TextBox16
        '
        Me.TextBox16.DataField = "ActualCount"
        Me.TextBox16.Height = 0.1875!
        Me.TextBox16.Left = 8.027833!
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.OutputFormat = resources.GetString("TextBox16.OutputFormat")
        Me.TextBox16.Style = "text-align: right"
        Me.TextBox16.SummaryGroup = "ghCurrency"
        Me.TextBox16.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox16.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox16.Text = "ActualCount"
        Me.TextBox16.Top = 0.125!
        Me.TextBox16.Width = 0.6874991!
        '
        'Line18
        '
        Me.Line18.Height = 0!
        Me.Line18.Left = 8.027833!
        Me.Line18.LineWeight = 1.0!
        Me.Line18.Name = "Line18"
        Me.Line18.Top = 0.0625!
        Me.Line18.Width = 0.6875!
        Me.Line18.X1 = 8.027833!
        Me.Line18.X2 = 8.715333!
        Me.Line18.Y1 = 0.0625!
        Me.Line18.Y2 = 0.0625!
        '
        'ghCategoryDescription
        '
        Me.ghCategoryDescription.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategoryDescription})
        Me.ghCategoryDescription.DataField = "CategoryDescription"
        Me.ghCategoryDescription.Height = 0.2076389!
        Me.ghCategoryDescription.Name = "ghCategoryDescription"
        '
        'txtCategoryDescription
        '
        Me.txtCategoryDescription.DataField = "CategoryDescription"
        Me.txtCategoryDescription.Height = 0.1875!
        Me.txtCategoryDescription.Left = 0.125!
        Me.txtCategoryDescription.Name = "txtCategoryDescription"
        Me.txtCategoryDescription.Text = "CategoryDescription"
        Me.txtCategoryDescription.Top = 0.0!
        Me.txtCategoryDescription.Width = 2.9125!
        '
        'gfCategoryDescription
        '
        Me.gfCategoryDescription.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalSales, Me.TextBox4, Me.Line9, Me.TextBox7, Me.TextBox9, Me.Line10, Me.Line11, Me.TextBox13, Me.Line15, Me.TextBox15, Me.Line17})
        Me.gfCategoryDescription.Height = 0.3125!
        Me.gfCategoryDescription.Name = "gfCategoryDescription"
        '
        'txtTotalSales
        '
        Me.txtTotalSales.DataField = "Amount"
        Me.txtTotalSales.Height = 0.1875!
        Me.txtTotalSales.Left = 8.75!
        Me.txtTotalSales.Name = "txtTotalSales"
        Me.txtTotalSales.OutputFormat = resources.GetString("txtTotalSales.OutputFormat")
        Me.txtTotalSales.Style = "text-align: right"
        Me.txtTotalSales.SummaryGroup = "ghCategoryDescription"
        Me.txtTotalSales.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalSales.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalSales.Text = "Amount"
        Me.txtTotalSales.Top = 0.125!
        Me.txtTotalSales.Width = 1.1875!
        '
        'TextBox4
        '
        Me.TextBox4.Height = 0.1875!
        Me.TextBox4.Left = 5.073!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "text-align: right"
        Me.TextBox4.Text = "Total"
        Me.TextBox4.Top = 0.125!
        Me.TextBox4.Width = 0.5!
        '
        'Line9
        '
        Me.Line9.Height = 0!
        Me.Line9.Left = 8.756945!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.06944445!
        Me.Line9.Width = 1.1875!
        Me.Line9.X1 = 8.756945!
        Me.Line9.X2 = 9.944445!
        Me.Line9.Y1 = 0.06944445!
        Me.Line9.Y2 = 0.06944445!
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "SOCount"
        Me.TextBox7.Height = 0.1875!
        Me.TextBox7.Left = 5.635!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
        Me.TextBox7.Style = "text-align: right"
        Me.TextBox7.SummaryGroup = "ghCategoryDescription"
        Me.TextBox7.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox7.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox7.Text = "SOCount"
        Me.TextBox7.Top = 0.125!
        Me.TextBox7.Width = 0.6145834!
        '
        'TextBox9
        '
        Me.TextBox9.DataField = "EstimatedCount"
        Me.TextBox9.Height = 0.1875!
        Me.TextBox9.Left = 6.312083!
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.OutputFormat = resources.GetString("TextBox9.OutputFormat")
        Me.TextBox9.Style = "text-align: right"
        Me.TextBox9.SummaryGroup = "ghCategoryDescription"
        Me.TextBox9.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox9.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox9.Text = "EstimatedCount"
        Me.TextBox9.Top = 0.125!
        Me.TextBox9.Width = 0.7291667!
        '
        'Line10
        '
        Me.Line10.Height = 0!
        Me.Line10.Left = 5.631528!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.0625!
        Me.Line10.Width = 0.6180549!
        Me.Line10.X1 = 5.631528!
        Me.Line10.X2 = 6.249583!
        Me.Line10.Y1 = 0.0625!
        Me.Line10.Y2 = 0.0625!
        '
        'Line11
        '
        Me.Line11.Height = 0!
        Me.Line11.Left = 6.312083!
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.Top = 0.06944445!
        Me.Line11.Width = 0.729167!
        Me.Line11.X1 = 6.312083!
        Me.Line11.X2 = 7.04125!
        Me.Line11.Y1 = 0.06944445!
        Me.Line11.Y2 = 0.06944445!
        '
        'TextBox13
        '
        Me.TextBox13.DataField = "GuaranteedCount"
        Me.TextBox13.Height = 0.1875!
        Me.TextBox13.Left = 7.115!
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.OutputFormat = resources.GetString("TextBox13.OutputFormat")
        Me.TextBox13.Style = "text-align: right"
        Me.TextBox13.SummaryGroup = "ghCategoryDescription"
        Me.TextBox13.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox13.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox13.Text = "GuaranteedCount"
        Me.TextBox13.Top = 0.125!
        Me.TextBox13.Width = 0.8433337!
        '
        'Line15
        '
        Me.Line15.Height = 0.000444442!
        Me.Line15.Left = 7.122!
        Me.Line15.LineWeight = 1.0!
        Me.Line15.Name = "Line15"
        Me.Line15.Top = 0.06900001!
        Me.Line15.Width = 0.8363328!
        Me.Line15.X1 = 7.122!
        Me.Line15.X2 = 7.958333!
        Me.Line15.Y1 = 0.06900001!
        Me.Line15.Y2 = 0.06944445!
        '
        'TextBox15
        '
        Me.TextBox15.DataField = "ActualCount"
        Me.TextBox15.Height = 0.1875!
        Me.TextBox15.Left = 8.020833!
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.OutputFormat = resources.GetString("TextBox15.OutputFormat")
        Me.TextBox15.Style = "text-align: right"
        Me.TextBox15.SummaryGroup = "ghCategoryDescription"
        Me.TextBox15.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox15.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox15.Text = "ActualCount"
        Me.TextBox15.Top = 0.125!
        Me.TextBox15.Width = 0.6874991!
        '
        'Line17
        '
        Me.Line17.Height = 0!
        Me.Line17.Left = 8.020833!
        Me.Line17.LineWeight = 1.0!
        Me.Line17.Name = "Line17"
        Me.Line17.Top = 0.06944445!
        Me.Line17.Width = 0.6875!
        Me.Line17.X1 = 8.020833!
        Me.Line17.X2 = 8.708333!
        Me.Line17.Y1 = 0.06944445!
        Me.Line17.Y2 = 0.06944445!
        '
        'ghCurrency
        '
        Me.ghCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCurrencyDescription})
        Me.ghCurrency.DataField = "SymbolID"
        Me.ghCurrency.Height = 0.25!
        Me.ghCurrency.Name = "ghCurrency"
        '
        'txtCurrencyDescription
        '
        Me.txtCurrencyDescription.DataField = "CurrencyDescription"
        Me.txtCurrencyDescription.Height = 0.1875!
        Me.txtCurrencyDescription.Left = 0.0!
        Me.txtCurrencyDescription.Name = "txtCurrencyDescription"
        Me.txtCurrencyDescription.Text = "CurrencyDescription"
        Me.txtCurrencyDescription.Top = 0.03!
        Me.txtCurrencyDescription.Width = 2.9125!
        '
        'gfCurrency
        '
        Me.gfCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotalSales, Me.lblCurrencyTotal, Me.TextBox8, Me.TextBox10, Me.Line12, Me.Line13, Me.Line14, Me.TextBox14, Me.Line16, Me.TextBox16, Me.Line18})
        Me.gfCurrency.Height = 0.3541667!
        Me.gfCurrency.Name = "gfCurrency"
        '
        'rptSalesbyCategory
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
        Me.Sections.Add(Me.ghCurrency)
        Me.Sections.Add(Me.ghCategoryDescription)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfCategoryDescription)
        Me.Sections.Add(Me.gfCurrency)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; f" & _
                    "ont-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ital" & _
                    "ic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblServiceType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtServiceTypeDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategoryDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
