<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeZonePicker
	Inherits TELLERA.Common.BaseObjects.GenericForm
#Region " Windows Form Designer generated code "

	<System.Diagnostics.DebuggerNonUserCode()> _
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

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.dgvTimeZones = New TELLERA.Common.Controls.DataGridView()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnCancel.Location = New System.Drawing.Point(210, 307)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnOK.Location = New System.Drawing.Point(129, 307)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "&OK"
        '
        'dgvTimeZones
        '
        Me.dgvTimeZones.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvTimeZones.ColorColumnWidth = 0.0!
        Me.dgvTimeZones.ColumnsVisible = 1
        Me.dgvTimeZones.DataSource = Nothing
        Me.dgvTimeZones.DateFormat = Nothing
        Me.dgvTimeZones.DecimalPlaces = 2
        Me.dgvTimeZones.GroupBrowse = False
        Me.dgvTimeZones.Location = New System.Drawing.Point(3, 4)
        Me.dgvTimeZones.MultiSelect = False
        Me.dgvTimeZones.Name = "dgvTimeZones"
        Me.dgvTimeZones.Navigator = False
        Me.dgvTimeZones.NavigatorNode = Nothing
        Me.dgvTimeZones.Size = New System.Drawing.Size(282, 297)
        Me.dgvTimeZones.TabIndex = 7
        Me.dgvTimeZones.TimeFormat = Nothing
        '
        'frmTimeZonePicker
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(289, 334)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.dgvTimeZones)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(297, 368)
        Me.Name = "frmTimeZonePicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Time Zone Selector"
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
	Friend WithEvents btnOK As TELLERA.Common.Controls.Button
	Friend WithEvents dgvTimeZones As TELLERA.Common.Controls.DataGridView
#End Region
End Class
