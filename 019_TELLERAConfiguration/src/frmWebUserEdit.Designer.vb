Partial Class frmWebUserEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region " Windows Form Designer generated code "

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents tabGroups As System.Windows.Forms.TabPage
    Friend WithEvents tabDelegates As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents txtExternalReference As System.Windows.Forms.TextBox
    Friend WithEvents cboGroupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents btnGroupsRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupsAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents dgvGroupsSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvGroupsAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTemplate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents cboSecurityStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboSearchBy As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label18 As TELLERA.Common.Controls.Label
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents btnDelegatesRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnDelegatesAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents dgvDelegatesSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvDelegatesAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnGroupDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents txtGroupSearch As System.Windows.Forms.TextBox
    Friend WithEvents btnDelegateDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents txtDelegateSearch As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblExternalReference As TELLERA.Common.Controls.Label
    Friend WithEvents lblGroupType As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtCustomPAMPath As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNetworkID As System.Windows.Forms.TextBox
    Friend WithEvents tabUDFs As System.Windows.Forms.TabPage
    Friend WithEvents dgvUDFs As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabTemplates As System.Windows.Forms.TabPage
    Friend WithEvents pikTemplates As TELLERA.Common.Controls.Picker
    Friend WithEvents lblTimeZone As TELLERA.Common.Controls.Label
    Friend WithEvents cboTimeZone As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkEmailOptOut As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents splGroups As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents splDelegates As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents chkValidated As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnResetTwoFactorAuth As TELLERA.Common.Controls.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebUserEdit))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.btnResetTwoFactorAuth = New TELLERA.Common.Controls.Button
        Me.chkValidated = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkEmailOptOut = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblTimeZone = New TELLERA.Common.Controls.Label
        Me.cboTimeZone = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.Label12 = New TELLERA.Common.Controls.Label
        Me.cboSecurityStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtNetworkID = New System.Windows.Forms.TextBox
        Me.cboTemplate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label14 = New TELLERA.Common.Controls.Label
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.txtCustomPAMPath = New System.Windows.Forms.TextBox
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblExternalReference = New TELLERA.Common.Controls.Label
        Me.txtExternalReference = New System.Windows.Forms.TextBox
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.txtEmailAddress = New System.Windows.Forms.TextBox
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.txtUserName = New System.Windows.Forms.TextBox
        Me.tabGroups = New System.Windows.Forms.TabPage
        Me.splGroups = New System.Windows.Forms.SplitContainer
        Me.dgvGroupsAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvGroupsSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnGroupsAddSelected = New TELLERA.Common.Controls.Button
        Me.btnGroupsRemoveSelected = New TELLERA.Common.Controls.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtGroupSearch = New System.Windows.Forms.TextBox
        Me.Label11 = New TELLERA.Common.Controls.Label
        Me.btnGroupDisplay = New TELLERA.Common.Controls.Button
        Me.lblGroupType = New TELLERA.Common.Controls.Label
        Me.cboGroupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtDelegateSearch = New System.Windows.Forms.TextBox
        Me.tabDelegates = New System.Windows.Forms.TabPage
        Me.splDelegates = New System.Windows.Forms.SplitContainer
        Me.dgvDelegatesAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvDelegatesSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnDelegatesAddSelected = New TELLERA.Common.Controls.Button
        Me.btnDelegatesRemoveSelected = New TELLERA.Common.Controls.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cboSearchBy = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label19 = New TELLERA.Common.Controls.Label
        Me.btnDelegateDisplay = New TELLERA.Common.Controls.Button
        Me.Label18 = New TELLERA.Common.Controls.Label
        Me.tabUDFs = New System.Windows.Forms.TabPage
        Me.dgvUDFs = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabTemplates = New System.Windows.Forms.TabPage
        Me.pikTemplates = New TELLERA.Common.Controls.Picker
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabGroups.SuspendLayout()
        CType(Me.splGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splGroups.Panel1.SuspendLayout()
        Me.splGroups.Panel2.SuspendLayout()
        Me.splGroups.SuspendLayout()
        CType(Me.dgvGroupsAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvGroupsSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tabDelegates.SuspendLayout()
        CType(Me.splDelegates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splDelegates.Panel1.SuspendLayout()
        Me.splDelegates.Panel2.SuspendLayout()
        Me.splDelegates.SuspendLayout()
        CType(Me.dgvDelegatesAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDelegatesSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tabUDFs.SuspendLayout()
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTemplates.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabTemplates)
        Me.tabItem.Controls.Add(Me.tabGroups)
        Me.tabItem.Controls.Add(Me.tabDelegates)
        Me.tabItem.Controls.Add(Me.tabUDFs)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(566, 463)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(499, 479)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(416, 479)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(672, 391)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 479)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(344, 479)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.btnResetTwoFactorAuth)
        Me.tabDescription.Controls.Add(Me.chkValidated)
        Me.tabDescription.Controls.Add(Me.chkEmailOptOut)
        Me.tabDescription.Controls.Add(Me.lblTimeZone)
        Me.tabDescription.Controls.Add(Me.cboTimeZone)
        Me.tabDescription.Controls.Add(Me.Label7)
        Me.tabDescription.Controls.Add(Me.Label12)
        Me.tabDescription.Controls.Add(Me.cboSecurityStatus)
        Me.tabDescription.Controls.Add(Me.txtNetworkID)
        Me.tabDescription.Controls.Add(Me.cboTemplate)
        Me.tabDescription.Controls.Add(Me.Label14)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.txtCustomPAMPath)
        Me.tabDescription.Controls.Add(Me.txtNotes)
        Me.tabDescription.Controls.Add(Me.lblExternalReference)
        Me.tabDescription.Controls.Add(Me.txtExternalReference)
        Me.tabDescription.Controls.Add(Me.Label6)
        Me.tabDescription.Controls.Add(Me.txtFax)
        Me.tabDescription.Controls.Add(Me.Label5)
        Me.tabDescription.Controls.Add(Me.txtPhone)
        Me.tabDescription.Controls.Add(Me.Label4)
        Me.tabDescription.Controls.Add(Me.txtEmailAddress)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.txtPassword)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtUserName)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(558, 437)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Everyday User"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'btnResetTwoFactorAuth
        '
        Me.btnResetTwoFactorAuth.AutoEllipsis = True
        Me.btnResetTwoFactorAuth.Location = New System.Drawing.Point(7, 378)
        Me.btnResetTwoFactorAuth.Name = "btnResetTwoFactorAuth"
        Me.btnResetTwoFactorAuth.Size = New System.Drawing.Size(179, 23)
        Me.btnResetTwoFactorAuth.TabIndex = 43
        Me.btnResetTwoFactorAuth.Text = "Reset Two-Factor Authentication"
        Me.btnResetTwoFactorAuth.UseVisualStyleBackColor = True
        Me.btnResetTwoFactorAuth.Visible = False
        '
        'chkValidated
        '
        Me.chkValidated.AutoEllipsis = True
        Me.chkValidated.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkValidated.Location = New System.Drawing.Point(7, 352)
        Me.chkValidated.Name = "chkValidated"
        Me.chkValidated.Size = New System.Drawing.Size(136, 24)
        Me.chkValidated.TabIndex = 42
        Me.chkValidated.Text = "Validated:"
        Me.chkValidated.UseVisualStyleBackColor = True
        '
        'chkEmailOptOut
        '
        Me.chkEmailOptOut.AutoEllipsis = True
        Me.chkEmailOptOut.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmailOptOut.Location = New System.Drawing.Point(7, 244)
        Me.chkEmailOptOut.Name = "chkEmailOptOut"
        Me.chkEmailOptOut.Size = New System.Drawing.Size(136, 24)
        Me.chkEmailOptOut.TabIndex = 8
        Me.chkEmailOptOut.Text = "Email Opt Out:"
        Me.chkEmailOptOut.UseVisualStyleBackColor = True
        '
        'lblTimeZone
        '
        Me.lblTimeZone.AutoEllipsis = True
        Me.lblTimeZone.HighlightBorder = False
        Me.lblTimeZone.Location = New System.Drawing.Point(7, 325)
        Me.lblTimeZone.Name = "lblTimeZone"
        Me.lblTimeZone.Size = New System.Drawing.Size(110, 20)
        Me.lblTimeZone.TabIndex = 41
        Me.lblTimeZone.Text = "Time Zone:"
        Me.lblTimeZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTimeZone
        '
        Me.cboTimeZone.DisplayMember = "Description"
        Me.cboTimeZone.InitialValueIsNothing = False
        Me.cboTimeZone.Location = New System.Drawing.Point(128, 326)
        Me.cboTimeZone.Name = "cboTimeZone"
        Me.cboTimeZone.PreventDropDown = False
        Me.cboTimeZone.SelectNothingFlag = False
        Me.cboTimeZone.Size = New System.Drawing.Size(200, 21)
        Me.cboTimeZone.TabIndex = 11
        Me.cboTimeZone.Tag = "TimeZoneID"
        Me.cboTimeZone.ValueMember = "ID"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(8, 218)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(120, 20)
        Me.Label7.TabIndex = 29
        Me.Label7.Tag = ""
        Me.Label7.Text = "Network ID:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(8, 299)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(120, 20)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Security Template:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSecurityStatus
        '
        Me.cboSecurityStatus.DisplayMember = "Description"
        Me.cboSecurityStatus.InitialValueIsNothing = True
        Me.cboSecurityStatus.Location = New System.Drawing.Point(128, 272)
        Me.cboSecurityStatus.Name = "cboSecurityStatus"
        Me.cboSecurityStatus.PreventDropDown = False
        Me.cboSecurityStatus.SelectNothingFlag = False
        Me.cboSecurityStatus.Size = New System.Drawing.Size(200, 21)
        Me.cboSecurityStatus.TabIndex = 9
        Me.cboSecurityStatus.Tag = "SecurityStatusID"
        Me.cboSecurityStatus.ValueMember = "ID"
        '
        'txtNetworkID
        '
        Me.txtNetworkID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNetworkID.Location = New System.Drawing.Point(128, 218)
        Me.txtNetworkID.Name = "txtNetworkID"
        Me.txtNetworkID.Size = New System.Drawing.Size(328, 20)
        Me.txtNetworkID.TabIndex = 7
        Me.txtNetworkID.Tag = "NetworkID"
        '
        'cboTemplate
        '
        Me.cboTemplate.DisplayMember = "Description"
        Me.cboTemplate.InitialValueIsNothing = True
        Me.cboTemplate.Location = New System.Drawing.Point(128, 299)
        Me.cboTemplate.Name = "cboTemplate"
        Me.cboTemplate.PreventDropDown = False
        Me.cboTemplate.SelectNothingFlag = False
        Me.cboTemplate.Size = New System.Drawing.Size(200, 21)
        Me.cboTemplate.TabIndex = 10
        Me.cboTemplate.Tag = "TemplateID"
        Me.cboTemplate.ValueMember = "ID"
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(8, 271)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(109, 20)
        Me.Label14.TabIndex = 26
        Me.Label14.Text = "Status:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 407)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(120, 20)
        Me.Label2.TabIndex = 27
        Me.Label2.Tag = ""
        Me.Label2.Text = "Custom PAM Path:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'txtCustomPAMPath
        '
        Me.txtCustomPAMPath.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCustomPAMPath.Location = New System.Drawing.Point(128, 407)
        Me.txtCustomPAMPath.Name = "txtCustomPAMPath"
        Me.txtCustomPAMPath.Size = New System.Drawing.Size(328, 20)
        Me.txtCustomPAMPath.TabIndex = 12
        Me.txtCustomPAMPath.Tag = "CustomPAMPath"
        Me.txtCustomPAMPath.Visible = False
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(128, 120)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(328, 64)
        Me.txtNotes.TabIndex = 5
        Me.txtNotes.Tag = "Note"
        '
        'lblExternalReference
        '
        Me.lblExternalReference.AutoEllipsis = True
        Me.lblExternalReference.HighlightBorder = False
        Me.lblExternalReference.Location = New System.Drawing.Point(8, 192)
        Me.lblExternalReference.Name = "lblExternalReference"
        Me.lblExternalReference.Size = New System.Drawing.Size(120, 20)
        Me.lblExternalReference.TabIndex = 18
        Me.lblExternalReference.Tag = ""
        Me.lblExternalReference.Text = "External Reference:"
        Me.lblExternalReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExternalReference
        '
        Me.txtExternalReference.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExternalReference.Location = New System.Drawing.Point(128, 192)
        Me.txtExternalReference.Name = "txtExternalReference"
        Me.txtExternalReference.Size = New System.Drawing.Size(328, 20)
        Me.txtExternalReference.TabIndex = 6
        Me.txtExternalReference.Tag = "ExternalReference"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(8, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 20)
        Me.Label6.TabIndex = 16
        Me.Label6.Tag = ""
        Me.Label6.Text = "Notes:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(304, 92)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(152, 20)
        Me.txtFax.TabIndex = 4
        Me.txtFax.Tag = "Fax"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(8, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.TabIndex = 13
        Me.Label5.Tag = ""
        Me.Label5.Text = "Phone 1 / Phone 2:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(128, 92)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(168, 20)
        Me.txtPhone.TabIndex = 3
        Me.txtPhone.Tag = "Phone"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(8, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(120, 20)
        Me.Label4.TabIndex = 11
        Me.Label4.Tag = ""
        Me.Label4.Text = "Email Address:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailAddress.Location = New System.Drawing.Point(128, 64)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(328, 20)
        Me.txtEmailAddress.TabIndex = 2
        Me.txtEmailAddress.Tag = "EmailAddress"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(120, 20)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Password:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(128, 36)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(168, 20)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.Tag = "Password"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(128, 8)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(168, 20)
        Me.txtUserName.TabIndex = 0
        Me.txtUserName.Tag = "UserName"
        '
        'tabGroups
        '
        Me.tabGroups.Controls.Add(Me.splGroups)
        Me.tabGroups.Controls.Add(Me.Panel3)
        Me.tabGroups.Location = New System.Drawing.Point(4, 22)
        Me.tabGroups.Name = "tabGroups"
        Me.tabGroups.Size = New System.Drawing.Size(558, 437)
        Me.tabGroups.TabIndex = 3
        Me.tabGroups.Text = "Groups"
        Me.tabGroups.UseVisualStyleBackColor = True
        '
        'splGroups
        '
        Me.splGroups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splGroups.Location = New System.Drawing.Point(0, 58)
        Me.splGroups.Name = "splGroups"
        '
        'splGroups.Panel1
        '
        Me.splGroups.Panel1.Controls.Add(Me.dgvGroupsAvailable)
        '
        'splGroups.Panel2
        '
        Me.splGroups.Panel2.Controls.Add(Me.dgvGroupsSelected)
        Me.splGroups.Panel2.Controls.Add(Me.Panel1)
        Me.splGroups.Size = New System.Drawing.Size(558, 379)
        Me.splGroups.SplitterDistance = 229
        Me.splGroups.TabIndex = 1
        '
        'dgvGroupsAvailable
        '
        Me.dgvGroupsAvailable.AllowUserToAddRows = False
        Me.dgvGroupsAvailable.AllowUserToDeleteRows = False
        Me.dgvGroupsAvailable.AllowUserToOrderColumns = True
        Me.dgvGroupsAvailable.AllowUserToResizeRows = False
        Me.dgvGroupsAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvGroupsAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvGroupsAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvGroupsAvailable.CheckBoxes = False
        Me.dgvGroupsAvailable.ColorColumnWidth = 0
        Me.dgvGroupsAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroupsAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvGroupsAvailable.ColumnsSaved = False
        Me.dgvGroupsAvailable.ColumnsVisible = 1
        Me.dgvGroupsAvailable.DateColumns = CType(resources.GetObject("dgvGroupsAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsAvailable.DateFormat = Nothing
        Me.dgvGroupsAvailable.DecimalColumns = CType(resources.GetObject("dgvGroupsAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsAvailable.DecimalPlaces = 2
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroupsAvailable.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvGroupsAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvGroupsAvailable.FrozenColumns = CType(resources.GetObject("dgvGroupsAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsAvailable.GroupBrowse = False
        Me.dgvGroupsAvailable.HiddenColumns = CType(resources.GetObject("dgvGroupsAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsAvailable.IDColumn = 1
        Me.dgvGroupsAvailable.IgnoreSpecialColumns = False
        Me.dgvGroupsAvailable.Location = New System.Drawing.Point(0, 0)
        Me.dgvGroupsAvailable.MoneyColumns = CType(resources.GetObject("dgvGroupsAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsAvailable.Name = "dgvGroupsAvailable"
        Me.dgvGroupsAvailable.Navigator = False
        Me.dgvGroupsAvailable.NavigatorNode = Nothing
        Me.dgvGroupsAvailable.Notifications = False
        Me.dgvGroupsAvailable.PercentColumns = CType(resources.GetObject("dgvGroupsAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsAvailable.PickerName = Nothing
        Me.dgvGroupsAvailable.ReadOnly = True
        Me.dgvGroupsAvailable.RowHeadersVisible = False
        Me.dgvGroupsAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvGroupsAvailable.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvGroupsAvailable.RowTemplate.Height = 19
        Me.dgvGroupsAvailable.SaveColumns = True
        Me.dgvGroupsAvailable.SelectFirstRow = False
        Me.dgvGroupsAvailable.SelectFirstRowValue = -9999
        Me.dgvGroupsAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvGroupsAvailable.Size = New System.Drawing.Size(229, 379)
        Me.dgvGroupsAvailable.StandardTab = True
        Me.dgvGroupsAvailable.SubduedColumns = CType(resources.GetObject("dgvGroupsAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsAvailable.TabIndex = 0
        Me.dgvGroupsAvailable.TimeColumns = CType(resources.GetObject("dgvGroupsAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsAvailable.TimeFormat = Nothing
        Me.dgvGroupsAvailable.WeekdayColumns = CType(resources.GetObject("dgvGroupsAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvGroupsSelected
        '
        Me.dgvGroupsSelected.AllowUserToAddRows = False
        Me.dgvGroupsSelected.AllowUserToDeleteRows = False
        Me.dgvGroupsSelected.AllowUserToOrderColumns = True
        Me.dgvGroupsSelected.AllowUserToResizeRows = False
        Me.dgvGroupsSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvGroupsSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvGroupsSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvGroupsSelected.CheckBoxes = False
        Me.dgvGroupsSelected.ColorColumnWidth = 0
        Me.dgvGroupsSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroupsSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvGroupsSelected.ColumnsSaved = False
        Me.dgvGroupsSelected.ColumnsVisible = 1
        Me.dgvGroupsSelected.DateColumns = CType(resources.GetObject("dgvGroupsSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsSelected.DateFormat = Nothing
        Me.dgvGroupsSelected.DecimalColumns = CType(resources.GetObject("dgvGroupsSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsSelected.DecimalPlaces = 2
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroupsSelected.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvGroupsSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvGroupsSelected.FrozenColumns = CType(resources.GetObject("dgvGroupsSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsSelected.GroupBrowse = False
        Me.dgvGroupsSelected.HiddenColumns = CType(resources.GetObject("dgvGroupsSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsSelected.IDColumn = 1
        Me.dgvGroupsSelected.IgnoreSpecialColumns = False
        Me.dgvGroupsSelected.Location = New System.Drawing.Point(59, 0)
        Me.dgvGroupsSelected.MoneyColumns = CType(resources.GetObject("dgvGroupsSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsSelected.Name = "dgvGroupsSelected"
        Me.dgvGroupsSelected.Navigator = False
        Me.dgvGroupsSelected.NavigatorNode = Nothing
        Me.dgvGroupsSelected.Notifications = False
        Me.dgvGroupsSelected.PercentColumns = CType(resources.GetObject("dgvGroupsSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsSelected.PickerName = Nothing
        Me.dgvGroupsSelected.ReadOnly = True
        Me.dgvGroupsSelected.RowHeadersVisible = False
        Me.dgvGroupsSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvGroupsSelected.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvGroupsSelected.RowTemplate.Height = 19
        Me.dgvGroupsSelected.SaveColumns = True
        Me.dgvGroupsSelected.SelectFirstRow = False
        Me.dgvGroupsSelected.SelectFirstRowValue = -9999
        Me.dgvGroupsSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvGroupsSelected.Size = New System.Drawing.Size(266, 379)
        Me.dgvGroupsSelected.StandardTab = True
        Me.dgvGroupsSelected.SubduedColumns = CType(resources.GetObject("dgvGroupsSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsSelected.TabIndex = 0
        Me.dgvGroupsSelected.TimeColumns = CType(resources.GetObject("dgvGroupsSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupsSelected.TimeFormat = Nothing
        Me.dgvGroupsSelected.WeekdayColumns = CType(resources.GetObject("dgvGroupsSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnGroupsAddSelected)
        Me.Panel1.Controls.Add(Me.btnGroupsRemoveSelected)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(59, 379)
        Me.Panel1.TabIndex = 0
        '
        'btnGroupsAddSelected
        '
        Me.btnGroupsAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGroupsAddSelected.AutoEllipsis = True
        Me.btnGroupsAddSelected.Location = New System.Drawing.Point(7, 0)
        Me.btnGroupsAddSelected.Name = "btnGroupsAddSelected"
        Me.btnGroupsAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnGroupsAddSelected.TabIndex = 0
        Me.btnGroupsAddSelected.Text = ">"
        '
        'btnGroupsRemoveSelected
        '
        Me.btnGroupsRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGroupsRemoveSelected.AutoEllipsis = True
        Me.btnGroupsRemoveSelected.Location = New System.Drawing.Point(7, 32)
        Me.btnGroupsRemoveSelected.Name = "btnGroupsRemoveSelected"
        Me.btnGroupsRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnGroupsRemoveSelected.TabIndex = 1
        Me.btnGroupsRemoveSelected.Text = "<"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtGroupSearch)
        Me.Panel3.Controls.Add(Me.Label11)
        Me.Panel3.Controls.Add(Me.btnGroupDisplay)
        Me.Panel3.Controls.Add(Me.lblGroupType)
        Me.Panel3.Controls.Add(Me.cboGroupType)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(558, 58)
        Me.Panel3.TabIndex = 0
        '
        'txtGroupSearch
        '
        Me.txtGroupSearch.Location = New System.Drawing.Point(68, 3)
        Me.txtGroupSearch.Name = "txtGroupSearch"
        Me.txtGroupSearch.Size = New System.Drawing.Size(208, 20)
        Me.txtGroupSearch.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(4, 3)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(64, 20)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Find:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnGroupDisplay
        '
        Me.btnGroupDisplay.AutoEllipsis = True
        Me.btnGroupDisplay.Location = New System.Drawing.Point(284, 3)
        Me.btnGroupDisplay.Name = "btnGroupDisplay"
        Me.btnGroupDisplay.Size = New System.Drawing.Size(56, 22)
        Me.btnGroupDisplay.TabIndex = 1
        Me.btnGroupDisplay.Text = "&Display"
        '
        'lblGroupType
        '
        Me.lblGroupType.AutoEllipsis = True
        Me.lblGroupType.HighlightBorder = False
        Me.lblGroupType.Location = New System.Drawing.Point(4, 31)
        Me.lblGroupType.Name = "lblGroupType"
        Me.lblGroupType.Size = New System.Drawing.Size(64, 20)
        Me.lblGroupType.TabIndex = 20
        Me.lblGroupType.Text = "Type:"
        Me.lblGroupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroupType
        '
        Me.cboGroupType.DisplayMember = "Description"
        Me.cboGroupType.InitialValueIsNothing = False
        Me.cboGroupType.Location = New System.Drawing.Point(68, 31)
        Me.cboGroupType.Name = "cboGroupType"
        Me.cboGroupType.PreventDropDown = False
        Me.cboGroupType.SelectNothingFlag = False
        Me.cboGroupType.Size = New System.Drawing.Size(208, 21)
        Me.cboGroupType.TabIndex = 2
        Me.cboGroupType.ValueMember = "ID"
        '
        'txtDelegateSearch
        '
        Me.txtDelegateSearch.Location = New System.Drawing.Point(68, 31)
        Me.txtDelegateSearch.Name = "txtDelegateSearch"
        Me.txtDelegateSearch.Size = New System.Drawing.Size(208, 20)
        Me.txtDelegateSearch.TabIndex = 1
        '
        'tabDelegates
        '
        Me.tabDelegates.Controls.Add(Me.splDelegates)
        Me.tabDelegates.Controls.Add(Me.Panel2)
        Me.tabDelegates.Location = New System.Drawing.Point(4, 22)
        Me.tabDelegates.Name = "tabDelegates"
        Me.tabDelegates.Size = New System.Drawing.Size(558, 437)
        Me.tabDelegates.TabIndex = 5
        Me.tabDelegates.Text = "Delegates"
        Me.tabDelegates.UseVisualStyleBackColor = True
        '
        'splDelegates
        '
        Me.splDelegates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splDelegates.Location = New System.Drawing.Point(0, 58)
        Me.splDelegates.Name = "splDelegates"
        '
        'splDelegates.Panel1
        '
        Me.splDelegates.Panel1.Controls.Add(Me.dgvDelegatesAvailable)
        '
        'splDelegates.Panel2
        '
        Me.splDelegates.Panel2.Controls.Add(Me.dgvDelegatesSelected)
        Me.splDelegates.Panel2.Controls.Add(Me.Panel4)
        Me.splDelegates.Size = New System.Drawing.Size(558, 379)
        Me.splDelegates.SplitterDistance = 218
        Me.splDelegates.TabIndex = 1
        '
        'dgvDelegatesAvailable
        '
        Me.dgvDelegatesAvailable.AllowUserToAddRows = False
        Me.dgvDelegatesAvailable.AllowUserToDeleteRows = False
        Me.dgvDelegatesAvailable.AllowUserToOrderColumns = True
        Me.dgvDelegatesAvailable.AllowUserToResizeRows = False
        Me.dgvDelegatesAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDelegatesAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDelegatesAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDelegatesAvailable.CheckBoxes = False
        Me.dgvDelegatesAvailable.ColorColumnWidth = 0
        Me.dgvDelegatesAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDelegatesAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvDelegatesAvailable.ColumnsSaved = False
        Me.dgvDelegatesAvailable.ColumnsVisible = 2
        Me.dgvDelegatesAvailable.DateColumns = CType(resources.GetObject("dgvDelegatesAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesAvailable.DateFormat = Nothing
        Me.dgvDelegatesAvailable.DecimalColumns = CType(resources.GetObject("dgvDelegatesAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesAvailable.DecimalPlaces = 2
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDelegatesAvailable.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgvDelegatesAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDelegatesAvailable.FrozenColumns = CType(resources.GetObject("dgvDelegatesAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesAvailable.GroupBrowse = False
        Me.dgvDelegatesAvailable.HiddenColumns = CType(resources.GetObject("dgvDelegatesAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesAvailable.IDColumn = 2
        Me.dgvDelegatesAvailable.IgnoreSpecialColumns = False
        Me.dgvDelegatesAvailable.Location = New System.Drawing.Point(0, 0)
        Me.dgvDelegatesAvailable.MoneyColumns = CType(resources.GetObject("dgvDelegatesAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesAvailable.Name = "dgvDelegatesAvailable"
        Me.dgvDelegatesAvailable.Navigator = False
        Me.dgvDelegatesAvailable.NavigatorNode = Nothing
        Me.dgvDelegatesAvailable.Notifications = False
        Me.dgvDelegatesAvailable.PercentColumns = CType(resources.GetObject("dgvDelegatesAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesAvailable.PickerName = Nothing
        Me.dgvDelegatesAvailable.ReadOnly = True
        Me.dgvDelegatesAvailable.RowHeadersVisible = False
        Me.dgvDelegatesAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDelegatesAvailable.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvDelegatesAvailable.RowTemplate.Height = 19
        Me.dgvDelegatesAvailable.SaveColumns = True
        Me.dgvDelegatesAvailable.SelectFirstRow = False
        Me.dgvDelegatesAvailable.SelectFirstRowValue = -9999
        Me.dgvDelegatesAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDelegatesAvailable.Size = New System.Drawing.Size(218, 379)
        Me.dgvDelegatesAvailable.StandardTab = True
        Me.dgvDelegatesAvailable.SubduedColumns = CType(resources.GetObject("dgvDelegatesAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesAvailable.TabIndex = 3
        Me.dgvDelegatesAvailable.TimeColumns = CType(resources.GetObject("dgvDelegatesAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesAvailable.TimeFormat = Nothing
        Me.dgvDelegatesAvailable.WeekdayColumns = CType(resources.GetObject("dgvDelegatesAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvDelegatesSelected
        '
        Me.dgvDelegatesSelected.AllowUserToAddRows = False
        Me.dgvDelegatesSelected.AllowUserToDeleteRows = False
        Me.dgvDelegatesSelected.AllowUserToOrderColumns = True
        Me.dgvDelegatesSelected.AllowUserToResizeRows = False
        Me.dgvDelegatesSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDelegatesSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDelegatesSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDelegatesSelected.CheckBoxes = False
        Me.dgvDelegatesSelected.ColorColumnWidth = 0
        Me.dgvDelegatesSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDelegatesSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvDelegatesSelected.ColumnsSaved = False
        Me.dgvDelegatesSelected.ColumnsVisible = 1
        Me.dgvDelegatesSelected.DateColumns = CType(resources.GetObject("dgvDelegatesSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesSelected.DateFormat = Nothing
        Me.dgvDelegatesSelected.DecimalColumns = CType(resources.GetObject("dgvDelegatesSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesSelected.DecimalPlaces = 2
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDelegatesSelected.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvDelegatesSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDelegatesSelected.FrozenColumns = CType(resources.GetObject("dgvDelegatesSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesSelected.GroupBrowse = False
        Me.dgvDelegatesSelected.HiddenColumns = CType(resources.GetObject("dgvDelegatesSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesSelected.IDColumn = 1
        Me.dgvDelegatesSelected.IgnoreSpecialColumns = False
        Me.dgvDelegatesSelected.Location = New System.Drawing.Point(59, 0)
        Me.dgvDelegatesSelected.MoneyColumns = CType(resources.GetObject("dgvDelegatesSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesSelected.Name = "dgvDelegatesSelected"
        Me.dgvDelegatesSelected.Navigator = False
        Me.dgvDelegatesSelected.NavigatorNode = Nothing
        Me.dgvDelegatesSelected.Notifications = False
        Me.dgvDelegatesSelected.PercentColumns = CType(resources.GetObject("dgvDelegatesSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesSelected.PickerName = Nothing
        Me.dgvDelegatesSelected.ReadOnly = True
        Me.dgvDelegatesSelected.RowHeadersVisible = False
        Me.dgvDelegatesSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDelegatesSelected.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvDelegatesSelected.RowTemplate.Height = 19
        Me.dgvDelegatesSelected.SaveColumns = True
        Me.dgvDelegatesSelected.SelectFirstRow = False
        Me.dgvDelegatesSelected.SelectFirstRowValue = -9999
        Me.dgvDelegatesSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDelegatesSelected.Size = New System.Drawing.Size(277, 379)
        Me.dgvDelegatesSelected.StandardTab = True
        Me.dgvDelegatesSelected.SubduedColumns = CType(resources.GetObject("dgvDelegatesSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesSelected.TabIndex = 6
        Me.dgvDelegatesSelected.TimeColumns = CType(resources.GetObject("dgvDelegatesSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDelegatesSelected.TimeFormat = Nothing
        Me.dgvDelegatesSelected.WeekdayColumns = CType(resources.GetObject("dgvDelegatesSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnDelegatesAddSelected)
        Me.Panel4.Controls.Add(Me.btnDelegatesRemoveSelected)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(59, 379)
        Me.Panel4.TabIndex = 0
        '
        'btnDelegatesAddSelected
        '
        Me.btnDelegatesAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelegatesAddSelected.AutoEllipsis = True
        Me.btnDelegatesAddSelected.Location = New System.Drawing.Point(7, 3)
        Me.btnDelegatesAddSelected.Name = "btnDelegatesAddSelected"
        Me.btnDelegatesAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnDelegatesAddSelected.TabIndex = 4
        Me.btnDelegatesAddSelected.Text = ">"
        '
        'btnDelegatesRemoveSelected
        '
        Me.btnDelegatesRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelegatesRemoveSelected.AutoEllipsis = True
        Me.btnDelegatesRemoveSelected.Location = New System.Drawing.Point(7, 35)
        Me.btnDelegatesRemoveSelected.Name = "btnDelegatesRemoveSelected"
        Me.btnDelegatesRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnDelegatesRemoveSelected.TabIndex = 5
        Me.btnDelegatesRemoveSelected.Text = "<"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cboSearchBy)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.txtDelegateSearch)
        Me.Panel2.Controls.Add(Me.btnDelegateDisplay)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(558, 58)
        Me.Panel2.TabIndex = 0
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
        'btnDelegateDisplay
        '
        Me.btnDelegateDisplay.AutoEllipsis = True
        Me.btnDelegateDisplay.Location = New System.Drawing.Point(282, 29)
        Me.btnDelegateDisplay.Name = "btnDelegateDisplay"
        Me.btnDelegateDisplay.Size = New System.Drawing.Size(56, 22)
        Me.btnDelegateDisplay.TabIndex = 2
        Me.btnDelegateDisplay.Text = "&Display"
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
        'tabUDFs
        '
        Me.tabUDFs.Controls.Add(Me.dgvUDFs)
        Me.tabUDFs.Location = New System.Drawing.Point(4, 22)
        Me.tabUDFs.Name = "tabUDFs"
        Me.tabUDFs.Size = New System.Drawing.Size(558, 437)
        Me.tabUDFs.TabIndex = 7
        Me.tabUDFs.Text = "User Defined Fields"
        Me.tabUDFs.UseVisualStyleBackColor = True
        '
        'dgvUDFs
        '
        Me.dgvUDFs.AllowUserToAddRows = False
        Me.dgvUDFs.AllowUserToDeleteRows = False
        Me.dgvUDFs.AllowUserToOrderColumns = True
        Me.dgvUDFs.AllowUserToResizeRows = False
        Me.dgvUDFs.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvUDFs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvUDFs.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvUDFs.CheckBoxes = False
        Me.dgvUDFs.ColorColumnWidth = 0
        Me.dgvUDFs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvUDFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUDFs.ColumnsSaved = False
        Me.dgvUDFs.ColumnsVisible = 3
        Me.dgvUDFs.DateColumns = CType(resources.GetObject("dgvUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DateFormat = Nothing
        Me.dgvUDFs.DecimalColumns = CType(resources.GetObject("dgvUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DecimalPlaces = 2
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvUDFs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvUDFs.FrozenColumns = CType(resources.GetObject("dgvUDFs.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.GroupBrowse = False
        Me.dgvUDFs.HiddenColumns = CType(resources.GetObject("dgvUDFs.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.IDColumn = 2
        Me.dgvUDFs.IgnoreSpecialColumns = False
        Me.dgvUDFs.Location = New System.Drawing.Point(0, 0)
        Me.dgvUDFs.MoneyColumns = CType(resources.GetObject("dgvUDFs.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.Name = "dgvUDFs"
        Me.dgvUDFs.Navigator = False
        Me.dgvUDFs.NavigatorNode = Nothing
        Me.dgvUDFs.Notifications = False
        Me.dgvUDFs.PercentColumns = CType(resources.GetObject("dgvUDFs.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.PickerName = Nothing
        Me.dgvUDFs.ReadOnly = True
        Me.dgvUDFs.RowHeadersVisible = False
        Me.dgvUDFs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvUDFs.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvUDFs.RowTemplate.Height = 19
        Me.dgvUDFs.SaveColumns = True
        Me.dgvUDFs.SelectFirstRow = False
        Me.dgvUDFs.SelectFirstRowValue = -9999
        Me.dgvUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUDFs.Size = New System.Drawing.Size(558, 437)
        Me.dgvUDFs.StandardTab = True
        Me.dgvUDFs.SubduedColumns = CType(resources.GetObject("dgvUDFs.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TabIndex = 0
        Me.dgvUDFs.TimeColumns = CType(resources.GetObject("dgvUDFs.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TimeFormat = Nothing
        Me.dgvUDFs.WeekdayColumns = CType(resources.GetObject("dgvUDFs.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabTemplates
        '
        Me.tabTemplates.Controls.Add(Me.pikTemplates)
        Me.tabTemplates.Location = New System.Drawing.Point(4, 22)
        Me.tabTemplates.Name = "tabTemplates"
        Me.tabTemplates.Size = New System.Drawing.Size(558, 437)
        Me.tabTemplates.TabIndex = 8
        Me.tabTemplates.Text = "Process Templates"
        Me.tabTemplates.UseVisualStyleBackColor = True
        '
        'pikTemplates
        '
        Me.pikTemplates.AllowAddAll = False
        Me.pikTemplates.AllowRemoveAll = True
        Me.pikTemplates.AvailableColumnsVisible = 1
        Me.pikTemplates.AvailableIDColumn = -9999
        Me.pikTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikTemplates.FilterAddAll = "Selected <> 2"
        Me.pikTemplates.FilterAvailable = "Selected = 0"
        Me.pikTemplates.FilterPreselected = "Selected = 2"
        Me.pikTemplates.FilterRemoveAll = "Selected <> 2"
        Me.pikTemplates.FilterSelected = "Selected = 1"
        Me.pikTemplates.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikTemplates.Items = Nothing
        Me.pikTemplates.Location = New System.Drawing.Point(0, 0)
        Me.pikTemplates.LockSelection = False
        Me.pikTemplates.Name = "pikTemplates"
        Me.pikTemplates.NonNumericIDColumn = False
        Me.pikTemplates.PreSelectedHeaderText = Nothing
        Me.pikTemplates.PreSelectedItemsSelectable = False
        Me.pikTemplates.PreSelectedItemsUnselectableOnly = False
        Me.pikTemplates.RoomFeatures = False
        Me.pikTemplates.SelectedColumnsVisible = 1
        Me.pikTemplates.SelectedHeaderText = "Selected"
        Me.pikTemplates.SelectedIDColumn = -9999
        Me.pikTemplates.SequenceSelectedItems = False
        Me.pikTemplates.ShowInactive = False
        Me.pikTemplates.Size = New System.Drawing.Size(558, 437)
        Me.pikTemplates.TabIndex = 0
        '
        'frmWebUserEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(582, 505)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(598, 520)
        Me.Name = "frmWebUserEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Everyday User"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabGroups.ResumeLayout(False)
        Me.splGroups.Panel1.ResumeLayout(False)
        Me.splGroups.Panel2.ResumeLayout(False)
        CType(Me.splGroups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splGroups.ResumeLayout(False)
        CType(Me.dgvGroupsAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvGroupsSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tabDelegates.ResumeLayout(False)
        Me.splDelegates.Panel1.ResumeLayout(False)
        Me.splDelegates.Panel2.ResumeLayout(False)
        CType(Me.splDelegates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splDelegates.ResumeLayout(False)
        CType(Me.dgvDelegatesAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDelegatesSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tabUDFs.ResumeLayout(False)
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTemplates.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
