<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ReportSetupForm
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
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.mcbMemorizedSetups = New TELLERA.Common.Controls.MenuComboBox()
        Me.mnuMemorize = New TELLERA.Common.Controls.MenuItem()
        Me.mnuAutomate = New TELLERA.Common.Controls.MenuItem()
        Me.mnuSetups = New TELLERA.Common.Controls.MenuItem()
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem()
        Me.ctxOptions = New System.Windows.Forms.ContextMenu()
        Me.mnuSelectAllFilters = New System.Windows.Forms.MenuItem()
        Me.mnuUnlock = New System.Windows.Forms.MenuItem()
        Me.tabReportSetup = New System.Windows.Forms.TabControl()
        Me.tabDateRange = New System.Windows.Forms.TabPage()
        Me.tabOptions = New System.Windows.Forms.TabPage()
        Me.tabBuildings = New System.Windows.Forms.TabPage()
        Me.tabCategories = New System.Windows.Forms.TabPage()
        Me.tabStatuses = New System.Windows.Forms.TabPage()
        Me.tabRoomTypes = New System.Windows.Forms.TabPage()
        Me.tabEventTypes = New System.Windows.Forms.TabPage()
        Me.tabGroupTypes = New System.Windows.Forms.TabPage()
        Me.tabFloors = New System.Windows.Forms.TabPage()
        Me.lblStartingDate = New TELLERA.Common.Controls.Label()
        Me.calDateStart = New TELLERA.Common.Controls.CalendarDropDown()
        Me.lblEndingDate = New TELLERA.Common.Controls.Label()
        Me.calDateEnd = New TELLERA.Common.Controls.CalendarDropDown()
        Me.chkUseSpecificTimes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlTimes = New System.Windows.Forms.Panel()
        Me.lblStartingTime = New TELLERA.Common.Controls.Label()
        Me.timStartingTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.lblEndingTime = New TELLERA.Common.Controls.Label()
        Me.timEndingTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.chkBookingStartsOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkIncludeAllData = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblFormat = New TELLERA.Common.Controls.Label()
        Me.cboFormat = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblReportComment = New TELLERA.Common.Controls.Label()
        Me.txtReportComment = New System.Windows.Forms.TextBox()
        Me.pikBuildings = New TELLERA.Common.Controls.Picker()
        Me.pikCategories = New TELLERA.Common.Controls.Picker()
        Me.pikStatuses = New TELLERA.Common.Controls.Picker()
        Me.pikRoomTypes = New TELLERA.Common.Controls.Picker()
        Me.pikEventTypes = New TELLERA.Common.Controls.Picker()
        Me.pikGroupTypes = New TELLERA.Common.Controls.Picker()
        Me.pikFloors = New TELLERA.Common.Controls.Picker()
        Me.chkIncludeInactiveRooms = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.lblCopiesToPrint = New TELLERA.Common.Controls.Label()
        Me.txtCopiesToPrint = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.btnPrint = New TELLERA.Common.Controls.Button()
        Me.btnPrintPreview = New TELLERA.Common.Controls.Button()
        Me.pnlOptions.SuspendLayout()
        Me.tabReportSetup.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.tabBuildings.SuspendLayout()
        Me.tabCategories.SuspendLayout()
        Me.tabStatuses.SuspendLayout()
        Me.tabRoomTypes.SuspendLayout()
        Me.tabEventTypes.SuspendLayout()
        Me.tabGroupTypes.SuspendLayout()
        Me.tabFloors.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlOptions
        '
        Me.pnlOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOptions.Controls.Add(Me.mcbMemorizedSetups)
        Me.pnlOptions.Controls.Add(Me.mnuMemorize)
        Me.pnlOptions.Controls.Add(Me.mnuAutomate)
        Me.pnlOptions.Controls.Add(Me.mnuSetups)
        Me.pnlOptions.Controls.Add(Me.mnuOptions)
        Me.pnlOptions.Location = New System.Drawing.Point(4, 2)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(656, 24)
        Me.pnlOptions.TabIndex = 0
        '
        'mcbMemorizedSetups
        '
        Me.mcbMemorizedSetups.DisplayMember = "Description"
        Me.mcbMemorizedSetups.ValueMember = "ID"
        Me.mcbMemorizedSetups.LabelText = "Memorized Setups"
        Me.mcbMemorizedSetups.Location = New System.Drawing.Point(0, 1)
        Me.mcbMemorizedSetups.Name = "mcbMemorizedSetups"
        Me.mcbMemorizedSetups.Size = New System.Drawing.Size(180, 19)
        Me.mcbMemorizedSetups.TabIndex = 0
        '
        'mnuMemorize
        '
        Me.mnuMemorize.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuMemorize.MenuText = "Memorize"
        Me.mnuMemorize.ShowMenuOnMouseMove = False
        Me.mnuMemorize.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuMemorize.Location = New System.Drawing.Point(190, 1)
        Me.mnuMemorize.Name = "mnuMemorize"
        Me.mnuMemorize.Size = New System.Drawing.Size(60, 19)
        Me.mnuMemorize.TabIndex = 1
        '
        'mnuAutomate
        '
        Me.mnuAutomate.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuAutomate.MenuText = "Automate"
        Me.mnuAutomate.ShowMenuOnMouseMove = False
        Me.mnuAutomate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuAutomate.Location = New System.Drawing.Point(254, 1)
        Me.mnuAutomate.Name = "mnuAutomate"
        Me.mnuAutomate.Size = New System.Drawing.Size(60, 19)
        Me.mnuAutomate.TabIndex = 2
        '
        'mnuSetups
        '
        Me.mnuSetups.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuSetups.MenuText = "Setups"
        Me.mnuSetups.ShowMenuOnMouseMove = False
        Me.mnuSetups.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuSetups.Location = New System.Drawing.Point(318, 1)
        Me.mnuSetups.Name = "mnuSetups"
        Me.mnuSetups.Size = New System.Drawing.Size(50, 19)
        Me.mnuSetups.TabIndex = 3
        '
        'mnuOptions
        '
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOptions.MenuText = "Options"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.ContextMenu = Me.ctxOptions
        Me.mnuOptions.Location = New System.Drawing.Point(372, 1)
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(50, 19)
        Me.mnuOptions.TabIndex = 4
        '
        'ctxOptions
        '
        Me.ctxOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSelectAllFilters, Me.mnuUnlock})
        '
        'mnuSelectAllFilters
        '
        Me.mnuSelectAllFilters.Index = 0
        Me.mnuSelectAllFilters.Text = "Select All Filters"
        '
        'mnuUnlock
        '
        Me.mnuUnlock.Index = 1
        Me.mnuUnlock.Text = "Unlock Memorized Setup"
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabReportSetup.Controls.Add(Me.tabDateRange)
        Me.tabReportSetup.Controls.Add(Me.tabOptions)
        Me.tabReportSetup.Controls.Add(Me.tabBuildings)
        Me.tabReportSetup.Controls.Add(Me.tabCategories)
        Me.tabReportSetup.Controls.Add(Me.tabStatuses)
        Me.tabReportSetup.Controls.Add(Me.tabRoomTypes)
        Me.tabReportSetup.Controls.Add(Me.tabEventTypes)
        Me.tabReportSetup.Controls.Add(Me.tabGroupTypes)
        Me.tabReportSetup.Controls.Add(Me.tabFloors)
        Me.tabReportSetup.Location = New System.Drawing.Point(4, 28)
        Me.tabReportSetup.Name = "tabReportSetup"
        Me.tabReportSetup.Size = New System.Drawing.Size(656, 349)
        Me.tabReportSetup.TabIndex = 1
        Me.tabReportSetup.SelectedIndex = 0
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.lblStartingDate)
        Me.tabDateRange.Controls.Add(Me.calDateStart)
        Me.tabDateRange.Controls.Add(Me.lblEndingDate)
        Me.tabDateRange.Controls.Add(Me.calDateEnd)
        Me.tabDateRange.Controls.Add(Me.chkUseSpecificTimes)
        Me.tabDateRange.Controls.Add(Me.pnlTimes)
        Me.tabDateRange.Controls.Add(Me.chkBookingStartsOnly)
        Me.tabDateRange.Controls.Add(Me.chkIncludeAllData)
        Me.tabDateRange.Controls.Add(Me.lblFormat)
        Me.tabDateRange.Controls.Add(Me.cboFormat)
        Me.tabDateRange.Controls.Add(Me.lblReportComment)
        Me.tabDateRange.Controls.Add(Me.txtReportComment)
        Me.tabDateRange.Location = New System.Drawing.Point(4, 22)
        Me.tabDateRange.Name = "tabDateRange"
        Me.tabDateRange.Size = New System.Drawing.Size(648, 323)
        Me.tabDateRange.TabIndex = 0
        Me.tabDateRange.Text = "Date Range"
        Me.tabDateRange.UseVisualStyleBackColor = True
        '
        'tabOptions
        '
        Me.tabOptions.Location = New System.Drawing.Point(4, 22)
        Me.tabOptions.Name = "tabOptions"
        Me.tabOptions.Size = New System.Drawing.Size(648, 323)
        Me.tabOptions.TabIndex = 1
        Me.tabOptions.Text = "Options"
        Me.tabOptions.UseVisualStyleBackColor = True
        '
        'tabBuildings
        '
        Me.tabBuildings.Controls.Add(Me.pikBuildings)
        Me.tabBuildings.Controls.Add(Me.chkIncludeInactiveRooms)
        Me.tabBuildings.Location = New System.Drawing.Point(4, 22)
        Me.tabBuildings.Name = "tabBuildings"
        Me.tabBuildings.Size = New System.Drawing.Size(648, 323)
        Me.tabBuildings.TabIndex = 2
        Me.tabBuildings.Text = "Buildings"
        Me.tabBuildings.UseVisualStyleBackColor = True
        '
        'tabCategories
        '
        Me.tabCategories.Controls.Add(Me.pikCategories)
        Me.tabCategories.Location = New System.Drawing.Point(4, 22)
        Me.tabCategories.Name = "tabCategories"
        Me.tabCategories.Size = New System.Drawing.Size(648, 323)
        Me.tabCategories.TabIndex = 3
        Me.tabCategories.Text = "Categories"
        Me.tabCategories.UseVisualStyleBackColor = True
        '
        'tabStatuses
        '
        Me.tabStatuses.Controls.Add(Me.pikStatuses)
        Me.tabStatuses.Location = New System.Drawing.Point(4, 22)
        Me.tabStatuses.Name = "tabStatuses"
        Me.tabStatuses.Size = New System.Drawing.Size(648, 323)
        Me.tabStatuses.TabIndex = 4
        Me.tabStatuses.Text = "Statuses"
        Me.tabStatuses.UseVisualStyleBackColor = True
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Controls.Add(Me.pikRoomTypes)
        Me.tabRoomTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabRoomTypes.Name = "tabRoomTypes"
        Me.tabRoomTypes.Size = New System.Drawing.Size(648, 323)
        Me.tabRoomTypes.TabIndex = 5
        Me.tabRoomTypes.Text = "Room Types"
        Me.tabRoomTypes.UseVisualStyleBackColor = True
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Controls.Add(Me.pikEventTypes)
        Me.tabEventTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabEventTypes.Name = "tabEventTypes"
        Me.tabEventTypes.Size = New System.Drawing.Size(648, 323)
        Me.tabEventTypes.TabIndex = 6
        Me.tabEventTypes.Text = "Event Types"
        Me.tabEventTypes.UseVisualStyleBackColor = True
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Controls.Add(Me.pikGroupTypes)
        Me.tabGroupTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabGroupTypes.Name = "tabGroupTypes"
        Me.tabGroupTypes.Size = New System.Drawing.Size(648, 323)
        Me.tabGroupTypes.TabIndex = 7
        Me.tabGroupTypes.Text = "Group Types"
        Me.tabGroupTypes.UseVisualStyleBackColor = True
        '
        'tabFloors
        '
        Me.tabFloors.Controls.Add(Me.pikFloors)
        Me.tabFloors.Location = New System.Drawing.Point(4, 22)
        Me.tabFloors.Name = "tabFloors"
        Me.tabFloors.Size = New System.Drawing.Size(648, 323)
        Me.tabFloors.TabIndex = 8
        Me.tabFloors.Text = "Floors"
        Me.tabFloors.UseVisualStyleBackColor = True
        '
        'lblStartingDate
        '
        Me.lblStartingDate.AutoEllipsis = True
        Me.lblStartingDate.Location = New System.Drawing.Point(8, 12)
        Me.lblStartingDate.Name = "lblStartingDate"
        Me.lblStartingDate.Size = New System.Drawing.Size(100, 13)
        Me.lblStartingDate.TabIndex = 0
        Me.lblStartingDate.Text = "Starting Date:"
        '
        'calDateStart
        '
        Me.calDateStart.BuildingID = 0
        Me.calDateStart.DateFormat = Nothing
        Me.calDateStart.Location = New System.Drawing.Point(120, 8)
        Me.calDateStart.Name = "calDateStart"
        Me.calDateStart.Size = New System.Drawing.Size(127, 20)
        Me.calDateStart.TabIndex = 1
        '
        'lblEndingDate
        '
        Me.lblEndingDate.AutoEllipsis = True
        Me.lblEndingDate.Location = New System.Drawing.Point(8, 36)
        Me.lblEndingDate.Name = "lblEndingDate"
        Me.lblEndingDate.Size = New System.Drawing.Size(100, 13)
        Me.lblEndingDate.TabIndex = 2
        Me.lblEndingDate.Text = "Ending Date:"
        '
        'calDateEnd
        '
        Me.calDateEnd.BuildingID = 0
        Me.calDateEnd.DateFormat = Nothing
        Me.calDateEnd.Location = New System.Drawing.Point(120, 32)
        Me.calDateEnd.Name = "calDateEnd"
        Me.calDateEnd.Size = New System.Drawing.Size(127, 20)
        Me.calDateEnd.TabIndex = 3
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.AutoEllipsis = True
        Me.chkUseSpecificTimes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseSpecificTimes.Tag = "UseSpecificTimes"
        Me.chkUseSpecificTimes.Location = New System.Drawing.Point(8, 56)
        Me.chkUseSpecificTimes.Name = "chkUseSpecificTimes"
        Me.chkUseSpecificTimes.Size = New System.Drawing.Size(126, 24)
        Me.chkUseSpecificTimes.TabIndex = 4
        Me.chkUseSpecificTimes.Text = "Use Specific Times:"
        Me.chkUseSpecificTimes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTimes
        '
        Me.pnlTimes.Controls.Add(Me.lblStartingTime)
        Me.pnlTimes.Controls.Add(Me.timStartingTime)
        Me.pnlTimes.Controls.Add(Me.lblEndingTime)
        Me.pnlTimes.Controls.Add(Me.timEndingTime)
        Me.pnlTimes.Location = New System.Drawing.Point(0, 80)
        Me.pnlTimes.Name = "pnlTimes"
        Me.pnlTimes.Size = New System.Drawing.Size(260, 50)
        Me.pnlTimes.TabIndex = 5
        '
        'lblStartingTime
        '
        Me.lblStartingTime.AutoEllipsis = True
        Me.lblStartingTime.Location = New System.Drawing.Point(8, 6)
        Me.lblStartingTime.Name = "lblStartingTime"
        Me.lblStartingTime.Size = New System.Drawing.Size(100, 13)
        Me.lblStartingTime.TabIndex = 0
        Me.lblStartingTime.Text = "Starting Time:"
        '
        'timStartingTime
        '
        Me.timStartingTime.Tag = "StartingTime"
        Me.timStartingTime.Location = New System.Drawing.Point(120, 2)
        Me.timStartingTime.Name = "timStartingTime"
        Me.timStartingTime.Size = New System.Drawing.Size(80, 20)
        Me.timStartingTime.TabIndex = 1
        '
        'lblEndingTime
        '
        Me.lblEndingTime.AutoEllipsis = True
        Me.lblEndingTime.Location = New System.Drawing.Point(8, 30)
        Me.lblEndingTime.Name = "lblEndingTime"
        Me.lblEndingTime.Size = New System.Drawing.Size(100, 13)
        Me.lblEndingTime.TabIndex = 2
        Me.lblEndingTime.Text = "Ending Time:"
        '
        'timEndingTime
        '
        Me.timEndingTime.Tag = "EndingTime"
        Me.timEndingTime.Location = New System.Drawing.Point(120, 26)
        Me.timEndingTime.Name = "timEndingTime"
        Me.timEndingTime.Size = New System.Drawing.Size(80, 20)
        Me.timEndingTime.TabIndex = 3
        '
        'chkBookingStartsOnly
        '
        Me.chkBookingStartsOnly.AutoEllipsis = True
        Me.chkBookingStartsOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBookingStartsOnly.Tag = "BookingStartsOnly"
        Me.chkBookingStartsOnly.Location = New System.Drawing.Point(8, 132)
        Me.chkBookingStartsOnly.Name = "chkBookingStartsOnly"
        Me.chkBookingStartsOnly.Size = New System.Drawing.Size(126, 24)
        Me.chkBookingStartsOnly.TabIndex = 6
        Me.chkBookingStartsOnly.Text = "Booking Starts Only:"
        Me.chkBookingStartsOnly.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIncludeAllData
        '
        Me.chkIncludeAllData.AutoEllipsis = True
        Me.chkIncludeAllData.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeAllData.Tag = "IncludeAllData"
        Me.chkIncludeAllData.Location = New System.Drawing.Point(8, 156)
        Me.chkIncludeAllData.Name = "chkIncludeAllData"
        Me.chkIncludeAllData.Size = New System.Drawing.Size(126, 24)
        Me.chkIncludeAllData.TabIndex = 7
        Me.chkIncludeAllData.Text = "Include All Data:"
        Me.chkIncludeAllData.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkIncludeAllData.Visible = False
        '
        'lblFormat
        '
        Me.lblFormat.AutoEllipsis = True
        Me.lblFormat.Location = New System.Drawing.Point(8, 188)
        Me.lblFormat.Name = "lblFormat"
        Me.lblFormat.Size = New System.Drawing.Size(100, 13)
        Me.lblFormat.TabIndex = 8
        Me.lblFormat.Text = "Format:"
        '
        'cboFormat
        '
        Me.cboFormat.DisplayMember = "Description"
        Me.cboFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFormat.Tag = "FormatID"
        Me.cboFormat.ValueMember = "ID"
        Me.cboFormat.Location = New System.Drawing.Point(120, 184)
        Me.cboFormat.Name = "cboFormat"
        Me.cboFormat.Size = New System.Drawing.Size(328, 21)
        Me.cboFormat.TabIndex = 9
        '
        'lblReportComment
        '
        Me.lblReportComment.AutoEllipsis = True
        Me.lblReportComment.Location = New System.Drawing.Point(8, 214)
        Me.lblReportComment.Name = "lblReportComment"
        Me.lblReportComment.Size = New System.Drawing.Size(100, 13)
        Me.lblReportComment.TabIndex = 10
        Me.lblReportComment.Text = "Report Comment:"
        '
        'txtReportComment
        '
        Me.txtReportComment.MaxLength = 255
        Me.txtReportComment.Tag = "ReportComment"
        Me.txtReportComment.Location = New System.Drawing.Point(120, 211)
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Size = New System.Drawing.Size(524, 20)
        Me.txtReportComment.TabIndex = 11
        '
        'pikBuildings
        '
        Me.pikBuildings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikBuildings.Location = New System.Drawing.Point(0, 0)
        Me.pikBuildings.Name = "pikBuildings"
        Me.pikBuildings.Size = New System.Drawing.Size(648, 299)
        Me.pikBuildings.TabIndex = 0
        '
        'pikCategories
        '
        Me.pikCategories.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikCategories.Location = New System.Drawing.Point(0, 0)
        Me.pikCategories.Name = "pikCategories"
        Me.pikCategories.Size = New System.Drawing.Size(648, 323)
        Me.pikCategories.TabIndex = 0
        '
        'pikStatuses
        '
        Me.pikStatuses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikStatuses.Location = New System.Drawing.Point(0, 0)
        Me.pikStatuses.Name = "pikStatuses"
        Me.pikStatuses.Size = New System.Drawing.Size(648, 323)
        Me.pikStatuses.TabIndex = 0
        '
        'pikRoomTypes
        '
        Me.pikRoomTypes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikRoomTypes.Location = New System.Drawing.Point(0, 0)
        Me.pikRoomTypes.Name = "pikRoomTypes"
        Me.pikRoomTypes.Size = New System.Drawing.Size(648, 323)
        Me.pikRoomTypes.TabIndex = 0
        '
        'pikEventTypes
        '
        Me.pikEventTypes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikEventTypes.Location = New System.Drawing.Point(0, 0)
        Me.pikEventTypes.Name = "pikEventTypes"
        Me.pikEventTypes.Size = New System.Drawing.Size(648, 323)
        Me.pikEventTypes.TabIndex = 0
        '
        'pikGroupTypes
        '
        Me.pikGroupTypes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikGroupTypes.Location = New System.Drawing.Point(0, 0)
        Me.pikGroupTypes.Name = "pikGroupTypes"
        Me.pikGroupTypes.Size = New System.Drawing.Size(648, 323)
        Me.pikGroupTypes.TabIndex = 0
        '
        'pikFloors
        '
        Me.pikFloors.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikFloors.Location = New System.Drawing.Point(0, 0)
        Me.pikFloors.Name = "pikFloors"
        Me.pikFloors.Size = New System.Drawing.Size(648, 323)
        Me.pikFloors.TabIndex = 0
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.AutoEllipsis = True
        Me.chkIncludeInactiveRooms.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeInactiveRooms.Tag = "IncludeInactiveRooms"
        Me.chkIncludeInactiveRooms.Location = New System.Drawing.Point(0, 299)
        Me.chkIncludeInactiveRooms.Name = "chkIncludeInactiveRooms"
        Me.chkIncludeInactiveRooms.Size = New System.Drawing.Size(648, 24)
        Me.chkIncludeInactiveRooms.TabIndex = 1
        Me.chkIncludeInactiveRooms.Text = "Include Inactive Rooms:"
        Me.chkIncludeInactiveRooms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.chkIncludeInactiveRooms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(4, 385)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "&Close"
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.AutoEllipsis = True
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(374, 389)
        Me.lblCopiesToPrint.Name = "lblCopiesToPrint"
        Me.lblCopiesToPrint.Size = New System.Drawing.Size(88, 13)
        Me.lblCopiesToPrint.TabIndex = 3
        Me.lblCopiesToPrint.Text = "Copies To Print:"
        Me.lblCopiesToPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCopiesToPrint.DecimalPlaces = 0
        Me.txtCopiesToPrint.DefaultValue = 1
        Me.txtCopiesToPrint.MaximumValue = 999
        Me.txtCopiesToPrint.MinimumValue = 1
        Me.txtCopiesToPrint.Tag = "CopiesToPrint"
        Me.txtCopiesToPrint.Value = 1
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(464, 386)
        Me.txtCopiesToPrint.Name = "txtCopiesToPrint"
        Me.txtCopiesToPrint.Size = New System.Drawing.Size(24, 20)
        Me.txtCopiesToPrint.TabIndex = 4
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.Location = New System.Drawing.Point(496, 385)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 5
        Me.btnPrint.Text = "&Print"
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintPreview.Location = New System.Drawing.Point(580, 385)
        Me.btnPrintPreview.Name = "btnPrintPreview"
        Me.btnPrintPreview.Size = New System.Drawing.Size(75, 23)
        Me.btnPrintPreview.TabIndex = 6
        Me.btnPrintPreview.Text = "Pre&view"
        '
        'ReportSetupForm
        '
        Me.AcceptButton = Me.btnPrintPreview
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(664, 409)
        Me.Controls.Add(Me.pnlOptions)
        Me.Controls.Add(Me.tabReportSetup)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblCopiesToPrint)
        Me.Controls.Add(Me.txtCopiesToPrint)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnPrintPreview)
        Me.MinimumSize = New System.Drawing.Size(680, 448)
        Me.Name = "ReportSetupForm"
        Me.Text = "Report Setup"
        Me.pnlOptions.ResumeLayout(False)
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.tabBuildings.ResumeLayout(False)
        Me.tabCategories.ResumeLayout(False)
        Me.tabStatuses.ResumeLayout(False)
        Me.tabRoomTypes.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.tabGroupTypes.ResumeLayout(False)
        Me.tabFloors.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.pnlTimes.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents pnlOptions As System.Windows.Forms.Panel
    Public WithEvents mcbMemorizedSetups As TELLERA.Common.Controls.MenuComboBox
    Public WithEvents mnuMemorize As TELLERA.Common.Controls.MenuItem
    Public WithEvents mnuAutomate As TELLERA.Common.Controls.MenuItem
    Public WithEvents mnuSetups As TELLERA.Common.Controls.MenuItem
    Public WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
    Public WithEvents ctxOptions As System.Windows.Forms.ContextMenu
    Public WithEvents mnuSelectAllFilters As System.Windows.Forms.MenuItem
    Public WithEvents mnuUnlock As System.Windows.Forms.MenuItem
    Public WithEvents tabReportSetup As System.Windows.Forms.TabControl
    Public WithEvents tabDateRange As System.Windows.Forms.TabPage
    Public WithEvents tabOptions As System.Windows.Forms.TabPage
    Public WithEvents tabBuildings As System.Windows.Forms.TabPage
    Public WithEvents tabCategories As System.Windows.Forms.TabPage
    Public WithEvents tabStatuses As System.Windows.Forms.TabPage
    Public WithEvents tabRoomTypes As System.Windows.Forms.TabPage
    Public WithEvents tabEventTypes As System.Windows.Forms.TabPage
    Public WithEvents tabGroupTypes As System.Windows.Forms.TabPage
    Public WithEvents tabFloors As System.Windows.Forms.TabPage
    Public WithEvents lblStartingDate As TELLERA.Common.Controls.Label
    Public WithEvents calDateStart As TELLERA.Common.Controls.CalendarDropDown
    Public WithEvents lblEndingDate As TELLERA.Common.Controls.Label
    Public WithEvents calDateEnd As TELLERA.Common.Controls.CalendarDropDown
    Public WithEvents chkUseSpecificTimes As TELLERA.Common.Controls.CheckBox
    Public WithEvents pnlTimes As System.Windows.Forms.Panel
    Public WithEvents lblStartingTime As TELLERA.Common.Controls.Label
    Public WithEvents timStartingTime As TELLERA.Common.Controls.TimeDropDown
    Public WithEvents lblEndingTime As TELLERA.Common.Controls.Label
    Public WithEvents timEndingTime As TELLERA.Common.Controls.TimeDropDown
    Public WithEvents chkBookingStartsOnly As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkIncludeAllData As TELLERA.Common.Controls.CheckBox
    Public WithEvents lblFormat As TELLERA.Common.Controls.Label
    Public WithEvents cboFormat As TELLERA.Common.Controls.ComboBox
    Public WithEvents lblReportComment As TELLERA.Common.Controls.Label
    Public WithEvents txtReportComment As System.Windows.Forms.TextBox
    Public WithEvents pikBuildings As TELLERA.Common.Controls.Picker
    Public WithEvents pikCategories As TELLERA.Common.Controls.Picker
    Public WithEvents pikStatuses As TELLERA.Common.Controls.Picker
    Public WithEvents pikRoomTypes As TELLERA.Common.Controls.Picker
    Public WithEvents pikEventTypes As TELLERA.Common.Controls.Picker
    Public WithEvents pikGroupTypes As TELLERA.Common.Controls.Picker
    Public WithEvents pikFloors As TELLERA.Common.Controls.Picker
    Public WithEvents chkIncludeInactiveRooms As TELLERA.Common.Controls.CheckBox
    Public WithEvents btnClose As TELLERA.Common.Controls.Button
    Public WithEvents lblCopiesToPrint As TELLERA.Common.Controls.Label
    Public WithEvents txtCopiesToPrint As TELLERA.Common.Controls.NumericTextBox
    Public WithEvents btnPrint As TELLERA.Common.Controls.Button
    Public WithEvents btnPrintPreview As TELLERA.Common.Controls.Button
End Class
