Partial Class frmCalendarStyleEdit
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
    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblCalendarStyleFont As Common.Controls.Label
    Friend WithEvents btnSearchFont As Common.Controls.Button
    Friend WithEvents txtFont As System.Windows.Forms.TextBox
    Friend WithEvents fntFont As System.Windows.Forms.FontDialog
    Friend WithEvents btnReset As Common.Controls.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.btnReset = New TELLERA.Common.Controls.Button()
        Me.btnSearchFont = New TELLERA.Common.Controls.Button()
        Me.lblCalendarStyleFont = New TELLERA.Common.Controls.Label()
        Me.txtFont = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.fntFont = New System.Windows.Forms.FontDialog()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Size = New System.Drawing.Size(388, 199)
        '
        'btnCancel
        '
        CType(Me.btnCancel, System.Windows.Forms.Control).Location = New System.Drawing.Point(321, 215)
        '
        'btnOK
        '
        CType(Me.btnOK, System.Windows.Forms.Control).Location = New System.Drawing.Point(238, 215)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        CType(Me.chkInactive, System.Windows.Forms.Control).Location = New System.Drawing.Point(8, 215)
        '
        'mnuCheckSpelling
        '
        CType(Me.mnuCheckSpelling, System.Windows.Forms.Control).Location = New System.Drawing.Point(166, 215)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.btnReset)
        Me.tabDescription.Controls.Add(Me.btnSearchFont)
        Me.tabDescription.Controls.Add(Me.lblCalendarStyleFont)
        Me.tabDescription.Controls.Add(Me.txtFont)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(380, 173)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Description"
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.AutoEllipsis = True
        CType(Me.btnReset, System.Windows.Forms.Control).Location = New System.Drawing.Point(322, 30)
        Me.btnReset.Name = "btnReset"
        CType(Me.btnReset, System.Windows.Forms.Control).Size = New System.Drawing.Size(50, 22)
        CType(Me.btnReset, System.Windows.Forms.Control).TabIndex = 2
        Me.btnReset.Tag = ""
        Me.btnReset.Text = "&Reset"
        '
        'btnSearchFont
        '
        Me.btnSearchFont.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchFont.AutoEllipsis = True
        CType(Me.btnSearchFont, System.Windows.Forms.Control).Location = New System.Drawing.Point(294, 30)
        Me.btnSearchFont.Name = "btnSearchFont"
        CType(Me.btnSearchFont, System.Windows.Forms.Control).Size = New System.Drawing.Size(24, 22)
        CType(Me.btnSearchFont, System.Windows.Forms.Control).TabIndex = 1
        Me.btnSearchFont.Tag = "CalendarStyleFont"
        Me.btnSearchFont.Text = "..."
        '
        'lblCalendarStyleFont
        '
        Me.lblCalendarStyleFont.AutoEllipsis = True
        CType(Me.lblCalendarStyleFont, System.Windows.Forms.Control).Location = New System.Drawing.Point(4, 32)
        Me.lblCalendarStyleFont.Name = "lblCalendarStyleFont"
        CType(Me.lblCalendarStyleFont, System.Windows.Forms.Control).Size = New System.Drawing.Size(88, 20)
        CType(Me.lblCalendarStyleFont, System.Windows.Forms.Control).TabIndex = 50
        Me.lblCalendarStyleFont.Text = "Font:"
        Me.lblCalendarStyleFont.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFont
        '
        Me.txtFont.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        CType(Me.txtFont, System.Windows.Forms.Control).Location = New System.Drawing.Point(92, 32)
        Me.txtFont.Name = "txtFont"
        Me.txtFont.ReadOnly = True
        CType(Me.txtFont, System.Windows.Forms.Control).Size = New System.Drawing.Size(196, 20)
        CType(Me.txtFont, System.Windows.Forms.Control).TabIndex = 48
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        CType(Me.Label1, System.Windows.Forms.Control).Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        CType(Me.Label1, System.Windows.Forms.Control).Size = New System.Drawing.Size(88, 20)
        CType(Me.Label1, System.Windows.Forms.Control).TabIndex = 10
        Me.Label1.Text = "Calendar Style:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(92, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(196, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'fntFont
        '
        Me.fntFont.ScriptsOnly = True
        Me.fntFont.ShowColor = True
        '
        'frmCalendarStyleEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(396, 242)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(392, 268)
        Me.Name = "frmCalendarStyleEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Calendar Style"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
