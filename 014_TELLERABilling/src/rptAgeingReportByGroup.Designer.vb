<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptAgeingReportByGroup
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides Dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (Me.Components Is Nothing) Then
                Me.Components.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptAgeingReportByGroup))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.ghGroupID = New DataDynamics.ActiveReports.GroupHeader
        Me.gfGroupID = New DataDynamics.ActiveReports.GroupFooter
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label
        Me.lblDate = New DataDynamics.ActiveReports.Label
        Me.lblGroup = New DataDynamics.ActiveReports.Label
        Me.lblBillingReference = New DataDynamics.ActiveReports.Label
        Me.lblResID = New DataDynamics.ActiveReports.Label
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox
        Me.lblInvoiceNo = New DataDynamics.ActiveReports.Label
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.txtGroupName = New DataDynamics.ActiveReports.TextBox
        Me.txtDate = New DataDynamics.ActiveReports.TextBox
        Me.txtBillingReference = New DataDynamics.ActiveReports.TextBox
        Me.txtReservationID = New DataDynamics.ActiveReports.TextBox
        Me.txtInvoiceNo = New DataDynamics.ActiveReports.TextBox
        Me.txtBalance = New DataDynamics.ActiveReports.TextBox
        Me.txtCurrentPeriod = New DataDynamics.ActiveReports.TextBox
        Me.txt31To60 = New DataDynamics.ActiveReports.TextBox
        Me.txt61To90 = New DataDynamics.ActiveReports.TextBox
        Me.txt91To120 = New DataDynamics.ActiveReports.TextBox
        Me.txtOver120 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalBalance = New DataDynamics.ActiveReports.TextBox
        Me.linAgedTotal = New DataDynamics.ActiveReports.Line
        Me.txtTotalCurrentPeriod = New DataDynamics.ActiveReports.TextBox
        Me.txtTotal31To60 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotal61To90 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotal91To120 = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalOver120 = New DataDynamics.ActiveReports.TextBox
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.txtGroupSummary = New DataDynamics.ActiveReports.TextBox
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label
        Me.lblPages = New DataDynamics.ActiveReports.Label
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotalBalance = New DataDynamics.ActiveReports.TextBox
        Me.Line13 = New DataDynamics.ActiveReports.Line
        Me.txtGrandTotalCurrentPeriod = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotal31To60 = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotal61To90 = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotal91To120 = New DataDynamics.ActiveReports.TextBox
        Me.txtGrandTotalOver120 = New DataDynamics.ActiveReports.TextBox
        Me.lblGroupTotal = New DataDynamics.ActiveReports.Label
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblResID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCurrentPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt31To60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt61To90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txt91To120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOver120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalCurrentPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal31To60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal61To90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal91To120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalOver120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGroupSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalBalance, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalCurrentPeriod, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotal31To60, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotal61To90, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotal91To120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotalOver120, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGroupTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblDate, Me.lblGroup, Me.lblBillingReference, Me.lblResID, Me.txtReportComment, Me.lblInvoiceNo, Me.Label11, Me.Label, Me.Label1, Me.Label3, Me.Label4, Me.Label5, Me.Line5})
        Me.PageHeader.Height = 0.8125!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate, Me.txtBillingReference, Me.txtReservationID, Me.txtInvoiceNo, Me.txtBalance, Me.txtCurrentPeriod, Me.txt31To60, Me.txt61To90, Me.txt91To120, Me.txtOver120})
        Me.Detail.Height = 0.1979167!
        Me.Detail.KeepTogether = True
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
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotalBalance, Me.Line13, Me.txtGrandTotalCurrentPeriod, Me.txtGrandTotal31To60, Me.txtGrandTotal61To90, Me.txtGrandTotal91To120, Me.txtGrandTotalOver120, Me.lblGroupTotal})
        Me.ReportFooter.Height = 0.3020833!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'ghGroupID
        '
        Me.ghGroupID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGroupName})
        Me.ghGroupID.DataField = "GroupID"
        Me.ghGroupID.GroupKeepTogether = DataDynamics.ActiveReports.GroupKeepTogether.FirstDetail
        Me.ghGroupID.Height = 0.25!
        Me.ghGroupID.KeepTogether = True
        Me.ghGroupID.Name = "ghGroupID"
        '
        'gfGroupID
        '
        Me.gfGroupID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotalBalance, Me.linAgedTotal, Me.txtTotalCurrentPeriod, Me.txtTotal31To60, Me.txtTotal61To90, Me.txtTotal91To120, Me.txtTotalOver120, Me.Label6, Me.txtGroupSummary})
        Me.gfGroupID.Height = 0.2909722!
        Me.gfGroupID.KeepTogether = True
        Me.gfGroupID.Name = "gfGroupID"
        '
        'lblCompanyName
        '
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCompanyName.HyperLink = Nothing
        Me.lblCompanyName.Location = CType(resources.GetObject("lblCompanyName.Location"), System.Drawing.PointF)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.Size = New System.Drawing.SizeF(3.9375!, 0.25!)
        Me.lblCompanyName.Text = "Northwind Event Services, Ltd."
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
        Me.lblReportTitle.Text = "Ageing Report"
        '
        'lblDate
        '
        Me.lblDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblDate.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblDate.HyperLink = Nothing
        Me.lblDate.Location = CType(resources.GetObject("lblDate.Location"), System.Drawing.PointF)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.SizeF(0.6875!, 0.1875!)
        Me.lblDate.Text = "Date"
        '
        'lblGroup
        '
        Me.lblGroup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblGroup.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGroup.HyperLink = Nothing
        Me.lblGroup.Location = CType(resources.GetObject("lblGroup.Location"), System.Drawing.PointF)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.SizeF(1.1625!, 0.1875!)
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
        'lblResID
        '
        Me.lblResID.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblResID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.lblResID.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblResID.HyperLink = Nothing
        Me.lblResID.Location = CType(resources.GetObject("lblResID.Location"), System.Drawing.PointF)
        Me.lblResID.Name = "lblResID"
        Me.lblResID.Size = New System.Drawing.SizeF(0.6729174!, 0.1875!)
        Me.lblResID.Text = "Res ID"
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
        'Label11
        '
        Me.Label11.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label11.Text = "Total Due"
        '
        'Label
        '
        Me.Label.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label.HyperLink = Nothing
        Me.Label.Location = CType(resources.GetObject("Label.Location"), System.Drawing.PointF)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label.Text = "Current Period"
        '
        'Label1
        '
        Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label1.Text = "31-60"
        '
        'Label3
        '
        Me.Label3.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label3.Text = "61-90"
        '
        'Label4
        '
        Me.Label4.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label4.Text = "91-120"
        '
        'Label5
        '
        Me.Label5.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label5.Text = "Over 120"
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
        'txtGroupName
        '
        Me.txtGroupName.DataField = "GroupName"
        Me.txtGroupName.DistinctField = Nothing
        Me.txtGroupName.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGroupName.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGroupName.Location = CType(resources.GetObject("txtGroupName.Location"), System.Drawing.PointF)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.OutputFormat = Nothing
        Me.txtGroupName.Size = New System.Drawing.SizeF(3.625!, 0.166!)
        Me.txtGroupName.Text = "GroupName"
        '
        'txtDate
        '
        Me.txtDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtDate.DataField = "Date"
        Me.txtDate.DistinctField = Nothing
        Me.txtDate.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtDate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDate.Location = CType(resources.GetObject("txtDate.Location"), System.Drawing.PointF)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = Nothing
        Me.txtDate.Size = New System.Drawing.SizeF(0.6875!, 0.166!)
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
        'txtBalance
        '
        Me.txtBalance.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtBalance.DataField = "Balance"
        Me.txtBalance.DistinctField = Nothing
        Me.txtBalance.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtBalance.Location = CType(resources.GetObject("txtBalance.Location"), System.Drawing.PointF)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.OutputFormat = Nothing
        Me.txtBalance.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txtBalance.Text = "Balance"
        '
        'txtCurrentPeriod
        '
        Me.txtCurrentPeriod.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtCurrentPeriod.DataField = "CurrentPeriod"
        Me.txtCurrentPeriod.DistinctField = Nothing
        Me.txtCurrentPeriod.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtCurrentPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtCurrentPeriod.Location = CType(resources.GetObject("txtCurrentPeriod.Location"), System.Drawing.PointF)
        Me.txtCurrentPeriod.Name = "txtCurrentPeriod"
        Me.txtCurrentPeriod.OutputFormat = Nothing
        Me.txtCurrentPeriod.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txtCurrentPeriod.Text = "CurrentPeriod"
        '
        'txt31To60
        '
        Me.txt31To60.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txt31To60.DataField = "31To60"
        Me.txt31To60.DistinctField = Nothing
        Me.txt31To60.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txt31To60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt31To60.Location = CType(resources.GetObject("txt31To60.Location"), System.Drawing.PointF)
        Me.txt31To60.Name = "txt31To60"
        Me.txt31To60.OutputFormat = Nothing
        Me.txt31To60.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txt31To60.Text = "31To60"
        '
        'txt61To90
        '
        Me.txt61To90.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txt61To90.DataField = "61To90"
        Me.txt61To90.DistinctField = Nothing
        Me.txt61To90.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txt61To90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt61To90.Location = CType(resources.GetObject("txt61To90.Location"), System.Drawing.PointF)
        Me.txt61To90.Name = "txt61To90"
        Me.txt61To90.OutputFormat = Nothing
        Me.txt61To90.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txt61To90.Text = "61To90"
        '
        'txt91To120
        '
        Me.txt91To120.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txt91To120.DataField = "91To120"
        Me.txt91To120.DistinctField = Nothing
        Me.txt91To120.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txt91To120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txt91To120.Location = CType(resources.GetObject("txt91To120.Location"), System.Drawing.PointF)
        Me.txt91To120.Name = "txt91To120"
        Me.txt91To120.OutputFormat = Nothing
        Me.txt91To120.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txt91To120.Text = "91To120"
        '
        'txtOver120
        '
        Me.txtOver120.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtOver120.DataField = "Over120"
        Me.txtOver120.DistinctField = Nothing
        Me.txtOver120.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtOver120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtOver120.Location = CType(resources.GetObject("txtOver120.Location"), System.Drawing.PointF)
        Me.txtOver120.Name = "txtOver120"
        Me.txtOver120.OutputFormat = Nothing
        Me.txtOver120.Size = New System.Drawing.SizeF(0.8125!, 0.166!)
        Me.txtOver120.Text = "Over120"
        '
        'txtTotalBalance
        '
        Me.txtTotalBalance.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotalBalance.DataField = "Balance"
        Me.txtTotalBalance.DistinctField = Nothing
        Me.txtTotalBalance.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotalBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalBalance.Location = CType(resources.GetObject("txtTotalBalance.Location"), System.Drawing.PointF)
        Me.txtTotalBalance.Name = "txtTotalBalance"
        Me.txtTotalBalance.OutputFormat = "#,##0.00"
        Me.txtTotalBalance.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtTotalBalance.SummaryGroup = "ghGroupID"
        Me.txtTotalBalance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalBalance.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalBalance.Text = "Balance"
        '
        'linAgedTotal
        '
        Me.linAgedTotal.LineWeight = 1.0!
        Me.linAgedTotal.Name = "linAgedTotal"
        Me.linAgedTotal.X1 = 4.8125!
        Me.linAgedTotal.X2 = 10.0!
        Me.linAgedTotal.Y1 = 0.0!
        Me.linAgedTotal.Y2 = 0.0!
        '
        'txtTotalCurrentPeriod
        '
        Me.txtTotalCurrentPeriod.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotalCurrentPeriod.DataField = "CurrentPeriod"
        Me.txtTotalCurrentPeriod.DistinctField = Nothing
        Me.txtTotalCurrentPeriod.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotalCurrentPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalCurrentPeriod.Location = CType(resources.GetObject("txtTotalCurrentPeriod.Location"), System.Drawing.PointF)
        Me.txtTotalCurrentPeriod.Name = "txtTotalCurrentPeriod"
        Me.txtTotalCurrentPeriod.OutputFormat = Nothing
        Me.txtTotalCurrentPeriod.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtTotalCurrentPeriod.SummaryGroup = "ghGroupID"
        Me.txtTotalCurrentPeriod.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalCurrentPeriod.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalCurrentPeriod.Text = "CurrentPeriod"
        '
        'txtTotal31To60
        '
        Me.txtTotal31To60.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotal31To60.DataField = "31To60"
        Me.txtTotal31To60.DistinctField = Nothing
        Me.txtTotal31To60.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotal31To60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal31To60.Location = CType(resources.GetObject("txtTotal31To60.Location"), System.Drawing.PointF)
        Me.txtTotal31To60.Name = "txtTotal31To60"
        Me.txtTotal31To60.OutputFormat = Nothing
        Me.txtTotal31To60.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtTotal31To60.SummaryGroup = "ghGroupID"
        Me.txtTotal31To60.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal31To60.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal31To60.Text = "31To60"
        '
        'txtTotal61To90
        '
        Me.txtTotal61To90.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotal61To90.DataField = "61To90"
        Me.txtTotal61To90.DistinctField = Nothing
        Me.txtTotal61To90.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotal61To90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal61To90.Location = CType(resources.GetObject("txtTotal61To90.Location"), System.Drawing.PointF)
        Me.txtTotal61To90.Name = "txtTotal61To90"
        Me.txtTotal61To90.OutputFormat = Nothing
        Me.txtTotal61To90.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtTotal61To90.SummaryGroup = "ghGroupID"
        Me.txtTotal61To90.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal61To90.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal61To90.Text = "61To90"
        '
        'txtTotal91To120
        '
        Me.txtTotal91To120.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotal91To120.DataField = "91To120"
        Me.txtTotal91To120.DistinctField = Nothing
        Me.txtTotal91To120.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotal91To120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal91To120.Location = CType(resources.GetObject("txtTotal91To120.Location"), System.Drawing.PointF)
        Me.txtTotal91To120.Name = "txtTotal91To120"
        Me.txtTotal91To120.OutputFormat = Nothing
        Me.txtTotal91To120.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtTotal91To120.SummaryGroup = "ghGroupID"
        Me.txtTotal91To120.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal91To120.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal91To120.Text = "91To120"
        '
        'txtTotalOver120
        '
        Me.txtTotalOver120.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotalOver120.DataField = "Over120"
        Me.txtTotalOver120.DistinctField = Nothing
        Me.txtTotalOver120.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotalOver120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotalOver120.Location = CType(resources.GetObject("txtTotalOver120.Location"), System.Drawing.PointF)
        Me.txtTotalOver120.Name = "txtTotalOver120"
        Me.txtTotalOver120.OutputFormat = Nothing
        Me.txtTotalOver120.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtTotalOver120.SummaryGroup = "ghGroupID"
        Me.txtTotalOver120.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotalOver120.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalOver120.Text = "Over120"
        '
        'Label6
        '
        Me.Label6.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label6.Text = "Aged Total"
        '
        'txtGroupSummary
        '
        Me.txtGroupSummary.DataField = "GroupName"
        Me.txtGroupSummary.DistinctField = Nothing
        Me.txtGroupSummary.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGroupSummary.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGroupSummary.Location = CType(resources.GetObject("txtGroupSummary.Location"), System.Drawing.PointF)
        Me.txtGroupSummary.Name = "txtGroupSummary"
        Me.txtGroupSummary.OutputFormat = Nothing
        Me.txtGroupSummary.Size = New System.Drawing.SizeF(3.625!, 0.166!)
        Me.txtGroupSummary.Text = "GroupName"
        Me.txtGroupSummary.Visible = False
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
        'txtGrandTotalBalance
        '
        Me.txtGrandTotalBalance.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtGrandTotalBalance.DataField = "Balance"
        Me.txtGrandTotalBalance.DistinctField = Nothing
        Me.txtGrandTotalBalance.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGrandTotalBalance.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGrandTotalBalance.Location = CType(resources.GetObject("txtGrandTotalBalance.Location"), System.Drawing.PointF)
        Me.txtGrandTotalBalance.Name = "txtGrandTotalBalance"
        Me.txtGrandTotalBalance.OutputFormat = "#,##0.00"
        Me.txtGrandTotalBalance.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtGrandTotalBalance.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalBalance.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalBalance.Text = "Balance"
        '
        'Line13
        '
        Me.Line13.LineWeight = 1.0!
        Me.Line13.Name = "Line13"
        Me.Line13.X1 = 4.8125!
        Me.Line13.X2 = 10.0!
        Me.Line13.Y1 = 0.0!
        Me.Line13.Y2 = 0.0!
        '
        'txtGrandTotalCurrentPeriod
        '
        Me.txtGrandTotalCurrentPeriod.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtGrandTotalCurrentPeriod.DataField = "CurrentPeriod"
        Me.txtGrandTotalCurrentPeriod.DistinctField = Nothing
        Me.txtGrandTotalCurrentPeriod.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGrandTotalCurrentPeriod.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGrandTotalCurrentPeriod.Location = CType(resources.GetObject("txtGrandTotalCurrentPeriod.Location"), System.Drawing.PointF)
        Me.txtGrandTotalCurrentPeriod.Name = "txtGrandTotalCurrentPeriod"
        Me.txtGrandTotalCurrentPeriod.OutputFormat = Nothing
        Me.txtGrandTotalCurrentPeriod.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtGrandTotalCurrentPeriod.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalCurrentPeriod.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalCurrentPeriod.Text = "CurrentPeriod"
        '
        'txtGrandTotal31To60
        '
        Me.txtGrandTotal31To60.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtGrandTotal31To60.DataField = "31To60"
        Me.txtGrandTotal31To60.DistinctField = Nothing
        Me.txtGrandTotal31To60.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGrandTotal31To60.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGrandTotal31To60.Location = CType(resources.GetObject("txtGrandTotal31To60.Location"), System.Drawing.PointF)
        Me.txtGrandTotal31To60.Name = "txtGrandTotal31To60"
        Me.txtGrandTotal31To60.OutputFormat = Nothing
        Me.txtGrandTotal31To60.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtGrandTotal31To60.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotal31To60.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotal31To60.Text = "31To60"
        '
        'txtGrandTotal61To90
        '
        Me.txtGrandTotal61To90.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtGrandTotal61To90.DataField = "61To90"
        Me.txtGrandTotal61To90.DistinctField = Nothing
        Me.txtGrandTotal61To90.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGrandTotal61To90.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGrandTotal61To90.Location = CType(resources.GetObject("txtGrandTotal61To90.Location"), System.Drawing.PointF)
        Me.txtGrandTotal61To90.Name = "txtGrandTotal61To90"
        Me.txtGrandTotal61To90.OutputFormat = Nothing
        Me.txtGrandTotal61To90.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtGrandTotal61To90.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotal61To90.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotal61To90.Text = "61To90"
        '
        'txtGrandTotal91To120
        '
        Me.txtGrandTotal91To120.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtGrandTotal91To120.DataField = "91To120"
        Me.txtGrandTotal91To120.DistinctField = Nothing
        Me.txtGrandTotal91To120.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGrandTotal91To120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGrandTotal91To120.Location = CType(resources.GetObject("txtGrandTotal91To120.Location"), System.Drawing.PointF)
        Me.txtGrandTotal91To120.Name = "txtGrandTotal91To120"
        Me.txtGrandTotal91To120.OutputFormat = Nothing
        Me.txtGrandTotal91To120.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtGrandTotal91To120.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotal91To120.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotal91To120.Text = "91To120"
        '
        'txtGrandTotalOver120
        '
        Me.txtGrandTotalOver120.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtGrandTotalOver120.DataField = "Over120"
        Me.txtGrandTotalOver120.DistinctField = Nothing
        Me.txtGrandTotalOver120.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtGrandTotalOver120.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtGrandTotalOver120.Location = CType(resources.GetObject("txtGrandTotalOver120.Location"), System.Drawing.PointF)
        Me.txtGrandTotalOver120.Name = "txtGrandTotalOver120"
        Me.txtGrandTotalOver120.OutputFormat = Nothing
        Me.txtGrandTotalOver120.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtGrandTotalOver120.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotalOver120.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotalOver120.Text = "Over120"
        '
        'lblGroupTotal
        '
        Me.lblGroupTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.lblGroupTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.lblGroupTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGroupTotal.HyperLink = Nothing
        Me.lblGroupTotal.Location = CType(resources.GetObject("lblGroupTotal.Location"), System.Drawing.PointF)
        Me.lblGroupTotal.Name = "lblGroupTotal"
        Me.lblGroupTotal.Size = New System.Drawing.SizeF(2.0!, 0.1875!)
        Me.lblGroupTotal.Text = "Group Total"
        '
        'rptAgeingReportByGroup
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
        Me.Sections.Add(Me.ghGroupID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfGroupID)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblResID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReservationID, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInvoiceNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCurrentPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt31To60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt61To90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txt91To120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOver120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalCurrentPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal31To60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal61To90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal91To120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalOver120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGroupSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalBalance, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalCurrentPeriod, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotal31To60, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotal61To90, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotal91To120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotalOver120, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGroupTotal, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents ghGroupID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfGroupID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblGroup As DataDynamics.ActiveReports.Label
    Friend WithEvents lblBillingReference As DataDynamics.ActiveReports.Label
    Friend WithEvents lblResID As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblInvoiceNo As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBillingReference As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtReservationID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInvoiceNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCurrentPeriod As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txt31To60 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txt61To90 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txt91To120 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtOver120 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line13 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtGrandTotalCurrentPeriod As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal31To60 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal61To90 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotal91To120 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGrandTotalOver120 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblGroupTotal As DataDynamics.ActiveReports.Label
    Friend WithEvents txtGroupName As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalBalance As DataDynamics.ActiveReports.TextBox
    Friend WithEvents linAgedTotal As DataDynamics.ActiveReports.Line
    Friend WithEvents txtTotalCurrentPeriod As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal31To60 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal61To90 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal91To120 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotalOver120 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtGroupSummary As DataDynamics.ActiveReports.TextBox
End Class
