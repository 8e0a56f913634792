<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptServiceOrderForm_Comments
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If (Not Components Is Nothing) Then
                Components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail

    'NOTE: The following procedure is required by the Designer
    'It can be modified using the Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptServiceOrderForm_Comments))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtDescription = New DataDynamics.ActiveReports.TextBox()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDescription, Me.txtNotes})
        Me.Detail.Height = 0.3958333!
        Me.Detail.Name = "Detail"
        '
        'txtDescription
        '
        Me.txtDescription.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDescription.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDescription.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDescription.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDescription.CanShrink = True
        Me.txtDescription.DataField = "TicklerDescription"
        Me.txtDescription.DistinctField = Nothing
        Me.txtDescription.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtDescription.Location = CType(resources.GetObject("txtDescription.Location"), System.Drawing.PointF)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.OutputFormat = Nothing
        Me.txtDescription.Size = New System.Drawing.SizeF(5.5625!, 0.1875!)
        Me.txtDescription.Text = "TicklerDescription"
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
        Me.txtNotes.Size = New System.Drawing.SizeF(5.5!, 0.1875!)
        Me.txtNotes.Text = "Notes"
        '
        'rptServiceOrderForm_Comments
        '
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 5.989583!
        Me.Sections.Add(Me.Detail)
        CType(Me.txtDescription, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents txtDescription As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
End Class
