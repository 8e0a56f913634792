<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNavigatorToolsResourceDetails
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
        Me.components = New System.ComponentModel.Container()
        Me.cboPricingMethod = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.numDiscountPercent = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblPricingMethod = New TELLERA.Common.Controls.Label()
        Me.lblDiscountPercent = New TELLERA.Common.Controls.Label()
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.txtSpecialInstructions = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.chkInternal = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.numQuantity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.cboResourceBlock = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblResourceBlock = New TELLERA.Common.Controls.Label()
        Me.lblPricingLine = New TELLERA.Common.Controls.Label()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.pnlUnitPriceResource = New System.Windows.Forms.Panel()
        Me.lblPriceResource = New TELLERA.Common.Controls.Label()
        Me.txtUnitPriceResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlHalfDayFullDayPriceResource = New System.Windows.Forms.Panel()
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.Label16 = New TELLERA.Common.Controls.Label()
        Me.txtFullDayPriceResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtHalfDayPriceResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlHoursResource = New System.Windows.Forms.Panel()
        Me.Label17 = New TELLERA.Common.Controls.Label()
        Me.txtHoursResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlHourlyPriceResource = New System.Windows.Forms.Panel()
        Me.lblFlatChargeResource = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.txtMinimumChargeResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtMaxChargeResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtFlatAmountResource = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlUnitPriceResource.SuspendLayout()
        Me.pnlHalfDayFullDayPriceResource.SuspendLayout()
        Me.pnlHoursResource.SuspendLayout()
        Me.pnlHourlyPriceResource.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboPricingMethod
        '
        Me.cboPricingMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboPricingMethod.DisplayMember = "Description"
        Me.cboPricingMethod.InitialValueIsNothing = False
        Me.cboPricingMethod.Location = New System.Drawing.Point(133, 212)
        Me.cboPricingMethod.Name = "cboPricingMethod"
        Me.cboPricingMethod.PreventDropDown = False
        Me.cboPricingMethod.SelectNothingFlag = False
        Me.cboPricingMethod.Size = New System.Drawing.Size(192, 21)
        Me.cboPricingMethod.TabIndex = 5
        Me.cboPricingMethod.ValueMember = "ID"
        '
        'numDiscountPercent
        '
        Me.numDiscountPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.numDiscountPercent.DecimalPlaces = 4
        Me.numDiscountPercent.DefaultValue = 0R
        Me.numDiscountPercent.Location = New System.Drawing.Point(133, 240)
        Me.numDiscountPercent.MaximumValue = 100.0R
        Me.numDiscountPercent.MinimumValue = 0R
        Me.numDiscountPercent.Name = "numDiscountPercent"
        Me.numDiscountPercent.Nullable = False
        Me.numDiscountPercent.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Percent
        Me.numDiscountPercent.Size = New System.Drawing.Size(76, 20)
        Me.numDiscountPercent.TabIndex = 6
        Me.numDiscountPercent.Text = "0"
        Me.numDiscountPercent.Value = 0R
        '
        'lblPricingMethod
        '
        Me.lblPricingMethod.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblPricingMethod.AutoEllipsis = True
        Me.lblPricingMethod.HighlightBorder = False
        Me.lblPricingMethod.Location = New System.Drawing.Point(11, 211)
        Me.lblPricingMethod.Name = "lblPricingMethod"
        Me.lblPricingMethod.Size = New System.Drawing.Size(100, 20)
        Me.lblPricingMethod.TabIndex = 46
        Me.lblPricingMethod.Text = "Pricing Method:"
        Me.lblPricingMethod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiscountPercent
        '
        Me.lblDiscountPercent.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDiscountPercent.AutoEllipsis = True
        Me.lblDiscountPercent.HighlightBorder = False
        Me.lblDiscountPercent.Location = New System.Drawing.Point(11, 239)
        Me.lblDiscountPercent.Name = "lblDiscountPercent"
        Me.lblDiscountPercent.Size = New System.Drawing.Size(100, 20)
        Me.lblDiscountPercent.TabIndex = 51
        Me.lblDiscountPercent.Text = "Discount Percent:"
        Me.lblDiscountPercent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(11, 124)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(116, 20)
        Me.Label14.TabIndex = 78
        Me.Label14.Text = "Special Instructions:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSpecialInstructions
        '
        Me.txtSpecialInstructions.AcceptsReturn = True
        Me.txtSpecialInstructions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSpecialInstructions.Location = New System.Drawing.Point(133, 124)
        Me.txtSpecialInstructions.Multiline = True
        Me.txtSpecialInstructions.Name = "txtSpecialInstructions"
        Me.txtSpecialInstructions.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtSpecialInstructions.Size = New System.Drawing.Size(404, 52)
        Me.txtSpecialInstructions.TabIndex = 3
        Me.txtSpecialInstructions.Tag = "Notes"
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(11, 62)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.TabIndex = 77
        Me.Label12.Text = "Notes:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(133, 62)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(404, 56)
        Me.txtNotes.TabIndex = 2
        Me.txtNotes.Tag = "Notes"
        '
        'chkInternal
        '
        Me.chkInternal.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInternal.AutoEllipsis = True
        Me.chkInternal.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternal.Location = New System.Drawing.Point(11, 182)
        Me.chkInternal.Name = "chkInternal"
        Me.chkInternal.Size = New System.Drawing.Size(137, 24)
        Me.chkInternal.TabIndex = 4
        Me.chkInternal.Text = "Internal:"
        '
        'numQuantity
        '
        Me.numQuantity.DecimalPlaces = 2
        Me.numQuantity.DefaultValue = 1.0R
        Me.numQuantity.Location = New System.Drawing.Point(133, 12)
        Me.numQuantity.MaximumValue = 999999R
        Me.numQuantity.MinimumValue = -999999R
        Me.numQuantity.Name = "numQuantity"
        Me.numQuantity.Nullable = False
        Me.numQuantity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Nonscientific
        Me.numQuantity.Size = New System.Drawing.Size(68, 20)
        Me.numQuantity.TabIndex = 0
        Me.numQuantity.Tag = "Quantity"
        Me.numQuantity.Text = "0"
        Me.numQuantity.Value = 0R
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(11, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 20)
        Me.Label3.TabIndex = 81
        Me.Label3.Text = "Quantity:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboResourceBlock
        '
        Me.cboResourceBlock.DisplayMember = "Description"
        Me.cboResourceBlock.InitialValueIsNothing = False
        Me.cboResourceBlock.Location = New System.Drawing.Point(133, 38)
        Me.cboResourceBlock.Name = "cboResourceBlock"
        Me.cboResourceBlock.PreventDropDown = False
        Me.cboResourceBlock.SelectNothingFlag = False
        Me.cboResourceBlock.Size = New System.Drawing.Size(124, 21)
        Me.cboResourceBlock.TabIndex = 1
        Me.cboResourceBlock.Tag = "ResourceBlockID"
        Me.cboResourceBlock.ValueMember = "ID"
        '
        'lblResourceBlock
        '
        Me.lblResourceBlock.AutoEllipsis = True
        Me.lblResourceBlock.HighlightBorder = False
        Me.lblResourceBlock.Location = New System.Drawing.Point(11, 36)
        Me.lblResourceBlock.Name = "lblResourceBlock"
        Me.lblResourceBlock.Size = New System.Drawing.Size(100, 20)
        Me.lblResourceBlock.TabIndex = 82
        Me.lblResourceBlock.Text = "Time In Use:"
        Me.lblResourceBlock.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPricingLine
        '
        Me.lblPricingLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPricingLine.AutoEllipsis = True
        Me.lblPricingLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPricingLine.HighlightBorder = False
        Me.lblPricingLine.Location = New System.Drawing.Point(2, 330)
        Me.lblPricingLine.Name = "lblPricingLine"
        Me.lblPricingLine.Size = New System.Drawing.Size(542, 2)
        Me.lblPricingLine.TabIndex = 83
        Me.lblPricingLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(388, 335)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 11
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(469, 335)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 12
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'pnlUnitPriceResource
        '
        Me.pnlUnitPriceResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlUnitPriceResource.Controls.Add(Me.lblPriceResource)
        Me.pnlUnitPriceResource.Controls.Add(Me.txtUnitPriceResource)
        Me.pnlUnitPriceResource.Location = New System.Drawing.Point(333, 211)
        Me.pnlUnitPriceResource.Name = "pnlUnitPriceResource"
        Me.pnlUnitPriceResource.Size = New System.Drawing.Size(209, 28)
        Me.pnlUnitPriceResource.TabIndex = 8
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
        Me.txtUnitPriceResource.DefaultValue = 0R
        Me.txtUnitPriceResource.Location = New System.Drawing.Point(126, 4)
        Me.txtUnitPriceResource.MaximumValue = 999999R
        Me.txtUnitPriceResource.MinimumValue = 0R
        Me.txtUnitPriceResource.Name = "txtUnitPriceResource"
        Me.txtUnitPriceResource.Nullable = False
        Me.txtUnitPriceResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtUnitPriceResource.Size = New System.Drawing.Size(76, 20)
        Me.txtUnitPriceResource.TabIndex = 6
        Me.txtUnitPriceResource.Text = "0"
        Me.txtUnitPriceResource.Value = 0R
        '
        'pnlHalfDayFullDayPriceResource
        '
        Me.pnlHalfDayFullDayPriceResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHalfDayFullDayPriceResource.Controls.Add(Me.Label15)
        Me.pnlHalfDayFullDayPriceResource.Controls.Add(Me.Label16)
        Me.pnlHalfDayFullDayPriceResource.Controls.Add(Me.txtFullDayPriceResource)
        Me.pnlHalfDayFullDayPriceResource.Controls.Add(Me.txtHalfDayPriceResource)
        Me.pnlHalfDayFullDayPriceResource.Location = New System.Drawing.Point(333, 211)
        Me.pnlHalfDayFullDayPriceResource.Name = "pnlHalfDayFullDayPriceResource"
        Me.pnlHalfDayFullDayPriceResource.Size = New System.Drawing.Size(209, 52)
        Me.pnlHalfDayFullDayPriceResource.TabIndex = 7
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
        Me.txtFullDayPriceResource.DefaultValue = 0R
        Me.txtFullDayPriceResource.Location = New System.Drawing.Point(126, 28)
        Me.txtFullDayPriceResource.MaximumValue = 999999R
        Me.txtFullDayPriceResource.MinimumValue = 0R
        Me.txtFullDayPriceResource.Name = "txtFullDayPriceResource"
        Me.txtFullDayPriceResource.Nullable = False
        Me.txtFullDayPriceResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtFullDayPriceResource.Size = New System.Drawing.Size(76, 20)
        Me.txtFullDayPriceResource.TabIndex = 55
        Me.txtFullDayPriceResource.Text = "0"
        Me.txtFullDayPriceResource.Value = 0R
        '
        'txtHalfDayPriceResource
        '
        Me.txtHalfDayPriceResource.DecimalPlaces = 2
        Me.txtHalfDayPriceResource.DefaultValue = 0R
        Me.txtHalfDayPriceResource.Location = New System.Drawing.Point(126, 4)
        Me.txtHalfDayPriceResource.MaximumValue = 999999R
        Me.txtHalfDayPriceResource.MinimumValue = 0R
        Me.txtHalfDayPriceResource.Name = "txtHalfDayPriceResource"
        Me.txtHalfDayPriceResource.Nullable = False
        Me.txtHalfDayPriceResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtHalfDayPriceResource.Size = New System.Drawing.Size(76, 20)
        Me.txtHalfDayPriceResource.TabIndex = 53
        Me.txtHalfDayPriceResource.Text = "0"
        Me.txtHalfDayPriceResource.Value = 0R
        '
        'pnlHoursResource
        '
        Me.pnlHoursResource.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHoursResource.Controls.Add(Me.Label17)
        Me.pnlHoursResource.Controls.Add(Me.txtHoursResource)
        Me.pnlHoursResource.Location = New System.Drawing.Point(333, 287)
        Me.pnlHoursResource.Name = "pnlHoursResource"
        Me.pnlHoursResource.Size = New System.Drawing.Size(209, 28)
        Me.pnlHoursResource.TabIndex = 10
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
        Me.txtHoursResource.DefaultValue = 0R
        Me.txtHoursResource.Location = New System.Drawing.Point(126, 4)
        Me.txtHoursResource.MaximumValue = 999999R
        Me.txtHoursResource.MinimumValue = 0R
        Me.txtHoursResource.Name = "txtHoursResource"
        Me.txtHoursResource.Nullable = False
        Me.txtHoursResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Nonscientific
        Me.txtHoursResource.Size = New System.Drawing.Size(76, 20)
        Me.txtHoursResource.TabIndex = 57
        Me.txtHoursResource.Text = "0"
        Me.txtHoursResource.Value = 0R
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
        Me.pnlHourlyPriceResource.Location = New System.Drawing.Point(333, 239)
        Me.pnlHourlyPriceResource.Name = "pnlHourlyPriceResource"
        Me.pnlHourlyPriceResource.Size = New System.Drawing.Size(209, 76)
        Me.pnlHourlyPriceResource.TabIndex = 9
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
        Me.txtMinimumChargeResource.DefaultValue = 0R
        Me.txtMinimumChargeResource.Location = New System.Drawing.Point(126, 4)
        Me.txtMinimumChargeResource.MaximumValue = 999999R
        Me.txtMinimumChargeResource.MinimumValue = 0R
        Me.txtMinimumChargeResource.Name = "txtMinimumChargeResource"
        Me.txtMinimumChargeResource.Nullable = False
        Me.txtMinimumChargeResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtMinimumChargeResource.Size = New System.Drawing.Size(76, 20)
        Me.txtMinimumChargeResource.TabIndex = 1
        Me.txtMinimumChargeResource.Text = "0"
        Me.txtMinimumChargeResource.Value = 0R
        '
        'txtMaxChargeResource
        '
        Me.txtMaxChargeResource.DecimalPlaces = 2
        Me.txtMaxChargeResource.DefaultValue = 0R
        Me.txtMaxChargeResource.Location = New System.Drawing.Point(126, 28)
        Me.txtMaxChargeResource.MaximumValue = 999999R
        Me.txtMaxChargeResource.MinimumValue = 0R
        Me.txtMaxChargeResource.Name = "txtMaxChargeResource"
        Me.txtMaxChargeResource.Nullable = False
        Me.txtMaxChargeResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtMaxChargeResource.Size = New System.Drawing.Size(76, 20)
        Me.txtMaxChargeResource.TabIndex = 2
        Me.txtMaxChargeResource.Text = "0"
        Me.txtMaxChargeResource.Value = 0R
        '
        'txtFlatAmountResource
        '
        Me.txtFlatAmountResource.DecimalPlaces = 2
        Me.txtFlatAmountResource.DefaultValue = 0R
        Me.txtFlatAmountResource.Location = New System.Drawing.Point(126, 52)
        Me.txtFlatAmountResource.MaximumValue = 999999R
        Me.txtFlatAmountResource.MinimumValue = 0R
        Me.txtFlatAmountResource.Name = "txtFlatAmountResource"
        Me.txtFlatAmountResource.Nullable = False
        Me.txtFlatAmountResource.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Currency
        Me.txtFlatAmountResource.Size = New System.Drawing.Size(76, 20)
        Me.txtFlatAmountResource.TabIndex = 4
        Me.txtFlatAmountResource.Text = "0"
        Me.txtFlatAmountResource.Value = 0R
        '
        'frmNavigatorToolsResourceDetails
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(547, 361)
        Me.Controls.Add(Me.pnlUnitPriceResource)
        Me.Controls.Add(Me.pnlHalfDayFullDayPriceResource)
        Me.Controls.Add(Me.pnlHoursResource)
        Me.Controls.Add(Me.pnlHourlyPriceResource)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblPricingLine)
        Me.Controls.Add(Me.numQuantity)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboResourceBlock)
        Me.Controls.Add(Me.lblResourceBlock)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtSpecialInstructions)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.chkInternal)
        Me.Controls.Add(Me.cboPricingMethod)
        Me.Controls.Add(Me.numDiscountPercent)
        Me.Controls.Add(Me.lblPricingMethod)
        Me.Controls.Add(Me.lblDiscountPercent)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(563, 397)
        Me.Name = "frmNavigatorToolsResourceDetails"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Details"
        Me.pnlUnitPriceResource.ResumeLayout(False)
        Me.pnlUnitPriceResource.PerformLayout()
        Me.pnlHalfDayFullDayPriceResource.ResumeLayout(False)
        Me.pnlHalfDayFullDayPriceResource.PerformLayout()
        Me.pnlHoursResource.ResumeLayout(False)
        Me.pnlHoursResource.PerformLayout()
        Me.pnlHourlyPriceResource.ResumeLayout(False)
        Me.pnlHourlyPriceResource.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboPricingMethod As TELLERA.Common.Controls.ComboBox
    Friend WithEvents numDiscountPercent As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblPricingMethod As TELLERA.Common.Controls.Label
    Friend WithEvents lblDiscountPercent As TELLERA.Common.Controls.Label
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSpecialInstructions As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents chkInternal As TELLERA.Common.Controls.CheckBox
    Friend WithEvents numQuantity As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboResourceBlock As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblResourceBlock As TELLERA.Common.Controls.Label
    Friend WithEvents lblPricingLine As TELLERA.Common.Controls.Label
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents pnlUnitPriceResource As Panel
    Friend WithEvents lblPriceResource As TELLERA.Common.Controls.Label
    Friend WithEvents txtUnitPriceResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pnlHalfDayFullDayPriceResource As Panel
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents Label16 As TELLERA.Common.Controls.Label
    Friend WithEvents txtFullDayPriceResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtHalfDayPriceResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pnlHoursResource As Panel
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents txtHoursResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pnlHourlyPriceResource As Panel
    Friend WithEvents lblFlatChargeResource As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents txtMinimumChargeResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtMaxChargeResource As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtFlatAmountResource As TELLERA.Common.Controls.NumericTextBox
End Class
