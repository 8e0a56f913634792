Option Strict Off
Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptVoidedTransactionReport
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
  'NOTE: The following procedure is required by the ActiveReports Designer
  'It can be modified using the ActiveReports Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptVoidedTransactionReport))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.ghTransactionType = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfTransactionType = New DataDynamics.ActiveReports.GroupFooter()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblFirstDate = New DataDynamics.ActiveReports.Label()
        Me.lblGroup = New DataDynamics.ActiveReports.Label()
        Me.lblLocation = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblTransactionType = New DataDynamics.ActiveReports.Label()
        Me.lblInvoiceNo = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.lblCheckNo = New DataDynamics.ActiveReports.Label()
        Me.lblSecondDate = New DataDynamics.ActiveReports.Label()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.txtFirstDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox()
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox()
        Me.txtType = New DataDynamics.ActiveReports.TextBox()
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtCheckNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtSecondDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtVoidComment = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox()
        Me.Line9 = New DataDynamics.ActiveReports.Line()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFirstDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTransactionType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblCheckNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblSecondDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirstDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheckNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSecondDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVoidComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblFirstDate, Me.lblGroup, Me.lblLocation, Me.Label7, Me.txtReportComment, Me.lblTransactionType, Me.lblInvoiceNo, Me.Label9, Me.lblCheckNo, Me.lblSecondDate, Me.Label10, Me.Line5})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtFirstDate, Me.txtEventName, Me.txtGroupName, Me.txtAmount, Me.txtReservationID, Me.txtType, Me.txtInvoiceNo, Me.txtCheckNo, Me.txtSecondDate, Me.txtVoidComment})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3645833!
        Me.PageFooter.Name = "PageFooter"
        '
        'ghTransactionType
        '
        Me.ghTransactionType.DataField = "TransactionType"
        Me.ghTransactionType.Height = 0.0!
        Me.ghTransactionType.Name = "ghTransactionType"
        '
        'gfTransactionType
        '
        Me.gfTransactionType.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.TextBox4, Me.Line9})
        Me.gfTransactionType.Height = 0.3222222!
        Me.gfTransactionType.Name = "gfTransactionType"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Sample Company, Inc."
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"), System.Drawing.PointF)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.SizeF(5.875!, 0.25!)
        Me.lblReportTitle.Text = "Transaction Report"
        '
        'lblFirstDate
        '
        Me.lblFirstDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblFirstDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblFirstDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblFirstDate.HyperLink = Nothing
        Me.lblFirstDate.Location = CType(resources.GetObject("lblFirstDate.Location"), System.Drawing.PointF)
        Me.lblFirstDate.Name = "lblFirstDate"
        Me.lblFirstDate.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.lblFirstDate.Text = "Date"
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"), System.Drawing.PointF)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.SizeF(1.6!, 0.1875!)
        Me.lblGroup.Text = "Group"
        '
        'lblLocation
        '
        Me.lblLocation.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblLocation.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLocation.HyperLink = Nothing
        Me.lblLocation.Location = CType(resources.GetObject("lblLocation.Location"), System.Drawing.PointF)
        Me.lblLocation.Name = "lblLocation"
        Me.lblLocation.Size = New System.Drawing.SizeF(1.3125!, 0.1875!)
        Me.lblLocation.Text = "Event"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.6729174!, 0.1875!)
        Me.Label7.Text = "Res ID"
        '
        'txtReportComment
        '
        Me.txtReportComment.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtReportComment.DistinctField = Nothing
        Me.txtReportComment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReportComment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtReportComment.Location = CType(resources.GetObject("txtReportComment.Location"), System.Drawing.PointF)
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.OutputFormat = Nothing
        Me.txtReportComment.Size = New System.Drawing.SizeF(6.5!, 0.2!)
        Me.txtReportComment.Text = "ReportComment"
        '
        'lblTransactionType
        '
        Me.lblTransactionType.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblTransactionType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTransactionType.HyperLink = Nothing
        Me.lblTransactionType.Location = CType(resources.GetObject("lblTransactionType.Location"), System.Drawing.PointF)
        Me.lblTransactionType.Name = "lblTransactionType"
        Me.lblTransactionType.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.lblTransactionType.Text = "Trx. Type"
        '
        'lblInvoiceNo
        '
        Me.lblInvoiceNo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblInvoiceNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblInvoiceNo.HyperLink = Nothing
        Me.lblInvoiceNo.Location = CType(resources.GetObject("lblInvoiceNo.Location"), System.Drawing.PointF)
        Me.lblInvoiceNo.Name = "lblInvoiceNo"
        Me.lblInvoiceNo.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.lblInvoiceNo.Text = "Invoice No."
        '
        'Label9
        '
        Me.Label9.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label9.Text = "Amount"
        '
        'lblCheckNo
        '
        Me.lblCheckNo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblCheckNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCheckNo.HyperLink = Nothing
        Me.lblCheckNo.Location = CType(resources.GetObject("lblCheckNo.Location"), System.Drawing.PointF)
        Me.lblCheckNo.Name = "lblCheckNo"
        Me.lblCheckNo.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.lblCheckNo.Text = "Check No."
        '
        'lblSecondDate
        '
        Me.lblSecondDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblSecondDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblSecondDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSecondDate.HyperLink = Nothing
        Me.lblSecondDate.Location = CType(resources.GetObject("lblSecondDate.Location"), System.Drawing.PointF)
        Me.lblSecondDate.Name = "lblSecondDate"
        Me.lblSecondDate.Size = New System.Drawing.SizeF(0.625!, 0.1875!)
        Me.lblSecondDate.Text = "Void Date"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(1.375!, 0.1875!)
        Me.Label10.Text = "Void Comment"
        '
        'Line5
        '
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 0.7875!
        Me.Line5.Y2 = 0.7875!
        '
        'txtFirstDate
        '
        Me.txtFirstDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtFirstDate.DataField = "Date"
        Me.txtFirstDate.DistinctField = Nothing
        Me.txtFirstDate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFirstDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtFirstDate.Location = CType(resources.GetObject("txtFirstDate.Location"), System.Drawing.PointF)
        Me.txtFirstDate.Name = "txtFirstDate"
        Me.txtFirstDate.OutputFormat = Nothing
        Me.txtFirstDate.Size = New System.Drawing.SizeF(0.625!, 0.166!)
        Me.txtFirstDate.Text = "Date"
        '
        'txtEventName
        '
        Me.txtEventName.DataField = "EventName"
        Me.txtEventName.DistinctField = Nothing
        Me.txtEventName.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtEventName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtEventName.Location = CType(resources.GetObject("txtEventName.Location"), System.Drawing.PointF)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.OutputFormat = Nothing
        Me.txtEventName.Size = New System.Drawing.SizeF(1.3125!, 0.166!)
        Me.txtEventName.Text = "EventName"
        '
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.DistinctField = Nothing
        Me.txtGroupName.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGroupName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGroupName.Location = CType(resources.GetObject("txtGroupName.Location"), System.Drawing.PointF)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.OutputFormat = Nothing
        Me.txtGroupName.Size = New System.Drawing.SizeF(1.6!, 0.166!)
        Me.txtGroupName.Text = "GroupName"
        '
        'txtAmount
        '
        Me.txtAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.DistinctField = Nothing
        Me.txtAmount.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAmount.Location = CType(resources.GetObject("txtAmount.Location"), System.Drawing.PointF)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.OutputFormat = Nothing
        Me.txtAmount.Size = New System.Drawing.SizeF(0.88125!, 0.166!)
        Me.txtAmount.Text = "Amount"
        '
        'txtReservationID
        '
        Me.txtReservationID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtReservationID.DataField = "ReservationID"
        Me.txtReservationID.DistinctField = Nothing
        Me.txtReservationID.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtReservationID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtReservationID.Location = CType(resources.GetObject("txtReservationID.Location"), System.Drawing.PointF)
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.OutputFormat = Nothing
        Me.txtReservationID.Size = New System.Drawing.SizeF(0.6729174!, 0.166!)
        Me.txtReservationID.Text = "ReservationID"
        '
        'txtType
        '
        Me.txtType.CanShrink = True
        Me.txtType.DataField = "Type"
        Me.txtType.DistinctField = Nothing
        Me.txtType.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtType.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtType.Location = CType(resources.GetObject("txtType.Location"), System.Drawing.PointF)
        Me.txtType.Name = "txtType"
        Me.txtType.OutputFormat = Nothing
        Me.txtType.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txtType.Text = "Type"
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.CanShrink = True
        Me.txtInvoiceNo.DataField = "InvoiceNo"
        Me.txtInvoiceNo.DistinctField = Nothing
        Me.txtInvoiceNo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtInvoiceNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtInvoiceNo.Location = CType(resources.GetObject("txtInvoiceNo.Location"), System.Drawing.PointF)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.OutputFormat = Nothing
        Me.txtInvoiceNo.Size = New System.Drawing.SizeF(0.75!, 0.166!)
        Me.txtInvoiceNo.Text = "InvoiceNo"
        '
        'txtCheckNo
        '
        Me.txtCheckNo.CanShrink = True
        Me.txtCheckNo.DataField = "CheckNo"
        Me.txtCheckNo.DistinctField = Nothing
        Me.txtCheckNo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtCheckNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCheckNo.Location = CType(resources.GetObject("txtCheckNo.Location"), System.Drawing.PointF)
        Me.txtCheckNo.Name = "txtCheckNo"
        Me.txtCheckNo.OutputFormat = Nothing
        Me.txtCheckNo.Size = New System.Drawing.SizeF(0.75!, 0.166!)
        Me.txtCheckNo.Text = "CheckNo"
        '
        'txtSecondDate
        '
        Me.txtSecondDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSecondDate.DataField = "VoidDate"
        Me.txtSecondDate.DistinctField = Nothing
        Me.txtSecondDate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSecondDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtSecondDate.Location = CType(resources.GetObject("txtSecondDate.Location"), System.Drawing.PointF)
        Me.txtSecondDate.Name = "txtSecondDate"
        Me.txtSecondDate.OutputFormat = Nothing
        Me.txtSecondDate.Size = New System.Drawing.SizeF(0.625!, 0.166!)
        Me.txtSecondDate.Text = "VoidDate"
        '
        'txtVoidComment
        '
        Me.txtVoidComment.DataField = "VoidComment"
        Me.txtVoidComment.DistinctField = Nothing
        Me.txtVoidComment.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtVoidComment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtVoidComment.Location = CType(resources.GetObject("txtVoidComment.Location"), System.Drawing.PointF)
        Me.txtVoidComment.Name = "txtVoidComment"
        Me.txtVoidComment.OutputFormat = Nothing
        Me.txtVoidComment.Size = New System.Drawing.SizeF(1.375!, 0.166!)
        Me.txtVoidComment.Text = "VoidComment"
        '
        'txtTotal
        '
        Me.txtTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotal.DataField = "Amount"
        Me.txtTotal.DistinctField = Nothing
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.Location = CType(resources.GetObject("txtTotal.Location"), System.Drawing.PointF)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = "#,##0.00"
        Me.txtTotal.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
        Me.txtTotal.SummaryGroup = "ghTransactionType"
        Me.txtTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal.Text = "Amount"
        '
        'TextBox4
        '
        Me.TextBox4.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox4.DistinctField = Nothing
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox4.Location = CType(resources.GetObject("TextBox4.Location"), System.Drawing.PointF)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = Nothing
        Me.TextBox4.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.TextBox4.Text = "Total"
        '
        'Line9
        '
        Me.Line9.LineWeight = 1.0!
        Me.Line9.Name = "Line9"
        Me.Line9.X1 = 7.714583!
        Me.Line9.X2 = 8.589583!
        Me.Line9.Y1 = 0.006944444!
        Me.Line9.Y2 = 0.006944444!
        '
        'Line3
        '
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.006944444!
        Me.Line3.X2 = 10.00694!
        Me.Line3.Y1 = 0.06944445!
        Me.Line3.Y2 = 0.06944445!
        '
        'lblTELLERA
        '
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblTELLERA.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTELLERA.HyperLink = Nothing
        Me.lblTELLERA.Location = CType(resources.GetObject("lblTELLERA.Location"), System.Drawing.PointF)
        Me.lblTELLERA.Name = "lblTELLERA"
        Me.lblTELLERA.Size = New System.Drawing.SizeF(2.0!, 0.1875!)
        Me.lblTELLERA.Text = "TELLERA Enterprise"
        '
        'lblReportFooterDate
        '
        Me.lblReportFooterDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportFooterDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportFooterDate.HyperLink = Nothing
        Me.lblReportFooterDate.Location = CType(resources.GetObject("lblReportFooterDate.Location"), System.Drawing.PointF)
        Me.lblReportFooterDate.Name = "lblReportFooterDate"
        Me.lblReportFooterDate.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.lblReportFooterDate.Text = ""
        '
        'lblPages
        '
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPages.HyperLink = Nothing
        Me.lblPages.Location = CType(resources.GetObject("lblPages.Location"), System.Drawing.PointF)
        Me.lblPages.Name = "lblPages"
        Me.lblPages.Size = New System.Drawing.SizeF(2.3125!, 0.1875!)
        Me.lblPages.Text = "Page"
        '
        'txtPageNumber
        '
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtPageNumber.DistinctField = Nothing
        Me.txtPageNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPageNumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPageNumber.Location = CType(resources.GetObject("txtPageNumber.Location"), System.Drawing.PointF)
        Me.txtPageNumber.Name = "txtPageNumber"
        Me.txtPageNumber.OutputFormat = Nothing
        Me.txtPageNumber.Size = New System.Drawing.SizeF(0.25!, 0.1875!)
        Me.txtPageNumber.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtPageNumber.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtPageNumber.Text = "#"
        Me.txtPageNumber.Visible = False
        '
        'txtNumberOfPages
        '
        Me.txtNumberOfPages.DistinctField = Nothing
        Me.txtNumberOfPages.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumberOfPages.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtNumberOfPages.Location = CType(resources.GetObject("txtNumberOfPages.Location"), System.Drawing.PointF)
        Me.txtNumberOfPages.Name = "txtNumberOfPages"
        Me.txtNumberOfPages.OutputFormat = Nothing
        Me.txtNumberOfPages.Size = New System.Drawing.SizeF(0.1875!, 0.1875!)
        Me.txtNumberOfPages.SummaryType = DataDynamics.ActiveReports.SummaryType.PageCount
        Me.txtNumberOfPages.Text = "##"
        Me.txtNumberOfPages.Visible = False
        '
        'rptVoidedTransactionReport
        '
        Me.PageSettings.Margins.Bottom = 0.2!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.4!
        Me.PageSettings.Margins.Top = 0.2!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 10.0!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.ghTransactionType)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfTransactionType)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFirstDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblLocation, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTransactionType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblCheckNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblSecondDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirstDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheckNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSecondDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVoidComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
    Friend WithEvents ghTransactionType As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfTransactionType As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFirstDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblLocation As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblTransactionType As DataDynamics.ActiveReports.Label
    Friend WithEvents lblInvoiceNo As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblCheckNo As DataDynamics.ActiveReports.Label
    Friend WithEvents lblSecondDate As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtFirstDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCheckNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtSecondDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVoidComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line

End Class
