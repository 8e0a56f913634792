Partial Class frmRegistration
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistration))
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress3 = New System.Windows.Forms.TextBox()
        Me.txtAddress4 = New System.Windows.Forms.TextBox()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.txtEdition = New System.Windows.Forms.TextBox()
        Me.lblUserCount = New TELLERA.Common.Controls.Label()
        Me.txtUserLimit = New System.Windows.Forms.TextBox()
        Me.lblWebAccounts = New TELLERA.Common.Controls.Label()
        Me.txtWebUserLimit = New System.Windows.Forms.TextBox()
        Me.lblBuildingLimit = New TELLERA.Common.Controls.Label()
        Me.txtBuildingLimit = New System.Windows.Forms.TextBox()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.hlpHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtKioskProfileLimit = New System.Windows.Forms.TextBox()
        Me.txtExpirationDate = New System.Windows.Forms.TextBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.txtTimeZoneLimit = New System.Windows.Forms.TextBox()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.txtCategoryByCategoryTypeLimit = New System.Windows.Forms.TextBox()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.txtWebProcessTemplateLimit = New System.Windows.Forms.TextBox()
        Me.lblSISConnectionsLimit = New TELLERA.Common.Controls.Label()
        Me.txtSISConnectionsLimit = New System.Windows.Forms.TextBox()
        Me.lblStudentCount = New TELLERA.Common.Controls.Label()
        Me.txtStudentCount = New System.Windows.Forms.TextBox()
        Me.btnImport = New TELLERA.Common.Controls.Button()
        Me.pnlLicense = New System.Windows.Forms.Panel()
        Me.lblPartnerIntegrationsLimit = New TELLERA.Common.Controls.Label()
        Me.txtPartnerIntegrationsLimit = New System.Windows.Forms.TextBox()
        Me.lblCustomIntegrationsLimit = New TELLERA.Common.Controls.Label()
        Me.txtCustomIntegrationsLimit = New System.Windows.Forms.TextBox()
        Me.lblExchangeRoomSyncLimit = New TELLERA.Common.Controls.Label()
        Me.txtExchangeRoomSyncLimit = New System.Windows.Forms.TextBox()
        Me.Label34 = New TELLERA.Common.Controls.Label()
        Me.txtDigitalRoomSignLimit = New System.Windows.Forms.TextBox()
        Me.lvwPackages = New TELLERA.Common.Controls.ListView()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.pnlNoLicense = New System.Windows.Forms.Panel()
        Me.Label33 = New TELLERA.Common.Controls.Label()
        Me.Label32 = New TELLERA.Common.Controls.Label()
        Me.Label31 = New TELLERA.Common.Controls.Label()
        Me.Label30 = New TELLERA.Common.Controls.Label()
        Me.Label29 = New TELLERA.Common.Controls.Label()
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.Label28 = New TELLERA.Common.Controls.Label()
        Me.Label27 = New TELLERA.Common.Controls.Label()
        Me.Label26 = New TELLERA.Common.Controls.Label()
        Me.Label25 = New TELLERA.Common.Controls.Label()
        Me.Label24 = New TELLERA.Common.Controls.Label()
        Me.Label23 = New TELLERA.Common.Controls.Label()
        Me.Label22 = New TELLERA.Common.Controls.Label()
        Me.Label21 = New TELLERA.Common.Controls.Label()
        Me.lblOBBEVO = New System.Windows.Forms.LinkLabel()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.Label17 = New TELLERA.Common.Controls.Label()
        Me.Label16 = New TELLERA.Common.Controls.Label()
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.btnChangeDatabase = New TELLERA.Common.Controls.Button()
        Me.pnlLicense.SuspendLayout()
        Me.pnlNoLicense.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCompanyName.Location = New System.Drawing.Point(158, 6)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.ReadOnly = True
        Me.txtCompanyName.Size = New System.Drawing.Size(459, 13)
        Me.txtCompanyName.TabIndex = 0
        Me.txtCompanyName.TabStop = False
        Me.txtCompanyName.Text = "CompanyName"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 23)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Company Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(3, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 23)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Address:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress1
        '
        Me.txtAddress1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtAddress1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAddress1.Location = New System.Drawing.Point(158, 30)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.Size = New System.Drawing.Size(459, 13)
        Me.txtAddress1.TabIndex = 1
        Me.txtAddress1.TabStop = False
        Me.txtAddress1.Text = "Address1"
        '
        'txtAddress2
        '
        Me.txtAddress2.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtAddress2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAddress2.Location = New System.Drawing.Point(158, 49)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.ReadOnly = True
        Me.txtAddress2.Size = New System.Drawing.Size(459, 13)
        Me.txtAddress2.TabIndex = 2
        Me.txtAddress2.TabStop = False
        Me.txtAddress2.Text = "Address2"
        '
        'txtAddress3
        '
        Me.txtAddress3.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtAddress3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAddress3.Location = New System.Drawing.Point(158, 68)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.ReadOnly = True
        Me.txtAddress3.Size = New System.Drawing.Size(459, 13)
        Me.txtAddress3.TabIndex = 3
        Me.txtAddress3.TabStop = False
        Me.txtAddress3.Text = "Address3"
        '
        'txtAddress4
        '
        Me.txtAddress4.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtAddress4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAddress4.Location = New System.Drawing.Point(158, 87)
        Me.txtAddress4.Name = "txtAddress4"
        Me.txtAddress4.ReadOnly = True
        Me.txtAddress4.Size = New System.Drawing.Size(459, 13)
        Me.txtAddress4.TabIndex = 4
        Me.txtAddress4.TabStop = False
        Me.txtAddress4.Text = "Address4"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(3, 105)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(100, 23)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Edition:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEdition
        '
        Me.txtEdition.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtEdition.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtEdition.Location = New System.Drawing.Point(158, 110)
        Me.txtEdition.Name = "txtEdition"
        Me.txtEdition.ReadOnly = True
        Me.txtEdition.Size = New System.Drawing.Size(459, 13)
        Me.txtEdition.TabIndex = 5
        Me.txtEdition.TabStop = False
        Me.txtEdition.Text = "Edition"
        '
        'lblUserCount
        '
        Me.lblUserCount.AutoEllipsis = True
        Me.lblUserCount.HighlightBorder = False
        Me.lblUserCount.Location = New System.Drawing.Point(3, 143)
        Me.lblUserCount.Name = "lblUserCount"
        Me.lblUserCount.Size = New System.Drawing.Size(100, 23)
        Me.lblUserCount.TabIndex = 13
        Me.lblUserCount.Text = "User Limit:"
        Me.lblUserCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserLimit
        '
        Me.txtUserLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtUserLimit.Location = New System.Drawing.Point(158, 148)
        Me.txtUserLimit.Name = "txtUserLimit"
        Me.txtUserLimit.ReadOnly = True
        Me.txtUserLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtUserLimit.TabIndex = 6
        Me.txtUserLimit.TabStop = False
        Me.txtUserLimit.Text = "UserLimit"
        '
        'lblWebAccounts
        '
        Me.lblWebAccounts.AutoEllipsis = True
        Me.lblWebAccounts.HighlightBorder = False
        Me.lblWebAccounts.Location = New System.Drawing.Point(3, 238)
        Me.lblWebAccounts.Name = "lblWebAccounts"
        Me.lblWebAccounts.Size = New System.Drawing.Size(130, 23)
        Me.lblWebAccounts.TabIndex = 15
        Me.lblWebAccounts.Text = "Everyday User Limit:"
        Me.lblWebAccounts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWebUserLimit
        '
        Me.txtWebUserLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWebUserLimit.Location = New System.Drawing.Point(158, 243)
        Me.txtWebUserLimit.Name = "txtWebUserLimit"
        Me.txtWebUserLimit.ReadOnly = True
        Me.txtWebUserLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtWebUserLimit.TabIndex = 0
        Me.txtWebUserLimit.TabStop = False
        Me.txtWebUserLimit.Text = "WebUserLimit"
        '
        'lblBuildingLimit
        '
        Me.lblBuildingLimit.AutoEllipsis = True
        Me.lblBuildingLimit.HighlightBorder = False
        Me.lblBuildingLimit.Location = New System.Drawing.Point(3, 162)
        Me.lblBuildingLimit.Name = "lblBuildingLimit"
        Me.lblBuildingLimit.Size = New System.Drawing.Size(100, 23)
        Me.lblBuildingLimit.TabIndex = 17
        Me.lblBuildingLimit.Text = "Building Limit:"
        Me.lblBuildingLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBuildingLimit
        '
        Me.txtBuildingLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtBuildingLimit.Location = New System.Drawing.Point(158, 167)
        Me.txtBuildingLimit.Name = "txtBuildingLimit"
        Me.txtBuildingLimit.ReadOnly = True
        Me.txtBuildingLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtBuildingLimit.TabIndex = 1
        Me.txtBuildingLimit.TabStop = False
        Me.txtBuildingLimit.Text = "BuildingLimit"
        '
        'btnOK
        '
        Me.btnOK.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(475, 582)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(556, 582)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.Label13.AutoEllipsis = True
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(8, 574)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(623, 2)
        Me.Label13.TabIndex = 25
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(3, 257)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(130, 23)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Kiosk App Profile Limit:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtKioskProfileLimit
        '
        Me.txtKioskProfileLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtKioskProfileLimit.Location = New System.Drawing.Point(158, 262)
        Me.txtKioskProfileLimit.Name = "txtKioskProfileLimit"
        Me.txtKioskProfileLimit.ReadOnly = True
        Me.txtKioskProfileLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtKioskProfileLimit.TabIndex = 2
        Me.txtKioskProfileLimit.TabStop = False
        Me.txtKioskProfileLimit.Text = "KioskProfileLimit"
        '
        'txtExpirationDate
        '
        Me.txtExpirationDate.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtExpirationDate.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExpirationDate.Location = New System.Drawing.Point(158, 129)
        Me.txtExpirationDate.Name = "txtExpirationDate"
        Me.txtExpirationDate.ReadOnly = True
        Me.txtExpirationDate.Size = New System.Drawing.Size(459, 13)
        Me.txtExpirationDate.TabIndex = 26
        Me.txtExpirationDate.TabStop = False
        Me.txtExpirationDate.Text = "ExpirationDate"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(3, 124)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 23)
        Me.Label3.TabIndex = 27
        Me.Label3.Text = "Expiration Date:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(3, 181)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 23)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "Time Zone Limit:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTimeZoneLimit
        '
        Me.txtTimeZoneLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTimeZoneLimit.Location = New System.Drawing.Point(158, 186)
        Me.txtTimeZoneLimit.Name = "txtTimeZoneLimit"
        Me.txtTimeZoneLimit.ReadOnly = True
        Me.txtTimeZoneLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtTimeZoneLimit.TabIndex = 28
        Me.txtTimeZoneLimit.TabStop = False
        Me.txtTimeZoneLimit.Text = "TimeZoneLimit"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(3, 200)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 23)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Category By Type Limit:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCategoryByCategoryTypeLimit
        '
        Me.txtCategoryByCategoryTypeLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCategoryByCategoryTypeLimit.Location = New System.Drawing.Point(158, 205)
        Me.txtCategoryByCategoryTypeLimit.Name = "txtCategoryByCategoryTypeLimit"
        Me.txtCategoryByCategoryTypeLimit.ReadOnly = True
        Me.txtCategoryByCategoryTypeLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtCategoryByCategoryTypeLimit.TabIndex = 30
        Me.txtCategoryByCategoryTypeLimit.TabStop = False
        Me.txtCategoryByCategoryTypeLimit.Text = "CategoryByCategoryTypeLimit"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(3, 219)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(200, 23)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "Everyday User Process Template Limit:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtWebProcessTemplateLimit
        '
        Me.txtWebProcessTemplateLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtWebProcessTemplateLimit.Location = New System.Drawing.Point(215, 224)
        Me.txtWebProcessTemplateLimit.Name = "txtWebProcessTemplateLimit"
        Me.txtWebProcessTemplateLimit.ReadOnly = True
        Me.txtWebProcessTemplateLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtWebProcessTemplateLimit.TabIndex = 32
        Me.txtWebProcessTemplateLimit.TabStop = False
        Me.txtWebProcessTemplateLimit.Text = "WebProcessTemplateLimit"
        '
        'lblSISConnectionsLimit
        '
        Me.lblSISConnectionsLimit.AutoEllipsis = True
        Me.lblSISConnectionsLimit.HighlightBorder = False
        Me.lblSISConnectionsLimit.Location = New System.Drawing.Point(3, 314)
        Me.lblSISConnectionsLimit.Name = "lblSISConnectionsLimit"
        Me.lblSISConnectionsLimit.Size = New System.Drawing.Size(126, 23)
        Me.lblSISConnectionsLimit.TabIndex = 37
        Me.lblSISConnectionsLimit.Text = "SIS Connections Limit:"
        Me.lblSISConnectionsLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSISConnectionsLimit
        '
        Me.txtSISConnectionsLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSISConnectionsLimit.Location = New System.Drawing.Point(158, 319)
        Me.txtSISConnectionsLimit.Name = "txtSISConnectionsLimit"
        Me.txtSISConnectionsLimit.ReadOnly = True
        Me.txtSISConnectionsLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtSISConnectionsLimit.TabIndex = 36
        Me.txtSISConnectionsLimit.TabStop = False
        Me.txtSISConnectionsLimit.Text = "SISConnectionsLimit"
        '
        'lblStudentCount
        '
        Me.lblStudentCount.AutoEllipsis = True
        Me.lblStudentCount.HighlightBorder = False
        Me.lblStudentCount.Location = New System.Drawing.Point(3, 333)
        Me.lblStudentCount.Name = "lblStudentCount"
        Me.lblStudentCount.Size = New System.Drawing.Size(126, 23)
        Me.lblStudentCount.TabIndex = 39
        Me.lblStudentCount.Text = "Student Count:"
        Me.lblStudentCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStudentCount
        '
        Me.txtStudentCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtStudentCount.Location = New System.Drawing.Point(158, 338)
        Me.txtStudentCount.Name = "txtStudentCount"
        Me.txtStudentCount.ReadOnly = True
        Me.txtStudentCount.Size = New System.Drawing.Size(97, 13)
        Me.txtStudentCount.TabIndex = 38
        Me.txtStudentCount.TabStop = False
        Me.txtStudentCount.Text = "StudentCount"
        '
        'btnImport
        '
        Me.btnImport.AutoEllipsis = True
        Me.btnImport.Location = New System.Drawing.Point(8, 8)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 0
        Me.btnImport.Text = "&Import"
        '
        'pnlLicense
        '
        Me.pnlLicense.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlLicense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlLicense.Controls.Add(Me.lblPartnerIntegrationsLimit)
        Me.pnlLicense.Controls.Add(Me.txtPartnerIntegrationsLimit)
        Me.pnlLicense.Controls.Add(Me.lblCustomIntegrationsLimit)
        Me.pnlLicense.Controls.Add(Me.txtCustomIntegrationsLimit)
        Me.pnlLicense.Controls.Add(Me.lblExchangeRoomSyncLimit)
        Me.pnlLicense.Controls.Add(Me.txtExchangeRoomSyncLimit)
        Me.pnlLicense.Controls.Add(Me.Label34)
        Me.pnlLicense.Controls.Add(Me.txtDigitalRoomSignLimit)
        Me.pnlLicense.Controls.Add(Me.lvwPackages)
        Me.pnlLicense.Controls.Add(Me.Label11)
        Me.pnlLicense.Controls.Add(Me.Label1)
        Me.pnlLicense.Controls.Add(Me.Label2)
        Me.pnlLicense.Controls.Add(Me.lblStudentCount)
        Me.pnlLicense.Controls.Add(Me.Label6)
        Me.pnlLicense.Controls.Add(Me.txtStudentCount)
        Me.pnlLicense.Controls.Add(Me.txtCompanyName)
        Me.pnlLicense.Controls.Add(Me.lblSISConnectionsLimit)
        Me.pnlLicense.Controls.Add(Me.txtAddress1)
        Me.pnlLicense.Controls.Add(Me.txtSISConnectionsLimit)
        Me.pnlLicense.Controls.Add(Me.txtAddress2)
        Me.pnlLicense.Controls.Add(Me.Label7)
        Me.pnlLicense.Controls.Add(Me.txtAddress3)
        Me.pnlLicense.Controls.Add(Me.txtAddress4)
        Me.pnlLicense.Controls.Add(Me.txtKioskProfileLimit)
        Me.pnlLicense.Controls.Add(Me.txtEdition)
        Me.pnlLicense.Controls.Add(Me.txtUserLimit)
        Me.pnlLicense.Controls.Add(Me.Label8)
        Me.pnlLicense.Controls.Add(Me.lblUserCount)
        Me.pnlLicense.Controls.Add(Me.txtWebProcessTemplateLimit)
        Me.pnlLicense.Controls.Add(Me.txtBuildingLimit)
        Me.pnlLicense.Controls.Add(Me.lblWebAccounts)
        Me.pnlLicense.Controls.Add(Me.lblBuildingLimit)
        Me.pnlLicense.Controls.Add(Me.Label5)
        Me.pnlLicense.Controls.Add(Me.Label3)
        Me.pnlLicense.Controls.Add(Me.txtWebUserLimit)
        Me.pnlLicense.Controls.Add(Me.txtExpirationDate)
        Me.pnlLicense.Controls.Add(Me.txtCategoryByCategoryTypeLimit)
        Me.pnlLicense.Controls.Add(Me.txtTimeZoneLimit)
        Me.pnlLicense.Controls.Add(Me.Label4)
        Me.pnlLicense.Location = New System.Drawing.Point(8, 35)
        Me.pnlLicense.Name = "pnlLicense"
        Me.pnlLicense.Size = New System.Drawing.Size(623, 536)
        Me.pnlLicense.TabIndex = 40
        '
        'lblPartnerIntegrationsLimit
        '
        Me.lblPartnerIntegrationsLimit.AutoEllipsis = True
        Me.lblPartnerIntegrationsLimit.HighlightBorder = False
        Me.lblPartnerIntegrationsLimit.Location = New System.Drawing.Point(3, 371)
        Me.lblPartnerIntegrationsLimit.Name = "lblPartnerIntegrationsLimit"
        Me.lblPartnerIntegrationsLimit.Size = New System.Drawing.Size(126, 23)
        Me.lblPartnerIntegrationsLimit.TabIndex = 49
        Me.lblPartnerIntegrationsLimit.Text = "Partner Integrations Limit:"
        Me.lblPartnerIntegrationsLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPartnerIntegrationsLimit
        '
        Me.txtPartnerIntegrationsLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPartnerIntegrationsLimit.Location = New System.Drawing.Point(158, 376)
        Me.txtPartnerIntegrationsLimit.Name = "txtPartnerIntegrationsLimit"
        Me.txtPartnerIntegrationsLimit.ReadOnly = True
        Me.txtPartnerIntegrationsLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtPartnerIntegrationsLimit.TabIndex = 48
        Me.txtPartnerIntegrationsLimit.TabStop = False
        Me.txtPartnerIntegrationsLimit.Text = "PartnerIntegrationsCount"
        '
        'lblCustomIntegrationsLimit
        '
        Me.lblCustomIntegrationsLimit.AutoEllipsis = True
        Me.lblCustomIntegrationsLimit.HighlightBorder = False
        Me.lblCustomIntegrationsLimit.Location = New System.Drawing.Point(3, 352)
        Me.lblCustomIntegrationsLimit.Name = "lblCustomIntegrationsLimit"
        Me.lblCustomIntegrationsLimit.Size = New System.Drawing.Size(149, 23)
        Me.lblCustomIntegrationsLimit.TabIndex = 47
        Me.lblCustomIntegrationsLimit.Text = "Custom Integrations Limit:"
        Me.lblCustomIntegrationsLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCustomIntegrationsLimit
        '
        Me.txtCustomIntegrationsLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCustomIntegrationsLimit.Location = New System.Drawing.Point(158, 357)
        Me.txtCustomIntegrationsLimit.Name = "txtCustomIntegrationsLimit"
        Me.txtCustomIntegrationsLimit.ReadOnly = True
        Me.txtCustomIntegrationsLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtCustomIntegrationsLimit.TabIndex = 46
        Me.txtCustomIntegrationsLimit.TabStop = False
        Me.txtCustomIntegrationsLimit.Text = "CustomIntegrationsCount"
        '
        'lblExchangeRoomSyncLimit
        '
        Me.lblExchangeRoomSyncLimit.AutoEllipsis = True
        Me.lblExchangeRoomSyncLimit.HighlightBorder = False
        Me.lblExchangeRoomSyncLimit.Location = New System.Drawing.Point(3, 276)
        Me.lblExchangeRoomSyncLimit.Name = "lblExchangeRoomSyncLimit"
        Me.lblExchangeRoomSyncLimit.Size = New System.Drawing.Size(149, 23)
        Me.lblExchangeRoomSyncLimit.TabIndex = 45
        Me.lblExchangeRoomSyncLimit.Text = "Exchange Room Sync Limit:"
        Me.lblExchangeRoomSyncLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExchangeRoomSyncLimit
        '
        Me.txtExchangeRoomSyncLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExchangeRoomSyncLimit.Location = New System.Drawing.Point(158, 281)
        Me.txtExchangeRoomSyncLimit.Name = "txtExchangeRoomSyncLimit"
        Me.txtExchangeRoomSyncLimit.ReadOnly = True
        Me.txtExchangeRoomSyncLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtExchangeRoomSyncLimit.TabIndex = 44
        Me.txtExchangeRoomSyncLimit.TabStop = False
        Me.txtExchangeRoomSyncLimit.Text = "ExchangeRoomSyncLimit"
        '
        'Label34
        '
        Me.Label34.AutoEllipsis = True
        Me.Label34.HighlightBorder = False
        Me.Label34.Location = New System.Drawing.Point(3, 295)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(149, 23)
        Me.Label34.TabIndex = 43
        Me.Label34.Text = "Room Sign App Limit:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDigitalRoomSignLimit
        '
        Me.txtDigitalRoomSignLimit.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDigitalRoomSignLimit.Location = New System.Drawing.Point(158, 300)
        Me.txtDigitalRoomSignLimit.Name = "txtDigitalRoomSignLimit"
        Me.txtDigitalRoomSignLimit.ReadOnly = True
        Me.txtDigitalRoomSignLimit.Size = New System.Drawing.Size(97, 13)
        Me.txtDigitalRoomSignLimit.TabIndex = 42
        Me.txtDigitalRoomSignLimit.TabStop = False
        Me.txtDigitalRoomSignLimit.Text = "DigitalRoomSignLimit"
        '
        'lvwPackages
        '
        Me.lvwPackages.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lvwPackages.AutoSizeColumnHeaders = True
        Me.lvwPackages.ColorColumns = ""
        Me.lvwPackages.ColorColumnWidth = 0.0R
        Me.lvwPackages.ColumnsVisible = 1
        Me.lvwPackages.DataSource = Nothing
        Me.lvwPackages.DateColumns = ""
        Me.lvwPackages.DateFormat = Nothing
        Me.lvwPackages.DecimalColumns = ""
        Me.lvwPackages.DecimalPlaces = 2
        Me.lvwPackages.FullRowSelect = True
        Me.lvwPackages.GroupBrowse = False
        Me.lvwPackages.HideSelection = False
        Me.lvwPackages.Location = New System.Drawing.Point(158, 395)
        Me.lvwPackages.MoneyColumns = ""
        Me.lvwPackages.MultiSelectSimple = False
        Me.lvwPackages.Name = "lvwPackages"
        Me.lvwPackages.Navigator = False
        Me.lvwPackages.NavigatorNode = Nothing
        Me.lvwPackages.PercentColumns = ""
        Me.lvwPackages.Size = New System.Drawing.Size(459, 136)
        Me.lvwPackages.TabIndex = 41
        Me.lvwPackages.TimeColumns = ""
        Me.lvwPackages.TimeFormat = Nothing
        Me.lvwPackages.UseCompatibleStateImageBehavior = False
        Me.lvwPackages.View = System.Windows.Forms.View.Details
        Me.lvwPackages.WeekdayColumns = ""
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(3, 392)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(126, 23)
        Me.Label11.TabIndex = 40
        Me.Label11.Text = "Packages:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlNoLicense
        '
        Me.pnlNoLicense.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlNoLicense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNoLicense.Controls.Add(Me.Label33)
        Me.pnlNoLicense.Controls.Add(Me.Label32)
        Me.pnlNoLicense.Controls.Add(Me.Label31)
        Me.pnlNoLicense.Controls.Add(Me.Label30)
        Me.pnlNoLicense.Controls.Add(Me.Label29)
        Me.pnlNoLicense.Controls.Add(Me.Label20)
        Me.pnlNoLicense.Controls.Add(Me.Label28)
        Me.pnlNoLicense.Controls.Add(Me.Label27)
        Me.pnlNoLicense.Controls.Add(Me.Label26)
        Me.pnlNoLicense.Controls.Add(Me.Label25)
        Me.pnlNoLicense.Controls.Add(Me.Label24)
        Me.pnlNoLicense.Controls.Add(Me.Label23)
        Me.pnlNoLicense.Controls.Add(Me.Label22)
        Me.pnlNoLicense.Controls.Add(Me.Label21)
        Me.pnlNoLicense.Controls.Add(Me.lblOBBEVO)
        Me.pnlNoLicense.Controls.Add(Me.Label19)
        Me.pnlNoLicense.Controls.Add(Me.Label18)
        Me.pnlNoLicense.Controls.Add(Me.Label17)
        Me.pnlNoLicense.Controls.Add(Me.Label16)
        Me.pnlNoLicense.Controls.Add(Me.Label15)
        Me.pnlNoLicense.Controls.Add(Me.Label14)
        Me.pnlNoLicense.Controls.Add(Me.Label12)
        Me.pnlNoLicense.Controls.Add(Me.Label9)
        Me.pnlNoLicense.Controls.Add(Me.Label10)
        Me.pnlNoLicense.Location = New System.Drawing.Point(8, 35)
        Me.pnlNoLicense.Name = "pnlNoLicense"
        Me.pnlNoLicense.Size = New System.Drawing.Size(623, 536)
        Me.pnlNoLicense.TabIndex = 41
        '
        'Label33
        '
        Me.Label33.AutoEllipsis = True
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.HighlightBorder = False
        Me.Label33.Location = New System.Drawing.Point(9, 412)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(377, 17)
        Me.Label33.TabIndex = 25
        Me.Label33.Text = "555-0100 (press 0) or email sales@vendor1.example."
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoEllipsis = True
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.HighlightBorder = False
        Me.Label32.Location = New System.Drawing.Point(25, 286)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(463, 17)
        Me.Label32.TabIndex = 24
        Me.Label32.Text = "Primary Contact for your organization in order for this link to be enabled."
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label31
        '
        Me.Label31.AutoEllipsis = True
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.HighlightBorder = False
        Me.Label31.Location = New System.Drawing.Point(399, 268)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(155, 17)
        Me.Label31.TabIndex = 23
        Me.Label31.Text = "You must be listed as a"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.AutoEllipsis = True
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.HighlightBorder = False
        Me.Label30.Location = New System.Drawing.Point(357, 268)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(47, 17)
        Me.Label30.TabIndex = 22
        Me.Label30.Text = "Note:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label29
        '
        Me.Label29.AutoEllipsis = True
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.HighlightBorder = False
        Me.Label29.Location = New System.Drawing.Point(25, 324)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(266, 17)
        Me.Label29.TabIndex = 21
        Me.Label29.Text = "outlined above to import your license file."
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(9, 180)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(145, 17)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "3. Click the OK button"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoEllipsis = True
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.HighlightBorder = False
        Me.Label28.Location = New System.Drawing.Point(9, 468)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(331, 17)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "555-0101 or email support@vendor1.example."
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label27
        '
        Me.Label27.AutoEllipsis = True
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.HighlightBorder = False
        Me.Label27.Location = New System.Drawing.Point(9, 451)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(526, 17)
        Me.Label27.TabIndex = 18
        Me.Label27.Text = "If you need help obtaining or uploading your license file, please contact Support at"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.HighlightBorder = False
        Me.Label26.Location = New System.Drawing.Point(9, 395)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(511, 17)
        Me.Label26.TabIndex = 17
        Me.Label26.Text = "new, permanent registration. If your license has expired, please contact Sales at"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.HighlightBorder = False
        Me.Label25.Location = New System.Drawing.Point(9, 378)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(564, 17)
        Me.Label25.TabIndex = 16
        Me.Label25.Text = "with us has an outstanding balance. When your account is paid in full, we will send you a"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.HighlightBorder = False
        Me.Label24.Location = New System.Drawing.Point(9, 361)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(570, 17)
        Me.Label24.TabIndex = 15
        Me.Label24.Text = "Please note that if your license has an expiration date, this means your customer account"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.HighlightBorder = False
        Me.Label23.Location = New System.Drawing.Point(9, 306)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(575, 17)
        Me.Label23.TabIndex = 14
        Me.Label23.Text = "4. An email containing your license file will be sent to your email address.  Follow the steps"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(9, 268)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(349, 17)
        Me.Label22.TabIndex = 13
        Me.Label22.Text = "3. Click the Email License File link next to your license."
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoEllipsis = True
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.HighlightBorder = False
        Me.Label21.Location = New System.Drawing.Point(9, 249)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(205, 17)
        Me.Label21.TabIndex = 12
        Me.Label21.Text = "2. Click on Software Downloads"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOBBEVO
        '
        Me.lblOBBEVO.AutoSize = True
        Me.lblOBBEVO.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOBBEVO.LinkArea = New System.Windows.Forms.LinkArea(40, 19)
        Me.lblOBBEVO.Location = New System.Drawing.Point(9, 229)
        Me.lblOBBEVO.Name = "lblOBBEVO"
        Me.lblOBBEVO.Size = New System.Drawing.Size(396, 21)
        Me.lblOBBEVO.TabIndex = 11
        Me.lblOBBEVO.TabStop = True
        Me.lblOBBEVO.Text = "1. Log in to the online Support Center (www.vendor1.example)"
        Me.lblOBBEVO.UseCompatibleTextRendering = True
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(9, 211)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(282, 17)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "If you DO NOT have your license key:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(9, 163)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(417, 17)
        Me.Label18.TabIndex = 7
        Me.Label18.Text = "2. Click the Import button. Locate and select your license file (.lic)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(9, 145)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(244, 17)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "1. Save the file (.lic) to your computer"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(9, 127)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(458, 17)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "If you received an email from TELLERA regarding your license key:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(113, 98)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(347, 17)
        Me.Label15.TabIndex = 4
        Me.Label15.Text = "Instructions for Importing the TELLERA License Key"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(40, 43)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(225, 17)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "import the license file (License.lic)."
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(420, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(134, 17)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "button to locate and"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(374, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 17)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Import"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(40, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(341, 17)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "This version of TELLERA requires a license key. Click the "
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnChangeDatabase
        '
        Me.btnChangeDatabase.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.btnChangeDatabase.AutoEllipsis = True
        Me.btnChangeDatabase.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnChangeDatabase.Location = New System.Drawing.Point(8, 582)
        Me.btnChangeDatabase.Name = "btnChangeDatabase"
        Me.btnChangeDatabase.Size = New System.Drawing.Size(104, 23)
        Me.btnChangeDatabase.TabIndex = 42
        Me.btnChangeDatabase.Text = "Change &Database"
        '
        'frmRegistration
        '
        Me.AcceptButton = Me.btnOK
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(643, 617)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlLicense)
        Me.Controls.Add(Me.btnChangeDatabase)
        Me.Controls.Add(Me.btnImport)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.pnlNoLicense)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmRegistration"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registration"
        Me.pnlLicense.ResumeLayout(False)
        Me.pnlLicense.PerformLayout()
        Me.pnlNoLicense.ResumeLayout(False)
        Me.pnlNoLicense.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress3 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress4 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEdition As System.Windows.Forms.TextBox
    Friend WithEvents txtUserLimit As System.Windows.Forms.TextBox
    Friend WithEvents txtWebUserLimit As System.Windows.Forms.TextBox
    Friend WithEvents txtBuildingLimit As System.Windows.Forms.TextBox
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
	Protected WithEvents hlpHelpProvider As System.Windows.Forms.HelpProvider
	Friend WithEvents lblWebAccounts As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuildingLimit As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtKioskProfileLimit As System.Windows.Forms.TextBox
    Friend WithEvents txtExpirationDate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents txtTimeZoneLimit As System.Windows.Forms.TextBox
	Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents txtCategoryByCategoryTypeLimit As System.Windows.Forms.TextBox
	Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents txtWebProcessTemplateLimit As System.Windows.Forms.TextBox
    Friend WithEvents lblSISConnectionsLimit As TELLERA.Common.Controls.Label
    Friend WithEvents txtSISConnectionsLimit As System.Windows.Forms.TextBox
    Friend WithEvents lblStudentCount As TELLERA.Common.Controls.Label
    Friend WithEvents txtStudentCount As System.Windows.Forms.TextBox
    Friend WithEvents btnImport As TELLERA.Common.Controls.Button
    Friend WithEvents pnlLicense As System.Windows.Forms.Panel
    Friend WithEvents pnlNoLicense As System.Windows.Forms.Panel
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents lvwPackages As TELLERA.Common.Controls.ListView
    Friend WithEvents btnChangeDatabase As TELLERA.Common.Controls.Button
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents lblOBBEVO As System.Windows.Forms.LinkLabel
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents Label18 As TELLERA.Common.Controls.Label
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents Label16 As TELLERA.Common.Controls.Label
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents Label28 As TELLERA.Common.Controls.Label
    Friend WithEvents Label27 As TELLERA.Common.Controls.Label
    Friend WithEvents Label26 As TELLERA.Common.Controls.Label
    Friend WithEvents Label25 As TELLERA.Common.Controls.Label
    Friend WithEvents Label24 As TELLERA.Common.Controls.Label
    Friend WithEvents Label23 As TELLERA.Common.Controls.Label
    Friend WithEvents Label22 As TELLERA.Common.Controls.Label
    Friend WithEvents Label21 As TELLERA.Common.Controls.Label
    Friend WithEvents Label29 As TELLERA.Common.Controls.Label
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents Label32 As TELLERA.Common.Controls.Label
    Friend WithEvents Label31 As TELLERA.Common.Controls.Label
    Friend WithEvents Label30 As TELLERA.Common.Controls.Label
    Friend WithEvents Label33 As TELLERA.Common.Controls.Label
    Friend WithEvents Label34 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDigitalRoomSignLimit As System.Windows.Forms.TextBox
    Friend WithEvents lblExchangeRoomSyncLimit As TELLERA.Common.Controls.Label
    Friend WithEvents txtExchangeRoomSyncLimit As System.Windows.Forms.TextBox
    Friend WithEvents lblPartnerIntegrationsLimit As TELLERA.Common.Controls.Label
    Friend WithEvents txtPartnerIntegrationsLimit As System.Windows.Forms.TextBox
    Friend WithEvents lblCustomIntegrationsLimit As TELLERA.Common.Controls.Label
    Friend WithEvents txtCustomIntegrationsLimit As System.Windows.Forms.TextBox
    Friend WithEvents lblUserCount As TELLERA.Common.Controls.Label
End Class
