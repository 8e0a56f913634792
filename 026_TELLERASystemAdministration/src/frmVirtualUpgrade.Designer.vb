Partial Class frmVirtualUpgrade

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents btnInstall As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnBrowse As TELLERA.Common.Controls.Button
    Friend WithEvents opnBrowse As System.Windows.Forms.OpenFileDialog
    Friend WithEvents txtVirtualUpgradeLocation As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container
        Me.btnInstall = New TELLERA.Common.Controls.Button
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.txtVirtualUpgradeLocation = New System.Windows.Forms.TextBox
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.btnBrowse = New TELLERA.Common.Controls.Button
        Me.opnBrowse = New System.Windows.Forms.OpenFileDialog
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'btnInstall
        '
        Me.btnInstall.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnInstall.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnInstall.Location = New System.Drawing.Point(492, 53)
        Me.btnInstall.Name = "btnInstall"
        Me.btnInstall.TabIndex = 6
        Me.btnInstall.Text = "&Install"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnCancel.Location = New System.Drawing.Point(6, 53)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "&Cancel"
        '
        'txtVirtualUpgradeLocation
        '
        Me.txtVirtualUpgradeLocation.Location = New System.Drawing.Point(188, 7)
        Me.txtVirtualUpgradeLocation.Name = "txtVirtualUpgradeLocation"
        Me.txtVirtualUpgradeLocation.ReadOnly = True
        Me.txtVirtualUpgradeLocation.Size = New System.Drawing.Size(300, 20)
        Me.txtVirtualUpgradeLocation.TabIndex = 9
        Me.txtVirtualUpgradeLocation.TabStop = False
        Me.txtVirtualUpgradeLocation.Text = ""
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(6, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(182, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "TELLERA Virtual Upgrade File Location:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBrowse
        '
        Me.btnBrowse.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnBrowse.Location = New System.Drawing.Point(492, 7)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.TabIndex = 5
        Me.btnBrowse.Text = "&Browse"
        '
        'opnBrowse
        '
        Me.opnBrowse.DefaultExt = "dll"
        Me.opnBrowse.Filter = "TELLERA Virtual Upgrade File|*.dll"
        Me.opnBrowse.Title = "TELLERA Virtual Upgrade File Location"
        '
        'frmVirtualUpgrade
        '
        Me.AcceptButton = Me.btnBrowse
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(572, 82)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnInstall)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.txtVirtualUpgradeLocation)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnBrowse)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(580, 116)
        Me.Name = "frmVirtualUpgrade"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Install TELLERA Virtual Upgrade"
        Me.ResumeLayout(False)

    End Sub

End Class
