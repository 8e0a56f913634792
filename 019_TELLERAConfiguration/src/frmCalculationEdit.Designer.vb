Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls

Partial Class frmCalculationEdit
    Inherits EditForm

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents cboAccount As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtTaxRate As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtSequence As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtMinimumCharge As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkBase As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboCurrencySymbol As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents chkIncludeInTotal As TELLERA.Common.Controls.CheckBox
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.cboCurrencySymbol = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.chkIncludeInTotal = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkBase = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtMinimumCharge = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtSequence = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtTaxRate = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.cboAccount = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabItem.SuspendLayout
        Me.tabDescription.SuspendLayout
        Me.SuspendLayout
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(476, 263)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(409, 279)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(326, 279)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, true)
        Me.tabAudit.Size = New System.Drawing.Size(408, 239)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 279)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(254, 279)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.cboCurrencySymbol)
        Me.tabDescription.Controls.Add(Me.Label13)
        Me.tabDescription.Controls.Add(Me.chkIncludeInTotal)
        Me.tabDescription.Controls.Add(Me.chkBase)
        Me.tabDescription.Controls.Add(Me.txtMinimumCharge)
        Me.tabDescription.Controls.Add(Me.txtSequence)
        Me.tabDescription.Controls.Add(Me.txtTaxRate)
        Me.tabDescription.Controls.Add(Me.cboAccount)
        Me.tabDescription.Controls.Add(Me.Label5)
        Me.tabDescription.Controls.Add(Me.Label4)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(468, 237)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Calculation"
        '
        'cboCurrencySymbol
        '
        Me.cboCurrencySymbol.DisplayMember = "Description"
        Me.cboCurrencySymbol.InitialValueIsNothing = false
        Me.cboCurrencySymbol.Location = New System.Drawing.Point(124, 63)
        Me.cboCurrencySymbol.Name = "cboCurrencySymbol"
        Me.cboCurrencySymbol.PreventDropDown = false
        Me.cboCurrencySymbol.SelectNothingFlag = false
        Me.cboCurrencySymbol.Size = New System.Drawing.Size(176, 21)
        Me.cboCurrencySymbol.TabIndex = 2
        Me.cboCurrencySymbol.Tag = "CurrencySymbolID"
        Me.cboCurrencySymbol.ValueMember = "ID"
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = true
        Me.Label13.HighlightBorder = false
        Me.Label13.Location = New System.Drawing.Point(4, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 20)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Currency:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIncludeInTotal
        '
        Me.chkIncludeInTotal.AutoEllipsis = true
        Me.chkIncludeInTotal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeInTotal.Location = New System.Drawing.Point(4, 202)
        Me.chkIncludeInTotal.Name = "chkIncludeInTotal"
        Me.chkIncludeInTotal.Size = New System.Drawing.Size(136, 24)
        Me.chkIncludeInTotal.TabIndex = 7
        Me.chkIncludeInTotal.Text = "Include In Total:"
        '
        'chkBase
        '
        Me.chkBase.AutoEllipsis = true
        Me.chkBase.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBase.Location = New System.Drawing.Point(4, 174)
        Me.chkBase.Name = "chkBase"
        Me.chkBase.Size = New System.Drawing.Size(136, 24)
        Me.chkBase.TabIndex = 6
        Me.chkBase.Text = "Base:"
        '
        'txtMinimumCharge
        '
        Me.txtMinimumCharge.DecimalPlaces = 2
        Me.txtMinimumCharge.DefaultValue = 0R
        Me.txtMinimumCharge.Location = New System.Drawing.Point(124, 146)
        Me.txtMinimumCharge.MaximumValue = 999999R
        Me.txtMinimumCharge.MinimumValue = 0R
        Me.txtMinimumCharge.Name = "txtMinimumCharge"
        Me.txtMinimumCharge.Nullable = false
        Me.txtMinimumCharge.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Money
        Me.txtMinimumCharge.Size = New System.Drawing.Size(72, 20)
        Me.txtMinimumCharge.TabIndex = 5
        Me.txtMinimumCharge.Tag = "CalcMinimumChg"
        Me.txtMinimumCharge.Text = "0"
        Me.txtMinimumCharge.Value = 0R
        '
        'txtSequence
        '
        Me.txtSequence.DecimalPlaces = 0
        Me.txtSequence.DefaultValue = 0R
        Me.txtSequence.Location = New System.Drawing.Point(124, 118)
        Me.txtSequence.MaximumValue = 32000R
        Me.txtSequence.MinimumValue = 0R
        Me.txtSequence.Name = "txtSequence"
        Me.txtSequence.Nullable = false
        Me.txtSequence.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtSequence.Size = New System.Drawing.Size(72, 20)
        Me.txtSequence.TabIndex = 4
        Me.txtSequence.Tag = "CalcSeq"
        Me.txtSequence.Text = "0"
        Me.txtSequence.Value = 0R
        '
        'txtTaxRate
        '
        Me.txtTaxRate.DecimalPlaces = 4
        Me.txtTaxRate.DefaultValue = 0R
        Me.txtTaxRate.Location = New System.Drawing.Point(124, 90)
        Me.txtTaxRate.MaximumValue = 100R
        Me.txtTaxRate.MinimumValue = -100R
        Me.txtTaxRate.Name = "txtTaxRate"
        Me.txtTaxRate.Nullable = false
        Me.txtTaxRate.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Percent
        Me.txtTaxRate.Size = New System.Drawing.Size(72, 20)
        Me.txtTaxRate.TabIndex = 3
        Me.txtTaxRate.Tag = "TaxRate"
        Me.txtTaxRate.Text = "0"
        Me.txtTaxRate.Value = 0R
        '
        'cboAccount
        '
        Me.cboAccount.DisplayMember = "Description"
        Me.cboAccount.InitialValueIsNothing = false
        Me.cboAccount.Location = New System.Drawing.Point(124, 36)
        Me.cboAccount.Name = "cboAccount"
        Me.cboAccount.PreventDropDown = false
        Me.cboAccount.SelectNothingFlag = false
        Me.cboAccount.Size = New System.Drawing.Size(176, 21)
        Me.cboAccount.TabIndex = 1
        Me.cboAccount.Tag = "AccountID"
        Me.cboAccount.ValueMember = "ID"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = true
        Me.Label5.HighlightBorder = false
        Me.Label5.Location = New System.Drawing.Point(4, 146)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.TabIndex = 14
        Me.Label5.Text = "Minimum Charge:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = true
        Me.Label4.HighlightBorder = false
        Me.Label4.Location = New System.Drawing.Point(4, 118)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Sequence:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = true
        Me.Label3.HighlightBorder = false
        Me.Label3.Location = New System.Drawing.Point(4, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "Rate:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = true
        Me.Label2.HighlightBorder = false
        Me.Label2.Location = New System.Drawing.Point(4, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Account:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = true
        Me.Label1.HighlightBorder = false
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Calculation:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(124, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(331, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'frmCalculationEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.ClientSize = New System.Drawing.Size(492, 306)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(508, 344)
        Me.Name = "frmCalculationEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, true)
        Me.ShowInActiveCheckBox = true
        Me.Text = "Calculation"
        Me.tabItem.ResumeLayout(false)
        Me.tabDescription.ResumeLayout(false)
        Me.tabDescription.PerformLayout
        Me.ResumeLayout(false)

End Sub
End Class
