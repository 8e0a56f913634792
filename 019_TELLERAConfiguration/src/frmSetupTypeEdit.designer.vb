<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetupTypeEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents chkAllowWebRequest As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.chkAllowWebRequest = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabItem.SuspendLayout
        Me.tabDescription.SuspendLayout
        Me.gbVirtual.SuspendLayout
        Me.SuspendLayout
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(386, 168)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(319, 184)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(236, 184)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(378, 142)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 184)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(164, 184)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(378, 142)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Setup Type"
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.chkAllowWebRequest)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(0, 40)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(375, 99)
        Me.gbVirtual.TabIndex = 1
        Me.gbVirtual.TabStop = false
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'chkAllowWebRequest
        '
        Me.chkAllowWebRequest.AutoEllipsis = true
        Me.chkAllowWebRequest.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllowWebRequest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAllowWebRequest.Location = New System.Drawing.Point(6, 19)
        Me.chkAllowWebRequest.Name = "chkAllowWebRequest"
        Me.chkAllowWebRequest.Size = New System.Drawing.Size(184, 24)
        Me.chkAllowWebRequest.TabIndex = 0
        Me.chkAllowWebRequest.Text = "Allow Everyday User Request:"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = true
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Setup Type:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(128, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(242, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'frmSetupTypeEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.ClientSize = New System.Drawing.Size(394, 211)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(410, 247)
        Me.Name = "frmSetupTypeEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = true
        Me.Text = "Setup Type"
        Me.tabItem.ResumeLayout(false)
        Me.tabDescription.ResumeLayout(false)
        Me.tabDescription.PerformLayout
        Me.gbVirtual.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub
End Class
