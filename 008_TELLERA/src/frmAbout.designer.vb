<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.lblTELLERAEnterpriseVersion = New TELLERA.Common.Controls.Label()
        Me.lblCopyright = New TELLERA.Common.Controls.Label()
        Me.lblLicensedUserCount = New TELLERA.Common.Controls.Label()
        Me.lblServerLabel = New TELLERA.Common.Controls.Label()
        Me.lblServer = New TELLERA.Common.Controls.Label()
        Me.lblDatabase = New TELLERA.Common.Controls.Label()
        Me.lblDatabaseLabel = New TELLERA.Common.Controls.Label()
        Me.lblServerVersion = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.lblApplicationVersion = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.lblClientPath = New TELLERA.Common.Controls.Label()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.txtCompany = New System.Windows.Forms.TextBox()
        Me.lblProductsLicensed = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.lblPatchNumber = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.lblKeyoti = New System.Windows.Forms.LinkLabel()
        Me.tabAbout = New System.Windows.Forms.TabControl()
        Me.tabProduct = New System.Windows.Forms.TabPage()
        Me.lblDatabaseScriptVersion = New TELLERA.Common.Controls.Label()
        Me.Label24 = New TELLERA.Common.Controls.Label()
        Me.picGeneric = New System.Windows.Forms.PictureBox()
        Me.picProfessional = New System.Windows.Forms.PictureBox()
        Me.picLegal = New System.Windows.Forms.PictureBox()
        Me.picDistrict = New System.Windows.Forms.PictureBox()
        Me.picCampus = New System.Windows.Forms.PictureBox()
        Me.picWorkplace = New System.Windows.Forms.PictureBox()
        Me.lblWebSite = New System.Windows.Forms.LinkLabel()
        Me.Label23 = New TELLERA.Common.Controls.Label()
        Me.Label22 = New TELLERA.Common.Controls.Label()
        Me.lblSales = New System.Windows.Forms.LinkLabel()
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.Label21 = New TELLERA.Common.Controls.Label()
        Me.lblSupport = New System.Windows.Forms.LinkLabel()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.Label17 = New TELLERA.Common.Controls.Label()
        Me.Label16 = New TELLERA.Common.Controls.Label()
        Me.tabTrademark = New System.Windows.Forms.TabPage()
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.tabAbout.SuspendLayout()
        Me.tabProduct.SuspendLayout()
        CType(Me.picGeneric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picProfessional, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLegal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDistrict, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCampus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWorkplace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabTrademark.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'lblTELLERAEnterpriseVersion
        '
        Me.lblTELLERAEnterpriseVersion.AutoEllipsis = True
        Me.lblTELLERAEnterpriseVersion.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTELLERAEnterpriseVersion.HighlightBorder = False
        Me.lblTELLERAEnterpriseVersion.Location = New System.Drawing.Point(6, 3)
        Me.lblTELLERAEnterpriseVersion.Name = "lblTELLERAEnterpriseVersion"
        Me.lblTELLERAEnterpriseVersion.Size = New System.Drawing.Size(358, 24)
        Me.lblTELLERAEnterpriseVersion.TabIndex = 0
        Me.lblTELLERAEnterpriseVersion.Text = "TELLERA Enterprise™ Version 3.0"
        Me.lblTELLERAEnterpriseVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoEllipsis = True
        Me.lblCopyright.HighlightBorder = False
        Me.lblCopyright.Location = New System.Drawing.Point(6, 31)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(373, 20)
        Me.lblCopyright.TabIndex = 2
        Me.lblCopyright.Text = "Copyright © 1995-2018 TELLERA Software, LLC. All rights reserved."
        Me.lblCopyright.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLicensedUserCount
        '
        Me.lblLicensedUserCount.AutoEllipsis = True
        Me.lblLicensedUserCount.HighlightBorder = False
        Me.lblLicensedUserCount.Location = New System.Drawing.Point(6, 237)
        Me.lblLicensedUserCount.Name = "lblLicensedUserCount"
        Me.lblLicensedUserCount.Size = New System.Drawing.Size(358, 20)
        Me.lblLicensedUserCount.TabIndex = 4
        Me.lblLicensedUserCount.Text = "This product is licensed for 10 user(s) to:"
        Me.lblLicensedUserCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServerLabel
        '
        Me.lblServerLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblServerLabel.AutoEllipsis = True
        Me.lblServerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServerLabel.HighlightBorder = False
        Me.lblServerLabel.Location = New System.Drawing.Point(6, 411)
        Me.lblServerLabel.Name = "lblServerLabel"
        Me.lblServerLabel.Size = New System.Drawing.Size(152, 20)
        Me.lblServerLabel.TabIndex = 5
        Me.lblServerLabel.Text = "SQL Server:"
        Me.lblServerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServer
        '
        Me.lblServer.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblServer.AutoEllipsis = True
        Me.lblServer.HighlightBorder = False
        Me.lblServer.Location = New System.Drawing.Point(164, 411)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.Size = New System.Drawing.Size(395, 20)
        Me.lblServer.TabIndex = 6
        Me.lblServer.Text = "Server"
        Me.lblServer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDatabase
        '
        Me.lblDatabase.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDatabase.AutoEllipsis = True
        Me.lblDatabase.HighlightBorder = False
        Me.lblDatabase.Location = New System.Drawing.Point(164, 431)
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.Size = New System.Drawing.Size(395, 20)
        Me.lblDatabase.TabIndex = 8
        Me.lblDatabase.Text = "Database"
        Me.lblDatabase.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDatabaseLabel
        '
        Me.lblDatabaseLabel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDatabaseLabel.AutoEllipsis = True
        Me.lblDatabaseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDatabaseLabel.HighlightBorder = False
        Me.lblDatabaseLabel.Location = New System.Drawing.Point(6, 431)
        Me.lblDatabaseLabel.Name = "lblDatabaseLabel"
        Me.lblDatabaseLabel.Size = New System.Drawing.Size(152, 20)
        Me.lblDatabaseLabel.TabIndex = 7
        Me.lblDatabaseLabel.Text = "Database:"
        Me.lblDatabaseLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblServerVersion
        '
        Me.lblServerVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblServerVersion.AutoEllipsis = True
        Me.lblServerVersion.HighlightBorder = False
        Me.lblServerVersion.Location = New System.Drawing.Point(164, 451)
        Me.lblServerVersion.Name = "lblServerVersion"
        Me.lblServerVersion.Size = New System.Drawing.Size(395, 20)
        Me.lblServerVersion.TabIndex = 10
        Me.lblServerVersion.Text = "Server Version"
        Me.lblServerVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(6, 451)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(152, 20)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Server Version:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblApplicationVersion
        '
        Me.lblApplicationVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblApplicationVersion.AutoEllipsis = True
        Me.lblApplicationVersion.HighlightBorder = False
        Me.lblApplicationVersion.Location = New System.Drawing.Point(164, 471)
        Me.lblApplicationVersion.Name = "lblApplicationVersion"
        Me.lblApplicationVersion.Size = New System.Drawing.Size(395, 20)
        Me.lblApplicationVersion.TabIndex = 12
        Me.lblApplicationVersion.Text = "Application Version"
        Me.lblApplicationVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoEllipsis = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(6, 471)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(152, 20)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Application Version:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClientPath
        '
        Me.lblClientPath.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblClientPath.AutoEllipsis = True
        Me.lblClientPath.HighlightBorder = False
        Me.lblClientPath.Location = New System.Drawing.Point(164, 530)
        Me.lblClientPath.Name = "lblClientPath"
        Me.lblClientPath.Size = New System.Drawing.Size(395, 20)
        Me.lblClientPath.TabIndex = 14
        Me.lblClientPath.Text = "Client Path"
        Me.lblClientPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoEllipsis = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(7, 530)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(152, 20)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Client Path:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(8, 586)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(408, 16)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Warning: This computer program is protected by copyright law and international treaties.  "
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(506, 619)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "&OK"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoEllipsis = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(8, 598)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(408, 16)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Unauthorized reproduction or distribution of this program, or any portion of it, may result in severe"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoEllipsis = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(8, 610)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(408, 16)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "civil and criminal penalties and will be prosecuted to the maximum extent possible under law."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCompany
        '
        Me.txtCompany.BackColor = System.Drawing.SystemColors.Control
        Me.txtCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompany.Location = New System.Drawing.Point(6, 261)
        Me.txtCompany.Multiline = True
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.ReadOnly = True
        Me.txtCompany.Size = New System.Drawing.Size(553, 114)
        Me.txtCompany.TabIndex = 19
        Me.txtCompany.Text = "Company"
        '
        'lblProductsLicensed
        '
        Me.lblProductsLicensed.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblProductsLicensed.AutoEllipsis = True
        Me.lblProductsLicensed.HighlightBorder = False
        Me.lblProductsLicensed.Location = New System.Drawing.Point(164, 391)
        Me.lblProductsLicensed.Name = "lblProductsLicensed"
        Me.lblProductsLicensed.Size = New System.Drawing.Size(395, 20)
        Me.lblProductsLicensed.TabIndex = 24
        Me.lblProductsLicensed.Text = "Products Licensed"
        Me.lblProductsLicensed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoEllipsis = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(6, 391)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(152, 20)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Products Licensed:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPatchNumber
        '
        Me.lblPatchNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPatchNumber.AutoEllipsis = True
        Me.lblPatchNumber.HighlightBorder = False
        Me.lblPatchNumber.Location = New System.Drawing.Point(164, 491)
        Me.lblPatchNumber.Name = "lblPatchNumber"
        Me.lblPatchNumber.Size = New System.Drawing.Size(395, 20)
        Me.lblPatchNumber.TabIndex = 26
        Me.lblPatchNumber.Text = "Patch Number"
        Me.lblPatchNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(6, 491)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(152, 20)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Patch Number:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblKeyoti
        '
        Me.lblKeyoti.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblKeyoti.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblKeyoti.LinkArea = New System.Windows.Forms.LinkArea(48, 69)
        Me.lblKeyoti.Location = New System.Drawing.Point(8, 626)
        Me.lblKeyoti.Name = "lblKeyoti"
        Me.lblKeyoti.Size = New System.Drawing.Size(408, 16)
        Me.lblKeyoti.TabIndex = 27
        Me.lblKeyoti.TabStop = True
        Me.lblKeyoti.Text = "Spell check technology provided by Keyoti, Inc. http://www.keyoti.com"
        Me.lblKeyoti.UseCompatibleTextRendering = True
        '
        'tabAbout
        '
        Me.tabAbout.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabAbout.Controls.Add(Me.tabProduct)
        Me.tabAbout.Controls.Add(Me.tabTrademark)
        Me.tabAbout.Location = New System.Drawing.Point(8, 4)
        Me.tabAbout.Name = "tabAbout"
        Me.tabAbout.SelectedIndex = 0
        Me.tabAbout.Size = New System.Drawing.Size(573, 579)
        Me.tabAbout.TabIndex = 28
        '
        'tabProduct
        '
        Me.tabProduct.Controls.Add(Me.lblDatabaseScriptVersion)
        Me.tabProduct.Controls.Add(Me.Label24)
        Me.tabProduct.Controls.Add(Me.picGeneric)
        Me.tabProduct.Controls.Add(Me.picProfessional)
        Me.tabProduct.Controls.Add(Me.picLegal)
        Me.tabProduct.Controls.Add(Me.picDistrict)
        Me.tabProduct.Controls.Add(Me.picCampus)
        Me.tabProduct.Controls.Add(Me.picWorkplace)
        Me.tabProduct.Controls.Add(Me.lblWebSite)
        Me.tabProduct.Controls.Add(Me.Label23)
        Me.tabProduct.Controls.Add(Me.Label22)
        Me.tabProduct.Controls.Add(Me.lblSales)
        Me.tabProduct.Controls.Add(Me.Label20)
        Me.tabProduct.Controls.Add(Me.Label21)
        Me.tabProduct.Controls.Add(Me.lblSupport)
        Me.tabProduct.Controls.Add(Me.Label19)
        Me.tabProduct.Controls.Add(Me.Label18)
        Me.tabProduct.Controls.Add(Me.Label17)
        Me.tabProduct.Controls.Add(Me.Label16)
        Me.tabProduct.Controls.Add(Me.lblTELLERAEnterpriseVersion)
        Me.tabProduct.Controls.Add(Me.lblCopyright)
        Me.tabProduct.Controls.Add(Me.lblPatchNumber)
        Me.tabProduct.Controls.Add(Me.lblLicensedUserCount)
        Me.tabProduct.Controls.Add(Me.Label2)
        Me.tabProduct.Controls.Add(Me.lblServerLabel)
        Me.tabProduct.Controls.Add(Me.lblProductsLicensed)
        Me.tabProduct.Controls.Add(Me.lblServer)
        Me.tabProduct.Controls.Add(Me.Label11)
        Me.tabProduct.Controls.Add(Me.lblDatabaseLabel)
        Me.tabProduct.Controls.Add(Me.txtCompany)
        Me.tabProduct.Controls.Add(Me.lblDatabase)
        Me.tabProduct.Controls.Add(Me.Label6)
        Me.tabProduct.Controls.Add(Me.lblServerVersion)
        Me.tabProduct.Controls.Add(Me.Label7)
        Me.tabProduct.Controls.Add(Me.lblApplicationVersion)
        Me.tabProduct.Controls.Add(Me.lblClientPath)
        Me.tabProduct.Controls.Add(Me.Label9)
        Me.tabProduct.Location = New System.Drawing.Point(4, 22)
        Me.tabProduct.Name = "tabProduct"
        Me.tabProduct.Padding = New System.Windows.Forms.Padding(3)
        Me.tabProduct.Size = New System.Drawing.Size(565, 553)
        Me.tabProduct.TabIndex = 0
        Me.tabProduct.Text = "Product"
        Me.tabProduct.UseVisualStyleBackColor = True
        '
        'lblDatabaseScriptVersion
        '
        Me.lblDatabaseScriptVersion.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDatabaseScriptVersion.AutoEllipsis = True
        Me.lblDatabaseScriptVersion.HighlightBorder = False
        Me.lblDatabaseScriptVersion.Location = New System.Drawing.Point(164, 511)
        Me.lblDatabaseScriptVersion.Name = "lblDatabaseScriptVersion"
        Me.lblDatabaseScriptVersion.Size = New System.Drawing.Size(395, 20)
        Me.lblDatabaseScriptVersion.TabIndex = 51
        Me.lblDatabaseScriptVersion.Text = "Database Script Version"
        Me.lblDatabaseScriptVersion.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label24
        '
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoEllipsis = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.HighlightBorder = False
        Me.Label24.Location = New System.Drawing.Point(6, 511)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(152, 20)
        Me.Label24.TabIndex = 50
        Me.Label24.Text = "Database Script Version:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picGeneric
        '
        Me.picGeneric.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picGeneric.Image = CType(resources.GetObject("picGeneric.Image"), System.Drawing.Image)
        Me.picGeneric.Location = New System.Drawing.Point(385, 6)
        Me.picGeneric.Name = "picGeneric"
        Me.picGeneric.Size = New System.Drawing.Size(174, 67)
        Me.picGeneric.SizeMode = System.Windows.Forms.PictureBoxSizeMode.CenterImage
        Me.picGeneric.TabIndex = 33
        Me.picGeneric.TabStop = False
        Me.picGeneric.Visible = False
        '
        'picProfessional
        '
        Me.picProfessional.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picProfessional.Image = CType(resources.GetObject("picProfessional.Image"), System.Drawing.Image)
        Me.picProfessional.Location = New System.Drawing.Point(385, 6)
        Me.picProfessional.Name = "picProfessional"
        Me.picProfessional.Size = New System.Drawing.Size(174, 67)
        Me.picProfessional.TabIndex = 32
        Me.picProfessional.TabStop = False
        Me.picProfessional.Visible = False
        '
        'picLegal
        '
        Me.picLegal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picLegal.Image = CType(resources.GetObject("picLegal.Image"), System.Drawing.Image)
        Me.picLegal.Location = New System.Drawing.Point(385, 6)
        Me.picLegal.Name = "picLegal"
        Me.picLegal.Size = New System.Drawing.Size(174, 67)
        Me.picLegal.TabIndex = 36
        Me.picLegal.TabStop = False
        Me.picLegal.Visible = False
        '
        'picDistrict
        '
        Me.picDistrict.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picDistrict.Image = CType(resources.GetObject("picDistrict.Image"), System.Drawing.Image)
        Me.picDistrict.Location = New System.Drawing.Point(385, 6)
        Me.picDistrict.Name = "picDistrict"
        Me.picDistrict.Size = New System.Drawing.Size(174, 67)
        Me.picDistrict.TabIndex = 49
        Me.picDistrict.TabStop = False
        Me.picDistrict.Visible = False
        '
        'picCampus
        '
        Me.picCampus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCampus.Image = CType(resources.GetObject("picCampus.Image"), System.Drawing.Image)
        Me.picCampus.Location = New System.Drawing.Point(385, 6)
        Me.picCampus.Name = "picCampus"
        Me.picCampus.Size = New System.Drawing.Size(174, 67)
        Me.picCampus.TabIndex = 34
        Me.picCampus.TabStop = False
        Me.picCampus.Visible = False
        '
        'picWorkplace
        '
        Me.picWorkplace.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picWorkplace.Image = CType(resources.GetObject("picWorkplace.Image"), System.Drawing.Image)
        Me.picWorkplace.Location = New System.Drawing.Point(385, 6)
        Me.picWorkplace.Name = "picWorkplace"
        Me.picWorkplace.Size = New System.Drawing.Size(174, 67)
        Me.picWorkplace.TabIndex = 35
        Me.picWorkplace.TabStop = False
        Me.picWorkplace.Visible = False
        '
        'lblWebSite
        '
        Me.lblWebSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebSite.LinkArea = New System.Windows.Forms.LinkArea(0, 26)
        Me.lblWebSite.Location = New System.Drawing.Point(73, 57)
        Me.lblWebSite.Name = "lblWebSite"
        Me.lblWebSite.Size = New System.Drawing.Size(256, 16)
        Me.lblWebSite.TabIndex = 48
        Me.lblWebSite.TabStop = True
        Me.lblWebSite.Text = "http://www.vendor.example"
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.HighlightBorder = False
        Me.Label23.Location = New System.Drawing.Point(6, 53)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(61, 20)
        Me.Label23.TabIndex = 47
        Me.Label23.Text = "Website:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(73, 138)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(256, 20)
        Me.Label22.TabIndex = 46
        Me.Label22.Text = "555-555-0100 (Fax) "
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSales
        '
        Me.lblSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSales.LinkArea = New System.Windows.Forms.LinkArea(0, 21)
        Me.lblSales.Location = New System.Drawing.Point(73, 82)
        Me.lblSales.Name = "lblSales"
        Me.lblSales.Size = New System.Drawing.Size(256, 16)
        Me.lblSales.TabIndex = 45
        Me.lblSales.TabStop = True
        Me.lblSales.Text = "sales@vendor.example"
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(73, 118)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(256, 20)
        Me.Label20.TabIndex = 44
        Me.Label20.Text = "555-555-0101 x100 (All Other Countries)"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoEllipsis = True
        Me.Label21.HighlightBorder = False
        Me.Label21.Location = New System.Drawing.Point(73, 98)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(256, 20)
        Me.Label21.TabIndex = 43
        Me.Label21.Text = "800-555-0102 x100 (Toll Free US && Canada)"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSupport
        '
        Me.lblSupport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSupport.LinkArea = New System.Windows.Forms.LinkArea(0, 23)
        Me.lblSupport.Location = New System.Drawing.Point(73, 167)
        Me.lblSupport.Name = "lblSupport"
        Me.lblSupport.Size = New System.Drawing.Size(256, 16)
        Me.lblSupport.TabIndex = 42
        Me.lblSupport.TabStop = True
        Me.lblSupport.Text = "support@vendor.example"
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(73, 203)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(256, 20)
        Me.Label19.TabIndex = 41
        Me.Label19.Text = "555-555-0101 x200 (All Other Countries)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(6, 163)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(61, 20)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Support:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(6, 78)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 20)
        Me.Label17.TabIndex = 39
        Me.Label17.Text = "Sales:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(73, 183)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(256, 20)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "800-555-0103 (Toll Free US && Canada)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabTrademark
        '
        Me.tabTrademark.Controls.Add(Me.Label15)
        Me.tabTrademark.Controls.Add(Me.Label14)
        Me.tabTrademark.Controls.Add(Me.Label13)
        Me.tabTrademark.Controls.Add(Me.Label12)
        Me.tabTrademark.Controls.Add(Me.Label1)
        Me.tabTrademark.Location = New System.Drawing.Point(4, 22)
        Me.tabTrademark.Name = "tabTrademark"
        Me.tabTrademark.Padding = New System.Windows.Forms.Padding(3)
        Me.tabTrademark.Size = New System.Drawing.Size(565, 553)
        Me.tabTrademark.TabIndex = 1
        Me.tabTrademark.Text = "Trademarks"
        Me.tabTrademark.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(6, 78)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(553, 16)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "TELLERA Software, LLC."
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(6, 62)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(553, 16)
        Me.Label14.TabIndex = 9
        Me.Label14.Text = "TELLERA Workplace, TELLERA Legal, TELLERA District, TELLERA Master Calendar and Virtual TELLERA are trademarks of "
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(6, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(553, 16)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Event Management Systems, TELLERA Enterprise, TELLERA Professional, TELLERA Lite, TELLERA Campus, "
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(6, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(553, 16)
        Me.Label12.TabIndex = 7
        Me.Label12.Text = "TELLERA, the TELLERA logo and TELLERA Regics are registered trademarks of TELLERA Software, LLC. "
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(6, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(539, 20)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "TELLERA® (Event Management Systems) software by TELLERA Software, LLC."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAbout
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(588, 646)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.tabAbout)
        Me.Controls.Add(Me.lblKeyoti)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "About TELLERA Enterprise"
        Me.tabAbout.ResumeLayout(False)
        Me.tabProduct.ResumeLayout(False)
        Me.tabProduct.PerformLayout()
        CType(Me.picGeneric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picProfessional, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLegal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDistrict, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCampus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWorkplace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabTrademark.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblTELLERAEnterpriseVersion As TELLERA.Common.Controls.Label
    Friend WithEvents lblCopyright As TELLERA.Common.Controls.Label
    Friend WithEvents lblServerLabel As TELLERA.Common.Controls.Label
    Friend WithEvents lblServer As TELLERA.Common.Controls.Label
    Friend WithEvents lblDatabase As TELLERA.Common.Controls.Label
    Friend WithEvents lblDatabaseLabel As TELLERA.Common.Controls.Label
    Friend WithEvents lblServerVersion As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents lblClientPath As TELLERA.Common.Controls.Label
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents lblLicensedUserCount As TELLERA.Common.Controls.Label
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents lblApplicationVersion As TELLERA.Common.Controls.Label
    Friend WithEvents lblProductsLicensed As TELLERA.Common.Controls.Label
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents lblPatchNumber As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents tabAbout As System.Windows.Forms.TabControl
    Friend WithEvents tabProduct As System.Windows.Forms.TabPage
    Friend WithEvents tabTrademark As System.Windows.Forms.TabPage
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents picGeneric As System.Windows.Forms.PictureBox
    Friend WithEvents picProfessional As System.Windows.Forms.PictureBox
    Friend WithEvents picCampus As System.Windows.Forms.PictureBox
    Friend WithEvents picWorkplace As System.Windows.Forms.PictureBox
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents picLegal As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As TELLERA.Common.Controls.Label
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents Label16 As TELLERA.Common.Controls.Label
    Friend WithEvents lblWebSite As System.Windows.Forms.LinkLabel
    Friend WithEvents Label23 As TELLERA.Common.Controls.Label
    Friend WithEvents Label22 As TELLERA.Common.Controls.Label
    Friend WithEvents lblSales As System.Windows.Forms.LinkLabel
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents Label21 As TELLERA.Common.Controls.Label
    Friend WithEvents lblSupport As System.Windows.Forms.LinkLabel
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents picDistrict As System.Windows.Forms.PictureBox
    Friend WithEvents lblDatabaseScriptVersion As TELLERA.Common.Controls.Label
    Friend WithEvents Label24 As TELLERA.Common.Controls.Label
    Friend WithEvents lblKeyoti As LinkLabel
End Class
