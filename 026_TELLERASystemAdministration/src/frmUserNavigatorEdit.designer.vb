Partial Class frmUserNavigatorEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Browse Form Designer "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserNavigatorEdit))
        Dim TreeNode1 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Categories", 7, 7)
        Dim TreeNode2 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Processes", 3, 3)
        Dim TreeNode3 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Configure Buildings", 8, 8)
        Dim TreeNode4 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Room Access", 4, 4)
        Dim TreeNode5 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Statuses", 5, 5)
        Dim TreeNode6 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Queries", 6, 6)
        Dim TreeNode7 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Event Properties", 1, 1, New System.Windows.Forms.TreeNode() {TreeNode1, TreeNode2, TreeNode3, TreeNode4, TreeNode5, TreeNode6})
        Dim TreeNode8 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Processes", 3, 3)
        Dim TreeNode9 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("Academic Properties", 2, 2, New System.Windows.Forms.TreeNode() {TreeNode8})
        Dim TreeNode10 As System.Windows.Forms.TreeNode = New System.Windows.Forms.TreeNode("User", 0, 0, New System.Windows.Forms.TreeNode() {TreeNode7, TreeNode9})
        Me.pnlNavigator = New System.Windows.Forms.Panel()
        Me.pnlNavigatorList = New System.Windows.Forms.Panel()
        Me.pnlDescription = New System.Windows.Forms.Panel()
        Me.pnlUser = New System.Windows.Forms.Panel()
        Me.txtExternalReference = New System.Windows.Forms.TextBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.txtInitials = New System.Windows.Forms.TextBox()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.pnlJobInformation = New System.Windows.Forms.Panel()
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label37 = New TELLERA.Common.Controls.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label36 = New TELLERA.Common.Controls.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.Label35 = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtNetworkID = New System.Windows.Forms.TextBox()
        Me.Label23 = New TELLERA.Common.Controls.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.txtUserID = New System.Windows.Forms.TextBox()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.Label26 = New TELLERA.Common.Controls.Label()
        Me.Label27 = New TELLERA.Common.Controls.Label()
        Me.chkAdministrator = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlAudit = New System.Windows.Forms.Panel()
        Me.lblChangedByValue = New TELLERA.Common.Controls.Label()
        Me.lblDateAdded = New TELLERA.Common.Controls.Label()
        Me.lblDateAddedValue = New TELLERA.Common.Controls.Label()
        Me.lblAddedBy = New TELLERA.Common.Controls.Label()
        Me.lblChangedBy = New TELLERA.Common.Controls.Label()
        Me.lblAddedByValue = New TELLERA.Common.Controls.Label()
        Me.lblDateChangedValue = New TELLERA.Common.Controls.Label()
        Me.lblDateChanged = New TELLERA.Common.Controls.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New TELLERA.Common.Controls.Label()
        Me.pnlEventProperties = New System.Windows.Forms.Panel()
        Me.pnlNonTemplateEventProperties = New System.Windows.Forms.Panel()
        Me.cboDefaultBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.cboDefaultReservationSourceID = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.timDefaultEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.chkEventCoordinator = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.timDefaultStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.chkSalesperson = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboDepartment = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.lblTimeZone = New TELLERA.Common.Controls.Label()
        Me.cboTimeZone = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.lblDefaultBuilding = New TELLERA.Common.Controls.Label()
        Me.txtDefaultEventName = New System.Windows.Forms.TextBox()
        Me.cboDefaultStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.Label17 = New TELLERA.Common.Controls.Label()
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.cboDefaultEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label22 = New TELLERA.Common.Controls.Label()
        Me.Label24 = New TELLERA.Common.Controls.Label()
        Me.cboTemplate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblTemplate = New TELLERA.Common.Controls.Label()
        Me.pnlPicker = New System.Windows.Forms.Panel()
        Me.pikPicker = New TELLERA.Common.Controls.Picker()
        Me.lblPickerDescription = New TELLERA.Common.Controls.Label()
        Me.lblPicker = New TELLERA.Common.Controls.Label()
        Me.Label16 = New TELLERA.Common.Controls.Label()
        Me.pnlAcademicProperties = New System.Windows.Forms.Panel()
        Me.lblAcademicUnit = New TELLERA.Common.Controls.Label()
        Me.cboAcademicUnit = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label25 = New TELLERA.Common.Controls.Label()
        Me.Label28 = New TELLERA.Common.Controls.Label()
        Me.lblAcademicDomain = New TELLERA.Common.Controls.Label()
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboAcademicTemplate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblAcademicTemplate = New TELLERA.Common.Controls.Label()
        Me.cboAcademicType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label31 = New TELLERA.Common.Controls.Label()
        Me.pnlRoomPicker = New System.Windows.Forms.Panel()
        Me.lblRoomPickerDescription = New TELLERA.Common.Controls.Label()
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker()
        Me.lblSeparatorTreeV1 = New TELLERA.Common.Controls.Label()
        Me.splNavigatorV = New System.Windows.Forms.Splitter()
        Me.pnlNavigatorTree = New System.Windows.Forms.Panel()
        Me.treNavigator = New System.Windows.Forms.TreeView()
        Me.imgImages = New System.Windows.Forms.ImageList(Me.components)
        Me.lblSeparatorTreeV = New TELLERA.Common.Controls.Label()
        Me.chkDisplayAuditTimesDefaultTimeZone = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlNavigator.SuspendLayout()
        Me.pnlNavigatorList.SuspendLayout()
        Me.pnlDescription.SuspendLayout()
        Me.pnlUser.SuspendLayout()
        Me.pnlJobInformation.SuspendLayout()
        Me.pnlAudit.SuspendLayout()
        Me.pnlEventProperties.SuspendLayout()
        Me.pnlNonTemplateEventProperties.SuspendLayout()
        Me.pnlPicker.SuspendLayout()
        Me.pnlAcademicProperties.SuspendLayout()
        Me.pnlRoomPicker.SuspendLayout()
        Me.pnlNavigatorTree.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Size = New System.Drawing.Size(925, 483)
        Me.tabItem.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(858, 499)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(775, 499)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 499)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(703, 499)
        '
        'pnlNavigator
        '
        Me.pnlNavigator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlNavigator.Controls.Add(Me.pnlNavigatorList)
        Me.pnlNavigator.Controls.Add(Me.lblSeparatorTreeV1)
        Me.pnlNavigator.Controls.Add(Me.splNavigatorV)
        Me.pnlNavigator.Controls.Add(Me.pnlNavigatorTree)
        Me.pnlNavigator.Location = New System.Drawing.Point(4, 4)
        Me.pnlNavigator.Name = "pnlNavigator"
        Me.pnlNavigator.Size = New System.Drawing.Size(933, 487)
        Me.pnlNavigator.TabIndex = 5
        '
        'pnlNavigatorList
        '
        Me.pnlNavigatorList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNavigatorList.Controls.Add(Me.pnlDescription)
        Me.pnlNavigatorList.Controls.Add(Me.pnlEventProperties)
        Me.pnlNavigatorList.Controls.Add(Me.pnlPicker)
        Me.pnlNavigatorList.Controls.Add(Me.pnlAcademicProperties)
        Me.pnlNavigatorList.Controls.Add(Me.pnlRoomPicker)
        Me.pnlNavigatorList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNavigatorList.Location = New System.Drawing.Point(189, 0)
        Me.pnlNavigatorList.Name = "pnlNavigatorList"
        Me.pnlNavigatorList.Size = New System.Drawing.Size(744, 487)
        Me.pnlNavigatorList.TabIndex = 64
        '
        'pnlDescription
        '
        Me.pnlDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlDescription.Controls.Add(Me.pnlUser)
        Me.pnlDescription.Controls.Add(Me.chkAdministrator)
        Me.pnlDescription.Controls.Add(Me.pnlAudit)
        Me.pnlDescription.Controls.Add(Me.txtName)
        Me.pnlDescription.Controls.Add(Me.lblName)
        Me.pnlDescription.Location = New System.Drawing.Point(1, 1)
        Me.pnlDescription.Name = "pnlDescription"
        Me.pnlDescription.Size = New System.Drawing.Size(741, 485)
        Me.pnlDescription.TabIndex = 7
        '
        'pnlUser
        '
        Me.pnlUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlUser.Controls.Add(Me.txtExternalReference)
        Me.pnlUser.Controls.Add(Me.Label3)
        Me.pnlUser.Controls.Add(Me.txtInitials)
        Me.pnlUser.Controls.Add(Me.Label2)
        Me.pnlUser.Controls.Add(Me.pnlJobInformation)
        Me.pnlUser.Controls.Add(Me.txtEmailAddress)
        Me.pnlUser.Controls.Add(Me.Label37)
        Me.pnlUser.Controls.Add(Me.txtFax)
        Me.pnlUser.Controls.Add(Me.Label36)
        Me.pnlUser.Controls.Add(Me.txtPhone)
        Me.pnlUser.Controls.Add(Me.Label35)
        Me.pnlUser.Controls.Add(Me.Label6)
        Me.pnlUser.Controls.Add(Me.Label7)
        Me.pnlUser.Controls.Add(Me.txtNetworkID)
        Me.pnlUser.Controls.Add(Me.Label23)
        Me.pnlUser.Controls.Add(Me.txtPassword)
        Me.pnlUser.Controls.Add(Me.Label4)
        Me.pnlUser.Controls.Add(Me.txtUserID)
        Me.pnlUser.Controls.Add(Me.Label5)
        Me.pnlUser.Controls.Add(Me.Label26)
        Me.pnlUser.Controls.Add(Me.Label27)
        Me.pnlUser.Location = New System.Drawing.Point(0, 32)
        Me.pnlUser.Name = "pnlUser"
        Me.pnlUser.Size = New System.Drawing.Size(738, 362)
        Me.pnlUser.TabIndex = 2
        '
        'txtExternalReference
        '
        Me.txtExternalReference.Location = New System.Drawing.Point(115, 119)
        Me.txtExternalReference.Name = "txtExternalReference"
        Me.txtExternalReference.Size = New System.Drawing.Size(172, 20)
        Me.txtExternalReference.TabIndex = 4
        Me.txtExternalReference.Tag = "ExternalReference"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(3, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(106, 20)
        Me.Label3.TabIndex = 113
        Me.Label3.Text = "External Reference:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInitials
        '
        Me.txtInitials.Location = New System.Drawing.Point(115, 0)
        Me.txtInitials.Name = "txtInitials"
        Me.txtInitials.Size = New System.Drawing.Size(48, 20)
        Me.txtInitials.TabIndex = 0
        Me.txtInitials.Tag = "ReportFooterInitials"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "Initials:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlJobInformation
        '
        Me.pnlJobInformation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlJobInformation.Controls.Add(Me.txtNotes)
        Me.pnlJobInformation.Controls.Add(Me.Label8)
        Me.pnlJobInformation.Controls.Add(Me.Label9)
        Me.pnlJobInformation.Controls.Add(Me.Label11)
        Me.pnlJobInformation.Controls.Add(Me.txtTitle)
        Me.pnlJobInformation.Controls.Add(Me.Label10)
        Me.pnlJobInformation.Location = New System.Drawing.Point(2, 219)
        Me.pnlJobInformation.Name = "pnlJobInformation"
        Me.pnlJobInformation.Size = New System.Drawing.Size(732, 143)
        Me.pnlJobInformation.TabIndex = 8
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(112, 54)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(608, 86)
        Me.txtNotes.TabIndex = 2
        Me.txtNotes.Tag = "Notes"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(23, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(79, 13)
        Me.Label8.TabIndex = 68
        Me.Label8.Text = "Job Information"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoEllipsis = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(0, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(732, 2)
        Me.Label9.TabIndex = 67
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(-1, 53)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(108, 20)
        Me.Label11.TabIndex = 76
        Me.Label11.Text = "Notes:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(112, 26)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(216, 20)
        Me.txtTitle.TabIndex = 1
        Me.txtTitle.Tag = "Title"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(-1, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(108, 20)
        Me.Label10.TabIndex = 72
        Me.Label10.Text = "Title:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(114, 193)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(456, 20)
        Me.txtEmailAddress.TabIndex = 7
        Me.txtEmailAddress.Tag = "EmailAddress"
        '
        'Label37
        '
        Me.Label37.AutoEllipsis = True
        Me.Label37.HighlightBorder = False
        Me.Label37.Location = New System.Drawing.Point(2, 193)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(108, 20)
        Me.Label37.TabIndex = 111
        Me.Label37.Text = "Email Address:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(398, 169)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(172, 20)
        Me.txtFax.TabIndex = 6
        Me.txtFax.Tag = "Fax"
        '
        'Label36
        '
        Me.Label36.AutoEllipsis = True
        Me.Label36.HighlightBorder = False
        Me.Label36.Location = New System.Drawing.Point(338, 169)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 20)
        Me.Label36.TabIndex = 107
        Me.Label36.Text = "Fax:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(114, 169)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(172, 20)
        Me.txtPhone.TabIndex = 5
        Me.txtPhone.Tag = "Phone"
        '
        'Label35
        '
        Me.Label35.AutoEllipsis = True
        Me.Label35.HighlightBorder = False
        Me.Label35.Location = New System.Drawing.Point(2, 169)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(108, 20)
        Me.Label35.TabIndex = 110
        Me.Label35.Text = "Phone:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(22, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(99, 13)
        Me.Label6.TabIndex = 109
        Me.Label6.Text = "Contact Information"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoEllipsis = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(2, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(732, 2)
        Me.Label7.TabIndex = 108
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNetworkID
        '
        Me.txtNetworkID.Location = New System.Drawing.Point(115, 95)
        Me.txtNetworkID.Name = "txtNetworkID"
        Me.txtNetworkID.Size = New System.Drawing.Size(172, 20)
        Me.txtNetworkID.TabIndex = 3
        Me.txtNetworkID.Tag = "NetworkID"
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.HighlightBorder = False
        Me.Label23.Location = New System.Drawing.Point(3, 95)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 20)
        Me.Label23.TabIndex = 103
        Me.Label23.Text = "Network ID:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(115, 71)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(172, 20)
        Me.txtPassword.TabIndex = 2
        Me.txtPassword.Tag = "Password"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(3, 71)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 102
        Me.Label4.Text = "Password:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserID
        '
        Me.txtUserID.Location = New System.Drawing.Point(115, 47)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(172, 20)
        Me.txtUserID.TabIndex = 1
        Me.txtUserID.Tag = "UserNameInternal"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(3, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 101
        Me.Label5.Text = "User ID:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label26.HighlightBorder = False
        Me.Label26.Location = New System.Drawing.Point(23, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(33, 13)
        Me.Label26.TabIndex = 100
        Me.Label26.Text = "Login"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoEllipsis = True
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.HighlightBorder = False
        Me.Label27.Location = New System.Drawing.Point(3, 35)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(732, 2)
        Me.Label27.TabIndex = 99
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAdministrator
        '
        Me.chkAdministrator.AutoSize = True
        Me.chkAdministrator.Location = New System.Drawing.Point(357, 8)
        Me.chkAdministrator.Name = "chkAdministrator"
        Me.chkAdministrator.Size = New System.Drawing.Size(86, 17)
        Me.chkAdministrator.TabIndex = 1
        Me.chkAdministrator.Text = "Administrator"
        Me.chkAdministrator.UseVisualStyleBackColor = True
        '
        'pnlAudit
        '
        Me.pnlAudit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlAudit.Controls.Add(Me.lblChangedByValue)
        Me.pnlAudit.Controls.Add(Me.lblDateAdded)
        Me.pnlAudit.Controls.Add(Me.lblDateAddedValue)
        Me.pnlAudit.Controls.Add(Me.lblAddedBy)
        Me.pnlAudit.Controls.Add(Me.lblChangedBy)
        Me.pnlAudit.Controls.Add(Me.lblAddedByValue)
        Me.pnlAudit.Controls.Add(Me.lblDateChangedValue)
        Me.pnlAudit.Controls.Add(Me.lblDateChanged)
        Me.pnlAudit.Location = New System.Drawing.Point(0, 397)
        Me.pnlAudit.Name = "pnlAudit"
        Me.pnlAudit.Size = New System.Drawing.Size(615, 86)
        Me.pnlAudit.TabIndex = 9
        '
        'lblChangedByValue
        '
        Me.lblChangedByValue.AutoEllipsis = True
        Me.lblChangedByValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChangedByValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChangedByValue.HighlightBorder = False
        Me.lblChangedByValue.Location = New System.Drawing.Point(115, 63)
        Me.lblChangedByValue.Name = "lblChangedByValue"
        Me.lblChangedByValue.Size = New System.Drawing.Size(224, 14)
        Me.lblChangedByValue.TabIndex = 119
        Me.lblChangedByValue.Text = "ChangedBy"
        Me.lblChangedByValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateAdded
        '
        Me.lblDateAdded.AutoEllipsis = True
        Me.lblDateAdded.AutoSize = True
        Me.lblDateAdded.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateAdded.HighlightBorder = False
        Me.lblDateAdded.Location = New System.Drawing.Point(3, 0)
        Me.lblDateAdded.Name = "lblDateAdded"
        Me.lblDateAdded.Size = New System.Drawing.Size(67, 13)
        Me.lblDateAdded.TabIndex = 112
        Me.lblDateAdded.Text = "Date Added:"
        Me.lblDateAdded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateAddedValue
        '
        Me.lblDateAddedValue.AutoEllipsis = True
        Me.lblDateAddedValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateAddedValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateAddedValue.HighlightBorder = False
        Me.lblDateAddedValue.Location = New System.Drawing.Point(115, 0)
        Me.lblDateAddedValue.Name = "lblDateAddedValue"
        Me.lblDateAddedValue.Size = New System.Drawing.Size(224, 14)
        Me.lblDateAddedValue.TabIndex = 113
        Me.lblDateAddedValue.Text = "DateAdded"
        Me.lblDateAddedValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddedBy
        '
        Me.lblAddedBy.AutoEllipsis = True
        Me.lblAddedBy.AutoSize = True
        Me.lblAddedBy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAddedBy.HighlightBorder = False
        Me.lblAddedBy.Location = New System.Drawing.Point(3, 22)
        Me.lblAddedBy.Name = "lblAddedBy"
        Me.lblAddedBy.Size = New System.Drawing.Size(56, 13)
        Me.lblAddedBy.TabIndex = 114
        Me.lblAddedBy.Text = "Added By:"
        Me.lblAddedBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChangedBy
        '
        Me.lblChangedBy.AutoEllipsis = True
        Me.lblChangedBy.AutoSize = True
        Me.lblChangedBy.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChangedBy.HighlightBorder = False
        Me.lblChangedBy.Location = New System.Drawing.Point(3, 64)
        Me.lblChangedBy.Name = "lblChangedBy"
        Me.lblChangedBy.Size = New System.Drawing.Size(68, 13)
        Me.lblChangedBy.TabIndex = 118
        Me.lblChangedBy.Text = "Changed By:"
        Me.lblChangedBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddedByValue
        '
        Me.lblAddedByValue.AutoEllipsis = True
        Me.lblAddedByValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddedByValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAddedByValue.HighlightBorder = False
        Me.lblAddedByValue.Location = New System.Drawing.Point(115, 21)
        Me.lblAddedByValue.Name = "lblAddedByValue"
        Me.lblAddedByValue.Size = New System.Drawing.Size(224, 14)
        Me.lblAddedByValue.TabIndex = 115
        Me.lblAddedByValue.Text = "AddedBy"
        Me.lblAddedByValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateChangedValue
        '
        Me.lblDateChangedValue.AutoEllipsis = True
        Me.lblDateChangedValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateChangedValue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateChangedValue.HighlightBorder = False
        Me.lblDateChangedValue.Location = New System.Drawing.Point(115, 42)
        Me.lblDateChangedValue.Name = "lblDateChangedValue"
        Me.lblDateChangedValue.Size = New System.Drawing.Size(224, 14)
        Me.lblDateChangedValue.TabIndex = 117
        Me.lblDateChangedValue.Text = "DateChanged"
        Me.lblDateChangedValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateChanged
        '
        Me.lblDateChanged.AutoEllipsis = True
        Me.lblDateChanged.AutoSize = True
        Me.lblDateChanged.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateChanged.HighlightBorder = False
        Me.lblDateChanged.Location = New System.Drawing.Point(3, 43)
        Me.lblDateChanged.Name = "lblDateChanged"
        Me.lblDateChanged.Size = New System.Drawing.Size(79, 13)
        Me.lblDateChanged.TabIndex = 116
        Me.lblDateChanged.Text = "Date Changed:"
        Me.lblDateChanged.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(114, 6)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(216, 20)
        Me.txtName.TabIndex = 0
        Me.txtName.Tag = "UserName"
        '
        'lblName
        '
        Me.lblName.AutoEllipsis = True
        Me.lblName.HighlightBorder = False
        Me.lblName.Location = New System.Drawing.Point(4, 5)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(100, 20)
        Me.lblName.TabIndex = 81
        Me.lblName.Text = "Name:"
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEventProperties
        '
        Me.pnlEventProperties.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlEventProperties.Controls.Add(Me.pnlNonTemplateEventProperties)
        Me.pnlEventProperties.Controls.Add(Me.Label22)
        Me.pnlEventProperties.Controls.Add(Me.Label24)
        Me.pnlEventProperties.Controls.Add(Me.cboTemplate)
        Me.pnlEventProperties.Controls.Add(Me.lblTemplate)
        Me.pnlEventProperties.Location = New System.Drawing.Point(1, 1)
        Me.pnlEventProperties.Name = "pnlEventProperties"
        Me.pnlEventProperties.Size = New System.Drawing.Size(741, 485)
        Me.pnlEventProperties.TabIndex = 9
        '
        'pnlNonTemplateEventProperties
        '
        Me.pnlNonTemplateEventProperties.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.chkDisplayAuditTimesDefaultTimeZone)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.cboDefaultBuilding)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.cboDefaultReservationSourceID)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.Label1)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.Label13)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.Label12)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.timDefaultEndTime)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.chkEventCoordinator)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.timDefaultStartTime)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.chkSalesperson)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.cboDepartment)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.Label14)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.lblTimeZone)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.cboTimeZone)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.Label20)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.lblDefaultBuilding)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.txtDefaultEventName)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.cboDefaultStatus)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.Label19)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.Label17)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.Label18)
        Me.pnlNonTemplateEventProperties.Controls.Add(Me.cboDefaultEventType)
        Me.pnlNonTemplateEventProperties.Location = New System.Drawing.Point(0, 52)
        Me.pnlNonTemplateEventProperties.Name = "pnlNonTemplateEventProperties"
        Me.pnlNonTemplateEventProperties.Size = New System.Drawing.Size(740, 435)
        Me.pnlNonTemplateEventProperties.TabIndex = 1
        '
        'cboDefaultBuilding
        '
        Me.cboDefaultBuilding.Areas = Nothing
        Me.cboDefaultBuilding.Buildings = Nothing
        Me.cboDefaultBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.DisplayingAll
        Me.cboDefaultBuilding.CheckBoxes = False
        Me.cboDefaultBuilding.DataSource = Nothing
        Me.cboDefaultBuilding.DisplayMember = "Description"
        Me.cboDefaultBuilding.DroppedDown = False
        Me.cboDefaultBuilding.HideLabels = True
        Me.cboDefaultBuilding.Location = New System.Drawing.Point(123, 102)
        Me.cboDefaultBuilding.Name = "cboDefaultBuilding"
        Me.cboDefaultBuilding.SelectedBuildings = CType(resources.GetObject("cboDefaultBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboDefaultBuilding.SelectedIndex = -1
        Me.cboDefaultBuilding.SelectedItem = Nothing
        Me.cboDefaultBuilding.SelectedValue = -9999
        Me.cboDefaultBuilding.Size = New System.Drawing.Size(208, 21)
        Me.cboDefaultBuilding.TabIndex = 3
        Me.cboDefaultBuilding.ValueMember = "ID"
        Me.cboDefaultBuilding.Views = Nothing
        '
        'cboDefaultReservationSourceID
        '
        Me.cboDefaultReservationSourceID.DisplayMember = "Description"
        Me.cboDefaultReservationSourceID.InitialValueIsNothing = False
        Me.cboDefaultReservationSourceID.Location = New System.Drawing.Point(123, 237)
        Me.cboDefaultReservationSourceID.Name = "cboDefaultReservationSourceID"
        Me.cboDefaultReservationSourceID.PreventDropDown = False
        Me.cboDefaultReservationSourceID.SelectNothingFlag = False
        Me.cboDefaultReservationSourceID.Size = New System.Drawing.Size(208, 21)
        Me.cboDefaultReservationSourceID.TabIndex = 9
        Me.cboDefaultReservationSourceID.Tag = "DefaultReservationSourceID"
        Me.cboDefaultReservationSourceID.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 240)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(104, 13)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = "Reservation Source:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(21, 83)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(46, 13)
        Me.Label13.TabIndex = 106
        Me.Label13.Text = "Defaults"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.AutoSize = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(4, 4)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 13)
        Me.Label12.TabIndex = 93
        Me.Label12.Text = "Department:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timDefaultEndTime
        '
        Me.timDefaultEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timDefaultEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timDefaultEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.DefaultTime
        Me.timDefaultEndTime.Location = New System.Drawing.Point(227, 211)
        Me.timDefaultEndTime.LockTimeSelection = False
        Me.timDefaultEndTime.Name = "timDefaultEndTime"
        Me.timDefaultEndTime.Size = New System.Drawing.Size(88, 20)
        Me.timDefaultEndTime.TabIndex = 8
        Me.timDefaultEndTime.TimeFormat = "h:mm tt"
        Me.timDefaultEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timDefaultEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'chkEventCoordinator
        '
        Me.chkEventCoordinator.AutoEllipsis = True
        Me.chkEventCoordinator.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEventCoordinator.Location = New System.Drawing.Point(4, 28)
        Me.chkEventCoordinator.Name = "chkEventCoordinator"
        Me.chkEventCoordinator.Size = New System.Drawing.Size(133, 24)
        Me.chkEventCoordinator.TabIndex = 1
        Me.chkEventCoordinator.Tag = "EventCoordinator"
        Me.chkEventCoordinator.Text = "Event Coordinator:"
        '
        'timDefaultStartTime
        '
        Me.timDefaultStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timDefaultStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timDefaultStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.DefaultTime
        Me.timDefaultStartTime.Location = New System.Drawing.Point(123, 211)
        Me.timDefaultStartTime.LockTimeSelection = False
        Me.timDefaultStartTime.Name = "timDefaultStartTime"
        Me.timDefaultStartTime.Size = New System.Drawing.Size(88, 20)
        Me.timDefaultStartTime.TabIndex = 7
        Me.timDefaultStartTime.TimeFormat = "h:mm tt"
        Me.timDefaultStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timDefaultStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'chkSalesperson
        '
        Me.chkSalesperson.AutoEllipsis = True
        Me.chkSalesperson.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSalesperson.Location = New System.Drawing.Point(4, 52)
        Me.chkSalesperson.Name = "chkSalesperson"
        Me.chkSalesperson.Size = New System.Drawing.Size(133, 24)
        Me.chkSalesperson.TabIndex = 2
        Me.chkSalesperson.Tag = "Salesperson"
        Me.chkSalesperson.Text = "Salesperson:"
        '
        'cboDepartment
        '
        Me.cboDepartment.DisplayMember = "Description"
        Me.cboDepartment.InitialValueIsNothing = False
        Me.cboDepartment.Location = New System.Drawing.Point(123, 1)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.PreventDropDown = False
        Me.cboDepartment.SelectNothingFlag = False
        Me.cboDepartment.Size = New System.Drawing.Size(208, 21)
        Me.cboDepartment.TabIndex = 0
        Me.cboDepartment.Tag = "DepartmentID"
        Me.cboDepartment.ValueMember = "ID"
        '
        'Label14
        '
        Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoEllipsis = True
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(1, 90)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(740, 2)
        Me.Label14.TabIndex = 105
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTimeZone
        '
        Me.lblTimeZone.AutoEllipsis = True
        Me.lblTimeZone.AutoSize = True
        Me.lblTimeZone.HighlightBorder = False
        Me.lblTimeZone.Location = New System.Drawing.Point(4, 267)
        Me.lblTimeZone.Name = "lblTimeZone"
        Me.lblTimeZone.Size = New System.Drawing.Size(61, 13)
        Me.lblTimeZone.TabIndex = 112
        Me.lblTimeZone.Text = "Time Zone:"
        Me.lblTimeZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTimeZone
        '
        Me.cboTimeZone.DisplayMember = "Description"
        Me.cboTimeZone.InitialValueIsNothing = False
        Me.cboTimeZone.Location = New System.Drawing.Point(123, 264)
        Me.cboTimeZone.Name = "cboTimeZone"
        Me.cboTimeZone.PreventDropDown = False
        Me.cboTimeZone.SelectNothingFlag = False
        Me.cboTimeZone.Size = New System.Drawing.Size(208, 21)
        Me.cboTimeZone.TabIndex = 10
        Me.cboTimeZone.Tag = "TimeZoneID"
        Me.cboTimeZone.ValueMember = "ID"
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.AutoSize = True
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(4, 216)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 13)
        Me.Label20.TabIndex = 111
        Me.Label20.Text = "Event Time:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDefaultBuilding
        '
        Me.lblDefaultBuilding.AutoEllipsis = True
        Me.lblDefaultBuilding.HighlightBorder = False
        Me.lblDefaultBuilding.Location = New System.Drawing.Point(4, 102)
        Me.lblDefaultBuilding.Name = "lblDefaultBuilding"
        Me.lblDefaultBuilding.Size = New System.Drawing.Size(111, 18)
        Me.lblDefaultBuilding.TabIndex = 107
        Me.lblDefaultBuilding.Text = "Building:"
        Me.lblDefaultBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDefaultEventName
        '
        Me.txtDefaultEventName.Location = New System.Drawing.Point(123, 185)
        Me.txtDefaultEventName.Name = "txtDefaultEventName"
        Me.txtDefaultEventName.Size = New System.Drawing.Size(320, 20)
        Me.txtDefaultEventName.TabIndex = 6
        Me.txtDefaultEventName.Tag = "DefaultEventName"
        '
        'cboDefaultStatus
        '
        Me.cboDefaultStatus.DisplayMember = "Description"
        Me.cboDefaultStatus.InitialValueIsNothing = False
        Me.cboDefaultStatus.Location = New System.Drawing.Point(123, 130)
        Me.cboDefaultStatus.Name = "cboDefaultStatus"
        Me.cboDefaultStatus.PreventDropDown = False
        Me.cboDefaultStatus.SelectNothingFlag = False
        Me.cboDefaultStatus.Size = New System.Drawing.Size(208, 21)
        Me.cboDefaultStatus.TabIndex = 4
        Me.cboDefaultStatus.Tag = "DefaultStatusID"
        Me.cboDefaultStatus.ValueMember = "ID"
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.AutoSize = True
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(4, 188)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(69, 13)
        Me.Label19.TabIndex = 110
        Me.Label19.Text = "Event Name:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.AutoSize = True
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(4, 133)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(40, 13)
        Me.Label17.TabIndex = 108
        Me.Label17.Text = "Status:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.AutoSize = True
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(4, 161)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 13)
        Me.Label18.TabIndex = 109
        Me.Label18.Text = "Event Type:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDefaultEventType
        '
        Me.cboDefaultEventType.DisplayMember = "Description"
        Me.cboDefaultEventType.InitialValueIsNothing = False
        Me.cboDefaultEventType.Location = New System.Drawing.Point(123, 158)
        Me.cboDefaultEventType.Name = "cboDefaultEventType"
        Me.cboDefaultEventType.PreventDropDown = False
        Me.cboDefaultEventType.SelectNothingFlag = False
        Me.cboDefaultEventType.Size = New System.Drawing.Size(208, 21)
        Me.cboDefaultEventType.TabIndex = 5
        Me.cboDefaultEventType.Tag = "EventTypeID"
        Me.cboDefaultEventType.ValueMember = "ID"
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(21, 6)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(85, 13)
        Me.Label22.TabIndex = 114
        Me.Label22.Text = "Event Properties"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoEllipsis = True
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.HighlightBorder = False
        Me.Label24.Location = New System.Drawing.Point(1, 13)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(740, 2)
        Me.Label24.TabIndex = 113
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTemplate
        '
        Me.cboTemplate.DisplayMember = "Description"
        Me.cboTemplate.Enabled = False
        Me.cboTemplate.InitialValueIsNothing = False
        Me.cboTemplate.Location = New System.Drawing.Point(123, 25)
        Me.cboTemplate.Name = "cboTemplate"
        Me.cboTemplate.PreventDropDown = False
        Me.cboTemplate.SelectNothingFlag = False
        Me.cboTemplate.Size = New System.Drawing.Size(208, 21)
        Me.cboTemplate.TabIndex = 0
        Me.cboTemplate.Tag = "TemplateID"
        Me.cboTemplate.ValueMember = "ID"
        '
        'lblTemplate
        '
        Me.lblTemplate.AutoEllipsis = True
        Me.lblTemplate.AutoSize = True
        Me.lblTemplate.Enabled = False
        Me.lblTemplate.HighlightBorder = False
        Me.lblTemplate.Location = New System.Drawing.Point(4, 28)
        Me.lblTemplate.Name = "lblTemplate"
        Me.lblTemplate.Size = New System.Drawing.Size(54, 13)
        Me.lblTemplate.TabIndex = 95
        Me.lblTemplate.Text = "Template:"
        Me.lblTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlPicker
        '
        Me.pnlPicker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlPicker.Controls.Add(Me.pikPicker)
        Me.pnlPicker.Controls.Add(Me.lblPickerDescription)
        Me.pnlPicker.Controls.Add(Me.lblPicker)
        Me.pnlPicker.Controls.Add(Me.Label16)
        Me.pnlPicker.Location = New System.Drawing.Point(1, 1)
        Me.pnlPicker.Name = "pnlPicker"
        Me.pnlPicker.Size = New System.Drawing.Size(741, 485)
        Me.pnlPicker.TabIndex = 1
        '
        'pikPicker
        '
        Me.pikPicker.AllowAddAll = True
        Me.pikPicker.AllowRemoveAll = True
        Me.pikPicker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pikPicker.AvailableColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikPicker.AvailableIDColumn = -9999
        Me.pikPicker.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikPicker.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikPicker.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikPicker.FilterRemoveAll = "Selected <> 2"
        Me.pikPicker.FilterSelected = "Selected = 1"
        Me.pikPicker.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.Sites
        Me.pikPicker.Items = Nothing
        Me.pikPicker.Location = New System.Drawing.Point(4, 59)
        Me.pikPicker.LockSelection = False
        Me.pikPicker.Name = "pikPicker"
        Me.pikPicker.NonNumericIDColumn = False
        Me.pikPicker.PreSelectedHeaderText = Nothing
        Me.pikPicker.PreSelectedItemsSelectable = False
        Me.pikPicker.PreSelectedItemsUnselectableOnly = False
        Me.pikPicker.RoomFeatures = False
        Me.pikPicker.SelectedColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikPicker.SelectedHeaderText = "Selected"
        Me.pikPicker.SelectedIDColumn = -9999
        Me.pikPicker.SequenceSelectedItems = False
        Me.pikPicker.ShowInactive = False
        Me.pikPicker.Size = New System.Drawing.Size(733, 422)
        Me.pikPicker.TabIndex = 97
        '
        'lblPickerDescription
        '
        Me.lblPickerDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblPickerDescription.AutoEllipsis = True
        Me.lblPickerDescription.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPickerDescription.HighlightBorder = False
        Me.lblPickerDescription.Location = New System.Drawing.Point(3, 6)
        Me.lblPickerDescription.Name = "lblPickerDescription"
        Me.lblPickerDescription.Size = New System.Drawing.Size(734, 35)
        Me.lblPickerDescription.TabIndex = 96
        Me.lblPickerDescription.Text = "Description"
        Me.lblPickerDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPicker
        '
        Me.lblPicker.AutoEllipsis = True
        Me.lblPicker.AutoSize = True
        Me.lblPicker.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPicker.HighlightBorder = False
        Me.lblPicker.Location = New System.Drawing.Point(22, 41)
        Me.lblPicker.Name = "lblPicker"
        Me.lblPicker.Size = New System.Drawing.Size(37, 13)
        Me.lblPicker.TabIndex = 95
        Me.lblPicker.Text = "Picker"
        Me.lblPicker.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoEllipsis = True
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(2, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(740, 2)
        Me.Label16.TabIndex = 94
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAcademicProperties
        '
        Me.pnlAcademicProperties.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlAcademicProperties.Controls.Add(Me.lblAcademicUnit)
        Me.pnlAcademicProperties.Controls.Add(Me.cboAcademicUnit)
        Me.pnlAcademicProperties.Controls.Add(Me.Label25)
        Me.pnlAcademicProperties.Controls.Add(Me.Label28)
        Me.pnlAcademicProperties.Controls.Add(Me.lblAcademicDomain)
        Me.pnlAcademicProperties.Controls.Add(Me.cboDomain)
        Me.pnlAcademicProperties.Controls.Add(Me.cboAcademicTemplate)
        Me.pnlAcademicProperties.Controls.Add(Me.lblAcademicTemplate)
        Me.pnlAcademicProperties.Controls.Add(Me.cboAcademicType)
        Me.pnlAcademicProperties.Controls.Add(Me.Label31)
        Me.pnlAcademicProperties.Location = New System.Drawing.Point(1, 1)
        Me.pnlAcademicProperties.Name = "pnlAcademicProperties"
        Me.pnlAcademicProperties.Size = New System.Drawing.Size(741, 485)
        Me.pnlAcademicProperties.TabIndex = 10
        '
        'lblAcademicUnit
        '
        Me.lblAcademicUnit.AutoEllipsis = True
        Me.lblAcademicUnit.HighlightBorder = False
        Me.lblAcademicUnit.Location = New System.Drawing.Point(4, 84)
        Me.lblAcademicUnit.Name = "lblAcademicUnit"
        Me.lblAcademicUnit.Size = New System.Drawing.Size(111, 13)
        Me.lblAcademicUnit.TabIndex = 124
        Me.lblAcademicUnit.Text = "Unit:"
        Me.lblAcademicUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAcademicUnit
        '
        Me.cboAcademicUnit.DisplayMember = "Description"
        Me.cboAcademicUnit.InitialValueIsNothing = False
        Me.cboAcademicUnit.Location = New System.Drawing.Point(123, 79)
        Me.cboAcademicUnit.Name = "cboAcademicUnit"
        Me.cboAcademicUnit.PreventDropDown = False
        Me.cboAcademicUnit.SelectNothingFlag = False
        Me.cboAcademicUnit.Size = New System.Drawing.Size(208, 21)
        Me.cboAcademicUnit.TabIndex = 2
        Me.cboAcademicUnit.Tag = "AcademicUnitID"
        Me.cboAcademicUnit.ValueMember = "ID"
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label25.HighlightBorder = False
        Me.Label25.Location = New System.Drawing.Point(21, 6)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(104, 13)
        Me.Label25.TabIndex = 122
        Me.Label25.Text = "Academic Properties"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoEllipsis = True
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.HighlightBorder = False
        Me.Label28.Location = New System.Drawing.Point(1, 13)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(740, 2)
        Me.Label28.TabIndex = 121
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAcademicDomain
        '
        Me.lblAcademicDomain.AutoEllipsis = True
        Me.lblAcademicDomain.HighlightBorder = False
        Me.lblAcademicDomain.Location = New System.Drawing.Point(4, 57)
        Me.lblAcademicDomain.Name = "lblAcademicDomain"
        Me.lblAcademicDomain.Size = New System.Drawing.Size(113, 17)
        Me.lblAcademicDomain.TabIndex = 118
        Me.lblAcademicDomain.Text = "Domain:"
        Me.lblAcademicDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomain
        '
        Me.cboDomain.DisplayMember = "Description"
        Me.cboDomain.InitialValueIsNothing = False
        Me.cboDomain.Location = New System.Drawing.Point(123, 52)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(208, 21)
        Me.cboDomain.TabIndex = 1
        Me.cboDomain.Tag = "DomainID"
        Me.cboDomain.ValueMember = "ID"
        '
        'cboAcademicTemplate
        '
        Me.cboAcademicTemplate.DisplayMember = "Description"
        Me.cboAcademicTemplate.Enabled = False
        Me.cboAcademicTemplate.InitialValueIsNothing = False
        Me.cboAcademicTemplate.Location = New System.Drawing.Point(123, 106)
        Me.cboAcademicTemplate.Name = "cboAcademicTemplate"
        Me.cboAcademicTemplate.PreventDropDown = False
        Me.cboAcademicTemplate.SelectNothingFlag = False
        Me.cboAcademicTemplate.Size = New System.Drawing.Size(208, 21)
        Me.cboAcademicTemplate.TabIndex = 3
        Me.cboAcademicTemplate.Tag = "AcademicTemplateID"
        Me.cboAcademicTemplate.ValueMember = "ID"
        '
        'lblAcademicTemplate
        '
        Me.lblAcademicTemplate.AutoEllipsis = True
        Me.lblAcademicTemplate.AutoSize = True
        Me.lblAcademicTemplate.Enabled = False
        Me.lblAcademicTemplate.HighlightBorder = False
        Me.lblAcademicTemplate.Location = New System.Drawing.Point(4, 111)
        Me.lblAcademicTemplate.Name = "lblAcademicTemplate"
        Me.lblAcademicTemplate.Size = New System.Drawing.Size(54, 13)
        Me.lblAcademicTemplate.TabIndex = 120
        Me.lblAcademicTemplate.Text = "Template:"
        Me.lblAcademicTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAcademicType
        '
        Me.cboAcademicType.DisplayMember = "Description"
        Me.cboAcademicType.InitialValueIsNothing = False
        Me.cboAcademicType.Location = New System.Drawing.Point(123, 26)
        Me.cboAcademicType.Name = "cboAcademicType"
        Me.cboAcademicType.PreventDropDown = False
        Me.cboAcademicType.SelectNothingFlag = False
        Me.cboAcademicType.Size = New System.Drawing.Size(208, 21)
        Me.cboAcademicType.TabIndex = 0
        Me.cboAcademicType.Tag = "AcademicType"
        Me.cboAcademicType.ValueMember = "ID"
        '
        'Label31
        '
        Me.Label31.AutoEllipsis = True
        Me.Label31.AutoSize = True
        Me.Label31.HighlightBorder = False
        Me.Label31.Location = New System.Drawing.Point(4, 29)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(34, 13)
        Me.Label31.TabIndex = 119
        Me.Label31.Text = "Type:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoomPicker
        '
        Me.pnlRoomPicker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlRoomPicker.Controls.Add(Me.lblRoomPickerDescription)
        Me.pnlRoomPicker.Controls.Add(Me.rpRooms)
        Me.pnlRoomPicker.Location = New System.Drawing.Point(1, 1)
        Me.pnlRoomPicker.Name = "pnlRoomPicker"
        Me.pnlRoomPicker.Size = New System.Drawing.Size(741, 485)
        Me.pnlRoomPicker.TabIndex = 0
        '
        'lblRoomPickerDescription
        '
        Me.lblRoomPickerDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.lblRoomPickerDescription.AutoEllipsis = True
        Me.lblRoomPickerDescription.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRoomPickerDescription.HighlightBorder = False
        Me.lblRoomPickerDescription.Location = New System.Drawing.Point(3, 6)
        Me.lblRoomPickerDescription.Name = "lblRoomPickerDescription"
        Me.lblRoomPickerDescription.Size = New System.Drawing.Size(734, 35)
        Me.lblRoomPickerDescription.TabIndex = 97
        Me.lblRoomPickerDescription.Text = "Description"
        Me.lblRoomPickerDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rpRooms
        '
        Me.rpRooms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.rpRooms.DisplaySecondary = True
        Me.rpRooms.DomainID = 0
        Me.rpRooms.HideOverrideDescriptionRooms = False
        Me.rpRooms.IgnoreOverrideDescriptionCheck = False
        Me.rpRooms.Location = New System.Drawing.Point(0, 41)
        Me.rpRooms.LockSelection = False
        Me.rpRooms.Name = "rpRooms"
        Me.rpRooms.ParentID = 0
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.Global
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "View And Book"
        Me.rpRooms.SelectedText2 = "View Only"
        Me.rpRooms.ShowBuildingAll = True
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = True
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(741, 444)
        Me.rpRooms.TabIndex = 0
        '
        'lblSeparatorTreeV1
        '
        Me.lblSeparatorTreeV1.AutoEllipsis = True
        Me.lblSeparatorTreeV1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSeparatorTreeV1.HighlightBorder = False
        Me.lblSeparatorTreeV1.Location = New System.Drawing.Point(185, 0)
        Me.lblSeparatorTreeV1.Name = "lblSeparatorTreeV1"
        Me.lblSeparatorTreeV1.Size = New System.Drawing.Size(4, 487)
        Me.lblSeparatorTreeV1.TabIndex = 69
        Me.lblSeparatorTreeV1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'splNavigatorV
        '
        Me.splNavigatorV.BackColor = System.Drawing.SystemColors.ControlDark
        Me.splNavigatorV.Location = New System.Drawing.Point(180, 0)
        Me.splNavigatorV.MinExtra = 450
        Me.splNavigatorV.MinSize = 100
        Me.splNavigatorV.Name = "splNavigatorV"
        Me.splNavigatorV.Size = New System.Drawing.Size(5, 487)
        Me.splNavigatorV.TabIndex = 62
        Me.splNavigatorV.TabStop = False
        '
        'pnlNavigatorTree
        '
        Me.pnlNavigatorTree.Controls.Add(Me.treNavigator)
        Me.pnlNavigatorTree.Controls.Add(Me.lblSeparatorTreeV)
        Me.pnlNavigatorTree.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlNavigatorTree.Location = New System.Drawing.Point(0, 0)
        Me.pnlNavigatorTree.Name = "pnlNavigatorTree"
        Me.pnlNavigatorTree.Size = New System.Drawing.Size(180, 487)
        Me.pnlNavigatorTree.TabIndex = 0
        '
        'treNavigator
        '
        Me.treNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treNavigator.HideSelection = False
        Me.treNavigator.HotTracking = True
        Me.treNavigator.ImageIndex = 0
        Me.treNavigator.ImageList = Me.imgImages
        Me.treNavigator.ItemHeight = 18
        Me.treNavigator.Location = New System.Drawing.Point(0, 0)
        Me.treNavigator.Name = "treNavigator"
        TreeNode1.ImageIndex = 7
        TreeNode1.Name = "treEventCategories"
        TreeNode1.SelectedImageIndex = 7
        TreeNode1.Text = "Categories"
        TreeNode2.ImageIndex = 3
        TreeNode2.Name = "treEventProcesses"
        TreeNode2.SelectedImageIndex = 3
        TreeNode2.Text = "Processes"
        TreeNode3.ImageIndex = 8
        TreeNode3.Name = "treEventBuildingProcesses"
        TreeNode3.SelectedImageIndex = 8
        TreeNode3.Text = "Configure Buildings"
        TreeNode4.ImageIndex = 4
        TreeNode4.Name = "treEventRooms"
        TreeNode4.SelectedImageIndex = 4
        TreeNode4.Text = "Room Access"
        TreeNode5.ImageIndex = 5
        TreeNode5.Name = "treEventStatuses"
        TreeNode5.SelectedImageIndex = 5
        TreeNode5.Text = "Statuses"
        TreeNode6.ImageIndex = 6
        TreeNode6.Name = "treEventQueries"
        TreeNode6.SelectedImageIndex = 6
        TreeNode6.Text = "Queries"
        TreeNode7.ImageIndex = 1
        TreeNode7.Name = "treEvent"
        TreeNode7.SelectedImageIndex = 1
        TreeNode7.Text = "Event Properties"
        TreeNode8.ImageIndex = 3
        TreeNode8.Name = "treAcademicProcesses"
        TreeNode8.SelectedImageIndex = 3
        TreeNode8.Text = "Processes"
        TreeNode9.ImageIndex = 2
        TreeNode9.Name = "treCampus"
        TreeNode9.SelectedImageIndex = 2
        TreeNode9.Text = "Academic Properties"
        TreeNode10.ImageIndex = 0
        TreeNode10.Name = "treUser"
        TreeNode10.SelectedImageIndex = 0
        TreeNode10.Text = "User"
        Me.treNavigator.Nodes.AddRange(New System.Windows.Forms.TreeNode() {TreeNode10})
        Me.treNavigator.SelectedImageIndex = 0
        Me.treNavigator.Size = New System.Drawing.Size(176, 487)
        Me.treNavigator.TabIndex = 67
        '
        'imgImages
        '
        Me.imgImages.ImageStream = CType(resources.GetObject("imgImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imgImages.Images.SetKeyName(0, "contact16.gif")
        Me.imgImages.Images.SetKeyName(1, "calendar16.gif")
        Me.imgImages.Images.SetKeyName(2, "Option4-16.gif")
        Me.imgImages.Images.SetKeyName(3, "processes16.gif")
        Me.imgImages.Images.SetKeyName(4, "greenroom16.gif")
        Me.imgImages.Images.SetKeyName(5, "status16.gif")
        Me.imgImages.Images.SetKeyName(6, "queries16.gif")
        Me.imgImages.Images.SetKeyName(7, "categories16.gif")
        Me.imgImages.Images.SetKeyName(8, "buildings_icon_transp16.gif")
        '
        'lblSeparatorTreeV
        '
        Me.lblSeparatorTreeV.AutoEllipsis = True
        Me.lblSeparatorTreeV.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSeparatorTreeV.HighlightBorder = False
        Me.lblSeparatorTreeV.Location = New System.Drawing.Point(176, 0)
        Me.lblSeparatorTreeV.Name = "lblSeparatorTreeV"
        Me.lblSeparatorTreeV.Size = New System.Drawing.Size(4, 487)
        Me.lblSeparatorTreeV.TabIndex = 68
        Me.lblSeparatorTreeV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDisplayAuditTimesDefaultTimeZone
        '
        Me.chkDisplayAuditTimesDefaultTimeZone.AutoSize = True
        Me.chkDisplayAuditTimesDefaultTimeZone.Location = New System.Drawing.Point(337, 266)
        Me.chkDisplayAuditTimesDefaultTimeZone.Name = "chkDisplayAuditTimesDefaultTimeZone"
        Me.chkDisplayAuditTimesDefaultTimeZone.Size = New System.Drawing.Size(207, 17)
        Me.chkDisplayAuditTimesDefaultTimeZone.TabIndex = 11
        Me.chkDisplayAuditTimesDefaultTimeZone.Text = "Display Audit Times In This Time Zone"
        '
        'frmUserNavigatorEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(941, 526)
        Me.Controls.Add(Me.pnlNavigator)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(957, 560)
        Me.Name = "frmUserNavigatorEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "User"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.tabItem, 0)
        Me.Controls.SetChildIndex(Me.chkInactive, 0)
        Me.Controls.SetChildIndex(Me.mnuCheckSpelling, 0)
        Me.Controls.SetChildIndex(Me.pnlNavigator, 0)
        Me.pnlNavigator.ResumeLayout(False)
        Me.pnlNavigatorList.ResumeLayout(False)
        Me.pnlDescription.ResumeLayout(False)
        Me.pnlDescription.PerformLayout()
        Me.pnlUser.ResumeLayout(False)
        Me.pnlUser.PerformLayout()
        Me.pnlJobInformation.ResumeLayout(False)
        Me.pnlJobInformation.PerformLayout()
        Me.pnlAudit.ResumeLayout(False)
        Me.pnlAudit.PerformLayout()
        Me.pnlEventProperties.ResumeLayout(False)
        Me.pnlEventProperties.PerformLayout()
        Me.pnlNonTemplateEventProperties.ResumeLayout(False)
        Me.pnlNonTemplateEventProperties.PerformLayout()
        Me.pnlPicker.ResumeLayout(False)
        Me.pnlPicker.PerformLayout()
        Me.pnlAcademicProperties.ResumeLayout(False)
        Me.pnlAcademicProperties.PerformLayout()
        Me.pnlRoomPicker.ResumeLayout(False)
        Me.pnlNavigatorTree.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
