<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScenarioResolveSearch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScenarioResolveSearch))
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle90 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlSearch = New System.Windows.Forms.Panel()
        Me.lblSharedSpaceEnrollment = New TELLERA.Common.Controls.Label()
        Me.chkIgnoreCapacity = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.numActualEnrollment = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.numEstimatedEnrollment = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.dgvPreferences = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblLoadFactor = New TELLERA.Common.Controls.Label()
        Me.numLoadFactor = New TELLERA.Common.Controls.NumericTextBox(Me.components)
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
        Me.pnlRooms = New System.Windows.Forms.Panel()
        Me.tabRooms = New System.Windows.Forms.TabControl()
        Me.tabAvailable = New System.Windows.Forms.TabPage()
        Me.dgvRooms = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlBottom = New System.Windows.Forms.Panel()
        Me.btnRoomInfo = New TELLERA.Common.Controls.Button()
        Me.lblRoomExcluded = New TELLERA.Common.Controls.Label()
        Me.tabConflict = New System.Windows.Forms.TabPage()
        Me.dgvConflicts = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnNext = New TELLERA.Common.Controls.Button()
        Me.btnPrevious = New TELLERA.Common.Controls.Button()
        Me.tabEventConflicts = New System.Windows.Forms.TabPage()
        Me.dgvBookingConflicts = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlSearch.SuspendLayout()
        CType(Me.dgvPreferences, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFeatures.SuspendLayout()
        CType(Me.dgvFeaturesSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvFeaturesAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRooms.SuspendLayout()
        Me.tabRooms.SuspendLayout()
        Me.tabAvailable.SuspendLayout()
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBottom.SuspendLayout()
        Me.tabConflict.SuspendLayout()
        CType(Me.dgvConflicts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEventConflicts.SuspendLayout()
        CType(Me.dgvBookingConflicts, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlSearch
        '
        Me.pnlSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlSearch.Controls.Add(Me.lblSharedSpaceEnrollment)
        Me.pnlSearch.Controls.Add(Me.chkIgnoreCapacity)
        Me.pnlSearch.Controls.Add(Me.cboBuilding)
        Me.pnlSearch.Controls.Add(Me.numActualEnrollment)
        Me.pnlSearch.Controls.Add(Me.Label9)
        Me.pnlSearch.Controls.Add(Me.numEstimatedEnrollment)
        Me.pnlSearch.Controls.Add(Me.Label8)
        Me.pnlSearch.Controls.Add(Me.Label7)
        Me.pnlSearch.Controls.Add(Me.txtNotes)
        Me.pnlSearch.Controls.Add(Me.Label6)
        Me.pnlSearch.Controls.Add(Me.Label4)
        Me.pnlSearch.Controls.Add(Me.Label5)
        Me.pnlSearch.Controls.Add(Me.dgvPreferences)
        Me.pnlSearch.Controls.Add(Me.lblLoadFactor)
        Me.pnlSearch.Controls.Add(Me.numLoadFactor)
        Me.pnlSearch.Controls.Add(Me.lblPreferences)
        Me.pnlSearch.Controls.Add(Me.Label3)
        Me.pnlSearch.Controls.Add(Me.lblRoomType)
        Me.pnlSearch.Controls.Add(Me.cboRoomType)
        Me.pnlSearch.Controls.Add(Me.pnlFeatures)
        Me.pnlSearch.Controls.Add(Me.lblBuilding)
        Me.pnlSearch.Location = New System.Drawing.Point(2, 1)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(639, 497)
        Me.pnlSearch.TabIndex = 0
        '
        'lblSharedSpaceEnrollment
        '
        Me.lblSharedSpaceEnrollment.AutoEllipsis = True
        Me.lblSharedSpaceEnrollment.AutoSize = True
        Me.lblSharedSpaceEnrollment.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSharedSpaceEnrollment.HighlightBorder = False
        Me.lblSharedSpaceEnrollment.Location = New System.Drawing.Point(259, 187)
        Me.lblSharedSpaceEnrollment.Name = "lblSharedSpaceEnrollment"
        Me.lblSharedSpaceEnrollment.Size = New System.Drawing.Size(130, 13)
        Me.lblSharedSpaceEnrollment.TabIndex = 118
        Me.lblSharedSpaceEnrollment.Text = "Shared Space Enrollment:"
        Me.lblSharedSpaceEnrollment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIgnoreCapacity
        '
        Me.chkIgnoreCapacity.AutoEllipsis = True
        Me.chkIgnoreCapacity.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIgnoreCapacity.Location = New System.Drawing.Point(10, 344)
        Me.chkIgnoreCapacity.Name = "chkIgnoreCapacity"
        Me.chkIgnoreCapacity.Size = New System.Drawing.Size(167, 24)
        Me.chkIgnoreCapacity.TabIndex = 7
        Me.chkIgnoreCapacity.Text = "Ignore Room Capacity:"
        Me.chkIgnoreCapacity.UseVisualStyleBackColor = True
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Building
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = True
        Me.cboBuilding.Location = New System.Drawing.Point(162, 264)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(188, 21)
        Me.cboBuilding.TabIndex = 4
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'numActualEnrollment
        '
        Me.numActualEnrollment.DecimalPlaces = 0
        Me.numActualEnrollment.DefaultValue = 0.0R
        Me.numActualEnrollment.Location = New System.Drawing.Point(162, 210)
        Me.numActualEnrollment.MaximumValue = 999999.0R
        Me.numActualEnrollment.MinimumValue = 0.0R
        Me.numActualEnrollment.Name = "numActualEnrollment"
        Me.numActualEnrollment.Nullable = False
        Me.numActualEnrollment.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numActualEnrollment.ReadOnly = True
        Me.numActualEnrollment.Size = New System.Drawing.Size(78, 20)
        Me.numActualEnrollment.TabIndex = 3
        Me.numActualEnrollment.Text = "0"
        Me.numActualEnrollment.Value = 0.0R
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.AutoSize = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(11, 213)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(92, 13)
        Me.Label9.TabIndex = 117
        Me.Label9.Text = "Actual Enrollment:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numEstimatedEnrollment
        '
        Me.numEstimatedEnrollment.DecimalPlaces = 0
        Me.numEstimatedEnrollment.DefaultValue = 0.0R
        Me.numEstimatedEnrollment.Location = New System.Drawing.Point(162, 184)
        Me.numEstimatedEnrollment.MaximumValue = 999999.0R
        Me.numEstimatedEnrollment.MinimumValue = 0.0R
        Me.numEstimatedEnrollment.Name = "numEstimatedEnrollment"
        Me.numEstimatedEnrollment.Nullable = False
        Me.numEstimatedEnrollment.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numEstimatedEnrollment.ReadOnly = True
        Me.numEstimatedEnrollment.Size = New System.Drawing.Size(78, 20)
        Me.numEstimatedEnrollment.TabIndex = 2
        Me.numEstimatedEnrollment.Text = "0"
        Me.numEstimatedEnrollment.Value = 0.0R
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.AutoSize = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(11, 187)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 13)
        Me.Label8.TabIndex = 115
        Me.Label8.Text = "Estimated Enrollment:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.AutoSize = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(11, 31)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 114
        Me.Label7.Text = "Preferences:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(162, 126)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(470, 52)
        Me.txtNotes.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(11, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 13)
        Me.Label6.TabIndex = 112
        Me.Label6.Text = "Notes:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(20, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 111
        Me.Label4.Text = "Original Preferences"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoEllipsis = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(0, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(639, 2)
        Me.Label5.TabIndex = 110
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvPreferences
        '
        Me.dgvPreferences.AllowUserToAddRows = False
        Me.dgvPreferences.AllowUserToDeleteRows = False
        Me.dgvPreferences.AllowUserToOrderColumns = True
        Me.dgvPreferences.AllowUserToResizeRows = False
        Me.dgvPreferences.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPreferences.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPreferences.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPreferences.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPreferences.CheckBoxes = False
        Me.dgvPreferences.ColorColumnWidth = 0.0!
        Me.dgvPreferences.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle64.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle64.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle64.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle64.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle64.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle64.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreferences.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle64
        Me.dgvPreferences.ColumnsSaved = False
        Me.dgvPreferences.ColumnsVisible = 3
        Me.dgvPreferences.DateColumns = CType(resources.GetObject("dgvPreferences.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.DateFormat = Nothing
        Me.dgvPreferences.DecimalColumns = CType(resources.GetObject("dgvPreferences.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.DecimalPlaces = 2
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle65.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle65.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle65.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle65.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle65.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreferences.DefaultCellStyle = DataGridViewCellStyle65
        Me.dgvPreferences.FrozenColumns = CType(resources.GetObject("dgvPreferences.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.GroupBrowse = False
        Me.dgvPreferences.HiddenColumns = CType(resources.GetObject("dgvPreferences.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.IDColumn = 3
        Me.dgvPreferences.IgnoreSpecialColumns = False
        Me.dgvPreferences.Location = New System.Drawing.Point(162, 31)
        Me.dgvPreferences.MoneyColumns = CType(resources.GetObject("dgvPreferences.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.Name = "dgvPreferences"
        Me.dgvPreferences.Navigator = False
        Me.dgvPreferences.NavigatorNode = Nothing
        Me.dgvPreferences.Notifications = False
        Me.dgvPreferences.PercentColumns = CType(resources.GetObject("dgvPreferences.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.PickerName = Nothing
        Me.dgvPreferences.ReadOnly = True
        Me.dgvPreferences.RowHeadersVisible = False
        Me.dgvPreferences.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPreferences.RowsDefaultCellStyle = DataGridViewCellStyle66
        Me.dgvPreferences.RowTemplate.Height = 19
        Me.dgvPreferences.SaveColumns = True
        Me.dgvPreferences.SelectFirstRow = False
        Me.dgvPreferences.SelectFirstRowValue = -9999
        Me.dgvPreferences.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPreferences.Size = New System.Drawing.Size(471, 89)
        Me.dgvPreferences.StandardTab = True
        Me.dgvPreferences.SubduedColumns = CType(resources.GetObject("dgvPreferences.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.TabIndex = 0
        Me.dgvPreferences.TimeColumns = CType(resources.GetObject("dgvPreferences.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.TimeFormat = Nothing
        Me.dgvPreferences.WeekdayColumns = CType(resources.GetObject("dgvPreferences.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblLoadFactor
        '
        Me.lblLoadFactor.AutoEllipsis = True
        Me.lblLoadFactor.AutoSize = True
        Me.lblLoadFactor.HighlightBorder = False
        Me.lblLoadFactor.Location = New System.Drawing.Point(11, 321)
        Me.lblLoadFactor.Name = "lblLoadFactor"
        Me.lblLoadFactor.Size = New System.Drawing.Size(105, 13)
        Me.lblLoadFactor.TabIndex = 108
        Me.lblLoadFactor.Text = "Seat Fill Percentage:"
        Me.lblLoadFactor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numLoadFactor
        '
        Me.numLoadFactor.DecimalPlaces = 0
        Me.numLoadFactor.DefaultValue = 1.0R
        Me.numLoadFactor.Location = New System.Drawing.Point(162, 318)
        Me.numLoadFactor.MaximumValue = 100.0R
        Me.numLoadFactor.MinimumValue = 0.0R
        Me.numLoadFactor.Name = "numLoadFactor"
        Me.numLoadFactor.Nullable = False
        Me.numLoadFactor.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Percent
        Me.numLoadFactor.Size = New System.Drawing.Size(70, 20)
        Me.numLoadFactor.TabIndex = 6
        Me.numLoadFactor.Text = "100"
        Me.numLoadFactor.Value = 1.0R
        '
        'lblPreferences
        '
        Me.lblPreferences.AutoEllipsis = True
        Me.lblPreferences.AutoSize = True
        Me.lblPreferences.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPreferences.HighlightBorder = False
        Me.lblPreferences.Location = New System.Drawing.Point(20, 242)
        Me.lblPreferences.Name = "lblPreferences"
        Me.lblPreferences.Size = New System.Drawing.Size(101, 13)
        Me.lblPreferences.TabIndex = 106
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
        Me.Label3.Location = New System.Drawing.Point(0, 249)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(639, 2)
        Me.Label3.TabIndex = 105
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.HighlightBorder = False
        Me.lblRoomType.Location = New System.Drawing.Point(11, 290)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(100, 20)
        Me.lblRoomType.TabIndex = 18
        Me.lblRoomType.Text = "Room Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.FormattingEnabled = True
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(162, 291)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(188, 21)
        Me.cboRoomType.TabIndex = 5
        Me.cboRoomType.Tag = ""
        Me.cboRoomType.ValueMember = "ID"
        '
        'pnlFeatures
        '
        Me.pnlFeatures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlFeatures.Controls.Add(Me.btnFeaturesRemoveSelected)
        Me.pnlFeatures.Controls.Add(Me.btnFeaturesAddSelected)
        Me.pnlFeatures.Controls.Add(Me.dgvFeaturesSelected)
        Me.pnlFeatures.Controls.Add(Me.dgvFeaturesAvailable)
        Me.pnlFeatures.Controls.Add(Me.Label2)
        Me.pnlFeatures.Location = New System.Drawing.Point(3, 375)
        Me.pnlFeatures.Name = "pnlFeatures"
        Me.pnlFeatures.Size = New System.Drawing.Size(633, 119)
        Me.pnlFeatures.TabIndex = 8
        '
        'btnFeaturesRemoveSelected
        '
        Me.btnFeaturesRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFeaturesRemoveSelected.AutoEllipsis = True
        Me.btnFeaturesRemoveSelected.Location = New System.Drawing.Point(377, 49)
        Me.btnFeaturesRemoveSelected.Name = "btnFeaturesRemoveSelected"
        Me.btnFeaturesRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnFeaturesRemoveSelected.TabIndex = 2
        Me.btnFeaturesRemoveSelected.Text = "<"
        '
        'btnFeaturesAddSelected
        '
        Me.btnFeaturesAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFeaturesAddSelected.AutoEllipsis = True
        Me.btnFeaturesAddSelected.Location = New System.Drawing.Point(377, 17)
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
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle67.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle67.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle67.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle67.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle67.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeaturesSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle67
        Me.dgvFeaturesSelected.ColumnsSaved = False
        Me.dgvFeaturesSelected.ColumnsVisible = 1
        Me.dgvFeaturesSelected.DateColumns = CType(resources.GetObject("dgvFeaturesSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.DateFormat = Nothing
        Me.dgvFeaturesSelected.DecimalColumns = CType(resources.GetObject("dgvFeaturesSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.DecimalPlaces = 2
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle76.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle76.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle76.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle76.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle76.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeaturesSelected.DefaultCellStyle = DataGridViewCellStyle76
        Me.dgvFeaturesSelected.FrozenColumns = CType(resources.GetObject("dgvFeaturesSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.GroupBrowse = False
        Me.dgvFeaturesSelected.HiddenColumns = CType(resources.GetObject("dgvFeaturesSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesSelected.IDColumn = 1
        Me.dgvFeaturesSelected.IgnoreSpecialColumns = False
        Me.dgvFeaturesSelected.Location = New System.Drawing.Point(435, 17)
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
        DataGridViewCellStyle77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFeaturesSelected.RowsDefaultCellStyle = DataGridViewCellStyle77
        Me.dgvFeaturesSelected.RowTemplate.Height = 19
        Me.dgvFeaturesSelected.SaveColumns = True
        Me.dgvFeaturesSelected.SelectFirstRow = False
        Me.dgvFeaturesSelected.SelectFirstRowValue = -9999
        Me.dgvFeaturesSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFeaturesSelected.Size = New System.Drawing.Size(195, 99)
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
        Me.dgvFeaturesAvailable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvFeaturesAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFeaturesAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFeaturesAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFeaturesAvailable.CheckBoxes = False
        Me.dgvFeaturesAvailable.ColorColumnWidth = 0.0!
        Me.dgvFeaturesAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle78.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle78.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle78.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle78.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle78.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeaturesAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle78
        Me.dgvFeaturesAvailable.ColumnsSaved = False
        Me.dgvFeaturesAvailable.ColumnsVisible = 1
        Me.dgvFeaturesAvailable.DateColumns = CType(resources.GetObject("dgvFeaturesAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesAvailable.DateFormat = Nothing
        Me.dgvFeaturesAvailable.DecimalColumns = CType(resources.GetObject("dgvFeaturesAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeaturesAvailable.DecimalPlaces = 2
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle79.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle79.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle79.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle79.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle79.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeaturesAvailable.DefaultCellStyle = DataGridViewCellStyle79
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
        DataGridViewCellStyle80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFeaturesAvailable.RowsDefaultCellStyle = DataGridViewCellStyle80
        Me.dgvFeaturesAvailable.RowTemplate.Height = 19
        Me.dgvFeaturesAvailable.SaveColumns = True
        Me.dgvFeaturesAvailable.SelectFirstRow = False
        Me.dgvFeaturesAvailable.SelectFirstRowValue = -9999
        Me.dgvFeaturesAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFeaturesAvailable.Size = New System.Drawing.Size(353, 99)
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
        Me.lblBuilding.Location = New System.Drawing.Point(11, 264)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(100, 21)
        Me.lblBuilding.TabIndex = 20
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRooms
        '
        Me.pnlRooms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlRooms.Controls.Add(Me.tabRooms)
        Me.pnlRooms.Location = New System.Drawing.Point(2, 1)
        Me.pnlRooms.Name = "pnlRooms"
        Me.pnlRooms.Size = New System.Drawing.Size(639, 497)
        Me.pnlRooms.TabIndex = 1
        Me.pnlRooms.Visible = False
        '
        'tabRooms
        '
        Me.tabRooms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabRooms.Controls.Add(Me.tabAvailable)
        Me.tabRooms.Controls.Add(Me.tabConflict)
        Me.tabRooms.Controls.Add(Me.tabEventConflicts)
        Me.tabRooms.Location = New System.Drawing.Point(3, 3)
        Me.tabRooms.Name = "tabRooms"
        Me.tabRooms.SelectedIndex = 0
        Me.tabRooms.Size = New System.Drawing.Size(633, 491)
        Me.tabRooms.TabIndex = 0
        '
        'tabAvailable
        '
        Me.tabAvailable.Controls.Add(Me.dgvRooms)
        Me.tabAvailable.Controls.Add(Me.pnlBottom)
        Me.tabAvailable.Location = New System.Drawing.Point(4, 22)
        Me.tabAvailable.Name = "tabAvailable"
        Me.tabAvailable.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAvailable.Size = New System.Drawing.Size(625, 465)
        Me.tabAvailable.TabIndex = 0
        Me.tabAvailable.Text = "Available"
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
        DataGridViewCellStyle81.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle81.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle81.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle81.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle81.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle81.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle81
        Me.dgvRooms.ColumnsSaved = False
        Me.dgvRooms.ColumnsVisible = 5
        Me.dgvRooms.DateColumns = CType(resources.GetObject("dgvRooms.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DateFormat = Nothing
        Me.dgvRooms.DecimalColumns = CType(resources.GetObject("dgvRooms.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DecimalPlaces = 2
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle82.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle82.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle82.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle82.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle82.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.DefaultCellStyle = DataGridViewCellStyle82
        Me.dgvRooms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRooms.FrozenColumns = CType(resources.GetObject("dgvRooms.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.GroupBrowse = False
        Me.dgvRooms.HiddenColumns = CType(resources.GetObject("dgvRooms.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.IDColumn = 5
        Me.dgvRooms.IgnoreSpecialColumns = False
        Me.dgvRooms.Location = New System.Drawing.Point(3, 3)
        Me.dgvRooms.MoneyColumns = CType(resources.GetObject("dgvRooms.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.MultiSelect = False
        Me.dgvRooms.Name = "dgvRooms"
        Me.dgvRooms.Navigator = False
        Me.dgvRooms.NavigatorNode = Nothing
        Me.dgvRooms.Notifications = False
        Me.dgvRooms.PercentColumns = CType(resources.GetObject("dgvRooms.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.PickerName = Nothing
        Me.dgvRooms.ReadOnly = True
        Me.dgvRooms.RowHeadersVisible = False
        Me.dgvRooms.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvRooms.RowsDefaultCellStyle = DataGridViewCellStyle83
        Me.dgvRooms.RowTemplate.Height = 19
        Me.dgvRooms.SaveColumns = True
        Me.dgvRooms.SelectFirstRow = False
        Me.dgvRooms.SelectFirstRowValue = -9999
        Me.dgvRooms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRooms.Size = New System.Drawing.Size(619, 430)
        Me.dgvRooms.StandardTab = True
        Me.dgvRooms.SubduedColumns = CType(resources.GetObject("dgvRooms.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TabIndex = 0
        Me.dgvRooms.TimeColumns = CType(resources.GetObject("dgvRooms.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TimeFormat = Nothing
        Me.dgvRooms.WeekdayColumns = CType(resources.GetObject("dgvRooms.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnRoomInfo)
        Me.pnlBottom.Controls.Add(Me.lblRoomExcluded)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(3, 433)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(619, 29)
        Me.pnlBottom.TabIndex = 3
        '
        'btnRoomInfo
        '
        Me.btnRoomInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoomInfo.AutoEllipsis = True
        Me.btnRoomInfo.Location = New System.Drawing.Point(503, 3)
        Me.btnRoomInfo.Name = "btnRoomInfo"
        Me.btnRoomInfo.Size = New System.Drawing.Size(116, 23)
        Me.btnRoomInfo.TabIndex = 2
        Me.btnRoomInfo.Text = "&Room Info"
        Me.btnRoomInfo.UseVisualStyleBackColor = True
        '
        'lblRoomExcluded
        '
        Me.lblRoomExcluded.AutoEllipsis = True
        Me.lblRoomExcluded.HighlightBorder = False
        Me.lblRoomExcluded.Location = New System.Drawing.Point(3, 1)
        Me.lblRoomExcluded.Name = "lblRoomExcluded"
        Me.lblRoomExcluded.Size = New System.Drawing.Size(325, 20)
        Me.lblRoomExcluded.TabIndex = 1
        Me.lblRoomExcluded.Text = "* Room Excluded From Scenario"
        Me.lblRoomExcluded.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabConflict
        '
        Me.tabConflict.Controls.Add(Me.dgvConflicts)
        Me.tabConflict.Location = New System.Drawing.Point(4, 22)
        Me.tabConflict.Name = "tabConflict"
        Me.tabConflict.Padding = New System.Windows.Forms.Padding(3)
        Me.tabConflict.Size = New System.Drawing.Size(625, 465)
        Me.tabConflict.TabIndex = 1
        Me.tabConflict.Text = "Academic Conflicts"
        Me.tabConflict.UseVisualStyleBackColor = True
        '
        'dgvConflicts
        '
        Me.dgvConflicts.AllowUserToAddRows = False
        Me.dgvConflicts.AllowUserToDeleteRows = False
        Me.dgvConflicts.AllowUserToOrderColumns = True
        Me.dgvConflicts.AllowUserToResizeRows = False
        Me.dgvConflicts.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvConflicts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvConflicts.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvConflicts.CheckBoxes = False
        Me.dgvConflicts.ColorColumnWidth = 0.0!
        Me.dgvConflicts.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle84.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle84.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle84.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle84.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle84.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle84.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConflicts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle84
        Me.dgvConflicts.ColumnsSaved = False
        Me.dgvConflicts.ColumnsVisible = 13
        Me.dgvConflicts.DateColumns = CType(resources.GetObject("dgvConflicts.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflicts.DateFormat = Nothing
        Me.dgvConflicts.DecimalColumns = CType(resources.GetObject("dgvConflicts.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflicts.DecimalPlaces = 2
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle85.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle85.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle85.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle85.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle85.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConflicts.DefaultCellStyle = DataGridViewCellStyle85
        Me.dgvConflicts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvConflicts.FrozenColumns = CType(resources.GetObject("dgvConflicts.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflicts.GroupBrowse = False
        Me.dgvConflicts.HiddenColumns = CType(resources.GetObject("dgvConflicts.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflicts.IDColumn = 13
        Me.dgvConflicts.IgnoreSpecialColumns = False
        Me.dgvConflicts.Location = New System.Drawing.Point(3, 3)
        Me.dgvConflicts.MoneyColumns = CType(resources.GetObject("dgvConflicts.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflicts.MultiSelect = False
        Me.dgvConflicts.Name = "dgvConflicts"
        Me.dgvConflicts.Navigator = False
        Me.dgvConflicts.NavigatorNode = Nothing
        Me.dgvConflicts.Notifications = False
        Me.dgvConflicts.PercentColumns = CType(resources.GetObject("dgvConflicts.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflicts.PickerName = Nothing
        Me.dgvConflicts.ReadOnly = True
        Me.dgvConflicts.RowHeadersVisible = False
        Me.dgvConflicts.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvConflicts.RowsDefaultCellStyle = DataGridViewCellStyle86
        Me.dgvConflicts.RowTemplate.Height = 19
        Me.dgvConflicts.SaveColumns = True
        Me.dgvConflicts.SelectFirstRow = False
        Me.dgvConflicts.SelectFirstRowValue = -9999
        Me.dgvConflicts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvConflicts.Size = New System.Drawing.Size(619, 459)
        Me.dgvConflicts.StandardTab = True
        Me.dgvConflicts.SubduedColumns = CType(resources.GetObject("dgvConflicts.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflicts.TabIndex = 1
        Me.dgvConflicts.TimeColumns = CType(resources.GetObject("dgvConflicts.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflicts.TimeFormat = Nothing
        Me.dgvConflicts.WeekdayColumns = CType(resources.GetObject("dgvConflicts.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(2, 499)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(639, 2)
        Me.Label1.TabIndex = 2
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(2, 504)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Location = New System.Drawing.Point(566, 504)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "&Next"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(485, 504)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 3
        Me.btnPrevious.Text = "&Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        Me.btnPrevious.Visible = False
        '
        'tabEventConflicts
        '
        Me.tabEventConflicts.Controls.Add(Me.dgvBookingConflicts)
        Me.tabEventConflicts.Location = New System.Drawing.Point(4, 22)
        Me.tabEventConflicts.Name = "tabEventConflicts"
        Me.tabEventConflicts.Padding = New System.Windows.Forms.Padding(3)
        Me.tabEventConflicts.Size = New System.Drawing.Size(625, 465)
        Me.tabEventConflicts.TabIndex = 3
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
        DataGridViewCellStyle87.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle87.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle87.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle87.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingConflicts.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle87
        Me.dgvBookingConflicts.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBookingConflicts.ColumnsSaved = False
        Me.dgvBookingConflicts.ColumnsVisible = 15
        Me.dgvBookingConflicts.DateColumns = CType(resources.GetObject("dgvBookingConflicts.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.DateFormat = Nothing
        Me.dgvBookingConflicts.DecimalColumns = CType(resources.GetObject("dgvBookingConflicts.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.DecimalPlaces = 2
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle88.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle88.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle88.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle88.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle88.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingConflicts.DefaultCellStyle = DataGridViewCellStyle88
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
        DataGridViewCellStyle89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBookingConflicts.RowsDefaultCellStyle = DataGridViewCellStyle89
        Me.dgvBookingConflicts.RowTemplate.Height = 19
        Me.dgvBookingConflicts.SaveColumns = True
        Me.dgvBookingConflicts.SelectFirstRow = False
        Me.dgvBookingConflicts.SelectFirstRowValue = -9999
        Me.dgvBookingConflicts.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookingConflicts.Size = New System.Drawing.Size(619, 459)
        Me.dgvBookingConflicts.StandardTab = True
        Me.dgvBookingConflicts.SubduedColumns = CType(resources.GetObject("dgvBookingConflicts.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.TabIndex = 1
        Me.dgvBookingConflicts.TimeColumns = CType(resources.GetObject("dgvBookingConflicts.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingConflicts.TimeFormat = Nothing
        Me.dgvBookingConflicts.WeekdayColumns = CType(resources.GetObject("dgvBookingConflicts.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmScenarioResolveSearch
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(643, 529)
        Me.Controls.Add(Me.pnlRooms)
        Me.Controls.Add(Me.pnlSearch)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(659, 567)
        Me.Name = "frmScenarioResolveSearch"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Room Search"
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        CType(Me.dgvPreferences, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFeatures.ResumeLayout(False)
        Me.pnlFeatures.PerformLayout()
        CType(Me.dgvFeaturesSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvFeaturesAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRooms.ResumeLayout(False)
        Me.tabRooms.ResumeLayout(False)
        Me.tabAvailable.ResumeLayout(False)
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBottom.ResumeLayout(False)
        Me.tabConflict.ResumeLayout(False)
        CType(Me.dgvConflicts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabEventConflicts.ResumeLayout(False)
        CType(Me.dgvBookingConflicts, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlSearch As System.Windows.Forms.Panel
    Friend WithEvents pnlRooms As System.Windows.Forms.Panel
    Friend WithEvents dgvRooms As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlFeatures As System.Windows.Forms.Panel
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents lblPreferences As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents lblLoadFactor As TELLERA.Common.Controls.Label
    Friend WithEvents numLoadFactor As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents btnFeaturesRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnFeaturesAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents dgvFeaturesSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvFeaturesAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvPreferences As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabRooms As System.Windows.Forms.TabControl
    Friend WithEvents tabAvailable As System.Windows.Forms.TabPage
    Friend WithEvents tabConflict As System.Windows.Forms.TabPage
    Friend WithEvents dgvConflicts As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents numActualEnrollment As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents numEstimatedEnrollment As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoomExcluded As TELLERA.Common.Controls.Label
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnRoomInfo As TELLERA.Common.Controls.Button
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents chkIgnoreCapacity As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblSharedSpaceEnrollment As TELLERA.Common.Controls.Label
    Friend WithEvents tabEventConflicts As System.Windows.Forms.TabPage
    Friend WithEvents dgvBookingConflicts As TELLERA.Common.Controls.DataGridView

End Class
