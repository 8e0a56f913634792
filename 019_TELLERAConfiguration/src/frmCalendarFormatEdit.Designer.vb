<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalendarFormatEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents tabFields As System.Windows.Forms.TabPage
    Friend WithEvents btnFieldsRemoveSelected As Common.Controls.Button
    Friend WithEvents btnFieldsAddSelected As Common.Controls.Button
    Friend WithEvents dgvFieldsAvailable As Common.Controls.DataGridView
    Friend WithEvents btnMoveDown As Common.Controls.Button
    Friend WithEvents btnMoveUp As Common.Controls.Button
    Friend WithEvents dgvFieldsSelected As Common.Controls.DataGridView
    Friend WithEvents tabBuildings As System.Windows.Forms.TabPage
    Friend WithEvents tabStatuses As System.Windows.Forms.TabPage
    Friend WithEvents tabEventTypes As System.Windows.Forms.TabPage
    Friend WithEvents tabGroupTypes As System.Windows.Forms.TabPage
    Friend WithEvents pikBuildings As Common.Controls.Picker
    Friend WithEvents pikStatuses As Common.Controls.Picker
    Friend WithEvents pikEventTypes As Common.Controls.Picker
    Friend WithEvents pikGroupTypes As Common.Controls.Picker
    Friend WithEvents pnlFields As System.Windows.Forms.Panel
    Friend WithEvents chkSetFilter As Common.Controls.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalendarFormatEdit))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.chkSetFilter = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabFields = New System.Windows.Forms.TabPage()
        Me.pnlFields = New System.Windows.Forms.Panel()
        Me.dgvFieldsAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvFieldsSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnFieldsAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnMoveDown = New TELLERA.Common.Controls.Button()
        Me.btnFieldsRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnMoveUp = New TELLERA.Common.Controls.Button()
        Me.tabBuildings = New System.Windows.Forms.TabPage()
        Me.pikBuildings = New TELLERA.Common.Controls.Picker()
        Me.tabStatuses = New System.Windows.Forms.TabPage()
        Me.pikStatuses = New TELLERA.Common.Controls.Picker()
        Me.tabEventTypes = New System.Windows.Forms.TabPage()
        Me.pikEventTypes = New TELLERA.Common.Controls.Picker()
        Me.tabGroupTypes = New System.Windows.Forms.TabPage()
        Me.pikGroupTypes = New TELLERA.Common.Controls.Picker()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabFields.SuspendLayout()
        Me.pnlFields.SuspendLayout()
        CType(Me.dgvFieldsAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvFieldsSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBuildings.SuspendLayout()
        Me.tabStatuses.SuspendLayout()
        Me.tabEventTypes.SuspendLayout()
        Me.tabGroupTypes.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabFields)
        Me.tabItem.Controls.Add(Me.tabBuildings)
        Me.tabItem.Controls.Add(Me.tabStatuses)
        Me.tabItem.Controls.Add(Me.tabEventTypes)
        Me.tabItem.Controls.Add(Me.tabGroupTypes)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkSetFilter)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(560, 272)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Calendar Format"
        '
        'chkSetFilter
        '
        Me.chkSetFilter.AutoEllipsis = True
        Me.chkSetFilter.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSetFilter.Location = New System.Drawing.Point(8, 32)
        Me.chkSetFilter.Name = "chkSetFilter"
        Me.chkSetFilter.Size = New System.Drawing.Size(104, 24)
        Me.chkSetFilter.TabIndex = 1
        Me.chkSetFilter.Text = "Set Filter:"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(96, 8)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(464, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'tabFields
        '
        Me.tabFields.Controls.Add(Me.pnlFields)
        Me.tabFields.Location = New System.Drawing.Point(4, 22)
        Me.tabFields.Name = "tabFields"
        Me.tabFields.Size = New System.Drawing.Size(560, 272)
        Me.tabFields.TabIndex = 1
        Me.tabFields.Text = "Fields"
        '
        'pnlFields
        '
        Me.pnlFields.Controls.Add(Me.dgvFieldsAvailable)
        Me.pnlFields.Controls.Add(Me.dgvFieldsSelected)
        Me.pnlFields.Controls.Add(Me.btnFieldsAddSelected)
        Me.pnlFields.Controls.Add(Me.btnMoveDown)
        Me.pnlFields.Controls.Add(Me.btnFieldsRemoveSelected)
        Me.pnlFields.Controls.Add(Me.btnMoveUp)
        Me.pnlFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFields.Location = New System.Drawing.Point(0, 0)
        Me.pnlFields.Name = "pnlFields"
        Me.pnlFields.Size = New System.Drawing.Size(568, 272)
        Me.pnlFields.TabIndex = 82
        '
        'dgvFieldsAvailable
        '
        Me.dgvFieldsAvailable.AllowUserToAddRows = False
        Me.dgvFieldsAvailable.AllowUserToDeleteRows = False
        Me.dgvFieldsAvailable.AllowUserToOrderColumns = True
        Me.dgvFieldsAvailable.AllowUserToResizeRows = False
        Me.dgvFieldsAvailable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFieldsAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFieldsAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFieldsAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFieldsAvailable.CheckBoxes = False
        Me.dgvFieldsAvailable.ColorColumnWidth = 0!
        Me.dgvFieldsAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFieldsAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvFieldsAvailable.ColumnsSaved = False
        Me.dgvFieldsAvailable.ColumnsVisible = 1
        Me.dgvFieldsAvailable.DateColumns = CType(resources.GetObject("dgvFieldsAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsAvailable.DateFormat = Nothing
        Me.dgvFieldsAvailable.DecimalColumns = CType(resources.GetObject("dgvFieldsAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsAvailable.DecimalPlaces = 2
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFieldsAvailable.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvFieldsAvailable.FrozenColumns = CType(resources.GetObject("dgvFieldsAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsAvailable.GroupBrowse = False
        Me.dgvFieldsAvailable.HiddenColumns = CType(resources.GetObject("dgvFieldsAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsAvailable.IDColumn = 1
        Me.dgvFieldsAvailable.IgnoreSpecialColumns = False
        Me.dgvFieldsAvailable.Location = New System.Drawing.Point(3, 3)
        Me.dgvFieldsAvailable.MoneyColumns = CType(resources.GetObject("dgvFieldsAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsAvailable.Name = "dgvFieldsAvailable"
        Me.dgvFieldsAvailable.Navigator = False
        Me.dgvFieldsAvailable.NavigatorNode = Nothing
        Me.dgvFieldsAvailable.Notifications = False
        Me.dgvFieldsAvailable.PercentColumns = CType(resources.GetObject("dgvFieldsAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsAvailable.PickerName = Nothing
        Me.dgvFieldsAvailable.ReadOnly = True
        Me.dgvFieldsAvailable.RowHeadersVisible = False
        Me.dgvFieldsAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFieldsAvailable.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvFieldsAvailable.RowTemplate.Height = 19
        Me.dgvFieldsAvailable.SaveColumns = True
        Me.dgvFieldsAvailable.SelectFirstRow = False
        Me.dgvFieldsAvailable.SelectFirstRowValue = -9999
        Me.dgvFieldsAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFieldsAvailable.Size = New System.Drawing.Size(228, 266)
        Me.dgvFieldsAvailable.StandardTab = True
        Me.dgvFieldsAvailable.SubduedColumns = CType(resources.GetObject("dgvFieldsAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsAvailable.TabIndex = 4
        Me.dgvFieldsAvailable.Tag = "FieldsAvailable"
        Me.dgvFieldsAvailable.TimeColumns = CType(resources.GetObject("dgvFieldsAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsAvailable.TimeFormat = Nothing
        Me.dgvFieldsAvailable.WeekdayColumns = CType(resources.GetObject("dgvFieldsAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvFieldsSelected
        '
        Me.dgvFieldsSelected.AllowUserToAddRows = False
        Me.dgvFieldsSelected.AllowUserToDeleteRows = False
        Me.dgvFieldsSelected.AllowUserToOrderColumns = True
        Me.dgvFieldsSelected.AllowUserToResizeRows = False
        Me.dgvFieldsSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFieldsSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFieldsSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFieldsSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFieldsSelected.CheckBoxes = False
        Me.dgvFieldsSelected.ColorColumnWidth = 0.0!
        Me.dgvFieldsSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFieldsSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvFieldsSelected.ColumnsSaved = False
        Me.dgvFieldsSelected.ColumnsVisible = 1
        Me.dgvFieldsSelected.DateColumns = CType(resources.GetObject("dgvFieldsSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsSelected.DateFormat = Nothing
        Me.dgvFieldsSelected.DecimalColumns = CType(resources.GetObject("dgvFieldsSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsSelected.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFieldsSelected.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvFieldsSelected.FrozenColumns = CType(resources.GetObject("dgvFieldsSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsSelected.GroupBrowse = False
        Me.dgvFieldsSelected.HiddenColumns = CType(resources.GetObject("dgvFieldsSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsSelected.IDColumn = 1
        Me.dgvFieldsSelected.IgnoreSpecialColumns = False
        Me.dgvFieldsSelected.Location = New System.Drawing.Point(300, 4)
        Me.dgvFieldsSelected.MoneyColumns = CType(resources.GetObject("dgvFieldsSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsSelected.Name = "dgvFieldsSelected"
        Me.dgvFieldsSelected.Navigator = False
        Me.dgvFieldsSelected.NavigatorNode = Nothing
        Me.dgvFieldsSelected.Notifications = False
        Me.dgvFieldsSelected.PercentColumns = CType(resources.GetObject("dgvFieldsSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsSelected.PickerName = Nothing
        Me.dgvFieldsSelected.ReadOnly = True
        Me.dgvFieldsSelected.RowHeadersVisible = False
        Me.dgvFieldsSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFieldsSelected.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvFieldsSelected.RowTemplate.Height = 19
        Me.dgvFieldsSelected.SaveColumns = True
        Me.dgvFieldsSelected.SelectFirstRow = False
        Me.dgvFieldsSelected.SelectFirstRowValue = -9999
        Me.dgvFieldsSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFieldsSelected.Size = New System.Drawing.Size(176, 265)
        Me.dgvFieldsSelected.StandardTab = True
        Me.dgvFieldsSelected.SubduedColumns = CType(resources.GetObject("dgvFieldsSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsSelected.TabIndex = 81
        Me.dgvFieldsSelected.TimeColumns = CType(resources.GetObject("dgvFieldsSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFieldsSelected.TimeFormat = Nothing
        Me.dgvFieldsSelected.WeekdayColumns = CType(resources.GetObject("dgvFieldsSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnFieldsAddSelected
        '
        Me.btnFieldsAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFieldsAddSelected.AutoEllipsis = True
        Me.btnFieldsAddSelected.Location = New System.Drawing.Point(248, 4)
        Me.btnFieldsAddSelected.Name = "btnFieldsAddSelected"
        Me.btnFieldsAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnFieldsAddSelected.TabIndex = 5
        Me.btnFieldsAddSelected.Text = ">"
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMoveDown.AutoEllipsis = True
        Me.btnMoveDown.Enabled = False
        Me.btnMoveDown.Location = New System.Drawing.Point(482, 31)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(78, 23)
        Me.btnMoveDown.TabIndex = 80
        Me.btnMoveDown.Text = "Move Down"
        '
        'btnFieldsRemoveSelected
        '
        Me.btnFieldsRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFieldsRemoveSelected.AutoEllipsis = True
        Me.btnFieldsRemoveSelected.Location = New System.Drawing.Point(248, 36)
        Me.btnFieldsRemoveSelected.Name = "btnFieldsRemoveSelected"
        Me.btnFieldsRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnFieldsRemoveSelected.TabIndex = 6
        Me.btnFieldsRemoveSelected.Text = "<"
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMoveUp.AutoEllipsis = True
        Me.btnMoveUp.Enabled = False
        Me.btnMoveUp.Location = New System.Drawing.Point(482, 3)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(78, 23)
        Me.btnMoveUp.TabIndex = 79
        Me.btnMoveUp.Text = "Move Up"
        '
        'tabBuildings
        '
        Me.tabBuildings.Controls.Add(Me.pikBuildings)
        Me.tabBuildings.Location = New System.Drawing.Point(4, 22)
        Me.tabBuildings.Name = "tabBuildings"
        Me.tabBuildings.Size = New System.Drawing.Size(560, 272)
        Me.tabBuildings.TabIndex = 2
        Me.tabBuildings.Text = "Buildings"
        '
        'pikBuildings
        '
        Me.pikBuildings.AllowAddAll = True
        Me.pikBuildings.AllowRemoveAll = True
        Me.pikBuildings.AvailableColumnsVisible = 2
        Me.pikBuildings.AvailableIDColumn = -9999
        Me.pikBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikBuildings.FilterAddAll = "Selected <> 2"
        Me.pikBuildings.FilterAvailable = "Selected = 0"
        Me.pikBuildings.FilterPreselected = "Selected = 2"
        Me.pikBuildings.FilterRemoveAll = "Selected <> 2"
        Me.pikBuildings.FilterSelected = "Selected = 1"
        Me.pikBuildings.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikBuildings.Items = Nothing
        Me.pikBuildings.Location = New System.Drawing.Point(0, 0)
        Me.pikBuildings.LockSelection = False
        Me.pikBuildings.Name = "pikBuildings"
        Me.pikBuildings.NonNumericIDColumn = False
        Me.pikBuildings.PreSelectedHeaderText = Nothing
        Me.pikBuildings.PreSelectedItemsSelectable = False
        Me.pikBuildings.PreSelectedItemsUnselectableOnly = False
        Me.pikBuildings.RoomFeatures = False
        Me.pikBuildings.SelectedColumnsVisible = 2
        Me.pikBuildings.SelectedHeaderText = "Selected"
        Me.pikBuildings.SelectedIDColumn = -9999
        Me.pikBuildings.SequenceSelectedItems = False
        Me.pikBuildings.ShowInactive = False
        Me.pikBuildings.Size = New System.Drawing.Size(568, 272)
        Me.pikBuildings.TabIndex = 0
        Me.pikBuildings.Tag = "BuildingsAvailable"
        '
        'tabStatuses
        '
        Me.tabStatuses.Controls.Add(Me.pikStatuses)
        Me.tabStatuses.Location = New System.Drawing.Point(4, 22)
        Me.tabStatuses.Name = "tabStatuses"
        Me.tabStatuses.Size = New System.Drawing.Size(560, 272)
        Me.tabStatuses.TabIndex = 3
        Me.tabStatuses.Text = "Statuses"
        '
        'pikStatuses
        '
        Me.pikStatuses.AllowAddAll = True
        Me.pikStatuses.AllowRemoveAll = True
        Me.pikStatuses.AvailableColumnsVisible = 1
        Me.pikStatuses.AvailableIDColumn = -9999
        Me.pikStatuses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikStatuses.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikStatuses.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikStatuses.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikStatuses.FilterRemoveAll = "Selected <> 2"
        Me.pikStatuses.FilterSelected = "Selected = 1"
        Me.pikStatuses.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikStatuses.Items = Nothing
        Me.pikStatuses.Location = New System.Drawing.Point(0, 0)
        Me.pikStatuses.LockSelection = False
        Me.pikStatuses.Name = "pikStatuses"
        Me.pikStatuses.NonNumericIDColumn = False
        Me.pikStatuses.PreSelectedHeaderText = Nothing
        Me.pikStatuses.PreSelectedItemsSelectable = False
        Me.pikStatuses.PreSelectedItemsUnselectableOnly = False
        Me.pikStatuses.RoomFeatures = False
        Me.pikStatuses.SelectedColumnsVisible = 1
        Me.pikStatuses.SelectedHeaderText = "Selected"
        Me.pikStatuses.SelectedIDColumn = -9999
        Me.pikStatuses.SequenceSelectedItems = False
        Me.pikStatuses.ShowInactive = False
        Me.pikStatuses.Size = New System.Drawing.Size(568, 272)
        Me.pikStatuses.TabIndex = 1
        Me.pikStatuses.Tag = "StatusesAvailable"
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Controls.Add(Me.pikEventTypes)
        Me.tabEventTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabEventTypes.Name = "tabEventTypes"
        Me.tabEventTypes.Size = New System.Drawing.Size(560, 272)
        Me.tabEventTypes.TabIndex = 4
        Me.tabEventTypes.Text = "Event Types"
        '
        'pikEventTypes
        '
        Me.pikEventTypes.AllowAddAll = True
        Me.pikEventTypes.AllowRemoveAll = True
        Me.pikEventTypes.AvailableColumnsVisible = 2
        Me.pikEventTypes.AvailableIDColumn = -9999
        Me.pikEventTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikEventTypes.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikEventTypes.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikEventTypes.FilterPreselected = "Selected = 2 AND Active <> 0"
        Me.pikEventTypes.FilterRemoveAll = "Selected <> 2"
        Me.pikEventTypes.FilterSelected = "Selected = 1"
        Me.pikEventTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikEventTypes.Items = Nothing
        Me.pikEventTypes.Location = New System.Drawing.Point(0, 0)
        Me.pikEventTypes.LockSelection = False
        Me.pikEventTypes.Name = "pikEventTypes"
        Me.pikEventTypes.NonNumericIDColumn = False
        Me.pikEventTypes.PreSelectedHeaderText = Nothing
        Me.pikEventTypes.PreSelectedItemsSelectable = False
        Me.pikEventTypes.PreSelectedItemsUnselectableOnly = False
        Me.pikEventTypes.RoomFeatures = False
        Me.pikEventTypes.SelectedColumnsVisible = 2
        Me.pikEventTypes.SelectedHeaderText = "Selected"
        Me.pikEventTypes.SelectedIDColumn = -9999
        Me.pikEventTypes.SequenceSelectedItems = False
        Me.pikEventTypes.ShowInactive = False
        Me.pikEventTypes.Size = New System.Drawing.Size(568, 272)
        Me.pikEventTypes.TabIndex = 1
        Me.pikEventTypes.Tag = "EventTypesAvailable"
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Controls.Add(Me.pikGroupTypes)
        Me.tabGroupTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabGroupTypes.Name = "tabGroupTypes"
        Me.tabGroupTypes.Size = New System.Drawing.Size(560, 272)
        Me.tabGroupTypes.TabIndex = 5
        Me.tabGroupTypes.Text = "Group Types"
        '
        'pikGroupTypes
        '
        Me.pikGroupTypes.AllowAddAll = True
        Me.pikGroupTypes.AllowRemoveAll = True
        Me.pikGroupTypes.AvailableColumnsVisible = 1
        Me.pikGroupTypes.AvailableIDColumn = -9999
        Me.pikGroupTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikGroupTypes.FilterAddAll = "Selected <> 2"
        Me.pikGroupTypes.FilterAvailable = "Selected = 0"
        Me.pikGroupTypes.FilterPreselected = "Selected = 2"
        Me.pikGroupTypes.FilterRemoveAll = "Selected <> 2"
        Me.pikGroupTypes.FilterSelected = "Selected = 1"
        Me.pikGroupTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikGroupTypes.Items = Nothing
        Me.pikGroupTypes.Location = New System.Drawing.Point(0, 0)
        Me.pikGroupTypes.LockSelection = False
        Me.pikGroupTypes.Name = "pikGroupTypes"
        Me.pikGroupTypes.NonNumericIDColumn = False
        Me.pikGroupTypes.PreSelectedHeaderText = Nothing
        Me.pikGroupTypes.PreSelectedItemsSelectable = False
        Me.pikGroupTypes.PreSelectedItemsUnselectableOnly = False
        Me.pikGroupTypes.RoomFeatures = False
        Me.pikGroupTypes.SelectedColumnsVisible = 1
        Me.pikGroupTypes.SelectedHeaderText = "Selected"
        Me.pikGroupTypes.SelectedIDColumn = -9999
        Me.pikGroupTypes.SequenceSelectedItems = False
        Me.pikGroupTypes.ShowInactive = False
        Me.pikGroupTypes.Size = New System.Drawing.Size(568, 272)
        Me.pikGroupTypes.TabIndex = 1
        Me.pikGroupTypes.Tag = "GroupTypesAvailable"
        '
        'frmCalendarFormatEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(584, 341)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(552, 336)
        Me.Name = "frmCalendarFormatEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Calendar Format"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabFields.ResumeLayout(False)
        Me.pnlFields.ResumeLayout(False)
        CType(Me.dgvFieldsAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvFieldsSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBuildings.ResumeLayout(False)
        Me.tabStatuses.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.tabGroupTypes.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
