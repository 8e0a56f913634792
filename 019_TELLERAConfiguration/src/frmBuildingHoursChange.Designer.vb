<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuildingHoursChange
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents rdoClosed As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoOpen As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoBuildingHours As TELLERA.Common.Controls.RadioButton
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents timClose As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents timOpen As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents chkVirtualOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlBuildingHours As System.Windows.Forms.Panel

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.rdoClosed = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoOpen = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoBuildingHours = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.Label11 = New TELLERA.Common.Controls.Label
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.timClose = New TELLERA.Common.Controls.TimeDropDown
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.timOpen = New TELLERA.Common.Controls.TimeDropDown
        Me.pnlBuildingHours = New System.Windows.Forms.Panel
        Me.chkVirtualOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlBuildingHours.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'rdoClosed
        '
        Me.rdoClosed.Location = New System.Drawing.Point(8, 32)
        Me.rdoClosed.Name = "rdoClosed"
        Me.rdoClosed.Size = New System.Drawing.Size(176, 24)
        Me.rdoClosed.TabIndex = 0
        Me.rdoClosed.Text = "Closed All Day"
        '
        'rdoOpen
        '
        Me.rdoOpen.Location = New System.Drawing.Point(8, 56)
        Me.rdoOpen.Name = "rdoOpen"
        Me.rdoOpen.Size = New System.Drawing.Size(176, 24)
        Me.rdoOpen.TabIndex = 1
        Me.rdoOpen.Text = "Open All Day"
        '
        'rdoBuildingHours
        '
        Me.rdoBuildingHours.Location = New System.Drawing.Point(8, 8)
        Me.rdoBuildingHours.Name = "rdoBuildingHours"
        Me.rdoBuildingHours.Size = New System.Drawing.Size(176, 24)
        Me.rdoBuildingHours.TabIndex = 2
        Me.rdoBuildingHours.Text = "Set Building Hours"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnCancel.Location = New System.Drawing.Point(308, 243)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnOK.Location = New System.Drawing.Point(224, 243)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "&OK"
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Location = New System.Drawing.Point(8, 235)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(372, 2)
        Me.Label11.TabIndex = 47
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(4, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 20)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Close:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timClose
        '
        Me.timClose.BackColor = System.Drawing.SystemColors.Control
        Me.timClose.DefaultTime = New Date(CType(0, Long))
        Me.timClose.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timClose.Location = New System.Drawing.Point(92, 24)
        Me.timClose.LockTimeSelection = False
        Me.timClose.Name = "timClose"
        Me.timClose.Size = New System.Drawing.Size(88, 20)
        Me.timClose.TabIndex = 49
        Me.timClose.TimeFormat = Nothing
        Me.timClose.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Minutes30
        Me.timClose.TimeSelected = New Date(CType(0, Long))
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 20)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Open:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timOpen
        '
        Me.timOpen.BackColor = System.Drawing.SystemColors.Control
        Me.timOpen.DefaultTime = New Date(CType(0, Long))
        Me.timOpen.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timOpen.Location = New System.Drawing.Point(92, 0)
        Me.timOpen.LockTimeSelection = False
        Me.timOpen.Name = "timOpen"
        Me.timOpen.Size = New System.Drawing.Size(88, 20)
        Me.timOpen.TabIndex = 48
        Me.timOpen.TimeFormat = Nothing
        Me.timOpen.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Minutes30
        Me.timOpen.TimeSelected = New Date(CType(0, Long))
        '
        'pnlBuildingHours
        '
        Me.pnlBuildingHours.Controls.Add(Me.timOpen)
        Me.pnlBuildingHours.Controls.Add(Me.Label7)
        Me.pnlBuildingHours.Controls.Add(Me.timClose)
        Me.pnlBuildingHours.Controls.Add(Me.Label6)
        Me.pnlBuildingHours.Location = New System.Drawing.Point(192, 8)
        Me.pnlBuildingHours.Name = "pnlBuildingHours"
        Me.pnlBuildingHours.Size = New System.Drawing.Size(188, 48)
        Me.pnlBuildingHours.TabIndex = 52
        '
        'chkVirtualOnly
        '
        Me.chkVirtualOnly.AutoSize = True
        Me.chkVirtualOnly.Location = New System.Drawing.Point(192, 8)
        Me.chkVirtualOnly.Name = "chkVirtualOnly"
        Me.chkVirtualOnly.Size = New System.Drawing.Size(73, 17)
        Me.chkVirtualOnly.TabIndex = 53
        Me.chkVirtualOnly.Text = "Web Only"
        Me.chkVirtualOnly.UseVisualStyleBackColor = True
        Me.chkVirtualOnly.Visible = False
        '
        'frmBuildingHoursChange
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(388, 273)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkVirtualOnly)
        Me.Controls.Add(Me.pnlBuildingHours)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.rdoBuildingHours)
        Me.Controls.Add(Me.rdoOpen)
        Me.Controls.Add(Me.rdoClosed)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(396, 164)
        Me.Name = "frmBuildingHoursChange"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Building Hours"
        Me.pnlBuildingHours.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
