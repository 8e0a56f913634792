Partial Class frmUDFDefinitionEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUDFDefinitionEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.gbDependency = New System.Windows.Forms.GroupBox()
        Me.cboAnswer = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblAnswer = New TELLERA.Common.Controls.Label()
        Me.cboDependentUpon = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDependentUpon = New TELLERA.Common.Controls.Label()
        Me.chkMultiSelect = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkMultiline = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlDefaultValue = New System.Windows.Forms.Panel()
        Me.txtDefaultValueNumeric = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtDefaultValue = New System.Windows.Forms.TextBox()
        Me.cboDefaultValue = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.calDefaultValue = New TELLERA.Common.Controls.CalendarDropDown()
        Me.gbRequiredType = New System.Windows.Forms.GroupBox()
        Me.chkRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.txtPromptText = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.chkDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCategory = New TELLERA.Common.Controls.Label()
        Me.txtSequence = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.chkInternal = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.cboParentType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.cboFieldType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.tabItems = New System.Windows.Forms.TabPage()
        Me.pnlItems = New System.Windows.Forms.Panel()
        Me.dgvItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlItemControls = New System.Windows.Forms.Panel()
        Me.btnDelete = New TELLERA.Common.Controls.Button()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbDependency.SuspendLayout()
        Me.pnlDefaultValue.SuspendLayout()
        Me.gbRequiredType.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.tabItems.SuspendLayout()
        Me.pnlItems.SuspendLayout()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlItemControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabItems)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(560, 412)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(493, 428)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(410, 428)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(378, 183)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 428)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 428)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.gbDependency)
        Me.tabDescription.Controls.Add(Me.chkMultiSelect)
        Me.tabDescription.Controls.Add(Me.chkMultiline)
        Me.tabDescription.Controls.Add(Me.pnlDefaultValue)
        Me.tabDescription.Controls.Add(Me.gbRequiredType)
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.cboCategory)
        Me.tabDescription.Controls.Add(Me.lblCategory)
        Me.tabDescription.Controls.Add(Me.txtSequence)
        Me.tabDescription.Controls.Add(Me.Label7)
        Me.tabDescription.Controls.Add(Me.chkInternal)
        Me.tabDescription.Controls.Add(Me.Label5)
        Me.tabDescription.Controls.Add(Me.cboParentType)
        Me.tabDescription.Controls.Add(Me.Label4)
        Me.tabDescription.Controls.Add(Me.cboFieldType)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(552, 386)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "User Defined Field"
        '
        'gbDependency
        '
        Me.gbDependency.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.gbDependency.Controls.Add(Me.cboAnswer)
        Me.gbDependency.Controls.Add(Me.lblAnswer)
        Me.gbDependency.Controls.Add(Me.cboDependentUpon)
        Me.gbDependency.Controls.Add(Me.lblDependentUpon)
        Me.gbDependency.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbDependency.Location = New System.Drawing.Point(4, 204)
        Me.gbDependency.Name = "gbDependency"
        Me.gbDependency.Size = New System.Drawing.Size(545, 47)
        Me.gbDependency.TabIndex = 23
        Me.gbDependency.TabStop = False
        Me.gbDependency.Text = "Dependency"
        '
        'cboAnswer
        '
        Me.cboAnswer.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.cboAnswer.DisplayMember = "Description"
        Me.cboAnswer.InitialValueIsNothing = False
        Me.cboAnswer.Location = New System.Drawing.Point(399, 17)
        Me.cboAnswer.Name = "cboAnswer"
        Me.cboAnswer.PreventDropDown = False
        Me.cboAnswer.SelectNothingFlag = False
        Me.cboAnswer.Size = New System.Drawing.Size(140, 21)
        Me.cboAnswer.TabIndex = 14
        Me.cboAnswer.Tag = "ParentTypeID"
        Me.cboAnswer.ValueMember = "ID"
        '
        'lblAnswer
        '
        Me.lblAnswer.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.lblAnswer.AutoEllipsis = True
        Me.lblAnswer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAnswer.HighlightBorder = False
        Me.lblAnswer.Location = New System.Drawing.Point(346, 17)
        Me.lblAnswer.Name = "lblAnswer"
        Me.lblAnswer.Size = New System.Drawing.Size(50, 20)
        Me.lblAnswer.TabIndex = 15
        Me.lblAnswer.Text = "Answer:"
        Me.lblAnswer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDependentUpon
        '
        Me.cboDependentUpon.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.cboDependentUpon.DisplayMember = "Description"
        Me.cboDependentUpon.InitialValueIsNothing = False
        Me.cboDependentUpon.Location = New System.Drawing.Point(134, 18)
        Me.cboDependentUpon.Name = "cboDependentUpon"
        Me.cboDependentUpon.PreventDropDown = False
        Me.cboDependentUpon.SelectNothingFlag = False
        Me.cboDependentUpon.Size = New System.Drawing.Size(200, 21)
        Me.cboDependentUpon.TabIndex = 12
        Me.cboDependentUpon.Tag = "ParentTypeID"
        Me.cboDependentUpon.ValueMember = "ID"
        '
        'lblDependentUpon
        '
        Me.lblDependentUpon.AutoEllipsis = True
        Me.lblDependentUpon.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDependentUpon.HighlightBorder = False
        Me.lblDependentUpon.Location = New System.Drawing.Point(3, 17)
        Me.lblDependentUpon.Name = "lblDependentUpon"
        Me.lblDependentUpon.Size = New System.Drawing.Size(120, 20)
        Me.lblDependentUpon.TabIndex = 13
        Me.lblDependentUpon.Text = "Dependent Upon:"
        Me.lblDependentUpon.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMultiSelect
        '
        Me.chkMultiSelect.AutoSize = True
        Me.chkMultiSelect.Location = New System.Drawing.Point(272, 39)
        Me.chkMultiSelect.Name = "chkMultiSelect"
        Me.chkMultiSelect.Size = New System.Drawing.Size(109, 17)
        Me.chkMultiSelect.TabIndex = 22
        Me.chkMultiSelect.Text = "Allow Multi-Select"
        Me.chkMultiSelect.UseVisualStyleBackColor = True
        '
        'chkMultiline
        '
        Me.chkMultiline.AutoSize = True
        Me.chkMultiline.Location = New System.Drawing.Point(272, 39)
        Me.chkMultiline.Name = "chkMultiline"
        Me.chkMultiline.Size = New System.Drawing.Size(64, 17)
        Me.chkMultiline.TabIndex = 2
        Me.chkMultiline.Text = "Multiline"
        Me.chkMultiline.UseVisualStyleBackColor = True
        '
        'pnlDefaultValue
        '
        Me.pnlDefaultValue.Controls.Add(Me.txtDefaultValueNumeric)
        Me.pnlDefaultValue.Controls.Add(Me.txtDefaultValue)
        Me.pnlDefaultValue.Controls.Add(Me.cboDefaultValue)
        Me.pnlDefaultValue.Controls.Add(Me.calDefaultValue)
        Me.pnlDefaultValue.Location = New System.Drawing.Point(138, 120)
        Me.pnlDefaultValue.Name = "pnlDefaultValue"
        Me.pnlDefaultValue.Size = New System.Drawing.Size(411, 25)
        Me.pnlDefaultValue.TabIndex = 5
        '
        'txtDefaultValueNumeric
        '
        Me.txtDefaultValueNumeric.DecimalPlaces = 0
        Me.txtDefaultValueNumeric.DefaultValue = 0R
        Me.txtDefaultValueNumeric.Location = New System.Drawing.Point(0, 1)
        Me.txtDefaultValueNumeric.MaximumValue = 999999999.0R
        Me.txtDefaultValueNumeric.MinimumValue = -999999999.0R
        Me.txtDefaultValueNumeric.Name = "txtDefaultValueNumeric"
        Me.txtDefaultValueNumeric.Nullable = True
        Me.txtDefaultValueNumeric.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtDefaultValueNumeric.Size = New System.Drawing.Size(68, 20)
        Me.txtDefaultValueNumeric.TabIndex = 4
        Me.txtDefaultValueNumeric.Value = -9999.0R
        '
        'txtDefaultValue
        '
        Me.txtDefaultValue.Location = New System.Drawing.Point(0, 1)
        Me.txtDefaultValue.Name = "txtDefaultValue"
        Me.txtDefaultValue.Size = New System.Drawing.Size(200, 20)
        Me.txtDefaultValue.TabIndex = 4
        Me.txtDefaultValue.Tag = "DefaultValue"
        '
        'cboDefaultValue
        '
        Me.cboDefaultValue.DisplayMember = "Description"
        Me.cboDefaultValue.InitialValueIsNothing = False
        Me.cboDefaultValue.Location = New System.Drawing.Point(0, 1)
        Me.cboDefaultValue.Name = "cboDefaultValue"
        Me.cboDefaultValue.PreventDropDown = False
        Me.cboDefaultValue.SelectNothingFlag = False
        Me.cboDefaultValue.Size = New System.Drawing.Size(200, 21)
        Me.cboDefaultValue.TabIndex = 4
        Me.cboDefaultValue.Tag = "DefaultValue"
        Me.cboDefaultValue.ValueMember = "ID"
        '
        'calDefaultValue
        '
        Me.calDefaultValue.BackColor = System.Drawing.SystemColors.Control
        Me.calDefaultValue.BuildingID = 0
        Me.calDefaultValue.DateFormat = Nothing
        Me.calDefaultValue.DateSelected = New Date(CType(0, Long))
        Me.calDefaultValue.Location = New System.Drawing.Point(0, 1)
        Me.calDefaultValue.Name = "calDefaultValue"
        Me.calDefaultValue.Size = New System.Drawing.Size(116, 20)
        Me.calDefaultValue.TabIndex = 4
        '
        'gbRequiredType
        '
        Me.gbRequiredType.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.gbRequiredType.Controls.Add(Me.chkRequired)
        Me.gbRequiredType.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbRequiredType.Location = New System.Drawing.Point(4, 254)
        Me.gbRequiredType.Name = "gbRequiredType"
        Me.gbRequiredType.Size = New System.Drawing.Size(545, 47)
        Me.gbRequiredType.TabIndex = 8
        Me.gbRequiredType.TabStop = False
        Me.gbRequiredType.Text = "Value"
        '
        'chkRequired
        '
        Me.chkRequired.AutoEllipsis = True
        Me.chkRequired.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRequired.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRequired.Location = New System.Drawing.Point(3, 17)
        Me.chkRequired.Name = "chkRequired"
        Me.chkRequired.Size = New System.Drawing.Size(220, 24)
        Me.chkRequired.TabIndex = 0
        Me.chkRequired.Text = "Required In Desktop Client:"
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.gbVirtual.Controls.Add(Me.Label6)
        Me.gbVirtual.Controls.Add(Me.txtPromptText)
        Me.gbVirtual.Controls.Add(Me.chkDisplayOnWeb)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(4, 304)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(545, 79)
        Me.gbVirtual.TabIndex = 9
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(3, 45)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 20)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Display Text:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPromptText
        '
        Me.txtPromptText.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtPromptText.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPromptText.Location = New System.Drawing.Point(134, 45)
        Me.txtPromptText.Name = "txtPromptText"
        Me.txtPromptText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtPromptText.Size = New System.Drawing.Size(406, 20)
        Me.txtPromptText.TabIndex = 1
        Me.txtPromptText.Tag = "PromptText"
        '
        'chkDisplayOnWeb
        '
        Me.chkDisplayOnWeb.AutoEllipsis = True
        Me.chkDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisplayOnWeb.Location = New System.Drawing.Point(3, 17)
        Me.chkDisplayOnWeb.Name = "chkDisplayOnWeb"
        Me.chkDisplayOnWeb.Size = New System.Drawing.Size(170, 24)
        Me.chkDisplayOnWeb.TabIndex = 0
        Me.chkDisplayOnWeb.Text = "Display to Everyday Users:"
        '
        'cboCategory
        '
        Me.cboCategory.DisplayMember = "Description"
        Me.cboCategory.InitialValueIsNothing = False
        Me.cboCategory.Location = New System.Drawing.Point(138, 93)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.PreventDropDown = False
        Me.cboCategory.SelectNothingFlag = False
        Me.cboCategory.Size = New System.Drawing.Size(200, 21)
        Me.cboCategory.TabIndex = 4
        Me.cboCategory.Tag = "CategoryID"
        Me.cboCategory.ValueMember = "ID"
        '
        'lblCategory
        '
        Me.lblCategory.AutoEllipsis = True
        Me.lblCategory.HighlightBorder = False
        Me.lblCategory.Location = New System.Drawing.Point(7, 92)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(120, 20)
        Me.lblCategory.TabIndex = 21
        Me.lblCategory.Text = "Category:"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSequence
        '
        Me.txtSequence.DecimalPlaces = 0
        Me.txtSequence.DefaultValue = 0R
        Me.txtSequence.Location = New System.Drawing.Point(138, 178)
        Me.txtSequence.MaximumValue = 999999.0R
        Me.txtSequence.MinimumValue = 0R
        Me.txtSequence.Name = "txtSequence"
        Me.txtSequence.Nullable = False
        Me.txtSequence.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtSequence.Size = New System.Drawing.Size(68, 20)
        Me.txtSequence.TabIndex = 7
        Me.txtSequence.Tag = "Sequence"
        Me.txtSequence.Text = "0"
        Me.txtSequence.Value = 0R
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(7, 178)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 20)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Sequence:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkInternal
        '
        Me.chkInternal.AutoEllipsis = True
        Me.chkInternal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternal.Location = New System.Drawing.Point(7, 148)
        Me.chkInternal.Name = "chkInternal"
        Me.chkInternal.Size = New System.Drawing.Size(146, 24)
        Me.chkInternal.TabIndex = 6
        Me.chkInternal.Text = "Internal:"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(7, 120)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Default Value:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboParentType
        '
        Me.cboParentType.DisplayMember = "Description"
        Me.cboParentType.InitialValueIsNothing = False
        Me.cboParentType.Location = New System.Drawing.Point(138, 65)
        Me.cboParentType.Name = "cboParentType"
        Me.cboParentType.PreventDropDown = False
        Me.cboParentType.SelectNothingFlag = False
        Me.cboParentType.Size = New System.Drawing.Size(128, 21)
        Me.cboParentType.TabIndex = 3
        Me.cboParentType.Tag = "ParentTypeID"
        Me.cboParentType.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(7, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Field Applies To:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFieldType
        '
        Me.cboFieldType.DisplayMember = "Description"
        Me.cboFieldType.InitialValueIsNothing = False
        Me.cboFieldType.Location = New System.Drawing.Point(138, 37)
        Me.cboFieldType.Name = "cboFieldType"
        Me.cboFieldType.PreventDropDown = False
        Me.cboFieldType.SelectNothingFlag = False
        Me.cboFieldType.Size = New System.Drawing.Size(128, 21)
        Me.cboFieldType.TabIndex = 1
        Me.cboFieldType.Tag = "FieldType"
        Me.cboFieldType.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(7, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Field Type:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(7, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Field Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtDescription.Location = New System.Drawing.Point(138, 9)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(329, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'tabItems
        '
        Me.tabItems.Controls.Add(Me.pnlItems)
        Me.tabItems.Location = New System.Drawing.Point(4, 22)
        Me.tabItems.Name = "tabItems"
        Me.tabItems.Size = New System.Drawing.Size(552, 386)
        Me.tabItems.TabIndex = 3
        Me.tabItems.Text = "Items"
        '
        'pnlItems
        '
        Me.pnlItems.Controls.Add(Me.dgvItems)
        Me.pnlItems.Controls.Add(Me.pnlItemControls)
        Me.pnlItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlItems.Location = New System.Drawing.Point(0, 0)
        Me.pnlItems.Name = "pnlItems"
        Me.pnlItems.Size = New System.Drawing.Size(552, 386)
        Me.pnlItems.TabIndex = 3
        '
        'dgvItems
        '
        Me.dgvItems.AllowUserToAddRows = False
        Me.dgvItems.AllowUserToDeleteRows = False
        Me.dgvItems.AllowUserToOrderColumns = True
        Me.dgvItems.AllowUserToResizeRows = False
        Me.dgvItems.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvItems.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvItems.CheckBoxes = False
        Me.dgvItems.ColorColumnWidth = 0!
        Me.dgvItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvItems.ColumnsSaved = False
        Me.dgvItems.ColumnsVisible = 2
        Me.dgvItems.DateColumns = CType(resources.GetObject("dgvItems.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DateFormat = Nothing
        Me.dgvItems.DecimalColumns = CType(resources.GetObject("dgvItems.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvItems.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvItems.FrozenColumns = CType(resources.GetObject("dgvItems.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.GroupBrowse = False
        Me.dgvItems.HiddenColumns = CType(resources.GetObject("dgvItems.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.IDColumn = 2
        Me.dgvItems.IgnoreSpecialColumns = False
        Me.dgvItems.Location = New System.Drawing.Point(0, 0)
        Me.dgvItems.MoneyColumns = CType(resources.GetObject("dgvItems.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.Name = "dgvItems"
        Me.dgvItems.Navigator = False
        Me.dgvItems.NavigatorNode = Nothing
        Me.dgvItems.Notifications = False
        Me.dgvItems.PercentColumns = CType(resources.GetObject("dgvItems.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.PickerName = Nothing
        Me.dgvItems.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvItems.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvItems.RowHeadersVisible = False
        Me.dgvItems.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvItems.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvItems.RowTemplate.Height = 19
        Me.dgvItems.SaveColumns = True
        Me.dgvItems.SelectFirstRow = False
        Me.dgvItems.SelectFirstRowValue = -9999
        Me.dgvItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvItems.Size = New System.Drawing.Size(466, 386)
        Me.dgvItems.StandardTab = True
        Me.dgvItems.SubduedColumns = CType(resources.GetObject("dgvItems.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TabIndex = 1
        Me.dgvItems.Tag = "Items"
        Me.dgvItems.TimeColumns = CType(resources.GetObject("dgvItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TimeFormat = Nothing
        Me.dgvItems.WeekdayColumns = CType(resources.GetObject("dgvItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlItemControls
        '
        Me.pnlItemControls.Controls.Add(Me.btnDelete)
        Me.pnlItemControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlItemControls.Location = New System.Drawing.Point(466, 0)
        Me.pnlItemControls.Name = "pnlItemControls"
        Me.pnlItemControls.Size = New System.Drawing.Size(86, 386)
        Me.pnlItemControls.TabIndex = 0
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(6, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "&Delete"
        '
        'frmUDFDefinitionEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(576, 454)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(592, 493)
        Me.Name = "frmUDFDefinitionEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "User Defined Field"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbDependency.ResumeLayout(False)
        Me.pnlDefaultValue.ResumeLayout(False)
        Me.pnlDefaultValue.PerformLayout()
        Me.gbRequiredType.ResumeLayout(False)
        Me.gbVirtual.ResumeLayout(False)
        Me.gbVirtual.PerformLayout()
        Me.tabItems.ResumeLayout(False)
        Me.pnlItems.ResumeLayout(False)
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlItemControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents cboFieldType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboParentType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDefaultValue As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtDefaultValue As System.Windows.Forms.TextBox
    Friend WithEvents tabItems As TabPage
    Friend WithEvents btnDelete As TELLERA.Common.Controls.Button
    Friend WithEvents calDefaultValue As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents txtDefaultValueNumeric As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkInternal As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkDisplayOnWeb As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents txtPromptText As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSequence As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents cboCategory As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblCategory As TELLERA.Common.Controls.Label
    Friend WithEvents pnlItems As Panel
    Friend WithEvents dgvItems As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlItemControls As Panel
    Friend WithEvents gbRequiredType As GroupBox
    Friend WithEvents pnlDefaultValue As Panel
    Friend WithEvents chkRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkMultiline As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkMultiSelect As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbDependency As GroupBox
    Friend WithEvents cboAnswer As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblAnswer As TELLERA.Common.Controls.Label
    Friend WithEvents cboDependentUpon As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDependentUpon As TELLERA.Common.Controls.Label
    Friend WithEvents gbVirtual As GroupBox
End Class
