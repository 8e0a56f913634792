<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCategoryServiceEdit
	Inherits TELLERA.Common.BaseObjects.EditForm

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub
	Friend WithEvents tabDescription As System.Windows.Forms.TabPage
	Friend WithEvents Label1 As TELLERA.Common.Controls.Label
	Friend WithEvents txtDescription As System.Windows.Forms.TextBox
	Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
	Friend WithEvents Label2 As TELLERA.Common.Controls.Label
	Friend WithEvents numSequence As TELLERA.Common.Controls.NumericTextBox
	Friend WithEvents chkAvailableOnWeb As TELLERA.Common.Controls.CheckBox

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.tabDescription = New System.Windows.Forms.TabPage()
		Me.gbVirtual = New System.Windows.Forms.GroupBox()
		Me.chkAvailableOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.Label1 = New TELLERA.Common.Controls.Label()
		Me.txtDescription = New System.Windows.Forms.TextBox()
		Me.numSequence = New TELLERA.Common.Controls.NumericTextBox(Me.components)
		Me.Label2 = New TELLERA.Common.Controls.Label()
		Me.tabItem.SuspendLayout()
		Me.tabDescription.SuspendLayout()
		Me.gbVirtual.SuspendLayout()
		Me.SuspendLayout()
		'
		'tabItem
		'
		Me.tabItem.Controls.Add(Me.tabDescription)
		Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
		Me.tabItem.Size = New System.Drawing.Size(386, 170)
		'
		'btnCancel
		'
		Me.btnCancel.Location = New System.Drawing.Point(319, 186)
		'
		'btnOK
		'
		Me.btnOK.Location = New System.Drawing.Point(236, 186)
		'
		'tabAudit
		'
		Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
		Me.tabAudit.Size = New System.Drawing.Size(378, 142)
		'
		'chkInactive
		'
		Me.chkInactive.Location = New System.Drawing.Point(8, 186)
		'
		'mnuCheckSpelling
		'
		Me.mnuCheckSpelling.Location = New System.Drawing.Point(164, 186)
		'
		'hlpHelpProvider
		'
		Me.hlpHelpProvider.HelpNamespace = ""
		'
		'tabDescription
		'
		Me.tabDescription.Controls.Add(Me.Label2)
		Me.tabDescription.Controls.Add(Me.numSequence)
		Me.tabDescription.Controls.Add(Me.gbVirtual)
		Me.tabDescription.Controls.Add(Me.Label1)
		Me.tabDescription.Controls.Add(Me.txtDescription)
		Me.tabDescription.Location = New System.Drawing.Point(4, 22)
		Me.tabDescription.Name = "tabDescription"
		Me.tabDescription.Size = New System.Drawing.Size(378, 144)
		Me.tabDescription.TabIndex = 2
		Me.tabDescription.Text = "Service"
		'
		'gbVirtual
		'
		Me.gbVirtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.gbVirtual.Controls.Add(Me.chkAvailableOnWeb)
		Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.gbVirtual.Location = New System.Drawing.Point(3, 63)
		Me.gbVirtual.Name = "gbVirtual"
		Me.gbVirtual.Size = New System.Drawing.Size(372, 78)
		Me.gbVirtual.TabIndex = 2
		Me.gbVirtual.TabStop = False
		Me.gbVirtual.Text = "Everyday User Application Settings"
		'
		'chkAvailableOnWeb
		'
		Me.chkAvailableOnWeb.AutoEllipsis = True
		Me.chkAvailableOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkAvailableOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkAvailableOnWeb.Location = New System.Drawing.Point(6, 19)
		Me.chkAvailableOnWeb.Name = "chkAvailableOnWeb"
		Me.chkAvailableOnWeb.Size = New System.Drawing.Size(180, 24)
		Me.chkAvailableOnWeb.TabIndex = 1
		Me.chkAvailableOnWeb.Text = "Available to Everyday Users:"
		'
		'Label1
		'
		Me.Label1.AutoEllipsis = True
		Me.Label1.HighlightBorder = False
		Me.Label1.Location = New System.Drawing.Point(11, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(113, 20)
		Me.Label1.TabIndex = 9
		Me.Label1.Text = "Service:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtDescription
		'
		Me.txtDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
		Me.txtDescription.Location = New System.Drawing.Point(130, 8)
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.Size = New System.Drawing.Size(236, 20)
		Me.txtDescription.TabIndex = 0
		Me.txtDescription.Tag = "Description"
		'
		'numSequence
		'
		Me.numSequence.DecimalPlaces = 0
		Me.numSequence.DefaultValue = 0.0R
		Me.numSequence.Location = New System.Drawing.Point(130, 34)
		Me.numSequence.MaximumValue = 999999.0R
		Me.numSequence.MinimumValue = 0.0R
		Me.numSequence.Name = "numSequence"
		Me.numSequence.Nullable = False
		Me.numSequence.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
		Me.numSequence.Size = New System.Drawing.Size(76, 20)
		Me.numSequence.TabIndex = 1
		Me.numSequence.Text = "0"
		Me.numSequence.Value = 0.0R
		'
		'Label2
		'
		Me.Label2.AutoEllipsis = True
		Me.Label2.HighlightBorder = False
		Me.Label2.Location = New System.Drawing.Point(11, 33)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(113, 20)
		Me.Label2.TabIndex = 11
		Me.Label2.Text = "Sequence:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmCategoryServiceEdit
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.ClientSize = New System.Drawing.Size(402, 213)
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.MinimumSize = New System.Drawing.Size(410, 247)
		Me.Name = "frmCategoryServiceEdit"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.ShowInActiveCheckBox = True
		Me.Text = "Category Service"
		Me.tabItem.ResumeLayout(False)
		Me.tabDescription.ResumeLayout(False)
		Me.tabDescription.PerformLayout()
		Me.gbVirtual.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
