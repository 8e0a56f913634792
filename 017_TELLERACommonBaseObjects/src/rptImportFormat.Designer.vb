<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptImportFormat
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.lblTitle = New DataDynamics.ActiveReports.Label
        Me.linHeader = New DataDynamics.ActiveReports.Line
        Me.lblSequence = New DataDynamics.ActiveReports.Label
        Me.txtSequence = New DataDynamics.ActiveReports.TextBox
        Me.lblColumn = New DataDynamics.ActiveReports.Label
        Me.txtColumn = New DataDynamics.ActiveReports.TextBox
        Me.lblType = New DataDynamics.ActiveReports.Label
        Me.txtType = New DataDynamics.ActiveReports.TextBox
        Me.lblRequired = New DataDynamics.ActiveReports.Label
        Me.txtRequired = New DataDynamics.ActiveReports.TextBox
        Me.lblUnique = New DataDynamics.ActiveReports.Label
        Me.txtUnique = New DataDynamics.ActiveReports.TextBox
        Me.lblMaxChars = New DataDynamics.ActiveReports.Label
        Me.txtMaxChars = New DataDynamics.ActiveReports.TextBox
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblTitle, Me.lblSequence, Me.lblColumn, Me.lblType, Me.lblRequired, Me.lblUnique, Me.lblMaxChars, Me.linHeader})
        Me.PageHeader.Height = 0.625!
        Me.PageHeader.Name = "PageHeader"
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSequence, Me.txtColumn, Me.txtType, Me.txtRequired, Me.txtUnique, Me.txtMaxChars})
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0!
        Me.PageFooter.Name = "PageFooter"
        '
        'lblTitle
        '
        Me.lblTitle.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.Location = New System.Drawing.PointF(0.0!, 0.0!)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.SizeF(7.5!, 0.25!)
        Me.lblTitle.Text = "Import Format"
        '
        'lblSequence
        '
        Me.lblSequence.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblSequence.Location = New System.Drawing.PointF(0.0!, 0.375!)
        Me.lblSequence.Name = "lblSequence"
        Me.lblSequence.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.lblSequence.Text = "Seq."
        '
        'lblColumn
        '
        Me.lblColumn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblColumn.Location = New System.Drawing.PointF(0.5!, 0.375!)
        Me.lblColumn.Name = "lblColumn"
        Me.lblColumn.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.lblColumn.Text = "Column"
        '
        'lblType
        '
        Me.lblType.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblType.Location = New System.Drawing.PointF(3.0!, 0.375!)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.SizeF(1.5!, 0.1875!)
        Me.lblType.Text = "Type"
        '
        'lblRequired
        '
        Me.lblRequired.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblRequired.Location = New System.Drawing.PointF(4.5!, 0.375!)
        Me.lblRequired.Name = "lblRequired"
        Me.lblRequired.Size = New System.Drawing.SizeF(0.8!, 0.1875!)
        Me.lblRequired.Text = "Required"
        '
        'lblUnique
        '
        Me.lblUnique.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblUnique.Location = New System.Drawing.PointF(5.3!, 0.375!)
        Me.lblUnique.Name = "lblUnique"
        Me.lblUnique.Size = New System.Drawing.SizeF(0.8!, 0.1875!)
        Me.lblUnique.Text = "Unique"
        '
        'lblMaxChars
        '
        Me.lblMaxChars.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblMaxChars.Location = New System.Drawing.PointF(6.1!, 0.375!)
        Me.lblMaxChars.Name = "lblMaxChars"
        Me.lblMaxChars.Size = New System.Drawing.SizeF(1.4!, 0.1875!)
        Me.lblMaxChars.Text = "Max. Chars"
        '
        'txtSequence
        '
        Me.txtSequence.DataField = "Sequence"
        Me.txtSequence.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtSequence.Location = New System.Drawing.PointF(0.0!, 0.0!)
        Me.txtSequence.Name = "txtSequence"
        Me.txtSequence.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        '
        'txtColumn
        '
        Me.txtColumn.DataField = "Column"
        Me.txtColumn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtColumn.Location = New System.Drawing.PointF(0.5!, 0.0!)
        Me.txtColumn.Name = "txtColumn"
        Me.txtColumn.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        '
        'txtType
        '
        Me.txtType.DataField = "Type"
        Me.txtType.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtType.Location = New System.Drawing.PointF(3.0!, 0.0!)
        Me.txtType.Name = "txtType"
        Me.txtType.Size = New System.Drawing.SizeF(1.5!, 0.1875!)
        '
        'txtRequired
        '
        Me.txtRequired.DataField = "Required"
        Me.txtRequired.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtRequired.Location = New System.Drawing.PointF(4.5!, 0.0!)
        Me.txtRequired.Name = "txtRequired"
        Me.txtRequired.Size = New System.Drawing.SizeF(0.8!, 0.1875!)
        '
        'txtUnique
        '
        Me.txtUnique.DataField = "Unique"
        Me.txtUnique.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtUnique.Location = New System.Drawing.PointF(5.3!, 0.0!)
        Me.txtUnique.Name = "txtUnique"
        Me.txtUnique.Size = New System.Drawing.SizeF(0.8!, 0.1875!)
        '
        'txtMaxChars
        '
        Me.txtMaxChars.DataField = "MaxChars"
        Me.txtMaxChars.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular)
        Me.txtMaxChars.Location = New System.Drawing.PointF(6.1!, 0.0!)
        Me.txtMaxChars.Name = "txtMaxChars"
        Me.txtMaxChars.Size = New System.Drawing.SizeF(1.4!, 0.1875!)
        '
        'linHeader
        '
        Me.linHeader.LineWeight = 1.0!
        Me.linHeader.Name = "linHeader"
        Me.linHeader.X1 = 0.0!
        Me.linHeader.X2 = 7.5!
        Me.linHeader.Y1 = 0.5625!
        Me.linHeader.Y2 = 0.5625!
        '
        'rptImportFormat
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 7.5!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)

    End Sub

    Private components As System.ComponentModel.IContainer
    Friend WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Friend WithEvents Detail As DataDynamics.ActiveReports.Detail
    Friend WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Friend WithEvents lblTitle As DataDynamics.ActiveReports.Label
    Friend WithEvents linHeader As DataDynamics.ActiveReports.Line
    Friend WithEvents lblSequence As DataDynamics.ActiveReports.Label
    Friend WithEvents txtSequence As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblColumn As DataDynamics.ActiveReports.Label
    Friend WithEvents txtColumn As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblType As DataDynamics.ActiveReports.Label
    Friend WithEvents txtType As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblRequired As DataDynamics.ActiveReports.Label
    Friend WithEvents txtRequired As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblUnique As DataDynamics.ActiveReports.Label
    Friend WithEvents txtUnique As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblMaxChars As DataDynamics.ActiveReports.Label
    Friend WithEvents txtMaxChars As DataDynamics.ActiveReports.TextBox
End Class
