Partial Class frmWebTranslationEdit

  Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

  Public Sub New(ByVal objWebTranslation As WebTranslation)
    MyBase.New(objWebTranslation)

    InitializeComponent()

  End Sub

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

  Friend WithEvents tabDescription As System.Windows.Forms.TabPage
  Friend WithEvents Label2 As TELLERA.Common.Controls.Label
  Friend WithEvents Label1 As TELLERA.Common.Controls.Label
  Friend WithEvents cboCulture As TELLERA.Common.Controls.ComboBox
  Friend WithEvents txtDescription As System.Windows.Forms.TextBox

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.tabDescription = New System.Windows.Forms.TabPage()
    Me.cboCulture = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label2 = New TELLERA.Common.Controls.Label()
    Me.Label1 = New TELLERA.Common.Controls.Label()
    Me.txtDescription = New System.Windows.Forms.TextBox()
    Me.tabItem.SuspendLayout()
    Me.tabDescription.SuspendLayout()
    Me.SuspendLayout()
    '
    'tabItem
    '
    Me.tabItem.Controls.Add(Me.tabDescription)
    Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
    Me.tabItem.Size = New System.Drawing.Size(386, 168)
    '
    'btnCancel
    '
    Me.btnCancel.Location = New System.Drawing.Point(319, 184)
    '
    'btnOK
    '
    Me.btnOK.Location = New System.Drawing.Point(236, 184)
    '
    'hlpHelpProvider
    '
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
    '
    'tabAudit
    '
    Me.tabAudit.Size = New System.Drawing.Size(378, 142)
    '
    'chkInactive
    '
    Me.chkInactive.Location = New System.Drawing.Point(8, 184)
    '
    'mnuCheckSpelling
    '
    Me.mnuCheckSpelling.Location = New System.Drawing.Point(164, 184)
    '
    'tabDescription
    '
    Me.tabDescription.Controls.Add(Me.cboCulture)
    Me.tabDescription.Controls.Add(Me.Label2)
    Me.tabDescription.Controls.Add(Me.Label1)
    Me.tabDescription.Controls.Add(Me.txtDescription)
    Me.tabDescription.Location = New System.Drawing.Point(4, 22)
    Me.tabDescription.Name = "tabDescription"
    Me.tabDescription.Size = New System.Drawing.Size(378, 142)
    Me.tabDescription.TabIndex = 2
    Me.tabDescription.Text = "Language Translation"
    '
    'cboCulture
    '
    Me.cboCulture.DisplayMember = "Description"
    Me.cboCulture.FormattingEnabled = True
    Me.cboCulture.InitialValueIsNothing = False
    Me.cboCulture.Location = New System.Drawing.Point(99, 34)
    Me.cboCulture.Name = "cboCulture"
    Me.cboCulture.PreventDropDown = False
    Me.cboCulture.SelectNothingFlag = False
    Me.cboCulture.Size = New System.Drawing.Size(241, 21)
    Me.cboCulture.TabIndex = 1
    Me.cboCulture.Tag = "Culture"
    Me.cboCulture.ValueMember = "ID"
    '
    'Label2
    '
    Me.Label2.AutoEllipsis = True
    Me.Label2.HighlightBorder = False
    Me.Label2.Location = New System.Drawing.Point(4, 36)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(88, 20)
    Me.Label2.TabIndex = 9
    Me.Label2.Text = "Language:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label1
    '
    Me.Label1.AutoEllipsis = True
    Me.Label1.HighlightBorder = False
    Me.Label1.Location = New System.Drawing.Point(4, 8)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(88, 20)
    Me.Label1.TabIndex = 8
    Me.Label1.Text = "Description:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtDescription
    '
    Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtDescription.Location = New System.Drawing.Point(98, 8)
    Me.txtDescription.Name = "txtDescription"
    Me.txtDescription.Size = New System.Drawing.Size(242, 20)
    Me.txtDescription.TabIndex = 0
    Me.txtDescription.Tag = "Description"
    '
    'frmWebTranslationEdit
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.ClientSize = New System.Drawing.Size(394, 211)
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(410, 247)
    Me.Name = "frmWebTranslationEdit"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.Text = "Language Translation"
    Me.tabItem.ResumeLayout(False)
    Me.tabDescription.ResumeLayout(False)
    Me.tabDescription.PerformLayout()
    Me.ResumeLayout(False)

  End Sub

#End Region

End Class
