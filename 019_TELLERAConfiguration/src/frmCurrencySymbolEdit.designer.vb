<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCurrencySymbolEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents txtSymbol As System.Windows.Forms.TextBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.chkTrailingSymbol = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.lblSample = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.txtSymbol = New System.Windows.Forms.TextBox
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(382, 170)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(315, 186)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(232, 186)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(378, 142)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 186)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(160, 186)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.chkTrailingSymbol)
        Me.tabDescription.Controls.Add(Me.Label6)
        Me.tabDescription.Controls.Add(Me.lblSample)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtSymbol)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(374, 144)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Currency"
        '
        'chkTrailingSymbol
        '
        Me.chkTrailingSymbol.AutoEllipsis = True
        Me.chkTrailingSymbol.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTrailingSymbol.Location = New System.Drawing.Point(4, 65)
        Me.chkTrailingSymbol.Name = "chkTrailingSymbol"
        Me.chkTrailingSymbol.Size = New System.Drawing.Size(109, 24)
        Me.chkTrailingSymbol.TabIndex = 2
        Me.chkTrailingSymbol.Text = "Trailing Symbol:"
        Me.chkTrailingSymbol.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(5, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 20)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Sample:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSample
        '
        Me.lblSample.AutoEllipsis = True
        Me.lblSample.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSample.HighlightBorder = False
        Me.lblSample.Location = New System.Drawing.Point(96, 92)
        Me.lblSample.Name = "lblSample"
        Me.lblSample.Size = New System.Drawing.Size(221, 20)
        Me.lblSample.TabIndex = 3
        Me.lblSample.Text = "$100 USD"
        Me.lblSample.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(5, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Symbol:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSymbol
        '
        Me.txtSymbol.Location = New System.Drawing.Point(99, 39)
        Me.txtSymbol.Name = "txtSymbol"
        Me.txtSymbol.Size = New System.Drawing.Size(95, 20)
        Me.txtSymbol.TabIndex = 1
        Me.txtSymbol.Tag = "LeadingSymbol"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(5, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 20)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Description:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(99, 13)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(261, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'frmCurrencySymbolEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(398, 213)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(410, 247)
        Me.Name = "frmCurrencySymbolEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Currency"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label6 As Common.Controls.Label
    Friend WithEvents lblSample As Common.Controls.Label
    Friend WithEvents chkTrailingSymbol As Common.Controls.CheckBox
    Friend WithEvents Label2 As Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
End Class
