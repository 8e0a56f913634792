' Builds a landscape ActiveReports listing of transactions, grouped by TransactionType, with one
' detail row per record and a notes line beneath it. Each group ends with a subtotal of Amount,
' and the report footer carries a grand total. The layout is fixed in InitializeComponent. At run
' time, ReportStart sets the date format from global user settings and the currency formats from
' CurrencySymbol and TrailingSymbol, and the page header and footer handlers refill the company
' name, titles, footer date and page counter on each page.
Option Strict On
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Export.Pdf
Imports TELLERA.Common
Imports TELLERA.Common.Globals
''' <summary>
''' Sections run in the order they are added at the end of InitializeComponent: an empty zero-height
''' report header, the page header, a zero-height group header that only marks breaks, detail, group
''' footer, page footer and report footer. On 11 by 8.5 inch landscape paper with 0.5 and 0.4 inch
''' side margins, 11 − 0.9 = 10.1 inches remain, so the 10.00025 inch print width fits.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptTransactionReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Overrides for VB.Net generated
    'Required by the ActiveReports Designer
    'Do not modify with the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components is released only when disposing is True, that is when called through Dispose
        ' rather than from a finalizer; the base class is disposed in both cases.
        If disposing Then
            If Not (Me.Components Is Nothing) Then
                Me.Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Declared WithEvents so the Format and BeforePrint handlers below can attach through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'Required by the ActiveReports Designer
    'Do not modify with the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptTransactionReport))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.lblGroup = New DataDynamics.ActiveReports.Label()
        Me.lblEvent = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblTransactionType = New DataDynamics.ActiveReports.Label()
        Me.lblInvoiceNo = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.lblCheckNo = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox()
        Me.txtType = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtCheckNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtBookingID = New DataDynamics.ActiveReports.TextBox()
        Me.txtActualAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.txtPaymentType = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader()
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter()
        Me.txtActualTotal = New DataDynamics.ActiveReports.TextBox()
        Me.lblCurrencyTotal = New DataDynamics.ActiveReports.TextBox()
        Me.Line10 = New DataDynamics.ActiveReports.Line()
        Me.ghTransactionType = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfTransactionType = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox()
        Me.Line9 = New DataDynamics.ActiveReports.Line()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTransactionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCheckNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheckNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActualAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtActualTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Label2, Me.lblGroup, Me.lblEvent, Me.Label7, Me.txtReportComment, Me.lblTransactionType, Me.lblInvoiceNo, Me.Label9, Me.lblCheckNo, Me.Label10, Me.Label1, Me.Line5})
        Me.PageHeader.Height = 0.8125!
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
        Me.lblReportTitle.Text = "Transaction Report"
        Me.lblReportTitle.Top = 0.05!
        Me.lblReportTitle.Width = 5.875!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.8125!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Date"
        Me.Label2.Top = 0.6000001!
        Me.Label2.Width = 0.625!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 3.9375!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0.6000001!
        Me.lblGroup.Width = 1.8125!
        '
        'lblEvent
        '
        Me.lblEvent.Height = 0.1875!
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Left = 5.8125!
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Style = "font-size: 8pt; font-weight: bold"
        Me.lblEvent.Text = "Event"
        Me.lblEvent.Top = 0.6000001!
        Me.lblEvent.Width = 1.6875!
        '
        'Label7
        '
        Me.Label7.Height = 0.1875!
        Me.Label7.HyperLink = Nothing
        Me.Label7.Left = 7.55!
        Me.Label7.Name = "Label7"
        Me.Label7.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label7.Text = "Res ID"
        Me.Label7.Top = 0.6000001!
        Me.Label7.Width = 0.6729174!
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
        'lblTransactionType
        '
        Me.lblTransactionType.Height = 0.1875!
        Me.lblTransactionType.HyperLink = Nothing
        Me.lblTransactionType.Left = 0!
        Me.lblTransactionType.Name = "lblTransactionType"
        Me.lblTransactionType.Style = "font-size: 8pt; font-weight: bold"
        Me.lblTransactionType.Text = "Trx. Type"
        Me.lblTransactionType.Top = 0.6000001!
        Me.lblTransactionType.Width = 0.75!
        '
        'lblInvoiceNo
        '
        Me.lblInvoiceNo.Height = 0.1875!
        Me.lblInvoiceNo.HyperLink = Nothing
        Me.lblInvoiceNo.Left = 1.5!
        Me.lblInvoiceNo.Name = "lblInvoiceNo"
        Me.lblInvoiceNo.Style = "font-size: 8pt; font-weight: bold"
        Me.lblInvoiceNo.Text = "Invoice No."
        Me.lblInvoiceNo.Top = 0.6000001!
        Me.lblInvoiceNo.Width = 0.875!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 9.0625!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Amount"
        Me.Label9.Top = 0.6000001!
        Me.Label9.Width = 0.875!
        '
        'lblCheckNo
        '
        Me.lblCheckNo.Height = 0.1875!
        Me.lblCheckNo.HyperLink = Nothing
        Me.lblCheckNo.Left = 3.1875!
        Me.lblCheckNo.Name = "lblCheckNo"
        Me.lblCheckNo.Style = "font-size: 8pt; font-weight: bold"
        Me.lblCheckNo.Text = "Check No."
        Me.lblCheckNo.Top = 0.6000001!
        Me.lblCheckNo.Width = 0.6875!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 8.3125!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label10.Text = "Book ID"
        Me.Label10.Top = 0.6000001!
        Me.Label10.Width = 0.6729174!
        '
        'Label1
        '
        Me.Label1.Height = 0.1875!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 2.4375!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 8pt; font-weight: bold"
        Me.Label1.Text = "Pay Type"
        Me.Label1.Top = 0.6000001!
        Me.Label1.Width = 0.6875!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 0!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.7875!
        Me.Line5.Width = 10.0!
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 0.7875!
        Me.Line5.Y2 = 0.7875!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate, Me.txtEventName, Me.txtGroupName, Me.txtAmount, Me.txtReservationID, Me.txtType, Me.txtInvoiceNo, Me.txtCheckNo, Me.txtBookingID, Me.txtActualAmount, Me.txtNotes, Me.txtPaymentType})
        Me.Detail.Height = 0.40625!
        Me.Detail.Name = "Detail"
        '
        'txtDate
        '
        Me.txtDate.DataField = "Date"
        Me.txtDate.Height = 0.1875!
        Me.txtDate.Left = 0.8125!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Style = "font-size: 8pt; text-align: right"
        Me.txtDate.Text = "Date"
        Me.txtDate.Top = 0!
        Me.txtDate.Width = 0.625!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.166!
        Me.txtEventName.Left = 5.8125!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0!
        Me.txtEventName.Width = 1.6875!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.166!
        Me.txtGroupName.Left = 3.9375!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 8pt"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0!
        Me.txtGroupName.Width = 1.8125!
        '
        'txtAmount
        '
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.Height = 0.166!
        Me.txtAmount.Left = 9.0625!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtAmount.Text = "Amount"
        Me.txtAmount.Top = 0!
        Me.txtAmount.Width = 0.88125!
        '
        'txtReservationID
        '
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.Height = 0.166!
        Me.txtReservationID.Left = 7.55!
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Style = "font-size: 8pt; text-align: right"
        Me.txtReservationID.Text = "ReservationID"
        Me.txtReservationID.Top = 0!
        Me.txtReservationID.Width = 0.6729174!
        '
        'txtType
        '
        Me.txtType.CanShrink = True
        Me.txtType.DataField = "Type"
        Me.txtType.Height = 0.1875!
        Me.txtType.Left = 0!
        Me.txtType.Name = "txtType"
        Me.txtType.Style = "font-size: 8pt"
        Me.txtType.Text = "Type"
        Me.txtType.Top = 0!
        Me.txtType.Width = 0.75!
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.CanShrink = True
        Me.txtInvoiceNo.DataField = "InvoiceNo"
        Me.txtInvoiceNo.Height = 0.166!
        Me.txtInvoiceNo.Left = 1.5!
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Style = "font-size: 8pt"
        Me.txtInvoiceNo.Text = "InvoiceNo"
        Me.txtInvoiceNo.Top = 0!
        Me.txtInvoiceNo.Width = 0.875!
        '
        'txtCheckNo
        '
        Me.txtCheckNo.CanShrink = True
        Me.txtCheckNo.DataField = "CheckNo"
        Me.txtCheckNo.Height = 0.166!
        Me.txtCheckNo.Left = 3.1875!
        Me.txtCheckNo.Name = "txtCheckNo"
        Me.txtCheckNo.Style = "font-size: 8pt"
        Me.txtCheckNo.Text = "CheckNo"
        Me.txtCheckNo.Top = 0!
        Me.txtCheckNo.Width = 0.6875!
        '
        'txtBookingID
        '
        Me.txtBookingID.DataField = "BookingID"
        Me.txtBookingID.Height = 0.166!
        Me.txtBookingID.Left = 8.3125!
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Style = "font-size: 8pt; text-align: right"
        Me.txtBookingID.Text = "BookingID"
        Me.txtBookingID.Top = 0!
        Me.txtBookingID.Width = 0.6729174!
        '
        'txtActualAmount
        '
        Me.txtActualAmount.DataField = "ActualAmount"
        Me.txtActualAmount.Height = 0.166!
        Me.txtActualAmount.Left = 9.4375!
        Me.txtActualAmount.Name = "txtActualAmount"
        Me.txtActualAmount.Style = "font-size: 8pt; text-align: right"
        Me.txtActualAmount.Text = "ActualAmount"
        Me.txtActualAmount.Top = 0!
        Me.txtActualAmount.Visible = False
        Me.txtActualAmount.Width = 0.5062503!
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.1875!
        Me.txtNotes.Left = 0.25!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.1875!
        Me.txtNotes.Width = 8.0!
        '
        'txtPaymentType
        '
        Me.txtPaymentType.CanShrink = True
        Me.txtPaymentType.DataField = "PaymentType"
        Me.txtPaymentType.Height = 0.166!
        Me.txtPaymentType.Left = 2.4375!
        Me.txtPaymentType.Name = "txtPaymentType"
        Me.txtPaymentType.Style = "font-size: 8pt"
        Me.txtPaymentType.Text = "PaymentType"
        Me.txtPaymentType.Top = 0!
        Me.txtPaymentType.Width = 0.6875!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3645833!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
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
        Me.ReportHeader.Height = 0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtActualTotal, Me.lblCurrencyTotal, Me.Line10})
        Me.ReportFooter.Height = 0.334!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'txtActualTotal
        '
        Me.txtActualTotal.DataField = "ActualAmount"
        Me.txtActualTotal.Height = 0.1875!
        Me.txtActualTotal.Left = 9.062!
        Me.txtActualTotal.Name = "txtActualTotal"
        Me.txtActualTotal.OutputFormat = resources.GetString("txtActualTotal.OutputFormat")
        Me.txtActualTotal.Style = "font-size: 8pt; text-align: right"
        Me.txtActualTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtActualTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtActualTotal.Text = "ActualAmount"
        Me.txtActualTotal.Top = 0.093!
        Me.txtActualTotal.Width = 0.88125!
        '
        'lblCurrencyTotal
        '
        Me.lblCurrencyTotal.Height = 0.1875!
        Me.lblCurrencyTotal.Left = 7.031001!
        Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
        Me.lblCurrencyTotal.Style = "font-size: 8pt; text-align: right"
        Me.lblCurrencyTotal.Text = "Grand Total"
        Me.lblCurrencyTotal.Top = 0.093!
        Me.lblCurrencyTotal.Width = 1.941416!
        '
        'Line10
        '
        Me.Line10.Height = 0!
        Me.Line10.Left = 9.062!
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.Top = 0.03050001!
        Me.Line10.Width = 0.875!
        Me.Line10.X1 = 9.062!
        Me.Line10.X2 = 9.937!
        Me.Line10.Y1 = 0.03050001!
        Me.Line10.Y2 = 0.03050001!
        '
        'ghTransactionType
        '
        Me.ghTransactionType.DataField = "TransactionType"
        Me.ghTransactionType.Height = 0!
        Me.ghTransactionType.Name = "ghTransactionType"
        '
        'gfTransactionType
        '
        Me.gfTransactionType.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.TextBox4, Me.Line9})
        Me.gfTransactionType.Height = 0.4375!
        Me.gfTransactionType.Name = "gfTransactionType"
        '
        'txtTotal
        '
        Me.txtTotal.DataField = "Amount"
        Me.txtTotal.Height = 0.1875!
        Me.txtTotal.Left = 9.0625!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = resources.GetString("txtTotal.OutputFormat")
        Me.txtTotal.Style = "font-size: 8pt; text-align: right"
        Me.txtTotal.SummaryGroup = "ghTransactionType"
        Me.txtTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal.Text = "Amount"
        Me.txtTotal.Top = 0.06944445!
        Me.txtTotal.Width = 0.88125!
        '
        'TextBox4
        '
        Me.TextBox4.Height = 0.1875!
        Me.TextBox4.Left = 8.472917!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Style = "font-size: 8pt; text-align: right"
        Me.TextBox4.Text = "Total"
        Me.TextBox4.Top = 0.06944445!
        Me.TextBox4.Width = 0.5!
        '
        'Line9
        '
        Me.Line9.Height = 0!
        Me.Line9.Left = 9.0625!
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.Top = 0.006944444!
        Me.Line9.Width = 0.875!
        Me.Line9.X1 = 9.0625!
        Me.Line9.X2 = 9.9375!
        Me.Line9.Y1 = 0.006944444!
        Me.Line9.Y2 = 0.006944444!
        '
        'rptTransactionReport
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.00025!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghTransactionType)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfTransactionType)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal" &
                    "; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTransactionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCheckNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheckNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBookingID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActualAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtActualTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    ''' <summary>
    ''' Holds the grand total, its caption and the rule drawn above it.
    ''' </summary>
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    ''' <summary>
    ''' The group header breaks on the TransactionType field, so rows should arrive sorted by it.
    ''' Unsorted rows give a new group, and a new subtotal, each time the value changes.
    ''' </summary>
    Friend WithEvents ghTransactionType As DataDynamics.ActiveReports.GroupHeader
    ''' <summary>
    ''' Holds the subtotal box, which sums Amount over the current group only, because its
    ''' SummaryRunning is Group and its SummaryGroup names ghTransactionType.
    ''' </summary>
    Friend WithEvents gfTransactionType As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTransactionType As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceNo As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCheckNo As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCheckNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBookingID As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Never shown; it spans 9.4375 to about 9.94 inches, inside the Amount column (9.0625 to
    ''' 9.94375), so making it visible would overlap the printed amounts.
    ''' </summary>
    Friend WithEvents txtActualAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtActualTotal As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Despite its prefix this is a TextBox with fixed text and no data field, used only as the
    ''' caption beside the grand total.
    ''' </summary>
    Friend WithEvents lblCurrencyTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Notes print on a second line of the detail row, 0.1875 inch below its top, indented 0.25
    ''' inch and 8 inches wide; since this box and the section may both shrink, blank notes can
    ''' leave the row shorter than its 0.40625 inch design height.
    ''' </summary>
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPaymentType As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' This single value feeds both the printed title and the ReportName property.
    ''' </summary>
    Dim strReportName As String = "Transaction Report"
    ''' <summary>
    ''' Sets the Value of the centred box under the title in the page header, so the same comment
    ''' repeats on every page.
    ''' </summary>
    Public WriteOnly Property ReportComment() As String
        Set(ByVal Value As String)
            txtReportComment.Value = Value
        End Set
    End Property

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing until the caller sets it; ReportStart passes it with TrailingSymbol to
    ''' CurrencyFormat for all three amount boxes.
    ''' </summary>
    Private _CurrencySymbol As String
    Public Property CurrencySymbol() As String
        Get
            Return _CurrencySymbol
        End Get
        Set(ByVal Value As String)
            _CurrencySymbol = Value
        End Set
    End Property

    Private _TrailingSymbol As Boolean
    Public Property TrailingSymbol() As Boolean
        Get
            Return _TrailingSymbol
        End Get
        Set(ByVal Value As Boolean)
            _TrailingSymbol = Value
        End Set
    End Property

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Try
            ' Runs on every page header, so the company name and group column title follow the
            ' current global settings rather than the designer text.
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblGroup.Text = Common.Globals.Variables.TELLERASettings.GroupTitleSingular
            ' The title comes from strReportName, so the printed title and ReportName stay the
            ' same.
            lblReportTitle.Text = strReportName
        Catch ex As Exception
            ' A failure skips the remaining statements in the Try. If the company name lookup
            ' throws, the group heading keeps its designer text and the title keeps "Transaction
            ' Report", which matches strReportName anyway.
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            ' Set on each page footer format, so each page shows the value returned when its own
            ' footer is laid out.
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            ' The two hidden page boxes are PageCount summaries: the running one gives the current
            ' page and the other the total. Their values are read here in BeforePrint to build the
            ' visible "Page x of y" text.
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub rptTransactionReport_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' The date column follows the current user's short date format.
            txtDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateShort
            ' These formats are set once at report start, replacing the resource formats.
            ' CurrencySymbol and TrailingSymbol must be assigned before the report runs; later
            ' changes do not reformat the amounts.
            txtAmount.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            txtTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' The grand total sums the hidden ActualAmount field, while the group subtotals sum
            ' Amount. If the two fields differ in the data, the grand total will not equal the sum
            ' of the subtotals.
            txtActualTotal.OutputFormat = CurrencyFormat(CurrencySymbol, TrailingSymbol)
            ' The product label is set once here rather than per page, and it replaces the
            ' designer text in every page footer.
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
            ' The check number column heading comes from settings and replaces the designer text.
            lblCheckNo.Text = Common.Globals.Variables.TELLERASettings.CheckNumberTitle
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
