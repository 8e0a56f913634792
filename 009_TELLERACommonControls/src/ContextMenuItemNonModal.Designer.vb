Partial Class ContextMenuItemNonModal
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
	Friend WithEvents lblImage As System.Windows.Forms.Label
	Friend WithEvents lblArrow As System.Windows.Forms.Label
	Friend WithEvents lblText As System.Windows.Forms.Label
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.lblImage = New System.Windows.Forms.Label
		Me.lblArrow = New System.Windows.Forms.Label
		Me.lblText = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'lblImage
		'
		Me.lblImage.BackColor = System.Drawing.SystemColors.Window
		Me.lblImage.Dock = System.Windows.Forms.DockStyle.Left
		Me.lblImage.Name = "lblImage"
		Me.lblImage.Size = New System.Drawing.Size(20, 18)
		Me.lblImage.TabIndex = 0
		'
		'lblArrow
		'
		Me.lblArrow.BackColor = System.Drawing.SystemColors.Window
		Me.lblArrow.Dock = System.Windows.Forms.DockStyle.Right
		Me.lblArrow.Font = New System.Drawing.Font("Marlett", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblArrow.Location = New System.Drawing.Point(130, 0)
		Me.lblArrow.Name = "lblArrow"
		Me.lblArrow.Size = New System.Drawing.Size(20, 18)
		Me.lblArrow.TabIndex = 1
		Me.lblArrow.Text = "4"
		Me.lblArrow.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblText
		'
		Me.lblText.AutoSize = True
		Me.lblText.BackColor = System.Drawing.SystemColors.Window
		Me.lblText.Location = New System.Drawing.Point(16, 0)
		Me.lblText.Name = "lblText"
		Me.lblText.Size = New System.Drawing.Size(63, 13)
		Me.lblText.TabIndex = 2
		Me.lblText.Text = "Text Here..."
		Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'ContextMenuItemNonModal
		'
		Me.BackColor = System.Drawing.SystemColors.Window
		Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblText, Me.lblArrow, Me.lblImage})
		Me.Name = "ContextMenuItemNonModal"
		Me.Size = New System.Drawing.Size(150, 18)
		Me.ResumeLayout(False)

	End Sub

End Class
