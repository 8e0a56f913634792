<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptGeneralLedgerDistributionSummary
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

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptGeneralLedgerDistributionSummary))
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader()
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter()
        Me.ghAccountID = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfAccountID = New DataDynamics.ActiveReports.GroupFooter()
        Me.lblCompanyName = New DataDynamics.ActiveReports.Label()
        Me.lblReportTitle = New DataDynamics.ActiveReports.Label()
        Me.lblAccount = New DataDynamics.ActiveReports.Label()
        Me.txtReportComment = New DataDynamics.ActiveReports.TextBox()
        Me.lblAccountNo = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.txtAccountNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtAccount = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.lblTELLERA = New DataDynamics.ActiveReports.Label()
        Me.lblReportFooterDate = New DataDynamics.ActiveReports.Label()
        Me.lblPages = New DataDynamics.ActiveReports.Label()
        Me.txtPageNumber = New DataDynamics.ActiveReports.TextBox()
        Me.txtNumberOfPages = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox()
        Me.Line10 = New DataDynamics.ActiveReports.Line()
        CType(Me.lblCompanyName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAccountNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccountNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblCompanyName, Me.lblReportTitle, Me.lblAccount, Me.txtReportComment, Me.lblAccountNo, Me.Label9, Me.Line5})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.Height = 0!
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
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.TextBox6, Me.Line10})
        Me.ReportFooter.Height = 0.3534722!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'ghAccountID
        '
        Me.ghAccountID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAccountNo, Me.txtAccount, Me.txtAmount})
        Me.ghAccountID.DataField = "AccountID"
        Me.ghAccountID.Height = 0.1875!
        Me.ghAccountID.Name = "ghAccountID"
        '
        'gfAccountID
        '
        Me.gfAccountID.Height = 0!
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
        Me.lblCompanyName.Text = "SelvaLin and Associates, Inc."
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
        Me.lblReportTitle.Text = "General Ledger Distribution Summary"
        '
        'lblAccount
        '
        Me.lblAccount.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAccount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAccount.HyperLink = Nothing
        Me.lblAccount.Location = CType(resources.GetObject("lblAccount.Location"), System.Drawing.PointF)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
        Me.lblAccount.Text = "Account Description"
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
        'lblAccountNo
        '
        Me.lblAccountNo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAccountNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblAccountNo.HyperLink = Nothing
        Me.lblAccountNo.Location = CType(resources.GetObject("lblAccountNo.Location"), System.Drawing.PointF)
        Me.lblAccountNo.Name = "lblAccountNo"
        Me.lblAccountNo.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.lblAccountNo.Text = "Account Number"
        '
        'Label9
        '
        Me.Label9.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.Label9.Text = "Amount"
        '
        'Line5
        '
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 0!
        Me.Line5.X2 = 10.0!
        Me.Line5.Y1 = 0.7875!
        Me.Line5.Y2 = 0.7875!
        '
        'txtAccountNo
        '
        Me.txtAccountNo.CanShrink = True
        Me.txtAccountNo.DataField = "AccountNo"
        Me.txtAccountNo.DistinctField = Nothing
        Me.txtAccountNo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAccountNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAccountNo.Location = CType(resources.GetObject("txtAccountNo.Location"), System.Drawing.PointF)
        Me.txtAccountNo.Name = "txtAccountNo"
        Me.txtAccountNo.OutputFormat = Nothing
        Me.txtAccountNo.Size = New System.Drawing.SizeF(2.1875!, 0.166!)
        Me.txtAccountNo.Text = "AccountNo"
        '
        'txtAccount
        '
        Me.txtAccount.DataField = "Account"
        Me.txtAccount.DistinctField = Nothing
        Me.txtAccount.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAccount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAccount.Location = CType(resources.GetObject("txtAccount.Location"), System.Drawing.PointF)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.OutputFormat = Nothing
        Me.txtAccount.Size = New System.Drawing.SizeF(2.739583!, 0.166!)
        Me.txtAccount.Text = "Account"
        '
        'txtAmount
        '
        Me.txtAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtAmount.CanShrink = True
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.DistinctField = Nothing
        Me.txtAmount.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtAmount.Location = CType(resources.GetObject("txtAmount.Location"), System.Drawing.PointF)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.OutputFormat = "#,##0.00"
        Me.txtAmount.Size = New System.Drawing.SizeF(1.1875!, 0.166!)
        Me.txtAmount.SummaryGroup = "ghAccountID"
        Me.txtAmount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtAmount.Text = "Amount"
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
        'txtTotal
        '
        Me.txtTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotal.DataField = "Amount"
        Me.txtTotal.DistinctField = Nothing
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtTotal.Location = CType(resources.GetObject("txtTotal.Location"), System.Drawing.PointF)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = "#,##0.00"
        Me.txtTotal.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.txtTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtTotal.Text = "Amount"
        '
        'TextBox6
        '
        Me.TextBox6.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox6.DistinctField = Nothing
        Me.TextBox6.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.TextBox6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.TextBox6.Location = CType(resources.GetObject("TextBox6.Location"), System.Drawing.PointF)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = Nothing
        Me.TextBox6.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.TextBox6.Text = "Total"
        '
        'Line10
        '
        Me.Line10.LineWeight = 1.0!
        Me.Line10.Name = "Line10"
        Me.Line10.X1 = 5.125!
        Me.Line10.X2 = 6.3125!
        Me.Line10.Y1 = 0.006944444!
        Me.Line10.Y2 = 0.006944444!
        '
        'rptGeneralLedgerDistributionSummary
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
        CType(Me.lblAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtReportComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAccountNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccountNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAccount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTELLERA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblReportFooterDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPageNumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNumberOfPages, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents ghAccountID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfAccountID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents lblCompanyName As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents lblAccount As DataDynamics.ActiveReports.Label
    Friend WithEvents txtReportComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAccountNo As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents lblTELLERA As DataDynamics.ActiveReports.Label
    Friend WithEvents lblReportFooterDate As DataDynamics.ActiveReports.Label
    Friend WithEvents lblPages As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPageNumber As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNumberOfPages As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line10 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtAccountNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAccount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
End Class
