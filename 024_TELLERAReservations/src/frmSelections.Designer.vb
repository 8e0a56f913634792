<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelections
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.gbSelections = New System.Windows.Forms.GroupBox()
        Me.pnlSelections = New System.Windows.Forms.Panel()
        Me.Panel2.SuspendLayout()
        Me.gbSelections.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnOK)
        Me.Panel2.Controls.Add(Me.btnCancel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 361)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(407, 46)
        Me.Panel2.TabIndex = 1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(239, 11)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(320, 11)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'gbSelections
        '
        Me.gbSelections.Controls.Add(Me.pnlSelections)
        Me.gbSelections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbSelections.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbSelections.Location = New System.Drawing.Point(3, 3)
        Me.gbSelections.Name = "gbSelections"
        Me.gbSelections.Size = New System.Drawing.Size(407, 358)
        Me.gbSelections.TabIndex = 0
        Me.gbSelections.TabStop = False
        Me.gbSelections.Text = "Selections"
        '
        'pnlSelections
        '
        Me.pnlSelections.AutoScroll = True
        Me.pnlSelections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSelections.Location = New System.Drawing.Point(3, 16)
        Me.pnlSelections.Name = "pnlSelections"
        Me.pnlSelections.Size = New System.Drawing.Size(401, 339)
        Me.pnlSelections.TabIndex = 0
        '
        'frmSelections
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(413, 407)
        Me.Controls.Add(Me.gbSelections)
        Me.Controls.Add(Me.Panel2)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(429, 443)
        Me.Name = "frmSelections"
        Me.Padding = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Selections"
        Me.Panel2.ResumeLayout(False)
        Me.gbSelections.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents gbSelections As System.Windows.Forms.GroupBox
    Friend WithEvents pnlSelections As System.Windows.Forms.Panel
End Class
