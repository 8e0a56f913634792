Imports TELLERA.Common.Controls

Partial Class frmCategoryEdit
    Inherits TELLERA.Common.BaseObjects.EditForm


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCategoryEdit))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.pnlCategory = New System.Windows.Forms.Panel()
        Me.chkVisitor = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlBEOColumn = New System.Windows.Forms.Panel()
        Me.rdoBEOColumn2 = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoBEOColumn1 = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.cboCurrencySymbol = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.chkExcludeFromServicesIndicator = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboDefaultState = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDefaultState = New TELLERA.Common.Controls.Label()
        Me.chkUseStates = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlExternalService = New System.Windows.Forms.Panel()
        Me.chkExternalService = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboExternalProvider = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.chkUseProductionItems = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboDefaultQuantityType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDefaultQuantityType = New TELLERA.Common.Controls.Label()
        Me.chkAllowNotesEdit = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboDefaultTimeInUseMethod = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDefaultTimeInUseMethod = New TELLERA.Common.Controls.Label()
        Me.chkAllBuildings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboDefaultService = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtPrintSequence = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboCategoryType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.chkAllowWeekendAdd = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.numMinAmount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkPONumberRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblWebSequence = New TELLERA.Common.Controls.Label()
        Me.numWebSequence = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkBillingReferenceRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblCutOffHours = New TELLERA.Common.Controls.Label()
        Me.chkDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.numCutOffHours = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkExpandGroupings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlCutOffTime = New System.Windows.Forms.Panel()
        Me.timCutOffTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.lblCutOffDays = New TELLERA.Common.Controls.Label()
        Me.numCutOffDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkUseCutOff = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblQuickModeQuantity = New TELLERA.Common.Controls.Label()
        Me.chkExpressCheckout = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboDefaultQuantity = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.tabCalculations = New System.Windows.Forms.TabPage()
        Me.pikCalculations = New TELLERA.Common.Controls.Picker()
        Me.tabBuildings = New System.Windows.Forms.TabPage()
        Me.pikBuildings = New TELLERA.Common.Controls.Picker()
        Me.tabProvider = New System.Windows.Forms.TabPage()
        Me.chkInternational = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblCityStateZip = New TELLERA.Common.Controls.Label()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.txtProviderName = New System.Windows.Forms.TextBox()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.tabRequiredFields = New System.Windows.Forms.TabPage()
        Me.pikRequiredFields = New TELLERA.Common.Controls.Picker()
        Me.tabStates = New System.Windows.Forms.TabPage()
        Me.pnlItems = New System.Windows.Forms.Panel()
        Me.dgvStates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlStateControls = New System.Windows.Forms.Panel()
        Me.btnClearColor = New TELLERA.Common.Controls.Button()
        Me.btnSetColor = New TELLERA.Common.Controls.Button()
        Me.btnDelete = New TELLERA.Common.Controls.Button()
        Me.clrState = New System.Windows.Forms.ColorDialog()
        Me.tabTermsAndConditions = New System.Windows.Forms.TabPage()
        Me.txtHTML = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor()
        Me.txtPlainText = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.rdoHTML = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoPlainText = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.tabVirtual = New System.Windows.Forms.TabPage()
        Me.pnlVirtual = New System.Windows.Forms.Panel()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlCategory.SuspendLayout()
        Me.pnlBEOColumn.SuspendLayout()
        Me.pnlExternalService.SuspendLayout()
        Me.pnlCutOffTime.SuspendLayout()
        Me.tabCalculations.SuspendLayout()
        Me.tabBuildings.SuspendLayout()
        Me.tabProvider.SuspendLayout()
        Me.tabRequiredFields.SuspendLayout()
        Me.tabStates.SuspendLayout()
        Me.pnlItems.SuspendLayout()
        CType(Me.dgvStates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlStateControls.SuspendLayout()
        Me.tabTermsAndConditions.SuspendLayout()
        Me.txtHTML.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tabVirtual.SuspendLayout()
        Me.pnlVirtual.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabVirtual)
        Me.tabItem.Controls.Add(Me.tabCalculations)
        Me.tabItem.Controls.Add(Me.tabBuildings)
        Me.tabItem.Controls.Add(Me.tabProvider)
        Me.tabItem.Controls.Add(Me.tabRequiredFields)
        Me.tabItem.Controls.Add(Me.tabStates)
        Me.tabItem.Controls.Add(Me.tabTermsAndConditions)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Location = New System.Drawing.Point(8, 10)
        Me.tabItem.Size = New System.Drawing.Size(584, 443)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(517, 461)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(434, 461)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(480, 334)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 461)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(362, 461)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.pnlCategory)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(576, 417)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Category"
        '
        'pnlCategory
        '
        Me.pnlCategory.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCategory.Controls.Add(Me.chkVisitor)
        Me.pnlCategory.Controls.Add(Me.pnlBEOColumn)
        Me.pnlCategory.Controls.Add(Me.Label14)
        Me.pnlCategory.Controls.Add(Me.cboCurrencySymbol)
        Me.pnlCategory.Controls.Add(Me.Label13)
        Me.pnlCategory.Controls.Add(Me.chkExcludeFromServicesIndicator)
        Me.pnlCategory.Controls.Add(Me.cboDefaultState)
        Me.pnlCategory.Controls.Add(Me.lblDefaultState)
        Me.pnlCategory.Controls.Add(Me.chkUseStates)
        Me.pnlCategory.Controls.Add(Me.pnlExternalService)
        Me.pnlCategory.Controls.Add(Me.chkUseProductionItems)
        Me.pnlCategory.Controls.Add(Me.cboDefaultQuantityType)
        Me.pnlCategory.Controls.Add(Me.lblDefaultQuantityType)
        Me.pnlCategory.Controls.Add(Me.chkAllowNotesEdit)
        Me.pnlCategory.Controls.Add(Me.cboDefaultTimeInUseMethod)
        Me.pnlCategory.Controls.Add(Me.lblDefaultTimeInUseMethod)
        Me.pnlCategory.Controls.Add(Me.chkAllBuildings)
        Me.pnlCategory.Controls.Add(Me.cboDefaultService)
        Me.pnlCategory.Controls.Add(Me.txtPrintSequence)
        Me.pnlCategory.Controls.Add(Me.Label4)
        Me.pnlCategory.Controls.Add(Me.Label3)
        Me.pnlCategory.Controls.Add(Me.Label2)
        Me.pnlCategory.Controls.Add(Me.cboCategoryType)
        Me.pnlCategory.Location = New System.Drawing.Point(4, 36)
        Me.pnlCategory.Name = "pnlCategory"
        Me.pnlCategory.Size = New System.Drawing.Size(564, 370)
        Me.pnlCategory.TabIndex = 1
        '
        'chkVisitor
        '
        Me.chkVisitor.AutoEllipsis = True
        Me.chkVisitor.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisitor.Location = New System.Drawing.Point(6, 343)
        Me.chkVisitor.Name = "chkVisitor"
        Me.chkVisitor.Size = New System.Drawing.Size(183, 24)
        Me.chkVisitor.TabIndex = 14
        Me.chkVisitor.Text = "Attendees Are Visitors:"
        '
        'pnlBEOColumn
        '
        Me.pnlBEOColumn.Controls.Add(Me.rdoBEOColumn2)
        Me.pnlBEOColumn.Controls.Add(Me.rdoBEOColumn1)
        Me.pnlBEOColumn.Location = New System.Drawing.Point(172, 289)
        Me.pnlBEOColumn.Name = "pnlBEOColumn"
        Me.pnlBEOColumn.Size = New System.Drawing.Size(389, 27)
        Me.pnlBEOColumn.TabIndex = 12
        '
        'rdoBEOColumn2
        '
        Me.rdoBEOColumn2.AutoSize = True
        Me.rdoBEOColumn2.Location = New System.Drawing.Point(94, 3)
        Me.rdoBEOColumn2.Name = "rdoBEOColumn2"
        Me.rdoBEOColumn2.Size = New System.Drawing.Size(69, 17)
        Me.rdoBEOColumn2.TabIndex = 1
        Me.rdoBEOColumn2.Text = "Column 2"
        Me.rdoBEOColumn2.UseVisualStyleBackColor = True
        '
        'rdoBEOColumn1
        '
        Me.rdoBEOColumn1.AutoSize = True
        Me.rdoBEOColumn1.Checked = True
        Me.rdoBEOColumn1.Location = New System.Drawing.Point(2, 3)
        Me.rdoBEOColumn1.Name = "rdoBEOColumn1"
        Me.rdoBEOColumn1.Size = New System.Drawing.Size(69, 17)
        Me.rdoBEOColumn1.TabIndex = 0
        Me.rdoBEOColumn1.TabStop = True
        Me.rdoBEOColumn1.Text = "Column 1"
        Me.rdoBEOColumn1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(6, 289)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(163, 20)
        Me.Label14.TabIndex = 21
        Me.Label14.Text = "BEO Column:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCurrencySymbol
        '
        Me.cboCurrencySymbol.DisplayMember = "Description"
        Me.cboCurrencySymbol.InitialValueIsNothing = False
        Me.cboCurrencySymbol.Location = New System.Drawing.Point(174, 137)
        Me.cboCurrencySymbol.Name = "cboCurrencySymbol"
        Me.cboCurrencySymbol.PreventDropDown = False
        Me.cboCurrencySymbol.SelectNothingFlag = False
        Me.cboCurrencySymbol.Size = New System.Drawing.Size(176, 21)
        Me.cboCurrencySymbol.TabIndex = 5
        Me.cboCurrencySymbol.Tag = "CurrencySymbolID"
        Me.cboCurrencySymbol.ValueMember = "ID"
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(6, 137)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 20)
        Me.Label13.TabIndex = 19
        Me.Label13.Text = "Currency:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkExcludeFromServicesIndicator
        '
        Me.chkExcludeFromServicesIndicator.AutoEllipsis = True
        Me.chkExcludeFromServicesIndicator.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExcludeFromServicesIndicator.Location = New System.Drawing.Point(6, 212)
        Me.chkExcludeFromServicesIndicator.Name = "chkExcludeFromServicesIndicator"
        Me.chkExcludeFromServicesIndicator.Size = New System.Drawing.Size(183, 24)
        Me.chkExcludeFromServicesIndicator.TabIndex = 8
        Me.chkExcludeFromServicesIndicator.Text = "Exclude From Services Indicator:"
        '
        'cboDefaultState
        '
        Me.cboDefaultState.DisplayMember = "Description"
        Me.cboDefaultState.Enabled = False
        Me.cboDefaultState.InitialValueIsNothing = False
        Me.cboDefaultState.Location = New System.Drawing.Point(278, 264)
        Me.cboDefaultState.Name = "cboDefaultState"
        Me.cboDefaultState.PreventDropDown = False
        Me.cboDefaultState.SelectNothingFlag = False
        Me.cboDefaultState.Size = New System.Drawing.Size(176, 21)
        Me.cboDefaultState.TabIndex = 11
        Me.cboDefaultState.Tag = "DefaultStateID"
        Me.cboDefaultState.ValueMember = "ID"
        '
        'lblDefaultState
        '
        Me.lblDefaultState.AutoEllipsis = True
        Me.lblDefaultState.HighlightBorder = False
        Me.lblDefaultState.Location = New System.Drawing.Point(218, 264)
        Me.lblDefaultState.Name = "lblDefaultState"
        Me.lblDefaultState.Size = New System.Drawing.Size(60, 20)
        Me.lblDefaultState.TabIndex = 17
        Me.lblDefaultState.Text = "Default:"
        Me.lblDefaultState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseStates
        '
        Me.chkUseStates.AutoEllipsis = True
        Me.chkUseStates.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseStates.Location = New System.Drawing.Point(6, 262)
        Me.chkUseStates.Name = "chkUseStates"
        Me.chkUseStates.Size = New System.Drawing.Size(183, 24)
        Me.chkUseStates.TabIndex = 10
        Me.chkUseStates.Text = "Use States:"
        '
        'pnlExternalService
        '
        Me.pnlExternalService.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlExternalService.Controls.Add(Me.chkExternalService)
        Me.pnlExternalService.Controls.Add(Me.cboExternalProvider)
        Me.pnlExternalService.Controls.Add(Me.Label9)
        Me.pnlExternalService.Location = New System.Drawing.Point(3, 319)
        Me.pnlExternalService.Name = "pnlExternalService"
        Me.pnlExternalService.Size = New System.Drawing.Size(558, 23)
        Me.pnlExternalService.TabIndex = 13
        Me.pnlExternalService.Visible = False
        '
        'chkExternalService
        '
        Me.chkExternalService.AutoEllipsis = True
        Me.chkExternalService.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExternalService.Location = New System.Drawing.Point(3, -1)
        Me.chkExternalService.Name = "chkExternalService"
        Me.chkExternalService.Size = New System.Drawing.Size(183, 24)
        Me.chkExternalService.TabIndex = 0
        Me.chkExternalService.Text = "External Service:"
        '
        'cboExternalProvider
        '
        Me.cboExternalProvider.DisplayMember = "Description"
        Me.cboExternalProvider.Enabled = False
        Me.cboExternalProvider.InitialValueIsNothing = False
        Me.cboExternalProvider.Location = New System.Drawing.Point(275, 0)
        Me.cboExternalProvider.Name = "cboExternalProvider"
        Me.cboExternalProvider.PreventDropDown = False
        Me.cboExternalProvider.SelectNothingFlag = False
        Me.cboExternalProvider.Size = New System.Drawing.Size(176, 21)
        Me.cboExternalProvider.TabIndex = 1
        Me.cboExternalProvider.Tag = "ExternalProvider"
        Me.cboExternalProvider.ValueMember = "ID"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(215, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 20)
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Provider:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUseProductionItems
        '
        Me.chkUseProductionItems.AutoEllipsis = True
        Me.chkUseProductionItems.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseProductionItems.Location = New System.Drawing.Point(6, 236)
        Me.chkUseProductionItems.Name = "chkUseProductionItems"
        Me.chkUseProductionItems.Size = New System.Drawing.Size(183, 24)
        Me.chkUseProductionItems.TabIndex = 9
        Me.chkUseProductionItems.Text = "Use Production Items:"
        '
        'cboDefaultQuantityType
        '
        Me.cboDefaultQuantityType.DisplayMember = "Description"
        Me.cboDefaultQuantityType.InitialValueIsNothing = False
        Me.cboDefaultQuantityType.Location = New System.Drawing.Point(174, 110)
        Me.cboDefaultQuantityType.Name = "cboDefaultQuantityType"
        Me.cboDefaultQuantityType.PreventDropDown = False
        Me.cboDefaultQuantityType.SelectNothingFlag = False
        Me.cboDefaultQuantityType.Size = New System.Drawing.Size(176, 21)
        Me.cboDefaultQuantityType.TabIndex = 4
        Me.cboDefaultQuantityType.Tag = "DefaultQuantityType"
        Me.cboDefaultQuantityType.ValueMember = "ID"
        '
        'lblDefaultQuantityType
        '
        Me.lblDefaultQuantityType.AutoEllipsis = True
        Me.lblDefaultQuantityType.HighlightBorder = False
        Me.lblDefaultQuantityType.Location = New System.Drawing.Point(6, 110)
        Me.lblDefaultQuantityType.Name = "lblDefaultQuantityType"
        Me.lblDefaultQuantityType.Size = New System.Drawing.Size(168, 20)
        Me.lblDefaultQuantityType.TabIndex = 13
        Me.lblDefaultQuantityType.Text = "Default Quantity:"
        Me.lblDefaultQuantityType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAllowNotesEdit
        '
        Me.chkAllowNotesEdit.AutoEllipsis = True
        Me.chkAllowNotesEdit.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllowNotesEdit.Location = New System.Drawing.Point(6, 187)
        Me.chkAllowNotesEdit.Name = "chkAllowNotesEdit"
        Me.chkAllowNotesEdit.Size = New System.Drawing.Size(183, 24)
        Me.chkAllowNotesEdit.TabIndex = 7
        Me.chkAllowNotesEdit.Text = "Allow Resource Notes Edit:"
        '
        'cboDefaultTimeInUseMethod
        '
        Me.cboDefaultTimeInUseMethod.DisplayMember = "Description"
        Me.cboDefaultTimeInUseMethod.InitialValueIsNothing = False
        Me.cboDefaultTimeInUseMethod.Location = New System.Drawing.Point(174, 83)
        Me.cboDefaultTimeInUseMethod.Name = "cboDefaultTimeInUseMethod"
        Me.cboDefaultTimeInUseMethod.PreventDropDown = False
        Me.cboDefaultTimeInUseMethod.SelectNothingFlag = False
        Me.cboDefaultTimeInUseMethod.Size = New System.Drawing.Size(176, 21)
        Me.cboDefaultTimeInUseMethod.TabIndex = 3
        Me.cboDefaultTimeInUseMethod.Tag = "DefaultTimeInUseMethod"
        Me.cboDefaultTimeInUseMethod.ValueMember = "ID"
        '
        'lblDefaultTimeInUseMethod
        '
        Me.lblDefaultTimeInUseMethod.AutoEllipsis = True
        Me.lblDefaultTimeInUseMethod.HighlightBorder = False
        Me.lblDefaultTimeInUseMethod.Location = New System.Drawing.Point(6, 83)
        Me.lblDefaultTimeInUseMethod.Name = "lblDefaultTimeInUseMethod"
        Me.lblDefaultTimeInUseMethod.Size = New System.Drawing.Size(168, 20)
        Me.lblDefaultTimeInUseMethod.TabIndex = 11
        Me.lblDefaultTimeInUseMethod.Text = "Default Time In Use:"
        Me.lblDefaultTimeInUseMethod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAllBuildings
        '
        Me.chkAllBuildings.AutoEllipsis = True
        Me.chkAllBuildings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllBuildings.Location = New System.Drawing.Point(6, 164)
        Me.chkAllBuildings.Name = "chkAllBuildings"
        Me.chkAllBuildings.Size = New System.Drawing.Size(183, 24)
        Me.chkAllBuildings.TabIndex = 6
        Me.chkAllBuildings.Text = "Available To All Buildings:"
        '
        'cboDefaultService
        '
        Me.cboDefaultService.DisplayMember = "Description"
        Me.cboDefaultService.InitialValueIsNothing = False
        Me.cboDefaultService.Location = New System.Drawing.Point(174, 56)
        Me.cboDefaultService.Name = "cboDefaultService"
        Me.cboDefaultService.PreventDropDown = False
        Me.cboDefaultService.SelectNothingFlag = False
        Me.cboDefaultService.Size = New System.Drawing.Size(176, 21)
        Me.cboDefaultService.TabIndex = 2
        Me.cboDefaultService.Tag = "DefaultServeTypeID"
        Me.cboDefaultService.ValueMember = "ID"
        '
        'txtPrintSequence
        '
        Me.txtPrintSequence.DecimalPlaces = 0
        Me.txtPrintSequence.DefaultValue = 0.0R
        Me.txtPrintSequence.Location = New System.Drawing.Point(174, 0)
        Me.txtPrintSequence.MaximumValue = 999999.0R
        Me.txtPrintSequence.MinimumValue = 0.0R
        Me.txtPrintSequence.Name = "txtPrintSequence"
        Me.txtPrintSequence.Nullable = False
        Me.txtPrintSequence.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtPrintSequence.Size = New System.Drawing.Size(64, 20)
        Me.txtPrintSequence.TabIndex = 0
        Me.txtPrintSequence.Tag = "PrintSequence"
        Me.txtPrintSequence.Text = "0"
        Me.txtPrintSequence.Value = 0.0R
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(6, 56)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 20)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Default Service:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(6, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(168, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Category Type:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(6, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(168, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Print Sequence:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCategoryType
        '
        Me.cboCategoryType.DisplayMember = "Description"
        Me.cboCategoryType.InitialValueIsNothing = False
        Me.cboCategoryType.Location = New System.Drawing.Point(174, 28)
        Me.cboCategoryType.Name = "cboCategoryType"
        Me.cboCategoryType.PreventDropDown = False
        Me.cboCategoryType.SelectNothingFlag = False
        Me.cboCategoryType.Size = New System.Drawing.Size(176, 21)
        Me.cboCategoryType.TabIndex = 1
        Me.cboCategoryType.Tag = "ResourceCategoryTypeCode"
        Me.cboCategoryType.ValueMember = "Code"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(178, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(388, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(168, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Category:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAllowWeekendAdd
        '
        Me.chkAllowWeekendAdd.AutoEllipsis = True
        Me.chkAllowWeekendAdd.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAllowWeekendAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAllowWeekendAdd.Location = New System.Drawing.Point(15, 228)
        Me.chkAllowWeekendAdd.Name = "chkAllowWeekendAdd"
        Me.chkAllowWeekendAdd.Size = New System.Drawing.Size(183, 24)
        Me.chkAllowWeekendAdd.TabIndex = 11
        Me.chkAllowWeekendAdd.Text = "Allow Add On Weekend:"
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(15, 284)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 20)
        Me.Label15.TabIndex = 31
        Me.Label15.Text = "Minimum Amount:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numMinAmount
        '
        Me.numMinAmount.DecimalPlaces = 2
        Me.numMinAmount.DefaultValue = 1.0R
        Me.numMinAmount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.numMinAmount.Location = New System.Drawing.Point(183, 284)
        Me.numMinAmount.MaximumValue = 999999.0R
        Me.numMinAmount.MinimumValue = 0.0R
        Me.numMinAmount.Name = "numMinAmount"
        Me.numMinAmount.Nullable = False
        Me.numMinAmount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numMinAmount.Size = New System.Drawing.Size(64, 20)
        Me.numMinAmount.TabIndex = 13
        Me.numMinAmount.Tag = "WebSequence"
        Me.numMinAmount.Text = "0"
        Me.numMinAmount.Value = 0.0R
        '
        'chkPONumberRequired
        '
        Me.chkPONumberRequired.AutoEllipsis = True
        Me.chkPONumberRequired.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPONumberRequired.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPONumberRequired.Location = New System.Drawing.Point(15, 202)
        Me.chkPONumberRequired.Name = "chkPONumberRequired"
        Me.chkPONumberRequired.Size = New System.Drawing.Size(183, 24)
        Me.chkPONumberRequired.TabIndex = 10
        Me.chkPONumberRequired.Text = "Prompt For PO Number:"
        '
        'lblWebSequence
        '
        Me.lblWebSequence.AutoEllipsis = True
        Me.lblWebSequence.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWebSequence.HighlightBorder = False
        Me.lblWebSequence.Location = New System.Drawing.Point(15, 258)
        Me.lblWebSequence.Name = "lblWebSequence"
        Me.lblWebSequence.Size = New System.Drawing.Size(168, 20)
        Me.lblWebSequence.TabIndex = 29
        Me.lblWebSequence.Text = "Sequence:"
        Me.lblWebSequence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numWebSequence
        '
        Me.numWebSequence.DecimalPlaces = 0
        Me.numWebSequence.DefaultValue = 1.0R
        Me.numWebSequence.ForeColor = System.Drawing.SystemColors.ControlText
        Me.numWebSequence.Location = New System.Drawing.Point(183, 258)
        Me.numWebSequence.MaximumValue = 999999.0R
        Me.numWebSequence.MinimumValue = 0.0R
        Me.numWebSequence.Name = "numWebSequence"
        Me.numWebSequence.Nullable = False
        Me.numWebSequence.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numWebSequence.Size = New System.Drawing.Size(64, 20)
        Me.numWebSequence.TabIndex = 12
        Me.numWebSequence.Tag = "WebSequence"
        Me.numWebSequence.Text = "0"
        Me.numWebSequence.Value = 0.0R
        '
        'chkBillingReferenceRequired
        '
        Me.chkBillingReferenceRequired.AutoEllipsis = True
        Me.chkBillingReferenceRequired.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBillingReferenceRequired.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBillingReferenceRequired.Location = New System.Drawing.Point(15, 177)
        Me.chkBillingReferenceRequired.Name = "chkBillingReferenceRequired"
        Me.chkBillingReferenceRequired.Size = New System.Drawing.Size(183, 24)
        Me.chkBillingReferenceRequired.TabIndex = 9
        Me.chkBillingReferenceRequired.Text = "Prompt For Billing Reference:"
        '
        'lblCutOffHours
        '
        Me.lblCutOffHours.AutoEllipsis = True
        Me.lblCutOffHours.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCutOffHours.HighlightBorder = False
        Me.lblCutOffHours.Location = New System.Drawing.Point(15, 98)
        Me.lblCutOffHours.Name = "lblCutOffHours"
        Me.lblCutOffHours.Size = New System.Drawing.Size(168, 20)
        Me.lblCutOffHours.TabIndex = 27
        Me.lblCutOffHours.Text = "Cutoff Hours:"
        Me.lblCutOffHours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDisplayOnWeb
        '
        Me.chkDisplayOnWeb.AutoEllipsis = True
        Me.chkDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisplayOnWeb.Location = New System.Drawing.Point(15, 14)
        Me.chkDisplayOnWeb.Name = "chkDisplayOnWeb"
        Me.chkDisplayOnWeb.Size = New System.Drawing.Size(183, 24)
        Me.chkDisplayOnWeb.TabIndex = 0
        Me.chkDisplayOnWeb.Text = "Display to Everyday Users:"
        '
        'numCutOffHours
        '
        Me.numCutOffHours.DecimalPlaces = 0
        Me.numCutOffHours.DefaultValue = 1.0R
        Me.numCutOffHours.ForeColor = System.Drawing.SystemColors.ControlText
        Me.numCutOffHours.Location = New System.Drawing.Point(183, 98)
        Me.numCutOffHours.MaximumValue = 999999.0R
        Me.numCutOffHours.MinimumValue = 0.0R
        Me.numCutOffHours.Name = "numCutOffHours"
        Me.numCutOffHours.Nullable = False
        Me.numCutOffHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numCutOffHours.Size = New System.Drawing.Size(64, 20)
        Me.numCutOffHours.TabIndex = 4
        Me.numCutOffHours.Tag = "CutOffHours"
        Me.numCutOffHours.Text = "0"
        Me.numCutOffHours.Value = 0.0R
        '
        'chkExpandGroupings
        '
        Me.chkExpandGroupings.AutoEllipsis = True
        Me.chkExpandGroupings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExpandGroupings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExpandGroupings.Location = New System.Drawing.Point(15, 38)
        Me.chkExpandGroupings.Name = "chkExpandGroupings"
        Me.chkExpandGroupings.Size = New System.Drawing.Size(183, 24)
        Me.chkExpandGroupings.TabIndex = 1
        Me.chkExpandGroupings.Text = "Expand Groupings:"
        '
        'pnlCutOffTime
        '
        Me.pnlCutOffTime.Controls.Add(Me.timCutOffTime)
        Me.pnlCutOffTime.Controls.Add(Me.Label6)
        Me.pnlCutOffTime.Controls.Add(Me.lblCutOffDays)
        Me.pnlCutOffTime.Controls.Add(Me.numCutOffDays)
        Me.pnlCutOffTime.Enabled = False
        Me.pnlCutOffTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlCutOffTime.Location = New System.Drawing.Point(211, 68)
        Me.pnlCutOffTime.Name = "pnlCutOffTime"
        Me.pnlCutOffTime.Size = New System.Drawing.Size(360, 24)
        Me.pnlCutOffTime.TabIndex = 3
        '
        'timCutOffTime
        '
        Me.timCutOffTime.BackColor = System.Drawing.SystemColors.Control
        Me.timCutOffTime.DefaultTime = New Date(CType(0, Long))
        Me.timCutOffTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timCutOffTime.Location = New System.Drawing.Point(76, 1)
        Me.timCutOffTime.LockTimeSelection = False
        Me.timCutOffTime.Name = "timCutOffTime"
        Me.timCutOffTime.Size = New System.Drawing.Size(88, 20)
        Me.timCutOffTime.TabIndex = 0
        Me.timCutOffTime.Tag = "CutOffTime"
        Me.timCutOffTime.TimeFormat = Nothing
        Me.timCutOffTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.ThirtyMinutes
        Me.timCutOffTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 20)
        Me.Label6.TabIndex = 21
        Me.Label6.Text = "Cutoff Time:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCutOffDays
        '
        Me.lblCutOffDays.AutoEllipsis = True
        Me.lblCutOffDays.HighlightBorder = False
        Me.lblCutOffDays.Location = New System.Drawing.Point(170, 0)
        Me.lblCutOffDays.Name = "lblCutOffDays"
        Me.lblCutOffDays.Size = New System.Drawing.Size(100, 20)
        Me.lblCutOffDays.TabIndex = 20
        Me.lblCutOffDays.Text = "Number of Days:"
        Me.lblCutOffDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numCutOffDays
        '
        Me.numCutOffDays.DecimalPlaces = 0
        Me.numCutOffDays.DefaultValue = 1.0R
        Me.numCutOffDays.Location = New System.Drawing.Point(270, 0)
        Me.numCutOffDays.MaximumValue = 999999.0R
        Me.numCutOffDays.MinimumValue = 1.0R
        Me.numCutOffDays.Name = "numCutOffDays"
        Me.numCutOffDays.Nullable = False
        Me.numCutOffDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numCutOffDays.Size = New System.Drawing.Size(64, 20)
        Me.numCutOffDays.TabIndex = 1
        Me.numCutOffDays.Tag = "CutOffDays"
        Me.numCutOffDays.Text = "1"
        Me.numCutOffDays.Value = 1.0R
        '
        'chkUseCutOff
        '
        Me.chkUseCutOff.AutoEllipsis = True
        Me.chkUseCutOff.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseCutOff.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUseCutOff.Location = New System.Drawing.Point(15, 66)
        Me.chkUseCutOff.Name = "chkUseCutOff"
        Me.chkUseCutOff.Size = New System.Drawing.Size(183, 24)
        Me.chkUseCutOff.TabIndex = 2
        Me.chkUseCutOff.Text = "Use Specific Cutoff Time:"
        '
        'lblQuickModeQuantity
        '
        Me.lblQuickModeQuantity.AutoEllipsis = True
        Me.lblQuickModeQuantity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQuickModeQuantity.HighlightBorder = False
        Me.lblQuickModeQuantity.Location = New System.Drawing.Point(15, 124)
        Me.lblQuickModeQuantity.Name = "lblQuickModeQuantity"
        Me.lblQuickModeQuantity.Size = New System.Drawing.Size(168, 20)
        Me.lblQuickModeQuantity.TabIndex = 23
        Me.lblQuickModeQuantity.Text = "Default Quantity:"
        Me.lblQuickModeQuantity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkExpressCheckout
        '
        Me.chkExpressCheckout.AutoEllipsis = True
        Me.chkExpressCheckout.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExpressCheckout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExpressCheckout.Location = New System.Drawing.Point(15, 151)
        Me.chkExpressCheckout.Name = "chkExpressCheckout"
        Me.chkExpressCheckout.Size = New System.Drawing.Size(183, 24)
        Me.chkExpressCheckout.TabIndex = 8
        Me.chkExpressCheckout.Text = "Available At Checkout:"
        '
        'cboDefaultQuantity
        '
        Me.cboDefaultQuantity.DisplayMember = "Description"
        Me.cboDefaultQuantity.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboDefaultQuantity.InitialValueIsNothing = False
        Me.cboDefaultQuantity.Location = New System.Drawing.Point(183, 124)
        Me.cboDefaultQuantity.Name = "cboDefaultQuantity"
        Me.cboDefaultQuantity.PreventDropDown = False
        Me.cboDefaultQuantity.SelectNothingFlag = False
        Me.cboDefaultQuantity.Size = New System.Drawing.Size(176, 21)
        Me.cboDefaultQuantity.TabIndex = 6
        Me.cboDefaultQuantity.Tag = "QuickModeQuantityFlag"
        Me.cboDefaultQuantity.ValueMember = "ID"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(4, 240)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 20)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Email Address:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailAddress.Location = New System.Drawing.Point(100, 240)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(53, 20)
        Me.txtEmailAddress.TabIndex = 10
        Me.txtEmailAddress.Tag = "EmailAddress"
        '
        'tabCalculations
        '
        Me.tabCalculations.Controls.Add(Me.pikCalculations)
        Me.tabCalculations.Location = New System.Drawing.Point(4, 22)
        Me.tabCalculations.Name = "tabCalculations"
        Me.tabCalculations.Size = New System.Drawing.Size(576, 417)
        Me.tabCalculations.TabIndex = 3
        Me.tabCalculations.Text = "Calculations"
        '
        'pikCalculations
        '
        Me.pikCalculations.AllowAddAll = False
        Me.pikCalculations.AllowRemoveAll = True
        Me.pikCalculations.AvailableColumnsVisible = CType(1, Short)
        Me.pikCalculations.AvailableIDColumn = -9999
        Me.pikCalculations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCalculations.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikCalculations.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikCalculations.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikCalculations.FilterRemoveAll = "Selected <> 2"
        Me.pikCalculations.FilterSelected = "Selected = 1"
        Me.pikCalculations.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikCalculations.Items = Nothing
        Me.pikCalculations.Location = New System.Drawing.Point(0, 0)
        Me.pikCalculations.LockSelection = False
        Me.pikCalculations.Name = "pikCalculations"
        Me.pikCalculations.NonNumericIDColumn = False
        Me.pikCalculations.PreSelectedHeaderText = Nothing
        Me.pikCalculations.PreSelectedItemsSelectable = False
        Me.pikCalculations.PreSelectedItemsUnselectableOnly = False
        Me.pikCalculations.RoomFeatures = False
        Me.pikCalculations.SelectedColumnsVisible = CType(1, Short)
        Me.pikCalculations.SelectedHeaderText = "Selected"
        Me.pikCalculations.SelectedIDColumn = -9999
        Me.pikCalculations.SequenceSelectedItems = False
        Me.pikCalculations.ShowInactive = False
        Me.pikCalculations.Size = New System.Drawing.Size(576, 417)
        Me.pikCalculations.TabIndex = 0
        '
        'tabBuildings
        '
        Me.tabBuildings.Controls.Add(Me.pikBuildings)
        Me.tabBuildings.Location = New System.Drawing.Point(4, 22)
        Me.tabBuildings.Name = "tabBuildings"
        Me.tabBuildings.Size = New System.Drawing.Size(576, 417)
        Me.tabBuildings.TabIndex = 6
        Me.tabBuildings.Text = "Buildings"
        '
        'pikBuildings
        '
        Me.pikBuildings.AllowAddAll = False
        Me.pikBuildings.AllowRemoveAll = True
        Me.pikBuildings.AvailableColumnsVisible = CType(1, Short)
        Me.pikBuildings.AvailableIDColumn = -9999
        Me.pikBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikBuildings.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikBuildings.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikBuildings.FilterPreselected = "Selected = 2"
        Me.pikBuildings.FilterRemoveAll = "Selected <> 2"
        Me.pikBuildings.FilterSelected = "Selected = 1"
        Me.pikBuildings.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikBuildings.Items = Nothing
        Me.pikBuildings.Location = New System.Drawing.Point(0, 0)
        Me.pikBuildings.LockSelection = False
        Me.pikBuildings.Name = "pikBuildings"
        Me.pikBuildings.NonNumericIDColumn = False
        Me.pikBuildings.PreSelectedHeaderText = Nothing
        Me.pikBuildings.PreSelectedItemsSelectable = False
        Me.pikBuildings.PreSelectedItemsUnselectableOnly = False
        Me.pikBuildings.RoomFeatures = False
        Me.pikBuildings.SelectedColumnsVisible = CType(1, Short)
        Me.pikBuildings.SelectedHeaderText = "Selected"
        Me.pikBuildings.SelectedIDColumn = -9999
        Me.pikBuildings.SequenceSelectedItems = False
        Me.pikBuildings.ShowInactive = False
        Me.pikBuildings.Size = New System.Drawing.Size(576, 417)
        Me.pikBuildings.TabIndex = 1
        '
        'tabProvider
        '
        Me.tabProvider.Controls.Add(Me.chkInternational)
        Me.tabProvider.Controls.Add(Me.txtFax)
        Me.tabProvider.Controls.Add(Me.Label12)
        Me.tabProvider.Controls.Add(Me.txtPhone)
        Me.tabProvider.Controls.Add(Me.Label11)
        Me.tabProvider.Controls.Add(Me.txtCountry)
        Me.tabProvider.Controls.Add(Me.Label10)
        Me.tabProvider.Controls.Add(Me.txtZipCode)
        Me.tabProvider.Controls.Add(Me.txtState)
        Me.tabProvider.Controls.Add(Me.txtCity)
        Me.tabProvider.Controls.Add(Me.lblCityStateZip)
        Me.tabProvider.Controls.Add(Me.txtAddress2)
        Me.tabProvider.Controls.Add(Me.txtAddress1)
        Me.tabProvider.Controls.Add(Me.Label8)
        Me.tabProvider.Controls.Add(Me.txtProviderName)
        Me.tabProvider.Controls.Add(Me.Label7)
        Me.tabProvider.Controls.Add(Me.txtEmailAddress)
        Me.tabProvider.Controls.Add(Me.Label5)
        Me.tabProvider.Location = New System.Drawing.Point(4, 22)
        Me.tabProvider.Name = "tabProvider"
        Me.tabProvider.Size = New System.Drawing.Size(576, 417)
        Me.tabProvider.TabIndex = 7
        Me.tabProvider.Text = "Provider"
        '
        'chkInternational
        '
        Me.chkInternational.AutoEllipsis = True
        Me.chkInternational.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternational.Location = New System.Drawing.Point(4, 156)
        Me.chkInternational.Name = "chkInternational"
        Me.chkInternational.Size = New System.Drawing.Size(112, 24)
        Me.chkInternational.TabIndex = 7
        Me.chkInternational.Text = "International:"
        '
        'txtFax
        '
        Me.txtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFax.Location = New System.Drawing.Point(100, 212)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(53, 20)
        Me.txtFax.TabIndex = 9
        Me.txtFax.Tag = "Fax"
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(4, 212)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(92, 23)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Fax:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhone.Location = New System.Drawing.Point(100, 184)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(53, 20)
        Me.txtPhone.TabIndex = 8
        Me.txtPhone.Tag = "Phone"
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(4, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 23)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "Phone:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCountry
        '
        Me.txtCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountry.Location = New System.Drawing.Point(100, 130)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(275, 20)
        Me.txtCountry.TabIndex = 6
        Me.txtCountry.Tag = "Country"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(4, 128)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 23)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Country:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZipCode
        '
        Me.txtZipCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZipCode.Location = New System.Drawing.Point(215, 96)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(160, 20)
        Me.txtZipCode.TabIndex = 5
        Me.txtZipCode.Tag = "ZipCode"
        '
        'txtState
        '
        Me.txtState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtState.Location = New System.Drawing.Point(159, 96)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(48, 20)
        Me.txtState.TabIndex = 4
        Me.txtState.Tag = "State"
        '
        'txtCity
        '
        Me.txtCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCity.Location = New System.Drawing.Point(100, 96)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(53, 20)
        Me.txtCity.TabIndex = 3
        Me.txtCity.Tag = "City"
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.AutoEllipsis = True
        Me.lblCityStateZip.HighlightBorder = False
        Me.lblCityStateZip.Location = New System.Drawing.Point(4, 96)
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Size = New System.Drawing.Size(92, 23)
        Me.lblCityStateZip.TabIndex = 7
        Me.lblCityStateZip.Text = "City ST Zip:"
        Me.lblCityStateZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress2
        '
        Me.txtAddress2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress2.Location = New System.Drawing.Point(100, 66)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(275, 20)
        Me.txtAddress2.TabIndex = 2
        Me.txtAddress2.Tag = "Address2"
        '
        'txtAddress1
        '
        Me.txtAddress1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress1.Location = New System.Drawing.Point(100, 42)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(275, 20)
        Me.txtAddress1.TabIndex = 1
        Me.txtAddress1.Tag = "Address1"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(4, 40)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(92, 23)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Address:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtProviderName
        '
        Me.txtProviderName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProviderName.Location = New System.Drawing.Point(100, 10)
        Me.txtProviderName.Name = "txtProviderName"
        Me.txtProviderName.Size = New System.Drawing.Size(275, 20)
        Me.txtProviderName.TabIndex = 0
        Me.txtProviderName.Tag = "ProviderName"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(4, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 23)
        Me.Label7.TabIndex = 1
        Me.Label7.Text = "Name:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabRequiredFields
        '
        Me.tabRequiredFields.Controls.Add(Me.pikRequiredFields)
        Me.tabRequiredFields.Location = New System.Drawing.Point(4, 22)
        Me.tabRequiredFields.Name = "tabRequiredFields"
        Me.tabRequiredFields.Size = New System.Drawing.Size(576, 417)
        Me.tabRequiredFields.TabIndex = 8
        Me.tabRequiredFields.Text = "Required Fields"
        '
        'pikRequiredFields
        '
        Me.pikRequiredFields.AllowAddAll = False
        Me.pikRequiredFields.AllowRemoveAll = True
        Me.pikRequiredFields.AvailableColumnsVisible = CType(1, Short)
        Me.pikRequiredFields.AvailableIDColumn = -9999
        Me.pikRequiredFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikRequiredFields.FilterAddAll = "Selected <> 2"
        Me.pikRequiredFields.FilterAvailable = "Selected = 0"
        Me.pikRequiredFields.FilterPreselected = "Selected = 2"
        Me.pikRequiredFields.FilterRemoveAll = "Selected <> 2"
        Me.pikRequiredFields.FilterSelected = "Selected = 1"
        Me.pikRequiredFields.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikRequiredFields.Items = Nothing
        Me.pikRequiredFields.Location = New System.Drawing.Point(0, 0)
        Me.pikRequiredFields.LockSelection = False
        Me.pikRequiredFields.Name = "pikRequiredFields"
        Me.pikRequiredFields.NonNumericIDColumn = True
        Me.pikRequiredFields.PreSelectedHeaderText = Nothing
        Me.pikRequiredFields.PreSelectedItemsSelectable = False
        Me.pikRequiredFields.PreSelectedItemsUnselectableOnly = False
        Me.pikRequiredFields.RoomFeatures = False
        Me.pikRequiredFields.SelectedColumnsVisible = CType(1, Short)
        Me.pikRequiredFields.SelectedHeaderText = "Selected"
        Me.pikRequiredFields.SelectedIDColumn = -9999
        Me.pikRequiredFields.SequenceSelectedItems = False
        Me.pikRequiredFields.ShowInactive = False
        Me.pikRequiredFields.Size = New System.Drawing.Size(576, 417)
        Me.pikRequiredFields.TabIndex = 0
        '
        'tabStates
        '
        Me.tabStates.Controls.Add(Me.pnlItems)
        Me.tabStates.Location = New System.Drawing.Point(4, 22)
        Me.tabStates.Name = "tabStates"
        Me.tabStates.Size = New System.Drawing.Size(576, 417)
        Me.tabStates.TabIndex = 9
        Me.tabStates.Text = "States"
        '
        'pnlItems
        '
        Me.pnlItems.Controls.Add(Me.dgvStates)
        Me.pnlItems.Controls.Add(Me.pnlStateControls)
        Me.pnlItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlItems.Location = New System.Drawing.Point(0, 0)
        Me.pnlItems.Name = "pnlItems"
        Me.pnlItems.Size = New System.Drawing.Size(576, 417)
        Me.pnlItems.TabIndex = 3
        '
        'dgvStates
        '
        Me.dgvStates.AllowUserToAddRows = False
        Me.dgvStates.AllowUserToDeleteRows = False
        Me.dgvStates.AllowUserToOrderColumns = True
        Me.dgvStates.AllowUserToResizeRows = False
        Me.dgvStates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvStates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvStates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvStates.CheckBoxes = False
        Me.dgvStates.ColorColumnWidth = CType(0, Single)
        Me.dgvStates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvStates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStates.ColumnsSaved = False
        Me.dgvStates.ColumnsVisible = CType(2, Short)
        Me.dgvStates.DateColumns = CType(resources.GetObject("dgvStates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.DateFormat = Nothing
        Me.dgvStates.DecimalColumns = CType(resources.GetObject("dgvStates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.DecimalPlaces = 2
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStates.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvStates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvStates.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvStates.FrozenColumns = CType(resources.GetObject("dgvStates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.GroupBrowse = False
        Me.dgvStates.HiddenColumns = CType(resources.GetObject("dgvStates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.IDColumn = CType(2, Short)
        Me.dgvStates.IgnoreSpecialColumns = False
        Me.dgvStates.Location = New System.Drawing.Point(0, 0)
        Me.dgvStates.MoneyColumns = CType(resources.GetObject("dgvStates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.Name = "dgvStates"
        Me.dgvStates.Navigator = False
        Me.dgvStates.NavigatorNode = Nothing
        Me.dgvStates.Notifications = False
        Me.dgvStates.PercentColumns = CType(resources.GetObject("dgvStates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.PickerName = Nothing
        Me.dgvStates.ReadOnly = True
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvStates.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvStates.RowHeadersVisible = False
        Me.dgvStates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvStates.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvStates.RowTemplate.Height = 19
        Me.dgvStates.SaveColumns = True
        Me.dgvStates.SelectFirstRow = False
        Me.dgvStates.SelectFirstRowValue = -9999
        Me.dgvStates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvStates.Size = New System.Drawing.Size(490, 417)
        Me.dgvStates.StandardTab = True
        Me.dgvStates.SubduedColumns = CType(resources.GetObject("dgvStates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.TabIndex = 1
        Me.dgvStates.Tag = "States"
        Me.dgvStates.TimeColumns = CType(resources.GetObject("dgvStates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.TimeFormat = Nothing
        Me.dgvStates.WeekdayColumns = CType(resources.GetObject("dgvStates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlStateControls
        '
        Me.pnlStateControls.Controls.Add(Me.btnClearColor)
        Me.pnlStateControls.Controls.Add(Me.btnSetColor)
        Me.pnlStateControls.Controls.Add(Me.btnDelete)
        Me.pnlStateControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlStateControls.Location = New System.Drawing.Point(490, 0)
        Me.pnlStateControls.Name = "pnlStateControls"
        Me.pnlStateControls.Size = New System.Drawing.Size(86, 417)
        Me.pnlStateControls.TabIndex = 0
        '
        'btnClearColor
        '
        Me.btnClearColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClearColor.AutoEllipsis = True
        Me.btnClearColor.Location = New System.Drawing.Point(6, 53)
        Me.btnClearColor.Name = "btnClearColor"
        Me.btnClearColor.Size = New System.Drawing.Size(75, 23)
        Me.btnClearColor.TabIndex = 2
        Me.btnClearColor.Text = "Cl&ear Color"
        '
        'btnSetColor
        '
        Me.btnSetColor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSetColor.AutoEllipsis = True
        Me.btnSetColor.Location = New System.Drawing.Point(6, 28)
        Me.btnSetColor.Name = "btnSetColor"
        Me.btnSetColor.Size = New System.Drawing.Size(75, 23)
        Me.btnSetColor.TabIndex = 1
        Me.btnSetColor.Text = "&Set Color"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(6, 3)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 0
        Me.btnDelete.Text = "&Delete"
        '
        'tabTermsAndConditions
        '
        Me.tabTermsAndConditions.Controls.Add(Me.txtHTML)
        Me.tabTermsAndConditions.Controls.Add(Me.txtPlainText)
        Me.tabTermsAndConditions.Controls.Add(Me.Panel1)
        Me.tabTermsAndConditions.Location = New System.Drawing.Point(4, 22)
        Me.tabTermsAndConditions.Name = "tabTermsAndConditions"
        Me.tabTermsAndConditions.Size = New System.Drawing.Size(576, 417)
        Me.tabTermsAndConditions.TabIndex = 10
        Me.tabTermsAndConditions.Text = "Terms And Conditions"
        Me.tabTermsAndConditions.UseVisualStyleBackColor = True
        '
        'txtHTML
        '
        Me.txtHTML.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtHTML.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtHTML.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.txtHTML.BackgroundImagePath = ""
        Me.txtHTML.BaseUrl = ""
        Me.txtHTML.BodyColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.txtHTML.BodyCSSClassName = Nothing
        Me.txtHTML.BodyHtml = ""
        Me.txtHTML.BodyStyle = "FONT-FAMILY: Arial"
        Me.txtHTML.Charset = "unicode"
        Me.txtHTML.DefaultFontFamily = "Arial"
        Me.txtHTML.DefaultForeColor = System.Drawing.Color.Black
        Me.txtHTML.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtHTML.DocumentCSSFilePath = ""
        Me.txtHTML.DocumentHtml = "<!DOCTYPE html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<html><head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<meta http-equiv=""Content-Type"" content=""text/html; charse" &
    "t=unicode"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<style id=""page_style""></style>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<body s" &
    "tyle=""font-family: Arial""></body></html>"
        Me.txtHTML.DocumentTitle = ""
        Me.txtHTML.EditorContextMenuStrip = Nothing
        Me.txtHTML.HeaderStyleContent = ""
        Me.txtHTML.HeaderStyleContentElementID = "page_style"
        Me.txtHTML.HorizontalScroll = Nothing
        Me.txtHTML.Location = New System.Drawing.Point(0, 26)
        Me.txtHTML.Name = "txtHTML"
        Me.txtHTML.Options.ConvertFileUrlsToLocalPaths = True
        Me.txtHTML.Options.CustomDOCTYPE = Nothing
        Me.txtHTML.Options.FooterTagNavigatorFont = Nothing
        Me.txtHTML.Options.FooterTagNavigatorTextColor = System.Drawing.Color.Teal
        Me.txtHTML.Options.FTPSettingsForRemoteResources.Host = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.Password = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.RemoteFolderPath = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.UrlOfTheRemoteFolderPath = Nothing
        Me.txtHTML.Options.FTPSettingsForRemoteResources.UserName = Nothing
        Me.txtHTML.ScrollBarSetting = SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility.Auto
        Me.txtHTML.Size = New System.Drawing.Size(576, 391)
        Me.txtHTML.SpellCheckOptions.CurlyUnderlineImageFilePath = Nothing
        Me.txtHTML.SpellCheckOptions.DictionaryFilePath = Nothing
        Me.txtHTML.SpellCheckOptions.UserDictionaryFilePath = ""
        Me.txtHTML.SpellCheckOptions.WaitAlertMessage = "Searching next misspelled word..... (please wait)"
        Me.txtHTML.TabIndex = 19
        Me.txtHTML.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.txtHTML.Toolbar1.Name = "WinFormHtmlEditor_Toolbar1"
        Me.txtHTML.Toolbar1.Size = New System.Drawing.Size(576, 29)
        Me.txtHTML.Toolbar1.TabIndex = 0
        Me.txtHTML.Toolbar2.Location = New System.Drawing.Point(0, 29)
        Me.txtHTML.Toolbar2.Name = "WinFormHtmlEditor_Toolbar2"
        Me.txtHTML.Toolbar2.Size = New System.Drawing.Size(576, 29)
        Me.txtHTML.Toolbar2.TabIndex = 0
        Me.txtHTML.ToolbarContextMenuStrip = Nothing
        Me.txtHTML.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtHTML.ToolbarFooter.Location = New System.Drawing.Point(0, 366)
        Me.txtHTML.ToolbarFooter.Name = "WinFormHtmlEditor_ToolbarFooter"
        Me.txtHTML.ToolbarFooter.Size = New System.Drawing.Size(576, 25)
        Me.txtHTML.ToolbarFooter.TabIndex = 7
        Me.txtHTML.VerticalScroll = Nothing
        Me.txtHTML.z__ignore = False
        '
        'txtPlainText
        '
        Me.txtPlainText.AcceptsReturn = True
        Me.txtPlainText.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPlainText.Location = New System.Drawing.Point(0, 26)
        Me.txtPlainText.Multiline = True
        Me.txtPlainText.Name = "txtPlainText"
        Me.txtPlainText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtPlainText.Size = New System.Drawing.Size(576, 391)
        Me.txtPlainText.TabIndex = 17
        Me.txtPlainText.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdoHTML)
        Me.Panel1.Controls.Add(Me.rdoPlainText)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(576, 26)
        Me.Panel1.TabIndex = 18
        '
        'rdoHTML
        '
        Me.rdoHTML.AutoSize = True
        Me.rdoHTML.Checked = True
        Me.rdoHTML.Location = New System.Drawing.Point(3, 3)
        Me.rdoHTML.Name = "rdoHTML"
        Me.rdoHTML.Size = New System.Drawing.Size(58, 17)
        Me.rdoHTML.TabIndex = 14
        Me.rdoHTML.TabStop = True
        Me.rdoHTML.Text = "Design"
        Me.rdoHTML.UseVisualStyleBackColor = True
        '
        'rdoPlainText
        '
        Me.rdoPlainText.AutoSize = True
        Me.rdoPlainText.Location = New System.Drawing.Point(130, 3)
        Me.rdoPlainText.Name = "rdoPlainText"
        Me.rdoPlainText.Size = New System.Drawing.Size(55, 17)
        Me.rdoPlainText.TabIndex = 15
        Me.rdoPlainText.Text = "HTML"
        Me.rdoPlainText.UseVisualStyleBackColor = True
        '
        'tabVirtual
        '
        Me.tabVirtual.BackColor = System.Drawing.SystemColors.Control
        Me.tabVirtual.Controls.Add(Me.pnlVirtual)
        Me.tabVirtual.Location = New System.Drawing.Point(4, 22)
        Me.tabVirtual.Name = "tabVirtual"
        Me.tabVirtual.Size = New System.Drawing.Size(576, 417)
        Me.tabVirtual.TabIndex = 11
        Me.tabVirtual.Text = "Everyday User Applications"
        '
        'pnlVirtual
        '
        Me.pnlVirtual.Controls.Add(Me.chkDisplayOnWeb)
        Me.pnlVirtual.Controls.Add(Me.chkAllowWeekendAdd)
        Me.pnlVirtual.Controls.Add(Me.numCutOffHours)
        Me.pnlVirtual.Controls.Add(Me.Label15)
        Me.pnlVirtual.Controls.Add(Me.chkExpandGroupings)
        Me.pnlVirtual.Controls.Add(Me.lblCutOffHours)
        Me.pnlVirtual.Controls.Add(Me.numMinAmount)
        Me.pnlVirtual.Controls.Add(Me.pnlCutOffTime)
        Me.pnlVirtual.Controls.Add(Me.cboDefaultQuantity)
        Me.pnlVirtual.Controls.Add(Me.chkBillingReferenceRequired)
        Me.pnlVirtual.Controls.Add(Me.chkPONumberRequired)
        Me.pnlVirtual.Controls.Add(Me.chkUseCutOff)
        Me.pnlVirtual.Controls.Add(Me.chkExpressCheckout)
        Me.pnlVirtual.Controls.Add(Me.numWebSequence)
        Me.pnlVirtual.Controls.Add(Me.lblWebSequence)
        Me.pnlVirtual.Controls.Add(Me.lblQuickModeQuantity)
        Me.pnlVirtual.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlVirtual.Location = New System.Drawing.Point(0, 0)
        Me.pnlVirtual.Name = "pnlVirtual"
        Me.pnlVirtual.Size = New System.Drawing.Size(576, 417)
        Me.pnlVirtual.TabIndex = 32
        '
        'frmCategoryEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(600, 485)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(616, 523)
        Me.Name = "frmCategoryEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Category"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.pnlCategory.ResumeLayout(False)
        Me.pnlCategory.PerformLayout()
        Me.pnlBEOColumn.ResumeLayout(False)
        Me.pnlBEOColumn.PerformLayout()
        Me.pnlExternalService.ResumeLayout(False)
        Me.pnlCutOffTime.ResumeLayout(False)
        Me.pnlCutOffTime.PerformLayout()
        Me.tabCalculations.ResumeLayout(False)
        Me.tabBuildings.ResumeLayout(False)
        Me.tabProvider.ResumeLayout(False)
        Me.tabProvider.PerformLayout()
        Me.tabRequiredFields.ResumeLayout(False)
        Me.tabStates.ResumeLayout(False)
        Me.pnlItems.ResumeLayout(False)
        CType(Me.dgvStates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlStateControls.ResumeLayout(False)
        Me.tabTermsAndConditions.ResumeLayout(False)
        Me.tabTermsAndConditions.PerformLayout()
        Me.txtHTML.ResumeLayout(False)
        Me.txtHTML.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tabVirtual.ResumeLayout(False)
        Me.pnlVirtual.ResumeLayout(False)
        Me.pnlVirtual.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
