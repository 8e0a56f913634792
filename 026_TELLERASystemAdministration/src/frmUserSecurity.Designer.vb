<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmUserSecurity
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboValue As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblValue As TELLERA.Common.Controls.Label
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddAll As TELLERA.Common.Controls.Button
    Friend WithEvents dgvSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents pnlSelected As System.Windows.Forms.Panel
    Friend WithEvents pnlAdministrators As System.Windows.Forms.Panel
    Friend WithEvents pnlViewOnly As System.Windows.Forms.Panel
    Friend WithEvents btnViewOnlyRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnViewOnlyRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnViewOnlyAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnViewOnlyAddAll As TELLERA.Common.Controls.Button
    Friend WithEvents dgvSelectedViewOnly As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlUsers As System.Windows.Forms.Panel
    Friend WithEvents splViewOnly As System.Windows.Forms.Splitter
    Friend WithEvents Splitter2 As System.Windows.Forms.Splitter
    Friend WithEvents dgvAdministrator As TELLERA.Common.Controls.DataGridView

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserSecurity))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.cboType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboValue = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblValue = New TELLERA.Common.Controls.Label()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button()
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnAddAll = New TELLERA.Common.Controls.Button()
        Me.dgvSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.cboBuilding = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.pnlSelected = New System.Windows.Forms.Panel()
        Me.pnlAdministrators = New System.Windows.Forms.Panel()
        Me.dgvAdministrator = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlViewOnly = New System.Windows.Forms.Panel()
        Me.btnViewOnlyRemoveAll = New TELLERA.Common.Controls.Button()
        Me.btnViewOnlyRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnViewOnlyAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnViewOnlyAddAll = New TELLERA.Common.Controls.Button()
        Me.dgvSelectedViewOnly = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlUsers = New System.Windows.Forms.Panel()
        Me.splViewOnly = New System.Windows.Forms.Splitter()
        Me.Splitter2 = New System.Windows.Forms.Splitter()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSelected.SuspendLayout()
        Me.pnlAdministrators.SuspendLayout()
        CType(Me.dgvAdministrator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlViewOnly.SuspendLayout()
        CType(Me.dgvSelectedViewOnly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUsers.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Type:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboType
        '
        Me.cboType.DisplayMember = "Description"
        Me.cboType.InitialValueIsNothing = False
        Me.cboType.Location = New System.Drawing.Point(138, 8)
        Me.cboType.Name = "cboType"
        Me.cboType.PreventDropDown = False
        Me.cboType.SelectNothingFlag = False
        Me.cboType.Size = New System.Drawing.Size(204, 21)
        Me.cboType.TabIndex = 0
        Me.cboType.ValueMember = "ID"
        '
        'cboValue
        '
        Me.cboValue.DisplayMember = "Description"
        Me.cboValue.InitialValueIsNothing = False
        Me.cboValue.Location = New System.Drawing.Point(138, 64)
        Me.cboValue.Name = "cboValue"
        Me.cboValue.PreventDropDown = False
        Me.cboValue.SelectNothingFlag = False
        Me.cboValue.Size = New System.Drawing.Size(204, 21)
        Me.cboValue.TabIndex = 2
        Me.cboValue.ValueMember = "ID"
        '
        'lblValue
        '
        Me.lblValue.AutoEllipsis = True
        Me.lblValue.Location = New System.Drawing.Point(8, 64)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(124, 20)
        Me.lblValue.TabIndex = 2
        Me.lblValue.Text = "Value:"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(644, 484)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "&Close"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Location = New System.Drawing.Point(8, 476)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(712, 2)
        Me.Label2.TabIndex = 5
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveAll.AutoEllipsis = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(4, 96)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveAll.TabIndex = 3
        Me.btnRemoveAll.Text = "<<"
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveSelected.AutoEllipsis = True
        Me.btnRemoveSelected.Location = New System.Drawing.Point(4, 64)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveSelected.TabIndex = 2
        Me.btnRemoveSelected.Text = "<"
        '
        'btnAddSelected
        '
        Me.btnAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddSelected.AutoEllipsis = True
        Me.btnAddSelected.Location = New System.Drawing.Point(4, 32)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnAddSelected.TabIndex = 1
        Me.btnAddSelected.Text = ">"
        '
        'btnAddAll
        '
        Me.btnAddAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddAll.AutoEllipsis = True
        Me.btnAddAll.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnAddAll.Location = New System.Drawing.Point(4, 0)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(40, 23)
        Me.btnAddAll.TabIndex = 0
        Me.btnAddAll.Text = ">>"
        '
        'dgvSelected
        '
        Me.dgvSelected.AllowUserToAddRows = False
        Me.dgvSelected.AllowUserToDeleteRows = False
        Me.dgvSelected.AllowUserToOrderColumns = True
        Me.dgvSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSelected.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSelected.ColorColumnWidth = 0.0!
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
        Me.dgvSelected.ColumnsVisible = 1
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
        Me.dgvSelected.FrozenColumns = CType(resources.GetObject("dgvSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.GroupBrowse = False
        Me.dgvSelected.HiddenColumns = CType(resources.GetObject("dgvSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.IDColumn = 1
        Me.dgvSelected.Location = New System.Drawing.Point(60, 0)
        Me.dgvSelected.MoneyColumns = CType(resources.GetObject("dgvSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.Name = "dgvSelected"
        Me.dgvSelected.Navigator = False
        Me.dgvSelected.NavigatorNode = Nothing
        Me.dgvSelected.Notifications = False
        Me.dgvSelected.PercentColumns = CType(resources.GetObject("dgvSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.PickerName = Nothing
        Me.dgvSelected.ReadOnly = True
        Me.dgvSelected.RowHeadersVisible = False
        Me.dgvSelected.SaveColumns = True
        Me.dgvSelected.SelectFirstRow = False
        Me.dgvSelected.SelectFirstRowValue = -9999
        Me.dgvSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelected.Size = New System.Drawing.Size(248, 116)
        Me.dgvSelected.TabIndex = 4
        Me.dgvSelected.TimeColumns = CType(resources.GetObject("dgvSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TimeFormat = Nothing
        Me.dgvSelected.WeekdayColumns = CType(resources.GetObject("dgvSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvAvailable
        '
        Me.dgvAvailable.AllowUserToAddRows = False
        Me.dgvAvailable.AllowUserToDeleteRows = False
        Me.dgvAvailable.AllowUserToOrderColumns = True
        Me.dgvAvailable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAvailable.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAvailable.ColorColumnWidth = 0.0!
        Me.dgvAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAvailable.ColumnsSaved = False
        Me.dgvAvailable.ColumnsVisible = 1
        Me.dgvAvailable.DateColumns = CType(resources.GetObject("dgvAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DateFormat = Nothing
        Me.dgvAvailable.DecimalColumns = CType(resources.GetObject("dgvAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DecimalPlaces = 2
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvAvailable.FrozenColumns = CType(resources.GetObject("dgvAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.GroupBrowse = False
        Me.dgvAvailable.HiddenColumns = CType(resources.GetObject("dgvAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.IDColumn = 1
        Me.dgvAvailable.Location = New System.Drawing.Point(8, 96)
        Me.dgvAvailable.MoneyColumns = CType(resources.GetObject("dgvAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.Name = "dgvAvailable"
        Me.dgvAvailable.Navigator = False
        Me.dgvAvailable.NavigatorNode = Nothing
        Me.dgvAvailable.Notifications = False
        Me.dgvAvailable.PercentColumns = CType(resources.GetObject("dgvAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.PickerName = Nothing
        Me.dgvAvailable.ReadOnly = True
        Me.dgvAvailable.RowHeadersVisible = False
        Me.dgvAvailable.SaveColumns = True
        Me.dgvAvailable.SelectFirstRow = False
        Me.dgvAvailable.SelectFirstRowValue = -9999
        Me.dgvAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAvailable.Size = New System.Drawing.Size(388, 372)
        Me.dgvAvailable.TabIndex = 3
        Me.dgvAvailable.TimeColumns = CType(resources.GetObject("dgvAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TimeFormat = Nothing
        Me.dgvAvailable.WeekdayColumns = CType(resources.GetObject("dgvAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'cboBuilding
        '
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.InitialValueIsNothing = True
        Me.cboBuilding.Location = New System.Drawing.Point(138, 36)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.PreventDropDown = False
        Me.cboBuilding.SelectNothingFlag = True
        Me.cboBuilding.Size = New System.Drawing.Size(204, 21)
        Me.cboBuilding.TabIndex = 1
        Me.cboBuilding.ValueMember = "ID"
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.Location = New System.Drawing.Point(8, 36)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(124, 20)
        Me.lblBuilding.TabIndex = 18
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSelected
        '
        Me.pnlSelected.Controls.Add(Me.btnRemoveAll)
        Me.pnlSelected.Controls.Add(Me.btnRemoveSelected)
        Me.pnlSelected.Controls.Add(Me.btnAddSelected)
        Me.pnlSelected.Controls.Add(Me.btnAddAll)
        Me.pnlSelected.Controls.Add(Me.dgvSelected)
        Me.pnlSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSelected.Location = New System.Drawing.Point(0, 0)
        Me.pnlSelected.Name = "pnlSelected"
        Me.pnlSelected.Size = New System.Drawing.Size(316, 124)
        Me.pnlSelected.TabIndex = 0
        '
        'pnlAdministrators
        '
        Me.pnlAdministrators.Controls.Add(Me.dgvAdministrator)
        Me.pnlAdministrators.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlAdministrators.Location = New System.Drawing.Point(0, 268)
        Me.pnlAdministrators.Name = "pnlAdministrators"
        Me.pnlAdministrators.Size = New System.Drawing.Size(316, 100)
        Me.pnlAdministrators.TabIndex = 2
        '
        'dgvAdministrator
        '
        Me.dgvAdministrator.AllowUserToAddRows = False
        Me.dgvAdministrator.AllowUserToDeleteRows = False
        Me.dgvAdministrator.AllowUserToOrderColumns = True
        Me.dgvAdministrator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAdministrator.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvAdministrator.BackgroundColor = System.Drawing.SystemColors.ControlLight
        Me.dgvAdministrator.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAdministrator.ColorColumnWidth = 0.0!
        Me.dgvAdministrator.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAdministrator.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvAdministrator.ColumnsSaved = False
        Me.dgvAdministrator.ColumnsVisible = 1
        Me.dgvAdministrator.DateColumns = CType(resources.GetObject("dgvAdministrator.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAdministrator.DateFormat = Nothing
        Me.dgvAdministrator.DecimalColumns = CType(resources.GetObject("dgvAdministrator.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAdministrator.DecimalPlaces = 2
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAdministrator.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvAdministrator.FrozenColumns = CType(resources.GetObject("dgvAdministrator.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAdministrator.Enabled = False
        Me.dgvAdministrator.GroupBrowse = False
        Me.dgvAdministrator.HiddenColumns = CType(resources.GetObject("dgvAdministrator.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAdministrator.IDColumn = 1
        Me.dgvAdministrator.Location = New System.Drawing.Point(60, 8)
        Me.dgvAdministrator.MoneyColumns = CType(resources.GetObject("dgvAdministrator.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAdministrator.Name = "dgvAdministrator"
        Me.dgvAdministrator.Navigator = False
        Me.dgvAdministrator.NavigatorNode = Nothing
        Me.dgvAdministrator.Notifications = False
        Me.dgvAdministrator.PercentColumns = CType(resources.GetObject("dgvAdministrator.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAdministrator.PickerName = Nothing
        Me.dgvAdministrator.ReadOnly = True
        Me.dgvAdministrator.RowHeadersVisible = False
        Me.dgvAdministrator.SaveColumns = True
        Me.dgvAdministrator.SelectFirstRow = False
        Me.dgvAdministrator.SelectFirstRowValue = -9999
        Me.dgvAdministrator.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAdministrator.Size = New System.Drawing.Size(248, 88)
        Me.dgvAdministrator.TabIndex = 0
        Me.dgvAdministrator.TimeColumns = CType(resources.GetObject("dgvAdministrator.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAdministrator.TimeFormat = Nothing
        Me.dgvAdministrator.WeekdayColumns = CType(resources.GetObject("dgvAdministrator.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlViewOnly
        '
        Me.pnlViewOnly.Controls.Add(Me.btnViewOnlyRemoveAll)
        Me.pnlViewOnly.Controls.Add(Me.btnViewOnlyRemoveSelected)
        Me.pnlViewOnly.Controls.Add(Me.btnViewOnlyAddSelected)
        Me.pnlViewOnly.Controls.Add(Me.btnViewOnlyAddAll)
        Me.pnlViewOnly.Controls.Add(Me.dgvSelectedViewOnly)
        Me.pnlViewOnly.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlViewOnly.Location = New System.Drawing.Point(0, 128)
        Me.pnlViewOnly.Name = "pnlViewOnly"
        Me.pnlViewOnly.Size = New System.Drawing.Size(316, 136)
        Me.pnlViewOnly.TabIndex = 1
        Me.pnlViewOnly.Visible = False
        '
        'btnViewOnlyRemoveAll
        '
        Me.btnViewOnlyRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewOnlyRemoveAll.AutoEllipsis = True
        Me.btnViewOnlyRemoveAll.Location = New System.Drawing.Point(4, 104)
        Me.btnViewOnlyRemoveAll.Name = "btnViewOnlyRemoveAll"
        Me.btnViewOnlyRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnViewOnlyRemoveAll.TabIndex = 3
        Me.btnViewOnlyRemoveAll.Text = "<<"
        '
        'btnViewOnlyRemoveSelected
        '
        Me.btnViewOnlyRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewOnlyRemoveSelected.AutoEllipsis = True
        Me.btnViewOnlyRemoveSelected.Location = New System.Drawing.Point(4, 72)
        Me.btnViewOnlyRemoveSelected.Name = "btnViewOnlyRemoveSelected"
        Me.btnViewOnlyRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnViewOnlyRemoveSelected.TabIndex = 2
        Me.btnViewOnlyRemoveSelected.Text = "<"
        '
        'btnViewOnlyAddSelected
        '
        Me.btnViewOnlyAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewOnlyAddSelected.AutoEllipsis = True
        Me.btnViewOnlyAddSelected.Location = New System.Drawing.Point(4, 40)
        Me.btnViewOnlyAddSelected.Name = "btnViewOnlyAddSelected"
        Me.btnViewOnlyAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnViewOnlyAddSelected.TabIndex = 1
        Me.btnViewOnlyAddSelected.Text = ">"
        '
        'btnViewOnlyAddAll
        '
        Me.btnViewOnlyAddAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewOnlyAddAll.AutoEllipsis = True
        Me.btnViewOnlyAddAll.Location = New System.Drawing.Point(4, 8)
        Me.btnViewOnlyAddAll.Name = "btnViewOnlyAddAll"
        Me.btnViewOnlyAddAll.Size = New System.Drawing.Size(40, 23)
        Me.btnViewOnlyAddAll.TabIndex = 0
        Me.btnViewOnlyAddAll.Text = ">>"
        '
        'dgvSelectedViewOnly
        '
        Me.dgvSelectedViewOnly.AllowUserToAddRows = False
        Me.dgvSelectedViewOnly.AllowUserToDeleteRows = False
        Me.dgvSelectedViewOnly.AllowUserToOrderColumns = True
        Me.dgvSelectedViewOnly.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSelectedViewOnly.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.None
        Me.dgvSelectedViewOnly.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSelectedViewOnly.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSelectedViewOnly.ColorColumnWidth = 0.0!
        Me.dgvSelectedViewOnly.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelectedViewOnly.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvSelectedViewOnly.ColumnsSaved = False
        Me.dgvSelectedViewOnly.ColumnsVisible = 1
        Me.dgvSelectedViewOnly.DateColumns = CType(resources.GetObject("dgvSelectedViewOnly.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedViewOnly.DateFormat = Nothing
        Me.dgvSelectedViewOnly.DecimalColumns = CType(resources.GetObject("dgvSelectedViewOnly.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedViewOnly.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelectedViewOnly.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvSelectedViewOnly.FrozenColumns = CType(resources.GetObject("dgvSelectedViewOnly.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedViewOnly.GroupBrowse = False
        Me.dgvSelectedViewOnly.HiddenColumns = CType(resources.GetObject("dgvSelectedViewOnly.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedViewOnly.IDColumn = 1
        Me.dgvSelectedViewOnly.Location = New System.Drawing.Point(60, 8)
        Me.dgvSelectedViewOnly.MoneyColumns = CType(resources.GetObject("dgvSelectedViewOnly.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedViewOnly.Name = "dgvSelectedViewOnly"
        Me.dgvSelectedViewOnly.Navigator = False
        Me.dgvSelectedViewOnly.NavigatorNode = Nothing
        Me.dgvSelectedViewOnly.Notifications = False
        Me.dgvSelectedViewOnly.PercentColumns = CType(resources.GetObject("dgvSelectedViewOnly.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedViewOnly.PickerName = Nothing
        Me.dgvSelectedViewOnly.ReadOnly = True
        Me.dgvSelectedViewOnly.RowHeadersVisible = False
        Me.dgvSelectedViewOnly.SaveColumns = True
        Me.dgvSelectedViewOnly.SelectFirstRow = False
        Me.dgvSelectedViewOnly.SelectFirstRowValue = -9999
        Me.dgvSelectedViewOnly.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelectedViewOnly.Size = New System.Drawing.Size(248, 120)
        Me.dgvSelectedViewOnly.TabIndex = 4
        Me.dgvSelectedViewOnly.TimeColumns = CType(resources.GetObject("dgvSelectedViewOnly.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedViewOnly.TimeFormat = Nothing
        Me.dgvSelectedViewOnly.WeekdayColumns = CType(resources.GetObject("dgvSelectedViewOnly.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlUsers
        '
        Me.pnlUsers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlUsers.Controls.Add(Me.pnlSelected)
        Me.pnlUsers.Controls.Add(Me.splViewOnly)
        Me.pnlUsers.Controls.Add(Me.pnlViewOnly)
        Me.pnlUsers.Controls.Add(Me.Splitter2)
        Me.pnlUsers.Controls.Add(Me.pnlAdministrators)
        Me.pnlUsers.Location = New System.Drawing.Point(404, 100)
        Me.pnlUsers.Name = "pnlUsers"
        Me.pnlUsers.Size = New System.Drawing.Size(316, 368)
        Me.pnlUsers.TabIndex = 4
        '
        'splViewOnly
        '
        Me.splViewOnly.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.splViewOnly.Location = New System.Drawing.Point(0, 124)
        Me.splViewOnly.Name = "splViewOnly"
        Me.splViewOnly.Size = New System.Drawing.Size(316, 4)
        Me.splViewOnly.TabIndex = 25
        Me.splViewOnly.TabStop = False
        Me.splViewOnly.Visible = False
        '
        'Splitter2
        '
        Me.Splitter2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter2.Location = New System.Drawing.Point(0, 264)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(316, 4)
        Me.Splitter2.TabIndex = 26
        Me.Splitter2.TabStop = False
        '
        'frmUserSecurity
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(728, 514)
        Me.Controls.Add(Me.cboBuilding)
        Me.Controls.Add(Me.lblBuilding)
        Me.Controls.Add(Me.dgvAvailable)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.cboValue)
        Me.Controls.Add(Me.lblValue)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.pnlUsers)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "System_Administration/User_Security_utility.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(736, 488)
        Me.Name = "frmUserSecurity"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "User Security"
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSelected.ResumeLayout(False)
        Me.pnlAdministrators.ResumeLayout(False)
        CType(Me.dgvAdministrator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlViewOnly.ResumeLayout(False)
        CType(Me.dgvSelectedViewOnly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUsers.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
