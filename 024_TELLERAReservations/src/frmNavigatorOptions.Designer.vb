<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNavigatorOptions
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
        Me.chkShowDeletedItems = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowOldBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowCanceledBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkHideEmptyTabs = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowWizardsInToolsMenu = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabOptions = New System.Windows.Forms.TabControl()
        Me.tabGeneral = New System.Windows.Forms.TabPage()
        Me.gbServiceOrders = New System.Windows.Forms.GroupBox()
        Me.cboServiceOrdersFooter = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.lblDays = New TELLERA.Common.Controls.Label()
        Me.numHighlightDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkShowItemSpecialInstructions = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowItemNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowPricing = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbBookingDisplayTime = New System.Windows.Forms.GroupBox()
        Me.rdoEventTime = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoReservedTime = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbInvoicedItems = New System.Windows.Forms.GroupBox()
        Me.btnInvoicedColor = New TELLERA.Common.Controls.Button()
        Me.lblInvoicedColor = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.gbConfirmation = New System.Windows.Forms.GroupBox()
        Me.rdoPrint = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoPrintPreview = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoEmail = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoAlwaysPrompt = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbWizardResults = New System.Windows.Forms.GroupBox()
        Me.rdoShowUnchangedOnly = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoAlwaysShow = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbDoubleClicking = New System.Windows.Forms.GroupBox()
        Me.rdoExpandsFolder = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoOpensTheItem = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.tabAtAGlance = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.chkSODShowHistory = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbBookingDetails = New System.Windows.Forms.GroupBox()
        Me.chkSOShowHistory = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSOShowUDFs = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSOShowComments = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSOShowReminders = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbBookings = New System.Windows.Forms.GroupBox()
        Me.chkBookingsShowUDFs = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkBookingsShowHistory = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkBookingsShowDrawings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkBookingsShowAttachments = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkBookingsShowComments = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkBookingsShowReminders = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbReservations = New System.Windows.Forms.GroupBox()
        Me.chkReservationsShowEmails = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkReservationsShowHistory = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkReservationsShowTransactions = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkReservationsShowUDFs = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkReservationsShowAttachments = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkReservationsShowComments = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkReservationsShowReminders = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabHighlightCategories = New System.Windows.Forms.TabPage()
        Me.lvwCategories = New TELLERA.Common.Controls.ListView()
        Me.chkHighlightAll = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.clrInvoiced = New System.Windows.Forms.ColorDialog()
        Me.gbBookingEdit = New System.Windows.Forms.GroupBox()
        Me.chkBookingEditAutoAdjustReservedTime = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabOptions.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.gbServiceOrders.SuspendLayout()
        Me.gbBookingDisplayTime.SuspendLayout()
        Me.gbInvoicedItems.SuspendLayout()
        Me.gbConfirmation.SuspendLayout()
        Me.gbWizardResults.SuspendLayout()
        Me.gbDoubleClicking.SuspendLayout()
        Me.tabAtAGlance.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbBookingDetails.SuspendLayout()
        Me.gbBookings.SuspendLayout()
        Me.gbReservations.SuspendLayout()
        Me.tabHighlightCategories.SuspendLayout()
        Me.gbBookingEdit.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkShowDeletedItems
        '
        Me.chkShowDeletedItems.AutoSize = True
        Me.chkShowDeletedItems.Location = New System.Drawing.Point(224, 16)
        Me.chkShowDeletedItems.Name = "chkShowDeletedItems"
        Me.chkShowDeletedItems.Size = New System.Drawing.Size(121, 17)
        Me.chkShowDeletedItems.TabIndex = 3
        Me.chkShowDeletedItems.Text = "Show Deleted Items"
        Me.chkShowDeletedItems.UseVisualStyleBackColor = True
        '
        'chkShowOldBookings
        '
        Me.chkShowOldBookings.AutoSize = True
        Me.chkShowOldBookings.Location = New System.Drawing.Point(14, 16)
        Me.chkShowOldBookings.Name = "chkShowOldBookings"
        Me.chkShowOldBookings.Size = New System.Drawing.Size(119, 17)
        Me.chkShowOldBookings.TabIndex = 0
        Me.chkShowOldBookings.Text = "Show Old Bookings"
        Me.chkShowOldBookings.UseVisualStyleBackColor = True
        '
        'chkShowCanceledBookings
        '
        Me.chkShowCanceledBookings.AutoSize = True
        Me.chkShowCanceledBookings.Location = New System.Drawing.Point(14, 39)
        Me.chkShowCanceledBookings.Name = "chkShowCanceledBookings"
        Me.chkShowCanceledBookings.Size = New System.Drawing.Size(150, 17)
        Me.chkShowCanceledBookings.TabIndex = 1
        Me.chkShowCanceledBookings.Text = "Show Cancelled Bookings"
        Me.chkShowCanceledBookings.UseVisualStyleBackColor = True
        '
        'chkHideEmptyTabs
        '
        Me.chkHideEmptyTabs.AutoSize = True
        Me.chkHideEmptyTabs.Location = New System.Drawing.Point(224, 39)
        Me.chkHideEmptyTabs.Name = "chkHideEmptyTabs"
        Me.chkHideEmptyTabs.Size = New System.Drawing.Size(107, 17)
        Me.chkHideEmptyTabs.TabIndex = 4
        Me.chkHideEmptyTabs.Text = "Hide Empty Tabs"
        Me.chkHideEmptyTabs.UseVisualStyleBackColor = True
        '
        'chkShowWizardsInToolsMenu
        '
        Me.chkShowWizardsInToolsMenu.AutoSize = True
        Me.chkShowWizardsInToolsMenu.Location = New System.Drawing.Point(14, 62)
        Me.chkShowWizardsInToolsMenu.Name = "chkShowWizardsInToolsMenu"
        Me.chkShowWizardsInToolsMenu.Size = New System.Drawing.Size(169, 17)
        Me.chkShowWizardsInToolsMenu.TabIndex = 2
        Me.chkShowWizardsInToolsMenu.Text = "Show Wizards In 'Tools' Menu"
        Me.chkShowWizardsInToolsMenu.UseVisualStyleBackColor = True
        '
        'tabOptions
        '
        Me.tabOptions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Controls.Add(Me.tabGeneral)
        Me.tabOptions.Controls.Add(Me.tabAtAGlance)
        Me.tabOptions.Controls.Add(Me.tabHighlightCategories)
        Me.tabOptions.Location = New System.Drawing.Point(3, 3)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.Size = New System.Drawing.Size(488, 566)
        Me.tabOptions.TabIndex = 0
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.gbBookingEdit)
        Me.tabGeneral.Controls.Add(Me.gbServiceOrders)
        Me.tabGeneral.Controls.Add(Me.gbBookingDisplayTime)
        Me.tabGeneral.Controls.Add(Me.gbInvoicedItems)
        Me.tabGeneral.Controls.Add(Me.gbConfirmation)
        Me.tabGeneral.Controls.Add(Me.gbWizardResults)
        Me.tabGeneral.Controls.Add(Me.gbDoubleClicking)
        Me.tabGeneral.Controls.Add(Me.chkShowDeletedItems)
        Me.tabGeneral.Controls.Add(Me.chkShowWizardsInToolsMenu)
        Me.tabGeneral.Controls.Add(Me.chkShowOldBookings)
        Me.tabGeneral.Controls.Add(Me.chkHideEmptyTabs)
        Me.tabGeneral.Controls.Add(Me.chkShowCanceledBookings)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGeneral.Size = New System.Drawing.Size(480, 540)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'gbServiceOrders
        '
        Me.gbServiceOrders.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbServiceOrders.Controls.Add(Me.cboServiceOrdersFooter)
        Me.gbServiceOrders.Controls.Add(Me.Label2)
        Me.gbServiceOrders.Controls.Add(Me.lblDays)
        Me.gbServiceOrders.Controls.Add(Me.numHighlightDays)
        Me.gbServiceOrders.Controls.Add(Me.chkShowItemSpecialInstructions)
        Me.gbServiceOrders.Controls.Add(Me.chkShowItemNotes)
        Me.gbServiceOrders.Controls.Add(Me.chkShowPricing)
        Me.gbServiceOrders.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbServiceOrders.Location = New System.Drawing.Point(5, 397)
        Me.gbServiceOrders.Name = "gbServiceOrders"
        Me.gbServiceOrders.Size = New System.Drawing.Size(468, 87)
        Me.gbServiceOrders.TabIndex = 10
        Me.gbServiceOrders.TabStop = False
        Me.gbServiceOrders.Text = "Service Orders"
        '
        'cboServiceOrdersFooter
        '
        Me.cboServiceOrdersFooter.DisplayMember = "Description"
        Me.cboServiceOrdersFooter.FormattingEnabled = True
        Me.cboServiceOrdersFooter.InitialValueIsNothing = False
        Me.cboServiceOrdersFooter.Location = New System.Drawing.Point(278, 40)
        Me.cboServiceOrdersFooter.Name = "cboServiceOrdersFooter"
        Me.cboServiceOrdersFooter.PreventDropDown = False
        Me.cboServiceOrdersFooter.SelectNothingFlag = False
        Me.cboServiceOrdersFooter.Size = New System.Drawing.Size(182, 21)
        Me.cboServiceOrdersFooter.TabIndex = 7
        Me.cboServiceOrdersFooter.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(186, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Footer Message:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDays
        '
        Me.lblDays.AutoEllipsis = True
        Me.lblDays.AutoSize = True
        Me.lblDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDays.HighlightBorder = False
        Me.lblDays.Location = New System.Drawing.Point(186, 20)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(190, 13)
        Me.lblDays.TabIndex = 5
        Me.lblDays.Text = "Highlight Changes Made Within: (days)"
        Me.lblDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numHighlightDays
        '
        Me.numHighlightDays.DecimalPlaces = 0
        Me.numHighlightDays.DefaultValue = 0.0R
        Me.numHighlightDays.ForeColor = System.Drawing.SystemColors.ControlText
        Me.numHighlightDays.Location = New System.Drawing.Point(400, 17)
        Me.numHighlightDays.MaximumValue = 999999.0R
        Me.numHighlightDays.MinimumValue = 0.0R
        Me.numHighlightDays.Name = "numHighlightDays"
        Me.numHighlightDays.Nullable = False
        Me.numHighlightDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.numHighlightDays.Size = New System.Drawing.Size(60, 20)
        Me.numHighlightDays.TabIndex = 3
        Me.numHighlightDays.Tag = "HighlightDays"
        Me.numHighlightDays.Text = "0"
        Me.numHighlightDays.Value = 0.0R
        '
        'chkShowItemSpecialInstructions
        '
        Me.chkShowItemSpecialInstructions.AutoSize = True
        Me.chkShowItemSpecialInstructions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShowItemSpecialInstructions.Location = New System.Drawing.Point(7, 65)
        Me.chkShowItemSpecialInstructions.Name = "chkShowItemSpecialInstructions"
        Me.chkShowItemSpecialInstructions.Size = New System.Drawing.Size(171, 17)
        Me.chkShowItemSpecialInstructions.TabIndex = 2
        Me.chkShowItemSpecialInstructions.Text = "Show Item Special Instructions"
        Me.chkShowItemSpecialInstructions.UseVisualStyleBackColor = True
        '
        'chkShowItemNotes
        '
        Me.chkShowItemNotes.AutoSize = True
        Me.chkShowItemNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShowItemNotes.Location = New System.Drawing.Point(7, 42)
        Me.chkShowItemNotes.Name = "chkShowItemNotes"
        Me.chkShowItemNotes.Size = New System.Drawing.Size(107, 17)
        Me.chkShowItemNotes.TabIndex = 1
        Me.chkShowItemNotes.Text = "Show Item Notes"
        Me.chkShowItemNotes.UseVisualStyleBackColor = True
        '
        'chkShowPricing
        '
        Me.chkShowPricing.AutoSize = True
        Me.chkShowPricing.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShowPricing.Location = New System.Drawing.Point(8, 19)
        Me.chkShowPricing.Name = "chkShowPricing"
        Me.chkShowPricing.Size = New System.Drawing.Size(88, 17)
        Me.chkShowPricing.TabIndex = 0
        Me.chkShowPricing.Text = "Show Pricing"
        Me.chkShowPricing.UseVisualStyleBackColor = True
        '
        'gbBookingDisplayTime
        '
        Me.gbBookingDisplayTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbBookingDisplayTime.Controls.Add(Me.rdoEventTime)
        Me.gbBookingDisplayTime.Controls.Add(Me.rdoReservedTime)
        Me.gbBookingDisplayTime.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbBookingDisplayTime.Location = New System.Drawing.Point(5, 283)
        Me.gbBookingDisplayTime.Name = "gbBookingDisplayTime"
        Me.gbBookingDisplayTime.Size = New System.Drawing.Size(468, 51)
        Me.gbBookingDisplayTime.TabIndex = 8
        Me.gbBookingDisplayTime.TabStop = False
        Me.gbBookingDisplayTime.Text = "Booking Display Time"
        '
        'rdoEventTime
        '
        Me.rdoEventTime.AutoSize = True
        Me.rdoEventTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoEventTime.Location = New System.Drawing.Point(140, 20)
        Me.rdoEventTime.Name = "rdoEventTime"
        Me.rdoEventTime.Size = New System.Drawing.Size(79, 17)
        Me.rdoEventTime.TabIndex = 1
        Me.rdoEventTime.TabStop = True
        Me.rdoEventTime.Text = "Event Time"
        Me.rdoEventTime.UseVisualStyleBackColor = True
        '
        'rdoReservedTime
        '
        Me.rdoReservedTime.AutoSize = True
        Me.rdoReservedTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoReservedTime.Location = New System.Drawing.Point(8, 20)
        Me.rdoReservedTime.Name = "rdoReservedTime"
        Me.rdoReservedTime.Size = New System.Drawing.Size(97, 17)
        Me.rdoReservedTime.TabIndex = 0
        Me.rdoReservedTime.TabStop = True
        Me.rdoReservedTime.Text = "Reserved Time"
        Me.rdoReservedTime.UseVisualStyleBackColor = True
        '
        'gbInvoicedItems
        '
        Me.gbInvoicedItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbInvoicedItems.Controls.Add(Me.btnInvoicedColor)
        Me.gbInvoicedItems.Controls.Add(Me.lblInvoicedColor)
        Me.gbInvoicedItems.Controls.Add(Me.Label1)
        Me.gbInvoicedItems.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbInvoicedItems.Location = New System.Drawing.Point(5, 340)
        Me.gbInvoicedItems.Name = "gbInvoicedItems"
        Me.gbInvoicedItems.Size = New System.Drawing.Size(468, 51)
        Me.gbInvoicedItems.TabIndex = 9
        Me.gbInvoicedItems.TabStop = False
        Me.gbInvoicedItems.Text = "Invoiced Items"
        '
        'btnInvoicedColor
        '
        Me.btnInvoicedColor.AutoEllipsis = True
        Me.btnInvoicedColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnInvoicedColor.Location = New System.Drawing.Point(161, 21)
        Me.btnInvoicedColor.Name = "btnInvoicedColor"
        Me.btnInvoicedColor.Size = New System.Drawing.Size(24, 20)
        Me.btnInvoicedColor.TabIndex = 13
        Me.btnInvoicedColor.Text = "..."
        '
        'lblInvoicedColor
        '
        Me.lblInvoicedColor.AutoEllipsis = True
        Me.lblInvoicedColor.BackColor = System.Drawing.Color.Green
        Me.lblInvoicedColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblInvoicedColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInvoicedColor.HighlightBorder = False
        Me.lblInvoicedColor.Location = New System.Drawing.Point(90, 21)
        Me.lblInvoicedColor.Name = "lblInvoicedColor"
        Me.lblInvoicedColor.Size = New System.Drawing.Size(65, 20)
        Me.lblInvoicedColor.TabIndex = 15
        Me.lblInvoicedColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(6, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Highlight Color:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbConfirmation
        '
        Me.gbConfirmation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbConfirmation.Controls.Add(Me.rdoPrint)
        Me.gbConfirmation.Controls.Add(Me.rdoPrintPreview)
        Me.gbConfirmation.Controls.Add(Me.rdoEmail)
        Me.gbConfirmation.Controls.Add(Me.rdoAlwaysPrompt)
        Me.gbConfirmation.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbConfirmation.Location = New System.Drawing.Point(5, 208)
        Me.gbConfirmation.Name = "gbConfirmation"
        Me.gbConfirmation.Size = New System.Drawing.Size(468, 69)
        Me.gbConfirmation.TabIndex = 7
        Me.gbConfirmation.TabStop = False
        Me.gbConfirmation.Text = "Confirmation"
        '
        'rdoPrint
        '
        Me.rdoPrint.AutoSize = True
        Me.rdoPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoPrint.Location = New System.Drawing.Point(140, 43)
        Me.rdoPrint.Name = "rdoPrint"
        Me.rdoPrint.Size = New System.Drawing.Size(46, 17)
        Me.rdoPrint.TabIndex = 3
        Me.rdoPrint.TabStop = True
        Me.rdoPrint.Text = "Print"
        Me.rdoPrint.UseVisualStyleBackColor = True
        '
        'rdoPrintPreview
        '
        Me.rdoPrintPreview.AutoSize = True
        Me.rdoPrintPreview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoPrintPreview.Location = New System.Drawing.Point(8, 43)
        Me.rdoPrintPreview.Name = "rdoPrintPreview"
        Me.rdoPrintPreview.Size = New System.Drawing.Size(87, 17)
        Me.rdoPrintPreview.TabIndex = 1
        Me.rdoPrintPreview.TabStop = True
        Me.rdoPrintPreview.Text = "Print Preview"
        Me.rdoPrintPreview.UseVisualStyleBackColor = True
        '
        'rdoEmail
        '
        Me.rdoEmail.AutoSize = True
        Me.rdoEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoEmail.Location = New System.Drawing.Point(140, 20)
        Me.rdoEmail.Name = "rdoEmail"
        Me.rdoEmail.Size = New System.Drawing.Size(50, 17)
        Me.rdoEmail.TabIndex = 2
        Me.rdoEmail.TabStop = True
        Me.rdoEmail.Text = "Email"
        Me.rdoEmail.UseVisualStyleBackColor = True
        '
        'rdoAlwaysPrompt
        '
        Me.rdoAlwaysPrompt.AutoSize = True
        Me.rdoAlwaysPrompt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoAlwaysPrompt.Location = New System.Drawing.Point(8, 20)
        Me.rdoAlwaysPrompt.Name = "rdoAlwaysPrompt"
        Me.rdoAlwaysPrompt.Size = New System.Drawing.Size(94, 17)
        Me.rdoAlwaysPrompt.TabIndex = 0
        Me.rdoAlwaysPrompt.TabStop = True
        Me.rdoAlwaysPrompt.Text = "Always Prompt"
        Me.rdoAlwaysPrompt.UseVisualStyleBackColor = True
        '
        'gbWizardResults
        '
        Me.gbWizardResults.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbWizardResults.Controls.Add(Me.rdoShowUnchangedOnly)
        Me.gbWizardResults.Controls.Add(Me.rdoAlwaysShow)
        Me.gbWizardResults.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbWizardResults.Location = New System.Drawing.Point(5, 151)
        Me.gbWizardResults.Name = "gbWizardResults"
        Me.gbWizardResults.Size = New System.Drawing.Size(468, 51)
        Me.gbWizardResults.TabIndex = 6
        Me.gbWizardResults.TabStop = False
        Me.gbWizardResults.Text = "Wizard Results"
        '
        'rdoShowUnchangedOnly
        '
        Me.rdoShowUnchangedOnly.AutoSize = True
        Me.rdoShowUnchangedOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoShowUnchangedOnly.Location = New System.Drawing.Point(140, 20)
        Me.rdoShowUnchangedOnly.Name = "rdoShowUnchangedOnly"
        Me.rdoShowUnchangedOnly.Size = New System.Drawing.Size(135, 17)
        Me.rdoShowUnchangedOnly.TabIndex = 1
        Me.rdoShowUnchangedOnly.TabStop = True
        Me.rdoShowUnchangedOnly.Text = "Show Unchanged Only"
        Me.rdoShowUnchangedOnly.UseVisualStyleBackColor = True
        '
        'rdoAlwaysShow
        '
        Me.rdoAlwaysShow.AutoSize = True
        Me.rdoAlwaysShow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoAlwaysShow.Location = New System.Drawing.Point(8, 20)
        Me.rdoAlwaysShow.Name = "rdoAlwaysShow"
        Me.rdoAlwaysShow.Size = New System.Drawing.Size(88, 17)
        Me.rdoAlwaysShow.TabIndex = 0
        Me.rdoAlwaysShow.TabStop = True
        Me.rdoAlwaysShow.Text = "Always Show"
        Me.rdoAlwaysShow.UseVisualStyleBackColor = True
        '
        'gbDoubleClicking
        '
        Me.gbDoubleClicking.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDoubleClicking.Controls.Add(Me.rdoExpandsFolder)
        Me.gbDoubleClicking.Controls.Add(Me.rdoOpensTheItem)
        Me.gbDoubleClicking.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbDoubleClicking.Location = New System.Drawing.Point(5, 94)
        Me.gbDoubleClicking.Name = "gbDoubleClicking"
        Me.gbDoubleClicking.Size = New System.Drawing.Size(468, 51)
        Me.gbDoubleClicking.TabIndex = 5
        Me.gbDoubleClicking.TabStop = False
        Me.gbDoubleClicking.Text = "Double-Clicking A Listed Folder"
        '
        'rdoExpandsFolder
        '
        Me.rdoExpandsFolder.AutoSize = True
        Me.rdoExpandsFolder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoExpandsFolder.Location = New System.Drawing.Point(140, 20)
        Me.rdoExpandsFolder.Name = "rdoExpandsFolder"
        Me.rdoExpandsFolder.Size = New System.Drawing.Size(98, 17)
        Me.rdoExpandsFolder.TabIndex = 1
        Me.rdoExpandsFolder.TabStop = True
        Me.rdoExpandsFolder.Text = "Expands Folder"
        Me.rdoExpandsFolder.UseVisualStyleBackColor = True
        '
        'rdoOpensTheItem
        '
        Me.rdoOpensTheItem.AutoSize = True
        Me.rdoOpensTheItem.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoOpensTheItem.Location = New System.Drawing.Point(8, 20)
        Me.rdoOpensTheItem.Name = "rdoOpensTheItem"
        Me.rdoOpensTheItem.Size = New System.Drawing.Size(101, 17)
        Me.rdoOpensTheItem.TabIndex = 0
        Me.rdoOpensTheItem.TabStop = True
        Me.rdoOpensTheItem.Text = "Opens The Item"
        Me.rdoOpensTheItem.UseVisualStyleBackColor = True
        '
        'tabAtAGlance
        '
        Me.tabAtAGlance.Controls.Add(Me.GroupBox1)
        Me.tabAtAGlance.Controls.Add(Me.gbBookingDetails)
        Me.tabAtAGlance.Controls.Add(Me.gbBookings)
        Me.tabAtAGlance.Controls.Add(Me.gbReservations)
        Me.tabAtAGlance.Location = New System.Drawing.Point(4, 22)
        Me.tabAtAGlance.Name = "tabAtAGlance"
        Me.tabAtAGlance.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAtAGlance.Size = New System.Drawing.Size(480, 490)
        Me.tabAtAGlance.TabIndex = 1
        Me.tabAtAGlance.Text = "At A Glance"
        Me.tabAtAGlance.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.chkSODShowHistory)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(7, 300)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(467, 47)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Items"
        '
        'chkSODShowHistory
        '
        Me.chkSODShowHistory.AutoSize = True
        Me.chkSODShowHistory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSODShowHistory.Location = New System.Drawing.Point(7, 19)
        Me.chkSODShowHistory.Name = "chkSODShowHistory"
        Me.chkSODShowHistory.Size = New System.Drawing.Size(88, 17)
        Me.chkSODShowHistory.TabIndex = 5
        Me.chkSODShowHistory.Text = "Show History"
        Me.chkSODShowHistory.UseVisualStyleBackColor = True
        '
        'gbBookingDetails
        '
        Me.gbBookingDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbBookingDetails.Controls.Add(Me.chkSOShowHistory)
        Me.gbBookingDetails.Controls.Add(Me.chkSOShowUDFs)
        Me.gbBookingDetails.Controls.Add(Me.chkSOShowComments)
        Me.gbBookingDetails.Controls.Add(Me.chkSOShowReminders)
        Me.gbBookingDetails.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbBookingDetails.Location = New System.Drawing.Point(7, 223)
        Me.gbBookingDetails.Name = "gbBookingDetails"
        Me.gbBookingDetails.Size = New System.Drawing.Size(467, 71)
        Me.gbBookingDetails.TabIndex = 2
        Me.gbBookingDetails.TabStop = False
        Me.gbBookingDetails.Text = "Booking Details"
        '
        'chkSOShowHistory
        '
        Me.chkSOShowHistory.AutoSize = True
        Me.chkSOShowHistory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSOShowHistory.Location = New System.Drawing.Point(178, 43)
        Me.chkSOShowHistory.Name = "chkSOShowHistory"
        Me.chkSOShowHistory.Size = New System.Drawing.Size(88, 17)
        Me.chkSOShowHistory.TabIndex = 5
        Me.chkSOShowHistory.Text = "Show History"
        Me.chkSOShowHistory.UseVisualStyleBackColor = True
        '
        'chkSOShowUDFs
        '
        Me.chkSOShowUDFs.AutoSize = True
        Me.chkSOShowUDFs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSOShowUDFs.Location = New System.Drawing.Point(178, 20)
        Me.chkSOShowUDFs.Name = "chkSOShowUDFs"
        Me.chkSOShowUDFs.Size = New System.Drawing.Size(148, 17)
        Me.chkSOShowUDFs.TabIndex = 4
        Me.chkSOShowUDFs.Text = "Show User Defined Fields"
        Me.chkSOShowUDFs.UseVisualStyleBackColor = True
        '
        'chkSOShowComments
        '
        Me.chkSOShowComments.AutoSize = True
        Me.chkSOShowComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSOShowComments.Location = New System.Drawing.Point(7, 43)
        Me.chkSOShowComments.Name = "chkSOShowComments"
        Me.chkSOShowComments.Size = New System.Drawing.Size(105, 17)
        Me.chkSOShowComments.TabIndex = 1
        Me.chkSOShowComments.Text = "Show Comments"
        Me.chkSOShowComments.UseVisualStyleBackColor = True
        '
        'chkSOShowReminders
        '
        Me.chkSOShowReminders.AutoSize = True
        Me.chkSOShowReminders.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSOShowReminders.Location = New System.Drawing.Point(7, 20)
        Me.chkSOShowReminders.Name = "chkSOShowReminders"
        Me.chkSOShowReminders.Size = New System.Drawing.Size(106, 17)
        Me.chkSOShowReminders.TabIndex = 0
        Me.chkSOShowReminders.Text = "Show Reminders"
        Me.chkSOShowReminders.UseVisualStyleBackColor = True
        '
        'gbBookings
        '
        Me.gbBookings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbBookings.Controls.Add(Me.chkBookingsShowUDFs)
        Me.gbBookings.Controls.Add(Me.chkBookingsShowHistory)
        Me.gbBookings.Controls.Add(Me.chkBookingsShowDrawings)
        Me.gbBookings.Controls.Add(Me.chkBookingsShowAttachments)
        Me.gbBookings.Controls.Add(Me.chkBookingsShowComments)
        Me.gbBookings.Controls.Add(Me.chkBookingsShowReminders)
        Me.gbBookings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbBookings.Location = New System.Drawing.Point(7, 123)
        Me.gbBookings.Name = "gbBookings"
        Me.gbBookings.Size = New System.Drawing.Size(467, 94)
        Me.gbBookings.TabIndex = 1
        Me.gbBookings.TabStop = False
        Me.gbBookings.Text = "Bookings"
        '
        'chkBookingsShowUDFs
        '
        Me.chkBookingsShowUDFs.AutoSize = True
        Me.chkBookingsShowUDFs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBookingsShowUDFs.Location = New System.Drawing.Point(178, 43)
        Me.chkBookingsShowUDFs.Name = "chkBookingsShowUDFs"
        Me.chkBookingsShowUDFs.Size = New System.Drawing.Size(148, 17)
        Me.chkBookingsShowUDFs.TabIndex = 5
        Me.chkBookingsShowUDFs.Text = "Show User Defined Fields"
        Me.chkBookingsShowUDFs.UseVisualStyleBackColor = True
        '
        'chkBookingsShowHistory
        '
        Me.chkBookingsShowHistory.AutoSize = True
        Me.chkBookingsShowHistory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBookingsShowHistory.Location = New System.Drawing.Point(178, 66)
        Me.chkBookingsShowHistory.Name = "chkBookingsShowHistory"
        Me.chkBookingsShowHistory.Size = New System.Drawing.Size(88, 17)
        Me.chkBookingsShowHistory.TabIndex = 6
        Me.chkBookingsShowHistory.Text = "Show History"
        Me.chkBookingsShowHistory.UseVisualStyleBackColor = True
        '
        'chkBookingsShowDrawings
        '
        Me.chkBookingsShowDrawings.AutoSize = True
        Me.chkBookingsShowDrawings.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBookingsShowDrawings.Location = New System.Drawing.Point(178, 20)
        Me.chkBookingsShowDrawings.Name = "chkBookingsShowDrawings"
        Me.chkBookingsShowDrawings.Size = New System.Drawing.Size(100, 17)
        Me.chkBookingsShowDrawings.TabIndex = 4
        Me.chkBookingsShowDrawings.Text = "Show Drawings"
        Me.chkBookingsShowDrawings.UseVisualStyleBackColor = True
        '
        'chkBookingsShowAttachments
        '
        Me.chkBookingsShowAttachments.AutoSize = True
        Me.chkBookingsShowAttachments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBookingsShowAttachments.Location = New System.Drawing.Point(7, 66)
        Me.chkBookingsShowAttachments.Name = "chkBookingsShowAttachments"
        Me.chkBookingsShowAttachments.Size = New System.Drawing.Size(115, 17)
        Me.chkBookingsShowAttachments.TabIndex = 2
        Me.chkBookingsShowAttachments.Text = "Show Attachments"
        Me.chkBookingsShowAttachments.UseVisualStyleBackColor = True
        '
        'chkBookingsShowComments
        '
        Me.chkBookingsShowComments.AutoSize = True
        Me.chkBookingsShowComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBookingsShowComments.Location = New System.Drawing.Point(7, 43)
        Me.chkBookingsShowComments.Name = "chkBookingsShowComments"
        Me.chkBookingsShowComments.Size = New System.Drawing.Size(105, 17)
        Me.chkBookingsShowComments.TabIndex = 1
        Me.chkBookingsShowComments.Text = "Show Comments"
        Me.chkBookingsShowComments.UseVisualStyleBackColor = True
        '
        'chkBookingsShowReminders
        '
        Me.chkBookingsShowReminders.AutoSize = True
        Me.chkBookingsShowReminders.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBookingsShowReminders.Location = New System.Drawing.Point(7, 20)
        Me.chkBookingsShowReminders.Name = "chkBookingsShowReminders"
        Me.chkBookingsShowReminders.Size = New System.Drawing.Size(106, 17)
        Me.chkBookingsShowReminders.TabIndex = 0
        Me.chkBookingsShowReminders.Text = "Show Reminders"
        Me.chkBookingsShowReminders.UseVisualStyleBackColor = True
        '
        'gbReservations
        '
        Me.gbReservations.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbReservations.Controls.Add(Me.chkReservationsShowEmails)
        Me.gbReservations.Controls.Add(Me.chkReservationsShowHistory)
        Me.gbReservations.Controls.Add(Me.chkReservationsShowTransactions)
        Me.gbReservations.Controls.Add(Me.chkReservationsShowUDFs)
        Me.gbReservations.Controls.Add(Me.chkReservationsShowAttachments)
        Me.gbReservations.Controls.Add(Me.chkReservationsShowComments)
        Me.gbReservations.Controls.Add(Me.chkReservationsShowReminders)
        Me.gbReservations.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbReservations.Location = New System.Drawing.Point(7, 7)
        Me.gbReservations.Name = "gbReservations"
        Me.gbReservations.Size = New System.Drawing.Size(467, 110)
        Me.gbReservations.TabIndex = 0
        Me.gbReservations.TabStop = False
        Me.gbReservations.Text = "Reservations"
        '
        'chkReservationsShowEmails
        '
        Me.chkReservationsShowEmails.AutoSize = True
        Me.chkReservationsShowEmails.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReservationsShowEmails.Location = New System.Drawing.Point(178, 65)
        Me.chkReservationsShowEmails.Name = "chkReservationsShowEmails"
        Me.chkReservationsShowEmails.Size = New System.Drawing.Size(86, 17)
        Me.chkReservationsShowEmails.TabIndex = 6
        Me.chkReservationsShowEmails.Text = "Show Emails"
        Me.chkReservationsShowEmails.UseVisualStyleBackColor = True
        '
        'chkReservationsShowHistory
        '
        Me.chkReservationsShowHistory.AutoSize = True
        Me.chkReservationsShowHistory.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReservationsShowHistory.Location = New System.Drawing.Point(178, 42)
        Me.chkReservationsShowHistory.Name = "chkReservationsShowHistory"
        Me.chkReservationsShowHistory.Size = New System.Drawing.Size(88, 17)
        Me.chkReservationsShowHistory.TabIndex = 5
        Me.chkReservationsShowHistory.Text = "Show History"
        Me.chkReservationsShowHistory.UseVisualStyleBackColor = True
        '
        'chkReservationsShowTransactions
        '
        Me.chkReservationsShowTransactions.AutoSize = True
        Me.chkReservationsShowTransactions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReservationsShowTransactions.Location = New System.Drawing.Point(178, 19)
        Me.chkReservationsShowTransactions.Name = "chkReservationsShowTransactions"
        Me.chkReservationsShowTransactions.Size = New System.Drawing.Size(117, 17)
        Me.chkReservationsShowTransactions.TabIndex = 4
        Me.chkReservationsShowTransactions.Text = "Show Transactions"
        Me.chkReservationsShowTransactions.UseVisualStyleBackColor = True
        '
        'chkReservationsShowUDFs
        '
        Me.chkReservationsShowUDFs.AutoSize = True
        Me.chkReservationsShowUDFs.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReservationsShowUDFs.Location = New System.Drawing.Point(7, 87)
        Me.chkReservationsShowUDFs.Name = "chkReservationsShowUDFs"
        Me.chkReservationsShowUDFs.Size = New System.Drawing.Size(148, 17)
        Me.chkReservationsShowUDFs.TabIndex = 3
        Me.chkReservationsShowUDFs.Text = "Show User Defined Fields"
        Me.chkReservationsShowUDFs.UseVisualStyleBackColor = True
        '
        'chkReservationsShowAttachments
        '
        Me.chkReservationsShowAttachments.AutoSize = True
        Me.chkReservationsShowAttachments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReservationsShowAttachments.Location = New System.Drawing.Point(7, 66)
        Me.chkReservationsShowAttachments.Name = "chkReservationsShowAttachments"
        Me.chkReservationsShowAttachments.Size = New System.Drawing.Size(115, 17)
        Me.chkReservationsShowAttachments.TabIndex = 2
        Me.chkReservationsShowAttachments.Text = "Show Attachments"
        Me.chkReservationsShowAttachments.UseVisualStyleBackColor = True
        '
        'chkReservationsShowComments
        '
        Me.chkReservationsShowComments.AutoSize = True
        Me.chkReservationsShowComments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReservationsShowComments.Location = New System.Drawing.Point(7, 43)
        Me.chkReservationsShowComments.Name = "chkReservationsShowComments"
        Me.chkReservationsShowComments.Size = New System.Drawing.Size(105, 17)
        Me.chkReservationsShowComments.TabIndex = 1
        Me.chkReservationsShowComments.Text = "Show Comments"
        Me.chkReservationsShowComments.UseVisualStyleBackColor = True
        '
        'chkReservationsShowReminders
        '
        Me.chkReservationsShowReminders.AutoSize = True
        Me.chkReservationsShowReminders.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReservationsShowReminders.Location = New System.Drawing.Point(7, 20)
        Me.chkReservationsShowReminders.Name = "chkReservationsShowReminders"
        Me.chkReservationsShowReminders.Size = New System.Drawing.Size(106, 17)
        Me.chkReservationsShowReminders.TabIndex = 0
        Me.chkReservationsShowReminders.Text = "Show Reminders"
        Me.chkReservationsShowReminders.UseVisualStyleBackColor = True
        '
        'tabHighlightCategories
        '
        Me.tabHighlightCategories.Controls.Add(Me.lvwCategories)
        Me.tabHighlightCategories.Controls.Add(Me.chkHighlightAll)
        Me.tabHighlightCategories.Location = New System.Drawing.Point(4, 22)
        Me.tabHighlightCategories.Name = "tabHighlightCategories"
        Me.tabHighlightCategories.Padding = New System.Windows.Forms.Padding(3)
        Me.tabHighlightCategories.Size = New System.Drawing.Size(480, 490)
        Me.tabHighlightCategories.TabIndex = 2
        Me.tabHighlightCategories.Text = "Highlight Categories"
        Me.tabHighlightCategories.UseVisualStyleBackColor = True
        '
        'lvwCategories
        '
        Me.lvwCategories.AutoSizeColumnHeaders = True
        Me.lvwCategories.CheckBoxes = True
        Me.lvwCategories.ColorColumns = ""
        Me.lvwCategories.ColorColumnWidth = 0.0R
        Me.lvwCategories.ColumnsVisible = CType(1, Short)
        Me.lvwCategories.DataSource = Nothing
        Me.lvwCategories.DateColumns = ""
        Me.lvwCategories.DateFormat = Nothing
        Me.lvwCategories.DecimalColumns = ""
        Me.lvwCategories.DecimalPlaces = 2
        Me.lvwCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwCategories.FullRowSelect = True
        Me.lvwCategories.GroupBrowse = False
        Me.lvwCategories.HideSelection = False
        Me.lvwCategories.Location = New System.Drawing.Point(3, 20)
        Me.lvwCategories.MoneyColumns = ""
        Me.lvwCategories.MultiSelectSimple = False
        Me.lvwCategories.Name = "lvwCategories"
        Me.lvwCategories.Navigator = False
        Me.lvwCategories.NavigatorNode = Nothing
        Me.lvwCategories.PercentColumns = ""
        Me.lvwCategories.Size = New System.Drawing.Size(474, 467)
        Me.lvwCategories.TabIndex = 1
        Me.lvwCategories.TimeColumns = ""
        Me.lvwCategories.TimeFormat = Nothing
        Me.lvwCategories.UseCompatibleStateImageBehavior = False
        Me.lvwCategories.View = System.Windows.Forms.View.Details
        Me.lvwCategories.WeekdayColumns = ""
        '
        'chkHighlightAll
        '
        Me.chkHighlightAll.AutoSize = True
        Me.chkHighlightAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkHighlightAll.Location = New System.Drawing.Point(3, 3)
        Me.chkHighlightAll.Name = "chkHighlightAll"
        Me.chkHighlightAll.Size = New System.Drawing.Size(474, 17)
        Me.chkHighlightAll.TabIndex = 0
        Me.chkHighlightAll.Text = "Highlight All"
        Me.chkHighlightAll.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(412, 575)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(331, 575)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'gbBookingEdit
        '
        Me.gbBookingEdit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbBookingEdit.Controls.Add(Me.chkBookingEditAutoAdjustReservedTime)
        Me.gbBookingEdit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbBookingEdit.Location = New System.Drawing.Point(5, 490)
        Me.gbBookingEdit.Name = "gbBookingEdit"
        Me.gbBookingEdit.Size = New System.Drawing.Size(468, 46)
        Me.gbBookingEdit.TabIndex = 11
        Me.gbBookingEdit.TabStop = False
        Me.gbBookingEdit.Text = "Booking Edit"
        '
        'chkBookingEditAutoAdjustReservedTime
        '
        Me.chkBookingEditAutoAdjustReservedTime.AutoSize = True
        Me.chkBookingEditAutoAdjustReservedTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBookingEditAutoAdjustReservedTime.Location = New System.Drawing.Point(8, 19)
        Me.chkBookingEditAutoAdjustReservedTime.Name = "chkBookingEditAutoAdjustReservedTime"
        Me.chkBookingEditAutoAdjustReservedTime.Size = New System.Drawing.Size(301, 17)
        Me.chkBookingEditAutoAdjustReservedTime.TabIndex = 0
        Me.chkBookingEditAutoAdjustReservedTime.Text = "Auto Adjust Reserved Time When Event Time Is Changed"
        Me.chkBookingEditAutoAdjustReservedTime.UseVisualStyleBackColor = True
        '
        'frmNavigatorOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(493, 605)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.tabOptions)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(499, 633)
        Me.Name = "frmNavigatorOptions"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Navigator Options"
        Me.tabOptions.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        Me.gbServiceOrders.ResumeLayout(False)
        Me.gbServiceOrders.PerformLayout()
        Me.gbBookingDisplayTime.ResumeLayout(False)
        Me.gbBookingDisplayTime.PerformLayout()
        Me.gbInvoicedItems.ResumeLayout(False)
        Me.gbInvoicedItems.PerformLayout()
        Me.gbConfirmation.ResumeLayout(False)
        Me.gbConfirmation.PerformLayout()
        Me.gbWizardResults.ResumeLayout(False)
        Me.gbWizardResults.PerformLayout()
        Me.gbDoubleClicking.ResumeLayout(False)
        Me.gbDoubleClicking.PerformLayout()
        Me.tabAtAGlance.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbBookingDetails.ResumeLayout(False)
        Me.gbBookingDetails.PerformLayout()
        Me.gbBookings.ResumeLayout(False)
        Me.gbBookings.PerformLayout()
        Me.gbReservations.ResumeLayout(False)
        Me.gbReservations.PerformLayout()
        Me.tabHighlightCategories.ResumeLayout(False)
        Me.tabHighlightCategories.PerformLayout()
        Me.gbBookingEdit.ResumeLayout(False)
        Me.gbBookingEdit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents chkShowDeletedItems As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowOldBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowCanceledBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkHideEmptyTabs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowWizardsInToolsMenu As TELLERA.Common.Controls.CheckBox
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabAtAGlance As System.Windows.Forms.TabPage
    Friend WithEvents tabHighlightCategories As System.Windows.Forms.TabPage
    Friend WithEvents gbDoubleClicking As System.Windows.Forms.GroupBox
    Friend WithEvents rdoExpandsFolder As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoOpensTheItem As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbWizardResults As System.Windows.Forms.GroupBox
    Friend WithEvents rdoShowUnchangedOnly As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoAlwaysShow As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbReservations As System.Windows.Forms.GroupBox
    Friend WithEvents chkReservationsShowReminders As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkReservationsShowAttachments As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkReservationsShowComments As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkReservationsShowUDFs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbBookings As System.Windows.Forms.GroupBox
    Friend WithEvents chkBookingsShowHistory As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkBookingsShowDrawings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkBookingsShowAttachments As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkBookingsShowComments As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkBookingsShowReminders As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkReservationsShowHistory As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkReservationsShowTransactions As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbBookingDetails As System.Windows.Forms.GroupBox
    Friend WithEvents chkSOShowHistory As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSOShowUDFs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSOShowComments As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSOShowReminders As TELLERA.Common.Controls.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSODShowHistory As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lvwCategories As TELLERA.Common.Controls.ListView
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents chkHighlightAll As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbConfirmation As System.Windows.Forms.GroupBox
    Friend WithEvents rdoPrint As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoPrintPreview As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoEmail As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoAlwaysPrompt As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbInvoicedItems As System.Windows.Forms.GroupBox
    Friend WithEvents btnInvoicedColor As TELLERA.Common.Controls.Button
    Friend WithEvents lblInvoicedColor As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents clrInvoiced As System.Windows.Forms.ColorDialog
    Friend WithEvents gbBookingDisplayTime As System.Windows.Forms.GroupBox
    Friend WithEvents rdoEventTime As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoReservedTime As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkReservationsShowEmails As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbServiceOrders As System.Windows.Forms.GroupBox
    Friend WithEvents chkShowItemSpecialInstructions As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowItemNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowPricing As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDays As TELLERA.Common.Controls.Label
    Friend WithEvents numHighlightDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents cboServiceOrdersFooter As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents chkBookingsShowUDFs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbBookingEdit As System.Windows.Forms.GroupBox
    Friend WithEvents chkBookingEditAutoAdjustReservedTime As TELLERA.Common.Controls.CheckBox
End Class
