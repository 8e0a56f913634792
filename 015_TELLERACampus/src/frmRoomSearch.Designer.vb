<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRoomSearch
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRoomSearch))
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlWizard1 = New System.Windows.Forms.Panel()
        Me.chkIgnoreTermExcludedDates = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.chkIgnoreCapacity = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblEnrollment = New TELLERA.Common.Controls.Label()
        Me.numEnrollment = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblPreferences = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.lblRoomType = New TELLERA.Common.Controls.Label()
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlFeatures = New System.Windows.Forms.Panel()
        Me.btnFeaturesRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnFeaturesAddSelected = New TELLERA.Common.Controls.Button()
        Me.dgvFeaturesSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvFeaturesAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.cboTerm = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDomain = New TELLERA.Common.Controls.Label()
        Me.btnTimeBlocks = New TELLERA.Common.Controls.Button()
        Me.pnlDays = New System.Windows.Forms.Panel()
        Me.chkSaturday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkFriday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkThursday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkWednesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkTuesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkMonday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSunday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.timEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.calEndDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.calStartDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.pnlWizard2 = New System.Windows.Forms.Panel()
        Me.tabResults = New System.Windows.Forms.TabControl()
        Me.tabAvailable = New System.Windows.Forms.TabPage()
        Me.dgvRooms = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabCourseConflicts = New System.Windows.Forms.TabPage()
        Me.dgvCourseConflicts = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabEventConflicts = New System.Windows.Forms.TabPage()
        Me.dgvBookingConflicts = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnNext = New TELLERA.Common.Controls.Button()
        Me.btnMovePrevious = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnPrint = New TELLERA.Common.Controls.Button()
        Me.btnRoomInfo = New TELLERA.Common.Controls.Button()
        Me.pnlWizard1.SuspendLayout()
        Me.pnlFeatures.SuspendLayout()
        CType(Me.dgvFeaturesSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvFeaturesAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDays.SuspendLayout()
        Me.pnlWizard2.SuspendLayout()
        Me.tabResults.SuspendLayout()
        Me.tabAvailable.SuspendLayout()
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCourseConflicts.SuspendLayout()
        CType(Me.dgvCourseConflicts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEventConflicts.SuspendLayout()
        CType(Me.dgvBookingConflicts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlWizard1
        '
        Me.pnlWizard1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard1.Controls.Add(Me.chkIgnoreTermExcludedDates)
        Me.pnlWizard1.Controls.Add(Me.cboBuilding)
        Me.pnlWizard1.Controls.Add(Me.chkIgnoreCapacity)
        Me.pnlWizard1.Controls.Add(Me.lblEnrollment)
        Me.pnlWizard1.Controls.Add(Me.numEnrollment)
        Me.pnlWizard1.Controls.Add(Me.lblPreferences)
        Me.pnlWizard1.Controls.Add(Me.Label3)
        Me.pnlWizard1.Controls.Add(Me.lblRoomType)
        Me.pnlWizard1.Controls.Add(Me.cboRoomType)
        Me.pnlWizard1.Controls.Add(Me.pnlFeatures)
        Me.pnlWizard1.Controls.Add(Me.lblBuilding)
        Me.pnlWizard1.Controls.Add(Me.cboTerm)
        Me.pnlWizard1.Controls.Add(Me.Label10)
        Me.pnlWizard1.Controls.Add(Me.cboDomain)
        Me.pnlWizard1.Controls.Add(Me.lblDomain)
        Me.pnlWizard1.Controls.Add(Me.btnTimeBlocks)
        Me.pnlWizard1.Controls.Add(Me.pnlDays)
        Me.pnlWizard1.Controls.Add(Me.timEndTime)
        Me.pnlWizard1.Controls.Add(Me.timStartTime)
        Me.pnlWizard1.Controls.Add(Me.calEndDate)
        Me.pnlWizard1.Controls.Add(Me.calStartDate)
        Me.pnlWizard1.Controls.Add(Me.Label8)
        Me.pnlWizard1.Controls.Add(Me.Label11)
        Me.pnlWizard1.Controls.Add(Me.Label12)
        Me.pnlWizard1.Controls.Add(Me.Label13)
        Me.pnlWizard1.Location = New System.Drawing.Point(2, 1)
        Me.pnlWizard1.Name = "pnlWizard1"
        Me.pnlWizard1.Size = New System.Drawing.Size(572, 483)
        Me.pnlWizard1.TabIndex = 0
        '
        'chkIgnoreTermExcludedDates
        '
        Me.chkIgnoreTermExcludedDates.AutoEllipsis = True
        Me.chkIgnoreTermExcludedDates.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIgnoreTermExcludedDates.Location = New System.Drawing.Point(25, 307)
        Me.chkIgnoreTermExcludedDates.Name = "chkIgnoreTermExcludedDates"
        Me.chkIgnoreTermExcludedDates.Size = New System.Drawing.Size(167, 24)
        Me.chkIgnoreTermExcludedDates.TabIndex = 12
        Me.chkIgnoreTermExcludedDates.Text = "Ignore Term Excluded Dates:"
        Me.chkIgnoreTermExcludedDates.UseVisualStyleBackColor = True
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = CType(0, TELLERA.Common.Constants.BuildingViewType)
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = True
        Me.cboBuilding.Location = New System.Drawing.Point(177, 204)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(188, 21)
        Me.cboBuilding.TabIndex = 8
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'chkIgnoreCapacity
        '
        Me.chkIgnoreCapacity.AutoEllipsis = True
        Me.chkIgnoreCapacity.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIgnoreCapacity.Location = New System.Drawing.Point(25, 284)
        Me.chkIgnoreCapacity.Name = "chkIgnoreCapacity"
        Me.chkIgnoreCapacity.Size = New System.Drawing.Size(167, 24)
        Me.chkIgnoreCapacity.TabIndex = 11
        Me.chkIgnoreCapacity.Text = "Ignore Room Capacity:"
        Me.chkIgnoreCapacity.UseVisualStyleBackColor = True
        '
        'lblEnrollment
        '
        Me.lblEnrollment.AutoEllipsis = True
        Me.lblEnrollment.AutoSize = True
        Me.lblEnrollment.HighlightBorder = False
        Me.lblEnrollment.Location = New System.Drawing.Point(26, 261)
        Me.lblEnrollment.Name = "lblEnrollment"
        Me.lblEnrollment.Size = New System.Drawing.Size(59, 13)
        Me.lblEnrollment.TabIndex = 118
        Me.lblEnrollment.Text = "Enrollment:"
        Me.lblEnrollment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numEnrollment
        '
        Me.numEnrollment.DecimalPlaces = 0
        Me.numEnrollment.DefaultValue = 1.0R
        Me.numEnrollment.Location = New System.Drawing.Point(177, 258)
        Me.numEnrollment.MaximumValue = 999999.0R
        Me.numEnrollment.MinimumValue = 0.0R
        Me.numEnrollment.Name = "numEnrollment"
        Me.numEnrollment.Nullable = False
        Me.numEnrollment.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.NonNegative
        Me.numEnrollment.Size = New System.Drawing.Size(70, 20)
        Me.numEnrollment.TabIndex = 10
        Me.numEnrollment.Text = "0"
        Me.numEnrollment.Value = 0.0R
        '
        'lblPreferences
        '
        Me.lblPreferences.AutoEllipsis = True
        Me.lblPreferences.AutoSize = True
        Me.lblPreferences.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPreferences.HighlightBorder = False
        Me.lblPreferences.Location = New System.Drawing.Point(35, 182)
        Me.lblPreferences.Name = "lblPreferences"
        Me.lblPreferences.Size = New System.Drawing.Size(101, 13)
        Me.lblPreferences.TabIndex = 117
        Me.lblPreferences.Text = "Search Preferences"
        Me.lblPreferences.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(15, 189)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(547, 2)
        Me.Label3.TabIndex = 116
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.HighlightBorder = False
        Me.lblRoomType.Location = New System.Drawing.Point(26, 230)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(100, 20)
        Me.lblRoomType.TabIndex = 114
        Me.lblRoomType.Text = "Room Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.FormattingEnabled = True
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(177, 231)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(188, 21)
        Me.cboRoomType.TabIndex = 9
        Me.cboRoomType.Tag = ""
        Me.cboRoomType.ValueMember = "ID"
        '
        'pnlFeatures
        '
        Me.pnlFeatures.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFeatures.Controls.Add(Me.btnFeaturesRemoveSelected)
        Me.pnlFeatures.Controls.Add(Me.btnFeaturesAddSelected)
        Me.pnlFeatures.Controls.Add(Me.dgvFeaturesSelected)
        Me.pnlFeatures.Controls.Add(Me.dgvFeaturesAvailable)
        Me.pnlFeatures.Controls.Add(Me.Label2)
        Me.pnlFeatures.Location = New System.Drawing.Point(18, 337)
        Me.pnlFeatures.Name = "pnlFeatures"
        Me.pnlFeatures.Size = New System.Drawing.Size(541, 143)
        Me.pnlFeatures.TabIndex = 13
        '
        'btnFeaturesRemoveSelected
        '
        Me.btnFeaturesRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFeaturesRemoveSelected.AutoEllipsis = True
        Me.btnFeaturesRemoveSelected.Location = New System.Drawing.Point(285, 49)
        Me.btnFeaturesRemoveSelected.Name = "btnFeaturesRemoveSelected"
        Me.btnFeaturesRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnFeaturesRemoveSelected.TabIndex = 2
        Me.btnFeaturesRemoveSelected.Text = "<"
        '
        'btnFeaturesAddSelected
        '
        Me.btnFeaturesAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFeaturesAddSelected.AutoEllipsis = True
        Me.btnFeaturesAddSelected.Location = New System.Drawing.Point(285, 17)
        Me.btnFeaturesAddSelected.Name = "btnFeaturesAddSelected"
        Me.btnFeaturesAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnFeaturesAddSelected.TabIndex = 1
        Me.btnFeaturesAddSelected.Text = ">"
        '
        'dgvFeaturesSelected
        '
        Me.dgvFeaturesSelected.AllowUserToAddRows = False
        Me.dgvFeaturesSelected.AllowUserToDeleteRows = False
        Me.dgvFeaturesSelected.AllowUserToOrderColumns = True
        Me.dgvFeaturesSelected.AllowUserToResizeRows = False
        Me.dgvFeaturesSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFeaturesSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFeaturesSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFeaturesSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFeaturesSelected.CheckBoxes = False
        Me.dgvFeaturesSelected.ColorColumnWidth = 0.0!
        Me.dgvFeaturesSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeaturesSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvFeaturesSelected.ColumnsSaved = False
        Me.dgvFeaturesSelected.ColumnsVisible = 1
        Me.dgvFeaturesSelected.DateColumns = CType(resources.GetObject("dgvFeaturesSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.DateFormat = Nothing
        Me.dgvFeaturesSelected.DecimalColumns = CType(resources.GetObject("dgvFeaturesSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.DecimalPlaces = 2
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeaturesSelected.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgvFeaturesSelected.FrozenColumns = CType(resources.GetObject("dgvFeaturesSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.GroupBrowse = False
        Me.dgvFeaturesSelected.HiddenColumns = CType(resources.GetObject("dgvFeaturesSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.IDColumn = 1
        Me.dgvFeaturesSelected.IgnoreSpecialColumns = False
        Me.dgvFeaturesSelected.Location = New System.Drawing.Point(343, 17)
        Me.dgvFeaturesSelected.MoneyColumns = CType(resources.GetObject("dgvFeaturesSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.Name = "dgvFeaturesSelected"
        Me.dgvFeaturesSelected.Navigator = False
        Me.dgvFeaturesSelected.NavigatorNode = Nothing
        Me.dgvFeaturesSelected.Notifications = False
        Me.dgvFeaturesSelected.PercentColumns = CType(resources.GetObject("dgvFeaturesSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.PickerName = Nothing
        Me.dgvFeaturesSelected.ReadOnly = True
        Me.dgvFeaturesSelected.RowHeadersVisible = False
        Me.dgvFeaturesSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFeaturesSelected.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvFeaturesSelected.RowTemplate.Height = 19
        Me.dgvFeaturesSelected.SaveColumns = True
        Me.dgvFeaturesSelected.SelectFirstRow = False
        Me.dgvFeaturesSelected.SelectFirstRowValue = -9999
        Me.dgvFeaturesSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFeaturesSelected.Size = New System.Drawing.Size(195, 123)
        Me.dgvFeaturesSelected.StandardTab = True
        Me.dgvFeaturesSelected.SubduedColumns = CType(resources.GetObject("dgvFeaturesSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.TabIndex = 3
        Me.dgvFeaturesSelected.TimeColumns = CType(resources.GetObject("dgvFeaturesSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.TimeFormat = Nothing
        Me.dgvFeaturesSelected.WeekdayColumns = CType(resources.GetObject("dgvFeaturesSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvFeaturesAvailable
        '
        Me.dgvFeaturesAvailable.AllowUserToAddRows = False
        Me.dgvFeaturesAvailable.AllowUserToDeleteRows = False
        Me.dgvFeaturesAvailable.AllowUserToOrderColumns = True
        Me.dgvFeaturesAvailable.AllowUserToResizeRows = False
        Me.dgvFeaturesAvailable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFeaturesAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFeaturesAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFeaturesAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFeaturesAvailable.CheckBoxes = False
        Me.dgvFeaturesAvailable.ColorColumnWidth = 0.0!
        Me.dgvFeaturesAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeaturesAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvFeaturesAvailable.ColumnsSaved = False
        Me.dgvFeaturesAvailable.ColumnsVisible = 1
        Me.dgvFeaturesAvailable.DateColumns = CType(resources.GetObject("dgvFeaturesAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesAvailable.DateFormat = Nothing
        Me.dgvFeaturesAvailable.DecimalColumns = CType(resources.GetObject("dgvFeaturesAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesAvailable.DecimalPlaces = 2
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeaturesAvailable.DefaultCellStyle = DataGridViewCellStyle24
        Me.dgvFeaturesAvailable.FrozenColumns = CType(resources.GetObject("dgvFeaturesAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesAvailable.GroupBrowse = False
        Me.dgvFeaturesAvailable.HiddenColumns = CType(resources.GetObject("dgvFeaturesAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesAvailable.IDColumn = 1
        Me.dgvFeaturesAvailable.IgnoreSpecialColumns = False
        Me.dgvFeaturesAvailable.Location = New System.Drawing.Point(9, 17)
        Me.dgvFeaturesAvailable.MoneyColumns = CType(resources.GetObject("dgvFeaturesAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesAvailable.Name = "dgvFeaturesAvailable"
        Me.dgvFeaturesAvailable.Navigator = False
        Me.dgvFeaturesAvailable.NavigatorNode = Nothing
        Me.dgvFeaturesAvailable.Notifications = False
        Me.dgvFeaturesAvailable.PercentColumns = CType(resources.GetObject("dgvFeaturesAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesAvailable.PickerName = Nothing
        Me.dgvFeaturesAvailable.ReadOnly = True
        Me.dgvFeaturesAvailable.RowHeadersVisible = False
        Me.dgvFeaturesAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFeaturesAvailable.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvFeaturesAvailable.RowTemplate.Height = 19
        Me.dgvFeaturesAvailable.SaveColumns = True
        Me.dgvFeaturesAvailable.SelectFirstRow = False
        Me.dgvFeaturesAvailable.SelectFirstRowValue = -9999
        Me.dgvFeaturesAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFeaturesAvailable.Size = New System.Drawing.Size(261, 123)
        Me.dgvFeaturesAvailable.StandardTab = True
        Me.dgvFeaturesAvailable.SubduedColumns = CType(resources.GetObject("dgvFeaturesAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesAvailable.TabIndex = 0
        Me.dgvFeaturesAvailable.TimeColumns = CType(resources.GetObject("dgvFeaturesAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesAvailable.TimeFormat = Nothing
        Me.dgvFeaturesAvailable.WeekdayColumns = CType(resources.GetObject("dgvFeaturesAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(6, 1)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 20
        Me.Label2.Text = "Features:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(26, 204)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(100, 21)
        Me.lblBuilding.TabIndex = 115
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTerm
        '
        Me.cboTerm.DisplayMember = "Description"
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.InitialValueIsNothing = False
        Me.cboTerm.Location = New System.Drawing.Point(131, 38)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.PreventDropDown = False
        Me.cboTerm.SelectNothingFlag = False
        Me.cboTerm.Size = New System.Drawing.Size(198, 21)
        Me.cboTerm.TabIndex = 1
        Me.cboTerm.ValueMember = "DomainTermID"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.AutoSize = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(12, 43)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.TabIndex = 79
        Me.Label10.Text = "Term:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomain
        '
        Me.cboDomain.DisplayMember = "Description"
        Me.cboDomain.FormattingEnabled = True
        Me.cboDomain.InitialValueIsNothing = False
        Me.cboDomain.Location = New System.Drawing.Point(131, 11)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(198, 21)
        Me.cboDomain.TabIndex = 0
        Me.cboDomain.ValueMember = "ID"
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(12, 12)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(114, 20)
        Me.lblDomain.TabIndex = 77
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnTimeBlocks
        '
        Me.btnTimeBlocks.AutoEllipsis = True
        Me.btnTimeBlocks.Location = New System.Drawing.Point(335, 38)
        Me.btnTimeBlocks.Name = "btnTimeBlocks"
        Me.btnTimeBlocks.Size = New System.Drawing.Size(75, 23)
        Me.btnTimeBlocks.TabIndex = 2
        Me.btnTimeBlocks.Text = "&Time Blocks"
        Me.btnTimeBlocks.UseVisualStyleBackColor = True
        '
        'pnlDays
        '
        Me.pnlDays.Controls.Add(Me.chkSaturday)
        Me.pnlDays.Controls.Add(Me.chkFriday)
        Me.pnlDays.Controls.Add(Me.chkThursday)
        Me.pnlDays.Controls.Add(Me.chkWednesday)
        Me.pnlDays.Controls.Add(Me.chkTuesday)
        Me.pnlDays.Controls.Add(Me.chkMonday)
        Me.pnlDays.Controls.Add(Me.chkSunday)
        Me.pnlDays.Location = New System.Drawing.Point(10, 126)
        Me.pnlDays.Name = "pnlDays"
        Me.pnlDays.Size = New System.Drawing.Size(292, 38)
        Me.pnlDays.TabIndex = 7
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoEllipsis = True
        Me.chkSaturday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkSaturday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSaturday.Location = New System.Drawing.Point(240, 0)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(40, 38)
        Me.chkSaturday.TabIndex = 6
        Me.chkSaturday.Text = "Sa"
        Me.chkSaturday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSaturday.UseVisualStyleBackColor = True
        '
        'chkFriday
        '
        Me.chkFriday.AutoEllipsis = True
        Me.chkFriday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkFriday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkFriday.Location = New System.Drawing.Point(200, 0)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(40, 38)
        Me.chkFriday.TabIndex = 5
        Me.chkFriday.Text = "F"
        Me.chkFriday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkFriday.UseVisualStyleBackColor = True
        '
        'chkThursday
        '
        Me.chkThursday.AutoEllipsis = True
        Me.chkThursday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkThursday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkThursday.Location = New System.Drawing.Point(160, 0)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(40, 38)
        Me.chkThursday.TabIndex = 4
        Me.chkThursday.Text = "Th"
        Me.chkThursday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkThursday.UseVisualStyleBackColor = True
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoEllipsis = True
        Me.chkWednesday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkWednesday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkWednesday.Location = New System.Drawing.Point(120, 0)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(40, 38)
        Me.chkWednesday.TabIndex = 3
        Me.chkWednesday.Text = "W"
        Me.chkWednesday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkWednesday.UseVisualStyleBackColor = True
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoEllipsis = True
        Me.chkTuesday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkTuesday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkTuesday.Location = New System.Drawing.Point(80, 0)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(40, 38)
        Me.chkTuesday.TabIndex = 2
        Me.chkTuesday.Text = "Tu"
        Me.chkTuesday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkTuesday.UseVisualStyleBackColor = True
        '
        'chkMonday
        '
        Me.chkMonday.AutoEllipsis = True
        Me.chkMonday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkMonday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkMonday.Location = New System.Drawing.Point(40, 0)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(40, 38)
        Me.chkMonday.TabIndex = 1
        Me.chkMonday.Text = "M"
        Me.chkMonday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkMonday.UseVisualStyleBackColor = True
        '
        'chkSunday
        '
        Me.chkSunday.AutoEllipsis = True
        Me.chkSunday.CheckAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.chkSunday.Dock = System.Windows.Forms.DockStyle.Left
        Me.chkSunday.Location = New System.Drawing.Point(0, 0)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(40, 38)
        Me.chkSunday.TabIndex = 0
        Me.chkSunday.Text = "Su"
        Me.chkSunday.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.chkSunday.UseVisualStyleBackColor = True
        '
        'timEndTime
        '
        Me.timEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Null
        Me.timEndTime.Location = New System.Drawing.Point(308, 91)
        Me.timEndTime.LockTimeSelection = False
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New System.Drawing.Size(97, 20)
        Me.timEndTime.TabIndex = 6
        Me.timEndTime.TimeFormat = "h:mm tt"
        Me.timEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'timStartTime
        '
        Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Null
        Me.timStartTime.Location = New System.Drawing.Point(308, 65)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(97, 20)
        Me.timStartTime.TabIndex = 5
        Me.timStartTime.TimeFormat = "h:mm tt"
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'calEndDate
        '
        Me.calEndDate.BackColor = System.Drawing.SystemColors.Control
        Me.calEndDate.BuildingID = 0
        Me.calEndDate.DateFormat = Nothing
        Me.calEndDate.DateSelected = New Date(CType(0, Long))
        Me.calEndDate.Location = New System.Drawing.Point(131, 91)
        Me.calEndDate.Name = "calEndDate"
        Me.calEndDate.Size = New System.Drawing.Size(97, 20)
        Me.calEndDate.TabIndex = 4
        '
        'calStartDate
        '
        Me.calStartDate.BackColor = System.Drawing.SystemColors.Control
        Me.calStartDate.BuildingID = 0
        Me.calStartDate.DateFormat = Nothing
        Me.calStartDate.DateSelected = New Date(CType(0, Long))
        Me.calStartDate.Location = New System.Drawing.Point(131, 65)
        Me.calStartDate.Name = "calStartDate"
        Me.calStartDate.Size = New System.Drawing.Size(97, 20)
        Me.calStartDate.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.AutoSize = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(12, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 56
        Me.Label8.Text = "Start Date:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.AutoSize = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(244, 93)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 13)
        Me.Label11.TabIndex = 59
        Me.Label11.Text = "End Time:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.AutoSize = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(244, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 58
        Me.Label12.Text = "Start Time:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.AutoSize = True
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(12, 93)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 13)
        Me.Label13.TabIndex = 57
        Me.Label13.Text = "End Date:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlWizard2
        '
        Me.pnlWizard2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard2.Controls.Add(Me.tabResults)
        Me.pnlWizard2.Location = New System.Drawing.Point(2, 1)
        Me.pnlWizard2.Name = "pnlWizard2"
        Me.pnlWizard2.Size = New System.Drawing.Size(572, 483)
        Me.pnlWizard2.TabIndex = 0
        Me.pnlWizard2.Visible = False
        '
        'tabResults
        '
        Me.tabResults.Controls.Add(Me.tabAvailable)
        Me.tabResults.Controls.Add(Me.tabCourseConflicts)
        Me.tabResults.Controls.Add(Me.tabEventConflicts)
        Me.tabResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabResults.Location = New System.Drawing.Point(0, 0)
        Me.tabResults.Name = "tabResults"
        Me.tabResults.SelectedIndex = 0
        Me.tabResults.Size = New System.Drawing.Size(572, 483)
        Me.tabResults.TabIndex = 1
        '
        'tabAvailable
        '
        Me.tabAvailable.Controls.Add(Me.dgvRooms)
        Me.tabAvailable.Location = New System.Drawing.Point(4, 22)
        Me.tabAvailable.Name = "tabAvailable"
        Me.tabAvailable.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAvailable.Size = New System.Drawing.Size(564, 457)
        Me.tabAvailable.TabIndex = 0
        Me.tabAvailable.Text = "Available Rooms"
        Me.tabAvailable.UseVisualStyleBackColor = True
        '
        'dgvRooms
        '
        Me.dgvRooms.AllowUserToAddRows = False
        Me.dgvRooms.AllowUserToDeleteRows = False
        Me.dgvRooms.AllowUserToOrderColumns = True
        Me.dgvRooms.AllowUserToResizeRows = False
        Me.dgvRooms.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRooms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRooms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvRooms.CheckBoxes = False
        Me.dgvRooms.ColorColumnWidth = 0.0!
        Me.dgvRooms.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle26
        Me.dgvRooms.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRooms.ColumnsSaved = False
        Me.dgvRooms.ColumnsVisible = 5
        Me.dgvRooms.DateColumns = CType(resources.GetObject("dgvRooms.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DateFormat = Nothing
        Me.dgvRooms.DecimalColumns = CType(resources.GetObject("dgvRooms.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DecimalPlaces = 2
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.DefaultCellStyle = DataGridViewCellStyle27
        Me.dgvRooms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRooms.FrozenColumns = CType(resources.GetObject("dgvRooms.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.GroupBrowse = False
        Me.dgvRooms.HiddenColumns = CType(resources.GetObject("dgvRooms.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.IDColumn = 5
        Me.dgvRooms.IgnoreSpecialColumns = False
        Me.dgvRooms.Location = New System.Drawing.Point(3, 3)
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
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvRooms.RowsDefaultCellStyle = DataGridViewCellStyle36
        Me.dgvRooms.RowTemplate.Height = 19
        Me.dgvRooms.SaveColumns = True
        Me.dgvRooms.SelectFirstRow = False
        Me.dgvRooms.SelectFirstRowValue = -9999
        Me.dgvRooms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRooms.Size = New System.Drawing.Size(558, 451)
        Me.dgvRooms.StandardTab = True
        Me.dgvRooms.SubduedColumns = CType(resources.GetObject("dgvRooms.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TabIndex = 0
        Me.dgvRooms.TimeColumns = CType(resources.GetObject("dgvRooms.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TimeFormat = Nothing
        Me.dgvRooms.WeekdayColumns = CType(resources.GetObject("dgvRooms.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabCourseConflicts
        '
        Me.tabCourseConflicts.Controls.Add(Me.dgvCourseConflicts)
        Me.tabCourseConflicts.Location = New System.Drawing.Point(4, 22)
        Me.tabCourseConflicts.Name = "tabCourseConflicts"
        Me.tabCourseConflicts.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCourseConflicts.Size = New System.Drawing.Size(564, 457)
        Me.tabCourseConflicts.TabIndex = 1
        Me.tabCourseConflicts.Text = "Academic Conflicts"
        Me.tabCourseConflicts.UseVisualStyleBackColor = True
        '
        'dgvCourseConflicts
        '
        Me.dgvCourseConflicts.AllowUserToAddRows = False
        Me.dgvCourseConflicts.AllowUserToDeleteRows = False
        Me.dgvCourseConflicts.AllowUserToOrderColumns = True
        Me.dgvCourseConflicts.AllowUserToResizeRows = False
        Me.dgvCourseConflicts.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourseConflicts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCourseConflicts.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourseConflicts.CheckBoxes = False
        Me.dgvCourseConflicts.ColorColumnWidth = 0.0!
        Me.dgvCourseConflicts.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseConflicts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.dgvCourseConflicts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCourseConflicts.ColumnsSaved = False
        Me.dgvCourseConflicts.ColumnsVisible = 13
        Me.dgvCourseConflicts.DateColumns = CType(resources.GetObject("dgvCourseConflicts.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseConflicts.DateFormat = Nothing
        Me.dgvCourseConflicts.DecimalColumns = CType(resources.GetObject("dgvCourseConflicts.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseConflicts.DecimalPlaces = 2
        DataGridViewCellStyle35.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle35.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle35.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseConflicts.DefaultCellStyle = DataGridViewCellStyle35
        Me.dgvCourseConflicts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCourseConflicts.FrozenColumns = CType(resources.GetObject("dgvCourseConflicts.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseConflicts.GroupBrowse = False
        Me.dgvCourseConflicts.HiddenColumns = CType(resources.GetObject("dgvCourseConflicts.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseConflicts.IDColumn = 13
        Me.dgvCourseConflicts.IgnoreSpecialColumns = False
        Me.dgvCourseConflicts.Location = New System.Drawing.Point(3, 3)
        Me.dgvCourseConflicts.MoneyColumns = CType(resources.GetObject("dgvCourseConflicts.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseConflicts.Name = "dgvCourseConflicts"
        Me.dgvCourseConflicts.Navigator = False
        Me.dgvCourseConflicts.NavigatorNode = Nothing
        Me.dgvCourseConflicts.Notifications = False
        Me.dgvCourseConflicts.PercentColumns = CType(resources.GetObject("dgvCourseConflicts.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseConflicts.PickerName = Nothing
        Me.dgvCourseConflicts.ReadOnly = True
        Me.dgvCourseConflicts.RowHeadersVisible = False
        Me.dgvCourseConflicts.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCourseConflicts.RowsDefaultCellStyle = DataGridViewCellStyle44
        Me.dgvCourseConflicts.RowTemplate.Height = 19
        Me.dgvCourseConflicts.SaveColumns = True
        Me.dgvCourseConflicts.SelectFirstRow = False
        Me.dgvCourseConflicts.SelectFirstRowValue = -9999
        Me.dgvCourseConflicts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourseConflicts.Size = New System.Drawing.Size(558, 423)
        Me.dgvCourseConflicts.StandardTab = True
        Me.dgvCourseConflicts.SubduedColumns = CType(resources.GetObject("dgvCourseConflicts.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseConflicts.TabIndex = 1
        Me.dgvCourseConflicts.TimeColumns = CType(resources.GetObject("dgvCourseConflicts.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseConflicts.TimeFormat = Nothing
        Me.dgvCourseConflicts.WeekdayColumns = CType(resources.GetObject("dgvCourseConflicts.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabEventConflicts
        '
        Me.tabEventConflicts.Controls.Add(Me.dgvBookingConflicts)
        Me.tabEventConflicts.Location = New System.Drawing.Point(4, 22)
        Me.tabEventConflicts.Name = "tabEventConflicts"
        Me.tabEventConflicts.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEventConflicts.Size = New System.Drawing.Size(564, 457)
        Me.tabEventConflicts.TabIndex = 2
        Me.tabEventConflicts.Text = "Event Conflicts"
        Me.tabEventConflicts.UseVisualStyleBackColor = True
        '
        'dgvBookingConflicts
        '
        Me.dgvBookingConflicts.AllowUserToAddRows = False
        Me.dgvBookingConflicts.AllowUserToDeleteRows = False
        Me.dgvBookingConflicts.AllowUserToOrderColumns = True
        Me.dgvBookingConflicts.AllowUserToResizeRows = False
        Me.dgvBookingConflicts.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookingConflicts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBookingConflicts.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookingConflicts.CheckBoxes = False
        Me.dgvBookingConflicts.ColorColumnWidth = 0.0!
        Me.dgvBookingConflicts.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle45.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingConflicts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle45
        Me.dgvBookingConflicts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBookingConflicts.ColumnsSaved = False
        Me.dgvBookingConflicts.ColumnsVisible = 15
        Me.dgvBookingConflicts.DateColumns = CType(resources.GetObject("dgvBookingConflicts.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.DateFormat = Nothing
        Me.dgvBookingConflicts.DecimalColumns = CType(resources.GetObject("dgvBookingConflicts.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.DecimalPlaces = 2
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingConflicts.DefaultCellStyle = DataGridViewCellStyle46
        Me.dgvBookingConflicts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBookingConflicts.FrozenColumns = CType(resources.GetObject("dgvBookingConflicts.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.GroupBrowse = False
        Me.dgvBookingConflicts.HiddenColumns = CType(resources.GetObject("dgvBookingConflicts.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.IDColumn = 15
        Me.dgvBookingConflicts.IgnoreSpecialColumns = False
        Me.dgvBookingConflicts.Location = New System.Drawing.Point(3, 3)
        Me.dgvBookingConflicts.MoneyColumns = CType(resources.GetObject("dgvBookingConflicts.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.Name = "dgvBookingConflicts"
        Me.dgvBookingConflicts.Navigator = False
        Me.dgvBookingConflicts.NavigatorNode = Nothing
        Me.dgvBookingConflicts.Notifications = False
        Me.dgvBookingConflicts.PercentColumns = CType(resources.GetObject("dgvBookingConflicts.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.PickerName = Nothing
        Me.dgvBookingConflicts.ReadOnly = True
        Me.dgvBookingConflicts.RowHeadersVisible = False
        Me.dgvBookingConflicts.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBookingConflicts.RowsDefaultCellStyle = DataGridViewCellStyle47
        Me.dgvBookingConflicts.RowTemplate.Height = 19
        Me.dgvBookingConflicts.SaveColumns = True
        Me.dgvBookingConflicts.SelectFirstRow = False
        Me.dgvBookingConflicts.SelectFirstRowValue = -9999
        Me.dgvBookingConflicts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookingConflicts.Size = New System.Drawing.Size(558, 423)
        Me.dgvBookingConflicts.StandardTab = True
        Me.dgvBookingConflicts.SubduedColumns = CType(resources.GetObject("dgvBookingConflicts.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.TabIndex = 1
        Me.dgvBookingConflicts.TimeColumns = CType(resources.GetObject("dgvBookingConflicts.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.TimeFormat = Nothing
        Me.dgvBookingConflicts.WeekdayColumns = CType(resources.GetObject("dgvBookingConflicts.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Location = New System.Drawing.Point(499, 490)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "&Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnMovePrevious
        '
        Me.btnMovePrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMovePrevious.AutoEllipsis = True
        Me.btnMovePrevious.Location = New System.Drawing.Point(418, 490)
        Me.btnMovePrevious.Name = "btnMovePrevious"
        Me.btnMovePrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnMovePrevious.TabIndex = 4
        Me.btnMovePrevious.Text = "< &Previous"
        Me.btnMovePrevious.UseVisualStyleBackColor = True
        Me.btnMovePrevious.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(2, 490)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.Location = New System.Drawing.Point(332, 490)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "P&rint"
        Me.btnPrint.UseVisualStyleBackColor = True
        Me.btnPrint.Visible = False
        '
        'btnRoomInfo
        '
        Me.btnRoomInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoomInfo.AutoEllipsis = True
        Me.btnRoomInfo.Location = New System.Drawing.Point(192, 490)
        Me.btnRoomInfo.Name = "btnRoomInfo"
        Me.btnRoomInfo.Size = New System.Drawing.Size(116, 23)
        Me.btnRoomInfo.TabIndex = 5
        Me.btnRoomInfo.Text = "&Room Info"
        Me.btnRoomInfo.UseVisualStyleBackColor = True
        Me.btnRoomInfo.Visible = False
        '
        'frmRoomSearch
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(576, 515)
        Me.Controls.Add(Me.btnRoomInfo)
        Me.Controls.Add(Me.pnlWizard1)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.pnlWizard2)
        Me.Controls.Add(Me.btnMovePrevious)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNext)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(592, 553)
        Me.Name = "frmRoomSearch"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Search For Rooms"
        Me.pnlWizard1.ResumeLayout(False)
        Me.pnlWizard1.PerformLayout()
        Me.pnlFeatures.ResumeLayout(False)
        Me.pnlFeatures.PerformLayout()
        CType(Me.dgvFeaturesSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvFeaturesAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDays.ResumeLayout(False)
        Me.pnlWizard2.ResumeLayout(False)
        Me.tabResults.ResumeLayout(False)
        Me.tabAvailable.ResumeLayout(False)
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCourseConflicts.ResumeLayout(False)
        CType(Me.dgvCourseConflicts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEventConflicts.ResumeLayout(False)
        CType(Me.dgvBookingConflicts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlWizard1 As System.Windows.Forms.Panel
    Friend WithEvents pnlWizard2 As System.Windows.Forms.Panel
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents btnMovePrevious As TELLERA.Common.Controls.Button
    Friend WithEvents btnTimeBlocks As TELLERA.Common.Controls.Button
    Friend WithEvents pnlDays As System.Windows.Forms.Panel
    Friend WithEvents chkSaturday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkFriday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkThursday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkWednesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkTuesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkMonday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSunday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents calEndDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents calStartDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTerm As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents chkIgnoreCapacity As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblEnrollment As TELLERA.Common.Controls.Label
    Friend WithEvents numEnrollment As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblPreferences As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlFeatures As System.Windows.Forms.Panel
    Friend WithEvents btnFeaturesRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnFeaturesAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents dgvFeaturesSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvFeaturesAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents dgvRooms As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabResults As System.Windows.Forms.TabControl
    Friend WithEvents tabAvailable As System.Windows.Forms.TabPage
    Friend WithEvents tabCourseConflicts As System.Windows.Forms.TabPage
    Friend WithEvents dgvCourseConflicts As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabEventConflicts As System.Windows.Forms.TabPage
    Friend WithEvents dgvBookingConflicts As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
    Friend WithEvents chkIgnoreTermExcludedDates As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnRoomInfo As TELLERA.Common.Controls.Button
End Class
