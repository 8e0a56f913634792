Partial Class frmCategoryGroupEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As Windows.Forms.TextBox
    Friend WithEvents txtWebSequence As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents gbVirtual As Windows.Forms.GroupBox

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)

        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)

    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.txtWebSequence = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(394, 170)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(327, 186)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(244, 186)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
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
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(172, 186)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(386, 144)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Grouping"
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
        Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.Label6)
        Me.gbVirtual.Controls.Add(Me.txtWebSequence)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(3, 34)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(380, 107)
        Me.gbVirtual.TabIndex = 1
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(6, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(190, 20)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Everyday User Application Sequence:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWebSequence
        '
        Me.txtWebSequence.DecimalPlaces = 0
        Me.txtWebSequence.DefaultValue = 0.0R
        Me.txtWebSequence.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtWebSequence.Location = New System.Drawing.Point(200, 18)
        Me.txtWebSequence.MaximumValue = 999999R
        Me.txtWebSequence.MinimumValue = 0R
        Me.txtWebSequence.Name = "txtWebSequence"
        Me.txtWebSequence.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtWebSequence.Size = New System.Drawing.Size(64, 20)
        Me.txtWebSequence.TabIndex = 0
        Me.txtWebSequence.Tag = "WebSequence"
        Me.txtWebSequence.Text = "0"
        Me.txtWebSequence.Value = 0.0R
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(9, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(114, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Grouping:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
        Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(129, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(249, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'frmCategoryGroupEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(402, 213)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(410, 247)
        Me.Name = "frmCategoryGroupEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Category Grouping"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbVirtual.ResumeLayout(False)
        Me.gbVirtual.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
