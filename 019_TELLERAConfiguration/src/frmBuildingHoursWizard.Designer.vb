<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuildingHoursWizard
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuildingHoursWizard))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnCancel = New Common.Controls.Button()
        Me.btnNext = New Common.Controls.Button()
        Me.pnlDates = New System.Windows.Forms.Panel()
        Me.btnReset = New Common.Controls.Button()
        Me.btnAddDates = New Common.Controls.Button()
        Me.btnHolidays = New Common.Controls.Button()
        Me.btnRemove = New Common.Controls.Button()
        Me.dgvSelectedDates = New Common.Controls.DataGridView(Me.components)
        Me.pnlBuildings = New System.Windows.Forms.Panel()
        Me.btnBuildingsRemoveAll = New Common.Controls.Button()
        Me.btnBuildingsRemoveSelected = New Common.Controls.Button()
        Me.btnBuildingsAddSelected = New Common.Controls.Button()
        Me.btnBuildingsAddAll = New Common.Controls.Button()
        Me.dgvBuildingsSelected = New Common.Controls.DataGridView(Me.components)
        Me.dgvBuildingsAvailable = New Common.Controls.DataGridView(Me.components)
        Me.pnlHours = New System.Windows.Forms.Panel()
        Me.chkVirtualOnly = New Common.Controls.CheckBox(Me.components)
        Me.pnlBuildingHours = New System.Windows.Forms.Panel()
        Me.timOpen = New Common.Controls.TimeDropDown()
        Me.Label7 = New Common.Controls.Label()
        Me.timClose = New Common.Controls.TimeDropDown()
        Me.Label6 = New Common.Controls.Label()
        Me.rdoBuildingHours = New Common.Controls.RadioButton(Me.components)
        Me.rdoOpen = New Common.Controls.RadioButton(Me.components)
        Me.rdoClosed = New Common.Controls.RadioButton(Me.components)
        Me.Label5 = New Common.Controls.Label()
        Me.btnPrevious = New Common.Controls.Button()
        Me.pnlDates.SuspendLayout()
        CType(Me.dgvSelectedDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBuildings.SuspendLayout()
        CType(Me.dgvBuildingsSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvBuildingsAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHours.SuspendLayout()
        Me.pnlBuildingHours.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(8, 348)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Location = New System.Drawing.Point(464, 348)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "&Next >"
        '
        'pnlDates
        '
        Me.pnlDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDates.Controls.Add(Me.btnReset)
        Me.pnlDates.Controls.Add(Me.btnAddDates)
        Me.pnlDates.Controls.Add(Me.btnHolidays)
        Me.pnlDates.Controls.Add(Me.btnRemove)
        Me.pnlDates.Controls.Add(Me.dgvSelectedDates)
        Me.pnlDates.Location = New System.Drawing.Point(0, 0)
        Me.pnlDates.Name = "pnlDates"
        Me.pnlDates.Size = New System.Drawing.Size(548, 336)
        Me.pnlDates.TabIndex = 0
        '
        'btnReset
        '
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReset.AutoEllipsis = True
        Me.btnReset.Location = New System.Drawing.Point(264, 88)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(90, 23)
        Me.btnReset.TabIndex = 4
        Me.btnReset.Text = "Re&set"
        '
        'btnAddDates
        '
        Me.btnAddDates.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddDates.AutoEllipsis = True
        Me.btnAddDates.Location = New System.Drawing.Point(264, 8)
        Me.btnAddDates.Name = "btnAddDates"
        Me.btnAddDates.Size = New System.Drawing.Size(90, 23)
        Me.btnAddDates.TabIndex = 1
        Me.btnAddDates.Text = "&Add Dates"
        '
        'btnHolidays
        '
        Me.btnHolidays.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHolidays.AutoEllipsis = True
        Me.btnHolidays.Enabled = False
        Me.btnHolidays.Location = New System.Drawing.Point(264, 60)
        Me.btnHolidays.Name = "btnHolidays"
        Me.btnHolidays.Size = New System.Drawing.Size(90, 23)
        Me.btnHolidays.TabIndex = 3
        Me.btnHolidays.Text = "&Special Dates"
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.AutoEllipsis = True
        Me.btnRemove.Enabled = False
        Me.btnRemove.Location = New System.Drawing.Point(264, 36)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(90, 23)
        Me.btnRemove.TabIndex = 2
        Me.btnRemove.Text = "&Remove"
        '
        'dgvSelectedDates
        '
        Me.dgvSelectedDates.AllowUserToAddRows = False
        Me.dgvSelectedDates.AllowUserToDeleteRows = False
        Me.dgvSelectedDates.AllowUserToOrderColumns = True
        Me.dgvSelectedDates.AllowUserToResizeRows = False
        Me.dgvSelectedDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSelectedDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSelectedDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSelectedDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSelectedDates.CheckBoxes = False
        Me.dgvSelectedDates.ColorColumnWidth = 0!
        Me.dgvSelectedDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelectedDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSelectedDates.ColumnsSaved = False
        Me.dgvSelectedDates.ColumnsVisible = 2
        Me.dgvSelectedDates.DateColumns = CType(resources.GetObject("dgvSelectedDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.DateFormat = Nothing
        Me.dgvSelectedDates.DecimalColumns = CType(resources.GetObject("dgvSelectedDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelectedDates.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSelectedDates.FrozenColumns = CType(resources.GetObject("dgvSelectedDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.GroupBrowse = False
        Me.dgvSelectedDates.HiddenColumns = CType(resources.GetObject("dgvSelectedDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.IDColumn = 2
        Me.dgvSelectedDates.IgnoreSpecialColumns = False
        Me.dgvSelectedDates.Location = New System.Drawing.Point(8, 8)
        Me.dgvSelectedDates.MoneyColumns = CType(resources.GetObject("dgvSelectedDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.Name = "dgvSelectedDates"
        Me.dgvSelectedDates.Navigator = False
        Me.dgvSelectedDates.NavigatorNode = Nothing
        Me.dgvSelectedDates.Notifications = False
        Me.dgvSelectedDates.PercentColumns = CType(resources.GetObject("dgvSelectedDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.PickerName = Nothing
        Me.dgvSelectedDates.ReadOnly = True
        Me.dgvSelectedDates.RowHeadersVisible = False
        Me.dgvSelectedDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelectedDates.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSelectedDates.SaveColumns = True
        Me.dgvSelectedDates.SelectFirstRow = False
        Me.dgvSelectedDates.SelectFirstRowValue = -9999
        Me.dgvSelectedDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelectedDates.Size = New System.Drawing.Size(248, 324)
        Me.dgvSelectedDates.StandardTab = True
        Me.dgvSelectedDates.SubduedColumns = CType(resources.GetObject("dgvSelectedDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.TabIndex = 0
        Me.dgvSelectedDates.TimeColumns = CType(resources.GetObject("dgvSelectedDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.TimeFormat = Nothing
        Me.dgvSelectedDates.WeekdayColumns = CType(resources.GetObject("dgvSelectedDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlBuildings
        '
        Me.pnlBuildings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBuildings.Controls.Add(Me.btnBuildingsRemoveAll)
        Me.pnlBuildings.Controls.Add(Me.btnBuildingsRemoveSelected)
        Me.pnlBuildings.Controls.Add(Me.btnBuildingsAddSelected)
        Me.pnlBuildings.Controls.Add(Me.btnBuildingsAddAll)
        Me.pnlBuildings.Controls.Add(Me.dgvBuildingsSelected)
        Me.pnlBuildings.Controls.Add(Me.dgvBuildingsAvailable)
        Me.pnlBuildings.Location = New System.Drawing.Point(0, 0)
        Me.pnlBuildings.Name = "pnlBuildings"
        Me.pnlBuildings.Size = New System.Drawing.Size(548, 336)
        Me.pnlBuildings.TabIndex = 3
        Me.pnlBuildings.Visible = False
        '
        'btnBuildingsRemoveAll
        '
        Me.btnBuildingsRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuildingsRemoveAll.AutoEllipsis = True
        Me.btnBuildingsRemoveAll.Location = New System.Drawing.Point(256, 104)
        Me.btnBuildingsRemoveAll.Name = "btnBuildingsRemoveAll"
        Me.btnBuildingsRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnBuildingsRemoveAll.TabIndex = 8
        Me.btnBuildingsRemoveAll.Text = "<<"
        '
        'btnBuildingsRemoveSelected
        '
        Me.btnBuildingsRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuildingsRemoveSelected.AutoEllipsis = True
        Me.btnBuildingsRemoveSelected.Location = New System.Drawing.Point(256, 72)
        Me.btnBuildingsRemoveSelected.Name = "btnBuildingsRemoveSelected"
        Me.btnBuildingsRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnBuildingsRemoveSelected.TabIndex = 7
        Me.btnBuildingsRemoveSelected.Text = "<"
        '
        'btnBuildingsAddSelected
        '
        Me.btnBuildingsAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuildingsAddSelected.AutoEllipsis = True
        Me.btnBuildingsAddSelected.Location = New System.Drawing.Point(256, 40)
        Me.btnBuildingsAddSelected.Name = "btnBuildingsAddSelected"
        Me.btnBuildingsAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnBuildingsAddSelected.TabIndex = 6
        Me.btnBuildingsAddSelected.Text = ">"
        '
        'btnBuildingsAddAll
        '
        Me.btnBuildingsAddAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuildingsAddAll.AutoEllipsis = True
        Me.btnBuildingsAddAll.Location = New System.Drawing.Point(256, 8)
        Me.btnBuildingsAddAll.Name = "btnBuildingsAddAll"
        Me.btnBuildingsAddAll.Size = New System.Drawing.Size(40, 23)
        Me.btnBuildingsAddAll.TabIndex = 5
        Me.btnBuildingsAddAll.Text = ">>"
        '
        'dgvBuildingsSelected
        '
        Me.dgvBuildingsSelected.AllowUserToAddRows = False
        Me.dgvBuildingsSelected.AllowUserToDeleteRows = False
        Me.dgvBuildingsSelected.AllowUserToOrderColumns = True
        Me.dgvBuildingsSelected.AllowUserToResizeRows = False
        Me.dgvBuildingsSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBuildingsSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBuildingsSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBuildingsSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBuildingsSelected.CheckBoxes = False
        Me.dgvBuildingsSelected.ColorColumnWidth = 0!
        Me.dgvBuildingsSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBuildingsSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvBuildingsSelected.ColumnsSaved = False
        Me.dgvBuildingsSelected.ColumnsVisible = 1
        Me.dgvBuildingsSelected.DateColumns = CType(resources.GetObject("dgvBuildingsSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsSelected.DateFormat = Nothing
        Me.dgvBuildingsSelected.DecimalColumns = CType(resources.GetObject("dgvBuildingsSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsSelected.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBuildingsSelected.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvBuildingsSelected.FrozenColumns = CType(resources.GetObject("dgvBuildingsSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsSelected.GroupBrowse = False
        Me.dgvBuildingsSelected.HiddenColumns = CType(resources.GetObject("dgvBuildingsSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsSelected.IDColumn = 1
        Me.dgvBuildingsSelected.IgnoreSpecialColumns = False
        Me.dgvBuildingsSelected.Location = New System.Drawing.Point(308, 8)
        Me.dgvBuildingsSelected.MoneyColumns = CType(resources.GetObject("dgvBuildingsSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsSelected.Name = "dgvBuildingsSelected"
        Me.dgvBuildingsSelected.Navigator = False
        Me.dgvBuildingsSelected.NavigatorNode = Nothing
        Me.dgvBuildingsSelected.Notifications = False
        Me.dgvBuildingsSelected.PercentColumns = CType(resources.GetObject("dgvBuildingsSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsSelected.PickerName = Nothing
        Me.dgvBuildingsSelected.ReadOnly = True
        Me.dgvBuildingsSelected.RowHeadersVisible = False
        Me.dgvBuildingsSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBuildingsSelected.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvBuildingsSelected.SaveColumns = True
        Me.dgvBuildingsSelected.SelectFirstRow = False
        Me.dgvBuildingsSelected.SelectFirstRowValue = -9999
        Me.dgvBuildingsSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBuildingsSelected.Size = New System.Drawing.Size(232, 324)
        Me.dgvBuildingsSelected.StandardTab = True
        Me.dgvBuildingsSelected.SubduedColumns = CType(resources.GetObject("dgvBuildingsSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsSelected.TabIndex = 1
        Me.dgvBuildingsSelected.TimeColumns = CType(resources.GetObject("dgvBuildingsSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsSelected.TimeFormat = Nothing
        Me.dgvBuildingsSelected.WeekdayColumns = CType(resources.GetObject("dgvBuildingsSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvBuildingsAvailable
        '
        Me.dgvBuildingsAvailable.AllowUserToAddRows = False
        Me.dgvBuildingsAvailable.AllowUserToDeleteRows = False
        Me.dgvBuildingsAvailable.AllowUserToOrderColumns = True
        Me.dgvBuildingsAvailable.AllowUserToResizeRows = False
        Me.dgvBuildingsAvailable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBuildingsAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBuildingsAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBuildingsAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBuildingsAvailable.CheckBoxes = False
        Me.dgvBuildingsAvailable.ColorColumnWidth = 0!
        Me.dgvBuildingsAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBuildingsAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvBuildingsAvailable.ColumnsSaved = False
        Me.dgvBuildingsAvailable.ColumnsVisible = 1
        Me.dgvBuildingsAvailable.DateColumns = CType(resources.GetObject("dgvBuildingsAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsAvailable.DateFormat = Nothing
        Me.dgvBuildingsAvailable.DecimalColumns = CType(resources.GetObject("dgvBuildingsAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsAvailable.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBuildingsAvailable.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvBuildingsAvailable.FrozenColumns = CType(resources.GetObject("dgvBuildingsAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsAvailable.GroupBrowse = False
        Me.dgvBuildingsAvailable.HiddenColumns = CType(resources.GetObject("dgvBuildingsAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsAvailable.IDColumn = 1
        Me.dgvBuildingsAvailable.IgnoreSpecialColumns = False
        Me.dgvBuildingsAvailable.Location = New System.Drawing.Point(8, 8)
        Me.dgvBuildingsAvailable.MoneyColumns = CType(resources.GetObject("dgvBuildingsAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsAvailable.Name = "dgvBuildingsAvailable"
        Me.dgvBuildingsAvailable.Navigator = False
        Me.dgvBuildingsAvailable.NavigatorNode = Nothing
        Me.dgvBuildingsAvailable.Notifications = False
        Me.dgvBuildingsAvailable.PercentColumns = CType(resources.GetObject("dgvBuildingsAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsAvailable.PickerName = Nothing
        Me.dgvBuildingsAvailable.ReadOnly = True
        Me.dgvBuildingsAvailable.RowHeadersVisible = False
        Me.dgvBuildingsAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBuildingsAvailable.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvBuildingsAvailable.SaveColumns = True
        Me.dgvBuildingsAvailable.SelectFirstRow = False
        Me.dgvBuildingsAvailable.SelectFirstRowValue = -9999
        Me.dgvBuildingsAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBuildingsAvailable.Size = New System.Drawing.Size(236, 324)
        Me.dgvBuildingsAvailable.StandardTab = True
        Me.dgvBuildingsAvailable.SubduedColumns = CType(resources.GetObject("dgvBuildingsAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsAvailable.TabIndex = 0
        Me.dgvBuildingsAvailable.TimeColumns = CType(resources.GetObject("dgvBuildingsAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingsAvailable.TimeFormat = Nothing
        Me.dgvBuildingsAvailable.WeekdayColumns = CType(resources.GetObject("dgvBuildingsAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlHours
        '
        Me.pnlHours.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlHours.Controls.Add(Me.chkVirtualOnly)
        Me.pnlHours.Controls.Add(Me.pnlBuildingHours)
        Me.pnlHours.Controls.Add(Me.rdoBuildingHours)
        Me.pnlHours.Controls.Add(Me.rdoOpen)
        Me.pnlHours.Controls.Add(Me.rdoClosed)
        Me.pnlHours.Location = New System.Drawing.Point(0, 0)
        Me.pnlHours.Name = "pnlHours"
        Me.pnlHours.Size = New System.Drawing.Size(548, 336)
        Me.pnlHours.TabIndex = 4
        Me.pnlHours.Visible = False
        '
        'chkVirtualOnly
        '
        Me.chkVirtualOnly.AutoSize = True
        Me.chkVirtualOnly.Location = New System.Drawing.Point(190, 12)
        Me.chkVirtualOnly.Name = "chkVirtualOnly"
        Me.chkVirtualOnly.Size = New System.Drawing.Size(73, 17)
        Me.chkVirtualOnly.TabIndex = 57
        Me.chkVirtualOnly.Text = "Web Only"
        Me.chkVirtualOnly.UseVisualStyleBackColor = True
        Me.chkVirtualOnly.Visible = False
        '
        'pnlBuildingHours
        '
        Me.pnlBuildingHours.Controls.Add(Me.timOpen)
        Me.pnlBuildingHours.Controls.Add(Me.Label7)
        Me.pnlBuildingHours.Controls.Add(Me.timClose)
        Me.pnlBuildingHours.Controls.Add(Me.Label6)
        Me.pnlBuildingHours.Location = New System.Drawing.Point(190, 12)
        Me.pnlBuildingHours.Name = "pnlBuildingHours"
        Me.pnlBuildingHours.Size = New System.Drawing.Size(188, 48)
        Me.pnlBuildingHours.TabIndex = 56
        '
        'timOpen
        '
        Me.timOpen.BackColor = System.Drawing.SystemColors.Control
        Me.timOpen.DefaultTime = New Date(CType(0, Long))
        Me.timOpen.DefaultType = Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timOpen.Location = New System.Drawing.Point(92, 0)
        Me.timOpen.LockTimeSelection = False
        Me.timOpen.Name = "timOpen"
        Me.timOpen.Size = New System.Drawing.Size(88, 20)
        Me.timOpen.TabIndex = 48
        Me.timOpen.TimeFormat = Nothing
        Me.timOpen.TimeInterval = Common.Constants.IntervalMinutes.Thirty
        Me.timOpen.TimeSelected = New Date(CType(0, Long))
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(4, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 20)
        Me.Label7.TabIndex = 51
        Me.Label7.Text = "Close:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timClose
        '
        Me.timClose.BackColor = System.Drawing.SystemColors.Control
        Me.timClose.DefaultTime = New Date(CType(0, Long))
        Me.timClose.DefaultType = Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timClose.Location = New System.Drawing.Point(92, 24)
        Me.timClose.LockTimeSelection = False
        Me.timClose.Name = "timClose"
        Me.timClose.Size = New System.Drawing.Size(88, 20)
        Me.timClose.TabIndex = 49
        Me.timClose.TimeFormat = Nothing
        Me.timClose.TimeInterval = Common.Constants.IntervalMinutes.Thirty
        Me.timClose.TimeSelected = New Date(CType(0, Long))
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 20)
        Me.Label6.TabIndex = 50
        Me.Label6.Text = "Open:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoBuildingHours
        '
        Me.rdoBuildingHours.Location = New System.Drawing.Point(12, 12)
        Me.rdoBuildingHours.Name = "rdoBuildingHours"
        Me.rdoBuildingHours.Size = New System.Drawing.Size(172, 24)
        Me.rdoBuildingHours.TabIndex = 55
        Me.rdoBuildingHours.Text = "Set Building Hours"
        '
        'rdoOpen
        '
        Me.rdoOpen.Location = New System.Drawing.Point(12, 60)
        Me.rdoOpen.Name = "rdoOpen"
        Me.rdoOpen.Size = New System.Drawing.Size(172, 24)
        Me.rdoOpen.TabIndex = 54
        Me.rdoOpen.Text = "Open All Day"
        '
        'rdoClosed
        '
        Me.rdoClosed.Location = New System.Drawing.Point(12, 36)
        Me.rdoClosed.Name = "rdoClosed"
        Me.rdoClosed.Size = New System.Drawing.Size(172, 24)
        Me.rdoClosed.TabIndex = 53
        Me.rdoClosed.Text = "Closed All Day"
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoEllipsis = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(4, 340)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(540, 2)
        Me.Label5.TabIndex = 33
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(384, 348)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 3
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.Visible = False
        '
        'frmBuildingHoursWizard
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(548, 378)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlHours)
        Me.Controls.Add(Me.pnlDates)
        Me.Controls.Add(Me.pnlBuildings)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(556, 412)
        Me.Name = "frmBuildingHoursWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Building Hours Wizard"
        Me.pnlDates.ResumeLayout(False)
        CType(Me.dgvSelectedDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBuildings.ResumeLayout(False)
        CType(Me.dgvBuildingsSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvBuildingsAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHours.ResumeLayout(False)
        Me.pnlHours.PerformLayout()
        Me.pnlBuildingHours.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnCancel As Common.Controls.Button
    Friend WithEvents btnNext As Common.Controls.Button
    Friend WithEvents pnlDates As System.Windows.Forms.Panel
    Friend WithEvents pnlBuildings As System.Windows.Forms.Panel
    Friend WithEvents pnlHours As System.Windows.Forms.Panel
    Friend WithEvents btnHolidays As Common.Controls.Button
    Friend WithEvents btnRemove As Common.Controls.Button
    Friend WithEvents dgvSelectedDates As Common.Controls.DataGridView
    Friend WithEvents btnAddDates As Common.Controls.Button
    Friend WithEvents btnReset As Common.Controls.Button
    Friend WithEvents Label5 As Common.Controls.Label
    Friend WithEvents btnPrevious As Common.Controls.Button
    Friend WithEvents btnBuildingsRemoveAll As Common.Controls.Button
    Friend WithEvents btnBuildingsRemoveSelected As Common.Controls.Button
    Friend WithEvents btnBuildingsAddSelected As Common.Controls.Button
    Friend WithEvents btnBuildingsAddAll As Common.Controls.Button
    Friend WithEvents dgvBuildingsAvailable As Common.Controls.DataGridView
    Friend WithEvents dgvBuildingsSelected As Common.Controls.DataGridView
    Friend WithEvents pnlBuildingHours As System.Windows.Forms.Panel
    Friend WithEvents timOpen As Common.Controls.TimeDropDown
    Friend WithEvents Label7 As Common.Controls.Label
    Friend WithEvents timClose As Common.Controls.TimeDropDown
    Friend WithEvents Label6 As Common.Controls.Label
    Friend WithEvents rdoBuildingHours As Common.Controls.RadioButton
    Friend WithEvents rdoOpen As Common.Controls.RadioButton
    Friend WithEvents chkVirtualOnly As Common.Controls.CheckBox
    Friend WithEvents rdoClosed As Common.Controls.RadioButton
End Class
