<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGMTMessageBox
    Inherits Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lvwMessage As System.Windows.Forms.ListBox
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents lblMessage As TELLERA.Common.Controls.Label

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lvwMessage = New System.Windows.Forms.ListBox()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.lblMessage = New TELLERA.Common.Controls.Label()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'lvwMessage
        '
        Me.lvwMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lvwMessage.BackColor = System.Drawing.SystemColors.Control
        Me.lvwMessage.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvwMessage.Location = New System.Drawing.Point(6, 55)
        Me.lvwMessage.Name = "lvwMessage"
        Me.lvwMessage.Size = New System.Drawing.Size(330, 130)
        Me.lvwMessage.TabIndex = 6
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnCancel.Location = New System.Drawing.Point(260, 201)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&No"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnOK.Location = New System.Drawing.Point(176, 201)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "&Yes"
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMessage.Location = New System.Drawing.Point(6, 7)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(332, 44)
        Me.lblMessage.TabIndex = 7
        '
        'frmGMTMessageBox
        '
        Me.AcceptButton = Me.btnCancel
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(344, 230)
        Me.ControlBox = False
        Me.Controls.Add(Me.lvwMessage)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblMessage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmGMTMessageBox"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Message"
        Me.ResumeLayout(False)

    End Sub

End Class
