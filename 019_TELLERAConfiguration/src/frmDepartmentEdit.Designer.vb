Partial Class frmDepartmentEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents txtCountry As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents txtZipCode As System.Windows.Forms.TextBox
    Friend WithEvents txtState As System.Windows.Forms.TextBox
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblEmailAddress As TELLERA.Common.Controls.Label
    Friend WithEvents lblNotes As TELLERA.Common.Controls.Label
    Friend WithEvents txtInvoicePrefix As System.Windows.Forms.TextBox
    Friend WithEvents lblInvoicePrefix As TELLERA.Common.Controls.Label
    Friend WithEvents lblNextInvoiceNo As TELLERA.Common.Controls.Label
    Friend WithEvents txtInvoiceSuffix As System.Windows.Forms.TextBox
    Friend WithEvents lblInvoiceSuffix As TELLERA.Common.Controls.Label
    Friend WithEvents tabLogo As System.Windows.Forms.TabPage
    Friend WithEvents txtLogoDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents btnBrowse As TELLERA.Common.Controls.Button
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents opnLogo As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnDeleteImage As TELLERA.Common.Controls.Button
    Friend WithEvents chkInternational As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkAlignRight As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblCityStateZip As TELLERA.Common.Controls.Label
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents tabConfirmationHeaderFields As System.Windows.Forms.TabPage
    Friend WithEvents tabInvoiceHeaderFields As System.Windows.Forms.TabPage
    Friend WithEvents txtNextInvoiceNo As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents numTransactionLockDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pikConfirmationHeaderFields As TELLERA.Common.Controls.Picker
    Friend WithEvents pikInvoiceHeaderFields As TELLERA.Common.Controls.Picker
    Friend WithEvents lblTransactionLockDays As TELLERA.Common.Controls.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.numTransactionLockDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblTransactionLockDays = New TELLERA.Common.Controls.Label()
        Me.txtNextInvoiceNo = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.chkInternational = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtInvoiceSuffix = New System.Windows.Forms.TextBox()
        Me.lblInvoiceSuffix = New TELLERA.Common.Controls.Label()
        Me.lblNextInvoiceNo = New TELLERA.Common.Controls.Label()
        Me.txtInvoicePrefix = New System.Windows.Forms.TextBox()
        Me.lblInvoicePrefix = New TELLERA.Common.Controls.Label()
        Me.lblNotes = New TELLERA.Common.Controls.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.lblEmailAddress = New TELLERA.Common.Controls.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.txtZipCode = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.lblCityStateZip = New TELLERA.Common.Controls.Label()
        Me.txtAddress2 = New System.Windows.Forms.TextBox()
        Me.txtAddress1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.tabLogo = New System.Windows.Forms.TabPage()
        Me.chkAlignRight = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnDeleteImage = New TELLERA.Common.Controls.Button()
        Me.picLogo = New System.Windows.Forms.PictureBox()
        Me.btnBrowse = New TELLERA.Common.Controls.Button()
        Me.txtLogoDescription = New System.Windows.Forms.TextBox()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.opnLogo = New System.Windows.Forms.OpenFileDialog()
        Me.tabConfirmationHeaderFields = New System.Windows.Forms.TabPage()
        Me.pikConfirmationHeaderFields = New TELLERA.Common.Controls.Picker()
        Me.tabInvoiceHeaderFields = New System.Windows.Forms.TabPage()
        Me.pikInvoiceHeaderFields = New TELLERA.Common.Controls.Picker()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabLogo.SuspendLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabConfirmationHeaderFields.SuspendLayout()
        Me.tabInvoiceHeaderFields.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabLogo)
        Me.tabItem.Controls.Add(Me.tabConfirmationHeaderFields)
        Me.tabItem.Controls.Add(Me.tabInvoiceHeaderFields)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(624, 305)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(557, 321)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(474, 321)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(572, 279)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 321)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(402, 321)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.numTransactionLockDays)
        Me.tabDescription.Controls.Add(Me.lblTransactionLockDays)
        Me.tabDescription.Controls.Add(Me.txtNextInvoiceNo)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.txtNotes)
        Me.tabDescription.Controls.Add(Me.chkInternational)
        Me.tabDescription.Controls.Add(Me.txtInvoiceSuffix)
        Me.tabDescription.Controls.Add(Me.lblInvoiceSuffix)
        Me.tabDescription.Controls.Add(Me.lblNextInvoiceNo)
        Me.tabDescription.Controls.Add(Me.txtInvoicePrefix)
        Me.tabDescription.Controls.Add(Me.lblInvoicePrefix)
        Me.tabDescription.Controls.Add(Me.lblNotes)
        Me.tabDescription.Controls.Add(Me.txtEmailAddress)
        Me.tabDescription.Controls.Add(Me.lblEmailAddress)
        Me.tabDescription.Controls.Add(Me.txtFax)
        Me.tabDescription.Controls.Add(Me.Label12)
        Me.tabDescription.Controls.Add(Me.txtPhone)
        Me.tabDescription.Controls.Add(Me.Label11)
        Me.tabDescription.Controls.Add(Me.txtCountry)
        Me.tabDescription.Controls.Add(Me.Label10)
        Me.tabDescription.Controls.Add(Me.txtZipCode)
        Me.tabDescription.Controls.Add(Me.txtState)
        Me.tabDescription.Controls.Add(Me.txtCity)
        Me.tabDescription.Controls.Add(Me.lblCityStateZip)
        Me.tabDescription.Controls.Add(Me.txtAddress2)
        Me.tabDescription.Controls.Add(Me.txtAddress1)
        Me.tabDescription.Controls.Add(Me.Label8)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(616, 279)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Department"
        '
        'numTransactionLockDays
        '
        Me.numTransactionLockDays.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.numTransactionLockDays.DecimalPlaces = 0
        Me.numTransactionLockDays.DefaultValue = 0.0R
        Me.numTransactionLockDays.Location = New System.Drawing.Point(512, 80)
        Me.numTransactionLockDays.MaximumValue = 99999.0R
        Me.numTransactionLockDays.MinimumValue = 0.0R
        Me.numTransactionLockDays.Name = "numTransactionLockDays"
        Me.numTransactionLockDays.Nullable = False
        Me.numTransactionLockDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numTransactionLockDays.Size = New System.Drawing.Size(92, 20)
        Me.numTransactionLockDays.TabIndex = 14
        Me.numTransactionLockDays.Tag = "TransactionLockDays"
        Me.numTransactionLockDays.Text = "0"
        Me.numTransactionLockDays.Value = 0.0R
        '
        'lblTransactionLockDays
        '
        Me.lblTransactionLockDays.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTransactionLockDays.AutoEllipsis = True
        Me.lblTransactionLockDays.HighlightBorder = False
        Me.lblTransactionLockDays.Location = New System.Drawing.Point(372, 80)
        Me.lblTransactionLockDays.Name = "lblTransactionLockDays"
        Me.lblTransactionLockDays.Size = New System.Drawing.Size(140, 20)
        Me.lblTransactionLockDays.TabIndex = 44
        Me.lblTransactionLockDays.Tag = ""
        Me.lblTransactionLockDays.Text = "Transaction Lock Days:"
        Me.lblTransactionLockDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNextInvoiceNo
        '
        Me.txtNextInvoiceNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNextInvoiceNo.DecimalPlaces = 0
        Me.txtNextInvoiceNo.DefaultValue = 0.0R
        Me.txtNextInvoiceNo.Location = New System.Drawing.Point(512, 32)
        Me.txtNextInvoiceNo.MaximumValue = 999999999.0R
        Me.txtNextInvoiceNo.MinimumValue = 0.0R
        Me.txtNextInvoiceNo.Name = "txtNextInvoiceNo"
        Me.txtNextInvoiceNo.Nullable = False
        Me.txtNextInvoiceNo.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtNextInvoiceNo.Size = New System.Drawing.Size(92, 20)
        Me.txtNextInvoiceNo.TabIndex = 12
        Me.txtNextInvoiceNo.Tag = "NextInvoiceNo"
        Me.txtNextInvoiceNo.Text = "0"
        Me.txtNextInvoiceNo.Value = 0.0R
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(84, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(264, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Department"
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(84, 212)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(520, 60)
        Me.txtNotes.TabIndex = 10
        Me.txtNotes.Tag = "Notes"
        '
        'chkInternational
        '
        Me.chkInternational.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkInternational.AutoEllipsis = True
        Me.chkInternational.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternational.Location = New System.Drawing.Point(372, 108)
        Me.chkInternational.Name = "chkInternational"
        Me.chkInternational.Size = New System.Drawing.Size(156, 24)
        Me.chkInternational.TabIndex = 15
        Me.chkInternational.Text = "International:"
        '
        'txtInvoiceSuffix
        '
        Me.txtInvoiceSuffix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInvoiceSuffix.Location = New System.Drawing.Point(512, 56)
        Me.txtInvoiceSuffix.Name = "txtInvoiceSuffix"
        Me.txtInvoiceSuffix.Size = New System.Drawing.Size(92, 20)
        Me.txtInvoiceSuffix.TabIndex = 13
        Me.txtInvoiceSuffix.Tag = "InvoiceSuffix"
        '
        'lblInvoiceSuffix
        '
        Me.lblInvoiceSuffix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInvoiceSuffix.AutoEllipsis = True
        Me.lblInvoiceSuffix.HighlightBorder = False
        Me.lblInvoiceSuffix.Location = New System.Drawing.Point(372, 56)
        Me.lblInvoiceSuffix.Name = "lblInvoiceSuffix"
        Me.lblInvoiceSuffix.Size = New System.Drawing.Size(140, 20)
        Me.lblInvoiceSuffix.TabIndex = 41
        Me.lblInvoiceSuffix.Tag = ""
        Me.lblInvoiceSuffix.Text = "Invoice Suffix:"
        Me.lblInvoiceSuffix.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNextInvoiceNo
        '
        Me.lblNextInvoiceNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNextInvoiceNo.AutoEllipsis = True
        Me.lblNextInvoiceNo.HighlightBorder = False
        Me.lblNextInvoiceNo.Location = New System.Drawing.Point(372, 32)
        Me.lblNextInvoiceNo.Name = "lblNextInvoiceNo"
        Me.lblNextInvoiceNo.Size = New System.Drawing.Size(140, 20)
        Me.lblNextInvoiceNo.TabIndex = 39
        Me.lblNextInvoiceNo.Tag = ""
        Me.lblNextInvoiceNo.Text = "Next Invoice No.:"
        Me.lblNextInvoiceNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInvoicePrefix
        '
        Me.txtInvoicePrefix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtInvoicePrefix.Location = New System.Drawing.Point(512, 8)
        Me.txtInvoicePrefix.Name = "txtInvoicePrefix"
        Me.txtInvoicePrefix.Size = New System.Drawing.Size(92, 20)
        Me.txtInvoicePrefix.TabIndex = 11
        Me.txtInvoicePrefix.Tag = "InvoicePrefix"
        '
        'lblInvoicePrefix
        '
        Me.lblInvoicePrefix.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblInvoicePrefix.AutoEllipsis = True
        Me.lblInvoicePrefix.HighlightBorder = False
        Me.lblInvoicePrefix.Location = New System.Drawing.Point(372, 8)
        Me.lblInvoicePrefix.Name = "lblInvoicePrefix"
        Me.lblInvoicePrefix.Size = New System.Drawing.Size(140, 20)
        Me.lblInvoicePrefix.TabIndex = 37
        Me.lblInvoicePrefix.Text = "Invoice Prefix:"
        Me.lblInvoicePrefix.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNotes
        '
        Me.lblNotes.AutoEllipsis = True
        Me.lblNotes.HighlightBorder = False
        Me.lblNotes.Location = New System.Drawing.Point(4, 212)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(80, 20)
        Me.lblNotes.TabIndex = 35
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailAddress.Location = New System.Drawing.Point(84, 188)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(288, 20)
        Me.txtEmailAddress.TabIndex = 9
        Me.txtEmailAddress.Tag = "EmailAddress"
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.AutoEllipsis = True
        Me.lblEmailAddress.HighlightBorder = False
        Me.lblEmailAddress.Location = New System.Drawing.Point(4, 188)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(80, 20)
        Me.lblEmailAddress.TabIndex = 33
        Me.lblEmailAddress.Text = "Email Address:"
        Me.lblEmailAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFax
        '
        Me.txtFax.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFax.Location = New System.Drawing.Point(84, 164)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(160, 20)
        Me.txtFax.TabIndex = 8
        Me.txtFax.Tag = "Fax"
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(4, 164)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(80, 20)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Fax:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPhone
        '
        Me.txtPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhone.Location = New System.Drawing.Point(84, 140)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(160, 20)
        Me.txtPhone.TabIndex = 7
        Me.txtPhone.Tag = "Phone"
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(4, 140)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(80, 20)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "Phone:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCountry
        '
        Me.txtCountry.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCountry.Location = New System.Drawing.Point(84, 112)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(264, 20)
        Me.txtCountry.TabIndex = 6
        Me.txtCountry.Tag = "Country"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(4, 112)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 20)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Country:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtZipCode
        '
        Me.txtZipCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtZipCode.Location = New System.Drawing.Point(256, 88)
        Me.txtZipCode.Name = "txtZipCode"
        Me.txtZipCode.Size = New System.Drawing.Size(92, 20)
        Me.txtZipCode.TabIndex = 5
        Me.txtZipCode.Tag = "ZipCode"
        '
        'txtState
        '
        Me.txtState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtState.Location = New System.Drawing.Point(200, 88)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(48, 20)
        Me.txtState.TabIndex = 4
        Me.txtState.Tag = "State"
        '
        'txtCity
        '
        Me.txtCity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCity.Location = New System.Drawing.Point(84, 88)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(108, 20)
        Me.txtCity.TabIndex = 3
        Me.txtCity.Tag = "City"
        '
        'lblCityStateZip
        '
        Me.lblCityStateZip.AutoEllipsis = True
        Me.lblCityStateZip.HighlightBorder = False
        Me.lblCityStateZip.Location = New System.Drawing.Point(4, 88)
        Me.lblCityStateZip.Name = "lblCityStateZip"
        Me.lblCityStateZip.Size = New System.Drawing.Size(80, 20)
        Me.lblCityStateZip.TabIndex = 26
        Me.lblCityStateZip.Text = "City ST Zip:"
        Me.lblCityStateZip.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress2
        '
        Me.txtAddress2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress2.Location = New System.Drawing.Point(84, 60)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(264, 20)
        Me.txtAddress2.TabIndex = 2
        Me.txtAddress2.Tag = "Address2"
        '
        'txtAddress1
        '
        Me.txtAddress1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddress1.Location = New System.Drawing.Point(84, 36)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(264, 20)
        Me.txtAddress1.TabIndex = 1
        Me.txtAddress1.Tag = "Address1"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(4, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(80, 20)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Address:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Department:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabLogo
        '
        Me.tabLogo.Controls.Add(Me.chkAlignRight)
        Me.tabLogo.Controls.Add(Me.btnDeleteImage)
        Me.tabLogo.Controls.Add(Me.picLogo)
        Me.tabLogo.Controls.Add(Me.btnBrowse)
        Me.tabLogo.Controls.Add(Me.txtLogoDescription)
        Me.tabLogo.Controls.Add(Me.Label7)
        Me.tabLogo.Location = New System.Drawing.Point(4, 22)
        Me.tabLogo.Name = "tabLogo"
        Me.tabLogo.Size = New System.Drawing.Size(616, 279)
        Me.tabLogo.TabIndex = 3
        Me.tabLogo.Text = "Logo"
        '
        'chkAlignRight
        '
        Me.chkAlignRight.AutoEllipsis = True
        Me.chkAlignRight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAlignRight.Location = New System.Drawing.Point(4, 32)
        Me.chkAlignRight.Name = "chkAlignRight"
        Me.chkAlignRight.Size = New System.Drawing.Size(100, 24)
        Me.chkAlignRight.TabIndex = 2
        Me.chkAlignRight.Text = "Align Right:"
        '
        'btnDeleteImage
        '
        Me.btnDeleteImage.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteImage.AutoEllipsis = True
        Me.btnDeleteImage.Enabled = False
        Me.btnDeleteImage.Location = New System.Drawing.Point(296, 60)
        Me.btnDeleteImage.Name = "btnDeleteImage"
        Me.btnDeleteImage.Size = New System.Drawing.Size(88, 23)
        Me.btnDeleteImage.TabIndex = 7
        Me.btnDeleteImage.Text = "&Delete Image"
        '
        'picLogo
        '
        Me.picLogo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLogo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picLogo.Location = New System.Drawing.Point(8, 60)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(280, 176)
        Me.picLogo.TabIndex = 6
        Me.picLogo.TabStop = False
        '
        'btnBrowse
        '
        Me.btnBrowse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBrowse.AutoEllipsis = True
        Me.btnBrowse.Location = New System.Drawing.Point(296, 8)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(88, 23)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "&Browse..."
        '
        'txtLogoDescription
        '
        Me.txtLogoDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLogoDescription.Location = New System.Drawing.Point(88, 8)
        Me.txtLogoDescription.Name = "txtLogoDescription"
        Me.txtLogoDescription.Size = New System.Drawing.Size(200, 20)
        Me.txtLogoDescription.TabIndex = 0
        Me.txtLogoDescription.Tag = "LogoDescription"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(4, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(80, 20)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Description:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'opnLogo
        '
        Me.opnLogo.Filter = "Bitmap files (*.bmp)|*.bmp|GIF files (*.gif)|*.gif|Icon files (*.ico)|*.ico|JPG Fi" & _
    "les (*.jpg)|*.jpg|JPEG Files (*.jpeg)|*.jpeg|All files (*.*)|*.*"
        Me.opnLogo.FilterIndex = 6
        Me.opnLogo.RestoreDirectory = True
        Me.opnLogo.Title = "Find Logo"
        '
        'tabConfirmationHeaderFields
        '
        Me.tabConfirmationHeaderFields.Controls.Add(Me.pikConfirmationHeaderFields)
        Me.tabConfirmationHeaderFields.Location = New System.Drawing.Point(4, 22)
        Me.tabConfirmationHeaderFields.Name = "tabConfirmationHeaderFields"
        Me.tabConfirmationHeaderFields.Size = New System.Drawing.Size(616, 279)
        Me.tabConfirmationHeaderFields.TabIndex = 4
        Me.tabConfirmationHeaderFields.Text = "Confirmation Header Fields"
        '
        'pikConfirmationHeaderFields
        '
        Me.pikConfirmationHeaderFields.AllowAddAll = False
        Me.pikConfirmationHeaderFields.AllowRemoveAll = True
        Me.pikConfirmationHeaderFields.AvailableColumnsVisible = 1
        Me.pikConfirmationHeaderFields.AvailableIDColumn = -9999
        Me.pikConfirmationHeaderFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikConfirmationHeaderFields.FilterAddAll = "Selected <> 2 AND ReportID = 1"
        Me.pikConfirmationHeaderFields.FilterAvailable = "Selected = 0 AND ReportID = 1"
        Me.pikConfirmationHeaderFields.FilterPreselected = "Selected = 2 AND ReportID = 1"
        Me.pikConfirmationHeaderFields.FilterRemoveAll = "Selected <> 2 AND ReportID = 1"
        Me.pikConfirmationHeaderFields.FilterSelected = "Selected = 1 AND ReportID = 1"
        Me.pikConfirmationHeaderFields.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikConfirmationHeaderFields.Items = Nothing
        Me.pikConfirmationHeaderFields.Location = New System.Drawing.Point(0, 0)
        Me.pikConfirmationHeaderFields.LockSelection = False
        Me.pikConfirmationHeaderFields.Name = "pikConfirmationHeaderFields"
        Me.pikConfirmationHeaderFields.NonNumericIDColumn = False
        Me.pikConfirmationHeaderFields.PreSelectedHeaderText = Nothing
        Me.pikConfirmationHeaderFields.PreSelectedItemsSelectable = False
        Me.pikConfirmationHeaderFields.PreSelectedItemsUnselectableOnly = False
        Me.pikConfirmationHeaderFields.SelectedColumnsVisible = 1
        Me.pikConfirmationHeaderFields.SelectedHeaderText = "Selected"
        Me.pikConfirmationHeaderFields.SelectedIDColumn = -9999
        Me.pikConfirmationHeaderFields.SequenceSelectedItems = False
        Me.pikConfirmationHeaderFields.ShowInactive = False
        Me.pikConfirmationHeaderFields.Size = New System.Drawing.Size(616, 279)
        Me.pikConfirmationHeaderFields.TabIndex = 0
        '
        'tabInvoiceHeaderFields
        '
        Me.tabInvoiceHeaderFields.Controls.Add(Me.pikInvoiceHeaderFields)
        Me.tabInvoiceHeaderFields.Location = New System.Drawing.Point(4, 22)
        Me.tabInvoiceHeaderFields.Name = "tabInvoiceHeaderFields"
        Me.tabInvoiceHeaderFields.Size = New System.Drawing.Size(616, 279)
        Me.tabInvoiceHeaderFields.TabIndex = 5
        Me.tabInvoiceHeaderFields.Text = "Invoice Header Fields"
        '
        'pikInvoiceHeaderFields
        '
        Me.pikInvoiceHeaderFields.AllowAddAll = False
        Me.pikInvoiceHeaderFields.AllowRemoveAll = True
        Me.pikInvoiceHeaderFields.AvailableColumnsVisible = 1
        Me.pikInvoiceHeaderFields.AvailableIDColumn = -9999
        Me.pikInvoiceHeaderFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikInvoiceHeaderFields.FilterAddAll = "Selected <> 2 AND ReportID = 2"
        Me.pikInvoiceHeaderFields.FilterAvailable = "Selected = 0 AND ReportID = 2"
        Me.pikInvoiceHeaderFields.FilterPreselected = "Selected = 2 AND ReportID = 2"
        Me.pikInvoiceHeaderFields.FilterRemoveAll = "Selected <> 2 AND ReportID = 2"
        Me.pikInvoiceHeaderFields.FilterSelected = "Selected = 1 AND ReportID = 2"
        Me.pikInvoiceHeaderFields.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikInvoiceHeaderFields.Items = Nothing
        Me.pikInvoiceHeaderFields.Location = New System.Drawing.Point(0, 0)
        Me.pikInvoiceHeaderFields.LockSelection = False
        Me.pikInvoiceHeaderFields.Name = "pikInvoiceHeaderFields"
        Me.pikInvoiceHeaderFields.NonNumericIDColumn = False
        Me.pikInvoiceHeaderFields.PreSelectedHeaderText = Nothing
        Me.pikInvoiceHeaderFields.PreSelectedItemsSelectable = False
        Me.pikInvoiceHeaderFields.PreSelectedItemsUnselectableOnly = False
        Me.pikInvoiceHeaderFields.SelectedColumnsVisible = 1
        Me.pikInvoiceHeaderFields.SelectedHeaderText = "Selected"
        Me.pikInvoiceHeaderFields.SelectedIDColumn = -9999
        Me.pikInvoiceHeaderFields.SequenceSelectedItems = False
        Me.pikInvoiceHeaderFields.ShowInactive = False
        Me.pikInvoiceHeaderFields.Size = New System.Drawing.Size(616, 279)
        Me.pikInvoiceHeaderFields.TabIndex = 0
        '
        'frmDepartmentEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(640, 350)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(604, 384)
        Me.Name = "frmDepartmentEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Department"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabLogo.ResumeLayout(False)
        Me.tabLogo.PerformLayout()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabConfirmationHeaderFields.ResumeLayout(False)
        Me.tabInvoiceHeaderFields.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
