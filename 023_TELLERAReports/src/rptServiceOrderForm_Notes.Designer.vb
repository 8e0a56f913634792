<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rptServiceOrderForm_Notes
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptServiceOrderForm_Notes))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
        Me.ghCategory = New DataDynamics.ActiveReports.GroupHeader()
        Me.txtCategory = New DataDynamics.ActiveReports.TextBox()
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.CanShrink = True
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNotes})
        Me.Detail.Height = 0.1875!
        Me.Detail.Name = "Detail"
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
        Me.txtNotes.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtNotes.Location = CType(resources.GetObject("txtNotes.Location"), System.Drawing.PointF)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.OutputFormat = Nothing
        Me.txtNotes.Size = New System.Drawing.SizeF(5.5!, 0.1875!)
        Me.txtNotes.Text = "Notes"
        '
        'ghCategory
        '
        Me.ghCategory.CanShrink = True
        Me.ghCategory.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategory})
        Me.ghCategory.DataField = "CategoryDescription"
        Me.ghCategory.Height = 0.1763889!
        Me.ghCategory.Name = "ghCategory"
        '
        'txtCategory
        '
        Me.txtCategory.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategory.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategory.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategory.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtCategory.CanShrink = True
        Me.txtCategory.DataField = "CategoryDescription"
        Me.txtCategory.DistinctField = Nothing
        Me.txtCategory.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtCategory.Location = CType(resources.GetObject("txtCategory.Location"), System.Drawing.PointF)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.OutputFormat = Nothing
        Me.txtCategory.Size = New System.Drawing.SizeF(6.0!, 0.1875!)
        Me.txtCategory.Text = "CategoryDescription"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.CanShrink = True
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rptServiceOrderForm_Notes
        '
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Portrait
        Me.PageSettings.PaperHeight = 11.0!
        Me.PageSettings.PaperWidth = 8.5!
        Me.PrintWidth = 5.989583!
        Me.Sections.Add(Me.ghCategory)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Friend WithEvents ghCategory As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtCategory As DataDynamics.ActiveReports.TextBox
End Class
