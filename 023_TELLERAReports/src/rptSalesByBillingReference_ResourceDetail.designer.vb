<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptSalesByBillingReference_ResourceDetail
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptSalesByBillingReference_ResourceDetail))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblAmount = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.lblBillingReference = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtSales = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox
        Me.TextBox3 = New DataDynamics.ActiveReports.TextBox
        Me.txtResourceDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtCategory = New DataDynamics.ActiveReports.TextBox
        Me.txtTimeBookingStart = New DataDynamics.ActiveReports.TextBox
        Me.txtDate = New DataDynamics.ActiveReports.TextBox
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
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.ghBillingReference = New DataDynamics.ActiveReports.GroupHeader
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox
        Me.gfBillingReference = New DataDynamics.ActiveReports.GroupFooter
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.txtTotalSales = New DataDynamics.ActiveReports.TextBox
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox
        Me.ghCurrency = New DataDynamics.ActiveReports.GroupHeader
        Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter
        Me.txtCurrencyDescription = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalSales, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Line5, Me.txtReportComment, Me.lblAmount, Me.lblGroup, Me.Label6, Me.Label7, Me.lblBillingReference, Me.Label1, Me.Label2, Me.Label3, Me.Label4})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Example Company Ltd."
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
        Me.lblReportTitle.Text = "Sales by Billing Reference"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.8194444!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0.0!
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
        Me.lblAmount.Left = 9.146001!
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblAmount.Text = "Sales"
        Me.lblAmount.Top = 0.6000001!
        Me.lblAmount.Width = 0.7914982!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 2.747!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group Name"
        Me.lblGroup.Top = 0.6000001!
        Me.lblGroup.Width = 1.563!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 4.988!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold"
        Me.Label6.Text = "Location"
        Me.Label6.Top = 0.6000001!
        Me.Label6.Width = 1.4475!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 4.372!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Res ID"
        Me.Label7.Top = 0.6000001!
        Me.Label7.Width = 0.5524998!
        '
        'lblBillingReference
        '
        Me.lblBillingReference.Height = 0.1875!
        Me.lblBillingReference.HyperLink = Nothing
        Me.lblBillingReference.Left = 0.0!
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Style = "font-size: 8pt; font-weight: bold"
        Me.lblBillingReference.Text = "BillingReference"
        Me.lblBillingReference.Top = 0.6000001!
        Me.lblBillingReference.Width = 1.271!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 7.802001!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold"
        Me.Label1.Text = "Resource"
        Me.Label1.Top = 0.6!
        Me.Label1.Width = 1.2705!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 6.5!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold"
        Me.Label2.Text = "Category"
        Me.Label2.Top = 0.6!
        Me.Label2.Width = 1.2495!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 1.333!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label3.Text = "Date"
        Me.Label3.Top = 0.6!
        Me.Label3.Width = 0.6980001!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.093!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label4.Text = "Start Time"
        Me.Label4.Top = 0.6!
        Me.Label4.Width = 0.5944996!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSales, Me.txtGroupName, Me.txtRoomDescription, Me.TextBox3, Me.txtResourceDescription, Me.txtCategory, Me.txtTimeBookingStart, Me.txtDate})
        Me.Detail.Height = 0.2291667!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtSales
        '
        Me.txtSales.DataField = "Amount"
        Me.txtSales.Height = 0.1875!
        Me.txtSales.Left = 9.146001!
        Me.txtSales.Name = "txtSales"
        Me.txtSales.OutputFormat = resources.GetString("txtSales.OutputFormat")
        Me.txtSales.Style = "font-size: 8pt; text-align: right"
        Me.txtSales.Text = "Amount"
        Me.txtSales.Top = 0.0!
        Me.txtSales.Width = 0.7914991!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "Groupname"
        Me.txtGroupName.Height = 0.1875!
        Me.txtGroupName.Left = 2.747!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 8pt"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0.0!
        Me.txtGroupName.Width = 1.563!
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.Height = 0.1875!
        Me.txtRoomDescription.Left = 4.988!
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.Style = "font-size: 8pt"
        Me.txtRoomDescription.Text = "RoomDescription"
        Me.txtRoomDescription.Top = 0.0!
        Me.txtRoomDescription.Width = 1.4475!
        '
        'TextBox3
        '
        Me.TextBox3.DataField = "ResID"
        Me.TextBox3.Height = 0.1875!
        Me.TextBox3.Left = 4.372!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Style = "font-size: 8pt; text-align: right"
        Me.TextBox3.Text = "Res ID"
        Me.TextBox3.Top = 0.0!
        Me.TextBox3.Width = 0.5524998!
        '
        'txtResourceDescription
        '
        Me.txtResourceDescription.DataField = "ResourceDescription"
        Me.txtResourceDescription.Height = 0.1875!
        Me.txtResourceDescription.Left = 7.802001!
        Me.txtResourceDescription.Name = "txtResourceDescription"
        Me.txtResourceDescription.Style = "font-size: 8pt"
        Me.txtResourceDescription.Text = "ResourceDescription"
        Me.txtResourceDescription.Top = 0.0!
        Me.txtResourceDescription.Width = 1.2705!
        '
        'txtCategory
        '
        Me.txtCategory.DataField = "Category"
        Me.txtCategory.Height = 0.1875!
        Me.txtCategory.Left = 6.5!
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Style = "font-size: 8pt"
        Me.txtCategory.Text = "Category"
        Me.txtCategory.Top = 0.0!
        Me.txtCategory.Width = 1.2495!
        '
        'txtTimeBookingStart
        '
        Me.txtTimeBookingStart.DataField = "TimeBookingStart"
        Me.txtTimeBookingStart.Height = 0.1875!
        Me.txtTimeBookingStart.Left = 2.093!
        Me.txtTimeBookingStart.Name = "txtTimeBookingStart"
        Me.txtTimeBookingStart.Style = "font-size: 8pt; text-align: right"
        Me.txtTimeBookingStart.Text = "TimeBookingStart"
        Me.txtTimeBookingStart.Top = 0.0!
        Me.txtTimeBookingStart.Width = 0.5944996!
        '
        'txtDate
        '
        Me.txtDate.DataField = "Date"
        Me.txtDate.Height = 0.1875!
        Me.txtDate.Left = 1.333!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Style = "font-size: 8pt; text-align: right"
        Me.txtDate.Text = "Date"
        Me.txtDate.Top = 0.0!
        Me.txtDate.Width = 0.6984996!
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
        Me.ReportFooter.Height = 0.0!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtGrandTotalSales
        '
        Me.txtGrandTotalSales.DataField = "Amount"
        Me.txtGrandTotalSales.Height = 0.1875!
        Me.txtGrandTotalSales.Left = 9.146001!
        Me.txtGrandTotalSales.Name = "txtGrandTotalSales"
        Me.txtGrandTotalSales.OutputFormat = resources.GetString("txtGrandTotalSales.OutputFormat")
        Me.txtGrandTotalSales.Style = "font-size: 8pt; text-align: right"
        Me.txtGrandTotalSales.SummaryGroup = "ghCurrency"
        Me.txtGrandTotalSales.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtGrandTotalSales.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtGrandTotalSales.Text = "Amount"
        Me.txtGrandTotalSales.Top = 0.093!
        Me.txtGrandTotalSales.Width = 0.7914991!
        '
        'lblCurrencyTotal
        '
        Me.lblCurrencyTotal.Height = 0.1875!
        Me.lblCurrencyTotal.Left = 7.25!
        Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
        Me.lblCurrencyTotal.Style = "font-size: 8pt; text-align: right"
        Me.lblCurrencyTotal.Text = "Grand Total"
        Me.lblCurrencyTotal.Top = 0.093!
        Me.lblCurrencyTotal.Width = 1.8125!
        '
        'Line6
        '
        Me.Line6.Height = 0.000500001!
        Me.Line6.Left = 9.146001!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.0305!
        Me.Line6.Width = 0.7914991!
        Me.Line6.X1 = 9.146001!
        Me.Line6.X2 = 9.9375!
        Me.Line6.Y1 = 0.031!
        Me.Line6.Y2 = 0.0305!
        '
        'ghBillingReference
        '
        Me.ghBillingReference.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox4})
        Me.ghBillingReference.DataField = "BillingReference"
        Me.ghBillingReference.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghBillingReference.Height = 0.1875!
        Me.ghBillingReference.Name = "ghBillingReference"
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "BillingReference"
        Me.TextBox4.Height = 0.1875!
        Me.TextBox4.Left = 0.01041667!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "font-size: 8pt"
        Me.TextBox4.Text = "BillingReference"
        Me.TextBox4.Top = 0.0!
        Me.TextBox4.Width = 1.260583!
        '
        'gfBillingReference
        '
        Me.gfBillingReference.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line7, Me.txtTotalSales, Me.TextBox6})
        Me.gfBillingReference.Height = 0.3534722!
        Me.gfBillingReference.Name = "gfBillingReference"
        '
        'Line7
        '
        Me.Line7.Height = 0.0!
        Me.Line7.Left = 9.146001!
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.0625!
        Me.Line7.Width = 0.7914991!
        Me.Line7.X1 = 9.146001!
        Me.Line7.X2 = 9.9375!
        Me.Line7.Y1 = 0.0625!
        Me.Line7.Y2 = 0.0625!
        '
        'txtTotalSales
        '
        Me.txtTotalSales.DataField = "Amount"
        Me.txtTotalSales.Height = 0.1875!
        Me.txtTotalSales.Left = 9.146001!
        Me.txtTotalSales.Name = "txtTotalSales"
        Me.txtTotalSales.OutputFormat = resources.GetString("txtTotalSales.OutputFormat")
        Me.txtTotalSales.Style = "font-size: 8pt; text-align: right"
        Me.txtTotalSales.SummaryGroup = "ghBillingReference"
        Me.txtTotalSales.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalSales.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalSales.Text = "Amount"
        Me.txtTotalSales.Top = 0.125!
        Me.txtTotalSales.Width = 0.7914991!
        '
        'TextBox6
        '
        Me.TextBox6.Height = 0.1875!
        Me.TextBox6.Left = 7.25!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Style = "font-size: 8pt; text-align: right"
        Me.TextBox6.Text = "Total"
        Me.TextBox6.Top = 0.125!
        Me.TextBox6.Width = 1.8125!
        '
        'ghCurrency
        '
        Me.ghCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCurrencyDescription})
        Me.ghCurrency.DataField = "SymbolID"
        Me.ghCurrency.Height = 0.25!
        Me.ghCurrency.Name = "ghCurrency"
        '
        'gfCurrency
        '
        Me.gfCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotalSales, Me.lblCurrencyTotal, Me.Line6})
        Me.gfCurrency.Height = 0.3234167!
        Me.gfCurrency.Name = "gfCurrency"
        '
        'txtCurrencyDescription
        '
        Me.txtCurrencyDescription.DataField = "CurrencyDescription"
        Me.txtCurrencyDescription.Height = 0.1875!
        Me.txtCurrencyDescription.Left = 0.0!
        Me.txtCurrencyDescription.Name = "txtCurrencyDescription"
        Me.txtCurrencyDescription.Style = "font-size: 8pt"
        Me.txtCurrencyDescription.Text = "CurrencyDescription"
        Me.txtCurrencyDescription.Top = 0.03!
        Me.txtCurrencyDescription.Width = 2.9125!
        '
        'rptSalesByBillingReference_ResourceDetail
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
        Me.Sections.Add(Me.ghBillingReference)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBillingReference)
        Me.Sections.Add(Me.gfCurrency)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fo" & _
                    "nt-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResourceDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimeBookingStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalSales, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents ghBillingReference As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBillingReference As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSales As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalSales As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCurrencyTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line7 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTotalSales As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents txtResourceDescription As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtCategory As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtTimeBookingStart As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents txtCurrencyDescription As DataDynamics.ActiveReports.TextBox
End Class
