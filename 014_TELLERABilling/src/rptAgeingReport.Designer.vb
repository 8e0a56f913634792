<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptAgeingReport
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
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
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptAgeingReport))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.ghAge = New DataDynamics.ActiveReports.GroupHeader
        Me.gfAge = New DataDynamics.ActiveReports.GroupFooter
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.lblBillingReference = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblInvoiceNo = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.lblPONumber = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.txtAgePeriod = New DataDynamics.ActiveReports.TextBox
        Me.txtDate = New DataDynamics.ActiveReports.TextBox
        Me.txtBillingReference = New DataDynamics.ActiveReports.TextBox
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox
        Me.txtPONumber = New DataDynamics.ActiveReports.TextBox
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.txtAge = New DataDynamics.ActiveReports.TextBox
        Me.txtAltContact = New DataDynamics.ActiveReports.TextBox
        Me.txtContact = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalAmount = New DataDynamics.ActiveReports.TextBox
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox
        Me.Line10 = New DataDynamics.ActiveReports.Line
        Me.txtTotalBalance = New DataDynamics.ActiveReports.TextBox
        Me.Line11 = New DataDynamics.ActiveReports.Line
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotalAmount = New DataDynamics.ActiveReports.TextBox
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox
        Me.Line12 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalBalance = New DataDynamics.ActiveReports.TextBox
        Me.Line13 = New DataDynamics.ActiveReports.Line
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAgePeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAge, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.Label2, Me.lblGroup, Me.lblBillingReference, Me.Label7, Me.txtReportComment, Me.lblInvoiceNo, Me.Label10, Me.lblPONumber, Me.Line5, Me.Label11, Me.Label12})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate, Me.txtBillingReference, Me.txtGroupName, Me.txtAmount, Me.txtReservationID, Me.txtInvoiceNo, Me.txtPONumber, Me.txtBalance, Me.Label13, Me.txtAge, Me.txtAltContact, Me.txtContact})
        Me.Detail.Height = 0.53125!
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
        Me.ReportHeader.Height = 0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotalAmount, Me.TextBox6, Me.Line12, Me.txtGrandTotalBalance, Me.Line13})
        Me.ReportFooter.Height = 0.3020833!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'ghAge
        '
        Me.ghAge.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAgePeriod})
        Me.ghAge.DataField = "AgePeriod"
        Me.ghAge.Height = 0.3333333!
        Me.ghAge.Name = "ghAge"
        '
        'gfAge
        '
        Me.gfAge.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalAmount, Me.TextBox5, Me.Line10, Me.txtTotalBalance, Me.Line11})
        Me.gfAge.Height = 0.3222222!
        Me.gfAge.Name = "gfAge"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Contoso Ltd."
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
        Me.lblReportTitle.Text = "Ageing Report"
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
        Me.Label2.Text = "Date"
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"), System.Drawing.PointF)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.SizeF(2.0375!, 0.1875!)
        Me.lblGroup.Text = "Group"
        '
        'lblBillingReference
        '
        Me.lblBillingReference.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblBillingReference.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblBillingReference.HyperLink = Nothing
        Me.lblBillingReference.Location = CType(resources.GetObject("lblBillingReference.Location"), System.Drawing.PointF)
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.lblBillingReference.Text = "Billing Reference"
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
        'Label10
        '
        Me.Label10.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
        Me.Label10.Text = "Original Amt."
        '
        'lblPONumber
        '
        Me.lblPONumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblPONumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPONumber.HyperLink = Nothing
        Me.lblPONumber.Location = CType(resources.GetObject("lblPONumber.Location"), System.Drawing.PointF)
        Me.lblPONumber.Name = "lblPONumber"
        Me.lblPONumber.Size = New System.Drawing.SizeF(1.25!, 0.1875!)
        Me.lblPONumber.Text = "PO Number"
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
        'Label11
        '
        Me.Label11.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label11.Text = "Balance"
        '
        'Label12
        '
        Me.Label12.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.Label12.Text = "Age"
        '
        'txtAgePeriod
        '
        Me.txtAgePeriod.DistinctField = Nothing
        Me.txtAgePeriod.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtAgePeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAgePeriod.Location = CType(resources.GetObject("txtAgePeriod.Location"), System.Drawing.PointF)
        Me.txtAgePeriod.Name = "txtAgePeriod"
        Me.txtAgePeriod.OutputFormat = Nothing
        Me.txtAgePeriod.Size = New System.Drawing.SizeF(3.125!, 0.1875!)
        Me.txtAgePeriod.Text = "AgePeriod"
        '
        'txtDate
        '
        Me.txtDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtDate.DataField = "Date"
        Me.txtDate.DistinctField = Nothing
        Me.txtDate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDate.Location = CType(resources.GetObject("txtDate.Location"), System.Drawing.PointF)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = Nothing
        Me.txtDate.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txtDate.Text = "Date"
        '
        'txtBillingReference
        '
        Me.txtBillingReference.DataField = "BillingReference"
        Me.txtBillingReference.DistinctField = Nothing
        Me.txtBillingReference.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBillingReference.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBillingReference.Location = CType(resources.GetObject("txtBillingReference.Location"), System.Drawing.PointF)
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.OutputFormat = Nothing
        Me.txtBillingReference.Size = New System.Drawing.SizeF(1.1875!, 0.166!)
        Me.txtBillingReference.Text = "BillingReference"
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
        Me.txtGroupName.Size = New System.Drawing.SizeF(2.0375!, 0.166!)
        Me.txtGroupName.Text = "GroupName"
        '
        'txtAmount
        '
        Me.txtAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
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
        'txtPONumber
        '
        Me.txtPONumber.CanShrink = True
        Me.txtPONumber.DataField = "PONumber"
        Me.txtPONumber.DistinctField = Nothing
        Me.txtPONumber.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtPONumber.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtPONumber.Location = CType(resources.GetObject("txtPONumber.Location"), System.Drawing.PointF)
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.OutputFormat = Nothing
        Me.txtPONumber.Size = New System.Drawing.SizeF(1.25!, 0.166!)
        Me.txtPONumber.Text = "PONumber"
        '
        'txtBalance
        '
        Me.txtBalance.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtBalance.DataField = "Balance"
        Me.txtBalance.DistinctField = Nothing
        Me.txtBalance.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBalance.Location = CType(resources.GetObject("txtBalance.Location"), System.Drawing.PointF)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.OutputFormat = Nothing
        Me.txtBalance.Size = New System.Drawing.SizeF(0.88125!, 0.166!)
        Me.txtBalance.Text = "Balance"
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(0.3125!, 0.166!)
        Me.Label13.Text = "Days"
        '
        'txtAge
        '
        Me.txtAge.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtAge.DataField = "Age"
        Me.txtAge.DistinctField = Nothing
        Me.txtAge.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAge.Location = CType(resources.GetObject("txtAge.Location"), System.Drawing.PointF)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.OutputFormat = Nothing
        Me.txtAge.Size = New System.Drawing.SizeF(0.5!, 0.166!)
        Me.txtAge.Text = "Age"
        '
        'txtAltContact
        '
        Me.txtAltContact.CanShrink = True
        Me.txtAltContact.DataField = "AltContact"
        Me.txtAltContact.DistinctField = Nothing
        Me.txtAltContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAltContact.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAltContact.Location = CType(resources.GetObject("txtAltContact.Location"), System.Drawing.PointF)
        Me.txtAltContact.Name = "txtAltContact"
        Me.txtAltContact.OutputFormat = Nothing
        Me.txtAltContact.Size = New System.Drawing.SizeF(2.0375!, 0.166!)
        Me.txtAltContact.Text = "AltContact"
        '
        'txtContact
        '
        Me.txtContact.CanShrink = True
        Me.txtContact.DataField = "Contact"
        Me.txtContact.DistinctField = Nothing
        Me.txtContact.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtContact.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtContact.Location = CType(resources.GetObject("txtContact.Location"), System.Drawing.PointF)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.OutputFormat = Nothing
        Me.txtContact.Size = New System.Drawing.SizeF(2.0375!, 0.166!)
        Me.txtContact.Text = "Contact"
        '
        'txtTotalAmount
        '
        Me.txtTotalAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTotalAmount.DataField = "Amount"
        Me.txtTotalAmount.DistinctField = Nothing
        Me.txtTotalAmount.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotalAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalAmount.Location = CType(resources.GetObject("txtTotalAmount.Location"), System.Drawing.PointF)
        Me.txtTotalAmount.Name = "txtTotalAmount"
        Me.txtTotalAmount.OutputFormat = "#,##0.00"
        Me.txtTotalAmount.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
        Me.txtTotalAmount.SummaryGroup = "ghAge"
        Me.txtTotalAmount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalAmount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalAmount.Text = "Amount"
        '
        'TextBox5
        '
        Me.TextBox5.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.TextBox5.DistinctField = Nothing
        Me.TextBox5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.TextBox5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox5.Location = CType(resources.GetObject("TextBox5.Location"), System.Drawing.PointF)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = Nothing
        Me.TextBox5.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.TextBox5.Text = "Total"
        '
        'Line10
        '
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.X1 = 7.125!
        Me.Line10.X2 = 8.0!
        Me.Line10.Y1 = 0.006944444!
        Me.Line10.Y2 = 0.006944444!
        '
        'txtTotalBalance
        '
        Me.txtTotalBalance.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTotalBalance.DataField = "Balance"
        Me.txtTotalBalance.DistinctField = Nothing
        Me.txtTotalBalance.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotalBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalBalance.Location = CType(resources.GetObject("txtTotalBalance.Location"), System.Drawing.PointF)
        Me.txtTotalBalance.Name = "txtTotalBalance"
        Me.txtTotalBalance.OutputFormat = "#,##0.00"
        Me.txtTotalBalance.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
        Me.txtTotalBalance.SummaryGroup = "ghAge"
        Me.txtTotalBalance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalBalance.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalBalance.Text = "Balance"
        '
        'Line11
        '
        Me.Line11.LineWeight = 1.0!
        Me.Line11.Name = "Line11"
        Me.Line11.X1 = 8.104167!
        Me.Line11.X2 = 8.985416!
        Me.Line11.Y1 = 0.006944444!
        Me.Line11.Y2 = 0.006944444!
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
        'txtGrandTotalAmount
        '
        Me.txtGrandTotalAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtGrandTotalAmount.DataField = "Amount"
        Me.txtGrandTotalAmount.DistinctField = Nothing
        Me.txtGrandTotalAmount.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGrandTotalAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGrandTotalAmount.Location = CType(resources.GetObject("txtGrandTotalAmount.Location"), System.Drawing.PointF)
        Me.txtGrandTotalAmount.Name = "txtGrandTotalAmount"
        Me.txtGrandTotalAmount.OutputFormat = "#,##0.00"
        Me.txtGrandTotalAmount.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
        Me.txtGrandTotalAmount.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalAmount.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalAmount.Text = "Amount"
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
        Me.TextBox6.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.TextBox6.Text = "Grand Total"
        '
        'Line12
        '
        Me.Line12.LineWeight = 1.0!
        Me.Line12.Name = "Line12"
        Me.Line12.X1 = 7.125!
        Me.Line12.X2 = 8.0!
        Me.Line12.Y1 = 0.006944444!
        Me.Line12.Y2 = 0.006944444!
        '
        'txtGrandTotalBalance
        '
        Me.txtGrandTotalBalance.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtGrandTotalBalance.DataField = "Balance"
        Me.txtGrandTotalBalance.DistinctField = Nothing
        Me.txtGrandTotalBalance.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGrandTotalBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGrandTotalBalance.Location = CType(resources.GetObject("txtGrandTotalBalance.Location"), System.Drawing.PointF)
        Me.txtGrandTotalBalance.Name = "txtGrandTotalBalance"
        Me.txtGrandTotalBalance.OutputFormat = "#,##0.00"
        Me.txtGrandTotalBalance.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
        Me.txtGrandTotalBalance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalBalance.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalBalance.Text = "Balance"
        '
        'Line13
        '
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.X1 = 8.104167!
        Me.Line13.X2 = 8.979167!
        Me.Line13.Y1 = 0.006944444!
        Me.Line13.Y2 = 0.006944444!
        '
        'rptAgeingReport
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
        Me.Sections.Add(Me.ghAge)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfAge)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAgePeriod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAge, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAltContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalBalance, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents ghAge As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfAge As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblInvoiceNo As DataDynamics.ActiveReports.Label
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPONumber As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillingReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPONumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label13 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAge As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAltContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtContact As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line12 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotalBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line13 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtAgePeriod As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTotalBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line11 As DataDynamics.ActiveReports.Line
End Class
