<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCourseTypeEdit
  Inherits TELLERA.Common.BaseObjects.EditForm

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
    Me.tabDescription = New System.Windows.Forms.TabPage
    Me.txtCourseTypeDescription = New System.Windows.Forms.TextBox
    Me.lblCourseTypeDescription = New TELLERA.Common.Controls.Label
    Me.lblEventType = New TELLERA.Common.Controls.Label
    Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.tabItem.SuspendLayout()
    Me.tabDescription.SuspendLayout()
    Me.SuspendLayout()
    '
    'tabItem
    '
    Me.tabItem.Controls.Add(Me.tabDescription)
    Me.tabItem.Size = New System.Drawing.Size(560, 296)
    Me.btnCancel.Location = New System.Drawing.Point(493, 312)
    Me.btnOK.Location = New System.Drawing.Point(410, 312)
    Me.chkInactive.Location = New System.Drawing.Point(8, 312)
    Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 312)
    '
    'tabDescription
    '
    Me.tabDescription.Controls.Add(Me.cboEventType)
    Me.tabDescription.Controls.Add(Me.lblEventType)
    Me.tabDescription.Controls.Add(Me.txtCourseTypeDescription)
    Me.tabDescription.Controls.Add(Me.lblCourseTypeDescription)
    Me.tabDescription.Location = New System.Drawing.Point(4, 22)
    Me.tabDescription.Name = "tabDescription"
    Me.tabDescription.Size = New System.Drawing.Size(552, 270)
    Me.tabDescription.TabIndex = 0
    Me.tabDescription.Text = "TELLERA Campus Course Type"
    Me.tabDescription.UseVisualStyleBackColor = True
    '
    'txtCourseTypeDescription
    '
    Me.txtCourseTypeDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtCourseTypeDescription.Location = New System.Drawing.Point(186, 12)
    Me.txtCourseTypeDescription.Name = "txtCourseTypeDescription"
    Me.txtCourseTypeDescription.ReadOnly = True
    Me.txtCourseTypeDescription.Size = New System.Drawing.Size(344, 20)
    Me.txtCourseTypeDescription.TabIndex = 0
    '
    'lblCourseTypeDescription
    '
    Me.lblCourseTypeDescription.Location = New System.Drawing.Point(13, 15)
    Me.lblCourseTypeDescription.Name = "lblCourseTypeDescription"
    Me.lblCourseTypeDescription.Size = New System.Drawing.Size(167, 13)
    Me.lblCourseTypeDescription.TabIndex = 0
    Me.lblCourseTypeDescription.Text = "Course Type:"
    Me.lblCourseTypeDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblEventType
    '
    Me.lblEventType.Location = New System.Drawing.Point(13, 41)
    Me.lblEventType.Name = "lblEventType"
    Me.lblEventType.Size = New System.Drawing.Size(167, 13)
    Me.lblEventType.TabIndex = 1
    Me.lblEventType.Text = "Event Type:"
    Me.lblEventType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboEventType
    '
    Me.cboEventType.DisplayMember = "Description"
    Me.cboEventType.InitialValueIsNothing = False
    Me.cboEventType.Location = New System.Drawing.Point(186, 38)
    Me.cboEventType.Name = "cboEventType"
    Me.cboEventType.Size = New System.Drawing.Size(225, 21)
    Me.cboEventType.TabIndex = 1
    Me.cboEventType.Tag = "EventTypeID"
    Me.cboEventType.ValueMember = "ID"
    '
    'frmCourseTypeEdit
    '
    Me.ClientSize = New System.Drawing.Size(576, 339)
    Me.MinimumSize = New System.Drawing.Size(572, 302)
    Me.Name = "frmCourseTypeEdit"
    Me.Text = "TELLERA Campus Course Type"
    Me.tabItem.ResumeLayout(False)
    Me.tabDescription.ResumeLayout(False)
    Me.tabDescription.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents tabDescription As System.Windows.Forms.TabPage
  Friend WithEvents lblCourseTypeDescription As TELLERA.Common.Controls.Label
  Friend WithEvents txtCourseTypeDescription As System.Windows.Forms.TextBox
  Friend WithEvents lblEventType As TELLERA.Common.Controls.Label
  Friend WithEvents cboEventType As TELLERA.Common.Controls.ComboBox

End Class
