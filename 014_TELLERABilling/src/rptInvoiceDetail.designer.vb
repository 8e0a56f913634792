<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptInvoiceDetail
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Active Reports Designer
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader

    'NOTE: The following procedure is required by the Active Reports Designer
    'It can be modified using the Active Reports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptInvoiceDetail))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.SubReport = New DataDynamics.ActiveReports.SubReport
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox
        Me.lblCurrencyTotal = New DataDynamics.ActiveReports.TextBox
        Me.ghTransactionID = New DataDynamics.ActiveReports.GroupHeader
        Me.SubReportGroupHeading = New DataDynamics.ActiveReports.SubReport
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.lblInvoiceTitle = New DataDynamics.ActiveReports.Label
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox
        Me.lblEventName = New DataDynamics.ActiveReports.Label
        Me.lblInvoiceDate = New DataDynamics.ActiveReports.Label
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtInvoiceDate = New DataDynamics.ActiveReports.TextBox
        Me.txtBillingReference = New DataDynamics.ActiveReports.TextBox
        Me.lblBillingReference = New DataDynamics.ActiveReports.Label
        Me.lblPONumber = New DataDynamics.ActiveReports.Label
        Me.txtPONumber = New DataDynamics.ActiveReports.TextBox
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox
        Me.lblReservationID = New DataDynamics.ActiveReports.Label
        Me.lblVoid = New DataDynamics.ActiveReports.Label
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox
        Me.gfTransactionID = New DataDynamics.ActiveReports.GroupFooter
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.ghCurrency = New DataDynamics.ActiveReports.GroupHeader
        Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter
        Me.txtCurrencyDescription = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInvoiceTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInvoiceDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblVoid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Line5})
        Me.PageHeader.Height = 0.3534722!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company Name"
        Me.lblCompanyName.Top = 0.0505!
        Me.lblCompanyName.Width = 3.9375!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Invoice Detail Report"
        Me.Label1.Top = 0.05!
        Me.Label1.Width = 5.875!
        '
        'Line5
        '
        Me.Line5.Height = 0.0!
        Me.Line5.Left = 0.006944444!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.3194444!
        Me.Line5.Width = 9.999995!
        Me.Line5.X1 = 0.006944444!
        Me.Line5.X2 = 10.00694!
        Me.Line5.Y1 = 0.3194444!
        Me.Line5.Y2 = 0.3194444!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SubReport})
        Me.Detail.Height = 0.3958333!
        Me.Detail.Name = "Detail"
        '
        'SubReport
        '
        Me.SubReport.CloseBorder = False
        Me.SubReport.Height = 0.3125!
        Me.SubReport.Left = 0.0!
        Me.SubReport.Name = "SubReport"
        Me.SubReport.Report = Nothing
        Me.SubReport.Top = 0.0!
        Me.SubReport.Width = 7.5!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.40625!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0.0!
        Me.Line3.Left = 0.006944444!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.06944445!
        Me.Line3.Width = 9.999995!
        Me.Line3.X1 = 0.006944444!
        Me.Line3.X2 = 10.00694!
        Me.Line3.Y1 = 0.06944445!
        Me.Line3.Y2 = 0.06944445!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 4.006945!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.1319444!
        Me.lblTELLERA.Width = 2.0!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.01388889!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.1393889!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 7.694445!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.1319444!
        Me.lblPages.Width = 2.3125!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 7.631945!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.1319444!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 7.881945!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.1319444!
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
        'txtTotalAmount
        '
        Me.txtTotalAmount.DataField = "Amount"
        Me.txtTotalAmount.Height = 0.1875!
        Me.txtTotalAmount.Left = 6.312!
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.Style = "text-align: right"
        Me.txtTotalAmount.SummaryGroup = "ghCurrency"
        Me.txtTotalAmount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalAmount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalAmount.Text = "Amount"
        Me.txtTotalAmount.Top = 0.062!
        Me.txtTotalAmount.Width = 1.183333!
        '
        'lblCurrencyTotal
        '
        Me.lblCurrencyTotal.Height = 0.1875!
        Me.lblCurrencyTotal.Left = 4.187!
        Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
        Me.lblCurrencyTotal.Style = "text-align: right"
        Me.lblCurrencyTotal.Text = "Grand Total"
        Me.lblCurrencyTotal.Top = 0.062!
        Me.lblCurrencyTotal.Width = 2.0625!
        '
        'ghTransactionID
        '
        Me.ghTransactionID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SubReportGroupHeading, Me.lblGroup, Me.lblInvoiceTitle, Me.txtInvoiceNo, Me.lblEventName, Me.lblInvoiceDate, Me.txtEventName, Me.txtInvoiceDate, Me.txtBillingReference, Me.lblBillingReference, Me.lblPONumber, Me.txtPONumber, Me.TextBox1, Me.lblReservationID, Me.lblVoid, Me.txtAmount})
        Me.ghTransactionID.DataField = "TransactionID"
        Me.ghTransactionID.Height = 0.96875!
        Me.ghTransactionID.Name = "ghTransactionID"
        '
        'SubReportGroupHeading
        '
        Me.SubReportGroupHeading.CloseBorder = False
        Me.SubReportGroupHeading.Height = 0.5625!
        Me.SubReportGroupHeading.Left = 0.0625!
        Me.SubReportGroupHeading.Name = "SubReportGroupHeading"
        Me.SubReportGroupHeading.Report = Nothing
        Me.SubReportGroupHeading.Top = 0.3125!
        Me.SubReportGroupHeading.Width = 3.4375!
        '
        'lblGroup
        '
        Me.lblGroup.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.ThickSolid
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 0.0625!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-weight: bold"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0.0625!
        Me.lblGroup.Width = 3.4375!
        '
        'lblInvoiceTitle
        '
        Me.lblInvoiceTitle.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.ThickSolid
        Me.lblInvoiceTitle.Height = 0.1875!
        Me.lblInvoiceTitle.HyperLink = Nothing
        Me.lblInvoiceTitle.Left = 3.6875!
        Me.lblInvoiceTitle.Name = "lblInvoiceTitle"
        Me.lblInvoiceTitle.Style = "font-weight: bold"
        Me.lblInvoiceTitle.Text = "Invoice Number:"
        Me.lblInvoiceTitle.Top = 0.0625!
        Me.lblInvoiceTitle.Width = 6.25!
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.DataField = "InvoiceNo"
        Me.txtInvoiceNo.Height = 0.1875!
        Me.txtInvoiceNo.Left = 4.875!
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Text = "InvoiceNo"
        Me.txtInvoiceNo.Top = 0.0625!
        Me.txtInvoiceNo.Width = 1.875!
        '
        'lblEventName
        '
        Me.lblEventName.Height = 0.2!
        Me.lblEventName.HyperLink = Nothing
        Me.lblEventName.Left = 3.6875!
        Me.lblEventName.Name = "lblEventName"
        Me.lblEventName.Style = "ddo-char-set: 0"
        Me.lblEventName.Text = "Event Name:"
        Me.lblEventName.Top = 0.7!
        Me.lblEventName.Width = 1.125!
        '
        'lblInvoiceDate
        '
        Me.lblInvoiceDate.Height = 0.2!
        Me.lblInvoiceDate.HyperLink = Nothing
        Me.lblInvoiceDate.Left = 3.6875!
        Me.lblInvoiceDate.Name = "lblInvoiceDate"
        Me.lblInvoiceDate.Style = "ddo-char-set: 0"
        Me.lblInvoiceDate.Text = "Invoice Date:"
        Me.lblInvoiceDate.Top = 0.3125!
        Me.lblInvoiceDate.Width = 1.125!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.2!
        Me.txtEventName.Left = 4.875!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "ddo-char-set: 0"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.7!
        Me.txtEventName.Width = 5.0625!
        '
        'txtInvoiceDate
        '
        Me.txtInvoiceDate.DataField = "InvoiceDate"
        Me.txtInvoiceDate.Height = 0.2!
        Me.txtInvoiceDate.Left = 4.875!
        Me.txtInvoiceDate.Name = "txtInvoiceDate"
        Me.txtInvoiceDate.Style = "ddo-char-set: 0"
        Me.txtInvoiceDate.Text = "InvoiceDate"
        Me.txtInvoiceDate.Top = 0.3125!
        Me.txtInvoiceDate.Width = 1.375!
        '
        'txtBillingReference
        '
        Me.txtBillingReference.DataField = "BillingReference"
        Me.txtBillingReference.Height = 0.2!
        Me.txtBillingReference.Left = 7.5!
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.Style = "ddo-char-set: 0"
        Me.txtBillingReference.Text = "BillingReference"
        Me.txtBillingReference.Top = 0.5!
        Me.txtBillingReference.Width = 2.4375!
        '
        'lblBillingReference
        '
        Me.lblBillingReference.Height = 0.2!
        Me.lblBillingReference.HyperLink = Nothing
        Me.lblBillingReference.Left = 6.3125!
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.lblBillingReference.Text = "Billing Reference:"
        Me.lblBillingReference.Top = 0.5!
        Me.lblBillingReference.Width = 1.125!
        '
        'lblPONumber
        '
        Me.lblPONumber.Height = 0.2!
        Me.lblPONumber.HyperLink = Nothing
        Me.lblPONumber.Left = 6.3125!
        Me.lblPONumber.Name = "lblPONumber"
        Me.lblPONumber.Style = "white-space: nowrap; ddo-char-set: 0"
        Me.lblPONumber.Text = "PO Number:"
        Me.lblPONumber.Top = 0.3125!
        Me.lblPONumber.Width = 1.125!
        '
        'txtPONumber
        '
        Me.txtPONumber.DataField = "PONumber"
        Me.txtPONumber.Height = 0.2!
        Me.txtPONumber.Left = 7.5!
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Style = "ddo-char-set: 0"
        Me.txtPONumber.Text = "PONumber"
        Me.txtPONumber.Top = 0.3125!
        Me.txtPONumber.Width = 2.4375!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "ReservationID"
        Me.TextBox1.Height = 0.2!
        Me.TextBox1.Left = 4.875!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Style = "ddo-char-set: 0"
        Me.TextBox1.Text = "ReservationID"
        Me.TextBox1.Top = 0.5!
        Me.TextBox1.Width = 1.375!
        '
        'lblReservationID
        '
        Me.lblReservationID.Height = 0.2!
        Me.lblReservationID.HyperLink = Nothing
        Me.lblReservationID.Left = 3.6875!
        Me.lblReservationID.Name = "lblReservationID"
        Me.lblReservationID.Style = "ddo-char-set: 0"
        Me.lblReservationID.Text = "Reservation:"
        Me.lblReservationID.Top = 0.5!
        Me.lblReservationID.Width = 1.125!
        '
        'lblVoid
        '
        Me.lblVoid.Height = 0.2!
        Me.lblVoid.HyperLink = Nothing
        Me.lblVoid.Left = 6.8125!
        Me.lblVoid.Name = "lblVoid"
        Me.lblVoid.Style = "color: Red; white-space: nowrap; ddo-char-set: 0"
        Me.lblVoid.Text = "Voided"
        Me.lblVoid.Top = 0.0625!
        Me.lblVoid.Visible = False
        Me.lblVoid.Width = 1.125!
        '
        'txtAmount
        '
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.Height = 0.1875!
        Me.txtAmount.Left = 9.052083!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtAmount.Text = "Amount"
        Me.txtAmount.Top = 0.0625!
        Me.txtAmount.Visible = False
        Me.txtAmount.Width = 0.88125!
        '
        'gfTransactionID
        '
        Me.gfTransactionID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line6})
        Me.gfTransactionID.Height = 0.1354167!
        Me.gfTransactionID.Name = "gfTransactionID"
        '
        'Line6
        '
        Me.Line6.Height = 0.0!
        Me.Line6.Left = 0.006944444!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.06944445!
        Me.Line6.Width = 9.999995!
        Me.Line6.X1 = 0.006944444!
        Me.Line6.X2 = 10.00694!
        Me.Line6.Y1 = 0.06944445!
        Me.Line6.Y2 = 0.06944445!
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
        Me.gfCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalAmount, Me.lblCurrencyTotal})
        Me.gfCurrency.Height = 0.302!
        Me.gfCurrency.Name = "gfCurrency"
        '
        'txtCurrencyDescription
        '
        Me.txtCurrencyDescription.DataField = "CurrencyDescription"
        Me.txtCurrencyDescription.Height = 0.1875!
        Me.txtCurrencyDescription.Left = 0.0!
        Me.txtCurrencyDescription.Name = "txtCurrencyDescription"
        Me.txtCurrencyDescription.Text = "CurrencyDescription"
        Me.txtCurrencyDescription.Top = 0.02!
        Me.txtCurrencyDescription.Width = 2.9125!
        '
        'rptInvoiceDetail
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
        Me.Sections.Add(Me.ghTransactionID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfTransactionID)
        Me.Sections.Add(Me.gfCurrency)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-" & _
                    "size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: itali" & _
                    "c", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblVoid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents ghTransactionID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfTransactionID As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents SubReport As DataDynamics.ActiveReports.SubReport
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCurrencyTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents SubReportGroupHeading As DataDynamics.ActiveReports.SubReport
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblEventName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceDate As DataDynamics.ActiveReports.Label
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillingReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPONumber As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPONumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblReservationID As DataDynamics.ActiveReports.Label
    Friend WithEvents lblVoid As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents txtCurrencyDescription As DataDynamics.ActiveReports.TextBox
End Class
