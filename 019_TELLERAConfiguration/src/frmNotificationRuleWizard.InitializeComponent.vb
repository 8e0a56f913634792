Partial Class frmNotificationRuleWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNotificationRuleWizard))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label10 = New TELLERA.Common.Controls.Label
        Me.btnPrevious = New TELLERA.Common.Controls.Button
        Me.btnNext = New TELLERA.Common.Controls.Button
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.pnlUsers = New System.Windows.Forms.Panel
        Me.pnlEmail = New System.Windows.Forms.Panel
        Me.dgvEmailAddresses = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label18 = New TELLERA.Common.Controls.Label
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.Label19 = New TELLERA.Common.Controls.Label
        Me.txtEmailAddress = New System.Windows.Forms.TextBox
        Me.btnRemove = New TELLERA.Common.Controls.Button
        Me.btnAddEmailAddress = New TELLERA.Common.Controls.Button
        Me.pnlTELLERAUsers = New System.Windows.Forms.Panel
        Me.gbClient = New System.Windows.Forms.GroupBox
        Me.cbGroup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cbFirstContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkGroupPolicy = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbWebUser = New System.Windows.Forms.GroupBox
        Me.chkWebUserEmail = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbEventCoordinator = New System.Windows.Forms.GroupBox
        Me.chkEventCoordinatorDashboard = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkEventCoordinatorEmail = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.pikUsers = New TELLERA.Common.Controls.Picker
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.pnlNotificationType = New System.Windows.Forms.Panel
        Me.chkInactive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbDisplayNewBookingsAs = New System.Windows.Forms.GroupBox
        Me.rdoBookingInformation = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoReservationInformation = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbSource = New System.Windows.Forms.GroupBox
        Me.chkClient = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkWeb = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbNotificationType = New System.Windows.Forms.GroupBox
        Me.rdoAttendees = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlServiceOrder = New System.Windows.Forms.Panel
        Me.chkVisitorCheckIn = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlServiceOrderAdditionalFields = New System.Windows.Forms.Panel
        Me.btnBrowseStates = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.btn_browseResources = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.cboState = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cbo_Resource = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblState = New TELLERA.Common.Controls.Label
        Me.lblResource = New TELLERA.Common.Controls.Label
        Me.lblGrouping = New TELLERA.Common.Controls.Label
        Me.cbo_Grouping = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.cboCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkServiceOrderDeletionCancellations = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkServiceOrderChanges = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkNewServiceOrders = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlUDF = New System.Windows.Forms.Panel
        Me.Label24 = New TELLERA.Common.Controls.Label
        Me.cboUDFType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label23 = New TELLERA.Common.Controls.Label
        Me.cboUDFValue = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label22 = New TELLERA.Common.Controls.Label
        Me.cboUDF = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.rdoUDF = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoBooking = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoServiceOrder = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoVIP = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoWebUser = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlDaySensitivity = New System.Windows.Forms.Panel
        Me.pnlDaysSensitivity = New System.Windows.Forms.Panel
        Me.lblOfBookingDate = New TELLERA.Common.Controls.Label
        Me.Label26 = New TELLERA.Common.Controls.Label
        Me.numDaySensitivity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.cboSensitivityType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlHoursSensitivity = New System.Windows.Forms.Panel
        Me.lblHoursSensitivityOf = New TELLERA.Common.Controls.Label
        Me.cboBookingStartTime = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlBooking = New System.Windows.Forms.Panel
        Me.Label25 = New TELLERA.Common.Controls.Label
        Me.cboDefaultSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkBookingStatusChanges = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkBookingRoomChanges = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkBookingDateTimeChanges = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkNewBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label21 = New TELLERA.Common.Controls.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.pnlRooms = New System.Windows.Forms.Panel
        Me.lblRoomsLabel = New TELLERA.Common.Controls.Label
        Me.Label16 = New TELLERA.Common.Controls.Label
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker
        Me.pnlStatuses = New System.Windows.Forms.Panel
        Me.pikStatuses = New TELLERA.Common.Controls.Picker
        Me.Label13 = New TELLERA.Common.Controls.Label
        Me.Label14 = New TELLERA.Common.Controls.Label
        Me.lblNotify = New TELLERA.Common.Controls.Label
        Me.pnlNotify = New System.Windows.Forms.Panel
        Me.Label20 = New TELLERA.Common.Controls.Label
        Me.btnFinish = New TELLERA.Common.Controls.Button
        Me.tabItem = New System.Windows.Forms.TabControl
        Me.tabSummary = New System.Windows.Forms.TabPage
        Me.tabEmail = New System.Windows.Forms.TabPage
        Me.cboEmailFormat = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblConfirmationEmailFormat = New TELLERA.Common.Controls.Label
        Me.Label8 = New TELLERA.Common.Controls.Label
        Me.txtEmailFrom = New System.Windows.Forms.TextBox
        Me.Label17 = New TELLERA.Common.Controls.Label
        Me.gbLegend = New System.Windows.Forms.GroupBox
        Me.lblLegend = New TELLERA.Common.Controls.Label
        Me.txtEmailSubjectLine = New System.Windows.Forms.TextBox
        Me.lblSubjectLine = New TELLERA.Common.Controls.Label
        Me.tabAudit = New System.Windows.Forms.TabPage
        Me.lblChangedBy = New TELLERA.Common.Controls.Label
        Me.Label9 = New TELLERA.Common.Controls.Label
        Me.lblDateChanged = New TELLERA.Common.Controls.Label
        Me.Label11 = New TELLERA.Common.Controls.Label
        Me.lblAuditLine = New TELLERA.Common.Controls.Label
        Me.lblAddedBy = New TELLERA.Common.Controls.Label
        Me.Label12 = New TELLERA.Common.Controls.Label
        Me.lblDateAdded = New TELLERA.Common.Controls.Label
        Me.Label15 = New TELLERA.Common.Controls.Label
        Me.pnlEventTypes = New System.Windows.Forms.Panel
        Me.pikEventTypes = New TELLERA.Common.Controls.Picker
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.pnlUsers.SuspendLayout()
        Me.pnlEmail.SuspendLayout()
        CType(Me.dgvEmailAddresses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTELLERAUsers.SuspendLayout()
        Me.gbClient.SuspendLayout()
        Me.gbWebUser.SuspendLayout()
        Me.gbEventCoordinator.SuspendLayout()
        Me.pnlNotificationType.SuspendLayout()
        Me.gbDisplayNewBookingsAs.SuspendLayout()
        Me.gbSource.SuspendLayout()
        Me.gbNotificationType.SuspendLayout()
        Me.pnlServiceOrder.SuspendLayout()
        Me.pnlServiceOrderAdditionalFields.SuspendLayout()
        Me.pnlUDF.SuspendLayout()
        Me.pnlDaySensitivity.SuspendLayout()
        Me.pnlDaysSensitivity.SuspendLayout()
        Me.pnlHoursSensitivity.SuspendLayout()
        Me.pnlBooking.SuspendLayout()
        Me.pnlRooms.SuspendLayout()
        Me.pnlStatuses.SuspendLayout()
        Me.pnlNotify.SuspendLayout()
        Me.tabItem.SuspendLayout()
        Me.tabSummary.SuspendLayout()
        Me.tabEmail.SuspendLayout()
        Me.gbLegend.SuspendLayout()
        Me.tabAudit.SuspendLayout()
        Me.pnlEventTypes.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(4, 556)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(925, 2)
        Me.Label10.TabIndex = 59
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(693, 560)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 4
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.Visible = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Enabled = False
        Me.btnNext.Location = New System.Drawing.Point(773, 560)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "&Next >"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(4, 560)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        '
        'pnlUsers
        '
        Me.pnlUsers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlUsers.Controls.Add(Me.pnlEmail)
        Me.pnlUsers.Controls.Add(Me.pnlTELLERAUsers)
        Me.pnlUsers.Location = New System.Drawing.Point(0, 4)
        Me.pnlUsers.Name = "pnlUsers"
        Me.pnlUsers.Size = New System.Drawing.Size(933, 353)
        Me.pnlUsers.TabIndex = 2
        Me.pnlUsers.Visible = False
        '
        'pnlEmail
        '
        Me.pnlEmail.Controls.Add(Me.dgvEmailAddresses)
        Me.pnlEmail.Controls.Add(Me.Label18)
        Me.pnlEmail.Controls.Add(Me.Label2)
        Me.pnlEmail.Controls.Add(Me.Label19)
        Me.pnlEmail.Controls.Add(Me.txtEmailAddress)
        Me.pnlEmail.Controls.Add(Me.btnRemove)
        Me.pnlEmail.Controls.Add(Me.btnAddEmailAddress)
        Me.pnlEmail.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlEmail.Location = New System.Drawing.Point(0, 226)
        Me.pnlEmail.Name = "pnlEmail"
        Me.pnlEmail.Size = New System.Drawing.Size(933, 127)
        Me.pnlEmail.TabIndex = 1
        '
        'dgvEmailAddresses
        '
        Me.dgvEmailAddresses.AllowUserToAddRows = False
        Me.dgvEmailAddresses.AllowUserToDeleteRows = False
        Me.dgvEmailAddresses.AllowUserToOrderColumns = True
        Me.dgvEmailAddresses.AllowUserToResizeRows = False
        Me.dgvEmailAddresses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvEmailAddresses.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvEmailAddresses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvEmailAddresses.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvEmailAddresses.CheckBoxes = False
        Me.dgvEmailAddresses.ColorColumnWidth = 0.0!
        Me.dgvEmailAddresses.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEmailAddresses.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvEmailAddresses.ColumnsSaved = False
        Me.dgvEmailAddresses.ColumnsVisible = 1
        Me.dgvEmailAddresses.DateColumns = CType(resources.GetObject("dgvEmailAddresses.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.DateFormat = Nothing
        Me.dgvEmailAddresses.DecimalColumns = CType(resources.GetObject("dgvEmailAddresses.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.DecimalPlaces = 2
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEmailAddresses.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvEmailAddresses.FrozenColumns = CType(resources.GetObject("dgvEmailAddresses.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.GroupBrowse = False
        Me.dgvEmailAddresses.HiddenColumns = CType(resources.GetObject("dgvEmailAddresses.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.IDColumn = 1
        Me.dgvEmailAddresses.IgnoreSpecialColumns = False
        Me.dgvEmailAddresses.Location = New System.Drawing.Point(4, 56)
        Me.dgvEmailAddresses.MoneyColumns = CType(resources.GetObject("dgvEmailAddresses.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.Name = "dgvEmailAddresses"
        Me.dgvEmailAddresses.Navigator = False
        Me.dgvEmailAddresses.NavigatorNode = Nothing
        Me.dgvEmailAddresses.Notifications = False
        Me.dgvEmailAddresses.PercentColumns = CType(resources.GetObject("dgvEmailAddresses.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.PickerName = Nothing
        Me.dgvEmailAddresses.ReadOnly = True
        Me.dgvEmailAddresses.RowHeadersVisible = False
        Me.dgvEmailAddresses.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvEmailAddresses.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvEmailAddresses.RowTemplate.Height = 19
        Me.dgvEmailAddresses.SaveColumns = True
        Me.dgvEmailAddresses.SelectFirstRow = False
        Me.dgvEmailAddresses.SelectFirstRowValue = -9999
        Me.dgvEmailAddresses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEmailAddresses.Size = New System.Drawing.Size(835, 68)
        Me.dgvEmailAddresses.StandardTab = True
        Me.dgvEmailAddresses.SubduedColumns = CType(resources.GetObject("dgvEmailAddresses.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.TabIndex = 6
        Me.dgvEmailAddresses.TimeColumns = CType(resources.GetObject("dgvEmailAddresses.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.TimeFormat = Nothing
        Me.dgvEmailAddresses.WeekdayColumns = CType(resources.GetObject("dgvEmailAddresses.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(20, 4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(88, 13)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "Email Notification"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 20)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Email Address:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoEllipsis = True
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(4, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(913, 2)
        Me.Label19.TabIndex = 23
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailAddress.Location = New System.Drawing.Point(88, 28)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(751, 20)
        Me.txtEmailAddress.TabIndex = 4
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.AutoEllipsis = True
        Me.btnRemove.Location = New System.Drawing.Point(849, 55)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(72, 23)
        Me.btnRemove.TabIndex = 7
        Me.btnRemove.Text = "&Remove"
        '
        'btnAddEmailAddress
        '
        Me.btnAddEmailAddress.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddEmailAddress.AutoEllipsis = True
        Me.btnAddEmailAddress.Location = New System.Drawing.Point(849, 27)
        Me.btnAddEmailAddress.Name = "btnAddEmailAddress"
        Me.btnAddEmailAddress.Size = New System.Drawing.Size(72, 23)
        Me.btnAddEmailAddress.TabIndex = 5
        Me.btnAddEmailAddress.Text = "&Add"
        '
        'pnlTELLERAUsers
        '
        Me.pnlTELLERAUsers.Controls.Add(Me.gbClient)
        Me.pnlTELLERAUsers.Controls.Add(Me.chkGroupPolicy)
        Me.pnlTELLERAUsers.Controls.Add(Me.gbWebUser)
        Me.pnlTELLERAUsers.Controls.Add(Me.gbEventCoordinator)
        Me.pnlTELLERAUsers.Controls.Add(Me.Label1)
        Me.pnlTELLERAUsers.Controls.Add(Me.pikUsers)
        Me.pnlTELLERAUsers.Controls.Add(Me.Label6)
        Me.pnlTELLERAUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlTELLERAUsers.Location = New System.Drawing.Point(0, 0)
        Me.pnlTELLERAUsers.Name = "pnlTELLERAUsers"
        Me.pnlTELLERAUsers.Size = New System.Drawing.Size(933, 353)
        Me.pnlTELLERAUsers.TabIndex = 0
        '
        'gbClient
        '
        Me.gbClient.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbClient.Controls.Add(Me.cbGroup)
        Me.gbClient.Controls.Add(Me.cbFirstContact)
        Me.gbClient.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbClient.Location = New System.Drawing.Point(742, 130)
        Me.gbClient.Name = "gbClient"
        Me.gbClient.Size = New System.Drawing.Size(184, 95)
        Me.gbClient.TabIndex = 28
        Me.gbClient.TabStop = False
        Me.gbClient.Text = "Send to /"
        '
        'cbGroup
        '
        Me.cbGroup.AutoSize = True
        Me.cbGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbGroup.Location = New System.Drawing.Point(6, 53)
        Me.cbGroup.Name = "cbGroup"
        Me.cbGroup.Size = New System.Drawing.Size(15, 14)
        Me.cbGroup.TabIndex = 1
        Me.cbGroup.UseVisualStyleBackColor = True
        '
        'cbFirstContact
        '
        Me.cbFirstContact.AutoSize = True
        Me.cbFirstContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cbFirstContact.Location = New System.Drawing.Point(6, 33)
        Me.cbFirstContact.Name = "cbFirstContact"
        Me.cbFirstContact.Size = New System.Drawing.Size(15, 14)
        Me.cbFirstContact.TabIndex = 0
        Me.cbFirstContact.UseVisualStyleBackColor = True
        '
        'chkGroupPolicy
        '
        Me.chkGroupPolicy.AutoSize = True
        Me.chkGroupPolicy.Location = New System.Drawing.Point(359, 208)
        Me.chkGroupPolicy.Name = "chkGroupPolicy"
        Me.chkGroupPolicy.Size = New System.Drawing.Size(150, 17)
        Me.chkGroupPolicy.TabIndex = 27
        Me.chkGroupPolicy.Text = "Group Users Tied To Rule"
        Me.chkGroupPolicy.UseVisualStyleBackColor = True
        '
        'gbWebUser
        '
        Me.gbWebUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbWebUser.Controls.Add(Me.chkWebUserEmail)
        Me.gbWebUser.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbWebUser.Location = New System.Drawing.Point(742, 80)
        Me.gbWebUser.Name = "gbWebUser"
        Me.gbWebUser.Size = New System.Drawing.Size(184, 41)
        Me.gbWebUser.TabIndex = 26
        Me.gbWebUser.TabStop = False
        Me.gbWebUser.Text = "Send To Everyday User"
        '
        'chkWebUserEmail
        '
        Me.chkWebUserEmail.AutoSize = True
        Me.chkWebUserEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkWebUserEmail.Location = New System.Drawing.Point(6, 15)
        Me.chkWebUserEmail.Name = "chkWebUserEmail"
        Me.chkWebUserEmail.Size = New System.Drawing.Size(51, 17)
        Me.chkWebUserEmail.TabIndex = 0
        Me.chkWebUserEmail.Text = "Email"
        Me.chkWebUserEmail.UseVisualStyleBackColor = True
        '
        'gbEventCoordinator
        '
        Me.gbEventCoordinator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbEventCoordinator.Controls.Add(Me.chkEventCoordinatorDashboard)
        Me.gbEventCoordinator.Controls.Add(Me.chkEventCoordinatorEmail)
        Me.gbEventCoordinator.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbEventCoordinator.Location = New System.Drawing.Point(742, 4)
        Me.gbEventCoordinator.Name = "gbEventCoordinator"
        Me.gbEventCoordinator.Size = New System.Drawing.Size(184, 71)
        Me.gbEventCoordinator.TabIndex = 25
        Me.gbEventCoordinator.TabStop = False
        Me.gbEventCoordinator.Text = "Send To Event Coordinator"
        '
        'chkEventCoordinatorDashboard
        '
        Me.chkEventCoordinatorDashboard.AutoSize = True
        Me.chkEventCoordinatorDashboard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEventCoordinatorDashboard.Location = New System.Drawing.Point(6, 41)
        Me.chkEventCoordinatorDashboard.Name = "chkEventCoordinatorDashboard"
        Me.chkEventCoordinatorDashboard.Size = New System.Drawing.Size(78, 17)
        Me.chkEventCoordinatorDashboard.TabIndex = 1
        Me.chkEventCoordinatorDashboard.Text = "Dashboard"
        Me.chkEventCoordinatorDashboard.UseVisualStyleBackColor = True
        '
        'chkEventCoordinatorEmail
        '
        Me.chkEventCoordinatorEmail.AutoSize = True
        Me.chkEventCoordinatorEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEventCoordinatorEmail.Location = New System.Drawing.Point(6, 20)
        Me.chkEventCoordinatorEmail.Name = "chkEventCoordinatorEmail"
        Me.chkEventCoordinatorEmail.Size = New System.Drawing.Size(51, 17)
        Me.chkEventCoordinatorEmail.TabIndex = 0
        Me.chkEventCoordinatorEmail.Text = "Email"
        Me.chkEventCoordinatorEmail.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(20, 1)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Users"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pikUsers
        '
        Me.pikUsers.AllowAddAll = False
        Me.pikUsers.AllowRemoveAll = True
        Me.pikUsers.AvailableColumnsVisible = 1
        Me.pikUsers.AvailableIDColumn = -9999
        Me.pikUsers.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikUsers.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikUsers.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikUsers.FilterRemoveAll = "Selected <> 2"
        Me.pikUsers.FilterSelected = "Selected = 1"
        Me.pikUsers.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikUsers.Items = Nothing
        Me.pikUsers.Location = New System.Drawing.Point(4, 17)
        Me.pikUsers.LockSelection = False
        Me.pikUsers.Name = "pikUsers"
        Me.pikUsers.NonNumericIDColumn = False
        Me.pikUsers.PreSelectedHeaderText = Nothing
        Me.pikUsers.PreSelectedItemsSelectable = False
        Me.pikUsers.PreSelectedItemsUnselectableOnly = False
        Me.pikUsers.RoomFeatures = False
        Me.pikUsers.SelectedColumnsVisible = 1
        Me.pikUsers.SelectedHeaderText = "Selected"
        Me.pikUsers.SelectedIDColumn = -9999
        Me.pikUsers.SequenceSelectedItems = False
        Me.pikUsers.ShowInactive = False
        Me.pikUsers.Size = New System.Drawing.Size(715, 194)
        Me.pikUsers.TabIndex = 25
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(4, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(710, 2)
        Me.Label6.TabIndex = 21
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlNotificationType
        '
        Me.pnlNotificationType.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNotificationType.Controls.Add(Me.chkInactive)
        Me.pnlNotificationType.Controls.Add(Me.gbDisplayNewBookingsAs)
        Me.pnlNotificationType.Controls.Add(Me.gbSource)
        Me.pnlNotificationType.Controls.Add(Me.gbNotificationType)
        Me.pnlNotificationType.Controls.Add(Me.Label21)
        Me.pnlNotificationType.Controls.Add(Me.txtDescription)
        Me.pnlNotificationType.Location = New System.Drawing.Point(0, 4)
        Me.pnlNotificationType.Name = "pnlNotificationType"
        Me.pnlNotificationType.Size = New System.Drawing.Size(933, 353)
        Me.pnlNotificationType.TabIndex = 0
        '
        'chkInactive
        '
        Me.chkInactive.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkInactive.AutoEllipsis = True
        Me.chkInactive.Location = New System.Drawing.Point(640, 7)
        Me.chkInactive.Name = "chkInactive"
        Me.chkInactive.Size = New System.Drawing.Size(128, 24)
        Me.chkInactive.TabIndex = 1
        Me.chkInactive.Text = "Inactive"
        '
        'gbDisplayNewBookingsAs
        '
        Me.gbDisplayNewBookingsAs.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDisplayNewBookingsAs.Controls.Add(Me.rdoBookingInformation)
        Me.gbDisplayNewBookingsAs.Controls.Add(Me.rdoReservationInformation)
        Me.gbDisplayNewBookingsAs.Location = New System.Drawing.Point(305, 215)
        Me.gbDisplayNewBookingsAs.Name = "gbDisplayNewBookingsAs"
        Me.gbDisplayNewBookingsAs.Size = New System.Drawing.Size(621, 70)
        Me.gbDisplayNewBookingsAs.TabIndex = 4
        Me.gbDisplayNewBookingsAs.TabStop = False
        Me.gbDisplayNewBookingsAs.Text = "Display New Bookings As"
        '
        'rdoBookingInformation
        '
        Me.rdoBookingInformation.Checked = True
        Me.rdoBookingInformation.Location = New System.Drawing.Point(36, 16)
        Me.rdoBookingInformation.Name = "rdoBookingInformation"
        Me.rdoBookingInformation.Size = New System.Drawing.Size(196, 24)
        Me.rdoBookingInformation.TabIndex = 0
        Me.rdoBookingInformation.TabStop = True
        Me.rdoBookingInformation.Text = "Booking Information"
        '
        'rdoReservationInformation
        '
        Me.rdoReservationInformation.Location = New System.Drawing.Point(36, 40)
        Me.rdoReservationInformation.Name = "rdoReservationInformation"
        Me.rdoReservationInformation.Size = New System.Drawing.Size(196, 24)
        Me.rdoReservationInformation.TabIndex = 1
        Me.rdoReservationInformation.Text = "Reservation Information"
        '
        'gbSource
        '
        Me.gbSource.Controls.Add(Me.chkClient)
        Me.gbSource.Controls.Add(Me.chkWeb)
        Me.gbSource.Location = New System.Drawing.Point(8, 215)
        Me.gbSource.Name = "gbSource"
        Me.gbSource.Size = New System.Drawing.Size(286, 70)
        Me.gbSource.TabIndex = 3
        Me.gbSource.TabStop = False
        Me.gbSource.Text = "Source"
        '
        'chkClient
        '
        Me.chkClient.AutoEllipsis = True
        Me.chkClient.Location = New System.Drawing.Point(33, 16)
        Me.chkClient.Name = "chkClient"
        Me.chkClient.Size = New System.Drawing.Size(128, 24)
        Me.chkClient.TabIndex = 0
        Me.chkClient.Text = "Desktop Client"
        '
        'chkWeb
        '
        Me.chkWeb.AutoEllipsis = True
        Me.chkWeb.Location = New System.Drawing.Point(33, 40)
        Me.chkWeb.Name = "chkWeb"
        Me.chkWeb.Size = New System.Drawing.Size(150, 24)
        Me.chkWeb.TabIndex = 1
        Me.chkWeb.Text = "Everyday User Application"
        '
        'gbNotificationType
        '
        Me.gbNotificationType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbNotificationType.Controls.Add(Me.rdoAttendees)
        Me.gbNotificationType.Controls.Add(Me.pnlServiceOrder)
        Me.gbNotificationType.Controls.Add(Me.pnlUDF)
        Me.gbNotificationType.Controls.Add(Me.rdoUDF)
        Me.gbNotificationType.Controls.Add(Me.rdoBooking)
        Me.gbNotificationType.Controls.Add(Me.rdoServiceOrder)
        Me.gbNotificationType.Controls.Add(Me.rdoVIP)
        Me.gbNotificationType.Controls.Add(Me.rdoWebUser)
        Me.gbNotificationType.Controls.Add(Me.pnlDaySensitivity)
        Me.gbNotificationType.Controls.Add(Me.pnlBooking)
        Me.gbNotificationType.Location = New System.Drawing.Point(8, 34)
        Me.gbNotificationType.Name = "gbNotificationType"
        Me.gbNotificationType.Size = New System.Drawing.Size(913, 177)
        Me.gbNotificationType.TabIndex = 2
        Me.gbNotificationType.TabStop = False
        Me.gbNotificationType.Text = "Notification Type"
        '
        'rdoAttendees
        '
        Me.rdoAttendees.AutoSize = True
        Me.rdoAttendees.Location = New System.Drawing.Point(33, 143)
        Me.rdoAttendees.Name = "rdoAttendees"
        Me.rdoAttendees.Size = New System.Drawing.Size(73, 17)
        Me.rdoAttendees.TabIndex = 102
        Me.rdoAttendees.TabStop = True
        Me.rdoAttendees.Text = "Attendees"
        Me.rdoAttendees.UseVisualStyleBackColor = True
        '
        'pnlServiceOrder
        '
        Me.pnlServiceOrder.Controls.Add(Me.chkVisitorCheckIn)
        Me.pnlServiceOrder.Controls.Add(Me.pnlServiceOrderAdditionalFields)
        Me.pnlServiceOrder.Controls.Add(Me.Label4)
        Me.pnlServiceOrder.Controls.Add(Me.cboCategory)
        Me.pnlServiceOrder.Controls.Add(Me.chkServiceOrderDeletionCancellations)
        Me.pnlServiceOrder.Controls.Add(Me.chkServiceOrderChanges)
        Me.pnlServiceOrder.Controls.Add(Me.chkNewServiceOrders)
        Me.pnlServiceOrder.Location = New System.Drawing.Point(218, 19)
        Me.pnlServiceOrder.Name = "pnlServiceOrder"
        Me.pnlServiceOrder.Size = New System.Drawing.Size(622, 105)
        Me.pnlServiceOrder.TabIndex = 5
        Me.pnlServiceOrder.Visible = False
        '
        'chkVisitorCheckIn
        '
        Me.chkVisitorCheckIn.AutoEllipsis = True
        Me.chkVisitorCheckIn.Enabled = False
        Me.chkVisitorCheckIn.Location = New System.Drawing.Point(5, 76)
        Me.chkVisitorCheckIn.Name = "chkVisitorCheckIn"
        Me.chkVisitorCheckIn.Size = New System.Drawing.Size(250, 24)
        Me.chkVisitorCheckIn.TabIndex = 102
        Me.chkVisitorCheckIn.Text = "Visitor Check In"
        '
        'pnlServiceOrderAdditionalFields
        '
        Me.pnlServiceOrderAdditionalFields.Controls.Add(Me.btnBrowseStates)
        Me.pnlServiceOrderAdditionalFields.Controls.Add(Me.btn_browseResources)
        Me.pnlServiceOrderAdditionalFields.Controls.Add(Me.cboState)
        Me.pnlServiceOrderAdditionalFields.Controls.Add(Me.cbo_Resource)
        Me.pnlServiceOrderAdditionalFields.Controls.Add(Me.lblState)
        Me.pnlServiceOrderAdditionalFields.Controls.Add(Me.lblResource)
        Me.pnlServiceOrderAdditionalFields.Controls.Add(Me.lblGrouping)
        Me.pnlServiceOrderAdditionalFields.Controls.Add(Me.cbo_Grouping)
        Me.pnlServiceOrderAdditionalFields.Location = New System.Drawing.Point(272, 28)
        Me.pnlServiceOrderAdditionalFields.Name = "pnlServiceOrderAdditionalFields"
        Me.pnlServiceOrderAdditionalFields.Size = New System.Drawing.Size(338, 78)
        Me.pnlServiceOrderAdditionalFields.TabIndex = 101
        '
        'btnBrowseStates
        '
        Me.btnBrowseStates.ForeColor = System.Drawing.SystemColors.Control
        Me.btnBrowseStates.Image = CType(resources.GetObject("btnBrowseStates.Image"), System.Drawing.Image)
        Me.btnBrowseStates.Location = New System.Drawing.Point(302, 0)
        Me.btnBrowseStates.Name = "btnBrowseStates"
        Me.btnBrowseStates.Size = New System.Drawing.Size(24, 22)
        Me.btnBrowseStates.TabIndex = 101
        Me.btnBrowseStates.UseVisualStyleBackColor = True
        '
        'btn_browseResources
        '
        Me.btn_browseResources.ForeColor = System.Drawing.SystemColors.Control
        Me.btn_browseResources.Image = CType(resources.GetObject("btn_browseResources.Image"), System.Drawing.Image)
        Me.btn_browseResources.Location = New System.Drawing.Point(302, 54)
        Me.btn_browseResources.Name = "btn_browseResources"
        Me.btn_browseResources.Size = New System.Drawing.Size(24, 22)
        Me.btn_browseResources.TabIndex = 100
        Me.btn_browseResources.UseVisualStyleBackColor = True
        '
        'cboState
        '
        Me.cboState.DisplayMember = "Description"
        Me.cboState.InitialValueIsNothing = True
        Me.cboState.Location = New System.Drawing.Point(86, 1)
        Me.cboState.Name = "cboState"
        Me.cboState.PreventDropDown = False
        Me.cboState.SelectNothingFlag = True
        Me.cboState.Size = New System.Drawing.Size(204, 21)
        Me.cboState.TabIndex = 9
        Me.cboState.ValueMember = "ID"
        '
        'cbo_Resource
        '
        Me.cbo_Resource.DisplayMember = "Description"
        Me.cbo_Resource.InitialValueIsNothing = False
        Me.cbo_Resource.Location = New System.Drawing.Point(86, 55)
        Me.cbo_Resource.Name = "cbo_Resource"
        Me.cbo_Resource.PreventDropDown = False
        Me.cbo_Resource.SelectNothingFlag = False
        Me.cbo_Resource.Size = New System.Drawing.Size(204, 21)
        Me.cbo_Resource.TabIndex = 99
        Me.cbo_Resource.ValueMember = "ID"
        '
        'lblState
        '
        Me.lblState.AutoEllipsis = True
        Me.lblState.HighlightBorder = False
        Me.lblState.Location = New System.Drawing.Point(2, 1)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(56, 23)
        Me.lblState.TabIndex = 8
        Me.lblState.Text = "State:"
        Me.lblState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResource
        '
        Me.lblResource.AutoEllipsis = True
        Me.lblResource.HighlightBorder = False
        Me.lblResource.Location = New System.Drawing.Point(3, 53)
        Me.lblResource.Name = "lblResource"
        Me.lblResource.Size = New System.Drawing.Size(56, 23)
        Me.lblResource.TabIndex = 98
        Me.lblResource.Text = "Resource:"
        Me.lblResource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGrouping
        '
        Me.lblGrouping.AutoEllipsis = True
        Me.lblGrouping.HighlightBorder = False
        Me.lblGrouping.Location = New System.Drawing.Point(2, 27)
        Me.lblGrouping.Name = "lblGrouping"
        Me.lblGrouping.Size = New System.Drawing.Size(53, 23)
        Me.lblGrouping.TabIndex = 95
        Me.lblGrouping.Text = "Grouping:"
        Me.lblGrouping.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbo_Grouping
        '
        Me.cbo_Grouping.DisplayMember = "Description"
        Me.cbo_Grouping.InitialValueIsNothing = False
        Me.cbo_Grouping.Location = New System.Drawing.Point(86, 28)
        Me.cbo_Grouping.Name = "cbo_Grouping"
        Me.cbo_Grouping.PreventDropDown = False
        Me.cbo_Grouping.SelectNothingFlag = False
        Me.cbo_Grouping.Size = New System.Drawing.Size(204, 21)
        Me.cbo_Grouping.TabIndex = 96
        Me.cbo_Grouping.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(274, 2)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 23)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Category:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCategory
        '
        Me.cboCategory.DisplayMember = "Description"
        Me.cboCategory.InitialValueIsNothing = True
        Me.cboCategory.Location = New System.Drawing.Point(358, 2)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.PreventDropDown = False
        Me.cboCategory.SelectNothingFlag = True
        Me.cboCategory.Size = New System.Drawing.Size(204, 21)
        Me.cboCategory.TabIndex = 0
        Me.cboCategory.ValueMember = "ID"
        '
        'chkServiceOrderDeletionCancellations
        '
        Me.chkServiceOrderDeletionCancellations.AutoEllipsis = True
        Me.chkServiceOrderDeletionCancellations.Location = New System.Drawing.Point(5, 51)
        Me.chkServiceOrderDeletionCancellations.Name = "chkServiceOrderDeletionCancellations"
        Me.chkServiceOrderDeletionCancellations.Size = New System.Drawing.Size(296, 24)
        Me.chkServiceOrderDeletionCancellations.TabIndex = 3
        Me.chkServiceOrderDeletionCancellations.Text = "Deletion/Cancellation Of Service Orders"
        '
        'chkServiceOrderChanges
        '
        Me.chkServiceOrderChanges.AutoEllipsis = True
        Me.chkServiceOrderChanges.Location = New System.Drawing.Point(5, 26)
        Me.chkServiceOrderChanges.Name = "chkServiceOrderChanges"
        Me.chkServiceOrderChanges.Size = New System.Drawing.Size(296, 24)
        Me.chkServiceOrderChanges.TabIndex = 2
        Me.chkServiceOrderChanges.Text = "Changes To Service Orders"
        '
        'chkNewServiceOrders
        '
        Me.chkNewServiceOrders.AutoEllipsis = True
        Me.chkNewServiceOrders.Location = New System.Drawing.Point(5, 2)
        Me.chkNewServiceOrders.Name = "chkNewServiceOrders"
        Me.chkNewServiceOrders.Size = New System.Drawing.Size(296, 24)
        Me.chkNewServiceOrders.TabIndex = 1
        Me.chkNewServiceOrders.Text = "New Service Orders"
        '
        'pnlUDF
        '
        Me.pnlUDF.Controls.Add(Me.Label24)
        Me.pnlUDF.Controls.Add(Me.cboUDFType)
        Me.pnlUDF.Controls.Add(Me.Label23)
        Me.pnlUDF.Controls.Add(Me.cboUDFValue)
        Me.pnlUDF.Controls.Add(Me.Label22)
        Me.pnlUDF.Controls.Add(Me.cboUDF)
        Me.pnlUDF.Location = New System.Drawing.Point(218, 19)
        Me.pnlUDF.Name = "pnlUDF"
        Me.pnlUDF.Size = New System.Drawing.Size(622, 106)
        Me.pnlUDF.TabIndex = 7
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.HighlightBorder = False
        Me.Label24.Location = New System.Drawing.Point(4, 3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(101, 23)
        Me.Label24.TabIndex = 100
        Me.Label24.Text = "Type:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboUDFType
        '
        Me.cboUDFType.DisplayMember = "Description"
        Me.cboUDFType.InitialValueIsNothing = True
        Me.cboUDFType.Location = New System.Drawing.Point(109, 3)
        Me.cboUDFType.Name = "cboUDFType"
        Me.cboUDFType.PreventDropDown = False
        Me.cboUDFType.SelectNothingFlag = False
        Me.cboUDFType.Size = New System.Drawing.Size(204, 21)
        Me.cboUDFType.TabIndex = 99
        Me.cboUDFType.ValueMember = "ID"
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.HighlightBorder = False
        Me.Label23.Location = New System.Drawing.Point(4, 57)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(101, 23)
        Me.Label23.TabIndex = 98
        Me.Label23.Text = "Value:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboUDFValue
        '
        Me.cboUDFValue.DisplayMember = "Description"
        Me.cboUDFValue.InitialValueIsNothing = True
        Me.cboUDFValue.Location = New System.Drawing.Point(109, 57)
        Me.cboUDFValue.Name = "cboUDFValue"
        Me.cboUDFValue.PreventDropDown = False
        Me.cboUDFValue.SelectNothingFlag = True
        Me.cboUDFValue.Size = New System.Drawing.Size(204, 21)
        Me.cboUDFValue.TabIndex = 97
        Me.cboUDFValue.ValueMember = "ID"
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(4, 30)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(101, 23)
        Me.Label22.TabIndex = 96
        Me.Label22.Text = "User Defined Field:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboUDF
        '
        Me.cboUDF.DisplayMember = "Description"
        Me.cboUDF.InitialValueIsNothing = True
        Me.cboUDF.Location = New System.Drawing.Point(109, 30)
        Me.cboUDF.Name = "cboUDF"
        Me.cboUDF.PreventDropDown = False
        Me.cboUDF.SelectNothingFlag = True
        Me.cboUDF.Size = New System.Drawing.Size(204, 21)
        Me.cboUDF.TabIndex = 95
        Me.cboUDF.ValueMember = "ID"
        '
        'rdoUDF
        '
        Me.rdoUDF.Location = New System.Drawing.Point(33, 115)
        Me.rdoUDF.Name = "rdoUDF"
        Me.rdoUDF.Size = New System.Drawing.Size(154, 24)
        Me.rdoUDF.TabIndex = 6
        Me.rdoUDF.Text = "User Defined Field"
        '
        'rdoBooking
        '
        Me.rdoBooking.Checked = True
        Me.rdoBooking.Location = New System.Drawing.Point(33, 19)
        Me.rdoBooking.Name = "rdoBooking"
        Me.rdoBooking.Size = New System.Drawing.Size(154, 24)
        Me.rdoBooking.TabIndex = 1
        Me.rdoBooking.TabStop = True
        Me.rdoBooking.Text = "Bookings"
        '
        'rdoServiceOrder
        '
        Me.rdoServiceOrder.Location = New System.Drawing.Point(33, 43)
        Me.rdoServiceOrder.Name = "rdoServiceOrder"
        Me.rdoServiceOrder.Size = New System.Drawing.Size(154, 24)
        Me.rdoServiceOrder.TabIndex = 2
        Me.rdoServiceOrder.Text = "Service Orders"
        '
        'rdoVIP
        '
        Me.rdoVIP.Location = New System.Drawing.Point(33, 67)
        Me.rdoVIP.Name = "rdoVIP"
        Me.rdoVIP.Size = New System.Drawing.Size(154, 24)
        Me.rdoVIP.TabIndex = 3
        Me.rdoVIP.Text = "Anything On A VIP Event"
        '
        'rdoWebUser
        '
        Me.rdoWebUser.Location = New System.Drawing.Point(33, 91)
        Me.rdoWebUser.Name = "rdoWebUser"
        Me.rdoWebUser.Size = New System.Drawing.Size(154, 24)
        Me.rdoWebUser.TabIndex = 4
        Me.rdoWebUser.Text = "New Everyday Users"
        '
        'pnlDaySensitivity
        '
        Me.pnlDaySensitivity.Controls.Add(Me.pnlDaysSensitivity)
        Me.pnlDaySensitivity.Controls.Add(Me.Label26)
        Me.pnlDaySensitivity.Controls.Add(Me.numDaySensitivity)
        Me.pnlDaySensitivity.Controls.Add(Me.cboSensitivityType)
        Me.pnlDaySensitivity.Controls.Add(Me.pnlHoursSensitivity)
        Me.pnlDaySensitivity.Location = New System.Drawing.Point(218, 125)
        Me.pnlDaySensitivity.Name = "pnlDaySensitivity"
        Me.pnlDaySensitivity.Size = New System.Drawing.Size(690, 30)
        Me.pnlDaySensitivity.TabIndex = 101
        '
        'pnlDaysSensitivity
        '
        Me.pnlDaysSensitivity.Controls.Add(Me.lblOfBookingDate)
        Me.pnlDaysSensitivity.Location = New System.Drawing.Point(358, 3)
        Me.pnlDaysSensitivity.Name = "pnlDaysSensitivity"
        Me.pnlDaysSensitivity.Size = New System.Drawing.Size(189, 24)
        Me.pnlDaysSensitivity.TabIndex = 102
        '
        'lblOfBookingDate
        '
        Me.lblOfBookingDate.AutoEllipsis = True
        Me.lblOfBookingDate.AutoSize = True
        Me.lblOfBookingDate.HighlightBorder = False
        Me.lblOfBookingDate.Location = New System.Drawing.Point(-1, 6)
        Me.lblOfBookingDate.Name = "lblOfBookingDate"
        Me.lblOfBookingDate.Size = New System.Drawing.Size(84, 13)
        Me.lblOfBookingDate.TabIndex = 0
        Me.lblOfBookingDate.Text = "of Booking Date"
        Me.lblOfBookingDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.AutoSize = True
        Me.Label26.HighlightBorder = False
        Me.Label26.Location = New System.Drawing.Point(2, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(209, 13)
        Me.Label26.TabIndex = 96
        Me.Label26.Text = "Notification triggers if change occurs within"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numDaySensitivity
        '
        Me.numDaySensitivity.DecimalPlaces = 0
        Me.numDaySensitivity.DefaultValue = 7.0R
        Me.numDaySensitivity.Location = New System.Drawing.Point(214, 5)
        Me.numDaySensitivity.MaximumValue = 99999.0R
        Me.numDaySensitivity.MinimumValue = 0.0R
        Me.numDaySensitivity.Name = "numDaySensitivity"
        Me.numDaySensitivity.Nullable = False
        Me.numDaySensitivity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numDaySensitivity.Size = New System.Drawing.Size(53, 20)
        Me.numDaySensitivity.TabIndex = 4
        Me.numDaySensitivity.Text = "0"
        Me.numDaySensitivity.Value = 0.0R
        '
        'cboSensitivityType
        '
        Me.cboSensitivityType.DisplayMember = "Description"
        Me.cboSensitivityType.FormattingEnabled = True
        Me.cboSensitivityType.InitialValueIsNothing = False
        Me.cboSensitivityType.Location = New System.Drawing.Point(278, 5)
        Me.cboSensitivityType.Name = "cboSensitivityType"
        Me.cboSensitivityType.PreventDropDown = False
        Me.cboSensitivityType.SelectNothingFlag = False
        Me.cboSensitivityType.Size = New System.Drawing.Size(69, 21)
        Me.cboSensitivityType.TabIndex = 100
        Me.cboSensitivityType.ValueMember = "ID"
        '
        'pnlHoursSensitivity
        '
        Me.pnlHoursSensitivity.Controls.Add(Me.lblHoursSensitivityOf)
        Me.pnlHoursSensitivity.Controls.Add(Me.cboBookingStartTime)
        Me.pnlHoursSensitivity.Location = New System.Drawing.Point(358, 2)
        Me.pnlHoursSensitivity.Name = "pnlHoursSensitivity"
        Me.pnlHoursSensitivity.Size = New System.Drawing.Size(189, 28)
        Me.pnlHoursSensitivity.TabIndex = 101
        '
        'lblHoursSensitivityOf
        '
        Me.lblHoursSensitivityOf.AutoEllipsis = True
        Me.lblHoursSensitivityOf.HighlightBorder = False
        Me.lblHoursSensitivityOf.Location = New System.Drawing.Point(-2, 3)
        Me.lblHoursSensitivityOf.Name = "lblHoursSensitivityOf"
        Me.lblHoursSensitivityOf.Size = New System.Drawing.Size(29, 20)
        Me.lblHoursSensitivityOf.TabIndex = 92
        Me.lblHoursSensitivityOf.Text = "of"
        Me.lblHoursSensitivityOf.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBookingStartTime
        '
        Me.cboBookingStartTime.DisplayMember = "Description"
        Me.cboBookingStartTime.FormattingEnabled = True
        Me.cboBookingStartTime.InitialValueIsNothing = False
        Me.cboBookingStartTime.Location = New System.Drawing.Point(31, 4)
        Me.cboBookingStartTime.Name = "cboBookingStartTime"
        Me.cboBookingStartTime.PreventDropDown = False
        Me.cboBookingStartTime.SelectNothingFlag = False
        Me.cboBookingStartTime.Size = New System.Drawing.Size(121, 21)
        Me.cboBookingStartTime.TabIndex = 99
        Me.cboBookingStartTime.ValueMember = "ID"
        '
        'pnlBooking
        '
        Me.pnlBooking.Controls.Add(Me.Label25)
        Me.pnlBooking.Controls.Add(Me.cboDefaultSetupType)
        Me.pnlBooking.Controls.Add(Me.chkBookingStatusChanges)
        Me.pnlBooking.Controls.Add(Me.chkBookingRoomChanges)
        Me.pnlBooking.Controls.Add(Me.chkBookingDateTimeChanges)
        Me.pnlBooking.Controls.Add(Me.chkNewBookings)
        Me.pnlBooking.Location = New System.Drawing.Point(218, 19)
        Me.pnlBooking.Name = "pnlBooking"
        Me.pnlBooking.Size = New System.Drawing.Size(622, 106)
        Me.pnlBooking.TabIndex = 5
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.HighlightBorder = False
        Me.Label25.Location = New System.Drawing.Point(201, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(67, 23)
        Me.Label25.TabIndex = 95
        Me.Label25.Text = "Setup Type:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDefaultSetupType
        '
        Me.cboDefaultSetupType.DisplayMember = "Description"
        Me.cboDefaultSetupType.FormattingEnabled = True
        Me.cboDefaultSetupType.InitialValueIsNothing = False
        Me.cboDefaultSetupType.Location = New System.Drawing.Point(275, 7)
        Me.cboDefaultSetupType.Name = "cboDefaultSetupType"
        Me.cboDefaultSetupType.PreventDropDown = False
        Me.cboDefaultSetupType.SelectNothingFlag = False
        Me.cboDefaultSetupType.Size = New System.Drawing.Size(209, 21)
        Me.cboDefaultSetupType.TabIndex = 94
        Me.cboDefaultSetupType.ValueMember = "ID"
        '
        'chkBookingStatusChanges
        '
        Me.chkBookingStatusChanges.AutoEllipsis = True
        Me.chkBookingStatusChanges.Location = New System.Drawing.Point(5, 79)
        Me.chkBookingStatusChanges.Name = "chkBookingStatusChanges"
        Me.chkBookingStatusChanges.Size = New System.Drawing.Size(173, 24)
        Me.chkBookingStatusChanges.TabIndex = 3
        Me.chkBookingStatusChanges.Text = "Status Changes"
        '
        'chkBookingRoomChanges
        '
        Me.chkBookingRoomChanges.AutoEllipsis = True
        Me.chkBookingRoomChanges.Location = New System.Drawing.Point(5, 54)
        Me.chkBookingRoomChanges.Name = "chkBookingRoomChanges"
        Me.chkBookingRoomChanges.Size = New System.Drawing.Size(173, 24)
        Me.chkBookingRoomChanges.TabIndex = 2
        Me.chkBookingRoomChanges.Text = "Room Changes"
        '
        'chkBookingDateTimeChanges
        '
        Me.chkBookingDateTimeChanges.AutoEllipsis = True
        Me.chkBookingDateTimeChanges.Location = New System.Drawing.Point(5, 29)
        Me.chkBookingDateTimeChanges.Name = "chkBookingDateTimeChanges"
        Me.chkBookingDateTimeChanges.Size = New System.Drawing.Size(173, 24)
        Me.chkBookingDateTimeChanges.TabIndex = 1
        Me.chkBookingDateTimeChanges.Text = "Changes To Date/Time"
        '
        'chkNewBookings
        '
        Me.chkNewBookings.AutoEllipsis = True
        Me.chkNewBookings.Location = New System.Drawing.Point(5, 4)
        Me.chkNewBookings.Name = "chkNewBookings"
        Me.chkNewBookings.Size = New System.Drawing.Size(173, 24)
        Me.chkNewBookings.TabIndex = 0
        Me.chkNewBookings.Text = "New Bookings"
        '
        'Label21
        '
        Me.Label21.AutoEllipsis = True
        Me.Label21.HighlightBorder = False
        Me.Label21.Location = New System.Drawing.Point(12, 8)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(100, 20)
        Me.Label21.TabIndex = 87
        Me.Label21.Text = "Description:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(118, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(511, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'pnlRooms
        '
        Me.pnlRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRooms.Controls.Add(Me.lblRoomsLabel)
        Me.pnlRooms.Controls.Add(Me.Label16)
        Me.pnlRooms.Controls.Add(Me.rpRooms)
        Me.pnlRooms.Location = New System.Drawing.Point(0, 4)
        Me.pnlRooms.Name = "pnlRooms"
        Me.pnlRooms.Size = New System.Drawing.Size(933, 353)
        Me.pnlRooms.TabIndex = 81
        Me.pnlRooms.Visible = False
        '
        'lblRoomsLabel
        '
        Me.lblRoomsLabel.AutoEllipsis = True
        Me.lblRoomsLabel.AutoSize = True
        Me.lblRoomsLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRoomsLabel.HighlightBorder = False
        Me.lblRoomsLabel.Location = New System.Drawing.Point(24, 4)
        Me.lblRoomsLabel.Name = "lblRoomsLabel"
        Me.lblRoomsLabel.Size = New System.Drawing.Size(40, 13)
        Me.lblRoomsLabel.TabIndex = 27
        Me.lblRoomsLabel.Text = "Rooms"
        Me.lblRoomsLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoEllipsis = True
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(8, 12)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(917, 2)
        Me.Label16.TabIndex = 26
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rpRooms
        '
        Me.rpRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rpRooms.BackColor = System.Drawing.Color.Transparent
        Me.rpRooms.DisplaySecondary = False
        Me.rpRooms.DomainID = 0
        Me.rpRooms.HideOverrideDescriptionRooms = False
        Me.rpRooms.IgnoreOverrideDescriptionCheck = False
        Me.rpRooms.Location = New System.Drawing.Point(8, 24)
        Me.rpRooms.LockSelection = False
        Me.rpRooms.Name = "rpRooms"
        Me.rpRooms.ParentID = 0
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.Booking
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = True
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = True
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(921, 329)
        Me.rpRooms.TabIndex = 1
        '
        'pnlStatuses
        '
        Me.pnlStatuses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlStatuses.Controls.Add(Me.pikStatuses)
        Me.pnlStatuses.Controls.Add(Me.Label13)
        Me.pnlStatuses.Controls.Add(Me.Label14)
        Me.pnlStatuses.Location = New System.Drawing.Point(0, 4)
        Me.pnlStatuses.Name = "pnlStatuses"
        Me.pnlStatuses.Size = New System.Drawing.Size(933, 353)
        Me.pnlStatuses.TabIndex = 82
        Me.pnlStatuses.Visible = False
        '
        'pikStatuses
        '
        Me.pikStatuses.AllowAddAll = True
        Me.pikStatuses.AllowRemoveAll = True
        Me.pikStatuses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikStatuses.AvailableColumnsVisible = 1
        Me.pikStatuses.AvailableIDColumn = -9999
        Me.pikStatuses.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikStatuses.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikStatuses.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikStatuses.FilterRemoveAll = "Selected <> 2"
        Me.pikStatuses.FilterSelected = "Selected = 1"
        Me.pikStatuses.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikStatuses.Items = Nothing
        Me.pikStatuses.Location = New System.Drawing.Point(8, 20)
        Me.pikStatuses.LockSelection = False
        Me.pikStatuses.Name = "pikStatuses"
        Me.pikStatuses.NonNumericIDColumn = False
        Me.pikStatuses.PreSelectedHeaderText = Nothing
        Me.pikStatuses.PreSelectedItemsSelectable = False
        Me.pikStatuses.PreSelectedItemsUnselectableOnly = False
        Me.pikStatuses.RoomFeatures = False
        Me.pikStatuses.SelectedColumnsVisible = 1
        Me.pikStatuses.SelectedHeaderText = "Selected"
        Me.pikStatuses.SelectedIDColumn = -9999
        Me.pikStatuses.SequenceSelectedItems = False
        Me.pikStatuses.ShowInactive = False
        Me.pikStatuses.Size = New System.Drawing.Size(917, 329)
        Me.pikStatuses.TabIndex = 26
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(24, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 25
        Me.Label13.Text = "Statuses"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.AutoEllipsis = True
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(8, 12)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(917, 2)
        Me.Label14.TabIndex = 24
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblNotify
        '
        Me.lblNotify.AutoEllipsis = True
        Me.lblNotify.AutoSize = True
        Me.lblNotify.HighlightBorder = False
        Me.lblNotify.Location = New System.Drawing.Point(4, 4)
        Me.lblNotify.Name = "lblNotify"
        Me.lblNotify.Size = New System.Drawing.Size(34, 13)
        Me.lblNotify.TabIndex = 84
        Me.lblNotify.Text = "Notify"
        Me.lblNotify.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlNotify
        '
        Me.pnlNotify.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNotify.BackColor = System.Drawing.SystemColors.Window
        Me.pnlNotify.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNotify.Controls.Add(Me.lblNotify)
        Me.pnlNotify.Location = New System.Drawing.Point(64, 4)
        Me.pnlNotify.Name = "pnlNotify"
        Me.pnlNotify.Size = New System.Drawing.Size(841, 148)
        Me.pnlNotify.TabIndex = 85
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(8, 4)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(56, 20)
        Me.Label20.TabIndex = 86
        Me.Label20.Text = "Summary:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFinish
        '
        Me.btnFinish.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFinish.AutoEllipsis = True
        Me.btnFinish.Enabled = False
        Me.btnFinish.Location = New System.Drawing.Point(853, 560)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(75, 23)
        Me.btnFinish.TabIndex = 2
        Me.btnFinish.Text = "&Finish"
        '
        'tabItem
        '
        Me.tabItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabItem.Controls.Add(Me.tabSummary)
        Me.tabItem.Controls.Add(Me.tabEmail)
        Me.tabItem.Controls.Add(Me.tabAudit)
        Me.tabItem.Location = New System.Drawing.Point(8, 363)
        Me.tabItem.Name = "tabItem"
        Me.tabItem.SelectedIndex = 0
        Me.tabItem.Size = New System.Drawing.Size(917, 189)
        Me.tabItem.TabIndex = 1
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.pnlNotify)
        Me.tabSummary.Controls.Add(Me.Label20)
        Me.tabSummary.Location = New System.Drawing.Point(4, 22)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(909, 163)
        Me.tabSummary.TabIndex = 3
        Me.tabSummary.Text = "Summary"
        Me.tabSummary.UseVisualStyleBackColor = True
        '
        'tabEmail
        '
        Me.tabEmail.Controls.Add(Me.cboEmailFormat)
        Me.tabEmail.Controls.Add(Me.lblConfirmationEmailFormat)
        Me.tabEmail.Controls.Add(Me.Label8)
        Me.tabEmail.Controls.Add(Me.txtEmailFrom)
        Me.tabEmail.Controls.Add(Me.Label17)
        Me.tabEmail.Controls.Add(Me.gbLegend)
        Me.tabEmail.Controls.Add(Me.txtEmailSubjectLine)
        Me.tabEmail.Controls.Add(Me.lblSubjectLine)
        Me.tabEmail.Location = New System.Drawing.Point(4, 22)
        Me.tabEmail.Name = "tabEmail"
        Me.tabEmail.Size = New System.Drawing.Size(909, 163)
        Me.tabEmail.TabIndex = 4
        Me.tabEmail.Text = "Email"
        Me.tabEmail.UseVisualStyleBackColor = True
        '
        'cboEmailFormat
        '
        Me.cboEmailFormat.DisplayMember = "Description"
        Me.cboEmailFormat.FormattingEnabled = True
        Me.cboEmailFormat.InitialValueIsNothing = False
        Me.cboEmailFormat.Location = New System.Drawing.Point(80, 61)
        Me.cboEmailFormat.Name = "cboEmailFormat"
        Me.cboEmailFormat.PreventDropDown = False
        Me.cboEmailFormat.SelectNothingFlag = False
        Me.cboEmailFormat.Size = New System.Drawing.Size(121, 21)
        Me.cboEmailFormat.TabIndex = 2
        Me.cboEmailFormat.Tag = "EmailFormat"
        Me.cboEmailFormat.ValueMember = "ID"
        '
        'lblConfirmationEmailFormat
        '
        Me.lblConfirmationEmailFormat.AutoEllipsis = True
        Me.lblConfirmationEmailFormat.AutoSize = True
        Me.lblConfirmationEmailFormat.HighlightBorder = False
        Me.lblConfirmationEmailFormat.Location = New System.Drawing.Point(6, 64)
        Me.lblConfirmationEmailFormat.Name = "lblConfirmationEmailFormat"
        Me.lblConfirmationEmailFormat.Size = New System.Drawing.Size(70, 13)
        Me.lblConfirmationEmailFormat.TabIndex = 113
        Me.lblConfirmationEmailFormat.Text = "Email Format:"
        Me.lblConfirmationEmailFormat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoEllipsis = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(276, 8)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(272, 20)
        Me.Label8.TabIndex = 111
        Me.Label8.Text = "*Leave Email From blank to use global setting"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailFrom
        '
        Me.txtEmailFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailFrom.Location = New System.Drawing.Point(80, 9)
        Me.txtEmailFrom.Name = "txtEmailFrom"
        Me.txtEmailFrom.Size = New System.Drawing.Size(190, 20)
        Me.txtEmailFrom.TabIndex = 0
        Me.txtEmailFrom.Tag = "EmailFrom"
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(6, 8)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(61, 20)
        Me.Label17.TabIndex = 110
        Me.Label17.Text = "Email From:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbLegend
        '
        Me.gbLegend.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbLegend.Controls.Add(Me.lblLegend)
        Me.gbLegend.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbLegend.Location = New System.Drawing.Point(484, 30)
        Me.gbLegend.Name = "gbLegend"
        Me.gbLegend.Size = New System.Drawing.Size(176, 126)
        Me.gbLegend.TabIndex = 90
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
        Me.lblLegend.Size = New System.Drawing.Size(170, 107)
        Me.lblLegend.TabIndex = 1
        Me.lblLegend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailSubjectLine
        '
        Me.txtEmailSubjectLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEmailSubjectLine.Location = New System.Drawing.Point(80, 35)
        Me.txtEmailSubjectLine.Name = "txtEmailSubjectLine"
        Me.txtEmailSubjectLine.Size = New System.Drawing.Size(398, 20)
        Me.txtEmailSubjectLine.TabIndex = 1
        Me.txtEmailSubjectLine.Tag = "EmailSubjectLine"
        '
        'lblSubjectLine
        '
        Me.lblSubjectLine.AutoEllipsis = True
        Me.lblSubjectLine.HighlightBorder = False
        Me.lblSubjectLine.Location = New System.Drawing.Point(6, 34)
        Me.lblSubjectLine.Name = "lblSubjectLine"
        Me.lblSubjectLine.Size = New System.Drawing.Size(77, 20)
        Me.lblSubjectLine.TabIndex = 89
        Me.lblSubjectLine.Text = "Subject Line:"
        Me.lblSubjectLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabAudit
        '
        Me.tabAudit.Controls.Add(Me.lblChangedBy)
        Me.tabAudit.Controls.Add(Me.Label9)
        Me.tabAudit.Controls.Add(Me.lblDateChanged)
        Me.tabAudit.Controls.Add(Me.Label11)
        Me.tabAudit.Controls.Add(Me.lblAuditLine)
        Me.tabAudit.Controls.Add(Me.lblAddedBy)
        Me.tabAudit.Controls.Add(Me.Label12)
        Me.tabAudit.Controls.Add(Me.lblDateAdded)
        Me.tabAudit.Controls.Add(Me.Label15)
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.tabAudit.Location = New System.Drawing.Point(4, 22)
        Me.tabAudit.Name = "tabAudit"
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(909, 163)
        Me.tabAudit.TabIndex = 2
        Me.tabAudit.Text = "Audit"
        Me.tabAudit.UseVisualStyleBackColor = True
        Me.tabAudit.Visible = False
        '
        'lblChangedBy
        '
        Me.lblChangedBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChangedBy.AutoEllipsis = True
        Me.lblChangedBy.HighlightBorder = False
        Me.lblChangedBy.Location = New System.Drawing.Point(112, 79)
        Me.lblChangedBy.Name = "lblChangedBy"
        Me.lblChangedBy.Size = New System.Drawing.Size(548, 23)
        Me.lblChangedBy.TabIndex = 9
        Me.lblChangedBy.Text = "ChangedBy"
        Me.lblChangedBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(8, 79)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.TabIndex = 8
        Me.Label9.Text = "Changed By:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateChanged
        '
        Me.lblDateChanged.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDateChanged.AutoEllipsis = True
        Me.lblDateChanged.HighlightBorder = False
        Me.lblDateChanged.Location = New System.Drawing.Point(112, 56)
        Me.lblDateChanged.Name = "lblDateChanged"
        Me.lblDateChanged.Size = New System.Drawing.Size(548, 23)
        Me.lblDateChanged.TabIndex = 7
        Me.lblDateChanged.Text = "DateChanged"
        Me.lblDateChanged.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(8, 56)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Date Changed:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAuditLine
        '
        Me.lblAuditLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAuditLine.AutoEllipsis = True
        Me.lblAuditLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAuditLine.HighlightBorder = False
        Me.lblAuditLine.Location = New System.Drawing.Point(4, 52)
        Me.lblAuditLine.Name = "lblAuditLine"
        Me.lblAuditLine.Size = New System.Drawing.Size(660, 2)
        Me.lblAuditLine.TabIndex = 5
        Me.lblAuditLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddedBy
        '
        Me.lblAddedBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAddedBy.AutoEllipsis = True
        Me.lblAddedBy.HighlightBorder = False
        Me.lblAddedBy.Location = New System.Drawing.Point(112, 28)
        Me.lblAddedBy.Name = "lblAddedBy"
        Me.lblAddedBy.Size = New System.Drawing.Size(548, 23)
        Me.lblAddedBy.TabIndex = 4
        Me.lblAddedBy.Text = "AddedBy"
        Me.lblAddedBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(8, 28)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 20)
        Me.Label12.TabIndex = 3
        Me.Label12.Text = "Added By:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateAdded
        '
        Me.lblDateAdded.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDateAdded.AutoEllipsis = True
        Me.lblDateAdded.HighlightBorder = False
        Me.lblDateAdded.Location = New System.Drawing.Point(112, 4)
        Me.lblDateAdded.Name = "lblDateAdded"
        Me.lblDateAdded.Size = New System.Drawing.Size(548, 23)
        Me.lblDateAdded.TabIndex = 2
        Me.lblDateAdded.Text = "DateAdded"
        Me.lblDateAdded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(8, 4)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(100, 20)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Date Added:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEventTypes
        '
        Me.pnlEventTypes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlEventTypes.Controls.Add(Me.pikEventTypes)
        Me.pnlEventTypes.Controls.Add(Me.Label3)
        Me.pnlEventTypes.Controls.Add(Me.Label5)
        Me.pnlEventTypes.Location = New System.Drawing.Point(0, 4)
        Me.pnlEventTypes.Name = "pnlEventTypes"
        Me.pnlEventTypes.Size = New System.Drawing.Size(933, 353)
        Me.pnlEventTypes.TabIndex = 88
        Me.pnlEventTypes.Visible = False
        '
        'pikEventTypes
        '
        Me.pikEventTypes.AllowAddAll = True
        Me.pikEventTypes.AllowRemoveAll = True
        Me.pikEventTypes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikEventTypes.AvailableColumnsVisible = 1
        Me.pikEventTypes.AvailableIDColumn = -9999
        Me.pikEventTypes.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikEventTypes.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikEventTypes.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikEventTypes.FilterRemoveAll = "Selected <> 2"
        Me.pikEventTypes.FilterSelected = "Selected = 1"
        Me.pikEventTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikEventTypes.Items = Nothing
        Me.pikEventTypes.Location = New System.Drawing.Point(8, 24)
        Me.pikEventTypes.LockSelection = False
        Me.pikEventTypes.Name = "pikEventTypes"
        Me.pikEventTypes.NonNumericIDColumn = False
        Me.pikEventTypes.PreSelectedHeaderText = Nothing
        Me.pikEventTypes.PreSelectedItemsSelectable = False
        Me.pikEventTypes.PreSelectedItemsUnselectableOnly = False
        Me.pikEventTypes.RoomFeatures = False
        Me.pikEventTypes.SelectedColumnsVisible = 1
        Me.pikEventTypes.SelectedHeaderText = "Selected"
        Me.pikEventTypes.SelectedIDColumn = -9999
        Me.pikEventTypes.SequenceSelectedItems = False
        Me.pikEventTypes.ShowInactive = False
        Me.pikEventTypes.Size = New System.Drawing.Size(920, 325)
        Me.pikEventTypes.TabIndex = 26
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(24, 4)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Event Types"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoEllipsis = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(8, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(917, 2)
        Me.Label5.TabIndex = 24
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmNotificationRuleWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(933, 586)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlNotificationType)
        Me.Controls.Add(Me.pnlUsers)
        Me.Controls.Add(Me.pnlStatuses)
        Me.Controls.Add(Me.pnlEventTypes)
        Me.Controls.Add(Me.tabItem)
        Me.Controls.Add(Me.btnFinish)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pnlRooms)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(949, 625)
        Me.Name = "frmNotificationRuleWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Notification Rule Wizard"
        Me.pnlUsers.ResumeLayout(False)
        Me.pnlEmail.ResumeLayout(False)
        Me.pnlEmail.PerformLayout()
        CType(Me.dgvEmailAddresses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlTELLERAUsers.ResumeLayout(False)
        Me.pnlTELLERAUsers.PerformLayout()
        Me.gbClient.ResumeLayout(False)
        Me.gbClient.PerformLayout()
        Me.gbWebUser.ResumeLayout(False)
        Me.gbWebUser.PerformLayout()
        Me.gbEventCoordinator.ResumeLayout(False)
        Me.gbEventCoordinator.PerformLayout()
        Me.pnlNotificationType.ResumeLayout(False)
        Me.pnlNotificationType.PerformLayout()
        Me.gbDisplayNewBookingsAs.ResumeLayout(False)
        Me.gbSource.ResumeLayout(False)
        Me.gbNotificationType.ResumeLayout(False)
        Me.gbNotificationType.PerformLayout()
        Me.pnlServiceOrder.ResumeLayout(False)
        Me.pnlServiceOrderAdditionalFields.ResumeLayout(False)
        Me.pnlUDF.ResumeLayout(False)
        Me.pnlDaySensitivity.ResumeLayout(False)
        Me.pnlDaySensitivity.PerformLayout()
        Me.pnlDaysSensitivity.ResumeLayout(False)
        Me.pnlDaysSensitivity.PerformLayout()
        Me.pnlHoursSensitivity.ResumeLayout(False)
        Me.pnlBooking.ResumeLayout(False)
        Me.pnlRooms.ResumeLayout(False)
        Me.pnlRooms.PerformLayout()
        Me.pnlStatuses.ResumeLayout(False)
        Me.pnlStatuses.PerformLayout()
        Me.pnlNotify.ResumeLayout(False)
        Me.pnlNotify.PerformLayout()
        Me.tabItem.ResumeLayout(False)
        Me.tabSummary.ResumeLayout(False)
        Me.tabEmail.ResumeLayout(False)
        Me.tabEmail.PerformLayout()
        Me.gbLegend.ResumeLayout(False)
        Me.tabAudit.ResumeLayout(False)
        Me.pnlEventTypes.ResumeLayout(False)
        Me.pnlEventTypes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
