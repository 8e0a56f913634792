Partial Class GenericForm
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	Protected WithEvents hlpHelpProvider As System.Windows.Forms.HelpProvider
	Friend WithEvents tmrSelectControl As System.Windows.Forms.Timer
	Friend WithEvents tmrInvalidate As System.Windows.Forms.Timer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(GenericForm))
		Me.hlpHelpProvider = New System.Windows.Forms.HelpProvider
		Me.tmrSelectControl = New System.Windows.Forms.Timer(Me.components)
		Me.tmrInvalidate = New System.Windows.Forms.Timer(Me.components)
		Me.SuspendLayout()
		'
		'hlpHelpProvider
		'
		Me.hlpHelpProvider.HelpNamespace = ""
		'
		'tmrSelectControl
		'
		Me.tmrSelectControl.Interval = 1
		'
		'tmrInvalidate
		'
		Me.tmrInvalidate.Interval = 85
		'
		'GenericForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.ClientSize = New System.Drawing.Size(430, 274)
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MinimumSize = New System.Drawing.Size(221, 109)
		Me.Name = "GenericForm"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.ShowInTaskbar = False
		Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "frmGenericForm"
		Me.ResumeLayout(False)

	End Sub

End Class
