<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetCoursePreferences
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetCoursePreferences))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.pnlBuilding = New System.Windows.Forms.Panel()
        Me.gbBuildings = New System.Windows.Forms.GroupBox()
        Me.cboBuilding3 = New TELLERA.Common.Controls.BuildingComboBox()
        Me.lblBuilding3 = New TELLERA.Common.Controls.Label()
        Me.cboBuilding2 = New TELLERA.Common.Controls.BuildingComboBox()
        Me.lblBuilding2 = New TELLERA.Common.Controls.Label()
        Me.chkBuildingRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboBuilding1 = New TELLERA.Common.Controls.BuildingComboBox()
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
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.tabCoursePreferences = New System.Windows.Forms.TabControl()
        Me.tabPreferences = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.chkNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSeatFillPercentage = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlIgnoreTermExcludedDates = New System.Windows.Forms.Panel()
        Me.rdoIgnoreTermExcludedDatesNo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoIgnoreTermExcludedDatesYes = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.numLoadFactor = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkIgnoreExcludedDates = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbPreferences = New System.Windows.Forms.GroupBox()
        Me.rdoOverwrite = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoAddTo = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlRoom2 = New System.Windows.Forms.Panel()
        Me.cboRoom2 = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoom2 = New TELLERA.Common.Controls.Label()
        Me.pnlRoom3 = New System.Windows.Forms.Panel()
        Me.cboRoom3 = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoom3 = New TELLERA.Common.Controls.Label()
        Me.gbRoomSettings = New System.Windows.Forms.GroupBox()
        Me.chkRequiresDifferentRoom = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.rdoStandardPreferences = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoUseSISRoom = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoSameRoom = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoPublishInSISRoom = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoRoomNotRequired = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.tabCourses = New System.Windows.Forms.TabPage()
        Me.btnRemove = New TELLERA.Common.Controls.Button()
        Me.dgvCourses = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlBuilding.SuspendLayout()
        Me.gbBuildings.SuspendLayout()
        Me.pnlFeatures.SuspendLayout()
        CType(Me.dgvFeatures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRoom.SuspendLayout()
        Me.pnlRoomType.SuspendLayout()
        Me.tabCoursePreferences.SuspendLayout()
        Me.tabPreferences.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.pnlIgnoreTermExcludedDates.SuspendLayout()
        Me.gbPreferences.SuspendLayout()
        Me.pnlRoom2.SuspendLayout()
        Me.pnlRoom3.SuspendLayout()
        Me.gbRoomSettings.SuspendLayout()
        Me.tabCourses.SuspendLayout()
        CType(Me.dgvCourses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Enabled = False
        Me.txtNotes.Location = New System.Drawing.Point(16, 89)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(340, 72)
        Me.txtNotes.TabIndex = 2
        '
        'pnlBuilding
        '
        Me.pnlBuilding.Controls.Add(Me.gbBuildings)
        Me.pnlBuilding.Location = New System.Drawing.Point(6, 42)
        Me.pnlBuilding.Name = "pnlBuilding"
        Me.pnlBuilding.Size = New System.Drawing.Size(420, 128)
        Me.pnlBuilding.TabIndex = 12
        '
        'gbBuildings
        '
        Me.gbBuildings.Controls.Add(Me.cboBuilding3)
        Me.gbBuildings.Controls.Add(Me.lblBuilding3)
        Me.gbBuildings.Controls.Add(Me.cboBuilding2)
        Me.gbBuildings.Controls.Add(Me.lblBuilding2)
        Me.gbBuildings.Controls.Add(Me.chkBuildingRequired)
        Me.gbBuildings.Controls.Add(Me.cboBuilding1)
        Me.gbBuildings.Controls.Add(Me.lblBuilding1)
        Me.gbBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gbBuildings.Location = New System.Drawing.Point(0, 0)
        Me.gbBuildings.Name = "gbBuildings"
        Me.gbBuildings.Size = New System.Drawing.Size(420, 128)
        Me.gbBuildings.TabIndex = 2
        Me.gbBuildings.TabStop = False
        Me.gbBuildings.Text = "Buildings"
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
        Me.cboBuilding3.HideLabels = False
        Me.cboBuilding3.Location = New System.Drawing.Point(156, 99)
        Me.cboBuilding3.Name = "cboBuilding3"
        Me.cboBuilding3.SelectedBuildings = CType(resources.GetObject("cboBuilding3.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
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
        Me.lblBuilding3.AutoEllipsis = True
        Me.lblBuilding3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBuilding3.HighlightBorder = False
        Me.lblBuilding3.Location = New System.Drawing.Point(6, 99)
        Me.lblBuilding3.Name = "lblBuilding3"
        Me.lblBuilding3.Size = New System.Drawing.Size(113, 21)
        Me.lblBuilding3.TabIndex = 5
        Me.lblBuilding3.Text = "Building:"
        Me.lblBuilding3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.cboBuilding2.HideLabels = False
        Me.cboBuilding2.Location = New System.Drawing.Point(156, 72)
        Me.cboBuilding2.Name = "cboBuilding2"
        Me.cboBuilding2.SelectedBuildings = CType(resources.GetObject("cboBuilding2.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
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
        Me.lblBuilding2.AutoEllipsis = True
        Me.lblBuilding2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBuilding2.HighlightBorder = False
        Me.lblBuilding2.Location = New System.Drawing.Point(6, 72)
        Me.lblBuilding2.Name = "lblBuilding2"
        Me.lblBuilding2.Size = New System.Drawing.Size(113, 21)
        Me.lblBuilding2.TabIndex = 3
        Me.lblBuilding2.Text = "Building:"
        Me.lblBuilding2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkBuildingRequired
        '
        Me.chkBuildingRequired.AutoEllipsis = True
        Me.chkBuildingRequired.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBuildingRequired.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkBuildingRequired.Location = New System.Drawing.Point(5, 18)
        Me.chkBuildingRequired.Name = "chkBuildingRequired"
        Me.chkBuildingRequired.Size = New System.Drawing.Size(164, 24)
        Me.chkBuildingRequired.TabIndex = 0
        Me.chkBuildingRequired.Text = "Required"
        Me.chkBuildingRequired.UseVisualStyleBackColor = True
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
        Me.cboBuilding1.HideLabels = False
        Me.cboBuilding1.Location = New System.Drawing.Point(156, 45)
        Me.cboBuilding1.Name = "cboBuilding1"
        Me.cboBuilding1.SelectedBuildings = CType(resources.GetObject("cboBuilding1.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding1.SelectedIndex = -1
        Me.cboBuilding1.SelectedItem = Nothing
        Me.cboBuilding1.SelectedValue = -9999
        Me.cboBuilding1.Size = New System.Drawing.Size(188, 21)
        Me.cboBuilding1.TabIndex = 1
        Me.cboBuilding1.ValueMember = "ID"
        Me.cboBuilding1.Views = Nothing
        '
        'lblBuilding1
        '
        Me.lblBuilding1.AutoEllipsis = True
        Me.lblBuilding1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBuilding1.HighlightBorder = False
        Me.lblBuilding1.Location = New System.Drawing.Point(6, 45)
        Me.lblBuilding1.Name = "lblBuilding1"
        Me.lblBuilding1.Size = New System.Drawing.Size(113, 21)
        Me.lblBuilding1.TabIndex = 0
        Me.lblBuilding1.Text = "Building:"
        Me.lblBuilding1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlFeatures
        '
        Me.pnlFeatures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlFeatures.Controls.Add(Me.dgvFeatures)
        Me.pnlFeatures.Controls.Add(Me.Label2)
        Me.pnlFeatures.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlFeatures.Location = New System.Drawing.Point(431, 42)
        Me.pnlFeatures.Name = "pnlFeatures"
        Me.pnlFeatures.Size = New System.Drawing.Size(343, 234)
        Me.pnlFeatures.TabIndex = 18
        '
        'dgvFeatures
        '
        Me.dgvFeatures.AllowUserToAddRows = False
        Me.dgvFeatures.AllowUserToDeleteRows = False
        Me.dgvFeatures.AllowUserToOrderColumns = True
        Me.dgvFeatures.AllowUserToResizeRows = False
        Me.dgvFeatures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvFeatures.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFeatures.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFeatures.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFeatures.CheckBoxes = False
        Me.dgvFeatures.ColorColumnWidth = 0.0!
        Me.dgvFeatures.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeatures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvFeatures.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvFeatures.ColumnsSaved = False
        Me.dgvFeatures.ColumnsVisible = 1
        Me.dgvFeatures.DateColumns = CType(resources.GetObject("dgvFeatures.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.DateFormat = Nothing
        Me.dgvFeatures.DecimalColumns = CType(resources.GetObject("dgvFeatures.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.DecimalPlaces = 2
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeatures.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvFeatures.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvFeatures.FrozenColumns = CType(resources.GetObject("dgvFeatures.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.GroupBrowse = False
        Me.dgvFeatures.HiddenColumns = CType(resources.GetObject("dgvFeatures.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.IDColumn = -9999
        Me.dgvFeatures.IgnoreSpecialColumns = False
        Me.dgvFeatures.Location = New System.Drawing.Point(9, 19)
        Me.dgvFeatures.MoneyColumns = CType(resources.GetObject("dgvFeatures.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.Name = "dgvFeatures"
        Me.dgvFeatures.Navigator = False
        Me.dgvFeatures.NavigatorNode = Nothing
        Me.dgvFeatures.Notifications = False
        Me.dgvFeatures.PercentColumns = CType(resources.GetObject("dgvFeatures.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.PickerName = Nothing
        Me.dgvFeatures.ReadOnly = True
        Me.dgvFeatures.RowHeadersVisible = False
        Me.dgvFeatures.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFeatures.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvFeatures.RowTemplate.Height = 19
        Me.dgvFeatures.SaveColumns = True
        Me.dgvFeatures.SelectFirstRow = False
        Me.dgvFeatures.SelectFirstRowValue = -9999
        Me.dgvFeatures.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFeatures.Size = New System.Drawing.Size(331, 212)
        Me.dgvFeatures.StandardTab = True
        Me.dgvFeatures.SubduedColumns = CType(resources.GetObject("dgvFeatures.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.TabIndex = 0
        Me.dgvFeatures.TimeColumns = CType(resources.GetObject("dgvFeatures.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.TimeFormat = Nothing
        Me.dgvFeatures.WeekdayColumns = CType(resources.GetObject("dgvFeatures.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.HighlightBorder = False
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
        Me.pnlRoom.Location = New System.Drawing.Point(6, 175)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(420, 24)
        Me.pnlRoom.TabIndex = 13
        '
        'cboRoom
        '
        Me.cboRoom.DisplayMember = "Description"
        Me.cboRoom.FormattingEnabled = True
        Me.cboRoom.InitialValueIsNothing = False
        Me.cboRoom.Location = New System.Drawing.Point(156, 0)
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.PreventDropDown = False
        Me.cboRoom.SelectNothingFlag = False
        Me.cboRoom.Size = New System.Drawing.Size(188, 21)
        Me.cboRoom.TabIndex = 0
        Me.cboRoom.Tag = "BuildingID"
        Me.cboRoom.ValueMember = "ID"
        '
        'chkRoomRequired
        '
        Me.chkRoomRequired.AutoEllipsis = True
        Me.chkRoomRequired.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRoomRequired.Location = New System.Drawing.Point(350, 0)
        Me.chkRoomRequired.Name = "chkRoomRequired"
        Me.chkRoomRequired.Size = New System.Drawing.Size(70, 24)
        Me.chkRoomRequired.TabIndex = 1
        Me.chkRoomRequired.Text = "Required"
        Me.chkRoomRequired.UseVisualStyleBackColor = True
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(6, 1)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(113, 20)
        Me.lblRoom.TabIndex = 0
        Me.lblRoom.Text = "Room:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoomType
        '
        Me.pnlRoomType.Controls.Add(Me.chkRoomTypeRequired)
        Me.pnlRoomType.Controls.Add(Me.lblRoomType)
        Me.pnlRoomType.Controls.Add(Me.cboRoomType)
        Me.pnlRoomType.Location = New System.Drawing.Point(6, 247)
        Me.pnlRoomType.Name = "pnlRoomType"
        Me.pnlRoomType.Size = New System.Drawing.Size(420, 28)
        Me.pnlRoomType.TabIndex = 16
        '
        'chkRoomTypeRequired
        '
        Me.chkRoomTypeRequired.AutoEllipsis = True
        Me.chkRoomTypeRequired.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRoomTypeRequired.Location = New System.Drawing.Point(350, 1)
        Me.chkRoomTypeRequired.Name = "chkRoomTypeRequired"
        Me.chkRoomTypeRequired.Size = New System.Drawing.Size(70, 24)
        Me.chkRoomTypeRequired.TabIndex = 1
        Me.chkRoomTypeRequired.Text = "Required"
        Me.chkRoomTypeRequired.UseVisualStyleBackColor = True
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRoomType.HighlightBorder = False
        Me.lblRoomType.Location = New System.Drawing.Point(6, 2)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(113, 21)
        Me.lblRoomType.TabIndex = 0
        Me.lblRoomType.Text = "Room Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.FormattingEnabled = True
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(156, 3)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(188, 21)
        Me.cboRoomType.TabIndex = 0
        Me.cboRoomType.Tag = "RoomTypeID"
        Me.cboRoomType.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(1, 502)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(794, 2)
        Me.Label4.TabIndex = 112
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(717, 507)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 113
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(636, 507)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 114
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'tabCoursePreferences
        '
        Me.tabCoursePreferences.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.tabCoursePreferences.Controls.Add(Me.tabPreferences)
        Me.tabCoursePreferences.Controls.Add(Me.tabCourses)
        Me.tabCoursePreferences.Location = New System.Drawing.Point(1, 3)
        Me.tabCoursePreferences.Name = "tabCoursePreferences"
        Me.tabCoursePreferences.SelectedIndex = 0
        Me.tabCoursePreferences.Size = New System.Drawing.Size(794, 496)
        Me.tabCoursePreferences.TabIndex = 115
        '
        'tabPreferences
        '
        Me.tabPreferences.Controls.Add(Me.GroupBox2)
        Me.tabPreferences.Controls.Add(Me.gbPreferences)
        Me.tabPreferences.Controls.Add(Me.gbRoomSettings)
        Me.tabPreferences.Location = New System.Drawing.Point(4, 22)
        Me.tabPreferences.Name = "tabPreferences"
        Me.tabPreferences.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPreferences.Size = New System.Drawing.Size(786, 470)
        Me.tabPreferences.TabIndex = 0
        Me.tabPreferences.Text = "Preferences"
        Me.tabPreferences.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.chkNotes)
        Me.GroupBox2.Controls.Add(Me.chkSeatFillPercentage)
        Me.GroupBox2.Controls.Add(Me.pnlIgnoreTermExcludedDates)
        Me.GroupBox2.Controls.Add(Me.txtNotes)
        Me.GroupBox2.Controls.Add(Me.numLoadFactor)
        Me.GroupBox2.Controls.Add(Me.chkIgnoreExcludedDates)
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox2.Location = New System.Drawing.Point(418, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(362, 167)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Settings To Be Updated"
        '
        'chkNotes
        '
        Me.chkNotes.AutoEllipsis = True
        Me.chkNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNotes.Location = New System.Drawing.Point(11, 63)
        Me.chkNotes.Name = "chkNotes"
        Me.chkNotes.Size = New System.Drawing.Size(167, 24)
        Me.chkNotes.TabIndex = 120
        Me.chkNotes.Text = "Notes:"
        Me.chkNotes.UseVisualStyleBackColor = True
        '
        'chkSeatFillPercentage
        '
        Me.chkSeatFillPercentage.AutoEllipsis = True
        Me.chkSeatFillPercentage.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSeatFillPercentage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSeatFillPercentage.Location = New System.Drawing.Point(11, 16)
        Me.chkSeatFillPercentage.Name = "chkSeatFillPercentage"
        Me.chkSeatFillPercentage.Size = New System.Drawing.Size(167, 24)
        Me.chkSeatFillPercentage.TabIndex = 119
        Me.chkSeatFillPercentage.Text = "Seat Fill Percentage:"
        Me.chkSeatFillPercentage.UseVisualStyleBackColor = True
        '
        'pnlIgnoreTermExcludedDates
        '
        Me.pnlIgnoreTermExcludedDates.Controls.Add(Me.rdoIgnoreTermExcludedDatesNo)
        Me.pnlIgnoreTermExcludedDates.Controls.Add(Me.rdoIgnoreTermExcludedDatesYes)
        Me.pnlIgnoreTermExcludedDates.Enabled = False
        Me.pnlIgnoreTermExcludedDates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlIgnoreTermExcludedDates.Location = New System.Drawing.Point(184, 41)
        Me.pnlIgnoreTermExcludedDates.Name = "pnlIgnoreTermExcludedDates"
        Me.pnlIgnoreTermExcludedDates.Size = New System.Drawing.Size(129, 23)
        Me.pnlIgnoreTermExcludedDates.TabIndex = 118
        '
        'rdoIgnoreTermExcludedDatesNo
        '
        Me.rdoIgnoreTermExcludedDatesNo.AutoSize = True
        Me.rdoIgnoreTermExcludedDatesNo.Location = New System.Drawing.Point(52, 1)
        Me.rdoIgnoreTermExcludedDatesNo.Name = "rdoIgnoreTermExcludedDatesNo"
        Me.rdoIgnoreTermExcludedDatesNo.Size = New System.Drawing.Size(39, 17)
        Me.rdoIgnoreTermExcludedDatesNo.TabIndex = 1
        Me.rdoIgnoreTermExcludedDatesNo.Text = "No"
        Me.rdoIgnoreTermExcludedDatesNo.UseVisualStyleBackColor = True
        '
        'rdoIgnoreTermExcludedDatesYes
        '
        Me.rdoIgnoreTermExcludedDatesYes.AutoSize = True
        Me.rdoIgnoreTermExcludedDatesYes.Checked = True
        Me.rdoIgnoreTermExcludedDatesYes.Location = New System.Drawing.Point(3, 1)
        Me.rdoIgnoreTermExcludedDatesYes.Name = "rdoIgnoreTermExcludedDatesYes"
        Me.rdoIgnoreTermExcludedDatesYes.Size = New System.Drawing.Size(43, 17)
        Me.rdoIgnoreTermExcludedDatesYes.TabIndex = 0
        Me.rdoIgnoreTermExcludedDatesYes.TabStop = True
        Me.rdoIgnoreTermExcludedDatesYes.Text = "Yes"
        Me.rdoIgnoreTermExcludedDatesYes.UseVisualStyleBackColor = True
        '
        'numLoadFactor
        '
        Me.numLoadFactor.DecimalPlaces = 0
        Me.numLoadFactor.DefaultValue = 1.0R
        Me.numLoadFactor.Enabled = False
        Me.numLoadFactor.Location = New System.Drawing.Point(184, 18)
        Me.numLoadFactor.MaximumValue = 100.0R
        Me.numLoadFactor.MinimumValue = 0R
        Me.numLoadFactor.Name = "numLoadFactor"
        Me.numLoadFactor.Nullable = False
        Me.numLoadFactor.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Int
        Me.numLoadFactor.Size = New System.Drawing.Size(70, 20)
        Me.numLoadFactor.TabIndex = 0
        Me.numLoadFactor.Text = "100"
        Me.numLoadFactor.Value = 1.0R
        '
        'chkIgnoreExcludedDates
        '
        Me.chkIgnoreExcludedDates.AutoEllipsis = True
        Me.chkIgnoreExcludedDates.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIgnoreExcludedDates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIgnoreExcludedDates.Location = New System.Drawing.Point(11, 40)
        Me.chkIgnoreExcludedDates.Name = "chkIgnoreExcludedDates"
        Me.chkIgnoreExcludedDates.Size = New System.Drawing.Size(167, 24)
        Me.chkIgnoreExcludedDates.TabIndex = 1
        Me.chkIgnoreExcludedDates.Text = "Ignore Term Excluded Dates:"
        Me.chkIgnoreExcludedDates.UseVisualStyleBackColor = True
        '
        'gbPreferences
        '
        Me.gbPreferences.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbPreferences.Controls.Add(Me.rdoOverwrite)
        Me.gbPreferences.Controls.Add(Me.rdoAddTo)
        Me.gbPreferences.Controls.Add(Me.pnlBuilding)
        Me.gbPreferences.Controls.Add(Me.pnlFeatures)
        Me.gbPreferences.Controls.Add(Me.pnlRoom)
        Me.gbPreferences.Controls.Add(Me.pnlRoomType)
        Me.gbPreferences.Controls.Add(Me.pnlRoom2)
        Me.gbPreferences.Controls.Add(Me.pnlRoom3)
        Me.gbPreferences.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbPreferences.Location = New System.Drawing.Point(7, 179)
        Me.gbPreferences.Name = "gbPreferences"
        Me.gbPreferences.Size = New System.Drawing.Size(773, 285)
        Me.gbPreferences.TabIndex = 3
        Me.gbPreferences.TabStop = False
        Me.gbPreferences.Text = "Preferences"
        '
        'rdoOverwrite
        '
        Me.rdoOverwrite.AutoSize = True
        Me.rdoOverwrite.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoOverwrite.Location = New System.Drawing.Point(212, 19)
        Me.rdoOverwrite.Name = "rdoOverwrite"
        Me.rdoOverwrite.Size = New System.Drawing.Size(164, 17)
        Me.rdoOverwrite.TabIndex = 0
        Me.rdoOverwrite.Text = "Override Existing Preferences"
        Me.rdoOverwrite.UseVisualStyleBackColor = True
        '
        'rdoAddTo
        '
        Me.rdoAddTo.AutoSize = True
        Me.rdoAddTo.Checked = True
        Me.rdoAddTo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoAddTo.Location = New System.Drawing.Point(12, 19)
        Me.rdoAddTo.Name = "rdoAddTo"
        Me.rdoAddTo.Size = New System.Drawing.Size(159, 17)
        Me.rdoAddTo.TabIndex = 1
        Me.rdoAddTo.TabStop = True
        Me.rdoAddTo.Text = "Add To Existing Preferences"
        Me.rdoAddTo.UseVisualStyleBackColor = True
        '
        'pnlRoom2
        '
        Me.pnlRoom2.Controls.Add(Me.cboRoom2)
        Me.pnlRoom2.Controls.Add(Me.lblRoom2)
        Me.pnlRoom2.Location = New System.Drawing.Point(6, 199)
        Me.pnlRoom2.Name = "pnlRoom2"
        Me.pnlRoom2.Size = New System.Drawing.Size(420, 24)
        Me.pnlRoom2.TabIndex = 14
        '
        'cboRoom2
        '
        Me.cboRoom2.DisplayMember = "Description"
        Me.cboRoom2.FormattingEnabled = True
        Me.cboRoom2.InitialValueIsNothing = False
        Me.cboRoom2.Location = New System.Drawing.Point(156, 0)
        Me.cboRoom2.Name = "cboRoom2"
        Me.cboRoom2.PreventDropDown = False
        Me.cboRoom2.SelectNothingFlag = False
        Me.cboRoom2.Size = New System.Drawing.Size(188, 21)
        Me.cboRoom2.TabIndex = 0
        Me.cboRoom2.Tag = "BuildingID"
        Me.cboRoom2.ValueMember = "ID"
        '
        'lblRoom2
        '
        Me.lblRoom2.AutoEllipsis = True
        Me.lblRoom2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRoom2.HighlightBorder = False
        Me.lblRoom2.Location = New System.Drawing.Point(6, 1)
        Me.lblRoom2.Name = "lblRoom2"
        Me.lblRoom2.Size = New System.Drawing.Size(113, 20)
        Me.lblRoom2.TabIndex = 0
        Me.lblRoom2.Text = "Room:"
        Me.lblRoom2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoom3
        '
        Me.pnlRoom3.Controls.Add(Me.cboRoom3)
        Me.pnlRoom3.Controls.Add(Me.lblRoom3)
        Me.pnlRoom3.Location = New System.Drawing.Point(6, 223)
        Me.pnlRoom3.Name = "pnlRoom3"
        Me.pnlRoom3.Size = New System.Drawing.Size(420, 24)
        Me.pnlRoom3.TabIndex = 15
        '
        'cboRoom3
        '
        Me.cboRoom3.DisplayMember = "Description"
        Me.cboRoom3.FormattingEnabled = True
        Me.cboRoom3.InitialValueIsNothing = False
        Me.cboRoom3.Location = New System.Drawing.Point(156, 0)
        Me.cboRoom3.Name = "cboRoom3"
        Me.cboRoom3.PreventDropDown = False
        Me.cboRoom3.SelectNothingFlag = False
        Me.cboRoom3.Size = New System.Drawing.Size(188, 21)
        Me.cboRoom3.TabIndex = 0
        Me.cboRoom3.Tag = "BuildingID"
        Me.cboRoom3.ValueMember = "ID"
        '
        'lblRoom3
        '
        Me.lblRoom3.AutoEllipsis = True
        Me.lblRoom3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRoom3.HighlightBorder = False
        Me.lblRoom3.Location = New System.Drawing.Point(6, 1)
        Me.lblRoom3.Name = "lblRoom3"
        Me.lblRoom3.Size = New System.Drawing.Size(113, 20)
        Me.lblRoom3.TabIndex = 0
        Me.lblRoom3.Text = "Room:"
        Me.lblRoom3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbRoomSettings
        '
        Me.gbRoomSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbRoomSettings.Controls.Add(Me.chkRequiresDifferentRoom)
        Me.gbRoomSettings.Controls.Add(Me.rdoStandardPreferences)
        Me.gbRoomSettings.Controls.Add(Me.rdoUseSISRoom)
        Me.gbRoomSettings.Controls.Add(Me.rdoSameRoom)
        Me.gbRoomSettings.Controls.Add(Me.rdoPublishInSISRoom)
        Me.gbRoomSettings.Controls.Add(Me.rdoRoomNotRequired)
        Me.gbRoomSettings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbRoomSettings.Location = New System.Drawing.Point(7, 6)
        Me.gbRoomSettings.Name = "gbRoomSettings"
        Me.gbRoomSettings.Size = New System.Drawing.Size(405, 167)
        Me.gbRoomSettings.TabIndex = 0
        Me.gbRoomSettings.TabStop = False
        Me.gbRoomSettings.Text = "Room Settings"
        '
        'chkRequiresDifferentRoom
        '
        Me.chkRequiresDifferentRoom.AutoEllipsis = True
        Me.chkRequiresDifferentRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkRequiresDifferentRoom.Location = New System.Drawing.Point(12, 139)
        Me.chkRequiresDifferentRoom.Name = "chkRequiresDifferentRoom"
        Me.chkRequiresDifferentRoom.Size = New System.Drawing.Size(387, 24)
        Me.chkRequiresDifferentRoom.TabIndex = 6
        Me.chkRequiresDifferentRoom.Text = "Requires Different Room (Crosslistings Only)"
        Me.chkRequiresDifferentRoom.UseVisualStyleBackColor = True
        '
        'rdoStandardPreferences
        '
        Me.rdoStandardPreferences.AutoSize = True
        Me.rdoStandardPreferences.Checked = True
        Me.rdoStandardPreferences.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoStandardPreferences.Location = New System.Drawing.Point(12, 19)
        Me.rdoStandardPreferences.Name = "rdoStandardPreferences"
        Me.rdoStandardPreferences.Size = New System.Drawing.Size(178, 17)
        Me.rdoStandardPreferences.TabIndex = 0
        Me.rdoStandardPreferences.TabStop = True
        Me.rdoStandardPreferences.Text = "Set Standard Room Preferences"
        Me.rdoStandardPreferences.UseVisualStyleBackColor = True
        '
        'rdoUseSISRoom
        '
        Me.rdoUseSISRoom.AutoSize = True
        Me.rdoUseSISRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoUseSISRoom.Location = New System.Drawing.Point(12, 89)
        Me.rdoUseSISRoom.Name = "rdoUseSISRoom"
        Me.rdoUseSISRoom.Size = New System.Drawing.Size(113, 17)
        Me.rdoUseSISRoom.TabIndex = 3
        Me.rdoUseSISRoom.Text = "Require SIS Room"
        Me.rdoUseSISRoom.UseVisualStyleBackColor = True
        '
        'rdoSameRoom
        '
        Me.rdoSameRoom.AutoSize = True
        Me.rdoSameRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoSameRoom.Location = New System.Drawing.Point(12, 112)
        Me.rdoSameRoom.Name = "rdoSameRoom"
        Me.rdoSameRoom.Size = New System.Drawing.Size(356, 17)
        Me.rdoSameRoom.TabIndex = 5
        Me.rdoSameRoom.Text = "Same Room (ALL Selected Course Dates are to be in the same Room)"
        Me.rdoSameRoom.UseVisualStyleBackColor = True
        '
        'rdoPublishInSISRoom
        '
        Me.rdoPublishInSISRoom.AutoSize = True
        Me.rdoPublishInSISRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoPublishInSISRoom.Location = New System.Drawing.Point(12, 66)
        Me.rdoPublishInSISRoom.Name = "rdoPublishInSISRoom"
        Me.rdoPublishInSISRoom.Size = New System.Drawing.Size(205, 17)
        Me.rdoPublishInSISRoom.TabIndex = 2
        Me.rdoPublishInSISRoom.Text = "Publish In SIS Room (No Optimization)"
        Me.rdoPublishInSISRoom.UseVisualStyleBackColor = True
        '
        'rdoRoomNotRequired
        '
        Me.rdoRoomNotRequired.AutoSize = True
        Me.rdoRoomNotRequired.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoRoomNotRequired.Location = New System.Drawing.Point(12, 43)
        Me.rdoRoomNotRequired.Name = "rdoRoomNotRequired"
        Me.rdoRoomNotRequired.Size = New System.Drawing.Size(119, 17)
        Me.rdoRoomNotRequired.TabIndex = 1
        Me.rdoRoomNotRequired.Text = "Room Not Required"
        Me.rdoRoomNotRequired.UseVisualStyleBackColor = True
        '
        'tabCourses
        '
        Me.tabCourses.Controls.Add(Me.btnRemove)
        Me.tabCourses.Controls.Add(Me.dgvCourses)
        Me.tabCourses.Location = New System.Drawing.Point(4, 22)
        Me.tabCourses.Name = "tabCourses"
        Me.tabCourses.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCourses.Size = New System.Drawing.Size(786, 470)
        Me.tabCourses.TabIndex = 1
        Me.tabCourses.Text = "Selected Course Dates"
        Me.tabCourses.UseVisualStyleBackColor = True
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.AutoEllipsis = True
        Me.btnRemove.Location = New System.Drawing.Point(667, 6)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 23)
        Me.btnRemove.TabIndex = 1
        Me.btnRemove.Text = "&Remove"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'dgvCourses
        '
        Me.dgvCourses.AllowUserToAddRows = False
        Me.dgvCourses.AllowUserToDeleteRows = False
        Me.dgvCourses.AllowUserToOrderColumns = True
        Me.dgvCourses.AllowUserToResizeRows = False
        Me.dgvCourses.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvCourses.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCourses.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourses.CheckBoxes = False
        Me.dgvCourses.ColorColumnWidth = 0.0!
        Me.dgvCourses.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourses.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCourses.ColumnsSaved = False
        Me.dgvCourses.ColumnsVisible = 9
        Me.dgvCourses.DateColumns = CType(resources.GetObject("dgvCourses.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DateFormat = Nothing
        Me.dgvCourses.DecimalColumns = CType(resources.GetObject("dgvCourses.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DecimalPlaces = 2
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourses.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvCourses.FrozenColumns = CType(resources.GetObject("dgvCourses.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.GroupBrowse = False
        Me.dgvCourses.HiddenColumns = CType(resources.GetObject("dgvCourses.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.IDColumn = 9
        Me.dgvCourses.IgnoreSpecialColumns = False
        Me.dgvCourses.Location = New System.Drawing.Point(3, 6)
        Me.dgvCourses.MoneyColumns = CType(resources.GetObject("dgvCourses.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.Name = "dgvCourses"
        Me.dgvCourses.Navigator = False
        Me.dgvCourses.NavigatorNode = Nothing
        Me.dgvCourses.Notifications = False
        Me.dgvCourses.PercentColumns = CType(resources.GetObject("dgvCourses.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.PickerName = Nothing
        Me.dgvCourses.ReadOnly = True
        Me.dgvCourses.RowHeadersVisible = False
        Me.dgvCourses.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCourses.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvCourses.RowTemplate.Height = 19
        Me.dgvCourses.SaveColumns = True
        Me.dgvCourses.SelectFirstRow = False
        Me.dgvCourses.SelectFirstRowValue = -9999
        Me.dgvCourses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourses.Size = New System.Drawing.Size(658, 364)
        Me.dgvCourses.StandardTab = True
        Me.dgvCourses.SubduedColumns = CType(resources.GetObject("dgvCourses.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.TabIndex = 0
        Me.dgvCourses.TimeColumns = CType(resources.GetObject("dgvCourses.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.TimeFormat = Nothing
        Me.dgvCourses.WeekdayColumns = CType(resources.GetObject("dgvCourses.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'object_48972d05_a336_4807_b7ea_2d5b78bfad2b
        '
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b.DisplayMember = "Description"
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b.DropDownWidth = 121
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b.InitialValueIsNothing = False
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b.Location = New System.Drawing.Point(0, 0)
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b.Name = "object_48972d05_a336_4807_b7ea_2d5b78bfad2b"
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b.PreventDropDown = True
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b.SelectNothingFlag = False
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b.Size = New System.Drawing.Size(226, 21)
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b.TabIndex = 0
        Me.object_48972d05_a336_4807_b7ea_2d5b78bfad2b.ValueMember = "ID"
        '
        'object_a0c3aca8_a9d2_4f1d_a201_72645e07226d
        '
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d.DisplayMember = "Description"
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d.DropDownWidth = 121
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d.InitialValueIsNothing = False
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d.Location = New System.Drawing.Point(0, 0)
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d.Name = "object_a0c3aca8_a9d2_4f1d_a201_72645e07226d"
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d.PreventDropDown = True
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d.SelectNothingFlag = False
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d.Size = New System.Drawing.Size(226, 21)
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d.TabIndex = 0
        Me.object_a0c3aca8_a9d2_4f1d_a201_72645e07226d.ValueMember = "ID"
        '
        'frmSetCoursePreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(796, 536)
        Me.Controls.Add(Me.tabCoursePreferences)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(812, 575)
        Me.Name = "frmSetCoursePreferences"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Set Course Preferences"
        Me.pnlBuilding.ResumeLayout(False)
        Me.gbBuildings.ResumeLayout(False)
        Me.pnlFeatures.ResumeLayout(False)
        Me.pnlFeatures.PerformLayout()
        CType(Me.dgvFeatures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRoom.ResumeLayout(False)
        Me.pnlRoomType.ResumeLayout(False)
        Me.tabCoursePreferences.ResumeLayout(False)
        Me.tabPreferences.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.pnlIgnoreTermExcludedDates.ResumeLayout(False)
        Me.pnlIgnoreTermExcludedDates.PerformLayout()
        Me.gbPreferences.ResumeLayout(False)
        Me.gbPreferences.PerformLayout()
        Me.pnlRoom2.ResumeLayout(False)
        Me.pnlRoom3.ResumeLayout(False)
        Me.gbRoomSettings.ResumeLayout(False)
        Me.gbRoomSettings.PerformLayout()
        Me.tabCourses.ResumeLayout(False)
        CType(Me.dgvCourses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents pnlBuilding As System.Windows.Forms.Panel
    Friend WithEvents chkBuildingRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblBuilding1 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlFeatures As System.Windows.Forms.Panel
    Friend WithEvents dgvFeatures As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlRoom As System.Windows.Forms.Panel
    Friend WithEvents cboRoom As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkRoomRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblRoom As TELLERA.Common.Controls.Label
    Friend WithEvents pnlRoomType As System.Windows.Forms.Panel
    Friend WithEvents chkRoomTypeRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents tabCoursePreferences As System.Windows.Forms.TabControl
    Friend WithEvents tabPreferences As System.Windows.Forms.TabPage
    Friend WithEvents tabCourses As System.Windows.Forms.TabPage
    Friend WithEvents dgvCourses As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnRemove As TELLERA.Common.Controls.Button
    Friend WithEvents rdoAddTo As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoOverwrite As TELLERA.Common.Controls.RadioButton
    Friend WithEvents cboBuilding1 As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents pnlRoom3 As System.Windows.Forms.Panel
    Friend WithEvents cboRoom3 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblRoom3 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlRoom2 As System.Windows.Forms.Panel
    Friend WithEvents cboRoom2 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblRoom2 As TELLERA.Common.Controls.Label
    Friend WithEvents numLoadFactor As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkIgnoreExcludedDates As TELLERA.Common.Controls.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents gbPreferences As System.Windows.Forms.GroupBox
    Friend WithEvents gbRoomSettings As System.Windows.Forms.GroupBox
    Friend WithEvents rdoStandardPreferences As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoUseSISRoom As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoSameRoom As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoPublishInSISRoom As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoRoomNotRequired As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkRequiresDifferentRoom As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSeatFillPercentage As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlIgnoreTermExcludedDates As System.Windows.Forms.Panel
    Friend WithEvents rdoIgnoreTermExcludedDatesNo As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoIgnoreTermExcludedDatesYes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbBuildings As System.Windows.Forms.GroupBox
    Friend WithEvents cboBuilding3 As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents object_a0c3aca8_a9d2_4f1d_a201_72645e07226d As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding2 As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents object_48972d05_a336_4807_b7ea_2d5b78bfad2b As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding2 As TELLERA.Common.Controls.Label
End Class
