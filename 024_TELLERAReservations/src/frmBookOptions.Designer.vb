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
        Me.pnlOptions = New System.Windows.Forms.Panel
        Me.chkHideBookingShadow = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowCapacity = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkStartupGoToToday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowAllBuilding = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkHideCurrentTimeLine = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkStartupAlwaysPrompt = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbMaxRooms = New System.Windows.Forms.GroupBox
        Me.rdoMaxRooms750 = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoMaxRooms250 = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoMaxRooms500 = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoMaxRooms100 = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.cboRefreshBook = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblAutomaticallyRefresh = New TELLERA.Common.Controls.Label
        Me.gbColors = New System.Windows.Forms.GroupBox
        Me.rdoCheckInStatus = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoEventType = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoStatus = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown
        Me.gbRoomsWithoutBookings = New System.Windows.Forms.GroupBox
        Me.chkHighlightRoomsBookedSpaceStatusOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnHighlightColor = New TELLERA.Common.Controls.Button
        Me.lblHighlightColor = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.chkHighlightRooms = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbBuildingDisplay = New System.Windows.Forms.GroupBox
        Me.rdoBuildingDescription = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoBuildingCode = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbRoomDisplay = New System.Windows.Forms.GroupBox
        Me.rdoRoomDescription = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoRoomCode = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbTimeDisplayInterval = New System.Windows.Forms.GroupBox
        Me.rdoTenMinutes = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoFiveMinutes = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoFifteenMinutes = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbDisplay = New System.Windows.Forms.GroupBox
        Me.rdoSetupType = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoGroup = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoEventName = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.tabToolTipDisplay = New System.Windows.Forms.TabPage
        Me.lvwToolTipDisplay = New TELLERA.Common.Controls.ListView
        Me.colDescription = New System.Windows.Forms.ColumnHeader
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.clrHighlight = New System.Windows.Forms.ColorDialog
        Me.chkShowInnerColor = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabOptions.SuspendLayout()
        Me.tabGeneral.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        Me.gbMaxRooms.SuspendLayout()
        Me.gbColors.SuspendLayout()
        Me.gbRoomsWithoutBookings.SuspendLayout()
        Me.gbBuildingDisplay.SuspendLayout()
        Me.gbRoomDisplay.SuspendLayout()
        Me.gbTimeDisplayInterval.SuspendLayout()
        Me.gbDisplay.SuspendLayout()
        Me.tabToolTipDisplay.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabOptions
        '
        Me.tabOptions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabOptions.Controls.Add(Me.tabGeneral)
        Me.tabOptions.Controls.Add(Me.tabToolTipDisplay)
        Me.tabOptions.Location = New System.Drawing.Point(3, 3)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.SelectedIndex = 0
        Me.tabOptions.Size = New System.Drawing.Size(661, 515)
        Me.tabOptions.TabIndex = 0
        '
        'tabGeneral
        '
        Me.tabGeneral.Controls.Add(Me.pnlOptions)
        Me.tabGeneral.Controls.Add(Me.gbMaxRooms)
        Me.tabGeneral.Controls.Add(Me.cboRefreshBook)
        Me.tabGeneral.Controls.Add(Me.lblAutomaticallyRefresh)
        Me.tabGeneral.Controls.Add(Me.gbColors)
        Me.tabGeneral.Controls.Add(Me.Label2)
        Me.tabGeneral.Controls.Add(Me.timStartTime)
        Me.tabGeneral.Controls.Add(Me.gbRoomsWithoutBookings)
        Me.tabGeneral.Controls.Add(Me.gbBuildingDisplay)
        Me.tabGeneral.Controls.Add(Me.gbRoomDisplay)
        Me.tabGeneral.Controls.Add(Me.gbTimeDisplayInterval)
        Me.tabGeneral.Controls.Add(Me.gbDisplay)
        Me.tabGeneral.Location = New System.Drawing.Point(4, 22)
        Me.tabGeneral.Name = "tabGeneral"
        Me.tabGeneral.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGeneral.Size = New System.Drawing.Size(653, 489)
        Me.tabGeneral.TabIndex = 0
        Me.tabGeneral.Text = "General"
        Me.tabGeneral.UseVisualStyleBackColor = True
        '
        'pnlOptions
        '
        Me.pnlOptions.Controls.Add(Me.chkHideBookingShadow)
        Me.pnlOptions.Controls.Add(Me.chkShowCapacity)
        Me.pnlOptions.Controls.Add(Me.chkStartupGoToToday)
        Me.pnlOptions.Controls.Add(Me.chkShowAllBuilding)
        Me.pnlOptions.Controls.Add(Me.chkHideCurrentTimeLine)
        Me.pnlOptions.Controls.Add(Me.chkStartupAlwaysPrompt)
        Me.pnlOptions.Location = New System.Drawing.Point(5, 326)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(645, 159)
        Me.pnlOptions.TabIndex = 9
        '
        'chkHideBookingShadow
        '
        Me.chkHideBookingShadow.AutoEllipsis = True
        Me.chkHideBookingShadow.Location = New System.Drawing.Point(8, 132)
        Me.chkHideBookingShadow.Name = "chkHideBookingShadow"
        Me.chkHideBookingShadow.Size = New System.Drawing.Size(230, 24)
        Me.chkHideBookingShadow.TabIndex = 5
        Me.chkHideBookingShadow.Text = "Hide Booking Shadow"
        Me.chkHideBookingShadow.UseVisualStyleBackColor = True
        '
        'chkShowCapacity
        '
        Me.chkShowCapacity.AutoEllipsis = True
        Me.chkShowCapacity.Location = New System.Drawing.Point(9, 104)
        Me.chkShowCapacity.Name = "chkShowCapacity"
        Me.chkShowCapacity.Size = New System.Drawing.Size(230, 24)
        Me.chkShowCapacity.TabIndex = 4
        Me.chkShowCapacity.Text = "Show Capacity"
        Me.chkShowCapacity.UseVisualStyleBackColor = True
        '
        'chkStartupGoToToday
        '
        Me.chkStartupGoToToday.AutoSize = True
        Me.chkStartupGoToToday.Location = New System.Drawing.Point(9, 3)
        Me.chkStartupGoToToday.Name = "chkStartupGoToToday"
        Me.chkStartupGoToToday.Size = New System.Drawing.Size(143, 17)
        Me.chkStartupGoToToday.TabIndex = 0
        Me.chkStartupGoToToday.Text = "Go To Today On Startup"
        Me.chkStartupGoToToday.UseVisualStyleBackColor = True
        '
        'chkShowAllBuilding
        '
        Me.chkShowAllBuilding.AutoEllipsis = True
        Me.chkShowAllBuilding.Location = New System.Drawing.Point(9, 78)
        Me.chkShowAllBuilding.Name = "chkShowAllBuilding"
        Me.chkShowAllBuilding.Size = New System.Drawing.Size(230, 24)
        Me.chkShowAllBuilding.TabIndex = 3
        Me.chkShowAllBuilding.Text = "Show '(all)' in Building List"
        Me.chkShowAllBuilding.UseVisualStyleBackColor = True
        '
        'chkHideCurrentTimeLine
        '
        Me.chkHideCurrentTimeLine.AutoEllipsis = True
        Me.chkHideCurrentTimeLine.Location = New System.Drawing.Point(9, 51)
        Me.chkHideCurrentTimeLine.Name = "chkHideCurrentTimeLine"
        Me.chkHideCurrentTimeLine.Size = New System.Drawing.Size(230, 24)
        Me.chkHideCurrentTimeLine.TabIndex = 2
        Me.chkHideCurrentTimeLine.Text = "Hide Current Time Indicator"
        Me.chkHideCurrentTimeLine.UseVisualStyleBackColor = True
        '
        'chkStartupAlwaysPrompt
        '
        Me.chkStartupAlwaysPrompt.AutoSize = True
        Me.chkStartupAlwaysPrompt.Location = New System.Drawing.Point(9, 28)
        Me.chkStartupAlwaysPrompt.Name = "chkStartupAlwaysPrompt"
        Me.chkStartupAlwaysPrompt.Size = New System.Drawing.Size(223, 17)
        Me.chkStartupAlwaysPrompt.TabIndex = 1
        Me.chkStartupAlwaysPrompt.Text = "Always Prompt For Room Filter On Startup"
        Me.chkStartupAlwaysPrompt.UseVisualStyleBackColor = True
        '
        'gbMaxRooms
        '
        Me.gbMaxRooms.Controls.Add(Me.rdoMaxRooms750)
        Me.gbMaxRooms.Controls.Add(Me.rdoMaxRooms250)
        Me.gbMaxRooms.Controls.Add(Me.rdoMaxRooms500)
        Me.gbMaxRooms.Controls.Add(Me.rdoMaxRooms100)
        Me.gbMaxRooms.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbMaxRooms.Location = New System.Drawing.Point(5, 191)
        Me.gbMaxRooms.Name = "gbMaxRooms"
        Me.gbMaxRooms.Size = New System.Drawing.Size(317, 51)
        Me.gbMaxRooms.TabIndex = 6
        Me.gbMaxRooms.TabStop = False
        Me.gbMaxRooms.Text = "Maximum No. of Rooms"
        '
        'rdoMaxRooms750
        '
        Me.rdoMaxRooms750.AutoSize = True
        Me.rdoMaxRooms750.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoMaxRooms750.Location = New System.Drawing.Point(268, 19)
        Me.rdoMaxRooms750.Name = "rdoMaxRooms750"
        Me.rdoMaxRooms750.Size = New System.Drawing.Size(43, 17)
        Me.rdoMaxRooms750.TabIndex = 3
        Me.rdoMaxRooms750.TabStop = True
        Me.rdoMaxRooms750.Text = "750"
        Me.rdoMaxRooms750.UseVisualStyleBackColor = True
        '
        'rdoMaxRooms250
        '
        Me.rdoMaxRooms250.AutoSize = True
        Me.rdoMaxRooms250.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoMaxRooms250.Location = New System.Drawing.Point(98, 19)
        Me.rdoMaxRooms250.Name = "rdoMaxRooms250"
        Me.rdoMaxRooms250.Size = New System.Drawing.Size(43, 17)
        Me.rdoMaxRooms250.TabIndex = 1
        Me.rdoMaxRooms250.TabStop = True
        Me.rdoMaxRooms250.Text = "250"
        Me.rdoMaxRooms250.UseVisualStyleBackColor = True
        '
        'rdoMaxRooms500
        '
        Me.rdoMaxRooms500.AutoSize = True
        Me.rdoMaxRooms500.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoMaxRooms500.Location = New System.Drawing.Point(184, 20)
        Me.rdoMaxRooms500.Name = "rdoMaxRooms500"
        Me.rdoMaxRooms500.Size = New System.Drawing.Size(43, 17)
        Me.rdoMaxRooms500.TabIndex = 2
        Me.rdoMaxRooms500.TabStop = True
        Me.rdoMaxRooms500.Text = "500"
        Me.rdoMaxRooms500.UseVisualStyleBackColor = True
        '
        'rdoMaxRooms100
        '
        Me.rdoMaxRooms100.AutoSize = True
        Me.rdoMaxRooms100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoMaxRooms100.Location = New System.Drawing.Point(8, 20)
        Me.rdoMaxRooms100.Name = "rdoMaxRooms100"
        Me.rdoMaxRooms100.Size = New System.Drawing.Size(43, 17)
        Me.rdoMaxRooms100.TabIndex = 0
        Me.rdoMaxRooms100.TabStop = True
        Me.rdoMaxRooms100.Text = "100"
        Me.rdoMaxRooms100.UseVisualStyleBackColor = True
        '
        'cboRefreshBook
        '
        Me.cboRefreshBook.DisplayMember = "Description"
        Me.cboRefreshBook.FormattingEnabled = True
        Me.cboRefreshBook.InitialValueIsNothing = False
        Me.cboRefreshBook.Location = New System.Drawing.Point(129, 44)
        Me.cboRefreshBook.Name = "cboRefreshBook"
        Me.cboRefreshBook.PreventDropDown = False
        Me.cboRefreshBook.SelectNothingFlag = False
        Me.cboRefreshBook.Size = New System.Drawing.Size(170, 21)
        Me.cboRefreshBook.TabIndex = 1
        Me.cboRefreshBook.ValueMember = "ID"
        '
        'lblAutomaticallyRefresh
        '
        Me.lblAutomaticallyRefresh.AutoEllipsis = True
        Me.lblAutomaticallyRefresh.AutoSize = True
        Me.lblAutomaticallyRefresh.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAutomaticallyRefresh.HighlightBorder = False
        Me.lblAutomaticallyRefresh.Location = New System.Drawing.Point(11, 47)
        Me.lblAutomaticallyRefresh.Name = "lblAutomaticallyRefresh"
        Me.lblAutomaticallyRefresh.Size = New System.Drawing.Size(112, 13)
        Me.lblAutomaticallyRefresh.TabIndex = 18
        Me.lblAutomaticallyRefresh.Text = "Automatically Refresh:"
        Me.lblAutomaticallyRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbColors
        '
        Me.gbColors.Controls.Add(Me.chkShowInnerColor)
        Me.gbColors.Controls.Add(Me.rdoCheckInStatus)
        Me.gbColors.Controls.Add(Me.rdoEventType)
        Me.gbColors.Controls.Add(Me.rdoStatus)
        Me.gbColors.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbColors.Location = New System.Drawing.Point(5, 248)
        Me.gbColors.Name = "gbColors"
        Me.gbColors.Size = New System.Drawing.Size(317, 71)
        Me.gbColors.TabIndex = 8
        Me.gbColors.TabStop = False
        Me.gbColors.Text = "Booking Colors Based On"
        '
        'rdoCheckInStatus
        '
        Me.rdoCheckInStatus.AutoSize = True
        Me.rdoCheckInStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoCheckInStatus.Location = New System.Drawing.Point(184, 19)
        Me.rdoCheckInStatus.Name = "rdoCheckInStatus"
        Me.rdoCheckInStatus.Size = New System.Drawing.Size(101, 17)
        Me.rdoCheckInStatus.TabIndex = 2
        Me.rdoCheckInStatus.TabStop = True
        Me.rdoCheckInStatus.Text = "Check In Status"
        Me.rdoCheckInStatus.UseVisualStyleBackColor = True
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
        Me.timStartTime.Location = New System.Drawing.Point(129, 18)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(94, 20)
        Me.timStartTime.TabIndex = 0
        Me.timStartTime.TimeFormat = "h:mm tt"
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.fifteen_min
        Me.timStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'gbRoomsWithoutBookings
        '
        Me.gbRoomsWithoutBookings.Controls.Add(Me.chkHighlightRoomsBookedSpaceStatusOnly)
        Me.gbRoomsWithoutBookings.Controls.Add(Me.btnHighlightColor)
        Me.gbRoomsWithoutBookings.Controls.Add(Me.lblHighlightColor)
        Me.gbRoomsWithoutBookings.Controls.Add(Me.Label1)
        Me.gbRoomsWithoutBookings.Controls.Add(Me.chkHighlightRooms)
        Me.gbRoomsWithoutBookings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbRoomsWithoutBookings.Location = New System.Drawing.Point(329, 77)
        Me.gbRoomsWithoutBookings.Name = "gbRoomsWithoutBookings"
        Me.gbRoomsWithoutBookings.Size = New System.Drawing.Size(317, 108)
        Me.gbRoomsWithoutBookings.TabIndex = 3
        Me.gbRoomsWithoutBookings.TabStop = False
        Me.gbRoomsWithoutBookings.Text = "Rooms Without Bookings"
        '
        'chkHighlightRoomsBookedSpaceStatusOnly
        '
        Me.chkHighlightRoomsBookedSpaceStatusOnly.AutoEllipsis = True
        Me.chkHighlightRoomsBookedSpaceStatusOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHighlightRoomsBookedSpaceStatusOnly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHighlightRoomsBookedSpaceStatusOnly.Location = New System.Drawing.Point(8, 69)
        Me.chkHighlightRoomsBookedSpaceStatusOnly.Name = "chkHighlightRoomsBookedSpaceStatusOnly"
        Me.chkHighlightRoomsBookedSpaceStatusOnly.Size = New System.Drawing.Size(177, 17)
        Me.chkHighlightRoomsBookedSpaceStatusOnly.TabIndex = 2
        Me.chkHighlightRoomsBookedSpaceStatusOnly.Text = "Booked Space Status Only:"
        Me.chkHighlightRoomsBookedSpaceStatusOnly.UseVisualStyleBackColor = True
        '
        'btnHighlightColor
        '
        Me.btnHighlightColor.AutoEllipsis = True
        Me.btnHighlightColor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHighlightColor.Location = New System.Drawing.Point(164, 43)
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
        Me.lblHighlightColor.Location = New System.Drawing.Point(93, 43)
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
        Me.Label1.Location = New System.Drawing.Point(9, 47)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Highlight Color:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkHighlightRooms
        '
        Me.chkHighlightRooms.AutoEllipsis = True
        Me.chkHighlightRooms.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHighlightRooms.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkHighlightRooms.Location = New System.Drawing.Point(8, 20)
        Me.chkHighlightRooms.Name = "chkHighlightRooms"
        Me.chkHighlightRooms.Size = New System.Drawing.Size(177, 17)
        Me.chkHighlightRooms.TabIndex = 0
        Me.chkHighlightRooms.Text = "Highlight Rooms:"
        Me.chkHighlightRooms.UseVisualStyleBackColor = True
        '
        'gbBuildingDisplay
        '
        Me.gbBuildingDisplay.Controls.Add(Me.rdoBuildingDescription)
        Me.gbBuildingDisplay.Controls.Add(Me.rdoBuildingCode)
        Me.gbBuildingDisplay.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbBuildingDisplay.Location = New System.Drawing.Point(329, 248)
        Me.gbBuildingDisplay.Name = "gbBuildingDisplay"
        Me.gbBuildingDisplay.Size = New System.Drawing.Size(317, 51)
        Me.gbBuildingDisplay.TabIndex = 7
        Me.gbBuildingDisplay.TabStop = False
        Me.gbBuildingDisplay.Text = "Building Display"
        '
        'rdoBuildingDescription
        '
        Me.rdoBuildingDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoBuildingDescription.Location = New System.Drawing.Point(132, 19)
        Me.rdoBuildingDescription.Name = "rdoBuildingDescription"
        Me.rdoBuildingDescription.Size = New System.Drawing.Size(176, 17)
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
        Me.gbRoomDisplay.Controls.Add(Me.rdoRoomDescription)
        Me.gbRoomDisplay.Controls.Add(Me.rdoRoomCode)
        Me.gbRoomDisplay.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbRoomDisplay.Location = New System.Drawing.Point(329, 191)
        Me.gbRoomDisplay.Name = "gbRoomDisplay"
        Me.gbRoomDisplay.Size = New System.Drawing.Size(317, 51)
        Me.gbRoomDisplay.TabIndex = 5
        Me.gbRoomDisplay.TabStop = False
        Me.gbRoomDisplay.Text = "Room Display"
        '
        'rdoRoomDescription
        '
        Me.rdoRoomDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoRoomDescription.Location = New System.Drawing.Point(132, 20)
        Me.rdoRoomDescription.Name = "rdoRoomDescription"
        Me.rdoRoomDescription.Size = New System.Drawing.Size(176, 17)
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
        'gbTimeDisplayInterval
        '
        Me.gbTimeDisplayInterval.Controls.Add(Me.rdoTenMinutes)
        Me.gbTimeDisplayInterval.Controls.Add(Me.rdoFiveMinutes)
        Me.gbTimeDisplayInterval.Controls.Add(Me.rdoFifteenMinutes)
        Me.gbTimeDisplayInterval.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbTimeDisplayInterval.Location = New System.Drawing.Point(5, 134)
        Me.gbTimeDisplayInterval.Name = "gbTimeDisplayInterval"
        Me.gbTimeDisplayInterval.Size = New System.Drawing.Size(317, 51)
        Me.gbTimeDisplayInterval.TabIndex = 4
        Me.gbTimeDisplayInterval.TabStop = False
        Me.gbTimeDisplayInterval.Text = "Time Display Interval"
        '
        'rdoTenMinutes
        '
        Me.rdoTenMinutes.AutoSize = True
        Me.rdoTenMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoTenMinutes.Location = New System.Drawing.Point(98, 19)
        Me.rdoTenMinutes.Name = "rdoTenMinutes"
        Me.rdoTenMinutes.Size = New System.Drawing.Size(77, 17)
        Me.rdoTenMinutes.TabIndex = 1
        Me.rdoTenMinutes.TabStop = True
        Me.rdoTenMinutes.Text = "10 Minutes"
        Me.rdoTenMinutes.UseVisualStyleBackColor = True
        '
        'rdoFiveMinutes
        '
        Me.rdoFiveMinutes.AutoSize = True
        Me.rdoFiveMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoFiveMinutes.Location = New System.Drawing.Point(184, 20)
        Me.rdoFiveMinutes.Name = "rdoFiveMinutes"
        Me.rdoFiveMinutes.Size = New System.Drawing.Size(71, 17)
        Me.rdoFiveMinutes.TabIndex = 2
        Me.rdoFiveMinutes.TabStop = True
        Me.rdoFiveMinutes.Text = "5 Minutes"
        Me.rdoFiveMinutes.UseVisualStyleBackColor = True
        '
        'rdoFifteenMinutes
        '
        Me.rdoFifteenMinutes.AutoSize = True
        Me.rdoFifteenMinutes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoFifteenMinutes.Location = New System.Drawing.Point(8, 20)
        Me.rdoFifteenMinutes.Name = "rdoFifteenMinutes"
        Me.rdoFifteenMinutes.Size = New System.Drawing.Size(77, 17)
        Me.rdoFifteenMinutes.TabIndex = 0
        Me.rdoFifteenMinutes.TabStop = True
        Me.rdoFifteenMinutes.Text = "15 Minutes"
        Me.rdoFifteenMinutes.UseVisualStyleBackColor = True
        '
        'gbDisplay
        '
        Me.gbDisplay.Controls.Add(Me.rdoSetupType)
        Me.gbDisplay.Controls.Add(Me.rdoGroup)
        Me.gbDisplay.Controls.Add(Me.rdoEventName)
        Me.gbDisplay.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbDisplay.Location = New System.Drawing.Point(6, 77)
        Me.gbDisplay.Name = "gbDisplay"
        Me.gbDisplay.Size = New System.Drawing.Size(317, 51)
        Me.gbDisplay.TabIndex = 2
        Me.gbDisplay.TabStop = False
        Me.gbDisplay.Text = "Display"
        '
        'rdoSetupType
        '
        Me.rdoSetupType.AutoSize = True
        Me.rdoSetupType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoSetupType.Location = New System.Drawing.Point(98, 19)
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
        Me.rdoGroup.Location = New System.Drawing.Point(184, 20)
        Me.rdoGroup.Name = "rdoGroup"
        Me.rdoGroup.Size = New System.Drawing.Size(126, 17)
        Me.rdoGroup.TabIndex = 2
        Me.rdoGroup.TabStop = True
        Me.rdoGroup.Text = "Group"
        Me.rdoGroup.UseVisualStyleBackColor = True
        '
        'rdoEventName
        '
        Me.rdoEventName.AutoSize = True
        Me.rdoEventName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoEventName.Location = New System.Drawing.Point(8, 20)
        Me.rdoEventName.Name = "rdoEventName"
        Me.rdoEventName.Size = New System.Drawing.Size(84, 17)
        Me.rdoEventName.TabIndex = 0
        Me.rdoEventName.TabStop = True
        Me.rdoEventName.Text = "Event Name"
        Me.rdoEventName.UseVisualStyleBackColor = True
        '
        'tabToolTipDisplay
        '
        Me.tabToolTipDisplay.Controls.Add(Me.lvwToolTipDisplay)
        Me.tabToolTipDisplay.Location = New System.Drawing.Point(4, 22)
        Me.tabToolTipDisplay.Name = "tabToolTipDisplay"
        Me.tabToolTipDisplay.Padding = New System.Windows.Forms.Padding(3)
        Me.tabToolTipDisplay.Size = New System.Drawing.Size(653, 471)
        Me.tabToolTipDisplay.TabIndex = 1
        Me.tabToolTipDisplay.Text = "Tool Tip Display"
        Me.tabToolTipDisplay.UseVisualStyleBackColor = True
        '
        'lvwToolTipDisplay
        '
        Me.lvwToolTipDisplay.AutoSizeColumnHeaders = True
        Me.lvwToolTipDisplay.CheckBoxes = True
        Me.lvwToolTipDisplay.ColorColumns = ""
        Me.lvwToolTipDisplay.ColorColumnWidth = 0
        Me.lvwToolTipDisplay.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colDescription})
        Me.lvwToolTipDisplay.ColumnsVisible = 1
        Me.lvwToolTipDisplay.DataSource = Nothing
        Me.lvwToolTipDisplay.DateColumns = ""
        Me.lvwToolTipDisplay.DateFormat = Nothing
        Me.lvwToolTipDisplay.DecimalColumns = ""
        Me.lvwToolTipDisplay.DecimalPlaces = 2
        Me.lvwToolTipDisplay.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvwToolTipDisplay.FullRowSelect = True
        Me.lvwToolTipDisplay.GroupBrowse = False
        Me.lvwToolTipDisplay.HideSelection = False
        Me.lvwToolTipDisplay.Location = New System.Drawing.Point(3, 3)
        Me.lvwToolTipDisplay.MoneyColumns = ""
        Me.lvwToolTipDisplay.MultiSelectSimple = False
        Me.lvwToolTipDisplay.Name = "lvwToolTipDisplay"
        Me.lvwToolTipDisplay.Navigator = False
        Me.lvwToolTipDisplay.NavigatorNode = Nothing
        Me.lvwToolTipDisplay.PercentColumns = ""
        Me.lvwToolTipDisplay.Size = New System.Drawing.Size(647, 465)
        Me.lvwToolTipDisplay.TabIndex = 0
        Me.lvwToolTipDisplay.TimeColumns = ""
        Me.lvwToolTipDisplay.TimeFormat = Nothing
        Me.lvwToolTipDisplay.UseCompatibleStateImageBehavior = False
        Me.lvwToolTipDisplay.View = System.Windows.Forms.View.Details
        Me.lvwToolTipDisplay.WeekdayColumns = ""
        '
        'colDescription
        '
        Me.colDescription.Text = "Description"
        Me.colDescription.Width = 643
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(504, 524)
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
        Me.btnCancel.Location = New System.Drawing.Point(585, 524)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'chkShowInnerColor
        '
        Me.chkShowInnerColor.AutoSize = True
        Me.chkShowInnerColor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkShowInnerColor.Location = New System.Drawing.Point(9, 45)
        Me.chkShowInnerColor.Name = "chkShowInnerColor"
        Me.chkShowInnerColor.Size = New System.Drawing.Size(226, 17)
        Me.chkShowInnerColor.TabIndex = 3
        Me.chkShowInnerColor.Text = "Show Event Type As Outline On Bookings"
        Me.chkShowInnerColor.UseVisualStyleBackColor = True
        '
        'frmBookOptions
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(666, 554)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.tabOptions)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(672, 593)
        Me.Name = "frmBookOptions"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Book Options"
        Me.tabOptions.ResumeLayout(False)
        Me.tabGeneral.ResumeLayout(False)
        Me.tabGeneral.PerformLayout()
        Me.pnlOptions.ResumeLayout(False)
        Me.pnlOptions.PerformLayout()
        Me.gbMaxRooms.ResumeLayout(False)
        Me.gbMaxRooms.PerformLayout()
        Me.gbColors.ResumeLayout(False)
        Me.gbColors.PerformLayout()
        Me.gbRoomsWithoutBookings.ResumeLayout(False)
        Me.gbRoomsWithoutBookings.PerformLayout()
        Me.gbBuildingDisplay.ResumeLayout(False)
        Me.gbRoomDisplay.ResumeLayout(False)
        Me.gbTimeDisplayInterval.ResumeLayout(False)
        Me.gbTimeDisplayInterval.PerformLayout()
        Me.gbDisplay.ResumeLayout(False)
        Me.gbDisplay.PerformLayout()
        Me.tabToolTipDisplay.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabOptions As System.Windows.Forms.TabControl
    Friend WithEvents tabGeneral As System.Windows.Forms.TabPage
    Friend WithEvents tabToolTipDisplay As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents lvwToolTipDisplay As TELLERA.Common.Controls.ListView
    Friend WithEvents colDescription As System.Windows.Forms.ColumnHeader
    Friend WithEvents gbDisplay As System.Windows.Forms.GroupBox
    Friend WithEvents rdoGroup As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoEventName As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkShowAllBuilding As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbTimeDisplayInterval As System.Windows.Forms.GroupBox
    Friend WithEvents rdoTenMinutes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoFiveMinutes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoFifteenMinutes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoSetupType As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkStartupAlwaysPrompt As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkStartupGoToToday As TELLERA.Common.Controls.CheckBox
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
    Friend WithEvents gbColors As System.Windows.Forms.GroupBox
    Friend WithEvents rdoEventType As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoStatus As TELLERA.Common.Controls.RadioButton
    Friend WithEvents cboRefreshBook As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblAutomaticallyRefresh As TELLERA.Common.Controls.Label
    Friend WithEvents chkHideCurrentTimeLine As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbMaxRooms As System.Windows.Forms.GroupBox
    Friend WithEvents rdoMaxRooms250 As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoMaxRooms500 As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoMaxRooms100 As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoCheckInStatus As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents chkShowCapacity As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkHighlightRoomsBookedSpaceStatusOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkHideBookingShadow As TELLERA.Common.Controls.CheckBox
    Friend WithEvents rdoMaxRooms750 As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkShowInnerColor As TELLERA.Common.Controls.CheckBox
End Class
