<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptDXConfirmationTransactions
     Inherits DevExpress.XtraReports.UI.XtraReport


    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Component Designer
    'It can be modified using the Component Designer.  Do not modify it
    'using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.txtNotes = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtVoidComment = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblIncludeInTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtVoidDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtCheckNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtType = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.ghInvoiceNo = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.lblVoidDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblComment = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblAmount = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblCheckNo = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTransactionType = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblDate = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblTransactions = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine1 = New DevExpress.XtraReports.UI.XRLine()
        Me.ghDepartmentID = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.txtDepartment = New DevExpress.XtraReports.UI.XRLabel()
        Me.gfDepartmentID = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.txtTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine2 = New DevExpress.XtraReports.UI.XRLine()
        Me.gfInvoiceNo = New DevExpress.XtraReports.UI.GroupFooterBand()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtGrandTotal = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLine3 = New DevExpress.XtraReports.UI.XRLine()
        Me.txtSymbol = New DevExpress.XtraReports.UI.XRLabel()
        Me.txtTrailingSymbol = New DevExpress.XtraReports.UI.XRLabel()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtNotes, Me.txtVoidComment, Me.lblIncludeInTotal, Me.txtVoidDate, Me.txtAmount, Me.txtCheckNo, Me.txtType, Me.txtDate})
        Me.Detail.HeightF = 40.6!
        Me.Detail.Name = "Detail"
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtNotes
        '
        Me.txtNotes.CanShrink = True
        Me.txtNotes.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtNotes.LocationFloat = New DevExpress.Utils.PointFloat(100.0!, 18.8!)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtNotes.SizeF = New System.Drawing.SizeF(643.8!, 18.8!)
        Me.txtNotes.StylePriority.UseFont = False
        Me.txtNotes.StylePriority.UseTextAlignment = False
        Me.txtNotes.Text = "Notes"
        Me.txtNotes.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtVoidComment
        '
        Me.txtVoidComment.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtVoidComment.LocationFloat = New DevExpress.Utils.PointFloat(468.8!, 0.0!)
        Me.txtVoidComment.Multiline = True
        Me.txtVoidComment.Name = "txtVoidComment"
        Me.txtVoidComment.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtVoidComment.SizeF = New System.Drawing.SizeF(275.0!, 18.8!)
        Me.txtVoidComment.StylePriority.UseFont = False
        Me.txtVoidComment.StylePriority.UseTextAlignment = False
        Me.txtVoidComment.Text = "VoidComment"
        Me.txtVoidComment.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'lblIncludeInTotal
        '
        Me.lblIncludeInTotal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.lblIncludeInTotal.LocationFloat = New DevExpress.Utils.PointFloat(356.3!, 0.0!)
        Me.lblIncludeInTotal.Name = "lblIncludeInTotal"
        Me.lblIncludeInTotal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblIncludeInTotal.SizeF = New System.Drawing.SizeF(12.5!, 18.8!)
        Me.lblIncludeInTotal.StylePriority.UseFont = False
        Me.lblIncludeInTotal.StylePriority.UseTextAlignment = False
        Me.lblIncludeInTotal.Text = "*"
        Me.lblIncludeInTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtVoidDate
        '
        Me.txtVoidDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtVoidDate.LocationFloat = New DevExpress.Utils.PointFloat(375.0!, 0.0!)
        Me.txtVoidDate.Name = "txtVoidDate"
        Me.txtVoidDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtVoidDate.SizeF = New System.Drawing.SizeF(87.5!, 18.8!)
        Me.txtVoidDate.StylePriority.UseFont = False
        Me.txtVoidDate.StylePriority.UseTextAlignment = False
        Me.txtVoidDate.Text = "VoidDate"
        Me.txtVoidDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtAmount
        '
        Me.txtAmount.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAmount.LocationFloat = New DevExpress.Utils.PointFloat(268.8!, 0.0!)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtAmount.SizeF = New System.Drawing.SizeF(87.5!, 18.8!)
        Me.txtAmount.StylePriority.UseFont = False
        Me.txtAmount.StylePriority.UseTextAlignment = False
        Me.txtAmount.Text = "Amount"
        Me.txtAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'txtCheckNo
        '
        Me.txtCheckNo.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtCheckNo.LocationFloat = New DevExpress.Utils.PointFloat(175.0!, 0.0!)
        Me.txtCheckNo.Name = "txtCheckNo"
        Me.txtCheckNo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtCheckNo.SizeF = New System.Drawing.SizeF(87.49997!, 18.8!)
        Me.txtCheckNo.StylePriority.UseFont = False
        Me.txtCheckNo.StylePriority.UseTextAlignment = False
        Me.txtCheckNo.Text = "CheckNo"
        Me.txtCheckNo.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtType
        '
        Me.txtType.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtType.LocationFloat = New DevExpress.Utils.PointFloat(87.5!, 0.0!)
        Me.txtType.Name = "txtType"
        Me.txtType.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtType.SizeF = New System.Drawing.SizeF(81.3!, 18.8!)
        Me.txtType.StylePriority.UseFont = False
        Me.txtType.StylePriority.UseTextAlignment = False
        Me.txtType.Text = "Type"
        Me.txtType.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtDate
        '
        Me.txtDate.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDate.LocationFloat = New DevExpress.Utils.PointFloat(6.300004!, 0.0!)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDate.SizeF = New System.Drawing.SizeF(75.0!, 18.8!)
        Me.txtDate.StylePriority.UseFont = False
        Me.txtDate.StylePriority.UseTextAlignment = False
        Me.txtDate.Text = "Date"
        Me.txtDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 0.0!
        Me.TopMargin.Name = "TopMargin"
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 0.0!
        Me.BottomMargin.Name = "BottomMargin"
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 100.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'ghInvoiceNo
        '
        Me.ghInvoiceNo.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtTrailingSymbol, Me.txtSymbol, Me.lblVoidDate, Me.lblComment, Me.lblAmount, Me.lblCheckNo, Me.lblTransactionType, Me.lblDate, Me.lblTransactions, Me.XrLine1})
        Me.ghInvoiceNo.HeightF = 53.1!
        Me.ghInvoiceNo.Level = 1
        Me.ghInvoiceNo.Name = "ghInvoiceNo"
        '
        'lblVoidDate
        '
        Me.lblVoidDate.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblVoidDate.LocationFloat = New DevExpress.Utils.PointFloat(375.0!, 24.3!)
        Me.lblVoidDate.Name = "lblVoidDate"
        Me.lblVoidDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblVoidDate.SizeF = New System.Drawing.SizeF(87.5!, 18.8!)
        Me.lblVoidDate.StylePriority.UseFont = False
        Me.lblVoidDate.StylePriority.UseTextAlignment = False
        Me.lblVoidDate.Text = "Void Date"
        Me.lblVoidDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblComment
        '
        Me.lblComment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblComment.LocationFloat = New DevExpress.Utils.PointFloat(468.8!, 24.3!)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblComment.SizeF = New System.Drawing.SizeF(275.0!, 18.8!)
        Me.lblComment.StylePriority.UseFont = False
        Me.lblComment.Text = "Comment"
        '
        'lblAmount
        '
        Me.lblAmount.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAmount.LocationFloat = New DevExpress.Utils.PointFloat(268.8!, 24.92499!)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblAmount.SizeF = New System.Drawing.SizeF(87.5!, 18.8!)
        Me.lblAmount.StylePriority.UseFont = False
        Me.lblAmount.StylePriority.UseTextAlignment = False
        Me.lblAmount.Text = "Amount"
        Me.lblAmount.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblCheckNo
        '
        Me.lblCheckNo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblCheckNo.LocationFloat = New DevExpress.Utils.PointFloat(175.0!, 24.92499!)
        Me.lblCheckNo.Name = "lblCheckNo"
        Me.lblCheckNo.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblCheckNo.SizeF = New System.Drawing.SizeF(87.5!, 18.8!)
        Me.lblCheckNo.StylePriority.UseFont = False
        Me.lblCheckNo.Text = "Check No."
        '
        'lblTransactionType
        '
        Me.lblTransactionType.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblTransactionType.LocationFloat = New DevExpress.Utils.PointFloat(87.5!, 24.3!)
        Me.lblTransactionType.Name = "lblTransactionType"
        Me.lblTransactionType.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTransactionType.SizeF = New System.Drawing.SizeF(81.3!, 18.8!)
        Me.lblTransactionType.StylePriority.UseFont = False
        Me.lblTransactionType.Text = "Trx. Type"
        '
        'lblDate
        '
        Me.lblDate.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblDate.LocationFloat = New DevExpress.Utils.PointFloat(6.3!, 24.92499!)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblDate.SizeF = New System.Drawing.SizeF(75.0!, 18.8!)
        Me.lblDate.StylePriority.UseFont = False
        Me.lblDate.StylePriority.UseTextAlignment = False
        Me.lblDate.Text = "Date"
        Me.lblDate.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'lblTransactions
        '
        Me.lblTransactions.Font = New System.Drawing.Font("Arial", 12.0!)
        Me.lblTransactions.LocationFloat = New DevExpress.Utils.PointFloat(6.300004!, 0.0!)
        Me.lblTransactions.Name = "lblTransactions"
        Me.lblTransactions.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.lblTransactions.SizeF = New System.Drawing.SizeF(143.8!, 20.0!)
        Me.lblTransactions.StylePriority.UseFont = False
        Me.lblTransactions.Text = "Transactions"
        '
        'XrLine1
        '
        Me.XrLine1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 43.72499!)
        Me.XrLine1.Name = "XrLine1"
        Me.XrLine1.SizeF = New System.Drawing.SizeF(750.0001!, 9.375004!)
        '
        'ghDepartmentID
        '
        Me.ghDepartmentID.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtDepartment})
        Me.ghDepartmentID.HeightF = 30.2!
        Me.ghDepartmentID.Name = "ghDepartmentID"
        '
        'txtDepartment
        '
        Me.txtDepartment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtDepartment.LocationFloat = New DevExpress.Utils.PointFloat(6.3!, 6.3!)
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtDepartment.SizeF = New System.Drawing.SizeF(162.5!, 18.8!)
        Me.txtDepartment.StylePriority.UseFont = False
        Me.txtDepartment.Text = "Department"
        '
        'gfDepartmentID
        '
        Me.gfDepartmentID.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.txtTotal, Me.XrLabel1, Me.XrLine2})
        Me.gfDepartmentID.HeightF = 41.6!
        Me.gfDepartmentID.Name = "gfDepartmentID"
        '
        'txtTotal
        '
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTotal.LocationFloat = New DevExpress.Utils.PointFloat(268.8!, 10.00001!)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtTotal.SizeF = New System.Drawing.SizeF(87.5!, 18.8!)
        Me.txtTotal.StylePriority.UseFont = False
        Me.txtTotal.StylePriority.UseTextAlignment = False
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.txtTotal.Summary = XrSummary1
        Me.txtTotal.Text = "CalculatedAmount"
        Me.txtTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel1
        '
        Me.XrLabel1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(175.0!, 10.00001!)
        Me.XrLabel1.Name = "XrLabel1"
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(87.5!, 18.8!)
        Me.XrLabel1.StylePriority.UseFont = False
        Me.XrLabel1.StylePriority.UseTextAlignment = False
        Me.XrLabel1.Text = "Total:"
        Me.XrLabel1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLine2
        '
        Me.XrLine2.LocationFloat = New DevExpress.Utils.PointFloat(268.8!, 0.0!)
        Me.XrLine2.Name = "XrLine2"
        Me.XrLine2.SizeF = New System.Drawing.SizeF(87.5!, 9.375004!)
        '
        'gfInvoiceNo
        '
        Me.gfInvoiceNo.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel3, Me.txtGrandTotal, Me.XrLabel2, Me.XrLine3})
        Me.gfInvoiceNo.HeightF = 51.0!
        Me.gfInvoiceNo.Level = 1
        Me.gfInvoiceNo.Name = "gfInvoiceNo"
        '
        'XrLabel3
        '
        Me.XrLabel3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 31.3!)
        Me.XrLabel3.Name = "XrLabel3"
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(237.5!, 18.8!)
        Me.XrLabel3.StylePriority.UseFont = False
        Me.XrLabel3.StylePriority.UseTextAlignment = False
        Me.XrLabel3.Text = "* Indicates Amount Included In Total"
        Me.XrLabel3.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'txtGrandTotal
        '
        Me.txtGrandTotal.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtGrandTotal.LocationFloat = New DevExpress.Utils.PointFloat(268.8!, 12.5!)
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtGrandTotal.SizeF = New System.Drawing.SizeF(87.5!, 18.8!)
        Me.txtGrandTotal.StylePriority.UseFont = False
        Me.txtGrandTotal.StylePriority.UseTextAlignment = False
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.txtGrandTotal.Summary = XrSummary2
        Me.txtGrandTotal.Text = "CalculatedAmount"
        Me.txtGrandTotal.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLabel2
        '
        Me.XrLabel2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(175.0!, 12.5!)
        Me.XrLabel2.Name = "XrLabel2"
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(87.49994!, 18.8!)
        Me.XrLabel2.StylePriority.UseFont = False
        Me.XrLabel2.StylePriority.UseTextAlignment = False
        Me.XrLabel2.Text = "Grand Total:"
        Me.XrLabel2.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        '
        'XrLine3
        '
        Me.XrLine3.LocationFloat = New DevExpress.Utils.PointFloat(268.8!, 0.0!)
        Me.XrLine3.Name = "XrLine3"
        Me.XrLine3.SizeF = New System.Drawing.SizeF(87.5!, 9.375004!)
        '
        'txtSymbol
        '
        Me.txtSymbol.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtSymbol.ForeColor = System.Drawing.Color.Red
        Me.txtSymbol.LocationFloat = New DevExpress.Utils.PointFloat(479.1667!, 0.0!)
        Me.txtSymbol.Name = "txtSymbol"
        Me.txtSymbol.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtSymbol.SizeF = New System.Drawing.SizeF(87.5!, 18.8!)
        Me.txtSymbol.StylePriority.UseFont = False
        Me.txtSymbol.StylePriority.UseForeColor = False
        Me.txtSymbol.StylePriority.UseTextAlignment = False
        Me.txtSymbol.Text = "Symbol"
        Me.txtSymbol.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.txtSymbol.Visible = False
        '
        'txtTrailingSymbol
        '
        Me.txtTrailingSymbol.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTrailingSymbol.ForeColor = System.Drawing.Color.Red
        Me.txtTrailingSymbol.LocationFloat = New DevExpress.Utils.PointFloat(566.6666!, 0.0!)
        Me.txtTrailingSymbol.Name = "txtTrailingSymbol"
        Me.txtTrailingSymbol.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.txtTrailingSymbol.SizeF = New System.Drawing.SizeF(87.5!, 18.8!)
        Me.txtTrailingSymbol.StylePriority.UseFont = False
        Me.txtTrailingSymbol.StylePriority.UseForeColor = False
        Me.txtTrailingSymbol.StylePriority.UseTextAlignment = False
        Me.txtTrailingSymbol.Text = "TrailingSymbol"
        Me.txtTrailingSymbol.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopRight
        Me.txtTrailingSymbol.Visible = False
        '
        'rptDXConfirmationTransactions
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.ghInvoiceNo, Me.ghDepartmentID, Me.gfDepartmentID, Me.gfInvoiceNo})
        Me.Margins = New System.Drawing.Printing.Margins(50, 40, 0, 0)
        Me.Version = "10.2"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents ghInvoiceNo As DevExpress.XtraReports.UI.GroupHeaderBand
    Protected WithEvents XrLine1 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents lblTransactions As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTransactionType As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCheckNo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblAmount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblComment As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblVoidDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ghDepartmentID As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents txtDepartment As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIncludeInTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtVoidDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtAmount As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtCheckNo As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtType As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtVoidComment As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtNotes As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents gfDepartmentID As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents txtTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Protected WithEvents XrLine2 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents gfInvoiceNo As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents txtGrandTotal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Protected WithEvents XrLine3 As DevExpress.XtraReports.UI.XRLine
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtTrailingSymbol As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents txtSymbol As DevExpress.XtraReports.UI.XRLabel
End Class
