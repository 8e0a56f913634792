<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettingEdit
    Inherits EditForm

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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettingEdit))
        Me.tabSetting = New System.Windows.Forms.TabPage()
        Me.pnlPassword = New System.Windows.Forms.Panel()
        Me.lblPasswordValueDescription = New TELLERA.Common.Controls.Label()
        Me.txtPasswordValue = New System.Windows.Forms.TextBox()
        Me.pnlColor = New System.Windows.Forms.Panel()
        Me.btnBrowseColor = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.lblColorValue = New TELLERA.Common.Controls.Label()
        Me.lblColorValueDescription = New TELLERA.Common.Controls.Label()
        Me.pnlSearch = New System.Windows.Forms.Panel()
        Me.lblSearchValueDescription = New TELLERA.Common.Controls.Label()
        Me.btnSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtSearchValue = New System.Windows.Forms.TextBox()
        Me.pnlComboBox = New System.Windows.Forms.Panel()
        Me.lblComboBoxValueDescription = New TELLERA.Common.Controls.Label()
        Me.cboValue = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlYesNo = New System.Windows.Forms.Panel()
        Me.lblYesNoValueDescription = New TELLERA.Common.Controls.Label()
        Me.rdoNo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoYes = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlTime = New System.Windows.Forms.Panel()
        Me.lblTimeValueDescription = New TELLERA.Common.Controls.Label()
        Me.timValue = New TELLERA.Common.Controls.TimeDropDown()
        Me.pnlDate = New System.Windows.Forms.Panel()
        Me.lblDateValueDescription = New TELLERA.Common.Controls.Label()
        Me.calValue = New TELLERA.Common.Controls.CalendarDropDown()
        Me.pnlNumber = New System.Windows.Forms.Panel()
        Me.lblNumberValueDescription = New TELLERA.Common.Controls.Label()
        Me.numValue = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlText = New System.Windows.Forms.Panel()
        Me.lblTextValueDescription = New TELLERA.Common.Controls.Label()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblSetting = New TELLERA.Common.Controls.Label()
        Me.clrDialog = New System.Windows.Forms.ColorDialog()
        Me.tabItem.SuspendLayout()
        Me.tabSetting.SuspendLayout()
        Me.pnlPassword.SuspendLayout()
        Me.pnlColor.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        Me.pnlComboBox.SuspendLayout()
        Me.pnlYesNo.SuspendLayout()
        Me.pnlTime.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        Me.pnlNumber.SuspendLayout()
        Me.pnlText.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabSetting)
        Me.tabItem.Size = New System.Drawing.Size(560, 294)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(493, 310)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(410, 310)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 310)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 310)
        '
        'tabSetting
        '
        Me.tabSetting.Controls.Add(Me.pnlPassword)
        Me.tabSetting.Controls.Add(Me.pnlColor)
        Me.tabSetting.Controls.Add(Me.pnlSearch)
        Me.tabSetting.Controls.Add(Me.pnlComboBox)
        Me.tabSetting.Controls.Add(Me.pnlYesNo)
        Me.tabSetting.Controls.Add(Me.pnlTime)
        Me.tabSetting.Controls.Add(Me.pnlDate)
        Me.tabSetting.Controls.Add(Me.pnlNumber)
        Me.tabSetting.Controls.Add(Me.pnlText)
        Me.tabSetting.Controls.Add(Me.Panel1)
        Me.tabSetting.Location = New System.Drawing.Point(4, 22)
        Me.tabSetting.Name = "tabSetting"
        Me.tabSetting.Size = New System.Drawing.Size(552, 268)
        Me.tabSetting.TabIndex = 0
        Me.tabSetting.Text = "Setting"
        Me.tabSetting.UseVisualStyleBackColor = True
        '
        'pnlPassword
        '
        Me.pnlPassword.Controls.Add(Me.lblPasswordValueDescription)
        Me.pnlPassword.Controls.Add(Me.txtPasswordValue)
        Me.pnlPassword.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPassword.Location = New System.Drawing.Point(0, 279)
        Me.pnlPassword.Name = "pnlPassword"
        Me.pnlPassword.Size = New System.Drawing.Size(552, 31)
        Me.pnlPassword.TabIndex = 9
        Me.pnlPassword.Visible = False
        '
        'lblPasswordValueDescription
        '
        Me.lblPasswordValueDescription.AutoEllipsis = True
        Me.lblPasswordValueDescription.AutoSize = True
        Me.lblPasswordValueDescription.HighlightBorder = False
        Me.lblPasswordValueDescription.Location = New System.Drawing.Point(308, 9)
        Me.lblPasswordValueDescription.Name = "lblPasswordValueDescription"
        Me.lblPasswordValueDescription.Size = New System.Drawing.Size(87, 13)
        Me.lblPasswordValueDescription.TabIndex = 1
        Me.lblPasswordValueDescription.Text = "ValueDescription"
        Me.lblPasswordValueDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPasswordValue
        '
        Me.txtPasswordValue.Location = New System.Drawing.Point(22, 6)
        Me.txtPasswordValue.Name = "txtPasswordValue"
        Me.txtPasswordValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPasswordValue.Size = New System.Drawing.Size(280, 20)
        Me.txtPasswordValue.TabIndex = 0
        '
        'pnlColor
        '
        Me.pnlColor.Controls.Add(Me.btnBrowseColor)
        Me.pnlColor.Controls.Add(Me.lblColorValue)
        Me.pnlColor.Controls.Add(Me.lblColorValueDescription)
        Me.pnlColor.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlColor.Location = New System.Drawing.Point(0, 248)
        Me.pnlColor.Name = "pnlColor"
        Me.pnlColor.Size = New System.Drawing.Size(552, 31)
        Me.pnlColor.TabIndex = 8
        Me.pnlColor.Visible = False
        '
        'btnBrowseColor
        '
        Me.btnBrowseColor.ForeColor = System.Drawing.SystemColors.Control
        Me.btnBrowseColor.Image = CType(resources.GetObject("btnBrowseColor.Image"), System.Drawing.Image)
        Me.btnBrowseColor.Location = New System.Drawing.Point(186, 4)
        Me.btnBrowseColor.Name = "btnBrowseColor"
        Me.btnBrowseColor.Size = New System.Drawing.Size(24, 22)
        Me.btnBrowseColor.TabIndex = 3
        Me.btnBrowseColor.UseVisualStyleBackColor = True
        '
        'lblColorValue
        '
        Me.lblColorValue.AutoEllipsis = True
        Me.lblColorValue.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblColorValue.HighlightBorder = False
        Me.lblColorValue.Location = New System.Drawing.Point(22, 5)
        Me.lblColorValue.Name = "lblColorValue"
        Me.lblColorValue.Size = New System.Drawing.Size(158, 20)
        Me.lblColorValue.TabIndex = 2
        Me.lblColorValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblColorValueDescription
        '
        Me.lblColorValueDescription.AutoEllipsis = True
        Me.lblColorValueDescription.AutoSize = True
        Me.lblColorValueDescription.HighlightBorder = False
        Me.lblColorValueDescription.Location = New System.Drawing.Point(215, 9)
        Me.lblColorValueDescription.Name = "lblColorValueDescription"
        Me.lblColorValueDescription.Size = New System.Drawing.Size(87, 13)
        Me.lblColorValueDescription.TabIndex = 1
        Me.lblColorValueDescription.Text = "ValueDescription"
        Me.lblColorValueDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.lblSearchValueDescription)
        Me.pnlSearch.Controls.Add(Me.btnSearch)
        Me.pnlSearch.Controls.Add(Me.txtSearchValue)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearch.Location = New System.Drawing.Point(0, 217)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(552, 31)
        Me.pnlSearch.TabIndex = 6
        Me.pnlSearch.Visible = False
        '
        'lblSearchValueDescription
        '
        Me.lblSearchValueDescription.AutoEllipsis = True
        Me.lblSearchValueDescription.AutoSize = True
        Me.lblSearchValueDescription.HighlightBorder = False
        Me.lblSearchValueDescription.Location = New System.Drawing.Point(338, 10)
        Me.lblSearchValueDescription.Name = "lblSearchValueDescription"
        Me.lblSearchValueDescription.Size = New System.Drawing.Size(87, 13)
        Me.lblSearchValueDescription.TabIndex = 3
        Me.lblSearchValueDescription.Text = "ValueDescription"
        Me.lblSearchValueDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnSearch
        '
        Me.btnSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearch.Image = CType(resources.GetObject("btnSearch.Image"), System.Drawing.Image)
        Me.btnSearch.Location = New System.Drawing.Point(308, 5)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtSearchValue
        '
        Me.txtSearchValue.Location = New System.Drawing.Point(22, 6)
        Me.txtSearchValue.Name = "txtSearchValue"
        Me.txtSearchValue.ReadOnly = True
        Me.txtSearchValue.Size = New System.Drawing.Size(280, 20)
        Me.txtSearchValue.TabIndex = 1
        '
        'pnlComboBox
        '
        Me.pnlComboBox.Controls.Add(Me.lblComboBoxValueDescription)
        Me.pnlComboBox.Controls.Add(Me.cboValue)
        Me.pnlComboBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlComboBox.Location = New System.Drawing.Point(0, 186)
        Me.pnlComboBox.Name = "pnlComboBox"
        Me.pnlComboBox.Size = New System.Drawing.Size(552, 31)
        Me.pnlComboBox.TabIndex = 5
        Me.pnlComboBox.Visible = False
        '
        'lblComboBoxValueDescription
        '
        Me.lblComboBoxValueDescription.AutoEllipsis = True
        Me.lblComboBoxValueDescription.AutoSize = True
        Me.lblComboBoxValueDescription.HighlightBorder = False
        Me.lblComboBoxValueDescription.Location = New System.Drawing.Point(308, 9)
        Me.lblComboBoxValueDescription.Name = "lblComboBoxValueDescription"
        Me.lblComboBoxValueDescription.Size = New System.Drawing.Size(87, 13)
        Me.lblComboBoxValueDescription.TabIndex = 2
        Me.lblComboBoxValueDescription.Text = "ValueDescription"
        Me.lblComboBoxValueDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboValue
        '
        Me.cboValue.DisplayMember = "Description"
        Me.cboValue.FormattingEnabled = True
        Me.cboValue.InitialValueIsNothing = False
        Me.cboValue.Location = New System.Drawing.Point(22, 6)
        Me.cboValue.Name = "cboValue"
        Me.cboValue.PreventDropDown = False
        Me.cboValue.SelectNothingFlag = False
        Me.cboValue.Size = New System.Drawing.Size(280, 21)
        Me.cboValue.TabIndex = 0
        Me.cboValue.ValueMember = "ID"
        '
        'pnlYesNo
        '
        Me.pnlYesNo.Controls.Add(Me.lblYesNoValueDescription)
        Me.pnlYesNo.Controls.Add(Me.rdoNo)
        Me.pnlYesNo.Controls.Add(Me.rdoYes)
        Me.pnlYesNo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlYesNo.Location = New System.Drawing.Point(0, 155)
        Me.pnlYesNo.Name = "pnlYesNo"
        Me.pnlYesNo.Size = New System.Drawing.Size(552, 31)
        Me.pnlYesNo.TabIndex = 4
        Me.pnlYesNo.Visible = False
        '
        'lblYesNoValueDescription
        '
        Me.lblYesNoValueDescription.AutoEllipsis = True
        Me.lblYesNoValueDescription.AutoSize = True
        Me.lblYesNoValueDescription.HighlightBorder = False
        Me.lblYesNoValueDescription.Location = New System.Drawing.Point(215, 10)
        Me.lblYesNoValueDescription.Name = "lblYesNoValueDescription"
        Me.lblYesNoValueDescription.Size = New System.Drawing.Size(87, 13)
        Me.lblYesNoValueDescription.TabIndex = 2
        Me.lblYesNoValueDescription.Text = "ValueDescription"
        Me.lblYesNoValueDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoNo
        '
        Me.rdoNo.AutoSize = True
        Me.rdoNo.Location = New System.Drawing.Point(100, 6)
        Me.rdoNo.Name = "rdoNo"
        Me.rdoNo.Size = New System.Drawing.Size(39, 17)
        Me.rdoNo.TabIndex = 1
        Me.rdoNo.TabStop = True
        Me.rdoNo.Text = "No"
        Me.rdoNo.UseVisualStyleBackColor = True
        '
        'rdoYes
        '
        Me.rdoYes.AutoSize = True
        Me.rdoYes.Location = New System.Drawing.Point(22, 6)
        Me.rdoYes.Name = "rdoYes"
        Me.rdoYes.Size = New System.Drawing.Size(43, 17)
        Me.rdoYes.TabIndex = 0
        Me.rdoYes.TabStop = True
        Me.rdoYes.Text = "Yes"
        Me.rdoYes.UseVisualStyleBackColor = True
        '
        'pnlTime
        '
        Me.pnlTime.Controls.Add(Me.lblTimeValueDescription)
        Me.pnlTime.Controls.Add(Me.timValue)
        Me.pnlTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlTime.Location = New System.Drawing.Point(0, 124)
        Me.pnlTime.Name = "pnlTime"
        Me.pnlTime.Size = New System.Drawing.Size(552, 31)
        Me.pnlTime.TabIndex = 3
        Me.pnlTime.Visible = False
        '
        'lblTimeValueDescription
        '
        Me.lblTimeValueDescription.AutoEllipsis = True
        Me.lblTimeValueDescription.AutoSize = True
        Me.lblTimeValueDescription.HighlightBorder = False
        Me.lblTimeValueDescription.Location = New System.Drawing.Point(128, 9)
        Me.lblTimeValueDescription.Name = "lblTimeValueDescription"
        Me.lblTimeValueDescription.Size = New System.Drawing.Size(87, 13)
        Me.lblTimeValueDescription.TabIndex = 2
        Me.lblTimeValueDescription.Text = "ValueDescription"
        Me.lblTimeValueDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timValue
        '
        Me.timValue.BackColor = System.Drawing.SystemColors.Control
        Me.timValue.DefaultTime = New Date(CType(0, Long))
        Me.timValue.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timValue.Location = New System.Drawing.Point(22, 5)
        Me.timValue.LockTimeSelection = False
        Me.timValue.Name = "timValue"
        Me.timValue.Size = New System.Drawing.Size(100, 20)
        Me.timValue.TabIndex = 0
        Me.timValue.TimeFormat = "h:mm tt"
        Me.timValue.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.thirty
        Me.timValue.TimeSelected = New Date(CType(0, Long))
        '
        'pnlDate
        '
        Me.pnlDate.Controls.Add(Me.lblDateValueDescription)
        Me.pnlDate.Controls.Add(Me.calValue)
        Me.pnlDate.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDate.Location = New System.Drawing.Point(0, 93)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(552, 31)
        Me.pnlDate.TabIndex = 2
        Me.pnlDate.Visible = False
        '
        'lblDateValueDescription
        '
        Me.lblDateValueDescription.AutoEllipsis = True
        Me.lblDateValueDescription.AutoSize = True
        Me.lblDateValueDescription.HighlightBorder = False
        Me.lblDateValueDescription.Location = New System.Drawing.Point(149, 10)
        Me.lblDateValueDescription.Name = "lblDateValueDescription"
        Me.lblDateValueDescription.Size = New System.Drawing.Size(87, 13)
        Me.lblDateValueDescription.TabIndex = 2
        Me.lblDateValueDescription.Text = "ValueDescription"
        Me.lblDateValueDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calValue
        '
        Me.calValue.BackColor = System.Drawing.SystemColors.Control
        Me.calValue.BuildingID = 0
        Me.calValue.DateFormat = Nothing
        Me.calValue.DateSelected = New Date(CType(0, Long))
        Me.calValue.Location = New System.Drawing.Point(22, 6)
        Me.calValue.Name = "calValue"
        Me.calValue.Size = New System.Drawing.Size(121, 20)
        Me.calValue.TabIndex = 0
        '
        'pnlNumber
        '
        Me.pnlNumber.Controls.Add(Me.lblNumberValueDescription)
        Me.pnlNumber.Controls.Add(Me.numValue)
        Me.pnlNumber.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlNumber.Location = New System.Drawing.Point(0, 62)
        Me.pnlNumber.Name = "pnlNumber"
        Me.pnlNumber.Size = New System.Drawing.Size(552, 31)
        Me.pnlNumber.TabIndex = 1
        Me.pnlNumber.Visible = False
        '
        'lblNumberValueDescription
        '
        Me.lblNumberValueDescription.AutoEllipsis = True
        Me.lblNumberValueDescription.AutoSize = True
        Me.lblNumberValueDescription.HighlightBorder = False
        Me.lblNumberValueDescription.Location = New System.Drawing.Point(128, 9)
        Me.lblNumberValueDescription.Name = "lblNumberValueDescription"
        Me.lblNumberValueDescription.Size = New System.Drawing.Size(87, 13)
        Me.lblNumberValueDescription.TabIndex = 2
        Me.lblNumberValueDescription.Text = "ValueDescription"
        Me.lblNumberValueDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numValue
        '
        Me.numValue.DecimalPlaces = 0
        Me.numValue.DefaultValue = 0R
        Me.numValue.Location = New System.Drawing.Point(22, 6)
        Me.numValue.MaximumValue = 999999.0R
        Me.numValue.MinimumValue = 0R
        Me.numValue.Name = "numValue"
        Me.numValue.Nullable = False
        Me.numValue.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Standard
        Me.numValue.Size = New System.Drawing.Size(100, 20)
        Me.numValue.TabIndex = 0
        Me.numValue.Text = "0"
        Me.numValue.Value = 0R
        '
        'pnlText
        '
        Me.pnlText.Controls.Add(Me.lblTextValueDescription)
        Me.pnlText.Controls.Add(Me.txtValue)
        Me.pnlText.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlText.Location = New System.Drawing.Point(0, 31)
        Me.pnlText.Name = "pnlText"
        Me.pnlText.Size = New System.Drawing.Size(552, 31)
        Me.pnlText.TabIndex = 0
        Me.pnlText.Visible = False
        '
        'lblTextValueDescription
        '
        Me.lblTextValueDescription.AutoEllipsis = True
        Me.lblTextValueDescription.AutoSize = True
        Me.lblTextValueDescription.HighlightBorder = False
        Me.lblTextValueDescription.Location = New System.Drawing.Point(308, 9)
        Me.lblTextValueDescription.Name = "lblTextValueDescription"
        Me.lblTextValueDescription.Size = New System.Drawing.Size(87, 13)
        Me.lblTextValueDescription.TabIndex = 1
        Me.lblTextValueDescription.Text = "ValueDescription"
        Me.lblTextValueDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(22, 6)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(280, 20)
        Me.txtValue.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblSetting)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(552, 31)
        Me.Panel1.TabIndex = 7
        '
        'lblSetting
        '
        Me.lblSetting.AutoEllipsis = True
        Me.lblSetting.AutoSize = True
        Me.lblSetting.HighlightBorder = False
        Me.lblSetting.Location = New System.Drawing.Point(19, 10)
        Me.lblSetting.Name = "lblSetting"
        Me.lblSetting.Size = New System.Drawing.Size(43, 13)
        Me.lblSetting.TabIndex = 0
        Me.lblSetting.Text = "Setting:"
        Me.lblSetting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSettingEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(576, 336)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSettingEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Setting"
        Me.tabItem.ResumeLayout(False)
        Me.tabSetting.ResumeLayout(False)
        Me.pnlPassword.ResumeLayout(False)
        Me.pnlPassword.PerformLayout()
        Me.pnlColor.ResumeLayout(False)
        Me.pnlColor.PerformLayout()
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        Me.pnlComboBox.ResumeLayout(False)
        Me.pnlComboBox.PerformLayout()
        Me.pnlYesNo.ResumeLayout(False)
        Me.pnlYesNo.PerformLayout()
        Me.pnlTime.ResumeLayout(False)
        Me.pnlTime.PerformLayout()
        Me.pnlDate.ResumeLayout(False)
        Me.pnlDate.PerformLayout()
        Me.pnlNumber.ResumeLayout(False)
        Me.pnlNumber.PerformLayout()
        Me.pnlText.ResumeLayout(False)
        Me.pnlText.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabSetting As System.Windows.Forms.TabPage
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents pnlNumber As System.Windows.Forms.Panel
    Friend WithEvents pnlText As System.Windows.Forms.Panel
    Friend WithEvents pnlYesNo As System.Windows.Forms.Panel
    Friend WithEvents pnlTime As System.Windows.Forms.Panel
    Friend WithEvents pnlSearch As System.Windows.Forms.Panel
    Friend WithEvents pnlComboBox As System.Windows.Forms.Panel
    Friend WithEvents btnSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents txtSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents cboValue As TELLERA.Common.Controls.ComboBox
    Friend WithEvents rdoNo As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoYes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents timValue As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents calValue As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents numValue As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblSetting As TELLERA.Common.Controls.Label
    Friend WithEvents lblSearchValueDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblComboBoxValueDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblYesNoValueDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblTimeValueDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblDateValueDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblNumberValueDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblTextValueDescription As TELLERA.Common.Controls.Label
    Friend WithEvents pnlColor As System.Windows.Forms.Panel
    Friend WithEvents btnBrowseColor As TELLERA.Common.Controls.SearchButton
    Friend WithEvents lblColorValue As TELLERA.Common.Controls.Label
    Friend WithEvents lblColorValueDescription As TELLERA.Common.Controls.Label
    Friend WithEvents clrDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents pnlPassword As System.Windows.Forms.Panel
    Friend WithEvents lblPasswordValueDescription As TELLERA.Common.Controls.Label
    Friend WithEvents txtPasswordValue As System.Windows.Forms.TextBox
End Class
