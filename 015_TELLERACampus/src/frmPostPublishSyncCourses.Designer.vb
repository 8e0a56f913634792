<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPostPublishSyncCourses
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPostPublishSyncCourses))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.btnOpen = New TELLERA.Common.Controls.Button()
        Me.pnlCourses = New System.Windows.Forms.Panel()
        Me.splCourses = New System.Windows.Forms.SplitContainer()
        Me.tabPostPublishCourses = New System.Windows.Forms.TabControl()
        Me.tabCourses = New System.Windows.Forms.TabPage()
        Me.dgvCourses = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabCrosslistValidation = New System.Windows.Forms.TabPage()
        Me.dgvCrosslistValidation = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabCourseDatesInfo = New System.Windows.Forms.TabControl()
        Me.tabHistory = New System.Windows.Forms.TabPage()
        Me.dgvHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabPreferences = New System.Windows.Forms.TabPage()
        Me.dgvPreferences = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSwap = New TELLERA.Common.Controls.Button()
        Me.btnEdit = New TELLERA.Common.Controls.Button()
        Me.btnChangeParent = New TELLERA.Common.Controls.Button()
        Me.btnConflicts = New TELLERA.Common.Controls.Button()
        Me.btnUnshare = New TELLERA.Common.Controls.Button()
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button()
        Me.btnSelectAll = New TELLERA.Common.Controls.Button()
        Me.btnShare = New TELLERA.Common.Controls.Button()
        Me.btnAssign = New TELLERA.Common.Controls.Button()
        Me.btnPrint = New TELLERA.Common.Controls.Button()
        Me.btnProcess = New TELLERA.Common.Controls.Button()
        Me.btnRefresh = New TELLERA.Common.Controls.Button()
        Me.pnlCourses.SuspendLayout()
        Me.splCourses.Panel1.SuspendLayout()
        Me.splCourses.Panel2.SuspendLayout()
        Me.splCourses.SuspendLayout()
        Me.tabPostPublishCourses.SuspendLayout()
        Me.tabCourses.SuspendLayout()
        CType(Me.dgvCourses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCrosslistValidation.SuspendLayout()
        CType(Me.dgvCrosslistValidation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCourseDatesInfo.SuspendLayout()
        Me.tabHistory.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPreferences.SuspendLayout()
        CType(Me.dgvPreferences, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(6, 445)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnOpen
        '
        Me.btnOpen.AutoEllipsis = True
        Me.btnOpen.Location = New System.Drawing.Point(6, 51)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 1
        Me.btnOpen.Text = "&Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'pnlCourses
        '
        Me.pnlCourses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCourses.Controls.Add(Me.splCourses)
        Me.pnlCourses.Controls.Add(Me.Panel1)
        Me.pnlCourses.Location = New System.Drawing.Point(2, 2)
        Me.pnlCourses.Name = "pnlCourses"
        Me.pnlCourses.Size = New System.Drawing.Size(857, 468)
        Me.pnlCourses.TabIndex = 0
        '
        'splCourses
        '
        Me.splCourses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splCourses.Location = New System.Drawing.Point(0, 0)
        Me.splCourses.Name = "splCourses"
        Me.splCourses.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splCourses.Panel1
        '
        Me.splCourses.Panel1.Controls.Add(Me.tabPostPublishCourses)
        '
        'splCourses.Panel2
        '
        Me.splCourses.Panel2.Controls.Add(Me.tabCourseDatesInfo)
        Me.splCourses.Size = New System.Drawing.Size(769, 468)
        Me.splCourses.SplitterDistance = 340
        Me.splCourses.TabIndex = 1
        '
        'tabPostPublishCourses
        '
        Me.tabPostPublishCourses.Controls.Add(Me.tabCourses)
        Me.tabPostPublishCourses.Controls.Add(Me.tabCrosslistValidation)
        Me.tabPostPublishCourses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPostPublishCourses.Location = New System.Drawing.Point(0, 0)
        Me.tabPostPublishCourses.Name = "tabPostPublishCourses"
        Me.tabPostPublishCourses.SelectedIndex = 0
        Me.tabPostPublishCourses.Size = New System.Drawing.Size(769, 340)
        Me.tabPostPublishCourses.TabIndex = 1
        '
        'tabCourses
        '
        Me.tabCourses.Controls.Add(Me.dgvCourses)
        Me.tabCourses.Location = New System.Drawing.Point(4, 22)
        Me.tabCourses.Name = "tabCourses"
        Me.tabCourses.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCourses.Size = New System.Drawing.Size(761, 314)
        Me.tabCourses.TabIndex = 0
        Me.tabCourses.Text = "Courses"
        Me.tabCourses.UseVisualStyleBackColor = True
        '
        'dgvCourses
        '
        Me.dgvCourses.AllowUserToAddRows = False
        Me.dgvCourses.AllowUserToDeleteRows = False
        Me.dgvCourses.AllowUserToOrderColumns = True
        Me.dgvCourses.AllowUserToResizeRows = False
        Me.dgvCourses.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCourses.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourses.CheckBoxes = False
        Me.dgvCourses.ColorColumnWidth = 0!
        Me.dgvCourses.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourses.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCourses.ColumnsSaved = False
        Me.dgvCourses.ColumnsVisible = 21
        Me.dgvCourses.DateColumns = CType(resources.GetObject("dgvCourses.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DateFormat = Nothing
        Me.dgvCourses.DecimalColumns = CType(resources.GetObject("dgvCourses.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourses.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCourses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCourses.FrozenColumns = CType(resources.GetObject("dgvCourses.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.GroupBrowse = False
        Me.dgvCourses.HiddenColumns = CType(resources.GetObject("dgvCourses.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.IDColumn = 21
        Me.dgvCourses.IgnoreSpecialColumns = False
        Me.dgvCourses.Location = New System.Drawing.Point(3, 3)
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
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCourses.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCourses.RowTemplate.Height = 19
        Me.dgvCourses.SaveColumns = True
        Me.dgvCourses.SelectFirstRow = False
        Me.dgvCourses.SelectFirstRowValue = -9999
        Me.dgvCourses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourses.Size = New System.Drawing.Size(755, 308)
        Me.dgvCourses.StandardTab = True
        Me.dgvCourses.SubduedColumns = CType(resources.GetObject("dgvCourses.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.TabIndex = 0
        Me.dgvCourses.TimeColumns = CType(resources.GetObject("dgvCourses.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.TimeFormat = Nothing
        Me.dgvCourses.WeekdayColumns = CType(resources.GetObject("dgvCourses.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabCrosslistValidation
        '
        Me.tabCrosslistValidation.Controls.Add(Me.dgvCrosslistValidation)
        Me.tabCrosslistValidation.Location = New System.Drawing.Point(4, 22)
        Me.tabCrosslistValidation.Name = "tabCrosslistValidation"
        Me.tabCrosslistValidation.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCrosslistValidation.Size = New System.Drawing.Size(761, 314)
        Me.tabCrosslistValidation.TabIndex = 1
        Me.tabCrosslistValidation.Text = "Crosslist Validation"
        Me.tabCrosslistValidation.UseVisualStyleBackColor = True
        '
        'dgvCrosslistValidation
        '
        Me.dgvCrosslistValidation.AllowUserToAddRows = False
        Me.dgvCrosslistValidation.AllowUserToDeleteRows = False
        Me.dgvCrosslistValidation.AllowUserToOrderColumns = True
        Me.dgvCrosslistValidation.AllowUserToResizeRows = False
        Me.dgvCrosslistValidation.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCrosslistValidation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCrosslistValidation.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCrosslistValidation.CheckBoxes = False
        Me.dgvCrosslistValidation.ColorColumnWidth = 0!
        Me.dgvCrosslistValidation.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCrosslistValidation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvCrosslistValidation.ColumnsSaved = False
        Me.dgvCrosslistValidation.ColumnsVisible = 16
        Me.dgvCrosslistValidation.DateColumns = CType(resources.GetObject("dgvCrosslistValidation.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.DateFormat = Nothing
        Me.dgvCrosslistValidation.DecimalColumns = CType(resources.GetObject("dgvCrosslistValidation.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCrosslistValidation.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvCrosslistValidation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCrosslistValidation.FrozenColumns = CType(resources.GetObject("dgvCrosslistValidation.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.GroupBrowse = False
        Me.dgvCrosslistValidation.HiddenColumns = CType(resources.GetObject("dgvCrosslistValidation.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.IDColumn = 16
        Me.dgvCrosslistValidation.IgnoreSpecialColumns = False
        Me.dgvCrosslistValidation.Location = New System.Drawing.Point(3, 3)
        Me.dgvCrosslistValidation.MoneyColumns = CType(resources.GetObject("dgvCrosslistValidation.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.Name = "dgvCrosslistValidation"
        Me.dgvCrosslistValidation.Navigator = False
        Me.dgvCrosslistValidation.NavigatorNode = Nothing
        Me.dgvCrosslistValidation.Notifications = False
        Me.dgvCrosslistValidation.PercentColumns = CType(resources.GetObject("dgvCrosslistValidation.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.PickerName = Nothing
        Me.dgvCrosslistValidation.ReadOnly = True
        Me.dgvCrosslistValidation.RowHeadersVisible = False
        Me.dgvCrosslistValidation.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCrosslistValidation.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvCrosslistValidation.RowTemplate.Height = 19
        Me.dgvCrosslistValidation.SaveColumns = True
        Me.dgvCrosslistValidation.SelectFirstRow = False
        Me.dgvCrosslistValidation.SelectFirstRowValue = -9999
        Me.dgvCrosslistValidation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCrosslistValidation.Size = New System.Drawing.Size(755, 308)
        Me.dgvCrosslistValidation.StandardTab = True
        Me.dgvCrosslistValidation.SubduedColumns = CType(resources.GetObject("dgvCrosslistValidation.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.TabIndex = 1
        Me.dgvCrosslistValidation.TimeColumns = CType(resources.GetObject("dgvCrosslistValidation.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.TimeFormat = Nothing
        Me.dgvCrosslistValidation.WeekdayColumns = CType(resources.GetObject("dgvCrosslistValidation.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabCourseDatesInfo
        '
        Me.tabCourseDatesInfo.Controls.Add(Me.tabHistory)
        Me.tabCourseDatesInfo.Controls.Add(Me.tabPreferences)
        Me.tabCourseDatesInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCourseDatesInfo.Location = New System.Drawing.Point(0, 0)
        Me.tabCourseDatesInfo.Name = "tabCourseDatesInfo"
        Me.tabCourseDatesInfo.SelectedIndex = 0
        Me.tabCourseDatesInfo.Size = New System.Drawing.Size(769, 124)
        Me.tabCourseDatesInfo.TabIndex = 3
        '
        'tabHistory
        '
        Me.tabHistory.Controls.Add(Me.dgvHistory)
        Me.tabHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Padding = New System.Windows.Forms.Padding(3)
        Me.tabHistory.Size = New System.Drawing.Size(761, 98)
        Me.tabHistory.TabIndex = 0
        Me.tabHistory.Text = "History"
        Me.tabHistory.UseVisualStyleBackColor = True
        '
        'dgvHistory
        '
        Me.dgvHistory.AllowUserToAddRows = False
        Me.dgvHistory.AllowUserToDeleteRows = False
        Me.dgvHistory.AllowUserToOrderColumns = True
        Me.dgvHistory.AllowUserToResizeRows = False
        Me.dgvHistory.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHistory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvHistory.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvHistory.CheckBoxes = False
        Me.dgvHistory.ColorColumnWidth = 0!
        Me.dgvHistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvHistory.ColumnsSaved = False
        Me.dgvHistory.ColumnsVisible = 5
        Me.dgvHistory.DateColumns = CType(resources.GetObject("dgvHistory.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DateFormat = Nothing
        Me.dgvHistory.DecimalColumns = CType(resources.GetObject("dgvHistory.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvHistory.FrozenColumns = CType(resources.GetObject("dgvHistory.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.GroupBrowse = False
        Me.dgvHistory.HiddenColumns = CType(resources.GetObject("dgvHistory.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.IDColumn = 5
        Me.dgvHistory.IgnoreSpecialColumns = False
        Me.dgvHistory.Location = New System.Drawing.Point(3, 3)
        Me.dgvHistory.MoneyColumns = CType(resources.GetObject("dgvHistory.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.Name = "dgvHistory"
        Me.dgvHistory.Navigator = False
        Me.dgvHistory.NavigatorNode = Nothing
        Me.dgvHistory.Notifications = False
        Me.dgvHistory.PercentColumns = CType(resources.GetObject("dgvHistory.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.PickerName = Nothing
        Me.dgvHistory.ReadOnly = True
        Me.dgvHistory.RowHeadersVisible = False
        Me.dgvHistory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvHistory.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvHistory.RowTemplate.Height = 19
        Me.dgvHistory.SaveColumns = True
        Me.dgvHistory.SelectFirstRow = False
        Me.dgvHistory.SelectFirstRowValue = -9999
        Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHistory.Size = New System.Drawing.Size(755, 92)
        Me.dgvHistory.StandardTab = True
        Me.dgvHistory.SubduedColumns = CType(resources.GetObject("dgvHistory.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TabIndex = 1
        Me.dgvHistory.TimeColumns = CType(resources.GetObject("dgvHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TimeFormat = Nothing
        Me.dgvHistory.WeekdayColumns = CType(resources.GetObject("dgvHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabPreferences
        '
        Me.tabPreferences.Controls.Add(Me.dgvPreferences)
        Me.tabPreferences.Location = New System.Drawing.Point(4, 22)
        Me.tabPreferences.Name = "tabPreferences"
        Me.tabPreferences.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPreferences.Size = New System.Drawing.Size(761, 98)
        Me.tabPreferences.TabIndex = 1
        Me.tabPreferences.Text = "Preferences"
        Me.tabPreferences.UseVisualStyleBackColor = True
        '
        'dgvPreferences
        '
        Me.dgvPreferences.AllowUserToAddRows = False
        Me.dgvPreferences.AllowUserToDeleteRows = False
        Me.dgvPreferences.AllowUserToOrderColumns = True
        Me.dgvPreferences.AllowUserToResizeRows = False
        Me.dgvPreferences.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPreferences.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPreferences.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPreferences.CheckBoxes = False
        Me.dgvPreferences.ColorColumnWidth = 0!
        Me.dgvPreferences.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreferences.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvPreferences.ColumnsSaved = False
        Me.dgvPreferences.ColumnsVisible = 3
        Me.dgvPreferences.DateColumns = CType(resources.GetObject("dgvPreferences.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.DateFormat = Nothing
        Me.dgvPreferences.DecimalColumns = CType(resources.GetObject("dgvPreferences.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.DecimalPlaces = 2
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreferences.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvPreferences.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPreferences.FrozenColumns = CType(resources.GetObject("dgvPreferences.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.GroupBrowse = False
        Me.dgvPreferences.HiddenColumns = CType(resources.GetObject("dgvPreferences.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.IDColumn = 3
        Me.dgvPreferences.IgnoreSpecialColumns = False
        Me.dgvPreferences.Location = New System.Drawing.Point(3, 3)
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
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPreferences.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvPreferences.RowTemplate.Height = 19
        Me.dgvPreferences.SaveColumns = True
        Me.dgvPreferences.SelectFirstRow = False
        Me.dgvPreferences.SelectFirstRowValue = -9999
        Me.dgvPreferences.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPreferences.Size = New System.Drawing.Size(755, 92)
        Me.dgvPreferences.StandardTab = True
        Me.dgvPreferences.SubduedColumns = CType(resources.GetObject("dgvPreferences.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.TabIndex = 1
        Me.dgvPreferences.TimeColumns = CType(resources.GetObject("dgvPreferences.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.TimeFormat = Nothing
        Me.dgvPreferences.WeekdayColumns = CType(resources.GetObject("dgvPreferences.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnSwap)
        Me.Panel1.Controls.Add(Me.btnEdit)
        Me.Panel1.Controls.Add(Me.btnChangeParent)
        Me.Panel1.Controls.Add(Me.btnConflicts)
        Me.Panel1.Controls.Add(Me.btnUnshare)
        Me.Panel1.Controls.Add(Me.btnUnselectAll)
        Me.Panel1.Controls.Add(Me.btnSelectAll)
        Me.Panel1.Controls.Add(Me.btnShare)
        Me.Panel1.Controls.Add(Me.btnAssign)
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Controls.Add(Me.btnProcess)
        Me.Panel1.Controls.Add(Me.btnRefresh)
        Me.Panel1.Controls.Add(Me.btnOpen)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(769, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(88, 468)
        Me.Panel1.TabIndex = 2
        '
        'btnSwap
        '
        Me.btnSwap.AutoEllipsis = True
        Me.btnSwap.Location = New System.Drawing.Point(6, 130)
        Me.btnSwap.Name = "btnSwap"
        Me.btnSwap.Size = New System.Drawing.Size(75, 23)
        Me.btnSwap.TabIndex = 4
        Me.btnSwap.Text = "S&wap"
        Me.btnSwap.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(6, 76)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "&Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnChangeParent
        '
        Me.btnChangeParent.AutoEllipsis = True
        Me.btnChangeParent.Location = New System.Drawing.Point(6, 207)
        Me.btnChangeParent.Name = "btnChangeParent"
        Me.btnChangeParent.Size = New System.Drawing.Size(75, 23)
        Me.btnChangeParent.TabIndex = 7
        Me.btnChangeParent.Text = "Set Paren&t"
        Me.btnChangeParent.UseVisualStyleBackColor = True
        Me.btnChangeParent.Visible = False
        '
        'btnConflicts
        '
        Me.btnConflicts.AutoEllipsis = True
        Me.btnConflicts.Location = New System.Drawing.Point(6, 207)
        Me.btnConflicts.Name = "btnConflicts"
        Me.btnConflicts.Size = New System.Drawing.Size(75, 23)
        Me.btnConflicts.TabIndex = 5
        Me.btnConflicts.Text = "Conflic&ts"
        Me.btnConflicts.UseVisualStyleBackColor = True
        '
        'btnUnshare
        '
        Me.btnUnshare.AutoEllipsis = True
        Me.btnUnshare.Location = New System.Drawing.Point(6, 182)
        Me.btnUnshare.Name = "btnUnshare"
        Me.btnUnshare.Size = New System.Drawing.Size(75, 23)
        Me.btnUnshare.TabIndex = 6
        Me.btnUnshare.Text = "&Unshare"
        Me.btnUnshare.UseVisualStyleBackColor = True
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(6, 271)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAll.TabIndex = 9
        Me.btnUnselectAll.Text = "&Unselect All"
        Me.btnUnselectAll.UseVisualStyleBackColor = True
        '
        'btnSelectAll
        '
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(6, 246)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 8
        Me.btnSelectAll.Text = "&Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'btnShare
        '
        Me.btnShare.AutoEllipsis = True
        Me.btnShare.Location = New System.Drawing.Point(6, 157)
        Me.btnShare.Name = "btnShare"
        Me.btnShare.Size = New System.Drawing.Size(75, 23)
        Me.btnShare.TabIndex = 5
        Me.btnShare.Text = "S&hare"
        Me.btnShare.UseVisualStyleBackColor = True
        '
        'btnAssign
        '
        Me.btnAssign.AutoEllipsis = True
        Me.btnAssign.Location = New System.Drawing.Point(6, 105)
        Me.btnAssign.Name = "btnAssign"
        Me.btnAssign.Size = New System.Drawing.Size(75, 23)
        Me.btnAssign.TabIndex = 3
        Me.btnAssign.Text = "&Assign"
        Me.btnAssign.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.Location = New System.Drawing.Point(6, 300)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 10
        Me.btnPrint.Text = "P&rint"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btnProcess
        '
        Me.btnProcess.AutoEllipsis = True
        Me.btnProcess.Location = New System.Drawing.Point(6, 22)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(75, 23)
        Me.btnProcess.TabIndex = 0
        Me.btnProcess.Text = "&Process"
        Me.btnProcess.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.AutoEllipsis = True
        Me.btnRefresh.Location = New System.Drawing.Point(6, 325)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 11
        Me.btnRefresh.Text = "Re&fresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmPostPublishSyncCourses
        '
        Me.AcceptButton = Me.btnProcess
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(862, 474)
        Me.Controls.Add(Me.pnlCourses)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(878, 511)
        Me.Name = "frmPostPublishSyncCourses"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Course Updates"
        Me.pnlCourses.ResumeLayout(False)
        Me.splCourses.Panel1.ResumeLayout(False)
        Me.splCourses.Panel2.ResumeLayout(False)
        Me.splCourses.ResumeLayout(False)
        Me.tabPostPublishCourses.ResumeLayout(False)
        Me.tabCourses.ResumeLayout(False)
        CType(Me.dgvCourses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCrosslistValidation.ResumeLayout(False)
        CType(Me.dgvCrosslistValidation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCourseDatesInfo.ResumeLayout(False)
        Me.tabHistory.ResumeLayout(False)
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPreferences.ResumeLayout(False)
        CType(Me.dgvPreferences, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents btnOpen As TELLERA.Common.Controls.Button
    Friend WithEvents pnlCourses As System.Windows.Forms.Panel
    Friend WithEvents dgvCourses As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnRefresh As TELLERA.Common.Controls.Button
    Friend WithEvents splCourses As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvHistory As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnProcess As TELLERA.Common.Controls.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
    Friend WithEvents btnAssign As TELLERA.Common.Controls.Button
    Friend WithEvents btnShare As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnshare As TELLERA.Common.Controls.Button
    Friend WithEvents tabCourseDatesInfo As System.Windows.Forms.TabControl
    Friend WithEvents tabHistory As System.Windows.Forms.TabPage
    Friend WithEvents tabPreferences As System.Windows.Forms.TabPage
    Friend WithEvents dgvPreferences As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnConflicts As TELLERA.Common.Controls.Button
    Friend WithEvents tabPostPublishCourses As System.Windows.Forms.TabControl
    Friend WithEvents tabCourses As System.Windows.Forms.TabPage
    Friend WithEvents tabCrosslistValidation As System.Windows.Forms.TabPage
    Friend WithEvents dgvCrosslistValidation As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnChangeParent As TELLERA.Common.Controls.Button
    Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnSwap As Common.Controls.Button
End Class
