<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGroupReassign
#Region " Windows Form Designer generated code "

	Inherits TELLERA.Common.BaseObjects.GenericForm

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

	Friend WithEvents pnlGroup As System.Windows.Forms.Panel
	Friend WithEvents lblGroupContact As TELLERA.Common.Controls.Label
	Friend WithEvents lblFirstContact As TELLERA.Common.Controls.Label
	Friend WithEvents cboFirstContact As TELLERA.Common.Controls.ComboBox
	Friend WithEvents lblSecondContact As TELLERA.Common.Controls.Label
	Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
	Friend WithEvents pnlFirstContactInfo As System.Windows.Forms.Panel
	Friend WithEvents txtFirstContactEmail As System.Windows.Forms.TextBox
	Friend WithEvents Label37 As TELLERA.Common.Controls.Label
	Friend WithEvents txtFirstContactFax As System.Windows.Forms.TextBox
	Friend WithEvents lblFirstContactFax As TELLERA.Common.Controls.Label
	Friend WithEvents txtFirstContactPhone As System.Windows.Forms.TextBox
	Friend WithEvents Label35 As TELLERA.Common.Controls.Label
	Friend WithEvents Label29 As TELLERA.Common.Controls.Label
	Friend WithEvents txtGroup As System.Windows.Forms.TextBox
	Friend WithEvents txtSecondContactTemp As System.Windows.Forms.TextBox
	Friend WithEvents btnGroupSearch As TELLERA.Common.Controls.SearchButton
	Friend WithEvents lblSecondContactTemp As TELLERA.Common.Controls.Label
	Friend WithEvents cboGroup As TELLERA.Common.Controls.ComboBox
	Friend WithEvents cboSecondContact As TELLERA.Common.Controls.ComboBox
	Friend WithEvents txtFirstContactTemp As System.Windows.Forms.TextBox
	Friend WithEvents lblFirstContactTemp As TELLERA.Common.Controls.Label
	Friend WithEvents pnlSecondContactInfo As System.Windows.Forms.Panel
	Friend WithEvents txtSecondContactEmail As System.Windows.Forms.TextBox
	Friend WithEvents Label38 As TELLERA.Common.Controls.Label
	Friend WithEvents txtSecondContactFax As System.Windows.Forms.TextBox
	Friend WithEvents Label39 As TELLERA.Common.Controls.Label
	Friend WithEvents txtSecondContactPhone As System.Windows.Forms.TextBox
	Friend WithEvents Label40 As TELLERA.Common.Controls.Label
	Friend WithEvents Label1 As TELLERA.Common.Controls.Label
	Friend WithEvents btnOK As TELLERA.Common.Controls.Button
	Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
	Friend WithEvents btnResetWebUser As TELLERA.Common.Controls.Button
	Friend WithEvents btnSearchWebUser As TELLERA.Common.Controls.SearchButton
	Friend WithEvents txtWebUser As System.Windows.Forms.TextBox
	Friend WithEvents lblWebUser As TELLERA.Common.Controls.Label
	Friend WithEvents pnlWebUser As System.Windows.Forms.Panel

	'Required by the Windows Form Designer
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGroupReassign))
		Me.pnlGroup = New System.Windows.Forms.Panel
		Me.pnlWebUser = New System.Windows.Forms.Panel
		Me.txtWebUser = New System.Windows.Forms.TextBox
		Me.btnResetWebUser = New TELLERA.Common.Controls.Button
		Me.lblWebUser = New TELLERA.Common.Controls.Label
		Me.btnSearchWebUser = New TELLERA.Common.Controls.SearchButton(Me.components)
		Me.lblGroupContact = New TELLERA.Common.Controls.Label
		Me.lblFirstContact = New TELLERA.Common.Controls.Label
		Me.cboFirstContact = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.lblSecondContact = New TELLERA.Common.Controls.Label
		Me.lblGroup = New TELLERA.Common.Controls.Label
		Me.pnlFirstContactInfo = New System.Windows.Forms.Panel
		Me.txtFirstContactEmail = New System.Windows.Forms.TextBox
		Me.Label37 = New TELLERA.Common.Controls.Label
		Me.txtFirstContactFax = New System.Windows.Forms.TextBox
		Me.lblFirstContactFax = New TELLERA.Common.Controls.Label
		Me.txtFirstContactPhone = New System.Windows.Forms.TextBox
		Me.Label35 = New TELLERA.Common.Controls.Label
		Me.Label29 = New TELLERA.Common.Controls.Label
		Me.txtGroup = New System.Windows.Forms.TextBox
		Me.txtSecondContactTemp = New System.Windows.Forms.TextBox
		Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
		Me.lblSecondContactTemp = New TELLERA.Common.Controls.Label
		Me.cboGroup = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.cboSecondContact = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.txtFirstContactTemp = New System.Windows.Forms.TextBox
		Me.lblFirstContactTemp = New TELLERA.Common.Controls.Label
		Me.pnlSecondContactInfo = New System.Windows.Forms.Panel
		Me.txtSecondContactEmail = New System.Windows.Forms.TextBox
		Me.Label38 = New TELLERA.Common.Controls.Label
		Me.txtSecondContactFax = New System.Windows.Forms.TextBox
		Me.Label39 = New TELLERA.Common.Controls.Label
		Me.txtSecondContactPhone = New System.Windows.Forms.TextBox
		Me.Label40 = New TELLERA.Common.Controls.Label
		Me.Label1 = New TELLERA.Common.Controls.Label
		Me.btnOK = New TELLERA.Common.Controls.Button
		Me.btnCancel = New TELLERA.Common.Controls.Button
		Me.pnlGroup.SuspendLayout()
		Me.pnlWebUser.SuspendLayout()
		Me.pnlFirstContactInfo.SuspendLayout()
		Me.pnlSecondContactInfo.SuspendLayout()
		Me.SuspendLayout()
		'
		'pnlGroup
		'
		Me.pnlGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
					Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlGroup.Controls.Add(Me.pnlWebUser)
		Me.pnlGroup.Controls.Add(Me.lblGroupContact)
		Me.pnlGroup.Controls.Add(Me.lblFirstContact)
		Me.pnlGroup.Controls.Add(Me.cboFirstContact)
		Me.pnlGroup.Controls.Add(Me.lblSecondContact)
		Me.pnlGroup.Controls.Add(Me.lblGroup)
		Me.pnlGroup.Controls.Add(Me.pnlFirstContactInfo)
		Me.pnlGroup.Controls.Add(Me.Label29)
		Me.pnlGroup.Controls.Add(Me.txtGroup)
		Me.pnlGroup.Controls.Add(Me.txtSecondContactTemp)
		Me.pnlGroup.Controls.Add(Me.btnGroupSearch)
		Me.pnlGroup.Controls.Add(Me.lblSecondContactTemp)
		Me.pnlGroup.Controls.Add(Me.cboGroup)
		Me.pnlGroup.Controls.Add(Me.cboSecondContact)
		Me.pnlGroup.Controls.Add(Me.txtFirstContactTemp)
		Me.pnlGroup.Controls.Add(Me.lblFirstContactTemp)
		Me.pnlGroup.Controls.Add(Me.pnlSecondContactInfo)
		Me.pnlGroup.Location = New System.Drawing.Point(3, 2)
		Me.pnlGroup.Name = "pnlGroup"
		Me.pnlGroup.Size = New System.Drawing.Size(737, 237)
		Me.pnlGroup.TabIndex = 0
		'
		'pnlWebUser
		'
		Me.pnlWebUser.Controls.Add(Me.txtWebUser)
		Me.pnlWebUser.Controls.Add(Me.btnResetWebUser)
		Me.pnlWebUser.Controls.Add(Me.lblWebUser)
		Me.pnlWebUser.Controls.Add(Me.btnSearchWebUser)
		Me.pnlWebUser.Location = New System.Drawing.Point(1, 166)
		Me.pnlWebUser.Name = "pnlWebUser"
		Me.pnlWebUser.Size = New System.Drawing.Size(735, 27)
		Me.pnlWebUser.TabIndex = 8
		'
		'txtWebUser
		'
		Me.txtWebUser.Location = New System.Drawing.Point(115, 3)
		Me.txtWebUser.Name = "txtWebUser"
		Me.txtWebUser.ReadOnly = True
		Me.txtWebUser.Size = New System.Drawing.Size(196, 20)
		Me.txtWebUser.TabIndex = 0
		Me.txtWebUser.TabStop = False
		Me.txtWebUser.Tag = ""
		'
		'btnResetWebUser
		'
		Me.btnResetWebUser.AutoEllipsis = True
		Me.btnResetWebUser.Location = New System.Drawing.Point(343, 1)
		Me.btnResetWebUser.Name = "btnResetWebUser"
		Me.btnResetWebUser.Size = New System.Drawing.Size(48, 22)
		Me.btnResetWebUser.TabIndex = 2
		Me.btnResetWebUser.Text = "&Reset"
		'
		'lblWebUser
		'
		Me.lblWebUser.AutoEllipsis = True
		Me.lblWebUser.HighlightBorder = False
		Me.lblWebUser.Location = New System.Drawing.Point(3, 1)
		Me.lblWebUser.Name = "lblWebUser"
		Me.lblWebUser.Size = New System.Drawing.Size(108, 20)
		Me.lblWebUser.TabIndex = 128
		Me.lblWebUser.Text = "Everyday User:"
		Me.lblWebUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnSearchWebUser
		'
		Me.btnSearchWebUser.ForeColor = System.Drawing.SystemColors.Control
		Me.btnSearchWebUser.Image = CType(resources.GetObject("btnSearchWebUser.Image"), System.Drawing.Image)
		Me.btnSearchWebUser.Location = New System.Drawing.Point(315, 1)
		Me.btnSearchWebUser.Name = "btnSearchWebUser"
		Me.btnSearchWebUser.Size = New System.Drawing.Size(24, 22)
		Me.btnSearchWebUser.TabIndex = 1
		Me.btnSearchWebUser.Tag = "WebUserID"
		'
		'lblGroupContact
		'
		Me.lblGroupContact.AutoEllipsis = True
		Me.lblGroupContact.AutoSize = True
		Me.lblGroupContact.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.lblGroupContact.HighlightBorder = False
		Me.lblGroupContact.Location = New System.Drawing.Point(24, 5)
		Me.lblGroupContact.Name = "lblGroupContact"
		Me.lblGroupContact.Size = New System.Drawing.Size(78, 13)
		Me.lblGroupContact.TabIndex = 101
		Me.lblGroupContact.Text = "Group/Contact"
		Me.lblGroupContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblFirstContact
		'
		Me.lblFirstContact.AutoEllipsis = True
		Me.lblFirstContact.Enabled = False
		Me.lblFirstContact.HighlightBorder = False
		Me.lblFirstContact.Location = New System.Drawing.Point(4, 56)
		Me.lblFirstContact.Name = "lblFirstContact"
		Me.lblFirstContact.Size = New System.Drawing.Size(108, 20)
		Me.lblFirstContact.TabIndex = 103
		Me.lblFirstContact.Text = "1st Contact:"
		Me.lblFirstContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboFirstContact
		'
		Me.cboFirstContact.DisplayMember = "Description"
		Me.cboFirstContact.Enabled = False
		Me.cboFirstContact.InitialValueIsNothing = False
		Me.cboFirstContact.Location = New System.Drawing.Point(116, 56)
		Me.cboFirstContact.Name = "cboFirstContact"
		Me.cboFirstContact.PreventDropDown = False
		Me.cboFirstContact.SelectNothingFlag = False
		Me.cboFirstContact.Size = New System.Drawing.Size(196, 21)
		Me.cboFirstContact.TabIndex = 2
		Me.cboFirstContact.Tag = "ContactID"
		Me.cboFirstContact.ValueMember = "ID"
		'
		'lblSecondContact
		'
		Me.lblSecondContact.AutoEllipsis = True
		Me.lblSecondContact.Enabled = False
		Me.lblSecondContact.HighlightBorder = False
		Me.lblSecondContact.Location = New System.Drawing.Point(4, 112)
		Me.lblSecondContact.Name = "lblSecondContact"
		Me.lblSecondContact.Size = New System.Drawing.Size(108, 20)
		Me.lblSecondContact.TabIndex = 105
		Me.lblSecondContact.Text = "2nd Contact:"
		Me.lblSecondContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblGroup
		'
		Me.lblGroup.AutoEllipsis = True
		Me.lblGroup.HighlightBorder = False
		Me.lblGroup.Location = New System.Drawing.Point(4, 24)
		Me.lblGroup.Name = "lblGroup"
		Me.lblGroup.Size = New System.Drawing.Size(108, 20)
		Me.lblGroup.TabIndex = 102
		Me.lblGroup.Text = "Group:"
		Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'pnlFirstContactInfo
		'
		Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactEmail)
		Me.pnlFirstContactInfo.Controls.Add(Me.Label37)
		Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactFax)
		Me.pnlFirstContactInfo.Controls.Add(Me.lblFirstContactFax)
		Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactPhone)
		Me.pnlFirstContactInfo.Controls.Add(Me.Label35)
		Me.pnlFirstContactInfo.Enabled = False
		Me.pnlFirstContactInfo.Location = New System.Drawing.Point(348, 52)
		Me.pnlFirstContactInfo.Name = "pnlFirstContactInfo"
		Me.pnlFirstContactInfo.Size = New System.Drawing.Size(388, 52)
		Me.pnlFirstContactInfo.TabIndex = 4
		'
		'txtFirstContactEmail
		'
		Me.txtFirstContactEmail.Location = New System.Drawing.Point(96, 27)
		Me.txtFirstContactEmail.Name = "txtFirstContactEmail"
		Me.txtFirstContactEmail.Size = New System.Drawing.Size(284, 20)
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
		Me.txtFirstContactFax.Location = New System.Drawing.Point(272, 3)
		Me.txtFirstContactFax.Name = "txtFirstContactFax"
		Me.txtFirstContactFax.Size = New System.Drawing.Size(108, 20)
		Me.txtFirstContactFax.TabIndex = 1
		Me.txtFirstContactFax.Tag = "Fax"
		'
		'lblFirstContactFax
		'
		Me.lblFirstContactFax.AutoEllipsis = True
		Me.lblFirstContactFax.HighlightBorder = False
		Me.lblFirstContactFax.Location = New System.Drawing.Point(216, 3)
		Me.lblFirstContactFax.Name = "lblFirstContactFax"
		Me.lblFirstContactFax.Size = New System.Drawing.Size(56, 20)
		Me.lblFirstContactFax.TabIndex = 59
		Me.lblFirstContactFax.Text = "Fax:"
		Me.lblFirstContactFax.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtFirstContactPhone
		'
		Me.txtFirstContactPhone.Location = New System.Drawing.Point(96, 3)
		Me.txtFirstContactPhone.Name = "txtFirstContactPhone"
		Me.txtFirstContactPhone.Size = New System.Drawing.Size(108, 20)
		Me.txtFirstContactPhone.TabIndex = 0
		Me.txtFirstContactPhone.Tag = "Phone"
		'
		'Label35
		'
		Me.Label35.AutoEllipsis = True
		Me.Label35.HighlightBorder = False
		Me.Label35.Location = New System.Drawing.Point(2, 3)
		Me.Label35.Name = "Label35"
		Me.Label35.Size = New System.Drawing.Size(88, 20)
		Me.Label35.TabIndex = 58
		Me.Label35.Text = "Phone:"
		Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label29
		'
		Me.Label29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label29.AutoEllipsis = True
		Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label29.HighlightBorder = False
		Me.Label29.Location = New System.Drawing.Point(4, 12)
		Me.Label29.Name = "Label29"
		Me.Label29.Size = New System.Drawing.Size(729, 2)
		Me.Label29.TabIndex = 100
		Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtGroup
		'
		Me.txtGroup.Location = New System.Drawing.Point(116, 24)
		Me.txtGroup.Name = "txtGroup"
		Me.txtGroup.ReadOnly = True
		Me.txtGroup.Size = New System.Drawing.Size(196, 20)
		Me.txtGroup.TabIndex = 0
		'
		'txtSecondContactTemp
		'
		Me.txtSecondContactTemp.Enabled = False
		Me.txtSecondContactTemp.Location = New System.Drawing.Point(116, 136)
		Me.txtSecondContactTemp.Name = "txtSecondContactTemp"
		Me.txtSecondContactTemp.Size = New System.Drawing.Size(196, 20)
		Me.txtSecondContactTemp.TabIndex = 6
		Me.txtSecondContactTemp.Tag = "AltTempContact"
		'
		'btnGroupSearch
		'
		Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
		Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
		Me.btnGroupSearch.Location = New System.Drawing.Point(316, 24)
		Me.btnGroupSearch.Name = "btnGroupSearch"
		Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
		Me.btnGroupSearch.TabIndex = 1
		'
		'lblSecondContactTemp
		'
		Me.lblSecondContactTemp.AutoEllipsis = True
		Me.lblSecondContactTemp.Enabled = False
		Me.lblSecondContactTemp.HighlightBorder = False
		Me.lblSecondContactTemp.Location = New System.Drawing.Point(4, 136)
		Me.lblSecondContactTemp.Name = "lblSecondContactTemp"
		Me.lblSecondContactTemp.Size = New System.Drawing.Size(108, 20)
		Me.lblSecondContactTemp.TabIndex = 106
		Me.lblSecondContactTemp.Text = "Temp Contact:"
		Me.lblSecondContactTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboGroup
		'
		Me.cboGroup.DisplayMember = "Description"
		Me.cboGroup.InitialValueIsNothing = False
		Me.cboGroup.Location = New System.Drawing.Point(116, 24)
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
		Me.cboSecondContact.Enabled = False
		Me.cboSecondContact.InitialValueIsNothing = False
		Me.cboSecondContact.Location = New System.Drawing.Point(116, 112)
		Me.cboSecondContact.Name = "cboSecondContact"
		Me.cboSecondContact.PreventDropDown = False
		Me.cboSecondContact.SelectNothingFlag = False
		Me.cboSecondContact.Size = New System.Drawing.Size(196, 21)
		Me.cboSecondContact.TabIndex = 5
		Me.cboSecondContact.Tag = "AltContactID"
		Me.cboSecondContact.ValueMember = "ID"
		'
		'txtFirstContactTemp
		'
		Me.txtFirstContactTemp.Enabled = False
		Me.txtFirstContactTemp.Location = New System.Drawing.Point(116, 80)
		Me.txtFirstContactTemp.Name = "txtFirstContactTemp"
		Me.txtFirstContactTemp.Size = New System.Drawing.Size(196, 20)
		Me.txtFirstContactTemp.TabIndex = 3
		Me.txtFirstContactTemp.Tag = "TempContact"
		'
		'lblFirstContactTemp
		'
		Me.lblFirstContactTemp.AutoEllipsis = True
		Me.lblFirstContactTemp.Enabled = False
		Me.lblFirstContactTemp.HighlightBorder = False
		Me.lblFirstContactTemp.Location = New System.Drawing.Point(4, 80)
		Me.lblFirstContactTemp.Name = "lblFirstContactTemp"
		Me.lblFirstContactTemp.Size = New System.Drawing.Size(108, 20)
		Me.lblFirstContactTemp.TabIndex = 104
		Me.lblFirstContactTemp.Text = "Temp Contact:"
		Me.lblFirstContactTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'pnlSecondContactInfo
		'
		Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactEmail)
		Me.pnlSecondContactInfo.Controls.Add(Me.Label38)
		Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactFax)
		Me.pnlSecondContactInfo.Controls.Add(Me.Label39)
		Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactPhone)
		Me.pnlSecondContactInfo.Controls.Add(Me.Label40)
		Me.pnlSecondContactInfo.Enabled = False
		Me.pnlSecondContactInfo.Location = New System.Drawing.Point(348, 108)
		Me.pnlSecondContactInfo.Name = "pnlSecondContactInfo"
		Me.pnlSecondContactInfo.Size = New System.Drawing.Size(388, 52)
		Me.pnlSecondContactInfo.TabIndex = 7
		'
		'txtSecondContactEmail
		'
		Me.txtSecondContactEmail.Location = New System.Drawing.Point(96, 27)
		Me.txtSecondContactEmail.Name = "txtSecondContactEmail"
		Me.txtSecondContactEmail.Size = New System.Drawing.Size(284, 20)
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
		Me.txtSecondContactFax.Location = New System.Drawing.Point(272, 3)
		Me.txtSecondContactFax.Name = "txtSecondContactFax"
		Me.txtSecondContactFax.Size = New System.Drawing.Size(108, 20)
		Me.txtSecondContactFax.TabIndex = 1
		Me.txtSecondContactFax.Tag = "AltFax"
		'
		'Label39
		'
		Me.Label39.AutoEllipsis = True
		Me.Label39.HighlightBorder = False
		Me.Label39.Location = New System.Drawing.Point(216, 3)
		Me.Label39.Name = "Label39"
		Me.Label39.Size = New System.Drawing.Size(56, 20)
		Me.Label39.TabIndex = 70
		Me.Label39.Text = "Fax:"
		Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtSecondContactPhone
		'
		Me.txtSecondContactPhone.Location = New System.Drawing.Point(96, 3)
		Me.txtSecondContactPhone.Name = "txtSecondContactPhone"
		Me.txtSecondContactPhone.Size = New System.Drawing.Size(108, 20)
		Me.txtSecondContactPhone.TabIndex = 0
		Me.txtSecondContactPhone.Tag = "AltPhone"
		'
		'Label40
		'
		Me.Label40.AutoEllipsis = True
		Me.Label40.HighlightBorder = False
		Me.Label40.Location = New System.Drawing.Point(2, 3)
		Me.Label40.Name = "Label40"
		Me.Label40.Size = New System.Drawing.Size(88, 20)
		Me.Label40.TabIndex = 69
		Me.Label40.Text = "Phone:"
		Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label1
		'
		Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
					Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.Label1.AutoEllipsis = True
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.HighlightBorder = False
		Me.Label1.Location = New System.Drawing.Point(4, 242)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(738, 2)
		Me.Label1.TabIndex = 7
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnOK
		'
		Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnOK.AutoEllipsis = True
		Me.btnOK.Location = New System.Drawing.Point(586, 247)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(75, 23)
		Me.btnOK.TabIndex = 1
		Me.btnOK.Text = "&OK"
		Me.btnOK.UseVisualStyleBackColor = True
		'
		'btnCancel
		'
		Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnCancel.AutoEllipsis = True
		Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
		Me.btnCancel.Location = New System.Drawing.Point(667, 247)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(75, 23)
		Me.btnCancel.TabIndex = 2
		Me.btnCancel.Text = "&Cancel"
		Me.btnCancel.UseVisualStyleBackColor = True
		'
		'frmGroupReassign
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.CancelButton = Me.btnCancel
		Me.ClientSize = New System.Drawing.Size(744, 273)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.pnlGroup)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.Name = "frmGroupReassign"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.Text = "Reassign Group/Contact On Reservations"
		Me.pnlGroup.ResumeLayout(False)
		Me.pnlGroup.PerformLayout()
		Me.pnlWebUser.ResumeLayout(False)
		Me.pnlWebUser.PerformLayout()
		Me.pnlFirstContactInfo.ResumeLayout(False)
		Me.pnlFirstContactInfo.PerformLayout()
		Me.pnlSecondContactInfo.ResumeLayout(False)
		Me.pnlSecondContactInfo.PerformLayout()
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
