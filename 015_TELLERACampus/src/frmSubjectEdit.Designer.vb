<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubjectEdit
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

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Me.tabDescription = New System.Windows.Forms.TabPage
    Me.txtSubjectCode = New System.Windows.Forms.TextBox
    Me.lblSubjectCode = New TELLERA.Common.Controls.Label
    Me.txtSubjectDescription = New System.Windows.Forms.TextBox
    Me.lblSubjectDescription = New TELLERA.Common.Controls.Label
    Me.txtCampusCode = New System.Windows.Forms.TextBox
    Me.Label2 = New TELLERA.Common.Controls.Label
    Me.lblPrimaryAcademicUnit = New TELLERA.Common.Controls.Label
    Me.cboPrimaryAcademicUnit = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.tabItem.SuspendLayout()
    Me.tabDescription.SuspendLayout()
    Me.SuspendLayout()
    '
    'tabItem
    '
    Me.tabItem.Controls.Add(Me.tabDescription)
    Me.tabItem.Size = New System.Drawing.Size(560, 296)
    '
    'btnCancel
    '
    Me.btnCancel.Location = New System.Drawing.Point(493, 312)
    '
    'btnOK
    '
    Me.btnOK.Location = New System.Drawing.Point(410, 312)
    '
    'tabAudit
    '
    Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
    '
    'chkInactive
    '
    Me.chkInactive.Location = New System.Drawing.Point(8, 312)
    '
    'mnuCheckSpelling
    '
    Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 312)
    '
    'tabDescription
    '
    Me.tabDescription.Controls.Add(Me.cboPrimaryAcademicUnit)
    Me.tabDescription.Controls.Add(Me.lblPrimaryAcademicUnit)
    Me.tabDescription.Controls.Add(Me.txtCampusCode)
    Me.tabDescription.Controls.Add(Me.Label2)
    Me.tabDescription.Controls.Add(Me.txtSubjectDescription)
    Me.tabDescription.Controls.Add(Me.lblSubjectDescription)
    Me.tabDescription.Controls.Add(Me.txtSubjectCode)
    Me.tabDescription.Controls.Add(Me.lblSubjectCode)
    Me.tabDescription.Location = New System.Drawing.Point(4, 22)
    Me.tabDescription.Name = "tabDescription"
    Me.tabDescription.Size = New System.Drawing.Size(552, 270)
    Me.tabDescription.TabIndex = 0
    Me.tabDescription.Text = "TELLERA Campus Subject"
    Me.tabDescription.UseVisualStyleBackColor = True
    '
    'txtSubjectCode
    '
    Me.txtSubjectCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtSubjectCode.Location = New System.Drawing.Point(186, 12)
    Me.txtSubjectCode.Name = "txtSubjectCode"
    Me.txtSubjectCode.ReadOnly = True
    Me.txtSubjectCode.Size = New System.Drawing.Size(344, 20)
    Me.txtSubjectCode.TabIndex = 0
    Me.txtSubjectCode.Tag = ""
    '
    'lblSubjectCode
    '
    Me.lblSubjectCode.AutoEllipsis = True
    Me.lblSubjectCode.HighlightBorder = False
    Me.lblSubjectCode.Location = New System.Drawing.Point(13, 15)
    Me.lblSubjectCode.Name = "lblSubjectCode"
    Me.lblSubjectCode.Size = New System.Drawing.Size(167, 13)
    Me.lblSubjectCode.TabIndex = 0
    Me.lblSubjectCode.Text = "Subject Code:"
    Me.lblSubjectCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtSubjectDescription
    '
    Me.txtSubjectDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtSubjectDescription.Location = New System.Drawing.Point(186, 38)
    Me.txtSubjectDescription.Name = "txtSubjectDescription"
    Me.txtSubjectDescription.ReadOnly = True
    Me.txtSubjectDescription.Size = New System.Drawing.Size(344, 20)
    Me.txtSubjectDescription.TabIndex = 1
    Me.txtSubjectDescription.Tag = ""
    '
    'lblSubjectDescription
    '
    Me.lblSubjectDescription.AutoEllipsis = True
    Me.lblSubjectDescription.HighlightBorder = False
    Me.lblSubjectDescription.Location = New System.Drawing.Point(13, 41)
    Me.lblSubjectDescription.Name = "lblSubjectDescription"
    Me.lblSubjectDescription.Size = New System.Drawing.Size(167, 13)
    Me.lblSubjectDescription.TabIndex = 1
    Me.lblSubjectDescription.Text = "Subject Description:"
    Me.lblSubjectDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtCampusCode
    '
    Me.txtCampusCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtCampusCode.Location = New System.Drawing.Point(186, 64)
    Me.txtCampusCode.Name = "txtCampusCode"
    Me.txtCampusCode.ReadOnly = True
    Me.txtCampusCode.Size = New System.Drawing.Size(344, 20)
    Me.txtCampusCode.TabIndex = 2
    Me.txtCampusCode.Tag = ""
    '
    'Label2
    '
    Me.Label2.AutoEllipsis = True
    Me.Label2.HighlightBorder = False
    Me.Label2.Location = New System.Drawing.Point(13, 67)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(167, 13)
    Me.Label2.TabIndex = 3
    Me.Label2.Text = "Campus Code:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblPrimaryAcademicUnit
    '
    Me.lblPrimaryAcademicUnit.AutoEllipsis = True
    Me.lblPrimaryAcademicUnit.HighlightBorder = False
    Me.lblPrimaryAcademicUnit.Location = New System.Drawing.Point(13, 93)
    Me.lblPrimaryAcademicUnit.Name = "lblPrimaryAcademicUnit"
    Me.lblPrimaryAcademicUnit.Size = New System.Drawing.Size(167, 13)
    Me.lblPrimaryAcademicUnit.TabIndex = 5
    Me.lblPrimaryAcademicUnit.Text = "Primary Academic Unit:"
    Me.lblPrimaryAcademicUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboPrimaryAcademicUnit
    '
    Me.cboPrimaryAcademicUnit.DisplayMember = "Description"
    Me.cboPrimaryAcademicUnit.FormattingEnabled = True
    Me.cboPrimaryAcademicUnit.InitialValueIsNothing = False
    Me.cboPrimaryAcademicUnit.Location = New System.Drawing.Point(186, 90)
    Me.cboPrimaryAcademicUnit.Name = "cboPrimaryAcademicUnit"
    Me.cboPrimaryAcademicUnit.PreventDropDown = False
    Me.cboPrimaryAcademicUnit.SelectNothingFlag = False
    Me.cboPrimaryAcademicUnit.Size = New System.Drawing.Size(225, 21)
    Me.cboPrimaryAcademicUnit.TabIndex = 3
    Me.cboPrimaryAcademicUnit.Tag = "PrimaryAcademicUnitID"
    Me.cboPrimaryAcademicUnit.ValueMember = "ID"
    '
    'frmSubjectEdit
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.ClientSize = New System.Drawing.Size(576, 339)
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(572, 302)
    Me.Name = "frmSubjectEdit"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "TELLERA Campus Subject"
    Me.tabItem.ResumeLayout(False)
    Me.tabDescription.ResumeLayout(False)
    Me.tabDescription.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents tabDescription As System.Windows.Forms.TabPage
  Friend WithEvents lblSubjectCode As TELLERA.Common.Controls.Label
  Friend WithEvents txtSubjectCode As System.Windows.Forms.TextBox
  Friend WithEvents lblPrimaryAcademicUnit As TELLERA.Common.Controls.Label
  Friend WithEvents txtCampusCode As System.Windows.Forms.TextBox
  Friend WithEvents Label2 As TELLERA.Common.Controls.Label
  Friend WithEvents txtSubjectDescription As System.Windows.Forms.TextBox
  Friend WithEvents lblSubjectDescription As TELLERA.Common.Controls.Label
  Friend WithEvents cboPrimaryAcademicUnit As TELLERA.Common.Controls.ComboBox

End Class
