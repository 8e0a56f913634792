Partial Class frmResourceEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResourceEdit))
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.chkUsePackageItemPrice = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPackage = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkInternal = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.numWebSequence = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.lblExternalReference = New TELLERA.Common.Controls.Label
        Me.txtExternalReference = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.numMinQuantity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblMinQuantity = New TELLERA.Common.Controls.Label
        Me.numServes = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblServes = New TELLERA.Common.Controls.Label
        Me.chkProductionItem = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblAlert = New TELLERA.Common.Controls.Label
        Me.txtAlert = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.chkOverrideDescription = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkMaintainInventory = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtQuantityAvailable = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblNotes = New TELLERA.Common.Controls.Label
        Me.lblQuantityAvailable = New TELLERA.Common.Controls.Label
        Me.cboAccount = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblAccount = New TELLERA.Common.Controls.Label
        Me.cboGrouping = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.gbVirtual = New System.Windows.Forms.GroupBox
        Me.chkResourceAlertDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkWebHideSpecialInstructions = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkExpressCheckout = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkAvailableOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabCalculations = New System.Windows.Forms.TabPage
        Me.pikCalculations = New TELLERA.Common.Controls.Picker
        Me.tabImages = New System.Windows.Forms.TabPage
        Me.pnlImage = New System.Windows.Forms.Panel
        Me.pnlImageBase = New System.Windows.Forms.Panel
        Me.picImage = New System.Windows.Forms.PictureBox
        Me.pnlImageList = New System.Windows.Forms.Panel
        Me.dgvImages = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlImageControls = New System.Windows.Forms.Panel
        Me.btnNewImage = New TELLERA.Common.Controls.Button
        Me.btnDeleteImage = New TELLERA.Common.Controls.Button
        Me.opnImage = New System.Windows.Forms.OpenFileDialog
        Me.tabPricing = New System.Windows.Forms.TabPage
        Me.dgvPricing = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tmrEditNextCell = New System.Windows.Forms.Timer(Me.components)
        Me.tabProductionItems = New System.Windows.Forms.TabPage
        Me.dgvProductionItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkInUse = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.cboProductionArea = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.tmrItemEditNextCell = New System.Windows.Forms.Timer(Me.components)
        Me.tabExcludedRooms = New System.Windows.Forms.TabPage
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker
        Me.tabPackageItems = New System.Windows.Forms.TabPage
        Me.dgvResources = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkShowSelectedOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabExchangeRoomSync = New System.Windows.Forms.TabPage
        Me.txtExchangeEquipmentMailbox5 = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label
        Me.txtExchangeEquipmentMailbox4 = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label
        Me.txtExchangeEquipmentMailbox3 = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label
        Me.txtExchangeEquipmentMailbox2 = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.txtExchangeEquipmentMailbox1 = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.tabCalculations.SuspendLayout()
        Me.tabImages.SuspendLayout()
        Me.pnlImage.SuspendLayout()
        Me.pnlImageBase.SuspendLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlImageList.SuspendLayout()
        CType(Me.dgvImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlImageControls.SuspendLayout()
        Me.tabPricing.SuspendLayout()
        CType(Me.dgvPricing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabProductionItems.SuspendLayout()
        CType(Me.dgvProductionItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tabExcludedRooms.SuspendLayout()
        Me.tabPackageItems.SuspendLayout()
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tabExchangeRoomSync.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabExchangeRoomSync)
        Me.tabItem.Controls.Add(Me.tabCalculations)
        Me.tabItem.Controls.Add(Me.tabPricing)
        Me.tabItem.Controls.Add(Me.tabImages)
        Me.tabItem.Controls.Add(Me.tabProductionItems)
        Me.tabItem.Controls.Add(Me.tabExcludedRooms)
        Me.tabItem.Controls.Add(Me.tabPackageItems)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(754, 621)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(687, 637)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(604, 637)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(378, 335)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 637)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(532, 637)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkUsePackageItemPrice)
        Me.tabDescription.Controls.Add(Me.chkPackage)
        Me.tabDescription.Controls.Add(Me.chkInternal)
        Me.tabDescription.Controls.Add(Me.numWebSequence)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.lblExternalReference)
        Me.tabDescription.Controls.Add(Me.txtExternalReference)
        Me.tabDescription.Controls.Add(Me.numMinQuantity)
        Me.tabDescription.Controls.Add(Me.lblMinQuantity)
        Me.tabDescription.Controls.Add(Me.numServes)
        Me.tabDescription.Controls.Add(Me.lblServes)
        Me.tabDescription.Controls.Add(Me.chkProductionItem)
        Me.tabDescription.Controls.Add(Me.lblAlert)
        Me.tabDescription.Controls.Add(Me.txtAlert)
        Me.tabDescription.Controls.Add(Me.txtNotes)
        Me.tabDescription.Controls.Add(Me.chkOverrideDescription)
        Me.tabDescription.Controls.Add(Me.chkMaintainInventory)
        Me.tabDescription.Controls.Add(Me.txtQuantityAvailable)
        Me.tabDescription.Controls.Add(Me.lblNotes)
        Me.tabDescription.Controls.Add(Me.lblQuantityAvailable)
        Me.tabDescription.Controls.Add(Me.cboAccount)
        Me.tabDescription.Controls.Add(Me.lblAccount)
        Me.tabDescription.Controls.Add(Me.cboGrouping)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(746, 595)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Resource"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'chkUsePackageItemPrice
        '
        Me.chkUsePackageItemPrice.AutoEllipsis = True
        Me.chkUsePackageItemPrice.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUsePackageItemPrice.Location = New System.Drawing.Point(10, 141)
        Me.chkUsePackageItemPrice.Name = "chkUsePackageItemPrice"
        Me.chkUsePackageItemPrice.Size = New System.Drawing.Size(150, 24)
        Me.chkUsePackageItemPrice.TabIndex = 5
        Me.chkUsePackageItemPrice.Text = "Use Package Item Prices:"
        '
        'chkPackage
        '
        Me.chkPackage.AutoEllipsis = True
        Me.chkPackage.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPackage.Location = New System.Drawing.Point(10, 117)
        Me.chkPackage.Name = "chkPackage"
        Me.chkPackage.Size = New System.Drawing.Size(150, 24)
        Me.chkPackage.TabIndex = 4
        Me.chkPackage.Text = "Package:"
        '
        'chkInternal
        '
        Me.chkInternal.AutoEllipsis = True
        Me.chkInternal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternal.Location = New System.Drawing.Point(10, 246)
        Me.chkInternal.Name = "chkInternal"
        Me.chkInternal.Size = New System.Drawing.Size(150, 24)
        Me.chkInternal.TabIndex = 9
        Me.chkInternal.Text = "Internal:"
        '
        'numWebSequence
        '
        Me.numWebSequence.DecimalPlaces = 0
        Me.numWebSequence.DefaultValue = 0
        Me.numWebSequence.ForeColor = System.Drawing.SystemColors.ControlText
        Me.numWebSequence.Location = New System.Drawing.Point(145, 90)
        Me.numWebSequence.MaximumValue = 999999
        Me.numWebSequence.MinimumValue = 0
        Me.numWebSequence.Name = "numWebSequence"
        Me.numWebSequence.Nullable = False
        Me.numWebSequence.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numWebSequence.Size = New System.Drawing.Size(68, 20)
        Me.numWebSequence.TabIndex = 3
        Me.numWebSequence.Tag = "WebSequence"
        Me.numWebSequence.Text = "0"
        Me.numWebSequence.Value = 0
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(10, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Sequence:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblExternalReference
        '
        Me.lblExternalReference.AutoEllipsis = True
        Me.lblExternalReference.HighlightBorder = False
        Me.lblExternalReference.Location = New System.Drawing.Point(10, 352)
        Me.lblExternalReference.Name = "lblExternalReference"
        Me.lblExternalReference.Size = New System.Drawing.Size(120, 20)
        Me.lblExternalReference.TabIndex = 30
        Me.lblExternalReference.Text = "External Reference:"
        Me.lblExternalReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExternalReference
        '
        Me.txtExternalReference.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExternalReference.Location = New System.Drawing.Point(145, 352)
        Me.txtExternalReference.Name = "txtExternalReference"
        Me.txtExternalReference.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtExternalReference.Size = New System.Drawing.Size(579, 20)
        Me.txtExternalReference.TabIndex = 13
        Me.txtExternalReference.Tag = "ExternalReference"
        '
        'numMinQuantity
        '
        Me.numMinQuantity.DecimalPlaces = 2
        Me.numMinQuantity.DefaultValue = 0
        Me.numMinQuantity.Location = New System.Drawing.Point(145, 325)
        Me.numMinQuantity.MaximumValue = 999999
        Me.numMinQuantity.MinimumValue = 0
        Me.numMinQuantity.Name = "numMinQuantity"
        Me.numMinQuantity.Nullable = False
        Me.numMinQuantity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numMinQuantity.Size = New System.Drawing.Size(68, 20)
        Me.numMinQuantity.TabIndex = 12
        Me.numMinQuantity.Tag = "MinQuantity"
        Me.numMinQuantity.Text = "0"
        Me.numMinQuantity.Value = 0
        '
        'lblMinQuantity
        '
        Me.lblMinQuantity.AutoEllipsis = True
        Me.lblMinQuantity.HighlightBorder = False
        Me.lblMinQuantity.Location = New System.Drawing.Point(10, 324)
        Me.lblMinQuantity.Name = "lblMinQuantity"
        Me.lblMinQuantity.Size = New System.Drawing.Size(120, 20)
        Me.lblMinQuantity.TabIndex = 28
        Me.lblMinQuantity.Text = "Min. Quantity:"
        Me.lblMinQuantity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numServes
        '
        Me.numServes.DecimalPlaces = 2
        Me.numServes.DefaultValue = 0
        Me.numServes.Location = New System.Drawing.Point(145, 299)
        Me.numServes.MaximumValue = 999999
        Me.numServes.MinimumValue = 0
        Me.numServes.Name = "numServes"
        Me.numServes.Nullable = False
        Me.numServes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numServes.Size = New System.Drawing.Size(68, 20)
        Me.numServes.TabIndex = 11
        Me.numServes.Tag = "Serves"
        Me.numServes.Text = "0"
        Me.numServes.Value = 0
        '
        'lblServes
        '
        Me.lblServes.AutoEllipsis = True
        Me.lblServes.HighlightBorder = False
        Me.lblServes.Location = New System.Drawing.Point(10, 298)
        Me.lblServes.Name = "lblServes"
        Me.lblServes.Size = New System.Drawing.Size(120, 20)
        Me.lblServes.TabIndex = 26
        Me.lblServes.Text = "Serves:"
        Me.lblServes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkProductionItem
        '
        Me.chkProductionItem.AutoEllipsis = True
        Me.chkProductionItem.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkProductionItem.Location = New System.Drawing.Point(10, 272)
        Me.chkProductionItem.Name = "chkProductionItem"
        Me.chkProductionItem.Size = New System.Drawing.Size(150, 24)
        Me.chkProductionItem.TabIndex = 10
        Me.chkProductionItem.Text = "Production Item:"
        '
        'lblAlert
        '
        Me.lblAlert.AutoEllipsis = True
        Me.lblAlert.HighlightBorder = False
        Me.lblAlert.Location = New System.Drawing.Point(10, 377)
        Me.lblAlert.Name = "lblAlert"
        Me.lblAlert.Size = New System.Drawing.Size(120, 20)
        Me.lblAlert.TabIndex = 24
        Me.lblAlert.Text = "Alert:"
        Me.lblAlert.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAlert
        '
        Me.txtAlert.AcceptsReturn = True
        Me.txtAlert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAlert.Location = New System.Drawing.Point(145, 378)
        Me.txtAlert.Multiline = True
        Me.txtAlert.Name = "txtAlert"
        Me.txtAlert.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtAlert.Size = New System.Drawing.Size(579, 34)
        Me.txtAlert.TabIndex = 14
        Me.txtAlert.Tag = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(145, 418)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(579, 53)
        Me.txtNotes.TabIndex = 15
        Me.txtNotes.Tag = "Notes"
        '
        'chkOverrideDescription
        '
        Me.chkOverrideDescription.AutoEllipsis = True
        Me.chkOverrideDescription.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOverrideDescription.Location = New System.Drawing.Point(10, 167)
        Me.chkOverrideDescription.Name = "chkOverrideDescription"
        Me.chkOverrideDescription.Size = New System.Drawing.Size(150, 24)
        Me.chkOverrideDescription.TabIndex = 6
        Me.chkOverrideDescription.Text = "Override Description:"
        '
        'chkMaintainInventory
        '
        Me.chkMaintainInventory.AutoEllipsis = True
        Me.chkMaintainInventory.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMaintainInventory.Location = New System.Drawing.Point(10, 191)
        Me.chkMaintainInventory.Name = "chkMaintainInventory"
        Me.chkMaintainInventory.Size = New System.Drawing.Size(150, 24)
        Me.chkMaintainInventory.TabIndex = 7
        Me.chkMaintainInventory.Text = "Maintain Inventory:"
        '
        'txtQuantityAvailable
        '
        Me.txtQuantityAvailable.DecimalPlaces = 2
        Me.txtQuantityAvailable.DefaultValue = 0
        Me.txtQuantityAvailable.Enabled = False
        Me.txtQuantityAvailable.Location = New System.Drawing.Point(145, 219)
        Me.txtQuantityAvailable.MaximumValue = 999999
        Me.txtQuantityAvailable.MinimumValue = 0
        Me.txtQuantityAvailable.Name = "txtQuantityAvailable"
        Me.txtQuantityAvailable.Nullable = False
        Me.txtQuantityAvailable.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtQuantityAvailable.Size = New System.Drawing.Size(68, 20)
        Me.txtQuantityAvailable.TabIndex = 8
        Me.txtQuantityAvailable.Tag = "QuantityAvailable"
        Me.txtQuantityAvailable.Text = "0"
        Me.txtQuantityAvailable.Value = 0
        '
        'lblNotes
        '
        Me.lblNotes.AutoEllipsis = True
        Me.lblNotes.HighlightBorder = False
        Me.lblNotes.Location = New System.Drawing.Point(10, 418)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(120, 20)
        Me.lblNotes.TabIndex = 22
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblQuantityAvailable
        '
        Me.lblQuantityAvailable.AutoEllipsis = True
        Me.lblQuantityAvailable.Enabled = False
        Me.lblQuantityAvailable.HighlightBorder = False
        Me.lblQuantityAvailable.Location = New System.Drawing.Point(10, 218)
        Me.lblQuantityAvailable.Name = "lblQuantityAvailable"
        Me.lblQuantityAvailable.Size = New System.Drawing.Size(120, 20)
        Me.lblQuantityAvailable.TabIndex = 18
        Me.lblQuantityAvailable.Text = "Quantity Available:"
        Me.lblQuantityAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAccount
        '
        Me.cboAccount.DisplayMember = "Description"
        Me.cboAccount.InitialValueIsNothing = False
        Me.cboAccount.Location = New System.Drawing.Point(145, 64)
        Me.cboAccount.Name = "cboAccount"
        Me.cboAccount.PreventDropDown = False
        Me.cboAccount.SelectNothingFlag = False
        Me.cboAccount.Size = New System.Drawing.Size(172, 21)
        Me.cboAccount.TabIndex = 2
        Me.cboAccount.Tag = "AccountID"
        Me.cboAccount.ValueMember = "ID"
        '
        'lblAccount
        '
        Me.lblAccount.AutoEllipsis = True
        Me.lblAccount.HighlightBorder = False
        Me.lblAccount.Location = New System.Drawing.Point(10, 64)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(120, 20)
        Me.lblAccount.TabIndex = 16
        Me.lblAccount.Text = "Account:"
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGrouping
        '
        Me.cboGrouping.DisplayMember = "Description"
        Me.cboGrouping.InitialValueIsNothing = False
        Me.cboGrouping.Location = New System.Drawing.Point(145, 36)
        Me.cboGrouping.Name = "cboGrouping"
        Me.cboGrouping.PreventDropDown = False
        Me.cboGrouping.SelectNothingFlag = False
        Me.cboGrouping.Size = New System.Drawing.Size(172, 21)
        Me.cboGrouping.TabIndex = 1
        Me.cboGrouping.Tag = "GroupingID"
        Me.cboGrouping.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(10, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Grouping:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(10, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 9
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(145, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(579, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.chkResourceAlertDisplayOnWeb)
        Me.gbVirtual.Controls.Add(Me.chkWebHideSpecialInstructions)
        Me.gbVirtual.Controls.Add(Me.chkExpressCheckout)
        Me.gbVirtual.Controls.Add(Me.chkAvailableOnWeb)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(4, 477)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(730, 114)
        Me.gbVirtual.TabIndex = 16
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'chkResourceAlertDisplayOnWeb
        '
        Me.chkResourceAlertDisplayOnWeb.AutoEllipsis = True
        Me.chkResourceAlertDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkResourceAlertDisplayOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkResourceAlertDisplayOnWeb.Location = New System.Drawing.Point(6, 94)
        Me.chkResourceAlertDisplayOnWeb.Name = "chkResourceAlertDisplayOnWeb"
        Me.chkResourceAlertDisplayOnWeb.Size = New System.Drawing.Size(185, 20)
        Me.chkResourceAlertDisplayOnWeb.TabIndex = 3
        Me.chkResourceAlertDisplayOnWeb.Text = "Display Alert to Everyday Users:"
        Me.chkResourceAlertDisplayOnWeb.UseVisualStyleBackColor = True
        '
        'chkWebHideSpecialInstructions
        '
        Me.chkWebHideSpecialInstructions.AutoEllipsis = True
        Me.chkWebHideSpecialInstructions.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWebHideSpecialInstructions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWebHideSpecialInstructions.Location = New System.Drawing.Point(6, 67)
        Me.chkWebHideSpecialInstructions.Name = "chkWebHideSpecialInstructions"
        Me.chkWebHideSpecialInstructions.Size = New System.Drawing.Size(185, 24)
        Me.chkWebHideSpecialInstructions.TabIndex = 2
        Me.chkWebHideSpecialInstructions.Text = "Hide Special Instructions:"
        '
        'chkExpressCheckout
        '
        Me.chkExpressCheckout.AutoEllipsis = True
        Me.chkExpressCheckout.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExpressCheckout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkExpressCheckout.Location = New System.Drawing.Point(6, 43)
        Me.chkExpressCheckout.Name = "chkExpressCheckout"
        Me.chkExpressCheckout.Size = New System.Drawing.Size(185, 24)
        Me.chkExpressCheckout.TabIndex = 1
        Me.chkExpressCheckout.Text = "Available At Checkout:"
        '
        'chkAvailableOnWeb
        '
        Me.chkAvailableOnWeb.AutoEllipsis = True
        Me.chkAvailableOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAvailableOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkAvailableOnWeb.Location = New System.Drawing.Point(6, 19)
        Me.chkAvailableOnWeb.Name = "chkAvailableOnWeb"
        Me.chkAvailableOnWeb.Size = New System.Drawing.Size(185, 24)
        Me.chkAvailableOnWeb.TabIndex = 0
        Me.chkAvailableOnWeb.Text = "Available to Everyday Users:"
        '
        'tabCalculations
        '
        Me.tabCalculations.Controls.Add(Me.pikCalculations)
        Me.tabCalculations.Location = New System.Drawing.Point(4, 22)
        Me.tabCalculations.Name = "tabCalculations"
        Me.tabCalculations.Size = New System.Drawing.Size(746, 595)
        Me.tabCalculations.TabIndex = 3
        Me.tabCalculations.Text = "Calculations"
        Me.tabCalculations.UseVisualStyleBackColor = True
        '
        'pikCalculations
        '
        Me.pikCalculations.AllowAddAll = False
        Me.pikCalculations.AllowRemoveAll = True
        Me.pikCalculations.AvailableColumnsVisible = 1
        Me.pikCalculations.AvailableIDColumn = -9999
        Me.pikCalculations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCalculations.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikCalculations.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikCalculations.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikCalculations.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0"
        Me.pikCalculations.FilterPreSelectedSelected = "Selected <> 0"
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
        Me.pikCalculations.SelectedColumnsVisible = 1
        Me.pikCalculations.SelectedHeaderText = "Selected"
        Me.pikCalculations.SelectedIDColumn = -9999
        Me.pikCalculations.SequenceSelectedItems = False
        Me.pikCalculations.ShowInactive = False
        Me.pikCalculations.Size = New System.Drawing.Size(746, 595)
        Me.pikCalculations.TabIndex = 0
        '
        'tabImages
        '
        Me.tabImages.Controls.Add(Me.pnlImage)
        Me.tabImages.Location = New System.Drawing.Point(4, 22)
        Me.tabImages.Name = "tabImages"
        Me.tabImages.Size = New System.Drawing.Size(746, 595)
        Me.tabImages.TabIndex = 4
        Me.tabImages.Text = "Images"
        Me.tabImages.UseVisualStyleBackColor = True
        '
        'pnlImage
        '
        Me.pnlImage.Controls.Add(Me.pnlImageBase)
        Me.pnlImage.Controls.Add(Me.pnlImageList)
        Me.pnlImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlImage.Location = New System.Drawing.Point(0, 0)
        Me.pnlImage.Name = "pnlImage"
        Me.pnlImage.Size = New System.Drawing.Size(746, 595)
        Me.pnlImage.TabIndex = 15
        '
        'pnlImageBase
        '
        Me.pnlImageBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlImageBase.AutoScroll = True
        Me.pnlImageBase.Controls.Add(Me.picImage)
        Me.pnlImageBase.Location = New System.Drawing.Point(0, 143)
        Me.pnlImageBase.Name = "pnlImageBase"
        Me.pnlImageBase.Size = New System.Drawing.Size(746, 401)
        Me.pnlImageBase.TabIndex = 13
        '
        'picImage
        '
        Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picImage.Location = New System.Drawing.Point(0, 0)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(600, 263)
        Me.picImage.TabIndex = 12
        Me.picImage.TabStop = False
        '
        'pnlImageList
        '
        Me.pnlImageList.Controls.Add(Me.dgvImages)
        Me.pnlImageList.Controls.Add(Me.pnlImageControls)
        Me.pnlImageList.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlImageList.Location = New System.Drawing.Point(0, 0)
        Me.pnlImageList.Name = "pnlImageList"
        Me.pnlImageList.Size = New System.Drawing.Size(746, 140)
        Me.pnlImageList.TabIndex = 0
        '
        'dgvImages
        '
        Me.dgvImages.AllowUserToAddRows = False
        Me.dgvImages.AllowUserToDeleteRows = False
        Me.dgvImages.AllowUserToOrderColumns = True
        Me.dgvImages.AllowUserToResizeRows = False
        Me.dgvImages.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvImages.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvImages.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvImages.CheckBoxes = False
        Me.dgvImages.ColorColumnWidth = 0.0!
        Me.dgvImages.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvImages.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvImages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvImages.ColumnsSaved = False
        Me.dgvImages.ColumnsVisible = 2
        Me.dgvImages.DateColumns = CType(resources.GetObject("dgvImages.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.DateFormat = Nothing
        Me.dgvImages.DecimalColumns = CType(resources.GetObject("dgvImages.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.DecimalPlaces = 2
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvImages.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgvImages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvImages.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvImages.FrozenColumns = CType(resources.GetObject("dgvImages.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.GroupBrowse = False
        Me.dgvImages.HiddenColumns = CType(resources.GetObject("dgvImages.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.IDColumn = 2
        Me.dgvImages.IgnoreSpecialColumns = False
        Me.dgvImages.Location = New System.Drawing.Point(0, 0)
        Me.dgvImages.MoneyColumns = CType(resources.GetObject("dgvImages.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.Name = "dgvImages"
        Me.dgvImages.Navigator = False
        Me.dgvImages.NavigatorNode = Nothing
        Me.dgvImages.Notifications = False
        Me.dgvImages.PercentColumns = CType(resources.GetObject("dgvImages.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.PickerName = Nothing
        Me.dgvImages.ReadOnly = True
        Me.dgvImages.RowHeadersVisible = False
        Me.dgvImages.RowHeadersWidth = 28
        Me.dgvImages.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvImages.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvImages.RowTemplate.Height = 19
        Me.dgvImages.SaveColumns = True
        Me.dgvImages.SelectFirstRow = True
        Me.dgvImages.SelectFirstRowValue = -9999
        Me.dgvImages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvImages.Size = New System.Drawing.Size(660, 140)
        Me.dgvImages.StandardTab = True
        Me.dgvImages.SubduedColumns = CType(resources.GetObject("dgvImages.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.TabIndex = 13
        Me.dgvImages.TimeColumns = CType(resources.GetObject("dgvImages.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.TimeFormat = Nothing
        Me.dgvImages.WeekdayColumns = CType(resources.GetObject("dgvImages.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlImageControls
        '
        Me.pnlImageControls.Controls.Add(Me.btnNewImage)
        Me.pnlImageControls.Controls.Add(Me.btnDeleteImage)
        Me.pnlImageControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlImageControls.Location = New System.Drawing.Point(660, 0)
        Me.pnlImageControls.Name = "pnlImageControls"
        Me.pnlImageControls.Size = New System.Drawing.Size(86, 140)
        Me.pnlImageControls.TabIndex = 0
        '
        'btnNewImage
        '
        Me.btnNewImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNewImage.AutoEllipsis = True
        Me.btnNewImage.Location = New System.Drawing.Point(6, 3)
        Me.btnNewImage.Name = "btnNewImage"
        Me.btnNewImage.Size = New System.Drawing.Size(75, 23)
        Me.btnNewImage.TabIndex = 1
        Me.btnNewImage.Text = "&New"
        '
        'btnDeleteImage
        '
        Me.btnDeleteImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteImage.AutoEllipsis = True
        Me.btnDeleteImage.Location = New System.Drawing.Point(6, 27)
        Me.btnDeleteImage.Name = "btnDeleteImage"
        Me.btnDeleteImage.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteImage.TabIndex = 2
        Me.btnDeleteImage.Text = "&Delete"
        '
        'opnImage
        '
        Me.opnImage.Filter = "Bitmap files (*.bmp)|*.bmp|GIF files (*.gif)|*.gif|Icon files (*.ico)|*.ico|JPG Fil" & _
            "es (*.jpg)|*.jpg|JPEG Files (*.jpeg)|*.jpeg|All files (*.*)|*.*"
        Me.opnImage.FilterIndex = 6
        Me.opnImage.Multiselect = True
        Me.opnImage.RestoreDirectory = True
        Me.opnImage.Title = "Find Image"
        '
        'tabPricing
        '
        Me.tabPricing.Controls.Add(Me.dgvPricing)
        Me.tabPricing.Location = New System.Drawing.Point(4, 22)
        Me.tabPricing.Name = "tabPricing"
        Me.tabPricing.Size = New System.Drawing.Size(746, 595)
        Me.tabPricing.TabIndex = 5
        Me.tabPricing.Text = "Pricing"
        Me.tabPricing.UseVisualStyleBackColor = True
        '
        'dgvPricing
        '
        Me.dgvPricing.AllowUserToAddRows = False
        Me.dgvPricing.AllowUserToDeleteRows = False
        Me.dgvPricing.AllowUserToOrderColumns = True
        Me.dgvPricing.AllowUserToResizeRows = False
        Me.dgvPricing.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPricing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPricing.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPricing.CheckBoxes = False
        Me.dgvPricing.ColorColumnWidth = 0.0!
        Me.dgvPricing.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPricing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvPricing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPricing.ColumnsSaved = False
        Me.dgvPricing.ColumnsVisible = 10
        Me.dgvPricing.DateColumns = CType(resources.GetObject("dgvPricing.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.DateFormat = Nothing
        Me.dgvPricing.DecimalColumns = CType(resources.GetObject("dgvPricing.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.DecimalPlaces = 2
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPricing.DefaultCellStyle = DataGridViewCellStyle21
        Me.dgvPricing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPricing.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvPricing.FrozenColumns = CType(resources.GetObject("dgvPricing.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.GroupBrowse = False
        Me.dgvPricing.HiddenColumns = CType(resources.GetObject("dgvPricing.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.IDColumn = 10
        Me.dgvPricing.IgnoreSpecialColumns = False
        Me.dgvPricing.Location = New System.Drawing.Point(0, 0)
        Me.dgvPricing.MoneyColumns = CType(resources.GetObject("dgvPricing.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.Name = "dgvPricing"
        Me.dgvPricing.Navigator = False
        Me.dgvPricing.NavigatorNode = Nothing
        Me.dgvPricing.Notifications = False
        Me.dgvPricing.PercentColumns = CType(resources.GetObject("dgvPricing.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.PickerName = Nothing
        Me.dgvPricing.ReadOnly = True
        Me.dgvPricing.RowHeadersVisible = False
        Me.dgvPricing.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPricing.RowsDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvPricing.RowTemplate.Height = 19
        Me.dgvPricing.SaveColumns = True
        Me.dgvPricing.SelectFirstRow = False
        Me.dgvPricing.SelectFirstRowValue = -9999
        Me.dgvPricing.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPricing.Size = New System.Drawing.Size(746, 595)
        Me.dgvPricing.StandardTab = True
        Me.dgvPricing.SubduedColumns = CType(resources.GetObject("dgvPricing.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.TabIndex = 2
        Me.dgvPricing.TimeColumns = CType(resources.GetObject("dgvPricing.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.TimeFormat = Nothing
        Me.dgvPricing.WeekdayColumns = CType(resources.GetObject("dgvPricing.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tmrEditNextCell
        '
        Me.tmrEditNextCell.Interval = 1
        '
        'tabProductionItems
        '
        Me.tabProductionItems.Controls.Add(Me.dgvProductionItems)
        Me.tabProductionItems.Controls.Add(Me.Panel1)
        Me.tabProductionItems.Location = New System.Drawing.Point(4, 22)
        Me.tabProductionItems.Name = "tabProductionItems"
        Me.tabProductionItems.Size = New System.Drawing.Size(746, 595)
        Me.tabProductionItems.TabIndex = 6
        Me.tabProductionItems.Text = "Production Items"
        Me.tabProductionItems.UseVisualStyleBackColor = True
        '
        'dgvProductionItems
        '
        Me.dgvProductionItems.AllowUserToAddRows = False
        Me.dgvProductionItems.AllowUserToDeleteRows = False
        Me.dgvProductionItems.AllowUserToOrderColumns = True
        Me.dgvProductionItems.AllowUserToResizeRows = False
        Me.dgvProductionItems.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvProductionItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvProductionItems.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvProductionItems.CheckBoxes = False
        Me.dgvProductionItems.ColorColumnWidth = 0.0!
        Me.dgvProductionItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProductionItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvProductionItems.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProductionItems.ColumnsSaved = False
        Me.dgvProductionItems.ColumnsVisible = 3
        Me.dgvProductionItems.DateColumns = CType(resources.GetObject("dgvProductionItems.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProductionItems.DateFormat = Nothing
        Me.dgvProductionItems.DecimalColumns = CType(resources.GetObject("dgvProductionItems.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProductionItems.DecimalPlaces = 2
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProductionItems.DefaultCellStyle = DataGridViewCellStyle24
        Me.dgvProductionItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvProductionItems.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvProductionItems.FrozenColumns = CType(resources.GetObject("dgvProductionItems.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProductionItems.GroupBrowse = False
        Me.dgvProductionItems.HiddenColumns = CType(resources.GetObject("dgvProductionItems.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProductionItems.IDColumn = 3
        Me.dgvProductionItems.IgnoreSpecialColumns = False
        Me.dgvProductionItems.Location = New System.Drawing.Point(0, 59)
        Me.dgvProductionItems.MoneyColumns = CType(resources.GetObject("dgvProductionItems.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProductionItems.Name = "dgvProductionItems"
        Me.dgvProductionItems.Navigator = False
        Me.dgvProductionItems.NavigatorNode = Nothing
        Me.dgvProductionItems.Notifications = False
        Me.dgvProductionItems.PercentColumns = CType(resources.GetObject("dgvProductionItems.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProductionItems.PickerName = Nothing
        Me.dgvProductionItems.ReadOnly = True
        Me.dgvProductionItems.RowHeadersVisible = False
        Me.dgvProductionItems.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvProductionItems.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvProductionItems.RowTemplate.Height = 19
        Me.dgvProductionItems.SaveColumns = True
        Me.dgvProductionItems.SelectFirstRow = False
        Me.dgvProductionItems.SelectFirstRowValue = -9999
        Me.dgvProductionItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvProductionItems.Size = New System.Drawing.Size(746, 536)
        Me.dgvProductionItems.StandardTab = True
        Me.dgvProductionItems.SubduedColumns = CType(resources.GetObject("dgvProductionItems.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProductionItems.TabIndex = 1
        Me.dgvProductionItems.TimeColumns = CType(resources.GetObject("dgvProductionItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProductionItems.TimeFormat = Nothing
        Me.dgvProductionItems.WeekdayColumns = CType(resources.GetObject("dgvProductionItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkInUse)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cboProductionArea)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(746, 59)
        Me.Panel1.TabIndex = 0
        '
        'chkInUse
        '
        Me.chkInUse.AutoSize = True
        Me.chkInUse.Location = New System.Drawing.Point(347, 36)
        Me.chkInUse.Name = "chkInUse"
        Me.chkInUse.Size = New System.Drawing.Size(122, 17)
        Me.chkInUse.TabIndex = 2
        Me.chkInUse.Text = "Show Selected Only"
        Me.chkInUse.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(132, 34)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(209, 20)
        Me.txtSearch.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(6, 37)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(32, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Filter:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboProductionArea
        '
        Me.cboProductionArea.DisplayMember = "Description"
        Me.cboProductionArea.InitialValueIsNothing = False
        Me.cboProductionArea.Location = New System.Drawing.Point(132, 7)
        Me.cboProductionArea.Name = "cboProductionArea"
        Me.cboProductionArea.PreventDropDown = False
        Me.cboProductionArea.SelectNothingFlag = False
        Me.cboProductionArea.Size = New System.Drawing.Size(209, 21)
        Me.cboProductionArea.TabIndex = 0
        Me.cboProductionArea.Tag = ""
        Me.cboProductionArea.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(6, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Production Area:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrItemEditNextCell
        '
        Me.tmrItemEditNextCell.Interval = 1
        '
        'tabExcludedRooms
        '
        Me.tabExcludedRooms.Controls.Add(Me.rpRooms)
        Me.tabExcludedRooms.Location = New System.Drawing.Point(4, 22)
        Me.tabExcludedRooms.Name = "tabExcludedRooms"
        Me.tabExcludedRooms.Size = New System.Drawing.Size(746, 595)
        Me.tabExcludedRooms.TabIndex = 7
        Me.tabExcludedRooms.Text = "Excluded Rooms"
        Me.tabExcludedRooms.UseVisualStyleBackColor = True
        '
        'rpRooms
        '
        Me.rpRooms.DisplaySecondary = False
        Me.rpRooms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rpRooms.DomainID = 0
        Me.rpRooms.HideOverrideDescriptionRooms = False
        Me.rpRooms.IgnoreOverrideDescriptionCheck = False
        Me.rpRooms.Location = New System.Drawing.Point(0, 0)
        Me.rpRooms.LockSelection = False
        Me.rpRooms.Name = "rpRooms"
        Me.rpRooms.ParentID = 0
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.Resource
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = False
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = False
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(746, 595)
        Me.rpRooms.TabIndex = 0
        '
        'tabPackageItems
        '
        Me.tabPackageItems.BackColor = System.Drawing.SystemColors.Control
        Me.tabPackageItems.Controls.Add(Me.dgvResources)
        Me.tabPackageItems.Controls.Add(Me.Panel2)
        Me.tabPackageItems.Location = New System.Drawing.Point(4, 22)
        Me.tabPackageItems.Name = "tabPackageItems"
        Me.tabPackageItems.Size = New System.Drawing.Size(746, 595)
        Me.tabPackageItems.TabIndex = 8
        Me.tabPackageItems.Text = "Package Items"
        '
        'dgvResources
        '
        Me.dgvResources.AllowUserToAddRows = False
        Me.dgvResources.AllowUserToDeleteRows = False
        Me.dgvResources.AllowUserToOrderColumns = True
        Me.dgvResources.AllowUserToResizeRows = False
        Me.dgvResources.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvResources.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvResources.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvResources.CheckBoxes = False
        Me.dgvResources.ColorColumnWidth = 0.0!
        Me.dgvResources.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dgvResources.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResources.ColumnsSaved = False
        Me.dgvResources.ColumnsVisible = 5
        Me.dgvResources.DateColumns = CType(resources.GetObject("dgvResources.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DateFormat = Nothing
        Me.dgvResources.DecimalColumns = CType(resources.GetObject("dgvResources.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DecimalPlaces = 2
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgvResources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResources.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvResources.FrozenColumns = CType(resources.GetObject("dgvResources.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.GroupBrowse = False
        Me.dgvResources.HiddenColumns = CType(resources.GetObject("dgvResources.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.IDColumn = 4
        Me.dgvResources.IgnoreSpecialColumns = False
        Me.dgvResources.Location = New System.Drawing.Point(0, 30)
        Me.dgvResources.MoneyColumns = CType(resources.GetObject("dgvResources.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.Name = "dgvResources"
        Me.dgvResources.Navigator = False
        Me.dgvResources.NavigatorNode = Nothing
        Me.dgvResources.Notifications = False
        Me.dgvResources.PercentColumns = CType(resources.GetObject("dgvResources.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.PickerName = Nothing
        Me.dgvResources.ReadOnly = True
        Me.dgvResources.RowHeadersVisible = False
        Me.dgvResources.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvResources.RowsDefaultCellStyle = DataGridViewCellStyle28
        Me.dgvResources.RowTemplate.Height = 19
        Me.dgvResources.SaveColumns = True
        Me.dgvResources.SelectFirstRow = False
        Me.dgvResources.SelectFirstRowValue = -9999
        Me.dgvResources.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvResources.Size = New System.Drawing.Size(746, 565)
        Me.dgvResources.StandardTab = True
        Me.dgvResources.SubduedColumns = CType(resources.GetObject("dgvResources.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.TabIndex = 10
        Me.dgvResources.TimeColumns = CType(resources.GetObject("dgvResources.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.TimeFormat = Nothing
        Me.dgvResources.WeekdayColumns = CType(resources.GetObject("dgvResources.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkShowSelectedOnly)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(746, 30)
        Me.Panel2.TabIndex = 9
        '
        'chkShowSelectedOnly
        '
        Me.chkShowSelectedOnly.AutoSize = True
        Me.chkShowSelectedOnly.Checked = True
        Me.chkShowSelectedOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowSelectedOnly.Location = New System.Drawing.Point(7, 7)
        Me.chkShowSelectedOnly.Name = "chkShowSelectedOnly"
        Me.chkShowSelectedOnly.Size = New System.Drawing.Size(122, 17)
        Me.chkShowSelectedOnly.TabIndex = 8
        Me.chkShowSelectedOnly.Text = "Show Selected Only"
        Me.chkShowSelectedOnly.UseVisualStyleBackColor = True
        '
        'tabExchangeRoomSync
        '
        Me.tabExchangeRoomSync.Controls.Add(Me.txtExchangeEquipmentMailbox5)
        Me.tabExchangeRoomSync.Controls.Add(Me.Label10)
        Me.tabExchangeRoomSync.Controls.Add(Me.txtExchangeEquipmentMailbox4)
        Me.tabExchangeRoomSync.Controls.Add(Me.Label9)
        Me.tabExchangeRoomSync.Controls.Add(Me.txtExchangeEquipmentMailbox3)
        Me.tabExchangeRoomSync.Controls.Add(Me.Label8)
        Me.tabExchangeRoomSync.Controls.Add(Me.txtExchangeEquipmentMailbox2)
        Me.tabExchangeRoomSync.Controls.Add(Me.Label6)
        Me.tabExchangeRoomSync.Controls.Add(Me.txtExchangeEquipmentMailbox1)
        Me.tabExchangeRoomSync.Controls.Add(Me.Label7)
        Me.tabExchangeRoomSync.Location = New System.Drawing.Point(4, 22)
        Me.tabExchangeRoomSync.Name = "tabExchangeRoomSync"
        Me.tabExchangeRoomSync.Size = New System.Drawing.Size(746, 595)
        Me.tabExchangeRoomSync.TabIndex = 17
        Me.tabExchangeRoomSync.Text = "Exchange Integration"
        If TELLERA.Common.Globals.Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.GoogleCalendarIntegration) Then
            Me.tabExchangeRoomSync.Text = "Google Integration"
        End If
        Me.tabExchangeRoomSync.UseVisualStyleBackColor = True
        '
        'txtExchangeEquipmentMailbox5
        '
        Me.txtExchangeEquipmentMailbox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExchangeEquipmentMailbox5.Location = New System.Drawing.Point(192, 131)
        Me.txtExchangeEquipmentMailbox5.Name = "txtExchangeEquipmentMailbox5"
        Me.txtExchangeEquipmentMailbox5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtExchangeEquipmentMailbox5.Size = New System.Drawing.Size(353, 20)
        Me.txtExchangeEquipmentMailbox5.TabIndex = 4
        Me.txtExchangeEquipmentMailbox5.Tag = "Description"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(11, 130)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(175, 20)
        Me.Label10.TabIndex = 41
        Me.Label10.Text = "Exchange Equipment Mailbox #5:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExchangeEquipmentMailbox4
        '
        Me.txtExchangeEquipmentMailbox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExchangeEquipmentMailbox4.Location = New System.Drawing.Point(192, 105)
        Me.txtExchangeEquipmentMailbox4.Name = "txtExchangeEquipmentMailbox4"
        Me.txtExchangeEquipmentMailbox4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtExchangeEquipmentMailbox4.Size = New System.Drawing.Size(353, 20)
        Me.txtExchangeEquipmentMailbox4.TabIndex = 3
        Me.txtExchangeEquipmentMailbox4.Tag = "Description"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(11, 104)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(175, 20)
        Me.Label9.TabIndex = 39
        Me.Label9.Text = "Exchange Equipment Mailbox #4:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExchangeEquipmentMailbox3
        '
        Me.txtExchangeEquipmentMailbox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExchangeEquipmentMailbox3.Location = New System.Drawing.Point(192, 79)
        Me.txtExchangeEquipmentMailbox3.Name = "txtExchangeEquipmentMailbox3"
        Me.txtExchangeEquipmentMailbox3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtExchangeEquipmentMailbox3.Size = New System.Drawing.Size(353, 20)
        Me.txtExchangeEquipmentMailbox3.TabIndex = 2
        Me.txtExchangeEquipmentMailbox3.Tag = "Description"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(11, 78)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(175, 20)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Exchange Equipment Mailbox #3:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExchangeEquipmentMailbox2
        '
        Me.txtExchangeEquipmentMailbox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExchangeEquipmentMailbox2.Location = New System.Drawing.Point(192, 53)
        Me.txtExchangeEquipmentMailbox2.Name = "txtExchangeEquipmentMailbox2"
        Me.txtExchangeEquipmentMailbox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtExchangeEquipmentMailbox2.Size = New System.Drawing.Size(353, 20)
        Me.txtExchangeEquipmentMailbox2.TabIndex = 1
        Me.txtExchangeEquipmentMailbox2.Tag = "Description"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(11, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(175, 20)
        Me.Label6.TabIndex = 35
        Me.Label6.Text = "Exchange Equipment Mailbox #2:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExchangeEquipmentMailbox1
        '
        Me.txtExchangeEquipmentMailbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExchangeEquipmentMailbox1.Location = New System.Drawing.Point(192, 27)
        Me.txtExchangeEquipmentMailbox1.Name = "txtExchangeEquipmentMailbox1"
        Me.txtExchangeEquipmentMailbox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtExchangeEquipmentMailbox1.Size = New System.Drawing.Size(353, 20)
        Me.txtExchangeEquipmentMailbox1.TabIndex = 0
        Me.txtExchangeEquipmentMailbox1.Tag = "Description"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(11, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(175, 20)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Exchange Equipment Mailbox #1:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmResourceEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(770, 663)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(786, 652)
        Me.Name = "frmResourceEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Resource"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbVirtual.ResumeLayout(False)
        Me.tabCalculations.ResumeLayout(False)
        Me.tabImages.ResumeLayout(False)
        Me.pnlImage.ResumeLayout(False)
        Me.pnlImageBase.ResumeLayout(False)
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlImageList.ResumeLayout(False)
        CType(Me.dgvImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlImageControls.ResumeLayout(False)
        Me.tabPricing.ResumeLayout(False)
        CType(Me.dgvPricing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabProductionItems.ResumeLayout(False)
        CType(Me.dgvProductionItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tabExcludedRooms.ResumeLayout(False)
        Me.tabPackageItems.ResumeLayout(False)
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tabExchangeRoomSync.ResumeLayout(False)
        Me.tabExchangeRoomSync.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
