<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUnitEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUnitEdit))
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.gbBuildingPreferences = New System.Windows.Forms.GroupBox()
        Me.lblBuilding3 = New TELLERA.Common.Controls.Label()
        Me.cboBuilding3 = New TELLERA.Common.Controls.BuildingComboBox()
        Me.lblBuilding2 = New TELLERA.Common.Controls.Label()
        Me.cboBuilding2 = New TELLERA.Common.Controls.BuildingComboBox()
        Me.chkBuildingRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblBuilding1 = New TELLERA.Common.Controls.Label()
        Me.cboBuilding1 = New TELLERA.Common.Controls.BuildingComboBox()
        Me.gbVirtual = New System.Windows.Forms.GroupBox()
        Me.cboWebTemplate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblWebTemplate = New TELLERA.Common.Controls.Label()
        Me.btnResetWebUser = New TELLERA.Common.Controls.Button()
        Me.btnSearchWebUser = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtWebUser = New System.Windows.Forms.TextBox()
        Me.lblWebUser = New TELLERA.Common.Controls.Label()
        Me.btnReset = New TELLERA.Common.Controls.Button()
        Me.lblDomain = New TELLERA.Common.Controls.Label()
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.cboGroup = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.txtUnitDescription = New System.Windows.Forms.TextBox()
        Me.txtUnitCode = New System.Windows.Forms.TextBox()
        Me.lblUnit = New TELLERA.Common.Controls.Label()
        Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblUnitCode = New TELLERA.Common.Controls.Label()
        Me.tabRooms = New System.Windows.Forms.TabPage()
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker()
        Me.tabSubjects = New System.Windows.Forms.TabPage()
        Me.pikSubjects = New TELLERA.Common.Controls.Picker()
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5 = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbBuildingPreferences.SuspendLayout()
        Me.gbVirtual.SuspendLayout()
        Me.tabRooms.SuspendLayout()
        Me.tabSubjects.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabRooms)
        Me.tabItem.Controls.Add(Me.tabSubjects)
        Me.tabItem.Size = New System.Drawing.Size(754, 432)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(687, 448)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(604, 448)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 448)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(532, 448)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.gbBuildingPreferences)
        Me.tabDescription.Controls.Add(Me.gbVirtual)
        Me.tabDescription.Controls.Add(Me.btnReset)
        Me.tabDescription.Controls.Add(Me.lblDomain)
        Me.tabDescription.Controls.Add(Me.cboDomain)
        Me.tabDescription.Controls.Add(Me.lblGroup)
        Me.tabDescription.Controls.Add(Me.txtGroup)
        Me.tabDescription.Controls.Add(Me.btnGroupSearch)
        Me.tabDescription.Controls.Add(Me.cboGroup)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.txtUnitDescription)
        Me.tabDescription.Controls.Add(Me.txtUnitCode)
        Me.tabDescription.Controls.Add(Me.lblUnit)
        Me.tabDescription.Controls.Add(Me.cboEventType)
        Me.tabDescription.Controls.Add(Me.lblUnitCode)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(746, 406)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "TELLERA Campus Unit"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'gbBuildingPreferences
        '
        Me.gbBuildingPreferences.Controls.Add(Me.lblBuilding3)
        Me.gbBuildingPreferences.Controls.Add(Me.cboBuilding3)
        Me.gbBuildingPreferences.Controls.Add(Me.lblBuilding2)
        Me.gbBuildingPreferences.Controls.Add(Me.cboBuilding2)
        Me.gbBuildingPreferences.Controls.Add(Me.chkBuildingRequired)
        Me.gbBuildingPreferences.Controls.Add(Me.lblBuilding1)
        Me.gbBuildingPreferences.Controls.Add(Me.cboBuilding1)
        Me.gbBuildingPreferences.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbBuildingPreferences.Location = New System.Drawing.Point(3, 154)
        Me.gbBuildingPreferences.Name = "gbBuildingPreferences"
        Me.gbBuildingPreferences.Size = New System.Drawing.Size(740, 132)
        Me.gbBuildingPreferences.TabIndex = 8
        Me.gbBuildingPreferences.TabStop = False
        Me.gbBuildingPreferences.Text = "Building Preferences"
        '
        'lblBuilding3
        '
        Me.lblBuilding3.AutoEllipsis = True
        Me.lblBuilding3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBuilding3.HighlightBorder = False
        Me.lblBuilding3.Location = New System.Drawing.Point(10, 100)
        Me.lblBuilding3.Name = "lblBuilding3"
        Me.lblBuilding3.Size = New System.Drawing.Size(167, 18)
        Me.lblBuilding3.TabIndex = 116
        Me.lblBuilding3.Text = "Building 3:"
        Me.lblBuilding3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBuilding3
        '
        Me.cboBuilding3.Areas = Nothing
        Me.cboBuilding3.Buildings = Nothing
        Me.cboBuilding3.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Building
        Me.cboBuilding3.CheckBoxes = False
        Me.cboBuilding3.DataSource = Nothing
        Me.cboBuilding3.DisplayMember = "Description"
        Me.cboBuilding3.DroppedDown = False
        Me.cboBuilding3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBuilding3.HideLabels = True
        Me.cboBuilding3.Location = New System.Drawing.Point(183, 99)
        Me.cboBuilding3.Name = "cboBuilding3"
        Me.cboBuilding3.SelectedBuildings = CType(resources.GetObject("cboBuilding3.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding3.SelectedIndex = -1
        Me.cboBuilding3.SelectedItem = Nothing
        Me.cboBuilding3.SelectedValue = -9999
        Me.cboBuilding3.Size = New System.Drawing.Size(196, 21)
        Me.cboBuilding3.TabIndex = 3
        Me.cboBuilding3.ValueMember = "ID"
        Me.cboBuilding3.Views = Nothing
        '
        'lblBuilding2
        '
        Me.lblBuilding2.AutoEllipsis = True
        Me.lblBuilding2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBuilding2.HighlightBorder = False
        Me.lblBuilding2.Location = New System.Drawing.Point(10, 73)
        Me.lblBuilding2.Name = "lblBuilding2"
        Me.lblBuilding2.Size = New System.Drawing.Size(167, 18)
        Me.lblBuilding2.TabIndex = 114
        Me.lblBuilding2.Text = "Building 2:"
        Me.lblBuilding2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBuilding2
        '
        Me.cboBuilding2.Areas = Nothing
        Me.cboBuilding2.Buildings = Nothing
        Me.cboBuilding2.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Building
        Me.cboBuilding2.CheckBoxes = False
        Me.cboBuilding2.DataSource = Nothing
        Me.cboBuilding2.DisplayMember = "Description"
        Me.cboBuilding2.DroppedDown = False
        Me.cboBuilding2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBuilding2.HideLabels = True
        Me.cboBuilding2.Location = New System.Drawing.Point(183, 72)
        Me.cboBuilding2.Name = "cboBuilding2"
        Me.cboBuilding2.SelectedBuildings = CType(resources.GetObject("cboBuilding2.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding2.SelectedIndex = -1
        Me.cboBuilding2.SelectedItem = Nothing
        Me.cboBuilding2.SelectedValue = -9999
        Me.cboBuilding2.Size = New System.Drawing.Size(196, 21)
        Me.cboBuilding2.TabIndex = 2
        Me.cboBuilding2.ValueMember = "ID"
        Me.cboBuilding2.Views = Nothing
        '
        'chkBuildingRequired
        '
        Me.chkBuildingRequired.AutoEllipsis = True
        Me.chkBuildingRequired.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBuildingRequired.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBuildingRequired.Location = New System.Drawing.Point(9, 21)
        Me.chkBuildingRequired.Name = "chkBuildingRequired"
        Me.chkBuildingRequired.Size = New System.Drawing.Size(188, 17)
        Me.chkBuildingRequired.TabIndex = 0
        Me.chkBuildingRequired.Text = "Required"
        Me.chkBuildingRequired.UseVisualStyleBackColor = True
        '
        'lblBuilding1
        '
        Me.lblBuilding1.AutoEllipsis = True
        Me.lblBuilding1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBuilding1.HighlightBorder = False
        Me.lblBuilding1.Location = New System.Drawing.Point(10, 46)
        Me.lblBuilding1.Name = "lblBuilding1"
        Me.lblBuilding1.Size = New System.Drawing.Size(167, 18)
        Me.lblBuilding1.TabIndex = 111
        Me.lblBuilding1.Text = "Building 1:"
        Me.lblBuilding1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBuilding1
        '
        Me.cboBuilding1.Areas = Nothing
        Me.cboBuilding1.Buildings = Nothing
        Me.cboBuilding1.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Building
        Me.cboBuilding1.CheckBoxes = False
        Me.cboBuilding1.DataSource = Nothing
        Me.cboBuilding1.DisplayMember = "Description"
        Me.cboBuilding1.DroppedDown = False
        Me.cboBuilding1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboBuilding1.HideLabels = True
        Me.cboBuilding1.Location = New System.Drawing.Point(183, 45)
        Me.cboBuilding1.Name = "cboBuilding1"
        Me.cboBuilding1.SelectedBuildings = CType(resources.GetObject("cboBuilding1.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding1.SelectedIndex = -1
        Me.cboBuilding1.SelectedItem = Nothing
        Me.cboBuilding1.SelectedValue = -9999
        Me.cboBuilding1.Size = New System.Drawing.Size(196, 21)
        Me.cboBuilding1.TabIndex = 1
        Me.cboBuilding1.ValueMember = "ID"
        Me.cboBuilding1.Views = Nothing
        '
        'gbVirtual
        '
        Me.gbVirtual.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbVirtual.Controls.Add(Me.cboWebTemplate)
        Me.gbVirtual.Controls.Add(Me.lblWebTemplate)
        Me.gbVirtual.Controls.Add(Me.btnResetWebUser)
        Me.gbVirtual.Controls.Add(Me.btnSearchWebUser)
        Me.gbVirtual.Controls.Add(Me.txtWebUser)
        Me.gbVirtual.Controls.Add(Me.lblWebUser)
        Me.gbVirtual.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbVirtual.Location = New System.Drawing.Point(3, 297)
        Me.gbVirtual.Name = "gbVirtual"
        Me.gbVirtual.Size = New System.Drawing.Size(740, 79)
        Me.gbVirtual.TabIndex = 9
        Me.gbVirtual.TabStop = False
        Me.gbVirtual.Text = "Everyday User Applications"
        '
        'cboWebTemplate
        '
        Me.cboWebTemplate.DisplayMember = "Description"
        Me.cboWebTemplate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboWebTemplate.InitialValueIsNothing = False
        Me.cboWebTemplate.Location = New System.Drawing.Point(183, 45)
        Me.cboWebTemplate.Name = "cboWebTemplate"
        Me.cboWebTemplate.PreventDropDown = False
        Me.cboWebTemplate.SelectNothingFlag = False
        Me.cboWebTemplate.Size = New System.Drawing.Size(196, 21)
        Me.cboWebTemplate.TabIndex = 3
        Me.cboWebTemplate.Tag = "WebTemplateID"
        Me.cboWebTemplate.ValueMember = "ID"
        '
        'lblWebTemplate
        '
        Me.lblWebTemplate.AutoEllipsis = True
        Me.lblWebTemplate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWebTemplate.HighlightBorder = False
        Me.lblWebTemplate.Location = New System.Drawing.Point(15, 44)
        Me.lblWebTemplate.Name = "lblWebTemplate"
        Me.lblWebTemplate.Size = New System.Drawing.Size(95, 20)
        Me.lblWebTemplate.TabIndex = 122
        Me.lblWebTemplate.Text = "Process Template:"
        Me.lblWebTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnResetWebUser
        '
        Me.btnResetWebUser.AutoEllipsis = True
        Me.btnResetWebUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnResetWebUser.Location = New System.Drawing.Point(413, 17)
        Me.btnResetWebUser.Name = "btnResetWebUser"
        Me.btnResetWebUser.Size = New System.Drawing.Size(48, 22)
        Me.btnResetWebUser.TabIndex = 2
        Me.btnResetWebUser.Text = "&Reset"
        '
        'btnSearchWebUser
        '
        Me.btnSearchWebUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnSearchWebUser.Image = CType(resources.GetObject("btnSearchWebUser.Image"), System.Drawing.Image)
        Me.btnSearchWebUser.Location = New System.Drawing.Point(383, 17)
        Me.btnSearchWebUser.Name = "btnSearchWebUser"
        Me.btnSearchWebUser.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchWebUser.TabIndex = 1
        '
        'txtWebUser
        '
        Me.txtWebUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtWebUser.Location = New System.Drawing.Point(183, 19)
        Me.txtWebUser.Name = "txtWebUser"
        Me.txtWebUser.ReadOnly = True
        Me.txtWebUser.Size = New System.Drawing.Size(196, 20)
        Me.txtWebUser.TabIndex = 0
        Me.txtWebUser.Tag = ""
        '
        'lblWebUser
        '
        Me.lblWebUser.AutoEllipsis = True
        Me.lblWebUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWebUser.HighlightBorder = False
        Me.lblWebUser.Location = New System.Drawing.Point(15, 19)
        Me.lblWebUser.Name = "lblWebUser"
        Me.lblWebUser.Size = New System.Drawing.Size(108, 20)
        Me.lblWebUser.TabIndex = 120
        Me.lblWebUser.Text = "Everyday User:"
        Me.lblWebUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReset
        '
        Me.btnReset.AutoEllipsis = True
        Me.btnReset.Location = New System.Drawing.Point(416, 118)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(51, 22)
        Me.btnReset.TabIndex = 7
        Me.btnReset.Text = "&Reset"
        Me.btnReset.UseVisualStyleBackColor = True
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(13, 64)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(167, 18)
        Me.lblDomain.TabIndex = 108
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomain
        '
        Me.cboDomain.DisplayMember = "Description"
        Me.cboDomain.FormattingEnabled = True
        Me.cboDomain.InitialValueIsNothing = False
        Me.cboDomain.Location = New System.Drawing.Point(186, 64)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(196, 21)
        Me.cboDomain.TabIndex = 2
        Me.cboDomain.Tag = "DomainID"
        Me.cboDomain.ValueMember = "ID"
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(13, 118)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(171, 20)
        Me.lblGroup.TabIndex = 106
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(186, 118)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(196, 20)
        Me.txtGroup.TabIndex = 5
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        Me.btnGroupSearch.Location = New System.Drawing.Point(386, 117)
        Me.btnGroupSearch.Name = "btnGroupSearch"
        Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnGroupSearch.TabIndex = 6
        '
        'cboGroup
        '
        Me.cboGroup.DisplayMember = "Description"
        Me.cboGroup.InitialValueIsNothing = False
        Me.cboGroup.Location = New System.Drawing.Point(186, 118)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.PreventDropDown = False
        Me.cboGroup.SelectNothingFlag = False
        Me.cboGroup.Size = New System.Drawing.Size(196, 21)
        Me.cboGroup.TabIndex = 5
        Me.cboGroup.Tag = "GroupID"
        Me.cboGroup.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(13, 94)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Event Type:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUnitDescription
        '
        Me.txtUnitDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnitDescription.Location = New System.Drawing.Point(186, 38)
        Me.txtUnitDescription.Name = "txtUnitDescription"
        Me.txtUnitDescription.ReadOnly = True
        Me.txtUnitDescription.Size = New System.Drawing.Size(548, 20)
        Me.txtUnitDescription.TabIndex = 1
        Me.txtUnitDescription.Tag = "UnitDescription"
        '
        'txtUnitCode
        '
        Me.txtUnitCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtUnitCode.Location = New System.Drawing.Point(186, 12)
        Me.txtUnitCode.Name = "txtUnitCode"
        Me.txtUnitCode.ReadOnly = True
        Me.txtUnitCode.Size = New System.Drawing.Size(548, 20)
        Me.txtUnitCode.TabIndex = 0
        Me.txtUnitCode.Tag = "UnitCode"
        '
        'lblUnit
        '
        Me.lblUnit.AutoEllipsis = True
        Me.lblUnit.HighlightBorder = False
        Me.lblUnit.Location = New System.Drawing.Point(13, 41)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(167, 13)
        Me.lblUnit.TabIndex = 2
        Me.lblUnit.Text = "Unit:"
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEventType
        '
        Me.cboEventType.DisplayMember = "Description"
        Me.cboEventType.FormattingEnabled = True
        Me.cboEventType.InitialValueIsNothing = False
        Me.cboEventType.Location = New System.Drawing.Point(186, 91)
        Me.cboEventType.Name = "cboEventType"
        Me.cboEventType.PreventDropDown = False
        Me.cboEventType.SelectNothingFlag = False
        Me.cboEventType.Size = New System.Drawing.Size(196, 21)
        Me.cboEventType.TabIndex = 4
        Me.cboEventType.Tag = "EventTypeID"
        Me.cboEventType.ValueMember = "ID"
        '
        'lblUnitCode
        '
        Me.lblUnitCode.AutoEllipsis = True
        Me.lblUnitCode.HighlightBorder = False
        Me.lblUnitCode.Location = New System.Drawing.Point(13, 15)
        Me.lblUnitCode.Name = "lblUnitCode"
        Me.lblUnitCode.Size = New System.Drawing.Size(167, 13)
        Me.lblUnitCode.TabIndex = 0
        Me.lblUnitCode.Text = "Unit Code:"
        Me.lblUnitCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabRooms
        '
        Me.tabRooms.Controls.Add(Me.rpRooms)
        Me.tabRooms.Location = New System.Drawing.Point(4, 22)
        Me.tabRooms.Name = "tabRooms"
        Me.tabRooms.Size = New System.Drawing.Size(746, 406)
        Me.tabRooms.TabIndex = 2
        Me.tabRooms.Text = "Rooms"
        Me.tabRooms.UseVisualStyleBackColor = True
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
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.AcademicUnit
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = True
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = False
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(746, 406)
        Me.rpRooms.TabIndex = 0
        '
        'tabSubjects
        '
        Me.tabSubjects.Controls.Add(Me.pikSubjects)
        Me.tabSubjects.Location = New System.Drawing.Point(4, 22)
        Me.tabSubjects.Name = "tabSubjects"
        Me.tabSubjects.Size = New System.Drawing.Size(746, 406)
        Me.tabSubjects.TabIndex = 7
        Me.tabSubjects.Text = "Subjects"
        '
        'pikSubjects
        '
        Me.pikSubjects.AllowAddAll = True
        Me.pikSubjects.AllowRemoveAll = True
        Me.pikSubjects.AvailableColumnsVisible = 8
        Me.pikSubjects.AvailableIDColumn = -9999
        Me.pikSubjects.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikSubjects.FilterAddAll = "Selected <> 2"
        Me.pikSubjects.FilterAvailable = "Selected = 0"
        Me.pikSubjects.FilterPreselected = "Selected = 2"
        Me.pikSubjects.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0"
        Me.pikSubjects.FilterPreSelectedSelected = "Selected <> 0"
        Me.pikSubjects.FilterRemoveAll = "Selected <> 2"
        Me.pikSubjects.FilterSelected = "Selected = 1"
        Me.pikSubjects.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikSubjects.Items = Nothing
        Me.pikSubjects.Location = New System.Drawing.Point(0, 0)
        Me.pikSubjects.LockSelection = False
        Me.pikSubjects.Name = "pikSubjects"
        Me.pikSubjects.NonNumericIDColumn = False
        Me.pikSubjects.PreSelectedHeaderText = Nothing
        Me.pikSubjects.PreSelectedItemsSelectable = False
        Me.pikSubjects.PreSelectedItemsUnselectableOnly = False
        Me.pikSubjects.RoomFeatures = False
        Me.pikSubjects.SelectedColumnsVisible = 8
        Me.pikSubjects.SelectedHeaderText = "Selected"
        Me.pikSubjects.SelectedIDColumn = -9999
        Me.pikSubjects.SequenceSelectedItems = False
        Me.pikSubjects.ShowInactive = False
        Me.pikSubjects.Size = New System.Drawing.Size(746, 406)
        Me.pikSubjects.TabIndex = 0
        '
        'cboBuilding
        '
        Me.cboBuilding.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DropDownWidth = 121
        Me.cboBuilding.InitialValueIsNothing = False
        Me.cboBuilding.Location = New System.Drawing.Point(0, 0)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = True
        Me.cboBuilding.SelectNothingFlag = False
        Me.cboBuilding.Size = New System.Drawing.Size(242, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        '
        'Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5
        '
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5.DisplayMember = "Description"
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5.DropDownWidth = 121
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5.InitialValueIsNothing = False
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5.Location = New System.Drawing.Point(0, 0)
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5.Name = "object_54f3d4c7_44d2_424e_bb62_6189c11c17c5"
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5.PreventDropDown = True
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5.SelectNothingFlag = False
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5.Size = New System.Drawing.Size(242, 21)
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5.TabIndex = 0
        Me.Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5.ValueMember = "ID"
        '
        'frmUnitEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(770, 474)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(786, 513)
        Me.Name = "frmUnitEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "TELLERA Campus Unit"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbBuildingPreferences.ResumeLayout(False)
        Me.gbVirtual.ResumeLayout(False)
        Me.gbVirtual.PerformLayout()
        Me.tabRooms.ResumeLayout(False)
        Me.tabSubjects.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents cboEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblUnitCode As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtUnitDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtUnitCode As System.Windows.Forms.TextBox
    Friend WithEvents lblUnit As TELLERA.Common.Controls.Label
    Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents btnGroupSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents cboGroup As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents tabRooms As System.Windows.Forms.TabPage
    Friend WithEvents rpRooms As TELLERA.Common.Controls.RoomPicker
    Friend WithEvents tabSubjects As System.Windows.Forms.TabPage
    Friend WithEvents pikSubjects As TELLERA.Common.Controls.Picker
    Friend WithEvents btnReset As TELLERA.Common.Controls.Button
    Friend WithEvents gbVirtual As System.Windows.Forms.GroupBox
    Friend WithEvents cboWebTemplate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblWebTemplate As TELLERA.Common.Controls.Label
    Friend WithEvents btnResetWebUser As TELLERA.Common.Controls.Button
    Friend WithEvents btnSearchWebUser As TELLERA.Common.Controls.SearchButton
    Friend WithEvents txtWebUser As System.Windows.Forms.TextBox
    Friend WithEvents lblWebUser As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuilding1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding1 As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents chkBuildingRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbBuildingPreferences As System.Windows.Forms.GroupBox
    Friend WithEvents lblBuilding3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding3 As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents Object_54f3d4c7_44d2_424e_bb62_6189c11c17c5 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding2 As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
End Class
