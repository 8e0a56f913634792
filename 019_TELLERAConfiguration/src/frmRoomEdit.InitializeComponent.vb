Imports TELLERA.Common
Imports TELLERA.Common.Globals

Partial Class frmRoomEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRoomEdit))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.pnlVirtual = New System.Windows.Forms.Panel()
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.txtCalendaringTBDRoomDescription = New System.Windows.Forms.TextBox()
        Me.lblCalendaringTBDDescription = New TELLERA.Common.Controls.Label()
        Me.chkCalendaringTBDRoom = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPromptForBillngReference = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkHideGroup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkRoomAlertDisplayOnWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlRoom = New System.Windows.Forms.Panel()
        Me.gbCheckIn = New System.Windows.Forms.GroupBox()
        Me.chkRequiresCheckIn = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlCheckInMinutes = New System.Windows.Forms.Panel()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.numCheckInMinutes = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblCostPerHour = New TELLERA.Common.Controls.Label()
        Me.txtHVACZone = New System.Windows.Forms.TextBox()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtExternalReference = New System.Windows.Forms.TextBox()
        Me.lblExternalReference = New TELLERA.Common.Controls.Label()
        Me.txtURL = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.chkAcademicSpace = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboAccount = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.cboFloor = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtSize = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblSize = New TELLERA.Common.Controls.Label()
        Me.lblFloor = New TELLERA.Common.Controls.Label()
        Me.lblRoomType = New TELLERA.Common.Controls.Label()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.lblPhone = New TELLERA.Common.Controls.Label()
        Me.txtRoomCards = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblRoomCards = New TELLERA.Common.Controls.Label()
        Me.lblAccount = New TELLERA.Common.Controls.Label()
        Me.pnlRoomInfo = New System.Windows.Forms.Panel()
        Me.lblRoomCode = New TELLERA.Common.Controls.Label()
        Me.txtSetupHours = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtSequence = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblSetupHours = New TELLERA.Common.Controls.Label()
        Me.cboRoomClassification = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblTeardownHours = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.txtTeardownHours = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblRoomName = New TELLERA.Common.Controls.Label()
        Me.txtRoomCode = New System.Windows.Forms.TextBox()
        Me.lblBookSequence = New TELLERA.Common.Controls.Label()
        Me.lblNotes = New TELLERA.Common.Controls.Label()
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.tabCalculations = New System.Windows.Forms.TabPage()
        Me.pikCalculations = New TELLERA.Common.Controls.Picker()
        Me.tabComponents = New System.Windows.Forms.TabPage()
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker()
        Me.tabFeatures = New System.Windows.Forms.TabPage()
        Me.pikFeatures = New TELLERA.Common.Controls.Picker()
        Me.tabSetupTypes = New System.Windows.Forms.TabPage()
        Me.cboDefaultSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDefaultSetupType = New TELLERA.Common.Controls.Label()
        Me.dgvSetupTypes = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabPricing = New System.Windows.Forms.TabPage()
        Me.dgvPricing = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabAttachments = New System.Windows.Forms.TabPage()
        Me.pnlAttachments = New System.Windows.Forms.Panel()
        Me.dgvAttachments = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlAttachmentControls = New System.Windows.Forms.Panel()
        Me.btnNew = New TELLERA.Common.Controls.Button()
        Me.btnDelete = New TELLERA.Common.Controls.Button()
        Me.btnView = New TELLERA.Common.Controls.Button()
        Me.opnAttachment = New System.Windows.Forms.OpenFileDialog()
        Me.tabImages = New System.Windows.Forms.TabPage()
        Me.pnlImage = New System.Windows.Forms.Panel()
        Me.pnlImageBase = New System.Windows.Forms.Panel()
        Me.picImage = New System.Windows.Forms.PictureBox()
        Me.pnlImageList = New System.Windows.Forms.Panel()
        Me.dgvImages = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlImageControls = New System.Windows.Forms.Panel()
        Me.btnViewPDF = New TELLERA.Common.Controls.Button()
        Me.btnNewImage = New TELLERA.Common.Controls.Button()
        Me.btnDeleteImage = New TELLERA.Common.Controls.Button()
        Me.opnImage = New System.Windows.Forms.OpenFileDialog()
        Me.tabDrawings = New System.Windows.Forms.TabPage()
        Me.pnlDrawings = New System.Windows.Forms.Panel()
        Me.dgvDrawings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlDrawingControls = New System.Windows.Forms.Panel()
        Me.btnAttachDrawing = New TELLERA.Common.Controls.Button()
        Me.btnDetachDrawing = New TELLERA.Common.Controls.Button()
        Me.btnCreateDrawing = New TELLERA.Common.Controls.Button()
        Me.btnOpenDrawing = New TELLERA.Common.Controls.Button()
        Me.opnDrawing = New System.Windows.Forms.OpenFileDialog()
        Me.tabExcludedResources = New System.Windows.Forms.TabPage()
        Me.pikExcludedResources = New TELLERA.Common.Controls.Picker()
        Me.tabUDFs = New System.Windows.Forms.TabPage()
        Me.dgvUDFs = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnClearUDFValue = New TELLERA.Common.Controls.Button()
        Me.btnSetUDFValue = New TELLERA.Common.Controls.Button()
        Me.tmrEditNextCell = New System.Windows.Forms.Timer(Me.components)
        Me.tabWebProcessTemplates = New System.Windows.Forms.TabPage()
        Me.pikWebTemplates = New TELLERA.Common.Controls.Picker()
        Me.tabNotes = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.txtAlert = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.txtConfirmationNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.lblRoomID = New TELLERA.Common.Controls.Label()
        Me.tabExchangeRoomSync = New System.Windows.Forms.TabPage()
        Me.txtExchangeRoomMailbox1 = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtExchangeRoomMailbox2 = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.txtExchangeRoomMailbox3 = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.txtExchangeRoomMailbox4 = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.txtExchangeRoomMailbox5 = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.tabItem.SuspendLayout()
        Me.tabAudit.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlVirtual.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.pnlRoom.SuspendLayout()
        Me.gbCheckIn.SuspendLayout()
        Me.pnlCheckInMinutes.SuspendLayout()
        Me.pnlRoomInfo.SuspendLayout()
        Me.tabCalculations.SuspendLayout()
        Me.tabComponents.SuspendLayout()
        Me.tabFeatures.SuspendLayout()
        Me.tabSetupTypes.SuspendLayout()
        CType(Me.dgvSetupTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPricing.SuspendLayout()
        CType(Me.dgvPricing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabAttachments.SuspendLayout()
        Me.pnlAttachments.SuspendLayout()
        CType(Me.dgvAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAttachmentControls.SuspendLayout()
        Me.tabImages.SuspendLayout()
        Me.pnlImage.SuspendLayout()
        Me.pnlImageBase.SuspendLayout()
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlImageList.SuspendLayout()
        CType(Me.dgvImages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlImageControls.SuspendLayout()
        Me.tabDrawings.SuspendLayout()
        Me.pnlDrawings.SuspendLayout()
        CType(Me.dgvDrawings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDrawingControls.SuspendLayout()
        Me.tabExcludedResources.SuspendLayout()
        Me.tabUDFs.SuspendLayout()
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tabWebProcessTemplates.SuspendLayout()
        Me.tabNotes.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tabExchangeRoomSync.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabNotes)
        Me.tabItem.Controls.Add(Me.tabExchangeRoomSync)
        Me.tabItem.Controls.Add(Me.tabCalculations)
        Me.tabItem.Controls.Add(Me.tabPricing)
        Me.tabItem.Controls.Add(Me.tabSetupTypes)
        Me.tabItem.Controls.Add(Me.tabComponents)
        Me.tabItem.Controls.Add(Me.tabFeatures)
        Me.tabItem.Controls.Add(Me.tabExcludedResources)
        Me.tabItem.Controls.Add(Me.tabAttachments)
        Me.tabItem.Controls.Add(Me.tabImages)
        Me.tabItem.Controls.Add(Me.tabDrawings)
        Me.tabItem.Controls.Add(Me.tabUDFs)
        Me.tabItem.Controls.Add(Me.tabWebProcessTemplates)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(885, 673)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(818, 689)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(735, 689)
        '
        'tabAudit
        '
        Me.tabAudit.Controls.Add(Me.lblRoomID)
        Me.tabAudit.Controls.Add(Me.Label13)
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(704, 455)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 689)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(663, 689)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.pnlVirtual)
        Me.tabDescription.Controls.Add(Me.pnlRoom)
        Me.tabDescription.Controls.Add(Me.pnlRoomInfo)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(877, 647)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Room"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'pnlVirtual
        '
        Me.pnlVirtual.Controls.Add(Me.gbVirtual)
        Me.pnlVirtual.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlVirtual.Location = New System.Drawing.Point(0, 466)
        Me.pnlVirtual.Name = "pnlVirtual"
        Me.pnlVirtual.Size = New System.Drawing.Size(877, 157)
        Me.pnlVirtual.TabIndex = 3
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.txtCalendaringTBDRoomDescription)
        Me.gbVirtual.Controls.Add(Me.lblCalendaringTBDDescription)
        Me.gbVirtual.Controls.Add(Me.chkCalendaringTBDRoom)
        Me.gbVirtual.Controls.Add(Me.chkPromptForBillngReference)
        Me.gbVirtual.Controls.Add(Me.chkHideGroup)
        Me.gbVirtual.Controls.Add(Me.chkDisplayOnWeb)
        Me.gbVirtual.Controls.Add(Me.chkRoomAlertDisplayOnWeb)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(4, 10)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(870, 144)
        Me.gbVirtual.TabIndex = 8
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Application Settings"
        '
        'txtCalendaringTBDRoomDescription
        '
        Me.txtCalendaringTBDRoomDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtCalendaringTBDRoomDescription.Location = New System.Drawing.Point(326, 119)
        Me.txtCalendaringTBDRoomDescription.Name = "txtCalendaringTBDRoomDescription"
        Me.txtCalendaringTBDRoomDescription.Size = New System.Drawing.Size(259, 20)
        Me.txtCalendaringTBDRoomDescription.TabIndex = 39
        Me.txtCalendaringTBDRoomDescription.Tag = "CalendaringTBDRoomDescription"
        '
        'lblCalendaringTBDDescription
        '
        Me.lblCalendaringTBDDescription.AutoEllipsis = True
        Me.lblCalendaringTBDDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCalendaringTBDDescription.HighlighColor = System.Drawing.Color.Empty
        Me.lblCalendaringTBDDescription.HighlightBorder = False
        Me.lblCalendaringTBDDescription.Location = New System.Drawing.Point(256, 118)
        Me.lblCalendaringTBDDescription.Name = "lblCalendaringTBDDescription"
        Me.lblCalendaringTBDDescription.Size = New System.Drawing.Size(64, 20)
        Me.lblCalendaringTBDDescription.TabIndex = 40
        Me.lblCalendaringTBDDescription.Text = "Display As:"
        Me.lblCalendaringTBDDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCalendaringTBDRoom
        '
        Me.chkCalendaringTBDRoom.AutoEllipsis = True
        Me.chkCalendaringTBDRoom.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCalendaringTBDRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCalendaringTBDRoom.Location = New System.Drawing.Point(0, 118)
        Me.chkCalendaringTBDRoom.Name = "chkCalendaringTBDRoom"
        Me.chkCalendaringTBDRoom.Size = New System.Drawing.Size(248, 20)
        Me.chkCalendaringTBDRoom.TabIndex = 4
        Me.chkCalendaringTBDRoom.Text = "Calendaring TBD Room For Building:"
        Me.chkCalendaringTBDRoom.UseVisualStyleBackColor = True
        '
        'chkPromptForBillngReference
        '
        Me.chkPromptForBillngReference.AutoEllipsis = True
        Me.chkPromptForBillngReference.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPromptForBillngReference.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPromptForBillngReference.Location = New System.Drawing.Point(0, 95)
        Me.chkPromptForBillngReference.Name = "chkPromptForBillngReference"
        Me.chkPromptForBillngReference.Size = New System.Drawing.Size(248, 20)
        Me.chkPromptForBillngReference.TabIndex = 3
        Me.chkPromptForBillngReference.Text = "Prompt for Billing Reference:"
        Me.chkPromptForBillngReference.UseVisualStyleBackColor = True
        '
        'chkHideGroup
        '
        Me.chkHideGroup.AutoEllipsis = True
        Me.chkHideGroup.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHideGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHideGroup.Location = New System.Drawing.Point(0, 45)
        Me.chkHideGroup.Name = "chkHideGroup"
        Me.chkHideGroup.Size = New System.Drawing.Size(248, 24)
        Me.chkHideGroup.TabIndex = 1
        Me.chkHideGroup.Text = "Hide Group:"
        '
        'chkDisplayOnWeb
        '
        Me.chkDisplayOnWeb.AutoEllipsis = True
        Me.chkDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkDisplayOnWeb.Location = New System.Drawing.Point(0, 20)
        Me.chkDisplayOnWeb.Name = "chkDisplayOnWeb"
        Me.chkDisplayOnWeb.Size = New System.Drawing.Size(248, 24)
        Me.chkDisplayOnWeb.TabIndex = 0
        Me.chkDisplayOnWeb.Text = "Available to Everyday Users:"
        '
        'chkRoomAlertDisplayOnWeb
        '
        Me.chkRoomAlertDisplayOnWeb.AutoEllipsis = True
        Me.chkRoomAlertDisplayOnWeb.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRoomAlertDisplayOnWeb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRoomAlertDisplayOnWeb.Location = New System.Drawing.Point(0, 70)
        Me.chkRoomAlertDisplayOnWeb.Name = "chkRoomAlertDisplayOnWeb"
        Me.chkRoomAlertDisplayOnWeb.Size = New System.Drawing.Size(248, 20)
        Me.chkRoomAlertDisplayOnWeb.TabIndex = 2
        Me.chkRoomAlertDisplayOnWeb.Text = "Display Alert to Everyday Users:"
        Me.chkRoomAlertDisplayOnWeb.UseVisualStyleBackColor = True
        '
        'pnlRoom
        '
        Me.pnlRoom.Controls.Add(Me.gbCheckIn)
        Me.pnlRoom.Controls.Add(Me.lblCostPerHour)
        Me.pnlRoom.Controls.Add(Me.txtHVACZone)
        Me.pnlRoom.Controls.Add(Me.Label2)
        Me.pnlRoom.Controls.Add(Me.txtExternalReference)
        Me.pnlRoom.Controls.Add(Me.lblExternalReference)
        Me.pnlRoom.Controls.Add(Me.txtURL)
        Me.pnlRoom.Controls.Add(Me.Label1)
        Me.pnlRoom.Controls.Add(Me.chkAcademicSpace)
        Me.pnlRoom.Controls.Add(Me.cboAccount)
        Me.pnlRoom.Controls.Add(Me.cboBuilding)
        Me.pnlRoom.Controls.Add(Me.cboRoomType)
        Me.pnlRoom.Controls.Add(Me.txtPhone)
        Me.pnlRoom.Controls.Add(Me.cboFloor)
        Me.pnlRoom.Controls.Add(Me.txtSize)
        Me.pnlRoom.Controls.Add(Me.lblSize)
        Me.pnlRoom.Controls.Add(Me.lblFloor)
        Me.pnlRoom.Controls.Add(Me.lblRoomType)
        Me.pnlRoom.Controls.Add(Me.lblBuilding)
        Me.pnlRoom.Controls.Add(Me.lblPhone)
        Me.pnlRoom.Controls.Add(Me.txtRoomCards)
        Me.pnlRoom.Controls.Add(Me.lblRoomCards)
        Me.pnlRoom.Controls.Add(Me.lblAccount)
        Me.pnlRoom.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRoom.Location = New System.Drawing.Point(0, 128)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(877, 338)
        Me.pnlRoom.TabIndex = 1
        '
        'gbCheckIn
        '
        Me.gbCheckIn.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbCheckIn.Controls.Add(Me.chkRequiresCheckIn)
        Me.gbCheckIn.Controls.Add(Me.pnlCheckInMinutes)
        Me.gbCheckIn.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbCheckIn.Location = New System.Drawing.Point(5, 292)
        Me.gbCheckIn.Name = "gbCheckIn"
        Me.gbCheckIn.Size = New System.Drawing.Size(869, 44)
        Me.gbCheckIn.TabIndex = 50
        Me.gbCheckIn.TabStop = False
        Me.gbCheckIn.Text = "Check In"
        '
        'chkRequiresCheckIn
        '
        Me.chkRequiresCheckIn.AutoEllipsis = True
        Me.chkRequiresCheckIn.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRequiresCheckIn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRequiresCheckIn.Location = New System.Drawing.Point(0, 19)
        Me.chkRequiresCheckIn.Name = "chkRequiresCheckIn"
        Me.chkRequiresCheckIn.Size = New System.Drawing.Size(134, 20)
        Me.chkRequiresCheckIn.TabIndex = 10
        Me.chkRequiresCheckIn.Text = "Requires Check In:"
        Me.chkRequiresCheckIn.UseVisualStyleBackColor = True
        '
        'pnlCheckInMinutes
        '
        Me.pnlCheckInMinutes.Controls.Add(Me.Label4)
        Me.pnlCheckInMinutes.Controls.Add(Me.Label3)
        Me.pnlCheckInMinutes.Controls.Add(Me.numCheckInMinutes)
        Me.pnlCheckInMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlCheckInMinutes.Location = New System.Drawing.Point(140, 16)
        Me.pnlCheckInMinutes.Name = "pnlCheckInMinutes"
        Me.pnlCheckInMinutes.Size = New System.Drawing.Size(353, 24)
        Me.pnlCheckInMinutes.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlighColor = System.Drawing.Color.Empty
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(167, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(183, 20)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Minutes Prior To Booking Event Start"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlighColor = System.Drawing.Color.Empty
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(3, 2)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 20)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Allow Check In"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numCheckInMinutes
        '
        Me.numCheckInMinutes.DecimalPlaces = 0
        Me.numCheckInMinutes.DefaultValue = 0R
        Me.numCheckInMinutes.Enabled = False
        Me.numCheckInMinutes.Location = New System.Drawing.Point(89, 2)
        Me.numCheckInMinutes.MaximumValue = 32000.0R
        Me.numCheckInMinutes.MinimumValue = 0R
        Me.numCheckInMinutes.Name = "numCheckInMinutes"
        Me.numCheckInMinutes.Nullable = False
        Me.numCheckInMinutes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numCheckInMinutes.Size = New System.Drawing.Size(72, 20)
        Me.numCheckInMinutes.TabIndex = 11
        Me.numCheckInMinutes.Tag = "SetupHours"
        Me.numCheckInMinutes.Text = "0"
        Me.numCheckInMinutes.Value = 0R
        '
        'lblCostPerHour
        '
        Me.lblCostPerHour.AutoEllipsis = True
        Me.lblCostPerHour.AutoSize = True
        Me.lblCostPerHour.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCostPerHour.HighlighColor = System.Drawing.Color.Empty
        Me.lblCostPerHour.HighlightBorder = False
        Me.lblCostPerHour.Location = New System.Drawing.Point(202, 194)
        Me.lblCostPerHour.Name = "lblCostPerHour"
        Me.lblCostPerHour.Size = New System.Drawing.Size(79, 13)
        Me.lblCostPerHour.TabIndex = 49
        Me.lblCostPerHour.Text = "Cost Per Hour: "
        Me.lblCostPerHour.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHVACZone
        '
        Me.txtHVACZone.Location = New System.Drawing.Point(124, 138)
        Me.txtHVACZone.Name = "txtHVACZone"
        Me.txtHVACZone.Size = New System.Drawing.Size(200, 20)
        Me.txtHVACZone.TabIndex = 5
        Me.txtHVACZone.Tag = "HVACZone"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlighColor = System.Drawing.Color.Empty
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 137)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 20)
        Me.Label2.TabIndex = 48
        Me.Label2.Text = "HVAC Zone:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExternalReference
        '
        Me.txtExternalReference.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExternalReference.Location = New System.Drawing.Point(124, 268)
        Me.txtExternalReference.Name = "txtExternalReference"
        Me.txtExternalReference.Size = New System.Drawing.Size(745, 20)
        Me.txtExternalReference.TabIndex = 11
        Me.txtExternalReference.Tag = "ExternalReference"
        '
        'lblExternalReference
        '
        Me.lblExternalReference.AutoEllipsis = True
        Me.lblExternalReference.HighlighColor = System.Drawing.Color.Empty
        Me.lblExternalReference.HighlightBorder = False
        Me.lblExternalReference.Location = New System.Drawing.Point(4, 267)
        Me.lblExternalReference.Name = "lblExternalReference"
        Me.lblExternalReference.Size = New System.Drawing.Size(109, 20)
        Me.lblExternalReference.TabIndex = 46
        Me.lblExternalReference.Text = "External Reference:"
        Me.lblExternalReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtURL
        '
        Me.txtURL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtURL.Location = New System.Drawing.Point(124, 164)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtURL.Size = New System.Drawing.Size(745, 20)
        Me.txtURL.TabIndex = 6
        Me.txtURL.Tag = "URL"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlighColor = System.Drawing.Color.Empty
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 164)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(120, 20)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "URL:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAcademicSpace
        '
        Me.chkAcademicSpace.AutoEllipsis = True
        Me.chkAcademicSpace.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAcademicSpace.Location = New System.Drawing.Point(4, 242)
        Me.chkAcademicSpace.Name = "chkAcademicSpace"
        Me.chkAcademicSpace.Size = New System.Drawing.Size(134, 20)
        Me.chkAcademicSpace.TabIndex = 9
        Me.chkAcademicSpace.Text = "Academic:"
        Me.chkAcademicSpace.UseVisualStyleBackColor = True
        '
        'cboAccount
        '
        Me.cboAccount.DisplayMember = "Description"
        Me.cboAccount.InitialValueIsNothing = False
        Me.cboAccount.Location = New System.Drawing.Point(124, 84)
        Me.cboAccount.Name = "cboAccount"
        Me.cboAccount.PreventDropDown = False
        Me.cboAccount.SelectNothingFlag = False
        Me.cboAccount.Size = New System.Drawing.Size(200, 21)
        Me.cboAccount.TabIndex = 3
        Me.cboAccount.Tag = "AccountID"
        Me.cboAccount.ValueMember = "ID"
        '
        'cboBuilding
        '
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.InitialValueIsNothing = False
        Me.cboBuilding.Location = New System.Drawing.Point(124, 28)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = False
        Me.cboBuilding.Size = New System.Drawing.Size(200, 21)
        Me.cboBuilding.TabIndex = 1
        Me.cboBuilding.Tag = "BuildingID"
        Me.cboBuilding.ValueMember = "ID"
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(124, 0)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(200, 21)
        Me.cboRoomType.TabIndex = 0
        Me.cboRoomType.Tag = "GroupingID"
        Me.cboRoomType.ValueMember = "ID"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(124, 112)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(200, 20)
        Me.txtPhone.TabIndex = 4
        Me.txtPhone.Tag = "Phone"
        '
        'cboFloor
        '
        Me.cboFloor.DisplayMember = "Description"
        Me.cboFloor.InitialValueIsNothing = False
        Me.cboFloor.Location = New System.Drawing.Point(124, 56)
        Me.cboFloor.Name = "cboFloor"
        Me.cboFloor.PreventDropDown = False
        Me.cboFloor.SelectNothingFlag = False
        Me.cboFloor.Size = New System.Drawing.Size(200, 21)
        Me.cboFloor.TabIndex = 2
        Me.cboFloor.Tag = "FloorID"
        Me.cboFloor.ValueMember = "ID"
        '
        'txtSize
        '
        Me.txtSize.DecimalPlaces = 0
        Me.txtSize.DefaultValue = 0R
        Me.txtSize.Location = New System.Drawing.Point(124, 190)
        Me.txtSize.MaximumValue = 999999.0R
        Me.txtSize.MinimumValue = 0R
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Nullable = False
        Me.txtSize.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtSize.Size = New System.Drawing.Size(72, 20)
        Me.txtSize.TabIndex = 7
        Me.txtSize.Tag = "RoomSize"
        Me.txtSize.Text = "0"
        Me.txtSize.Value = 0R
        '
        'lblSize
        '
        Me.lblSize.AutoEllipsis = True
        Me.lblSize.HighlighColor = System.Drawing.Color.Empty
        Me.lblSize.HighlightBorder = False
        Me.lblSize.Location = New System.Drawing.Point(4, 190)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(120, 20)
        Me.lblSize.TabIndex = 22
        Me.lblSize.Text = "Size:"
        Me.lblSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFloor
        '
        Me.lblFloor.AutoEllipsis = True
        Me.lblFloor.HighlighColor = System.Drawing.Color.Empty
        Me.lblFloor.HighlightBorder = False
        Me.lblFloor.Location = New System.Drawing.Point(4, 56)
        Me.lblFloor.Name = "lblFloor"
        Me.lblFloor.Size = New System.Drawing.Size(120, 20)
        Me.lblFloor.TabIndex = 20
        Me.lblFloor.Text = "Floor:"
        Me.lblFloor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.HighlighColor = System.Drawing.Color.Empty
        Me.lblRoomType.HighlightBorder = False
        Me.lblRoomType.Location = New System.Drawing.Point(4, 0)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(120, 20)
        Me.lblRoomType.TabIndex = 18
        Me.lblRoomType.Text = "Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlighColor = System.Drawing.Color.Empty
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(4, 28)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(120, 20)
        Me.lblBuilding.TabIndex = 12
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPhone
        '
        Me.lblPhone.AutoEllipsis = True
        Me.lblPhone.HighlighColor = System.Drawing.Color.Empty
        Me.lblPhone.HighlightBorder = False
        Me.lblPhone.Location = New System.Drawing.Point(4, 112)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(120, 20)
        Me.lblPhone.TabIndex = 38
        Me.lblPhone.Text = "Phone:"
        Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRoomCards
        '
        Me.txtRoomCards.DecimalPlaces = 0
        Me.txtRoomCards.DefaultValue = 0R
        Me.txtRoomCards.Location = New System.Drawing.Point(124, 216)
        Me.txtRoomCards.MaximumValue = 999999.0R
        Me.txtRoomCards.MinimumValue = 0R
        Me.txtRoomCards.Name = "txtRoomCards"
        Me.txtRoomCards.Nullable = False
        Me.txtRoomCards.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtRoomCards.Size = New System.Drawing.Size(72, 20)
        Me.txtRoomCards.TabIndex = 8
        Me.txtRoomCards.Tag = "RoomCards"
        Me.txtRoomCards.Text = "0"
        Me.txtRoomCards.Value = 0R
        '
        'lblRoomCards
        '
        Me.lblRoomCards.AutoEllipsis = True
        Me.lblRoomCards.HighlighColor = System.Drawing.Color.Empty
        Me.lblRoomCards.HighlightBorder = False
        Me.lblRoomCards.Location = New System.Drawing.Point(4, 216)
        Me.lblRoomCards.Name = "lblRoomCards"
        Me.lblRoomCards.Size = New System.Drawing.Size(120, 20)
        Me.lblRoomCards.TabIndex = 42
        Me.lblRoomCards.Text = "No. Room Cards:"
        Me.lblRoomCards.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAccount
        '
        Me.lblAccount.AutoEllipsis = True
        Me.lblAccount.HighlighColor = System.Drawing.Color.Empty
        Me.lblAccount.HighlightBorder = False
        Me.lblAccount.Location = New System.Drawing.Point(4, 84)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(120, 20)
        Me.lblAccount.TabIndex = 28
        Me.lblAccount.Text = "Account:"
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoomInfo
        '
        Me.pnlRoomInfo.Controls.Add(Me.lblRoomCode)
        Me.pnlRoomInfo.Controls.Add(Me.txtSetupHours)
        Me.pnlRoomInfo.Controls.Add(Me.txtDescription)
        Me.pnlRoomInfo.Controls.Add(Me.txtSequence)
        Me.pnlRoomInfo.Controls.Add(Me.lblSetupHours)
        Me.pnlRoomInfo.Controls.Add(Me.cboRoomClassification)
        Me.pnlRoomInfo.Controls.Add(Me.lblTeardownHours)
        Me.pnlRoomInfo.Controls.Add(Me.Label11)
        Me.pnlRoomInfo.Controls.Add(Me.txtTeardownHours)
        Me.pnlRoomInfo.Controls.Add(Me.lblRoomName)
        Me.pnlRoomInfo.Controls.Add(Me.txtRoomCode)
        Me.pnlRoomInfo.Controls.Add(Me.lblBookSequence)
        Me.pnlRoomInfo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRoomInfo.Location = New System.Drawing.Point(0, 0)
        Me.pnlRoomInfo.Name = "pnlRoomInfo"
        Me.pnlRoomInfo.Size = New System.Drawing.Size(877, 128)
        Me.pnlRoomInfo.TabIndex = 0
        '
        'lblRoomCode
        '
        Me.lblRoomCode.AutoEllipsis = True
        Me.lblRoomCode.HighlighColor = System.Drawing.Color.Empty
        Me.lblRoomCode.HighlightBorder = False
        Me.lblRoomCode.Location = New System.Drawing.Point(4, 6)
        Me.lblRoomCode.Name = "lblRoomCode"
        Me.lblRoomCode.Size = New System.Drawing.Size(120, 20)
        Me.lblRoomCode.TabIndex = 10
        Me.lblRoomCode.Text = "Room Code:"
        Me.lblRoomCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSetupHours
        '
        Me.txtSetupHours.DecimalPlaces = 2
        Me.txtSetupHours.DefaultValue = 0R
        Me.txtSetupHours.Location = New System.Drawing.Point(124, 78)
        Me.txtSetupHours.MaximumValue = 24.0R
        Me.txtSetupHours.MinimumValue = 0R
        Me.txtSetupHours.Name = "txtSetupHours"
        Me.txtSetupHours.Nullable = False
        Me.txtSetupHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtSetupHours.Size = New System.Drawing.Size(72, 20)
        Me.txtSetupHours.TabIndex = 4
        Me.txtSetupHours.Tag = "SetupHours"
        Me.txtSetupHours.Text = "0"
        Me.txtSetupHours.Value = 0R
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(124, 30)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtDescription.Size = New System.Drawing.Size(741, 20)
        Me.txtDescription.TabIndex = 1
        Me.txtDescription.Tag = "Description"
        '
        'txtSequence
        '
        Me.txtSequence.DecimalPlaces = 0
        Me.txtSequence.DefaultValue = 0R
        Me.txtSequence.Location = New System.Drawing.Point(124, 104)
        Me.txtSequence.MaximumValue = 999999.0R
        Me.txtSequence.MinimumValue = 0R
        Me.txtSequence.Name = "txtSequence"
        Me.txtSequence.Nullable = False
        Me.txtSequence.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtSequence.Size = New System.Drawing.Size(72, 20)
        Me.txtSequence.TabIndex = 6
        Me.txtSequence.Tag = "SeqNo"
        Me.txtSequence.Text = "0"
        Me.txtSequence.Value = 0R
        '
        'lblSetupHours
        '
        Me.lblSetupHours.AutoEllipsis = True
        Me.lblSetupHours.HighlighColor = System.Drawing.Color.Empty
        Me.lblSetupHours.HighlightBorder = False
        Me.lblSetupHours.Location = New System.Drawing.Point(4, 78)
        Me.lblSetupHours.Name = "lblSetupHours"
        Me.lblSetupHours.Size = New System.Drawing.Size(120, 20)
        Me.lblSetupHours.TabIndex = 24
        Me.lblSetupHours.Text = "Setup Hours:"
        Me.lblSetupHours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRoomClassification
        '
        Me.cboRoomClassification.DisplayMember = "Description"
        Me.cboRoomClassification.InitialValueIsNothing = False
        Me.cboRoomClassification.Location = New System.Drawing.Point(124, 54)
        Me.cboRoomClassification.Name = "cboRoomClassification"
        Me.cboRoomClassification.PreventDropDown = False
        Me.cboRoomClassification.SelectNothingFlag = False
        Me.cboRoomClassification.Size = New System.Drawing.Size(200, 21)
        Me.cboRoomClassification.TabIndex = 2
        Me.cboRoomClassification.Tag = "RoomType"
        Me.cboRoomClassification.ValueMember = "ID"
        '
        'lblTeardownHours
        '
        Me.lblTeardownHours.AutoEllipsis = True
        Me.lblTeardownHours.HighlighColor = System.Drawing.Color.Empty
        Me.lblTeardownHours.HighlightBorder = False
        Me.lblTeardownHours.Location = New System.Drawing.Point(212, 78)
        Me.lblTeardownHours.Name = "lblTeardownHours"
        Me.lblTeardownHours.Size = New System.Drawing.Size(96, 23)
        Me.lblTeardownHours.TabIndex = 26
        Me.lblTeardownHours.Text = "Teardown Hours:"
        Me.lblTeardownHours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlighColor = System.Drawing.Color.Empty
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(4, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(120, 20)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Classification:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTeardownHours
        '
        Me.txtTeardownHours.DecimalPlaces = 2
        Me.txtTeardownHours.DefaultValue = 0R
        Me.txtTeardownHours.Location = New System.Drawing.Point(312, 78)
        Me.txtTeardownHours.MaximumValue = 24.0R
        Me.txtTeardownHours.MinimumValue = 0R
        Me.txtTeardownHours.Name = "txtTeardownHours"
        Me.txtTeardownHours.Nullable = False
        Me.txtTeardownHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtTeardownHours.Size = New System.Drawing.Size(72, 20)
        Me.txtTeardownHours.TabIndex = 5
        Me.txtTeardownHours.Tag = "TeardownHours"
        Me.txtTeardownHours.Text = "0"
        Me.txtTeardownHours.Value = 0R
        '
        'lblRoomName
        '
        Me.lblRoomName.AutoEllipsis = True
        Me.lblRoomName.HighlighColor = System.Drawing.Color.Empty
        Me.lblRoomName.HighlightBorder = False
        Me.lblRoomName.Location = New System.Drawing.Point(4, 30)
        Me.lblRoomName.Name = "lblRoomName"
        Me.lblRoomName.Size = New System.Drawing.Size(120, 20)
        Me.lblRoomName.TabIndex = 16
        Me.lblRoomName.Text = "Room Name:"
        Me.lblRoomName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRoomCode
        '
        Me.txtRoomCode.Location = New System.Drawing.Point(124, 6)
        Me.txtRoomCode.Name = "txtRoomCode"
        Me.txtRoomCode.Size = New System.Drawing.Size(128, 20)
        Me.txtRoomCode.TabIndex = 0
        Me.txtRoomCode.Tag = "Room"
        '
        'lblBookSequence
        '
        Me.lblBookSequence.AutoEllipsis = True
        Me.lblBookSequence.HighlighColor = System.Drawing.Color.Empty
        Me.lblBookSequence.HighlightBorder = False
        Me.lblBookSequence.Location = New System.Drawing.Point(4, 104)
        Me.lblBookSequence.Name = "lblBookSequence"
        Me.lblBookSequence.Size = New System.Drawing.Size(120, 20)
        Me.lblBookSequence.TabIndex = 30
        Me.lblBookSequence.Text = "Book Sequence:"
        Me.lblBookSequence.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNotes
        '
        Me.lblNotes.AutoEllipsis = True
        Me.lblNotes.HighlighColor = System.Drawing.Color.Empty
        Me.lblNotes.HighlightBorder = False
        Me.lblNotes.Location = New System.Drawing.Point(11, 26)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(120, 20)
        Me.lblNotes.TabIndex = 32
        Me.lblNotes.Text = "Notes:"
        Me.lblNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(137, 26)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(725, 143)
        Me.txtNotes.TabIndex = 0
        Me.txtNotes.Tag = "Notes"
        '
        'tabCalculations
        '
        Me.tabCalculations.Controls.Add(Me.pikCalculations)
        Me.tabCalculations.Location = New System.Drawing.Point(4, 22)
        Me.tabCalculations.Name = "tabCalculations"
        Me.tabCalculations.Size = New System.Drawing.Size(877, 647)
        Me.tabCalculations.TabIndex = 3
        Me.tabCalculations.Text = "Calculations"
        Me.tabCalculations.UseVisualStyleBackColor = True
        '
        'pikCalculations
        '
        Me.pikCalculations.AllowAddAll = False
        Me.pikCalculations.AllowRemoveAll = True
        Me.pikCalculations.AvailableColumnsVisible = 1
        Me.pikCalculations.AvailableIDColumn = -9999
        Me.pikCalculations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCalculations.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikCalculations.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikCalculations.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikCalculations.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0"
        Me.pikCalculations.FilterPreSelectedSelected = "Selected <> 0"
        Me.pikCalculations.FilterRemoveAll = "Selected <> 2"
        Me.pikCalculations.FilterSelected = "Selected = 1"
        Me.pikCalculations.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikCalculations.Items = Nothing
        Me.pikCalculations.Location = New System.Drawing.Point(0, 0)
        Me.pikCalculations.LockSelection = False
        Me.pikCalculations.Name = "pikCalculations"
        Me.pikCalculations.NonNumericIDColumn = False
        Me.pikCalculations.PreSelectedHeaderText = Nothing
        Me.pikCalculations.PreSelectedItemsSelectable = False
        Me.pikCalculations.PreSelectedItemsUnselectableOnly = False
        Me.pikCalculations.RoomFeatures = False
        Me.pikCalculations.SelectedColumnsVisible = 1
        Me.pikCalculations.SelectedHeaderText = "Selected"
        Me.pikCalculations.SelectedIDColumn = -9999
        Me.pikCalculations.SequenceSelectedItems = False
        Me.pikCalculations.ShowInactive = False
        Me.pikCalculations.Size = New System.Drawing.Size(877, 647)
        Me.pikCalculations.TabIndex = 0
        '
        'tabComponents
        '
        Me.tabComponents.Controls.Add(Me.rpRooms)
        Me.tabComponents.Location = New System.Drawing.Point(4, 22)
        Me.tabComponents.Name = "tabComponents"
        Me.tabComponents.Size = New System.Drawing.Size(877, 647)
        Me.tabComponents.TabIndex = 5
        Me.tabComponents.Text = "Components"
        Me.tabComponents.UseVisualStyleBackColor = True
        '
        'rpRooms
        '
        Me.rpRooms.DisplaySecondary = False
        Me.rpRooms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rpRooms.DomainID = 0
        Me.rpRooms.HideOverrideDescriptionRooms = False
        Me.rpRooms.IgnoreOverrideDescriptionCheck = False
        Me.rpRooms.Location = New System.Drawing.Point(0, 0)
        Me.rpRooms.LockSelection = False
        Me.rpRooms.Name = "rpRooms"
        Me.rpRooms.ParentID = 0
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.NONE
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = True
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = False
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(877, 647)
        Me.rpRooms.TabIndex = 0
        '
        'tabFeatures
        '
        Me.tabFeatures.Controls.Add(Me.pikFeatures)
        Me.tabFeatures.Location = New System.Drawing.Point(4, 22)
        Me.tabFeatures.Name = "tabFeatures"
        Me.tabFeatures.Size = New System.Drawing.Size(877, 647)
        Me.tabFeatures.TabIndex = 6
        Me.tabFeatures.Text = "Features"
        Me.tabFeatures.UseVisualStyleBackColor = True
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
        Me.pikFeatures.Location = New System.Drawing.Point(0, 0)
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
        Me.pikFeatures.Size = New System.Drawing.Size(877, 647)
        Me.pikFeatures.TabIndex = 0
        '
        'tabSetupTypes
        '
        Me.tabSetupTypes.Controls.Add(Me.cboDefaultSetupType)
        Me.tabSetupTypes.Controls.Add(Me.lblDefaultSetupType)
        Me.tabSetupTypes.Controls.Add(Me.dgvSetupTypes)
        Me.tabSetupTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabSetupTypes.Name = "tabSetupTypes"
        Me.tabSetupTypes.Size = New System.Drawing.Size(877, 647)
        Me.tabSetupTypes.TabIndex = 7
        Me.tabSetupTypes.Text = "Setup Types"
        Me.tabSetupTypes.UseVisualStyleBackColor = True
        '
        'cboDefaultSetupType
        '
        Me.cboDefaultSetupType.DisplayMember = "Description"
        Me.cboDefaultSetupType.InitialValueIsNothing = False
        Me.cboDefaultSetupType.Location = New System.Drawing.Point(120, 7)
        Me.cboDefaultSetupType.Name = "cboDefaultSetupType"
        Me.cboDefaultSetupType.PreventDropDown = False
        Me.cboDefaultSetupType.SelectNothingFlag = False
        Me.cboDefaultSetupType.Size = New System.Drawing.Size(200, 21)
        Me.cboDefaultSetupType.TabIndex = 41
        Me.cboDefaultSetupType.Tag = "DefaultSetupTypeID"
        Me.cboDefaultSetupType.ValueMember = "SetupTypeID"
        '
        'lblDefaultSetupType
        '
        Me.lblDefaultSetupType.AutoEllipsis = True
        Me.lblDefaultSetupType.HighlighColor = System.Drawing.Color.Empty
        Me.lblDefaultSetupType.HighlightBorder = False
        Me.lblDefaultSetupType.Location = New System.Drawing.Point(0, 7)
        Me.lblDefaultSetupType.Name = "lblDefaultSetupType"
        Me.lblDefaultSetupType.Size = New System.Drawing.Size(120, 20)
        Me.lblDefaultSetupType.TabIndex = 42
        Me.lblDefaultSetupType.Text = "Default Setup Type:"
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
        Me.dgvSetupTypes.ColorColumnWidth = 0!
        Me.dgvSetupTypes.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSetupTypes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSetupTypes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSetupTypes.ColumnsSaved = False
        Me.dgvSetupTypes.ColumnsVisible = 5
        Me.dgvSetupTypes.DateColumns = CType(resources.GetObject("dgvSetupTypes.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.DateFormat = Nothing
        Me.dgvSetupTypes.DecimalColumns = CType(resources.GetObject("dgvSetupTypes.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSetupTypes.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSetupTypes.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvSetupTypes.FrozenColumns = CType(resources.GetObject("dgvSetupTypes.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.GroupBrowse = False
        Me.dgvSetupTypes.HiddenColumns = CType(resources.GetObject("dgvSetupTypes.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.IDColumn = 5
        Me.dgvSetupTypes.IgnoreSpecialColumns = False
        Me.dgvSetupTypes.Location = New System.Drawing.Point(0, 33)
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
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSetupTypes.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSetupTypes.RowTemplate.Height = 19
        Me.dgvSetupTypes.SaveColumns = True
        Me.dgvSetupTypes.SelectFirstRow = False
        Me.dgvSetupTypes.SelectFirstRowValue = -9999
        Me.dgvSetupTypes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSetupTypes.Size = New System.Drawing.Size(877, 614)
        Me.dgvSetupTypes.StandardTab = True
        Me.dgvSetupTypes.SubduedColumns = CType(resources.GetObject("dgvSetupTypes.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.TabIndex = 1
        Me.dgvSetupTypes.TimeColumns = CType(resources.GetObject("dgvSetupTypes.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSetupTypes.TimeFormat = Nothing
        Me.dgvSetupTypes.WeekdayColumns = CType(resources.GetObject("dgvSetupTypes.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabPricing
        '
        Me.tabPricing.Controls.Add(Me.dgvPricing)
        Me.tabPricing.Location = New System.Drawing.Point(4, 22)
        Me.tabPricing.Name = "tabPricing"
        Me.tabPricing.Size = New System.Drawing.Size(877, 647)
        Me.tabPricing.TabIndex = 8
        Me.tabPricing.Text = "Pricing"
        Me.tabPricing.UseVisualStyleBackColor = True
        '
        'dgvPricing
        '
        Me.dgvPricing.AllowUserToAddRows = False
        Me.dgvPricing.AllowUserToDeleteRows = False
        Me.dgvPricing.AllowUserToOrderColumns = True
        Me.dgvPricing.AllowUserToResizeRows = False
        Me.dgvPricing.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPricing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPricing.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPricing.CheckBoxes = False
        Me.dgvPricing.ColorColumnWidth = 0!
        Me.dgvPricing.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPricing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvPricing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPricing.ColumnsSaved = False
        Me.dgvPricing.ColumnsVisible = 10
        Me.dgvPricing.DateColumns = CType(resources.GetObject("dgvPricing.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.DateFormat = Nothing
        Me.dgvPricing.DecimalColumns = CType(resources.GetObject("dgvPricing.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPricing.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvPricing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPricing.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvPricing.FrozenColumns = CType(resources.GetObject("dgvPricing.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.GroupBrowse = False
        Me.dgvPricing.HiddenColumns = CType(resources.GetObject("dgvPricing.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.IDColumn = 10
        Me.dgvPricing.IgnoreSpecialColumns = False
        Me.dgvPricing.Location = New System.Drawing.Point(0, 0)
        Me.dgvPricing.MoneyColumns = CType(resources.GetObject("dgvPricing.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.Name = "dgvPricing"
        Me.dgvPricing.Navigator = False
        Me.dgvPricing.NavigatorNode = Nothing
        Me.dgvPricing.Notifications = False
        Me.dgvPricing.PercentColumns = CType(resources.GetObject("dgvPricing.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.PickerName = Nothing
        Me.dgvPricing.ReadOnly = True
        Me.dgvPricing.RowHeadersVisible = False
        Me.dgvPricing.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPricing.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvPricing.RowTemplate.Height = 19
        Me.dgvPricing.SaveColumns = True
        Me.dgvPricing.SelectFirstRow = False
        Me.dgvPricing.SelectFirstRowValue = -9999
        Me.dgvPricing.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPricing.Size = New System.Drawing.Size(877, 647)
        Me.dgvPricing.StandardTab = True
        Me.dgvPricing.SubduedColumns = CType(resources.GetObject("dgvPricing.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.TabIndex = 3
        Me.dgvPricing.TimeColumns = CType(resources.GetObject("dgvPricing.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.TimeFormat = Nothing
        Me.dgvPricing.WeekdayColumns = CType(resources.GetObject("dgvPricing.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabAttachments
        '
        Me.tabAttachments.Controls.Add(Me.pnlAttachments)
        Me.tabAttachments.Location = New System.Drawing.Point(4, 22)
        Me.tabAttachments.Name = "tabAttachments"
        Me.tabAttachments.Size = New System.Drawing.Size(877, 647)
        Me.tabAttachments.TabIndex = 9
        Me.tabAttachments.Text = "Attachments"
        Me.tabAttachments.UseVisualStyleBackColor = True
        '
        'pnlAttachments
        '
        Me.pnlAttachments.Controls.Add(Me.dgvAttachments)
        Me.pnlAttachments.Controls.Add(Me.pnlAttachmentControls)
        Me.pnlAttachments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlAttachments.Location = New System.Drawing.Point(0, 0)
        Me.pnlAttachments.Name = "pnlAttachments"
        Me.pnlAttachments.Size = New System.Drawing.Size(877, 647)
        Me.pnlAttachments.TabIndex = 5
        '
        'dgvAttachments
        '
        Me.dgvAttachments.AllowUserToAddRows = False
        Me.dgvAttachments.AllowUserToDeleteRows = False
        Me.dgvAttachments.AllowUserToOrderColumns = True
        Me.dgvAttachments.AllowUserToResizeRows = False
        Me.dgvAttachments.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAttachments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAttachments.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAttachments.CheckBoxes = False
        Me.dgvAttachments.ColorColumnWidth = 0!
        Me.dgvAttachments.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttachments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvAttachments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAttachments.ColumnsSaved = False
        Me.dgvAttachments.ColumnsVisible = 3
        Me.dgvAttachments.DateColumns = CType(resources.GetObject("dgvAttachments.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.DateFormat = Nothing
        Me.dgvAttachments.DecimalColumns = CType(resources.GetObject("dgvAttachments.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttachments.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvAttachments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAttachments.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvAttachments.FrozenColumns = CType(resources.GetObject("dgvAttachments.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.GroupBrowse = False
        Me.dgvAttachments.HiddenColumns = CType(resources.GetObject("dgvAttachments.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.IDColumn = 3
        Me.dgvAttachments.IgnoreSpecialColumns = False
        Me.dgvAttachments.Location = New System.Drawing.Point(0, 0)
        Me.dgvAttachments.MoneyColumns = CType(resources.GetObject("dgvAttachments.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.Name = "dgvAttachments"
        Me.dgvAttachments.Navigator = False
        Me.dgvAttachments.NavigatorNode = Nothing
        Me.dgvAttachments.Notifications = False
        Me.dgvAttachments.PercentColumns = CType(resources.GetObject("dgvAttachments.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.PickerName = Nothing
        Me.dgvAttachments.ReadOnly = True
        Me.dgvAttachments.RowHeadersVisible = False
        Me.dgvAttachments.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAttachments.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvAttachments.RowTemplate.Height = 19
        Me.dgvAttachments.SaveColumns = True
        Me.dgvAttachments.SelectFirstRow = True
        Me.dgvAttachments.SelectFirstRowValue = -9999
        Me.dgvAttachments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAttachments.Size = New System.Drawing.Size(791, 647)
        Me.dgvAttachments.StandardTab = True
        Me.dgvAttachments.SubduedColumns = CType(resources.GetObject("dgvAttachments.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.TabIndex = 4
        Me.dgvAttachments.TimeColumns = CType(resources.GetObject("dgvAttachments.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.TimeFormat = Nothing
        Me.dgvAttachments.WeekdayColumns = CType(resources.GetObject("dgvAttachments.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlAttachmentControls
        '
        Me.pnlAttachmentControls.Controls.Add(Me.btnNew)
        Me.pnlAttachmentControls.Controls.Add(Me.btnDelete)
        Me.pnlAttachmentControls.Controls.Add(Me.btnView)
        Me.pnlAttachmentControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlAttachmentControls.Location = New System.Drawing.Point(791, 0)
        Me.pnlAttachmentControls.Name = "pnlAttachmentControls"
        Me.pnlAttachmentControls.Size = New System.Drawing.Size(86, 647)
        Me.pnlAttachmentControls.TabIndex = 0
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.AutoEllipsis = True
        Me.btnNew.Location = New System.Drawing.Point(6, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 1
        Me.btnNew.Text = "&New"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(6, 51)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "&Delete"
        '
        'btnView
        '
        Me.btnView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnView.AutoEllipsis = True
        Me.btnView.Location = New System.Drawing.Point(6, 27)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 2
        Me.btnView.Text = "&View"
        '
        'opnAttachment
        '
        Me.opnAttachment.Filter = "All Files|*.*"
        Me.opnAttachment.Multiselect = True
        Me.opnAttachment.RestoreDirectory = True
        Me.opnAttachment.Title = "Find Attachment"
        '
        'tabImages
        '
        Me.tabImages.Controls.Add(Me.pnlImage)
        Me.tabImages.Location = New System.Drawing.Point(4, 22)
        Me.tabImages.Name = "tabImages"
        Me.tabImages.Size = New System.Drawing.Size(877, 647)
        Me.tabImages.TabIndex = 10
        Me.tabImages.Text = "Images"
        Me.tabImages.UseVisualStyleBackColor = True
        '
        'pnlImage
        '
        Me.pnlImage.AutoScroll = True
        Me.pnlImage.Controls.Add(Me.pnlImageBase)
        Me.pnlImage.Controls.Add(Me.pnlImageList)
        Me.pnlImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlImage.Location = New System.Drawing.Point(0, 0)
        Me.pnlImage.Name = "pnlImage"
        Me.pnlImage.Size = New System.Drawing.Size(877, 647)
        Me.pnlImage.TabIndex = 16
        '
        'pnlImageBase
        '
        Me.pnlImageBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlImageBase.AutoScroll = True
        Me.pnlImageBase.Controls.Add(Me.picImage)
        Me.pnlImageBase.Location = New System.Drawing.Point(0, 144)
        Me.pnlImageBase.Name = "pnlImageBase"
        Me.pnlImageBase.Size = New System.Drawing.Size(872, 499)
        Me.pnlImageBase.TabIndex = 13
        '
        'picImage
        '
        Me.picImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picImage.Location = New System.Drawing.Point(0, 0)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(781, 487)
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
        Me.pnlImageList.Size = New System.Drawing.Size(877, 140)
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvImages.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvImages.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvImages.ColumnsSaved = False
        Me.dgvImages.ColumnsVisible = 2
        Me.dgvImages.DateColumns = CType(resources.GetObject("dgvImages.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.DateFormat = Nothing
        Me.dgvImages.DecimalColumns = CType(resources.GetObject("dgvImages.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.DecimalPlaces = 2
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvImages.DefaultCellStyle = DataGridViewCellStyle11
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
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvImages.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvImages.RowTemplate.Height = 19
        Me.dgvImages.SaveColumns = True
        Me.dgvImages.SelectFirstRow = True
        Me.dgvImages.SelectFirstRowValue = -9999
        Me.dgvImages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvImages.Size = New System.Drawing.Size(791, 140)
        Me.dgvImages.StandardTab = True
        Me.dgvImages.SubduedColumns = CType(resources.GetObject("dgvImages.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.TabIndex = 13
        Me.dgvImages.TimeColumns = CType(resources.GetObject("dgvImages.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvImages.TimeFormat = Nothing
        Me.dgvImages.WeekdayColumns = CType(resources.GetObject("dgvImages.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlImageControls
        '
        Me.pnlImageControls.Controls.Add(Me.btnViewPDF)
        Me.pnlImageControls.Controls.Add(Me.btnNewImage)
        Me.pnlImageControls.Controls.Add(Me.btnDeleteImage)
        Me.pnlImageControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlImageControls.Location = New System.Drawing.Point(791, 0)
        Me.pnlImageControls.Name = "pnlImageControls"
        Me.pnlImageControls.Size = New System.Drawing.Size(86, 140)
        Me.pnlImageControls.TabIndex = 0
        '
        'btnViewPDF
        '
        Me.btnViewPDF.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewPDF.AutoEllipsis = True
        Me.btnViewPDF.Enabled = False
        Me.btnViewPDF.Location = New System.Drawing.Point(6, 56)
        Me.btnViewPDF.Name = "btnViewPDF"
        Me.btnViewPDF.Size = New System.Drawing.Size(75, 23)
        Me.btnViewPDF.TabIndex = 3
        Me.btnViewPDF.Text = "&View PDF"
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
        Me.opnImage.Filter = "Bitmap files (*.bmp)|*.bmp|GIF files (*.gif)|*.gif|Icon files (*.ico)|*.ico|JPG Fi" &
    "les (*.jpg)|*.jpg|JPEG Files (*.jpeg)|*.jpeg|All files (*.*)|*.*"
        Me.opnImage.FilterIndex = 6
        Me.opnImage.Multiselect = True
        Me.opnImage.RestoreDirectory = True
        Me.opnImage.Title = "Find Image"
        '
        'tabDrawings
        '
        Me.tabDrawings.Controls.Add(Me.pnlDrawings)
        Me.tabDrawings.Location = New System.Drawing.Point(4, 22)
        Me.tabDrawings.Name = "tabDrawings"
        Me.tabDrawings.Size = New System.Drawing.Size(877, 647)
        Me.tabDrawings.TabIndex = 11
        Me.tabDrawings.Text = "Drawings"
        Me.tabDrawings.UseVisualStyleBackColor = True
        '
        'pnlDrawings
        '
        Me.pnlDrawings.Controls.Add(Me.dgvDrawings)
        Me.pnlDrawings.Controls.Add(Me.pnlDrawingControls)
        Me.pnlDrawings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDrawings.Location = New System.Drawing.Point(0, 0)
        Me.pnlDrawings.Name = "pnlDrawings"
        Me.pnlDrawings.Size = New System.Drawing.Size(877, 647)
        Me.pnlDrawings.TabIndex = 5
        '
        'dgvDrawings
        '
        Me.dgvDrawings.AllowUserToAddRows = False
        Me.dgvDrawings.AllowUserToDeleteRows = False
        Me.dgvDrawings.AllowUserToOrderColumns = True
        Me.dgvDrawings.AllowUserToResizeRows = False
        Me.dgvDrawings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDrawings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDrawings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDrawings.CheckBoxes = False
        Me.dgvDrawings.ColorColumnWidth = 0!
        Me.dgvDrawings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDrawings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvDrawings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDrawings.ColumnsSaved = False
        Me.dgvDrawings.ColumnsVisible = 2
        Me.dgvDrawings.DateColumns = CType(resources.GetObject("dgvDrawings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.DateFormat = Nothing
        Me.dgvDrawings.DecimalColumns = CType(resources.GetObject("dgvDrawings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.DecimalPlaces = 2
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDrawings.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvDrawings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDrawings.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvDrawings.FrozenColumns = CType(resources.GetObject("dgvDrawings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.GroupBrowse = False
        Me.dgvDrawings.HiddenColumns = CType(resources.GetObject("dgvDrawings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.IDColumn = 2
        Me.dgvDrawings.IgnoreSpecialColumns = False
        Me.dgvDrawings.Location = New System.Drawing.Point(0, 0)
        Me.dgvDrawings.MoneyColumns = CType(resources.GetObject("dgvDrawings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.Name = "dgvDrawings"
        Me.dgvDrawings.Navigator = False
        Me.dgvDrawings.NavigatorNode = Nothing
        Me.dgvDrawings.Notifications = False
        Me.dgvDrawings.PercentColumns = CType(resources.GetObject("dgvDrawings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.PickerName = Nothing
        Me.dgvDrawings.ReadOnly = True
        Me.dgvDrawings.RowHeadersVisible = False
        Me.dgvDrawings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDrawings.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvDrawings.RowTemplate.Height = 19
        Me.dgvDrawings.SaveColumns = True
        Me.dgvDrawings.SelectFirstRow = True
        Me.dgvDrawings.SelectFirstRowValue = -9999
        Me.dgvDrawings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDrawings.Size = New System.Drawing.Size(791, 647)
        Me.dgvDrawings.StandardTab = True
        Me.dgvDrawings.SubduedColumns = CType(resources.GetObject("dgvDrawings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.TabIndex = 5
        Me.dgvDrawings.TimeColumns = CType(resources.GetObject("dgvDrawings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.TimeFormat = Nothing
        Me.dgvDrawings.WeekdayColumns = CType(resources.GetObject("dgvDrawings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlDrawingControls
        '
        Me.pnlDrawingControls.Controls.Add(Me.btnAttachDrawing)
        Me.pnlDrawingControls.Controls.Add(Me.btnDetachDrawing)
        Me.pnlDrawingControls.Controls.Add(Me.btnCreateDrawing)
        Me.pnlDrawingControls.Controls.Add(Me.btnOpenDrawing)
        Me.pnlDrawingControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDrawingControls.Location = New System.Drawing.Point(791, 0)
        Me.pnlDrawingControls.Name = "pnlDrawingControls"
        Me.pnlDrawingControls.Size = New System.Drawing.Size(86, 647)
        Me.pnlDrawingControls.TabIndex = 6
        '
        'btnAttachDrawing
        '
        Me.btnAttachDrawing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAttachDrawing.AutoEllipsis = True
        Me.btnAttachDrawing.Location = New System.Drawing.Point(6, 3)
        Me.btnAttachDrawing.Name = "btnAttachDrawing"
        Me.btnAttachDrawing.Size = New System.Drawing.Size(75, 23)
        Me.btnAttachDrawing.TabIndex = 1
        Me.btnAttachDrawing.Text = "&Attach"
        '
        'btnDetachDrawing
        '
        Me.btnDetachDrawing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDetachDrawing.AutoEllipsis = True
        Me.btnDetachDrawing.Location = New System.Drawing.Point(6, 27)
        Me.btnDetachDrawing.Name = "btnDetachDrawing"
        Me.btnDetachDrawing.Size = New System.Drawing.Size(75, 23)
        Me.btnDetachDrawing.TabIndex = 2
        Me.btnDetachDrawing.Text = "&Detach"
        '
        'btnCreateDrawing
        '
        Me.btnCreateDrawing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCreateDrawing.AutoEllipsis = True
        Me.btnCreateDrawing.Location = New System.Drawing.Point(6, 83)
        Me.btnCreateDrawing.Name = "btnCreateDrawing"
        Me.btnCreateDrawing.Size = New System.Drawing.Size(75, 23)
        Me.btnCreateDrawing.TabIndex = 4
        Me.btnCreateDrawing.Text = "C&reate"
        '
        'btnOpenDrawing
        '
        Me.btnOpenDrawing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpenDrawing.AutoEllipsis = True
        Me.btnOpenDrawing.Location = New System.Drawing.Point(6, 51)
        Me.btnOpenDrawing.Name = "btnOpenDrawing"
        Me.btnOpenDrawing.Size = New System.Drawing.Size(75, 23)
        Me.btnOpenDrawing.TabIndex = 3
        Me.btnOpenDrawing.Text = "O&pen"
        '
        'opnDrawing
        '
        Me.opnDrawing.Filter = "All Files|*.*"
        Me.opnDrawing.Multiselect = True
        Me.opnDrawing.RestoreDirectory = True
        Me.opnDrawing.Title = "Find Drawing"
        '
        'tabExcludedResources
        '
        Me.tabExcludedResources.Controls.Add(Me.pikExcludedResources)
        Me.tabExcludedResources.Location = New System.Drawing.Point(4, 22)
        Me.tabExcludedResources.Name = "tabExcludedResources"
        Me.tabExcludedResources.Size = New System.Drawing.Size(877, 647)
        Me.tabExcludedResources.TabIndex = 12
        Me.tabExcludedResources.Text = "Excluded Resources"
        Me.tabExcludedResources.UseVisualStyleBackColor = True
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
        Me.pikExcludedResources.Location = New System.Drawing.Point(0, 0)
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
        Me.pikExcludedResources.Size = New System.Drawing.Size(877, 647)
        Me.pikExcludedResources.TabIndex = 1
        '
        'tabUDFs
        '
        Me.tabUDFs.Controls.Add(Me.dgvUDFs)
        Me.tabUDFs.Controls.Add(Me.Panel1)
        Me.tabUDFs.Location = New System.Drawing.Point(4, 22)
        Me.tabUDFs.Name = "tabUDFs"
        Me.tabUDFs.Size = New System.Drawing.Size(877, 647)
        Me.tabUDFs.TabIndex = 13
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
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvUDFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUDFs.ColumnsSaved = False
        Me.dgvUDFs.ColumnsVisible = 3
        Me.dgvUDFs.DateColumns = CType(resources.GetObject("dgvUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DateFormat = Nothing
        Me.dgvUDFs.DecimalColumns = CType(resources.GetObject("dgvUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DecimalPlaces = 2
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.DefaultCellStyle = DataGridViewCellStyle17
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
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvUDFs.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvUDFs.RowTemplate.Height = 19
        Me.dgvUDFs.SaveColumns = True
        Me.dgvUDFs.SelectFirstRow = False
        Me.dgvUDFs.SelectFirstRowValue = -9999
        Me.dgvUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUDFs.Size = New System.Drawing.Size(791, 647)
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
        Me.Panel1.Location = New System.Drawing.Point(791, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(86, 647)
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
        'tmrEditNextCell
        '
        Me.tmrEditNextCell.Interval = 1
        '
        'tabWebProcessTemplates
        '
        Me.tabWebProcessTemplates.Controls.Add(Me.pikWebTemplates)
        Me.tabWebProcessTemplates.Location = New System.Drawing.Point(4, 22)
        Me.tabWebProcessTemplates.Name = "tabWebProcessTemplates"
        Me.tabWebProcessTemplates.Size = New System.Drawing.Size(877, 647)
        Me.tabWebProcessTemplates.TabIndex = 14
        Me.tabWebProcessTemplates.Text = "Everyday User Process Templates"
        Me.tabWebProcessTemplates.UseVisualStyleBackColor = True
        '
        'pikWebTemplates
        '
        Me.pikWebTemplates.AllowAddAll = True
        Me.pikWebTemplates.AllowRemoveAll = True
        Me.pikWebTemplates.AvailableColumnsVisible = 1
        Me.pikWebTemplates.AvailableIDColumn = -9999
        Me.pikWebTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikWebTemplates.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikWebTemplates.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikWebTemplates.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikWebTemplates.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0"
        Me.pikWebTemplates.FilterPreSelectedSelected = "Selected <> 0"
        Me.pikWebTemplates.FilterRemoveAll = "Selected <> 2"
        Me.pikWebTemplates.FilterSelected = "Selected = 1"
        Me.pikWebTemplates.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikWebTemplates.Items = Nothing
        Me.pikWebTemplates.Location = New System.Drawing.Point(0, 0)
        Me.pikWebTemplates.LockSelection = False
        Me.pikWebTemplates.Name = "pikWebTemplates"
        Me.pikWebTemplates.NonNumericIDColumn = False
        Me.pikWebTemplates.PreSelectedHeaderText = "Request"
        Me.pikWebTemplates.PreSelectedItemsSelectable = True
        Me.pikWebTemplates.PreSelectedItemsUnselectableOnly = False
        Me.pikWebTemplates.RoomFeatures = False
        Me.pikWebTemplates.SelectedColumnsVisible = 1
        Me.pikWebTemplates.SelectedHeaderText = "Reserve"
        Me.pikWebTemplates.SelectedIDColumn = -9999
        Me.pikWebTemplates.SequenceSelectedItems = False
        Me.pikWebTemplates.ShowInactive = False
        Me.pikWebTemplates.Size = New System.Drawing.Size(877, 647)
        Me.pikWebTemplates.TabIndex = 1
        '
        'tabNotes
        '
        Me.tabNotes.Controls.Add(Me.Panel4)
        Me.tabNotes.Controls.Add(Me.Panel3)
        Me.tabNotes.Controls.Add(Me.Panel2)
        Me.tabNotes.Location = New System.Drawing.Point(4, 22)
        Me.tabNotes.Name = "tabNotes"
        Me.tabNotes.Size = New System.Drawing.Size(877, 647)
        Me.tabNotes.TabIndex = 15
        Me.tabNotes.Text = "Notes"
        Me.tabNotes.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.txtAlert)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.Location = New System.Drawing.Point(0, 358)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(877, 179)
        Me.Panel4.TabIndex = 2
        '
        'txtAlert
        '
        Me.txtAlert.AcceptsReturn = True
        Me.txtAlert.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAlert.Location = New System.Drawing.Point(137, 26)
        Me.txtAlert.Multiline = True
        Me.txtAlert.Name = "txtAlert"
        Me.txtAlert.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtAlert.Size = New System.Drawing.Size(725, 143)
        Me.txtAlert.TabIndex = 0
        Me.txtAlert.Tag = "Alert"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlighColor = System.Drawing.Color.Empty
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(11, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(120, 20)
        Me.Label6.TabIndex = 32
        Me.Label6.Text = "Alert:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtConfirmationNotes)
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 179)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(877, 179)
        Me.Panel3.TabIndex = 1
        '
        'txtConfirmationNotes
        '
        Me.txtConfirmationNotes.AcceptsReturn = True
        Me.txtConfirmationNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtConfirmationNotes.Location = New System.Drawing.Point(137, 26)
        Me.txtConfirmationNotes.Multiline = True
        Me.txtConfirmationNotes.Name = "txtConfirmationNotes"
        Me.txtConfirmationNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtConfirmationNotes.Size = New System.Drawing.Size(725, 143)
        Me.txtConfirmationNotes.TabIndex = 0
        Me.txtConfirmationNotes.Tag = "ConfirmationNotes"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlighColor = System.Drawing.Color.Empty
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(11, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(120, 20)
        Me.Label5.TabIndex = 32
        Me.Label5.Text = "Confirmation Notes:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtNotes)
        Me.Panel2.Controls.Add(Me.lblNotes)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(877, 179)
        Me.Panel2.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.HighlighColor = System.Drawing.Color.Empty
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(16, 136)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 20)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "ID:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoomID
        '
        Me.lblRoomID.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRoomID.AutoEllipsis = True
        Me.lblRoomID.HighlighColor = System.Drawing.Color.Empty
        Me.lblRoomID.HighlightBorder = False
        Me.lblRoomID.Location = New System.Drawing.Point(120, 136)
        Me.lblRoomID.Name = "lblRoomID"
        Me.lblRoomID.Size = New System.Drawing.Size(624, 23)
        Me.lblRoomID.TabIndex = 12
        Me.lblRoomID.Text = "ID"
        Me.lblRoomID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabExchangeRoomSync
        '
        Me.tabExchangeRoomSync.Controls.Add(Me.txtExchangeRoomMailbox5)
        Me.tabExchangeRoomSync.Controls.Add(Me.Label12)
        Me.tabExchangeRoomSync.Controls.Add(Me.txtExchangeRoomMailbox4)
        Me.tabExchangeRoomSync.Controls.Add(Me.Label10)
        Me.tabExchangeRoomSync.Controls.Add(Me.txtExchangeRoomMailbox3)
        Me.tabExchangeRoomSync.Controls.Add(Me.Label9)
        Me.tabExchangeRoomSync.Controls.Add(Me.txtExchangeRoomMailbox2)
        Me.tabExchangeRoomSync.Controls.Add(Me.Label8)
        Me.tabExchangeRoomSync.Controls.Add(Me.txtExchangeRoomMailbox1)
        Me.tabExchangeRoomSync.Controls.Add(Me.Label7)
        Me.tabExchangeRoomSync.Location = New System.Drawing.Point(4, 22)
        Me.tabExchangeRoomSync.Name = "tabExchangeRoomSync"
        Me.tabExchangeRoomSync.Size = New System.Drawing.Size(877, 647)
        Me.tabExchangeRoomSync.TabIndex = 16

        ' Alter text if google integration is enabled rather than exchange
        Me.tabExchangeRoomSync.Text = "Exchange Integration"
        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GoogleApi) Then
            Me.tabExchangeRoomSync.Text = "Google Integration"
        End If

        Me.tabExchangeRoomSync.UseVisualStyleBackColor = True
        '
        'txtExchangeRoomMailbox1
        '
        Me.txtExchangeRoomMailbox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExchangeRoomMailbox1.Location = New System.Drawing.Point(171, 26)
        Me.txtExchangeRoomMailbox1.Name = "txtExchangeRoomMailbox1"
        Me.txtExchangeRoomMailbox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtExchangeRoomMailbox1.Size = New System.Drawing.Size(387, 20)
        Me.txtExchangeRoomMailbox1.TabIndex = 0
        Me.txtExchangeRoomMailbox1.Tag = "Description"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlighColor = System.Drawing.Color.Empty
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(11, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(154, 20)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Exchange Room Mailbox #1:"

        ' Alter text if google integration is enabled rather than exchange
        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GoogleApi) Then
            Me.Label7.Text = "Google Room Mailbox #1:"
        End If

        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExchangeRoomMailbox2
        '
        Me.txtExchangeRoomMailbox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExchangeRoomMailbox2.Location = New System.Drawing.Point(171, 52)
        Me.txtExchangeRoomMailbox2.Name = "txtExchangeRoomMailbox2"
        Me.txtExchangeRoomMailbox2.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtExchangeRoomMailbox2.Size = New System.Drawing.Size(387, 20)
        Me.txtExchangeRoomMailbox2.TabIndex = 34
        Me.txtExchangeRoomMailbox2.Tag = "Description"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlighColor = System.Drawing.Color.Empty
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(11, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(154, 20)
        Me.Label8.TabIndex = 35
        Me.Label8.Text = "Exchange Room Mailbox #2:"

        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GoogleApi) Then
            Me.Label8.Text = "Google Room Mailbox #2:"
        End If
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExchangeRoomMailbox3
        '
        Me.txtExchangeRoomMailbox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExchangeRoomMailbox3.Location = New System.Drawing.Point(171, 78)
        Me.txtExchangeRoomMailbox3.Name = "txtExchangeRoomMailbox3"
        Me.txtExchangeRoomMailbox3.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtExchangeRoomMailbox3.Size = New System.Drawing.Size(387, 20)
        Me.txtExchangeRoomMailbox3.TabIndex = 36
        Me.txtExchangeRoomMailbox3.Tag = "Description"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlighColor = System.Drawing.Color.Empty
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(11, 78)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(154, 20)
        Me.Label9.TabIndex = 37
        Me.Label9.Text = "Exchange Room Mailbox #3:"

        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GoogleApi) Then
            Me.Label9.Text = "Google Room Mailbox #3:"
        End If
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExchangeRoomMailbox4
        '
        Me.txtExchangeRoomMailbox4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExchangeRoomMailbox4.Location = New System.Drawing.Point(171, 104)
        Me.txtExchangeRoomMailbox4.Name = "txtExchangeRoomMailbox4"
        Me.txtExchangeRoomMailbox4.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtExchangeRoomMailbox4.Size = New System.Drawing.Size(387, 20)
        Me.txtExchangeRoomMailbox4.TabIndex = 38
        Me.txtExchangeRoomMailbox4.Tag = "Description"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlighColor = System.Drawing.Color.Empty
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(11, 104)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(154, 20)
        Me.Label10.TabIndex = 39
        Me.Label10.Text = "Exchange Room Mailbox #4:"

        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GoogleApi) Then
            Me.Label10.Text = "Google Room Mailbox #4:"
        End If
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExchangeRoomMailbox5
        '
        Me.txtExchangeRoomMailbox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtExchangeRoomMailbox5.Location = New System.Drawing.Point(171, 130)
        Me.txtExchangeRoomMailbox5.Name = "txtExchangeRoomMailbox5"
        Me.txtExchangeRoomMailbox5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtExchangeRoomMailbox5.Size = New System.Drawing.Size(387, 20)
        Me.txtExchangeRoomMailbox5.TabIndex = 40
        Me.txtExchangeRoomMailbox5.Tag = "Description"
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlighColor = System.Drawing.Color.Empty
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(11, 130)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(154, 20)
        Me.Label12.TabIndex = 41
        Me.Label12.Text = "Exchange Room Mailbox #5:"

        If Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.GoogleApi) Then
            Me.Label12.Text = "Google Room Mailbox #5:"
        End If
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmRoomEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(901, 715)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(917, 754)
        Me.Name = "frmRoomEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Room"
        Me.tabItem.ResumeLayout(False)
        Me.tabAudit.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.pnlVirtual.ResumeLayout(False)
        Me.gbVirtual.ResumeLayout(False)
        Me.gbVirtual.PerformLayout()
        Me.pnlRoom.ResumeLayout(False)
        Me.pnlRoom.PerformLayout()
        Me.gbCheckIn.ResumeLayout(False)
        Me.pnlCheckInMinutes.ResumeLayout(False)
        Me.pnlCheckInMinutes.PerformLayout()
        Me.pnlRoomInfo.ResumeLayout(False)
        Me.pnlRoomInfo.PerformLayout()
        Me.tabCalculations.ResumeLayout(False)
        Me.tabComponents.ResumeLayout(False)
        Me.tabFeatures.ResumeLayout(False)
        Me.tabSetupTypes.ResumeLayout(False)
        CType(Me.dgvSetupTypes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPricing.ResumeLayout(False)
        CType(Me.dgvPricing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabAttachments.ResumeLayout(False)
        Me.pnlAttachments.ResumeLayout(False)
        CType(Me.dgvAttachments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAttachmentControls.ResumeLayout(False)
        Me.tabImages.ResumeLayout(False)
        Me.pnlImage.ResumeLayout(False)
        Me.pnlImageBase.ResumeLayout(False)
        CType(Me.picImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlImageList.ResumeLayout(False)
        CType(Me.dgvImages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlImageControls.ResumeLayout(False)
        Me.tabDrawings.ResumeLayout(False)
        Me.pnlDrawings.ResumeLayout(False)
        CType(Me.dgvDrawings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDrawingControls.ResumeLayout(False)
        Me.tabExcludedResources.ResumeLayout(False)
        Me.tabUDFs.ResumeLayout(False)
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.tabWebProcessTemplates.ResumeLayout(False)
        Me.tabNotes.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.tabExchangeRoomSync.ResumeLayout(False)
        Me.tabExchangeRoomSync.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
