Partial Class frmCancelReasonEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents chkRequireNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
    Friend WithEvents chkDisplayOnWeb As TELLERA.Common.Controls.CheckBox
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.chkRequireNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.chkDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Size = New System.Drawing.Size(397, 163)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(330, 179)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(247, 179)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 179)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(175, 179)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.chkRequireNotes)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(389, 137)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Cancel Reason"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(126, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(255, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'chkRequireNotes
        '
        Me.chkRequireNotes.AutoEllipsis = True
        Me.chkRequireNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRequireNotes.Location = New System.Drawing.Point(10, 36)
        Me.chkRequireNotes.Name = "chkRequireNotes"
        Me.chkRequireNotes.Size = New System.Drawing.Size(130, 24)
        Me.chkRequireNotes.TabIndex = 1
        Me.chkRequireNotes.Text = "Require Notes:"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cancel Reason:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.chkDisplayOnWeb)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(4, 66)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(382, 68)
        Me.gbVirtual.TabIndex = 2
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'chkDisplayOnWeb
        '
        Me.chkDisplayOnWeb.AutoEllipsis = True
        Me.chkDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisplayOnWeb.Location = New System.Drawing.Point(6, 19)
        Me.chkDisplayOnWeb.Name = "chkDisplayOnWeb"
        Me.chkDisplayOnWeb.Size = New System.Drawing.Size(170, 24)
        Me.chkDisplayOnWeb.TabIndex = 0
        Me.chkDisplayOnWeb.Text = "Display to Everyday Users:"
        '
        'frmCancelReasonEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(413, 206)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(408, 244)
        Me.Name = "frmCancelReasonEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Cancel Reason"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbVirtual.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
