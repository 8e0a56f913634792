Option Strict On
Option Explicit On
Option Infer Off

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptSalesByBooking
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.

    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub
    'ActiveReports overrides dispose to clean up the component list.

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso (Not components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptSalesByBooking))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblCategory = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblAmount = New DataDynamics.ActiveReports.Label
        Me.lblBillingReferencePONumber = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.lblPaymentType = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox
        Me.txtCategory = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.txtGrandTotalAmount = New DataDynamics.ActiveReports.TextBox
        Me.lblCurrencyTotal = New DataDynamics.ActiveReports.TextBox
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Me.ghDate = New DataDynamics.ActiveReports.GroupHeader
        Me.txtDate = New DataDynamics.ActiveReports.TextBox
        Me.gfDate = New DataDynamics.ActiveReports.GroupFooter
        Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox
        Me.Line13 = New DataDynamics.ActiveReports.Line
        Me.ghBookingID = New DataDynamics.ActiveReports.GroupHeader
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox
        Me.txtBookingAmount = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtRoomDescription = New DataDynamics.ActiveReports.TextBox
        Me.txtBillingReference = New DataDynamics.ActiveReports.TextBox
        Me.txtPONumber = New DataDynamics.ActiveReports.TextBox
        Me.txtPaymentType = New DataDynamics.ActiveReports.TextBox
        Me.txtStatus = New DataDynamics.ActiveReports.TextBox
        Me.txtStart = New DataDynamics.ActiveReports.TextBox
        Me.txtEnd = New DataDynamics.ActiveReports.TextBox
        Me.gfBookingID = New DataDynamics.ActiveReports.GroupFooter
        Me.ghCurrency = New DataDynamics.ActiveReports.GroupHeader
        Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter
        Me.txtCurrencyDescription = New DataDynamics.ActiveReports.TextBox
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBillingReferencePONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStart, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblCategory, Me.txtReportComment, Me.lblAmount, Me.lblBillingReferencePONumber, Me.Label5, Me.Label9, Me.Label10, Me.lblGroup, Me.Label11, Me.lblPaymentType, Me.Line5})
        Me.PageHeader.Height = 1.072222!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0.0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Northwind Venue Group LLC"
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
        Me.lblReportTitle.Text = "Sales by Booking"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'lblCategory
        '
        Me.lblCategory.Height = 0.1875!
        Me.lblCategory.HyperLink = Nothing
        Me.lblCategory.Left = 2.875!
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCategory.Text = "Event Name/Location"
        Me.lblCategory.Top = 0.85!
        Me.lblCategory.Width = 1.708333!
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
        Me.lblAmount.Left = 8.979167!
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.lblAmount.Text = "Sales"
        Me.lblAmount.Top = 0.85!
        Me.lblAmount.Width = 0.979166!
        '
        'lblBillingReferencePONumber
        '
        Me.lblBillingReferencePONumber.Height = 0.3125!
        Me.lblBillingReferencePONumber.HyperLink = Nothing
        Me.lblBillingReferencePONumber.Left = 4.625!
        Me.lblBillingReferencePONumber.Name = "lblBillingReferencePONumber"
        Me.lblBillingReferencePONumber.Style = "font-size: 8pt; font-weight: bold; vertical-align: bottom"
        Me.lblBillingReferencePONumber.Text = "Billing Reference/PO Number"
        Me.lblBillingReferencePONumber.Top = 0.6875!
        Me.lblBillingReferencePONumber.Width = 2.041667!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 7.541667!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold"
        Me.Label5.Text = "Status"
        Me.Label5.Top = 0.85!
        Me.Label5.Width = 0.833334!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 0.04166665!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Start"
        Me.Label9.Top = 0.85!
        Me.Label9.Width = 0.55!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 0.625!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label10.Text = "End"
        Me.Label10.Top = 0.85!
        Me.Label10.Width = 0.55!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 1.208333!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0.85!
        Me.lblGroup.Width = 1.625!
        '
        'Label11
        '
        Me.Label11.Height = 0.2875001!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 8.416667!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label11.Text = "Res ID    Book ID"
        Me.Label11.Top = 0.75!
        Me.Label11.Width = 0.535!
        '
        'lblPaymentType
        '
        Me.lblPaymentType.Height = 0.3125!
        Me.lblPaymentType.HyperLink = Nothing
        Me.lblPaymentType.Left = 6.708333!
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.Style = "font-size: 8pt; font-weight: bold; vertical-align: bottom"
        Me.lblPaymentType.Text = "Payment Type"
        Me.lblPaymentType.Top = 0.6875!
        Me.lblPaymentType.Width = 0.7916667!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 1.044444!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 1.044444!
        Me.Line5.Y2 = 1.044444!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAmount, Me.txtCategory})
        Me.Detail.Height = 0.2291667!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtAmount
        '
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.Height = 0.1875!
        Me.txtAmount.Left = 8.395833!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.OutputFormat = resources.GetString("txtAmount.OutputFormat")
        Me.txtAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtAmount.Text = "Amount"
        Me.txtAmount.Top = 0.0!
        Me.txtAmount.Width = 0.979166!
        '
        'txtCategory
        '
        Me.txtCategory.DataField = "Category"
        Me.txtCategory.Height = 0.1875!
        Me.txtCategory.Left = 6.708333!
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Style = "font-size: 8pt"
        Me.txtCategory.Text = "Category"
        Me.txtCategory.Top = 0.0!
        Me.txtCategory.Width = 1.625!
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
        'txtGrandTotalAmount
        '
        Me.txtGrandTotalAmount.DataField = "Amount"
        Me.txtGrandTotalAmount.Height = 0.1875!
        Me.txtGrandTotalAmount.Left = 8.979!
        Me.txtGrandTotalAmount.Name = "txtGrandTotalAmount"
        Me.txtGrandTotalAmount.OutputFormat = resources.GetString("txtGrandTotalAmount.OutputFormat")
        Me.txtGrandTotalAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtGrandTotalAmount.SummaryGroup = "ghCurrency"
        Me.txtGrandTotalAmount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtGrandTotalAmount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtGrandTotalAmount.Text = "Amount"
        Me.txtGrandTotalAmount.Top = 0.105!
        Me.txtGrandTotalAmount.Width = 0.979166!
        '
        'lblCurrencyTotal
        '
        Me.lblCurrencyTotal.Height = 0.1875!
        Me.lblCurrencyTotal.Left = 7.302001!
        Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
        Me.lblCurrencyTotal.Style = "font-size: 8pt; text-align: right"
        Me.lblCurrencyTotal.Text = "Grand Total"
        Me.lblCurrencyTotal.Top = 0.105!
        Me.lblCurrencyTotal.Width = 1.593666!
        '
        'Line12
        '
        Me.Line12.Height = 0!
        Me.Line12.Left = 8.979!
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.Top = 0.04944445!
        Me.Line12.Width = 0.979166!
        Me.Line12.X1 = 8.979!
        Me.Line12.X2 = 9.958166!
        Me.Line12.Y1 = 0.04944445!
        Me.Line12.Y2 = 0.04944445!
        '
        'ghDate
        '
        Me.ghDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate})
        Me.ghDate.DataField = "Date"
        Me.ghDate.Height = 0.28125!
        Me.ghDate.Name = "ghDate"
        Me.ghDate.RepeatStyle = DataDynamics.ActiveReports.RepeatStyle.OnPage
        '
        'txtDate
        '
        Me.txtDate.DataField = "Date"
        Me.txtDate.Height = 0.2083333!
        Me.txtDate.Left = 0.04166668!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Style = "font-weight: bold"
        Me.txtDate.Text = "Date"
        Me.txtDate.Top = 0.04166667!
        Me.txtDate.Width = 4.25!
        '
        'gfDate
        '
        Me.gfDate.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalAmount, Me.TextBox4, Me.Line13})
        Me.gfDate.Height = 0.3125!
        Me.gfDate.Name = "gfDate"
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.DataField = "Amount"
        Me.txtTotalAmount.Height = 0.1875!
        Me.txtTotalAmount.Left = 8.979167!
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.OutputFormat = resources.GetString("txtTotalAmount.OutputFormat")
        Me.txtTotalAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtTotalAmount.SummaryGroup = "ghDate"
        Me.txtTotalAmount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalAmount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalAmount.Text = "Amount"
        Me.txtTotalAmount.Top = 0.09722222!
        Me.txtTotalAmount.Width = 0.979166!
        '
        'TextBox4
        '
        Me.TextBox4.Height = 0.1875!
        Me.TextBox4.Left = 8.166667!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "font-size: 8pt; text-align: right"
        Me.TextBox4.Text = "Date Total"
        Me.TextBox4.Top = 0.09722222!
        Me.TextBox4.Width = 0.75!
        '
        'Line13
        '
        Me.Line13.Height = 0!
        Me.Line13.Left = 8.979167!
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.Top = 0.04166667!
        Me.Line13.Width = 0.979166!
        Me.Line13.X1 = 8.979167!
        Me.Line13.X2 = 9.958333!
        Me.Line13.Y1 = 0.04166667!
        Me.Line13.Y2 = 0.04166667!
        '
        'ghBookingID
        '
        Me.ghBookingID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtBookingID, Me.txtReservationID, Me.txtBookingAmount, Me.txtGroupName, Me.txtEventName, Me.txtRoomDescription, Me.txtBillingReference, Me.txtPONumber, Me.txtPaymentType, Me.txtStatus, Me.txtStart, Me.txtEnd})
        Me.ghBookingID.DataField = "BookingID"
        Me.ghBookingID.Height = 0.3958333!
        Me.ghBookingID.KeepTogether = True
        Me.ghBookingID.Name = "ghBookingID"
        '
        'txtBookingID
        '
        Me.txtBookingID.DataField = "BookingID"
        Me.txtBookingID.Height = 0.166!
        Me.txtBookingID.Left = 8.416667!
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Style = "font-size: 8pt; text-align: right"
        Me.txtBookingID.Text = "BookingID"
        Me.txtBookingID.Top = 0.166!
        Me.txtBookingID.Width = 0.535!
        '
        'txtReservationID
        '
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.Height = 0.166!
        Me.txtReservationID.Left = 8.416667!
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Style = "font-size: 8pt; text-align: right"
        Me.txtReservationID.Text = "ReservationID"
        Me.txtReservationID.Top = 0.0!
        Me.txtReservationID.Width = 0.535!
        '
        'txtBookingAmount
        '
        Me.txtBookingAmount.DataField = "BookingAmount"
        Me.txtBookingAmount.Height = 0.1875!
        Me.txtBookingAmount.Left = 8.979167!
        Me.txtBookingAmount.Name = "txtBookingAmount"
        Me.txtBookingAmount.OutputFormat = resources.GetString("txtBookingAmount.OutputFormat")
        Me.txtBookingAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtBookingAmount.Text = "BookingAmount"
        Me.txtBookingAmount.Top = 0.0!
        Me.txtBookingAmount.Width = 0.979166!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.1875!
        Me.txtGroupName.Left = 1.208333!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 8pt"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0.0!
        Me.txtGroupName.Width = 1.625!
        '
        'txtEventName
        '
        Me.txtEventName.CanGrow = False
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.1875!
        Me.txtEventName.Left = 2.875!
        Me.txtEventName.MultiLine = False
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.0!
        Me.txtEventName.Width = 1.708333!
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.CanGrow = False
        Me.txtRoomDescription.DataField = "RoomDescription"
        Me.txtRoomDescription.Height = 0.1875!
        Me.txtRoomDescription.Left = 2.875!
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.Style = "font-size: 8pt"
        Me.txtRoomDescription.Text = "RoomDescription"
        Me.txtRoomDescription.Top = 0.1875!
        Me.txtRoomDescription.Width = 1.708333!
        '
        'txtBillingReference
        '
        Me.txtBillingReference.CanGrow = False
        Me.txtBillingReference.DataField = "BillingReference"
        Me.txtBillingReference.Height = 0.1875!
        Me.txtBillingReference.Left = 4.625!
        Me.txtBillingReference.MultiLine = False
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.Style = "font-size: 8pt"
        Me.txtBillingReference.Text = "BillingReference"
        Me.txtBillingReference.Top = 0.0!
        Me.txtBillingReference.Width = 2.041667!
        '
        'txtPONumber
        '
        Me.txtPONumber.CanGrow = False
        Me.txtPONumber.DataField = "PONumber"
        Me.txtPONumber.Height = 0.1875!
        Me.txtPONumber.Left = 4.625!
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Style = "font-size: 8pt"
        Me.txtPONumber.Text = "PONumber"
        Me.txtPONumber.Top = 0.1875!
        Me.txtPONumber.Width = 2.041667!
        '
        'txtPaymentType
        '
        Me.txtPaymentType.DataField = "PaymentType"
        Me.txtPaymentType.Height = 0.1875!
        Me.txtPaymentType.Left = 6.708333!
        Me.txtPaymentType.Name = "txtPaymentType"
        Me.txtPaymentType.Style = "font-size: 8pt"
        Me.txtPaymentType.Text = "PaymentType"
        Me.txtPaymentType.Top = 0.0!
        Me.txtPaymentType.Width = 0.7916667!
        '
        'txtStatus
        '
        Me.txtStatus.DataField = "Status"
        Me.txtStatus.Height = 0.1875!
        Me.txtStatus.Left = 7.541667!
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Style = "font-size: 8pt"
        Me.txtStatus.Text = "Status"
        Me.txtStatus.Top = 0.0!
        Me.txtStatus.Width = 0.833334!
        '
        'txtStart
        '
        Me.txtStart.DataField = "TimeEventStart"
        Me.txtStart.Height = 0.1875!
        Me.txtStart.Left = 0.04166665!
        Me.txtStart.Name = "txtStart"
        Me.txtStart.Style = "font-size: 8pt; text-align: right"
        Me.txtStart.Text = "TimeEventStart"
        Me.txtStart.Top = 0.0!
        Me.txtStart.Width = 0.55!
        '
        'txtEnd
        '
        Me.txtEnd.DataField = "TimeEventEnd"
        Me.txtEnd.Height = 0.1875!
        Me.txtEnd.Left = 0.625!
        Me.txtEnd.Name = "txtEnd"
        Me.txtEnd.Style = "font-size: 8pt; text-align: right"
        Me.txtEnd.Text = "TimeEventEnd"
        Me.txtEnd.Top = 0.0!
        Me.txtEnd.Width = 0.55!
        '
        'gfBookingID
        '
        Me.gfBookingID.Height = 0.0!
        Me.gfBookingID.KeepTogether = True
        Me.gfBookingID.Name = "gfBookingID"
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
        Me.gfCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotalAmount, Me.lblCurrencyTotal, Me.Line12})
        Me.gfCurrency.Height = 0.3329166!
        Me.gfCurrency.Name = "gfCurrency"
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
        'rptSalesByBooking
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
        Me.Sections.Add(Me.ghDate)
        Me.Sections.Add(Me.ghBookingID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfBookingID)
        Me.Sections.Add(Me.gfDate)
        Me.Sections.Add(Me.gfCurrency)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBillingReferencePONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStart, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEnd, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents ghDate As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDate As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghBookingID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfBookingID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCategory As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAmount As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBillingReferencePONumber As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPaymentType As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCategory As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCurrencyTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line13 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRoomDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillingReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPONumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPaymentType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStatus As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtStart As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEnd As DataDynamics.ActiveReports.TextBox
    Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents txtCurrencyDescription As DataDynamics.ActiveReports.TextBox
End Class
