<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptSalesByBillingReferenceSummary
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'Required by the Active Reports Designer
    'Do not modify the contents of this procedure using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptSalesByBillingReferenceSummary))
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
		Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
		Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
		Me.lblBillingReference = New DataDynamics.ActiveReports.Label()
		Me.Line5 = New DataDynamics.ActiveReports.Line()
		Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
		Me.lblAmount = New DataDynamics.ActiveReports.Label()
		Me.Detail = New DataDynamics.ActiveReports.Detail()
		Me.txtBillingReference = New DataDynamics.ActiveReports.TextBox()
		Me.txtSales = New DataDynamics.ActiveReports.TextBox()
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
		Me.Line3 = New DataDynamics.ActiveReports.Line()
		Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
		Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
		Me.lblPages = New DataDynamics.ActiveReports.Label()
		Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
		Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
		Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader()
		Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter()
		Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox()
		Me.lblCurrencyTotal = New DataDynamics.ActiveReports.TextBox()
		Me.Line8 = New DataDynamics.ActiveReports.Line()
		Me.ghCurrency = New DataDynamics.ActiveReports.GroupHeader()
		Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter()
		Me.txtCurrencyDescription = New DataDynamics.ActiveReports.TextBox()
		CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblBillingReference,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtReportComment,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblAmount,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtBillingReference,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtSales,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblPages,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtTotalAmount,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.lblCurrencyTotal,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me.txtCurrencyDescription,System.ComponentModel.ISupportInitialize).BeginInit
		CType(Me,System.ComponentModel.ISupportInitialize).BeginInit
		' 
		' PageHeader
		' 
		Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblBillingReference, Me.Line5, Me.txtReportComment, Me.lblAmount})
		Me.PageHeader.Height = 0.84375!
		Me.PageHeader.Name = "PageHeader"
		' 
		' lblCompanyName
		' 
		Me.lblCompanyName.Height = 0.25!
		Me.lblCompanyName.HyperLink = Nothing
		Me.lblCompanyName.Left = 0!
		Me.lblCompanyName.Name = "lblCompanyName"
		Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
		Me.lblCompanyName.Text = "Northwind Example Company, Inc."
		Me.lblCompanyName.Top = 0.0505!
		Me.lblCompanyName.Width = 3.9375!
		' 
		' lblReportTitle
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
		' lblBillingReference
		' 
		Me.lblBillingReference.Height = 0.1875!
		Me.lblBillingReference.HyperLink = Nothing
		Me.lblBillingReference.Left = 0.0875!
		Me.lblBillingReference.Name = "lblBillingReference"
		Me.lblBillingReference.Style = "font-weight: bold"
		Me.lblBillingReference.Text = "Billing Reference"
		Me.lblBillingReference.Top = 0.6000001!
		Me.lblBillingReference.Width = 2.9125!
		' 
		' Line5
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
		' txtReportComment
		' 
		Me.txtReportComment.Height = 0.2!
		Me.txtReportComment.Left = 1.75!
		Me.txtReportComment.Name = "txtReportComment"
		Me.txtReportComment.Style = "text-align: center; ddo-char-set: 0"
		Me.txtReportComment.Text = "ReportComment"
		Me.txtReportComment.Top = 0.35!
		Me.txtReportComment.Width = 6.5!
		' 
		' lblAmount
		' 
		Me.lblAmount.Height = 0.1875!
		Me.lblAmount.HyperLink = Nothing
		Me.lblAmount.Left = 3.0625!
		Me.lblAmount.Name = "lblAmount"
		Me.lblAmount.Style = "font-weight: bold; text-align: right"
		Me.lblAmount.Text = "Sales"
		Me.lblAmount.Top = 0.6000001!
		Me.lblAmount.Width = 1.187499!
		' 
		' Detail
		' 
		Me.Detail.CanShrink = True
		Me.Detail.ColumnSpacing = 0F
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBillingReference, Me.txtSales})
		Me.Detail.Height = 0.2291667!
		Me.Detail.Name = "Detail"
		' 
		' txtBillingReference
		' 
		Me.txtBillingReference.DataField = "BillingReference"
		Me.txtBillingReference.Height = 0.1875!
		Me.txtBillingReference.Left = 0.0875!
		Me.txtBillingReference.Name = "txtBillingReference"
		Me.txtBillingReference.Text = "BillingReference"
		Me.txtBillingReference.Top = 0!
		Me.txtBillingReference.Width = 2.9125!
		' 
		' txtSales
		' 
		Me.txtSales.DataField = "Amount"
		Me.txtSales.Height = 0.1875!
		Me.txtSales.Left = 3.0625!
		Me.txtSales.Name = "txtSales"
		Me.txtSales.OutputFormat = resources.GetString("txtSales.OutputFormat")
		Me.txtSales.Style = "text-align: right"
		Me.txtSales.Text = "Amount"
		Me.txtSales.Top = 0!
		Me.txtSales.Width = 1.1875!
		' 
		' PageFooter
		' 
		Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
		Me.PageFooter.Height = 0.3958333!
		Me.PageFooter.Name = "PageFooter"
		' 
		' Line3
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
		' lblTELLERA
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
		' lblReportFooterDate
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
		' lblPages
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
		' txtPageNumber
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
		' txtNumberOfPages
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
		' ReportHeader
		' 
		Me.ReportHeader.Height = 0!
		Me.ReportHeader.Name = "ReportHeader"
		' 
		' ReportFooter
		' 
		Me.ReportFooter.Height = 0!
		Me.ReportFooter.Name = "ReportFooter"
		' 
		' txtTotalAmount
		' 
		Me.txtTotalAmount.DataField = "Amount"
		Me.txtTotalAmount.Height = 0.1875!
		Me.txtTotalAmount.Left = 3.063!
		Me.txtTotalAmount.Name = "txtTotalAmount"
		Me.txtTotalAmount.OutputFormat = resources.GetString("txtTotalAmount.OutputFormat")
		Me.txtTotalAmount.Style = "text-align: right"
		Me.txtTotalAmount.SummaryGroup = "ghCurrency"
		Me.txtTotalAmount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
		Me.txtTotalAmount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
		Me.txtTotalAmount.Text = "Amount"
		Me.txtTotalAmount.Top = 0.085!
		Me.txtTotalAmount.Width = 1.1875!
		' 
		' lblCurrencyTotal
		' 
		Me.lblCurrencyTotal.Height = 0.1875!
		Me.lblCurrencyTotal.Left = 1.261!
		Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
		Me.lblCurrencyTotal.Style = "text-align: right"
		Me.lblCurrencyTotal.Text = "Total"
		Me.lblCurrencyTotal.Top = 0.085!
		Me.lblCurrencyTotal.Width = 1.7395!
		' 
		' Line8
		' 
		Me.Line8.Height = 0!
		Me.Line8.Left = 3.063!
		Me.Line8.LineWeight = 1!
		Me.Line8.Name = "Line8"
		Me.Line8.Top = 0.02944445!
		Me.Line8.Width = 1.1875!
		Me.Line8.X1 = 3.063!
		Me.Line8.X2 = 4.2505!
		Me.Line8.Y1 = 0.02944445!
		Me.Line8.Y2 = 0.02944445!
		' 
		' ghCurrency
		' 
		Me.ghCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCurrencyDescription})
		Me.ghCurrency.DataField = "SymbolID"
		Me.ghCurrency.Height = 0.25!
		Me.ghCurrency.Name = "ghCurrency"
		' 
		' gfCurrency
		' 
		Me.gfCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalAmount, Me.lblCurrencyTotal, Me.Line8})
		Me.gfCurrency.Height = 0.34375!
		Me.gfCurrency.Name = "gfCurrency"
		' 
		' txtCurrencyDescription
		' 
		Me.txtCurrencyDescription.DataField = "CurrencyDescription"
		Me.txtCurrencyDescription.Height = 0.1875!
		Me.txtCurrencyDescription.Left = 0!
		Me.txtCurrencyDescription.Name = "txtCurrencyDescription"
		Me.txtCurrencyDescription.Text = "CurrencyDescription"
		Me.txtCurrencyDescription.Top = 0.03!
		Me.txtCurrencyDescription.Width = 2.9125!
		' 
		' rptSalesByBillingReferenceSummary
		' 
		Me.MasterReport = false
		Me.PageSettings.Margins.Bottom = 0.2F
		Me.PageSettings.Margins.Left = 0.5F
		Me.PageSettings.Margins.Right = 0.4F
		Me.PageSettings.Margins.Top = 0.2F
		Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
		Me.PageSettings.PaperHeight = 11F
		Me.PageSettings.PaperWidth = 8.5F
		Me.PrintWidth = 10F
		Me.Sections.Add(Me.ReportHeader)
		Me.Sections.Add(Me.PageHeader)
		Me.Sections.Add(Me.ghCurrency)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.gfCurrency)
		Me.Sections.Add(Me.PageFooter)
		Me.Sections.Add(Me.ReportFooter)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
		CType(Me.lblCompanyName,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblReportTitle,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblBillingReference,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtReportComment,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblAmount,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtBillingReference,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtSales,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblTELLERA,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblReportFooterDate,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblPages,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtPageNumber,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtNumberOfPages,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtTotalAmount,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.lblCurrencyTotal,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me.txtCurrencyDescription,System.ComponentModel.ISupportInitialize).EndInit
		CType(Me,System.ComponentModel.ISupportInitialize).EndInit

	End Sub
	
	#Region "ActiveReports Designer generated fields."
	Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
	Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
	Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
	Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
	Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
	Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
	Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
	Friend WithEvents txtBillingReference As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtSales As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
	Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
	Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
	Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
	Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
	Friend WithEvents lblCurrencyTotal As DataDynamics.ActiveReports.TextBox
	Friend WithEvents Line8 As DataDynamics.ActiveReports.Line
	#End Region
	
	Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
	Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter
	Private WithEvents txtCurrencyDescription As DataDynamics.ActiveReports.TextBox
End Class
