<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class rptGeneralLedgerDistributionByInvoiceAccounts
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptGeneralLedgerDistributionByInvoiceAccounts))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.ghTransactionID = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfTransactionID = New DataDynamics.ActiveReports.GroupFooter()
        Me.ghAccountID = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfAccountID = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtAccountNoDetail = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox()
        Me.Line9 = New DataDynamics.ActiveReports.Line()
        CType(Me.txtAccountNoDetail,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtAmount,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtTotal,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.TextBox4,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'Detail
        '
        Me.Detail.Height = 0!
        Me.Detail.Name = "Detail"
        '
        'ghTransactionID
        '
        Me.ghTransactionID.DataField = "TransactionID"
        Me.ghTransactionID.Height = 0!
        Me.ghTransactionID.KeepTogether = true
        Me.ghTransactionID.Name = "ghTransactionID"
        '
        'gfTransactionID
        '
        Me.gfTransactionID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.TextBox4, Me.Line9})
        Me.gfTransactionID.Height = 0.4583333!
        Me.gfTransactionID.Name = "gfTransactionID"
        '
        'ghAccountID
        '
        Me.ghAccountID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtAccountNoDetail, Me.txtAmount})
        Me.ghAccountID.DataField = "AccountID"
        Me.ghAccountID.Height = 0.1763889!
        Me.ghAccountID.KeepTogether = true
        Me.ghAccountID.Name = "ghAccountID"
        '
        'gfAccountID
        '
        Me.gfAccountID.Height = 0!
        Me.gfAccountID.Name = "gfAccountID"
        '
        'txtAccountNoDetail
        '
        Me.txtAccountNoDetail.CanShrink = true
        Me.txtAccountNoDetail.DataField = "AccountNo"
        Me.txtAccountNoDetail.DistinctField = Nothing
        Me.txtAccountNoDetail.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtAccountNoDetail.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtAccountNoDetail.Location = CType(resources.GetObject("txtAccountNoDetail.Location"),System.Drawing.PointF)
        Me.txtAccountNoDetail.Name = "txtAccountNoDetail"
        Me.txtAccountNoDetail.OutputFormat = Nothing
        Me.txtAccountNoDetail.Size = New System.Drawing.SizeF(0.9375!, 0.166!)
        Me.txtAccountNoDetail.Text = "AccountNo"
        '
        'txtAmount
        '
        Me.txtAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtAmount.CanShrink = true
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.DistinctField = Nothing
        Me.txtAmount.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtAmount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtAmount.Location = CType(resources.GetObject("txtAmount.Location"),System.Drawing.PointF)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.OutputFormat = "#,##0.00"
        Me.txtAmount.Size = New System.Drawing.SizeF(0.875!, 0.166!)
        Me.txtAmount.SummaryGroup = "ghAccountID"
        Me.txtAmount.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtAmount.Text = "Amount"
        '
        'txtTotal
        '
        Me.txtTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTotal.DataField = "Amount"
        Me.txtTotal.DistinctField = Nothing
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtTotal.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.txtTotal.Location = CType(resources.GetObject("txtTotal.Location"),System.Drawing.PointF)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = "#,##0.00"
        Me.txtTotal.Size = New System.Drawing.SizeF(0.88125!, 0.1875!)
        Me.txtTotal.SummaryGroup = "ghTransactionID"
        Me.txtTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal.Text = "Amount"
        '
        'TextBox4
        '
        Me.TextBox4.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.TextBox4.DistinctField = Nothing
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 8!)
        Me.TextBox4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer))
        Me.TextBox4.Location = CType(resources.GetObject("TextBox4.Location"),System.Drawing.PointF)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = Nothing
        Me.TextBox4.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.TextBox4.Text = "Total"
        '
        'Line9
        '
        Me.Line9.LineWeight = 1!
        Me.Line9.Name = "Line9"
        Me.Line9.X1 = 1!
        Me.Line9.X2 = 1.875!
        Me.Line9.Y1 = 0.006944444!
        Me.Line9.Y2 = 0.006944444!
        '
        'rptGeneralLedgerDistributionByInvoiceAccounts
        '
        Me.PageSettings.PaperHeight = 11!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 1.916667!
        Me.Sections.Add(Me.ghTransactionID)
        Me.Sections.Add(Me.ghAccountID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfAccountID)
        Me.Sections.Add(Me.gfTransactionID)
        CType(Me.txtAccountNoDetail,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtAmount,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtTotal,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.TextBox4,System.ComponentModel.ISupportInitialize).EndInit

End Sub
    Friend WithEvents ghTransactionID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfTransactionID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghAccountID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfAccountID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line9 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtAccountNoDetail As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
End Class
