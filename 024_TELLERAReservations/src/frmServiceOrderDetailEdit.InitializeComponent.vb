Partial Public Class frmServiceOrderDetailEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.tabResource = New System.Windows.Forms.TabPage
        Me.pnlResource = New System.Windows.Forms.Panel
        Me.lblSpecialInstructionsResource = New TELLERA.Common.Controls.Label
        Me.txtSpecialInstructionsResource = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.numReservationDiscountResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblResourceReservationDiscount = New TELLERA.Common.Controls.Label
        Me.lblPricing = New TELLERA.Common.Controls.Label
        Me.txtSequenceResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtQuantity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label21 = New TELLERA.Common.Controls.Label
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.cboResourceBlock = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblResourceBlock = New TELLERA.Common.Controls.Label
        Me.Label12 = New TELLERA.Common.Controls.Label
        Me.txtNotesResource = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.pnlUnitPriceResource = New System.Windows.Forms.Panel
        Me.lblPriceResource = New TELLERA.Common.Controls.Label
        Me.txtUnitPriceResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlHalfDayFullDayPriceResource = New System.Windows.Forms.Panel
        Me.Label15 = New TELLERA.Common.Controls.Label
        Me.Label16 = New TELLERA.Common.Controls.Label
        Me.txtFullDayPriceResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtHalfDayPriceResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblPricingLine = New TELLERA.Common.Controls.Label
        Me.cboPricingMethodResource = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtDiscountPercentResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblPricingMethod = New TELLERA.Common.Controls.Label
        Me.lblDiscountPercent = New TELLERA.Common.Controls.Label
        Me.pnlHoursResource = New System.Windows.Forms.Panel
        Me.Label17 = New TELLERA.Common.Controls.Label
        Me.txtHoursResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlHourlyPriceResource = New System.Windows.Forms.Panel
        Me.lblFlatChargeResource = New TELLERA.Common.Controls.Label
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.Label13 = New TELLERA.Common.Controls.Label
        Me.txtMinimumChargeResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtMaxChargeResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtFlatAmountResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkInternalResource = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtResource = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.lblResourceDescription = New TELLERA.Common.Controls.Label
        Me.cboResource = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.tabActivity = New System.Windows.Forms.TabPage
        Me.pnlActivity = New System.Windows.Forms.Panel
        Me.Label10 = New TELLERA.Common.Controls.Label
        Me.chkInternalActivity = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown
        Me.txtNotesActivity = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label23 = New TELLERA.Common.Controls.Label
        Me.txtActivity = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.timEndTime = New TELLERA.Common.Controls.TimeDropDown
        Me.Label11 = New TELLERA.Common.Controls.Label
        Me.Label22 = New TELLERA.Common.Controls.Label
        Me.tabAttendee = New System.Windows.Forms.TabPage
        Me.pnlAttendee = New System.Windows.Forms.Panel
        Me.chkCheckedIn = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtName = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.chkExternalAttendee = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtCompanyName = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtNotesAttendee = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label29 = New TELLERA.Common.Controls.Label
        Me.Label32 = New TELLERA.Common.Controls.Label
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.txtEmailAddress = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtPhone = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.tabRoomCharge = New System.Windows.Forms.TabPage
        Me.pnlRoomCharge = New System.Windows.Forms.Panel
        Me.pnlUnitPriceRoom = New System.Windows.Forms.Panel
        Me.lblPriceRoom = New TELLERA.Common.Controls.Label
        Me.txtUnitPriceRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlHalfDayFullDayPriceRoom = New System.Windows.Forms.Panel
        Me.Label39 = New TELLERA.Common.Controls.Label
        Me.Label40 = New TELLERA.Common.Controls.Label
        Me.txtFullDayPriceRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtHalfDayPriceRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlHoursRoom = New System.Windows.Forms.Panel
        Me.Label38 = New TELLERA.Common.Controls.Label
        Me.txtHoursRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtSequenceRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.numReservationDiscountRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label45 = New TELLERA.Common.Controls.Label
        Me.lblRoomReservationDiscount = New TELLERA.Common.Controls.Label
        Me.txtNotesRoom = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtRoomQuantity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.Label46 = New TELLERA.Common.Controls.Label
        Me.txtDiscountPercentRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlHourlyPriceRoom = New System.Windows.Forms.Panel
        Me.lblFlatChargeRoom = New TELLERA.Common.Controls.Label
        Me.Label35 = New TELLERA.Common.Controls.Label
        Me.Label36 = New TELLERA.Common.Controls.Label
        Me.txtMaxChargeRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtMinimumChargeRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtFlatAmountRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblPricingMethodRoom = New TELLERA.Common.Controls.Label
        Me.lblDiscountPercentRoom = New TELLERA.Common.Controls.Label
        Me.cboPricingMethodRoom = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblPricingRoom = New TELLERA.Common.Controls.Label
        Me.lblPricingRoomLine = New TELLERA.Common.Controls.Label
        Me.tabNote = New System.Windows.Forms.TabPage
        Me.pnlNotes = New System.Windows.Forms.Panel
        Me.txtSequenceNote = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkInternalNote = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label27 = New TELLERA.Common.Controls.Label
        Me.txtNotesNote = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label25 = New TELLERA.Common.Controls.Label
        Me.lblInvoiced = New TELLERA.Common.Controls.Label
        Me.tmrEnableResource = New System.Windows.Forms.Timer(Me.components)
        Me.tabSelections = New System.Windows.Forms.TabPage
        Me.pnlSelections = New System.Windows.Forms.Panel
        Me.tabItem.SuspendLayout()
        Me.tabResource.SuspendLayout()
        Me.pnlResource.SuspendLayout()
        Me.pnlUnitPriceResource.SuspendLayout()
        Me.pnlHalfDayFullDayPriceResource.SuspendLayout()
        Me.pnlHoursResource.SuspendLayout()
        Me.pnlHourlyPriceResource.SuspendLayout()
        Me.tabActivity.SuspendLayout()
        Me.pnlActivity.SuspendLayout()
        Me.tabAttendee.SuspendLayout()
        Me.pnlAttendee.SuspendLayout()
        Me.tabRoomCharge.SuspendLayout()
        Me.pnlRoomCharge.SuspendLayout()
        Me.pnlUnitPriceRoom.SuspendLayout()
        Me.pnlHalfDayFullDayPriceRoom.SuspendLayout()
        Me.pnlHoursRoom.SuspendLayout()
        Me.pnlHourlyPriceRoom.SuspendLayout()
        Me.tabNote.SuspendLayout()
        Me.pnlNotes.SuspendLayout()
        Me.tabSelections.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabResource)
        Me.tabItem.Controls.Add(Me.tabActivity)
        Me.tabItem.Controls.Add(Me.tabAttendee)
        Me.tabItem.Controls.Add(Me.tabRoomCharge)
        Me.tabItem.Controls.Add(Me.tabNote)
        Me.tabItem.Controls.Add(Me.tabSelections)
        Me.tabItem.Size = New System.Drawing.Size(560, 442)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(493, 458)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(410, 458)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 458)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 458)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabResource
        '
        Me.tabResource.Controls.Add(Me.pnlResource)
        Me.tabResource.Controls.Add(Me.txtResource)
        Me.tabResource.Controls.Add(Me.lblResourceDescription)
        Me.tabResource.Controls.Add(Me.cboResource)
        Me.tabResource.Controls.Add(Me.Label1)
        Me.tabResource.Location = New System.Drawing.Point(4, 22)
        Me.tabResource.Name = "tabResource"
        Me.tabResource.Size = New System.Drawing.Size(552, 416)
        Me.tabResource.TabIndex = 0
        Me.tabResource.Text = "Resource"
        '
        'pnlResource
        '
        Me.pnlResource.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlResource.Controls.Add(Me.lblSpecialInstructionsResource)
        Me.pnlResource.Controls.Add(Me.txtSpecialInstructionsResource)
        Me.pnlResource.Controls.Add(Me.numReservationDiscountResource)
        Me.pnlResource.Controls.Add(Me.lblResourceReservationDiscount)
        Me.pnlResource.Controls.Add(Me.lblPricing)
        Me.pnlResource.Controls.Add(Me.txtSequenceResource)
        Me.pnlResource.Controls.Add(Me.txtQuantity)
        Me.pnlResource.Controls.Add(Me.Label21)
        Me.pnlResource.Controls.Add(Me.Label3)
        Me.pnlResource.Controls.Add(Me.cboResourceBlock)
        Me.pnlResource.Controls.Add(Me.lblResourceBlock)
        Me.pnlResource.Controls.Add(Me.Label12)
        Me.pnlResource.Controls.Add(Me.txtNotesResource)
        Me.pnlResource.Controls.Add(Me.pnlUnitPriceResource)
        Me.pnlResource.Controls.Add(Me.pnlHalfDayFullDayPriceResource)
        Me.pnlResource.Controls.Add(Me.lblPricingLine)
        Me.pnlResource.Controls.Add(Me.cboPricingMethodResource)
        Me.pnlResource.Controls.Add(Me.txtDiscountPercentResource)
        Me.pnlResource.Controls.Add(Me.lblPricingMethod)
        Me.pnlResource.Controls.Add(Me.lblDiscountPercent)
        Me.pnlResource.Controls.Add(Me.pnlHoursResource)
        Me.pnlResource.Controls.Add(Me.pnlHourlyPriceResource)
        Me.pnlResource.Controls.Add(Me.chkInternalResource)
        Me.pnlResource.Location = New System.Drawing.Point(0, 60)
        Me.pnlResource.Name = "pnlResource"
        Me.pnlResource.Size = New System.Drawing.Size(557, 352)
        Me.pnlResource.TabIndex = 2
        '
        'lblSpecialInstructionsResource
        '
        Me.lblSpecialInstructionsResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblSpecialInstructionsResource.AutoEllipsis = True
        Me.lblSpecialInstructionsResource.HighlightBorder = False
        Me.lblSpecialInstructionsResource.Location = New System.Drawing.Point(4, 138)
        Me.lblSpecialInstructionsResource.Name = "lblSpecialInstructionsResource"
        Me.lblSpecialInstructionsResource.Size = New System.Drawing.Size(116, 20)
        Me.lblSpecialInstructionsResource.TabIndex = 73
        Me.lblSpecialInstructionsResource.Text = "Special Instructions:"
        Me.lblSpecialInstructionsResource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpecialInstructionsResource
        '
        Me.txtSpecialInstructionsResource.AcceptsReturn = True
        Me.txtSpecialInstructionsResource.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpecialInstructionsResource.Location = New System.Drawing.Point(126, 138)
        Me.txtSpecialInstructionsResource.Multiline = True
        Me.txtSpecialInstructionsResource.Name = "txtSpecialInstructionsResource"
        Me.txtSpecialInstructionsResource.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtSpecialInstructionsResource.Size = New System.Drawing.Size(423, 52)
        Me.txtSpecialInstructionsResource.TabIndex = 4
        Me.txtSpecialInstructionsResource.Tag = "Notes"
        '
        'numReservationDiscountResource
        '
        Me.numReservationDiscountResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numReservationDiscountResource.DecimalPlaces = 4
        Me.numReservationDiscountResource.DefaultValue = 0
        Me.numReservationDiscountResource.Location = New System.Drawing.Point(126, 303)
        Me.numReservationDiscountResource.MaximumValue = 100
        Me.numReservationDiscountResource.MinimumValue = 0
        Me.numReservationDiscountResource.Name = "numReservationDiscountResource"
        Me.numReservationDiscountResource.Nullable = False
        Me.numReservationDiscountResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Percentage
        Me.numReservationDiscountResource.ReadOnly = True
        Me.numReservationDiscountResource.Size = New System.Drawing.Size(76, 20)
        Me.numReservationDiscountResource.TabIndex = 70
        Me.numReservationDiscountResource.TabStop = False
        Me.numReservationDiscountResource.Text = "0"
        Me.numReservationDiscountResource.Value = 0
        '
        'lblResourceReservationDiscount
        '
        Me.lblResourceReservationDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblResourceReservationDiscount.AutoEllipsis = True
        Me.lblResourceReservationDiscount.HighlightBorder = False
        Me.lblResourceReservationDiscount.Location = New System.Drawing.Point(4, 302)
        Me.lblResourceReservationDiscount.Name = "lblResourceReservationDiscount"
        Me.lblResourceReservationDiscount.Size = New System.Drawing.Size(116, 20)
        Me.lblResourceReservationDiscount.TabIndex = 71
        Me.lblResourceReservationDiscount.Text = "Reservation Discount:"
        Me.lblResourceReservationDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPricing
        '
        Me.lblPricing.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPricing.AutoEllipsis = True
        Me.lblPricing.AutoSize = True
        Me.lblPricing.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPricing.HighlightBorder = False
        Me.lblPricing.Location = New System.Drawing.Point(24, 224)
        Me.lblPricing.Name = "lblPricing"
        Me.lblPricing.Size = New System.Drawing.Size(39, 13)
        Me.lblPricing.TabIndex = 38
        Me.lblPricing.Text = "Pricing"
        Me.lblPricing.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSequenceResource
        '
        Me.txtSequenceResource.DecimalPlaces = 0
        Me.txtSequenceResource.DefaultValue = 0
        Me.txtSequenceResource.Location = New System.Drawing.Point(126, 26)
        Me.txtSequenceResource.MaximumValue = 999999
        Me.txtSequenceResource.MinimumValue = 0
        Me.txtSequenceResource.Name = "txtSequenceResource"
        Me.txtSequenceResource.Nullable = False
        Me.txtSequenceResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.txtSequenceResource.Size = New System.Drawing.Size(68, 20)
        Me.txtSequenceResource.TabIndex = 1
        Me.txtSequenceResource.Text = "0"
        Me.txtSequenceResource.Value = 0
        '
        'txtQuantity
        '
        Me.txtQuantity.DecimalPlaces = 2
        Me.txtQuantity.DefaultValue = 1
        Me.txtQuantity.Location = New System.Drawing.Point(126, 2)
        Me.txtQuantity.MaximumValue = 999999
        Me.txtQuantity.MinimumValue = -999999
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Nullable = False
        Me.txtQuantity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.txtQuantity.Size = New System.Drawing.Size(68, 20)
        Me.txtQuantity.TabIndex = 0
        Me.txtQuantity.Tag = "Quantity"
        Me.txtQuantity.Text = "0"
        Me.txtQuantity.Value = 0
        '
        'Label21
        '
        Me.Label21.AutoEllipsis = True
        Me.Label21.HighlightBorder = False
        Me.Label21.Location = New System.Drawing.Point(4, 24)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 20)
        Me.Label21.TabIndex = 69
        Me.Label21.Text = "Sequence:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Quantity:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboResourceBlock
        '
        Me.cboResourceBlock.DisplayMember = "Description"
        Me.cboResourceBlock.InitialValueIsNothing = False
        Me.cboResourceBlock.Location = New System.Drawing.Point(126, 50)
        Me.cboResourceBlock.Name = "cboResourceBlock"
        Me.cboResourceBlock.PreventDropDown = False
        Me.cboResourceBlock.SelectNothingFlag = False
        Me.cboResourceBlock.Size = New System.Drawing.Size(192, 21)
        Me.cboResourceBlock.TabIndex = 2
        Me.cboResourceBlock.Tag = "ResourceBlockID"
        Me.cboResourceBlock.ValueMember = "ID"
        '
        'lblResourceBlock
        '
        Me.lblResourceBlock.AutoEllipsis = True
        Me.lblResourceBlock.HighlightBorder = False
        Me.lblResourceBlock.Location = New System.Drawing.Point(4, 48)
        Me.lblResourceBlock.Name = "lblResourceBlock"
        Me.lblResourceBlock.Size = New System.Drawing.Size(100, 20)
        Me.lblResourceBlock.TabIndex = 39
        Me.lblResourceBlock.Text = "Time In Use:"
        Me.lblResourceBlock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(4, 76)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.TabIndex = 48
        Me.Label12.Text = "Notes:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotesResource
        '
        Me.txtNotesResource.AcceptsReturn = True
        Me.txtNotesResource.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotesResource.Location = New System.Drawing.Point(126, 76)
        Me.txtNotesResource.Multiline = True
        Me.txtNotesResource.Name = "txtNotesResource"
        Me.txtNotesResource.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotesResource.Size = New System.Drawing.Size(423, 56)
        Me.txtNotesResource.TabIndex = 3
        Me.txtNotesResource.Tag = "Notes"
        '
        'pnlUnitPriceResource
        '
        Me.pnlUnitPriceResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlUnitPriceResource.Controls.Add(Me.lblPriceResource)
        Me.pnlUnitPriceResource.Controls.Add(Me.txtUnitPriceResource)
        Me.pnlUnitPriceResource.Location = New System.Drawing.Point(326, 245)
        Me.pnlUnitPriceResource.Name = "pnlUnitPriceResource"
        Me.pnlUnitPriceResource.Size = New System.Drawing.Size(209, 28)
        Me.pnlUnitPriceResource.TabIndex = 9
        Me.pnlUnitPriceResource.TabStop = True
        Me.pnlUnitPriceResource.Visible = False
        '
        'lblPriceResource
        '
        Me.lblPriceResource.AutoEllipsis = True
        Me.lblPriceResource.HighlightBorder = False
        Me.lblPriceResource.Location = New System.Drawing.Point(4, 4)
        Me.lblPriceResource.Name = "lblPriceResource"
        Me.lblPriceResource.Size = New System.Drawing.Size(100, 20)
        Me.lblPriceResource.TabIndex = 7
        Me.lblPriceResource.Text = "Price:"
        Me.lblPriceResource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnitPriceResource
        '
        Me.txtUnitPriceResource.DecimalPlaces = 2
        Me.txtUnitPriceResource.DefaultValue = 0
        Me.txtUnitPriceResource.Location = New System.Drawing.Point(126, 4)
        Me.txtUnitPriceResource.MaximumValue = 999999
        Me.txtUnitPriceResource.MinimumValue = 0
        Me.txtUnitPriceResource.Name = "txtUnitPriceResource"
        Me.txtUnitPriceResource.Nullable = False
        Me.txtUnitPriceResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtUnitPriceResource.Size = New System.Drawing.Size(76, 20)
        Me.txtUnitPriceResource.TabIndex = 6
        Me.txtUnitPriceResource.Text = "0"
        Me.txtUnitPriceResource.Value = 0
        '
        'pnlHalfDayFullDayPriceResource
        '
        Me.pnlHalfDayFullDayPriceResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHalfDayFullDayPriceResource.Controls.Add(Me.Label15)
        Me.pnlHalfDayFullDayPriceResource.Controls.Add(Me.Label16)
        Me.pnlHalfDayFullDayPriceResource.Controls.Add(Me.txtFullDayPriceResource)
        Me.pnlHalfDayFullDayPriceResource.Controls.Add(Me.txtHalfDayPriceResource)
        Me.pnlHalfDayFullDayPriceResource.Location = New System.Drawing.Point(326, 245)
        Me.pnlHalfDayFullDayPriceResource.Name = "pnlHalfDayFullDayPriceResource"
        Me.pnlHalfDayFullDayPriceResource.Size = New System.Drawing.Size(209, 52)
        Me.pnlHalfDayFullDayPriceResource.TabIndex = 10
        Me.pnlHalfDayFullDayPriceResource.TabStop = True
        Me.pnlHalfDayFullDayPriceResource.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(4, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 20)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "Half Day Price:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(4, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(100, 20)
        Me.Label16.TabIndex = 56
        Me.Label16.Text = "Full Day Price:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFullDayPriceResource
        '
        Me.txtFullDayPriceResource.DecimalPlaces = 2
        Me.txtFullDayPriceResource.DefaultValue = 0
        Me.txtFullDayPriceResource.Location = New System.Drawing.Point(126, 28)
        Me.txtFullDayPriceResource.MaximumValue = 999999
        Me.txtFullDayPriceResource.MinimumValue = 0
        Me.txtFullDayPriceResource.Name = "txtFullDayPriceResource"
        Me.txtFullDayPriceResource.Nullable = False
        Me.txtFullDayPriceResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtFullDayPriceResource.Size = New System.Drawing.Size(76, 20)
        Me.txtFullDayPriceResource.TabIndex = 55
        Me.txtFullDayPriceResource.Text = "0"
        Me.txtFullDayPriceResource.Value = 0
        '
        'txtHalfDayPriceResource
        '
        Me.txtHalfDayPriceResource.DecimalPlaces = 2
        Me.txtHalfDayPriceResource.DefaultValue = 0
        Me.txtHalfDayPriceResource.Location = New System.Drawing.Point(126, 4)
        Me.txtHalfDayPriceResource.MaximumValue = 999999
        Me.txtHalfDayPriceResource.MinimumValue = 0
        Me.txtHalfDayPriceResource.Name = "txtHalfDayPriceResource"
        Me.txtHalfDayPriceResource.Nullable = False
        Me.txtHalfDayPriceResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtHalfDayPriceResource.Size = New System.Drawing.Size(76, 20)
        Me.txtHalfDayPriceResource.TabIndex = 53
        Me.txtHalfDayPriceResource.Text = "0"
        Me.txtHalfDayPriceResource.Value = 0
        '
        'lblPricingLine
        '
        Me.lblPricingLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPricingLine.AutoEllipsis = True
        Me.lblPricingLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPricingLine.HighlightBorder = False
        Me.lblPricingLine.Location = New System.Drawing.Point(4, 232)
        Me.lblPricingLine.Name = "lblPricingLine"
        Me.lblPricingLine.Size = New System.Drawing.Size(549, 2)
        Me.lblPricingLine.TabIndex = 37
        Me.lblPricingLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPricingMethodResource
        '
        Me.cboPricingMethodResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboPricingMethodResource.DisplayMember = "Description"
        Me.cboPricingMethodResource.InitialValueIsNothing = False
        Me.cboPricingMethodResource.Location = New System.Drawing.Point(126, 249)
        Me.cboPricingMethodResource.Name = "cboPricingMethodResource"
        Me.cboPricingMethodResource.PreventDropDown = False
        Me.cboPricingMethodResource.SelectNothingFlag = False
        Me.cboPricingMethodResource.Size = New System.Drawing.Size(192, 21)
        Me.cboPricingMethodResource.TabIndex = 7
        Me.cboPricingMethodResource.ValueMember = "ID"
        '
        'txtDiscountPercentResource
        '
        Me.txtDiscountPercentResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDiscountPercentResource.DecimalPlaces = 4
        Me.txtDiscountPercentResource.DefaultValue = 0
        Me.txtDiscountPercentResource.Location = New System.Drawing.Point(126, 277)
        Me.txtDiscountPercentResource.MaximumValue = 100
        Me.txtDiscountPercentResource.MinimumValue = 0
        Me.txtDiscountPercentResource.Name = "txtDiscountPercentResource"
        Me.txtDiscountPercentResource.Nullable = False
        Me.txtDiscountPercentResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Percentage
        Me.txtDiscountPercentResource.Size = New System.Drawing.Size(76, 20)
        Me.txtDiscountPercentResource.TabIndex = 8
        Me.txtDiscountPercentResource.Text = "0"
        Me.txtDiscountPercentResource.Value = 0
        '
        'lblPricingMethod
        '
        Me.lblPricingMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPricingMethod.AutoEllipsis = True
        Me.lblPricingMethod.HighlightBorder = False
        Me.lblPricingMethod.Location = New System.Drawing.Point(4, 248)
        Me.lblPricingMethod.Name = "lblPricingMethod"
        Me.lblPricingMethod.Size = New System.Drawing.Size(100, 20)
        Me.lblPricingMethod.TabIndex = 8
        Me.lblPricingMethod.Text = "Pricing Method:"
        Me.lblPricingMethod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiscountPercent
        '
        Me.lblDiscountPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDiscountPercent.AutoEllipsis = True
        Me.lblDiscountPercent.HighlightBorder = False
        Me.lblDiscountPercent.Location = New System.Drawing.Point(4, 276)
        Me.lblDiscountPercent.Name = "lblDiscountPercent"
        Me.lblDiscountPercent.Size = New System.Drawing.Size(100, 20)
        Me.lblDiscountPercent.TabIndex = 44
        Me.lblDiscountPercent.Text = "Discount Percent:"
        Me.lblDiscountPercent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlHoursResource
        '
        Me.pnlHoursResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHoursResource.Controls.Add(Me.Label17)
        Me.pnlHoursResource.Controls.Add(Me.txtHoursResource)
        Me.pnlHoursResource.Location = New System.Drawing.Point(326, 321)
        Me.pnlHoursResource.Name = "pnlHoursResource"
        Me.pnlHoursResource.Size = New System.Drawing.Size(209, 28)
        Me.pnlHoursResource.TabIndex = 12
        Me.pnlHoursResource.TabStop = True
        Me.pnlHoursResource.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(4, 4)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(100, 20)
        Me.Label17.TabIndex = 58
        Me.Label17.Text = "Hours:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHoursResource
        '
        Me.txtHoursResource.DecimalPlaces = 2
        Me.txtHoursResource.DefaultValue = 0
        Me.txtHoursResource.Location = New System.Drawing.Point(126, 4)
        Me.txtHoursResource.MaximumValue = 999999
        Me.txtHoursResource.MinimumValue = 0
        Me.txtHoursResource.Name = "txtHoursResource"
        Me.txtHoursResource.Nullable = False
        Me.txtHoursResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.txtHoursResource.Size = New System.Drawing.Size(76, 20)
        Me.txtHoursResource.TabIndex = 57
        Me.txtHoursResource.Text = "0"
        Me.txtHoursResource.Value = 0
        '
        'pnlHourlyPriceResource
        '
        Me.pnlHourlyPriceResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHourlyPriceResource.Controls.Add(Me.lblFlatChargeResource)
        Me.pnlHourlyPriceResource.Controls.Add(Me.Label7)
        Me.pnlHourlyPriceResource.Controls.Add(Me.Label13)
        Me.pnlHourlyPriceResource.Controls.Add(Me.txtMinimumChargeResource)
        Me.pnlHourlyPriceResource.Controls.Add(Me.txtMaxChargeResource)
        Me.pnlHourlyPriceResource.Controls.Add(Me.txtFlatAmountResource)
        Me.pnlHourlyPriceResource.Location = New System.Drawing.Point(326, 273)
        Me.pnlHourlyPriceResource.Name = "pnlHourlyPriceResource"
        Me.pnlHourlyPriceResource.Size = New System.Drawing.Size(209, 76)
        Me.pnlHourlyPriceResource.TabIndex = 11
        Me.pnlHourlyPriceResource.TabStop = True
        Me.pnlHourlyPriceResource.Visible = False
        '
        'lblFlatChargeResource
        '
        Me.lblFlatChargeResource.AutoEllipsis = True
        Me.lblFlatChargeResource.HighlightBorder = False
        Me.lblFlatChargeResource.Location = New System.Drawing.Point(4, 52)
        Me.lblFlatChargeResource.Name = "lblFlatChargeResource"
        Me.lblFlatChargeResource.Size = New System.Drawing.Size(100, 20)
        Me.lblFlatChargeResource.TabIndex = 52
        Me.lblFlatChargeResource.Text = "Initial Flat Charge:"
        Me.lblFlatChargeResource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(4, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "Minimum Charge:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(4, 28)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 20)
        Me.Label13.TabIndex = 50
        Me.Label13.Text = "Maximum Charge:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMinimumChargeResource
        '
        Me.txtMinimumChargeResource.DecimalPlaces = 2
        Me.txtMinimumChargeResource.DefaultValue = 0
        Me.txtMinimumChargeResource.Location = New System.Drawing.Point(126, 4)
        Me.txtMinimumChargeResource.MaximumValue = 999999
        Me.txtMinimumChargeResource.MinimumValue = 0
        Me.txtMinimumChargeResource.Name = "txtMinimumChargeResource"
        Me.txtMinimumChargeResource.Nullable = False
        Me.txtMinimumChargeResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtMinimumChargeResource.Size = New System.Drawing.Size(76, 20)
        Me.txtMinimumChargeResource.TabIndex = 1
        Me.txtMinimumChargeResource.Text = "0"
        Me.txtMinimumChargeResource.Value = 0
        '
        'txtMaxChargeResource
        '
        Me.txtMaxChargeResource.DecimalPlaces = 2
        Me.txtMaxChargeResource.DefaultValue = 0
        Me.txtMaxChargeResource.Location = New System.Drawing.Point(126, 28)
        Me.txtMaxChargeResource.MaximumValue = 999999
        Me.txtMaxChargeResource.MinimumValue = 0
        Me.txtMaxChargeResource.Name = "txtMaxChargeResource"
        Me.txtMaxChargeResource.Nullable = False
        Me.txtMaxChargeResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtMaxChargeResource.Size = New System.Drawing.Size(76, 20)
        Me.txtMaxChargeResource.TabIndex = 2
        Me.txtMaxChargeResource.Text = "0"
        Me.txtMaxChargeResource.Value = 0
        '
        'txtFlatAmountResource
        '
        Me.txtFlatAmountResource.DecimalPlaces = 2
        Me.txtFlatAmountResource.DefaultValue = 0
        Me.txtFlatAmountResource.Location = New System.Drawing.Point(126, 52)
        Me.txtFlatAmountResource.MaximumValue = 999999
        Me.txtFlatAmountResource.MinimumValue = 0
        Me.txtFlatAmountResource.Name = "txtFlatAmountResource"
        Me.txtFlatAmountResource.Nullable = False
        Me.txtFlatAmountResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtFlatAmountResource.Size = New System.Drawing.Size(76, 20)
        Me.txtFlatAmountResource.TabIndex = 4
        Me.txtFlatAmountResource.Text = "0"
        Me.txtFlatAmountResource.Value = 0
        '
        'chkInternalResource
        '
        Me.chkInternalResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInternalResource.AutoEllipsis = True
        Me.chkInternalResource.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternalResource.Location = New System.Drawing.Point(4, 196)
        Me.chkInternalResource.Name = "chkInternalResource"
        Me.chkInternalResource.Size = New System.Drawing.Size(137, 24)
        Me.chkInternalResource.TabIndex = 5
        Me.chkInternalResource.Text = "Internal:"
        '
        'txtResource
        '
        Me.txtResource.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtResource.Enabled = False
        Me.txtResource.Location = New System.Drawing.Point(126, 37)
        Me.txtResource.Name = "txtResource"
        Me.txtResource.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtResource.Size = New System.Drawing.Size(423, 20)
        Me.txtResource.TabIndex = 1
        Me.txtResource.Tag = "TempResourceDescription"
        '
        'lblResourceDescription
        '
        Me.lblResourceDescription.AutoEllipsis = True
        Me.lblResourceDescription.Enabled = False
        Me.lblResourceDescription.HighlightBorder = False
        Me.lblResourceDescription.Location = New System.Drawing.Point(4, 36)
        Me.lblResourceDescription.Name = "lblResourceDescription"
        Me.lblResourceDescription.Size = New System.Drawing.Size(100, 20)
        Me.lblResourceDescription.TabIndex = 3
        Me.lblResourceDescription.Text = "Description:"
        Me.lblResourceDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboResource
        '
        Me.cboResource.DisplayMember = "Description"
        Me.cboResource.Enabled = False
        Me.cboResource.InitialValueIsNothing = False
        Me.cboResource.Location = New System.Drawing.Point(126, 9)
        Me.cboResource.Name = "cboResource"
        Me.cboResource.PreventDropDown = False
        Me.cboResource.SelectNothingFlag = False
        Me.cboResource.Size = New System.Drawing.Size(192, 21)
        Me.cboResource.TabIndex = 0
        Me.cboResource.Tag = "ResourceID"
        Me.cboResource.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Resource:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabActivity
        '
        Me.tabActivity.Controls.Add(Me.pnlActivity)
        Me.tabActivity.Location = New System.Drawing.Point(4, 22)
        Me.tabActivity.Name = "tabActivity"
        Me.tabActivity.Size = New System.Drawing.Size(552, 416)
        Me.tabActivity.TabIndex = 1
        Me.tabActivity.Text = "Activity"
        '
        'pnlActivity
        '
        Me.pnlActivity.Controls.Add(Me.Label10)
        Me.pnlActivity.Controls.Add(Me.chkInternalActivity)
        Me.pnlActivity.Controls.Add(Me.timStartTime)
        Me.pnlActivity.Controls.Add(Me.txtNotesActivity)
        Me.pnlActivity.Controls.Add(Me.Label23)
        Me.pnlActivity.Controls.Add(Me.txtActivity)
        Me.pnlActivity.Controls.Add(Me.timEndTime)
        Me.pnlActivity.Controls.Add(Me.Label11)
        Me.pnlActivity.Controls.Add(Me.Label22)
        Me.pnlActivity.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlActivity.Location = New System.Drawing.Point(0, 0)
        Me.pnlActivity.Name = "pnlActivity"
        Me.pnlActivity.Size = New System.Drawing.Size(552, 416)
        Me.pnlActivity.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(4, 10)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Start Time:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkInternalActivity
        '
        Me.chkInternalActivity.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInternalActivity.AutoEllipsis = True
        Me.chkInternalActivity.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternalActivity.Location = New System.Drawing.Point(7, 389)
        Me.chkInternalActivity.Name = "chkInternalActivity"
        Me.chkInternalActivity.Size = New System.Drawing.Size(124, 24)
        Me.chkInternalActivity.TabIndex = 4
        Me.chkInternalActivity.Text = "Internal:"
        '
        'timStartTime
        '
        Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.CurrentMinute
        Me.timStartTime.Location = New System.Drawing.Point(114, 10)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(88, 20)
        Me.timStartTime.TabIndex = 0
        Me.timStartTime.Tag = "TimeStart"
        Me.timStartTime.TimeFormat = Nothing
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Interval30
        Me.timStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'txtNotesActivity
        '
        Me.txtNotesActivity.AcceptsReturn = True
        Me.txtNotesActivity.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotesActivity.Location = New System.Drawing.Point(114, 84)
        Me.txtNotesActivity.Multiline = True
        Me.txtNotesActivity.Name = "txtNotesActivity"
        Me.txtNotesActivity.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotesActivity.Size = New System.Drawing.Size(421, 299)
        Me.txtNotesActivity.TabIndex = 3
        Me.txtNotesActivity.Tag = "Notes"
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.HighlightBorder = False
        Me.Label23.Location = New System.Drawing.Point(4, 84)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(100, 20)
        Me.Label23.TabIndex = 52
        Me.Label23.Text = "Notes:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtActivity
        '
        Me.txtActivity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtActivity.Location = New System.Drawing.Point(114, 58)
        Me.txtActivity.Name = "txtActivity"
        Me.txtActivity.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtActivity.Size = New System.Drawing.Size(421, 20)
        Me.txtActivity.TabIndex = 2
        Me.txtActivity.Tag = "TempResourceDescription"
        '
        'timEndTime
        '
        Me.timEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.CurrentMinute
        Me.timEndTime.Location = New System.Drawing.Point(114, 34)
        Me.timEndTime.LockTimeSelection = False
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New System.Drawing.Size(88, 20)
        Me.timEndTime.TabIndex = 1
        Me.timEndTime.Tag = "TimeEnd"
        Me.timEndTime.TimeFormat = Nothing
        Me.timEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Interval30
        Me.timEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(4, 34)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.TabIndex = 7
        Me.Label11.Text = "End Time:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(4, 58)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(100, 20)
        Me.Label22.TabIndex = 9
        Me.Label22.Text = "Description:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabAttendee
        '
        Me.tabAttendee.Controls.Add(Me.pnlAttendee)
        Me.tabAttendee.Location = New System.Drawing.Point(4, 22)
        Me.tabAttendee.Name = "tabAttendee"
        Me.tabAttendee.Size = New System.Drawing.Size(552, 416)
        Me.tabAttendee.TabIndex = 2
        Me.tabAttendee.Text = "Attendee"
        '
        'pnlAttendee
        '
        Me.pnlAttendee.Controls.Add(Me.chkCheckedIn)
        Me.pnlAttendee.Controls.Add(Me.txtName)
        Me.pnlAttendee.Controls.Add(Me.chkExternalAttendee)
        Me.pnlAttendee.Controls.Add(Me.txtCompanyName)
        Me.pnlAttendee.Controls.Add(Me.txtNotesAttendee)
        Me.pnlAttendee.Controls.Add(Me.Label29)
        Me.pnlAttendee.Controls.Add(Me.Label32)
        Me.pnlAttendee.Controls.Add(Me.Label6)
        Me.pnlAttendee.Controls.Add(Me.Label4)
        Me.pnlAttendee.Controls.Add(Me.txtEmailAddress)
        Me.pnlAttendee.Controls.Add(Me.txtPhone)
        Me.pnlAttendee.Controls.Add(Me.Label5)
        Me.pnlAttendee.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAttendee.Location = New System.Drawing.Point(0, 0)
        Me.pnlAttendee.Name = "pnlAttendee"
        Me.pnlAttendee.Size = New System.Drawing.Size(552, 416)
        Me.pnlAttendee.TabIndex = 0
        '
        'chkCheckedIn
        '
        Me.chkCheckedIn.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCheckedIn.AutoEllipsis = True
        Me.chkCheckedIn.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCheckedIn.Location = New System.Drawing.Point(4, 381)
        Me.chkCheckedIn.Name = "chkCheckedIn"
        Me.chkCheckedIn.Size = New System.Drawing.Size(125, 24)
        Me.chkCheckedIn.TabIndex = 69
        Me.chkCheckedIn.Visible = False
        '
        'txtName
        '
        Me.txtName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtName.Location = New System.Drawing.Point(116, 7)
        Me.txtName.Name = "txtName"
        Me.txtName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtName.Size = New System.Drawing.Size(422, 20)
        Me.txtName.TabIndex = 0
        Me.txtName.Tag = "TempResourceDescription"
        '
        'chkExternalAttendee
        '
        Me.chkExternalAttendee.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkExternalAttendee.AutoEllipsis = True
        Me.chkExternalAttendee.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExternalAttendee.Location = New System.Drawing.Point(3, 351)
        Me.chkExternalAttendee.Name = "chkExternalAttendee"
        Me.chkExternalAttendee.Size = New System.Drawing.Size(126, 24)
        Me.chkExternalAttendee.TabIndex = 5
        '
        'txtCompanyName
        '
        Me.txtCompanyName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCompanyName.Location = New System.Drawing.Point(116, 33)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtCompanyName.Size = New System.Drawing.Size(422, 20)
        Me.txtCompanyName.TabIndex = 1
        Me.txtCompanyName.Tag = "CompanyName"
        '
        'txtNotesAttendee
        '
        Me.txtNotesAttendee.AcceptsReturn = True
        Me.txtNotesAttendee.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotesAttendee.Location = New System.Drawing.Point(116, 113)
        Me.txtNotesAttendee.Multiline = True
        Me.txtNotesAttendee.Name = "txtNotesAttendee"
        Me.txtNotesAttendee.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotesAttendee.Size = New System.Drawing.Size(422, 234)
        Me.txtNotesAttendee.TabIndex = 4
        Me.txtNotesAttendee.Tag = "Notes"
        '
        'Label29
        '
        Me.Label29.AutoEllipsis = True
        Me.Label29.HighlightBorder = False
        Me.Label29.Location = New System.Drawing.Point(4, 113)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(86, 20)
        Me.Label29.TabIndex = 60
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoEllipsis = True
        Me.Label32.HighlightBorder = False
        Me.Label32.Location = New System.Drawing.Point(4, 7)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(86, 20)
        Me.Label32.TabIndex = 62
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(4, 33)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 20)
        Me.Label6.TabIndex = 68
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(4, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 20)
        Me.Label4.TabIndex = 64
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailAddress.Location = New System.Drawing.Point(116, 59)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtEmailAddress.Size = New System.Drawing.Size(422, 20)
        Me.txtEmailAddress.TabIndex = 2
        Me.txtEmailAddress.Tag = "EmailAddress"
        '
        'txtPhone
        '
        Me.txtPhone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPhone.Location = New System.Drawing.Point(116, 87)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtPhone.Size = New System.Drawing.Size(422, 20)
        Me.txtPhone.TabIndex = 3
        Me.txtPhone.Tag = "Phone"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(4, 87)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 20)
        Me.Label5.TabIndex = 66
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabRoomCharge
        '
        Me.tabRoomCharge.Controls.Add(Me.pnlRoomCharge)
        Me.tabRoomCharge.Location = New System.Drawing.Point(4, 22)
        Me.tabRoomCharge.Name = "tabRoomCharge"
        Me.tabRoomCharge.Size = New System.Drawing.Size(552, 416)
        Me.tabRoomCharge.TabIndex = 3
        Me.tabRoomCharge.Text = "Room Charge"
        '
        'pnlRoomCharge
        '
        Me.pnlRoomCharge.Controls.Add(Me.pnlUnitPriceRoom)
        Me.pnlRoomCharge.Controls.Add(Me.pnlHalfDayFullDayPriceRoom)
        Me.pnlRoomCharge.Controls.Add(Me.pnlHoursRoom)
        Me.pnlRoomCharge.Controls.Add(Me.txtSequenceRoom)
        Me.pnlRoomCharge.Controls.Add(Me.numReservationDiscountRoom)
        Me.pnlRoomCharge.Controls.Add(Me.Label45)
        Me.pnlRoomCharge.Controls.Add(Me.lblRoomReservationDiscount)
        Me.pnlRoomCharge.Controls.Add(Me.txtNotesRoom)
        Me.pnlRoomCharge.Controls.Add(Me.txtRoomQuantity)
        Me.pnlRoomCharge.Controls.Add(Me.Label2)
        Me.pnlRoomCharge.Controls.Add(Me.Label46)
        Me.pnlRoomCharge.Controls.Add(Me.txtDiscountPercentRoom)
        Me.pnlRoomCharge.Controls.Add(Me.pnlHourlyPriceRoom)
        Me.pnlRoomCharge.Controls.Add(Me.lblPricingMethodRoom)
        Me.pnlRoomCharge.Controls.Add(Me.lblDiscountPercentRoom)
        Me.pnlRoomCharge.Controls.Add(Me.cboPricingMethodRoom)
        Me.pnlRoomCharge.Controls.Add(Me.lblPricingRoom)
        Me.pnlRoomCharge.Controls.Add(Me.lblPricingRoomLine)
        Me.pnlRoomCharge.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRoomCharge.Location = New System.Drawing.Point(0, 0)
        Me.pnlRoomCharge.Name = "pnlRoomCharge"
        Me.pnlRoomCharge.Size = New System.Drawing.Size(552, 416)
        Me.pnlRoomCharge.TabIndex = 0
        '
        'pnlUnitPriceRoom
        '
        Me.pnlUnitPriceRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlUnitPriceRoom.Controls.Add(Me.lblPriceRoom)
        Me.pnlUnitPriceRoom.Controls.Add(Me.txtUnitPriceRoom)
        Me.pnlUnitPriceRoom.Location = New System.Drawing.Point(327, 311)
        Me.pnlUnitPriceRoom.Name = "pnlUnitPriceRoom"
        Me.pnlUnitPriceRoom.Size = New System.Drawing.Size(209, 28)
        Me.pnlUnitPriceRoom.TabIndex = 5
        Me.pnlUnitPriceRoom.TabStop = True
        Me.pnlUnitPriceRoom.Visible = False
        '
        'lblPriceRoom
        '
        Me.lblPriceRoom.AutoEllipsis = True
        Me.lblPriceRoom.HighlightBorder = False
        Me.lblPriceRoom.Location = New System.Drawing.Point(4, 4)
        Me.lblPriceRoom.Name = "lblPriceRoom"
        Me.lblPriceRoom.Size = New System.Drawing.Size(100, 20)
        Me.lblPriceRoom.TabIndex = 7
        Me.lblPriceRoom.Text = "Price:"
        Me.lblPriceRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnitPriceRoom
        '
        Me.txtUnitPriceRoom.DecimalPlaces = 2
        Me.txtUnitPriceRoom.DefaultValue = 0
        Me.txtUnitPriceRoom.Location = New System.Drawing.Point(126, 4)
        Me.txtUnitPriceRoom.MaximumValue = 999999
        Me.txtUnitPriceRoom.MinimumValue = 0
        Me.txtUnitPriceRoom.Name = "txtUnitPriceRoom"
        Me.txtUnitPriceRoom.Nullable = False
        Me.txtUnitPriceRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtUnitPriceRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtUnitPriceRoom.TabIndex = 6
        Me.txtUnitPriceRoom.Text = "0"
        Me.txtUnitPriceRoom.Value = 0
        '
        'pnlHalfDayFullDayPriceRoom
        '
        Me.pnlHalfDayFullDayPriceRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHalfDayFullDayPriceRoom.Controls.Add(Me.Label39)
        Me.pnlHalfDayFullDayPriceRoom.Controls.Add(Me.Label40)
        Me.pnlHalfDayFullDayPriceRoom.Controls.Add(Me.txtFullDayPriceRoom)
        Me.pnlHalfDayFullDayPriceRoom.Controls.Add(Me.txtHalfDayPriceRoom)
        Me.pnlHalfDayFullDayPriceRoom.Location = New System.Drawing.Point(327, 311)
        Me.pnlHalfDayFullDayPriceRoom.Name = "pnlHalfDayFullDayPriceRoom"
        Me.pnlHalfDayFullDayPriceRoom.Size = New System.Drawing.Size(209, 52)
        Me.pnlHalfDayFullDayPriceRoom.TabIndex = 5
        Me.pnlHalfDayFullDayPriceRoom.TabStop = True
        Me.pnlHalfDayFullDayPriceRoom.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoEllipsis = True
        Me.Label39.HighlightBorder = False
        Me.Label39.Location = New System.Drawing.Point(4, 4)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(100, 20)
        Me.Label39.TabIndex = 54
        Me.Label39.Text = "Half Day Price:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoEllipsis = True
        Me.Label40.HighlightBorder = False
        Me.Label40.Location = New System.Drawing.Point(4, 28)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(100, 20)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Full Day Price:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFullDayPriceRoom
        '
        Me.txtFullDayPriceRoom.DecimalPlaces = 2
        Me.txtFullDayPriceRoom.DefaultValue = 0
        Me.txtFullDayPriceRoom.Location = New System.Drawing.Point(126, 28)
        Me.txtFullDayPriceRoom.MaximumValue = 999999
        Me.txtFullDayPriceRoom.MinimumValue = 0
        Me.txtFullDayPriceRoom.Name = "txtFullDayPriceRoom"
        Me.txtFullDayPriceRoom.Nullable = False
        Me.txtFullDayPriceRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtFullDayPriceRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtFullDayPriceRoom.TabIndex = 55
        Me.txtFullDayPriceRoom.Text = "0"
        Me.txtFullDayPriceRoom.Value = 0
        '
        'txtHalfDayPriceRoom
        '
        Me.txtHalfDayPriceRoom.DecimalPlaces = 2
        Me.txtHalfDayPriceRoom.DefaultValue = 0
        Me.txtHalfDayPriceRoom.Location = New System.Drawing.Point(126, 4)
        Me.txtHalfDayPriceRoom.MaximumValue = 999999
        Me.txtHalfDayPriceRoom.MinimumValue = 0
        Me.txtHalfDayPriceRoom.Name = "txtHalfDayPriceRoom"
        Me.txtHalfDayPriceRoom.Nullable = False
        Me.txtHalfDayPriceRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtHalfDayPriceRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtHalfDayPriceRoom.TabIndex = 53
        Me.txtHalfDayPriceRoom.Text = "0"
        Me.txtHalfDayPriceRoom.Value = 0
        '
        'pnlHoursRoom
        '
        Me.pnlHoursRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHoursRoom.Controls.Add(Me.Label38)
        Me.pnlHoursRoom.Controls.Add(Me.txtHoursRoom)
        Me.pnlHoursRoom.Location = New System.Drawing.Point(327, 385)
        Me.pnlHoursRoom.Name = "pnlHoursRoom"
        Me.pnlHoursRoom.Size = New System.Drawing.Size(209, 28)
        Me.pnlHoursRoom.TabIndex = 7
        Me.pnlHoursRoom.TabStop = True
        Me.pnlHoursRoom.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoEllipsis = True
        Me.Label38.HighlightBorder = False
        Me.Label38.Location = New System.Drawing.Point(4, 4)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 20)
        Me.Label38.TabIndex = 58
        Me.Label38.Text = "Hours:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHoursRoom
        '
        Me.txtHoursRoom.DecimalPlaces = 2
        Me.txtHoursRoom.DefaultValue = 0
        Me.txtHoursRoom.Location = New System.Drawing.Point(126, 4)
        Me.txtHoursRoom.MaximumValue = 999999
        Me.txtHoursRoom.MinimumValue = 0
        Me.txtHoursRoom.Name = "txtHoursRoom"
        Me.txtHoursRoom.Nullable = False
        Me.txtHoursRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.txtHoursRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtHoursRoom.TabIndex = 57
        Me.txtHoursRoom.Text = "0"
        Me.txtHoursRoom.Value = 0
        '
        'txtSequenceRoom
        '
        Me.txtSequenceRoom.DecimalPlaces = 0
        Me.txtSequenceRoom.DefaultValue = 0
        Me.txtSequenceRoom.Location = New System.Drawing.Point(127, 7)
        Me.txtSequenceRoom.MaximumValue = 999999
        Me.txtSequenceRoom.MinimumValue = 0
        Me.txtSequenceRoom.Name = "txtSequenceRoom"
        Me.txtSequenceRoom.Nullable = False
        Me.txtSequenceRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.txtSequenceRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtSequenceRoom.TabIndex = 0
        Me.txtSequenceRoom.Tag = "SeqNo"
        Me.txtSequenceRoom.Text = "0"
        Me.txtSequenceRoom.Value = 0
        '
        'numReservationDiscountRoom
        '
        Me.numReservationDiscountRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numReservationDiscountRoom.DecimalPlaces = 4
        Me.numReservationDiscountRoom.DefaultValue = 0
        Me.numReservationDiscountRoom.Location = New System.Drawing.Point(127, 369)
        Me.numReservationDiscountRoom.MaximumValue = 100
        Me.numReservationDiscountRoom.MinimumValue = 0
        Me.numReservationDiscountRoom.Name = "numReservationDiscountRoom"
        Me.numReservationDiscountRoom.Nullable = False
        Me.numReservationDiscountRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Percentage
        Me.numReservationDiscountRoom.ReadOnly = True
        Me.numReservationDiscountRoom.Size = New System.Drawing.Size(76, 20)
        Me.numReservationDiscountRoom.TabIndex = 84
        Me.numReservationDiscountRoom.TabStop = False
        Me.numReservationDiscountRoom.Text = "0"
        Me.numReservationDiscountRoom.Value = 0
        '
        'Label45
        '
        Me.Label45.AutoEllipsis = True
        Me.Label45.HighlightBorder = False
        Me.Label45.Location = New System.Drawing.Point(5, 6)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(100, 20)
        Me.Label45.TabIndex = 79
        Me.Label45.Text = "Sequence:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoomReservationDiscount
        '
        Me.lblRoomReservationDiscount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblRoomReservationDiscount.AutoEllipsis = True
        Me.lblRoomReservationDiscount.HighlightBorder = False
        Me.lblRoomReservationDiscount.Location = New System.Drawing.Point(5, 368)
        Me.lblRoomReservationDiscount.Name = "lblRoomReservationDiscount"
        Me.lblRoomReservationDiscount.Size = New System.Drawing.Size(116, 20)
        Me.lblRoomReservationDiscount.TabIndex = 85
        Me.lblRoomReservationDiscount.Text = "Reservation Discount:"
        Me.lblRoomReservationDiscount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotesRoom
        '
        Me.txtNotesRoom.AcceptsReturn = True
        Me.txtNotesRoom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotesRoom.Location = New System.Drawing.Point(127, 33)
        Me.txtNotesRoom.Multiline = True
        Me.txtNotesRoom.Name = "txtNotesRoom"
        Me.txtNotesRoom.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotesRoom.Size = New System.Drawing.Size(409, 223)
        Me.txtNotesRoom.TabIndex = 1
        Me.txtNotesRoom.Tag = "Notes"
        '
        'txtRoomQuantity
        '
        Me.txtRoomQuantity.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtRoomQuantity.DecimalPlaces = 2
        Me.txtRoomQuantity.DefaultValue = 1
        Me.txtRoomQuantity.Location = New System.Drawing.Point(127, 262)
        Me.txtRoomQuantity.MaximumValue = 999999
        Me.txtRoomQuantity.MinimumValue = -999999
        Me.txtRoomQuantity.Name = "txtRoomQuantity"
        Me.txtRoomQuantity.Nullable = False
        Me.txtRoomQuantity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.txtRoomQuantity.Size = New System.Drawing.Size(68, 20)
        Me.txtRoomQuantity.TabIndex = 2
        Me.txtRoomQuantity.Text = "0"
        Me.txtRoomQuantity.Value = 0
        Me.txtRoomQuantity.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 261)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 83
        Me.Label2.Text = "Quantity:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'Label46
        '
        Me.Label46.AutoEllipsis = True
        Me.Label46.HighlightBorder = False
        Me.Label46.Location = New System.Drawing.Point(5, 32)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 20)
        Me.Label46.TabIndex = 81
        Me.Label46.Text = "Notes:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDiscountPercentRoom
        '
        Me.txtDiscountPercentRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDiscountPercentRoom.DecimalPlaces = 4
        Me.txtDiscountPercentRoom.DefaultValue = 0
        Me.txtDiscountPercentRoom.Location = New System.Drawing.Point(127, 343)
        Me.txtDiscountPercentRoom.MaximumValue = 100
        Me.txtDiscountPercentRoom.MinimumValue = 0
        Me.txtDiscountPercentRoom.Name = "txtDiscountPercentRoom"
        Me.txtDiscountPercentRoom.Nullable = False
        Me.txtDiscountPercentRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Percentage
        Me.txtDiscountPercentRoom.Size = New System.Drawing.Size(76, 20)
        Me.txtDiscountPercentRoom.TabIndex = 4
        Me.txtDiscountPercentRoom.Text = "0"
        Me.txtDiscountPercentRoom.Value = 0
        '
        'pnlHourlyPriceRoom
        '
        Me.pnlHourlyPriceRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.lblFlatChargeRoom)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.Label35)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.Label36)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.txtMaxChargeRoom)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.txtMinimumChargeRoom)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.txtFlatAmountRoom)
        Me.pnlHourlyPriceRoom.Location = New System.Drawing.Point(327, 339)
        Me.pnlHourlyPriceRoom.Name = "pnlHourlyPriceRoom"
        Me.pnlHourlyPriceRoom.Size = New System.Drawing.Size(209, 76)
        Me.pnlHourlyPriceRoom.TabIndex = 6
        Me.pnlHourlyPriceRoom.TabStop = True
        Me.pnlHourlyPriceRoom.Visible = False
        '
        'lblFlatChargeRoom
        '
        Me.lblFlatChargeRoom.AutoEllipsis = True
        Me.lblFlatChargeRoom.HighlightBorder = False
        Me.lblFlatChargeRoom.Location = New System.Drawing.Point(4, 52)
        Me.lblFlatChargeRoom.Name = "lblFlatChargeRoom"
        Me.lblFlatChargeRoom.Size = New System.Drawing.Size(100, 20)
        Me.lblFlatChargeRoom.TabIndex = 52
        Me.lblFlatChargeRoom.Text = "Initial Flat Charge:"
        Me.lblFlatChargeRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.AutoEllipsis = True
        Me.Label35.HighlightBorder = False
        Me.Label35.Location = New System.Drawing.Point(4, 4)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(100, 20)
        Me.Label35.TabIndex = 42
        Me.Label35.Text = "Minimum Charge:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoEllipsis = True
        Me.Label36.HighlightBorder = False
        Me.Label36.Location = New System.Drawing.Point(4, 28)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 20)
        Me.Label36.TabIndex = 50
        Me.Label36.Text = "Maximum Charge:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMaxChargeRoom
        '
        Me.txtMaxChargeRoom.DecimalPlaces = 2
        Me.txtMaxChargeRoom.DefaultValue = 0
        Me.txtMaxChargeRoom.Location = New System.Drawing.Point(126, 28)
        Me.txtMaxChargeRoom.MaximumValue = 999999
        Me.txtMaxChargeRoom.MinimumValue = 0
        Me.txtMaxChargeRoom.Name = "txtMaxChargeRoom"
        Me.txtMaxChargeRoom.Nullable = False
        Me.txtMaxChargeRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtMaxChargeRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtMaxChargeRoom.TabIndex = 2
        Me.txtMaxChargeRoom.Text = "0"
        Me.txtMaxChargeRoom.Value = 0
        '
        'txtMinimumChargeRoom
        '
        Me.txtMinimumChargeRoom.DecimalPlaces = 2
        Me.txtMinimumChargeRoom.DefaultValue = 0
        Me.txtMinimumChargeRoom.Location = New System.Drawing.Point(126, 4)
        Me.txtMinimumChargeRoom.MaximumValue = 999999
        Me.txtMinimumChargeRoom.MinimumValue = 0
        Me.txtMinimumChargeRoom.Name = "txtMinimumChargeRoom"
        Me.txtMinimumChargeRoom.Nullable = False
        Me.txtMinimumChargeRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtMinimumChargeRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtMinimumChargeRoom.TabIndex = 1
        Me.txtMinimumChargeRoom.Text = "0"
        Me.txtMinimumChargeRoom.Value = 0
        '
        'txtFlatAmountRoom
        '
        Me.txtFlatAmountRoom.DecimalPlaces = 2
        Me.txtFlatAmountRoom.DefaultValue = 0
        Me.txtFlatAmountRoom.Location = New System.Drawing.Point(126, 52)
        Me.txtFlatAmountRoom.MaximumValue = 999999
        Me.txtFlatAmountRoom.MinimumValue = 0
        Me.txtFlatAmountRoom.Name = "txtFlatAmountRoom"
        Me.txtFlatAmountRoom.Nullable = False
        Me.txtFlatAmountRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtFlatAmountRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtFlatAmountRoom.TabIndex = 4
        Me.txtFlatAmountRoom.Text = "0"
        Me.txtFlatAmountRoom.Value = 0
        '
        'lblPricingMethodRoom
        '
        Me.lblPricingMethodRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPricingMethodRoom.AutoEllipsis = True
        Me.lblPricingMethodRoom.HighlightBorder = False
        Me.lblPricingMethodRoom.Location = New System.Drawing.Point(5, 315)
        Me.lblPricingMethodRoom.Name = "lblPricingMethodRoom"
        Me.lblPricingMethodRoom.Size = New System.Drawing.Size(100, 20)
        Me.lblPricingMethodRoom.TabIndex = 71
        Me.lblPricingMethodRoom.Text = "Pricing Method:"
        Me.lblPricingMethodRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiscountPercentRoom
        '
        Me.lblDiscountPercentRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDiscountPercentRoom.AutoEllipsis = True
        Me.lblDiscountPercentRoom.HighlightBorder = False
        Me.lblDiscountPercentRoom.Location = New System.Drawing.Point(5, 343)
        Me.lblDiscountPercentRoom.Name = "lblDiscountPercentRoom"
        Me.lblDiscountPercentRoom.Size = New System.Drawing.Size(100, 20)
        Me.lblDiscountPercentRoom.TabIndex = 76
        Me.lblDiscountPercentRoom.Text = "Discount Percent:"
        Me.lblDiscountPercentRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPricingMethodRoom
        '
        Me.cboPricingMethodRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboPricingMethodRoom.DisplayMember = "Description"
        Me.cboPricingMethodRoom.InitialValueIsNothing = False
        Me.cboPricingMethodRoom.Location = New System.Drawing.Point(127, 315)
        Me.cboPricingMethodRoom.Name = "cboPricingMethodRoom"
        Me.cboPricingMethodRoom.PreventDropDown = False
        Me.cboPricingMethodRoom.SelectNothingFlag = False
        Me.cboPricingMethodRoom.Size = New System.Drawing.Size(192, 21)
        Me.cboPricingMethodRoom.TabIndex = 3
        Me.cboPricingMethodRoom.Tag = "PricingMethodID"
        Me.cboPricingMethodRoom.ValueMember = "ID"
        '
        'lblPricingRoom
        '
        Me.lblPricingRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPricingRoom.AutoEllipsis = True
        Me.lblPricingRoom.AutoSize = True
        Me.lblPricingRoom.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPricingRoom.HighlightBorder = False
        Me.lblPricingRoom.Location = New System.Drawing.Point(25, 291)
        Me.lblPricingRoom.Name = "lblPricingRoom"
        Me.lblPricingRoom.Size = New System.Drawing.Size(39, 13)
        Me.lblPricingRoom.TabIndex = 74
        Me.lblPricingRoom.Text = "Pricing"
        Me.lblPricingRoom.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPricingRoomLine
        '
        Me.lblPricingRoomLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPricingRoomLine.AutoEllipsis = True
        Me.lblPricingRoomLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPricingRoomLine.HighlightBorder = False
        Me.lblPricingRoomLine.Location = New System.Drawing.Point(5, 299)
        Me.lblPricingRoomLine.Name = "lblPricingRoomLine"
        Me.lblPricingRoomLine.Size = New System.Drawing.Size(535, 2)
        Me.lblPricingRoomLine.TabIndex = 73
        Me.lblPricingRoomLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabNote
        '
        Me.tabNote.Controls.Add(Me.pnlNotes)
        Me.tabNote.Location = New System.Drawing.Point(4, 22)
        Me.tabNote.Name = "tabNote"
        Me.tabNote.Size = New System.Drawing.Size(552, 416)
        Me.tabNote.TabIndex = 4
        Me.tabNote.Text = "Note"
        '
        'pnlNotes
        '
        Me.pnlNotes.Controls.Add(Me.txtSequenceNote)
        Me.pnlNotes.Controls.Add(Me.chkInternalNote)
        Me.pnlNotes.Controls.Add(Me.Label27)
        Me.pnlNotes.Controls.Add(Me.txtNotesNote)
        Me.pnlNotes.Controls.Add(Me.Label25)
        Me.pnlNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNotes.Location = New System.Drawing.Point(0, 0)
        Me.pnlNotes.Name = "pnlNotes"
        Me.pnlNotes.Size = New System.Drawing.Size(552, 416)
        Me.pnlNotes.TabIndex = 0
        '
        'txtSequenceNote
        '
        Me.txtSequenceNote.DecimalPlaces = 0
        Me.txtSequenceNote.DefaultValue = 0
        Me.txtSequenceNote.Location = New System.Drawing.Point(122, 7)
        Me.txtSequenceNote.MaximumValue = 999999
        Me.txtSequenceNote.MinimumValue = 0
        Me.txtSequenceNote.Name = "txtSequenceNote"
        Me.txtSequenceNote.Nullable = False
        Me.txtSequenceNote.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.txtSequenceNote.Size = New System.Drawing.Size(68, 20)
        Me.txtSequenceNote.TabIndex = 0
        Me.txtSequenceNote.Tag = "SeqNo"
        Me.txtSequenceNote.Text = "0"
        Me.txtSequenceNote.Value = 0
        '
        'chkInternalNote
        '
        Me.chkInternalNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInternalNote.AutoEllipsis = True
        Me.chkInternalNote.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternalNote.Location = New System.Drawing.Point(3, 389)
        Me.chkInternalNote.Name = "chkInternalNote"
        Me.chkInternalNote.Size = New System.Drawing.Size(132, 24)
        Me.chkInternalNote.TabIndex = 2
        Me.chkInternalNote.Text = "Internal:"
        '
        'Label27
        '
        Me.Label27.AutoEllipsis = True
        Me.Label27.HighlightBorder = False
        Me.Label27.Location = New System.Drawing.Point(4, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 20)
        Me.Label27.TabIndex = 71
        Me.Label27.Text = "Sequence:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotesNote
        '
        Me.txtNotesNote.AcceptsReturn = True
        Me.txtNotesNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotesNote.Location = New System.Drawing.Point(122, 33)
        Me.txtNotesNote.Multiline = True
        Me.txtNotesNote.Name = "txtNotesNote"
        Me.txtNotesNote.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotesNote.Size = New System.Drawing.Size(423, 350)
        Me.txtNotesNote.TabIndex = 1
        Me.txtNotesNote.Tag = "Notes"
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.HighlightBorder = False
        Me.Label25.Location = New System.Drawing.Point(4, 33)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 20)
        Me.Label25.TabIndex = 56
        Me.Label25.Text = "Notes:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInvoiced
        '
        Me.lblInvoiced.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblInvoiced.AutoEllipsis = True
        Me.lblInvoiced.AutoSize = True
        Me.lblInvoiced.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblInvoiced.HighlightBorder = False
        Me.lblInvoiced.Location = New System.Drawing.Point(12, 460)
        Me.lblInvoiced.Name = "lblInvoiced"
        Me.lblInvoiced.Size = New System.Drawing.Size(139, 13)
        Me.lblInvoiced.TabIndex = 4
        Me.lblInvoiced.Text = "This item has been invoiced"
        Me.lblInvoiced.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInvoiced.Visible = False
        '
        'tmrEnableResource
        '
        Me.tmrEnableResource.Interval = 1
        '
        'tabSelections
        '
        Me.tabSelections.Controls.Add(Me.pnlSelections)
        Me.tabSelections.Location = New System.Drawing.Point(4, 22)
        Me.tabSelections.Name = "tabSelections"
        Me.tabSelections.Size = New System.Drawing.Size(552, 416)
        Me.tabSelections.TabIndex = 5
        Me.tabSelections.Text = "Selections"
        Me.tabSelections.UseVisualStyleBackColor = True
        '
        'pnlSelections
        '
        Me.pnlSelections.AutoScroll = True
        Me.pnlSelections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSelections.Location = New System.Drawing.Point(0, 0)
        Me.pnlSelections.Name = "pnlSelections"
        Me.pnlSelections.Size = New System.Drawing.Size(552, 416)
        Me.pnlSelections.TabIndex = 1
        Me.pnlSelections.Tag = "Selections"
        '
        'frmServiceOrderDetailEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(576, 484)
        Me.Controls.Add(Me.lblInvoiced)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.KeyPreview = True
        Me.MinimumSize = New System.Drawing.Size(592, 520)
        Me.Name = "frmServiceOrderDetailEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Service Order Detail"
        Me.Controls.SetChildIndex(Me.mnuCheckSpelling, 0)
        Me.Controls.SetChildIndex(Me.lblInvoiced, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.tabItem, 0)
        Me.Controls.SetChildIndex(Me.chkInactive, 0)
        Me.tabItem.ResumeLayout(False)
        Me.tabResource.ResumeLayout(False)
        Me.tabResource.PerformLayout()
        Me.pnlResource.ResumeLayout(False)
        Me.pnlResource.PerformLayout()
        Me.pnlUnitPriceResource.ResumeLayout(False)
        Me.pnlUnitPriceResource.PerformLayout()
        Me.pnlHalfDayFullDayPriceResource.ResumeLayout(False)
        Me.pnlHalfDayFullDayPriceResource.PerformLayout()
        Me.pnlHoursResource.ResumeLayout(False)
        Me.pnlHoursResource.PerformLayout()
        Me.pnlHourlyPriceResource.ResumeLayout(False)
        Me.pnlHourlyPriceResource.PerformLayout()
        Me.tabActivity.ResumeLayout(False)
        Me.pnlActivity.ResumeLayout(False)
        Me.pnlActivity.PerformLayout()
        Me.tabAttendee.ResumeLayout(False)
        Me.pnlAttendee.ResumeLayout(False)
        Me.pnlAttendee.PerformLayout()
        Me.tabRoomCharge.ResumeLayout(False)
        Me.pnlRoomCharge.ResumeLayout(False)
        Me.pnlRoomCharge.PerformLayout()
        Me.pnlUnitPriceRoom.ResumeLayout(False)
        Me.pnlUnitPriceRoom.PerformLayout()
        Me.pnlHalfDayFullDayPriceRoom.ResumeLayout(False)
        Me.pnlHalfDayFullDayPriceRoom.PerformLayout()
        Me.pnlHoursRoom.ResumeLayout(False)
        Me.pnlHoursRoom.PerformLayout()
        Me.pnlHourlyPriceRoom.ResumeLayout(False)
        Me.pnlHourlyPriceRoom.PerformLayout()
        Me.tabNote.ResumeLayout(False)
        Me.pnlNotes.ResumeLayout(False)
        Me.pnlNotes.PerformLayout()
        Me.tabSelections.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
