Partial Public Class frmGroupEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGroupEdit))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.chkDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkVIP = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlGroupContact = New System.Windows.Forms.Panel()
        Me.lcbFaxLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.lcbPhoneLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.btnEmailSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.lblEmailAddress = New TELLERA.Common.Controls.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.lblGroupType = New TELLERA.Common.Controls.Label()
        Me.cboGroupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkInternational = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.lblCountry = New TELLERA.Common.Controls.Label()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblCityStateZip = New TELLERA.Common.Controls.Label()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.txtGroupName = New System.Windows.Forms.TextBox()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.pnlGroup = New System.Windows.Forms.Panel()
        Me.lblURL = New TELLERA.Common.Controls.Label()
        Me.txtURL = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblDefaultContact = New TELLERA.Common.Controls.Label()
        Me.cboContact = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtProximityCode = New System.Windows.Forms.TextBox()
        Me.lblProximityCode = New TELLERA.Common.Controls.Label()
        Me.chkDefineContacts = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabCalculations = New System.Windows.Forms.TabPage()
        Me.pikCalculations = New TELLERA.Common.Controls.Picker()
        Me.tabBilling = New System.Windows.Forms.TabPage()
        Me.btnPONumberSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.btnBillingReferenceSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.lblPONumber = New TELLERA.Common.Controls.Label()
        Me.txtBillingReference = New System.Windows.Forms.TextBox()
        Me.txtPONumber = New System.Windows.Forms.TextBox()
        Me.lblBillingReference = New TELLERA.Common.Controls.Label()
        Me.Label16 = New TELLERA.Common.Controls.Label()
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSalesCategory = New TELLERA.Common.Controls.Label()
        Me.cboSalesCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblEventCoordinator = New TELLERA.Common.Controls.Label()
        Me.cboEventCoordinator = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSalesperson = New TELLERA.Common.Controls.Label()
        Me.cboSalesperson = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblPaymentType = New TELLERA.Common.Controls.Label()
        Me.cboPaymentType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblAccount = New TELLERA.Common.Controls.Label()
        Me.cboAccount = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.cboRatePlan = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtExternalReference = New System.Windows.Forms.TextBox()
        Me.lblExternalReference = New TELLERA.Common.Controls.Label()
        Me.tmrGroupAlert = New System.Windows.Forms.Timer(Me.components)
        Me.tabBillingReferences = New System.Windows.Forms.TabPage()
        Me.dgvBillingReferences = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlBillingReferencesControls = New System.Windows.Forms.Panel()
        Me.btnDeleteBillingReferences = New TELLERA.Common.Controls.Button()
        Me.tabPONumbers = New System.Windows.Forms.TabPage()
        Me.dgvPONumbers = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlPONumbersControls = New System.Windows.Forms.Panel()
        Me.btnDeletePONumbers = New TELLERA.Common.Controls.Button()
        Me.tabOther = New System.Windows.Forms.TabPage()
        Me.txtNetworkID = New System.Windows.Forms.TextBox()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.txtBadgeNumber = New System.Windows.Forms.TextBox()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.txtPersonnelNumber = New System.Windows.Forms.TextBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.txtUserID = New System.Windows.Forms.TextBox()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.tabWebUsers = New System.Windows.Forms.TabPage()
        Me.splDelegates = New System.Windows.Forms.SplitContainer()
        Me.dgvWebUsersAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvWebUsersSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnWebUsersAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnWebUsersRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cboSearchBy = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.txtWebUserSearch = New System.Windows.Forms.TextBox()
        Me.btnWebUserDisplay = New TELLERA.Common.Controls.Button()
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlGroupContact.SuspendLayout()
        Me.pnlGroup.SuspendLayout()
        Me.tabCalculations.SuspendLayout()
        Me.tabBilling.SuspendLayout()
        Me.tabBillingReferences.SuspendLayout()
        CType(Me.dgvBillingReferences, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBillingReferencesControls.SuspendLayout()
        Me.tabPONumbers.SuspendLayout()
        CType(Me.dgvPONumbers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPONumbersControls.SuspendLayout()
        Me.tabOther.SuspendLayout()
        Me.tabWebUsers.SuspendLayout()
        CType(Me.splDelegates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splDelegates.Panel1.SuspendLayout()
        Me.splDelegates.Panel2.SuspendLayout()
        Me.splDelegates.SuspendLayout()
        CType(Me.dgvWebUsersAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvWebUsersSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabBilling)
        Me.tabItem.Controls.Add(Me.tabCalculations)
        Me.tabItem.Controls.Add(Me.tabBillingReferences)
        Me.tabItem.Controls.Add(Me.tabPONumbers)
        Me.tabItem.Controls.Add(Me.tabOther)
        Me.tabItem.Controls.Add(Me.tabWebUsers)
        Me.tabItem.Size = New System.Drawing.Size(520, 447)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(453, 463)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(370, 463)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 463)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(298, 463)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkDisplayOnWeb)
        Me.tabDescription.Controls.Add(Me.chkVIP)
        Me.tabDescription.Controls.Add(Me.pnlGroupContact)
        Me.tabDescription.Controls.Add(Me.lblGroupType)
        Me.tabDescription.Controls.Add(Me.cboGroupType)
        Me.tabDescription.Controls.Add(Me.chkInternational)
        Me.tabDescription.Controls.Add(Me.txtCountry)
        Me.tabDescription.Controls.Add(Me.lblCountry)
        Me.tabDescription.Controls.Add(Me.txtZipCode)
        Me.tabDescription.Controls.Add(Me.txtState)
        Me.tabDescription.Controls.Add(Me.txtCity)
        Me.tabDescription.Controls.Add(Me.lblCityStateZip)
        Me.tabDescription.Controls.Add(Me.txtAddress2)
        Me.tabDescription.Controls.Add(Me.txtAddress1)
        Me.tabDescription.Controls.Add(Me.Label8)
        Me.tabDescription.Controls.Add(Me.txtGroupName)
        Me.tabDescription.Controls.Add(Me.Label7)
        Me.tabDescription.Controls.Add(Me.pnlGroup)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(512, 421)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Group"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'chkDisplayOnWeb
        '
        Me.chkDisplayOnWeb.AutoEllipsis = True
        Me.chkDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayOnWeb.Location = New System.Drawing.Point(4, 390)
        Me.chkDisplayOnWeb.Name = "chkDisplayOnWeb"
        Me.chkDisplayOnWeb.Size = New System.Drawing.Size(178, 24)
        Me.chkDisplayOnWeb.TabIndex = 13
        Me.chkDisplayOnWeb.Text = "Available To Everyday Users:"
        '
        'chkVIP
        '
        Me.chkVIP.AutoEllipsis = True
        Me.chkVIP.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVIP.Location = New System.Drawing.Point(4, 364)
        Me.chkVIP.Name = "chkVIP"
        Me.chkVIP.Size = New System.Drawing.Size(147, 24)
        Me.chkVIP.TabIndex = 12
        Me.chkVIP.Text = "VIP:"
        '
        'pnlGroupContact
        '
        Me.pnlGroupContact.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGroupContact.Controls.Add(Me.lcbFaxLabel)
        Me.pnlGroupContact.Controls.Add(Me.lcbPhoneLabel)
        Me.pnlGroupContact.Controls.Add(Me.btnEmailSearch)
        Me.pnlGroupContact.Controls.Add(Me.txtFax)
        Me.pnlGroupContact.Controls.Add(Me.lblEmailAddress)
        Me.pnlGroupContact.Controls.Add(Me.txtEmailAddress)
        Me.pnlGroupContact.Controls.Add(Me.txtPhone)
        Me.pnlGroupContact.Location = New System.Drawing.Point(4, 188)
        Me.pnlGroupContact.Name = "pnlGroupContact"
        Me.pnlGroupContact.Size = New System.Drawing.Size(425, 76)
        Me.pnlGroupContact.TabIndex = 9
        '
        'lcbFaxLabel
        '
        Me.lcbFaxLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbFaxLabel.DataSource = Nothing
        Me.lcbFaxLabel.DisplayMember = "Description"
        Me.lcbFaxLabel.DroppedDown = False
        Me.lcbFaxLabel.LabelText = ""
        Me.lcbFaxLabel.Location = New System.Drawing.Point(0, 28)
        Me.lcbFaxLabel.Name = "lcbFaxLabel"
        Me.lcbFaxLabel.SelectedIndex = -1
        Me.lcbFaxLabel.SelectedItem = Nothing
        Me.lcbFaxLabel.SelectedValue = -9999
        Me.lcbFaxLabel.Size = New System.Drawing.Size(106, 20)
        Me.lcbFaxLabel.TabIndex = 36
        Me.lcbFaxLabel.TabStop = False
        Me.lcbFaxLabel.ValueMember = "ID"
        '
        'lcbPhoneLabel
        '
        Me.lcbPhoneLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbPhoneLabel.DataSource = Nothing
        Me.lcbPhoneLabel.DisplayMember = "Description"
        Me.lcbPhoneLabel.DroppedDown = False
        Me.lcbPhoneLabel.LabelText = ""
        Me.lcbPhoneLabel.Location = New System.Drawing.Point(0, 5)
        Me.lcbPhoneLabel.Name = "lcbPhoneLabel"
        Me.lcbPhoneLabel.SelectedIndex = -1
        Me.lcbPhoneLabel.SelectedItem = Nothing
        Me.lcbPhoneLabel.SelectedValue = -9999
        Me.lcbPhoneLabel.Size = New System.Drawing.Size(106, 20)
        Me.lcbPhoneLabel.TabIndex = 35
        Me.lcbPhoneLabel.TabStop = False
        Me.lcbPhoneLabel.ValueMember = "ID"
        '
        'btnEmailSearch
        '
        Me.btnEmailSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmailSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnEmailSearch.Image = CType(resources.GetObject("btnEmailSearch.Image"), System.Drawing.Image)
        Me.btnEmailSearch.Location = New System.Drawing.Point(320, 50)
        Me.btnEmailSearch.Name = "btnEmailSearch"
        Me.btnEmailSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnEmailSearch.TabIndex = 3
        '
        'txtFax
        '
        Me.txtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFax.Location = New System.Drawing.Point(133, 27)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(181, 20)
        Me.txtFax.TabIndex = 1
        Me.txtFax.Tag = "Fax"
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.AutoEllipsis = True
        Me.lblEmailAddress.HighlightBorder = False
        Me.lblEmailAddress.Location = New System.Drawing.Point(0, 52)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(112, 20)
        Me.lblEmailAddress.TabIndex = 34
        Me.lblEmailAddress.Text = "Email Address:"
        Me.lblEmailAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailAddress.Location = New System.Drawing.Point(133, 51)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(181, 20)
        Me.txtEmailAddress.TabIndex = 2
        Me.txtEmailAddress.Tag = "EmailAddress"
        '
        'txtPhone
        '
        Me.txtPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhone.Location = New System.Drawing.Point(133, 3)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(181, 20)
        Me.txtPhone.TabIndex = 0
        Me.txtPhone.Tag = "Phone"
        '
        'lblGroupType
        '
        Me.lblGroupType.AutoEllipsis = True
        Me.lblGroupType.HighlightBorder = False
        Me.lblGroupType.Location = New System.Drawing.Point(4, 164)
        Me.lblGroupType.Name = "lblGroupType"
        Me.lblGroupType.Size = New System.Drawing.Size(112, 20)
        Me.lblGroupType.TabIndex = 37
        Me.lblGroupType.Text = "Group Type:"
        Me.lblGroupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroupType
        '
        Me.cboGroupType.DisplayMember = "Description"
        Me.cboGroupType.InitialValueIsNothing = False
        Me.cboGroupType.Location = New System.Drawing.Point(137, 163)
        Me.cboGroupType.Name = "cboGroupType"
        Me.cboGroupType.PreventDropDown = False
        Me.cboGroupType.SelectNothingFlag = False
        Me.cboGroupType.Size = New System.Drawing.Size(205, 21)
        Me.cboGroupType.TabIndex = 8
        Me.cboGroupType.Tag = "GroupTypeID"
        Me.cboGroupType.ValueMember = "ID"
        '
        'chkInternational
        '
        Me.chkInternational.AutoEllipsis = True
        Me.chkInternational.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternational.Location = New System.Drawing.Point(4, 136)
        Me.chkInternational.Name = "chkInternational"
        Me.chkInternational.Size = New System.Drawing.Size(147, 24)
        Me.chkInternational.TabIndex = 7
        Me.chkInternational.Text = "International:"
        '
        'txtCountry
        '
        Me.txtCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountry.Location = New System.Drawing.Point(137, 112)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(304, 20)
        Me.txtCountry.TabIndex = 6
        Me.txtCountry.Tag = "Country"
        '
        'lblCountry
        '
        Me.lblCountry.AutoEllipsis = True
        Me.lblCountry.HighlightBorder = False
        Me.lblCountry.Location = New System.Drawing.Point(4, 112)
        Me.lblCountry.Name = "lblCountry"
        Me.lblCountry.Size = New System.Drawing.Size(112, 20)
        Me.lblCountry.TabIndex = 29
        Me.lblCountry.Text = "Country:"
        Me.lblCountry.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZipCode
        '
        Me.txtZipCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZipCode.Location = New System.Drawing.Point(327, 89)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(114, 20)
        Me.txtZipCode.TabIndex = 5
        Me.txtZipCode.Tag = "ZipCode"
        '
        'txtState
        '
        Me.txtState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtState.Location = New System.Drawing.Point(273, 89)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(48, 20)
        Me.txtState.TabIndex = 4
        Me.txtState.Tag = "State"
        '
        'txtCity
        '
        Me.txtCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCity.Location = New System.Drawing.Point(137, 88)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(130, 20)
        Me.txtCity.TabIndex = 3
        Me.txtCity.Tag = "City"
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.AutoEllipsis = True
        Me.lblCityStateZip.HighlightBorder = False
        Me.lblCityStateZip.Location = New System.Drawing.Point(4, 88)
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Size = New System.Drawing.Size(112, 20)
        Me.lblCityStateZip.TabIndex = 26
        Me.lblCityStateZip.Text = "City ST Zip:"
        Me.lblCityStateZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress2
        '
        Me.txtAddress2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress2.Location = New System.Drawing.Point(137, 60)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(304, 20)
        Me.txtAddress2.TabIndex = 2
        Me.txtAddress2.Tag = "Address2"
        '
        'txtAddress1
        '
        Me.txtAddress1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress1.Location = New System.Drawing.Point(137, 36)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(304, 20)
        Me.txtAddress1.TabIndex = 1
        Me.txtAddress1.Tag = "Address1"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(4, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(112, 20)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Address:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroupName
        '
        Me.txtGroupName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtGroupName.Location = New System.Drawing.Point(137, 8)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Size = New System.Drawing.Size(304, 20)
        Me.txtGroupName.TabIndex = 0
        Me.txtGroupName.Tag = "GroupName"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(4, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 20)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Name:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlGroup
        '
        Me.pnlGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGroup.Controls.Add(Me.lblURL)
        Me.pnlGroup.Controls.Add(Me.txtURL)
        Me.pnlGroup.Controls.Add(Me.lblDefaultContact)
        Me.pnlGroup.Controls.Add(Me.cboContact)
        Me.pnlGroup.Controls.Add(Me.txtProximityCode)
        Me.pnlGroup.Controls.Add(Me.lblProximityCode)
        Me.pnlGroup.Controls.Add(Me.chkDefineContacts)
        Me.pnlGroup.Location = New System.Drawing.Point(4, 264)
        Me.pnlGroup.Name = "pnlGroup"
        Me.pnlGroup.Size = New System.Drawing.Size(425, 100)
        Me.pnlGroup.TabIndex = 11
        '
        'lblURL
        '
        Me.lblURL.AutoEllipsis = True
        Me.lblURL.HighlightBorder = False
        Me.lblURL.Location = New System.Drawing.Point(0, 0)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(112, 23)
        Me.lblURL.TabIndex = 35
        Me.lblURL.Text = "URL:"
        Me.lblURL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtURL
        '
        Me.txtURL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtURL.Location = New System.Drawing.Point(133, 1)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtURL.Size = New System.Drawing.Size(181, 20)
        Me.txtURL.TabIndex = 12
        Me.txtURL.Tag = "URL"
        '
        'lblDefaultContact
        '
        Me.lblDefaultContact.AutoEllipsis = True
        Me.lblDefaultContact.HighlightBorder = False
        Me.lblDefaultContact.Location = New System.Drawing.Point(0, 48)
        Me.lblDefaultContact.Name = "lblDefaultContact"
        Me.lblDefaultContact.Size = New System.Drawing.Size(112, 23)
        Me.lblDefaultContact.TabIndex = 42
        Me.lblDefaultContact.Text = "Default Contact:"
        Me.lblDefaultContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboContact
        '
        Me.cboContact.DisplayMember = "Description"
        Me.cboContact.InitialValueIsNothing = False
        Me.cboContact.Location = New System.Drawing.Point(133, 49)
        Me.cboContact.Name = "cboContact"
        Me.cboContact.PreventDropDown = False
        Me.cboContact.SelectNothingFlag = False
        Me.cboContact.Size = New System.Drawing.Size(205, 21)
        Me.cboContact.TabIndex = 14
        Me.cboContact.Tag = "ContactID"
        Me.cboContact.ValueMember = "ID"
        '
        'txtProximityCode
        '
        Me.txtProximityCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProximityCode.Location = New System.Drawing.Point(133, 25)
        Me.txtProximityCode.Name = "txtProximityCode"
        Me.txtProximityCode.Size = New System.Drawing.Size(125, 20)
        Me.txtProximityCode.TabIndex = 13
        Me.txtProximityCode.Tag = "ProximityCode"
        '
        'lblProximityCode
        '
        Me.lblProximityCode.AutoEllipsis = True
        Me.lblProximityCode.HighlightBorder = False
        Me.lblProximityCode.Location = New System.Drawing.Point(0, 24)
        Me.lblProximityCode.Name = "lblProximityCode"
        Me.lblProximityCode.Size = New System.Drawing.Size(112, 23)
        Me.lblProximityCode.TabIndex = 40
        Me.lblProximityCode.Text = "Proximity Code:"
        Me.lblProximityCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDefineContacts
        '
        Me.chkDefineContacts.AutoEllipsis = True
        Me.chkDefineContacts.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDefineContacts.Location = New System.Drawing.Point(0, 72)
        Me.chkDefineContacts.Name = "chkDefineContacts"
        Me.chkDefineContacts.Size = New System.Drawing.Size(147, 24)
        Me.chkDefineContacts.TabIndex = 15
        Me.chkDefineContacts.Text = "Require Contacts:"
        '
        'tabCalculations
        '
        Me.tabCalculations.Controls.Add(Me.pikCalculations)
        Me.tabCalculations.Location = New System.Drawing.Point(4, 22)
        Me.tabCalculations.Name = "tabCalculations"
        Me.tabCalculations.Size = New System.Drawing.Size(552, 421)
        Me.tabCalculations.TabIndex = 1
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
        Me.pikCalculations.Size = New System.Drawing.Size(552, 421)
        Me.pikCalculations.TabIndex = 0
        '
        'tabBilling
        '
        Me.tabBilling.Controls.Add(Me.btnPONumberSearch)
        Me.tabBilling.Controls.Add(Me.btnBillingReferenceSearch)
        Me.tabBilling.Controls.Add(Me.lblPONumber)
        Me.tabBilling.Controls.Add(Me.txtBillingReference)
        Me.tabBilling.Controls.Add(Me.txtPONumber)
        Me.tabBilling.Controls.Add(Me.lblBillingReference)
        Me.tabBilling.Controls.Add(Me.Label16)
        Me.tabBilling.Controls.Add(Me.cboStatus)
        Me.tabBilling.Controls.Add(Me.lblSalesCategory)
        Me.tabBilling.Controls.Add(Me.cboSalesCategory)
        Me.tabBilling.Controls.Add(Me.lblEventCoordinator)
        Me.tabBilling.Controls.Add(Me.cboEventCoordinator)
        Me.tabBilling.Controls.Add(Me.lblSalesperson)
        Me.tabBilling.Controls.Add(Me.cboSalesperson)
        Me.tabBilling.Controls.Add(Me.lblPaymentType)
        Me.tabBilling.Controls.Add(Me.cboPaymentType)
        Me.tabBilling.Controls.Add(Me.lblAccount)
        Me.tabBilling.Controls.Add(Me.cboAccount)
        Me.tabBilling.Controls.Add(Me.Label4)
        Me.tabBilling.Controls.Add(Me.cboRatePlan)
        Me.tabBilling.Controls.Add(Me.txtExternalReference)
        Me.tabBilling.Controls.Add(Me.lblExternalReference)
        Me.tabBilling.Location = New System.Drawing.Point(4, 22)
        Me.tabBilling.Name = "tabBilling"
        Me.tabBilling.Size = New System.Drawing.Size(552, 421)
        Me.tabBilling.TabIndex = 2
        Me.tabBilling.Text = "Billing Information"
        Me.tabBilling.UseVisualStyleBackColor = True
        '
        'btnPONumberSearch
        '
        Me.btnPONumberSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPONumberSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnPONumberSearch.Image = CType(resources.GetObject("btnPONumberSearch.Image"), System.Drawing.Image)
        Me.btnPONumberSearch.Location = New System.Drawing.Point(458, 201)
        Me.btnPONumberSearch.Name = "btnPONumberSearch"
        Me.btnPONumberSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnPONumberSearch.TabIndex = 10
        Me.btnPONumberSearch.UseVisualStyleBackColor = True
        '
        'btnBillingReferenceSearch
        '
        Me.btnBillingReferenceSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBillingReferenceSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnBillingReferenceSearch.Image = CType(resources.GetObject("btnBillingReferenceSearch.Image"), System.Drawing.Image)
        Me.btnBillingReferenceSearch.Location = New System.Drawing.Point(458, 174)
        Me.btnBillingReferenceSearch.Name = "btnBillingReferenceSearch"
        Me.btnBillingReferenceSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnBillingReferenceSearch.TabIndex = 8
        '
        'lblPONumber
        '
        Me.lblPONumber.AutoEllipsis = True
        Me.lblPONumber.HighlightBorder = False
        Me.lblPONumber.Location = New System.Drawing.Point(4, 202)
        Me.lblPONumber.Name = "lblPONumber"
        Me.lblPONumber.Size = New System.Drawing.Size(170, 20)
        Me.lblPONumber.TabIndex = 93
        Me.lblPONumber.Text = "PO Number:"
        Me.lblPONumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBillingReference
        '
        Me.txtBillingReference.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBillingReference.Location = New System.Drawing.Point(180, 175)
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.Size = New System.Drawing.Size(272, 20)
        Me.txtBillingReference.TabIndex = 6
        Me.txtBillingReference.Tag = "BillingReference"
        '
        'txtPONumber
        '
        Me.txtPONumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPONumber.Location = New System.Drawing.Point(180, 201)
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Size = New System.Drawing.Size(272, 20)
        Me.txtPONumber.TabIndex = 7
        Me.txtPONumber.Tag = "PONumber"
        '
        'lblBillingReference
        '
        Me.lblBillingReference.AutoEllipsis = True
        Me.lblBillingReference.HighlightBorder = False
        Me.lblBillingReference.Location = New System.Drawing.Point(4, 175)
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Size = New System.Drawing.Size(170, 20)
        Me.lblBillingReference.TabIndex = 55
        Me.lblBillingReference.Text = "Billing Reference:"
        Me.lblBillingReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(4, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(170, 20)
        Me.Label16.TabIndex = 53
        Me.Label16.Text = "Status:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStatus
        '
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(180, 147)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(176, 21)
        Me.cboStatus.TabIndex = 5
        Me.cboStatus.Tag = "GroupStatusID"
        Me.cboStatus.ValueMember = "ID"
        '
        'lblSalesCategory
        '
        Me.lblSalesCategory.AutoEllipsis = True
        Me.lblSalesCategory.HighlightBorder = False
        Me.lblSalesCategory.Location = New System.Drawing.Point(4, 119)
        Me.lblSalesCategory.Name = "lblSalesCategory"
        Me.lblSalesCategory.Size = New System.Drawing.Size(170, 20)
        Me.lblSalesCategory.TabIndex = 51
        Me.lblSalesCategory.Text = "Sales Category:"
        Me.lblSalesCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSalesCategory
        '
        Me.cboSalesCategory.DisplayMember = "Description"
        Me.cboSalesCategory.InitialValueIsNothing = False
        Me.cboSalesCategory.Location = New System.Drawing.Point(180, 119)
        Me.cboSalesCategory.Name = "cboSalesCategory"
        Me.cboSalesCategory.PreventDropDown = False
        Me.cboSalesCategory.SelectNothingFlag = False
        Me.cboSalesCategory.Size = New System.Drawing.Size(176, 21)
        Me.cboSalesCategory.TabIndex = 4
        Me.cboSalesCategory.Tag = "SalesCategoryID"
        Me.cboSalesCategory.ValueMember = "ID"
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.AutoEllipsis = True
        Me.lblEventCoordinator.HighlightBorder = False
        Me.lblEventCoordinator.Location = New System.Drawing.Point(4, 91)
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Size = New System.Drawing.Size(170, 20)
        Me.lblEventCoordinator.TabIndex = 49
        Me.lblEventCoordinator.Text = "Event Coordinator:"
        Me.lblEventCoordinator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEventCoordinator
        '
        Me.cboEventCoordinator.DisplayMember = "Description"
        Me.cboEventCoordinator.InitialValueIsNothing = False
        Me.cboEventCoordinator.Location = New System.Drawing.Point(180, 91)
        Me.cboEventCoordinator.Name = "cboEventCoordinator"
        Me.cboEventCoordinator.PreventDropDown = False
        Me.cboEventCoordinator.SelectNothingFlag = False
        Me.cboEventCoordinator.Size = New System.Drawing.Size(176, 21)
        Me.cboEventCoordinator.TabIndex = 3
        Me.cboEventCoordinator.Tag = "EventCoordID"
        Me.cboEventCoordinator.ValueMember = "ID"
        '
        'lblSalesperson
        '
        Me.lblSalesperson.AutoEllipsis = True
        Me.lblSalesperson.HighlightBorder = False
        Me.lblSalesperson.Location = New System.Drawing.Point(4, 63)
        Me.lblSalesperson.Name = "lblSalesperson"
        Me.lblSalesperson.Size = New System.Drawing.Size(170, 20)
        Me.lblSalesperson.TabIndex = 47
        Me.lblSalesperson.Text = "Salesperson:"
        Me.lblSalesperson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSalesperson
        '
        Me.cboSalesperson.DisplayMember = "Description"
        Me.cboSalesperson.InitialValueIsNothing = False
        Me.cboSalesperson.Location = New System.Drawing.Point(180, 63)
        Me.cboSalesperson.Name = "cboSalesperson"
        Me.cboSalesperson.PreventDropDown = False
        Me.cboSalesperson.SelectNothingFlag = False
        Me.cboSalesperson.Size = New System.Drawing.Size(176, 21)
        Me.cboSalesperson.TabIndex = 2
        Me.cboSalesperson.Tag = "SalesRepID"
        Me.cboSalesperson.ValueMember = "ID"
        '
        'lblPaymentType
        '
        Me.lblPaymentType.AutoEllipsis = True
        Me.lblPaymentType.HighlightBorder = False
        Me.lblPaymentType.Location = New System.Drawing.Point(4, 35)
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.Size = New System.Drawing.Size(170, 20)
        Me.lblPaymentType.TabIndex = 45
        Me.lblPaymentType.Text = "Payment Type:"
        Me.lblPaymentType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPaymentType
        '
        Me.cboPaymentType.DisplayMember = "Description"
        Me.cboPaymentType.InitialValueIsNothing = False
        Me.cboPaymentType.Location = New System.Drawing.Point(180, 35)
        Me.cboPaymentType.Name = "cboPaymentType"
        Me.cboPaymentType.PreventDropDown = False
        Me.cboPaymentType.SelectNothingFlag = False
        Me.cboPaymentType.Size = New System.Drawing.Size(176, 21)
        Me.cboPaymentType.TabIndex = 1
        Me.cboPaymentType.Tag = "PayTypeID"
        Me.cboPaymentType.ValueMember = "ID"
        '
        'lblAccount
        '
        Me.lblAccount.AutoEllipsis = True
        Me.lblAccount.HighlightBorder = False
        Me.lblAccount.Location = New System.Drawing.Point(4, 253)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(170, 20)
        Me.lblAccount.TabIndex = 43
        Me.lblAccount.Text = "Account:"
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAccount
        '
        Me.cboAccount.DisplayMember = "Description"
        Me.cboAccount.InitialValueIsNothing = False
        Me.cboAccount.Location = New System.Drawing.Point(180, 253)
        Me.cboAccount.Name = "cboAccount"
        Me.cboAccount.PreventDropDown = False
        Me.cboAccount.SelectNothingFlag = False
        Me.cboAccount.Size = New System.Drawing.Size(176, 21)
        Me.cboAccount.TabIndex = 11
        Me.cboAccount.Tag = "AccountID"
        Me.cboAccount.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(4, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(170, 20)
        Me.Label4.TabIndex = 41
        Me.Label4.Text = "Pricing Plan:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRatePlan
        '
        Me.cboRatePlan.DisplayMember = "Description"
        Me.cboRatePlan.InitialValueIsNothing = False
        Me.cboRatePlan.Location = New System.Drawing.Point(180, 8)
        Me.cboRatePlan.Name = "cboRatePlan"
        Me.cboRatePlan.PreventDropDown = False
        Me.cboRatePlan.SelectNothingFlag = False
        Me.cboRatePlan.Size = New System.Drawing.Size(176, 21)
        Me.cboRatePlan.TabIndex = 0
        Me.cboRatePlan.Tag = "RatePlanID"
        Me.cboRatePlan.ValueMember = "ID"
        '
        'txtExternalReference
        '
        Me.txtExternalReference.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExternalReference.Location = New System.Drawing.Point(180, 227)
        Me.txtExternalReference.Name = "txtExternalReference"
        Me.txtExternalReference.Size = New System.Drawing.Size(272, 20)
        Me.txtExternalReference.TabIndex = 9
        Me.txtExternalReference.Tag = "ExternalReference"
        '
        'lblExternalReference
        '
        Me.lblExternalReference.AutoEllipsis = True
        Me.lblExternalReference.HighlightBorder = False
        Me.lblExternalReference.Location = New System.Drawing.Point(4, 226)
        Me.lblExternalReference.Name = "lblExternalReference"
        Me.lblExternalReference.Size = New System.Drawing.Size(170, 20)
        Me.lblExternalReference.TabIndex = 39
        Me.lblExternalReference.Text = "External Reference:"
        Me.lblExternalReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrGroupAlert
        '
        Me.tmrGroupAlert.Interval = 1
        '
        'tabBillingReferences
        '
        Me.tabBillingReferences.Controls.Add(Me.dgvBillingReferences)
        Me.tabBillingReferences.Controls.Add(Me.pnlBillingReferencesControls)
        Me.tabBillingReferences.Location = New System.Drawing.Point(4, 22)
        Me.tabBillingReferences.Name = "tabBillingReferences"
        Me.tabBillingReferences.Size = New System.Drawing.Size(552, 421)
        Me.tabBillingReferences.TabIndex = 3
        Me.tabBillingReferences.Text = "Billing References"
        Me.tabBillingReferences.UseVisualStyleBackColor = True
        '
        'dgvBillingReferences
        '
        Me.dgvBillingReferences.AllowUserToAddRows = False
        Me.dgvBillingReferences.AllowUserToDeleteRows = False
        Me.dgvBillingReferences.AllowUserToOrderColumns = True
        Me.dgvBillingReferences.AllowUserToResizeRows = False
        Me.dgvBillingReferences.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBillingReferences.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBillingReferences.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBillingReferences.CheckBoxes = False
        Me.dgvBillingReferences.ColorColumnWidth = 0!
        Me.dgvBillingReferences.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBillingReferences.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvBillingReferences.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBillingReferences.ColumnsSaved = False
        Me.dgvBillingReferences.ColumnsVisible = 4
        Me.dgvBillingReferences.DateColumns = CType(resources.GetObject("dgvBillingReferences.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferences.DateFormat = Nothing
        Me.dgvBillingReferences.DecimalColumns = CType(resources.GetObject("dgvBillingReferences.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferences.DecimalPlaces = 2
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBillingReferences.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvBillingReferences.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBillingReferences.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvBillingReferences.FrozenColumns = CType(resources.GetObject("dgvBillingReferences.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferences.GroupBrowse = False
        Me.dgvBillingReferences.HiddenColumns = CType(resources.GetObject("dgvBillingReferences.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferences.IDColumn = 4
        Me.dgvBillingReferences.IgnoreSpecialColumns = False
        Me.dgvBillingReferences.Location = New System.Drawing.Point(0, 0)
        Me.dgvBillingReferences.MoneyColumns = CType(resources.GetObject("dgvBillingReferences.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferences.Name = "dgvBillingReferences"
        Me.dgvBillingReferences.Navigator = False
        Me.dgvBillingReferences.NavigatorNode = Nothing
        Me.dgvBillingReferences.Notifications = False
        Me.dgvBillingReferences.PercentColumns = CType(resources.GetObject("dgvBillingReferences.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferences.PickerName = Nothing
        Me.dgvBillingReferences.ReadOnly = True
        Me.dgvBillingReferences.RowHeadersVisible = False
        Me.dgvBillingReferences.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBillingReferences.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvBillingReferences.RowTemplate.Height = 19
        Me.dgvBillingReferences.SaveColumns = True
        Me.dgvBillingReferences.SelectFirstRow = False
        Me.dgvBillingReferences.SelectFirstRowValue = -9999
        Me.dgvBillingReferences.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBillingReferences.Size = New System.Drawing.Size(465, 421)
        Me.dgvBillingReferences.StandardTab = True
        Me.dgvBillingReferences.SubduedColumns = CType(resources.GetObject("dgvBillingReferences.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferences.TabIndex = 0
        Me.dgvBillingReferences.TimeColumns = CType(resources.GetObject("dgvBillingReferences.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferences.TimeFormat = Nothing
        Me.dgvBillingReferences.WeekdayColumns = CType(resources.GetObject("dgvBillingReferences.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlBillingReferencesControls
        '
        Me.pnlBillingReferencesControls.Controls.Add(Me.btnDeleteBillingReferences)
        Me.pnlBillingReferencesControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlBillingReferencesControls.Location = New System.Drawing.Point(465, 0)
        Me.pnlBillingReferencesControls.Name = "pnlBillingReferencesControls"
        Me.pnlBillingReferencesControls.Size = New System.Drawing.Size(87, 421)
        Me.pnlBillingReferencesControls.TabIndex = 1
        '
        'btnDeleteBillingReferences
        '
        Me.btnDeleteBillingReferences.AutoEllipsis = True
        Me.btnDeleteBillingReferences.Location = New System.Drawing.Point(6, 3)
        Me.btnDeleteBillingReferences.Name = "btnDeleteBillingReferences"
        Me.btnDeleteBillingReferences.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteBillingReferences.TabIndex = 0
        Me.btnDeleteBillingReferences.Text = "&Delete"
        Me.btnDeleteBillingReferences.UseVisualStyleBackColor = True
        '
        'tabPONumbers
        '
        Me.tabPONumbers.Controls.Add(Me.dgvPONumbers)
        Me.tabPONumbers.Controls.Add(Me.pnlPONumbersControls)
        Me.tabPONumbers.Location = New System.Drawing.Point(4, 22)
        Me.tabPONumbers.Name = "tabPONumbers"
        Me.tabPONumbers.Size = New System.Drawing.Size(552, 421)
        Me.tabPONumbers.TabIndex = 4
        Me.tabPONumbers.Text = "PO Numbers"
        Me.tabPONumbers.UseVisualStyleBackColor = True
        '
        'dgvPONumbers
        '
        Me.dgvPONumbers.AllowUserToAddRows = False
        Me.dgvPONumbers.AllowUserToDeleteRows = False
        Me.dgvPONumbers.AllowUserToOrderColumns = True
        Me.dgvPONumbers.AllowUserToResizeRows = False
        Me.dgvPONumbers.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPONumbers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPONumbers.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPONumbers.CheckBoxes = False
        Me.dgvPONumbers.ColorColumnWidth = 0!
        Me.dgvPONumbers.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPONumbers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvPONumbers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPONumbers.ColumnsSaved = False
        Me.dgvPONumbers.ColumnsVisible = 4
        Me.dgvPONumbers.DateColumns = CType(resources.GetObject("dgvPONumbers.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumbers.DateFormat = Nothing
        Me.dgvPONumbers.DecimalColumns = CType(resources.GetObject("dgvPONumbers.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumbers.DecimalPlaces = 2
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPONumbers.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvPONumbers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPONumbers.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvPONumbers.FrozenColumns = CType(resources.GetObject("dgvPONumbers.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumbers.GroupBrowse = False
        Me.dgvPONumbers.HiddenColumns = CType(resources.GetObject("dgvPONumbers.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumbers.IDColumn = 4
        Me.dgvPONumbers.IgnoreSpecialColumns = False
        Me.dgvPONumbers.Location = New System.Drawing.Point(0, 0)
        Me.dgvPONumbers.MoneyColumns = CType(resources.GetObject("dgvPONumbers.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumbers.Name = "dgvPONumbers"
        Me.dgvPONumbers.Navigator = False
        Me.dgvPONumbers.NavigatorNode = Nothing
        Me.dgvPONumbers.Notifications = False
        Me.dgvPONumbers.PercentColumns = CType(resources.GetObject("dgvPONumbers.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumbers.PickerName = Nothing
        Me.dgvPONumbers.ReadOnly = True
        Me.dgvPONumbers.RowHeadersVisible = False
        Me.dgvPONumbers.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPONumbers.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvPONumbers.RowTemplate.Height = 19
        Me.dgvPONumbers.SaveColumns = True
        Me.dgvPONumbers.SelectFirstRow = False
        Me.dgvPONumbers.SelectFirstRowValue = -9999
        Me.dgvPONumbers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPONumbers.Size = New System.Drawing.Size(465, 421)
        Me.dgvPONumbers.StandardTab = True
        Me.dgvPONumbers.SubduedColumns = CType(resources.GetObject("dgvPONumbers.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumbers.TabIndex = 0
        Me.dgvPONumbers.TimeColumns = CType(resources.GetObject("dgvPONumbers.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumbers.TimeFormat = Nothing
        Me.dgvPONumbers.WeekdayColumns = CType(resources.GetObject("dgvPONumbers.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlPONumbersControls
        '
        Me.pnlPONumbersControls.Controls.Add(Me.btnDeletePONumbers)
        Me.pnlPONumbersControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPONumbersControls.Location = New System.Drawing.Point(465, 0)
        Me.pnlPONumbersControls.Name = "pnlPONumbersControls"
        Me.pnlPONumbersControls.Size = New System.Drawing.Size(87, 421)
        Me.pnlPONumbersControls.TabIndex = 1
        '
        'btnDeletePONumbers
        '
        Me.btnDeletePONumbers.AutoEllipsis = True
        Me.btnDeletePONumbers.Location = New System.Drawing.Point(6, 3)
        Me.btnDeletePONumbers.Name = "btnDeletePONumbers"
        Me.btnDeletePONumbers.Size = New System.Drawing.Size(75, 23)
        Me.btnDeletePONumbers.TabIndex = 0
        Me.btnDeletePONumbers.Text = "&Delete"
        Me.btnDeletePONumbers.UseVisualStyleBackColor = True
        '
        'tabOther
        '
        Me.tabOther.Controls.Add(Me.txtNetworkID)
        Me.tabOther.Controls.Add(Me.Label9)
        Me.tabOther.Controls.Add(Me.txtBadgeNumber)
        Me.tabOther.Controls.Add(Me.Label5)
        Me.tabOther.Controls.Add(Me.txtPersonnelNumber)
        Me.tabOther.Controls.Add(Me.Label3)
        Me.tabOther.Controls.Add(Me.txtUserID)
        Me.tabOther.Controls.Add(Me.Label2)
        Me.tabOther.Location = New System.Drawing.Point(4, 22)
        Me.tabOther.Name = "tabOther"
        Me.tabOther.Size = New System.Drawing.Size(552, 421)
        Me.tabOther.TabIndex = 5
        Me.tabOther.Text = "Other"
        Me.tabOther.UseVisualStyleBackColor = True
        '
        'txtNetworkID
        '
        Me.txtNetworkID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNetworkID.Location = New System.Drawing.Point(188, 13)
        Me.txtNetworkID.Name = "txtNetworkID"
        Me.txtNetworkID.Size = New System.Drawing.Size(317, 20)
        Me.txtNetworkID.TabIndex = 0
        Me.txtNetworkID.Tag = "NetworkID"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(12, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(170, 20)
        Me.Label9.TabIndex = 47
        Me.Label9.Text = "Network ID:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBadgeNumber
        '
        Me.txtBadgeNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtBadgeNumber.Location = New System.Drawing.Point(188, 65)
        Me.txtBadgeNumber.Name = "txtBadgeNumber"
        Me.txtBadgeNumber.Size = New System.Drawing.Size(317, 20)
        Me.txtBadgeNumber.TabIndex = 2
        Me.txtBadgeNumber.Tag = "BadgeNumber"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(12, 64)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(170, 20)
        Me.Label5.TabIndex = 45
        Me.Label5.Text = "Badge Number:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPersonnelNumber
        '
        Me.txtPersonnelNumber.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPersonnelNumber.Location = New System.Drawing.Point(188, 39)
        Me.txtPersonnelNumber.Name = "txtPersonnelNumber"
        Me.txtPersonnelNumber.Size = New System.Drawing.Size(317, 20)
        Me.txtPersonnelNumber.TabIndex = 1
        Me.txtPersonnelNumber.Tag = "PersonnelNumber"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(12, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(170, 20)
        Me.Label3.TabIndex = 43
        Me.Label3.Text = "Personnel Number:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserID
        '
        Me.txtUserID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUserID.Location = New System.Drawing.Point(188, 91)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(317, 20)
        Me.txtUserID.TabIndex = 3
        Me.txtUserID.Tag = "UserID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(12, 90)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(170, 20)
        Me.Label2.TabIndex = 41
        Me.Label2.Text = "Other ID:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabWebUsers
        '
        Me.tabWebUsers.Controls.Add(Me.splDelegates)
        Me.tabWebUsers.Controls.Add(Me.Panel2)
        Me.tabWebUsers.Location = New System.Drawing.Point(4, 22)
        Me.tabWebUsers.Name = "tabWebUsers"
        Me.tabWebUsers.Size = New System.Drawing.Size(552, 421)
        Me.tabWebUsers.TabIndex = 6
        Me.tabWebUsers.Text = "Everyday Users"
        Me.tabWebUsers.UseVisualStyleBackColor = True
        '
        'splDelegates
        '
        Me.splDelegates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splDelegates.Location = New System.Drawing.Point(0, 58)
        Me.splDelegates.Name = "splDelegates"
        '
        'splDelegates.Panel1
        '
        Me.splDelegates.Panel1.Controls.Add(Me.dgvWebUsersAvailable)
        '
        'splDelegates.Panel2
        '
        Me.splDelegates.Panel2.Controls.Add(Me.dgvWebUsersSelected)
        Me.splDelegates.Panel2.Controls.Add(Me.Panel4)
        Me.splDelegates.Size = New System.Drawing.Size(552, 363)
        Me.splDelegates.SplitterDistance = 215
        Me.splDelegates.TabIndex = 3
        '
        'dgvWebUsersAvailable
        '
        Me.dgvWebUsersAvailable.AllowUserToAddRows = False
        Me.dgvWebUsersAvailable.AllowUserToDeleteRows = False
        Me.dgvWebUsersAvailable.AllowUserToOrderColumns = True
        Me.dgvWebUsersAvailable.AllowUserToResizeRows = False
        Me.dgvWebUsersAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvWebUsersAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvWebUsersAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvWebUsersAvailable.CheckBoxes = False
        Me.dgvWebUsersAvailable.ColorColumnWidth = 0!
        Me.dgvWebUsersAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebUsersAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvWebUsersAvailable.ColumnsSaved = False
        Me.dgvWebUsersAvailable.ColumnsVisible = 2
        Me.dgvWebUsersAvailable.DateColumns = CType(resources.GetObject("dgvWebUsersAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersAvailable.DateFormat = Nothing
        Me.dgvWebUsersAvailable.DecimalColumns = CType(resources.GetObject("dgvWebUsersAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersAvailable.DecimalPlaces = 2
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebUsersAvailable.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvWebUsersAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWebUsersAvailable.FrozenColumns = CType(resources.GetObject("dgvWebUsersAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersAvailable.GroupBrowse = False
        Me.dgvWebUsersAvailable.HiddenColumns = CType(resources.GetObject("dgvWebUsersAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersAvailable.IDColumn = 2
        Me.dgvWebUsersAvailable.IgnoreSpecialColumns = False
        Me.dgvWebUsersAvailable.Location = New System.Drawing.Point(0, 0)
        Me.dgvWebUsersAvailable.MoneyColumns = CType(resources.GetObject("dgvWebUsersAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersAvailable.Name = "dgvWebUsersAvailable"
        Me.dgvWebUsersAvailable.Navigator = False
        Me.dgvWebUsersAvailable.NavigatorNode = Nothing
        Me.dgvWebUsersAvailable.Notifications = False
        Me.dgvWebUsersAvailable.PercentColumns = CType(resources.GetObject("dgvWebUsersAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersAvailable.PickerName = Nothing
        Me.dgvWebUsersAvailable.ReadOnly = True
        Me.dgvWebUsersAvailable.RowHeadersVisible = False
        Me.dgvWebUsersAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvWebUsersAvailable.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvWebUsersAvailable.RowTemplate.Height = 19
        Me.dgvWebUsersAvailable.SaveColumns = True
        Me.dgvWebUsersAvailable.SelectFirstRow = False
        Me.dgvWebUsersAvailable.SelectFirstRowValue = -9999
        Me.dgvWebUsersAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvWebUsersAvailable.Size = New System.Drawing.Size(215, 363)
        Me.dgvWebUsersAvailable.StandardTab = True
        Me.dgvWebUsersAvailable.SubduedColumns = CType(resources.GetObject("dgvWebUsersAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersAvailable.TabIndex = 3
        Me.dgvWebUsersAvailable.TimeColumns = CType(resources.GetObject("dgvWebUsersAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersAvailable.TimeFormat = Nothing
        Me.dgvWebUsersAvailable.WeekdayColumns = CType(resources.GetObject("dgvWebUsersAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvWebUsersSelected
        '
        Me.dgvWebUsersSelected.AllowUserToAddRows = False
        Me.dgvWebUsersSelected.AllowUserToDeleteRows = False
        Me.dgvWebUsersSelected.AllowUserToOrderColumns = True
        Me.dgvWebUsersSelected.AllowUserToResizeRows = False
        Me.dgvWebUsersSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvWebUsersSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvWebUsersSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvWebUsersSelected.CheckBoxes = False
        Me.dgvWebUsersSelected.ColorColumnWidth = 0!
        Me.dgvWebUsersSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebUsersSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvWebUsersSelected.ColumnsSaved = False
        Me.dgvWebUsersSelected.ColumnsVisible = 1
        Me.dgvWebUsersSelected.DateColumns = CType(resources.GetObject("dgvWebUsersSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersSelected.DateFormat = Nothing
        Me.dgvWebUsersSelected.DecimalColumns = CType(resources.GetObject("dgvWebUsersSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersSelected.DecimalPlaces = 2
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebUsersSelected.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvWebUsersSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWebUsersSelected.FrozenColumns = CType(resources.GetObject("dgvWebUsersSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersSelected.GroupBrowse = False
        Me.dgvWebUsersSelected.HiddenColumns = CType(resources.GetObject("dgvWebUsersSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersSelected.IDColumn = 1
        Me.dgvWebUsersSelected.IgnoreSpecialColumns = False
        Me.dgvWebUsersSelected.Location = New System.Drawing.Point(59, 0)
        Me.dgvWebUsersSelected.MoneyColumns = CType(resources.GetObject("dgvWebUsersSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersSelected.Name = "dgvWebUsersSelected"
        Me.dgvWebUsersSelected.Navigator = False
        Me.dgvWebUsersSelected.NavigatorNode = Nothing
        Me.dgvWebUsersSelected.Notifications = False
        Me.dgvWebUsersSelected.PercentColumns = CType(resources.GetObject("dgvWebUsersSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersSelected.PickerName = Nothing
        Me.dgvWebUsersSelected.ReadOnly = True
        Me.dgvWebUsersSelected.RowHeadersVisible = False
        Me.dgvWebUsersSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvWebUsersSelected.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvWebUsersSelected.RowTemplate.Height = 19
        Me.dgvWebUsersSelected.SaveColumns = True
        Me.dgvWebUsersSelected.SelectFirstRow = False
        Me.dgvWebUsersSelected.SelectFirstRowValue = -9999
        Me.dgvWebUsersSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvWebUsersSelected.Size = New System.Drawing.Size(274, 363)
        Me.dgvWebUsersSelected.StandardTab = True
        Me.dgvWebUsersSelected.SubduedColumns = CType(resources.GetObject("dgvWebUsersSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersSelected.TabIndex = 6
        Me.dgvWebUsersSelected.TimeColumns = CType(resources.GetObject("dgvWebUsersSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebUsersSelected.TimeFormat = Nothing
        Me.dgvWebUsersSelected.WeekdayColumns = CType(resources.GetObject("dgvWebUsersSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnWebUsersAddSelected)
        Me.Panel4.Controls.Add(Me.btnWebUsersRemoveSelected)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(59, 363)
        Me.Panel4.TabIndex = 0
        '
        'btnWebUsersAddSelected
        '
        Me.btnWebUsersAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWebUsersAddSelected.AutoEllipsis = True
        Me.btnWebUsersAddSelected.Location = New System.Drawing.Point(7, 3)
        Me.btnWebUsersAddSelected.Name = "btnWebUsersAddSelected"
        Me.btnWebUsersAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnWebUsersAddSelected.TabIndex = 4
        Me.btnWebUsersAddSelected.Text = ">"
        '
        'btnWebUsersRemoveSelected
        '
        Me.btnWebUsersRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnWebUsersRemoveSelected.AutoEllipsis = True
        Me.btnWebUsersRemoveSelected.Location = New System.Drawing.Point(7, 35)
        Me.btnWebUsersRemoveSelected.Name = "btnWebUsersRemoveSelected"
        Me.btnWebUsersRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnWebUsersRemoveSelected.TabIndex = 5
        Me.btnWebUsersRemoveSelected.Text = "<"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cboSearchBy)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.txtWebUserSearch)
        Me.Panel2.Controls.Add(Me.btnWebUserDisplay)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(552, 58)
        Me.Panel2.TabIndex = 2
        '
        'cboSearchBy
        '
        Me.cboSearchBy.DisplayMember = "Description"
        Me.cboSearchBy.InitialValueIsNothing = False
        Me.cboSearchBy.Location = New System.Drawing.Point(68, 3)
        Me.cboSearchBy.Name = "cboSearchBy"
        Me.cboSearchBy.PreventDropDown = False
        Me.cboSearchBy.SelectNothingFlag = False
        Me.cboSearchBy.Size = New System.Drawing.Size(136, 21)
        Me.cboSearchBy.TabIndex = 0
        Me.cboSearchBy.ValueMember = "ID"
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(4, 31)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(64, 20)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "Find:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWebUserSearch
        '
        Me.txtWebUserSearch.Location = New System.Drawing.Point(68, 31)
        Me.txtWebUserSearch.Name = "txtWebUserSearch"
        Me.txtWebUserSearch.Size = New System.Drawing.Size(208, 20)
        Me.txtWebUserSearch.TabIndex = 1
        '
        'btnWebUserDisplay
        '
        Me.btnWebUserDisplay.AutoEllipsis = True
        Me.btnWebUserDisplay.Location = New System.Drawing.Point(282, 29)
        Me.btnWebUserDisplay.Name = "btnWebUserDisplay"
        Me.btnWebUserDisplay.Size = New System.Drawing.Size(56, 22)
        Me.btnWebUserDisplay.TabIndex = 2
        Me.btnWebUserDisplay.Text = "&Display"
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(4, 3)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(64, 20)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Search By:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmGroupEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(536, 489)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(552, 527)
        Me.Name = "frmGroupEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Group"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.pnlGroupContact.ResumeLayout(False)
        Me.pnlGroupContact.PerformLayout()
        Me.pnlGroup.ResumeLayout(False)
        Me.pnlGroup.PerformLayout()
        Me.tabCalculations.ResumeLayout(False)
        Me.tabBilling.ResumeLayout(False)
        Me.tabBilling.PerformLayout()
        Me.tabBillingReferences.ResumeLayout(False)
        CType(Me.dgvBillingReferences, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBillingReferencesControls.ResumeLayout(False)
        Me.tabPONumbers.ResumeLayout(False)
        CType(Me.dgvPONumbers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPONumbersControls.ResumeLayout(False)
        Me.tabOther.ResumeLayout(False)
        Me.tabOther.PerformLayout()
        Me.tabWebUsers.ResumeLayout(False)
        Me.splDelegates.Panel1.ResumeLayout(False)
        Me.splDelegates.Panel2.ResumeLayout(False)
        CType(Me.splDelegates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splDelegates.ResumeLayout(False)
        CType(Me.dgvWebUsersAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvWebUsersSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
