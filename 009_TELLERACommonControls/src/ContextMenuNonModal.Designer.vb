Partial Class ContextMenuNonModal
    Inherits System.Windows.Forms.UserControl

	'UserControl overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
    Friend WithEvents pnlMenu As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents timHide As System.Windows.Forms.Timer
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.pnlMenu = New System.Windows.Forms.Panel
		Me.Label1 = New System.Windows.Forms.Label
		Me.timHide = New System.Windows.Forms.Timer(Me.components)
		Me.SuspendLayout()
		'
		'pnlMenu
		'
		Me.pnlMenu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlMenu.Location = New System.Drawing.Point(1, 1)
		Me.pnlMenu.Name = "pnlMenu"
		Me.pnlMenu.Size = New System.Drawing.Size(158, 86)
		Me.pnlMenu.TabIndex = 0
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.ControlDark
		Me.Label1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(160, 88)
		Me.Label1.TabIndex = 1
		'
		'timHide
		'
		Me.timHide.Interval = 50
		'
		'ContextMenuNonModal
		'
		Me.BackColor = System.Drawing.SystemColors.Window
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.pnlMenu, Me.Label1})
		Me.Name = "ContextMenuNonModal"
		Me.Size = New System.Drawing.Size(160, 88)
		Me.ResumeLayout(False)

	End Sub

End Class
