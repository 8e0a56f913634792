<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDomainPicker
  Inherits Common.BaseObjects.GenericForm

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

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Me.btnCancel = New TELLERA.Common.Controls.Button
    Me.btnOK = New TELLERA.Common.Controls.Button
    Me.lblDomain = New TELLERA.Common.Controls.Label
    Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.SuspendLayout()
    '
    'btnCancel
    '
    Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.btnCancel.Location = New System.Drawing.Point(271, 48)
    Me.btnCancel.Name = "btnCancel"
    Me.btnCancel.Size = New System.Drawing.Size(75, 23)
    Me.btnCancel.TabIndex = 2
    Me.btnCancel.Text = "&Cancel"
    Me.btnCancel.UseVisualStyleBackColor = True
    '
    'btnOK
    '
    Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.btnOK.Location = New System.Drawing.Point(190, 48)
    Me.btnOK.Name = "btnOK"
    Me.btnOK.Size = New System.Drawing.Size(75, 23)
    Me.btnOK.TabIndex = 1
    Me.btnOK.Text = "&OK"
    Me.btnOK.UseVisualStyleBackColor = True
    '
    'lblDomain
    '
    Me.lblDomain.Location = New System.Drawing.Point(13, 13)
    Me.lblDomain.Name = "lblDomain"
    Me.lblDomain.Size = New System.Drawing.Size(116, 23)
    Me.lblDomain.TabIndex = 3
    Me.lblDomain.Text = "Domain:"
    Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboDomain
    '
    Me.cboDomain.DisplayMember = "Description"
    Me.cboDomain.InitialValueIsNothing = False
    Me.cboDomain.Location = New System.Drawing.Point(135, 13)
    Me.cboDomain.Name = "cboDomain"
    Me.cboDomain.Size = New System.Drawing.Size(211, 21)
    Me.cboDomain.TabIndex = 0
    Me.cboDomain.ValueMember = "ID"
    '
    'frmDomainPicker
    '
    Me.AcceptButton = Me.btnOK
    Me.CancelButton = Me.btnCancel
    Me.ClientSize = New System.Drawing.Size(351, 76)
    Me.Controls.Add(Me.cboDomain)
    Me.Controls.Add(Me.lblDomain)
    Me.Controls.Add(Me.btnOK)
    Me.Controls.Add(Me.btnCancel)
    Me.Name = "frmDomainPicker"
    Me.Text = "Domain Picker"
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
  Friend WithEvents btnOK As TELLERA.Common.Controls.Button
  Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
  Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
End Class
