<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuildingEdit
	Inherits TELLERA.Common.BaseObjects.EditForm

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
		Me.components = New System.ComponentModel.Container()
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuildingEdit))
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.tabDescription = New System.Windows.Forms.TabPage()
		Me.numLongitude = New TELLERA.Common.Controls.NumericTextBox(Me.components)
		Me.Label14 = New TELLERA.Common.Controls.Label()
		Me.numLatitude = New TELLERA.Common.Controls.NumericTextBox(Me.components)
		Me.Label12 = New TELLERA.Common.Controls.Label()
		Me.numAnnualOperatingHours = New TELLERA.Common.Controls.NumericTextBox(Me.components)
		Me.cboCurrencySymbol = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.Label4 = New TELLERA.Common.Controls.Label()
		Me.Label13 = New TELLERA.Common.Controls.Label()
		Me.numCostPerSquareFoot = New TELLERA.Common.Controls.NumericTextBox(Me.components)
		Me.Label3 = New TELLERA.Common.Controls.Label()
		Me.lblExternalReference = New TELLERA.Common.Controls.Label()
		Me.txtExternalReference = New System.Windows.Forms.TextBox()
		Me.Label2 = New TELLERA.Common.Controls.Label()
		Me.txtURL = New TELLERA.Common.Controls.RichTextBox(Me.components)
		Me.chkPrintNotesOnConfirmation = New TELLERA.Common.Controls.CheckBox(Me.components)
		Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
		Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
		Me.lblTimeZone = New TELLERA.Common.Controls.Label()
		Me.cboTimeZone = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.Label1 = New TELLERA.Common.Controls.Label()
		Me.lblBuildingCode = New TELLERA.Common.Controls.Label()
		Me.txtBuildingCode = New System.Windows.Forms.TextBox()
		Me.lblBuilding = New TELLERA.Common.Controls.Label()
		Me.tabCategories = New System.Windows.Forms.TabPage()
		Me.pikCategories = New TELLERA.Common.Controls.Picker()
		Me.tabImages = New System.Windows.Forms.TabPage()
		Me.pnlImage = New System.Windows.Forms.Panel()
		Me.pnlImageBase = New System.Windows.Forms.Panel()
		Me.picImage = New System.Windows.Forms.PictureBox()
		Me.pnlImageList = New System.Windows.Forms.Panel()
		Me.dgvImages = New TELLERA.Common.Controls.DataGridView(Me.components)
		Me.pnlImageControls = New System.Windows.Forms.Panel()
		Me.btnNewImage = New TELLERA.Common.Controls.Button()
		Me.btnDeleteImage = New TELLERA.Common.Controls.Button()
		Me.opnImage = New System.Windows.Forms.OpenFileDialog()
		Me.tabUDFs = New System.Windows.Forms.TabPage()
		Me.dgvUDFs = New TELLERA.Common.Controls.DataGridView(Me.components)
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.btnClearUDFValue = New TELLERA.Common.Controls.Button()
		Me.btnSetUDFValue = New TELLERA.Common.Controls.Button()
		Me.tabVisitorManagement = New System.Windows.Forms.TabPage()
		Me.txtCities = New TELLERA.Common.Controls.RichTextBox(Me.components)
		Me.Label11 = New TELLERA.Common.Controls.Label()
		Me.lblVisitorRoom = New TELLERA.Common.Controls.Label()
		Me.cboVisitorRoom = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.Label10 = New TELLERA.Common.Controls.Label()
		Me.Label9 = New TELLERA.Common.Controls.Label()
		Me.cboVisitorCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.Label8 = New TELLERA.Common.Controls.Label()
		Me.timVisitorEndTime = New TELLERA.Common.Controls.TimeDropDown()
		Me.txtVisitorEventName = New TELLERA.Common.Controls.RichTextBox(Me.components)
		Me.gbLegend = New System.Windows.Forms.GroupBox()
		Me.lblLegend = New TELLERA.Common.Controls.Label()
		Me.Label7 = New TELLERA.Common.Controls.Label()
		Me.Label6 = New TELLERA.Common.Controls.Label()
		Me.cboVisitorEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.Label5 = New TELLERA.Common.Controls.Label()
		Me.cboVisitorStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.tabItem.SuspendLayout()
		Me.tabDescription.SuspendLayout()
		Me.tabCategories.SuspendLayout()
		Me.tabImages.SuspendLayout()
		Me.pnlImage.SuspendLayout()
		Me.pnlImageBase.SuspendLayout()
		CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlImageList.SuspendLayout()
		CType(Me.dgvImages, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnlImageControls.SuspendLayout()
		Me.tabUDFs.SuspendLayout()
		CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.Panel1.SuspendLayout()
		Me.tabVisitorManagement.SuspendLayout()
		Me.gbLegend.SuspendLayout()
		Me.SuspendLayout()
		'
		'tabItem
		'
		Me.tabItem.Controls.Add(Me.tabDescription)
		Me.tabItem.Controls.Add(Me.tabCategories)
		Me.tabItem.Controls.Add(Me.tabImages)
		Me.tabItem.Controls.Add(Me.tabUDFs)
		Me.tabItem.Controls.Add(Me.tabVisitorManagement)
		Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
		Me.tabItem.Size = New System.Drawing.Size(669, 436)
		'
		'btnCancel
		'
		Me.btnCancel.Location = New System.Drawing.Point(602, 452)
		'
		'btnOK
		'
		Me.btnOK.Location = New System.Drawing.Point(519, 452)
		'
		'tabAudit
		'
		Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
		Me.tabAudit.Size = New System.Drawing.Size(504, 267)
		'
		'chkInactive
		'
		Me.chkInactive.Location = New System.Drawing.Point(8, 452)
		'
		'mnuCheckSpelling
		'
		Me.mnuCheckSpelling.Location = New System.Drawing.Point(447, 452)
		'
		'hlpHelpProvider
		'
		Me.hlpHelpProvider.HelpNamespace = ""
		'
		'tabDescription
		'
		Me.tabDescription.Controls.Add(Me.numLongitude)
		Me.tabDescription.Controls.Add(Me.Label14)
		Me.tabDescription.Controls.Add(Me.numLatitude)
		Me.tabDescription.Controls.Add(Me.Label12)
		Me.tabDescription.Controls.Add(Me.numAnnualOperatingHours)
		Me.tabDescription.Controls.Add(Me.cboCurrencySymbol)
		Me.tabDescription.Controls.Add(Me.Label4)
		Me.tabDescription.Controls.Add(Me.Label13)
		Me.tabDescription.Controls.Add(Me.numCostPerSquareFoot)
		Me.tabDescription.Controls.Add(Me.Label3)
		Me.tabDescription.Controls.Add(Me.lblExternalReference)
		Me.tabDescription.Controls.Add(Me.txtExternalReference)
		Me.tabDescription.Controls.Add(Me.Label2)
		Me.tabDescription.Controls.Add(Me.txtURL)
		Me.tabDescription.Controls.Add(Me.chkPrintNotesOnConfirmation)
		Me.tabDescription.Controls.Add(Me.txtDescription)
		Me.tabDescription.Controls.Add(Me.txtNotes)
		Me.tabDescription.Controls.Add(Me.lblTimeZone)
		Me.tabDescription.Controls.Add(Me.cboTimeZone)
		Me.tabDescription.Controls.Add(Me.Label1)
		Me.tabDescription.Controls.Add(Me.lblBuildingCode)
		Me.tabDescription.Controls.Add(Me.txtBuildingCode)
		Me.tabDescription.Controls.Add(Me.lblBuilding)
		Me.tabDescription.Location = New System.Drawing.Point(4, 22)
		Me.tabDescription.Name = "tabDescription"
		Me.tabDescription.Size = New System.Drawing.Size(661, 410)
		Me.tabDescription.TabIndex = 2
		Me.tabDescription.Text = "Building"
		Me.tabDescription.UseVisualStyleBackColor = True
		'
		'numLongitude
		'
		Me.numLongitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.numLongitude.DecimalPlaces = 6
		Me.numLongitude.DefaultValue = 0R
		Me.numLongitude.Location = New System.Drawing.Point(155, 373)
		Me.numLongitude.MaximumValue = 999999.0R
		Me.numLongitude.MinimumValue = -999999.0R
		Me.numLongitude.Name = "numLongitude"
		Me.numLongitude.Nullable = False
		Me.numLongitude.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
		Me.numLongitude.Size = New System.Drawing.Size(100, 20)
		Me.numLongitude.TabIndex = 11
		Me.numLongitude.Text = "0"
		Me.numLongitude.Value = 0R
		'
		'Label14
		'
		Me.Label14.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label14.AutoEllipsis = True
		Me.Label14.HighlightBorder = False
		Me.Label14.Location = New System.Drawing.Point(4, 372)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(145, 20)
		Me.Label14.TabIndex = 25
		Me.Label14.Text = "Longitude:"
		Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'numLatitude
		'
		Me.numLatitude.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.numLatitude.DecimalPlaces = 6
		Me.numLatitude.DefaultValue = 0R
		Me.numLatitude.Location = New System.Drawing.Point(155, 347)
		Me.numLatitude.MaximumValue = 999999.0R
		Me.numLatitude.MinimumValue = -999999.0R
		Me.numLatitude.Name = "numLatitude"
		Me.numLatitude.Nullable = False
		Me.numLatitude.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
		Me.numLatitude.Size = New System.Drawing.Size(100, 20)
		Me.numLatitude.TabIndex = 10
		Me.numLatitude.Text = "0"
		Me.numLatitude.Value = 0R
		'
		'Label12
		'
		Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label12.AutoEllipsis = True
		Me.Label12.HighlightBorder = False
		Me.Label12.Location = New System.Drawing.Point(4, 346)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(145, 20)
		Me.Label12.TabIndex = 23
		Me.Label12.Text = "Latitude:"
		Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'numAnnualOperatingHours
		'
		Me.numAnnualOperatingHours.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.numAnnualOperatingHours.DecimalPlaces = 0
		Me.numAnnualOperatingHours.DefaultValue = 0R
		Me.numAnnualOperatingHours.Location = New System.Drawing.Point(155, 321)
		Me.numAnnualOperatingHours.MaximumValue = 999999.0R
		Me.numAnnualOperatingHours.MinimumValue = 0R
		Me.numAnnualOperatingHours.Name = "numAnnualOperatingHours"
		Me.numAnnualOperatingHours.Nullable = False
		Me.numAnnualOperatingHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
		Me.numAnnualOperatingHours.Size = New System.Drawing.Size(100, 20)
		Me.numAnnualOperatingHours.TabIndex = 9
		Me.numAnnualOperatingHours.Text = "0"
		Me.numAnnualOperatingHours.Value = 0R
		'
		'cboCurrencySymbol
		'
		Me.cboCurrencySymbol.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cboCurrencySymbol.DisplayMember = "Description"
		Me.cboCurrencySymbol.InitialValueIsNothing = False
		Me.cboCurrencySymbol.Location = New System.Drawing.Point(155, 236)
		Me.cboCurrencySymbol.Name = "cboCurrencySymbol"
		Me.cboCurrencySymbol.PreventDropDown = False
		Me.cboCurrencySymbol.SelectNothingFlag = False
		Me.cboCurrencySymbol.Size = New System.Drawing.Size(232, 21)
		Me.cboCurrencySymbol.TabIndex = 6
		Me.cboCurrencySymbol.Tag = "CurrencySymbolID"
		Me.cboCurrencySymbol.ValueMember = "ID"
		'
		'Label4
		'
		Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label4.AutoEllipsis = True
		Me.Label4.HighlightBorder = False
		Me.Label4.Location = New System.Drawing.Point(4, 320)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(128, 20)
		Me.Label4.TabIndex = 18
		Me.Label4.Text = "Annual Operating Hours:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label13
		'
		Me.Label13.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label13.AutoEllipsis = True
		Me.Label13.HighlightBorder = False
		Me.Label13.Location = New System.Drawing.Point(4, 237)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(100, 20)
		Me.Label13.TabIndex = 21
		Me.Label13.Text = "Currency:"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'numCostPerSquareFoot
		'
		Me.numCostPerSquareFoot.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.numCostPerSquareFoot.DecimalPlaces = 2
		Me.numCostPerSquareFoot.DefaultValue = 0R
		Me.numCostPerSquareFoot.Location = New System.Drawing.Point(155, 294)
		Me.numCostPerSquareFoot.MaximumValue = 999999.0R
		Me.numCostPerSquareFoot.MinimumValue = 0R
		Me.numCostPerSquareFoot.Name = "numCostPerSquareFoot"
		Me.numCostPerSquareFoot.Nullable = False
		Me.numCostPerSquareFoot.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Money
		Me.numCostPerSquareFoot.Size = New System.Drawing.Size(100, 20)
		Me.numCostPerSquareFoot.TabIndex = 8
		Me.numCostPerSquareFoot.Text = "0"
		Me.numCostPerSquareFoot.Value = 0R
		'
		'Label3
		'
		Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label3.AutoEllipsis = True
		Me.Label3.HighlightBorder = False
		Me.Label3.Location = New System.Drawing.Point(4, 293)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(145, 20)
		Me.Label3.TabIndex = 16
		Me.Label3.Text = "Cost Per Sq. Ft/Meter Per Yr:"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblExternalReference
		'
		Me.lblExternalReference.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.lblExternalReference.AutoEllipsis = True
		Me.lblExternalReference.HighlightBorder = False
		Me.lblExternalReference.Location = New System.Drawing.Point(4, 268)
		Me.lblExternalReference.Name = "lblExternalReference"
		Me.lblExternalReference.Size = New System.Drawing.Size(128, 20)
		Me.lblExternalReference.TabIndex = 15
		Me.lblExternalReference.Text = "External Reference:"
		Me.lblExternalReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtExternalReference
		'
		Me.txtExternalReference.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtExternalReference.Location = New System.Drawing.Point(155, 268)
		Me.txtExternalReference.Name = "txtExternalReference"
		Me.txtExternalReference.Size = New System.Drawing.Size(493, 20)
		Me.txtExternalReference.TabIndex = 7
		Me.txtExternalReference.Tag = "ExternalReference"
		'
		'Label2
		'
		Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.Label2.AutoEllipsis = True
		Me.Label2.HighlightBorder = False
		Me.Label2.Location = New System.Drawing.Point(4, 153)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(100, 20)
		Me.Label2.TabIndex = 13
		Me.Label2.Text = "URL:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtURL
		'
		Me.txtURL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtURL.Location = New System.Drawing.Point(155, 153)
		Me.txtURL.Name = "txtURL"
		Me.txtURL.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
		Me.txtURL.Size = New System.Drawing.Size(493, 20)
		Me.txtURL.TabIndex = 3
		Me.txtURL.Tag = "URL"
		'
		'chkPrintNotesOnConfirmation
		'
		Me.chkPrintNotesOnConfirmation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.chkPrintNotesOnConfirmation.AutoEllipsis = True
		Me.chkPrintNotesOnConfirmation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkPrintNotesOnConfirmation.Location = New System.Drawing.Point(4, 179)
		Me.chkPrintNotesOnConfirmation.Name = "chkPrintNotesOnConfirmation"
		Me.chkPrintNotesOnConfirmation.Size = New System.Drawing.Size(165, 24)
		Me.chkPrintNotesOnConfirmation.TabIndex = 4
		Me.chkPrintNotesOnConfirmation.Text = "Print Notes On Confirmation:"
		Me.chkPrintNotesOnConfirmation.UseVisualStyleBackColor = True
		'
		'txtDescription
		'
		Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtDescription.Location = New System.Drawing.Point(155, 8)
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
		Me.txtDescription.Size = New System.Drawing.Size(493, 20)
		Me.txtDescription.TabIndex = 0
		Me.txtDescription.Tag = "Description"
		'
		'txtNotes
		'
		Me.txtNotes.AcceptsReturn = True
		Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtNotes.Location = New System.Drawing.Point(155, 64)
		Me.txtNotes.Multiline = True
		Me.txtNotes.Name = "txtNotes"
		Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
		Me.txtNotes.Size = New System.Drawing.Size(493, 83)
		Me.txtNotes.TabIndex = 2
		Me.txtNotes.Tag = "Notes"
		'
		'lblTimeZone
		'
		Me.lblTimeZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.lblTimeZone.AutoEllipsis = True
		Me.lblTimeZone.HighlightBorder = False
		Me.lblTimeZone.Location = New System.Drawing.Point(4, 208)
		Me.lblTimeZone.Name = "lblTimeZone"
		Me.lblTimeZone.Size = New System.Drawing.Size(100, 20)
		Me.lblTimeZone.TabIndex = 11
		Me.lblTimeZone.Text = "Time Zone:"
		Me.lblTimeZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboTimeZone
		'
		Me.cboTimeZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.cboTimeZone.DisplayMember = "Description"
		Me.cboTimeZone.InitialValueIsNothing = True
		Me.cboTimeZone.Location = New System.Drawing.Point(155, 209)
		Me.cboTimeZone.Name = "cboTimeZone"
		Me.cboTimeZone.PreventDropDown = False
		Me.cboTimeZone.SelectNothingFlag = True
		Me.cboTimeZone.Size = New System.Drawing.Size(232, 21)
		Me.cboTimeZone.TabIndex = 5
		Me.cboTimeZone.Tag = "TimeZoneID"
		Me.cboTimeZone.ValueMember = "ID"
		'
		'Label1
		'
		Me.Label1.AutoEllipsis = True
		Me.Label1.HighlightBorder = False
		Me.Label1.Location = New System.Drawing.Point(4, 64)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(100, 20)
		Me.Label1.TabIndex = 5
		Me.Label1.Text = "Notes:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblBuildingCode
		'
		Me.lblBuildingCode.AutoEllipsis = True
		Me.lblBuildingCode.HighlightBorder = False
		Me.lblBuildingCode.Location = New System.Drawing.Point(4, 36)
		Me.lblBuildingCode.Name = "lblBuildingCode"
		Me.lblBuildingCode.Size = New System.Drawing.Size(100, 20)
		Me.lblBuildingCode.TabIndex = 3
		Me.lblBuildingCode.Text = "Building Code:"
		Me.lblBuildingCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtBuildingCode
		'
		Me.txtBuildingCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtBuildingCode.Location = New System.Drawing.Point(155, 36)
		Me.txtBuildingCode.Name = "txtBuildingCode"
		Me.txtBuildingCode.Size = New System.Drawing.Size(493, 20)
		Me.txtBuildingCode.TabIndex = 1
		Me.txtBuildingCode.Tag = "BuildingCode"
		'
		'lblBuilding
		'
		Me.lblBuilding.AutoEllipsis = True
		Me.lblBuilding.HighlightBorder = False
		Me.lblBuilding.Location = New System.Drawing.Point(4, 8)
		Me.lblBuilding.Name = "lblBuilding"
		Me.lblBuilding.Size = New System.Drawing.Size(100, 20)
		Me.lblBuilding.TabIndex = 1
		Me.lblBuilding.Text = "Building:"
		Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'tabCategories
		'
		Me.tabCategories.Controls.Add(Me.pikCategories)
		Me.tabCategories.Location = New System.Drawing.Point(4, 22)
		Me.tabCategories.Name = "tabCategories"
		Me.tabCategories.Size = New System.Drawing.Size(661, 410)
		Me.tabCategories.TabIndex = 3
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
		Me.pikCategories.Size = New System.Drawing.Size(661, 410)
		Me.pikCategories.TabIndex = 0
		'
		'tabImages
		'
		Me.tabImages.BackColor = System.Drawing.Color.Transparent
		Me.tabImages.Controls.Add(Me.pnlImage)
		Me.tabImages.Location = New System.Drawing.Point(4, 22)
		Me.tabImages.Name = "tabImages"
		Me.tabImages.Size = New System.Drawing.Size(661, 410)
		Me.tabImages.TabIndex = 5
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
		Me.pnlImage.Size = New System.Drawing.Size(661, 410)
		Me.pnlImage.TabIndex = 14
		'
		'pnlImageBase
		'
		Me.pnlImageBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
			Or System.Windows.Forms.AnchorStyles.Left) _
			Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlImageBase.BackColor = System.Drawing.Color.Transparent
		Me.pnlImageBase.Controls.Add(Me.picImage)
		Me.pnlImageBase.Location = New System.Drawing.Point(0, 140)
		Me.pnlImageBase.Name = "pnlImageBase"
		Me.pnlImageBase.Size = New System.Drawing.Size(661, 240)
		Me.pnlImageBase.TabIndex = 13
		'
		'picImage
		'
		Me.picImage.BackColor = System.Drawing.Color.Transparent
		Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.picImage.Location = New System.Drawing.Point(0, 0)
		Me.picImage.Name = "picImage"
		Me.picImage.Size = New System.Drawing.Size(552, 170)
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
		Me.pnlImageList.Size = New System.Drawing.Size(661, 140)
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
		Me.dgvImages.ColorColumnWidth = 0!
		Me.dgvImages.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvImages.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.dgvImages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvImages.ColumnsSaved = False
		Me.dgvImages.ColumnsVisible = 2
		Me.dgvImages.DateColumns = CType(resources.GetObject("dgvImages.DateColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvImages.DateFormat = Nothing
		Me.dgvImages.DecimalColumns = CType(resources.GetObject("dgvImages.DecimalColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvImages.DecimalPlaces = 2
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvImages.DefaultCellStyle = DataGridViewCellStyle2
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
		DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.dgvImages.RowsDefaultCellStyle = DataGridViewCellStyle3
		Me.dgvImages.RowTemplate.Height = 19
		Me.dgvImages.SaveColumns = True
		Me.dgvImages.SelectFirstRow = True
		Me.dgvImages.SelectFirstRowValue = -9999
		Me.dgvImages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvImages.Size = New System.Drawing.Size(575, 140)
		Me.dgvImages.StandardTab = True
		Me.dgvImages.SubduedColumns = CType(resources.GetObject("dgvImages.SubduedColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvImages.TabIndex = 13
		Me.dgvImages.Tag = "Images"
		Me.dgvImages.TimeColumns = CType(resources.GetObject("dgvImages.TimeColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvImages.TimeFormat = Nothing
		Me.dgvImages.WeekdayColumns = CType(resources.GetObject("dgvImages.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
		'
		'pnlImageControls
		'
		Me.pnlImageControls.Controls.Add(Me.btnNewImage)
		Me.pnlImageControls.Controls.Add(Me.btnDeleteImage)
		Me.pnlImageControls.Dock = System.Windows.Forms.DockStyle.Right
		Me.pnlImageControls.Location = New System.Drawing.Point(575, 0)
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
		Me.opnImage.Filter = "Bitmap files (*.bmp)|*.bmp|GIF files (*.gif)|*.gif|Icon files (*.ico)|*.ico|JPG Files (*.jpg)|*.jpg|JPEG Files (*.jpeg)|*.jpeg|All files (*.*)|*.*|SVG files (*.svg)|*.svg"
		Me.opnImage.FilterIndex = 6
		Me.opnImage.Multiselect = True
		Me.opnImage.RestoreDirectory = True
		Me.opnImage.Title = "Find Image"
		'
		'tabUDFs
		'
		Me.tabUDFs.Controls.Add(Me.dgvUDFs)
		Me.tabUDFs.Controls.Add(Me.Panel1)
		Me.tabUDFs.Location = New System.Drawing.Point(4, 22)
		Me.tabUDFs.Name = "tabUDFs"
		Me.tabUDFs.Size = New System.Drawing.Size(661, 410)
		Me.tabUDFs.TabIndex = 14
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
		Me.dgvUDFs.ColorColumnWidth = 0!
		Me.dgvUDFs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
		Me.dgvUDFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		Me.dgvUDFs.ColumnsSaved = False
		Me.dgvUDFs.ColumnsVisible = 3
		Me.dgvUDFs.DateColumns = CType(resources.GetObject("dgvUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvUDFs.DateFormat = Nothing
		Me.dgvUDFs.DecimalColumns = CType(resources.GetObject("dgvUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvUDFs.DecimalPlaces = 2
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvUDFs.DefaultCellStyle = DataGridViewCellStyle5
		Me.dgvUDFs.Dock = System.Windows.Forms.DockStyle.Fill
		Me.dgvUDFs.FrozenColumns = CType(resources.GetObject("dgvUDFs.FrozenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvUDFs.GroupBrowse = False
		Me.dgvUDFs.HiddenColumns = CType(resources.GetObject("dgvUDFs.HiddenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvUDFs.IDColumn = 3
		Me.dgvUDFs.IgnoreSpecialColumns = False
		Me.dgvUDFs.Location = New System.Drawing.Point(0, 0)
		Me.dgvUDFs.MoneyColumns = CType(resources.GetObject("dgvUDFs.MoneyColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvUDFs.MultiSelect = False
		Me.dgvUDFs.Name = "dgvUDFs"
		Me.dgvUDFs.Navigator = False
		Me.dgvUDFs.NavigatorNode = Nothing
		Me.dgvUDFs.Notifications = False
		Me.dgvUDFs.PercentColumns = CType(resources.GetObject("dgvUDFs.PercentColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvUDFs.PickerName = Nothing
		Me.dgvUDFs.ReadOnly = True
		Me.dgvUDFs.RowHeadersVisible = False
		Me.dgvUDFs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.dgvUDFs.RowsDefaultCellStyle = DataGridViewCellStyle6
		Me.dgvUDFs.RowTemplate.Height = 19
		Me.dgvUDFs.SaveColumns = True
		Me.dgvUDFs.SelectFirstRow = False
		Me.dgvUDFs.SelectFirstRowValue = -9999
		Me.dgvUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvUDFs.Size = New System.Drawing.Size(575, 410)
		Me.dgvUDFs.StandardTab = True
		Me.dgvUDFs.SubduedColumns = CType(resources.GetObject("dgvUDFs.SubduedColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvUDFs.TabIndex = 0
		Me.dgvUDFs.TimeColumns = CType(resources.GetObject("dgvUDFs.TimeColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvUDFs.TimeFormat = Nothing
		Me.dgvUDFs.WeekdayColumns = CType(resources.GetObject("dgvUDFs.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.btnClearUDFValue)
		Me.Panel1.Controls.Add(Me.btnSetUDFValue)
		Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
		Me.Panel1.Location = New System.Drawing.Point(575, 0)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(86, 410)
		Me.Panel1.TabIndex = 1
		'
		'btnClearUDFValue
		'
		Me.btnClearUDFValue.AutoEllipsis = True
		Me.btnClearUDFValue.Location = New System.Drawing.Point(6, 32)
		Me.btnClearUDFValue.Name = "btnClearUDFValue"
		Me.btnClearUDFValue.Size = New System.Drawing.Size(75, 23)
		Me.btnClearUDFValue.TabIndex = 1
		Me.btnClearUDFValue.Text = "C&lear Value"
		Me.btnClearUDFValue.UseVisualStyleBackColor = True
		'
		'btnSetUDFValue
		'
		Me.btnSetUDFValue.AutoEllipsis = True
		Me.btnSetUDFValue.Location = New System.Drawing.Point(6, 3)
		Me.btnSetUDFValue.Name = "btnSetUDFValue"
		Me.btnSetUDFValue.Size = New System.Drawing.Size(75, 23)
		Me.btnSetUDFValue.TabIndex = 0
		Me.btnSetUDFValue.Text = "Set &Value"
		Me.btnSetUDFValue.UseVisualStyleBackColor = True
		'
		'tabVisitorManagement
		'
		Me.tabVisitorManagement.Controls.Add(Me.txtCities)
		Me.tabVisitorManagement.Controls.Add(Me.Label11)
		Me.tabVisitorManagement.Controls.Add(Me.lblVisitorRoom)
		Me.tabVisitorManagement.Controls.Add(Me.cboVisitorRoom)
		Me.tabVisitorManagement.Controls.Add(Me.Label10)
		Me.tabVisitorManagement.Controls.Add(Me.Label9)
		Me.tabVisitorManagement.Controls.Add(Me.cboVisitorCategory)
		Me.tabVisitorManagement.Controls.Add(Me.Label8)
		Me.tabVisitorManagement.Controls.Add(Me.timVisitorEndTime)
		Me.tabVisitorManagement.Controls.Add(Me.txtVisitorEventName)
		Me.tabVisitorManagement.Controls.Add(Me.gbLegend)
		Me.tabVisitorManagement.Controls.Add(Me.Label7)
		Me.tabVisitorManagement.Controls.Add(Me.Label6)
		Me.tabVisitorManagement.Controls.Add(Me.cboVisitorEventType)
		Me.tabVisitorManagement.Controls.Add(Me.Label5)
		Me.tabVisitorManagement.Controls.Add(Me.cboVisitorStatus)
		Me.tabVisitorManagement.Location = New System.Drawing.Point(4, 22)
		Me.tabVisitorManagement.Name = "tabVisitorManagement"
		Me.tabVisitorManagement.Size = New System.Drawing.Size(661, 410)
		Me.tabVisitorManagement.TabIndex = 15
		Me.tabVisitorManagement.Text = "Visitor Management"
		Me.tabVisitorManagement.UseVisualStyleBackColor = True
		'
		'txtCities
		'
		Me.txtCities.Location = New System.Drawing.Point(123, 174)
		Me.txtCities.Name = "txtCities"
		Me.txtCities.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
		Me.txtCities.Size = New System.Drawing.Size(245, 20)
		Me.txtCities.TabIndex = 6
		Me.txtCities.Tag = "Cities"
		Me.txtCities.Visible = False
		'
		'Label11
		'
		Me.Label11.AutoEllipsis = True
		Me.Label11.HighlightBorder = False
		Me.Label11.Location = New System.Drawing.Point(374, 174)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(284, 20)
		Me.Label11.TabIndex = 27
		Me.Label11.Text = "(comma seperated, i.e.: ""New York,Los Angeles,Denver"")"
		Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label11.Visible = False
		'
		'lblVisitorRoom
		'
		Me.lblVisitorRoom.AutoEllipsis = True
		Me.lblVisitorRoom.HighlightBorder = False
		Me.lblVisitorRoom.Location = New System.Drawing.Point(4, 40)
		Me.lblVisitorRoom.Name = "lblVisitorRoom"
		Me.lblVisitorRoom.Size = New System.Drawing.Size(100, 20)
		Me.lblVisitorRoom.TabIndex = 26
		Me.lblVisitorRoom.Text = "Room:"
		Me.lblVisitorRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboVisitorRoom
		'
		Me.cboVisitorRoom.DisplayMember = "Description"
		Me.cboVisitorRoom.InitialValueIsNothing = False
		Me.cboVisitorRoom.Location = New System.Drawing.Point(123, 41)
		Me.cboVisitorRoom.Name = "cboVisitorRoom"
		Me.cboVisitorRoom.PreventDropDown = False
		Me.cboVisitorRoom.SelectNothingFlag = False
		Me.cboVisitorRoom.Size = New System.Drawing.Size(195, 21)
		Me.cboVisitorRoom.TabIndex = 1
		Me.cboVisitorRoom.Tag = "VisitorRoomID"
		Me.cboVisitorRoom.ValueMember = "ID"
		'
		'Label10
		'
		Me.Label10.AutoEllipsis = True
		Me.Label10.HighlightBorder = False
		Me.Label10.Location = New System.Drawing.Point(4, 173)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(100, 20)
		Me.Label10.TabIndex = 24
		Me.Label10.Text = "Cities:"
		Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.Label10.Visible = False
		'
		'Label9
		'
		Me.Label9.AutoEllipsis = True
		Me.Label9.HighlightBorder = False
		Me.Label9.Location = New System.Drawing.Point(4, 13)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(100, 20)
		Me.Label9.TabIndex = 22
		Me.Label9.Text = "Category:"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboVisitorCategory
		'
		Me.cboVisitorCategory.DisplayMember = "Description"
		Me.cboVisitorCategory.InitialValueIsNothing = False
		Me.cboVisitorCategory.Location = New System.Drawing.Point(123, 14)
		Me.cboVisitorCategory.Name = "cboVisitorCategory"
		Me.cboVisitorCategory.PreventDropDown = False
		Me.cboVisitorCategory.SelectNothingFlag = False
		Me.cboVisitorCategory.Size = New System.Drawing.Size(195, 21)
		Me.cboVisitorCategory.TabIndex = 0
		Me.cboVisitorCategory.Tag = "VisitorCategoryID"
		Me.cboVisitorCategory.ValueMember = "ID"
		'
		'Label8
		'
		Me.Label8.AutoEllipsis = True
		Me.Label8.HighlightBorder = False
		Me.Label8.Location = New System.Drawing.Point(4, 146)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(100, 20)
		Me.Label8.TabIndex = 20
		Me.Label8.Text = "End Time:"
		Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'timVisitorEndTime
		'
		Me.timVisitorEndTime.BackColor = System.Drawing.SystemColors.Control
		Me.timVisitorEndTime.DefaultTime = New Date(CType(0, Long))
		Me.timVisitorEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.EndTime
		Me.timVisitorEndTime.Location = New System.Drawing.Point(123, 148)
		Me.timVisitorEndTime.LockTimeSelection = False
		Me.timVisitorEndTime.Name = "timVisitorEndTime"
		Me.timVisitorEndTime.Size = New System.Drawing.Size(105, 20)
		Me.timVisitorEndTime.TabIndex = 5
		Me.timVisitorEndTime.Tag = "VisitorEndTime"
		Me.timVisitorEndTime.TimeFormat = "h:mm tt"
		Me.timVisitorEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Fifteen
		Me.timVisitorEndTime.TimeSelected = New Date(CType(0, Long))
		'
		'txtVisitorEventName
		'
		Me.txtVisitorEventName.Location = New System.Drawing.Point(123, 122)
		Me.txtVisitorEventName.Name = "txtVisitorEventName"
		Me.txtVisitorEventName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
		Me.txtVisitorEventName.Size = New System.Drawing.Size(245, 20)
		Me.txtVisitorEventName.TabIndex = 4
		Me.txtVisitorEventName.Tag = "VisitorEventName"
		'
		'gbLegend
		'
		Me.gbLegend.Controls.Add(Me.lblLegend)
		Me.gbLegend.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.gbLegend.Location = New System.Drawing.Point(374, 94)
		Me.gbLegend.Name = "gbLegend"
		Me.gbLegend.Size = New System.Drawing.Size(176, 51)
		Me.gbLegend.TabIndex = 17
		Me.gbLegend.TabStop = False
		Me.gbLegend.Text = "Legend"
		'
		'lblLegend
		'
		Me.lblLegend.AutoEllipsis = True
		Me.lblLegend.Dock = System.Windows.Forms.DockStyle.Fill
		Me.lblLegend.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblLegend.HighlightBorder = False
		Me.lblLegend.Location = New System.Drawing.Point(3, 16)
		Me.lblLegend.Name = "lblLegend"
		Me.lblLegend.Size = New System.Drawing.Size(170, 32)
		Me.lblLegend.TabIndex = 1
		Me.lblLegend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label7
		'
		Me.Label7.AutoEllipsis = True
		Me.Label7.HighlightBorder = False
		Me.Label7.Location = New System.Drawing.Point(4, 121)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(100, 20)
		Me.Label7.TabIndex = 16
		Me.Label7.Text = "Event Name:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label6
		'
		Me.Label6.AutoEllipsis = True
		Me.Label6.HighlightBorder = False
		Me.Label6.Location = New System.Drawing.Point(4, 94)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(100, 20)
		Me.Label6.TabIndex = 15
		Me.Label6.Text = "Event Type:"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboVisitorEventType
		'
		Me.cboVisitorEventType.DisplayMember = "Description"
		Me.cboVisitorEventType.InitialValueIsNothing = False
		Me.cboVisitorEventType.Location = New System.Drawing.Point(123, 95)
		Me.cboVisitorEventType.Name = "cboVisitorEventType"
		Me.cboVisitorEventType.PreventDropDown = False
		Me.cboVisitorEventType.SelectNothingFlag = False
		Me.cboVisitorEventType.Size = New System.Drawing.Size(195, 21)
		Me.cboVisitorEventType.TabIndex = 3
		Me.cboVisitorEventType.Tag = "VisitorEventTypeID"
		Me.cboVisitorEventType.ValueMember = "ID"
		'
		'Label5
		'
		Me.Label5.AutoEllipsis = True
		Me.Label5.HighlightBorder = False
		Me.Label5.Location = New System.Drawing.Point(4, 67)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(100, 20)
		Me.Label5.TabIndex = 13
		Me.Label5.Text = "Status:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboVisitorStatus
		'
		Me.cboVisitorStatus.DisplayMember = "Description"
		Me.cboVisitorStatus.InitialValueIsNothing = False
		Me.cboVisitorStatus.Location = New System.Drawing.Point(123, 68)
		Me.cboVisitorStatus.Name = "cboVisitorStatus"
		Me.cboVisitorStatus.PreventDropDown = False
		Me.cboVisitorStatus.SelectNothingFlag = False
		Me.cboVisitorStatus.Size = New System.Drawing.Size(195, 21)
		Me.cboVisitorStatus.TabIndex = 2
		Me.cboVisitorStatus.Tag = "VisitorStatusID"
		Me.cboVisitorStatus.ValueMember = "ID"
		'
		'frmBuildingEdit
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.ClientSize = New System.Drawing.Size(685, 478)
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.MinimumSize = New System.Drawing.Size(701, 516)
		Me.Name = "frmBuildingEdit"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.ShowInActiveCheckBox = True
		Me.Text = "Building"
		Me.tabItem.ResumeLayout(False)
		Me.tabDescription.ResumeLayout(False)
		Me.tabDescription.PerformLayout()
		Me.tabCategories.ResumeLayout(False)
		Me.tabImages.ResumeLayout(False)
		Me.pnlImage.ResumeLayout(False)
		Me.pnlImageBase.ResumeLayout(False)
		CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlImageList.ResumeLayout(False)
		CType(Me.dgvImages, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnlImageControls.ResumeLayout(False)
		Me.tabUDFs.ResumeLayout(False)
		CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).EndInit()
		Me.Panel1.ResumeLayout(False)
		Me.tabVisitorManagement.ResumeLayout(False)
		Me.tabVisitorManagement.PerformLayout()
		Me.gbLegend.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

	Friend WithEvents tabDescription As System.Windows.Forms.TabPage
	Friend WithEvents tabCategories As System.Windows.Forms.TabPage
	Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
	Friend WithEvents lblBuildingCode As TELLERA.Common.Controls.Label
	Friend WithEvents txtBuildingCode As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As TELLERA.Common.Controls.Label
	Friend WithEvents cboTimeZone As TELLERA.Common.Controls.ComboBox
	Friend WithEvents lblTimeZone As TELLERA.Common.Controls.Label
	Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
	Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
	Friend WithEvents tabImages As System.Windows.Forms.TabPage
	Friend WithEvents picImage As System.Windows.Forms.PictureBox
	Friend WithEvents btnNewImage As TELLERA.Common.Controls.Button
	Friend WithEvents btnDeleteImage As TELLERA.Common.Controls.Button
	Friend WithEvents opnImage As System.Windows.Forms.OpenFileDialog
	Friend WithEvents pikCategories As TELLERA.Common.Controls.Picker
	Friend WithEvents dgvImages As TELLERA.Common.Controls.DataGridView
	Friend WithEvents pnlImage As System.Windows.Forms.Panel
	Friend WithEvents pnlImageList As System.Windows.Forms.Panel
	Friend WithEvents pnlImageControls As System.Windows.Forms.Panel
	Friend WithEvents tabUDFs As System.Windows.Forms.TabPage
	Friend WithEvents dgvUDFs As TELLERA.Common.Controls.DataGridView
	Friend WithEvents Panel1 As System.Windows.Forms.Panel
	Friend WithEvents btnClearUDFValue As TELLERA.Common.Controls.Button
	Friend WithEvents btnSetUDFValue As TELLERA.Common.Controls.Button
	Friend WithEvents Label2 As TELLERA.Common.Controls.Label
	Friend WithEvents txtURL As TELLERA.Common.Controls.RichTextBox
	Friend WithEvents lblExternalReference As TELLERA.Common.Controls.Label
	Friend WithEvents txtExternalReference As Windows.Forms.TextBox
	Friend WithEvents numCostPerSquareFoot As TELLERA.Common.Controls.NumericTextBox
	Friend WithEvents Label3 As TELLERA.Common.Controls.Label
	Friend WithEvents numAnnualOperatingHours As TELLERA.Common.Controls.NumericTextBox
	Friend WithEvents Label4 As TELLERA.Common.Controls.Label
	Friend WithEvents pnlImageBase As System.Windows.Forms.Panel
  Friend WithEvents tabVisitorManagement As System.Windows.Forms.TabPage
   Friend WithEvents Label7 As TELLERA.Common.Controls.Label
   Friend WithEvents Label6 As TELLERA.Common.Controls.Label
   Friend WithEvents cboVisitorEventType As TELLERA.Common.Controls.ComboBox
   Friend WithEvents Label5 As TELLERA.Common.Controls.Label
   Friend WithEvents cboVisitorStatus As TELLERA.Common.Controls.ComboBox
   Friend WithEvents gbLegend As System.Windows.Forms.GroupBox
   Friend WithEvents lblLegend As TELLERA.Common.Controls.Label
  Friend WithEvents Label8 As TELLERA.Common.Controls.Label
  Friend WithEvents timVisitorEndTime As TELLERA.Common.Controls.TimeDropDown
  Friend WithEvents txtVisitorEventName As TELLERA.Common.Controls.RichTextBox
  Friend WithEvents Label9 As TELLERA.Common.Controls.Label
  Friend WithEvents cboVisitorCategory As TELLERA.Common.Controls.ComboBox
  Friend WithEvents Label10 As TELLERA.Common.Controls.Label
  Friend WithEvents lblVisitorRoom As TELLERA.Common.Controls.Label
  Friend WithEvents cboVisitorRoom As TELLERA.Common.Controls.ComboBox
  Friend WithEvents Label11 As TELLERA.Common.Controls.Label
  Friend WithEvents txtCities As TELLERA.Common.Controls.RichTextBox
   Friend WithEvents cboCurrencySymbol As TELLERA.Common.Controls.ComboBox
   Friend WithEvents Label13 As TELLERA.Common.Controls.Label
   Friend WithEvents numLongitude As TELLERA.Common.Controls.NumericTextBox
   Friend WithEvents Label14 As TELLERA.Common.Controls.Label
   Friend WithEvents numLatitude As TELLERA.Common.Controls.NumericTextBox
   Friend WithEvents Label12 As TELLERA.Common.Controls.Label
   Friend WithEvents chkPrintNotesOnConfirmation As TELLERA.Common.Controls.CheckBox
End Class
