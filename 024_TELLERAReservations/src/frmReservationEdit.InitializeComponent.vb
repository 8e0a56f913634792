Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects

Partial Class frmReservationEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationEdit))
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.gbOther = New System.Windows.Forms.GroupBox()
        Me.txtRegistrationURL = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblRegicsURL = New TELLERA.Common.Controls.Label()
        Me.numActualCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblActualCount = New TELLERA.Common.Controls.Label()
        Me.numEstimatedCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblEstimatedCount = New TELLERA.Common.Controls.Label()
        Me.lblCalendarStyle = New TELLERA.Common.Controls.Label()
        Me.cboCalendarStyle = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.cboWebTemplate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblWebTemplate = New TELLERA.Common.Controls.Label()
        Me.btnResetWebUser = New TELLERA.Common.Controls.Button()
        Me.btnSearchWebUser = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtWebUser = New System.Windows.Forms.TextBox()
        Me.lblWebUser = New TELLERA.Common.Controls.Label()
        Me.gbGroup = New System.Windows.Forms.GroupBox()
        Me.btnGroupInfo = New TELLERA.Common.Controls.Button()
        Me.lblFirstContact = New TELLERA.Common.Controls.Label()
        Me.cboFirstContact = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSecondContact = New TELLERA.Common.Controls.Label()
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.pnlFirstContactInfo = New System.Windows.Forms.Panel()
        Me.lcbFaxLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.lcbPhoneLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.txtFirstContactEmail = New System.Windows.Forms.TextBox()
        Me.Label37 = New TELLERA.Common.Controls.Label()
        Me.txtFirstContactFax = New System.Windows.Forms.TextBox()
        Me.txtFirstContactPhone = New System.Windows.Forms.TextBox()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.txtSecondContactTemp = New System.Windows.Forms.TextBox()
        Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.lblSecondContactTemp = New TELLERA.Common.Controls.Label()
        Me.cboGroup = New TELLERA.Common.Controls.AutoCompleteComboBox(Me.components)
        Me.cboSecondContact = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtFirstContactTemp = New System.Windows.Forms.TextBox()
        Me.lblFirstContactTemp = New TELLERA.Common.Controls.Label()
        Me.pnlSecondContactInfo = New System.Windows.Forms.Panel()
        Me.lcbAltFaxLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.lcbAltPhoneLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.txtSecondContactEmail = New System.Windows.Forms.TextBox()
        Me.Label38 = New TELLERA.Common.Controls.Label()
        Me.txtSecondContactFax = New System.Windows.Forms.TextBox()
        Me.txtSecondContactPhone = New System.Windows.Forms.TextBox()
        Me.btnNewContact = New TELLERA.Common.Controls.NewButton(Me.components)
        Me.gbEvent = New System.Windows.Forms.GroupBox()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.txtEventName = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.chkVIPEvent = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlEvent = New System.Windows.Forms.Panel()
        Me.cboHostLocation = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblHostLocation = New System.Windows.Forms.Label()
        Me.chkVideoConference = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblSource = New TELLERA.Common.Controls.Label()
        Me.cboReservationSource = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtURL = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblURL = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.lblEventCoordinator = New TELLERA.Common.Controls.Label()
        Me.cboEventCoordinator = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label32 = New TELLERA.Common.Controls.Label()
        Me.tabBillingInformation = New System.Windows.Forms.TabPage()
        Me.gbDiscountNotes = New System.Windows.Forms.GroupBox()
        Me.numReservationDiscount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.txtReservationDiscountNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.gbBillTo = New System.Windows.Forms.GroupBox()
        Me.lblBillToGroup = New TELLERA.Common.Controls.Label()
        Me.cboBillToGroup = New TELLERA.Common.Controls.AutoCompleteComboBox(Me.components)
        Me.btnBillToGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.cboBillToContact = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblBillToContact = New TELLERA.Common.Controls.Label()
        Me.btnNewBillToContact = New TELLERA.Common.Controls.NewButton(Me.components)
        Me.btnReset = New TELLERA.Common.Controls.Button()
        Me.lblBillToContactTemp = New TELLERA.Common.Controls.Label()
        Me.txtBillToGroup = New System.Windows.Forms.TextBox()
        Me.txtBillToTempContact = New System.Windows.Forms.TextBox()
        Me.gbBilling = New System.Windows.Forms.GroupBox()
        Me.lblRatePlan = New TELLERA.Common.Controls.Label()
        Me.cboRatePlan = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblPaymentType = New TELLERA.Common.Controls.Label()
        Me.lblBillingReference = New TELLERA.Common.Controls.Label()
        Me.txtBillingReference = New System.Windows.Forms.TextBox()
        Me.btnPONumberSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.lblPONumber = New TELLERA.Common.Controls.Label()
        Me.cboSalesPerson = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSalesperson = New TELLERA.Common.Controls.Label()
        Me.txtPONumber = New System.Windows.Forms.TextBox()
        Me.cboSalesCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboPaymentType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSalesCategory = New TELLERA.Common.Controls.Label()
        Me.btnBillingReferenceSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.chkBillAtCompletion = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.lblReservationNumber = New TELLERA.Common.Controls.Label()
        Me.picLoadingTemplates = New System.Windows.Forms.PictureBox()
        Me.lblLoadingTemplates = New TELLERA.Common.Controls.Label()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbOther.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.gbGroup.SuspendLayout()
        Me.pnlFirstContactInfo.SuspendLayout()
        Me.pnlSecondContactInfo.SuspendLayout()
        Me.gbEvent.SuspendLayout()
        Me.pnlEvent.SuspendLayout()
        Me.tabBillingInformation.SuspendLayout()
        Me.gbDiscountNotes.SuspendLayout()
        Me.gbBillTo.SuspendLayout()
        Me.gbBilling.SuspendLayout()
        CType(Me.picLoadingTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabBillingInformation)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(943, 522)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(876, 538)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(793, 538)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(744, 351)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 538)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(721, 538)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.gbOther)
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.gbGroup)
        Me.tabDescription.Controls.Add(Me.gbEvent)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(935, 496)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Reservation"
        '
        'gbOther
        '
        Me.gbOther.Controls.Add(Me.txtRegistrationURL)
        Me.gbOther.Controls.Add(Me.lblRegicsURL)
        Me.gbOther.Controls.Add(Me.numActualCount)
        Me.gbOther.Controls.Add(Me.lblActualCount)
        Me.gbOther.Controls.Add(Me.numEstimatedCount)
        Me.gbOther.Controls.Add(Me.lblEstimatedCount)
        Me.gbOther.Controls.Add(Me.lblCalendarStyle)
        Me.gbOther.Controls.Add(Me.cboCalendarStyle)
        Me.gbOther.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbOther.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbOther.Location = New System.Drawing.Point(0, 302)
        Me.gbOther.Name = "gbOther"
        Me.gbOther.Size = New System.Drawing.Size(935, 87)
        Me.gbOther.TabIndex = 4
        Me.gbOther.TabStop = False
        Me.gbOther.Text = "Other"
        '
        'txtRegistrationURL
        '
        Me.txtRegistrationURL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRegistrationURL.Location = New System.Drawing.Point(127, 40)
        Me.txtRegistrationURL.Name = "txtRegistrationURL"
        Me.txtRegistrationURL.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtRegistrationURL.Size = New System.Drawing.Size(196, 20)
        Me.txtRegistrationURL.TabIndex = 1
        Me.txtRegistrationURL.Tag = "RegistrationURL"
        '
        'lblRegicsURL
        '
        Me.lblRegicsURL.AutoEllipsis = True
        Me.lblRegicsURL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRegicsURL.HighlightBorder = False
        Me.lblRegicsURL.Location = New System.Drawing.Point(15, 40)
        Me.lblRegicsURL.Name = "lblRegicsURL"
        Me.lblRegicsURL.Size = New System.Drawing.Size(108, 20)
        Me.lblRegicsURL.TabIndex = 120
        Me.lblRegicsURL.Text = "TELLERA Regics® URL:"
        Me.lblRegicsURL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numActualCount
        '
        Me.numActualCount.DecimalPlaces = 0
        Me.numActualCount.DefaultValue = 0.0R
        Me.numActualCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.numActualCount.Location = New System.Drawing.Point(519, 40)
        Me.numActualCount.MaximumValue = 999999.0R
        Me.numActualCount.MinimumValue = 0.0R
        Me.numActualCount.Name = "numActualCount"
        Me.numActualCount.Nullable = False
        Me.numActualCount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Discrete
        Me.numActualCount.Size = New System.Drawing.Size(72, 20)
        Me.numActualCount.TabIndex = 4
        Me.numActualCount.Tag = "ActualCount"
        Me.numActualCount.Text = "0"
        Me.numActualCount.Value = 0.0R
        '
        'lblActualCount
        '
        Me.lblActualCount.AutoEllipsis = True
        Me.lblActualCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblActualCount.HighlightBorder = False
        Me.lblActualCount.Location = New System.Drawing.Point(363, 40)
        Me.lblActualCount.Name = "lblActualCount"
        Me.lblActualCount.Size = New System.Drawing.Size(152, 20)
        Me.lblActualCount.TabIndex = 118
        Me.lblActualCount.Text = "Actual Event Attendance:"
        Me.lblActualCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numEstimatedCount
        '
        Me.numEstimatedCount.DecimalPlaces = 0
        Me.numEstimatedCount.DefaultValue = 0.0R
        Me.numEstimatedCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.numEstimatedCount.Location = New System.Drawing.Point(519, 16)
        Me.numEstimatedCount.MaximumValue = 999999.0R
        Me.numEstimatedCount.MinimumValue = 0.0R
        Me.numEstimatedCount.Name = "numEstimatedCount"
        Me.numEstimatedCount.Nullable = False
        Me.numEstimatedCount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Discrete
        Me.numEstimatedCount.Size = New System.Drawing.Size(72, 20)
        Me.numEstimatedCount.TabIndex = 3
        Me.numEstimatedCount.Tag = "EstimatedCount"
        Me.numEstimatedCount.Text = "0"
        Me.numEstimatedCount.Value = 0.0R
        '
        'lblEstimatedCount
        '
        Me.lblEstimatedCount.AutoEllipsis = True
        Me.lblEstimatedCount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblEstimatedCount.HighlightBorder = False
        Me.lblEstimatedCount.Location = New System.Drawing.Point(363, 16)
        Me.lblEstimatedCount.Name = "lblEstimatedCount"
        Me.lblEstimatedCount.Size = New System.Drawing.Size(152, 20)
        Me.lblEstimatedCount.TabIndex = 116
        Me.lblEstimatedCount.Text = "Estimated Event Attendance:"
        Me.lblEstimatedCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCalendarStyle
        '
        Me.lblCalendarStyle.AutoEllipsis = True
        Me.lblCalendarStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCalendarStyle.HighlightBorder = False
        Me.lblCalendarStyle.Location = New System.Drawing.Point(15, 16)
        Me.lblCalendarStyle.Name = "lblCalendarStyle"
        Me.lblCalendarStyle.Size = New System.Drawing.Size(108, 20)
        Me.lblCalendarStyle.TabIndex = 93
        Me.lblCalendarStyle.Text = "Calendar Style:"
        Me.lblCalendarStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCalendarStyle
        '
        Me.cboCalendarStyle.DisplayMember = "Description"
        Me.cboCalendarStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCalendarStyle.InitialValueIsNothing = False
        Me.cboCalendarStyle.Location = New System.Drawing.Point(127, 16)
        Me.cboCalendarStyle.Name = "cboCalendarStyle"
        Me.cboCalendarStyle.PreventDropDown = False
        Me.cboCalendarStyle.SelectNothingFlag = False
        Me.cboCalendarStyle.Size = New System.Drawing.Size(196, 21)
        Me.cboCalendarStyle.TabIndex = 0
        Me.cboCalendarStyle.Tag = "CalendarStyleID"
        Me.cboCalendarStyle.ValueMember = "ID"
        '
        'gbVirtual
        '
        Me.gbVirtual.Controls.Add(Me.picLoadingTemplates)
        Me.gbVirtual.Controls.Add(Me.lblLoadingTemplates)
        Me.gbVirtual.Controls.Add(Me.cboWebTemplate)
        Me.gbVirtual.Controls.Add(Me.lblWebTemplate)
        Me.gbVirtual.Controls.Add(Me.btnResetWebUser)
        Me.gbVirtual.Controls.Add(Me.btnSearchWebUser)
        Me.gbVirtual.Controls.Add(Me.txtWebUser)
        Me.gbVirtual.Controls.Add(Me.lblWebUser)
        Me.gbVirtual.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(0, 258)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(935, 44)
        Me.gbVirtual.TabIndex = 3
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Applications"
        '
        'cboWebTemplate
        '
        Me.cboWebTemplate.DisplayMember = "Description"
        Me.cboWebTemplate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboWebTemplate.InitialValueIsNothing = False
        Me.cboWebTemplate.Location = New System.Drawing.Point(464, 21)
        Me.cboWebTemplate.Name = "cboWebTemplate"
        Me.cboWebTemplate.PreventDropDown = False
        Me.cboWebTemplate.SelectNothingFlag = False
        Me.cboWebTemplate.Size = New System.Drawing.Size(207, 21)
        Me.cboWebTemplate.TabIndex = 3
        Me.cboWebTemplate.Tag = "WebTemplateID"
        Me.cboWebTemplate.ValueMember = "ID"
        '
        'lblWebTemplate
        '
        Me.lblWebTemplate.AutoEllipsis = True
        Me.lblWebTemplate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWebTemplate.HighlightBorder = False
        Me.lblWebTemplate.Location = New System.Drawing.Point(363, 20)
        Me.lblWebTemplate.Name = "lblWebTemplate"
        Me.lblWebTemplate.Size = New System.Drawing.Size(95, 20)
        Me.lblWebTemplate.TabIndex = 122
        Me.lblWebTemplate.Text = "Process Template:"
        Me.lblWebTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnResetWebUser
        '
        Me.btnResetWebUser.AutoEllipsis = True
        Me.btnResetWebUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnResetWebUser.Location = New System.Drawing.Point(303, 19)
        Me.btnResetWebUser.Name = "btnResetWebUser"
        Me.btnResetWebUser.Size = New System.Drawing.Size(48, 22)
        Me.btnResetWebUser.TabIndex = 2
        Me.btnResetWebUser.Text = "&Reset"
        '
        'btnSearchWebUser
        '
        Me.btnSearchWebUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSearchWebUser.Image = CType(resources.GetObject("btnSearchWebUser.Image"), System.Drawing.Image)
        Me.btnSearchWebUser.Location = New System.Drawing.Point(275, 19)
        Me.btnSearchWebUser.Name = "btnSearchWebUser"
        Me.btnSearchWebUser.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchWebUser.TabIndex = 1
        '
        'txtWebUser
        '
        Me.txtWebUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtWebUser.Location = New System.Drawing.Point(127, 19)
        Me.txtWebUser.Name = "txtWebUser"
        Me.txtWebUser.ReadOnly = True
        Me.txtWebUser.Size = New System.Drawing.Size(144, 20)
        Me.txtWebUser.TabIndex = 0
        Me.txtWebUser.Tag = ""
        '
        'lblWebUser
        '
        Me.lblWebUser.AutoEllipsis = True
        Me.lblWebUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWebUser.HighlightBorder = False
        Me.lblWebUser.Location = New System.Drawing.Point(15, 19)
        Me.lblWebUser.Name = "lblWebUser"
        Me.lblWebUser.Size = New System.Drawing.Size(108, 20)
        Me.lblWebUser.TabIndex = 120
        Me.lblWebUser.Text = "Everyday User:"
        Me.lblWebUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbGroup
        '
        Me.gbGroup.Controls.Add(Me.btnGroupInfo)
        Me.gbGroup.Controls.Add(Me.lblFirstContact)
        Me.gbGroup.Controls.Add(Me.cboFirstContact)
        Me.gbGroup.Controls.Add(Me.lblSecondContact)
        Me.gbGroup.Controls.Add(Me.lblGroup)
        Me.gbGroup.Controls.Add(Me.pnlFirstContactInfo)
        Me.gbGroup.Controls.Add(Me.txtGroup)
        Me.gbGroup.Controls.Add(Me.txtSecondContactTemp)
        Me.gbGroup.Controls.Add(Me.btnGroupSearch)
        Me.gbGroup.Controls.Add(Me.lblSecondContactTemp)
        Me.gbGroup.Controls.Add(Me.cboGroup)
        Me.gbGroup.Controls.Add(Me.cboSecondContact)
        Me.gbGroup.Controls.Add(Me.txtFirstContactTemp)
        Me.gbGroup.Controls.Add(Me.lblFirstContactTemp)
        Me.gbGroup.Controls.Add(Me.pnlSecondContactInfo)
        Me.gbGroup.Controls.Add(Me.btnNewContact)
        Me.gbGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbGroup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbGroup.Location = New System.Drawing.Point(0, 98)
        Me.gbGroup.Name = "gbGroup"
        Me.gbGroup.Size = New System.Drawing.Size(935, 160)
        Me.gbGroup.TabIndex = 1
        Me.gbGroup.TabStop = False
        Me.gbGroup.Text = "Group/Contact"
        '
        'btnGroupInfo
        '
        Me.btnGroupInfo.AutoEllipsis = True
        Me.btnGroupInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGroupInfo.Image = CType(resources.GetObject("btnGroupInfo.Image"), System.Drawing.Image)
        Me.btnGroupInfo.Location = New System.Drawing.Point(357, 18)
        Me.btnGroupInfo.Name = "btnGroupInfo"
        Me.btnGroupInfo.Size = New System.Drawing.Size(24, 24)
        Me.btnGroupInfo.TabIndex = 2
        Me.btnGroupInfo.UseVisualStyleBackColor = True
        '
        'lblFirstContact
        '
        Me.lblFirstContact.AutoEllipsis = True
        Me.lblFirstContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirstContact.HighlightBorder = False
        Me.lblFirstContact.Location = New System.Drawing.Point(15, 51)
        Me.lblFirstContact.Name = "lblFirstContact"
        Me.lblFirstContact.Size = New System.Drawing.Size(108, 20)
        Me.lblFirstContact.TabIndex = 103
        Me.lblFirstContact.Text = "1st Contact:"
        Me.lblFirstContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFirstContact
        '
        Me.cboFirstContact.DisplayMember = "Description"
        Me.cboFirstContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboFirstContact.InitialValueIsNothing = False
        Me.cboFirstContact.Location = New System.Drawing.Point(127, 51)
        Me.cboFirstContact.Name = "cboFirstContact"
        Me.cboFirstContact.PreventDropDown = False
        Me.cboFirstContact.SelectNothingFlag = False
        Me.cboFirstContact.Size = New System.Drawing.Size(196, 21)
        Me.cboFirstContact.TabIndex = 3
        Me.cboFirstContact.Tag = "ContactID"
        Me.cboFirstContact.ValueMember = "ID"
        '
        'lblSecondContact
        '
        Me.lblSecondContact.AutoEllipsis = True
        Me.lblSecondContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSecondContact.HighlightBorder = False
        Me.lblSecondContact.Location = New System.Drawing.Point(15, 107)
        Me.lblSecondContact.Name = "lblSecondContact"
        Me.lblSecondContact.Size = New System.Drawing.Size(108, 20)
        Me.lblSecondContact.TabIndex = 105
        Me.lblSecondContact.Text = "2nd Contact:"
        Me.lblSecondContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(15, 19)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(108, 20)
        Me.lblGroup.TabIndex = 102
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlFirstContactInfo
        '
        Me.pnlFirstContactInfo.Controls.Add(Me.lcbFaxLabel)
        Me.pnlFirstContactInfo.Controls.Add(Me.lcbPhoneLabel)
        Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactEmail)
        Me.pnlFirstContactInfo.Controls.Add(Me.Label37)
        Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactFax)
        Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactPhone)
        Me.pnlFirstContactInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlFirstContactInfo.Location = New System.Drawing.Point(359, 47)
        Me.pnlFirstContactInfo.Name = "pnlFirstContactInfo"
        Me.pnlFirstContactInfo.Size = New System.Drawing.Size(390, 52)
        Me.pnlFirstContactInfo.TabIndex = 6
        '
        'lcbFaxLabel
        '
        Me.lcbFaxLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbFaxLabel.DataSource = Nothing
        Me.lcbFaxLabel.DisplayMember = "Description"
        Me.lcbFaxLabel.DroppedDown = False
        Me.lcbFaxLabel.LabelText = ""
        Me.lcbFaxLabel.Location = New System.Drawing.Point(200, 3)
        Me.lcbFaxLabel.Name = "lcbFaxLabel"
        Me.lcbFaxLabel.SelectedIndex = -1
        Me.lcbFaxLabel.SelectedItem = Nothing
        Me.lcbFaxLabel.SelectedValue = -9999
        Me.lcbFaxLabel.Size = New System.Drawing.Size(84, 20)
        Me.lcbFaxLabel.TabIndex = 62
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
        Me.lcbPhoneLabel.Location = New System.Drawing.Point(3, 3)
        Me.lcbPhoneLabel.Name = "lcbPhoneLabel"
        Me.lcbPhoneLabel.SelectedIndex = -1
        Me.lcbPhoneLabel.SelectedItem = Nothing
        Me.lcbPhoneLabel.SelectedValue = -9999
        Me.lcbPhoneLabel.Size = New System.Drawing.Size(84, 20)
        Me.lcbPhoneLabel.TabIndex = 61
        Me.lcbPhoneLabel.TabStop = False
        Me.lcbPhoneLabel.ValueMember = "ID"
        '
        'txtFirstContactEmail
        '
        Me.txtFirstContactEmail.Location = New System.Drawing.Point(93, 27)
        Me.txtFirstContactEmail.Name = "txtFirstContactEmail"
        Me.txtFirstContactEmail.Size = New System.Drawing.Size(293, 20)
        Me.txtFirstContactEmail.TabIndex = 2
        Me.txtFirstContactEmail.Tag = "EmailAddress"
        '
        'Label37
        '
        Me.Label37.AutoEllipsis = True
        Me.Label37.HighlightBorder = False
        Me.Label37.Location = New System.Drawing.Point(2, 27)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(88, 20)
        Me.Label37.TabIndex = 60
        Me.Label37.Text = "Email Address:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFirstContactFax
        '
        Me.txtFirstContactFax.Location = New System.Drawing.Point(290, 3)
        Me.txtFirstContactFax.Name = "txtFirstContactFax"
        Me.txtFirstContactFax.Size = New System.Drawing.Size(96, 20)
        Me.txtFirstContactFax.TabIndex = 1
        Me.txtFirstContactFax.Tag = "Fax"
        '
        'txtFirstContactPhone
        '
        Me.txtFirstContactPhone.Location = New System.Drawing.Point(93, 3)
        Me.txtFirstContactPhone.Name = "txtFirstContactPhone"
        Me.txtFirstContactPhone.Size = New System.Drawing.Size(96, 20)
        Me.txtFirstContactPhone.TabIndex = 0
        Me.txtFirstContactPhone.Tag = "Phone"
        '
        'txtGroup
        '
        Me.txtGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtGroup.Location = New System.Drawing.Point(127, 19)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(196, 20)
        Me.txtGroup.TabIndex = 0
        '
        'txtSecondContactTemp
        '
        Me.txtSecondContactTemp.Enabled = False
        Me.txtSecondContactTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSecondContactTemp.Location = New System.Drawing.Point(127, 131)
        Me.txtSecondContactTemp.Name = "txtSecondContactTemp"
        Me.txtSecondContactTemp.Size = New System.Drawing.Size(196, 20)
        Me.txtSecondContactTemp.TabIndex = 8
        Me.txtSecondContactTemp.Tag = "AltTempContact"
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        Me.btnGroupSearch.Location = New System.Drawing.Point(327, 19)
        Me.btnGroupSearch.Name = "btnGroupSearch"
        Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnGroupSearch.TabIndex = 1
        '
        'lblSecondContactTemp
        '
        Me.lblSecondContactTemp.AutoEllipsis = True
        Me.lblSecondContactTemp.Enabled = False
        Me.lblSecondContactTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSecondContactTemp.HighlightBorder = False
        Me.lblSecondContactTemp.Location = New System.Drawing.Point(15, 131)
        Me.lblSecondContactTemp.Name = "lblSecondContactTemp"
        Me.lblSecondContactTemp.Size = New System.Drawing.Size(108, 20)
        Me.lblSecondContactTemp.TabIndex = 106
        Me.lblSecondContactTemp.Text = "Temp Contact:"
        Me.lblSecondContactTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroup
        '
        Me.cboGroup.DisplayMember = "Description"
        Me.cboGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.InitialValueIsNothing = False
        Me.cboGroup.Location = New System.Drawing.Point(127, 19)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.PreventDropDown = False
        Me.cboGroup.SelectNothingFlag = False
        Me.cboGroup.Size = New System.Drawing.Size(196, 21)
        Me.cboGroup.TabIndex = 0
        Me.cboGroup.Tag = "GroupID"
        Me.cboGroup.ValueMember = "ID"
        '
        'cboSecondContact
        '
        Me.cboSecondContact.DisplayMember = "Description"
        Me.cboSecondContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSecondContact.InitialValueIsNothing = False
        Me.cboSecondContact.Location = New System.Drawing.Point(127, 107)
        Me.cboSecondContact.Name = "cboSecondContact"
        Me.cboSecondContact.PreventDropDown = False
        Me.cboSecondContact.SelectNothingFlag = False
        Me.cboSecondContact.Size = New System.Drawing.Size(196, 21)
        Me.cboSecondContact.TabIndex = 7
        Me.cboSecondContact.Tag = "AltContactID"
        Me.cboSecondContact.ValueMember = "ID"
        '
        'txtFirstContactTemp
        '
        Me.txtFirstContactTemp.Enabled = False
        Me.txtFirstContactTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtFirstContactTemp.Location = New System.Drawing.Point(127, 75)
        Me.txtFirstContactTemp.Name = "txtFirstContactTemp"
        Me.txtFirstContactTemp.Size = New System.Drawing.Size(196, 20)
        Me.txtFirstContactTemp.TabIndex = 5
        Me.txtFirstContactTemp.Tag = "TempContact"
        '
        'lblFirstContactTemp
        '
        Me.lblFirstContactTemp.AutoEllipsis = True
        Me.lblFirstContactTemp.Enabled = False
        Me.lblFirstContactTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirstContactTemp.HighlightBorder = False
        Me.lblFirstContactTemp.Location = New System.Drawing.Point(15, 75)
        Me.lblFirstContactTemp.Name = "lblFirstContactTemp"
        Me.lblFirstContactTemp.Size = New System.Drawing.Size(108, 20)
        Me.lblFirstContactTemp.TabIndex = 104
        Me.lblFirstContactTemp.Text = "Temp Contact:"
        Me.lblFirstContactTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSecondContactInfo
        '
        Me.pnlSecondContactInfo.Controls.Add(Me.lcbAltFaxLabel)
        Me.pnlSecondContactInfo.Controls.Add(Me.lcbAltPhoneLabel)
        Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactEmail)
        Me.pnlSecondContactInfo.Controls.Add(Me.Label38)
        Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactFax)
        Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactPhone)
        Me.pnlSecondContactInfo.Enabled = False
        Me.pnlSecondContactInfo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlSecondContactInfo.Location = New System.Drawing.Point(359, 103)
        Me.pnlSecondContactInfo.Name = "pnlSecondContactInfo"
        Me.pnlSecondContactInfo.Size = New System.Drawing.Size(390, 52)
        Me.pnlSecondContactInfo.TabIndex = 9
        '
        'lcbAltFaxLabel
        '
        Me.lcbAltFaxLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbAltFaxLabel.DataSource = Nothing
        Me.lcbAltFaxLabel.DisplayMember = "Description"
        Me.lcbAltFaxLabel.DroppedDown = False
        Me.lcbAltFaxLabel.LabelText = ""
        Me.lcbAltFaxLabel.Location = New System.Drawing.Point(200, 4)
        Me.lcbAltFaxLabel.Name = "lcbAltFaxLabel"
        Me.lcbAltFaxLabel.SelectedIndex = -1
        Me.lcbAltFaxLabel.SelectedItem = Nothing
        Me.lcbAltFaxLabel.SelectedValue = -9999
        Me.lcbAltFaxLabel.Size = New System.Drawing.Size(84, 20)
        Me.lcbAltFaxLabel.TabIndex = 73
        Me.lcbAltFaxLabel.TabStop = False
        Me.lcbAltFaxLabel.ValueMember = "ID"
        '
        'lcbAltPhoneLabel
        '
        Me.lcbAltPhoneLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbAltPhoneLabel.DataSource = Nothing
        Me.lcbAltPhoneLabel.DisplayMember = "Description"
        Me.lcbAltPhoneLabel.DroppedDown = False
        Me.lcbAltPhoneLabel.LabelText = ""
        Me.lcbAltPhoneLabel.Location = New System.Drawing.Point(3, 3)
        Me.lcbAltPhoneLabel.Name = "lcbAltPhoneLabel"
        Me.lcbAltPhoneLabel.SelectedIndex = -1
        Me.lcbAltPhoneLabel.SelectedItem = Nothing
        Me.lcbAltPhoneLabel.SelectedValue = -9999
        Me.lcbAltPhoneLabel.Size = New System.Drawing.Size(84, 20)
        Me.lcbAltPhoneLabel.TabIndex = 72
        Me.lcbAltPhoneLabel.TabStop = False
        Me.lcbAltPhoneLabel.ValueMember = "ID"
        '
        'txtSecondContactEmail
        '
        Me.txtSecondContactEmail.Location = New System.Drawing.Point(93, 26)
        Me.txtSecondContactEmail.Name = "txtSecondContactEmail"
        Me.txtSecondContactEmail.Size = New System.Drawing.Size(293, 20)
        Me.txtSecondContactEmail.TabIndex = 2
        Me.txtSecondContactEmail.Tag = "AltEmailAddress"
        '
        'Label38
        '
        Me.Label38.AutoEllipsis = True
        Me.Label38.HighlightBorder = False
        Me.Label38.Location = New System.Drawing.Point(2, 27)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 20)
        Me.Label38.TabIndex = 71
        Me.Label38.Text = "Email Address:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSecondContactFax
        '
        Me.txtSecondContactFax.Location = New System.Drawing.Point(290, 3)
        Me.txtSecondContactFax.Name = "txtSecondContactFax"
        Me.txtSecondContactFax.Size = New System.Drawing.Size(96, 20)
        Me.txtSecondContactFax.TabIndex = 1
        Me.txtSecondContactFax.Tag = "AltFax"
        '
        'txtSecondContactPhone
        '
        Me.txtSecondContactPhone.Location = New System.Drawing.Point(93, 3)
        Me.txtSecondContactPhone.Name = "txtSecondContactPhone"
        Me.txtSecondContactPhone.Size = New System.Drawing.Size(96, 20)
        Me.txtSecondContactPhone.TabIndex = 0
        Me.txtSecondContactPhone.Tag = "AltPhone"
        '
        'btnNewContact
        '
        Me.btnNewContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNewContact.Image = CType(resources.GetObject("btnNewContact.Image"), System.Drawing.Image)
        Me.btnNewContact.Location = New System.Drawing.Point(327, 51)
        Me.btnNewContact.Name = "btnNewContact"
        Me.btnNewContact.Size = New System.Drawing.Size(24, 22)
        Me.btnNewContact.TabIndex = 4
        '
        'gbEvent
        '
        Me.gbEvent.Controls.Add(Me.Label19)
        Me.gbEvent.Controls.Add(Me.txtEventName)
        Me.gbEvent.Controls.Add(Me.chkVIPEvent)
        Me.gbEvent.Controls.Add(Me.cboEventType)
        Me.gbEvent.Controls.Add(Me.pnlEvent)
        Me.gbEvent.Controls.Add(Me.Label32)
        Me.gbEvent.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbEvent.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbEvent.Location = New System.Drawing.Point(0, 0)
        Me.gbEvent.Name = "gbEvent"
        Me.gbEvent.Size = New System.Drawing.Size(935, 98)
        Me.gbEvent.TabIndex = 0
        Me.gbEvent.TabStop = False
        Me.gbEvent.Text = "Event"
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(15, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(108, 20)
        Me.Label19.TabIndex = 82
        Me.Label19.Text = "Event Name:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEventName
        '
        Me.txtEventName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtEventName.Location = New System.Drawing.Point(127, 17)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtEventName.Size = New System.Drawing.Size(196, 20)
        Me.txtEventName.TabIndex = 0
        Me.txtEventName.Tag = "EventName"
        '
        'chkVIPEvent
        '
        Me.chkVIPEvent.AutoEllipsis = True
        Me.chkVIPEvent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkVIPEvent.Location = New System.Drawing.Point(667, 17)
        Me.chkVIPEvent.Name = "chkVIPEvent"
        Me.chkVIPEvent.Size = New System.Drawing.Size(84, 24)
        Me.chkVIPEvent.TabIndex = 2
        Me.chkVIPEvent.Text = "VIP Event"
        '
        'cboEventType
        '
        Me.cboEventType.DisplayMember = "Description"
        Me.cboEventType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboEventType.InitialValueIsNothing = False
        Me.cboEventType.Location = New System.Drawing.Point(452, 17)
        Me.cboEventType.Name = "cboEventType"
        Me.cboEventType.PreventDropDown = False
        Me.cboEventType.SelectNothingFlag = False
        Me.cboEventType.Size = New System.Drawing.Size(207, 21)
        Me.cboEventType.TabIndex = 1
        Me.cboEventType.Tag = "EventTypeID"
        Me.cboEventType.ValueMember = "ID"
        '
        'pnlEvent
        '
        Me.pnlEvent.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlEvent.Controls.Add(Me.cboHostLocation)
        Me.pnlEvent.Controls.Add(Me.lblHostLocation)
        Me.pnlEvent.Controls.Add(Me.chkVideoConference)
        Me.pnlEvent.Controls.Add(Me.lblSource)
        Me.pnlEvent.Controls.Add(Me.cboReservationSource)
        Me.pnlEvent.Controls.Add(Me.txtURL)
        Me.pnlEvent.Controls.Add(Me.cboStatus)
        Me.pnlEvent.Controls.Add(Me.lblURL)
        Me.pnlEvent.Controls.Add(Me.Label1)
        Me.pnlEvent.Controls.Add(Me.lblEventCoordinator)
        Me.pnlEvent.Controls.Add(Me.cboEventCoordinator)
        Me.pnlEvent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlEvent.Location = New System.Drawing.Point(2, 44)
        Me.pnlEvent.Name = "pnlEvent"
        Me.pnlEvent.Size = New System.Drawing.Size(927, 52)
        Me.pnlEvent.TabIndex = 3
        '
        'cboHostLocation
        '
        Me.cboHostLocation.DisplayMember = "Description"
        Me.cboHostLocation.FormattingEnabled = True
        Me.cboHostLocation.InitialValueIsNothing = False
        Me.cboHostLocation.Location = New System.Drawing.Point(748, 31)
        Me.cboHostLocation.Name = "cboHostLocation"
        Me.cboHostLocation.PreventDropDown = False
        Me.cboHostLocation.SelectNothingFlag = False
        Me.cboHostLocation.Size = New System.Drawing.Size(176, 21)
        Me.cboHostLocation.TabIndex = 115
        Me.cboHostLocation.ValueMember = "ID"
        Me.cboHostLocation.Visible = False
        '
        'lblHostLocation
        '
        Me.lblHostLocation.AutoSize = True
        Me.lblHostLocation.Location = New System.Drawing.Point(665, 31)
        Me.lblHostLocation.Name = "lblHostLocation"
        Me.lblHostLocation.Size = New System.Drawing.Size(76, 13)
        Me.lblHostLocation.TabIndex = 114
        Me.lblHostLocation.Text = "Host Location:"
        Me.lblHostLocation.Visible = False
        '
        'chkVideoConference
        '
        Me.chkVideoConference.AutoEllipsis = True
        Me.chkVideoConference.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkVideoConference.Location = New System.Drawing.Point(665, 0)
        Me.chkVideoConference.Name = "chkVideoConference"
        Me.chkVideoConference.Size = New System.Drawing.Size(134, 24)
        Me.chkVideoConference.TabIndex = 4
        Me.chkVideoConference.Text = "Video Conference"
        '
        'lblSource
        '
        Me.lblSource.AutoEllipsis = True
        Me.lblSource.HighlightBorder = False
        Me.lblSource.Location = New System.Drawing.Point(361, 0)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(86, 20)
        Me.lblSource.TabIndex = 90
        Me.lblSource.Text = "Source:"
        Me.lblSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReservationSource
        '
        Me.cboReservationSource.DisplayMember = "Description"
        Me.cboReservationSource.InitialValueIsNothing = False
        Me.cboReservationSource.Location = New System.Drawing.Point(450, 0)
        Me.cboReservationSource.Name = "cboReservationSource"
        Me.cboReservationSource.PreventDropDown = False
        Me.cboReservationSource.SelectNothingFlag = False
        Me.cboReservationSource.Size = New System.Drawing.Size(207, 21)
        Me.cboReservationSource.TabIndex = 1
        Me.cboReservationSource.Tag = "ReservationSourceID"
        Me.cboReservationSource.ValueMember = "ID"
        '
        'txtURL
        '
        Me.txtURL.Location = New System.Drawing.Point(450, 28)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtURL.Size = New System.Drawing.Size(207, 20)
        Me.txtURL.TabIndex = 3
        Me.txtURL.Tag = "URL"
        '
        'cboStatus
        '
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(125, 28)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(196, 21)
        Me.cboStatus.TabIndex = 2
        Me.cboStatus.Tag = "StatusID"
        Me.cboStatus.ValueMember = "ID"
        '
        'lblURL
        '
        Me.lblURL.AutoEllipsis = True
        Me.lblURL.HighlightBorder = False
        Me.lblURL.Location = New System.Drawing.Point(361, 28)
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(86, 20)
        Me.lblURL.TabIndex = 113
        Me.lblURL.Text = "URL:"
        Me.lblURL.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(13, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 20)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "Status:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.AutoEllipsis = True
        Me.lblEventCoordinator.HighlightBorder = False
        Me.lblEventCoordinator.Location = New System.Drawing.Point(13, 0)
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Size = New System.Drawing.Size(108, 20)
        Me.lblEventCoordinator.TabIndex = 91
        Me.lblEventCoordinator.Text = "Coordinator:"
        Me.lblEventCoordinator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEventCoordinator
        '
        Me.cboEventCoordinator.DisplayMember = "Description"
        Me.cboEventCoordinator.InitialValueIsNothing = False
        Me.cboEventCoordinator.Location = New System.Drawing.Point(125, 0)
        Me.cboEventCoordinator.Name = "cboEventCoordinator"
        Me.cboEventCoordinator.PreventDropDown = False
        Me.cboEventCoordinator.SelectNothingFlag = False
        Me.cboEventCoordinator.Size = New System.Drawing.Size(196, 21)
        Me.cboEventCoordinator.TabIndex = 0
        Me.cboEventCoordinator.Tag = "EventCoordID"
        Me.cboEventCoordinator.ValueMember = "ID"
        '
        'Label32
        '
        Me.Label32.AutoEllipsis = True
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.HighlightBorder = False
        Me.Label32.Location = New System.Drawing.Point(363, 17)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(86, 20)
        Me.Label32.TabIndex = 89
        Me.Label32.Text = "Event Type:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabBillingInformation
        '
        Me.tabBillingInformation.Controls.Add(Me.gbDiscountNotes)
        Me.tabBillingInformation.Controls.Add(Me.gbBillTo)
        Me.tabBillingInformation.Controls.Add(Me.gbBilling)
        Me.tabBillingInformation.Controls.Add(Me.Label9)
        Me.tabBillingInformation.Location = New System.Drawing.Point(4, 22)
        Me.tabBillingInformation.Name = "tabBillingInformation"
        Me.tabBillingInformation.Size = New System.Drawing.Size(935, 496)
        Me.tabBillingInformation.TabIndex = 3
        Me.tabBillingInformation.Text = "Billing Information"
        '
        'gbDiscountNotes
        '
        Me.gbDiscountNotes.Controls.Add(Me.numReservationDiscount)
        Me.gbDiscountNotes.Controls.Add(Me.Label2)
        Me.gbDiscountNotes.Controls.Add(Me.Label10)
        Me.gbDiscountNotes.Controls.Add(Me.txtReservationDiscountNotes)
        Me.gbDiscountNotes.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDiscountNotes.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbDiscountNotes.Location = New System.Drawing.Point(0, 215)
        Me.gbDiscountNotes.Name = "gbDiscountNotes"
        Me.gbDiscountNotes.Size = New System.Drawing.Size(935, 95)
        Me.gbDiscountNotes.TabIndex = 2
        Me.gbDiscountNotes.TabStop = False
        Me.gbDiscountNotes.Text = "Discount"
        '
        'numReservationDiscount
        '
        Me.numReservationDiscount.DecimalPlaces = 4
        Me.numReservationDiscount.DefaultValue = 0.0R
        Me.numReservationDiscount.Location = New System.Drawing.Point(170, 20)
        Me.numReservationDiscount.MaximumValue = 100.0R
        Me.numReservationDiscount.MinimumValue = 0.0R
        Me.numReservationDiscount.Name = "numReservationDiscount"
        Me.numReservationDiscount.Nullable = False
        Me.numReservationDiscount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Percent
        Me.numReservationDiscount.ReadOnly = True
        Me.numReservationDiscount.Size = New System.Drawing.Size(100, 20)
        Me.numReservationDiscount.TabIndex = 0
        Me.numReservationDiscount.Text = "0"
        Me.numReservationDiscount.Value = 0.0R
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(6, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 162
        Me.Label2.Text = "Discount:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(6, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(143, 20)
        Me.Label10.TabIndex = 161
        Me.Label10.Text = "Notes:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReservationDiscountNotes
        '
        Me.txtReservationDiscountNotes.AcceptsReturn = True
        Me.txtReservationDiscountNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReservationDiscountNotes.Location = New System.Drawing.Point(170, 46)
        Me.txtReservationDiscountNotes.Multiline = True
        Me.txtReservationDiscountNotes.Name = "txtReservationDiscountNotes"
        Me.txtReservationDiscountNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtReservationDiscountNotes.Size = New System.Drawing.Size(757, 43)
        Me.txtReservationDiscountNotes.TabIndex = 1
        '
        'gbBillTo
        '
        Me.gbBillTo.Controls.Add(Me.lblBillToGroup)
        Me.gbBillTo.Controls.Add(Me.cboBillToGroup)
        Me.gbBillTo.Controls.Add(Me.btnBillToGroupSearch)
        Me.gbBillTo.Controls.Add(Me.cboBillToContact)
        Me.gbBillTo.Controls.Add(Me.lblBillToContact)
        Me.gbBillTo.Controls.Add(Me.btnNewBillToContact)
        Me.gbBillTo.Controls.Add(Me.btnReset)
        Me.gbBillTo.Controls.Add(Me.lblBillToContactTemp)
        Me.gbBillTo.Controls.Add(Me.txtBillToGroup)
        Me.gbBillTo.Controls.Add(Me.txtBillToTempContact)
        Me.gbBillTo.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbBillTo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbBillTo.Location = New System.Drawing.Point(0, 115)
        Me.gbBillTo.Name = "gbBillTo"
        Me.gbBillTo.Size = New System.Drawing.Size(935, 100)
        Me.gbBillTo.TabIndex = 1
        Me.gbBillTo.TabStop = False
        Me.gbBillTo.Text = "Bill To"
        '
        'lblBillToGroup
        '
        Me.lblBillToGroup.AutoEllipsis = True
        Me.lblBillToGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBillToGroup.HighlightBorder = False
        Me.lblBillToGroup.Location = New System.Drawing.Point(6, 16)
        Me.lblBillToGroup.Name = "lblBillToGroup"
        Me.lblBillToGroup.Size = New System.Drawing.Size(164, 20)
        Me.lblBillToGroup.TabIndex = 154
        Me.lblBillToGroup.Text = "Group:"
        Me.lblBillToGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBillToGroup
        '
        Me.cboBillToGroup.DisplayMember = "Description"
        Me.cboBillToGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBillToGroup.InitialValueIsNothing = False
        Me.cboBillToGroup.Location = New System.Drawing.Point(170, 16)
        Me.cboBillToGroup.Name = "cboBillToGroup"
        Me.cboBillToGroup.PreventDropDown = False
        Me.cboBillToGroup.SelectNothingFlag = False
        Me.cboBillToGroup.Size = New System.Drawing.Size(184, 21)
        Me.cboBillToGroup.TabIndex = 0
        Me.cboBillToGroup.Tag = "BillToGroupID"
        Me.cboBillToGroup.ValueMember = "ID"
        '
        'btnBillToGroupSearch
        '
        Me.btnBillToGroupSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBillToGroupSearch.Image = CType(resources.GetObject("btnBillToGroupSearch.Image"), System.Drawing.Image)
        Me.btnBillToGroupSearch.Location = New System.Drawing.Point(358, 16)
        Me.btnBillToGroupSearch.Name = "btnBillToGroupSearch"
        Me.btnBillToGroupSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnBillToGroupSearch.TabIndex = 1
        '
        'cboBillToContact
        '
        Me.cboBillToContact.DisplayMember = "Description"
        Me.cboBillToContact.Enabled = False
        Me.cboBillToContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBillToContact.InitialValueIsNothing = False
        Me.cboBillToContact.Location = New System.Drawing.Point(170, 48)
        Me.cboBillToContact.Name = "cboBillToContact"
        Me.cboBillToContact.PreventDropDown = False
        Me.cboBillToContact.SelectNothingFlag = False
        Me.cboBillToContact.Size = New System.Drawing.Size(184, 21)
        Me.cboBillToContact.TabIndex = 3
        Me.cboBillToContact.Tag = "BillToContactID"
        Me.cboBillToContact.ValueMember = "ID"
        '
        'lblBillToContact
        '
        Me.lblBillToContact.AutoEllipsis = True
        Me.lblBillToContact.Enabled = False
        Me.lblBillToContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBillToContact.HighlightBorder = False
        Me.lblBillToContact.Location = New System.Drawing.Point(6, 48)
        Me.lblBillToContact.Name = "lblBillToContact"
        Me.lblBillToContact.Size = New System.Drawing.Size(164, 20)
        Me.lblBillToContact.TabIndex = 155
        Me.lblBillToContact.Text = "Contact:"
        Me.lblBillToContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnNewBillToContact
        '
        Me.btnNewBillToContact.Enabled = False
        Me.btnNewBillToContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnNewBillToContact.Image = CType(resources.GetObject("btnNewBillToContact.Image"), System.Drawing.Image)
        Me.btnNewBillToContact.Location = New System.Drawing.Point(358, 48)
        Me.btnNewBillToContact.Name = "btnNewBillToContact"
        Me.btnNewBillToContact.Size = New System.Drawing.Size(24, 22)
        Me.btnNewBillToContact.TabIndex = 4
        '
        'btnReset
        '
        Me.btnReset.AutoEllipsis = True
        Me.btnReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnReset.Location = New System.Drawing.Point(386, 16)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(48, 22)
        Me.btnReset.TabIndex = 2
        Me.btnReset.Text = "&Reset"
        '
        'lblBillToContactTemp
        '
        Me.lblBillToContactTemp.AutoEllipsis = True
        Me.lblBillToContactTemp.Enabled = False
        Me.lblBillToContactTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBillToContactTemp.HighlightBorder = False
        Me.lblBillToContactTemp.Location = New System.Drawing.Point(6, 72)
        Me.lblBillToContactTemp.Name = "lblBillToContactTemp"
        Me.lblBillToContactTemp.Size = New System.Drawing.Size(164, 20)
        Me.lblBillToContactTemp.TabIndex = 156
        Me.lblBillToContactTemp.Text = "Temp Contact:"
        Me.lblBillToContactTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBillToGroup
        '
        Me.txtBillToGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBillToGroup.Location = New System.Drawing.Point(170, 16)
        Me.txtBillToGroup.Name = "txtBillToGroup"
        Me.txtBillToGroup.ReadOnly = True
        Me.txtBillToGroup.Size = New System.Drawing.Size(184, 20)
        Me.txtBillToGroup.TabIndex = 0
        '
        'txtBillToTempContact
        '
        Me.txtBillToTempContact.Enabled = False
        Me.txtBillToTempContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBillToTempContact.Location = New System.Drawing.Point(170, 72)
        Me.txtBillToTempContact.Name = "txtBillToTempContact"
        Me.txtBillToTempContact.Size = New System.Drawing.Size(184, 20)
        Me.txtBillToTempContact.TabIndex = 5
        Me.txtBillToTempContact.Tag = "BillToTempContact"
        '
        'gbBilling
        '
        Me.gbBilling.Controls.Add(Me.lblRatePlan)
        Me.gbBilling.Controls.Add(Me.cboRatePlan)
        Me.gbBilling.Controls.Add(Me.lblPaymentType)
        Me.gbBilling.Controls.Add(Me.lblBillingReference)
        Me.gbBilling.Controls.Add(Me.txtBillingReference)
        Me.gbBilling.Controls.Add(Me.btnPONumberSearch)
        Me.gbBilling.Controls.Add(Me.lblPONumber)
        Me.gbBilling.Controls.Add(Me.cboSalesPerson)
        Me.gbBilling.Controls.Add(Me.lblSalesperson)
        Me.gbBilling.Controls.Add(Me.txtPONumber)
        Me.gbBilling.Controls.Add(Me.cboSalesCategory)
        Me.gbBilling.Controls.Add(Me.cboPaymentType)
        Me.gbBilling.Controls.Add(Me.lblSalesCategory)
        Me.gbBilling.Controls.Add(Me.btnBillingReferenceSearch)
        Me.gbBilling.Controls.Add(Me.chkBillAtCompletion)
        Me.gbBilling.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbBilling.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbBilling.Location = New System.Drawing.Point(0, 0)
        Me.gbBilling.Name = "gbBilling"
        Me.gbBilling.Size = New System.Drawing.Size(935, 115)
        Me.gbBilling.TabIndex = 0
        Me.gbBilling.TabStop = False
        Me.gbBilling.Text = "Billing"
        '
        'lblRatePlan
        '
        Me.lblRatePlan.AutoEllipsis = True
        Me.lblRatePlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRatePlan.HighlightBorder = False
        Me.lblRatePlan.Location = New System.Drawing.Point(6, 16)
        Me.lblRatePlan.Name = "lblRatePlan"
        Me.lblRatePlan.Size = New System.Drawing.Size(164, 20)
        Me.lblRatePlan.TabIndex = 140
        Me.lblRatePlan.Text = "Pricing Plan:"
        Me.lblRatePlan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRatePlan
        '
        Me.cboRatePlan.DisplayMember = "Description"
        Me.cboRatePlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboRatePlan.InitialValueIsNothing = False
        Me.cboRatePlan.Location = New System.Drawing.Point(170, 16)
        Me.cboRatePlan.Name = "cboRatePlan"
        Me.cboRatePlan.PreventDropDown = False
        Me.cboRatePlan.SelectNothingFlag = False
        Me.cboRatePlan.Size = New System.Drawing.Size(184, 21)
        Me.cboRatePlan.TabIndex = 0
        Me.cboRatePlan.Tag = "RatePlanID"
        Me.cboRatePlan.ValueMember = "ID"
        '
        'lblPaymentType
        '
        Me.lblPaymentType.AutoEllipsis = True
        Me.lblPaymentType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPaymentType.HighlightBorder = False
        Me.lblPaymentType.Location = New System.Drawing.Point(390, 16)
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.Size = New System.Drawing.Size(132, 20)
        Me.lblPaymentType.TabIndex = 141
        Me.lblPaymentType.Text = "Payment Type:"
        Me.lblPaymentType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBillingReference
        '
        Me.lblBillingReference.AutoEllipsis = True
        Me.lblBillingReference.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBillingReference.HighlightBorder = False
        Me.lblBillingReference.Location = New System.Drawing.Point(6, 40)
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Size = New System.Drawing.Size(164, 20)
        Me.lblBillingReference.TabIndex = 142
        Me.lblBillingReference.Text = "Billing Reference:"
        Me.lblBillingReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBillingReference
        '
        Me.txtBillingReference.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtBillingReference.Location = New System.Drawing.Point(170, 40)
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.Size = New System.Drawing.Size(184, 20)
        Me.txtBillingReference.TabIndex = 2
        Me.txtBillingReference.Tag = "BillingReference"
        '
        'btnPONumberSearch
        '
        Me.btnPONumberSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnPONumberSearch.Image = CType(resources.GetObject("btnPONumberSearch.Image"), System.Drawing.Image)
        Me.btnPONumberSearch.Location = New System.Drawing.Point(718, 40)
        Me.btnPONumberSearch.Name = "btnPONumberSearch"
        Me.btnPONumberSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnPONumberSearch.TabIndex = 8
        Me.btnPONumberSearch.UseVisualStyleBackColor = True
        '
        'lblPONumber
        '
        Me.lblPONumber.AutoEllipsis = True
        Me.lblPONumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPONumber.HighlightBorder = False
        Me.lblPONumber.Location = New System.Drawing.Point(390, 40)
        Me.lblPONumber.Name = "lblPONumber"
        Me.lblPONumber.Size = New System.Drawing.Size(132, 20)
        Me.lblPONumber.TabIndex = 143
        Me.lblPONumber.Text = "PO Number:"
        Me.lblPONumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSalesPerson
        '
        Me.cboSalesPerson.DisplayMember = "Description"
        Me.cboSalesPerson.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSalesPerson.InitialValueIsNothing = False
        Me.cboSalesPerson.Location = New System.Drawing.Point(528, 64)
        Me.cboSalesPerson.Name = "cboSalesPerson"
        Me.cboSalesPerson.PreventDropDown = False
        Me.cboSalesPerson.SelectNothingFlag = False
        Me.cboSalesPerson.Size = New System.Drawing.Size(184, 21)
        Me.cboSalesPerson.TabIndex = 9
        Me.cboSalesPerson.Tag = "SalesRepID"
        Me.cboSalesPerson.ValueMember = "ID"
        '
        'lblSalesperson
        '
        Me.lblSalesperson.AutoEllipsis = True
        Me.lblSalesperson.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalesperson.HighlightBorder = False
        Me.lblSalesperson.Location = New System.Drawing.Point(390, 64)
        Me.lblSalesperson.Name = "lblSalesperson"
        Me.lblSalesperson.Size = New System.Drawing.Size(132, 20)
        Me.lblSalesperson.TabIndex = 144
        Me.lblSalesperson.Text = "Salesperson:"
        Me.lblSalesperson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPONumber
        '
        Me.txtPONumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPONumber.Location = New System.Drawing.Point(528, 40)
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Size = New System.Drawing.Size(184, 20)
        Me.txtPONumber.TabIndex = 7
        Me.txtPONumber.Tag = "PONumber"
        '
        'cboSalesCategory
        '
        Me.cboSalesCategory.DisplayMember = "Description"
        Me.cboSalesCategory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSalesCategory.InitialValueIsNothing = False
        Me.cboSalesCategory.Location = New System.Drawing.Point(170, 64)
        Me.cboSalesCategory.Name = "cboSalesCategory"
        Me.cboSalesCategory.PreventDropDown = False
        Me.cboSalesCategory.SelectNothingFlag = False
        Me.cboSalesCategory.Size = New System.Drawing.Size(184, 21)
        Me.cboSalesCategory.TabIndex = 4
        Me.cboSalesCategory.Tag = "SalesCategoryID"
        Me.cboSalesCategory.ValueMember = "ID"
        '
        'cboPaymentType
        '
        Me.cboPaymentType.DisplayMember = "Description"
        Me.cboPaymentType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPaymentType.InitialValueIsNothing = False
        Me.cboPaymentType.Location = New System.Drawing.Point(528, 16)
        Me.cboPaymentType.Name = "cboPaymentType"
        Me.cboPaymentType.PreventDropDown = False
        Me.cboPaymentType.SelectNothingFlag = False
        Me.cboPaymentType.Size = New System.Drawing.Size(184, 21)
        Me.cboPaymentType.TabIndex = 6
        Me.cboPaymentType.Tag = "PayTypeID"
        Me.cboPaymentType.ValueMember = "ID"
        '
        'lblSalesCategory
        '
        Me.lblSalesCategory.AutoEllipsis = True
        Me.lblSalesCategory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSalesCategory.HighlightBorder = False
        Me.lblSalesCategory.Location = New System.Drawing.Point(6, 64)
        Me.lblSalesCategory.Name = "lblSalesCategory"
        Me.lblSalesCategory.Size = New System.Drawing.Size(164, 20)
        Me.lblSalesCategory.TabIndex = 145
        Me.lblSalesCategory.Text = "Sales Category:"
        Me.lblSalesCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBillingReferenceSearch
        '
        Me.btnBillingReferenceSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnBillingReferenceSearch.Image = CType(resources.GetObject("btnBillingReferenceSearch.Image"), System.Drawing.Image)
        Me.btnBillingReferenceSearch.Location = New System.Drawing.Point(358, 40)
        Me.btnBillingReferenceSearch.Name = "btnBillingReferenceSearch"
        Me.btnBillingReferenceSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnBillingReferenceSearch.TabIndex = 3
        '
        'chkBillAtCompletion
        '
        Me.chkBillAtCompletion.AutoEllipsis = True
        Me.chkBillAtCompletion.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBillAtCompletion.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBillAtCompletion.Location = New System.Drawing.Point(6, 88)
        Me.chkBillAtCompletion.Name = "chkBillAtCompletion"
        Me.chkBillAtCompletion.Size = New System.Drawing.Size(180, 24)
        Me.chkBillAtCompletion.TabIndex = 5
        Me.chkBillAtCompletion.Text = "Bill At Completion:"
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoEllipsis = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(4, 251)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(0, 2)
        Me.Label9.TabIndex = 160
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReservationNumber
        '
        Me.lblReservationNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblReservationNumber.AutoEllipsis = True
        Me.lblReservationNumber.AutoSize = True
        Me.lblReservationNumber.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblReservationNumber.HighlightBorder = False
        Me.lblReservationNumber.Location = New System.Drawing.Point(8, 542)
        Me.lblReservationNumber.Name = "lblReservationNumber"
        Me.lblReservationNumber.Size = New System.Drawing.Size(84, 13)
        Me.lblReservationNumber.TabIndex = 4
        Me.lblReservationNumber.Text = "Reservation No."
        Me.lblReservationNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picLoadingTemplates
        '
        Me.picLoadingTemplates.Image = CType(resources.GetObject("picLoadingTemplates.Image"), System.Drawing.Image)
        Me.picLoadingTemplates.Location = New System.Drawing.Point(651, 22)
        Me.picLoadingTemplates.Name = "picLoadingTemplates"
        Me.picLoadingTemplates.Size = New System.Drawing.Size(19, 19)
        Me.picLoadingTemplates.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLoadingTemplates.TabIndex = 128
        Me.picLoadingTemplates.TabStop = False
        Me.picLoadingTemplates.Visible = False
        '
        'lblLoadingTemplates
        '
        Me.lblLoadingTemplates.AutoEllipsis = True
        Me.lblLoadingTemplates.BackColor = System.Drawing.SystemColors.Window
        Me.lblLoadingTemplates.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLoadingTemplates.HighlightBorder = False
        Me.lblLoadingTemplates.Location = New System.Drawing.Point(465, 23)
        Me.lblLoadingTemplates.Name = "lblLoadingTemplates"
        Me.lblLoadingTemplates.Size = New System.Drawing.Size(185, 18)
        Me.lblLoadingTemplates.TabIndex = 129
        Me.lblLoadingTemplates.Text = "Loading Templates..."
        Me.lblLoadingTemplates.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLoadingTemplates.Visible = False
        '
        'frmReservationEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(959, 564)
        Me.Controls.Add(Me.lblReservationNumber)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(975, 504)
        Me.Name = "frmReservationEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Reservation"
        Me.Controls.SetChildIndex(Me.lblReservationNumber, 0)
        Me.Controls.SetChildIndex(Me.mnuCheckSpelling, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.tabItem, 0)
        Me.Controls.SetChildIndex(Me.chkInactive, 0)
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.gbOther.ResumeLayout(False)
        Me.gbOther.PerformLayout()
        Me.gbVirtual.ResumeLayout(False)
        Me.gbVirtual.PerformLayout()
        Me.gbGroup.ResumeLayout(False)
        Me.gbGroup.PerformLayout()
        Me.pnlFirstContactInfo.ResumeLayout(False)
        Me.pnlFirstContactInfo.PerformLayout()
        Me.pnlSecondContactInfo.ResumeLayout(False)
        Me.pnlSecondContactInfo.PerformLayout()
        Me.gbEvent.ResumeLayout(False)
        Me.gbEvent.PerformLayout()
        Me.pnlEvent.ResumeLayout(False)
        Me.pnlEvent.PerformLayout()
        Me.tabBillingInformation.ResumeLayout(False)
        Me.gbDiscountNotes.ResumeLayout(False)
        Me.gbDiscountNotes.PerformLayout()
        Me.gbBillTo.ResumeLayout(False)
        Me.gbBillTo.PerformLayout()
        Me.gbBilling.ResumeLayout(False)
        Me.gbBilling.PerformLayout()
        CType(Me.picLoadingTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
