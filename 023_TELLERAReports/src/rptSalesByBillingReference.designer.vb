<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptSalesByBillingReference
	Inherits DataDynamics.ActiveReports.ActiveReport

	'NOTE: The following procedure is required by the ActiveReports Designer
	'It can be modified using the ActiveReports Designer.
	'Do not modify it using the code editor.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader

	Private WithEvents Detail As DataDynamics.ActiveReports.Detail

	Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

	'NOTE: The following procedure is required by the ActiveReports Designer
	'It can be modified using the ActiveReports Designer.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptSalesByBillingReference))
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.lblCompanyName = New DataDynamics.ActiveReports.Label
		Me.lblReportTitle = New DataDynamics.ActiveReports.Label
		Me.Line5 = New DataDynamics.ActiveReports.Line
		Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
		Me.lblAmount = New DataDynamics.ActiveReports.Label
		Me.lblGroup = New DataDynamics.ActiveReports.Label
		Me.Label6 = New DataDynamics.ActiveReports.Label
		Me.Label7 = New DataDynamics.ActiveReports.Label
		Me.Label9 = New DataDynamics.ActiveReports.Label
		Me.Label10 = New DataDynamics.ActiveReports.Label
		Me.lblBillingReference = New DataDynamics.ActiveReports.Label
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.txtSales = New DataDynamics.ActiveReports.TextBox
		Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
		Me.txtEventName = New DataDynamics.ActiveReports.TextBox
		Me.TextBox3 = New DataDynamics.ActiveReports.TextBox
		Me.txtLastBooking = New DataDynamics.ActiveReports.TextBox
		Me.txtFirstBooking = New DataDynamics.ActiveReports.TextBox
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
		Me.txtCurrencyDescription = New DataDynamics.ActiveReports.TextBox
		Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter
		CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtSales, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtLastBooking, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtFirstBooking, System.ComponentModel.ISupportInitialize).BeginInit()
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
		Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Line5, Me.txtReportComment, Me.lblAmount, Me.lblGroup, Me.Label6, Me.Label7, Me.Label9, Me.Label10, Me.lblBillingReference})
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
		Me.lblCompanyName.Text = "Contoso Ltd."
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
		Me.Line5.Height = 0!
		Me.Line5.Left = 0!
		Me.Line5.LineWeight = 1!
		Me.Line5.Name = "Line5"
		Me.Line5.Top = 0.8194444!
		Me.Line5.Width = 10!
		Me.Line5.X1 = 0!
		Me.Line5.X2 = 10!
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
		Me.lblAmount.Left = 8.9375!
		Me.lblAmount.Name = "lblAmount"
		Me.lblAmount.Style = "font-weight: bold; text-align: right"
		Me.lblAmount.Text = "Sales"
		Me.lblAmount.Top = 0.6000001!
		Me.lblAmount.Width = 0.9999993!
		'
		'lblGroup
		'
		Me.lblGroup.Height = 0.1875!
		Me.lblGroup.HyperLink = Nothing
		Me.lblGroup.Left = 1.9375!
		Me.lblGroup.Name = "lblGroup"
		Me.lblGroup.Style = "font-weight: bold"
		Me.lblGroup.Text = "Group Name"
		Me.lblGroup.Top = 0.6000001!
		Me.lblGroup.Width = 1.9375!
		'
		'Label6
		'
		Me.Label6.Height = 0.1875!
		Me.Label6.HyperLink = Nothing
		Me.Label6.Left = 3.9375!
		Me.Label6.Name = "Label6"
		Me.Label6.Style = "font-weight: bold"
		Me.Label6.Text = "Event Name"
		Me.Label6.Top = 0.6000001!
		Me.Label6.Width = 2!
		'
		'Label7
		'
		Me.Label7.Height = 0.1875!
		Me.Label7.HyperLink = Nothing
		Me.Label7.Left = 6!
		Me.Label7.Name = "Label7"
		Me.Label7.Style = "font-weight: bold; text-align: right"
		Me.Label7.Text = "Res ID"
		Me.Label7.Top = 0.6000001!
		Me.Label7.Width = 0.6875!
		'
		'Label9
		'
		Me.Label9.Height = 0.1875!
		Me.Label9.HyperLink = Nothing
		Me.Label9.Left = 7.875!
		Me.Label9.Name = "Label9"
		Me.Label9.Style = "font-weight: bold"
		Me.Label9.Text = "Last Booking"
		Me.Label9.Top = 0.6000001!
		Me.Label9.Width = 0.9375!
		'
		'Label10
		'
		Me.Label10.Height = 0.1875!
		Me.Label10.HyperLink = Nothing
		Me.Label10.Left = 6.875!
		Me.Label10.Name = "Label10"
		Me.Label10.Style = "font-weight: bold"
		Me.Label10.Text = "First Booking"
		Me.Label10.Top = 0.6000001!
		Me.Label10.Width = 0.9375!
		'
		'lblBillingReference
		'
		Me.lblBillingReference.Height = 0.1875!
		Me.lblBillingReference.HyperLink = Nothing
		Me.lblBillingReference.Left = 0!
		Me.lblBillingReference.Name = "lblBillingReference"
		Me.lblBillingReference.Style = "font-weight: bold"
		Me.lblBillingReference.Text = "BillingReference"
		Me.lblBillingReference.Top = 0.6000001!
		Me.lblBillingReference.Width = 1.8125!
		'
		'Detail
		'
		Me.Detail.CanShrink = True
		Me.Detail.ColumnSpacing = 0!
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSales, Me.txtGroupName, Me.txtEventName, Me.TextBox3, Me.txtLastBooking, Me.txtFirstBooking})
		Me.Detail.Height = 0.2291667!
		Me.Detail.KeepTogether = True
		Me.Detail.Name = "Detail"
		'
		'txtSales
		'
		Me.txtSales.DataField = "Amount"
		Me.txtSales.Height = 0.1875!
		Me.txtSales.Left = 8.9375!
		Me.txtSales.Name = "txtSales"
		Me.txtSales.OutputFormat = resources.GetString("txtSales.OutputFormat")
		Me.txtSales.Style = "text-align: right"
		Me.txtSales.Text = "Amount"
		Me.txtSales.Top = 0!
		Me.txtSales.Width = 1!
		'
		'txtGroupName
		'
		Me.txtGroupName.DataField = "Groupname"
		Me.txtGroupName.Height = 0.1875!
		Me.txtGroupName.Left = 1.9375!
		Me.txtGroupName.Name = "txtGroupName"
		Me.txtGroupName.Text = "GroupName"
		Me.txtGroupName.Top = 0!
		Me.txtGroupName.Width = 1.9375!
		'
		'txtEventName
		'
		Me.txtEventName.DataField = "EventName"
		Me.txtEventName.Height = 0.1875!
		Me.txtEventName.Left = 3.9375!
		Me.txtEventName.Name = "txtEventName"
		Me.txtEventName.Text = "Event Name"
		Me.txtEventName.Top = 0!
		Me.txtEventName.Width = 2!
		'
		'TextBox3
		'
		Me.TextBox3.DataField = "ResID"
		Me.TextBox3.Height = 0.1875!
		Me.TextBox3.Left = 6!
		Me.TextBox3.Name = "TextBox3"
		Me.TextBox3.Style = "text-align: right"
		Me.TextBox3.Text = "Res ID"
		Me.TextBox3.Top = 0!
		Me.TextBox3.Width = 0.6875!
		'
		'txtLastBooking
		'
		Me.txtLastBooking.DataField = "LastBooking"
		Me.txtLastBooking.Height = 0.1875!
		Me.txtLastBooking.Left = 7.875!
		Me.txtLastBooking.Name = "txtLastBooking"
		Me.txtLastBooking.Text = "LastBooking"
		Me.txtLastBooking.Top = 0!
		Me.txtLastBooking.Width = 0.9375!
		'
		'txtFirstBooking
		'
		Me.txtFirstBooking.DataField = "FirstBooking"
		Me.txtFirstBooking.Height = 0.1875!
		Me.txtFirstBooking.Left = 6.875!
		Me.txtFirstBooking.Name = "txtFirstBooking"
		Me.txtFirstBooking.Text = "FirstBooking"
		Me.txtFirstBooking.Top = 0!
		Me.txtFirstBooking.Width = 0.9375!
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
		Me.Line3.LineWeight = 1!
		Me.Line3.Name = "Line3"
		Me.Line3.Top = 0.07291666!
		Me.Line3.Width = 10!
		Me.Line3.X1 = 0!
		Me.Line3.X2 = 10!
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
		Me.lblTELLERA.Width = 2!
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
		Me.ReportHeader.Height = 0!
		Me.ReportHeader.Name = "ReportHeader"
		'
		'ReportFooter
		'
		Me.ReportFooter.Height = 0!
		Me.ReportFooter.Name = "ReportFooter"
		'
		'txtGrandTotalSales
		'
		Me.txtGrandTotalSales.DataField = "Amount"
		Me.txtGrandTotalSales.Height = 0.1875!
		Me.txtGrandTotalSales.Left = 8.937!
		Me.txtGrandTotalSales.Name = "txtGrandTotalSales"
		Me.txtGrandTotalSales.OutputFormat = resources.GetString("txtGrandTotalSales.OutputFormat")
		Me.txtGrandTotalSales.Style = "text-align: right"
		Me.txtGrandTotalSales.SummaryGroup = "ghCurrency"
		Me.txtGrandTotalSales.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.txtGrandTotalSales.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.txtGrandTotalSales.Text = "Amount"
		Me.txtGrandTotalSales.Top = 0.115!
		Me.txtGrandTotalSales.Width = 1.0!
		'
		'lblCurrencyTotal
		'
		Me.lblCurrencyTotal.Height = 0.1875!
		Me.lblCurrencyTotal.Left = 6.937!
		Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
		Me.lblCurrencyTotal.Style = "text-align: right"
		Me.lblCurrencyTotal.Text = "Grand Total"
		Me.lblCurrencyTotal.Top = 0.115!
		Me.lblCurrencyTotal.Width = 1.8125!
		'
		'Line6
		'
		Me.Line6.Height = 0!
		Me.Line6.Left = 8.937!
		Me.Line6.LineWeight = 1!
		Me.Line6.Name = "Line6"
		Me.Line6.Top = 0.0525!
		Me.Line6.Width = 1!
		Me.Line6.X1 = 8.937!
		Me.Line6.X2 = 9.937!
		Me.Line6.Y1 = 0.0525!
		Me.Line6.Y2 = 0.0525!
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
		Me.TextBox4.Text = "BillingReference"
		Me.TextBox4.Top = 0!
		Me.TextBox4.Width = 1.802083!
		'
		'gfBillingReference
		'
		Me.gfBillingReference.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line7, Me.txtTotalSales, Me.TextBox6})
		Me.gfBillingReference.Height = 0.3534722!
		Me.gfBillingReference.Name = "gfBillingReference"
		'
		'Line7
		'
		Me.Line7.Height = 0!
		Me.Line7.Left = 8.9375!
		Me.Line7.LineWeight = 1!
		Me.Line7.Name = "Line7"
		Me.Line7.Top = 0.0625!
		Me.Line7.Width = 1!
		Me.Line7.X1 = 8.9375!
		Me.Line7.X2 = 9.9375!
		Me.Line7.Y1 = 0.0625!
		Me.Line7.Y2 = 0.0625!
		'
		'txtTotalSales
		'
		Me.txtTotalSales.DataField = "Amount"
		Me.txtTotalSales.Height = 0.1875!
		Me.txtTotalSales.Left = 8.9375!
		Me.txtTotalSales.Name = "txtTotalSales"
		Me.txtTotalSales.OutputFormat = resources.GetString("txtTotalSales.OutputFormat")
		Me.txtTotalSales.Style = "text-align: right"
		Me.txtTotalSales.SummaryGroup = "ghBillingReference"
		Me.txtTotalSales.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.txtTotalSales.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.txtTotalSales.Text = "Amount"
		Me.txtTotalSales.Top = 0.125!
		Me.txtTotalSales.Width = 1.0!
		'
		'TextBox6
		'
		Me.TextBox6.Height = 0.1875!
		Me.TextBox6.Left = 6.9375!
		Me.TextBox6.Name = "TextBox6"
		Me.TextBox6.Style = "text-align: right"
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
		'txtCurrencyDescription
		'
		Me.txtCurrencyDescription.DataField = "CurrencyDescription"
		Me.txtCurrencyDescription.Height = 0.1875!
		Me.txtCurrencyDescription.Left = 0!
		Me.txtCurrencyDescription.Name = "txtCurrencyDescription"
		Me.txtCurrencyDescription.Text = "CurrencyDescription"
		Me.txtCurrencyDescription.Top = 0.02!
		Me.txtCurrencyDescription.Width = 2.9125!
		'
		'gfCurrency
		'
		Me.gfCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotalSales, Me.lblCurrencyTotal, Me.Line6})
		Me.gfCurrency.Height = 0.3541667!
		Me.gfCurrency.Name = "gfCurrency"
		'
		'rptSalesByBillingReference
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
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-si" & _
				"ze: 10pt; color: Black", "Normal"))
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
		CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtSales, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtLastBooking, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtFirstBooking, System.ComponentModel.ISupportInitialize).EndInit()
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
	Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
	Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
	Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
	Friend WithEvents txtSales As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
	Friend WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtLastBooking As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtFirstBooking As DataDynamics.ActiveReports.TextBox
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
    Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents txtCurrencyDescription As DataDynamics.ActiveReports.TextBox
End Class
