<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoomConfigurationWizard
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
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRoomConfigurationWizard))
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.pnlProperties = New System.Windows.Forms.Panel
        Me.numRoomSize = New TELLERA.Common.Controls.NumericTextBox
        Me.chkRoomSize = New TELLERA.Common.Controls.CheckBox
        Me.pnlPromptForBillingReference = New System.Windows.Forms.Panel
        Me.rdoPromptForBillingReferenceNo = New TELLERA.Common.Controls.RadioButton
        Me.rdoPromptForBillingReferenceYes = New TELLERA.Common.Controls.RadioButton
        Me.chkPromptForBillingReference = New TELLERA.Common.Controls.CheckBox
        Me.chkRequiresCheckIn = New TELLERA.Common.Controls.CheckBox
        Me.pnlRequiresCheckIn = New System.Windows.Forms.Panel
        Me.pnlCheckInMinutes = New System.Windows.Forms.Panel
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.numCheckInMinutes = New TELLERA.Common.Controls.NumericTextBox
        Me.rdoRequiresCheckInNo = New TELLERA.Common.Controls.RadioButton
        Me.rdoRequiresCheckInYes = New TELLERA.Common.Controls.RadioButton
        Me.chkUDFs = New TELLERA.Common.Controls.CheckBox
        Me.chkActive = New TELLERA.Common.Controls.CheckBox
        Me.pnlActive = New System.Windows.Forms.Panel
        Me.rdoActiveNo = New TELLERA.Common.Controls.RadioButton
        Me.rdoActiveYes = New TELLERA.Common.Controls.RadioButton
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.chkSetupTypes = New TELLERA.Common.Controls.CheckBox
        Me.chkExcludedResources = New TELLERA.Common.Controls.CheckBox
        Me.tabItems = New System.Windows.Forms.TabControl
        Me.tabFeatures = New System.Windows.Forms.TabPage
        Me.pnlFeatures = New System.Windows.Forms.Panel
        Me.pikFeatures = New TELLERA.Common.Controls.Picker
        Me.chkOverwriteFeatures = New TELLERA.Common.Controls.CheckBox
        Me.tabExcludedResources = New System.Windows.Forms.TabPage
        Me.pnlExcludedResources = New System.Windows.Forms.Panel
        Me.pikExcludedResources = New TELLERA.Common.Controls.Picker
        Me.chkOverwriteExcludedResources = New TELLERA.Common.Controls.CheckBox
        Me.tabSetupTypes = New System.Windows.Forms.TabPage
        Me.pnlSetupTypes = New System.Windows.Forms.Panel
        Me.lblDefaultSetupType = New TELLERA.Common.Controls.Label
        Me.dgvSetupTypes = New TELLERA.Common.Controls.DataGridView
        Me.chkOverwriteSetuptypes = New TELLERA.Common.Controls.CheckBox
        Me.cboDefaultSetupType = New TELLERA.Common.Controls.ComboBox
        Me.tabUDFs = New System.Windows.Forms.TabPage
        Me.pnlUDFs = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.dgvUDFs = New TELLERA.Common.Controls.DataGridView
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnClearUDFValue = New TELLERA.Common.Controls.Button
        Me.btnSetUDFValue = New TELLERA.Common.Controls.Button
        Me.chkOverwriteUDFs = New TELLERA.Common.Controls.CheckBox
        Me.chkAcademicSpace = New TELLERA.Common.Controls.CheckBox
        Me.chkFeatures = New TELLERA.Common.Controls.CheckBox
        Me.pnlAcademic = New System.Windows.Forms.Panel
        Me.rdoAcademicNo = New TELLERA.Common.Controls.RadioButton
        Me.rdoAcademicYes = New TELLERA.Common.Controls.RadioButton
        Me.cboAccount = New TELLERA.Common.Controls.ComboBox
        Me.chkAccount = New TELLERA.Common.Controls.CheckBox
        Me.pnlDisplayOnWeb = New System.Windows.Forms.Panel
        Me.rdoDisplayOnWebNo = New TELLERA.Common.Controls.RadioButton
        Me.rdoDisplayOnWebYes = New TELLERA.Common.Controls.RadioButton
        Me.chkUpdateDisplayOnWeb = New TELLERA.Common.Controls.CheckBox
        Me.pnlSetupTeardownHours = New System.Windows.Forms.Panel
        Me.chkSetupHours = New TELLERA.Common.Controls.CheckBox
        Me.numSetupHours = New TELLERA.Common.Controls.NumericTextBox
        Me.numTeardownHours = New TELLERA.Common.Controls.NumericTextBox
        Me.chkTeardownHours = New TELLERA.Common.Controls.CheckBox
        Me.lblRoomProperties = New TELLERA.Common.Controls.Label
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.cboFloor = New TELLERA.Common.Controls.ComboBox
        Me.chkFloor = New TELLERA.Common.Controls.CheckBox
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox
        Me.chkRoomType = New TELLERA.Common.Controls.CheckBox
        Me.pnlRooms = New System.Windows.Forms.Panel
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnNext = New TELLERA.Common.Controls.Button
        Me.btnPrevious = New TELLERA.Common.Controls.Button
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.pnlProperties.SuspendLayout()
        Me.pnlPromptForBillingReference.SuspendLayout()
        Me.pnlRequiresCheckIn.SuspendLayout()
        Me.pnlCheckInMinutes.SuspendLayout()
        Me.pnlActive.SuspendLayout()
        Me.tabItems.SuspendLayout()
        Me.tabFeatures.SuspendLayout()
        Me.pnlFeatures.SuspendLayout()
        Me.tabExcludedResources.SuspendLayout()
        Me.pnlExcludedResources.SuspendLayout()
        Me.tabSetupTypes.SuspendLayout()
        Me.pnlSetupTypes.SuspendLayout()
        CType(Me.dgvSetupTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUDFs.SuspendLayout()
        Me.pnlUDFs.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.pnlAcademic.SuspendLayout()
        Me.pnlDisplayOnWeb.SuspendLayout()
        Me.pnlSetupTeardownHours.SuspendLayout()
        Me.pnlRooms.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlProperties
        '
        Me.pnlProperties.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlProperties.Controls.Add(Me.numRoomSize)
        Me.pnlProperties.Controls.Add(Me.chkRoomSize)
        Me.pnlProperties.Controls.Add(Me.pnlPromptForBillingReference)
        Me.pnlProperties.Controls.Add(Me.chkPromptForBillingReference)
        Me.pnlProperties.Controls.Add(Me.chkRequiresCheckIn)
        Me.pnlProperties.Controls.Add(Me.pnlRequiresCheckIn)
        Me.pnlProperties.Controls.Add(Me.chkUDFs)
        Me.pnlProperties.Controls.Add(Me.chkActive)
        Me.pnlProperties.Controls.Add(Me.pnlActive)
        Me.pnlProperties.Controls.Add(Me.Label1)
        Me.pnlProperties.Controls.Add(Me.Label4)
        Me.pnlProperties.Controls.Add(Me.chkSetupTypes)
        Me.pnlProperties.Controls.Add(Me.chkExcludedResources)
        Me.pnlProperties.Controls.Add(Me.tabItems)
        Me.pnlProperties.Controls.Add(Me.chkAcademicSpace)
        Me.pnlProperties.Controls.Add(Me.chkFeatures)
        Me.pnlProperties.Controls.Add(Me.pnlAcademic)
        Me.pnlProperties.Controls.Add(Me.cboAccount)
        Me.pnlProperties.Controls.Add(Me.chkAccount)
        Me.pnlProperties.Controls.Add(Me.pnlDisplayOnWeb)
        Me.pnlProperties.Controls.Add(Me.chkUpdateDisplayOnWeb)
        Me.pnlProperties.Controls.Add(Me.pnlSetupTeardownHours)
        Me.pnlProperties.Controls.Add(Me.lblRoomProperties)
        Me.pnlProperties.Controls.Add(Me.Label3)
        Me.pnlProperties.Controls.Add(Me.cboFloor)
        Me.pnlProperties.Controls.Add(Me.chkFloor)
        Me.pnlProperties.Controls.Add(Me.cboRoomType)
        Me.pnlProperties.Controls.Add(Me.chkRoomType)
        Me.pnlProperties.Location = New System.Drawing.Point(2, 2)
        Me.pnlProperties.Name = "pnlProperties"
        Me.pnlProperties.Size = New System.Drawing.Size(766, 593)
        Me.pnlProperties.TabIndex = 0
        '
        'numRoomSize
        '
        Me.numRoomSize.DecimalPlaces = 0
        Me.numRoomSize.DefaultValue = CType(0, Double)
        Me.numRoomSize.Enabled = False
        Me.numRoomSize.Location = New System.Drawing.Point(194, 158)
        Me.numRoomSize.MaximumValue = 999999
        Me.numRoomSize.MinimumValue = CType(0, Double)
        Me.numRoomSize.Name = "numRoomSize"
        Me.numRoomSize.Nullable = False
        Me.numRoomSize.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numRoomSize.Size = New System.Drawing.Size(72, 20)
        Me.numRoomSize.TabIndex = 10
        Me.numRoomSize.Tag = "TeardownHours"
        Me.numRoomSize.Text = "0"
        Me.numRoomSize.Value = CType(0, Double)
        '
        'chkRoomSize
        '
        Me.chkRoomSize.AutoSize = True
        Me.chkRoomSize.Location = New System.Drawing.Point(9, 160)
        Me.chkRoomSize.Name = "chkRoomSize"
        Me.chkRoomSize.Size = New System.Drawing.Size(49, 17)
        Me.chkRoomSize.TabIndex = 9
        Me.chkRoomSize.Text = "Size:"
        Me.chkRoomSize.UseVisualStyleBackColor = True
        '
        'pnlPromptForBillingReference
        '
        Me.pnlPromptForBillingReference.Controls.Add(Me.rdoPromptForBillingReferenceNo)
        Me.pnlPromptForBillingReference.Controls.Add(Me.rdoPromptForBillingReferenceYes)
        Me.pnlPromptForBillingReference.Enabled = False
        Me.pnlPromptForBillingReference.Location = New System.Drawing.Point(194, 231)
        Me.pnlPromptForBillingReference.Name = "pnlPromptForBillingReference"
        Me.pnlPromptForBillingReference.Size = New System.Drawing.Size(209, 23)
        Me.pnlPromptForBillingReference.TabIndex = 16
        '
        'rdoPromptForBillingReferenceNo
        '
        Me.rdoPromptForBillingReferenceNo.AutoSize = True
        Me.rdoPromptForBillingReferenceNo.Location = New System.Drawing.Point(52, 1)
        Me.rdoPromptForBillingReferenceNo.Name = "rdoPromptForBillingReferenceNo"
        Me.rdoPromptForBillingReferenceNo.Size = New System.Drawing.Size(39, 17)
        Me.rdoPromptForBillingReferenceNo.TabIndex = 1
        Me.rdoPromptForBillingReferenceNo.Text = "No"
        Me.rdoPromptForBillingReferenceNo.UseVisualStyleBackColor = True
        '
        'rdoPromptForBillingReferenceYes
        '
        Me.rdoPromptForBillingReferenceYes.AutoSize = True
        Me.rdoPromptForBillingReferenceYes.Checked = True
        Me.rdoPromptForBillingReferenceYes.Location = New System.Drawing.Point(3, 1)
        Me.rdoPromptForBillingReferenceYes.Name = "rdoPromptForBillingReferenceYes"
        Me.rdoPromptForBillingReferenceYes.Size = New System.Drawing.Size(43, 17)
        Me.rdoPromptForBillingReferenceYes.TabIndex = 0
        Me.rdoPromptForBillingReferenceYes.TabStop = True
        Me.rdoPromptForBillingReferenceYes.Text = "Yes"
        Me.rdoPromptForBillingReferenceYes.UseVisualStyleBackColor = True
        '
        'chkPromptForBillingReference
        '
        Me.chkPromptForBillingReference.AutoEllipsis = True
        Me.chkPromptForBillingReference.Location = New System.Drawing.Point(9, 233)
        Me.chkPromptForBillingReference.Name = "chkPromptForBillingReference"
        Me.chkPromptForBillingReference.Size = New System.Drawing.Size(163, 17)
        Me.chkPromptForBillingReference.TabIndex = 15
        Me.chkPromptForBillingReference.Text = "Prompt For Billing Reference:"
        Me.chkPromptForBillingReference.UseVisualStyleBackColor = True
        '
        'chkRequiresCheckIn
        '
        Me.chkRequiresCheckIn.AutoSize = True
        Me.chkRequiresCheckIn.Location = New System.Drawing.Point(9, 258)
        Me.chkRequiresCheckIn.Name = "chkRequiresCheckIn"
        Me.chkRequiresCheckIn.Size = New System.Drawing.Size(117, 17)
        Me.chkRequiresCheckIn.TabIndex = 17
        Me.chkRequiresCheckIn.Text = "Requires Check In:"
        Me.chkRequiresCheckIn.UseVisualStyleBackColor = True
        '
        'pnlRequiresCheckIn
        '
        Me.pnlRequiresCheckIn.Controls.Add(Me.pnlCheckInMinutes)
        Me.pnlRequiresCheckIn.Controls.Add(Me.rdoRequiresCheckInNo)
        Me.pnlRequiresCheckIn.Controls.Add(Me.rdoRequiresCheckInYes)
        Me.pnlRequiresCheckIn.Enabled = False
        Me.pnlRequiresCheckIn.Location = New System.Drawing.Point(194, 255)
        Me.pnlRequiresCheckIn.Name = "pnlRequiresCheckIn"
        Me.pnlRequiresCheckIn.Size = New System.Drawing.Size(453, 24)
        Me.pnlRequiresCheckIn.TabIndex = 18
        '
        'pnlCheckInMinutes
        '
        Me.pnlCheckInMinutes.Controls.Add(Me.Label5)
        Me.pnlCheckInMinutes.Controls.Add(Me.Label6)
        Me.pnlCheckInMinutes.Controls.Add(Me.numCheckInMinutes)
        Me.pnlCheckInMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlCheckInMinutes.Location = New System.Drawing.Point(97, 0)
        Me.pnlCheckInMinutes.Name = "pnlCheckInMinutes"
        Me.pnlCheckInMinutes.Size = New System.Drawing.Size(353, 24)
        Me.pnlCheckInMinutes.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(167, 2)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(183, 20)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "Minutes Prior To Booking Event Start"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(3, 2)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 20)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Allow Check In"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numCheckInMinutes
        '
        Me.numCheckInMinutes.DecimalPlaces = 0
        Me.numCheckInMinutes.DefaultValue = CType(0, Double)
        Me.numCheckInMinutes.Location = New System.Drawing.Point(89, 2)
        Me.numCheckInMinutes.MaximumValue = CType(32000, Double)
        Me.numCheckInMinutes.MinimumValue = CType(0, Double)
        Me.numCheckInMinutes.Name = "numCheckInMinutes"
        Me.numCheckInMinutes.Nullable = False
        Me.numCheckInMinutes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numCheckInMinutes.Size = New System.Drawing.Size(72, 20)
        Me.numCheckInMinutes.TabIndex = 11
        Me.numCheckInMinutes.Tag = "SetupHours"
        Me.numCheckInMinutes.Text = "0"
        Me.numCheckInMinutes.Value = CType(0, Double)
        '
        'rdoRequiresCheckInNo
        '
        Me.rdoRequiresCheckInNo.AutoSize = True
        Me.rdoRequiresCheckInNo.Location = New System.Drawing.Point(52, 4)
        Me.rdoRequiresCheckInNo.Name = "rdoRequiresCheckInNo"
        Me.rdoRequiresCheckInNo.Size = New System.Drawing.Size(39, 17)
        Me.rdoRequiresCheckInNo.TabIndex = 1
        Me.rdoRequiresCheckInNo.Text = "No"
        Me.rdoRequiresCheckInNo.UseVisualStyleBackColor = True
        '
        'rdoRequiresCheckInYes
        '
        Me.rdoRequiresCheckInYes.AutoSize = True
        Me.rdoRequiresCheckInYes.Checked = True
        Me.rdoRequiresCheckInYes.Location = New System.Drawing.Point(3, 4)
        Me.rdoRequiresCheckInYes.Name = "rdoRequiresCheckInYes"
        Me.rdoRequiresCheckInYes.Size = New System.Drawing.Size(43, 17)
        Me.rdoRequiresCheckInYes.TabIndex = 0
        Me.rdoRequiresCheckInYes.TabStop = True
        Me.rdoRequiresCheckInYes.Text = "Yes"
        Me.rdoRequiresCheckInYes.UseVisualStyleBackColor = True
        '
        'chkUDFs
        '
        Me.chkUDFs.AutoSize = True
        Me.chkUDFs.Location = New System.Drawing.Point(9, 407)
        Me.chkUDFs.Name = "chkUDFs"
        Me.chkUDFs.Size = New System.Drawing.Size(118, 17)
        Me.chkUDFs.TabIndex = 24
        Me.chkUDFs.Text = "User Defined Fields"
        Me.chkUDFs.UseVisualStyleBackColor = True
        '
        'chkActive
        '
        Me.chkActive.AutoSize = True
        Me.chkActive.Location = New System.Drawing.Point(9, 208)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(59, 17)
        Me.chkActive.TabIndex = 13
        Me.chkActive.Text = "Active:"
        Me.chkActive.UseVisualStyleBackColor = True
        '
        'pnlActive
        '
        Me.pnlActive.Controls.Add(Me.rdoActiveNo)
        Me.pnlActive.Controls.Add(Me.rdoActiveYes)
        Me.pnlActive.Enabled = False
        Me.pnlActive.Location = New System.Drawing.Point(194, 206)
        Me.pnlActive.Name = "pnlActive"
        Me.pnlActive.Size = New System.Drawing.Size(209, 23)
        Me.pnlActive.TabIndex = 14
        '
        'rdoActiveNo
        '
        Me.rdoActiveNo.AutoSize = True
        Me.rdoActiveNo.Location = New System.Drawing.Point(52, 1)
        Me.rdoActiveNo.Name = "rdoActiveNo"
        Me.rdoActiveNo.Size = New System.Drawing.Size(39, 17)
        Me.rdoActiveNo.TabIndex = 1
        Me.rdoActiveNo.Text = "No"
        Me.rdoActiveNo.UseVisualStyleBackColor = True
        '
        'rdoActiveYes
        '
        Me.rdoActiveYes.AutoSize = True
        Me.rdoActiveYes.Checked = True
        Me.rdoActiveYes.Location = New System.Drawing.Point(3, 1)
        Me.rdoActiveYes.Name = "rdoActiveYes"
        Me.rdoActiveYes.Size = New System.Drawing.Size(43, 17)
        Me.rdoActiveYes.TabIndex = 0
        Me.rdoActiveYes.TabStop = True
        Me.rdoActiveYes.Text = "Yes"
        Me.rdoActiveYes.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(22, 311)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(32, 13)
        Me.Label1.TabIndex = 119
        Me.Label1.Text = "Items"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(3, 317)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(761, 2)
        Me.Label4.TabIndex = 118
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSetupTypes
        '
        Me.chkSetupTypes.AutoSize = True
        Me.chkSetupTypes.Location = New System.Drawing.Point(9, 384)
        Me.chkSetupTypes.Name = "chkSetupTypes"
        Me.chkSetupTypes.Size = New System.Drawing.Size(86, 17)
        Me.chkSetupTypes.TabIndex = 23
        Me.chkSetupTypes.Text = "Setup Types"
        Me.chkSetupTypes.UseVisualStyleBackColor = True
        '
        'chkExcludedResources
        '
        Me.chkExcludedResources.AutoSize = True
        Me.chkExcludedResources.Location = New System.Drawing.Point(9, 361)
        Me.chkExcludedResources.Name = "chkExcludedResources"
        Me.chkExcludedResources.Size = New System.Drawing.Size(124, 17)
        Me.chkExcludedResources.TabIndex = 22
        Me.chkExcludedResources.Text = "Excluded Resources"
        Me.chkExcludedResources.UseVisualStyleBackColor = True
        '
        'tabItems
        '
        Me.tabItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabItems.Controls.Add(Me.tabFeatures)
        Me.tabItems.Controls.Add(Me.tabExcludedResources)
        Me.tabItems.Controls.Add(Me.tabSetupTypes)
        Me.tabItems.Controls.Add(Me.tabUDFs)
        Me.tabItems.Location = New System.Drawing.Point(147, 326)
        Me.tabItems.Name = "tabItems"
        Me.tabItems.SelectedIndex = 0
        Me.tabItems.Size = New System.Drawing.Size(615, 253)
        Me.tabItems.TabIndex = 25
        '
        'tabFeatures
        '
        Me.tabFeatures.Controls.Add(Me.pnlFeatures)
        Me.tabFeatures.Location = New System.Drawing.Point(4, 22)
        Me.tabFeatures.Name = "tabFeatures"
        Me.tabFeatures.Padding = New System.Windows.Forms.Padding(3)
        Me.tabFeatures.Size = New System.Drawing.Size(607, 227)
        Me.tabFeatures.TabIndex = 0
        Me.tabFeatures.Text = "Features"
        Me.tabFeatures.UseVisualStyleBackColor = True
        '
        'pnlFeatures
        '
        Me.pnlFeatures.Controls.Add(Me.pikFeatures)
        Me.pnlFeatures.Controls.Add(Me.chkOverwriteFeatures)
        Me.pnlFeatures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFeatures.Enabled = False
        Me.pnlFeatures.Location = New System.Drawing.Point(3, 3)
        Me.pnlFeatures.Name = "pnlFeatures"
        Me.pnlFeatures.Size = New System.Drawing.Size(601, 221)
        Me.pnlFeatures.TabIndex = 2
        '
        'pikFeatures
        '
        Me.pikFeatures.AllowAddAll = False
        Me.pikFeatures.AllowRemoveAll = True
        Me.pikFeatures.AvailableColumnsVisible = 1
        Me.pikFeatures.AvailableIDColumn = 2
        Me.pikFeatures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikFeatures.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikFeatures.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikFeatures.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikFeatures.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0"
        Me.pikFeatures.FilterPreSelectedSelected = "Selected <> 0"
        Me.pikFeatures.FilterRemoveAll = "Selected <> 2"
        Me.pikFeatures.FilterSelected = "Selected = 1"
        Me.pikFeatures.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikFeatures.Items = Nothing
        Me.pikFeatures.Location = New System.Drawing.Point(0, 21)
        Me.pikFeatures.LockSelection = False
        Me.pikFeatures.Name = "pikFeatures"
        Me.pikFeatures.NonNumericIDColumn = False
        Me.pikFeatures.PreSelectedHeaderText = Nothing
        Me.pikFeatures.PreSelectedItemsSelectable = False
        Me.pikFeatures.PreSelectedItemsUnselectableOnly = False
        Me.pikFeatures.RoomFeatures = True
        Me.pikFeatures.SelectedColumnsVisible = 2
        Me.pikFeatures.SelectedHeaderText = "Selected"
        Me.pikFeatures.SelectedIDColumn = 2
        Me.pikFeatures.SequenceSelectedItems = False
        Me.pikFeatures.ShowInactive = False
        Me.pikFeatures.Size = New System.Drawing.Size(601, 200)
        Me.pikFeatures.TabIndex = 0
        '
        'chkOverwriteFeatures
        '
        Me.chkOverwriteFeatures.AutoEllipsis = True
        Me.chkOverwriteFeatures.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkOverwriteFeatures.Location = New System.Drawing.Point(0, 0)
        Me.chkOverwriteFeatures.Name = "chkOverwriteFeatures"
        Me.chkOverwriteFeatures.Padding = New System.Windows.Forms.Padding(10, 4, 0, 0)
        Me.chkOverwriteFeatures.Size = New System.Drawing.Size(601, 21)
        Me.chkOverwriteFeatures.TabIndex = 1
        Me.chkOverwriteFeatures.Text = "Overwrite Existing"
        Me.chkOverwriteFeatures.UseVisualStyleBackColor = True
        '
        'tabExcludedResources
        '
        Me.tabExcludedResources.Controls.Add(Me.pnlExcludedResources)
        Me.tabExcludedResources.Location = New System.Drawing.Point(4, 22)
        Me.tabExcludedResources.Name = "tabExcludedResources"
        Me.tabExcludedResources.Padding = New System.Windows.Forms.Padding(3)
        Me.tabExcludedResources.Size = New System.Drawing.Size(607, 227)
        Me.tabExcludedResources.TabIndex = 1
        Me.tabExcludedResources.Text = "Excluded Resources"
        Me.tabExcludedResources.UseVisualStyleBackColor = True
        '
        'pnlExcludedResources
        '
        Me.pnlExcludedResources.Controls.Add(Me.pikExcludedResources)
        Me.pnlExcludedResources.Controls.Add(Me.chkOverwriteExcludedResources)
        Me.pnlExcludedResources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlExcludedResources.Enabled = False
        Me.pnlExcludedResources.Location = New System.Drawing.Point(3, 3)
        Me.pnlExcludedResources.Name = "pnlExcludedResources"
        Me.pnlExcludedResources.Size = New System.Drawing.Size(601, 221)
        Me.pnlExcludedResources.TabIndex = 4
        '
        'pikExcludedResources
        '
        Me.pikExcludedResources.AllowAddAll = False
        Me.pikExcludedResources.AllowRemoveAll = True
        Me.pikExcludedResources.AvailableColumnsVisible = 2
        Me.pikExcludedResources.AvailableIDColumn = -9999
        Me.pikExcludedResources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikExcludedResources.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikExcludedResources.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikExcludedResources.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikExcludedResources.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0"
        Me.pikExcludedResources.FilterPreSelectedSelected = "Selected <> 0"
        Me.pikExcludedResources.FilterRemoveAll = "Selected <> 2"
        Me.pikExcludedResources.FilterSelected = "Selected = 1"
        Me.pikExcludedResources.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikExcludedResources.Items = Nothing
        Me.pikExcludedResources.Location = New System.Drawing.Point(0, 21)
        Me.pikExcludedResources.LockSelection = False
        Me.pikExcludedResources.Name = "pikExcludedResources"
        Me.pikExcludedResources.NonNumericIDColumn = False
        Me.pikExcludedResources.PreSelectedHeaderText = Nothing
        Me.pikExcludedResources.PreSelectedItemsSelectable = False
        Me.pikExcludedResources.PreSelectedItemsUnselectableOnly = False
        Me.pikExcludedResources.RoomFeatures = False
        Me.pikExcludedResources.SelectedColumnsVisible = 2
        Me.pikExcludedResources.SelectedHeaderText = "Selected"
        Me.pikExcludedResources.SelectedIDColumn = -9999
        Me.pikExcludedResources.SequenceSelectedItems = False
        Me.pikExcludedResources.ShowInactive = False
        Me.pikExcludedResources.Size = New System.Drawing.Size(601, 200)
        Me.pikExcludedResources.TabIndex = 0
        '
        'chkOverwriteExcludedResources
        '
        Me.chkOverwriteExcludedResources.AutoEllipsis = True
        Me.chkOverwriteExcludedResources.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkOverwriteExcludedResources.Location = New System.Drawing.Point(0, 0)
        Me.chkOverwriteExcludedResources.Name = "chkOverwriteExcludedResources"
        Me.chkOverwriteExcludedResources.Padding = New System.Windows.Forms.Padding(10, 4, 0, 0)
        Me.chkOverwriteExcludedResources.Size = New System.Drawing.Size(601, 21)
        Me.chkOverwriteExcludedResources.TabIndex = 1
        Me.chkOverwriteExcludedResources.Text = "Overwrite Existing"
        Me.chkOverwriteExcludedResources.UseVisualStyleBackColor = True
        '
        'tabSetupTypes
        '
        Me.tabSetupTypes.Controls.Add(Me.pnlSetupTypes)
        Me.tabSetupTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabSetupTypes.Name = "tabSetupTypes"
        Me.tabSetupTypes.Padding = New System.Windows.Forms.Padding(3)
        Me.tabSetupTypes.Size = New System.Drawing.Size(607, 227)
        Me.tabSetupTypes.TabIndex = 2
        Me.tabSetupTypes.Text = "Setup Types"
        Me.tabSetupTypes.UseVisualStyleBackColor = True
        '
        'pnlSetupTypes
        '
        Me.pnlSetupTypes.Controls.Add(Me.lblDefaultSetupType)
        Me.pnlSetupTypes.Controls.Add(Me.dgvSetupTypes)
        Me.pnlSetupTypes.Controls.Add(Me.chkOverwriteSetuptypes)
        Me.pnlSetupTypes.Controls.Add(Me.cboDefaultSetupType)
        Me.pnlSetupTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSetupTypes.Enabled = False
        Me.pnlSetupTypes.Location = New System.Drawing.Point(3, 3)
        Me.pnlSetupTypes.Name = "pnlSetupTypes"
        Me.pnlSetupTypes.Size = New System.Drawing.Size(601, 221)
        Me.pnlSetupTypes.TabIndex = 3
        '
        'lblDefaultSetupType
        '
        Me.lblDefaultSetupType.AutoEllipsis = True
        Me.lblDefaultSetupType.AutoSize = True
        Me.lblDefaultSetupType.HighlightBorder = False
        Me.lblDefaultSetupType.Location = New System.Drawing.Point(8, 29)
        Me.lblDefaultSetupType.Name = "lblDefaultSetupType"
        Me.lblDefaultSetupType.Size = New System.Drawing.Size(99, 13)
        Me.lblDefaultSetupType.TabIndex = 8
        Me.lblDefaultSetupType.Text = "Default Setup Type"
        Me.lblDefaultSetupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvSetupTypes
        '
        Me.dgvSetupTypes.AllowUserToAddRows = False
        Me.dgvSetupTypes.AllowUserToDeleteRows = False
        Me.dgvSetupTypes.AllowUserToOrderColumns = True
        Me.dgvSetupTypes.AllowUserToResizeRows = False
        Me.dgvSetupTypes.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSetupTypes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSetupTypes.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSetupTypes.CheckBoxes = False
        Me.dgvSetupTypes.ColorColumnWidth = 0.0!
        Me.dgvSetupTypes.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSetupTypes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.dgvSetupTypes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSetupTypes.ColumnsSaved = False
        Me.dgvSetupTypes.ColumnsVisible = 5
        Me.dgvSetupTypes.DateColumns = CType(resources.GetObject("dgvSetupTypes.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.DateFormat = Nothing
        Me.dgvSetupTypes.DecimalColumns = CType(resources.GetObject("dgvSetupTypes.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.DecimalPlaces = 2
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSetupTypes.DefaultCellStyle = DataGridViewCellStyle35
        Me.dgvSetupTypes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvSetupTypes.FrozenColumns = CType(resources.GetObject("dgvSetupTypes.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.GroupBrowse = False
        Me.dgvSetupTypes.HiddenColumns = CType(resources.GetObject("dgvSetupTypes.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.IDColumn = 5
        Me.dgvSetupTypes.IgnoreSpecialColumns = False
        Me.dgvSetupTypes.Location = New System.Drawing.Point(0, 56)
        Me.dgvSetupTypes.MoneyColumns = CType(resources.GetObject("dgvSetupTypes.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.Name = "dgvSetupTypes"
        Me.dgvSetupTypes.Navigator = False
        Me.dgvSetupTypes.NavigatorNode = Nothing
        Me.dgvSetupTypes.Notifications = False
        Me.dgvSetupTypes.PercentColumns = CType(resources.GetObject("dgvSetupTypes.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.PickerName = Nothing
        Me.dgvSetupTypes.ReadOnly = True
        Me.dgvSetupTypes.RowHeadersVisible = False
        Me.dgvSetupTypes.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSetupTypes.RowsDefaultCellStyle = DataGridViewCellStyle36
        Me.dgvSetupTypes.RowTemplate.Height = 19
        Me.dgvSetupTypes.SaveColumns = True
        Me.dgvSetupTypes.SelectFirstRow = False
        Me.dgvSetupTypes.SelectFirstRowValue = -9999
        Me.dgvSetupTypes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSetupTypes.Size = New System.Drawing.Size(601, 168)
        Me.dgvSetupTypes.StandardTab = True
        Me.dgvSetupTypes.SubduedColumns = CType(resources.GetObject("dgvSetupTypes.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.TabIndex = 2
        Me.dgvSetupTypes.TimeColumns = CType(resources.GetObject("dgvSetupTypes.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.TimeFormat = Nothing
        Me.dgvSetupTypes.WeekdayColumns = CType(resources.GetObject("dgvSetupTypes.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'chkOverwriteSetuptypes
        '
        Me.chkOverwriteSetuptypes.AutoEllipsis = True
        Me.chkOverwriteSetuptypes.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkOverwriteSetuptypes.Location = New System.Drawing.Point(0, 0)
        Me.chkOverwriteSetuptypes.Name = "chkOverwriteSetuptypes"
        Me.chkOverwriteSetuptypes.Padding = New System.Windows.Forms.Padding(10, 4, 0, 0)
        Me.chkOverwriteSetuptypes.Size = New System.Drawing.Size(601, 21)
        Me.chkOverwriteSetuptypes.TabIndex = 1
        Me.chkOverwriteSetuptypes.Text = "Overwrite Existing Setup Types and Capacities"
        Me.chkOverwriteSetuptypes.UseVisualStyleBackColor = True
        '
        'cboDefaultSetupType
        '
        Me.cboDefaultSetupType.DisplayMember = "Description"
        Me.cboDefaultSetupType.Enabled = False
        Me.cboDefaultSetupType.FormattingEnabled = True
        Me.cboDefaultSetupType.InitialValueIsNothing = False
        Me.cboDefaultSetupType.Location = New System.Drawing.Point(113, 26)
        Me.cboDefaultSetupType.Name = "cboDefaultSetupType"
        Me.cboDefaultSetupType.PreventDropDown = False
        Me.cboDefaultSetupType.SelectNothingFlag = False
        Me.cboDefaultSetupType.Size = New System.Drawing.Size(209, 21)
        Me.cboDefaultSetupType.TabIndex = 7
        Me.cboDefaultSetupType.ValueMember = "SetupTypeID"
        '
        'tabUDFs
        '
        Me.tabUDFs.Controls.Add(Me.pnlUDFs)
        Me.tabUDFs.Location = New System.Drawing.Point(4, 22)
        Me.tabUDFs.Name = "tabUDFs"
        Me.tabUDFs.Padding = New System.Windows.Forms.Padding(3)
        Me.tabUDFs.Size = New System.Drawing.Size(607, 227)
        Me.tabUDFs.TabIndex = 3
        Me.tabUDFs.Text = "User Defined Fields"
        Me.tabUDFs.UseVisualStyleBackColor = True
        '
        'pnlUDFs
        '
        Me.pnlUDFs.Controls.Add(Me.Panel2)
        Me.pnlUDFs.Controls.Add(Me.chkOverwriteUDFs)
        Me.pnlUDFs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlUDFs.Enabled = False
        Me.pnlUDFs.Location = New System.Drawing.Point(3, 3)
        Me.pnlUDFs.Name = "pnlUDFs"
        Me.pnlUDFs.Size = New System.Drawing.Size(601, 221)
        Me.pnlUDFs.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dgvUDFs)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 21)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(601, 200)
        Me.Panel2.TabIndex = 2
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
        Me.dgvUDFs.ColorColumnWidth = 0.0!
        Me.dgvUDFs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.dgvUDFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUDFs.ColumnsSaved = False
        Me.dgvUDFs.ColumnsVisible = 3
        Me.dgvUDFs.DateColumns = CType(resources.GetObject("dgvUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DateFormat = Nothing
        Me.dgvUDFs.DecimalColumns = CType(resources.GetObject("dgvUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DecimalPlaces = 2
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.DefaultCellStyle = DataGridViewCellStyle38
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
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvUDFs.RowsDefaultCellStyle = DataGridViewCellStyle39
        Me.dgvUDFs.RowTemplate.Height = 19
        Me.dgvUDFs.SaveColumns = True
        Me.dgvUDFs.SelectFirstRow = False
        Me.dgvUDFs.SelectFirstRowValue = -9999
        Me.dgvUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUDFs.Size = New System.Drawing.Size(515, 200)
        Me.dgvUDFs.StandardTab = True
        Me.dgvUDFs.SubduedColumns = CType(resources.GetObject("dgvUDFs.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TabIndex = 2
        Me.dgvUDFs.TimeColumns = CType(resources.GetObject("dgvUDFs.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TimeFormat = Nothing
        Me.dgvUDFs.WeekdayColumns = CType(resources.GetObject("dgvUDFs.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnClearUDFValue)
        Me.Panel3.Controls.Add(Me.btnSetUDFValue)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(515, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(86, 200)
        Me.Panel3.TabIndex = 3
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
        'chkOverwriteUDFs
        '
        Me.chkOverwriteUDFs.AutoEllipsis = True
        Me.chkOverwriteUDFs.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkOverwriteUDFs.Location = New System.Drawing.Point(0, 0)
        Me.chkOverwriteUDFs.Name = "chkOverwriteUDFs"
        Me.chkOverwriteUDFs.Padding = New System.Windows.Forms.Padding(10, 4, 0, 0)
        Me.chkOverwriteUDFs.Size = New System.Drawing.Size(601, 21)
        Me.chkOverwriteUDFs.TabIndex = 1
        Me.chkOverwriteUDFs.Text = "Overwrite Existing"
        Me.chkOverwriteUDFs.UseVisualStyleBackColor = True
        '
        'chkAcademicSpace
        '
        Me.chkAcademicSpace.AutoSize = True
        Me.chkAcademicSpace.Location = New System.Drawing.Point(9, 283)
        Me.chkAcademicSpace.Name = "chkAcademicSpace"
        Me.chkAcademicSpace.Size = New System.Drawing.Size(110, 17)
        Me.chkAcademicSpace.TabIndex = 19
        Me.chkAcademicSpace.Text = "Academic Space:"
        Me.chkAcademicSpace.UseVisualStyleBackColor = True
        '
        'chkFeatures
        '
        Me.chkFeatures.AutoSize = True
        Me.chkFeatures.Location = New System.Drawing.Point(9, 336)
        Me.chkFeatures.Name = "chkFeatures"
        Me.chkFeatures.Size = New System.Drawing.Size(67, 17)
        Me.chkFeatures.TabIndex = 21
        Me.chkFeatures.Text = "Features"
        Me.chkFeatures.UseVisualStyleBackColor = True
        '
        'pnlAcademic
        '
        Me.pnlAcademic.Controls.Add(Me.rdoAcademicNo)
        Me.pnlAcademic.Controls.Add(Me.rdoAcademicYes)
        Me.pnlAcademic.Enabled = False
        Me.pnlAcademic.Location = New System.Drawing.Point(194, 281)
        Me.pnlAcademic.Name = "pnlAcademic"
        Me.pnlAcademic.Size = New System.Drawing.Size(209, 23)
        Me.pnlAcademic.TabIndex = 20
        '
        'rdoAcademicNo
        '
        Me.rdoAcademicNo.AutoSize = True
        Me.rdoAcademicNo.Location = New System.Drawing.Point(52, 1)
        Me.rdoAcademicNo.Name = "rdoAcademicNo"
        Me.rdoAcademicNo.Size = New System.Drawing.Size(39, 17)
        Me.rdoAcademicNo.TabIndex = 1
        Me.rdoAcademicNo.Text = "No"
        Me.rdoAcademicNo.UseVisualStyleBackColor = True
        '
        'rdoAcademicYes
        '
        Me.rdoAcademicYes.AutoSize = True
        Me.rdoAcademicYes.Checked = True
        Me.rdoAcademicYes.Location = New System.Drawing.Point(3, 1)
        Me.rdoAcademicYes.Name = "rdoAcademicYes"
        Me.rdoAcademicYes.Size = New System.Drawing.Size(43, 17)
        Me.rdoAcademicYes.TabIndex = 0
        Me.rdoAcademicYes.TabStop = True
        Me.rdoAcademicYes.Text = "Yes"
        Me.rdoAcademicYes.UseVisualStyleBackColor = True
        '
        'cboAccount
        '
        Me.cboAccount.DisplayMember = "Description"
        Me.cboAccount.Enabled = False
        Me.cboAccount.FormattingEnabled = True
        Me.cboAccount.InitialValueIsNothing = False
        Me.cboAccount.Location = New System.Drawing.Point(195, 83)
        Me.cboAccount.Name = "cboAccount"
        Me.cboAccount.PreventDropDown = False
        Me.cboAccount.SelectNothingFlag = False
        Me.cboAccount.Size = New System.Drawing.Size(209, 21)
        Me.cboAccount.TabIndex = 5
        Me.cboAccount.ValueMember = "ID"
        '
        'chkAccount
        '
        Me.chkAccount.AutoSize = True
        Me.chkAccount.Location = New System.Drawing.Point(10, 85)
        Me.chkAccount.Name = "chkAccount"
        Me.chkAccount.Size = New System.Drawing.Size(69, 17)
        Me.chkAccount.TabIndex = 4
        Me.chkAccount.Text = "Account:"
        Me.chkAccount.UseVisualStyleBackColor = True
        '
        'pnlDisplayOnWeb
        '
        Me.pnlDisplayOnWeb.Controls.Add(Me.rdoDisplayOnWebNo)
        Me.pnlDisplayOnWeb.Controls.Add(Me.rdoDisplayOnWebYes)
        Me.pnlDisplayOnWeb.Enabled = False
        Me.pnlDisplayOnWeb.Location = New System.Drawing.Point(194, 181)
        Me.pnlDisplayOnWeb.Name = "pnlDisplayOnWeb"
        Me.pnlDisplayOnWeb.Size = New System.Drawing.Size(209, 23)
        Me.pnlDisplayOnWeb.TabIndex = 12
        '
        'rdoDisplayOnWebNo
        '
        Me.rdoDisplayOnWebNo.AutoSize = True
        Me.rdoDisplayOnWebNo.Location = New System.Drawing.Point(52, 1)
        Me.rdoDisplayOnWebNo.Name = "rdoDisplayOnWebNo"
        Me.rdoDisplayOnWebNo.Size = New System.Drawing.Size(39, 17)
        Me.rdoDisplayOnWebNo.TabIndex = 1
        Me.rdoDisplayOnWebNo.Text = "No"
        Me.rdoDisplayOnWebNo.UseVisualStyleBackColor = True
        '
        'rdoDisplayOnWebYes
        '
        Me.rdoDisplayOnWebYes.AutoSize = True
        Me.rdoDisplayOnWebYes.Checked = True
        Me.rdoDisplayOnWebYes.Location = New System.Drawing.Point(3, 1)
        Me.rdoDisplayOnWebYes.Name = "rdoDisplayOnWebYes"
        Me.rdoDisplayOnWebYes.Size = New System.Drawing.Size(43, 17)
        Me.rdoDisplayOnWebYes.TabIndex = 0
        Me.rdoDisplayOnWebYes.TabStop = True
        Me.rdoDisplayOnWebYes.Text = "Yes"
        Me.rdoDisplayOnWebYes.UseVisualStyleBackColor = True
        '
        'chkUpdateDisplayOnWeb
        '
        Me.chkUpdateDisplayOnWeb.AutoSize = True
        Me.chkUpdateDisplayOnWeb.Location = New System.Drawing.Point(9, 183)
        Me.chkUpdateDisplayOnWeb.Name = "chkUpdateDisplayOnWeb"
        Me.chkUpdateDisplayOnWeb.Size = New System.Drawing.Size(161, 17)
        Me.chkUpdateDisplayOnWeb.TabIndex = 11
        Me.chkUpdateDisplayOnWeb.Text = "Available to Everyday Users:"
        Me.chkUpdateDisplayOnWeb.UseVisualStyleBackColor = True
        '
        'pnlSetupTeardownHours
        '
        Me.pnlSetupTeardownHours.Controls.Add(Me.chkSetupHours)
        Me.pnlSetupTeardownHours.Controls.Add(Me.numSetupHours)
        Me.pnlSetupTeardownHours.Controls.Add(Me.numTeardownHours)
        Me.pnlSetupTeardownHours.Controls.Add(Me.chkTeardownHours)
        Me.pnlSetupTeardownHours.Location = New System.Drawing.Point(0, 106)
        Me.pnlSetupTeardownHours.Name = "pnlSetupTeardownHours"
        Me.pnlSetupTeardownHours.Size = New System.Drawing.Size(366, 50)
        Me.pnlSetupTeardownHours.TabIndex = 8
        '
        'chkSetupHours
        '
        Me.chkSetupHours.AutoSize = True
        Me.chkSetupHours.Location = New System.Drawing.Point(9, 6)
        Me.chkSetupHours.Name = "chkSetupHours"
        Me.chkSetupHours.Size = New System.Drawing.Size(88, 17)
        Me.chkSetupHours.TabIndex = 0
        Me.chkSetupHours.Text = "Setup Hours:"
        Me.chkSetupHours.UseVisualStyleBackColor = True
        '
        'numSetupHours
        '
        Me.numSetupHours.DecimalPlaces = 2
        Me.numSetupHours.DefaultValue = CType(0, Double)
        Me.numSetupHours.Enabled = False
        Me.numSetupHours.Location = New System.Drawing.Point(194, 3)
        Me.numSetupHours.MaximumValue = 999999
        Me.numSetupHours.MinimumValue = CType(0, Double)
        Me.numSetupHours.Name = "numSetupHours"
        Me.numSetupHours.Nullable = False
        Me.numSetupHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numSetupHours.Size = New System.Drawing.Size(72, 20)
        Me.numSetupHours.TabIndex = 1
        Me.numSetupHours.Tag = "SetupHours"
        Me.numSetupHours.Text = "0"
        Me.numSetupHours.Value = CType(0, Double)
        '
        'numTeardownHours
        '
        Me.numTeardownHours.DecimalPlaces = 2
        Me.numTeardownHours.DefaultValue = CType(0, Double)
        Me.numTeardownHours.Enabled = False
        Me.numTeardownHours.Location = New System.Drawing.Point(194, 29)
        Me.numTeardownHours.MaximumValue = 999999
        Me.numTeardownHours.MinimumValue = CType(0, Double)
        Me.numTeardownHours.Name = "numTeardownHours"
        Me.numTeardownHours.Nullable = False
        Me.numTeardownHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numTeardownHours.Size = New System.Drawing.Size(72, 20)
        Me.numTeardownHours.TabIndex = 3
        Me.numTeardownHours.Tag = "TeardownHours"
        Me.numTeardownHours.Text = "0"
        Me.numTeardownHours.Value = CType(0, Double)
        '
        'chkTeardownHours
        '
        Me.chkTeardownHours.AutoSize = True
        Me.chkTeardownHours.Location = New System.Drawing.Point(9, 31)
        Me.chkTeardownHours.Name = "chkTeardownHours"
        Me.chkTeardownHours.Size = New System.Drawing.Size(108, 17)
        Me.chkTeardownHours.TabIndex = 2
        Me.chkTeardownHours.Text = "Teardown Hours:"
        Me.chkTeardownHours.UseVisualStyleBackColor = True
        '
        'lblRoomProperties
        '
        Me.lblRoomProperties.AutoEllipsis = True
        Me.lblRoomProperties.AutoSize = True
        Me.lblRoomProperties.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRoomProperties.HighlightBorder = False
        Me.lblRoomProperties.Location = New System.Drawing.Point(22, 6)
        Me.lblRoomProperties.Name = "lblRoomProperties"
        Me.lblRoomProperties.Size = New System.Drawing.Size(85, 13)
        Me.lblRoomProperties.TabIndex = 116
        Me.lblRoomProperties.Text = "Room Properties"
        Me.lblRoomProperties.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(3, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(761, 2)
        Me.Label3.TabIndex = 115
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFloor
        '
        Me.cboFloor.DisplayMember = "Description"
        Me.cboFloor.Enabled = False
        Me.cboFloor.FormattingEnabled = True
        Me.cboFloor.InitialValueIsNothing = False
        Me.cboFloor.Location = New System.Drawing.Point(195, 56)
        Me.cboFloor.Name = "cboFloor"
        Me.cboFloor.PreventDropDown = False
        Me.cboFloor.SelectNothingFlag = False
        Me.cboFloor.Size = New System.Drawing.Size(209, 21)
        Me.cboFloor.TabIndex = 3
        Me.cboFloor.ValueMember = "ID"
        '
        'chkFloor
        '
        Me.chkFloor.AutoSize = True
        Me.chkFloor.Location = New System.Drawing.Point(10, 58)
        Me.chkFloor.Name = "chkFloor"
        Me.chkFloor.Size = New System.Drawing.Size(52, 17)
        Me.chkFloor.TabIndex = 2
        Me.chkFloor.Text = "Floor:"
        Me.chkFloor.UseVisualStyleBackColor = True
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.Enabled = False
        Me.cboRoomType.FormattingEnabled = True
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(195, 29)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(209, 21)
        Me.cboRoomType.TabIndex = 1
        Me.cboRoomType.ValueMember = "ID"
        '
        'chkRoomType
        '
        Me.chkRoomType.AutoEllipsis = True
        Me.chkRoomType.Location = New System.Drawing.Point(10, 31)
        Me.chkRoomType.Name = "chkRoomType"
        Me.chkRoomType.Size = New System.Drawing.Size(132, 17)
        Me.chkRoomType.TabIndex = 0
        Me.chkRoomType.Text = "Room Type:"
        Me.chkRoomType.UseVisualStyleBackColor = True
        '
        'pnlRooms
        '
        Me.pnlRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRooms.Controls.Add(Me.rpRooms)
        Me.pnlRooms.Location = New System.Drawing.Point(2, 2)
        Me.pnlRooms.Name = "pnlRooms"
        Me.pnlRooms.Size = New System.Drawing.Size(766, 593)
        Me.pnlRooms.TabIndex = 1
        Me.pnlRooms.Visible = False
        '
        'rpRooms
        '
        Me.rpRooms.BackColor = System.Drawing.Color.Transparent
        Me.rpRooms.DisplaySecondary = False
        Me.rpRooms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rpRooms.DomainID = 0
        Me.rpRooms.HideOverrideDescriptionRooms = False
        Me.rpRooms.IgnoreOverrideDescriptionCheck = False
        Me.rpRooms.Location = New System.Drawing.Point(0, 0)
        Me.rpRooms.LockSelection = False
        Me.rpRooms.Name = "rpRooms"
        Me.rpRooms.ParentID = 0
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.Selection
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = True
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = True
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(766, 593)
        Me.rpRooms.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(2, 601)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Enabled = False
        Me.btnNext.Location = New System.Drawing.Point(693, 601)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 3
        Me.btnNext.Text = "&Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(612, 601)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 4
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        Me.btnPrevious.Visible = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 596)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(761, 2)
        Me.Label2.TabIndex = 116
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmRoomConfigurationWizard
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(770, 626)
        Me.Controls.Add(Me.pnlProperties)
        Me.Controls.Add(Me.pnlRooms)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(786, 665)
        Me.Name = "frmRoomConfigurationWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Room Configuration Wizard"
        Me.pnlProperties.ResumeLayout(False)
        Me.pnlProperties.PerformLayout()
        Me.pnlPromptForBillingReference.ResumeLayout(False)
        Me.pnlPromptForBillingReference.PerformLayout()
        Me.pnlRequiresCheckIn.ResumeLayout(False)
        Me.pnlRequiresCheckIn.PerformLayout()
        Me.pnlCheckInMinutes.ResumeLayout(False)
        Me.pnlCheckInMinutes.PerformLayout()
        Me.pnlActive.ResumeLayout(False)
        Me.pnlActive.PerformLayout()
        Me.tabItems.ResumeLayout(False)
        Me.tabFeatures.ResumeLayout(False)
        Me.pnlFeatures.ResumeLayout(False)
        Me.tabExcludedResources.ResumeLayout(False)
        Me.pnlExcludedResources.ResumeLayout(False)
        Me.tabSetupTypes.ResumeLayout(False)
        Me.pnlSetupTypes.ResumeLayout(False)
        Me.pnlSetupTypes.PerformLayout()
        CType(Me.dgvSetupTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUDFs.ResumeLayout(False)
        Me.pnlUDFs.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.pnlAcademic.ResumeLayout(False)
        Me.pnlAcademic.PerformLayout()
        Me.pnlDisplayOnWeb.ResumeLayout(False)
        Me.pnlDisplayOnWeb.PerformLayout()
        Me.pnlSetupTeardownHours.ResumeLayout(False)
        Me.pnlSetupTeardownHours.PerformLayout()
        Me.pnlRooms.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlProperties As System.Windows.Forms.Panel
    Friend WithEvents pnlRooms As System.Windows.Forms.Panel
    Friend WithEvents rpRooms As TELLERA.Common.Controls.RoomPicker
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkRoomType As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSetupHours As TELLERA.Common.Controls.CheckBox
    Friend WithEvents numSetupHours As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkFeatures As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlFeatures As System.Windows.Forms.Panel
    Friend WithEvents chkTeardownHours As TELLERA.Common.Controls.CheckBox
    Friend WithEvents numTeardownHours As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents cboFloor As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkFloor As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblRoomProperties As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents chkAcademicSpace As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSetupTypes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkOverwriteFeatures As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkOverwriteSetuptypes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlSetupTeardownHours As System.Windows.Forms.Panel
    Friend WithEvents pikFeatures As TELLERA.Common.Controls.Picker
    Friend WithEvents chkExcludedResources As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkOverwriteExcludedResources As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlExcludedResources As System.Windows.Forms.Panel
    Friend WithEvents pikExcludedResources As TELLERA.Common.Controls.Picker
    Friend WithEvents dgvSetupTypes As TELLERA.Common.Controls.DataGridView
    Friend WithEvents chkUpdateDisplayOnWeb As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlDisplayOnWeb As System.Windows.Forms.Panel
    Friend WithEvents rdoDisplayOnWebNo As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoDisplayOnWebYes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlAcademic As System.Windows.Forms.Panel
    Friend WithEvents rdoAcademicNo As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoAcademicYes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents cboAccount As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkAccount As TELLERA.Common.Controls.CheckBox
    Friend WithEvents tabItems As System.Windows.Forms.TabControl
    Friend WithEvents tabFeatures As System.Windows.Forms.TabPage
    Friend WithEvents tabExcludedResources As System.Windows.Forms.TabPage
    Friend WithEvents tabSetupTypes As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlSetupTypes As System.Windows.Forms.Panel
    Friend WithEvents cboDefaultSetupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkActive As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlActive As System.Windows.Forms.Panel
    Friend WithEvents rdoActiveNo As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoActiveYes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkUDFs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents tabUDFs As System.Windows.Forms.TabPage
    Friend WithEvents pnlUDFs As System.Windows.Forms.Panel
    Friend WithEvents chkOverwriteUDFs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dgvUDFs As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnClearUDFValue As TELLERA.Common.Controls.Button
    Friend WithEvents btnSetUDFValue As TELLERA.Common.Controls.Button
    Friend WithEvents chkRequiresCheckIn As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlRequiresCheckIn As System.Windows.Forms.Panel
    Friend WithEvents rdoRequiresCheckInNo As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoRequiresCheckInYes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlCheckInMinutes As System.Windows.Forms.Panel
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents numCheckInMinutes As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pnlPromptForBillingReference As System.Windows.Forms.Panel
    Friend WithEvents rdoPromptForBillingReferenceNo As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoPromptForBillingReferenceYes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkPromptForBillingReference As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDefaultSetupType As TELLERA.Common.Controls.Label
    Friend WithEvents numRoomSize As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkRoomSize As TELLERA.Common.Controls.CheckBox
End Class
