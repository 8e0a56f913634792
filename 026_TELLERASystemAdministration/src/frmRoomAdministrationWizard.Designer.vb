Partial Class frmRoomAdministrationWizard
    Inherits Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRoomAdministrationWizard))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.btnNext = New TELLERA.Common.Controls.Button()
        Me.btnPrevious = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.pnlRooms = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoRemove = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoAdd = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.calDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button()
        Me.btnSelectAll = New TELLERA.Common.Controls.Button()
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.dgvRooms = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblFilter = New TELLERA.Common.Controls.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoomType = New TELLERA.Common.Controls.Label()
        Me.cboClassification = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoomClassification = New TELLERA.Common.Controls.Label()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.pnlWebTemplates = New System.Windows.Forms.Panel()
        Me.pikWebTemplates = New TELLERA.Common.Controls.Picker()
        Me.gbWebTemplates = New System.Windows.Forms.GroupBox()
        Me.rdoWebTemplatesAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoWebTemplateKeepExisting = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoWebTemplateOverwrite = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlNotificationRules = New System.Windows.Forms.Panel()
        Me.pikNotificationRules = New TELLERA.Common.Controls.Picker()
        Me.gbNotificationRules = New System.Windows.Forms.GroupBox()
        Me.rdoNotificationRulesAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoNotificationRulesKeepExisting = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlViews = New System.Windows.Forms.Panel()
        Me.pikViews = New TELLERA.Common.Controls.Picker()
        Me.gbViews = New System.Windows.Forms.GroupBox()
        Me.rdoViewsAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoViewsKeepExisting = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlGroupNotificationRules = New System.Windows.Forms.Panel()
        Me.pikGroupNotificationRules = New TELLERA.Common.Controls.Picker()
        Me.gbGroupNotificationRules = New System.Windows.Forms.GroupBox()
        Me.rdoGroupNotificationRulesAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoGroupNotificationRulesKeepExisting = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlKioskProfiles = New System.Windows.Forms.Panel()
        Me.pikKioskProfiles = New TELLERA.Common.Controls.Picker()
        Me.gbKioskProfiles = New System.Windows.Forms.GroupBox()
        Me.rdoKioskProfilesAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoKioskProfilesKeepExisting = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlUsers = New System.Windows.Forms.Panel()
        Me.pikUsers = New TELLERA.Common.Controls.Picker()
        Me.gbUsers = New System.Windows.Forms.GroupBox()
        Me.rdoUsersAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoUsersKeepExisting = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoUsersOverwrite = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlUserTemplates = New System.Windows.Forms.Panel()
        Me.pikUserTemplates = New TELLERA.Common.Controls.Picker()
        Me.gbUserTemplates = New System.Windows.Forms.GroupBox()
        Me.rdoUserTemplatesAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoUserTemplatesKeepExisting = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoUserTemplatesOverwrite = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlNoShowNotificationRules = New System.Windows.Forms.Panel()
        Me.pikNoShowNotificationRules = New TELLERA.Common.Controls.Picker()
        Me.gbNoShowNotificationRules = New System.Windows.Forms.GroupBox()
        Me.rdoNoShowNotificationRulesAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoNoShowNotificationRulesKeepExisting = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlDomains = New System.Windows.Forms.Panel()
        Me.pikDomains = New TELLERA.Common.Controls.Picker()
        Me.gbDomains = New System.Windows.Forms.GroupBox()
        Me.rdoDomainsAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoDomainsKeepExisting = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlAcademicUnits = New System.Windows.Forms.Panel()
        Me.pikAcademicUnits = New TELLERA.Common.Controls.Picker()
        Me.gbAcademicUnits = New System.Windows.Forms.GroupBox()
        Me.rdoAcademicUnitsAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoAcademicUnitsKeepExisting = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlNoShowNotificationRulesBookings = New System.Windows.Forms.Panel()
        Me.pikNoShowNotificationRulesBookings = New TELLERA.Common.Controls.Picker()
        Me.gbNoShowNotificationRulesBookings = New System.Windows.Forms.GroupBox()
        Me.rdoNoShowNotificationRulesBookingsAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoNoShowNotificationRulesBookingsKeepExisting = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlRooms.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWebTemplates.SuspendLayout()
        Me.gbWebTemplates.SuspendLayout()
        Me.pnlNotificationRules.SuspendLayout()
        Me.gbNotificationRules.SuspendLayout()
        Me.pnlViews.SuspendLayout()
        Me.gbViews.SuspendLayout()
        Me.pnlGroupNotificationRules.SuspendLayout()
        Me.gbGroupNotificationRules.SuspendLayout()
        Me.pnlKioskProfiles.SuspendLayout()
        Me.gbKioskProfiles.SuspendLayout()
        Me.pnlUsers.SuspendLayout()
        Me.gbUsers.SuspendLayout()
        Me.pnlUserTemplates.SuspendLayout()
        Me.gbUserTemplates.SuspendLayout()
        Me.pnlNoShowNotificationRules.SuspendLayout()
        Me.gbNoShowNotificationRules.SuspendLayout()
        Me.pnlDomains.SuspendLayout()
        Me.gbDomains.SuspendLayout()
        Me.pnlAcademicUnits.SuspendLayout()
        Me.gbAcademicUnits.SuspendLayout()
        Me.pnlNoShowNotificationRulesBookings.SuspendLayout()
        Me.gbNoShowNotificationRulesBookings.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(3, 442)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Location = New System.Drawing.Point(754, 442)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "&Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(673, 442)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 3
        Me.btnPrevious.Text = "< &Prev"
        Me.btnPrevious.UseVisualStyleBackColor = True
        Me.btnPrevious.Visible = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 436)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(826, 2)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRooms
        '
        Me.pnlRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRooms.Controls.Add(Me.GroupBox1)
        Me.pnlRooms.Controls.Add(Me.btnUnselectAll)
        Me.pnlRooms.Controls.Add(Me.btnSelectAll)
        Me.pnlRooms.Controls.Add(Me.cboBuilding)
        Me.pnlRooms.Controls.Add(Me.dgvRooms)
        Me.pnlRooms.Controls.Add(Me.lblFilter)
        Me.pnlRooms.Controls.Add(Me.txtSearch)
        Me.pnlRooms.Controls.Add(Me.cboRoomType)
        Me.pnlRooms.Controls.Add(Me.lblRoomType)
        Me.pnlRooms.Controls.Add(Me.cboClassification)
        Me.pnlRooms.Controls.Add(Me.lblRoomClassification)
        Me.pnlRooms.Controls.Add(Me.lblBuilding)
        Me.pnlRooms.Location = New System.Drawing.Point(3, 2)
        Me.pnlRooms.Name = "pnlRooms"
        Me.pnlRooms.Size = New System.Drawing.Size(826, 431)
        Me.pnlRooms.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoRemove)
        Me.GroupBox1.Controls.Add(Me.rdoAdd)
        Me.GroupBox1.Controls.Add(Me.calDate)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(576, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(246, 69)
        Me.GroupBox1.TabIndex = 45
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Mode"
        '
        'rdoRemove
        '
        Me.rdoRemove.AutoSize = True
        Me.rdoRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoRemove.Location = New System.Drawing.Point(6, 19)
        Me.rdoRemove.Name = "rdoRemove"
        Me.rdoRemove.Size = New System.Drawing.Size(65, 17)
        Me.rdoRemove.TabIndex = 1
        Me.rdoRemove.Text = "Remove"
        Me.rdoRemove.UseVisualStyleBackColor = True
        '
        'rdoAdd
        '
        Me.rdoAdd.AutoSize = True
        Me.rdoAdd.Checked = True
        Me.rdoAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoAdd.Location = New System.Drawing.Point(6, 42)
        Me.rdoAdd.Name = "rdoAdd"
        Me.rdoAdd.Size = New System.Drawing.Size(115, 17)
        Me.rdoAdd.TabIndex = 0
        Me.rdoAdd.TabStop = True
        Me.rdoAdd.Text = "Added On Or After:"
        Me.rdoAdd.UseVisualStyleBackColor = True
        '
        'calDate
        '
        Me.calDate.BackColor = System.Drawing.SystemColors.Control
        Me.calDate.BuildingID = 0
        Me.calDate.DateFormat = Nothing
        Me.calDate.DateSelected = New Date(CType(0, Long))
        Me.calDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.calDate.Location = New System.Drawing.Point(127, 40)
        Me.calDate.Name = "calDate"
        Me.calDate.Size = New System.Drawing.Size(115, 20)
        Me.calDate.TabIndex = 4
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(87, 401)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAll.TabIndex = 7
        Me.btnUnselectAll.Text = "&Unselect All"
        Me.btnUnselectAll.UseVisualStyleBackColor = True
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(6, 401)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 6
        Me.btnSelectAll.Text = "&Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.All
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = True
        Me.cboBuilding.Location = New System.Drawing.Point(114, 15)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(200, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'dgvRooms
        '
        Me.dgvRooms.AllowUserToAddRows = False
        Me.dgvRooms.AllowUserToDeleteRows = False
        Me.dgvRooms.AllowUserToOrderColumns = True
        Me.dgvRooms.AllowUserToResizeRows = False
        Me.dgvRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRooms.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRooms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRooms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvRooms.CheckBoxes = False
        Me.dgvRooms.ColorColumnWidth = 0!
        Me.dgvRooms.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRooms.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRooms.ColumnsSaved = False
        Me.dgvRooms.ColumnsVisible = 6
        Me.dgvRooms.DateColumns = CType(resources.GetObject("dgvRooms.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DateFormat = Nothing
        Me.dgvRooms.DecimalColumns = CType(resources.GetObject("dgvRooms.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRooms.FrozenColumns = CType(resources.GetObject("dgvRooms.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.GroupBrowse = False
        Me.dgvRooms.HiddenColumns = CType(resources.GetObject("dgvRooms.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.IDColumn = 6
        Me.dgvRooms.IgnoreSpecialColumns = False
        Me.dgvRooms.Location = New System.Drawing.Point(6, 75)
        Me.dgvRooms.MoneyColumns = CType(resources.GetObject("dgvRooms.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.Name = "dgvRooms"
        Me.dgvRooms.Navigator = False
        Me.dgvRooms.NavigatorNode = Nothing
        Me.dgvRooms.Notifications = False
        Me.dgvRooms.PercentColumns = CType(resources.GetObject("dgvRooms.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.PickerName = Nothing
        Me.dgvRooms.ReadOnly = True
        Me.dgvRooms.RowHeadersVisible = False
        Me.dgvRooms.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvRooms.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRooms.RowTemplate.Height = 19
        Me.dgvRooms.SaveColumns = True
        Me.dgvRooms.SelectFirstRow = False
        Me.dgvRooms.SelectFirstRowValue = -9999
        Me.dgvRooms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRooms.Size = New System.Drawing.Size(817, 320)
        Me.dgvRooms.StandardTab = True
        Me.dgvRooms.SubduedColumns = CType(resources.GetObject("dgvRooms.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TabIndex = 5
        Me.dgvRooms.TimeColumns = CType(resources.GetObject("dgvRooms.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TimeFormat = Nothing
        Me.dgvRooms.WeekdayColumns = CType(resources.GetObject("dgvRooms.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblFilter
        '
        Me.lblFilter.AutoEllipsis = True
        Me.lblFilter.HighlightBorder = False
        Me.lblFilter.Location = New System.Drawing.Point(322, 42)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(80, 20)
        Me.lblFilter.TabIndex = 43
        Me.lblFilter.Text = "Filter:"
        Me.lblFilter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(406, 42)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(164, 20)
        Me.txtSearch.TabIndex = 3
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(114, 42)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(200, 21)
        Me.cboRoomType.TabIndex = 1
        Me.cboRoomType.ValueMember = "ID"
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.HighlightBorder = False
        Me.lblRoomType.Location = New System.Drawing.Point(4, 42)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(104, 20)
        Me.lblRoomType.TabIndex = 42
        Me.lblRoomType.Text = "Room Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboClassification
        '
        Me.cboClassification.DisplayMember = "Description"
        Me.cboClassification.InitialValueIsNothing = False
        Me.cboClassification.Location = New System.Drawing.Point(406, 15)
        Me.cboClassification.Name = "cboClassification"
        Me.cboClassification.PreventDropDown = False
        Me.cboClassification.SelectNothingFlag = False
        Me.cboClassification.Size = New System.Drawing.Size(164, 21)
        Me.cboClassification.TabIndex = 2
        Me.cboClassification.ValueMember = "ID"
        '
        'lblRoomClassification
        '
        Me.lblRoomClassification.AutoEllipsis = True
        Me.lblRoomClassification.HighlightBorder = False
        Me.lblRoomClassification.Location = New System.Drawing.Point(322, 15)
        Me.lblRoomClassification.Name = "lblRoomClassification"
        Me.lblRoomClassification.Size = New System.Drawing.Size(80, 20)
        Me.lblRoomClassification.TabIndex = 41
        Me.lblRoomClassification.Text = "Classification:"
        Me.lblRoomClassification.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(6, 15)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(104, 20)
        Me.lblBuilding.TabIndex = 40
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlWebTemplates
        '
        Me.pnlWebTemplates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWebTemplates.Controls.Add(Me.pikWebTemplates)
        Me.pnlWebTemplates.Controls.Add(Me.gbWebTemplates)
        Me.pnlWebTemplates.Location = New System.Drawing.Point(3, 2)
        Me.pnlWebTemplates.Name = "pnlWebTemplates"
        Me.pnlWebTemplates.Size = New System.Drawing.Size(826, 431)
        Me.pnlWebTemplates.TabIndex = 4
        Me.pnlWebTemplates.Visible = False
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
        Me.pikWebTemplates.FilterRemoveAll = "Selected <> 2"
        Me.pikWebTemplates.FilterSelected = "Selected = 1"
        Me.pikWebTemplates.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikWebTemplates.Items = Nothing
        Me.pikWebTemplates.Location = New System.Drawing.Point(0, 48)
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
        Me.pikWebTemplates.Size = New System.Drawing.Size(826, 383)
        Me.pikWebTemplates.TabIndex = 1
        '
        'gbWebTemplates
        '
        Me.gbWebTemplates.Controls.Add(Me.rdoWebTemplatesAddTo)
        Me.gbWebTemplates.Controls.Add(Me.rdoWebTemplateKeepExisting)
        Me.gbWebTemplates.Controls.Add(Me.rdoWebTemplateOverwrite)
        Me.gbWebTemplates.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbWebTemplates.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbWebTemplates.Location = New System.Drawing.Point(0, 0)
        Me.gbWebTemplates.Name = "gbWebTemplates"
        Me.gbWebTemplates.Size = New System.Drawing.Size(826, 48)
        Me.gbWebTemplates.TabIndex = 4
        Me.gbWebTemplates.TabStop = False
        Me.gbWebTemplates.Text = "Process Templates"
        '
        'rdoWebTemplatesAddTo
        '
        Me.rdoWebTemplatesAddTo.AutoSize = True
        Me.rdoWebTemplatesAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWebTemplatesAddTo.Location = New System.Drawing.Point(164, 19)
        Me.rdoWebTemplatesAddTo.Name = "rdoWebTemplatesAddTo"
        Me.rdoWebTemplatesAddTo.Size = New System.Drawing.Size(140, 17)
        Me.rdoWebTemplatesAddTo.TabIndex = 0
        Me.rdoWebTemplatesAddTo.Text = "Add To Existing Settings"
        Me.rdoWebTemplatesAddTo.UseVisualStyleBackColor = True
        '
        'rdoWebTemplateKeepExisting
        '
        Me.rdoWebTemplateKeepExisting.AutoSize = True
        Me.rdoWebTemplateKeepExisting.Checked = True
        Me.rdoWebTemplateKeepExisting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWebTemplateKeepExisting.Location = New System.Drawing.Point(18, 19)
        Me.rdoWebTemplateKeepExisting.Name = "rdoWebTemplateKeepExisting"
        Me.rdoWebTemplateKeepExisting.Size = New System.Drawing.Size(130, 17)
        Me.rdoWebTemplateKeepExisting.TabIndex = 2
        Me.rdoWebTemplateKeepExisting.TabStop = True
        Me.rdoWebTemplateKeepExisting.Text = "Keep Existing Settings"
        Me.rdoWebTemplateKeepExisting.UseVisualStyleBackColor = True
        '
        'rdoWebTemplateOverwrite
        '
        Me.rdoWebTemplateOverwrite.AutoSize = True
        Me.rdoWebTemplateOverwrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWebTemplateOverwrite.Location = New System.Drawing.Point(320, 19)
        Me.rdoWebTemplateOverwrite.Name = "rdoWebTemplateOverwrite"
        Me.rdoWebTemplateOverwrite.Size = New System.Drawing.Size(150, 17)
        Me.rdoWebTemplateOverwrite.TabIndex = 1
        Me.rdoWebTemplateOverwrite.Text = "Overwrite Existing Settings"
        Me.rdoWebTemplateOverwrite.UseVisualStyleBackColor = True
        '
        'pnlNotificationRules
        '
        Me.pnlNotificationRules.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNotificationRules.Controls.Add(Me.pikNotificationRules)
        Me.pnlNotificationRules.Controls.Add(Me.gbNotificationRules)
        Me.pnlNotificationRules.Location = New System.Drawing.Point(3, 2)
        Me.pnlNotificationRules.Name = "pnlNotificationRules"
        Me.pnlNotificationRules.Size = New System.Drawing.Size(826, 431)
        Me.pnlNotificationRules.TabIndex = 5
        Me.pnlNotificationRules.Visible = False
        '
        'pikNotificationRules
        '
        Me.pikNotificationRules.AllowAddAll = True
        Me.pikNotificationRules.AllowRemoveAll = True
        Me.pikNotificationRules.AvailableColumnsVisible = 1
        Me.pikNotificationRules.AvailableIDColumn = -9999
        Me.pikNotificationRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikNotificationRules.FilterAddAll = "Selected <> 2"
        Me.pikNotificationRules.FilterAvailable = "Selected = 0"
        Me.pikNotificationRules.FilterPreselected = "Selected = 2"
        Me.pikNotificationRules.FilterRemoveAll = "Selected <> 2"
        Me.pikNotificationRules.FilterSelected = "Selected = 1"
        Me.pikNotificationRules.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikNotificationRules.Items = Nothing
        Me.pikNotificationRules.Location = New System.Drawing.Point(0, 48)
        Me.pikNotificationRules.LockSelection = False
        Me.pikNotificationRules.Name = "pikNotificationRules"
        Me.pikNotificationRules.NonNumericIDColumn = False
        Me.pikNotificationRules.PreSelectedHeaderText = Nothing
        Me.pikNotificationRules.PreSelectedItemsSelectable = False
        Me.pikNotificationRules.PreSelectedItemsUnselectableOnly = False
        Me.pikNotificationRules.RoomFeatures = False
        Me.pikNotificationRules.SelectedColumnsVisible = 1
        Me.pikNotificationRules.SelectedHeaderText = "Selected"
        Me.pikNotificationRules.SelectedIDColumn = -9999
        Me.pikNotificationRules.SequenceSelectedItems = False
        Me.pikNotificationRules.ShowInactive = False
        Me.pikNotificationRules.Size = New System.Drawing.Size(826, 383)
        Me.pikNotificationRules.TabIndex = 1
        '
        'gbNotificationRules
        '
        Me.gbNotificationRules.Controls.Add(Me.rdoNotificationRulesAddTo)
        Me.gbNotificationRules.Controls.Add(Me.rdoNotificationRulesKeepExisting)
        Me.gbNotificationRules.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbNotificationRules.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbNotificationRules.Location = New System.Drawing.Point(0, 0)
        Me.gbNotificationRules.Name = "gbNotificationRules"
        Me.gbNotificationRules.Size = New System.Drawing.Size(826, 48)
        Me.gbNotificationRules.TabIndex = 7
        Me.gbNotificationRules.TabStop = False
        Me.gbNotificationRules.Text = "Notification Rules"
        '
        'rdoNotificationRulesAddTo
        '
        Me.rdoNotificationRulesAddTo.AutoSize = True
        Me.rdoNotificationRulesAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoNotificationRulesAddTo.Location = New System.Drawing.Point(164, 19)
        Me.rdoNotificationRulesAddTo.Name = "rdoNotificationRulesAddTo"
        Me.rdoNotificationRulesAddTo.Size = New System.Drawing.Size(140, 17)
        Me.rdoNotificationRulesAddTo.TabIndex = 0
        Me.rdoNotificationRulesAddTo.Text = "Add To Existing Settings"
        Me.rdoNotificationRulesAddTo.UseVisualStyleBackColor = True
        '
        'rdoNotificationRulesKeepExisting
        '
        Me.rdoNotificationRulesKeepExisting.AutoSize = True
        Me.rdoNotificationRulesKeepExisting.Checked = True
        Me.rdoNotificationRulesKeepExisting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoNotificationRulesKeepExisting.Location = New System.Drawing.Point(18, 19)
        Me.rdoNotificationRulesKeepExisting.Name = "rdoNotificationRulesKeepExisting"
        Me.rdoNotificationRulesKeepExisting.Size = New System.Drawing.Size(130, 17)
        Me.rdoNotificationRulesKeepExisting.TabIndex = 2
        Me.rdoNotificationRulesKeepExisting.TabStop = True
        Me.rdoNotificationRulesKeepExisting.Text = "Keep Existing Settings"
        Me.rdoNotificationRulesKeepExisting.UseVisualStyleBackColor = True
        '
        'pnlViews
        '
        Me.pnlViews.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlViews.Controls.Add(Me.pikViews)
        Me.pnlViews.Controls.Add(Me.gbViews)
        Me.pnlViews.Location = New System.Drawing.Point(3, 2)
        Me.pnlViews.Name = "pnlViews"
        Me.pnlViews.Size = New System.Drawing.Size(826, 431)
        Me.pnlViews.TabIndex = 6
        Me.pnlViews.Visible = False
        '
        'pikViews
        '
        Me.pikViews.AllowAddAll = True
        Me.pikViews.AllowRemoveAll = True
        Me.pikViews.AvailableColumnsVisible = 1
        Me.pikViews.AvailableIDColumn = -9999
        Me.pikViews.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikViews.FilterAddAll = "Selected <> 2"
        Me.pikViews.FilterAvailable = "Selected = 0"
        Me.pikViews.FilterPreselected = "Selected = 2"
        Me.pikViews.FilterRemoveAll = "Selected <> 2"
        Me.pikViews.FilterSelected = "Selected = 1"
        Me.pikViews.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikViews.Items = Nothing
        Me.pikViews.Location = New System.Drawing.Point(0, 48)
        Me.pikViews.LockSelection = False
        Me.pikViews.Name = "pikViews"
        Me.pikViews.NonNumericIDColumn = False
        Me.pikViews.PreSelectedHeaderText = Nothing
        Me.pikViews.PreSelectedItemsSelectable = False
        Me.pikViews.PreSelectedItemsUnselectableOnly = False
        Me.pikViews.RoomFeatures = False
        Me.pikViews.SelectedColumnsVisible = 1
        Me.pikViews.SelectedHeaderText = "Selected"
        Me.pikViews.SelectedIDColumn = -9999
        Me.pikViews.SequenceSelectedItems = False
        Me.pikViews.ShowInactive = False
        Me.pikViews.Size = New System.Drawing.Size(826, 383)
        Me.pikViews.TabIndex = 0
        '
        'gbViews
        '
        Me.gbViews.Controls.Add(Me.rdoViewsAddTo)
        Me.gbViews.Controls.Add(Me.rdoViewsKeepExisting)
        Me.gbViews.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbViews.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbViews.Location = New System.Drawing.Point(0, 0)
        Me.gbViews.Name = "gbViews"
        Me.gbViews.Size = New System.Drawing.Size(826, 48)
        Me.gbViews.TabIndex = 8
        Me.gbViews.TabStop = False
        Me.gbViews.Text = "Public Views"
        '
        'rdoViewsAddTo
        '
        Me.rdoViewsAddTo.AutoSize = True
        Me.rdoViewsAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoViewsAddTo.Location = New System.Drawing.Point(164, 19)
        Me.rdoViewsAddTo.Name = "rdoViewsAddTo"
        Me.rdoViewsAddTo.Size = New System.Drawing.Size(140, 17)
        Me.rdoViewsAddTo.TabIndex = 0
        Me.rdoViewsAddTo.Text = "Add To Existing Settings"
        Me.rdoViewsAddTo.UseVisualStyleBackColor = True
        '
        'rdoViewsKeepExisting
        '
        Me.rdoViewsKeepExisting.AutoSize = True
        Me.rdoViewsKeepExisting.Checked = True
        Me.rdoViewsKeepExisting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoViewsKeepExisting.Location = New System.Drawing.Point(18, 19)
        Me.rdoViewsKeepExisting.Name = "rdoViewsKeepExisting"
        Me.rdoViewsKeepExisting.Size = New System.Drawing.Size(130, 17)
        Me.rdoViewsKeepExisting.TabIndex = 2
        Me.rdoViewsKeepExisting.TabStop = True
        Me.rdoViewsKeepExisting.Text = "Keep Existing Settings"
        Me.rdoViewsKeepExisting.UseVisualStyleBackColor = True
        '
        'pnlGroupNotificationRules
        '
        Me.pnlGroupNotificationRules.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlGroupNotificationRules.Controls.Add(Me.pikGroupNotificationRules)
        Me.pnlGroupNotificationRules.Controls.Add(Me.gbGroupNotificationRules)
        Me.pnlGroupNotificationRules.Location = New System.Drawing.Point(3, 2)
        Me.pnlGroupNotificationRules.Name = "pnlGroupNotificationRules"
        Me.pnlGroupNotificationRules.Size = New System.Drawing.Size(826, 431)
        Me.pnlGroupNotificationRules.TabIndex = 7
        Me.pnlGroupNotificationRules.Visible = False
        '
        'pikGroupNotificationRules
        '
        Me.pikGroupNotificationRules.AllowAddAll = True
        Me.pikGroupNotificationRules.AllowRemoveAll = True
        Me.pikGroupNotificationRules.AvailableColumnsVisible = 1
        Me.pikGroupNotificationRules.AvailableIDColumn = -9999
        Me.pikGroupNotificationRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikGroupNotificationRules.FilterAddAll = "Selected <> 2"
        Me.pikGroupNotificationRules.FilterAvailable = "Selected = 0"
        Me.pikGroupNotificationRules.FilterPreselected = "Selected = 2"
        Me.pikGroupNotificationRules.FilterRemoveAll = "Selected <> 2"
        Me.pikGroupNotificationRules.FilterSelected = "Selected = 1"
        Me.pikGroupNotificationRules.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikGroupNotificationRules.Items = Nothing
        Me.pikGroupNotificationRules.Location = New System.Drawing.Point(0, 48)
        Me.pikGroupNotificationRules.LockSelection = False
        Me.pikGroupNotificationRules.Name = "pikGroupNotificationRules"
        Me.pikGroupNotificationRules.NonNumericIDColumn = False
        Me.pikGroupNotificationRules.PreSelectedHeaderText = Nothing
        Me.pikGroupNotificationRules.PreSelectedItemsSelectable = False
        Me.pikGroupNotificationRules.PreSelectedItemsUnselectableOnly = False
        Me.pikGroupNotificationRules.RoomFeatures = False
        Me.pikGroupNotificationRules.SelectedColumnsVisible = 1
        Me.pikGroupNotificationRules.SelectedHeaderText = "Selected"
        Me.pikGroupNotificationRules.SelectedIDColumn = -9999
        Me.pikGroupNotificationRules.SequenceSelectedItems = False
        Me.pikGroupNotificationRules.ShowInactive = False
        Me.pikGroupNotificationRules.Size = New System.Drawing.Size(826, 383)
        Me.pikGroupNotificationRules.TabIndex = 1
        '
        'gbGroupNotificationRules
        '
        Me.gbGroupNotificationRules.Controls.Add(Me.rdoGroupNotificationRulesAddTo)
        Me.gbGroupNotificationRules.Controls.Add(Me.rdoGroupNotificationRulesKeepExisting)
        Me.gbGroupNotificationRules.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbGroupNotificationRules.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbGroupNotificationRules.Location = New System.Drawing.Point(0, 0)
        Me.gbGroupNotificationRules.Name = "gbGroupNotificationRules"
        Me.gbGroupNotificationRules.Size = New System.Drawing.Size(826, 48)
        Me.gbGroupNotificationRules.TabIndex = 5
        Me.gbGroupNotificationRules.TabStop = False
        Me.gbGroupNotificationRules.Text = "Group Notification Rules"
        '
        'rdoGroupNotificationRulesAddTo
        '
        Me.rdoGroupNotificationRulesAddTo.AutoSize = True
        Me.rdoGroupNotificationRulesAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoGroupNotificationRulesAddTo.Location = New System.Drawing.Point(164, 19)
        Me.rdoGroupNotificationRulesAddTo.Name = "rdoGroupNotificationRulesAddTo"
        Me.rdoGroupNotificationRulesAddTo.Size = New System.Drawing.Size(140, 17)
        Me.rdoGroupNotificationRulesAddTo.TabIndex = 0
        Me.rdoGroupNotificationRulesAddTo.Text = "Add To Existing Settings"
        Me.rdoGroupNotificationRulesAddTo.UseVisualStyleBackColor = True
        '
        'rdoGroupNotificationRulesKeepExisting
        '
        Me.rdoGroupNotificationRulesKeepExisting.AutoSize = True
        Me.rdoGroupNotificationRulesKeepExisting.Checked = True
        Me.rdoGroupNotificationRulesKeepExisting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoGroupNotificationRulesKeepExisting.Location = New System.Drawing.Point(18, 19)
        Me.rdoGroupNotificationRulesKeepExisting.Name = "rdoGroupNotificationRulesKeepExisting"
        Me.rdoGroupNotificationRulesKeepExisting.Size = New System.Drawing.Size(130, 17)
        Me.rdoGroupNotificationRulesKeepExisting.TabIndex = 2
        Me.rdoGroupNotificationRulesKeepExisting.TabStop = True
        Me.rdoGroupNotificationRulesKeepExisting.Text = "Keep Existing Settings"
        Me.rdoGroupNotificationRulesKeepExisting.UseVisualStyleBackColor = True
        '
        'pnlKioskProfiles
        '
        Me.pnlKioskProfiles.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlKioskProfiles.Controls.Add(Me.pikKioskProfiles)
        Me.pnlKioskProfiles.Controls.Add(Me.gbKioskProfiles)
        Me.pnlKioskProfiles.Location = New System.Drawing.Point(3, 2)
        Me.pnlKioskProfiles.Name = "pnlKioskProfiles"
        Me.pnlKioskProfiles.Size = New System.Drawing.Size(826, 431)
        Me.pnlKioskProfiles.TabIndex = 8
        Me.pnlKioskProfiles.Visible = False
        '
        'pikKioskProfiles
        '
        Me.pikKioskProfiles.AllowAddAll = True
        Me.pikKioskProfiles.AllowRemoveAll = True
        Me.pikKioskProfiles.AvailableColumnsVisible = 1
        Me.pikKioskProfiles.AvailableIDColumn = -9999
        Me.pikKioskProfiles.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikKioskProfiles.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikKioskProfiles.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikKioskProfiles.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikKioskProfiles.FilterRemoveAll = "Selected <> 2"
        Me.pikKioskProfiles.FilterSelected = "Selected = 1"
        Me.pikKioskProfiles.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikKioskProfiles.Items = Nothing
        Me.pikKioskProfiles.Location = New System.Drawing.Point(0, 48)
        Me.pikKioskProfiles.LockSelection = False
        Me.pikKioskProfiles.Name = "pikKioskProfiles"
        Me.pikKioskProfiles.NonNumericIDColumn = False
        Me.pikKioskProfiles.PreSelectedHeaderText = Nothing
        Me.pikKioskProfiles.PreSelectedItemsSelectable = False
        Me.pikKioskProfiles.PreSelectedItemsUnselectableOnly = False
        Me.pikKioskProfiles.RoomFeatures = False
        Me.pikKioskProfiles.SelectedColumnsVisible = 1
        Me.pikKioskProfiles.SelectedHeaderText = "Selected"
        Me.pikKioskProfiles.SelectedIDColumn = -9999
        Me.pikKioskProfiles.SequenceSelectedItems = False
        Me.pikKioskProfiles.ShowInactive = False
        Me.pikKioskProfiles.Size = New System.Drawing.Size(826, 383)
        Me.pikKioskProfiles.TabIndex = 1
        '
        'gbKioskProfiles
        '
        Me.gbKioskProfiles.Controls.Add(Me.rdoKioskProfilesAddTo)
        Me.gbKioskProfiles.Controls.Add(Me.rdoKioskProfilesKeepExisting)
        Me.gbKioskProfiles.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbKioskProfiles.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbKioskProfiles.Location = New System.Drawing.Point(0, 0)
        Me.gbKioskProfiles.Name = "gbKioskProfiles"
        Me.gbKioskProfiles.Size = New System.Drawing.Size(826, 48)
        Me.gbKioskProfiles.TabIndex = 6
        Me.gbKioskProfiles.TabStop = False
        Me.gbKioskProfiles.Text = "Kiosk Profiles"
        '
        'rdoKioskProfilesAddTo
        '
        Me.rdoKioskProfilesAddTo.AutoSize = True
        Me.rdoKioskProfilesAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoKioskProfilesAddTo.Location = New System.Drawing.Point(164, 19)
        Me.rdoKioskProfilesAddTo.Name = "rdoKioskProfilesAddTo"
        Me.rdoKioskProfilesAddTo.Size = New System.Drawing.Size(140, 17)
        Me.rdoKioskProfilesAddTo.TabIndex = 0
        Me.rdoKioskProfilesAddTo.Text = "Add To Existing Settings"
        Me.rdoKioskProfilesAddTo.UseVisualStyleBackColor = True
        '
        'rdoKioskProfilesKeepExisting
        '
        Me.rdoKioskProfilesKeepExisting.AutoSize = True
        Me.rdoKioskProfilesKeepExisting.Checked = True
        Me.rdoKioskProfilesKeepExisting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoKioskProfilesKeepExisting.Location = New System.Drawing.Point(18, 19)
        Me.rdoKioskProfilesKeepExisting.Name = "rdoKioskProfilesKeepExisting"
        Me.rdoKioskProfilesKeepExisting.Size = New System.Drawing.Size(130, 17)
        Me.rdoKioskProfilesKeepExisting.TabIndex = 2
        Me.rdoKioskProfilesKeepExisting.TabStop = True
        Me.rdoKioskProfilesKeepExisting.Text = "Keep Existing Settings"
        Me.rdoKioskProfilesKeepExisting.UseVisualStyleBackColor = True
        '
        'pnlUsers
        '
        Me.pnlUsers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlUsers.Controls.Add(Me.pikUsers)
        Me.pnlUsers.Controls.Add(Me.gbUsers)
        Me.pnlUsers.Location = New System.Drawing.Point(3, 2)
        Me.pnlUsers.Name = "pnlUsers"
        Me.pnlUsers.Size = New System.Drawing.Size(826, 431)
        Me.pnlUsers.TabIndex = 9
        Me.pnlUsers.Visible = False
        '
        'pikUsers
        '
        Me.pikUsers.AllowAddAll = True
        Me.pikUsers.AllowRemoveAll = True
        Me.pikUsers.AvailableColumnsVisible = 1
        Me.pikUsers.AvailableIDColumn = -9999
        Me.pikUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikUsers.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikUsers.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikUsers.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikUsers.FilterRemoveAll = "Selected <> 2"
        Me.pikUsers.FilterSelected = "Selected = 1"
        Me.pikUsers.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikUsers.Items = Nothing
        Me.pikUsers.Location = New System.Drawing.Point(0, 48)
        Me.pikUsers.LockSelection = False
        Me.pikUsers.Name = "pikUsers"
        Me.pikUsers.NonNumericIDColumn = False
        Me.pikUsers.PreSelectedHeaderText = "View Only"
        Me.pikUsers.PreSelectedItemsSelectable = True
        Me.pikUsers.PreSelectedItemsUnselectableOnly = False
        Me.pikUsers.RoomFeatures = False
        Me.pikUsers.SelectedColumnsVisible = 1
        Me.pikUsers.SelectedHeaderText = "View And Book"
        Me.pikUsers.SelectedIDColumn = -9999
        Me.pikUsers.SequenceSelectedItems = False
        Me.pikUsers.ShowInactive = False
        Me.pikUsers.Size = New System.Drawing.Size(826, 383)
        Me.pikUsers.TabIndex = 1
        '
        'gbUsers
        '
        Me.gbUsers.Controls.Add(Me.rdoUsersAddTo)
        Me.gbUsers.Controls.Add(Me.rdoUsersKeepExisting)
        Me.gbUsers.Controls.Add(Me.rdoUsersOverwrite)
        Me.gbUsers.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbUsers.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbUsers.Location = New System.Drawing.Point(0, 0)
        Me.gbUsers.Name = "gbUsers"
        Me.gbUsers.Size = New System.Drawing.Size(826, 48)
        Me.gbUsers.TabIndex = 8
        Me.gbUsers.TabStop = False
        Me.gbUsers.Text = "Users"
        '
        'rdoUsersAddTo
        '
        Me.rdoUsersAddTo.AutoSize = True
        Me.rdoUsersAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoUsersAddTo.Location = New System.Drawing.Point(164, 19)
        Me.rdoUsersAddTo.Name = "rdoUsersAddTo"
        Me.rdoUsersAddTo.Size = New System.Drawing.Size(140, 17)
        Me.rdoUsersAddTo.TabIndex = 0
        Me.rdoUsersAddTo.Text = "Add To Existing Settings"
        Me.rdoUsersAddTo.UseVisualStyleBackColor = True
        '
        'rdoUsersKeepExisting
        '
        Me.rdoUsersKeepExisting.AutoSize = True
        Me.rdoUsersKeepExisting.Checked = True
        Me.rdoUsersKeepExisting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoUsersKeepExisting.Location = New System.Drawing.Point(18, 19)
        Me.rdoUsersKeepExisting.Name = "rdoUsersKeepExisting"
        Me.rdoUsersKeepExisting.Size = New System.Drawing.Size(130, 17)
        Me.rdoUsersKeepExisting.TabIndex = 2
        Me.rdoUsersKeepExisting.TabStop = True
        Me.rdoUsersKeepExisting.Text = "Keep Existing Settings"
        Me.rdoUsersKeepExisting.UseVisualStyleBackColor = True
        '
        'rdoUsersOverwrite
        '
        Me.rdoUsersOverwrite.AutoSize = True
        Me.rdoUsersOverwrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoUsersOverwrite.Location = New System.Drawing.Point(320, 19)
        Me.rdoUsersOverwrite.Name = "rdoUsersOverwrite"
        Me.rdoUsersOverwrite.Size = New System.Drawing.Size(150, 17)
        Me.rdoUsersOverwrite.TabIndex = 1
        Me.rdoUsersOverwrite.Text = "Overwrite Existing Settings"
        Me.rdoUsersOverwrite.UseVisualStyleBackColor = True
        '
        'pnlUserTemplates
        '
        Me.pnlUserTemplates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlUserTemplates.Controls.Add(Me.pikUserTemplates)
        Me.pnlUserTemplates.Controls.Add(Me.gbUserTemplates)
        Me.pnlUserTemplates.Location = New System.Drawing.Point(3, 2)
        Me.pnlUserTemplates.Name = "pnlUserTemplates"
        Me.pnlUserTemplates.Size = New System.Drawing.Size(826, 431)
        Me.pnlUserTemplates.TabIndex = 10
        Me.pnlUserTemplates.Visible = False
        '
        'pikUserTemplates
        '
        Me.pikUserTemplates.AllowAddAll = True
        Me.pikUserTemplates.AllowRemoveAll = True
        Me.pikUserTemplates.AvailableColumnsVisible = 1
        Me.pikUserTemplates.AvailableIDColumn = -9999
        Me.pikUserTemplates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikUserTemplates.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikUserTemplates.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikUserTemplates.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikUserTemplates.FilterRemoveAll = "Selected <> 2"
        Me.pikUserTemplates.FilterSelected = "Selected = 1"
        Me.pikUserTemplates.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikUserTemplates.Items = Nothing
        Me.pikUserTemplates.Location = New System.Drawing.Point(0, 48)
        Me.pikUserTemplates.LockSelection = False
        Me.pikUserTemplates.Name = "pikUserTemplates"
        Me.pikUserTemplates.NonNumericIDColumn = False
        Me.pikUserTemplates.PreSelectedHeaderText = "View Only"
        Me.pikUserTemplates.PreSelectedItemsSelectable = True
        Me.pikUserTemplates.PreSelectedItemsUnselectableOnly = False
        Me.pikUserTemplates.RoomFeatures = False
        Me.pikUserTemplates.SelectedColumnsVisible = 1
        Me.pikUserTemplates.SelectedHeaderText = "View And Book"
        Me.pikUserTemplates.SelectedIDColumn = -9999
        Me.pikUserTemplates.SequenceSelectedItems = False
        Me.pikUserTemplates.ShowInactive = False
        Me.pikUserTemplates.Size = New System.Drawing.Size(826, 383)
        Me.pikUserTemplates.TabIndex = 1
        '
        'gbUserTemplates
        '
        Me.gbUserTemplates.Controls.Add(Me.rdoUserTemplatesAddTo)
        Me.gbUserTemplates.Controls.Add(Me.rdoUserTemplatesKeepExisting)
        Me.gbUserTemplates.Controls.Add(Me.rdoUserTemplatesOverwrite)
        Me.gbUserTemplates.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbUserTemplates.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbUserTemplates.Location = New System.Drawing.Point(0, 0)
        Me.gbUserTemplates.Name = "gbUserTemplates"
        Me.gbUserTemplates.Size = New System.Drawing.Size(826, 48)
        Me.gbUserTemplates.TabIndex = 9
        Me.gbUserTemplates.TabStop = False
        Me.gbUserTemplates.Text = "User Templates"
        '
        'rdoUserTemplatesAddTo
        '
        Me.rdoUserTemplatesAddTo.AutoSize = True
        Me.rdoUserTemplatesAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoUserTemplatesAddTo.Location = New System.Drawing.Point(164, 19)
        Me.rdoUserTemplatesAddTo.Name = "rdoUserTemplatesAddTo"
        Me.rdoUserTemplatesAddTo.Size = New System.Drawing.Size(140, 17)
        Me.rdoUserTemplatesAddTo.TabIndex = 0
        Me.rdoUserTemplatesAddTo.Text = "Add To Existing Settings"
        Me.rdoUserTemplatesAddTo.UseVisualStyleBackColor = True
        '
        'rdoUserTemplatesKeepExisting
        '
        Me.rdoUserTemplatesKeepExisting.AutoSize = True
        Me.rdoUserTemplatesKeepExisting.Checked = True
        Me.rdoUserTemplatesKeepExisting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoUserTemplatesKeepExisting.Location = New System.Drawing.Point(18, 19)
        Me.rdoUserTemplatesKeepExisting.Name = "rdoUserTemplatesKeepExisting"
        Me.rdoUserTemplatesKeepExisting.Size = New System.Drawing.Size(130, 17)
        Me.rdoUserTemplatesKeepExisting.TabIndex = 2
        Me.rdoUserTemplatesKeepExisting.TabStop = True
        Me.rdoUserTemplatesKeepExisting.Text = "Keep Existing Settings"
        Me.rdoUserTemplatesKeepExisting.UseVisualStyleBackColor = True
        '
        'rdoUserTemplatesOverwrite
        '
        Me.rdoUserTemplatesOverwrite.AutoSize = True
        Me.rdoUserTemplatesOverwrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoUserTemplatesOverwrite.Location = New System.Drawing.Point(320, 19)
        Me.rdoUserTemplatesOverwrite.Name = "rdoUserTemplatesOverwrite"
        Me.rdoUserTemplatesOverwrite.Size = New System.Drawing.Size(150, 17)
        Me.rdoUserTemplatesOverwrite.TabIndex = 1
        Me.rdoUserTemplatesOverwrite.Text = "Overwrite Existing Settings"
        Me.rdoUserTemplatesOverwrite.UseVisualStyleBackColor = True
        '
        'pnlNoShowNotificationRules
        '
        Me.pnlNoShowNotificationRules.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNoShowNotificationRules.Controls.Add(Me.pikNoShowNotificationRules)
        Me.pnlNoShowNotificationRules.Controls.Add(Me.gbNoShowNotificationRules)
        Me.pnlNoShowNotificationRules.Location = New System.Drawing.Point(3, 2)
        Me.pnlNoShowNotificationRules.Name = "pnlNoShowNotificationRules"
        Me.pnlNoShowNotificationRules.Size = New System.Drawing.Size(826, 431)
        Me.pnlNoShowNotificationRules.TabIndex = 11
        Me.pnlNoShowNotificationRules.Visible = False
        '
        'pikNoShowNotificationRules
        '
        Me.pikNoShowNotificationRules.AllowAddAll = True
        Me.pikNoShowNotificationRules.AllowRemoveAll = True
        Me.pikNoShowNotificationRules.AvailableColumnsVisible = 1
        Me.pikNoShowNotificationRules.AvailableIDColumn = -9999
        Me.pikNoShowNotificationRules.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikNoShowNotificationRules.FilterAddAll = "Selected <> 2"
        Me.pikNoShowNotificationRules.FilterAvailable = "Selected = 0"
        Me.pikNoShowNotificationRules.FilterPreselected = "Selected = 2"
        Me.pikNoShowNotificationRules.FilterRemoveAll = "Selected <> 2"
        Me.pikNoShowNotificationRules.FilterSelected = "Selected = 1"
        Me.pikNoShowNotificationRules.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikNoShowNotificationRules.Items = Nothing
        Me.pikNoShowNotificationRules.Location = New System.Drawing.Point(0, 48)
        Me.pikNoShowNotificationRules.LockSelection = False
        Me.pikNoShowNotificationRules.Name = "pikNoShowNotificationRules"
        Me.pikNoShowNotificationRules.NonNumericIDColumn = False
        Me.pikNoShowNotificationRules.PreSelectedHeaderText = Nothing
        Me.pikNoShowNotificationRules.PreSelectedItemsSelectable = False
        Me.pikNoShowNotificationRules.PreSelectedItemsUnselectableOnly = False
        Me.pikNoShowNotificationRules.RoomFeatures = False
        Me.pikNoShowNotificationRules.SelectedColumnsVisible = 1
        Me.pikNoShowNotificationRules.SelectedHeaderText = "Selected"
        Me.pikNoShowNotificationRules.SelectedIDColumn = -9999
        Me.pikNoShowNotificationRules.SequenceSelectedItems = False
        Me.pikNoShowNotificationRules.ShowInactive = False
        Me.pikNoShowNotificationRules.Size = New System.Drawing.Size(826, 383)
        Me.pikNoShowNotificationRules.TabIndex = 1
        '
        'gbNoShowNotificationRules
        '
        Me.gbNoShowNotificationRules.Controls.Add(Me.rdoNoShowNotificationRulesAddTo)
        Me.gbNoShowNotificationRules.Controls.Add(Me.rdoNoShowNotificationRulesKeepExisting)
        Me.gbNoShowNotificationRules.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbNoShowNotificationRules.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbNoShowNotificationRules.Location = New System.Drawing.Point(0, 0)
        Me.gbNoShowNotificationRules.Name = "gbNoShowNotificationRules"
        Me.gbNoShowNotificationRules.Size = New System.Drawing.Size(826, 48)
        Me.gbNoShowNotificationRules.TabIndex = 6
        Me.gbNoShowNotificationRules.TabStop = False
        Me.gbNoShowNotificationRules.Text = "No Show Notification Rules (Buildings)"
        '
        'rdoNoShowNotificationRulesAddTo
        '
        Me.rdoNoShowNotificationRulesAddTo.AutoSize = True
        Me.rdoNoShowNotificationRulesAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoNoShowNotificationRulesAddTo.Location = New System.Drawing.Point(164, 19)
        Me.rdoNoShowNotificationRulesAddTo.Name = "rdoNoShowNotificationRulesAddTo"
        Me.rdoNoShowNotificationRulesAddTo.Size = New System.Drawing.Size(140, 17)
        Me.rdoNoShowNotificationRulesAddTo.TabIndex = 0
        Me.rdoNoShowNotificationRulesAddTo.Text = "Add To Existing Settings"
        Me.rdoNoShowNotificationRulesAddTo.UseVisualStyleBackColor = True
        '
        'rdoNoShowNotificationRulesKeepExisting
        '
        Me.rdoNoShowNotificationRulesKeepExisting.AutoSize = True
        Me.rdoNoShowNotificationRulesKeepExisting.Checked = True
        Me.rdoNoShowNotificationRulesKeepExisting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoNoShowNotificationRulesKeepExisting.Location = New System.Drawing.Point(18, 19)
        Me.rdoNoShowNotificationRulesKeepExisting.Name = "rdoNoShowNotificationRulesKeepExisting"
        Me.rdoNoShowNotificationRulesKeepExisting.Size = New System.Drawing.Size(130, 17)
        Me.rdoNoShowNotificationRulesKeepExisting.TabIndex = 2
        Me.rdoNoShowNotificationRulesKeepExisting.TabStop = True
        Me.rdoNoShowNotificationRulesKeepExisting.Text = "Keep Existing Settings"
        Me.rdoNoShowNotificationRulesKeepExisting.UseVisualStyleBackColor = True
        '
        'pnlDomains
        '
        Me.pnlDomains.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDomains.Controls.Add(Me.pikDomains)
        Me.pnlDomains.Controls.Add(Me.gbDomains)
        Me.pnlDomains.Location = New System.Drawing.Point(3, 2)
        Me.pnlDomains.Name = "pnlDomains"
        Me.pnlDomains.Size = New System.Drawing.Size(826, 431)
        Me.pnlDomains.TabIndex = 12
        Me.pnlDomains.Visible = False
        '
        'pikDomains
        '
        Me.pikDomains.AllowAddAll = True
        Me.pikDomains.AllowRemoveAll = True
        Me.pikDomains.AvailableColumnsVisible = 1
        Me.pikDomains.AvailableIDColumn = -9999
        Me.pikDomains.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikDomains.FilterAddAll = "Selected <> 2"
        Me.pikDomains.FilterAvailable = "Selected = 0"
        Me.pikDomains.FilterPreselected = "Selected = 2"
        Me.pikDomains.FilterRemoveAll = "Selected <> 2"
        Me.pikDomains.FilterSelected = "Selected = 1"
        Me.pikDomains.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikDomains.Items = Nothing
        Me.pikDomains.Location = New System.Drawing.Point(0, 48)
        Me.pikDomains.LockSelection = False
        Me.pikDomains.Name = "pikDomains"
        Me.pikDomains.NonNumericIDColumn = False
        Me.pikDomains.PreSelectedHeaderText = Nothing
        Me.pikDomains.PreSelectedItemsSelectable = False
        Me.pikDomains.PreSelectedItemsUnselectableOnly = False
        Me.pikDomains.RoomFeatures = False
        Me.pikDomains.SelectedColumnsVisible = 1
        Me.pikDomains.SelectedHeaderText = "Selected"
        Me.pikDomains.SelectedIDColumn = -9999
        Me.pikDomains.SequenceSelectedItems = False
        Me.pikDomains.ShowInactive = False
        Me.pikDomains.Size = New System.Drawing.Size(826, 383)
        Me.pikDomains.TabIndex = 1
        '
        'gbDomains
        '
        Me.gbDomains.Controls.Add(Me.rdoDomainsAddTo)
        Me.gbDomains.Controls.Add(Me.rdoDomainsKeepExisting)
        Me.gbDomains.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbDomains.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbDomains.Location = New System.Drawing.Point(0, 0)
        Me.gbDomains.Name = "gbDomains"
        Me.gbDomains.Size = New System.Drawing.Size(826, 48)
        Me.gbDomains.TabIndex = 7
        Me.gbDomains.TabStop = False
        Me.gbDomains.Text = "Domains"
        '
        'rdoDomainsAddTo
        '
        Me.rdoDomainsAddTo.AutoSize = True
        Me.rdoDomainsAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoDomainsAddTo.Location = New System.Drawing.Point(164, 19)
        Me.rdoDomainsAddTo.Name = "rdoDomainsAddTo"
        Me.rdoDomainsAddTo.Size = New System.Drawing.Size(140, 17)
        Me.rdoDomainsAddTo.TabIndex = 0
        Me.rdoDomainsAddTo.Text = "Add To Existing Settings"
        Me.rdoDomainsAddTo.UseVisualStyleBackColor = True
        '
        'rdoDomainsKeepExisting
        '
        Me.rdoDomainsKeepExisting.AutoSize = True
        Me.rdoDomainsKeepExisting.Checked = True
        Me.rdoDomainsKeepExisting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoDomainsKeepExisting.Location = New System.Drawing.Point(18, 19)
        Me.rdoDomainsKeepExisting.Name = "rdoDomainsKeepExisting"
        Me.rdoDomainsKeepExisting.Size = New System.Drawing.Size(130, 17)
        Me.rdoDomainsKeepExisting.TabIndex = 2
        Me.rdoDomainsKeepExisting.TabStop = True
        Me.rdoDomainsKeepExisting.Text = "Keep Existing Settings"
        Me.rdoDomainsKeepExisting.UseVisualStyleBackColor = True
        '
        'pnlAcademicUnits
        '
        Me.pnlAcademicUnits.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAcademicUnits.Controls.Add(Me.pikAcademicUnits)
        Me.pnlAcademicUnits.Controls.Add(Me.gbAcademicUnits)
        Me.pnlAcademicUnits.Location = New System.Drawing.Point(3, 2)
        Me.pnlAcademicUnits.Name = "pnlAcademicUnits"
        Me.pnlAcademicUnits.Size = New System.Drawing.Size(826, 431)
        Me.pnlAcademicUnits.TabIndex = 13
        Me.pnlAcademicUnits.Visible = False
        '
        'pikAcademicUnits
        '
        Me.pikAcademicUnits.AllowAddAll = True
        Me.pikAcademicUnits.AllowRemoveAll = True
        Me.pikAcademicUnits.AvailableColumnsVisible = 3
        Me.pikAcademicUnits.AvailableIDColumn = -9999
        Me.pikAcademicUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikAcademicUnits.FilterAddAll = "Selected <> 2"
        Me.pikAcademicUnits.FilterAvailable = "Selected = 0"
        Me.pikAcademicUnits.FilterPreselected = "Selected = 2"
        Me.pikAcademicUnits.FilterRemoveAll = "Selected <> 2"
        Me.pikAcademicUnits.FilterSelected = "Selected = 1"
        Me.pikAcademicUnits.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikAcademicUnits.Items = Nothing
        Me.pikAcademicUnits.Location = New System.Drawing.Point(0, 48)
        Me.pikAcademicUnits.LockSelection = False
        Me.pikAcademicUnits.Name = "pikAcademicUnits"
        Me.pikAcademicUnits.NonNumericIDColumn = False
        Me.pikAcademicUnits.PreSelectedHeaderText = Nothing
        Me.pikAcademicUnits.PreSelectedItemsSelectable = False
        Me.pikAcademicUnits.PreSelectedItemsUnselectableOnly = False
        Me.pikAcademicUnits.RoomFeatures = False
        Me.pikAcademicUnits.SelectedColumnsVisible = 3
        Me.pikAcademicUnits.SelectedHeaderText = "Selected"
        Me.pikAcademicUnits.SelectedIDColumn = -9999
        Me.pikAcademicUnits.SequenceSelectedItems = False
        Me.pikAcademicUnits.ShowInactive = False
        Me.pikAcademicUnits.Size = New System.Drawing.Size(826, 383)
        Me.pikAcademicUnits.TabIndex = 1
        '
        'gbAcademicUnits
        '
        Me.gbAcademicUnits.Controls.Add(Me.rdoAcademicUnitsAddTo)
        Me.gbAcademicUnits.Controls.Add(Me.rdoAcademicUnitsKeepExisting)
        Me.gbAcademicUnits.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbAcademicUnits.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbAcademicUnits.Location = New System.Drawing.Point(0, 0)
        Me.gbAcademicUnits.Name = "gbAcademicUnits"
        Me.gbAcademicUnits.Size = New System.Drawing.Size(826, 48)
        Me.gbAcademicUnits.TabIndex = 7
        Me.gbAcademicUnits.TabStop = False
        Me.gbAcademicUnits.Text = "Academic Units"
        '
        'rdoAcademicUnitsAddTo
        '
        Me.rdoAcademicUnitsAddTo.AutoSize = True
        Me.rdoAcademicUnitsAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoAcademicUnitsAddTo.Location = New System.Drawing.Point(164, 19)
        Me.rdoAcademicUnitsAddTo.Name = "rdoAcademicUnitsAddTo"
        Me.rdoAcademicUnitsAddTo.Size = New System.Drawing.Size(140, 17)
        Me.rdoAcademicUnitsAddTo.TabIndex = 0
        Me.rdoAcademicUnitsAddTo.Text = "Add To Existing Settings"
        Me.rdoAcademicUnitsAddTo.UseVisualStyleBackColor = True
        '
        'rdoAcademicUnitsKeepExisting
        '
        Me.rdoAcademicUnitsKeepExisting.AutoSize = True
        Me.rdoAcademicUnitsKeepExisting.Checked = True
        Me.rdoAcademicUnitsKeepExisting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoAcademicUnitsKeepExisting.Location = New System.Drawing.Point(18, 19)
        Me.rdoAcademicUnitsKeepExisting.Name = "rdoAcademicUnitsKeepExisting"
        Me.rdoAcademicUnitsKeepExisting.Size = New System.Drawing.Size(130, 17)
        Me.rdoAcademicUnitsKeepExisting.TabIndex = 2
        Me.rdoAcademicUnitsKeepExisting.TabStop = True
        Me.rdoAcademicUnitsKeepExisting.Text = "Keep Existing Settings"
        Me.rdoAcademicUnitsKeepExisting.UseVisualStyleBackColor = True
        '
        'pnlNoShowNotificationRulesBookings
        '
        Me.pnlNoShowNotificationRulesBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNoShowNotificationRulesBookings.Controls.Add(Me.pikNoShowNotificationRulesBookings)
        Me.pnlNoShowNotificationRulesBookings.Controls.Add(Me.gbNoShowNotificationRulesBookings)
        Me.pnlNoShowNotificationRulesBookings.Location = New System.Drawing.Point(3, 2)
        Me.pnlNoShowNotificationRulesBookings.Name = "pnlNoShowNotificationRulesBookings"
        Me.pnlNoShowNotificationRulesBookings.Size = New System.Drawing.Size(826, 431)
        Me.pnlNoShowNotificationRulesBookings.TabIndex = 14
        Me.pnlNoShowNotificationRulesBookings.Visible = False
        '
        'pikNoShowNotificationRulesBookings
        '
        Me.pikNoShowNotificationRulesBookings.AllowAddAll = True
        Me.pikNoShowNotificationRulesBookings.AllowRemoveAll = True
        Me.pikNoShowNotificationRulesBookings.AvailableColumnsVisible = 1
        Me.pikNoShowNotificationRulesBookings.AvailableIDColumn = -9999
        Me.pikNoShowNotificationRulesBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikNoShowNotificationRulesBookings.FilterAddAll = "Selected <> 2"
        Me.pikNoShowNotificationRulesBookings.FilterAvailable = "Selected = 0"
        Me.pikNoShowNotificationRulesBookings.FilterPreselected = "Selected = 2"
        Me.pikNoShowNotificationRulesBookings.FilterRemoveAll = "Selected <> 2"
        Me.pikNoShowNotificationRulesBookings.FilterSelected = "Selected = 1"
        Me.pikNoShowNotificationRulesBookings.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikNoShowNotificationRulesBookings.Items = Nothing
        Me.pikNoShowNotificationRulesBookings.Location = New System.Drawing.Point(0, 48)
        Me.pikNoShowNotificationRulesBookings.LockSelection = False
        Me.pikNoShowNotificationRulesBookings.Name = "pikNoShowNotificationRulesBookings"
        Me.pikNoShowNotificationRulesBookings.NonNumericIDColumn = False
        Me.pikNoShowNotificationRulesBookings.PreSelectedHeaderText = Nothing
        Me.pikNoShowNotificationRulesBookings.PreSelectedItemsSelectable = False
        Me.pikNoShowNotificationRulesBookings.PreSelectedItemsUnselectableOnly = False
        Me.pikNoShowNotificationRulesBookings.RoomFeatures = False
        Me.pikNoShowNotificationRulesBookings.SelectedColumnsVisible = 1
        Me.pikNoShowNotificationRulesBookings.SelectedHeaderText = "Selected"
        Me.pikNoShowNotificationRulesBookings.SelectedIDColumn = -9999
        Me.pikNoShowNotificationRulesBookings.SequenceSelectedItems = False
        Me.pikNoShowNotificationRulesBookings.ShowInactive = False
        Me.pikNoShowNotificationRulesBookings.Size = New System.Drawing.Size(826, 383)
        Me.pikNoShowNotificationRulesBookings.TabIndex = 1
        '
        'gbNoShowNotificationRulesBookings
        '
        Me.gbNoShowNotificationRulesBookings.Controls.Add(Me.rdoNoShowNotificationRulesBookingsAddTo)
        Me.gbNoShowNotificationRulesBookings.Controls.Add(Me.rdoNoShowNotificationRulesBookingsKeepExisting)
        Me.gbNoShowNotificationRulesBookings.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbNoShowNotificationRulesBookings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbNoShowNotificationRulesBookings.Location = New System.Drawing.Point(0, 0)
        Me.gbNoShowNotificationRulesBookings.Name = "gbNoShowNotificationRulesBookings"
        Me.gbNoShowNotificationRulesBookings.Size = New System.Drawing.Size(826, 48)
        Me.gbNoShowNotificationRulesBookings.TabIndex = 6
        Me.gbNoShowNotificationRulesBookings.TabStop = False
        Me.gbNoShowNotificationRulesBookings.Text = "Check-in Notification Rules"
        '
        'rdoNoShowNotificationRulesBookingsAddTo
        '
        Me.rdoNoShowNotificationRulesBookingsAddTo.AutoSize = True
        Me.rdoNoShowNotificationRulesBookingsAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoNoShowNotificationRulesBookingsAddTo.Location = New System.Drawing.Point(164, 19)
        Me.rdoNoShowNotificationRulesBookingsAddTo.Name = "rdoNoShowNotificationRulesBookingsAddTo"
        Me.rdoNoShowNotificationRulesBookingsAddTo.Size = New System.Drawing.Size(140, 17)
        Me.rdoNoShowNotificationRulesBookingsAddTo.TabIndex = 0
        Me.rdoNoShowNotificationRulesBookingsAddTo.Text = "Add To Existing Settings"
        Me.rdoNoShowNotificationRulesBookingsAddTo.UseVisualStyleBackColor = True
        '
        'rdoNoShowNotificationRulesBookingsKeepExisting
        '
        Me.rdoNoShowNotificationRulesBookingsKeepExisting.AutoSize = True
        Me.rdoNoShowNotificationRulesBookingsKeepExisting.Checked = True
        Me.rdoNoShowNotificationRulesBookingsKeepExisting.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoNoShowNotificationRulesBookingsKeepExisting.Location = New System.Drawing.Point(18, 19)
        Me.rdoNoShowNotificationRulesBookingsKeepExisting.Name = "rdoNoShowNotificationRulesBookingsKeepExisting"
        Me.rdoNoShowNotificationRulesBookingsKeepExisting.Size = New System.Drawing.Size(130, 17)
        Me.rdoNoShowNotificationRulesBookingsKeepExisting.TabIndex = 2
        Me.rdoNoShowNotificationRulesBookingsKeepExisting.TabStop = True
        Me.rdoNoShowNotificationRulesBookingsKeepExisting.Text = "Keep Existing Settings"
        Me.rdoNoShowNotificationRulesBookingsKeepExisting.UseVisualStyleBackColor = True
        '
        'frmRoomAdministrationWizard
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(832, 468)
        Me.Controls.Add(Me.pnlNoShowNotificationRulesBookings)
        Me.Controls.Add(Me.pnlNoShowNotificationRules)
        Me.Controls.Add(Me.pnlRooms)
        Me.Controls.Add(Me.pnlUsers)
        Me.Controls.Add(Me.pnlAcademicUnits)
        Me.Controls.Add(Me.pnlDomains)
        Me.Controls.Add(Me.pnlNotificationRules)
        Me.Controls.Add(Me.pnlWebTemplates)
        Me.Controls.Add(Me.pnlKioskProfiles)
        Me.Controls.Add(Me.pnlUserTemplates)
        Me.Controls.Add(Me.pnlGroupNotificationRules)
        Me.Controls.Add(Me.pnlViews)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnClose)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(848, 506)
        Me.Name = "frmRoomAdministrationWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Room Administration Wizard"
        Me.pnlRooms.ResumeLayout(False)
        Me.pnlRooms.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWebTemplates.ResumeLayout(False)
        Me.gbWebTemplates.ResumeLayout(False)
        Me.gbWebTemplates.PerformLayout()
        Me.pnlNotificationRules.ResumeLayout(False)
        Me.gbNotificationRules.ResumeLayout(False)
        Me.gbNotificationRules.PerformLayout()
        Me.pnlViews.ResumeLayout(False)
        Me.gbViews.ResumeLayout(False)
        Me.gbViews.PerformLayout()
        Me.pnlGroupNotificationRules.ResumeLayout(False)
        Me.gbGroupNotificationRules.ResumeLayout(False)
        Me.gbGroupNotificationRules.PerformLayout()
        Me.pnlKioskProfiles.ResumeLayout(False)
        Me.gbKioskProfiles.ResumeLayout(False)
        Me.gbKioskProfiles.PerformLayout()
        Me.pnlUsers.ResumeLayout(False)
        Me.gbUsers.ResumeLayout(False)
        Me.gbUsers.PerformLayout()
        Me.pnlUserTemplates.ResumeLayout(False)
        Me.gbUserTemplates.ResumeLayout(False)
        Me.gbUserTemplates.PerformLayout()
        Me.pnlNoShowNotificationRules.ResumeLayout(False)
        Me.gbNoShowNotificationRules.ResumeLayout(False)
        Me.gbNoShowNotificationRules.PerformLayout()
        Me.pnlDomains.ResumeLayout(False)
        Me.gbDomains.ResumeLayout(False)
        Me.gbDomains.PerformLayout()
        Me.pnlAcademicUnits.ResumeLayout(False)
        Me.gbAcademicUnits.ResumeLayout(False)
        Me.gbAcademicUnits.PerformLayout()
        Me.pnlNoShowNotificationRulesBookings.ResumeLayout(False)
        Me.gbNoShowNotificationRulesBookings.ResumeLayout(False)
        Me.gbNoShowNotificationRulesBookings.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
