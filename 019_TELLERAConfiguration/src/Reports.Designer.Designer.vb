<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptCategoryCalculations
	Inherits DataDynamics.ActiveReports.ActiveReport

    'ActiveReports designer variable
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'Clean up any resources being used.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptCategoryCalculations))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription})
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.CanShrink = True
        Me.txtDescription.DataField = "Description"
        Me.txtDescription.DistinctField = Nothing
        Me.txtDescription.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtDescription.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.txtDescription.Location = CType(resources.GetObject("txtDescription.Location"), System.Drawing.PointF)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.OutputFormat = Nothing
        Me.txtDescription.Size = New System.Drawing.SizeF(1.9375!, 0.188!)
        Me.txtDescription.Text = "Description"
        '
        'rptCategoryCalculations
        '
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 1.927083!
        Me.Sections.Add(Me.Detail)
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
End Class
