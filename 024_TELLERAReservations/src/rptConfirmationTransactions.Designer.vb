<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptConfirmationTransactions
    Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not (components Is Nothing) Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptConfirmationTransactions))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtVoidComment = New DataDynamics.ActiveReports.TextBox()
        Me.txtType = New DataDynamics.ActiveReports.TextBox()
        Me.txtCheckNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtAmount = New DataDynamics.ActiveReports.TextBox()
        Me.txtVoidDate = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.lblIncludedInTotal = New DataDynamics.ActiveReports.Label()
        Me.ghInvoiceNo = New DataDynamics.ActiveReports.GroupHeader()
        Me.gfInvoiceNo = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtGrandTotal = New DataDynamics.ActiveReports.TextBox()
        Me.Label12 = New DataDynamics.ActiveReports.Label()
        Me.Line6 = New DataDynamics.ActiveReports.Line()
        Me.ghDepartmentID = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtDepartment = New DataDynamics.ActiveReports.TextBox()
        Me.gfDepartmentID = New DataDynamics.ActiveReports.GroupFooter()
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Line5 = New DataDynamics.ActiveReports.Line()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.lblComment = New DataDynamics.ActiveReports.Label()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.Label8 = New DataDynamics.ActiveReports.Label()
        Me.Label9 = New DataDynamics.ActiveReports.Label()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label11 = New DataDynamics.ActiveReports.Label()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVoidComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCheckNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtVoidDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblIncludedInTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDepartment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDate, Me.txtVoidComment, Me.txtType, Me.txtCheckNo, Me.txtAmount, Me.txtVoidDate, Me.txtNotes, Me.lblIncludedInTotal})
        Me.Detail.Height = 0.40625!
        Me.Detail.Name = "Detail"
        '
        'txtDate
        '
        Me.txtDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDate.DataField = "Date"
        Me.txtDate.DistinctField = Nothing
        Me.txtDate.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Location = CType(resources.GetObject("txtDate.Location"), System.Drawing.PointF)
        Me.txtDate.Name = "txtDate"
        Me.txtDate.OutputFormat = Nothing
        Me.txtDate.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.txtDate.Text = "Date"
        '
        'txtVoidComment
        '
        Me.txtVoidComment.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVoidComment.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVoidComment.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVoidComment.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVoidComment.DataField = "VoidComment"
        Me.txtVoidComment.DistinctField = Nothing
        Me.txtVoidComment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoidComment.Location = CType(resources.GetObject("txtVoidComment.Location"), System.Drawing.PointF)
        Me.txtVoidComment.Name = "txtVoidComment"
        Me.txtVoidComment.OutputFormat = Nothing
        Me.txtVoidComment.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
        Me.txtVoidComment.Text = "VoidComment"
        '
        'txtType
        '
        Me.txtType.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtType.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtType.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtType.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtType.DataField = "Type"
        Me.txtType.DistinctField = Nothing
        Me.txtType.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtType.Location = CType(resources.GetObject("txtType.Location"), System.Drawing.PointF)
        Me.txtType.Name = "txtType"
        Me.txtType.OutputFormat = Nothing
        Me.txtType.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.txtType.Text = "Type"
        '
        'txtCheckNo
        '
        Me.txtCheckNo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCheckNo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCheckNo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCheckNo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCheckNo.DataField = "CheckNo"
        Me.txtCheckNo.DistinctField = Nothing
        Me.txtCheckNo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCheckNo.Location = CType(resources.GetObject("txtCheckNo.Location"), System.Drawing.PointF)
        Me.txtCheckNo.Name = "txtCheckNo"
        Me.txtCheckNo.OutputFormat = Nothing
        Me.txtCheckNo.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtCheckNo.Text = "CheckNo"
        '
        'txtAmount
        '
        Me.txtAmount.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtAmount.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAmount.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAmount.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAmount.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAmount.DataField = "Amount"
        Me.txtAmount.DistinctField = Nothing
        Me.txtAmount.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = CType(resources.GetObject("txtAmount.Location"), System.Drawing.PointF)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.OutputFormat = Nothing
        Me.txtAmount.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtAmount.Text = "Amount"
        '
        'txtVoidDate
        '
        Me.txtVoidDate.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtVoidDate.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVoidDate.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVoidDate.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVoidDate.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVoidDate.DataField = "VoidDate"
        Me.txtVoidDate.DistinctField = Nothing
        Me.txtVoidDate.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoidDate.Location = CType(resources.GetObject("txtVoidDate.Location"), System.Drawing.PointF)
        Me.txtVoidDate.Name = "txtVoidDate"
        Me.txtVoidDate.OutputFormat = Nothing
        Me.txtVoidDate.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtVoidDate.Text = "VoidDate"
        '
        'txtNotes
        '
        Me.txtNotes.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNotes.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNotes.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNotes.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNotes.CanShrink = True
        Me.txtNotes.DataField = "Notes"
        Me.txtNotes.DistinctField = Nothing
        Me.txtNotes.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = CType(resources.GetObject("txtNotes.Location"), System.Drawing.PointF)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.OutputFormat = Nothing
        Me.txtNotes.Size = New System.Drawing.SizeF(6.4375!, 0.1875!)
        Me.txtNotes.Text = "Notes"
        '
        'lblIncludedInTotal
        '
        Me.lblIncludedInTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.lblIncludedInTotal.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblIncludedInTotal.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblIncludedInTotal.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblIncludedInTotal.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblIncludedInTotal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIncludedInTotal.HyperLink = Nothing
        Me.lblIncludedInTotal.Location = CType(resources.GetObject("lblIncludedInTotal.Location"), System.Drawing.PointF)
        Me.lblIncludedInTotal.Name = "lblIncludedInTotal"
        Me.lblIncludedInTotal.Size = New System.Drawing.SizeF(0.125!, 0.1875!)
        Me.lblIncludedInTotal.Text = "*"
        '
        'ghInvoiceNo
        '
        Me.ghInvoiceNo.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label2, Me.Label3, Me.lblComment, Me.Label7, Me.Label8, Me.Label9, Me.Label1, Me.Line1})
        Me.ghInvoiceNo.DataField = "InvoiceNo"
        Me.ghInvoiceNo.Height = 0.53125!
        Me.ghInvoiceNo.Name = "ghInvoiceNo"
        '
        'gfInvoiceNo
        '
        Me.gfInvoiceNo.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGrandTotal, Me.Label12, Me.Line6, Me.Label11})
        Me.gfInvoiceNo.Height = 0.5104167!
        Me.gfInvoiceNo.Name = "gfInvoiceNo"
        '
        'txtGrandTotal
        '
        Me.txtGrandTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtGrandTotal.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGrandTotal.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGrandTotal.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGrandTotal.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGrandTotal.DataField = "CalculatedAmount"
        Me.txtGrandTotal.DistinctField = Nothing
        Me.txtGrandTotal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGrandTotal.Location = CType(resources.GetObject("txtGrandTotal.Location"), System.Drawing.PointF)
        Me.txtGrandTotal.Name = "txtGrandTotal"
        Me.txtGrandTotal.OutputFormat = Nothing
        Me.txtGrandTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtGrandTotal.SummaryGroup = "ghDepartmentID"
        Me.txtGrandTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtGrandTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtGrandTotal.Text = "CalculatedAmount"
        '
        'Label12
        '
        Me.Label12.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label12.Text = "Grand Total:"
        '
        'Line6
        '
        Me.Line6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.X1 = 2.6875!
        Me.Line6.X2 = 3.5625!
        Me.Line6.Y1 = 0.0!
        Me.Line6.Y2 = 0.0!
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
        Me.txtDepartment.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDepartment.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDepartment.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDepartment.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDepartment.DataField = "Department"
        Me.txtDepartment.DistinctField = Nothing
        Me.txtDepartment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtDepartment.Location = CType(resources.GetObject("txtDepartment.Location"), System.Drawing.PointF)
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.OutputFormat = Nothing
        Me.txtDepartment.Size = New System.Drawing.SizeF(1.625!, 0.1875!)
        Me.txtDepartment.Text = "Department"
        '
        'gfDepartmentID
        '
        Me.gfDepartmentID.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTotal, Me.Label10, Me.Line5})
        Me.gfDepartmentID.Height = 0.4159722!
        Me.gfDepartmentID.Name = "gfDepartmentID"
        '
        'txtTotal
        '
        Me.txtTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotal.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotal.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotal.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotal.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotal.DataField = "CalculatedAmount"
        Me.txtTotal.DistinctField = Nothing
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = CType(resources.GetObject("txtTotal.Location"), System.Drawing.PointF)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = Nothing
        Me.txtTotal.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtTotal.SummaryGroup = "ghDepartmentID"
        Me.txtTotal.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.txtTotal.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotal.Text = "CalculatedAmount"
        '
        'Label10
        '
        Me.Label10.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label10.Text = "Total:"
        '
        'Line5
        '
        Me.Line5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 2.6875!
        Me.Line5.X2 = 3.5625!
        Me.Line5.Y1 = 0.0!
        Me.Line5.Y2 = 0.0!
        '
        'Label2
        '
        Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.Label2.Text = "Date"
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.8125!, 0.1875!)
        Me.Label3.Text = "Trx. Type"
        '
        'lblComment
        '
        Me.lblComment.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblComment.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblComment.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblComment.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblComment.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblComment.HyperLink = Nothing
        Me.lblComment.Location = CType(resources.GetObject("lblComment.Location"), System.Drawing.PointF)
        Me.lblComment.Name = "lblComment"
        Me.lblComment.Size = New System.Drawing.SizeF(2.75!, 0.1875!)
        Me.lblComment.Text = "Comment"
        '
        'Label7
        '
        Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label7.Text = "Check No."
        '
        'Label8
        '
        Me.Label8.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label8.Text = "Amount"
        '
        'Label9
        '
        Me.Label9.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.Label9.Text = "Void Date"
        '
        'Label1
        '
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(3.375!, 0.25!)
        Me.Label1.Text = "Transactions"
        '
        'Label11
        '
        Me.Label11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(2.375!, 0.1875!)
        Me.Label11.Text = "* Indicates Amount Included In Total"
        '
        'Line1
        '
        Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 7.5!
        Me.Line1.Y1 = 0.5!
        Me.Line1.Y2 = 0.5!
        '
        'rptConfirmationTransactions
        '
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.ghInvoiceNo)
        Me.Sections.Add(Me.ghDepartmentID)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.gfDepartmentID)
        Me.Sections.Add(Me.gfInvoiceNo)
        CType(Me.txtDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVoidComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCheckNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAmount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtVoidDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblIncludedInTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGrandTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDepartment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghInvoiceNo As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfInvoiceNo As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents ghDepartmentID As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents gfDepartmentID As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVoidComment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCheckNo As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtAmount As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtVoidDate As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblIncludedInTotal As DataDynamics.ActiveReports.Label
    Friend WithEvents txtGrandTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label12 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line6 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtDepartment As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtTotal As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label3 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblComment As DataDynamics.ActiveReports.Label
    Friend WithEvents Label7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Line1 As DataDynamics.ActiveReports.Line
End Class
