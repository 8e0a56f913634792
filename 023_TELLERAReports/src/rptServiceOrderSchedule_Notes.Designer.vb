<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rptServiceOrderSchedule_Notes
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rptServiceOrderSchedule_Notes))
		Me.Detail = New DataDynamics.ActiveReports.Detail()
		Me.ghCategory = New DataDynamics.ActiveReports.GroupHeader()
		Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter()
		Me.txtCategory = New DataDynamics.ActiveReports.TextBox()
		Me.txtNotes = New DataDynamics.ActiveReports.TextBox()
		CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.CanShrink = True
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNotes})
		Me.Detail.Height = 0.1875!
		Me.Detail.Name = "Detail"
		'
		'ghCategory
		'
		Me.ghCategory.CanShrink = True
		Me.ghCategory.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtCategory})
		Me.ghCategory.DataField = "CategoryDescription"
		Me.ghCategory.Height = 0.1763889!
		Me.ghCategory.Name = "ghCategory"
		'
		'GroupFooter1
		'
		Me.GroupFooter1.CanShrink = True
		Me.GroupFooter1.Height = 0!
		Me.GroupFooter1.Name = "GroupFooter1"
		'
		'txtCategory
		'
		Me.txtCategory.CanShrink = True
		Me.txtCategory.DataField = "CategoryDescription"
		Me.txtCategory.DistinctField = Nothing
		Me.txtCategory.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
		Me.txtCategory.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtCategory.Location = CType(resources.GetObject("txtCategory.Location"), System.Drawing.PointF)
		Me.txtCategory.Name = "txtCategory"
		Me.txtCategory.OutputFormat = Nothing
		Me.txtCategory.Size = New System.Drawing.SizeF(6.0!, 0.1875!)
		Me.txtCategory.Text = "CategoryDescription"
		'
		'txtNotes
		'
		Me.txtNotes.CanShrink = True
		Me.txtNotes.DataField = "Notes"
		Me.txtNotes.DistinctField = Nothing
		Me.txtNotes.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.txtNotes.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.txtNotes.Location = CType(resources.GetObject("txtNotes.Location"), System.Drawing.PointF)
		Me.txtNotes.Name = "txtNotes"
		Me.txtNotes.OutputFormat = Nothing
		Me.txtNotes.Size = New System.Drawing.SizeF(5.5!, 0.1875!)
		Me.txtNotes.Text = "Notes"
		'
		'rptServiceOrderSchedule_Notes
		'
		Me.PageSettings.PaperHeight = 11.0!
		Me.PageSettings.PaperWidth = 8.5!
		Me.PrintWidth = 5.989583!
		Me.Sections.Add(Me.ghCategory)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.GroupFooter1)
		CType(Me.txtCategory, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtNotes, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub
	Friend WithEvents ghCategory As DataDynamics.ActiveReports.GroupHeader
	Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
	Friend WithEvents txtNotes As DataDynamics.ActiveReports.TextBox
	Friend WithEvents txtCategory As DataDynamics.ActiveReports.TextBox
End Class
