Partial Class frmWebTemplateEdit
  Inherits TELLERA.Common.BaseObjects.EditForm

  'NOTE: The following procedure is required by the Windows Form Designer
  'It can be modified using the Windows Form Designer.  
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebTemplateEdit))
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
    Me.tabDescription = New System.Windows.Forms.TabPage
    Me.pnlDescription = New System.Windows.Forms.Panel
    Me.lblEverydayUserApplications = New TELLERA.Common.Controls.Label
    Me.Label14 = New TELLERA.Common.Controls.Label
    Me.chkEnableForWebApp = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.cboDefaultSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label24 = New TELLERA.Common.Controls.Label
    Me.cboRuleViolationStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label25 = New TELLERA.Common.Controls.Label
    Me.chkOutlook = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkVideoConference = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkAllowInvitations = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.cboConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label5 = New TELLERA.Common.Controls.Label
    Me.cboCancelStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label4 = New TELLERA.Common.Controls.Label
    Me.cboRequestStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.lblRequestStatus = New TELLERA.Common.Controls.Label
    Me.cboReserveStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label2 = New TELLERA.Common.Controls.Label
    Me.chkMobileDeviceEnabled = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.lblMenuSequence = New TELLERA.Common.Controls.Label
    Me.numMenuSequence = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.lblDescription = New TELLERA.Common.Controls.Label
    Me.txtDescription = New System.Windows.Forms.TextBox
    Me.chkAvailableToNewWebUsers = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.lblMode = New TELLERA.Common.Controls.Label
    Me.Label15 = New TELLERA.Common.Controls.Label
    Me.cboMode = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.txtMenuText = New System.Windows.Forms.TextBox
    Me.chkAllowEndNow = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.cboCancelBookingInProgressStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.lblCancelBookingInProgressStatus = New TELLERA.Common.Controls.Label
    Me.chkAllowCancelBookingInProgress = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.pnlBookingDays = New System.Windows.Forms.Panel
    Me.pnlMinCutOff = New System.Windows.Forms.Panel
    Me.chkNewBookingUseCutoff = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.lblNewBookingCutoffHours = New TELLERA.Common.Controls.Label
    Me.numNewBookingCutOffHours = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.pnlNewBookingCutOffTime = New System.Windows.Forms.Panel
    Me.timNewBookingCutOffTime = New TELLERA.Common.Controls.TimeDropDown
    Me.Label11 = New TELLERA.Common.Controls.Label
    Me.Label12 = New TELLERA.Common.Controls.Label
    Me.numNewBookingCutOffDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.Panel6 = New System.Windows.Forms.Panel
    Me.cboMinDays = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.calMinDays = New TELLERA.Common.Controls.CalendarDropDown
    Me.lblMinDays = New TELLERA.Common.Controls.Label
    Me.pnlMaxBookingDates = New System.Windows.Forms.Panel
    Me.Label28 = New TELLERA.Common.Controls.Label
    Me.Label27 = New TELLERA.Common.Controls.Label
    Me.numMaxBookingsPerDateRange = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.lblMaxBookingsPerDateRange = New TELLERA.Common.Controls.Label
    Me.numMaxBookingsPerDate = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.Label22 = New TELLERA.Common.Controls.Label
    Me.Panel5 = New System.Windows.Forms.Panel
    Me.Label7 = New TELLERA.Common.Controls.Label
    Me.cboMaxDays = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label8 = New TELLERA.Common.Controls.Label
    Me.lblMaxDays = New TELLERA.Common.Controls.Label
    Me.txtMaxDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.calMaxDays = New TELLERA.Common.Controls.CalendarDropDown
    Me.tabRooms = New System.Windows.Forms.TabPage
    Me.rpRooms = New TELLERA.Common.Controls.RoomPicker
    Me.tabCategories = New System.Windows.Forms.TabPage
    Me.pikCategories = New TELLERA.Common.Controls.Picker
    Me.tabBookingRules = New System.Windows.Forms.TabPage
    Me.pnlBookingRequirements = New System.Windows.Forms.Panel
    Me.Label26 = New TELLERA.Common.Controls.Label
    Me.numMaxNumberMinutes = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.lblMaxNumberMinutes = New TELLERA.Common.Controls.Label
    Me.chkCancelUseCutoff = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.lblBookingRequirements = New TELLERA.Common.Controls.Label
    Me.numCancelCutOffHours = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.Label6 = New TELLERA.Common.Controls.Label
    Me.pnlCancelCutOffTime = New System.Windows.Forms.Panel
    Me.timCancelCutOffTime = New TELLERA.Common.Controls.TimeDropDown
    Me.Label1 = New TELLERA.Common.Controls.Label
    Me.lblCutOffDays = New TELLERA.Common.Controls.Label
    Me.numCancelCutOffDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.numMaxBookings = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.Label9 = New TELLERA.Common.Controls.Label
    Me.lblCancelCutOffHours = New TELLERA.Common.Controls.Label
    Me.pnlUnauthenticatedMenuText = New System.Windows.Forms.Panel
    Me.Label20 = New TELLERA.Common.Controls.Label
    Me.txtUnauthenticatedMenuText = New System.Windows.Forms.TextBox
    Me.tabDefaults = New System.Windows.Forms.TabPage
    Me.pnlDefaultsEnterprise = New System.Windows.Forms.Panel
    Me.Label10 = New TELLERA.Common.Controls.Label
    Me.cboTimeZone = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.pnlDefaults = New System.Windows.Forms.Panel
    Me.Label17 = New TELLERA.Common.Controls.Label
    Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox
    Me.txtEventName = New System.Windows.Forms.TextBox
    Me.timEndTime = New TELLERA.Common.Controls.TimeDropDown
    Me.Label13 = New TELLERA.Common.Controls.Label
    Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown
    Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.lblBuilding = New TELLERA.Common.Controls.Label
    Me.lblEventTime = New TELLERA.Common.Controls.Label
    Me.tabLDAPGroups = New System.Windows.Forms.TabPage
    Me.splLDAPGroups = New System.Windows.Forms.SplitContainer
    Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.dgvSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.Panel1 = New System.Windows.Forms.Panel
    Me.btnAddSelected = New TELLERA.Common.Controls.Button
    Me.btnRemoveSelected = New TELLERA.Common.Controls.Button
    Me.btnRemoveAll = New TELLERA.Common.Controls.Button
    Me.pnlLDAPSearch = New System.Windows.Forms.Panel
    Me.lblSearch = New TELLERA.Common.Controls.Label
    Me.btnDisplay = New TELLERA.Common.Controls.Button
    Me.txtSearch = New System.Windows.Forms.TextBox
    Me.tabUDFs = New System.Windows.Forms.TabPage
    Me.pikUDFs = New TELLERA.Common.Controls.Picker
    Me.tabParameters = New System.Windows.Forms.TabPage
    Me.dgvParameters = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.Panel2 = New System.Windows.Forms.Panel
    Me.btnRegistryUseGlobal = New TELLERA.Common.Controls.Button
    Me.btnRegistryEdit = New TELLERA.Common.Controls.Button
    Me.Panel3 = New System.Windows.Forms.Panel
    Me.txtSearchParameters = New System.Windows.Forms.TextBox
    Me.Label23 = New TELLERA.Common.Controls.Label
    Me.cboArea = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label18 = New TELLERA.Common.Controls.Label
    Me.tabWebText = New System.Windows.Forms.TabPage
    Me.dgvWebText = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.Panel4 = New System.Windows.Forms.Panel
    Me.btnWebTextUseGlobal = New TELLERA.Common.Controls.Button
    Me.btnWebTextEdit = New TELLERA.Common.Controls.Button
    Me.tabOutlookEmail = New System.Windows.Forms.TabPage
    Me.Panel10 = New System.Windows.Forms.Panel
    Me.Label21 = New TELLERA.Common.Controls.Label
    Me.txtOutlookSubject = New System.Windows.Forms.TextBox
    Me.GroupBox2 = New System.Windows.Forms.GroupBox
    Me.lblLegend = New TELLERA.Common.Controls.Label
    Me.Panel9 = New System.Windows.Forms.Panel
    Me.cboOutlookHeader = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label16 = New TELLERA.Common.Controls.Label
    Me.Label19 = New TELLERA.Common.Controls.Label
    Me.cboOutlookFooter = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.tabEventTypes = New System.Windows.Forms.TabPage
    Me.pikEventTypes = New TELLERA.Common.Controls.Picker
    Me.tabTranslations = New System.Windows.Forms.TabPage
    Me.dgvTranslations = New TELLERA.Common.Controls.DataGridView(Me.components)
    Me.tabVideoConference = New System.Windows.Forms.TabPage
    Me.cboFeature = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label3 = New TELLERA.Common.Controls.Label
    Me.tabTermsAndConditions = New System.Windows.Forms.TabPage
    Me.txtHTML = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
    Me.txtPlainText = New TELLERA.Common.Controls.RichTextBox(Me.components)
    Me.Panel7 = New System.Windows.Forms.Panel
    Me.rdoHTML = New TELLERA.Common.Controls.RadioButton(Me.components)
    Me.rdoPlainText = New TELLERA.Common.Controls.RadioButton(Me.components)
    Me.chkAvailableAtCheckout = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.tabItem.SuspendLayout()
    Me.tabDescription.SuspendLayout()
    Me.pnlDescription.SuspendLayout()
    Me.pnlBookingDays.SuspendLayout()
    Me.pnlMinCutOff.SuspendLayout()
    Me.pnlNewBookingCutOffTime.SuspendLayout()
    Me.Panel6.SuspendLayout()
    Me.pnlMaxBookingDates.SuspendLayout()
    Me.Panel5.SuspendLayout()
    Me.tabRooms.SuspendLayout()
    Me.tabCategories.SuspendLayout()
    Me.tabBookingRules.SuspendLayout()
    Me.pnlBookingRequirements.SuspendLayout()
    Me.pnlCancelCutOffTime.SuspendLayout()
    Me.pnlUnauthenticatedMenuText.SuspendLayout()
    Me.tabDefaults.SuspendLayout()
    Me.pnlDefaultsEnterprise.SuspendLayout()
    Me.pnlDefaults.SuspendLayout()
    Me.tabLDAPGroups.SuspendLayout()
    CType(Me.splLDAPGroups, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.splLDAPGroups.Panel1.SuspendLayout()
    Me.splLDAPGroups.Panel2.SuspendLayout()
    Me.splLDAPGroups.SuspendLayout()
    CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    Me.pnlLDAPSearch.SuspendLayout()
    Me.tabUDFs.SuspendLayout()
    Me.tabParameters.SuspendLayout()
    CType(Me.dgvParameters, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel2.SuspendLayout()
    Me.Panel3.SuspendLayout()
    Me.tabWebText.SuspendLayout()
    CType(Me.dgvWebText, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel4.SuspendLayout()
    Me.tabOutlookEmail.SuspendLayout()
    Me.Panel10.SuspendLayout()
    Me.GroupBox2.SuspendLayout()
    Me.Panel9.SuspendLayout()
    Me.tabEventTypes.SuspendLayout()
    Me.tabTranslations.SuspendLayout()
    CType(Me.dgvTranslations, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.tabVideoConference.SuspendLayout()
    Me.tabTermsAndConditions.SuspendLayout()
    Me.txtHTML.SuspendLayout()
    Me.Panel7.SuspendLayout()
    Me.SuspendLayout()
    '
    'tabItem
    '
    Me.tabItem.Controls.Add(Me.tabDescription)
    Me.tabItem.Controls.Add(Me.tabBookingRules)
    Me.tabItem.Controls.Add(Me.tabDefaults)
    Me.tabItem.Controls.Add(Me.tabVideoConference)
    Me.tabItem.Controls.Add(Me.tabRooms)
    Me.tabItem.Controls.Add(Me.tabCategories)
    Me.tabItem.Controls.Add(Me.tabEventTypes)
    Me.tabItem.Controls.Add(Me.tabLDAPGroups)
    Me.tabItem.Controls.Add(Me.tabUDFs)
    Me.tabItem.Controls.Add(Me.tabOutlookEmail)
    Me.tabItem.Controls.Add(Me.tabParameters)
    Me.tabItem.Controls.Add(Me.tabWebText)
    Me.tabItem.Controls.Add(Me.tabTranslations)
    Me.tabItem.Controls.Add(Me.tabTermsAndConditions)
    Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
    Me.tabItem.Size = New System.Drawing.Size(754, 526)
    '
    'btnCancel
    '
    Me.btnCancel.Location = New System.Drawing.Point(687, 542)
    '
    'btnOK
    '
    Me.btnOK.Location = New System.Drawing.Point(604, 542)
    '
    'tabAudit
    '
    Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
    Me.tabAudit.Size = New System.Drawing.Size(688, 495)
    '
    'chkInactive
    '
    Me.chkInactive.Location = New System.Drawing.Point(8, 542)
    '
    'mnuCheckSpelling
    '
    Me.mnuCheckSpelling.Location = New System.Drawing.Point(532, 542)
    '
    'hlpHelpProvider
    '
    Me.hlpHelpProvider.HelpNamespace = ""
    '
    'tabDescription
    '
    Me.tabDescription.Controls.Add(Me.pnlDescription)
    Me.tabDescription.Controls.Add(Me.lblDescription)
    Me.tabDescription.Controls.Add(Me.txtDescription)
    Me.tabDescription.Controls.Add(Me.chkAvailableToNewWebUsers)
    Me.tabDescription.Controls.Add(Me.lblMode)
    Me.tabDescription.Controls.Add(Me.Label15)
    Me.tabDescription.Controls.Add(Me.cboMode)
    Me.tabDescription.Controls.Add(Me.txtMenuText)
    Me.tabDescription.Location = New System.Drawing.Point(4, 22)
    Me.tabDescription.Name = "tabDescription"
    Me.tabDescription.Size = New System.Drawing.Size(746, 500)
    Me.tabDescription.TabIndex = 2
    Me.tabDescription.Text = "Process Template"
    Me.tabDescription.UseVisualStyleBackColor = True
    '
    'pnlDescription
    '
    Me.pnlDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
    Me.pnlDescription.Controls.Add(Me.lblEverydayUserApplications)
    Me.pnlDescription.Controls.Add(Me.Label14)
    Me.pnlDescription.Controls.Add(Me.chkEnableForWebApp)
    Me.pnlDescription.Controls.Add(Me.cboDefaultSetupType)
    Me.pnlDescription.Controls.Add(Me.Label24)
    Me.pnlDescription.Controls.Add(Me.cboRuleViolationStatus)
    Me.pnlDescription.Controls.Add(Me.Label25)
    Me.pnlDescription.Controls.Add(Me.chkOutlook)
    Me.pnlDescription.Controls.Add(Me.chkVideoConference)
    Me.pnlDescription.Controls.Add(Me.chkAllowInvitations)
    Me.pnlDescription.Controls.Add(Me.cboConflictStatus)
    Me.pnlDescription.Controls.Add(Me.Label5)
    Me.pnlDescription.Controls.Add(Me.cboCancelStatus)
    Me.pnlDescription.Controls.Add(Me.Label4)
    Me.pnlDescription.Controls.Add(Me.cboRequestStatus)
    Me.pnlDescription.Controls.Add(Me.lblRequestStatus)
    Me.pnlDescription.Controls.Add(Me.cboReserveStatus)
    Me.pnlDescription.Controls.Add(Me.Label2)
    Me.pnlDescription.Controls.Add(Me.chkMobileDeviceEnabled)
    Me.pnlDescription.Controls.Add(Me.lblMenuSequence)
    Me.pnlDescription.Controls.Add(Me.numMenuSequence)
    Me.pnlDescription.Location = New System.Drawing.Point(0, 106)
    Me.pnlDescription.Name = "pnlDescription"
    Me.pnlDescription.Size = New System.Drawing.Size(746, 394)
    Me.pnlDescription.TabIndex = 5
    '
    'lblEverydayUserApplications
    '
    Me.lblEverydayUserApplications.AutoEllipsis = True
    Me.lblEverydayUserApplications.AutoSize = True
    Me.lblEverydayUserApplications.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.lblEverydayUserApplications.HighlightBorder = False
    Me.lblEverydayUserApplications.Location = New System.Drawing.Point(17, 253)
    Me.lblEverydayUserApplications.Name = "lblEverydayUserApplications"
    Me.lblEverydayUserApplications.Size = New System.Drawing.Size(172, 13)
    Me.lblEverydayUserApplications.TabIndex = 27
    Me.lblEverydayUserApplications.Text = "Everyday User Application Settings"
    Me.lblEverydayUserApplications.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label14
    '
    Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label14.AutoEllipsis = True
    Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label14.HighlightBorder = False
    Me.Label14.Location = New System.Drawing.Point(0, 260)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(734, 2)
    Me.Label14.TabIndex = 26
    Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkEnableForWebApp
    '
    Me.chkEnableForWebApp.AutoEllipsis = True
    Me.chkEnableForWebApp.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkEnableForWebApp.Location = New System.Drawing.Point(3, 272)
    Me.chkEnableForWebApp.Name = "chkEnableForWebApp"
    Me.chkEnableForWebApp.Size = New System.Drawing.Size(248, 24)
    Me.chkEnableForWebApp.TabIndex = 14
    Me.chkEnableForWebApp.Text = "Enable for Web App:"
    '
    'cboDefaultSetupType
    '
    Me.cboDefaultSetupType.DisplayMember = "Description"
    Me.cboDefaultSetupType.InitialValueIsNothing = False
    Me.cboDefaultSetupType.Location = New System.Drawing.Point(236, 144)
    Me.cboDefaultSetupType.Name = "cboDefaultSetupType"
    Me.cboDefaultSetupType.PreventDropDown = False
    Me.cboDefaultSetupType.SelectNothingFlag = False
    Me.cboDefaultSetupType.Size = New System.Drawing.Size(168, 21)
    Me.cboDefaultSetupType.TabIndex = 7
    Me.cboDefaultSetupType.Tag = "DefaultSetupTypeID"
    Me.cboDefaultSetupType.ValueMember = "ID"
    '
    'Label24
    '
    Me.Label24.AutoEllipsis = True
    Me.Label24.HighlightBorder = False
    Me.Label24.Location = New System.Drawing.Point(4, 144)
    Me.Label24.Name = "Label24"
    Me.Label24.Size = New System.Drawing.Size(224, 20)
    Me.Label24.TabIndex = 9
    Me.Label24.Text = "Default Setup Type:"
    Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboRuleViolationStatus
    '
    Me.cboRuleViolationStatus.DisplayMember = "Description"
    Me.cboRuleViolationStatus.InitialValueIsNothing = True
    Me.cboRuleViolationStatus.Location = New System.Drawing.Point(236, 117)
    Me.cboRuleViolationStatus.Name = "cboRuleViolationStatus"
    Me.cboRuleViolationStatus.PreventDropDown = False
    Me.cboRuleViolationStatus.SelectNothingFlag = True
    Me.cboRuleViolationStatus.Size = New System.Drawing.Size(168, 21)
    Me.cboRuleViolationStatus.TabIndex = 6
    Me.cboRuleViolationStatus.Tag = "RuleViolationStatusID"
    Me.cboRuleViolationStatus.ValueMember = "ID"
    '
    'Label25
    '
    Me.Label25.AutoEllipsis = True
    Me.Label25.HighlightBorder = False
    Me.Label25.Location = New System.Drawing.Point(4, 117)
    Me.Label25.Name = "Label25"
    Me.Label25.Size = New System.Drawing.Size(224, 20)
    Me.Label25.TabIndex = 8
    Me.Label25.Text = "Rule Violation Status:"
    Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkOutlook
    '
    Me.chkOutlook.AutoEllipsis = True
    Me.chkOutlook.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkOutlook.Location = New System.Drawing.Point(3, 320)
    Me.chkOutlook.Name = "chkOutlook"
    Me.chkOutlook.Size = New System.Drawing.Size(248, 24)
    Me.chkOutlook.TabIndex = 16
    Me.chkOutlook.Text = "Enable for Outlook:"
    '
    'chkVideoConference
    '
    Me.chkVideoConference.AutoEllipsis = True
    Me.chkVideoConference.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkVideoConference.Location = New System.Drawing.Point(3, 198)
    Me.chkVideoConference.Name = "chkVideoConference"
    Me.chkVideoConference.Size = New System.Drawing.Size(248, 24)
    Me.chkVideoConference.TabIndex = 12
    Me.chkVideoConference.Text = "Video Conference:"
    '
    'chkAllowInvitations
    '
    Me.chkAllowInvitations.AutoEllipsis = True
    Me.chkAllowInvitations.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkAllowInvitations.Location = New System.Drawing.Point(3, 344)
    Me.chkAllowInvitations.Name = "chkAllowInvitations"
    Me.chkAllowInvitations.Size = New System.Drawing.Size(248, 24)
    Me.chkAllowInvitations.TabIndex = 17
    Me.chkAllowInvitations.Text = "Enable Integration to Microsoft Exchange:"
    '
    'cboConflictStatus
    '
    Me.cboConflictStatus.DisplayMember = "Description"
    Me.cboConflictStatus.InitialValueIsNothing = True
    Me.cboConflictStatus.Location = New System.Drawing.Point(236, 62)
    Me.cboConflictStatus.Name = "cboConflictStatus"
    Me.cboConflictStatus.PreventDropDown = False
    Me.cboConflictStatus.SelectNothingFlag = True
    Me.cboConflictStatus.Size = New System.Drawing.Size(168, 21)
    Me.cboConflictStatus.TabIndex = 4
    Me.cboConflictStatus.Tag = "ConflictStatusID"
    Me.cboConflictStatus.ValueMember = "ID"
    '
    'Label5
    '
    Me.Label5.AutoEllipsis = True
    Me.Label5.HighlightBorder = False
    Me.Label5.Location = New System.Drawing.Point(4, 62)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(224, 20)
    Me.Label5.TabIndex = 6
    Me.Label5.Text = "Conflict Status:"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboCancelStatus
    '
    Me.cboCancelStatus.DisplayMember = "Description"
    Me.cboCancelStatus.InitialValueIsNothing = True
    Me.cboCancelStatus.Location = New System.Drawing.Point(236, 90)
    Me.cboCancelStatus.Name = "cboCancelStatus"
    Me.cboCancelStatus.PreventDropDown = False
    Me.cboCancelStatus.SelectNothingFlag = True
    Me.cboCancelStatus.Size = New System.Drawing.Size(168, 21)
    Me.cboCancelStatus.TabIndex = 5
    Me.cboCancelStatus.Tag = "CancelStatusID"
    Me.cboCancelStatus.ValueMember = "ID"
    '
    'Label4
    '
    Me.Label4.AutoEllipsis = True
    Me.Label4.HighlightBorder = False
    Me.Label4.Location = New System.Drawing.Point(4, 90)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(224, 20)
    Me.Label4.TabIndex = 7
    Me.Label4.Text = "Cancel Status:"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboRequestStatus
    '
    Me.cboRequestStatus.DisplayMember = "Description"
    Me.cboRequestStatus.InitialValueIsNothing = True
    Me.cboRequestStatus.Location = New System.Drawing.Point(236, 34)
    Me.cboRequestStatus.Name = "cboRequestStatus"
    Me.cboRequestStatus.PreventDropDown = False
    Me.cboRequestStatus.SelectNothingFlag = True
    Me.cboRequestStatus.Size = New System.Drawing.Size(168, 21)
    Me.cboRequestStatus.TabIndex = 3
    Me.cboRequestStatus.Tag = "RequestStatusID"
    Me.cboRequestStatus.ValueMember = "ID"
    '
    'lblRequestStatus
    '
    Me.lblRequestStatus.AutoEllipsis = True
    Me.lblRequestStatus.HighlightBorder = False
    Me.lblRequestStatus.Location = New System.Drawing.Point(4, 34)
    Me.lblRequestStatus.Name = "lblRequestStatus"
    Me.lblRequestStatus.Size = New System.Drawing.Size(224, 20)
    Me.lblRequestStatus.TabIndex = 5
    Me.lblRequestStatus.Text = "Request Status:"
    Me.lblRequestStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboReserveStatus
    '
    Me.cboReserveStatus.DisplayMember = "Description"
    Me.cboReserveStatus.InitialValueIsNothing = True
    Me.cboReserveStatus.Location = New System.Drawing.Point(236, 6)
    Me.cboReserveStatus.Name = "cboReserveStatus"
    Me.cboReserveStatus.PreventDropDown = False
    Me.cboReserveStatus.SelectNothingFlag = True
    Me.cboReserveStatus.Size = New System.Drawing.Size(168, 21)
    Me.cboReserveStatus.TabIndex = 2
    Me.cboReserveStatus.Tag = "ReserveStatusID"
    Me.cboReserveStatus.ValueMember = "ID"
    '
    'Label2
    '
    Me.Label2.AutoEllipsis = True
    Me.Label2.HighlightBorder = False
    Me.Label2.Location = New System.Drawing.Point(4, 6)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(224, 20)
    Me.Label2.TabIndex = 4
    Me.Label2.Text = "Reserve Status:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkMobileDeviceEnabled
    '
    Me.chkMobileDeviceEnabled.AutoEllipsis = True
    Me.chkMobileDeviceEnabled.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkMobileDeviceEnabled.Location = New System.Drawing.Point(3, 296)
    Me.chkMobileDeviceEnabled.Name = "chkMobileDeviceEnabled"
    Me.chkMobileDeviceEnabled.Size = New System.Drawing.Size(248, 24)
    Me.chkMobileDeviceEnabled.TabIndex = 15
    Me.chkMobileDeviceEnabled.Text = "Enable for Mobile:"
    '
    'lblMenuSequence
    '
    Me.lblMenuSequence.AutoEllipsis = True
    Me.lblMenuSequence.HighlightBorder = False
    Me.lblMenuSequence.Location = New System.Drawing.Point(4, 171)
    Me.lblMenuSequence.Name = "lblMenuSequence"
    Me.lblMenuSequence.Size = New System.Drawing.Size(224, 20)
    Me.lblMenuSequence.TabIndex = 10
    Me.lblMenuSequence.Text = "Menu Sequence:"
    Me.lblMenuSequence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'numMenuSequence
    '
    Me.numMenuSequence.DecimalPlaces = 0
    Me.numMenuSequence.DefaultValue = 0
    Me.numMenuSequence.Location = New System.Drawing.Point(236, 172)
    Me.numMenuSequence.MaximumValue = 999999
    Me.numMenuSequence.MinimumValue = 0
    Me.numMenuSequence.Name = "numMenuSequence"
    Me.numMenuSequence.Nullable = False
    Me.numMenuSequence.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numMenuSequence.Size = New System.Drawing.Size(100, 20)
    Me.numMenuSequence.TabIndex = 10
    Me.numMenuSequence.Text = "0"
    Me.numMenuSequence.Value = 0
    '
    'lblDescription
    '
    Me.lblDescription.AutoEllipsis = True
    Me.lblDescription.HighlightBorder = False
    Me.lblDescription.Location = New System.Drawing.Point(4, 8)
    Me.lblDescription.Name = "lblDescription"
    Me.lblDescription.Size = New System.Drawing.Size(224, 20)
    Me.lblDescription.TabIndex = 5
    Me.lblDescription.Text = "Description:"
    Me.lblDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtDescription
    '
    Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtDescription.Location = New System.Drawing.Point(236, 8)
    Me.txtDescription.Name = "txtDescription"
    Me.txtDescription.Size = New System.Drawing.Size(498, 20)
    Me.txtDescription.TabIndex = 0
    Me.txtDescription.Tag = "Description"
    '
    'chkAvailableToNewWebUsers
    '
    Me.chkAvailableToNewWebUsers.AutoEllipsis = True
    Me.chkAvailableToNewWebUsers.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkAvailableToNewWebUsers.Location = New System.Drawing.Point(3, 85)
    Me.chkAvailableToNewWebUsers.Name = "chkAvailableToNewWebUsers"
    Me.chkAvailableToNewWebUsers.Size = New System.Drawing.Size(248, 24)
    Me.chkAvailableToNewWebUsers.TabIndex = 3
    Me.chkAvailableToNewWebUsers.Text = "Available To New Users:"
    '
    'lblMode
    '
    Me.lblMode.AutoEllipsis = True
    Me.lblMode.HighlightBorder = False
    Me.lblMode.Location = New System.Drawing.Point(4, 32)
    Me.lblMode.Name = "lblMode"
    Me.lblMode.Size = New System.Drawing.Size(224, 20)
    Me.lblMode.TabIndex = 26
    Me.lblMode.Text = "Mode:"
    Me.lblMode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label15
    '
    Me.Label15.AutoEllipsis = True
    Me.Label15.HighlightBorder = False
    Me.Label15.Location = New System.Drawing.Point(4, 59)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(224, 20)
    Me.Label15.TabIndex = 18
    Me.Label15.Text = "Menu Text:"
    Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboMode
    '
    Me.cboMode.DisplayMember = "Description"
    Me.cboMode.InitialValueIsNothing = False
    Me.cboMode.Location = New System.Drawing.Point(236, 32)
    Me.cboMode.Name = "cboMode"
    Me.cboMode.PreventDropDown = False
    Me.cboMode.SelectNothingFlag = False
    Me.cboMode.Size = New System.Drawing.Size(168, 21)
    Me.cboMode.TabIndex = 1
    Me.cboMode.Tag = "Mode"
    Me.cboMode.ValueMember = "ID"
    '
    'txtMenuText
    '
    Me.txtMenuText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtMenuText.Location = New System.Drawing.Point(236, 59)
    Me.txtMenuText.Name = "txtMenuText"
    Me.txtMenuText.Size = New System.Drawing.Size(498, 20)
    Me.txtMenuText.TabIndex = 2
    Me.txtMenuText.Tag = "MenuText"
    '
    'chkAllowEndNow
    '
    Me.chkAllowEndNow.AutoEllipsis = True
    Me.chkAllowEndNow.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkAllowEndNow.Location = New System.Drawing.Point(4, 189)
    Me.chkAllowEndNow.Name = "chkAllowEndNow"
    Me.chkAllowEndNow.Size = New System.Drawing.Size(248, 24)
    Me.chkAllowEndNow.TabIndex = 7
    Me.chkAllowEndNow.Text = "End Booking In Progress:"
    '
    'cboCancelBookingInProgressStatus
    '
    Me.cboCancelBookingInProgressStatus.DisplayMember = "Description"
    Me.cboCancelBookingInProgressStatus.InitialValueIsNothing = False
    Me.cboCancelBookingInProgressStatus.Location = New System.Drawing.Point(236, 162)
    Me.cboCancelBookingInProgressStatus.Name = "cboCancelBookingInProgressStatus"
    Me.cboCancelBookingInProgressStatus.PreventDropDown = False
    Me.cboCancelBookingInProgressStatus.SelectNothingFlag = False
    Me.cboCancelBookingInProgressStatus.Size = New System.Drawing.Size(168, 21)
    Me.cboCancelBookingInProgressStatus.TabIndex = 6
    Me.cboCancelBookingInProgressStatus.Tag = "CancelBookingInProgressStatusID"
    Me.cboCancelBookingInProgressStatus.ValueMember = "ID"
    '
    'lblCancelBookingInProgressStatus
    '
    Me.lblCancelBookingInProgressStatus.AutoEllipsis = True
    Me.lblCancelBookingInProgressStatus.HighlightBorder = False
    Me.lblCancelBookingInProgressStatus.Location = New System.Drawing.Point(5, 161)
    Me.lblCancelBookingInProgressStatus.Name = "lblCancelBookingInProgressStatus"
    Me.lblCancelBookingInProgressStatus.Size = New System.Drawing.Size(223, 20)
    Me.lblCancelBookingInProgressStatus.TabIndex = 21
    Me.lblCancelBookingInProgressStatus.Text = "Cancel Booking In Progress Status:"
    Me.lblCancelBookingInProgressStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkAllowCancelBookingInProgress
    '
    Me.chkAllowCancelBookingInProgress.AutoEllipsis = True
    Me.chkAllowCancelBookingInProgress.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkAllowCancelBookingInProgress.Location = New System.Drawing.Point(4, 132)
    Me.chkAllowCancelBookingInProgress.Name = "chkAllowCancelBookingInProgress"
    Me.chkAllowCancelBookingInProgress.Size = New System.Drawing.Size(248, 24)
    Me.chkAllowCancelBookingInProgress.TabIndex = 5
    Me.chkAllowCancelBookingInProgress.Text = "Cancel Booking In Progress:"
    '
    'pnlBookingDays
    '
    Me.pnlBookingDays.Controls.Add(Me.pnlMinCutOff)
    Me.pnlBookingDays.Controls.Add(Me.Panel6)
    Me.pnlBookingDays.Controls.Add(Me.pnlMaxBookingDates)
    Me.pnlBookingDays.Controls.Add(Me.Panel5)
    Me.pnlBookingDays.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnlBookingDays.Location = New System.Drawing.Point(0, 249)
    Me.pnlBookingDays.Name = "pnlBookingDays"
    Me.pnlBookingDays.Size = New System.Drawing.Size(746, 251)
    Me.pnlBookingDays.TabIndex = 2
    '
    'pnlMinCutOff
    '
    Me.pnlMinCutOff.Controls.Add(Me.chkNewBookingUseCutoff)
    Me.pnlMinCutOff.Controls.Add(Me.lblNewBookingCutoffHours)
    Me.pnlMinCutOff.Controls.Add(Me.numNewBookingCutOffHours)
    Me.pnlMinCutOff.Controls.Add(Me.pnlNewBookingCutOffTime)
    Me.pnlMinCutOff.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlMinCutOff.Location = New System.Drawing.Point(0, 184)
    Me.pnlMinCutOff.Name = "pnlMinCutOff"
    Me.pnlMinCutOff.Size = New System.Drawing.Size(746, 60)
    Me.pnlMinCutOff.TabIndex = 3
    '
    'chkNewBookingUseCutoff
    '
    Me.chkNewBookingUseCutoff.AutoEllipsis = True
    Me.chkNewBookingUseCutoff.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkNewBookingUseCutoff.Location = New System.Drawing.Point(4, 4)
    Me.chkNewBookingUseCutoff.Name = "chkNewBookingUseCutoff"
    Me.chkNewBookingUseCutoff.Size = New System.Drawing.Size(248, 24)
    Me.chkNewBookingUseCutoff.TabIndex = 0
    Me.chkNewBookingUseCutoff.Text = "Use New Booking Cutoff Time:"
    '
    'lblNewBookingCutoffHours
    '
    Me.lblNewBookingCutoffHours.AutoEllipsis = True
    Me.lblNewBookingCutoffHours.HighlightBorder = False
    Me.lblNewBookingCutoffHours.Location = New System.Drawing.Point(7, 32)
    Me.lblNewBookingCutoffHours.Name = "lblNewBookingCutoffHours"
    Me.lblNewBookingCutoffHours.Size = New System.Drawing.Size(225, 20)
    Me.lblNewBookingCutoffHours.TabIndex = 33
    Me.lblNewBookingCutoffHours.Text = "New Booking Cutoff Hours:"
    Me.lblNewBookingCutoffHours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'numNewBookingCutOffHours
    '
    Me.numNewBookingCutOffHours.DecimalPlaces = 0
    Me.numNewBookingCutOffHours.DefaultValue = 1
    Me.numNewBookingCutOffHours.Location = New System.Drawing.Point(236, 32)
    Me.numNewBookingCutOffHours.MaximumValue = 999999
    Me.numNewBookingCutOffHours.MinimumValue = -999999
    Me.numNewBookingCutOffHours.Name = "numNewBookingCutOffHours"
    Me.numNewBookingCutOffHours.Nullable = False
    Me.numNewBookingCutOffHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numNewBookingCutOffHours.Size = New System.Drawing.Size(64, 20)
    Me.numNewBookingCutOffHours.TabIndex = 2
    Me.numNewBookingCutOffHours.Tag = "CutOffHours"
    Me.numNewBookingCutOffHours.Text = "0"
    Me.numNewBookingCutOffHours.Value = 0
    '
    'pnlNewBookingCutOffTime
    '
    Me.pnlNewBookingCutOffTime.Controls.Add(Me.timNewBookingCutOffTime)
    Me.pnlNewBookingCutOffTime.Controls.Add(Me.Label11)
    Me.pnlNewBookingCutOffTime.Controls.Add(Me.Label12)
    Me.pnlNewBookingCutOffTime.Controls.Add(Me.numNewBookingCutOffDays)
    Me.pnlNewBookingCutOffTime.Enabled = False
    Me.pnlNewBookingCutOffTime.Location = New System.Drawing.Point(260, 4)
    Me.pnlNewBookingCutOffTime.Name = "pnlNewBookingCutOffTime"
    Me.pnlNewBookingCutOffTime.Size = New System.Drawing.Size(336, 24)
    Me.pnlNewBookingCutOffTime.TabIndex = 1
    '
    'timNewBookingCutOffTime
    '
    Me.timNewBookingCutOffTime.BackColor = System.Drawing.SystemColors.Control
    Me.timNewBookingCutOffTime.DefaultTime = New Date(CType(0, Long))
    Me.timNewBookingCutOffTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
    Me.timNewBookingCutOffTime.Location = New System.Drawing.Point(72, 0)
    Me.timNewBookingCutOffTime.LockTimeSelection = False
    Me.timNewBookingCutOffTime.Name = "timNewBookingCutOffTime"
    Me.timNewBookingCutOffTime.Size = New System.Drawing.Size(88, 20)
    Me.timNewBookingCutOffTime.TabIndex = 0
    Me.timNewBookingCutOffTime.Tag = "MinCutOffTime"
    Me.timNewBookingCutOffTime.TimeFormat = Nothing
    Me.timNewBookingCutOffTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Minutes30
    Me.timNewBookingCutOffTime.TimeSelected = New Date(CType(0, Long))
    '
    'Label11
    '
    Me.Label11.AutoEllipsis = True
    Me.Label11.HighlightBorder = False
    Me.Label11.Location = New System.Drawing.Point(0, 0)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(68, 20)
    Me.Label11.TabIndex = 21
    Me.Label11.Text = "Cutoff Time:"
    Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label12
    '
    Me.Label12.AutoEllipsis = True
    Me.Label12.HighlightBorder = False
    Me.Label12.Location = New System.Drawing.Point(168, 0)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(100, 20)
    Me.Label12.TabIndex = 20
    Me.Label12.Text = "Number of Days:"
    Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'numNewBookingCutOffDays
    '
    Me.numNewBookingCutOffDays.DecimalPlaces = 0
    Me.numNewBookingCutOffDays.DefaultValue = 1
    Me.numNewBookingCutOffDays.Location = New System.Drawing.Point(268, 0)
    Me.numNewBookingCutOffDays.MaximumValue = 999999
    Me.numNewBookingCutOffDays.MinimumValue = 1
    Me.numNewBookingCutOffDays.Name = "numNewBookingCutOffDays"
    Me.numNewBookingCutOffDays.Nullable = False
    Me.numNewBookingCutOffDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numNewBookingCutOffDays.Size = New System.Drawing.Size(64, 20)
    Me.numNewBookingCutOffDays.TabIndex = 1
    Me.numNewBookingCutOffDays.Tag = "CutOffDays"
    Me.numNewBookingCutOffDays.Text = "1"
    Me.numNewBookingCutOffDays.Value = 1
    '
    'Panel6
    '
    Me.Panel6.Controls.Add(Me.cboMinDays)
    Me.Panel6.Controls.Add(Me.calMinDays)
    Me.Panel6.Controls.Add(Me.lblMinDays)
    Me.Panel6.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel6.Location = New System.Drawing.Point(0, 128)
    Me.Panel6.Name = "Panel6"
    Me.Panel6.Size = New System.Drawing.Size(746, 56)
    Me.Panel6.TabIndex = 2
    '
    'cboMinDays
    '
    Me.cboMinDays.DisplayMember = "Description"
    Me.cboMinDays.InitialValueIsNothing = False
    Me.cboMinDays.Items.AddRange(New Object() {"Range of Days", "Specific Date"})
    Me.cboMinDays.Location = New System.Drawing.Point(4, 3)
    Me.cboMinDays.Name = "cboMinDays"
    Me.cboMinDays.PreventDropDown = False
    Me.cboMinDays.SelectNothingFlag = False
    Me.cboMinDays.Size = New System.Drawing.Size(120, 21)
    Me.cboMinDays.TabIndex = 3
    Me.cboMinDays.Tag = ""
    Me.cboMinDays.ValueMember = "ID"
    '
    'calMinDays
    '
    Me.calMinDays.BackColor = System.Drawing.SystemColors.Control
    Me.calMinDays.BuildingID = 0
    Me.calMinDays.DateFormat = Nothing
    Me.calMinDays.DateSelected = New Date(CType(0, Long))
    Me.calMinDays.Location = New System.Drawing.Point(236, 27)
    Me.calMinDays.Name = "calMinDays"
    Me.calMinDays.Size = New System.Drawing.Size(104, 20)
    Me.calMinDays.TabIndex = 4
    Me.calMinDays.Tag = "MinDays"
    '
    'lblMinDays
    '
    Me.lblMinDays.AutoEllipsis = True
    Me.lblMinDays.HighlightBorder = False
    Me.lblMinDays.Location = New System.Drawing.Point(4, 27)
    Me.lblMinDays.Name = "lblMinDays"
    Me.lblMinDays.Size = New System.Drawing.Size(228, 20)
    Me.lblMinDays.TabIndex = 32
    Me.lblMinDays.Text = "Only Allow New Bookings On/After This Date:"
    Me.lblMinDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlMaxBookingDates
    '
    Me.pnlMaxBookingDates.Controls.Add(Me.Label28)
    Me.pnlMaxBookingDates.Controls.Add(Me.Label27)
    Me.pnlMaxBookingDates.Controls.Add(Me.numMaxBookingsPerDateRange)
    Me.pnlMaxBookingDates.Controls.Add(Me.lblMaxBookingsPerDateRange)
    Me.pnlMaxBookingDates.Controls.Add(Me.numMaxBookingsPerDate)
    Me.pnlMaxBookingDates.Controls.Add(Me.Label22)
    Me.pnlMaxBookingDates.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlMaxBookingDates.Location = New System.Drawing.Point(0, 74)
    Me.pnlMaxBookingDates.Name = "pnlMaxBookingDates"
    Me.pnlMaxBookingDates.Size = New System.Drawing.Size(746, 54)
    Me.pnlMaxBookingDates.TabIndex = 1
    '
    'Label28
    '
    Me.Label28.AutoEllipsis = True
    Me.Label28.ForeColor = System.Drawing.Color.OrangeRed
    Me.Label28.HighlightBorder = False
    Me.Label28.Location = New System.Drawing.Point(303, 29)
    Me.Label28.Name = "Label28"
    Me.Label28.Size = New System.Drawing.Size(98, 20)
    Me.Label28.TabIndex = 45
    Me.Label28.Text = "(0 = Unlimited)"
    Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label27
    '
    Me.Label27.AutoEllipsis = True
    Me.Label27.ForeColor = System.Drawing.Color.OrangeRed
    Me.Label27.HighlightBorder = False
    Me.Label27.Location = New System.Drawing.Point(303, 2)
    Me.Label27.Name = "Label27"
    Me.Label27.Size = New System.Drawing.Size(98, 20)
    Me.Label27.TabIndex = 44
    Me.Label27.Text = "(0 = Unlimited)"
    Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'numMaxBookingsPerDateRange
    '
    Me.numMaxBookingsPerDateRange.DecimalPlaces = 0
    Me.numMaxBookingsPerDateRange.DefaultValue = 1
    Me.numMaxBookingsPerDateRange.Location = New System.Drawing.Point(236, 29)
    Me.numMaxBookingsPerDateRange.MaximumValue = 999999
    Me.numMaxBookingsPerDateRange.MinimumValue = 0
    Me.numMaxBookingsPerDateRange.Name = "numMaxBookingsPerDateRange"
    Me.numMaxBookingsPerDateRange.Nullable = False
    Me.numMaxBookingsPerDateRange.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numMaxBookingsPerDateRange.Size = New System.Drawing.Size(64, 20)
    Me.numMaxBookingsPerDateRange.TabIndex = 42
    Me.numMaxBookingsPerDateRange.Tag = "MaxBookingsPerDateRange"
    Me.numMaxBookingsPerDateRange.Text = "0"
    Me.numMaxBookingsPerDateRange.Value = 0
    '
    'lblMaxBookingsPerDateRange
    '
    Me.lblMaxBookingsPerDateRange.AutoEllipsis = True
    Me.lblMaxBookingsPerDateRange.HighlightBorder = False
    Me.lblMaxBookingsPerDateRange.Location = New System.Drawing.Point(5, 29)
    Me.lblMaxBookingsPerDateRange.Name = "lblMaxBookingsPerDateRange"
    Me.lblMaxBookingsPerDateRange.Size = New System.Drawing.Size(223, 20)
    Me.lblMaxBookingsPerDateRange.TabIndex = 43
    Me.lblMaxBookingsPerDateRange.Text = "Max No. Bookings Per Date Range:"
    Me.lblMaxBookingsPerDateRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'numMaxBookingsPerDate
    '
    Me.numMaxBookingsPerDate.DecimalPlaces = 0
    Me.numMaxBookingsPerDate.DefaultValue = 1
    Me.numMaxBookingsPerDate.Location = New System.Drawing.Point(236, 3)
    Me.numMaxBookingsPerDate.MaximumValue = 999999
    Me.numMaxBookingsPerDate.MinimumValue = 0
    Me.numMaxBookingsPerDate.Name = "numMaxBookingsPerDate"
    Me.numMaxBookingsPerDate.Nullable = False
    Me.numMaxBookingsPerDate.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numMaxBookingsPerDate.Size = New System.Drawing.Size(64, 20)
    Me.numMaxBookingsPerDate.TabIndex = 40
    Me.numMaxBookingsPerDate.Tag = "MaxBookingsPerDate"
    Me.numMaxBookingsPerDate.Text = "0"
    Me.numMaxBookingsPerDate.Value = 0
    '
    'Label22
    '
    Me.Label22.AutoEllipsis = True
    Me.Label22.HighlightBorder = False
    Me.Label22.Location = New System.Drawing.Point(5, 3)
    Me.Label22.Name = "Label22"
    Me.Label22.Size = New System.Drawing.Size(223, 20)
    Me.Label22.TabIndex = 41
    Me.Label22.Text = "Max No. Bookings Per Day:"
    Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Panel5
    '
    Me.Panel5.Controls.Add(Me.Label7)
    Me.Panel5.Controls.Add(Me.cboMaxDays)
    Me.Panel5.Controls.Add(Me.Label8)
    Me.Panel5.Controls.Add(Me.lblMaxDays)
    Me.Panel5.Controls.Add(Me.txtMaxDays)
    Me.Panel5.Controls.Add(Me.calMaxDays)
    Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel5.Location = New System.Drawing.Point(0, 0)
    Me.Panel5.Name = "Panel5"
    Me.Panel5.Size = New System.Drawing.Size(746, 74)
    Me.Panel5.TabIndex = 0
    '
    'Label7
    '
    Me.Label7.AutoEllipsis = True
    Me.Label7.AutoSize = True
    Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.Label7.HighlightBorder = False
    Me.Label7.Location = New System.Drawing.Point(20, 4)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(78, 13)
    Me.Label7.TabIndex = 18
    Me.Label7.Text = "Bookings Days"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'cboMaxDays
    '
    Me.cboMaxDays.DisplayMember = "Description"
    Me.cboMaxDays.InitialValueIsNothing = False
    Me.cboMaxDays.Items.AddRange(New Object() {"Range of Days", "Specific Date"})
    Me.cboMaxDays.Location = New System.Drawing.Point(4, 24)
    Me.cboMaxDays.Name = "cboMaxDays"
    Me.cboMaxDays.PreventDropDown = False
    Me.cboMaxDays.SelectNothingFlag = False
    Me.cboMaxDays.Size = New System.Drawing.Size(120, 21)
    Me.cboMaxDays.TabIndex = 0
    Me.cboMaxDays.Tag = ""
    Me.cboMaxDays.ValueMember = "ID"
    '
    'Label8
    '
    Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label8.AutoEllipsis = True
    Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label8.HighlightBorder = False
    Me.Label8.Location = New System.Drawing.Point(4, 12)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(734, 2)
    Me.Label8.TabIndex = 17
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblMaxDays
    '
    Me.lblMaxDays.AutoEllipsis = True
    Me.lblMaxDays.HighlightBorder = False
    Me.lblMaxDays.Location = New System.Drawing.Point(4, 48)
    Me.lblMaxDays.Name = "lblMaxDays"
    Me.lblMaxDays.Size = New System.Drawing.Size(324, 20)
    Me.lblMaxDays.TabIndex = 27
    Me.lblMaxDays.Text = "Only Allow New Bookings Within Range of This Many Days:"
    Me.lblMaxDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtMaxDays
    '
    Me.txtMaxDays.DecimalPlaces = 0
    Me.txtMaxDays.DefaultValue = 0
    Me.txtMaxDays.Location = New System.Drawing.Point(332, 48)
    Me.txtMaxDays.MaximumValue = 999999
    Me.txtMaxDays.MinimumValue = 0
    Me.txtMaxDays.Name = "txtMaxDays"
    Me.txtMaxDays.Nullable = False
    Me.txtMaxDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.txtMaxDays.Size = New System.Drawing.Size(76, 20)
    Me.txtMaxDays.TabIndex = 1
    Me.txtMaxDays.Tag = "MaxDays"
    Me.txtMaxDays.Text = "0"
    Me.txtMaxDays.Value = 0
    '
    'calMaxDays
    '
    Me.calMaxDays.BackColor = System.Drawing.SystemColors.Control
    Me.calMaxDays.BuildingID = 0
    Me.calMaxDays.DateFormat = Nothing
    Me.calMaxDays.DateSelected = New Date(CType(0, Long))
    Me.calMaxDays.Location = New System.Drawing.Point(332, 48)
    Me.calMaxDays.Name = "calMaxDays"
    Me.calMaxDays.Size = New System.Drawing.Size(104, 20)
    Me.calMaxDays.TabIndex = 2
    Me.calMaxDays.Tag = "MaxDays"
    '
    'tabRooms
    '
    Me.tabRooms.Controls.Add(Me.rpRooms)
    Me.tabRooms.Location = New System.Drawing.Point(4, 22)
    Me.tabRooms.Name = "tabRooms"
    Me.tabRooms.Size = New System.Drawing.Size(746, 500)
    Me.tabRooms.TabIndex = 3
    Me.tabRooms.Text = "Rooms"
    Me.tabRooms.UseVisualStyleBackColor = True
    '
    'rpRooms
    '
    Me.rpRooms.DisplaySecondary = True
    Me.rpRooms.Dock = System.Windows.Forms.DockStyle.Fill
    Me.rpRooms.DomainID = 0
    Me.rpRooms.HideOverrideDescriptionRooms = False
    Me.rpRooms.IgnoreOverrideDescriptionCheck = False
    Me.rpRooms.Location = New System.Drawing.Point(0, 0)
    Me.rpRooms.LockSelection = False
    Me.rpRooms.Name = "rpRooms"
    Me.rpRooms.ParentID = 0
    Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.Template
    Me.rpRooms.Rooms = Nothing
    Me.rpRooms.SelectedText = "Reserve"
    Me.rpRooms.SelectedText2 = "Request"
    Me.rpRooms.ShowBuildingAll = True
    Me.rpRooms.ShowBuildingOther = False
    Me.rpRooms.ShowInactiveCheckBox = False
    Me.rpRooms.ShowOverrideDescriptionLabel = True
    Me.rpRooms.Size = New System.Drawing.Size(746, 500)
    Me.rpRooms.TabIndex = 2
    '
    'tabCategories
    '
    Me.tabCategories.Controls.Add(Me.pikCategories)
    Me.tabCategories.Location = New System.Drawing.Point(4, 22)
    Me.tabCategories.Name = "tabCategories"
    Me.tabCategories.Size = New System.Drawing.Size(746, 500)
    Me.tabCategories.TabIndex = 5
    Me.tabCategories.Text = "Categories"
    Me.tabCategories.UseVisualStyleBackColor = True
    '
    'pikCategories
    '
    Me.pikCategories.AllowAddAll = True
    Me.pikCategories.AllowRemoveAll = True
    Me.pikCategories.AvailableColumnsVisible = 1
    Me.pikCategories.AvailableIDColumn = -9999
    Me.pikCategories.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pikCategories.FilterAddAll = "Selected <> 2 AND Active <> 0"
    Me.pikCategories.FilterAvailable = "Selected = 0 AND Active <> 0"
    Me.pikCategories.FilterPreselected = "Selected = 2 AND Active <> 0"
    Me.pikCategories.FilterRemoveAll = "Selected <> 2"
    Me.pikCategories.FilterSelected = "Selected = 1"
    Me.pikCategories.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
    Me.pikCategories.Items = Nothing
    Me.pikCategories.Location = New System.Drawing.Point(0, 0)
    Me.pikCategories.LockSelection = False
    Me.pikCategories.Name = "pikCategories"
    Me.pikCategories.NonNumericIDColumn = False
    Me.pikCategories.PreSelectedHeaderText = Nothing
    Me.pikCategories.PreSelectedItemsSelectable = False
    Me.pikCategories.PreSelectedItemsUnselectableOnly = False
    Me.pikCategories.RoomFeatures = False
    Me.pikCategories.SelectedColumnsVisible = 1
    Me.pikCategories.SelectedHeaderText = "Selected"
    Me.pikCategories.SelectedIDColumn = -9999
    Me.pikCategories.SequenceSelectedItems = False
    Me.pikCategories.ShowInactive = False
    Me.pikCategories.Size = New System.Drawing.Size(746, 500)
    Me.pikCategories.TabIndex = 0
    '
    'tabBookingRules
    '
    Me.tabBookingRules.Controls.Add(Me.pnlBookingDays)
    Me.tabBookingRules.Controls.Add(Me.pnlBookingRequirements)
    Me.tabBookingRules.Controls.Add(Me.pnlUnauthenticatedMenuText)
    Me.tabBookingRules.Location = New System.Drawing.Point(4, 22)
    Me.tabBookingRules.Name = "tabBookingRules"
    Me.tabBookingRules.Size = New System.Drawing.Size(746, 500)
    Me.tabBookingRules.TabIndex = 7
    Me.tabBookingRules.Text = "Booking Rules"
    Me.tabBookingRules.UseVisualStyleBackColor = True
    '
    'pnlBookingRequirements
    '
    Me.pnlBookingRequirements.Controls.Add(Me.Label26)
    Me.pnlBookingRequirements.Controls.Add(Me.numMaxNumberMinutes)
    Me.pnlBookingRequirements.Controls.Add(Me.lblMaxNumberMinutes)
    Me.pnlBookingRequirements.Controls.Add(Me.chkCancelUseCutoff)
    Me.pnlBookingRequirements.Controls.Add(Me.lblBookingRequirements)
    Me.pnlBookingRequirements.Controls.Add(Me.numCancelCutOffHours)
    Me.pnlBookingRequirements.Controls.Add(Me.Label6)
    Me.pnlBookingRequirements.Controls.Add(Me.chkAllowEndNow)
    Me.pnlBookingRequirements.Controls.Add(Me.pnlCancelCutOffTime)
    Me.pnlBookingRequirements.Controls.Add(Me.cboCancelBookingInProgressStatus)
    Me.pnlBookingRequirements.Controls.Add(Me.numMaxBookings)
    Me.pnlBookingRequirements.Controls.Add(Me.chkAllowCancelBookingInProgress)
    Me.pnlBookingRequirements.Controls.Add(Me.lblCancelBookingInProgressStatus)
    Me.pnlBookingRequirements.Controls.Add(Me.Label9)
    Me.pnlBookingRequirements.Controls.Add(Me.lblCancelCutOffHours)
    Me.pnlBookingRequirements.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlBookingRequirements.Location = New System.Drawing.Point(0, 32)
    Me.pnlBookingRequirements.Name = "pnlBookingRequirements"
    Me.pnlBookingRequirements.Size = New System.Drawing.Size(746, 217)
    Me.pnlBookingRequirements.TabIndex = 1
    '
    'Label26
    '
    Me.Label26.AutoEllipsis = True
    Me.Label26.ForeColor = System.Drawing.Color.OrangeRed
    Me.Label26.HighlightBorder = False
    Me.Label26.Location = New System.Drawing.Point(307, 53)
    Me.Label26.Name = "Label26"
    Me.Label26.Size = New System.Drawing.Size(98, 20)
    Me.Label26.TabIndex = 42
    Me.Label26.Text = "(0 = Unlimited)"
    Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'numMaxNumberMinutes
    '
    Me.numMaxNumberMinutes.DecimalPlaces = 0
    Me.numMaxNumberMinutes.DefaultValue = 0
    Me.numMaxNumberMinutes.Location = New System.Drawing.Point(236, 54)
    Me.numMaxNumberMinutes.MaximumValue = 1440
    Me.numMaxNumberMinutes.MinimumValue = 0
    Me.numMaxNumberMinutes.Name = "numMaxNumberMinutes"
    Me.numMaxNumberMinutes.Nullable = False
    Me.numMaxNumberMinutes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numMaxNumberMinutes.Size = New System.Drawing.Size(68, 20)
    Me.numMaxNumberMinutes.TabIndex = 1
    Me.numMaxNumberMinutes.Tag = "MaxNumberMinutes"
    Me.numMaxNumberMinutes.Text = "0"
    Me.numMaxNumberMinutes.Value = 0
    '
    'lblMaxNumberMinutes
    '
    Me.lblMaxNumberMinutes.AutoEllipsis = True
    Me.lblMaxNumberMinutes.HighlightBorder = False
    Me.lblMaxNumberMinutes.Location = New System.Drawing.Point(4, 54)
    Me.lblMaxNumberMinutes.Name = "lblMaxNumberMinutes"
    Me.lblMaxNumberMinutes.Size = New System.Drawing.Size(228, 20)
    Me.lblMaxNumberMinutes.TabIndex = 41
    Me.lblMaxNumberMinutes.Text = "Max No. Minutes Allowed:"
    Me.lblMaxNumberMinutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkCancelUseCutoff
    '
    Me.chkCancelUseCutoff.AutoEllipsis = True
    Me.chkCancelUseCutoff.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkCancelUseCutoff.Location = New System.Drawing.Point(4, 79)
    Me.chkCancelUseCutoff.Name = "chkCancelUseCutoff"
    Me.chkCancelUseCutoff.Size = New System.Drawing.Size(248, 24)
    Me.chkCancelUseCutoff.TabIndex = 2
    Me.chkCancelUseCutoff.Text = "Use Cancellation Cutoff Time:"
    '
    'lblBookingRequirements
    '
    Me.lblBookingRequirements.AutoEllipsis = True
    Me.lblBookingRequirements.AutoSize = True
    Me.lblBookingRequirements.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.lblBookingRequirements.HighlightBorder = False
    Me.lblBookingRequirements.Location = New System.Drawing.Point(16, 8)
    Me.lblBookingRequirements.Name = "lblBookingRequirements"
    Me.lblBookingRequirements.Size = New System.Drawing.Size(114, 13)
    Me.lblBookingRequirements.TabIndex = 35
    Me.lblBookingRequirements.Text = "Booking Requirements"
    Me.lblBookingRequirements.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'numCancelCutOffHours
    '
    Me.numCancelCutOffHours.DecimalPlaces = 0
    Me.numCancelCutOffHours.DefaultValue = 1
    Me.numCancelCutOffHours.Location = New System.Drawing.Point(236, 107)
    Me.numCancelCutOffHours.MaximumValue = 999999
    Me.numCancelCutOffHours.MinimumValue = 0
    Me.numCancelCutOffHours.Name = "numCancelCutOffHours"
    Me.numCancelCutOffHours.Nullable = False
    Me.numCancelCutOffHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numCancelCutOffHours.Size = New System.Drawing.Size(64, 20)
    Me.numCancelCutOffHours.TabIndex = 4
    Me.numCancelCutOffHours.Tag = "CutOffHours"
    Me.numCancelCutOffHours.Text = "0"
    Me.numCancelCutOffHours.Value = 0
    '
    'Label6
    '
    Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label6.AutoEllipsis = True
    Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.Label6.HighlightBorder = False
    Me.Label6.Location = New System.Drawing.Point(4, 16)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(734, 2)
    Me.Label6.TabIndex = 34
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlCancelCutOffTime
    '
    Me.pnlCancelCutOffTime.Controls.Add(Me.timCancelCutOffTime)
    Me.pnlCancelCutOffTime.Controls.Add(Me.Label1)
    Me.pnlCancelCutOffTime.Controls.Add(Me.lblCutOffDays)
    Me.pnlCancelCutOffTime.Controls.Add(Me.numCancelCutOffDays)
    Me.pnlCancelCutOffTime.Enabled = False
    Me.pnlCancelCutOffTime.Location = New System.Drawing.Point(260, 79)
    Me.pnlCancelCutOffTime.Name = "pnlCancelCutOffTime"
    Me.pnlCancelCutOffTime.Size = New System.Drawing.Size(336, 24)
    Me.pnlCancelCutOffTime.TabIndex = 3
    '
    'timCancelCutOffTime
    '
    Me.timCancelCutOffTime.BackColor = System.Drawing.SystemColors.Control
    Me.timCancelCutOffTime.DefaultTime = New Date(CType(0, Long))
    Me.timCancelCutOffTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
    Me.timCancelCutOffTime.Location = New System.Drawing.Point(72, 0)
    Me.timCancelCutOffTime.LockTimeSelection = False
    Me.timCancelCutOffTime.Name = "timCancelCutOffTime"
    Me.timCancelCutOffTime.Size = New System.Drawing.Size(88, 20)
    Me.timCancelCutOffTime.TabIndex = 0
    Me.timCancelCutOffTime.Tag = "CancelCutOffTime"
    Me.timCancelCutOffTime.TimeFormat = Nothing
    Me.timCancelCutOffTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Minutes30
    Me.timCancelCutOffTime.TimeSelected = New Date(CType(0, Long))
    '
    'Label1
    '
    Me.Label1.AutoEllipsis = True
    Me.Label1.HighlightBorder = False
    Me.Label1.Location = New System.Drawing.Point(0, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(68, 20)
    Me.Label1.TabIndex = 21
    Me.Label1.Text = "Cutoff Time:"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblCutOffDays
    '
    Me.lblCutOffDays.AutoEllipsis = True
    Me.lblCutOffDays.HighlightBorder = False
    Me.lblCutOffDays.Location = New System.Drawing.Point(168, 0)
    Me.lblCutOffDays.Name = "lblCutOffDays"
    Me.lblCutOffDays.Size = New System.Drawing.Size(100, 20)
    Me.lblCutOffDays.TabIndex = 20
    Me.lblCutOffDays.Text = "Number of Days:"
    Me.lblCutOffDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'numCancelCutOffDays
    '
    Me.numCancelCutOffDays.DecimalPlaces = 0
    Me.numCancelCutOffDays.DefaultValue = 1
    Me.numCancelCutOffDays.Location = New System.Drawing.Point(268, 0)
    Me.numCancelCutOffDays.MaximumValue = 999999
    Me.numCancelCutOffDays.MinimumValue = 1
    Me.numCancelCutOffDays.Name = "numCancelCutOffDays"
    Me.numCancelCutOffDays.Nullable = False
    Me.numCancelCutOffDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numCancelCutOffDays.Size = New System.Drawing.Size(64, 20)
    Me.numCancelCutOffDays.TabIndex = 1
    Me.numCancelCutOffDays.Tag = "CutOffDays"
    Me.numCancelCutOffDays.Text = "1"
    Me.numCancelCutOffDays.Value = 1
    '
    'numMaxBookings
    '
    Me.numMaxBookings.DecimalPlaces = 0
    Me.numMaxBookings.DefaultValue = 0
    Me.numMaxBookings.Location = New System.Drawing.Point(236, 28)
    Me.numMaxBookings.MaximumValue = 999999
    Me.numMaxBookings.MinimumValue = 0
    Me.numMaxBookings.Name = "numMaxBookings"
    Me.numMaxBookings.Nullable = False
    Me.numMaxBookings.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numMaxBookings.Size = New System.Drawing.Size(68, 20)
    Me.numMaxBookings.TabIndex = 0
    Me.numMaxBookings.Tag = "MaxBookings"
    Me.numMaxBookings.Text = "0"
    Me.numMaxBookings.Value = 0
    '
    'Label9
    '
    Me.Label9.AutoEllipsis = True
    Me.Label9.HighlightBorder = False
    Me.Label9.Location = New System.Drawing.Point(4, 28)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(228, 20)
    Me.Label9.TabIndex = 36
    Me.Label9.Text = "Max No. Bookings Allowed per Reservation:"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblCancelCutOffHours
    '
    Me.lblCancelCutOffHours.AutoEllipsis = True
    Me.lblCancelCutOffHours.HighlightBorder = False
    Me.lblCancelCutOffHours.Location = New System.Drawing.Point(5, 107)
    Me.lblCancelCutOffHours.Name = "lblCancelCutOffHours"
    Me.lblCancelCutOffHours.Size = New System.Drawing.Size(223, 20)
    Me.lblCancelCutOffHours.TabIndex = 39
    Me.lblCancelCutOffHours.Text = "Cancellation Cutoff Hours:"
    Me.lblCancelCutOffHours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlUnauthenticatedMenuText
    '
    Me.pnlUnauthenticatedMenuText.Controls.Add(Me.Label20)
    Me.pnlUnauthenticatedMenuText.Controls.Add(Me.txtUnauthenticatedMenuText)
    Me.pnlUnauthenticatedMenuText.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlUnauthenticatedMenuText.Location = New System.Drawing.Point(0, 0)
    Me.pnlUnauthenticatedMenuText.Name = "pnlUnauthenticatedMenuText"
    Me.pnlUnauthenticatedMenuText.Size = New System.Drawing.Size(746, 32)
    Me.pnlUnauthenticatedMenuText.TabIndex = 0
    Me.pnlUnauthenticatedMenuText.Visible = False
    '
    'Label20
    '
    Me.Label20.AutoEllipsis = True
    Me.Label20.HighlightBorder = False
    Me.Label20.Location = New System.Drawing.Point(8, 6)
    Me.Label20.Name = "Label20"
    Me.Label20.Size = New System.Drawing.Size(220, 20)
    Me.Label20.TabIndex = 20
    Me.Label20.Text = "Menu Text:"
    Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtUnauthenticatedMenuText
    '
    Me.txtUnauthenticatedMenuText.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtUnauthenticatedMenuText.Location = New System.Drawing.Point(236, 6)
    Me.txtUnauthenticatedMenuText.Name = "txtUnauthenticatedMenuText"
    Me.txtUnauthenticatedMenuText.Size = New System.Drawing.Size(498, 20)
    Me.txtUnauthenticatedMenuText.TabIndex = 0
    Me.txtUnauthenticatedMenuText.Tag = "MenuText"
    '
    'tabDefaults
    '
    Me.tabDefaults.Controls.Add(Me.pnlDefaultsEnterprise)
    Me.tabDefaults.Controls.Add(Me.pnlDefaults)
    Me.tabDefaults.Location = New System.Drawing.Point(4, 22)
    Me.tabDefaults.Name = "tabDefaults"
    Me.tabDefaults.Size = New System.Drawing.Size(746, 500)
    Me.tabDefaults.TabIndex = 8
    Me.tabDefaults.Text = "Defaults"
    Me.tabDefaults.UseVisualStyleBackColor = True
    '
    'pnlDefaultsEnterprise
    '
    Me.pnlDefaultsEnterprise.Controls.Add(Me.Label10)
    Me.pnlDefaultsEnterprise.Controls.Add(Me.cboTimeZone)
    Me.pnlDefaultsEnterprise.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pnlDefaultsEnterprise.Location = New System.Drawing.Point(0, 116)
    Me.pnlDefaultsEnterprise.Name = "pnlDefaultsEnterprise"
    Me.pnlDefaultsEnterprise.Size = New System.Drawing.Size(746, 384)
    Me.pnlDefaultsEnterprise.TabIndex = 1
    '
    'Label10
    '
    Me.Label10.AutoEllipsis = True
    Me.Label10.HighlightBorder = False
    Me.Label10.Location = New System.Drawing.Point(0, 3)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(160, 20)
    Me.Label10.TabIndex = 39
    Me.Label10.Text = "Time Zone:"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboTimeZone
    '
    Me.cboTimeZone.DisplayMember = "Description"
    Me.cboTimeZone.InitialValueIsNothing = False
    Me.cboTimeZone.Location = New System.Drawing.Point(160, 3)
    Me.cboTimeZone.Name = "cboTimeZone"
    Me.cboTimeZone.PreventDropDown = False
    Me.cboTimeZone.SelectNothingFlag = False
    Me.cboTimeZone.Size = New System.Drawing.Size(216, 21)
    Me.cboTimeZone.TabIndex = 0
    Me.cboTimeZone.Tag = "TimeZoneID"
    Me.cboTimeZone.ValueMember = "ID"
    '
    'pnlDefaults
    '
    Me.pnlDefaults.Controls.Add(Me.Label17)
    Me.pnlDefaults.Controls.Add(Me.cboBuilding)
    Me.pnlDefaults.Controls.Add(Me.txtEventName)
    Me.pnlDefaults.Controls.Add(Me.timEndTime)
    Me.pnlDefaults.Controls.Add(Me.Label13)
    Me.pnlDefaults.Controls.Add(Me.timStartTime)
    Me.pnlDefaults.Controls.Add(Me.cboEventType)
    Me.pnlDefaults.Controls.Add(Me.lblBuilding)
    Me.pnlDefaults.Controls.Add(Me.lblEventTime)
    Me.pnlDefaults.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlDefaults.Location = New System.Drawing.Point(0, 0)
    Me.pnlDefaults.Name = "pnlDefaults"
    Me.pnlDefaults.Size = New System.Drawing.Size(746, 116)
    Me.pnlDefaults.TabIndex = 0
    '
    'Label17
    '
    Me.Label17.AutoEllipsis = True
    Me.Label17.HighlightBorder = False
    Me.Label17.Location = New System.Drawing.Point(3, 6)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(160, 20)
    Me.Label17.TabIndex = 40
    Me.Label17.Text = "Event Type:"
    Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboBuilding
    '
    Me.cboBuilding.Areas = Nothing
    Me.cboBuilding.Buildings = Nothing
    Me.cboBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.AllLevels
    Me.cboBuilding.CheckBoxes = False
    Me.cboBuilding.DataSource = Nothing
    Me.cboBuilding.DisplayMember = "Description"
    Me.cboBuilding.DroppedDown = False
    Me.cboBuilding.HideLabels = True
    Me.cboBuilding.Location = New System.Drawing.Point(163, 60)
    Me.cboBuilding.Name = "cboBuilding"
    Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
    Me.cboBuilding.SelectedIndex = -1
    Me.cboBuilding.SelectedItem = Nothing
    Me.cboBuilding.SelectedValue = -9999
    Me.cboBuilding.Size = New System.Drawing.Size(215, 21)
    Me.cboBuilding.TabIndex = 2
    Me.cboBuilding.Tag = "BuildingID"
    Me.cboBuilding.ValueMember = "ID"
    Me.cboBuilding.Views = Nothing
    '
    'txtEventName
    '
    Me.txtEventName.Location = New System.Drawing.Point(163, 34)
    Me.txtEventName.Name = "txtEventName"
    Me.txtEventName.Size = New System.Drawing.Size(216, 20)
    Me.txtEventName.TabIndex = 1
    Me.txtEventName.Tag = "EventName"
    '
    'timEndTime
    '
    Me.timEndTime.BackColor = System.Drawing.SystemColors.Control
    Me.timEndTime.DefaultTime = New Date(CType(0, Long))
    Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.EndTime
    Me.timEndTime.Location = New System.Drawing.Point(274, 90)
    Me.timEndTime.LockTimeSelection = False
    Me.timEndTime.Name = "timEndTime"
    Me.timEndTime.Size = New System.Drawing.Size(104, 20)
    Me.timEndTime.TabIndex = 4
    Me.timEndTime.TimeFormat = "h:mm tt"
    Me.timEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Minutes30
    Me.timEndTime.TimeSelected = New Date(CType(0, Long))
    '
    'Label13
    '
    Me.Label13.AutoEllipsis = True
    Me.Label13.HighlightBorder = False
    Me.Label13.Location = New System.Drawing.Point(3, 34)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(160, 20)
    Me.Label13.TabIndex = 39
    Me.Label13.Text = "Event Name:"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'timStartTime
    '
    Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
    Me.timStartTime.DefaultTime = New Date(CType(0, Long))
    Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
    Me.timStartTime.Location = New System.Drawing.Point(163, 90)
    Me.timStartTime.LockTimeSelection = False
    Me.timStartTime.Name = "timStartTime"
    Me.timStartTime.Size = New System.Drawing.Size(104, 20)
    Me.timStartTime.TabIndex = 3
    Me.timStartTime.TimeFormat = "h:mm tt"
    Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Minutes30
    Me.timStartTime.TimeSelected = New Date(CType(0, Long))
    '
    'cboEventType
    '
    Me.cboEventType.DisplayMember = "Description"
    Me.cboEventType.InitialValueIsNothing = False
    Me.cboEventType.Location = New System.Drawing.Point(163, 6)
    Me.cboEventType.Name = "cboEventType"
    Me.cboEventType.PreventDropDown = False
    Me.cboEventType.SelectNothingFlag = False
    Me.cboEventType.Size = New System.Drawing.Size(216, 21)
    Me.cboEventType.TabIndex = 0
    Me.cboEventType.Tag = "EventTypeID"
    Me.cboEventType.ValueMember = "ID"
    '
    'lblBuilding
    '
    Me.lblBuilding.AutoEllipsis = True
    Me.lblBuilding.HighlightBorder = False
    Me.lblBuilding.Location = New System.Drawing.Point(3, 62)
    Me.lblBuilding.Name = "lblBuilding"
    Me.lblBuilding.Size = New System.Drawing.Size(160, 20)
    Me.lblBuilding.TabIndex = 41
    Me.lblBuilding.Text = "Building:"
    Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblEventTime
    '
    Me.lblEventTime.AutoEllipsis = True
    Me.lblEventTime.HighlightBorder = False
    Me.lblEventTime.Location = New System.Drawing.Point(3, 90)
    Me.lblEventTime.Name = "lblEventTime"
    Me.lblEventTime.Size = New System.Drawing.Size(160, 20)
    Me.lblEventTime.TabIndex = 42
    Me.lblEventTime.Text = "Event Time Start/End:"
    Me.lblEventTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'tabLDAPGroups
    '
    Me.tabLDAPGroups.Controls.Add(Me.splLDAPGroups)
    Me.tabLDAPGroups.Controls.Add(Me.pnlLDAPSearch)
    Me.tabLDAPGroups.Location = New System.Drawing.Point(4, 22)
    Me.tabLDAPGroups.Name = "tabLDAPGroups"
    Me.tabLDAPGroups.Size = New System.Drawing.Size(746, 500)
    Me.tabLDAPGroups.TabIndex = 9
    Me.tabLDAPGroups.Text = "LDAP Groups"
    Me.tabLDAPGroups.UseVisualStyleBackColor = True
    '
    'splLDAPGroups
    '
    Me.splLDAPGroups.Dock = System.Windows.Forms.DockStyle.Fill
    Me.splLDAPGroups.Location = New System.Drawing.Point(0, 28)
    Me.splLDAPGroups.Name = "splLDAPGroups"
    '
    'splLDAPGroups.Panel1
    '
    Me.splLDAPGroups.Panel1.Controls.Add(Me.dgvAvailable)
    '
    'splLDAPGroups.Panel2
    '
    Me.splLDAPGroups.Panel2.Controls.Add(Me.dgvSelected)
    Me.splLDAPGroups.Panel2.Controls.Add(Me.Panel1)
    Me.splLDAPGroups.Size = New System.Drawing.Size(746, 472)
    Me.splLDAPGroups.SplitterDistance = 329
    Me.splLDAPGroups.TabIndex = 21
    '
    'dgvAvailable
    '
    Me.dgvAvailable.AllowUserToAddRows = False
    Me.dgvAvailable.AllowUserToDeleteRows = False
    Me.dgvAvailable.AllowUserToOrderColumns = True
    Me.dgvAvailable.AllowUserToResizeRows = False
    Me.dgvAvailable.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvAvailable.CheckBoxes = False
    Me.dgvAvailable.ColorColumnWidth = 0.0!
    Me.dgvAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
    Me.dgvAvailable.ColumnsSaved = False
    Me.dgvAvailable.ColumnsVisible = 1
    Me.dgvAvailable.DateColumns = CType(resources.GetObject("dgvAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvAvailable.DateFormat = Nothing
    Me.dgvAvailable.DecimalColumns = CType(resources.GetObject("dgvAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvAvailable.DecimalPlaces = 2
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvAvailable.DefaultCellStyle = DataGridViewCellStyle2
    Me.dgvAvailable.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgvAvailable.FrozenColumns = CType(resources.GetObject("dgvAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvAvailable.GroupBrowse = False
    Me.dgvAvailable.HiddenColumns = CType(resources.GetObject("dgvAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvAvailable.IDColumn = 1
    Me.dgvAvailable.IgnoreSpecialColumns = False
    Me.dgvAvailable.Location = New System.Drawing.Point(0, 0)
    Me.dgvAvailable.MoneyColumns = CType(resources.GetObject("dgvAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvAvailable.Name = "dgvAvailable"
    Me.dgvAvailable.Navigator = False
    Me.dgvAvailable.NavigatorNode = Nothing
    Me.dgvAvailable.Notifications = False
    Me.dgvAvailable.PercentColumns = CType(resources.GetObject("dgvAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvAvailable.PickerName = Nothing
    Me.dgvAvailable.ReadOnly = True
    Me.dgvAvailable.RowHeadersVisible = False
    Me.dgvAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvAvailable.RowsDefaultCellStyle = DataGridViewCellStyle3
    Me.dgvAvailable.RowTemplate.Height = 19
    Me.dgvAvailable.SaveColumns = True
    Me.dgvAvailable.SelectFirstRow = False
    Me.dgvAvailable.SelectFirstRowValue = -9999
    Me.dgvAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvAvailable.Size = New System.Drawing.Size(329, 472)
    Me.dgvAvailable.StandardTab = True
    Me.dgvAvailable.SubduedColumns = CType(resources.GetObject("dgvAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvAvailable.TabIndex = 14
    Me.dgvAvailable.TimeColumns = CType(resources.GetObject("dgvAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvAvailable.TimeFormat = Nothing
    Me.dgvAvailable.WeekdayColumns = CType(resources.GetObject("dgvAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'dgvSelected
    '
    Me.dgvSelected.AllowUserToAddRows = False
    Me.dgvSelected.AllowUserToDeleteRows = False
    Me.dgvSelected.AllowUserToOrderColumns = True
    Me.dgvSelected.AllowUserToResizeRows = False
    Me.dgvSelected.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvSelected.CheckBoxes = False
    Me.dgvSelected.ColorColumnWidth = 0.0!
    Me.dgvSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
    Me.dgvSelected.ColumnsSaved = False
    Me.dgvSelected.ColumnsVisible = 1
    Me.dgvSelected.DateColumns = CType(resources.GetObject("dgvSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSelected.DateFormat = Nothing
    Me.dgvSelected.DecimalColumns = CType(resources.GetObject("dgvSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSelected.DecimalPlaces = 2
    DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvSelected.DefaultCellStyle = DataGridViewCellStyle5
    Me.dgvSelected.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgvSelected.FrozenColumns = CType(resources.GetObject("dgvSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSelected.GroupBrowse = False
    Me.dgvSelected.HiddenColumns = CType(resources.GetObject("dgvSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSelected.IDColumn = 1
    Me.dgvSelected.IgnoreSpecialColumns = False
    Me.dgvSelected.Location = New System.Drawing.Point(57, 0)
    Me.dgvSelected.MoneyColumns = CType(resources.GetObject("dgvSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSelected.Name = "dgvSelected"
    Me.dgvSelected.Navigator = False
    Me.dgvSelected.NavigatorNode = Nothing
    Me.dgvSelected.Notifications = False
    Me.dgvSelected.PercentColumns = CType(resources.GetObject("dgvSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSelected.PickerName = Nothing
    Me.dgvSelected.ReadOnly = True
    Me.dgvSelected.RowHeadersVisible = False
    Me.dgvSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvSelected.RowsDefaultCellStyle = DataGridViewCellStyle6
    Me.dgvSelected.RowTemplate.Height = 19
    Me.dgvSelected.SaveColumns = True
    Me.dgvSelected.SelectFirstRow = False
    Me.dgvSelected.SelectFirstRowValue = -9999
    Me.dgvSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvSelected.Size = New System.Drawing.Size(356, 472)
    Me.dgvSelected.StandardTab = True
    Me.dgvSelected.SubduedColumns = CType(resources.GetObject("dgvSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSelected.TabIndex = 18
    Me.dgvSelected.TimeColumns = CType(resources.GetObject("dgvSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvSelected.TimeFormat = Nothing
    Me.dgvSelected.WeekdayColumns = CType(resources.GetObject("dgvSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'Panel1
    '
    Me.Panel1.Controls.Add(Me.btnAddSelected)
    Me.Panel1.Controls.Add(Me.btnRemoveSelected)
    Me.Panel1.Controls.Add(Me.btnRemoveAll)
    Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
    Me.Panel1.Location = New System.Drawing.Point(0, 0)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(57, 472)
    Me.Panel1.TabIndex = 0
    '
    'btnAddSelected
    '
    Me.btnAddSelected.AutoEllipsis = True
    Me.btnAddSelected.Location = New System.Drawing.Point(6, 3)
    Me.btnAddSelected.Name = "btnAddSelected"
    Me.btnAddSelected.Size = New System.Drawing.Size(44, 23)
    Me.btnAddSelected.TabIndex = 15
    Me.btnAddSelected.Text = ">"
    '
    'btnRemoveSelected
    '
    Me.btnRemoveSelected.AutoEllipsis = True
    Me.btnRemoveSelected.Location = New System.Drawing.Point(6, 31)
    Me.btnRemoveSelected.Name = "btnRemoveSelected"
    Me.btnRemoveSelected.Size = New System.Drawing.Size(44, 23)
    Me.btnRemoveSelected.TabIndex = 16
    Me.btnRemoveSelected.Text = "<"
    '
    'btnRemoveAll
    '
    Me.btnRemoveAll.AutoEllipsis = True
    Me.btnRemoveAll.Location = New System.Drawing.Point(6, 59)
    Me.btnRemoveAll.Name = "btnRemoveAll"
    Me.btnRemoveAll.Size = New System.Drawing.Size(44, 23)
    Me.btnRemoveAll.TabIndex = 17
    Me.btnRemoveAll.Text = "<<"
    '
    'pnlLDAPSearch
    '
    Me.pnlLDAPSearch.Controls.Add(Me.lblSearch)
    Me.pnlLDAPSearch.Controls.Add(Me.btnDisplay)
    Me.pnlLDAPSearch.Controls.Add(Me.txtSearch)
    Me.pnlLDAPSearch.Dock = System.Windows.Forms.DockStyle.Top
    Me.pnlLDAPSearch.Location = New System.Drawing.Point(0, 0)
    Me.pnlLDAPSearch.Name = "pnlLDAPSearch"
    Me.pnlLDAPSearch.Size = New System.Drawing.Size(746, 28)
    Me.pnlLDAPSearch.TabIndex = 20
    '
    'lblSearch
    '
    Me.lblSearch.AutoEllipsis = True
    Me.lblSearch.HighlightBorder = False
    Me.lblSearch.Location = New System.Drawing.Point(5, 3)
    Me.lblSearch.Name = "lblSearch"
    Me.lblSearch.Size = New System.Drawing.Size(88, 20)
    Me.lblSearch.TabIndex = 19
    Me.lblSearch.Text = "Search:"
    Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btnDisplay
    '
    Me.btnDisplay.AutoEllipsis = True
    Me.btnDisplay.Location = New System.Drawing.Point(293, 3)
    Me.btnDisplay.Name = "btnDisplay"
    Me.btnDisplay.Size = New System.Drawing.Size(53, 22)
    Me.btnDisplay.TabIndex = 13
    Me.btnDisplay.Text = "&Display"
    '
    'txtSearch
    '
    Me.txtSearch.Location = New System.Drawing.Point(97, 3)
    Me.txtSearch.Name = "txtSearch"
    Me.txtSearch.Size = New System.Drawing.Size(192, 20)
    Me.txtSearch.TabIndex = 12
    '
    'tabUDFs
    '
    Me.tabUDFs.Controls.Add(Me.pikUDFs)
    Me.tabUDFs.Location = New System.Drawing.Point(4, 22)
    Me.tabUDFs.Name = "tabUDFs"
    Me.tabUDFs.Size = New System.Drawing.Size(746, 500)
    Me.tabUDFs.TabIndex = 10
    Me.tabUDFs.Text = "User Defined Fields"
    Me.tabUDFs.UseVisualStyleBackColor = True
    '
    'pikUDFs
    '
    Me.pikUDFs.AllowAddAll = True
    Me.pikUDFs.AllowRemoveAll = True
    Me.pikUDFs.AvailableColumnsVisible = 1
    Me.pikUDFs.AvailableIDColumn = -9999
    Me.pikUDFs.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pikUDFs.FilterAddAll = "Selected <> 2 AND Active <> 0"
    Me.pikUDFs.FilterAvailable = "Selected = 0 AND Active <> 0"
    Me.pikUDFs.FilterPreselected = "Selected = 2"
    Me.pikUDFs.FilterRemoveAll = "Selected <> 2"
    Me.pikUDFs.FilterSelected = "Selected = 1"
    Me.pikUDFs.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
    Me.pikUDFs.Items = Nothing
    Me.pikUDFs.Location = New System.Drawing.Point(0, 0)
    Me.pikUDFs.LockSelection = False
    Me.pikUDFs.Name = "pikUDFs"
    Me.pikUDFs.NonNumericIDColumn = False
    Me.pikUDFs.PreSelectedHeaderText = "Optional"
    Me.pikUDFs.PreSelectedItemsSelectable = True
    Me.pikUDFs.PreSelectedItemsUnselectableOnly = False
    Me.pikUDFs.RoomFeatures = False
    Me.pikUDFs.SelectedColumnsVisible = 1
    Me.pikUDFs.SelectedHeaderText = "Required"
    Me.pikUDFs.SelectedIDColumn = -9999
    Me.pikUDFs.SequenceSelectedItems = False
    Me.pikUDFs.ShowInactive = False
    Me.pikUDFs.Size = New System.Drawing.Size(746, 500)
    Me.pikUDFs.TabIndex = 0
    '
    'tabParameters
    '
    Me.tabParameters.Controls.Add(Me.dgvParameters)
    Me.tabParameters.Controls.Add(Me.Panel2)
    Me.tabParameters.Controls.Add(Me.Panel3)
    Me.tabParameters.Location = New System.Drawing.Point(4, 22)
    Me.tabParameters.Name = "tabParameters"
    Me.tabParameters.Size = New System.Drawing.Size(746, 500)
    Me.tabParameters.TabIndex = 11
    Me.tabParameters.Text = "Parameters"
    Me.tabParameters.UseVisualStyleBackColor = True
    '
    'dgvParameters
    '
    Me.dgvParameters.AllowUserToAddRows = False
    Me.dgvParameters.AllowUserToDeleteRows = False
    Me.dgvParameters.AllowUserToOrderColumns = True
    Me.dgvParameters.AllowUserToResizeRows = False
    Me.dgvParameters.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvParameters.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvParameters.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvParameters.CheckBoxes = False
    Me.dgvParameters.ColorColumnWidth = 0.0!
    Me.dgvParameters.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvParameters.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
    Me.dgvParameters.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvParameters.ColumnsSaved = False
    Me.dgvParameters.ColumnsVisible = 4
    Me.dgvParameters.DateColumns = CType(resources.GetObject("dgvParameters.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvParameters.DateFormat = Nothing
    Me.dgvParameters.DecimalColumns = CType(resources.GetObject("dgvParameters.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvParameters.DecimalPlaces = 2
    DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvParameters.DefaultCellStyle = DataGridViewCellStyle8
    Me.dgvParameters.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgvParameters.FrozenColumns = CType(resources.GetObject("dgvParameters.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvParameters.GroupBrowse = False
    Me.dgvParameters.HiddenColumns = CType(resources.GetObject("dgvParameters.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvParameters.IDColumn = 4
    Me.dgvParameters.IgnoreSpecialColumns = False
    Me.dgvParameters.Location = New System.Drawing.Point(0, 27)
    Me.dgvParameters.MoneyColumns = CType(resources.GetObject("dgvParameters.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvParameters.MultiSelect = False
    Me.dgvParameters.Name = "dgvParameters"
    Me.dgvParameters.Navigator = False
    Me.dgvParameters.NavigatorNode = Nothing
    Me.dgvParameters.Notifications = False
    Me.dgvParameters.PercentColumns = CType(resources.GetObject("dgvParameters.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvParameters.PickerName = Nothing
    Me.dgvParameters.ReadOnly = True
    Me.dgvParameters.RowHeadersVisible = False
    Me.dgvParameters.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvParameters.RowsDefaultCellStyle = DataGridViewCellStyle9
    Me.dgvParameters.RowTemplate.Height = 19
    Me.dgvParameters.SaveColumns = True
    Me.dgvParameters.SelectFirstRow = False
    Me.dgvParameters.SelectFirstRowValue = -9999
    Me.dgvParameters.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvParameters.Size = New System.Drawing.Size(659, 473)
    Me.dgvParameters.StandardTab = True
    Me.dgvParameters.SubduedColumns = CType(resources.GetObject("dgvParameters.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvParameters.TabIndex = 1
    Me.dgvParameters.TimeColumns = CType(resources.GetObject("dgvParameters.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvParameters.TimeFormat = Nothing
    Me.dgvParameters.WeekdayColumns = CType(resources.GetObject("dgvParameters.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.btnRegistryUseGlobal)
    Me.Panel2.Controls.Add(Me.btnRegistryEdit)
    Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
    Me.Panel2.Location = New System.Drawing.Point(659, 27)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(87, 473)
    Me.Panel2.TabIndex = 2
    '
    'btnRegistryUseGlobal
    '
    Me.btnRegistryUseGlobal.AutoEllipsis = True
    Me.btnRegistryUseGlobal.Location = New System.Drawing.Point(6, 25)
    Me.btnRegistryUseGlobal.Name = "btnRegistryUseGlobal"
    Me.btnRegistryUseGlobal.Size = New System.Drawing.Size(75, 23)
    Me.btnRegistryUseGlobal.TabIndex = 1
    Me.btnRegistryUseGlobal.Text = "&Use Global"
    Me.btnRegistryUseGlobal.UseVisualStyleBackColor = True
    '
    'btnRegistryEdit
    '
    Me.btnRegistryEdit.AutoEllipsis = True
    Me.btnRegistryEdit.Location = New System.Drawing.Point(6, 0)
    Me.btnRegistryEdit.Name = "btnRegistryEdit"
    Me.btnRegistryEdit.Size = New System.Drawing.Size(75, 23)
    Me.btnRegistryEdit.TabIndex = 0
    Me.btnRegistryEdit.Text = "&Edit"
    Me.btnRegistryEdit.UseVisualStyleBackColor = True
    '
    'Panel3
    '
    Me.Panel3.Controls.Add(Me.txtSearchParameters)
    Me.Panel3.Controls.Add(Me.Label23)
    Me.Panel3.Controls.Add(Me.cboArea)
    Me.Panel3.Controls.Add(Me.Label18)
    Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel3.Location = New System.Drawing.Point(0, 0)
    Me.Panel3.Name = "Panel3"
    Me.Panel3.Size = New System.Drawing.Size(746, 27)
    Me.Panel3.TabIndex = 0
    '
    'txtSearchParameters
    '
    Me.txtSearchParameters.Location = New System.Drawing.Point(270, 3)
    Me.txtSearchParameters.Name = "txtSearchParameters"
    Me.txtSearchParameters.Size = New System.Drawing.Size(187, 20)
    Me.txtSearchParameters.TabIndex = 1
    '
    'Label23
    '
    Me.Label23.AutoEllipsis = True
    Me.Label23.HighlightBorder = False
    Me.Label23.Location = New System.Drawing.Point(232, 3)
    Me.Label23.Name = "Label23"
    Me.Label23.Size = New System.Drawing.Size(40, 20)
    Me.Label23.TabIndex = 9
    Me.Label23.Text = "Filter:"
    Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboArea
    '
    Me.cboArea.DisplayMember = "Description"
    Me.cboArea.InitialValueIsNothing = False
    Me.cboArea.Location = New System.Drawing.Point(43, 3)
    Me.cboArea.Name = "cboArea"
    Me.cboArea.PreventDropDown = False
    Me.cboArea.SelectNothingFlag = False
    Me.cboArea.Size = New System.Drawing.Size(168, 21)
    Me.cboArea.TabIndex = 0
    Me.cboArea.ValueMember = "ID"
    '
    'Label18
    '
    Me.Label18.AutoEllipsis = True
    Me.Label18.HighlightBorder = False
    Me.Label18.Location = New System.Drawing.Point(3, 3)
    Me.Label18.Name = "Label18"
    Me.Label18.Size = New System.Drawing.Size(40, 20)
    Me.Label18.TabIndex = 6
    Me.Label18.Text = "Area:"
    Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'tabWebText
    '
    Me.tabWebText.Controls.Add(Me.dgvWebText)
    Me.tabWebText.Controls.Add(Me.Panel4)
    Me.tabWebText.Location = New System.Drawing.Point(4, 22)
    Me.tabWebText.Name = "tabWebText"
    Me.tabWebText.Size = New System.Drawing.Size(746, 500)
    Me.tabWebText.TabIndex = 12
    Me.tabWebText.Text = "Help Text"
    Me.tabWebText.UseVisualStyleBackColor = True
    '
    'dgvWebText
    '
    Me.dgvWebText.AllowUserToAddRows = False
    Me.dgvWebText.AllowUserToDeleteRows = False
    Me.dgvWebText.AllowUserToOrderColumns = True
    Me.dgvWebText.AllowUserToResizeRows = False
    Me.dgvWebText.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvWebText.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvWebText.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvWebText.CheckBoxes = False
    Me.dgvWebText.ColorColumnWidth = 0.0!
    Me.dgvWebText.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvWebText.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
    Me.dgvWebText.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvWebText.ColumnsSaved = False
    Me.dgvWebText.ColumnsVisible = 3
    Me.dgvWebText.DateColumns = CType(resources.GetObject("dgvWebText.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvWebText.DateFormat = Nothing
    Me.dgvWebText.DecimalColumns = CType(resources.GetObject("dgvWebText.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvWebText.DecimalPlaces = 2
    DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvWebText.DefaultCellStyle = DataGridViewCellStyle11
    Me.dgvWebText.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgvWebText.FrozenColumns = CType(resources.GetObject("dgvWebText.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvWebText.GroupBrowse = False
    Me.dgvWebText.HiddenColumns = CType(resources.GetObject("dgvWebText.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvWebText.IDColumn = 3
    Me.dgvWebText.IgnoreSpecialColumns = False
    Me.dgvWebText.Location = New System.Drawing.Point(0, 0)
    Me.dgvWebText.MoneyColumns = CType(resources.GetObject("dgvWebText.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvWebText.MultiSelect = False
    Me.dgvWebText.Name = "dgvWebText"
    Me.dgvWebText.Navigator = False
    Me.dgvWebText.NavigatorNode = Nothing
    Me.dgvWebText.Notifications = False
    Me.dgvWebText.PercentColumns = CType(resources.GetObject("dgvWebText.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvWebText.PickerName = Nothing
    Me.dgvWebText.ReadOnly = True
    Me.dgvWebText.RowHeadersVisible = False
    Me.dgvWebText.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvWebText.RowsDefaultCellStyle = DataGridViewCellStyle12
    Me.dgvWebText.RowTemplate.Height = 19
    Me.dgvWebText.SaveColumns = True
    Me.dgvWebText.SelectFirstRow = False
    Me.dgvWebText.SelectFirstRowValue = -9999
    Me.dgvWebText.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvWebText.Size = New System.Drawing.Size(659, 500)
    Me.dgvWebText.StandardTab = True
    Me.dgvWebText.SubduedColumns = CType(resources.GetObject("dgvWebText.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvWebText.TabIndex = 1
    Me.dgvWebText.TimeColumns = CType(resources.GetObject("dgvWebText.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvWebText.TimeFormat = Nothing
    Me.dgvWebText.WeekdayColumns = CType(resources.GetObject("dgvWebText.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'Panel4
    '
    Me.Panel4.Controls.Add(Me.btnWebTextUseGlobal)
    Me.Panel4.Controls.Add(Me.btnWebTextEdit)
    Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
    Me.Panel4.Location = New System.Drawing.Point(659, 0)
    Me.Panel4.Name = "Panel4"
    Me.Panel4.Size = New System.Drawing.Size(87, 500)
    Me.Panel4.TabIndex = 2
    '
    'btnWebTextUseGlobal
    '
    Me.btnWebTextUseGlobal.AutoEllipsis = True
    Me.btnWebTextUseGlobal.Location = New System.Drawing.Point(6, 25)
    Me.btnWebTextUseGlobal.Name = "btnWebTextUseGlobal"
    Me.btnWebTextUseGlobal.Size = New System.Drawing.Size(75, 23)
    Me.btnWebTextUseGlobal.TabIndex = 1
    Me.btnWebTextUseGlobal.Text = "&Use Global"
    Me.btnWebTextUseGlobal.UseVisualStyleBackColor = True
    '
    'btnWebTextEdit
    '
    Me.btnWebTextEdit.AutoEllipsis = True
    Me.btnWebTextEdit.Location = New System.Drawing.Point(6, 0)
    Me.btnWebTextEdit.Name = "btnWebTextEdit"
    Me.btnWebTextEdit.Size = New System.Drawing.Size(75, 23)
    Me.btnWebTextEdit.TabIndex = 0
    Me.btnWebTextEdit.Text = "&Edit"
    Me.btnWebTextEdit.UseVisualStyleBackColor = True
    '
    'tabOutlookEmail
    '
    Me.tabOutlookEmail.Controls.Add(Me.Panel10)
    Me.tabOutlookEmail.Controls.Add(Me.Panel9)
    Me.tabOutlookEmail.Location = New System.Drawing.Point(4, 22)
    Me.tabOutlookEmail.Name = "tabOutlookEmail"
    Me.tabOutlookEmail.Size = New System.Drawing.Size(746, 500)
    Me.tabOutlookEmail.TabIndex = 13
    Me.tabOutlookEmail.Text = "Outlook Conflict - Email Options"
    Me.tabOutlookEmail.UseVisualStyleBackColor = True
    '
    'Panel10
    '
    Me.Panel10.Controls.Add(Me.Label21)
    Me.Panel10.Controls.Add(Me.txtOutlookSubject)
    Me.Panel10.Controls.Add(Me.GroupBox2)
    Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel10.Location = New System.Drawing.Point(0, 61)
    Me.Panel10.Name = "Panel10"
    Me.Panel10.Size = New System.Drawing.Size(746, 84)
    Me.Panel10.TabIndex = 1
    '
    'Label21
    '
    Me.Label21.AutoEllipsis = True
    Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label21.HighlightBorder = False
    Me.Label21.Location = New System.Drawing.Point(5, 6)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(160, 20)
    Me.Label21.TabIndex = 41
    Me.Label21.Text = "Email Subject Line:"
    Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtOutlookSubject
    '
    Me.txtOutlookSubject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtOutlookSubject.ForeColor = System.Drawing.SystemColors.ControlText
    Me.txtOutlookSubject.Location = New System.Drawing.Point(171, 6)
    Me.txtOutlookSubject.Name = "txtOutlookSubject"
    Me.txtOutlookSubject.Size = New System.Drawing.Size(391, 20)
    Me.txtOutlookSubject.TabIndex = 40
    Me.txtOutlookSubject.Tag = "OutlookSubject"
    '
    'GroupBox2
    '
    Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox2.Controls.Add(Me.lblLegend)
    Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.GroupBox2.Location = New System.Drawing.Point(566, 0)
    Me.GroupBox2.Name = "GroupBox2"
    Me.GroupBox2.Size = New System.Drawing.Size(176, 64)
    Me.GroupBox2.TabIndex = 105
    Me.GroupBox2.TabStop = False
    Me.GroupBox2.Text = "Legend"
    '
    'lblLegend
    '
    Me.lblLegend.AutoEllipsis = True
    Me.lblLegend.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lblLegend.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblLegend.HighlightBorder = False
    Me.lblLegend.Location = New System.Drawing.Point(3, 16)
    Me.lblLegend.Name = "lblLegend"
    Me.lblLegend.Size = New System.Drawing.Size(170, 45)
    Me.lblLegend.TabIndex = 1
    Me.lblLegend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Panel9
    '
    Me.Panel9.Controls.Add(Me.cboOutlookHeader)
    Me.Panel9.Controls.Add(Me.Label16)
    Me.Panel9.Controls.Add(Me.Label19)
    Me.Panel9.Controls.Add(Me.cboOutlookFooter)
    Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel9.Location = New System.Drawing.Point(0, 0)
    Me.Panel9.Name = "Panel9"
    Me.Panel9.Size = New System.Drawing.Size(746, 61)
    Me.Panel9.TabIndex = 0
    '
    'cboOutlookHeader
    '
    Me.cboOutlookHeader.DisplayMember = "Description"
    Me.cboOutlookHeader.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cboOutlookHeader.InitialValueIsNothing = False
    Me.cboOutlookHeader.Location = New System.Drawing.Point(171, 7)
    Me.cboOutlookHeader.Name = "cboOutlookHeader"
    Me.cboOutlookHeader.PreventDropDown = False
    Me.cboOutlookHeader.SelectNothingFlag = False
    Me.cboOutlookHeader.Size = New System.Drawing.Size(214, 21)
    Me.cboOutlookHeader.TabIndex = 11
    Me.cboOutlookHeader.Tag = "OutlookHeaderID"
    Me.cboOutlookHeader.ValueMember = "ID"
    '
    'Label16
    '
    Me.Label16.AutoEllipsis = True
    Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label16.HighlightBorder = False
    Me.Label16.Location = New System.Drawing.Point(5, 34)
    Me.Label16.Name = "Label16"
    Me.Label16.Size = New System.Drawing.Size(160, 20)
    Me.Label16.TabIndex = 14
    Me.Label16.Text = "Footer:"
    Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label19
    '
    Me.Label19.AutoEllipsis = True
    Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
    Me.Label19.HighlightBorder = False
    Me.Label19.Location = New System.Drawing.Point(5, 8)
    Me.Label19.Name = "Label19"
    Me.Label19.Size = New System.Drawing.Size(160, 20)
    Me.Label19.TabIndex = 13
    Me.Label19.Text = "Header:"
    Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboOutlookFooter
    '
    Me.cboOutlookFooter.DisplayMember = "Description"
    Me.cboOutlookFooter.ForeColor = System.Drawing.SystemColors.ControlText
    Me.cboOutlookFooter.InitialValueIsNothing = False
    Me.cboOutlookFooter.Location = New System.Drawing.Point(171, 35)
    Me.cboOutlookFooter.Name = "cboOutlookFooter"
    Me.cboOutlookFooter.PreventDropDown = False
    Me.cboOutlookFooter.SelectNothingFlag = False
    Me.cboOutlookFooter.Size = New System.Drawing.Size(214, 21)
    Me.cboOutlookFooter.TabIndex = 12
    Me.cboOutlookFooter.Tag = "OutlookFooterID"
    Me.cboOutlookFooter.ValueMember = "ID"
    '
    'tabEventTypes
    '
    Me.tabEventTypes.Controls.Add(Me.pikEventTypes)
    Me.tabEventTypes.Location = New System.Drawing.Point(4, 22)
    Me.tabEventTypes.Name = "tabEventTypes"
    Me.tabEventTypes.Size = New System.Drawing.Size(746, 500)
    Me.tabEventTypes.TabIndex = 14
    Me.tabEventTypes.Text = "Event Types"
    Me.tabEventTypes.UseVisualStyleBackColor = True
    '
    'pikEventTypes
    '
    Me.pikEventTypes.AllowAddAll = True
    Me.pikEventTypes.AllowRemoveAll = True
    Me.pikEventTypes.AvailableColumnsVisible = 1
    Me.pikEventTypes.AvailableIDColumn = -9999
    Me.pikEventTypes.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pikEventTypes.FilterAddAll = "Selected <> 2 AND Active <> 0"
    Me.pikEventTypes.FilterAvailable = "Selected = 0 AND Active <> 0"
    Me.pikEventTypes.FilterPreselected = "Selected = 2 AND Active <> 0"
    Me.pikEventTypes.FilterRemoveAll = "Selected <> 2"
    Me.pikEventTypes.FilterSelected = "Selected = 1"
    Me.pikEventTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
    Me.pikEventTypes.Items = Nothing
    Me.pikEventTypes.Location = New System.Drawing.Point(0, 0)
    Me.pikEventTypes.LockSelection = False
    Me.pikEventTypes.Name = "pikEventTypes"
    Me.pikEventTypes.NonNumericIDColumn = False
    Me.pikEventTypes.PreSelectedHeaderText = "Available To All Process Templates"
    Me.pikEventTypes.PreSelectedItemsSelectable = False
    Me.pikEventTypes.PreSelectedItemsUnselectableOnly = False
    Me.pikEventTypes.RoomFeatures = False
    Me.pikEventTypes.SelectedColumnsVisible = 1
    Me.pikEventTypes.SelectedHeaderText = "Selected"
    Me.pikEventTypes.SelectedIDColumn = -9999
    Me.pikEventTypes.SequenceSelectedItems = False
    Me.pikEventTypes.ShowInactive = False
    Me.pikEventTypes.Size = New System.Drawing.Size(746, 500)
    Me.pikEventTypes.TabIndex = 1
    '
    'tabTranslations
    '
    Me.tabTranslations.Controls.Add(Me.dgvTranslations)
    Me.tabTranslations.Location = New System.Drawing.Point(4, 22)
    Me.tabTranslations.Name = "tabTranslations"
    Me.tabTranslations.Size = New System.Drawing.Size(746, 500)
    Me.tabTranslations.TabIndex = 15
    Me.tabTranslations.Text = "Menu Text Translations"
    Me.tabTranslations.UseVisualStyleBackColor = True
    '
    'dgvTranslations
    '
    Me.dgvTranslations.AllowUserToAddRows = False
    Me.dgvTranslations.AllowUserToDeleteRows = False
    Me.dgvTranslations.AllowUserToOrderColumns = True
    Me.dgvTranslations.AllowUserToResizeRows = False
    Me.dgvTranslations.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvTranslations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    Me.dgvTranslations.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
    Me.dgvTranslations.CheckBoxes = False
    Me.dgvTranslations.ColorColumnWidth = 0.0!
    Me.dgvTranslations.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
    DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvTranslations.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
    Me.dgvTranslations.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvTranslations.ColumnsSaved = False
    Me.dgvTranslations.ColumnsVisible = 2
    Me.dgvTranslations.DateColumns = CType(resources.GetObject("dgvTranslations.DateColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTranslations.DateFormat = Nothing
    Me.dgvTranslations.DecimalColumns = CType(resources.GetObject("dgvTranslations.DecimalColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTranslations.DecimalPlaces = 2
    DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.dgvTranslations.DefaultCellStyle = DataGridViewCellStyle14
    Me.dgvTranslations.Dock = System.Windows.Forms.DockStyle.Fill
    Me.dgvTranslations.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
    Me.dgvTranslations.FrozenColumns = CType(resources.GetObject("dgvTranslations.FrozenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTranslations.GroupBrowse = False
    Me.dgvTranslations.HiddenColumns = CType(resources.GetObject("dgvTranslations.HiddenColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTranslations.IDColumn = 2
    Me.dgvTranslations.IgnoreSpecialColumns = False
    Me.dgvTranslations.Location = New System.Drawing.Point(0, 0)
    Me.dgvTranslations.MoneyColumns = CType(resources.GetObject("dgvTranslations.MoneyColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTranslations.Name = "dgvTranslations"
    Me.dgvTranslations.Navigator = False
    Me.dgvTranslations.NavigatorNode = Nothing
    Me.dgvTranslations.Notifications = False
    Me.dgvTranslations.PercentColumns = CType(resources.GetObject("dgvTranslations.PercentColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTranslations.PickerName = Nothing
    Me.dgvTranslations.ReadOnly = True
    Me.dgvTranslations.RowHeadersVisible = False
    Me.dgvTranslations.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
    Me.dgvTranslations.RowsDefaultCellStyle = DataGridViewCellStyle15
    Me.dgvTranslations.RowTemplate.Height = 19
    Me.dgvTranslations.SaveColumns = True
    Me.dgvTranslations.SelectFirstRow = False
    Me.dgvTranslations.SelectFirstRowValue = -9999
    Me.dgvTranslations.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    Me.dgvTranslations.Size = New System.Drawing.Size(746, 500)
    Me.dgvTranslations.StandardTab = True
    Me.dgvTranslations.SubduedColumns = CType(resources.GetObject("dgvTranslations.SubduedColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTranslations.TabIndex = 0
    Me.dgvTranslations.TimeColumns = CType(resources.GetObject("dgvTranslations.TimeColumns"), System.Collections.Generic.List(Of Integer))
    Me.dgvTranslations.TimeFormat = Nothing
    Me.dgvTranslations.WeekdayColumns = CType(resources.GetObject("dgvTranslations.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
    '
    'tabVideoConference
    '
    Me.tabVideoConference.Controls.Add(Me.cboFeature)
    Me.tabVideoConference.Controls.Add(Me.Label3)
    Me.tabVideoConference.Location = New System.Drawing.Point(4, 22)
    Me.tabVideoConference.Name = "tabVideoConference"
    Me.tabVideoConference.Size = New System.Drawing.Size(746, 500)
    Me.tabVideoConference.TabIndex = 16
    Me.tabVideoConference.Text = "Video Conference"
    Me.tabVideoConference.UseVisualStyleBackColor = True
    '
    'cboFeature
    '
    Me.cboFeature.DisplayMember = "Description"
    Me.cboFeature.InitialValueIsNothing = False
    Me.cboFeature.Location = New System.Drawing.Point(146, 15)
    Me.cboFeature.Name = "cboFeature"
    Me.cboFeature.PreventDropDown = False
    Me.cboFeature.SelectNothingFlag = False
    Me.cboFeature.Size = New System.Drawing.Size(210, 21)
    Me.cboFeature.TabIndex = 0
    Me.cboFeature.Tag = "FeatureID"
    Me.cboFeature.ValueMember = "ID"
    '
    'Label3
    '
    Me.Label3.AutoEllipsis = True
    Me.Label3.HighlightBorder = False
    Me.Label3.Location = New System.Drawing.Point(12, 14)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(128, 20)
    Me.Label3.TabIndex = 10
    Me.Label3.Text = "Feature:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'tabTermsAndConditions
    '
    Me.tabTermsAndConditions.Controls.Add(Me.txtHTML)
    Me.tabTermsAndConditions.Controls.Add(Me.txtPlainText)
    Me.tabTermsAndConditions.Controls.Add(Me.Panel7)
    Me.tabTermsAndConditions.Location = New System.Drawing.Point(4, 22)
    Me.tabTermsAndConditions.Name = "tabTermsAndConditions"
    Me.tabTermsAndConditions.Size = New System.Drawing.Size(746, 500)
    Me.tabTermsAndConditions.TabIndex = 17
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
    Me.txtHTML.DocumentHtml = "<!DOCTYPE html>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<html><head>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<meta http-equiv=""Content-Type"" content=""text/html; charset" & _
            "=unicode"" />" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<style id=""page_style""></style>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "</he" & _
            "ad>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<body style=""font-family: Arial""></body></html>"
    Me.txtHTML.DocumentTitle = ""
    Me.txtHTML.EditorContextMenuStrip = Nothing
    Me.txtHTML.HeaderStyleContent = ""
    Me.txtHTML.HeaderStyleContentElementID = "page_style"
    Me.txtHTML.HorizontalScroll = Nothing
    Me.txtHTML.Location = New System.Drawing.Point(0, 24)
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
    Me.txtHTML.Size = New System.Drawing.Size(746, 476)
    Me.txtHTML.SpellCheckOptions.CurlyUnderlineImageFilePath = Nothing
    Me.txtHTML.SpellCheckOptions.DictionaryFilePath = Nothing
    Me.txtHTML.SpellCheckOptions.UserDictionaryFilePath = ""
    Me.txtHTML.SpellCheckOptions.WaitAlertMessage = "Searching next misspelled word..... (please wait)"
    Me.txtHTML.TabIndex = 18
    Me.txtHTML.Toolbar1.Location = New System.Drawing.Point(0, 0)
    Me.txtHTML.Toolbar1.Name = "WinFormHtmlEditor_Toolbar1"
    Me.txtHTML.Toolbar1.Size = New System.Drawing.Size(746, 29)
    Me.txtHTML.Toolbar1.TabIndex = 0
    Me.txtHTML.Toolbar2.Location = New System.Drawing.Point(0, 29)
    Me.txtHTML.Toolbar2.Name = "WinFormHtmlEditor_Toolbar2"
    Me.txtHTML.Toolbar2.Size = New System.Drawing.Size(746, 29)
    Me.txtHTML.Toolbar2.TabIndex = 0
    Me.txtHTML.ToolbarContextMenuStrip = Nothing
    Me.txtHTML.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
    Me.txtHTML.ToolbarFooter.Location = New System.Drawing.Point(0, 451)
    Me.txtHTML.ToolbarFooter.Name = "WinFormHtmlEditor_ToolbarFooter"
    Me.txtHTML.ToolbarFooter.Size = New System.Drawing.Size(746, 25)
    Me.txtHTML.ToolbarFooter.TabIndex = 7
    Me.txtHTML.VerticalScroll = Nothing
    Me.txtHTML.z__ignore = False
    '
    'txtPlainText
    '
    Me.txtPlainText.AcceptsReturn = True
    Me.txtPlainText.Dock = System.Windows.Forms.DockStyle.Fill
    Me.txtPlainText.Location = New System.Drawing.Point(0, 24)
    Me.txtPlainText.Multiline = True
    Me.txtPlainText.Name = "txtPlainText"
    Me.txtPlainText.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
    Me.txtPlainText.Size = New System.Drawing.Size(746, 476)
    Me.txtPlainText.TabIndex = 17
    Me.txtPlainText.Visible = False
    '
    'Panel7
    '
    Me.Panel7.Controls.Add(Me.rdoHTML)
    Me.Panel7.Controls.Add(Me.rdoPlainText)
    Me.Panel7.Dock = System.Windows.Forms.DockStyle.Top
    Me.Panel7.Location = New System.Drawing.Point(0, 0)
    Me.Panel7.Name = "Panel7"
    Me.Panel7.Size = New System.Drawing.Size(746, 24)
    Me.Panel7.TabIndex = 0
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
    'chkAvailableAtCheckout
    '
    Me.chkAvailableAtCheckout.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.chkAvailableAtCheckout.AutoEllipsis = True
    Me.chkAvailableAtCheckout.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkAvailableAtCheckout.Location = New System.Drawing.Point(12, 538)
    Me.chkAvailableAtCheckout.Name = "chkAvailableAtCheckout"
    Me.chkAvailableAtCheckout.Size = New System.Drawing.Size(264, 24)
    Me.chkAvailableAtCheckout.TabIndex = 14
    Me.chkAvailableAtCheckout.Text = "All Selected Categories Available At Checkout:"
    Me.chkAvailableAtCheckout.Visible = False
    '
    'frmWebTemplateEdit
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.ClientSize = New System.Drawing.Size(770, 568)
    Me.Controls.Add(Me.chkAvailableAtCheckout)
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(786, 607)
    Me.Name = "frmWebTemplateEdit"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.ShowInActiveCheckBox = True
    Me.Text = "Everyday User Process Template"
    Me.Controls.SetChildIndex(Me.btnOK, 0)
    Me.Controls.SetChildIndex(Me.btnCancel, 0)
    Me.Controls.SetChildIndex(Me.tabItem, 0)
    Me.Controls.SetChildIndex(Me.chkInactive, 0)
    Me.Controls.SetChildIndex(Me.mnuCheckSpelling, 0)
    Me.Controls.SetChildIndex(Me.chkAvailableAtCheckout, 0)
    Me.tabItem.ResumeLayout(False)
    Me.tabDescription.ResumeLayout(False)
    Me.tabDescription.PerformLayout()
    Me.pnlDescription.ResumeLayout(False)
    Me.pnlDescription.PerformLayout()
    Me.pnlBookingDays.ResumeLayout(False)
    Me.pnlMinCutOff.ResumeLayout(False)
    Me.pnlMinCutOff.PerformLayout()
    Me.pnlNewBookingCutOffTime.ResumeLayout(False)
    Me.pnlNewBookingCutOffTime.PerformLayout()
    Me.Panel6.ResumeLayout(False)
    Me.pnlMaxBookingDates.ResumeLayout(False)
    Me.pnlMaxBookingDates.PerformLayout()
    Me.Panel5.ResumeLayout(False)
    Me.Panel5.PerformLayout()
    Me.tabRooms.ResumeLayout(False)
    Me.tabCategories.ResumeLayout(False)
    Me.tabBookingRules.ResumeLayout(False)
    Me.pnlBookingRequirements.ResumeLayout(False)
    Me.pnlBookingRequirements.PerformLayout()
    Me.pnlCancelCutOffTime.ResumeLayout(False)
    Me.pnlCancelCutOffTime.PerformLayout()
    Me.pnlUnauthenticatedMenuText.ResumeLayout(False)
    Me.pnlUnauthenticatedMenuText.PerformLayout()
    Me.tabDefaults.ResumeLayout(False)
    Me.pnlDefaultsEnterprise.ResumeLayout(False)
    Me.pnlDefaults.ResumeLayout(False)
    Me.pnlDefaults.PerformLayout()
    Me.tabLDAPGroups.ResumeLayout(False)
    Me.splLDAPGroups.Panel1.ResumeLayout(False)
    Me.splLDAPGroups.Panel2.ResumeLayout(False)
    CType(Me.splLDAPGroups, System.ComponentModel.ISupportInitialize).EndInit()
    Me.splLDAPGroups.ResumeLayout(False)
    CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.pnlLDAPSearch.ResumeLayout(False)
    Me.pnlLDAPSearch.PerformLayout()
    Me.tabUDFs.ResumeLayout(False)
    Me.tabParameters.ResumeLayout(False)
    CType(Me.dgvParameters, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel2.ResumeLayout(False)
    Me.Panel3.ResumeLayout(False)
    Me.Panel3.PerformLayout()
    Me.tabWebText.ResumeLayout(False)
    CType(Me.dgvWebText, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel4.ResumeLayout(False)
    Me.tabOutlookEmail.ResumeLayout(False)
    Me.Panel10.ResumeLayout(False)
    Me.Panel10.PerformLayout()
    Me.GroupBox2.ResumeLayout(False)
    Me.Panel9.ResumeLayout(False)
    Me.tabEventTypes.ResumeLayout(False)
    Me.tabTranslations.ResumeLayout(False)
    CType(Me.dgvTranslations, System.ComponentModel.ISupportInitialize).EndInit()
    Me.tabVideoConference.ResumeLayout(False)
    Me.tabTermsAndConditions.ResumeLayout(False)
    Me.tabTermsAndConditions.PerformLayout()
    Me.txtHTML.ResumeLayout(False)
    Me.txtHTML.PerformLayout()
    Me.Panel7.ResumeLayout(False)
    Me.Panel7.PerformLayout()
    Me.ResumeLayout(False)

  End Sub

End Class
