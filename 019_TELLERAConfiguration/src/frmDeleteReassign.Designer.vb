<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleteReassign
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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

    Protected WithEvents btnCancel As TELLERA.Common.Controls.Button
    Protected WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblMoveTo As TELLERA.Common.Controls.Label
    Friend WithEvents cboMoveTo As TELLERA.Common.Controls.ComboBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.lblMoveTo = New TELLERA.Common.Controls.Label
        Me.cboMoveTo = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(264, 154)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(180, 154)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 146)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(328, 2)
        Me.Label3.TabIndex = 7
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMoveTo
        '
        Me.lblMoveTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMoveTo.AutoEllipsis = True
        Me.lblMoveTo.HighlightBorder = False
        Me.lblMoveTo.Location = New System.Drawing.Point(8, 16)
        Me.lblMoveTo.Name = "lblMoveTo"
        Me.lblMoveTo.Size = New System.Drawing.Size(328, 84)
        Me.lblMoveTo.TabIndex = 8
        Me.lblMoveTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMoveTo
        '
        Me.cboMoveTo.DisplayMember = "Description"
        Me.cboMoveTo.InitialValueIsNothing = True
        Me.cboMoveTo.Location = New System.Drawing.Point(8, 113)
        Me.cboMoveTo.Name = "cboMoveTo"
        Me.cboMoveTo.PreventDropDown = False
        Me.cboMoveTo.SelectNothingFlag = True
        Me.cboMoveTo.Size = New System.Drawing.Size(208, 21)
        Me.cboMoveTo.TabIndex = 0
        Me.cboMoveTo.ValueMember = "ID"
        '
        'frmDeleteReassign
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(344, 181)
        Me.ControlBox = False
        Me.Controls.Add(Me.cboMoveTo)
        Me.Controls.Add(Me.lblMoveTo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(352, 192)
        Me.Name = "frmDeleteReassign"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Move"
        Me.ResumeLayout(False)

    End Sub

End Class
