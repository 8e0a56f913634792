<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHistoryView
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
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtField As System.Windows.Forms.TextBox
    Friend WithEvents txtOldValue As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNewValue As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDateChanged As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents txtChangedBy As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Me.components = New System.ComponentModel.Container()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtField = New System.Windows.Forms.TextBox()
        Me.txtOldValue = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtNewValue = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.txtDateChanged = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.txtChangedBy = New System.Windows.Forms.TextBox()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.btnClose.Location = New System.Drawing.Point(376, 232)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "&Close"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Field Name:"
        '
        'txtField
        '
        Me.txtField.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtField.Location = New System.Drawing.Point(112, 56)
        Me.txtField.Name = "txtField"
        Me.txtField.ReadOnly = True
        Me.txtField.Size = New System.Drawing.Size(336, 20)
        Me.txtField.TabIndex = 3
        Me.txtField.Text = ""
        '
        'txtOldValue
        '
        Me.txtOldValue.AcceptsReturn = True
        Me.txtOldValue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtOldValue.Location = New System.Drawing.Point(8, 108)
        Me.txtOldValue.Multiline = True
        Me.txtOldValue.Name = "txtOldValue"
        Me.txtOldValue.ReadOnly = True
        Me.txtOldValue.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtOldValue.Size = New System.Drawing.Size(192, 116)
        Me.txtOldValue.TabIndex = 4
        Me.txtOldValue.Text = ""
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 84)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Old Value:"
        '
        'txtNewValue
        '
        Me.txtNewValue.AcceptsReturn = True
        Me.txtNewValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewValue.Location = New System.Drawing.Point(224, 108)
        Me.txtNewValue.Multiline = True
        Me.txtNewValue.Name = "txtNewValue"
        Me.txtNewValue.ReadOnly = True
        Me.txtNewValue.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtNewValue.Size = New System.Drawing.Size(224, 116)
        Me.txtNewValue.TabIndex = 5
        Me.txtNewValue.Text = ""
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.Location = New System.Drawing.Point(224, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "New Value:"
        '
        'txtDateChanged
        '
        Me.txtDateChanged.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDateChanged.Location = New System.Drawing.Point(112, 8)
        Me.txtDateChanged.Name = "txtDateChanged"
        Me.txtDateChanged.ReadOnly = True
        Me.txtDateChanged.Size = New System.Drawing.Size(336, 20)
        Me.txtDateChanged.TabIndex = 1
        Me.txtDateChanged.Text = ""
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Date Changed:"
        '
        'txtChangedBy
        '
        Me.txtChangedBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChangedBy.Location = New System.Drawing.Point(112, 32)
        Me.txtChangedBy.Name = "txtChangedBy"
        Me.txtChangedBy.ReadOnly = True
        Me.txtChangedBy.Size = New System.Drawing.Size(336, 20)
        Me.txtChangedBy.TabIndex = 2
        Me.txtChangedBy.Text = ""
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Changed By:"
        '
        'frmHistoryView
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(456, 262)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtChangedBy)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtDateChanged)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNewValue)
        Me.Controls.Add(Me.txtOldValue)
        Me.Controls.Add(Me.txtField)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(464, 264)
        Me.Name = "frmHistoryView"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "History"
        Me.ResumeLayout(False)

    End Sub

End Class
