<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RoomPicker
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RoomPicker))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlRooms = New System.Windows.Forms.Panel()
        Me.pnlSelected = New System.Windows.Forms.Panel()
        Me.dgvSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblSelected = New TELLERA.Common.Controls.Label()
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button()
        Me.btnAddAll = New TELLERA.Common.Controls.Button()
        Me.lblSeparatorH = New TELLERA.Common.Controls.Label()
        Me.splSecondary = New System.Windows.Forms.Splitter()
        Me.pnlSecondary = New System.Windows.Forms.Panel()
        Me.dgvSelected2 = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblSelected2 = New TELLERA.Common.Controls.Label()
        Me.pnlButtons2 = New System.Windows.Forms.Panel()
        Me.btnRemoveSelected2 = New TELLERA.Common.Controls.Button()
        Me.btnAddSelected2 = New TELLERA.Common.Controls.Button()
        Me.btnRemoveAll2 = New TELLERA.Common.Controls.Button()
        Me.btnAddAll2 = New TELLERA.Common.Controls.Button()
        Me.Splitter1 = New System.Windows.Forms.Splitter()
        Me.pnlAvailable = New System.Windows.Forms.Panel()
        Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblSeparatorV = New TELLERA.Common.Controls.Label()
        Me.lblAvailableTop = New TELLERA.Common.Controls.Label()
        Me.pnlBuilding = New System.Windows.Forms.Panel()
        Me.chkAcademicOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoomType = New TELLERA.Common.Controls.Label()
        Me.lblOverrideDescription = New TELLERA.Common.Controls.Label()
        Me.chkShowInactive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblLeft = New TELLERA.Common.Controls.Label()
        Me.lblBottom = New TELLERA.Common.Controls.Label()
        Me.lblTop = New TELLERA.Common.Controls.Label()
        Me.lblRight = New TELLERA.Common.Controls.Label()
        Me.pnlRooms.SuspendLayout()
        Me.pnlSelected.SuspendLayout()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        Me.pnlSecondary.SuspendLayout()
        CType(Me.dgvSelected2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons2.SuspendLayout()
        Me.pnlAvailable.SuspendLayout()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBuilding.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlRooms
        '
        Me.pnlRooms.Controls.Add(Me.pnlSelected)
        Me.pnlRooms.Controls.Add(Me.Splitter1)
        Me.pnlRooms.Controls.Add(Me.pnlAvailable)
        Me.pnlRooms.Controls.Add(Me.pnlBuilding)
        Me.pnlRooms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlRooms.Location = New System.Drawing.Point(8, 8)
        Me.pnlRooms.Name = "pnlRooms"
        Me.pnlRooms.Size = New System.Drawing.Size(731, 404)
        Me.pnlRooms.TabIndex = 14
        '
        'pnlSelected
        '
        Me.pnlSelected.Controls.Add(Me.dgvSelected)
        Me.pnlSelected.Controls.Add(Me.lblSelected)
        Me.pnlSelected.Controls.Add(Me.pnlButtons)
        Me.pnlSelected.Controls.Add(Me.lblSeparatorH)
        Me.pnlSelected.Controls.Add(Me.splSecondary)
        Me.pnlSelected.Controls.Add(Me.pnlSecondary)
        Me.pnlSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSelected.Location = New System.Drawing.Point(228, 28)
        Me.pnlSelected.Name = "pnlSelected"
        Me.pnlSelected.Size = New System.Drawing.Size(503, 376)
        Me.pnlSelected.TabIndex = 2
        '
        'dgvSelected
        '
        Me.dgvSelected.AllowUserToAddRows = False
        Me.dgvSelected.AllowUserToDeleteRows = False
        Me.dgvSelected.AllowUserToOrderColumns = True
        Me.dgvSelected.AllowUserToResizeRows = False
        Me.dgvSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSelected.CheckBoxes = False
        Me.dgvSelected.ColorColumnWidth = 0!
        Me.dgvSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSelected.ColumnsSaved = False
        Me.dgvSelected.ColumnsVisible = 4
        Me.dgvSelected.DateColumns = CType(resources.GetObject("dgvSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DateFormat = Nothing
        Me.dgvSelected.DecimalColumns = CType(resources.GetObject("dgvSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSelected.FrozenColumns = CType(resources.GetObject("dgvSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.GroupBrowse = False
        Me.dgvSelected.HiddenColumns = CType(resources.GetObject("dgvSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.IDColumn = 3
        Me.dgvSelected.IgnoreSpecialColumns = False
        Me.dgvSelected.Location = New System.Drawing.Point(56, 13)
        Me.dgvSelected.MoneyColumns = CType(resources.GetObject("dgvSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.Name = "dgvSelected"
        Me.dgvSelected.Navigator = False
        Me.dgvSelected.NavigatorNode = Nothing
        Me.dgvSelected.Notifications = False
        Me.dgvSelected.PercentColumns = CType(resources.GetObject("dgvSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.PickerName = Nothing
        Me.dgvSelected.ReadOnly = True
        Me.dgvSelected.RowHeadersVisible = False
        Me.dgvSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelected.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSelected.RowTemplate.Height = 19
        Me.dgvSelected.SaveColumns = True
        Me.dgvSelected.SelectFirstRow = False
        Me.dgvSelected.SelectFirstRowValue = -9999
        Me.dgvSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelected.Size = New System.Drawing.Size(447, 115)
        Me.dgvSelected.StandardTab = True
        Me.dgvSelected.SubduedColumns = CType(resources.GetObject("dgvSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TabIndex = 1
        Me.dgvSelected.TimeColumns = CType(resources.GetObject("dgvSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TimeFormat = Nothing
        Me.dgvSelected.WeekdayColumns = CType(resources.GetObject("dgvSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblSelected
        '
        Me.lblSelected.AutoEllipsis = True
        Me.lblSelected.AutoSize = True
        Me.lblSelected.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelected.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblSelected.HighlightBorder = False
        Me.lblSelected.Location = New System.Drawing.Point(56, 0)
        Me.lblSelected.Name = "lblSelected"
        Me.lblSelected.Size = New System.Drawing.Size(49, 13)
        Me.lblSelected.TabIndex = 15
        Me.lblSelected.Text = "Selected"
        Me.lblSelected.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSelected.Visible = False
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.btnRemoveSelected)
        Me.pnlButtons.Controls.Add(Me.btnAddSelected)
        Me.pnlButtons.Controls.Add(Me.btnRemoveAll)
        Me.pnlButtons.Controls.Add(Me.btnAddAll)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlButtons.Location = New System.Drawing.Point(0, 0)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(56, 128)
        Me.pnlButtons.TabIndex = 0
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.AutoEllipsis = True
        Me.btnRemoveSelected.Location = New System.Drawing.Point(8, 72)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveSelected.TabIndex = 2
        Me.btnRemoveSelected.Text = "<"
        '
        'btnAddSelected
        '
        Me.btnAddSelected.AutoEllipsis = True
        Me.btnAddSelected.Location = New System.Drawing.Point(8, 44)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnAddSelected.TabIndex = 1
        Me.btnAddSelected.Text = ">"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.AutoEllipsis = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(8, 100)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveAll.TabIndex = 3
        Me.btnRemoveAll.Text = "<<"
        '
        'btnAddAll
        '
        Me.btnAddAll.AutoEllipsis = True
        Me.btnAddAll.Location = New System.Drawing.Point(8, 16)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(40, 23)
        Me.btnAddAll.TabIndex = 0
        Me.btnAddAll.Text = ">>"
        '
        'lblSeparatorH
        '
        Me.lblSeparatorH.AutoEllipsis = True
        Me.lblSeparatorH.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblSeparatorH.HighlightBorder = False
        Me.lblSeparatorH.Location = New System.Drawing.Point(0, 128)
        Me.lblSeparatorH.Name = "lblSeparatorH"
        Me.lblSeparatorH.Size = New System.Drawing.Size(503, 4)
        Me.lblSeparatorH.TabIndex = 16
        Me.lblSeparatorH.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSeparatorH.Visible = False
        '
        'splSecondary
        '
        Me.splSecondary.BackColor = System.Drawing.SystemColors.Control
        Me.splSecondary.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splSecondary.Location = New System.Drawing.Point(0, 132)
        Me.splSecondary.MinExtra = 110
        Me.splSecondary.MinSize = 130
        Me.splSecondary.Name = "splSecondary"
        Me.splSecondary.Size = New System.Drawing.Size(503, 4)
        Me.splSecondary.TabIndex = 14
        Me.splSecondary.TabStop = False
        Me.splSecondary.Visible = False
        '
        'pnlSecondary
        '
        Me.pnlSecondary.Controls.Add(Me.dgvSelected2)
        Me.pnlSecondary.Controls.Add(Me.lblSelected2)
        Me.pnlSecondary.Controls.Add(Me.pnlButtons2)
        Me.pnlSecondary.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlSecondary.Location = New System.Drawing.Point(0, 136)
        Me.pnlSecondary.Name = "pnlSecondary"
        Me.pnlSecondary.Size = New System.Drawing.Size(503, 240)
        Me.pnlSecondary.TabIndex = 3
        Me.pnlSecondary.Visible = False
        '
        'dgvSelected2
        '
        Me.dgvSelected2.AllowUserToAddRows = False
        Me.dgvSelected2.AllowUserToDeleteRows = False
        Me.dgvSelected2.AllowUserToOrderColumns = True
        Me.dgvSelected2.AllowUserToResizeRows = False
        Me.dgvSelected2.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSelected2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSelected2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSelected2.CheckBoxes = False
        Me.dgvSelected2.ColorColumnWidth = 0!
        Me.dgvSelected2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSelected2.ColumnsSaved = False
        Me.dgvSelected2.ColumnsVisible = 4
        Me.dgvSelected2.DateColumns = CType(resources.GetObject("dgvSelected2.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected2.DateFormat = Nothing
        Me.dgvSelected2.DecimalColumns = CType(resources.GetObject("dgvSelected2.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected2.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected2.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvSelected2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSelected2.FrozenColumns = CType(resources.GetObject("dgvSelected2.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected2.GroupBrowse = False
        Me.dgvSelected2.HiddenColumns = CType(resources.GetObject("dgvSelected2.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected2.IDColumn = 3
        Me.dgvSelected2.IgnoreSpecialColumns = False
        Me.dgvSelected2.Location = New System.Drawing.Point(56, 13)
        Me.dgvSelected2.MoneyColumns = CType(resources.GetObject("dgvSelected2.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected2.Name = "dgvSelected2"
        Me.dgvSelected2.Navigator = False
        Me.dgvSelected2.NavigatorNode = Nothing
        Me.dgvSelected2.Notifications = False
        Me.dgvSelected2.PercentColumns = CType(resources.GetObject("dgvSelected2.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected2.PickerName = Nothing
        Me.dgvSelected2.ReadOnly = True
        Me.dgvSelected2.RowHeadersVisible = False
        Me.dgvSelected2.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelected2.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvSelected2.RowTemplate.Height = 19
        Me.dgvSelected2.SaveColumns = True
        Me.dgvSelected2.SelectFirstRow = False
        Me.dgvSelected2.SelectFirstRowValue = -9999
        Me.dgvSelected2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelected2.Size = New System.Drawing.Size(447, 227)
        Me.dgvSelected2.StandardTab = True
        Me.dgvSelected2.SubduedColumns = CType(resources.GetObject("dgvSelected2.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected2.TabIndex = 1
        Me.dgvSelected2.TimeColumns = CType(resources.GetObject("dgvSelected2.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected2.TimeFormat = Nothing
        Me.dgvSelected2.WeekdayColumns = CType(resources.GetObject("dgvSelected2.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblSelected2
        '
        Me.lblSelected2.AutoEllipsis = True
        Me.lblSelected2.AutoSize = True
        Me.lblSelected2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSelected2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblSelected2.HighlightBorder = False
        Me.lblSelected2.Location = New System.Drawing.Point(56, 0)
        Me.lblSelected2.Name = "lblSelected2"
        Me.lblSelected2.Size = New System.Drawing.Size(55, 13)
        Me.lblSelected2.TabIndex = 16
        Me.lblSelected2.Text = "Selected2"
        Me.lblSelected2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSelected2.Visible = False
        '
        'pnlButtons2
        '
        Me.pnlButtons2.Controls.Add(Me.btnRemoveSelected2)
        Me.pnlButtons2.Controls.Add(Me.btnAddSelected2)
        Me.pnlButtons2.Controls.Add(Me.btnRemoveAll2)
        Me.pnlButtons2.Controls.Add(Me.btnAddAll2)
        Me.pnlButtons2.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlButtons2.Location = New System.Drawing.Point(0, 0)
        Me.pnlButtons2.Name = "pnlButtons2"
        Me.pnlButtons2.Size = New System.Drawing.Size(56, 240)
        Me.pnlButtons2.TabIndex = 0
        '
        'btnRemoveSelected2
        '
        Me.btnRemoveSelected2.AutoEllipsis = True
        Me.btnRemoveSelected2.Location = New System.Drawing.Point(8, 72)
        Me.btnRemoveSelected2.Name = "btnRemoveSelected2"
        Me.btnRemoveSelected2.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveSelected2.TabIndex = 2
        Me.btnRemoveSelected2.Text = "<"
        '
        'btnAddSelected2
        '
        Me.btnAddSelected2.AutoEllipsis = True
        Me.btnAddSelected2.Location = New System.Drawing.Point(8, 44)
        Me.btnAddSelected2.Name = "btnAddSelected2"
        Me.btnAddSelected2.Size = New System.Drawing.Size(40, 23)
        Me.btnAddSelected2.TabIndex = 1
        Me.btnAddSelected2.Text = ">"
        '
        'btnRemoveAll2
        '
        Me.btnRemoveAll2.AutoEllipsis = True
        Me.btnRemoveAll2.Location = New System.Drawing.Point(8, 100)
        Me.btnRemoveAll2.Name = "btnRemoveAll2"
        Me.btnRemoveAll2.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveAll2.TabIndex = 3
        Me.btnRemoveAll2.Text = "<<"
        '
        'btnAddAll2
        '
        Me.btnAddAll2.AutoEllipsis = True
        Me.btnAddAll2.Location = New System.Drawing.Point(8, 16)
        Me.btnAddAll2.Name = "btnAddAll2"
        Me.btnAddAll2.Size = New System.Drawing.Size(40, 23)
        Me.btnAddAll2.TabIndex = 0
        Me.btnAddAll2.Text = ">>"
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.SystemColors.Control
        Me.Splitter1.Location = New System.Drawing.Point(224, 28)
        Me.Splitter1.MinExtra = 125
        Me.Splitter1.MinSize = 125
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(4, 376)
        Me.Splitter1.TabIndex = 9
        Me.Splitter1.TabStop = False
        '
        'pnlAvailable
        '
        Me.pnlAvailable.Controls.Add(Me.dgvAvailable)
        Me.pnlAvailable.Controls.Add(Me.lblSeparatorV)
        Me.pnlAvailable.Controls.Add(Me.lblAvailableTop)
        Me.pnlAvailable.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlAvailable.Location = New System.Drawing.Point(0, 28)
        Me.pnlAvailable.Name = "pnlAvailable"
        Me.pnlAvailable.Size = New System.Drawing.Size(224, 376)
        Me.pnlAvailable.TabIndex = 12
        '
        'dgvAvailable
        '
        Me.dgvAvailable.AllowUserToAddRows = False
        Me.dgvAvailable.AllowUserToDeleteRows = False
        Me.dgvAvailable.AllowUserToOrderColumns = True
        Me.dgvAvailable.AllowUserToResizeRows = False
        Me.dgvAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAvailable.CheckBoxes = False
        Me.dgvAvailable.ColorColumnWidth = 0!
        Me.dgvAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvAvailable.ColumnsSaved = False
        Me.dgvAvailable.ColumnsVisible = 4
        Me.dgvAvailable.DateColumns = CType(resources.GetObject("dgvAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DateFormat = Nothing
        Me.dgvAvailable.DecimalColumns = CType(resources.GetObject("dgvAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAvailable.FrozenColumns = CType(resources.GetObject("dgvAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.GroupBrowse = False
        Me.dgvAvailable.HiddenColumns = CType(resources.GetObject("dgvAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.IDColumn = 3
        Me.dgvAvailable.IgnoreSpecialColumns = False
        Me.dgvAvailable.Location = New System.Drawing.Point(0, 13)
        Me.dgvAvailable.MoneyColumns = CType(resources.GetObject("dgvAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.Name = "dgvAvailable"
        Me.dgvAvailable.Navigator = False
        Me.dgvAvailable.NavigatorNode = Nothing
        Me.dgvAvailable.Notifications = False
        Me.dgvAvailable.PercentColumns = CType(resources.GetObject("dgvAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.PickerName = Nothing
        Me.dgvAvailable.ReadOnly = True
        Me.dgvAvailable.RowHeadersVisible = False
        Me.dgvAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAvailable.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvAvailable.RowTemplate.Height = 19
        Me.dgvAvailable.SaveColumns = True
        Me.dgvAvailable.SelectFirstRow = False
        Me.dgvAvailable.SelectFirstRowValue = -9999
        Me.dgvAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAvailable.Size = New System.Drawing.Size(220, 363)
        Me.dgvAvailable.StandardTab = True
        Me.dgvAvailable.SubduedColumns = CType(resources.GetObject("dgvAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TabIndex = 12
        Me.dgvAvailable.TimeColumns = CType(resources.GetObject("dgvAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TimeFormat = Nothing
        Me.dgvAvailable.WeekdayColumns = CType(resources.GetObject("dgvAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblSeparatorV
        '
        Me.lblSeparatorV.AutoEllipsis = True
        Me.lblSeparatorV.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblSeparatorV.HighlightBorder = False
        Me.lblSeparatorV.Location = New System.Drawing.Point(220, 13)
        Me.lblSeparatorV.Name = "lblSeparatorV"
        Me.lblSeparatorV.Size = New System.Drawing.Size(4, 363)
        Me.lblSeparatorV.TabIndex = 13
        Me.lblSeparatorV.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAvailableTop
        '
        Me.lblAvailableTop.AutoEllipsis = True
        Me.lblAvailableTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblAvailableTop.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvailableTop.HighlightBorder = False
        Me.lblAvailableTop.Location = New System.Drawing.Point(0, 0)
        Me.lblAvailableTop.Name = "lblAvailableTop"
        Me.lblAvailableTop.Size = New System.Drawing.Size(224, 13)
        Me.lblAvailableTop.TabIndex = 17
        Me.lblAvailableTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAvailableTop.Visible = False
        '
        'pnlBuilding
        '
        Me.pnlBuilding.Controls.Add(Me.chkAcademicOnly)
        Me.pnlBuilding.Controls.Add(Me.cboBuilding)
        Me.pnlBuilding.Controls.Add(Me.lblBuilding)
        Me.pnlBuilding.Controls.Add(Me.cboRoomType)
        Me.pnlBuilding.Controls.Add(Me.lblRoomType)
        Me.pnlBuilding.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBuilding.Location = New System.Drawing.Point(0, 0)
        Me.pnlBuilding.Name = "pnlBuilding"
        Me.pnlBuilding.Size = New System.Drawing.Size(731, 28)
        Me.pnlBuilding.TabIndex = 0
        '
        'chkAcademicOnly
        '
        Me.chkAcademicOnly.AutoSize = True
        Me.chkAcademicOnly.Location = New System.Drawing.Point(627, 4)
        Me.chkAcademicOnly.Name = "chkAcademicOnly"
        Me.chkAcademicOnly.Size = New System.Drawing.Size(97, 17)
        Me.chkAcademicOnly.TabIndex = 6
        Me.chkAcademicOnly.Text = "Academic Only"
        Me.chkAcademicOnly.UseVisualStyleBackColor = True
        Me.chkAcademicOnly.Visible = False
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = Constants.BuildingViewType.Buildings
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = True
        Me.cboBuilding.Location = New System.Drawing.Point(100, 0)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(236, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(0, 0)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(96, 20)
        Me.lblBuilding.TabIndex = 0
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(448, 0)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(160, 21)
        Me.cboRoomType.TabIndex = 1
        Me.cboRoomType.ValueMember = "ID"
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.HighlightBorder = False
        Me.lblRoomType.Location = New System.Drawing.Point(344, 0)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(100, 20)
        Me.lblRoomType.TabIndex = 5
        Me.lblRoomType.Text = "Room Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOverrideDescription
        '
        Me.lblOverrideDescription.AutoEllipsis = True
        Me.lblOverrideDescription.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblOverrideDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOverrideDescription.HighlightBorder = False
        Me.lblOverrideDescription.Location = New System.Drawing.Point(8, 436)
        Me.lblOverrideDescription.Name = "lblOverrideDescription"
        Me.lblOverrideDescription.Size = New System.Drawing.Size(731, 16)
        Me.lblOverrideDescription.TabIndex = 17
        Me.lblOverrideDescription.Text = "* Override Description Room"
        Me.lblOverrideDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOverrideDescription.Visible = False
        '
        'chkShowInactive
        '
        Me.chkShowInactive.AutoEllipsis = True
        Me.chkShowInactive.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.chkShowInactive.Location = New System.Drawing.Point(8, 412)
        Me.chkShowInactive.Name = "chkShowInactive"
        Me.chkShowInactive.Size = New System.Drawing.Size(731, 24)
        Me.chkShowInactive.TabIndex = 18
        Me.chkShowInactive.Text = "Show Inactive"
        Me.chkShowInactive.UseVisualStyleBackColor = True
        Me.chkShowInactive.Visible = False
        '
        'lblLeft
        '
        Me.lblLeft.AutoEllipsis = True
        Me.lblLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLeft.HighlightBorder = False
        Me.lblLeft.Location = New System.Drawing.Point(0, 8)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(8, 444)
        Me.lblLeft.TabIndex = 19
        Me.lblLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBottom
        '
        Me.lblBottom.AutoEllipsis = True
        Me.lblBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBottom.HighlightBorder = False
        Me.lblBottom.Location = New System.Drawing.Point(0, 452)
        Me.lblBottom.Name = "lblBottom"
        Me.lblBottom.Size = New System.Drawing.Size(739, 8)
        Me.lblBottom.TabIndex = 21
        Me.lblBottom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTop
        '
        Me.lblTop.AutoEllipsis = True
        Me.lblTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTop.HighlightBorder = False
        Me.lblTop.Location = New System.Drawing.Point(0, 0)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(739, 8)
        Me.lblTop.TabIndex = 22
        Me.lblTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRight
        '
        Me.lblRight.AutoEllipsis = True
        Me.lblRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRight.HighlightBorder = False
        Me.lblRight.Location = New System.Drawing.Point(739, 0)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.Size = New System.Drawing.Size(8, 460)
        Me.lblRight.TabIndex = 23
        Me.lblRight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'RoomPicker
        '
        Me.Controls.Add(Me.pnlRooms)
        Me.Controls.Add(Me.chkShowInactive)
        Me.Controls.Add(Me.lblOverrideDescription)
        Me.Controls.Add(Me.lblLeft)
        Me.Controls.Add(Me.lblBottom)
        Me.Controls.Add(Me.lblTop)
        Me.Controls.Add(Me.lblRight)
        Me.Name = "RoomPicker"
        Me.Size = New System.Drawing.Size(747, 460)
        Me.pnlRooms.ResumeLayout(False)
        Me.pnlSelected.ResumeLayout(False)
        Me.pnlSelected.PerformLayout()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlSecondary.ResumeLayout(False)
        Me.pnlSecondary.PerformLayout()
        CType(Me.dgvSelected2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons2.ResumeLayout(False)
        Me.pnlAvailable.ResumeLayout(False)
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBuilding.ResumeLayout(False)
        Me.pnlBuilding.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddAll As TELLERA.Common.Controls.Button
    Friend WithEvents pnlRooms As System.Windows.Forms.Panel
    Friend WithEvents pnlSelected As System.Windows.Forms.Panel
    Friend WithEvents pnlSecondary As System.Windows.Forms.Panel
    Friend WithEvents dgvSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlButtons2 As System.Windows.Forms.Panel
    Friend WithEvents btnRemoveSelected2 As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddSelected2 As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveAll2 As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddAll2 As TELLERA.Common.Controls.Button
    Friend WithEvents dgvSelected2 As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblSelected As TELLERA.Common.Controls.Label
    Friend WithEvents lblSelected2 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlBuilding As System.Windows.Forms.Panel
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents splSecondary As System.Windows.Forms.Splitter
    Friend WithEvents lblSeparatorH As TELLERA.Common.Controls.Label
    Friend WithEvents pnlAvailable As System.Windows.Forms.Panel
    Friend WithEvents lblSeparatorV As TELLERA.Common.Controls.Label
    Friend WithEvents lblAvailableTop As TELLERA.Common.Controls.Label
    Friend WithEvents lblOverrideDescription As TELLERA.Common.Controls.Label
    Friend WithEvents chkShowInactive As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblLeft As TELLERA.Common.Controls.Label
    Friend WithEvents lblBottom As TELLERA.Common.Controls.Label
    Friend WithEvents lblTop As TELLERA.Common.Controls.Label
    Friend WithEvents lblRight As TELLERA.Common.Controls.Label
    Friend WithEvents chkAcademicOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents dgvAvailable As TELLERA.Common.Controls.DataGridView
End Class
