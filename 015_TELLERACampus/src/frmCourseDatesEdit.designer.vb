Partial Class frmCourseDatesEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCourseDatesEdit))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.splCoursePreferences = New System.Windows.Forms.SplitContainer()
        Me.pnlPreferences = New System.Windows.Forms.Panel()
        Me.pnlRoom3 = New System.Windows.Forms.Panel()
        Me.cboRoom3 = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoom3 = New TELLERA.Common.Controls.Label()
        Me.pnlRoom2 = New System.Windows.Forms.Panel()
        Me.cboRoom2 = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoom2 = New TELLERA.Common.Controls.Label()
        Me.lblRoomsAvailable = New TELLERA.Common.Controls.Label()
        Me.lblPreferences = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.pnlBuilding = New System.Windows.Forms.Panel()
        Me.gbBuildings = New System.Windows.Forms.GroupBox()
        Me.cboBuilding3 = New TELLERA.Common.Controls.BuildingComboBox()
        Me.lblBuilding3 = New TELLERA.Common.Controls.Label()
        Me.cboBuilding2 = New TELLERA.Common.Controls.BuildingComboBox()
        Me.lblBuilding2 = New TELLERA.Common.Controls.Label()
        Me.cboBuilding1 = New TELLERA.Common.Controls.BuildingComboBox()
        Me.chkBuildingRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblBuilding1 = New TELLERA.Common.Controls.Label()
        Me.pnlFeatures = New System.Windows.Forms.Panel()
        Me.dgvFeatures = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.pnlRoom = New System.Windows.Forms.Panel()
        Me.cboRoom = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkRoomRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblRoom = New TELLERA.Common.Controls.Label()
        Me.pnlRoomType = New System.Windows.Forms.Panel()
        Me.chkRoomTypeRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblRoomType = New TELLERA.Common.Controls.Label()
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.gbCrossListDates = New System.Windows.Forms.GroupBox()
        Me.dgvCrossListDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.lblLoadFactor = New TELLERA.Common.Controls.Label()
        Me.numLoadFactor = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkIgnoreExcludedDates = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.gbRoomSettings = New System.Windows.Forms.GroupBox()
        Me.chkRequiresDifferentRoom = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.rdoStandardPreferences = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoUseSISRoom = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoSameRoom = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoPublishInSISRoom = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoRoomNotRequired = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.btnChangeRoom = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtRoom = New System.Windows.Forms.TextBox()
        Me.lblAssignedRoom = New TELLERA.Common.Controls.Label()
        Me.pnlDescription = New System.Windows.Forms.Panel()
        Me.btnTimeBlocks = New TELLERA.Common.Controls.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.chkSaturday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkFriday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkThursday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkWednesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkTuesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkMonday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSunday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboCourseType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.txtOriginalRoom = New System.Windows.Forms.TextBox()
        Me.lblOriginalRoom = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.calStartDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.timEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.calEndDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.tabFinalExamSettings = New System.Windows.Forms.TabPage()
        Me.chkCommonExamRoom = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbFinalExamSettings = New System.Windows.Forms.GroupBox()
        Me.chkFinalExamRequireCurrentRoom = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtFinalExamNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.gbSpecialExamSettings = New System.Windows.Forms.GroupBox()
        Me.calSpecialExamDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.timSpecialExamEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.timSpecialExamStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.chkSpecialExam = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnResetFinalExamRoom = New TELLERA.Common.Controls.Button()
        Me.txtFinalExamRoomDescription = New System.Windows.Forms.TextBox()
        Me.lblFinalExamRoom = New TELLERA.Common.Controls.Label()
        Me.btnFinalExamSearchRoom = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.numFinalExamLoadFactor = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkFinalExamRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tmrStartup = New System.Windows.Forms.Timer(Me.components)
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479 = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.ComboBox1 = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.tabItem.SuspendLayout
        Me.tabDescription.SuspendLayout
        CType(Me.splCoursePreferences,System.ComponentModel.ISupportInitialize).BeginInit
        Me.splCoursePreferences.Panel1.SuspendLayout
        Me.splCoursePreferences.Panel2.SuspendLayout
        Me.splCoursePreferences.SuspendLayout
        Me.pnlPreferences.SuspendLayout
        Me.pnlRoom3.SuspendLayout
        Me.pnlRoom2.SuspendLayout
        Me.pnlBuilding.SuspendLayout
        Me.gbBuildings.SuspendLayout
        Me.pnlFeatures.SuspendLayout
        CType(Me.dgvFeatures,System.ComponentModel.ISupportInitialize).BeginInit
        Me.pnlRoom.SuspendLayout
        Me.pnlRoomType.SuspendLayout
        Me.gbCrossListDates.SuspendLayout
        CType(Me.dgvCrossListDates,System.ComponentModel.ISupportInitialize).BeginInit
        Me.Panel1.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.gbRoomSettings.SuspendLayout
        Me.pnlDescription.SuspendLayout
        Me.Panel2.SuspendLayout
        Me.tabFinalExamSettings.SuspendLayout
        Me.gbFinalExamSettings.SuspendLayout
        Me.gbSpecialExamSettings.SuspendLayout
        Me.SuspendLayout
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabFinalExamSettings)
        Me.tabItem.Size = New System.Drawing.Size(753, 714)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(686, 730)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(603, 730)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, true)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 730)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(531, 730)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.splCoursePreferences)
        Me.tabDescription.Controls.Add(Me.Panel1)
        Me.tabDescription.Controls.Add(Me.pnlDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(745, 688)
        Me.tabDescription.TabIndex = 1
        Me.tabDescription.Text = "Course Dates"
        Me.tabDescription.UseVisualStyleBackColor = true
        '
        'splCoursePreferences
        '
        Me.splCoursePreferences.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splCoursePreferences.Location = New System.Drawing.Point(0, 311)
        Me.splCoursePreferences.Name = "splCoursePreferences"
        Me.splCoursePreferences.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splCoursePreferences.Panel1
        '
        Me.splCoursePreferences.Panel1.Controls.Add(Me.pnlPreferences)
        '
        'splCoursePreferences.Panel2
        '
        Me.splCoursePreferences.Panel2.Controls.Add(Me.gbCrossListDates)
        Me.splCoursePreferences.Size = New System.Drawing.Size(745, 377)
        Me.splCoursePreferences.SplitterDistance = 252
        Me.splCoursePreferences.TabIndex = 2
        '
        'pnlPreferences
        '
        Me.pnlPreferences.Controls.Add(Me.pnlRoom3)
        Me.pnlPreferences.Controls.Add(Me.pnlRoom2)
        Me.pnlPreferences.Controls.Add(Me.lblRoomsAvailable)
        Me.pnlPreferences.Controls.Add(Me.lblPreferences)
        Me.pnlPreferences.Controls.Add(Me.Label3)
        Me.pnlPreferences.Controls.Add(Me.pnlBuilding)
        Me.pnlPreferences.Controls.Add(Me.pnlFeatures)
        Me.pnlPreferences.Controls.Add(Me.pnlRoom)
        Me.pnlPreferences.Controls.Add(Me.pnlRoomType)
        Me.pnlPreferences.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPreferences.Location = New System.Drawing.Point(0, 0)
        Me.pnlPreferences.Name = "pnlPreferences"
        Me.pnlPreferences.Size = New System.Drawing.Size(745, 252)
        Me.pnlPreferences.TabIndex = 3
        '
        'pnlRoom3
        '
        Me.pnlRoom3.Controls.Add(Me.cboRoom3)
        Me.pnlRoom3.Controls.Add(Me.lblRoom3)
        Me.pnlRoom3.Location = New System.Drawing.Point(2, 197)
        Me.pnlRoom3.Name = "pnlRoom3"
        Me.pnlRoom3.Size = New System.Drawing.Size(417, 24)
        Me.pnlRoom3.TabIndex = 3
        '
        'cboRoom3
        '
        Me.cboRoom3.DisplayMember = "Description"
        Me.cboRoom3.FormattingEnabled = true
        Me.cboRoom3.InitialValueIsNothing = false
        Me.cboRoom3.Location = New System.Drawing.Point(128, 1)
        Me.cboRoom3.Name = "cboRoom3"
        Me.cboRoom3.PreventDropDown = false
        Me.cboRoom3.SelectNothingFlag = false
        Me.cboRoom3.Size = New System.Drawing.Size(188, 21)
        Me.cboRoom3.TabIndex = 0
        Me.cboRoom3.Tag = "Room3"
        Me.cboRoom3.ValueMember = "ID"
        '
        'lblRoom3
        '
        Me.lblRoom3.AutoEllipsis = true
        Me.lblRoom3.HighlightBorder = false
        Me.lblRoom3.Location = New System.Drawing.Point(3, 0)
        Me.lblRoom3.Name = "lblRoom3"
        Me.lblRoom3.Size = New System.Drawing.Size(100, 20)
        Me.lblRoom3.TabIndex = 14
        Me.lblRoom3.Text = "Room:"
        Me.lblRoom3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoom2
        '
        Me.pnlRoom2.Controls.Add(Me.cboRoom2)
        Me.pnlRoom2.Controls.Add(Me.lblRoom2)
        Me.pnlRoom2.Location = New System.Drawing.Point(2, 172)
        Me.pnlRoom2.Name = "pnlRoom2"
        Me.pnlRoom2.Size = New System.Drawing.Size(417, 24)
        Me.pnlRoom2.TabIndex = 2
        '
        'cboRoom2
        '
        Me.cboRoom2.DisplayMember = "Description"
        Me.cboRoom2.FormattingEnabled = true
        Me.cboRoom2.InitialValueIsNothing = false
        Me.cboRoom2.Location = New System.Drawing.Point(128, 1)
        Me.cboRoom2.Name = "cboRoom2"
        Me.cboRoom2.PreventDropDown = false
        Me.cboRoom2.SelectNothingFlag = false
        Me.cboRoom2.Size = New System.Drawing.Size(188, 21)
        Me.cboRoom2.TabIndex = 0
        Me.cboRoom2.Tag = "Room2"
        Me.cboRoom2.ValueMember = "ID"
        '
        'lblRoom2
        '
        Me.lblRoom2.AutoEllipsis = true
        Me.lblRoom2.HighlightBorder = false
        Me.lblRoom2.Location = New System.Drawing.Point(3, 0)
        Me.lblRoom2.Name = "lblRoom2"
        Me.lblRoom2.Size = New System.Drawing.Size(100, 20)
        Me.lblRoom2.TabIndex = 14
        Me.lblRoom2.Text = "Room:"
        Me.lblRoom2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoomsAvailable
        '
        Me.lblRoomsAvailable.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.lblRoomsAvailable.AutoEllipsis = true
        Me.lblRoomsAvailable.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblRoomsAvailable.HighlightBorder = false
        Me.lblRoomsAvailable.Location = New System.Drawing.Point(482, 16)
        Me.lblRoomsAvailable.Name = "lblRoomsAvailable"
        Me.lblRoomsAvailable.Size = New System.Drawing.Size(263, 13)
        Me.lblRoomsAvailable.TabIndex = 19
        Me.lblRoomsAvailable.Text = "0 Rooms Available"
        Me.lblRoomsAvailable.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPreferences
        '
        Me.lblPreferences.AutoEllipsis = true
        Me.lblPreferences.AutoSize = true
        Me.lblPreferences.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPreferences.HighlightBorder = false
        Me.lblPreferences.Location = New System.Drawing.Point(22, 0)
        Me.lblPreferences.Name = "lblPreferences"
        Me.lblPreferences.Size = New System.Drawing.Size(64, 13)
        Me.lblPreferences.TabIndex = 104
        Me.lblPreferences.Text = "Preferences"
        Me.lblPreferences.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = true
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = false
        Me.Label3.Location = New System.Drawing.Point(2, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(741, 2)
        Me.Label3.TabIndex = 103
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBuilding
        '
        Me.pnlBuilding.Controls.Add(Me.gbBuildings)
        Me.pnlBuilding.Location = New System.Drawing.Point(0, 16)
        Me.pnlBuilding.Name = "pnlBuilding"
        Me.pnlBuilding.Size = New System.Drawing.Size(417, 127)
        Me.pnlBuilding.TabIndex = 0
        '
        'gbBuildings
        '
        Me.gbBuildings.Controls.Add(Me.cboBuilding3)
        Me.gbBuildings.Controls.Add(Me.lblBuilding3)
        Me.gbBuildings.Controls.Add(Me.cboBuilding2)
        Me.gbBuildings.Controls.Add(Me.lblBuilding2)
        Me.gbBuildings.Controls.Add(Me.cboBuilding1)
        Me.gbBuildings.Controls.Add(Me.chkBuildingRequired)
        Me.gbBuildings.Controls.Add(Me.lblBuilding1)
        Me.gbBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbBuildings.Location = New System.Drawing.Point(0, 0)
        Me.gbBuildings.Name = "gbBuildings"
        Me.gbBuildings.Size = New System.Drawing.Size(417, 127)
        Me.gbBuildings.TabIndex = 10
        Me.gbBuildings.TabStop = false
        Me.gbBuildings.Text = "Buildings"
        '
        'cboBuilding3
        '
        Me.cboBuilding3.Areas = Nothing
        Me.cboBuilding3.Buildings = Nothing
        Me.cboBuilding3.BuildingViewType = CType(0,TELLERA.Common.Constants.BuildingViewType)
        Me.cboBuilding3.CheckBoxes = false
        Me.cboBuilding3.DataSource = Nothing
        Me.cboBuilding3.DisplayMember = "Description"
        Me.cboBuilding3.DroppedDown = false
        Me.cboBuilding3.HideLabels = true
        Me.cboBuilding3.Location = New System.Drawing.Point(130, 98)
        Me.cboBuilding3.Name = "cboBuilding3"
        Me.cboBuilding3.SelectedBuildings = CType(resources.GetObject("cboBuilding3.SelectedBuildings"),System.Collections.Generic.List(Of Integer))
        Me.cboBuilding3.SelectedIndex = -1
        Me.cboBuilding3.SelectedItem = Nothing
        Me.cboBuilding3.SelectedValue = -9999
        Me.cboBuilding3.Size = New System.Drawing.Size(188, 21)
        Me.cboBuilding3.TabIndex = 3
        Me.cboBuilding3.ValueMember = "ID"
        Me.cboBuilding3.Views = Nothing
        '
        'lblBuilding3
        '
        Me.lblBuilding3.AutoEllipsis = true
        Me.lblBuilding3.HighlightBorder = false
        Me.lblBuilding3.Location = New System.Drawing.Point(5, 97)
        Me.lblBuilding3.Name = "lblBuilding3"
        Me.lblBuilding3.Size = New System.Drawing.Size(100, 21)
        Me.lblBuilding3.TabIndex = 13
        Me.lblBuilding3.Text = "Building:"
        Me.lblBuilding3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBuilding2
        '
        Me.cboBuilding2.Areas = Nothing
        Me.cboBuilding2.Buildings = Nothing
        Me.cboBuilding2.BuildingViewType = CType(0,TELLERA.Common.Constants.BuildingViewType)
        Me.cboBuilding2.CheckBoxes = false
        Me.cboBuilding2.DataSource = Nothing
        Me.cboBuilding2.DisplayMember = "Description"
        Me.cboBuilding2.DroppedDown = false
        Me.cboBuilding2.HideLabels = true
        Me.cboBuilding2.Location = New System.Drawing.Point(130, 71)
        Me.cboBuilding2.Name = "cboBuilding2"
        Me.cboBuilding2.SelectedBuildings = CType(resources.GetObject("cboBuilding2.SelectedBuildings"),System.Collections.Generic.List(Of Integer))
        Me.cboBuilding2.SelectedIndex = -1
        Me.cboBuilding2.SelectedItem = Nothing
        Me.cboBuilding2.SelectedValue = -9999
        Me.cboBuilding2.Size = New System.Drawing.Size(188, 21)
        Me.cboBuilding2.TabIndex = 2
        Me.cboBuilding2.ValueMember = "ID"
        Me.cboBuilding2.Views = Nothing
        '
        'lblBuilding2
        '
        Me.lblBuilding2.AutoEllipsis = true
        Me.lblBuilding2.HighlightBorder = false
        Me.lblBuilding2.Location = New System.Drawing.Point(5, 70)
        Me.lblBuilding2.Name = "lblBuilding2"
        Me.lblBuilding2.Size = New System.Drawing.Size(100, 21)
        Me.lblBuilding2.TabIndex = 11
        Me.lblBuilding2.Text = "Building:"
        Me.lblBuilding2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBuilding1
        '
        Me.cboBuilding1.Areas = Nothing
        Me.cboBuilding1.Buildings = Nothing
        Me.cboBuilding1.BuildingViewType = CType(0,TELLERA.Common.Constants.BuildingViewType)
        Me.cboBuilding1.CheckBoxes = false
        Me.cboBuilding1.DataSource = Nothing
        Me.cboBuilding1.DisplayMember = "Description"
        Me.cboBuilding1.DroppedDown = false
        Me.cboBuilding1.HideLabels = true
        Me.cboBuilding1.Location = New System.Drawing.Point(130, 44)
        Me.cboBuilding1.Name = "cboBuilding1"
        Me.cboBuilding1.SelectedBuildings = CType(resources.GetObject("cboBuilding1.SelectedBuildings"),System.Collections.Generic.List(Of Integer))
        Me.cboBuilding1.SelectedIndex = -1
        Me.cboBuilding1.SelectedItem = Nothing
        Me.cboBuilding1.SelectedValue = -9999
        Me.cboBuilding1.Size = New System.Drawing.Size(188, 21)
        Me.cboBuilding1.TabIndex = 1
        Me.cboBuilding1.ValueMember = "ID"
        Me.cboBuilding1.Views = Nothing
        '
        'chkBuildingRequired
        '
        Me.chkBuildingRequired.AutoEllipsis = true
        Me.chkBuildingRequired.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBuildingRequired.Location = New System.Drawing.Point(4, 18)
        Me.chkBuildingRequired.Name = "chkBuildingRequired"
        Me.chkBuildingRequired.Size = New System.Drawing.Size(141, 24)
        Me.chkBuildingRequired.TabIndex = 0
        Me.chkBuildingRequired.Text = "Required"
        Me.chkBuildingRequired.UseVisualStyleBackColor = true
        '
        'lblBuilding1
        '
        Me.lblBuilding1.AutoEllipsis = true
        Me.lblBuilding1.HighlightBorder = false
        Me.lblBuilding1.Location = New System.Drawing.Point(5, 43)
        Me.lblBuilding1.Name = "lblBuilding1"
        Me.lblBuilding1.Size = New System.Drawing.Size(100, 21)
        Me.lblBuilding1.TabIndex = 9
        Me.lblBuilding1.Text = "Building:"
        Me.lblBuilding1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlFeatures
        '
        Me.pnlFeatures.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlFeatures.Controls.Add(Me.dgvFeatures)
        Me.pnlFeatures.Controls.Add(Me.Label2)
        Me.pnlFeatures.Location = New System.Drawing.Point(423, 32)
        Me.pnlFeatures.Name = "pnlFeatures"
        Me.pnlFeatures.Size = New System.Drawing.Size(318, 217)
        Me.pnlFeatures.TabIndex = 7
        '
        'dgvFeatures
        '
        Me.dgvFeatures.AllowUserToAddRows = false
        Me.dgvFeatures.AllowUserToDeleteRows = false
        Me.dgvFeatures.AllowUserToOrderColumns = true
        Me.dgvFeatures.AllowUserToResizeRows = false
        Me.dgvFeatures.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dgvFeatures.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFeatures.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFeatures.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFeatures.CheckBoxes = false
        Me.dgvFeatures.ColorColumnWidth = 0!
        Me.dgvFeatures.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeatures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvFeatures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFeatures.ColumnsSaved = false
        Me.dgvFeatures.ColumnsVisible = 1
        Me.dgvFeatures.DateColumns = CType(resources.GetObject("dgvFeatures.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.DateFormat = Nothing
        Me.dgvFeatures.DecimalColumns = CType(resources.GetObject("dgvFeatures.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeatures.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvFeatures.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvFeatures.FrozenColumns = CType(resources.GetObject("dgvFeatures.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.GroupBrowse = false
        Me.dgvFeatures.HiddenColumns = CType(resources.GetObject("dgvFeatures.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.IDColumn = -9999
        Me.dgvFeatures.IgnoreSpecialColumns = false
        Me.dgvFeatures.Location = New System.Drawing.Point(9, 19)
        Me.dgvFeatures.MoneyColumns = CType(resources.GetObject("dgvFeatures.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.MultiSelect = false
        Me.dgvFeatures.Name = "dgvFeatures"
        Me.dgvFeatures.Navigator = false
        Me.dgvFeatures.NavigatorNode = Nothing
        Me.dgvFeatures.Notifications = false
        Me.dgvFeatures.PercentColumns = CType(resources.GetObject("dgvFeatures.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.PickerName = Nothing
        Me.dgvFeatures.ReadOnly = true
        Me.dgvFeatures.RowHeadersVisible = false
        Me.dgvFeatures.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFeatures.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvFeatures.RowTemplate.Height = 19
        Me.dgvFeatures.SaveColumns = true
        Me.dgvFeatures.SelectFirstRow = false
        Me.dgvFeatures.SelectFirstRowValue = -9999
        Me.dgvFeatures.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFeatures.Size = New System.Drawing.Size(306, 195)
        Me.dgvFeatures.StandardTab = true
        Me.dgvFeatures.SubduedColumns = CType(resources.GetObject("dgvFeatures.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.TabIndex = 0
        Me.dgvFeatures.TimeColumns = CType(resources.GetObject("dgvFeatures.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.TimeFormat = Nothing
        Me.dgvFeatures.WeekdayColumns = CType(resources.GetObject("dgvFeatures.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = true
        Me.Label2.AutoSize = true
        Me.Label2.HighlightBorder = false
        Me.Label2.Location = New System.Drawing.Point(6, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Features:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoom
        '
        Me.pnlRoom.Controls.Add(Me.cboRoom)
        Me.pnlRoom.Controls.Add(Me.chkRoomRequired)
        Me.pnlRoom.Controls.Add(Me.lblRoom)
        Me.pnlRoom.Location = New System.Drawing.Point(2, 147)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(417, 24)
        Me.pnlRoom.TabIndex = 1
        '
        'cboRoom
        '
        Me.cboRoom.DisplayMember = "Description"
        Me.cboRoom.FormattingEnabled = true
        Me.cboRoom.InitialValueIsNothing = false
        Me.cboRoom.Location = New System.Drawing.Point(128, 1)
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.PreventDropDown = false
        Me.cboRoom.SelectNothingFlag = false
        Me.cboRoom.Size = New System.Drawing.Size(188, 21)
        Me.cboRoom.TabIndex = 0
        Me.cboRoom.Tag = "Room1"
        Me.cboRoom.ValueMember = "ID"
        '
        'chkRoomRequired
        '
        Me.chkRoomRequired.AutoEllipsis = true
        Me.chkRoomRequired.Location = New System.Drawing.Point(322, 0)
        Me.chkRoomRequired.Name = "chkRoomRequired"
        Me.chkRoomRequired.Size = New System.Drawing.Size(92, 24)
        Me.chkRoomRequired.TabIndex = 1
        Me.chkRoomRequired.Text = "Required"
        Me.chkRoomRequired.UseVisualStyleBackColor = true
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = true
        Me.lblRoom.HighlightBorder = false
        Me.lblRoom.Location = New System.Drawing.Point(3, 0)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(100, 20)
        Me.lblRoom.TabIndex = 14
        Me.lblRoom.Text = "Room:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoomType
        '
        Me.pnlRoomType.Controls.Add(Me.chkRoomTypeRequired)
        Me.pnlRoomType.Controls.Add(Me.lblRoomType)
        Me.pnlRoomType.Controls.Add(Me.cboRoomType)
        Me.pnlRoomType.Location = New System.Drawing.Point(2, 222)
        Me.pnlRoomType.Name = "pnlRoomType"
        Me.pnlRoomType.Size = New System.Drawing.Size(417, 28)
        Me.pnlRoomType.TabIndex = 4
        '
        'chkRoomTypeRequired
        '
        Me.chkRoomTypeRequired.AutoEllipsis = true
        Me.chkRoomTypeRequired.Location = New System.Drawing.Point(322, 2)
        Me.chkRoomTypeRequired.Name = "chkRoomTypeRequired"
        Me.chkRoomTypeRequired.Size = New System.Drawing.Size(92, 24)
        Me.chkRoomTypeRequired.TabIndex = 1
        Me.chkRoomTypeRequired.Text = "Required"
        Me.chkRoomTypeRequired.UseVisualStyleBackColor = true
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = true
        Me.lblRoomType.HighlightBorder = false
        Me.lblRoomType.Location = New System.Drawing.Point(3, 2)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(100, 20)
        Me.lblRoomType.TabIndex = 4
        Me.lblRoomType.Text = "Room Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.FormattingEnabled = true
        Me.cboRoomType.InitialValueIsNothing = false
        Me.cboRoomType.Location = New System.Drawing.Point(128, 3)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = false
        Me.cboRoomType.SelectNothingFlag = false
        Me.cboRoomType.Size = New System.Drawing.Size(188, 21)
        Me.cboRoomType.TabIndex = 0
        Me.cboRoomType.Tag = ""
        Me.cboRoomType.ValueMember = "ID"
        '
        'gbCrossListDates
        '
        Me.gbCrossListDates.Controls.Add(Me.dgvCrossListDates)
        Me.gbCrossListDates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbCrossListDates.Location = New System.Drawing.Point(0, 0)
        Me.gbCrossListDates.Name = "gbCrossListDates"
        Me.gbCrossListDates.Size = New System.Drawing.Size(745, 121)
        Me.gbCrossListDates.TabIndex = 4
        Me.gbCrossListDates.TabStop = false
        Me.gbCrossListDates.Text = "Apply Changes To Related Course Dates (Checked Items Will Be Changed)"
        '
        'dgvCrossListDates
        '
        Me.dgvCrossListDates.AllowUserToAddRows = false
        Me.dgvCrossListDates.AllowUserToDeleteRows = false
        Me.dgvCrossListDates.AllowUserToOrderColumns = true
        Me.dgvCrossListDates.AllowUserToResizeRows = false
        Me.dgvCrossListDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dgvCrossListDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCrossListDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCrossListDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCrossListDates.CheckBoxes = true
        Me.dgvCrossListDates.ColorColumnWidth = 0!
        Me.dgvCrossListDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCrossListDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvCrossListDates.ColumnsSaved = false
        Me.dgvCrossListDates.ColumnsVisible = 12
        Me.dgvCrossListDates.DateColumns = CType(resources.GetObject("dgvCrossListDates.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.DateFormat = Nothing
        Me.dgvCrossListDates.DecimalColumns = CType(resources.GetObject("dgvCrossListDates.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.DecimalPlaces = 2
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCrossListDates.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvCrossListDates.FrozenColumns = CType(resources.GetObject("dgvCrossListDates.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.GroupBrowse = false
        Me.dgvCrossListDates.HiddenColumns = CType(resources.GetObject("dgvCrossListDates.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.IDColumn = 12
        Me.dgvCrossListDates.IgnoreSpecialColumns = false
        Me.dgvCrossListDates.Location = New System.Drawing.Point(6, 19)
        Me.dgvCrossListDates.MoneyColumns = CType(resources.GetObject("dgvCrossListDates.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.MultiSelect = false
        Me.dgvCrossListDates.Name = "dgvCrossListDates"
        Me.dgvCrossListDates.Navigator = false
        Me.dgvCrossListDates.NavigatorNode = Nothing
        Me.dgvCrossListDates.Notifications = false
        Me.dgvCrossListDates.PercentColumns = CType(resources.GetObject("dgvCrossListDates.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.PickerName = Nothing
        Me.dgvCrossListDates.ReadOnly = true
        Me.dgvCrossListDates.RowHeadersVisible = false
        Me.dgvCrossListDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCrossListDates.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvCrossListDates.RowTemplate.Height = 19
        Me.dgvCrossListDates.SaveColumns = true
        Me.dgvCrossListDates.SelectFirstRow = false
        Me.dgvCrossListDates.SelectFirstRowValue = -9999
        Me.dgvCrossListDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCrossListDates.Size = New System.Drawing.Size(733, 96)
        Me.dgvCrossListDates.StandardTab = true
        Me.dgvCrossListDates.SubduedColumns = CType(resources.GetObject("dgvCrossListDates.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.TabIndex = 1
        Me.dgvCrossListDates.TimeColumns = CType(resources.GetObject("dgvCrossListDates.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.TimeFormat = Nothing
        Me.dgvCrossListDates.WeekdayColumns = CType(resources.GetObject("dgvCrossListDates.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.gbRoomSettings)
        Me.Panel1.Controls.Add(Me.btnChangeRoom)
        Me.Panel1.Controls.Add(Me.txtRoom)
        Me.Panel1.Controls.Add(Me.lblAssignedRoom)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 108)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(745, 203)
        Me.Panel1.TabIndex = 1
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.lblLoadFactor)
        Me.GroupBox2.Controls.Add(Me.numLoadFactor)
        Me.GroupBox2.Controls.Add(Me.chkIgnoreExcludedDates)
        Me.GroupBox2.Controls.Add(Me.txtNotes)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(417, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(324, 167)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = false
        Me.GroupBox2.Text = "Settings"
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = true
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.HighlightBorder = false
        Me.Label14.Location = New System.Drawing.Point(13, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 17)
        Me.Label14.TabIndex = 117
        Me.Label14.Text = "Notes:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLoadFactor
        '
        Me.lblLoadFactor.AutoEllipsis = true
        Me.lblLoadFactor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLoadFactor.HighlightBorder = false
        Me.lblLoadFactor.Location = New System.Drawing.Point(13, 16)
        Me.lblLoadFactor.Name = "lblLoadFactor"
        Me.lblLoadFactor.Size = New System.Drawing.Size(110, 17)
        Me.lblLoadFactor.TabIndex = 20
        Me.lblLoadFactor.Text = "Seat Fill Percentage:"
        Me.lblLoadFactor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numLoadFactor
        '
        Me.numLoadFactor.DecimalPlaces = 0
        Me.numLoadFactor.DefaultValue = 1R
        Me.numLoadFactor.Location = New System.Drawing.Point(161, 15)
        Me.numLoadFactor.MaximumValue = 100R
        Me.numLoadFactor.MinimumValue = 0R
        Me.numLoadFactor.Name = "numLoadFactor"
        Me.numLoadFactor.Nullable = false
        Me.numLoadFactor.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.PercentageNumber
        Me.numLoadFactor.Size = New System.Drawing.Size(70, 20)
        Me.numLoadFactor.TabIndex = 0
        Me.numLoadFactor.Text = "100"
        Me.numLoadFactor.Value = 1R
        '
        'chkIgnoreExcludedDates
        '
        Me.chkIgnoreExcludedDates.AutoEllipsis = true
        Me.chkIgnoreExcludedDates.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIgnoreExcludedDates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIgnoreExcludedDates.Location = New System.Drawing.Point(12, 40)
        Me.chkIgnoreExcludedDates.Name = "chkIgnoreExcludedDates"
        Me.chkIgnoreExcludedDates.Size = New System.Drawing.Size(164, 24)
        Me.chkIgnoreExcludedDates.TabIndex = 1
        Me.chkIgnoreExcludedDates.Text = "Ignore Term Excluded Dates:"
        Me.chkIgnoreExcludedDates.UseVisualStyleBackColor = true
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = true
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(15, 85)
        Me.txtNotes.Multiline = true
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(303, 76)
        Me.txtNotes.TabIndex = 2
        Me.txtNotes.Tag = "Notes"
        '
        'gbRoomSettings
        '
        Me.gbRoomSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.gbRoomSettings.Controls.Add(Me.chkRequiresDifferentRoom)
        Me.gbRoomSettings.Controls.Add(Me.rdoStandardPreferences)
        Me.gbRoomSettings.Controls.Add(Me.rdoUseSISRoom)
        Me.gbRoomSettings.Controls.Add(Me.rdoSameRoom)
        Me.gbRoomSettings.Controls.Add(Me.rdoPublishInSISRoom)
        Me.gbRoomSettings.Controls.Add(Me.rdoRoomNotRequired)
        Me.gbRoomSettings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbRoomSettings.Location = New System.Drawing.Point(6, 30)
        Me.gbRoomSettings.Name = "gbRoomSettings"
        Me.gbRoomSettings.Size = New System.Drawing.Size(405, 167)
        Me.gbRoomSettings.TabIndex = 5
        Me.gbRoomSettings.TabStop = false
        Me.gbRoomSettings.Text = "Room Settings"
        '
        'chkRequiresDifferentRoom
        '
        Me.chkRequiresDifferentRoom.AutoEllipsis = true
        Me.chkRequiresDifferentRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRequiresDifferentRoom.Location = New System.Drawing.Point(11, 139)
        Me.chkRequiresDifferentRoom.Name = "chkRequiresDifferentRoom"
        Me.chkRequiresDifferentRoom.Size = New System.Drawing.Size(359, 24)
        Me.chkRequiresDifferentRoom.TabIndex = 4
        Me.chkRequiresDifferentRoom.Text = "Requires Different Room"
        Me.chkRequiresDifferentRoom.UseVisualStyleBackColor = true
        '
        'rdoStandardPreferences
        '
        Me.rdoStandardPreferences.AutoSize = true
        Me.rdoStandardPreferences.Checked = true
        Me.rdoStandardPreferences.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoStandardPreferences.Location = New System.Drawing.Point(12, 19)
        Me.rdoStandardPreferences.Name = "rdoStandardPreferences"
        Me.rdoStandardPreferences.Size = New System.Drawing.Size(178, 17)
        Me.rdoStandardPreferences.TabIndex = 0
        Me.rdoStandardPreferences.TabStop = true
        Me.rdoStandardPreferences.Text = "Set Standard Room Preferences"
        Me.rdoStandardPreferences.UseVisualStyleBackColor = true
        '
        'rdoUseSISRoom
        '
        Me.rdoUseSISRoom.AutoSize = true
        Me.rdoUseSISRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoUseSISRoom.Location = New System.Drawing.Point(12, 89)
        Me.rdoUseSISRoom.Name = "rdoUseSISRoom"
        Me.rdoUseSISRoom.Size = New System.Drawing.Size(113, 17)
        Me.rdoUseSISRoom.TabIndex = 3
        Me.rdoUseSISRoom.Text = "Require SIS Room"
        Me.rdoUseSISRoom.UseVisualStyleBackColor = true
        '
        'rdoSameRoom
        '
        Me.rdoSameRoom.AutoSize = true
        Me.rdoSameRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoSameRoom.Location = New System.Drawing.Point(12, 112)
        Me.rdoSameRoom.Name = "rdoSameRoom"
        Me.rdoSameRoom.Size = New System.Drawing.Size(83, 17)
        Me.rdoSameRoom.TabIndex = 5
        Me.rdoSameRoom.Text = "Same Room"
        Me.rdoSameRoom.UseVisualStyleBackColor = true
        '
        'rdoPublishInSISRoom
        '
        Me.rdoPublishInSISRoom.AutoSize = true
        Me.rdoPublishInSISRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoPublishInSISRoom.Location = New System.Drawing.Point(12, 66)
        Me.rdoPublishInSISRoom.Name = "rdoPublishInSISRoom"
        Me.rdoPublishInSISRoom.Size = New System.Drawing.Size(205, 17)
        Me.rdoPublishInSISRoom.TabIndex = 2
        Me.rdoPublishInSISRoom.Text = "Publish In SIS Room (No Optimization)"
        Me.rdoPublishInSISRoom.UseVisualStyleBackColor = true
        '
        'rdoRoomNotRequired
        '
        Me.rdoRoomNotRequired.AutoSize = true
        Me.rdoRoomNotRequired.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoRoomNotRequired.Location = New System.Drawing.Point(12, 43)
        Me.rdoRoomNotRequired.Name = "rdoRoomNotRequired"
        Me.rdoRoomNotRequired.Size = New System.Drawing.Size(119, 17)
        Me.rdoRoomNotRequired.TabIndex = 1
        Me.rdoRoomNotRequired.Text = "Room Not Required"
        Me.rdoRoomNotRequired.UseVisualStyleBackColor = true
        '
        'btnChangeRoom
        '
        Me.btnChangeRoom.ForeColor = System.Drawing.SystemColors.Control
        Me.btnChangeRoom.Image = CType(resources.GetObject("btnChangeRoom.Image"),System.Drawing.Image)
        Me.btnChangeRoom.Location = New System.Drawing.Point(394, 2)
        Me.btnChangeRoom.Name = "btnChangeRoom"
        Me.btnChangeRoom.Size = New System.Drawing.Size(24, 22)
        Me.btnChangeRoom.TabIndex = 3
        Me.btnChangeRoom.UseVisualStyleBackColor = true
        '
        'txtRoom
        '
        Me.txtRoom.Location = New System.Drawing.Point(151, 4)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.ReadOnly = true
        Me.txtRoom.Size = New System.Drawing.Size(237, 20)
        Me.txtRoom.TabIndex = 2
        '
        'lblAssignedRoom
        '
        Me.lblAssignedRoom.AutoEllipsis = true
        Me.lblAssignedRoom.HighlightBorder = false
        Me.lblAssignedRoom.Location = New System.Drawing.Point(3, 3)
        Me.lblAssignedRoom.Name = "lblAssignedRoom"
        Me.lblAssignedRoom.Size = New System.Drawing.Size(100, 20)
        Me.lblAssignedRoom.TabIndex = 18
        Me.lblAssignedRoom.Text = "Assigned Room:"
        Me.lblAssignedRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDescription
        '
        Me.pnlDescription.Controls.Add(Me.btnTimeBlocks)
        Me.pnlDescription.Controls.Add(Me.Panel2)
        Me.pnlDescription.Controls.Add(Me.cboCourseType)
        Me.pnlDescription.Controls.Add(Me.Label8)
        Me.pnlDescription.Controls.Add(Me.Label4)
        Me.pnlDescription.Controls.Add(Me.txtOriginalRoom)
        Me.pnlDescription.Controls.Add(Me.lblOriginalRoom)
        Me.pnlDescription.Controls.Add(Me.Label7)
        Me.pnlDescription.Controls.Add(Me.Label6)
        Me.pnlDescription.Controls.Add(Me.calStartDate)
        Me.pnlDescription.Controls.Add(Me.timEndTime)
        Me.pnlDescription.Controls.Add(Me.calEndDate)
        Me.pnlDescription.Controls.Add(Me.timStartTime)
        Me.pnlDescription.Controls.Add(Me.Label5)
        Me.pnlDescription.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDescription.Location = New System.Drawing.Point(0, 0)
        Me.pnlDescription.Name = "pnlDescription"
        Me.pnlDescription.Size = New System.Drawing.Size(745, 108)
        Me.pnlDescription.TabIndex = 0
        '
        'btnTimeBlocks
        '
        Me.btnTimeBlocks.AutoEllipsis = true
        Me.btnTimeBlocks.Location = New System.Drawing.Point(301, 72)
        Me.btnTimeBlocks.Name = "btnTimeBlocks"
        Me.btnTimeBlocks.Size = New System.Drawing.Size(75, 23)
        Me.btnTimeBlocks.TabIndex = 23
        Me.btnTimeBlocks.Text = "&Time Blocks"
        Me.btnTimeBlocks.UseVisualStyleBackColor = true
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkSaturday)
        Me.Panel2.Controls.Add(Me.chkFriday)
        Me.Panel2.Controls.Add(Me.chkThursday)
        Me.Panel2.Controls.Add(Me.chkWednesday)
        Me.Panel2.Controls.Add(Me.chkTuesday)
        Me.Panel2.Controls.Add(Me.chkMonday)
        Me.Panel2.Controls.Add(Me.chkSunday)
        Me.Panel2.Location = New System.Drawing.Point(6, 57)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(289, 38)
        Me.Panel2.TabIndex = 22
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoEllipsis = true
        Me.chkSaturday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkSaturday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSaturday.Location = New System.Drawing.Point(240, 0)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(40, 38)
        Me.chkSaturday.TabIndex = 10
        Me.chkSaturday.Text = "S"
        Me.chkSaturday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSaturday.UseVisualStyleBackColor = true
        '
        'chkFriday
        '
        Me.chkFriday.AutoEllipsis = true
        Me.chkFriday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkFriday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkFriday.Location = New System.Drawing.Point(200, 0)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(40, 38)
        Me.chkFriday.TabIndex = 9
        Me.chkFriday.Text = "F"
        Me.chkFriday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkFriday.UseVisualStyleBackColor = true
        '
        'chkThursday
        '
        Me.chkThursday.AutoEllipsis = true
        Me.chkThursday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkThursday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkThursday.Location = New System.Drawing.Point(160, 0)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(40, 38)
        Me.chkThursday.TabIndex = 8
        Me.chkThursday.Text = "R"
        Me.chkThursday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkThursday.UseVisualStyleBackColor = true
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoEllipsis = true
        Me.chkWednesday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkWednesday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkWednesday.Location = New System.Drawing.Point(120, 0)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(40, 38)
        Me.chkWednesday.TabIndex = 7
        Me.chkWednesday.Text = "W"
        Me.chkWednesday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkWednesday.UseVisualStyleBackColor = true
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoEllipsis = true
        Me.chkTuesday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkTuesday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkTuesday.Location = New System.Drawing.Point(80, 0)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(40, 38)
        Me.chkTuesday.TabIndex = 6
        Me.chkTuesday.Text = "T"
        Me.chkTuesday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkTuesday.UseVisualStyleBackColor = true
        '
        'chkMonday
        '
        Me.chkMonday.AutoEllipsis = true
        Me.chkMonday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkMonday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkMonday.Location = New System.Drawing.Point(40, 0)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(40, 38)
        Me.chkMonday.TabIndex = 5
        Me.chkMonday.Text = "M"
        Me.chkMonday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkMonday.UseVisualStyleBackColor = true
        '
        'chkSunday
        '
        Me.chkSunday.AutoEllipsis = true
        Me.chkSunday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkSunday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSunday.Location = New System.Drawing.Point(0, 0)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(40, 38)
        Me.chkSunday.TabIndex = 4
        Me.chkSunday.Text = "U"
        Me.chkSunday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSunday.UseVisualStyleBackColor = true
        '
        'cboCourseType
        '
        Me.cboCourseType.DisplayMember = "Description"
        Me.cboCourseType.FormattingEnabled = true
        Me.cboCourseType.InitialValueIsNothing = false
        Me.cboCourseType.Location = New System.Drawing.Point(507, 5)
        Me.cboCourseType.Name = "cboCourseType"
        Me.cboCourseType.PreventDropDown = false
        Me.cboCourseType.SelectNothingFlag = false
        Me.cboCourseType.Size = New System.Drawing.Size(197, 21)
        Me.cboCourseType.TabIndex = 11
        Me.cboCourseType.Tag = "CourseTypeID"
        Me.cboCourseType.ValueMember = "ID"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = true
        Me.Label8.HighlightBorder = false
        Me.Label8.Location = New System.Drawing.Point(365, 1)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 21)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "Course Type:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = true
        Me.Label4.AutoSize = true
        Me.Label4.HighlightBorder = false
        Me.Label4.Location = New System.Drawing.Point(3, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Start Date:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtOriginalRoom
        '
        Me.txtOriginalRoom.Location = New System.Drawing.Point(507, 30)
        Me.txtOriginalRoom.Name = "txtOriginalRoom"
        Me.txtOriginalRoom.ReadOnly = true
        Me.txtOriginalRoom.Size = New System.Drawing.Size(197, 20)
        Me.txtOriginalRoom.TabIndex = 12
        '
        'lblOriginalRoom
        '
        Me.lblOriginalRoom.AutoEllipsis = true
        Me.lblOriginalRoom.HighlightBorder = false
        Me.lblOriginalRoom.Location = New System.Drawing.Point(365, 29)
        Me.lblOriginalRoom.Name = "lblOriginalRoom"
        Me.lblOriginalRoom.Size = New System.Drawing.Size(100, 21)
        Me.lblOriginalRoom.TabIndex = 17
        Me.lblOriginalRoom.Text = "ERP/SIS Room:"
        Me.lblOriginalRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = true
        Me.Label7.AutoSize = true
        Me.Label7.HighlightBorder = false
        Me.Label7.Location = New System.Drawing.Point(187, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(55, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "End Time:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = true
        Me.Label6.AutoSize = true
        Me.Label6.HighlightBorder = false
        Me.Label6.Location = New System.Drawing.Point(187, 5)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(58, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Start Time:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calStartDate
        '
        Me.calStartDate.BackColor = System.Drawing.SystemColors.Control
        Me.calStartDate.BuildingID = 0
        Me.calStartDate.DateFormat = Nothing
        Me.calStartDate.DateSelected = New Date(0L)
        Me.calStartDate.Location = New System.Drawing.Point(84, 5)
        Me.calStartDate.Name = "calStartDate"
        Me.calStartDate.Size = New System.Drawing.Size(97, 20)
        Me.calStartDate.TabIndex = 0
        '
        'timEndTime
        '
        Me.timEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndTime.DefaultTime = New Date(0L)
        Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.BlankTime
        Me.timEndTime.Location = New System.Drawing.Point(251, 31)
        Me.timEndTime.LockTimeSelection = false
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New System.Drawing.Size(97, 20)
        Me.timEndTime.TabIndex = 3
        Me.timEndTime.TimeFormat = "h:mm tt"
        Me.timEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.ThirtyMinuteInterval
        Me.timEndTime.TimeSelected = New Date(0L)
        '
        'calEndDate
        '
        Me.calEndDate.BackColor = System.Drawing.SystemColors.Control
        Me.calEndDate.BuildingID = 0
        Me.calEndDate.DateFormat = Nothing
        Me.calEndDate.DateSelected = New Date(0L)
        Me.calEndDate.Location = New System.Drawing.Point(84, 31)
        Me.calEndDate.Name = "calEndDate"
        Me.calEndDate.Size = New System.Drawing.Size(97, 20)
        Me.calEndDate.TabIndex = 1
        '
        'timStartTime
        '
        Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartTime.DefaultTime = New Date(0L)
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.BlankTime
        Me.timStartTime.Location = New System.Drawing.Point(251, 5)
        Me.timStartTime.LockTimeSelection = false
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(97, 20)
        Me.timStartTime.TabIndex = 2
        Me.timStartTime.TimeFormat = "h:mm tt"
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.ThirtyMinuteInterval
        Me.timStartTime.TimeSelected = New Date(0L)
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = true
        Me.Label5.AutoSize = true
        Me.Label5.HighlightBorder = false
        Me.Label5.Location = New System.Drawing.Point(3, 33)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "End Date:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabFinalExamSettings
        '
        Me.tabFinalExamSettings.Controls.Add(Me.chkCommonExamRoom)
        Me.tabFinalExamSettings.Controls.Add(Me.gbFinalExamSettings)
        Me.tabFinalExamSettings.Controls.Add(Me.chkFinalExamRequired)
        Me.tabFinalExamSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabFinalExamSettings.Name = "tabFinalExamSettings"
        Me.tabFinalExamSettings.Size = New System.Drawing.Size(745, 688)
        Me.tabFinalExamSettings.TabIndex = 2
        Me.tabFinalExamSettings.Text = "Final Exam Settings"
        Me.tabFinalExamSettings.UseVisualStyleBackColor = true
        '
        'chkCommonExamRoom
        '
        Me.chkCommonExamRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.chkCommonExamRoom.AutoEllipsis = true
        Me.chkCommonExamRoom.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCommonExamRoom.ForeColor = System.Drawing.Color.OrangeRed
        Me.chkCommonExamRoom.Location = New System.Drawing.Point(-529, 13)
        Me.chkCommonExamRoom.Name = "chkCommonExamRoom"
        Me.chkCommonExamRoom.Size = New System.Drawing.Size(148, 24)
        Me.chkCommonExamRoom.TabIndex = 1
        Me.chkCommonExamRoom.Text = "Common Exam Room:"
        Me.chkCommonExamRoom.UseVisualStyleBackColor = true
        Me.chkCommonExamRoom.Visible = false
        '
        'gbFinalExamSettings
        '
        Me.gbFinalExamSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.gbFinalExamSettings.Controls.Add(Me.chkFinalExamRequireCurrentRoom)
        Me.gbFinalExamSettings.Controls.Add(Me.txtFinalExamNotes)
        Me.gbFinalExamSettings.Controls.Add(Me.Label13)
        Me.gbFinalExamSettings.Controls.Add(Me.gbSpecialExamSettings)
        Me.gbFinalExamSettings.Controls.Add(Me.chkSpecialExam)
        Me.gbFinalExamSettings.Controls.Add(Me.btnResetFinalExamRoom)
        Me.gbFinalExamSettings.Controls.Add(Me.txtFinalExamRoomDescription)
        Me.gbFinalExamSettings.Controls.Add(Me.lblFinalExamRoom)
        Me.gbFinalExamSettings.Controls.Add(Me.btnFinalExamSearchRoom)
        Me.gbFinalExamSettings.Controls.Add(Me.Label9)
        Me.gbFinalExamSettings.Controls.Add(Me.numFinalExamLoadFactor)
        Me.gbFinalExamSettings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbFinalExamSettings.Location = New System.Drawing.Point(13, 43)
        Me.gbFinalExamSettings.Name = "gbFinalExamSettings"
        Me.gbFinalExamSettings.Size = New System.Drawing.Size(0, 377)
        Me.gbFinalExamSettings.TabIndex = 2
        Me.gbFinalExamSettings.TabStop = false
        Me.gbFinalExamSettings.Text = "Final Exam Settings"
        '
        'chkFinalExamRequireCurrentRoom
        '
        Me.chkFinalExamRequireCurrentRoom.AutoEllipsis = true
        Me.chkFinalExamRequireCurrentRoom.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFinalExamRequireCurrentRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFinalExamRequireCurrentRoom.Location = New System.Drawing.Point(11, 215)
        Me.chkFinalExamRequireCurrentRoom.Name = "chkFinalExamRequireCurrentRoom"
        Me.chkFinalExamRequireCurrentRoom.Size = New System.Drawing.Size(184, 24)
        Me.chkFinalExamRequireCurrentRoom.TabIndex = 6
        Me.chkFinalExamRequireCurrentRoom.Text = "Require Current Room:"
        Me.chkFinalExamRequireCurrentRoom.UseVisualStyleBackColor = true
        '
        'txtFinalExamNotes
        '
        Me.txtFinalExamNotes.AcceptsReturn = true
        Me.txtFinalExamNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.txtFinalExamNotes.Location = New System.Drawing.Point(181, 247)
        Me.txtFinalExamNotes.Multiline = true
        Me.txtFinalExamNotes.Name = "txtFinalExamNotes"
        Me.txtFinalExamNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtFinalExamNotes.Size = New System.Drawing.Size(0, 124)
        Me.txtFinalExamNotes.TabIndex = 7
        Me.txtFinalExamNotes.Tag = "FinalExamNotes"
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = true
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.HighlightBorder = false
        Me.Label13.Location = New System.Drawing.Point(12, 248)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(110, 17)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "Notes:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbSpecialExamSettings
        '
        Me.gbSpecialExamSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.gbSpecialExamSettings.Controls.Add(Me.calSpecialExamDate)
        Me.gbSpecialExamSettings.Controls.Add(Me.Label10)
        Me.gbSpecialExamSettings.Controls.Add(Me.Label11)
        Me.gbSpecialExamSettings.Controls.Add(Me.timSpecialExamEndTime)
        Me.gbSpecialExamSettings.Controls.Add(Me.timSpecialExamStartTime)
        Me.gbSpecialExamSettings.Controls.Add(Me.Label12)
        Me.gbSpecialExamSettings.Enabled = false
        Me.gbSpecialExamSettings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbSpecialExamSettings.Location = New System.Drawing.Point(12, 49)
        Me.gbSpecialExamSettings.Name = "gbSpecialExamSettings"
        Me.gbSpecialExamSettings.Size = New System.Drawing.Size(0, 108)
        Me.gbSpecialExamSettings.TabIndex = 1
        Me.gbSpecialExamSettings.TabStop = false
        Me.gbSpecialExamSettings.Text = "Special/Common Exam Settings"
        '
        'calSpecialExamDate
        '
        Me.calSpecialExamDate.BackColor = System.Drawing.SystemColors.Control
        Me.calSpecialExamDate.BuildingID = 0
        Me.calSpecialExamDate.DateFormat = Nothing
        Me.calSpecialExamDate.DateSelected = New Date(0L)
        Me.calSpecialExamDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.calSpecialExamDate.Location = New System.Drawing.Point(169, 27)
        Me.calSpecialExamDate.Name = "calSpecialExamDate"
        Me.calSpecialExamDate.Size = New System.Drawing.Size(97, 20)
        Me.calSpecialExamDate.TabIndex = 0
        Me.calSpecialExamDate.Tag = "SpecialExamDate"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = true
        Me.Label10.AutoSize = true
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.HighlightBorder = false
        Me.Label10.Location = New System.Drawing.Point(20, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Date:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = true
        Me.Label11.AutoSize = true
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.HighlightBorder = false
        Me.Label11.Location = New System.Drawing.Point(20, 81)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "End Time:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timSpecialExamEndTime
        '
        Me.timSpecialExamEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timSpecialExamEndTime.DefaultTime = New Date(0L)
        Me.timSpecialExamEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.BlankTime
        Me.timSpecialExamEndTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.timSpecialExamEndTime.Location = New System.Drawing.Point(169, 79)
        Me.timSpecialExamEndTime.LockTimeSelection = false
        Me.timSpecialExamEndTime.Name = "timSpecialExamEndTime"
        Me.timSpecialExamEndTime.Size = New System.Drawing.Size(97, 20)
        Me.timSpecialExamEndTime.TabIndex = 2
        Me.timSpecialExamEndTime.Tag = "SpecialExamEndTime"
        Me.timSpecialExamEndTime.TimeFormat = "h:mm tt"
        Me.timSpecialExamEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.ThirtyMinuteInterval
        Me.timSpecialExamEndTime.TimeSelected = New Date(0L)
        '
        'timSpecialExamStartTime
        '
        Me.timSpecialExamStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timSpecialExamStartTime.DefaultTime = New Date(0L)
        Me.timSpecialExamStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.BlankTime
        Me.timSpecialExamStartTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.timSpecialExamStartTime.Location = New System.Drawing.Point(169, 53)
        Me.timSpecialExamStartTime.LockTimeSelection = false
        Me.timSpecialExamStartTime.Name = "timSpecialExamStartTime"
        Me.timSpecialExamStartTime.Size = New System.Drawing.Size(97, 20)
        Me.timSpecialExamStartTime.TabIndex = 1
        Me.timSpecialExamStartTime.Tag = "SpecialExamStartTime"
        Me.timSpecialExamStartTime.TimeFormat = "h:mm tt"
        Me.timSpecialExamStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.ThirtyMinuteInterval
        Me.timSpecialExamStartTime.TimeSelected = New Date(0L)
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = true
        Me.Label12.AutoSize = true
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.HighlightBorder = false
        Me.Label12.Location = New System.Drawing.Point(20, 53)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Start Time:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSpecialExam
        '
        Me.chkSpecialExam.AutoEllipsis = true
        Me.chkSpecialExam.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSpecialExam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSpecialExam.Location = New System.Drawing.Point(11, 19)
        Me.chkSpecialExam.Name = "chkSpecialExam"
        Me.chkSpecialExam.Size = New System.Drawing.Size(184, 24)
        Me.chkSpecialExam.TabIndex = 0
        Me.chkSpecialExam.Text = "Special/Common Exam:"
        Me.chkSpecialExam.UseVisualStyleBackColor = true
        '
        'btnResetFinalExamRoom
        '
        Me.btnResetFinalExamRoom.AutoEllipsis = true
        Me.btnResetFinalExamRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnResetFinalExamRoom.Location = New System.Drawing.Point(538, 188)
        Me.btnResetFinalExamRoom.Name = "btnResetFinalExamRoom"
        Me.btnResetFinalExamRoom.Size = New System.Drawing.Size(50, 22)
        Me.btnResetFinalExamRoom.TabIndex = 5
        Me.btnResetFinalExamRoom.Text = "&Reset"
        Me.btnResetFinalExamRoom.UseVisualStyleBackColor = true
        '
        'txtFinalExamRoomDescription
        '
        Me.txtFinalExamRoomDescription.Location = New System.Drawing.Point(181, 189)
        Me.txtFinalExamRoomDescription.Name = "txtFinalExamRoomDescription"
        Me.txtFinalExamRoomDescription.ReadOnly = true
        Me.txtFinalExamRoomDescription.Size = New System.Drawing.Size(321, 20)
        Me.txtFinalExamRoomDescription.TabIndex = 3
        '
        'lblFinalExamRoom
        '
        Me.lblFinalExamRoom.AutoEllipsis = true
        Me.lblFinalExamRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFinalExamRoom.HighlightBorder = false
        Me.lblFinalExamRoom.Location = New System.Drawing.Point(12, 189)
        Me.lblFinalExamRoom.Name = "lblFinalExamRoom"
        Me.lblFinalExamRoom.Size = New System.Drawing.Size(163, 20)
        Me.lblFinalExamRoom.TabIndex = 25
        Me.lblFinalExamRoom.Text = "Room Required:"
        Me.lblFinalExamRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFinalExamSearchRoom
        '
        Me.btnFinalExamSearchRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFinalExamSearchRoom.Image = CType(resources.GetObject("btnFinalExamSearchRoom.Image"),System.Drawing.Image)
        Me.btnFinalExamSearchRoom.Location = New System.Drawing.Point(508, 188)
        Me.btnFinalExamSearchRoom.Name = "btnFinalExamSearchRoom"
        Me.btnFinalExamSearchRoom.Size = New System.Drawing.Size(24, 22)
        Me.btnFinalExamSearchRoom.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = true
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.HighlightBorder = false
        Me.Label9.Location = New System.Drawing.Point(12, 164)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 17)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Seat Fill Percentage:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numFinalExamLoadFactor
        '
        Me.numFinalExamLoadFactor.DecimalPlaces = 0
        Me.numFinalExamLoadFactor.DefaultValue = 1R
        Me.numFinalExamLoadFactor.Location = New System.Drawing.Point(181, 163)
        Me.numFinalExamLoadFactor.MaximumValue = 100R
        Me.numFinalExamLoadFactor.MinimumValue = 0R
        Me.numFinalExamLoadFactor.Name = "numFinalExamLoadFactor"
        Me.numFinalExamLoadFactor.Nullable = false
        Me.numFinalExamLoadFactor.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.PercentageNumber
        Me.numFinalExamLoadFactor.Size = New System.Drawing.Size(70, 20)
        Me.numFinalExamLoadFactor.TabIndex = 2
        Me.numFinalExamLoadFactor.Text = "100"
        Me.numFinalExamLoadFactor.Value = 1R
        '
        'chkFinalExamRequired
        '
        Me.chkFinalExamRequired.AutoEllipsis = true
        Me.chkFinalExamRequired.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFinalExamRequired.Location = New System.Drawing.Point(13, 13)
        Me.chkFinalExamRequired.Name = "chkFinalExamRequired"
        Me.chkFinalExamRequired.Size = New System.Drawing.Size(195, 24)
        Me.chkFinalExamRequired.TabIndex = 0
        Me.chkFinalExamRequired.Text = "Final Exam Required:"
        Me.chkFinalExamRequired.UseVisualStyleBackColor = true
        '
        'object_231b7d51_14bf_4cc3_82e8_8e91ad34b479
        '
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479.DisplayMember = "Description"
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479.DropDownWidth = 121
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479.InitialValueIsNothing = false
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479.Location = New System.Drawing.Point(0, 0)
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479.Name = "object_231b7d51_14bf_4cc3_82e8_8e91ad34b479"
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479.PreventDropDown = true
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479.SelectNothingFlag = false
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479.Size = New System.Drawing.Size(226, 21)
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479.TabIndex = 0
        Me.object_231b7d51_14bf_4cc3_82e8_8e91ad34b479.ValueMember = "ID"
        '
        'ComboBox1
        '
        Me.ComboBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.ComboBox1.DisplayMember = "Description"
        Me.ComboBox1.DropDownWidth = 121
        Me.ComboBox1.InitialValueIsNothing = false
        Me.ComboBox1.Location = New System.Drawing.Point(0, 0)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.PreventDropDown = true
        Me.ComboBox1.SelectNothingFlag = false
        Me.ComboBox1.Size = New System.Drawing.Size(226, 21)
        Me.ComboBox1.TabIndex = 0
        Me.ComboBox1.ValueMember = "ID"
        '
        'frmCourseDatesEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.ClientSize = New System.Drawing.Size(769, 756)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(785, 795)
        Me.Name = "frmCourseDatesEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, true)
        Me.Text = "Course Dates"
        Me.tabItem.ResumeLayout(false)
        Me.tabDescription.ResumeLayout(false)
        Me.splCoursePreferences.Panel1.ResumeLayout(false)
        Me.splCoursePreferences.Panel2.ResumeLayout(false)
        CType(Me.splCoursePreferences,System.ComponentModel.ISupportInitialize).EndInit
        Me.splCoursePreferences.ResumeLayout(false)
        Me.pnlPreferences.ResumeLayout(false)
        Me.pnlPreferences.PerformLayout
        Me.pnlRoom3.ResumeLayout(false)
        Me.pnlRoom2.ResumeLayout(false)
        Me.pnlBuilding.ResumeLayout(false)
        Me.gbBuildings.ResumeLayout(false)
        Me.pnlFeatures.ResumeLayout(false)
        Me.pnlFeatures.PerformLayout
        CType(Me.dgvFeatures,System.ComponentModel.ISupportInitialize).EndInit
        Me.pnlRoom.ResumeLayout(false)
        Me.pnlRoomType.ResumeLayout(false)
        Me.gbCrossListDates.ResumeLayout(false)
        CType(Me.dgvCrossListDates,System.ComponentModel.ISupportInitialize).EndInit
        Me.Panel1.ResumeLayout(false)
        Me.Panel1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.gbRoomSettings.ResumeLayout(false)
        Me.gbRoomSettings.PerformLayout
        Me.pnlDescription.ResumeLayout(false)
        Me.pnlDescription.PerformLayout
        Me.Panel2.ResumeLayout(false)
        Me.tabFinalExamSettings.ResumeLayout(false)
        Me.gbFinalExamSettings.ResumeLayout(false)
        Me.gbFinalExamSettings.PerformLayout
        Me.gbSpecialExamSettings.ResumeLayout(false)
        Me.gbSpecialExamSettings.PerformLayout
        Me.ResumeLayout(false)

End Sub
End Class
