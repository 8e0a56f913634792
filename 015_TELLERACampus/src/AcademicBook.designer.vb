Partial Class AcademicBook
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AcademicBook))
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.pnlInstructorFilter = New System.Windows.Forms.Panel()
        Me.mcbSubjects = New TELLERA.Common.Controls.MenuComboBox()
        Me.chkIncludeUnassigned = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.mnuDisplay = New TELLERA.Common.Controls.MenuItem()
        Me.Label39 = New TELLERA.Common.Controls.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label16 = New TELLERA.Common.Controls.Label()
        Me.Label36 = New TELLERA.Common.Controls.Label()
        Me.mcbScenario = New TELLERA.Common.Controls.MenuComboBox()
        Me.mcbTerm = New TELLERA.Common.Controls.MenuComboBox()
        Me.mcbDomain = New TELLERA.Common.Controls.MenuComboBox()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.mnuNextMonth = New TELLERA.Common.Controls.MenuItem()
        Me.mnuPreviousMonth = New TELLERA.Common.Controls.MenuItem()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.mnuNextWeek = New TELLERA.Common.Controls.MenuItem()
        Me.mnuPreviousWeek = New TELLERA.Common.Controls.MenuItem()
        Me.Label31 = New TELLERA.Common.Controls.Label()
        Me.Label30 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.mnuNextDay = New TELLERA.Common.Controls.MenuItem()
        Me.mnuPreviousDay = New TELLERA.Common.Controls.MenuItem()
        Me.Label29 = New TELLERA.Common.Controls.Label()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.mnuToday = New TELLERA.Common.Controls.MenuItem()
        Me.lblDate = New TELLERA.Common.Controls.Label()
        Me.mdtDate = New TELLERA.Common.Controls.MenuCalendarDropDown()
        Me.mcbTimeZone = New TELLERA.Common.Controls.MenuComboBox()
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem()
        Me.lblTimeZone = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.mnuRefresh = New TELLERA.Common.Controls.MenuItem()
        Me.mnuPrint = New TELLERA.Common.Controls.MenuItem()
        Me.pnlType = New System.Windows.Forms.Panel()
        Me.rdoInstructor = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoRoom = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlRoomFilter = New System.Windows.Forms.Panel()
        Me.mcbBuilding = New TELLERA.Common.Controls.MenuComboBox()
        Me.pnlBook = New System.Windows.Forms.Panel()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.pnlBookings = New System.Windows.Forms.Panel()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.pnlBookingsBodyBase = New System.Windows.Forms.Panel()
        Me.pnlBookingsBody = New System.Windows.Forms.Panel()
        Me.Label25 = New TELLERA.Common.Controls.Label()
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.Label134 = New TELLERA.Common.Controls.Label()
        Me.Label133 = New TELLERA.Common.Controls.Label()
        Me.Label132 = New TELLERA.Common.Controls.Label()
        Me.Label131 = New TELLERA.Common.Controls.Label()
        Me.Label130 = New TELLERA.Common.Controls.Label()
        Me.Label129 = New TELLERA.Common.Controls.Label()
        Me.Label127 = New TELLERA.Common.Controls.Label()
        Me.Label128 = New TELLERA.Common.Controls.Label()
        Me.Label125 = New TELLERA.Common.Controls.Label()
        Me.Label126 = New TELLERA.Common.Controls.Label()
        Me.Label123 = New TELLERA.Common.Controls.Label()
        Me.Label124 = New TELLERA.Common.Controls.Label()
        Me.Label121 = New TELLERA.Common.Controls.Label()
        Me.Label122 = New TELLERA.Common.Controls.Label()
        Me.Label119 = New TELLERA.Common.Controls.Label()
        Me.Label120 = New TELLERA.Common.Controls.Label()
        Me.Label117 = New TELLERA.Common.Controls.Label()
        Me.Label118 = New TELLERA.Common.Controls.Label()
        Me.Label115 = New TELLERA.Common.Controls.Label()
        Me.Label116 = New TELLERA.Common.Controls.Label()
        Me.Label113 = New TELLERA.Common.Controls.Label()
        Me.Label114 = New TELLERA.Common.Controls.Label()
        Me.Label112 = New TELLERA.Common.Controls.Label()
        Me.Label111 = New TELLERA.Common.Controls.Label()
        Me.Label110 = New TELLERA.Common.Controls.Label()
        Me.Label74 = New TELLERA.Common.Controls.Label()
        Me.Label73 = New TELLERA.Common.Controls.Label()
        Me.Label72 = New TELLERA.Common.Controls.Label()
        Me.Label71 = New TELLERA.Common.Controls.Label()
        Me.Label70 = New TELLERA.Common.Controls.Label()
        Me.Label108 = New TELLERA.Common.Controls.Label()
        Me.Label33 = New TELLERA.Common.Controls.Label()
        Me.Label195 = New TELLERA.Common.Controls.Label()
        Me.Label196 = New TELLERA.Common.Controls.Label()
        Me.Label197 = New TELLERA.Common.Controls.Label()
        Me.Label198 = New TELLERA.Common.Controls.Label()
        Me.Label199 = New TELLERA.Common.Controls.Label()
        Me.Label200 = New TELLERA.Common.Controls.Label()
        Me.Label201 = New TELLERA.Common.Controls.Label()
        Me.Label202 = New TELLERA.Common.Controls.Label()
        Me.Label203 = New TELLERA.Common.Controls.Label()
        Me.Label204 = New TELLERA.Common.Controls.Label()
        Me.Label205 = New TELLERA.Common.Controls.Label()
        Me.Label206 = New TELLERA.Common.Controls.Label()
        Me.Label207 = New TELLERA.Common.Controls.Label()
        Me.Label208 = New TELLERA.Common.Controls.Label()
        Me.Label209 = New TELLERA.Common.Controls.Label()
        Me.Label210 = New TELLERA.Common.Controls.Label()
        Me.Label211 = New TELLERA.Common.Controls.Label()
        Me.Label212 = New TELLERA.Common.Controls.Label()
        Me.Label213 = New TELLERA.Common.Controls.Label()
        Me.Label214 = New TELLERA.Common.Controls.Label()
        Me.Label215 = New TELLERA.Common.Controls.Label()
        Me.Label216 = New TELLERA.Common.Controls.Label()
        Me.Label217 = New TELLERA.Common.Controls.Label()
        Me.pnlBookingsHeaderBase = New System.Windows.Forms.Panel()
        Me.Label17 = New TELLERA.Common.Controls.Label()
        Me.pnlBookingsHeader = New System.Windows.Forms.Panel()
        Me.Label24 = New TELLERA.Common.Controls.Label()
        Me.Label37 = New TELLERA.Common.Controls.Label()
        Me.lblDay7 = New TELLERA.Common.Controls.Label()
        Me.Label35 = New TELLERA.Common.Controls.Label()
        Me.lblDay6 = New TELLERA.Common.Controls.Label()
        Me.Label28 = New TELLERA.Common.Controls.Label()
        Me.lblDay5 = New TELLERA.Common.Controls.Label()
        Me.Label34 = New TELLERA.Common.Controls.Label()
        Me.lblDay4 = New TELLERA.Common.Controls.Label()
        Me.Label32 = New TELLERA.Common.Controls.Label()
        Me.lblDay3 = New TELLERA.Common.Controls.Label()
        Me.Label27 = New TELLERA.Common.Controls.Label()
        Me.lblDay2 = New TELLERA.Common.Controls.Label()
        Me.Label26 = New TELLERA.Common.Controls.Label()
        Me.lblDay1 = New TELLERA.Common.Controls.Label()
        Me.lblSelectedRoom = New TELLERA.Common.Controls.Label()
        Me.Label23 = New TELLERA.Common.Controls.Label()
        Me.pnlTime = New System.Windows.Forms.Panel()
        Me.lblTimeFooterLine = New TELLERA.Common.Controls.Label()
        Me.pnlRoomHideAutoScroll = New System.Windows.Forms.Panel()
        Me.Label38 = New TELLERA.Common.Controls.Label()
        Me.lblTimeBlank = New TELLERA.Common.Controls.Label()
        Me.Label22 = New TELLERA.Common.Controls.Label()
        Me.pnlTimeBase = New System.Windows.Forms.Panel()
        Me.pnlTicks = New System.Windows.Forms.Panel()
        Me.lblHour24 = New TELLERA.Common.Controls.Label()
        Me.lblTick24 = New TELLERA.Common.Controls.Label()
        Me.lblTick2345 = New TELLERA.Common.Controls.Label()
        Me.lblTick2330 = New TELLERA.Common.Controls.Label()
        Me.lblTick2315 = New TELLERA.Common.Controls.Label()
        Me.lblHour23 = New TELLERA.Common.Controls.Label()
        Me.lblTick23 = New TELLERA.Common.Controls.Label()
        Me.lblTick2245 = New TELLERA.Common.Controls.Label()
        Me.lblTick2230 = New TELLERA.Common.Controls.Label()
        Me.lblTick2215 = New TELLERA.Common.Controls.Label()
        Me.lblHour22 = New TELLERA.Common.Controls.Label()
        Me.lblTick22 = New TELLERA.Common.Controls.Label()
        Me.lblTick2145 = New TELLERA.Common.Controls.Label()
        Me.lblTick2130 = New TELLERA.Common.Controls.Label()
        Me.lblTick2115 = New TELLERA.Common.Controls.Label()
        Me.lblHour21 = New TELLERA.Common.Controls.Label()
        Me.lblTick21 = New TELLERA.Common.Controls.Label()
        Me.lblTick2045 = New TELLERA.Common.Controls.Label()
        Me.lblTick2030 = New TELLERA.Common.Controls.Label()
        Me.lblTick2015 = New TELLERA.Common.Controls.Label()
        Me.lblHour20 = New TELLERA.Common.Controls.Label()
        Me.lblTick20 = New TELLERA.Common.Controls.Label()
        Me.lblTick1945 = New TELLERA.Common.Controls.Label()
        Me.lblTick1930 = New TELLERA.Common.Controls.Label()
        Me.lblTick1915 = New TELLERA.Common.Controls.Label()
        Me.lblHour19 = New TELLERA.Common.Controls.Label()
        Me.lblTick19 = New TELLERA.Common.Controls.Label()
        Me.lblTick1845 = New TELLERA.Common.Controls.Label()
        Me.lblTick1830 = New TELLERA.Common.Controls.Label()
        Me.lblTick1815 = New TELLERA.Common.Controls.Label()
        Me.lblHour18 = New TELLERA.Common.Controls.Label()
        Me.lblTick18 = New TELLERA.Common.Controls.Label()
        Me.lblTick1745 = New TELLERA.Common.Controls.Label()
        Me.lblTick1730 = New TELLERA.Common.Controls.Label()
        Me.lblTick1715 = New TELLERA.Common.Controls.Label()
        Me.lblHour17 = New TELLERA.Common.Controls.Label()
        Me.lblTick17 = New TELLERA.Common.Controls.Label()
        Me.lblTick1645 = New TELLERA.Common.Controls.Label()
        Me.lblTick1630 = New TELLERA.Common.Controls.Label()
        Me.lblTick1615 = New TELLERA.Common.Controls.Label()
        Me.lblHour16 = New TELLERA.Common.Controls.Label()
        Me.lblTick16 = New TELLERA.Common.Controls.Label()
        Me.lblTick1545 = New TELLERA.Common.Controls.Label()
        Me.lblTick1530 = New TELLERA.Common.Controls.Label()
        Me.lblTick1515 = New TELLERA.Common.Controls.Label()
        Me.lblHour15 = New TELLERA.Common.Controls.Label()
        Me.lblTick15 = New TELLERA.Common.Controls.Label()
        Me.lblTick1445 = New TELLERA.Common.Controls.Label()
        Me.lblTick1430 = New TELLERA.Common.Controls.Label()
        Me.lblTick1415 = New TELLERA.Common.Controls.Label()
        Me.lblHour14 = New TELLERA.Common.Controls.Label()
        Me.lblTick14 = New TELLERA.Common.Controls.Label()
        Me.lblTick1345 = New TELLERA.Common.Controls.Label()
        Me.lblTick1330 = New TELLERA.Common.Controls.Label()
        Me.lblTick1315 = New TELLERA.Common.Controls.Label()
        Me.lblHour13 = New TELLERA.Common.Controls.Label()
        Me.lblTick13 = New TELLERA.Common.Controls.Label()
        Me.lblTick1245 = New TELLERA.Common.Controls.Label()
        Me.lblTick1230 = New TELLERA.Common.Controls.Label()
        Me.lblTick1215 = New TELLERA.Common.Controls.Label()
        Me.lblHour12 = New TELLERA.Common.Controls.Label()
        Me.lblTick12 = New TELLERA.Common.Controls.Label()
        Me.lblTick1145 = New TELLERA.Common.Controls.Label()
        Me.lblTick1130 = New TELLERA.Common.Controls.Label()
        Me.lblTick1115 = New TELLERA.Common.Controls.Label()
        Me.lblHour11 = New TELLERA.Common.Controls.Label()
        Me.lblTick11 = New TELLERA.Common.Controls.Label()
        Me.lblTick1045 = New TELLERA.Common.Controls.Label()
        Me.lblTick1030 = New TELLERA.Common.Controls.Label()
        Me.lblTick1015 = New TELLERA.Common.Controls.Label()
        Me.lblHour10 = New TELLERA.Common.Controls.Label()
        Me.lblTick10 = New TELLERA.Common.Controls.Label()
        Me.lblTick945 = New TELLERA.Common.Controls.Label()
        Me.lblTick930 = New TELLERA.Common.Controls.Label()
        Me.lblTick915 = New TELLERA.Common.Controls.Label()
        Me.lblHour9 = New TELLERA.Common.Controls.Label()
        Me.lblTick9 = New TELLERA.Common.Controls.Label()
        Me.lblTick845 = New TELLERA.Common.Controls.Label()
        Me.lblTick830 = New TELLERA.Common.Controls.Label()
        Me.lblTick815 = New TELLERA.Common.Controls.Label()
        Me.lblHour8 = New TELLERA.Common.Controls.Label()
        Me.lblTick8 = New TELLERA.Common.Controls.Label()
        Me.lblTick745 = New TELLERA.Common.Controls.Label()
        Me.lblTick730 = New TELLERA.Common.Controls.Label()
        Me.lblTick715 = New TELLERA.Common.Controls.Label()
        Me.lblHour7 = New TELLERA.Common.Controls.Label()
        Me.lblTick7 = New TELLERA.Common.Controls.Label()
        Me.lblTick645 = New TELLERA.Common.Controls.Label()
        Me.lblTick630 = New TELLERA.Common.Controls.Label()
        Me.lblTick615 = New TELLERA.Common.Controls.Label()
        Me.lblHour6 = New TELLERA.Common.Controls.Label()
        Me.lblTick6 = New TELLERA.Common.Controls.Label()
        Me.lblTick545 = New TELLERA.Common.Controls.Label()
        Me.lblTick530 = New TELLERA.Common.Controls.Label()
        Me.lblTick515 = New TELLERA.Common.Controls.Label()
        Me.lblHour5 = New TELLERA.Common.Controls.Label()
        Me.lblTick5 = New TELLERA.Common.Controls.Label()
        Me.lblTick445 = New TELLERA.Common.Controls.Label()
        Me.lblTick430 = New TELLERA.Common.Controls.Label()
        Me.lblTick415 = New TELLERA.Common.Controls.Label()
        Me.lblHour4 = New TELLERA.Common.Controls.Label()
        Me.lblTick4 = New TELLERA.Common.Controls.Label()
        Me.lblTick345 = New TELLERA.Common.Controls.Label()
        Me.lblTick330 = New TELLERA.Common.Controls.Label()
        Me.lblTick315 = New TELLERA.Common.Controls.Label()
        Me.lblHour3 = New TELLERA.Common.Controls.Label()
        Me.lblTick3 = New TELLERA.Common.Controls.Label()
        Me.lblTick245 = New TELLERA.Common.Controls.Label()
        Me.lblTick230 = New TELLERA.Common.Controls.Label()
        Me.lblTick215 = New TELLERA.Common.Controls.Label()
        Me.lblHour2 = New TELLERA.Common.Controls.Label()
        Me.lblTick2 = New TELLERA.Common.Controls.Label()
        Me.lblTick145 = New TELLERA.Common.Controls.Label()
        Me.lblTick130 = New TELLERA.Common.Controls.Label()
        Me.lblTick115 = New TELLERA.Common.Controls.Label()
        Me.lblHour1 = New TELLERA.Common.Controls.Label()
        Me.lblTick1 = New TELLERA.Common.Controls.Label()
        Me.lblTick045 = New TELLERA.Common.Controls.Label()
        Me.lblTick030 = New TELLERA.Common.Controls.Label()
        Me.lblTick015 = New TELLERA.Common.Controls.Label()
        Me.lblHour0 = New TELLERA.Common.Controls.Label()
        Me.lblTick0 = New TELLERA.Common.Controls.Label()
        Me.lblTime = New TELLERA.Common.Controls.Label()
        Me.splBook = New System.Windows.Forms.Splitter()
        Me.pnlRoom = New System.Windows.Forms.Panel()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.lblRoomFooterLine = New TELLERA.Common.Controls.Label()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.pnlRoomsBodyBase = New System.Windows.Forms.Panel()
        Me.pnlRoomsBody = New System.Windows.Forms.Panel()
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.pnlRoomsHeader = New System.Windows.Forms.Panel()
        Me.lblCapacity = New TELLERA.Common.Controls.Label()
        Me.Label21 = New TELLERA.Common.Controls.Label()
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.lblRooms = New TELLERA.Common.Controls.Label()
        Me.tmrBookFocus = New System.Windows.Forms.Timer(Me.components)
        Me.tmrInitialLoad = New System.Windows.Forms.Timer(Me.components)
        Me.clrHighlightEmptyRooms = New System.Windows.Forms.ColorDialog()
        Me.tipBook = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlHeader.SuspendLayout()
        Me.pnlInstructorFilter.SuspendLayout()
        Me.pnlType.SuspendLayout()
        Me.pnlRoomFilter.SuspendLayout()
        Me.pnlBook.SuspendLayout()
        Me.pnlBookings.SuspendLayout()
        Me.pnlBookingsBodyBase.SuspendLayout()
        Me.pnlBookingsBody.SuspendLayout()
        Me.pnlBookingsHeaderBase.SuspendLayout()
        Me.pnlBookingsHeader.SuspendLayout()
        Me.pnlTime.SuspendLayout()
        Me.pnlRoomHideAutoScroll.SuspendLayout()
        Me.pnlTimeBase.SuspendLayout()
        Me.pnlTicks.SuspendLayout()
        Me.pnlRoom.SuspendLayout()
        Me.pnlRoomsBodyBase.SuspendLayout()
        Me.pnlRoomsBody.SuspendLayout()
        Me.pnlRoomsHeader.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.Label3)
        Me.pnlHeader.Controls.Add(Me.pnlInstructorFilter)
        Me.pnlHeader.Controls.Add(Me.Label16)
        Me.pnlHeader.Controls.Add(Me.Label36)
        Me.pnlHeader.Controls.Add(Me.mcbScenario)
        Me.pnlHeader.Controls.Add(Me.mcbTerm)
        Me.pnlHeader.Controls.Add(Me.mcbDomain)
        Me.pnlHeader.Controls.Add(Me.Label6)
        Me.pnlHeader.Controls.Add(Me.Label5)
        Me.pnlHeader.Controls.Add(Me.mnuNextMonth)
        Me.pnlHeader.Controls.Add(Me.mnuPreviousMonth)
        Me.pnlHeader.Controls.Add(Me.Label4)
        Me.pnlHeader.Controls.Add(Me.mnuNextWeek)
        Me.pnlHeader.Controls.Add(Me.mnuPreviousWeek)
        Me.pnlHeader.Controls.Add(Me.Label31)
        Me.pnlHeader.Controls.Add(Me.Label30)
        Me.pnlHeader.Controls.Add(Me.Label1)
        Me.pnlHeader.Controls.Add(Me.mnuNextDay)
        Me.pnlHeader.Controls.Add(Me.mnuPreviousDay)
        Me.pnlHeader.Controls.Add(Me.Label29)
        Me.pnlHeader.Controls.Add(Me.Label13)
        Me.pnlHeader.Controls.Add(Me.mnuToday)
        Me.pnlHeader.Controls.Add(Me.lblDate)
        Me.pnlHeader.Controls.Add(Me.mdtDate)
        Me.pnlHeader.Controls.Add(Me.mcbTimeZone)
        Me.pnlHeader.Controls.Add(Me.mnuOptions)
        Me.pnlHeader.Controls.Add(Me.lblTimeZone)
        Me.pnlHeader.Controls.Add(Me.Label2)
        Me.pnlHeader.Controls.Add(Me.mnuRefresh)
        Me.pnlHeader.Controls.Add(Me.mnuPrint)
        Me.pnlHeader.Controls.Add(Me.pnlType)
        Me.pnlHeader.Controls.Add(Me.pnlRoomFilter)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(1248, 65)
        Me.pnlHeader.TabIndex = 80
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(0, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1248, 2)
        Me.Label3.TabIndex = 77
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlInstructorFilter
        '
        Me.pnlInstructorFilter.Controls.Add(Me.mcbSubjects)
        Me.pnlInstructorFilter.Controls.Add(Me.chkIncludeUnassigned)
        Me.pnlInstructorFilter.Controls.Add(Me.mnuDisplay)
        Me.pnlInstructorFilter.Controls.Add(Me.Label39)
        Me.pnlInstructorFilter.Controls.Add(Me.txtSearch)
        Me.pnlInstructorFilter.Location = New System.Drawing.Point(303, 21)
        Me.pnlInstructorFilter.Name = "pnlInstructorFilter"
        Me.pnlInstructorFilter.Size = New System.Drawing.Size(595, 21)
        Me.pnlInstructorFilter.TabIndex = 118
        Me.pnlInstructorFilter.Visible = False
        '
        'mcbSubjects
        '
        Me.mcbSubjects.BuildingComboBox = False
        Me.mcbSubjects.BuildingViewType = CType(0, TELLERA.Common.Constants.BuildingViewType)
        Me.mcbSubjects.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbSubjects.DataSource = Nothing
        Me.mcbSubjects.DisplayMember = "Description"
        Me.mcbSubjects.DroppedDown = False
        Me.mcbSubjects.LabelText = ""
        Me.mcbSubjects.Location = New System.Drawing.Point(0, 0)
        Me.mcbSubjects.Name = "mcbSubjects"
        Me.mcbSubjects.SelectedBuildings = CType(resources.GetObject("mcbSubjects.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbSubjects.SelectedIndex = -1
        Me.mcbSubjects.SelectedItem = Nothing
        Me.mcbSubjects.SelectedValue = -9999
        Me.mcbSubjects.Size = New System.Drawing.Size(199, 20)
        Me.mcbSubjects.TabIndex = 119
        Me.mcbSubjects.ValueMember = "ID"
        '
        'chkIncludeUnassigned
        '
        Me.chkIncludeUnassigned.AutoEllipsis = True
        Me.chkIncludeUnassigned.Location = New System.Drawing.Point(380, 3)
        Me.chkIncludeUnassigned.Name = "chkIncludeUnassigned"
        Me.chkIncludeUnassigned.Size = New System.Drawing.Size(125, 17)
        Me.chkIncludeUnassigned.TabIndex = 118
        Me.chkIncludeUnassigned.Text = "Include Unassigned"
        Me.chkIncludeUnassigned.UseVisualStyleBackColor = True
        Me.chkIncludeUnassigned.Visible = False
        '
        'mnuDisplay
        '
        Me.mnuDisplay.Image = Nothing
        Me.mnuDisplay.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuDisplay.Location = New System.Drawing.Point(342, 0)
        Me.mnuDisplay.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuDisplay.MenuText = "Go"
        Me.mnuDisplay.Name = "mnuDisplay"
        Me.mnuDisplay.ShowMenuOnMouseMove = False
        Me.mnuDisplay.Size = New System.Drawing.Size(38, 20)
        Me.mnuDisplay.TabIndex = 117
        Me.mnuDisplay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.AutoEllipsis = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.HighlightBorder = False
        Me.Label39.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label39.Location = New System.Drawing.Point(200, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(42, 20)
        Me.Label39.TabIndex = 116
        Me.Label39.Text = "Name:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(242, 0)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(100, 20)
        Me.txtSearch.TabIndex = 115
        '
        'Label16
        '
        Me.Label16.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label16.AutoEllipsis = True
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(0, 63)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(1248, 2)
        Me.Label16.TabIndex = 47
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label36.AutoEllipsis = True
        Me.Label36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label36.HighlightBorder = False
        Me.Label36.Location = New System.Drawing.Point(0, 43)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(1248, 2)
        Me.Label36.TabIndex = 115
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mcbScenario
        '
        Me.mcbScenario.BuildingComboBox = False
        Me.mcbScenario.BuildingViewType = CType(0, TELLERA.Common.Constants.BuildingViewType)
        Me.mcbScenario.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbScenario.DataSource = Nothing
        Me.mcbScenario.DisplayMember = "Description"
        Me.mcbScenario.DroppedDown = False
        Me.mcbScenario.LabelText = ""
        Me.mcbScenario.Location = New System.Drawing.Point(303, 0)
        Me.mcbScenario.Name = "mcbScenario"
        Me.mcbScenario.SelectedBuildings = CType(resources.GetObject("mcbScenario.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbScenario.SelectedIndex = -1
        Me.mcbScenario.SelectedItem = Nothing
        Me.mcbScenario.SelectedValue = -9999
        Me.mcbScenario.Size = New System.Drawing.Size(199, 20)
        Me.mcbScenario.TabIndex = 113
        Me.mcbScenario.ValueMember = "ID"
        '
        'mcbTerm
        '
        Me.mcbTerm.BuildingComboBox = False
        Me.mcbTerm.BuildingViewType = CType(0, TELLERA.Common.Constants.BuildingViewType)
        Me.mcbTerm.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbTerm.DataSource = Nothing
        Me.mcbTerm.DisplayMember = "Description"
        Me.mcbTerm.DroppedDown = False
        Me.mcbTerm.LabelText = ""
        Me.mcbTerm.Location = New System.Drawing.Point(153, 0)
        Me.mcbTerm.Name = "mcbTerm"
        Me.mcbTerm.SelectedBuildings = CType(resources.GetObject("mcbTerm.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbTerm.SelectedIndex = -1
        Me.mcbTerm.SelectedItem = Nothing
        Me.mcbTerm.SelectedValue = -9999
        Me.mcbTerm.Size = New System.Drawing.Size(150, 20)
        Me.mcbTerm.TabIndex = 112
        Me.mcbTerm.ValueMember = "DomainTermID"
        '
        'mcbDomain
        '
        Me.mcbDomain.BuildingComboBox = False
        Me.mcbDomain.BuildingViewType = CType(0, TELLERA.Common.Constants.BuildingViewType)
        Me.mcbDomain.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbDomain.DataSource = Nothing
        Me.mcbDomain.DisplayMember = "Description"
        Me.mcbDomain.DroppedDown = False
        Me.mcbDomain.LabelText = ""
        Me.mcbDomain.Location = New System.Drawing.Point(3, 0)
        Me.mcbDomain.Name = "mcbDomain"
        Me.mcbDomain.SelectedBuildings = CType(resources.GetObject("mcbDomain.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbDomain.SelectedIndex = -1
        Me.mcbDomain.SelectedItem = Nothing
        Me.mcbDomain.SelectedValue = -9999
        Me.mcbDomain.Size = New System.Drawing.Size(150, 20)
        Me.mcbDomain.TabIndex = 111
        Me.mcbDomain.ValueMember = "ID"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(0, 63)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(1248, 2)
        Me.Label6.TabIndex = 110
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(472, 43)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 20)
        Me.Label5.TabIndex = 109
        Me.Label5.Text = "Label3"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuNextMonth
        '
        Me.mnuNextMonth.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuNextMonth.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuNextMonth.Image = Nothing
        Me.mnuNextMonth.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuNextMonth.Location = New System.Drawing.Point(448, 43)
        Me.mnuNextMonth.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuNextMonth.MenuText = "4"
        Me.mnuNextMonth.Name = "mnuNextMonth"
        Me.mnuNextMonth.ShowMenuOnMouseMove = False
        Me.mnuNextMonth.Size = New System.Drawing.Size(24, 20)
        Me.mnuNextMonth.TabIndex = 108
        Me.mnuNextMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mnuPreviousMonth
        '
        Me.mnuPreviousMonth.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuPreviousMonth.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuPreviousMonth.Image = Nothing
        Me.mnuPreviousMonth.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuPreviousMonth.Location = New System.Drawing.Point(424, 43)
        Me.mnuPreviousMonth.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuPreviousMonth.MenuText = "3"
        Me.mnuPreviousMonth.Name = "mnuPreviousMonth"
        Me.mnuPreviousMonth.ShowMenuOnMouseMove = False
        Me.mnuPreviousMonth.Size = New System.Drawing.Size(24, 20)
        Me.mnuPreviousMonth.TabIndex = 107
        Me.mnuPreviousMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(378, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2, 20)
        Me.Label4.TabIndex = 106
        Me.Label4.Text = "Label3"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuNextWeek
        '
        Me.mnuNextWeek.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuNextWeek.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuNextWeek.Image = Nothing
        Me.mnuNextWeek.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuNextWeek.Location = New System.Drawing.Point(354, 43)
        Me.mnuNextWeek.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuNextWeek.MenuText = "4"
        Me.mnuNextWeek.Name = "mnuNextWeek"
        Me.mnuNextWeek.ShowMenuOnMouseMove = False
        Me.mnuNextWeek.Size = New System.Drawing.Size(24, 20)
        Me.mnuNextWeek.TabIndex = 105
        Me.mnuNextWeek.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mnuPreviousWeek
        '
        Me.mnuPreviousWeek.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuPreviousWeek.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuPreviousWeek.Image = Nothing
        Me.mnuPreviousWeek.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuPreviousWeek.Location = New System.Drawing.Point(330, 43)
        Me.mnuPreviousWeek.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuPreviousWeek.MenuText = "3"
        Me.mnuPreviousWeek.Name = "mnuPreviousWeek"
        Me.mnuPreviousWeek.ShowMenuOnMouseMove = False
        Me.mnuPreviousWeek.Size = New System.Drawing.Size(24, 20)
        Me.mnuPreviousWeek.TabIndex = 104
        Me.mnuPreviousWeek.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.AutoEllipsis = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.HighlightBorder = False
        Me.Label31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label31.Location = New System.Drawing.Point(380, 43)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(44, 20)
        Me.Label31.TabIndex = 103
        Me.Label31.Text = "Month"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoEllipsis = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.HighlightBorder = False
        Me.Label30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label30.Location = New System.Drawing.Point(286, 43)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 20)
        Me.Label30.TabIndex = 102
        Me.Label30.Text = "Week"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(284, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(2, 20)
        Me.Label1.TabIndex = 101
        Me.Label1.Text = "Label3"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuNextDay
        '
        Me.mnuNextDay.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuNextDay.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuNextDay.Image = Nothing
        Me.mnuNextDay.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuNextDay.Location = New System.Drawing.Point(260, 43)
        Me.mnuNextDay.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuNextDay.MenuText = "4"
        Me.mnuNextDay.Name = "mnuNextDay"
        Me.mnuNextDay.ShowMenuOnMouseMove = False
        Me.mnuNextDay.Size = New System.Drawing.Size(24, 20)
        Me.mnuNextDay.TabIndex = 100
        Me.mnuNextDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mnuPreviousDay
        '
        Me.mnuPreviousDay.BackColor = System.Drawing.SystemColors.ControlLight
        Me.mnuPreviousDay.Font = New System.Drawing.Font("Marlett", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.mnuPreviousDay.Image = Nothing
        Me.mnuPreviousDay.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuPreviousDay.Location = New System.Drawing.Point(236, 43)
        Me.mnuPreviousDay.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuPreviousDay.MenuText = "3"
        Me.mnuPreviousDay.Name = "mnuPreviousDay"
        Me.mnuPreviousDay.ShowMenuOnMouseMove = False
        Me.mnuPreviousDay.Size = New System.Drawing.Size(24, 20)
        Me.mnuPreviousDay.TabIndex = 99
        Me.mnuPreviousDay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.AutoEllipsis = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.HighlightBorder = False
        Me.Label29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label29.Location = New System.Drawing.Point(190, 43)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(46, 20)
        Me.Label29.TabIndex = 98
        Me.Label29.Text = "Day"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(188, 43)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(2, 20)
        Me.Label13.TabIndex = 97
        Me.Label13.Text = "Label3"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuToday
        '
        Me.mnuToday.Image = Nothing
        Me.mnuToday.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuToday.Location = New System.Drawing.Point(140, 43)
        Me.mnuToday.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuToday.MenuText = "Today"
        Me.mnuToday.Name = "mnuToday"
        Me.mnuToday.ShowMenuOnMouseMove = False
        Me.mnuToday.Size = New System.Drawing.Size(48, 19)
        Me.mnuToday.TabIndex = 80
        Me.mnuToday.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDate
        '
        Me.lblDate.AutoEllipsis = True
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.HighlightBorder = False
        Me.lblDate.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDate.Location = New System.Drawing.Point(1, 43)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(35, 20)
        Me.lblDate.TabIndex = 78
        Me.lblDate.Text = "Date:"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mdtDate
        '
        Me.mdtDate.BuildingID = 0
        Me.mdtDate.DateFormat = Nothing
        Me.mdtDate.DateSelected = New Date(CType(0, Long))
        Me.mdtDate.Location = New System.Drawing.Point(36, 43)
        Me.mdtDate.Name = "mdtDate"
        Me.mdtDate.Size = New System.Drawing.Size(104, 20)
        Me.mdtDate.TabIndex = 79
        '
        'mcbTimeZone
        '
        Me.mcbTimeZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mcbTimeZone.BuildingComboBox = False
        Me.mcbTimeZone.BuildingViewType = CType(0, TELLERA.Common.Constants.BuildingViewType)
        Me.mcbTimeZone.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbTimeZone.DataSource = Nothing
        Me.mcbTimeZone.DisplayMember = "Description"
        Me.mcbTimeZone.DroppedDown = False
        Me.mcbTimeZone.LabelText = ""
        Me.mcbTimeZone.Location = New System.Drawing.Point(1007, 1)
        Me.mcbTimeZone.Name = "mcbTimeZone"
        Me.mcbTimeZone.SelectedBuildings = CType(resources.GetObject("mcbTimeZone.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbTimeZone.SelectedIndex = -1
        Me.mcbTimeZone.SelectedItem = Nothing
        Me.mcbTimeZone.SelectedValue = -9999
        Me.mcbTimeZone.Size = New System.Drawing.Size(140, 20)
        Me.mcbTimeZone.TabIndex = 1
        Me.mcbTimeZone.ValueMember = "ID"
        '
        'mnuOptions
        '
        Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(1197, 1)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOptions.MenuText = "Options"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.Size = New System.Drawing.Size(48, 19)
        Me.mnuOptions.TabIndex = 2
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTimeZone
        '
        Me.lblTimeZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeZone.AutoEllipsis = True
        Me.lblTimeZone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimeZone.HighlightBorder = False
        Me.lblTimeZone.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTimeZone.Location = New System.Drawing.Point(943, 1)
        Me.lblTimeZone.Name = "lblTimeZone"
        Me.lblTimeZone.Size = New System.Drawing.Size(64, 20)
        Me.lblTimeZone.TabIndex = 71
        Me.lblTimeZone.Text = "Time Zone:"
        Me.lblTimeZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(1195, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(2, 20)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Label2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuRefresh
        '
        Me.mnuRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuRefresh.Image = Nothing
        Me.mnuRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuRefresh.Location = New System.Drawing.Point(1147, 1)
        Me.mnuRefresh.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuRefresh.MenuText = "Refresh"
        Me.mnuRefresh.Name = "mnuRefresh"
        Me.mnuRefresh.ShowMenuOnMouseMove = False
        Me.mnuRefresh.Size = New System.Drawing.Size(48, 19)
        Me.mnuRefresh.TabIndex = 57
        Me.mnuRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mnuPrint
        '
        Me.mnuPrint.Image = Nothing
        Me.mnuPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuPrint.Location = New System.Drawing.Point(474, 43)
        Me.mnuPrint.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuPrint.MenuText = "Print"
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShowMenuOnMouseMove = False
        Me.mnuPrint.Size = New System.Drawing.Size(48, 19)
        Me.mnuPrint.TabIndex = 114
        Me.mnuPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlType
        '
        Me.pnlType.Controls.Add(Me.rdoInstructor)
        Me.pnlType.Controls.Add(Me.rdoRoom)
        Me.pnlType.Location = New System.Drawing.Point(0, 21)
        Me.pnlType.Name = "pnlType"
        Me.pnlType.Size = New System.Drawing.Size(297, 21)
        Me.pnlType.TabIndex = 116
        '
        'rdoInstructor
        '
        Me.rdoInstructor.AutoEllipsis = True
        Me.rdoInstructor.Location = New System.Drawing.Point(159, 1)
        Me.rdoInstructor.Name = "rdoInstructor"
        Me.rdoInstructor.Size = New System.Drawing.Size(104, 19)
        Me.rdoInstructor.TabIndex = 1
        Me.rdoInstructor.Text = "Instructor"
        Me.rdoInstructor.UseVisualStyleBackColor = True
        '
        'rdoRoom
        '
        Me.rdoRoom.AutoEllipsis = True
        Me.rdoRoom.Checked = True
        Me.rdoRoom.Location = New System.Drawing.Point(6, 1)
        Me.rdoRoom.Name = "rdoRoom"
        Me.rdoRoom.Size = New System.Drawing.Size(147, 19)
        Me.rdoRoom.TabIndex = 0
        Me.rdoRoom.TabStop = True
        Me.rdoRoom.Text = "Room"
        Me.rdoRoom.UseVisualStyleBackColor = True
        '
        'pnlRoomFilter
        '
        Me.pnlRoomFilter.Controls.Add(Me.mcbBuilding)
        Me.pnlRoomFilter.Location = New System.Drawing.Point(303, 21)
        Me.pnlRoomFilter.Name = "pnlRoomFilter"
        Me.pnlRoomFilter.Size = New System.Drawing.Size(236, 21)
        Me.pnlRoomFilter.TabIndex = 117
        '
        'mcbBuilding
        '
        Me.mcbBuilding.BuildingComboBox = True
        Me.mcbBuilding.BuildingViewType = CType(0, TELLERA.Common.Constants.BuildingViewType)
        Me.mcbBuilding.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbBuilding.DataSource = Nothing
        Me.mcbBuilding.DisplayMember = "Description"
        Me.mcbBuilding.DroppedDown = False
        Me.mcbBuilding.LabelText = ""
        Me.mcbBuilding.Location = New System.Drawing.Point(0, 0)
        Me.mcbBuilding.Name = "mcbBuilding"
        Me.mcbBuilding.SelectedBuildings = CType(resources.GetObject("mcbBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbBuilding.SelectedIndex = -1
        Me.mcbBuilding.SelectedItem = Nothing
        Me.mcbBuilding.SelectedValue = 0
        Me.mcbBuilding.Size = New System.Drawing.Size(199, 20)
        Me.mcbBuilding.TabIndex = 0
        Me.mcbBuilding.ValueMember = "ID"
        '
        'pnlBook
        '
        Me.pnlBook.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBook.AutoScroll = True
        Me.pnlBook.Controls.Add(Me.Label19)
        Me.pnlBook.Controls.Add(Me.Label10)
        Me.pnlBook.Controls.Add(Me.pnlBookings)
        Me.pnlBook.Controls.Add(Me.splBook)
        Me.pnlBook.Controls.Add(Me.pnlRoom)
        Me.pnlBook.Location = New System.Drawing.Point(4, 66)
        Me.pnlBook.Name = "pnlBook"
        Me.pnlBook.Size = New System.Drawing.Size(1240, 1324)
        Me.pnlBook.TabIndex = 81
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(141, 1322)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(1097, 2)
        Me.Label19.TabIndex = 31
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(1238, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(2, 1324)
        Me.Label10.TabIndex = 29
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBookings
        '
        Me.pnlBookings.Controls.Add(Me.Label9)
        Me.pnlBookings.Controls.Add(Me.pnlBookingsBodyBase)
        Me.pnlBookings.Controls.Add(Me.pnlBookingsHeaderBase)
        Me.pnlBookings.Controls.Add(Me.pnlTime)
        Me.pnlBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBookings.Location = New System.Drawing.Point(141, 0)
        Me.pnlBookings.Name = "pnlBookings"
        Me.pnlBookings.Size = New System.Drawing.Size(1099, 1324)
        Me.pnlBookings.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(90, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(2, 1324)
        Me.Label9.TabIndex = 29
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBookingsBodyBase
        '
        Me.pnlBookingsBodyBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBookingsBodyBase.AutoScroll = True
        Me.pnlBookingsBodyBase.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.pnlBookingsBodyBase.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlBookingsBodyBase.Controls.Add(Me.pnlBookingsBody)
        Me.pnlBookingsBodyBase.Location = New System.Drawing.Point(90, 52)
        Me.pnlBookingsBodyBase.Name = "pnlBookingsBodyBase"
        Me.pnlBookingsBodyBase.Size = New System.Drawing.Size(1009, 1273)
        Me.pnlBookingsBodyBase.TabIndex = 27
        '
        'pnlBookingsBody
        '
        Me.pnlBookingsBody.BackColor = System.Drawing.SystemColors.Window
        Me.pnlBookingsBody.Controls.Add(Me.Label25)
        Me.pnlBookingsBody.Controls.Add(Me.Label18)
        Me.pnlBookingsBody.Controls.Add(Me.Label11)
        Me.pnlBookingsBody.Controls.Add(Me.Label134)
        Me.pnlBookingsBody.Controls.Add(Me.Label133)
        Me.pnlBookingsBody.Controls.Add(Me.Label132)
        Me.pnlBookingsBody.Controls.Add(Me.Label131)
        Me.pnlBookingsBody.Controls.Add(Me.Label130)
        Me.pnlBookingsBody.Controls.Add(Me.Label129)
        Me.pnlBookingsBody.Controls.Add(Me.Label127)
        Me.pnlBookingsBody.Controls.Add(Me.Label128)
        Me.pnlBookingsBody.Controls.Add(Me.Label125)
        Me.pnlBookingsBody.Controls.Add(Me.Label126)
        Me.pnlBookingsBody.Controls.Add(Me.Label123)
        Me.pnlBookingsBody.Controls.Add(Me.Label124)
        Me.pnlBookingsBody.Controls.Add(Me.Label121)
        Me.pnlBookingsBody.Controls.Add(Me.Label122)
        Me.pnlBookingsBody.Controls.Add(Me.Label119)
        Me.pnlBookingsBody.Controls.Add(Me.Label120)
        Me.pnlBookingsBody.Controls.Add(Me.Label117)
        Me.pnlBookingsBody.Controls.Add(Me.Label118)
        Me.pnlBookingsBody.Controls.Add(Me.Label115)
        Me.pnlBookingsBody.Controls.Add(Me.Label116)
        Me.pnlBookingsBody.Controls.Add(Me.Label113)
        Me.pnlBookingsBody.Controls.Add(Me.Label114)
        Me.pnlBookingsBody.Controls.Add(Me.Label112)
        Me.pnlBookingsBody.Controls.Add(Me.Label111)
        Me.pnlBookingsBody.Controls.Add(Me.Label110)
        Me.pnlBookingsBody.Controls.Add(Me.Label74)
        Me.pnlBookingsBody.Controls.Add(Me.Label73)
        Me.pnlBookingsBody.Controls.Add(Me.Label72)
        Me.pnlBookingsBody.Controls.Add(Me.Label71)
        Me.pnlBookingsBody.Controls.Add(Me.Label70)
        Me.pnlBookingsBody.Controls.Add(Me.Label108)
        Me.pnlBookingsBody.Controls.Add(Me.Label33)
        Me.pnlBookingsBody.Controls.Add(Me.Label195)
        Me.pnlBookingsBody.Controls.Add(Me.Label196)
        Me.pnlBookingsBody.Controls.Add(Me.Label197)
        Me.pnlBookingsBody.Controls.Add(Me.Label198)
        Me.pnlBookingsBody.Controls.Add(Me.Label199)
        Me.pnlBookingsBody.Controls.Add(Me.Label200)
        Me.pnlBookingsBody.Controls.Add(Me.Label201)
        Me.pnlBookingsBody.Controls.Add(Me.Label202)
        Me.pnlBookingsBody.Controls.Add(Me.Label203)
        Me.pnlBookingsBody.Controls.Add(Me.Label204)
        Me.pnlBookingsBody.Controls.Add(Me.Label205)
        Me.pnlBookingsBody.Controls.Add(Me.Label206)
        Me.pnlBookingsBody.Controls.Add(Me.Label207)
        Call Me.InitializeComponentPart2()
        Call Me.InitializeComponentPart3()
        Call Me.InitializeComponentPart4()

    End Sub


End Class
