Imports TELLERA.Common.Globals

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptGeneralLedgerDistributionByAccount
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Components IsNot Nothing Then
            Components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptGeneralLedgerDistributionByAccount))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.ghAccountID = New DataDynamics.ActiveReports.GroupHeader
        Me.gfAccountID = New DataDynamics.ActiveReports.GroupFooter
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.lblEvent = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblInvoiceNo = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.txtAccount = New DataDynamics.ActiveReports.TextBox
        Me.txtAccountNo = New DataDynamics.ActiveReports.TextBox
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox
        Me.txtInvoiceDate = New DataDynamics.ActiveReports.TextBox
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtEventName = New DataDynamics.ActiveReports.TextBox
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox
        Me.txtDisplayText = New DataDynamics.ActiveReports.TextBox
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox
        Me.Line9 = New DataDynamics.ActiveReports.Line
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotal = New DataDynamics.ActiveReports.TextBox
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox
        Me.Line10 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDisplayText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Label2, Me.lblGroup, Me.lblEvent, Me.Label7, Me.txtReportComment, Me.lblInvoiceNo, Me.Label9, Me.Label10, Me.Line5})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtInvoiceNo, Me.txtInvoiceDate, Me.txtReservationID, Me.txtGroupName, Me.txtEventName, Me.txtAmount, Me.txtDisplayText})
        Me.Detail.Height = 0.1979167!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.lblTELLERA, Me.lblReportFooterDate, Me.lblPages, Me.txtPageNumber, Me.txtNumberOfPages})
        Me.PageFooter.Height = 0.3645833!
        Me.PageFooter.Name = "PageFooter"
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotal, Me.TextBox6, Me.Line10})
        Me.ReportFooter.Height = 0.3534722!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'ghAccountID
        '
        Me.ghAccountID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAccount, Me.txtAccountNo})
        Me.ghAccountID.DataField = "AccountID"
        Me.ghAccountID.Height = 0.3020833!
        Me.ghAccountID.Name = "ghAccountID"
        '
        'gfAccountID
        '
        Me.gfAccountID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.TextBox4, Me.Line9})
        Me.gfAccountID.Height = 0.4583333!
        Me.gfAccountID.Name = "gfAccountID"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Fabrikam Partners Ltd."
        '
        'lblReportTitle
        '
        Me.lblReportTitle.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblReportTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportTitle.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblReportTitle.HyperLink = Nothing
        Me.lblReportTitle.Location = CType(resources.GetObject("lblReportTitle.Location"), System.Drawing.PointF)
        Me.lblReportTitle.Name = "lblReportTitle"
        Me.lblReportTitle.Size = New System.Drawing.SizeF(5.875!, 0.25!)
        Me.lblReportTitle.Text = "General Ledger Distribution By Account"
        '
        'Label2
        '
        Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label2.Text = "Invoice Date"
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"), System.Drawing.PointF)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.SizeF(1.5375!, 0.1875!)
        Me.lblGroup.Text = "Group"
        '
        'lblEvent
        '
        Me.lblEvent.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblEvent.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblEvent.HyperLink = Nothing
        Me.lblEvent.Location = CType(resources.GetObject("lblEvent.Location"), System.Drawing.PointF)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.SizeF(1.6875!, 0.1875!)
        Me.lblEvent.Text = "Event"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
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
        Me.txtReportComment.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtReportComment.DistinctField = Nothing
        Me.txtReportComment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReportComment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtReportComment.Location = CType(resources.GetObject("txtReportComment.Location"), System.Drawing.PointF)
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.OutputFormat = Nothing
        Me.txtReportComment.Size = New System.Drawing.SizeF(6.5!, 0.2!)
        Me.txtReportComment.Text = "ReportComment"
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
        Me.Label9.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label9.Text = "Amount"
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(3.1875!, 0.1875!)
        Me.Label10.Text = "Description"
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
        'txtAccount
        '
        Me.txtAccount.DataField = "Account"
        Me.txtAccount.DistinctField = Nothing
        Me.txtAccount.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtAccount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAccount.Location = CType(resources.GetObject("txtAccount.Location"), System.Drawing.PointF)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.OutputFormat = Nothing
        Me.txtAccount.Size = New System.Drawing.SizeF(1.625!, 0.1875!)
        Me.txtAccount.Text = "Account"
        '
        'txtAccountNo
        '
        Me.txtAccountNo.DataField = "AccountNo"
        Me.txtAccountNo.DistinctField = Nothing
        Me.txtAccountNo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtAccountNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAccountNo.Location = CType(resources.GetObject("txtAccountNo.Location"), System.Drawing.PointF)
        Me.txtAccountNo.Name = "txtAccountNo"
        Me.txtAccountNo.OutputFormat = Nothing
        Me.txtAccountNo.Size = New System.Drawing.SizeF(1.625!, 0.1875!)
        Me.txtAccountNo.Text = "AccountNo"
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
        'txtInvoiceDate
        '
        Me.txtInvoiceDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtInvoiceDate.DataField = "InvoiceDate"
        Me.txtInvoiceDate.DistinctField = Nothing
        Me.txtInvoiceDate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtInvoiceDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtInvoiceDate.Location = CType(resources.GetObject("txtInvoiceDate.Location"), System.Drawing.PointF)
        Me.txtInvoiceDate.Name = "txtInvoiceDate"
        Me.txtInvoiceDate.OutputFormat = Nothing
        Me.txtInvoiceDate.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txtInvoiceDate.Text = "InvoiceDate"
        '
        'txtReservationID
        '
        Me.txtReservationID.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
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
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.DistinctField = Nothing
        Me.txtGroupName.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGroupName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGroupName.Location = CType(resources.GetObject("txtGroupName.Location"), System.Drawing.PointF)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.OutputFormat = Nothing
        Me.txtGroupName.Size = New System.Drawing.SizeF(1.5375!, 0.166!)
        Me.txtGroupName.Text = "GroupName"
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
        Me.txtEventName.Size = New System.Drawing.SizeF(1.6875!, 0.166!)
        Me.txtEventName.Text = "EventName"
        '
        'txtAmount
        '
        Me.txtAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtAmount.CanShrink = True
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.DistinctField = Nothing
        Me.txtAmount.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAmount.Location = CType(resources.GetObject("txtAmount.Location"), System.Drawing.PointF)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.OutputFormat = "#,##0.00"
        Me.txtAmount.Size = New System.Drawing.SizeF(0.875!, 0.166!)
        Me.txtAmount.Text = "Amount"
        '
        'txtDisplayText
        '
        Me.txtDisplayText.DataField = "DisplayText"
        Me.txtDisplayText.DistinctField = Nothing
        Me.txtDisplayText.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtDisplayText.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDisplayText.Location = CType(resources.GetObject("txtDisplayText.Location"), System.Drawing.PointF)
        Me.txtDisplayText.Name = "txtDisplayText"
        Me.txtDisplayText.OutputFormat = Nothing
        Me.txtDisplayText.Size = New System.Drawing.SizeF(3.1875!, 0.166!)
        Me.txtDisplayText.Text = "DisplayText"
        '
        'txtTotal
        '
        Me.txtTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTotal.DataField = "Amount"
        Me.txtTotal.DistinctField = Nothing
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.Location = CType(resources.GetObject("txtTotal.Location"), System.Drawing.PointF)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = "#,##0.00"
        Me.txtTotal.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
        Me.txtTotal.SummaryGroup = "ghAccountID"
        Me.txtTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal.Text = "Amount"
        '
        'TextBox4
        '
        Me.TextBox4.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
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
        Me.Line9.X1 = 9.072917!
        Me.Line9.X2 = 9.947917!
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
        Me.lblTELLERA.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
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
        Me.lblPages.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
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
        Me.txtPageNumber.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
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
        'txtGrandTotal
        '
        Me.txtGrandTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtGrandTotal.DataField = "Amount"
        Me.txtGrandTotal.DistinctField = Nothing
        Me.txtGrandTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGrandTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGrandTotal.Location = CType(resources.GetObject("txtGrandTotal.Location"), System.Drawing.PointF)
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.OutputFormat = "#,##0.00"
        Me.txtGrandTotal.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
        Me.txtGrandTotal.SummaryGroup = "ghAccountID"
        Me.txtGrandTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotal.Text = "Amount"
        '
        'TextBox6
        '
        Me.TextBox6.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.TextBox6.DistinctField = Nothing
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.TextBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox6.Location = CType(resources.GetObject("TextBox6.Location"), System.Drawing.PointF)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = Nothing
        Me.TextBox6.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.TextBox6.Text = "Grand Total"
        '
        'Line10
        '
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.X1 = 9.0625!
        Me.Line10.X2 = 9.9375!
        Me.Line10.Y1 = 0.006944444!
        Me.Line10.Y2 = 0.006944444!
        '
        'rptGeneralLedgerDistributionByAccount
        '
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
        Me.Sections.Add(Me.ghAccountID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfAccountID)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblEvent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEventName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDisplayText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents ghAccountID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfAccountID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblEvent As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblInvoiceNo As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtEventName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDisplayText As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccountNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
End Class
