<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGroupOptions
  Inherits TELLERA.Common.BaseObjects.GenericForm

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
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
    Me.gbMaxGroups = New System.Windows.Forms.GroupBox()
    Me.rdo10000 = New TELLERA.Common.Controls.RadioButton(Me.components)
    Me.rdo5000 = New TELLERA.Common.Controls.RadioButton(Me.components)
    Me.rdo1000 = New TELLERA.Common.Controls.RadioButton(Me.components)
    Me.btnOK = New TELLERA.Common.Controls.Button()
    Me.btnCancel = New TELLERA.Common.Controls.Button()
    Me.Label1 = New TELLERA.Common.Controls.Label()
    Me.gbMaxGroups.SuspendLayout()
    Me.SuspendLayout()
    '
    'gbMaxGroups
    '
    Me.gbMaxGroups.Controls.Add(Me.rdo10000)
    Me.gbMaxGroups.Controls.Add(Me.rdo5000)
    Me.gbMaxGroups.Controls.Add(Me.rdo1000)
    Me.gbMaxGroups.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.gbMaxGroups.Location = New System.Drawing.Point(3, 12)
    Me.gbMaxGroups.Name = "gbMaxGroups"
    Me.gbMaxGroups.Size = New System.Drawing.Size(421, 51)
    Me.gbMaxGroups.TabIndex = 0
    Me.gbMaxGroups.TabStop = False
    Me.gbMaxGroups.Text = "Number Of Records To Return"
    '
    'rdo10000
    '
    Me.rdo10000.AutoSize = True
    Me.rdo10000.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rdo10000.Location = New System.Drawing.Point(233, 20)
    Me.rdo10000.Name = "rdo10000"
    Me.rdo10000.Size = New System.Drawing.Size(55, 17)
    Me.rdo10000.TabIndex = 2
    Me.rdo10000.TabStop = True
    Me.rdo10000.Text = "10000"
    Me.rdo10000.UseVisualStyleBackColor = True
    '
    'rdo5000
    '
    Me.rdo5000.AutoSize = True
    Me.rdo5000.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rdo5000.Location = New System.Drawing.Point(121, 20)
    Me.rdo5000.Name = "rdo5000"
    Me.rdo5000.Size = New System.Drawing.Size(49, 17)
    Me.rdo5000.TabIndex = 1
    Me.rdo5000.TabStop = True
    Me.rdo5000.Text = "5000"
    Me.rdo5000.UseVisualStyleBackColor = True
    '
    'rdo1000
    '
    Me.rdo1000.AutoSize = True
    Me.rdo1000.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rdo1000.Location = New System.Drawing.Point(8, 20)
    Me.rdo1000.Name = "rdo1000"
    Me.rdo1000.Size = New System.Drawing.Size(49, 17)
    Me.rdo1000.TabIndex = 0
    Me.rdo1000.TabStop = True
    Me.rdo1000.Text = "1000"
    Me.rdo1000.UseVisualStyleBackColor = True
    '
    'btnOK
    '
    Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOK.AutoEllipsis = True
    Me.btnOK.Location = New System.Drawing.Point(266, 153)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(75, 23)
    Me.btnOK.TabIndex = 3
    Me.btnOK.Text = "&OK"
    Me.btnOK.UseVisualStyleBackColor = True
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.AutoEllipsis = True
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(347, 153)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(75, 23)
    Me.btnCancel.TabIndex = 4
    Me.btnCancel.Text = "&Cancel"
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label1.AutoEllipsis = True
    Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label1.HighlightBorder = False
    Me.Label1.Location = New System.Drawing.Point(3, 148)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(419, 2)
    Me.Label1.TabIndex = 8
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'frmGroupOptions
    '
    Me.AcceptButton = Me.btnOK
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(428, 179)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.btnOK)
    Me.Controls.Add(Me.btnCancel)
    Me.Controls.Add(Me.gbMaxGroups)
    Me.Cursor = System.Windows.Forms.Cursors.Default
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(434, 207)
    Me.Name = "frmGroupOptions"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "Group Options"
    Me.gbMaxGroups.ResumeLayout(False)
    Me.gbMaxGroups.PerformLayout()
    Me.ResumeLayout(False)

  End Sub

  Friend WithEvents gbMaxGroups As System.Windows.Forms.GroupBox
  Friend WithEvents rdo10000 As TELLERA.Common.Controls.RadioButton
  Friend WithEvents rdo5000 As TELLERA.Common.Controls.RadioButton
  Friend WithEvents rdo1000 As TELLERA.Common.Controls.RadioButton
  Friend WithEvents btnOK As TELLERA.Common.Controls.Button
  Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
  Friend WithEvents Label1 As TELLERA.Common.Controls.Label
End Class
