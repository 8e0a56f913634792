<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptTransactionReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list. Do not modify!
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    WithEvents Detail As DataDynamics.ActiveReports.Detail
    WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rptTransactionReport))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.lblGroup = New DataDynamics.ActiveReports.Label()
        Me.lblInvoiceNo = New DataDynamics.ActiveReports.Label()
        Me.lblComment = New DataDynamics.ActiveReports.Label()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox()
        Me.lblCheckNo = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtComment = New DataDynamics.ActiveReports.TextBox()
        Me.txtType = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtCheckNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtVoidDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.lblIncludedInTotal = New DataDynamics.ActiveReports.Label()
        Me.txtPaymentType = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.ghReservationID = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfReservationID = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtGrandTotal = New DataDynamics.ActiveReports.TextBox()
        Me.lblCurrencyTotal = New DataDynamics.ActiveReports.Label()
        Me.Line6 = New DataDynamics.ActiveReports.Line()
        Me.ghDepartmentID = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtDepartment = New DataDynamics.ActiveReports.TextBox()
        Me.gfDepartmentID = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.ghCurrency = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtCurrencyDescription = New DataDynamics.ActiveReports.TextBox()
        Me.gfCurrency = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCheckNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheckNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVoidDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIncludedInTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.Label1, Me.Label2, Me.Label3, Me.lblGroup, Me.lblInvoiceNo, Me.lblComment, Me.Label5, Me.Label6, Me.txtGroupName, Me.txtEventName, Me.txtReservationID, Me.lblCheckNo, Me.Label8, Me.Label9, Me.Label4, Me.Line4})
        Me.PageHeader.Height = 1.364583!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Height = 0.25!
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Left = 0!
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Style = "font-size: 12pt; ddo-char-set: 0"
        Me.lblCompanyName.Text = "Sample Company, Inc."
        Me.lblCompanyName.Top = 0.063!
        Me.lblCompanyName.Width = 3.9375!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 4.125!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-size: 12pt; text-align: right; ddo-char-set: 0"
        Me.Label1.Text = "Transaction Report"
        Me.Label1.Top = 0.0625!
        Me.Label1.Width = 3.375!
        '
        'Label2
        '
        Me.Label2.Height = 0.1875!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.0625!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label2.Text = "Date"
        Me.Label2.Top = 1.125!
        Me.Label2.Width = 0.625!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.75!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-size: 8pt; font-weight: bold"
        Me.Label3.Text = "Trx. Type"
        Me.Label3.Top = 1.125!
        Me.Label3.Width = 0.8125!
        '
        'lblGroup
        '
        Me.lblGroup.Height = 0.1875!
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Left = 0.0625!
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Style = "font-size: 8pt; font-weight: bold"
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Top = 0.625!
        Me.lblGroup.Width = 1.25!
        '
        'lblInvoiceNo
        '
        Me.lblInvoiceNo.Height = 0.1875!
        Me.lblInvoiceNo.HyperLink = Nothing
        Me.lblInvoiceNo.Left = 1.625!
        Me.lblInvoiceNo.Name = "lblInvoiceNo"
        Me.lblInvoiceNo.Style = "font-size: 8pt; font-weight: bold"
        Me.lblInvoiceNo.Text = "Invoice No."
        Me.lblInvoiceNo.Top = 1.125!
        Me.lblInvoiceNo.Width = 1.0!
        '
        'lblComment
        '
        Me.lblComment.Height = 0.1875!
        Me.lblComment.HyperLink = Nothing
        Me.lblComment.Left = 5.875!
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Style = "font-size: 8pt; font-weight: bold"
        Me.lblComment.Text = "Comment"
        Me.lblComment.Top = 1.125!
        Me.lblComment.Width = 1.5625!
        '
        'Label5
        '
        Me.Label5.Height = 0.1875!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.0625!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-size: 8pt; font-weight: bold"
        Me.Label5.Text = "Reservation ID:"
        Me.Label5.Top = 0.4375!
        Me.Label5.Width = 1.25!
        '
        'Label6
        '
        Me.Label6.Height = 0.1875!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 0.0625!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "font-size: 8pt; font-weight: bold"
        Me.Label6.Text = "Event Name:"
        Me.Label6.Top = 0.8125!
        Me.Label6.Width = 1.25!
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.Height = 0.1875!
        Me.txtGroupName.Left = 1.375!
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtGroupName.Text = "GroupName"
        Me.txtGroupName.Top = 0.625!
        Me.txtGroupName.Width = 3.3125!
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.Height = 0.1875!
        Me.txtEventName.Left = 1.375!
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtEventName.Text = "EventName"
        Me.txtEventName.Top = 0.8125!
        Me.txtEventName.Width = 3.3125!
        '
        'txtReservationID
        '
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.Height = 0.1875!
        Me.txtReservationID.Left = 1.375!
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtReservationID.Text = "ReservationID"
        Me.txtReservationID.Top = 0.4375!
        Me.txtReservationID.Width = 1.3125!
        '
        'lblCheckNo
        '
        Me.lblCheckNo.Height = 0.28!
        Me.lblCheckNo.HyperLink = Nothing
        Me.lblCheckNo.Left = 3.437!
        Me.lblCheckNo.Name = "lblCheckNo"
        Me.lblCheckNo.Style = "font-size: 8pt; font-weight: bold; vertical-align: bottom"
        Me.lblCheckNo.Text = "Check No."
        Me.lblCheckNo.Top = 1.01!
        Me.lblCheckNo.Width = 0.6875!
        '
        'Label8
        '
        Me.Label8.Height = 0.1875!
        Me.Label8.HyperLink = Nothing
        Me.Label8.Left = 4.1875!
        Me.Label8.Name = "Label8"
        Me.Label8.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label8.Text = "Amount"
        Me.Label8.Top = 1.125!
        Me.Label8.Width = 0.8125!
        '
        'Label9
        '
        Me.Label9.Height = 0.1875!
        Me.Label9.HyperLink = Nothing
        Me.Label9.Left = 5.1875!
        Me.Label9.Name = "Label9"
        Me.Label9.Style = "font-size: 8pt; font-weight: bold; text-align: right"
        Me.Label9.Text = "Void Date"
        Me.Label9.Top = 1.125!
        Me.Label9.Width = 0.625!
        '
        'Label4
        '
        Me.Label4.Height = 0.1875!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 2.6875!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-size: 8pt; font-weight: bold"
        Me.Label4.Text = "Pay Type"
        Me.Label4.Top = 1.125!
        Me.Label4.Width = 0.6875!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 0.006944444!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 1.3125!
        Me.Line4.Width = 7.5!
        Me.Line4.X1 = 0.006944444!
        Me.Line4.X2 = 7.506945!
        Me.Line4.Y1 = 1.3125!
        Me.Line4.Y2 = 1.3125!
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate, Me.txtComment, Me.txtType, Me.txtInvoiceNo, Me.txtCheckNo, Me.txtAmount, Me.txtVoidDate, Me.txtNotes, Me.lblIncludedInTotal, Me.txtPaymentType})
        Me.Detail.Height = 0.40625!
        Me.Detail.Name = "Detail"
        '
        'txtDate
        '
        Me.txtDate.DataField = "Date"
        Me.txtDate.Height = 0.1875!
        Me.txtDate.Left = 0.0625!
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.txtDate.Text = "Date"
        Me.txtDate.Top = 0!
        Me.txtDate.Width = 0.625!
        '
        'txtComment
        '
        Me.txtComment.DataField = "Comment"
        Me.txtComment.Height = 0.1875!
        Me.txtComment.Left = 5.875!
        Me.txtComment.Name = "txtComment"
        Me.txtComment.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtComment.Text = "Comment"
        Me.txtComment.Top = 0!
        Me.txtComment.Width = 1.5625!
        '
        'txtType
        '
        Me.txtType.DataField = "Type"
        Me.txtType.Height = 0.1875!
        Me.txtType.Left = 0.75!
        Me.txtType.Name = "txtType"
        Me.txtType.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtType.Text = "Type"
        Me.txtType.Top = 0!
        Me.txtType.Width = 0.8125!
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.DataField = "InvoiceNo"
        Me.txtInvoiceNo.Height = 0.1875!
        Me.txtInvoiceNo.Left = 1.625!
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtInvoiceNo.Text = "InvoiceNo"
        Me.txtInvoiceNo.Top = 0!
        Me.txtInvoiceNo.Width = 1.0!
        '
        'txtCheckNo
        '
        Me.txtCheckNo.DataField = "CheckNo"
        Me.txtCheckNo.Height = 0.1875!
        Me.txtCheckNo.Left = 3.4375!
        Me.txtCheckNo.Name = "txtCheckNo"
        Me.txtCheckNo.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtCheckNo.Text = "CheckNo"
        Me.txtCheckNo.Top = 0!
        Me.txtCheckNo.Width = 0.6875!
        '
        'txtAmount
        '
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.Height = 0.1875!
        Me.txtAmount.Left = 4.1875!
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.txtAmount.Text = "Amount"
        Me.txtAmount.Top = 0!
        Me.txtAmount.Width = 0.8125!
        '
        'txtVoidDate
        '
        Me.txtVoidDate.DataField = "VoidDate"
        Me.txtVoidDate.Height = 0.1875!
        Me.txtVoidDate.Left = 5.1875!
        Me.txtVoidDate.Name = "txtVoidDate"
        Me.txtVoidDate.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.txtVoidDate.Text = "VoidDate"
        Me.txtVoidDate.Top = 0!
        Me.txtVoidDate.Width = 0.625!
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.Height = 0.1875!
        Me.txtNotes.Left = 1.0!
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Style = "font-size: 8pt; ddo-char-set: 1"
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.Top = 0.1875!
        Me.txtNotes.Width = 6.4375!
        '
        'lblIncludedInTotal
        '
        Me.lblIncludedInTotal.Height = 0.1875!
        Me.lblIncludedInTotal.HyperLink = Nothing
        Me.lblIncludedInTotal.Left = 5.0!
        Me.lblIncludedInTotal.Name = "lblIncludedInTotal"
        Me.lblIncludedInTotal.Style = "font-size: 8pt; text-align: center; ddo-char-set: 1"
        Me.lblIncludedInTotal.Text = "*"
        Me.lblIncludedInTotal.Top = 0!
        Me.lblIncludedInTotal.Width = 0.125!
        '
        'txtPaymentType
        '
        Me.txtPaymentType.CanShrink = True
        Me.txtPaymentType.DataField = "PaymentType"
        Me.txtPaymentType.Height = 0.1875!
        Me.txtPaymentType.Left = 2.6875!
        Me.txtPaymentType.Name = "txtPaymentType"
        Me.txtPaymentType.Style = "font-size: 8pt"
        Me.txtPaymentType.Text = "PaymentType"
        Me.txtPaymentType.Top = 0!
        Me.txtPaymentType.Width = 0.6875!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages, Me.Label11})
        Me.PageFooter.Height = 0.5729167!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 0.006944444!
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 0.2673611!
        Me.Line3.Width = 7.5!
        Me.Line3.X1 = 0.006944444!
        Me.Line3.X2 = 7.506945!
        Me.Line3.Y1 = 0.2673611!
        Me.Line3.Y2 = 0.2673611!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Height = 0.1875!
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Left = 2.444444!
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        Me.lblTELLERA.Top = 0.3298611!
        Me.lblTELLERA.Width = 2.625!
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Height = 0.1875!
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Left = 0.006944444!
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.lblReportFooterDate.Text = ""
        Me.lblReportFooterDate.Top = 0.3303611!
        Me.lblReportFooterDate.Width = 2.375!
        '
        'lblPages
        '
        Me.lblPages.Height = 0.1875!
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Left = 5.131945!
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Style = "font-size: 8pt; text-align: right; ddo-char-set: 0"
        Me.lblPages.Text = "Page"
        Me.lblPages.Top = 0.3298611!
        Me.lblPages.Width = 2.3125!
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Height = 0.1875!
        Me.txtPageNumber.Left = 5.069445!
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.Style = "font-size: 8pt; text-align: center; ddo-char-set: 0"
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Top = 0.3298611!
        Me.txtPageNumber.Visible = False
        Me.txtPageNumber.Width = 0.25!
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.Height = 0.1875!
        Me.txtNumberOfPages.Left = 5.319445!
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Top = 0.3298611!
        Me.txtNumberOfPages.Visible = False
        Me.txtNumberOfPages.Width = 0.1875!
        '
        'Label11
        '
        Me.Label11.Height = 0.1875!
        Me.Label11.HyperLink = Nothing
        Me.Label11.Left = 0!
        Me.Label11.Name = "Label11"
        Me.Label11.Style = "font-size: 8pt; ddo-char-set: 0"
        Me.Label11.Text = "* Indicates Amount Included In Total"
        Me.Label11.Top = 0!
        Me.Label11.Width = 2.375!
        '
        'ghReservationID
        '
        Me.ghReservationID.DataField = "ReservationID"
        Me.ghReservationID.Height = 0!
        Me.ghReservationID.Name = "ghReservationID"
        '
        'gfReservationID
        '
        Me.gfReservationID.Height = 0!
        Me.gfReservationID.Name = "gfReservationID"
        '
        'txtGrandTotal
        '
        Me.txtGrandTotal.DataField = "CalculatedAmount"
        Me.txtGrandTotal.Height = 0.1875!
        Me.txtGrandTotal.Left = 4.125!
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.txtGrandTotal.SummaryGroup = "ghCurrency"
        Me.txtGrandTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtGrandTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtGrandTotal.Text = "CalculatedAmount"
        Me.txtGrandTotal.Top = 0.083!
        Me.txtGrandTotal.Width = 0.875!
        '
        'lblCurrencyTotal
        '
        Me.lblCurrencyTotal.Height = 0.1875!
        Me.lblCurrencyTotal.HyperLink = Nothing
        Me.lblCurrencyTotal.Left = 2.382!
        Me.lblCurrencyTotal.Name = "lblCurrencyTotal"
        Me.lblCurrencyTotal.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.lblCurrencyTotal.Text = "Grand Total:"
        Me.lblCurrencyTotal.Top = 0.083!
        Me.lblCurrencyTotal.Width = 1.6805!
        '
        'Line6
        '
        Me.Line6.Height = 0!
        Me.Line6.Left = 4.125!
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 0.0205!
        Me.Line6.Width = 0.875!
        Me.Line6.X1 = 4.125!
        Me.Line6.X2 = 5.0!
        Me.Line6.Y1 = 0.0205!
        Me.Line6.Y2 = 0.0205!
        '
        'ghDepartmentID
        '
        Me.ghDepartmentID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDepartment})
        Me.ghDepartmentID.DataField = "DepartmentID"
        Me.ghDepartmentID.Height = 0.3020833!
        Me.ghDepartmentID.Name = "ghDepartmentID"
        '
        'txtDepartment
        '
        Me.txtDepartment.DataField = "Department"
        Me.txtDepartment.Height = 0.1875!
        Me.txtDepartment.Left = 0.0625!
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.Style = "font-size: 8pt; font-weight: bold"
        Me.txtDepartment.Text = "Department"
        Me.txtDepartment.Top = 0.0625!
        Me.txtDepartment.Width = 1.625!
        '
        'gfDepartmentID
        '
        Me.gfDepartmentID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.Label10, Me.Line5})
        Me.gfDepartmentID.Height = 0.4159722!
        Me.gfDepartmentID.Name = "gfDepartmentID"
        '
        'txtTotal
        '
        Me.txtTotal.DataField = "CalculatedAmount"
        Me.txtTotal.Height = 0.1875!
        Me.txtTotal.Left = 4.125!
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.txtTotal.SummaryGroup = "ghDepartmentID"
        Me.txtTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal.Text = "CalculatedAmount"
        Me.txtTotal.Top = 0.06944445!
        Me.txtTotal.Width = 0.875!
        '
        'Label10
        '
        Me.Label10.Height = 0.1875!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 3.1875!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "font-size: 8pt; text-align: right; ddo-char-set: 1"
        Me.Label10.Text = "Total:"
        Me.Label10.Top = 0.0625!
        Me.Label10.Width = 0.875!
        '
        'Line5
        '
        Me.Line5.Height = 0!
        Me.Line5.Left = 4.125!
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 0.006944444!
        Me.Line5.Width = 0.875!
        Me.Line5.X1 = 4.125!
        Me.Line5.X2 = 5.0!
        Me.Line5.Y1 = 0.006944444!
        Me.Line5.Y2 = 0.006944444!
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
        Me.txtCurrencyDescription.Top = 0.02!
        Me.txtCurrencyDescription.Width = 2.9125!
        '
        'gfCurrency
        '
        Me.gfCurrency.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotal, Me.lblCurrencyTotal, Me.Line6})
        Me.gfCurrency.Height = 0.34375!
        Me.gfCurrency.Name = "gfCurrency"
        '
        'rptTransactionReport
        '
        Me.MasterReport = False
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghCurrency)
        Me.Sections.Add(Me.ghReservationID)
        Me.Sections.Add(Me.ghDepartmentID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfDepartmentID)
        Me.Sections.Add(Me.gfReservationID)
        Me.Sections.Add(Me.gfCurrency)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font" &
            "-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" &
            "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCheckNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheckNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVoidDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIncludedInTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCurrencyTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrencyDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghReservationID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfReservationID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghDepartmentID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDepartmentID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblComment As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCheckNo As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCheckNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVoidDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblIncludedInTotal As DataDynamics.ActiveReports.Label
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblCurrencyTotal As DataDynamics.ActiveReports.Label
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDepartment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPaymentType As DataDynamics.ActiveReports.TextBox
    Private WithEvents ghCurrency As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents gfCurrency As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents txtCurrencyDescription As DataDynamics.ActiveReports.TextBox
End Class
