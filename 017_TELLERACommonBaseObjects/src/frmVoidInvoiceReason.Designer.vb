Partial Class frmVoidInvoiceReason
	Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

	Friend WithEvents Label1 As TELLERA.Common.Controls.Label
	Friend WithEvents btnOK As TELLERA.Common.Controls.Button
	Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
	Friend WithEvents txtVoidReason As TELLERA.Common.Controls.RichTextBox
	Protected WithEvents mnuCheckSpelling As TELLERA.Common.Controls.MenuItem

	'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVoidInvoiceReason))
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.txtVoidReason = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.mnuCheckSpelling = New TELLERA.Common.Controls.MenuItem
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 23)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Void Reason:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(228, 88)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(308, 88)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'txtVoidReason
        '
        Me.txtVoidReason.AcceptsReturn = True
        Me.txtVoidReason.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVoidReason.Location = New System.Drawing.Point(80, 4)
        Me.txtVoidReason.Multiline = True
        Me.txtVoidReason.Name = "txtVoidReason"
        Me.txtVoidReason.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtVoidReason.Size = New System.Drawing.Size(300, 76)
        Me.txtVoidReason.TabIndex = 0
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuCheckSpelling.Image = CType(resources.GetObject("mnuCheckSpelling.Image"), System.Drawing.Image)
        Me.mnuCheckSpelling.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(160, 88)
        Me.mnuCheckSpelling.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuCheckSpelling.MenuText = "Spelling"
        Me.mnuCheckSpelling.Name = "mnuCheckSpelling"
        Me.mnuCheckSpelling.ShowMenuOnMouseMove = False
        Me.mnuCheckSpelling.Size = New System.Drawing.Size(64, 20)
        Me.mnuCheckSpelling.TabIndex = 5
        Me.mnuCheckSpelling.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.mnuCheckSpelling.Visible = False
        '
        'frmVoidInvoiceReason
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(388, 114)
        Me.ControlBox = False
        Me.Controls.Add(Me.mnuCheckSpelling)
        Me.Controls.Add(Me.txtVoidReason)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(396, 148)
        Me.Name = "frmVoidInvoiceReason"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Void Reason"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
