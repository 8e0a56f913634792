<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookOptions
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
        Me.components = New System.ComponentModel.Container
        Me.tabOptions = New System.Windows.Forms.TabControl
        Me.tabGeneral = New System.Windows.Forms.TabPage
        Me.chkInstructorShowRoom = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkInstructorShowBuilding = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdoEventType = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoStatus = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown
        Me.gbRoomsWithoutBookings = New System.Windows.Forms.GroupBox
        Me.btnHighlightColor = New TELLERA.Common.Controls.Button
        Me.lblHighlightColor = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.chkHighlightRooms = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkStartupAlwaysPrompt = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbBuildingDisplay = New System.Windows.Forms.GroupBox
        Me.rdoBuildingDescription = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoBuildingCode = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbRoomDisplay = New System.Windows.Forms.GroupBox
        Me.rdoRoomDescription = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoRoomCode = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.chkShowAllBuilding = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbDisplay = New System.Windows.Forms.GroupBox
        Me.rdoSetupType = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoGroup = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoEventName = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.tabToolTipDisplay = New System.Windows.Forms.TabPage
        Me.lvwToolTipDisplayPublished = New TELLERA.Common.Controls.ListView
        Me.colDescription = New System.Windows.Forms.ColumnHeader
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.lvwToolTipDisplayUnpublished = New TELLERA.Common.Controls.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.clrHighlight = New System.Windows.Forms.ColorDialog
        Me.chkShowRoomCapacity = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabOptions.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbRoomsWithoutBookings.SuspendLayout()
        Me.gbBuildingDisplay.SuspendLayout()
        Me.gbRoomDisplay.SuspendLayout()
        Me.gbDisplay.SuspendLayout()
        Me.tabToolTipDisplay.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabOptions
        '
        Me.tabOptions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Controls.Add(Me.tabGeneral)
        Me.tabOptions.Controls.Add(Me.tabToolTipDisplay)
        Me.tabOptions.Controls.Add(Me.TabPage1)
        Me.tabOptions.Location = New System.Drawing.Point(3, 3)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.Size = New System.Drawing.Size(426, 491)
        Me.tabOptions.TabIndex = 0
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.chkShowRoomCapacity)
        Me.tabGeneral.Controls.Add(Me.chkInstructorShowRoom)
        Me.tabGeneral.Controls.Add(Me.chkInstructorShowBuilding)
        Me.tabGeneral.Controls.Add(Me.GroupBox1)
        Me.tabGeneral.Controls.Add(Me.Label2)
        Me.tabGeneral.Controls.Add(Me.timStartTime)
        Me.tabGeneral.Controls.Add(Me.gbRoomsWithoutBookings)
        Me.tabGeneral.Controls.Add(Me.chkStartupAlwaysPrompt)
        Me.tabGeneral.Controls.Add(Me.gbBuildingDisplay)
        Me.tabGeneral.Controls.Add(Me.gbRoomDisplay)
        Me.tabGeneral.Controls.Add(Me.chkShowAllBuilding)
        Me.tabGeneral.Controls.Add(Me.gbDisplay)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGeneral.Size = New System.Drawing.Size(418, 465)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'chkInstructorShowRoom
        '
        Me.chkInstructorShowRoom.AutoEllipsis = True
        Me.chkInstructorShowRoom.Location = New System.Drawing.Point(14, 400)
        Me.chkInstructorShowRoom.Name = "chkInstructorShowRoom"
        Me.chkInstructorShowRoom.Size = New System.Drawing.Size(230, 24)
        Me.chkInstructorShowRoom.TabIndex = 11
        Me.chkInstructorShowRoom.Text = "Show Room in Instructor Bookings"
        Me.chkInstructorShowRoom.UseVisualStyleBackColor = True
        '
        'chkInstructorShowBuilding
        '
        Me.chkInstructorShowBuilding.AutoEllipsis = True
        Me.chkInstructorShowBuilding.Location = New System.Drawing.Point(14, 374)
        Me.chkInstructorShowBuilding.Name = "chkInstructorShowBuilding"
        Me.chkInstructorShowBuilding.Size = New System.Drawing.Size(230, 24)
        Me.chkInstructorShowBuilding.TabIndex = 10
        Me.chkInstructorShowBuilding.Text = "Show Building in Instructor Bookings"
        Me.chkInstructorShowBuilding.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rdoEventType)
        Me.GroupBox1.Controls.Add(Me.rdoStatus)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(6, 99)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(406, 51)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Published Booking Colors Based On"
        '
        'rdoEventType
        '
        Me.rdoEventType.AutoSize = True
        Me.rdoEventType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoEventType.Location = New System.Drawing.Point(98, 19)
        Me.rdoEventType.Name = "rdoEventType"
        Me.rdoEventType.Size = New System.Drawing.Size(80, 17)
        Me.rdoEventType.TabIndex = 1
        Me.rdoEventType.TabStop = True
        Me.rdoEventType.Text = "Event Type"
        Me.rdoEventType.UseVisualStyleBackColor = True
        '
        'rdoStatus
        '
        Me.rdoStatus.AutoSize = True
        Me.rdoStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoStatus.Location = New System.Drawing.Point(8, 20)
        Me.rdoStatus.Name = "rdoStatus"
        Me.rdoStatus.Size = New System.Drawing.Size(55, 17)
        Me.rdoStatus.TabIndex = 0
        Me.rdoStatus.TabStop = True
        Me.rdoStatus.Text = "Status"
        Me.rdoStatus.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(11, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Start Hour:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timStartTime
        '
        Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timStartTime.Location = New System.Drawing.Point(104, 16)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(94, 20)
        Me.timStartTime.TabIndex = 0
        Me.timStartTime.TimeFormat = "h:mm tt"
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Sixty
        Me.timStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'gbRoomsWithoutBookings
        '
        Me.gbRoomsWithoutBookings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbRoomsWithoutBookings.Controls.Add(Me.btnHighlightColor)
        Me.gbRoomsWithoutBookings.Controls.Add(Me.lblHighlightColor)
        Me.gbRoomsWithoutBookings.Controls.Add(Me.Label1)
        Me.gbRoomsWithoutBookings.Controls.Add(Me.chkHighlightRooms)
        Me.gbRoomsWithoutBookings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbRoomsWithoutBookings.Location = New System.Drawing.Point(5, 156)
        Me.gbRoomsWithoutBookings.Name = "gbRoomsWithoutBookings"
        Me.gbRoomsWithoutBookings.Size = New System.Drawing.Size(406, 51)
        Me.gbRoomsWithoutBookings.TabIndex = 4
        Me.gbRoomsWithoutBookings.TabStop = False
        Me.gbRoomsWithoutBookings.Text = "Rooms Without Bookings"
        '
        'btnHighlightColor
        '
        Me.btnHighlightColor.AutoEllipsis = True
        Me.btnHighlightColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHighlightColor.Location = New System.Drawing.Point(315, 17)
        Me.btnHighlightColor.Name = "btnHighlightColor"
        Me.btnHighlightColor.Size = New System.Drawing.Size(24, 20)
        Me.btnHighlightColor.TabIndex = 1
        Me.btnHighlightColor.Text = "..."
        '
        'lblHighlightColor
        '
        Me.lblHighlightColor.AutoEllipsis = True
        Me.lblHighlightColor.BackColor = System.Drawing.Color.Green
        Me.lblHighlightColor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblHighlightColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblHighlightColor.HighlightBorder = False
        Me.lblHighlightColor.Location = New System.Drawing.Point(244, 17)
        Me.lblHighlightColor.Name = "lblHighlightColor"
        Me.lblHighlightColor.Size = New System.Drawing.Size(65, 20)
        Me.lblHighlightColor.TabIndex = 12
        Me.lblHighlightColor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(160, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Highlight Color:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkHighlightRooms
        '
        Me.chkHighlightRooms.AutoEllipsis = True
        Me.chkHighlightRooms.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHighlightRooms.Location = New System.Drawing.Point(8, 20)
        Me.chkHighlightRooms.Name = "chkHighlightRooms"
        Me.chkHighlightRooms.Size = New System.Drawing.Size(146, 17)
        Me.chkHighlightRooms.TabIndex = 0
        Me.chkHighlightRooms.Text = "Highlight Rooms"
        Me.chkHighlightRooms.UseVisualStyleBackColor = True
        '
        'chkStartupAlwaysPrompt
        '
        Me.chkStartupAlwaysPrompt.AutoSize = True
        Me.chkStartupAlwaysPrompt.Location = New System.Drawing.Point(14, 327)
        Me.chkStartupAlwaysPrompt.Name = "chkStartupAlwaysPrompt"
        Me.chkStartupAlwaysPrompt.Size = New System.Drawing.Size(207, 17)
        Me.chkStartupAlwaysPrompt.TabIndex = 8
        Me.chkStartupAlwaysPrompt.Text = "Always Prompt For Building On Startup"
        Me.chkStartupAlwaysPrompt.UseVisualStyleBackColor = True
        '
        'gbBuildingDisplay
        '
        Me.gbBuildingDisplay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbBuildingDisplay.Controls.Add(Me.rdoBuildingDescription)
        Me.gbBuildingDisplay.Controls.Add(Me.rdoBuildingCode)
        Me.gbBuildingDisplay.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbBuildingDisplay.Location = New System.Drawing.Point(5, 270)
        Me.gbBuildingDisplay.Name = "gbBuildingDisplay"
        Me.gbBuildingDisplay.Size = New System.Drawing.Size(406, 51)
        Me.gbBuildingDisplay.TabIndex = 6
        Me.gbBuildingDisplay.TabStop = False
        Me.gbBuildingDisplay.Text = "Building Display"
        '
        'rdoBuildingDescription
        '
        Me.rdoBuildingDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoBuildingDescription.Location = New System.Drawing.Point(160, 20)
        Me.rdoBuildingDescription.Name = "rdoBuildingDescription"
        Me.rdoBuildingDescription.Size = New System.Drawing.Size(202, 17)
        Me.rdoBuildingDescription.TabIndex = 1
        Me.rdoBuildingDescription.TabStop = True
        Me.rdoBuildingDescription.Text = "Building Description"
        Me.rdoBuildingDescription.UseVisualStyleBackColor = True
        '
        'rdoBuildingCode
        '
        Me.rdoBuildingCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoBuildingCode.Location = New System.Drawing.Point(8, 20)
        Me.rdoBuildingCode.Name = "rdoBuildingCode"
        Me.rdoBuildingCode.Size = New System.Drawing.Size(146, 17)
        Me.rdoBuildingCode.TabIndex = 0
        Me.rdoBuildingCode.TabStop = True
        Me.rdoBuildingCode.Text = "Building Code"
        Me.rdoBuildingCode.UseVisualStyleBackColor = True
        '
        'gbRoomDisplay
        '
        Me.gbRoomDisplay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbRoomDisplay.Controls.Add(Me.rdoRoomDescription)
        Me.gbRoomDisplay.Controls.Add(Me.rdoRoomCode)
        Me.gbRoomDisplay.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbRoomDisplay.Location = New System.Drawing.Point(5, 213)
        Me.gbRoomDisplay.Name = "gbRoomDisplay"
        Me.gbRoomDisplay.Size = New System.Drawing.Size(406, 51)
        Me.gbRoomDisplay.TabIndex = 5
        Me.gbRoomDisplay.TabStop = False
        Me.gbRoomDisplay.Text = "Room Display"
        '
        'rdoRoomDescription
        '
        Me.rdoRoomDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoRoomDescription.Location = New System.Drawing.Point(160, 20)
        Me.rdoRoomDescription.Name = "rdoRoomDescription"
        Me.rdoRoomDescription.Size = New System.Drawing.Size(202, 17)
        Me.rdoRoomDescription.TabIndex = 1
        Me.rdoRoomDescription.TabStop = True
        Me.rdoRoomDescription.Text = "Room Description"
        Me.rdoRoomDescription.UseVisualStyleBackColor = True
        '
        'rdoRoomCode
        '
        Me.rdoRoomCode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoRoomCode.Location = New System.Drawing.Point(8, 20)
        Me.rdoRoomCode.Name = "rdoRoomCode"
        Me.rdoRoomCode.Size = New System.Drawing.Size(146, 17)
        Me.rdoRoomCode.TabIndex = 0
        Me.rdoRoomCode.TabStop = True
        Me.rdoRoomCode.Text = "Room Code"
        Me.rdoRoomCode.UseVisualStyleBackColor = True
        '
        'chkShowAllBuilding
        '
        Me.chkShowAllBuilding.AutoEllipsis = True
        Me.chkShowAllBuilding.Location = New System.Drawing.Point(14, 348)
        Me.chkShowAllBuilding.Name = "chkShowAllBuilding"
        Me.chkShowAllBuilding.Size = New System.Drawing.Size(230, 24)
        Me.chkShowAllBuilding.TabIndex = 9
        Me.chkShowAllBuilding.Text = "Show '(all)' in Building List"
        Me.chkShowAllBuilding.UseVisualStyleBackColor = True
        '
        'gbDisplay
        '
        Me.gbDisplay.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbDisplay.Controls.Add(Me.rdoSetupType)
        Me.gbDisplay.Controls.Add(Me.rdoGroup)
        Me.gbDisplay.Controls.Add(Me.rdoEventName)
        Me.gbDisplay.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbDisplay.Location = New System.Drawing.Point(6, 42)
        Me.gbDisplay.Name = "gbDisplay"
        Me.gbDisplay.Size = New System.Drawing.Size(406, 51)
        Me.gbDisplay.TabIndex = 1
        Me.gbDisplay.TabStop = False
        Me.gbDisplay.Text = "Display"
        '
        'rdoSetupType
        '
        Me.rdoSetupType.AutoSize = True
        Me.rdoSetupType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoSetupType.Location = New System.Drawing.Point(136, 20)
        Me.rdoSetupType.Name = "rdoSetupType"
        Me.rdoSetupType.Size = New System.Drawing.Size(80, 17)
        Me.rdoSetupType.TabIndex = 1
        Me.rdoSetupType.TabStop = True
        Me.rdoSetupType.Text = "Setup Type"
        Me.rdoSetupType.UseVisualStyleBackColor = True
        '
        'rdoGroup
        '
        Me.rdoGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoGroup.Location = New System.Drawing.Point(222, 20)
        Me.rdoGroup.Name = "rdoGroup"
        Me.rdoGroup.Size = New System.Drawing.Size(178, 17)
        Me.rdoGroup.TabIndex = 2
        Me.rdoGroup.TabStop = True
        Me.rdoGroup.Text = "Group/Instructor"
        Me.rdoGroup.UseVisualStyleBackColor = True
        '
        'rdoEventName
        '
        Me.rdoEventName.AutoSize = True
        Me.rdoEventName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoEventName.Location = New System.Drawing.Point(8, 20)
        Me.rdoEventName.Name = "rdoEventName"
        Me.rdoEventName.Size = New System.Drawing.Size(122, 17)
        Me.rdoEventName.TabIndex = 0
        Me.rdoEventName.TabStop = True
        Me.rdoEventName.Text = "Event Name/Course"
        Me.rdoEventName.UseVisualStyleBackColor = True
        '
        'tabToolTipDisplay
        '
        Me.tabToolTipDisplay.Controls.Add(Me.lvwToolTipDisplayPublished)
        Me.tabToolTipDisplay.Location = New System.Drawing.Point(4, 22)
        Me.tabToolTipDisplay.Name = "tabToolTipDisplay"
        Me.tabToolTipDisplay.Padding = New System.Windows.Forms.Padding(3)
        Me.tabToolTipDisplay.Size = New System.Drawing.Size(418, 435)
        Me.tabToolTipDisplay.TabIndex = 1
        Me.tabToolTipDisplay.Text = "Tool Tip Display (Published)"
        Me.tabToolTipDisplay.UseVisualStyleBackColor = True
        '
        'lvwToolTipDisplayPublished
        '
        Me.lvwToolTipDisplayPublished.AutoSizeColumnHeaders = True
        Me.lvwToolTipDisplayPublished.CheckBoxes = True
        Me.lvwToolTipDisplayPublished.ColorColumns = ""
        Me.lvwToolTipDisplayPublished.ColorColumnWidth = 0
        Me.lvwToolTipDisplayPublished.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colDescription})
        Me.lvwToolTipDisplayPublished.ColumnsVisible = 1
        Me.lvwToolTipDisplayPublished.DataSource = Nothing
        Me.lvwToolTipDisplayPublished.DateColumns = ""
        Me.lvwToolTipDisplayPublished.DateFormat = Nothing
        Me.lvwToolTipDisplayPublished.DecimalColumns = ""
        Me.lvwToolTipDisplayPublished.DecimalPlaces = 2
        Me.lvwToolTipDisplayPublished.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwToolTipDisplayPublished.FullRowSelect = True
        Me.lvwToolTipDisplayPublished.GroupBrowse = False
        Me.lvwToolTipDisplayPublished.HideSelection = False
        Me.lvwToolTipDisplayPublished.Location = New System.Drawing.Point(3, 3)
        Me.lvwToolTipDisplayPublished.MoneyColumns = ""
        Me.lvwToolTipDisplayPublished.MultiSelectSimple = False
        Me.lvwToolTipDisplayPublished.Name = "lvwToolTipDisplayPublished"
        Me.lvwToolTipDisplayPublished.Navigator = False
        Me.lvwToolTipDisplayPublished.NavigatorNode = Nothing
        Me.lvwToolTipDisplayPublished.PercentColumns = ""
        Me.lvwToolTipDisplayPublished.Size = New System.Drawing.Size(412, 429)
        Me.lvwToolTipDisplayPublished.TabIndex = 0
        Me.lvwToolTipDisplayPublished.TimeColumns = ""
        Me.lvwToolTipDisplayPublished.TimeFormat = Nothing
        Me.lvwToolTipDisplayPublished.UseCompatibleStateImageBehavior = False
        Me.lvwToolTipDisplayPublished.View = System.Windows.Forms.View.Details
        Me.lvwToolTipDisplayPublished.WeekdayColumns = ""
        '
        'colDescription
        '
        Me.colDescription.Text = "Description"
        Me.colDescription.Width = 408
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lvwToolTipDisplayUnpublished)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(418, 435)
        Me.TabPage1.TabIndex = 2
        Me.TabPage1.Text = "Tool Tip Display (Unpublished)"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lvwToolTipDisplayUnpublished
        '
        Me.lvwToolTipDisplayUnpublished.AutoSizeColumnHeaders = True
        Me.lvwToolTipDisplayUnpublished.CheckBoxes = True
        Me.lvwToolTipDisplayUnpublished.ColorColumns = ""
        Me.lvwToolTipDisplayUnpublished.ColorColumnWidth = 0
        Me.lvwToolTipDisplayUnpublished.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lvwToolTipDisplayUnpublished.ColumnsVisible = 1
        Me.lvwToolTipDisplayUnpublished.DataSource = Nothing
        Me.lvwToolTipDisplayUnpublished.DateColumns = ""
        Me.lvwToolTipDisplayUnpublished.DateFormat = Nothing
        Me.lvwToolTipDisplayUnpublished.DecimalColumns = ""
        Me.lvwToolTipDisplayUnpublished.DecimalPlaces = 2
        Me.lvwToolTipDisplayUnpublished.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwToolTipDisplayUnpublished.FullRowSelect = True
        Me.lvwToolTipDisplayUnpublished.GroupBrowse = False
        Me.lvwToolTipDisplayUnpublished.HideSelection = False
        Me.lvwToolTipDisplayUnpublished.Location = New System.Drawing.Point(3, 3)
        Me.lvwToolTipDisplayUnpublished.MoneyColumns = ""
        Me.lvwToolTipDisplayUnpublished.MultiSelectSimple = False
        Me.lvwToolTipDisplayUnpublished.Name = "lvwToolTipDisplayUnpublished"
        Me.lvwToolTipDisplayUnpublished.Navigator = False
        Me.lvwToolTipDisplayUnpublished.NavigatorNode = Nothing
        Me.lvwToolTipDisplayUnpublished.PercentColumns = ""
        Me.lvwToolTipDisplayUnpublished.Size = New System.Drawing.Size(412, 429)
        Me.lvwToolTipDisplayUnpublished.TabIndex = 0
        Me.lvwToolTipDisplayUnpublished.TimeColumns = ""
        Me.lvwToolTipDisplayUnpublished.TimeFormat = Nothing
        Me.lvwToolTipDisplayUnpublished.UseCompatibleStateImageBehavior = False
        Me.lvwToolTipDisplayUnpublished.View = System.Windows.Forms.View.Details
        Me.lvwToolTipDisplayUnpublished.WeekdayColumns = ""
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Description"
        Me.ColumnHeader1.Width = 408
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(269, 500)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(350, 500)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'chkShowRoomCapacity
        '
        Me.chkShowRoomCapacity.AutoEllipsis = True
        Me.chkShowRoomCapacity.Location = New System.Drawing.Point(14, 426)
        Me.chkShowRoomCapacity.Name = "chkShowRoomCapacity"
        Me.chkShowRoomCapacity.Size = New System.Drawing.Size(230, 24)
        Me.chkShowRoomCapacity.TabIndex = 12
        Me.chkShowRoomCapacity.Text = "Show Room Capacity"
        Me.chkShowRoomCapacity.UseVisualStyleBackColor = True
        '
        'frmBookOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(431, 530)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.tabOptions)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(437, 558)
        Me.Name = "frmBookOptions"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Academic Book Options"
        Me.tabOptions.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbRoomsWithoutBookings.ResumeLayout(False)
        Me.gbRoomsWithoutBookings.PerformLayout()
        Me.gbBuildingDisplay.ResumeLayout(False)
        Me.gbRoomDisplay.ResumeLayout(False)
        Me.gbDisplay.ResumeLayout(False)
        Me.gbDisplay.PerformLayout()
        Me.tabToolTipDisplay.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabToolTipDisplay As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents lvwToolTipDisplayPublished As TELLERA.Common.Controls.ListView
    Friend WithEvents colDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents gbDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents rdoGroup As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoEventName As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkShowAllBuilding As TELLERA.Common.Controls.CheckBox
    Friend WithEvents rdoSetupType As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkStartupAlwaysPrompt As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbBuildingDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents rdoBuildingDescription As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoBuildingCode As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbRoomDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents rdoRoomDescription As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoRoomCode As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbRoomsWithoutBookings As System.Windows.Forms.GroupBox
    Friend WithEvents lblHighlightColor As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents chkHighlightRooms As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnHighlightColor As TELLERA.Common.Controls.Button
    Friend WithEvents clrHighlight As System.Windows.Forms.ColorDialog
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoEventType As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoStatus As TELLERA.Common.Controls.RadioButton
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents lvwToolTipDisplayUnpublished As TELLERA.Common.Controls.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents chkInstructorShowRoom As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkInstructorShowBuilding As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowRoomCapacity As TELLERA.Common.Controls.CheckBox
End Class
