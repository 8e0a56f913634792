<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInstructorEdit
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
        Me.chkImportant = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.lblDescription = New TELLERA.Common.Controls.Label
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Size = New System.Drawing.Size(560, 294)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(493, 310)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(410, 310)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 310)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 310)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkImportant)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.lblDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(552, 268)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "TELLERA Campus Instructor"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'chkImportant
        '
        Me.chkImportant.AutoEllipsis = True
        Me.chkImportant.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkImportant.Location = New System.Drawing.Point(12, 38)
        Me.chkImportant.Name = "chkImportant"
        Me.chkImportant.Size = New System.Drawing.Size(187, 24)
        Me.chkImportant.TabIndex = 1
        Me.chkImportant.Text = "High Importance:"
        Me.chkImportant.UseVisualStyleBackColor = True
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(186, 12)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(344, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "UnitCode"
        '
        'lblDescription
        '
        Me.lblDescription.AutoEllipsis = True
        Me.lblDescription.HighlightBorder = False
        Me.lblDescription.Location = New System.Drawing.Point(13, 15)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(167, 13)
        Me.lblDescription.TabIndex = 0
        Me.lblDescription.Text = "Instructor:"
        Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmInstructorEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(576, 339)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(572, 302)
        Me.Name = "frmInstructorEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "TELLERA Campus Instructor"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents lblDescription As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents chkImportant As TELLERA.Common.Controls.CheckBox
End Class
