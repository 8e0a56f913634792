<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisitors
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents dgvVisitors As TELLERA.Common.Controls.DataGridView

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVisitors))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvVisitors = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.btnOpen = New TELLERA.Common.Controls.Button
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.txtVisitor = New System.Windows.Forms.TextBox
        Me.btnDisplay = New TELLERA.Common.Controls.Button
        Me.lblGroup = New TELLERA.Common.Controls.Label
        Me.txtGroup = New System.Windows.Forms.TextBox
        Me.lblBuilding = New TELLERA.Common.Controls.Label
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.calStartDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.btnCheckIn = New TELLERA.Common.Controls.Button
        Me.chkIncludeCheckedIn = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.mnuTools = New TELLERA.Common.Controls.MenuItem
        Me.ctxTools = New System.Windows.Forms.ContextMenu
        Me.mnuUndo = New System.Windows.Forms.MenuItem
        Me.mnuPrint = New System.Windows.Forms.MenuItem
        Me.mnuExport = New System.Windows.Forms.MenuItem
        Me.Button1 = New TELLERA.Common.Controls.Button
        Me.Button2 = New TELLERA.Common.Controls.Button
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.btnPrintBadge = New TELLERA.Common.Controls.Button
        Me.tabItems = New System.Windows.Forms.TabControl
        Me.tabVisitors = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnEmail = New TELLERA.Common.Controls.Button
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button
        Me.btnSelectAll = New TELLERA.Common.Controls.Button
        Me.btnPrintVisitors = New TELLERA.Common.Controls.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.tabGroups = New System.Windows.Forms.TabPage
        Me.splGroups = New System.Windows.Forms.SplitContainer
        Me.dgvGroups = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvGroupVisitors = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnGroupsEmail = New TELLERA.Common.Controls.Button
        Me.btnGroupVisitorsUnselectAll = New TELLERA.Common.Controls.Button
        Me.btnGroupVisitorsSelectAll = New TELLERA.Common.Controls.Button
        Me.btnPrintGroupVisitors = New TELLERA.Common.Controls.Button
        Me.btnGroupsOpen = New TELLERA.Common.Controls.Button
        Me.btnGroupVisitorsPrintBadge = New TELLERA.Common.Controls.Button
        Me.btnGroupVisitorCheckIn = New TELLERA.Common.Controls.Button
        Me.btnGroupsClose = New TELLERA.Common.Controls.Button
        Me.btnNewVisitor = New TELLERA.Common.Controls.Button
        Me.chkShowCancelled = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calEndDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.Label3 = New TELLERA.Common.Controls.Label
        CType(Me.dgvVisitors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuTools.SuspendLayout()
        Me.tabItems.SuspendLayout()
        Me.tabVisitors.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.tabGroups.SuspendLayout()
        CType(Me.splGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splGroups.Panel1.SuspendLayout()
        Me.splGroups.Panel2.SuspendLayout()
        Me.splGroups.SuspendLayout()
        CType(Me.dgvGroups, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvGroupVisitors, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvVisitors
        '
        Me.dgvVisitors.AllowUserToAddRows = False
        Me.dgvVisitors.AllowUserToDeleteRows = False
        Me.dgvVisitors.AllowUserToOrderColumns = True
        Me.dgvVisitors.AllowUserToResizeRows = False
        Me.dgvVisitors.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvVisitors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvVisitors.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvVisitors.CheckBoxes = False
        Me.dgvVisitors.ColorColumnWidth = 0.0!
        Me.dgvVisitors.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvVisitors.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvVisitors.ColumnsSaved = False
        Me.dgvVisitors.ColumnsVisible = 14
        Me.dgvVisitors.DateColumns = CType(resources.GetObject("dgvVisitors.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVisitors.DateFormat = Nothing
        Me.dgvVisitors.DecimalColumns = CType(resources.GetObject("dgvVisitors.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVisitors.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvVisitors.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvVisitors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvVisitors.FrozenColumns = CType(resources.GetObject("dgvVisitors.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVisitors.GroupBrowse = False
        Me.dgvVisitors.HiddenColumns = CType(resources.GetObject("dgvVisitors.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVisitors.IDColumn = 14
        Me.dgvVisitors.IgnoreSpecialColumns = False
        Me.dgvVisitors.Location = New System.Drawing.Point(3, 37)
        Me.dgvVisitors.MoneyColumns = CType(resources.GetObject("dgvVisitors.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVisitors.Name = "dgvVisitors"
        Me.dgvVisitors.Navigator = False
        Me.dgvVisitors.NavigatorNode = Nothing
        Me.dgvVisitors.Notifications = False
        Me.dgvVisitors.PercentColumns = CType(resources.GetObject("dgvVisitors.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVisitors.PickerName = Nothing
        Me.dgvVisitors.ReadOnly = True
        Me.dgvVisitors.RowHeadersVisible = False
        Me.dgvVisitors.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvVisitors.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvVisitors.RowTemplate.Height = 19
        Me.dgvVisitors.SaveColumns = True
        Me.dgvVisitors.SelectFirstRow = False
        Me.dgvVisitors.SelectFirstRowValue = -9999
        Me.dgvVisitors.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvVisitors.Size = New System.Drawing.Size(667, 325)
        Me.dgvVisitors.StandardTab = True
        Me.dgvVisitors.SubduedColumns = CType(resources.GetObject("dgvVisitors.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVisitors.TabIndex = 1
        Me.dgvVisitors.TimeColumns = CType(resources.GetObject("dgvVisitors.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvVisitors.TimeFormat = Nothing
        Me.dgvVisitors.WeekdayColumns = CType(resources.GetObject("dgvVisitors.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(6, 302)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(97, 23)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "&Close"
        '
        'btnOpen
        '
        Me.btnOpen.AutoEllipsis = True
        Me.btnOpen.Location = New System.Drawing.Point(6, 54)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(97, 23)
        Me.btnOpen.TabIndex = 2
        Me.btnOpen.Text = "&Open"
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
        Me.cboBuilding.Location = New System.Drawing.Point(362, 33)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(190, 21)
        Me.cboBuilding.TabIndex = 3
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Visitor:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVisitor
        '
        Me.txtVisitor.Location = New System.Drawing.Point(109, 8)
        Me.txtVisitor.Name = "txtVisitor"
        Me.txtVisitor.Size = New System.Drawing.Size(190, 20)
        Me.txtVisitor.TabIndex = 0
        '
        'btnDisplay
        '
        Me.btnDisplay.AutoEllipsis = True
        Me.btnDisplay.Location = New System.Drawing.Point(558, 59)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(56, 22)
        Me.btnDisplay.TabIndex = 6
        Me.btnDisplay.Text = "&Display"
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(254, 60)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(104, 20)
        Me.lblGroup.TabIndex = 11
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(362, 60)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(190, 20)
        Me.txtGroup.TabIndex = 5
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(254, 33)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(104, 20)
        Me.lblBuilding.TabIndex = 13
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(12, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 20)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Start Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calStartDate
        '
        Me.calStartDate.BackColor = System.Drawing.SystemColors.Control
        Me.calStartDate.BuildingID = 0
        Me.calStartDate.DateFormat = Nothing
        Me.calStartDate.DateSelected = New Date(CType(0, Long))
        Me.calStartDate.Location = New System.Drawing.Point(120, 33)
        Me.calStartDate.Name = "calStartDate"
        Me.calStartDate.Size = New System.Drawing.Size(116, 20)
        Me.calStartDate.TabIndex = 1
        '
        'btnCheckIn
        '
        Me.btnCheckIn.AutoEllipsis = True
        Me.btnCheckIn.Location = New System.Drawing.Point(6, 0)
        Me.btnCheckIn.Name = "btnCheckIn"
        Me.btnCheckIn.Size = New System.Drawing.Size(97, 23)
        Me.btnCheckIn.TabIndex = 0
        Me.btnCheckIn.Text = "Check &In"
        '
        'chkIncludeCheckedIn
        '
        Me.chkIncludeCheckedIn.AutoEllipsis = True
        Me.chkIncludeCheckedIn.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeCheckedIn.Checked = True
        Me.chkIncludeCheckedIn.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeCheckedIn.Location = New System.Drawing.Point(305, 7)
        Me.chkIncludeCheckedIn.Name = "chkIncludeCheckedIn"
        Me.chkIncludeCheckedIn.Size = New System.Drawing.Size(123, 24)
        Me.chkIncludeCheckedIn.TabIndex = 1
        Me.chkIncludeCheckedIn.Text = "Include Checked In"
        Me.chkIncludeCheckedIn.UseVisualStyleBackColor = True
        '
        'mnuTools
        '
        Me.mnuTools.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuTools.ContextMenu = Me.ctxTools
        Me.mnuTools.Controls.Add(Me.Button1)
        Me.mnuTools.Controls.Add(Me.Button2)
        Me.mnuTools.Image = Nothing
        Me.mnuTools.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuTools.Location = New System.Drawing.Point(742, 1)
        Me.mnuTools.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuTools.MenuText = "&Tools"
        Me.mnuTools.Name = "mnuTools"
        Me.mnuTools.ShowMenuOnMouseMove = False
        Me.mnuTools.Size = New System.Drawing.Size(50, 20)
        Me.mnuTools.TabIndex = 68
        Me.mnuTools.TabStop = False
        Me.mnuTools.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctxTools
        '
        Me.ctxTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuUndo, Me.mnuPrint, Me.mnuExport})
        '
        'mnuUndo
        '
        Me.mnuUndo.Index = 0
        Me.mnuUndo.Text = "Undo Check In/Check Out"
        '
        'mnuPrint
        '
        Me.mnuPrint.Index = 1
        Me.mnuPrint.Text = "&Print"
        '
        'mnuExport
        '
        Me.mnuExport.Index = 2
        Me.mnuExport.Text = "&Export"
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 20)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "&Options"
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = True
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 20)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = False
        Me.Button2.Text = "&Options"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(4, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(790, 2)
        Me.Label6.TabIndex = 67
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPrintBadge
        '
        Me.btnPrintBadge.AutoEllipsis = True
        Me.btnPrintBadge.Location = New System.Drawing.Point(6, 25)
        Me.btnPrintBadge.Name = "btnPrintBadge"
        Me.btnPrintBadge.Size = New System.Drawing.Size(97, 23)
        Me.btnPrintBadge.TabIndex = 1
        Me.btnPrintBadge.Text = "Print &Badge"
        '
        'tabItems
        '
        Me.tabItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabItems.Controls.Add(Me.tabVisitors)
        Me.tabItems.Controls.Add(Me.tabGroups)
        Me.tabItems.Location = New System.Drawing.Point(4, 87)
        Me.tabItems.Name = "tabItems"
        Me.tabItems.SelectedIndex = 0
        Me.tabItems.Size = New System.Drawing.Size(790, 391)
        Me.tabItems.TabIndex = 0
        '
        'tabVisitors
        '
        Me.tabVisitors.Controls.Add(Me.dgvVisitors)
        Me.tabVisitors.Controls.Add(Me.Panel1)
        Me.tabVisitors.Controls.Add(Me.Panel3)
        Me.tabVisitors.Location = New System.Drawing.Point(4, 22)
        Me.tabVisitors.Name = "tabVisitors"
        Me.tabVisitors.Padding = New System.Windows.Forms.Padding(3)
        Me.tabVisitors.Size = New System.Drawing.Size(782, 365)
        Me.tabVisitors.TabIndex = 0
        Me.tabVisitors.Text = "Visitors"
        Me.tabVisitors.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnEmail)
        Me.Panel1.Controls.Add(Me.btnUnselectAll)
        Me.Panel1.Controls.Add(Me.btnSelectAll)
        Me.Panel1.Controls.Add(Me.btnPrintVisitors)
        Me.Panel1.Controls.Add(Me.btnCheckIn)
        Me.Panel1.Controls.Add(Me.btnPrintBadge)
        Me.Panel1.Controls.Add(Me.btnOpen)
        Me.Panel1.Controls.Add(Me.btnClose)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(670, 37)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(109, 325)
        Me.Panel1.TabIndex = 2
        '
        'btnEmail
        '
        Me.btnEmail.AutoEllipsis = True
        Me.btnEmail.Location = New System.Drawing.Point(6, 79)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(97, 23)
        Me.btnEmail.TabIndex = 7
        Me.btnEmail.Text = "&Email"
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(6, 133)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(97, 23)
        Me.btnUnselectAll.TabIndex = 4
        Me.btnUnselectAll.Text = "&Unselect All"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(6, 108)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(97, 23)
        Me.btnSelectAll.TabIndex = 3
        Me.btnSelectAll.Text = "Select &All"
        '
        'btnPrintVisitors
        '
        Me.btnPrintVisitors.AutoEllipsis = True
        Me.btnPrintVisitors.Location = New System.Drawing.Point(6, 162)
        Me.btnPrintVisitors.Name = "btnPrintVisitors"
        Me.btnPrintVisitors.Size = New System.Drawing.Size(97, 23)
        Me.btnPrintVisitors.TabIndex = 5
        Me.btnPrintVisitors.Text = "Prin&t"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.txtVisitor)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Controls.Add(Me.chkIncludeCheckedIn)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(776, 34)
        Me.Panel3.TabIndex = 0
        '
        'tabGroups
        '
        Me.tabGroups.Controls.Add(Me.splGroups)
        Me.tabGroups.Controls.Add(Me.Panel2)
        Me.tabGroups.Location = New System.Drawing.Point(4, 22)
        Me.tabGroups.Name = "tabGroups"
        Me.tabGroups.Padding = New System.Windows.Forms.Padding(3)
        Me.tabGroups.Size = New System.Drawing.Size(782, 365)
        Me.tabGroups.TabIndex = 1
        Me.tabGroups.Text = "Groups"
        Me.tabGroups.UseVisualStyleBackColor = True
        '
        'splGroups
        '
        Me.splGroups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splGroups.Location = New System.Drawing.Point(3, 3)
        Me.splGroups.Name = "splGroups"
        Me.splGroups.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splGroups.Panel1
        '
        Me.splGroups.Panel1.Controls.Add(Me.dgvGroups)
        '
        'splGroups.Panel2
        '
        Me.splGroups.Panel2.Controls.Add(Me.dgvGroupVisitors)
        Me.splGroups.Panel2.Controls.Add(Me.Label5)
        Me.splGroups.Size = New System.Drawing.Size(667, 359)
        Me.splGroups.SplitterDistance = 179
        Me.splGroups.TabIndex = 1
        '
        'dgvGroups
        '
        Me.dgvGroups.AllowUserToAddRows = False
        Me.dgvGroups.AllowUserToDeleteRows = False
        Me.dgvGroups.AllowUserToOrderColumns = True
        Me.dgvGroups.AllowUserToResizeRows = False
        Me.dgvGroups.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvGroups.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvGroups.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvGroups.CheckBoxes = False
        Me.dgvGroups.ColorColumnWidth = 0.0!
        Me.dgvGroups.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroups.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvGroups.ColumnsSaved = False
        Me.dgvGroups.ColumnsVisible = 5
        Me.dgvGroups.DateColumns = CType(resources.GetObject("dgvGroups.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.DateFormat = Nothing
        Me.dgvGroups.DecimalColumns = CType(resources.GetObject("dgvGroups.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroups.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvGroups.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvGroups.FrozenColumns = CType(resources.GetObject("dgvGroups.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.GroupBrowse = False
        Me.dgvGroups.HiddenColumns = CType(resources.GetObject("dgvGroups.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.IDColumn = 5
        Me.dgvGroups.IgnoreSpecialColumns = False
        Me.dgvGroups.Location = New System.Drawing.Point(0, 0)
        Me.dgvGroups.MoneyColumns = CType(resources.GetObject("dgvGroups.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.MultiSelect = False
        Me.dgvGroups.Name = "dgvGroups"
        Me.dgvGroups.Navigator = False
        Me.dgvGroups.NavigatorNode = Nothing
        Me.dgvGroups.Notifications = False
        Me.dgvGroups.PercentColumns = CType(resources.GetObject("dgvGroups.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.PickerName = Nothing
        Me.dgvGroups.ReadOnly = True
        Me.dgvGroups.RowHeadersVisible = False
        Me.dgvGroups.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvGroups.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvGroups.RowTemplate.Height = 19
        Me.dgvGroups.SaveColumns = True
        Me.dgvGroups.SelectFirstRow = False
        Me.dgvGroups.SelectFirstRowValue = -9999
        Me.dgvGroups.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvGroups.Size = New System.Drawing.Size(667, 179)
        Me.dgvGroups.StandardTab = True
        Me.dgvGroups.SubduedColumns = CType(resources.GetObject("dgvGroups.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.TabIndex = 1
        Me.dgvGroups.TimeColumns = CType(resources.GetObject("dgvGroups.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroups.TimeFormat = Nothing
        Me.dgvGroups.WeekdayColumns = CType(resources.GetObject("dgvGroups.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvGroupVisitors
        '
        Me.dgvGroupVisitors.AllowUserToAddRows = False
        Me.dgvGroupVisitors.AllowUserToDeleteRows = False
        Me.dgvGroupVisitors.AllowUserToOrderColumns = True
        Me.dgvGroupVisitors.AllowUserToResizeRows = False
        Me.dgvGroupVisitors.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvGroupVisitors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvGroupVisitors.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvGroupVisitors.CheckBoxes = False
        Me.dgvGroupVisitors.ColorColumnWidth = 0.0!
        Me.dgvGroupVisitors.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroupVisitors.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvGroupVisitors.ColumnsSaved = False
        Me.dgvGroupVisitors.ColumnsVisible = 14
        Me.dgvGroupVisitors.DateColumns = CType(resources.GetObject("dgvGroupVisitors.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupVisitors.DateFormat = Nothing
        Me.dgvGroupVisitors.DecimalColumns = CType(resources.GetObject("dgvGroupVisitors.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupVisitors.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvGroupVisitors.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvGroupVisitors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvGroupVisitors.FrozenColumns = CType(resources.GetObject("dgvGroupVisitors.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupVisitors.GroupBrowse = False
        Me.dgvGroupVisitors.HiddenColumns = CType(resources.GetObject("dgvGroupVisitors.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupVisitors.IDColumn = 14
        Me.dgvGroupVisitors.IgnoreSpecialColumns = False
        Me.dgvGroupVisitors.Location = New System.Drawing.Point(0, 23)
        Me.dgvGroupVisitors.MoneyColumns = CType(resources.GetObject("dgvGroupVisitors.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupVisitors.Name = "dgvGroupVisitors"
        Me.dgvGroupVisitors.Navigator = False
        Me.dgvGroupVisitors.NavigatorNode = Nothing
        Me.dgvGroupVisitors.Notifications = False
        Me.dgvGroupVisitors.PercentColumns = CType(resources.GetObject("dgvGroupVisitors.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupVisitors.PickerName = Nothing
        Me.dgvGroupVisitors.ReadOnly = True
        Me.dgvGroupVisitors.RowHeadersVisible = False
        Me.dgvGroupVisitors.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvGroupVisitors.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvGroupVisitors.RowTemplate.Height = 19
        Me.dgvGroupVisitors.SaveColumns = True
        Me.dgvGroupVisitors.SelectFirstRow = False
        Me.dgvGroupVisitors.SelectFirstRowValue = -9999
        Me.dgvGroupVisitors.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvGroupVisitors.Size = New System.Drawing.Size(667, 153)
        Me.dgvGroupVisitors.StandardTab = True
        Me.dgvGroupVisitors.SubduedColumns = CType(resources.GetObject("dgvGroupVisitors.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupVisitors.TabIndex = 2
        Me.dgvGroupVisitors.TimeColumns = CType(resources.GetObject("dgvGroupVisitors.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvGroupVisitors.TimeFormat = Nothing
        Me.dgvGroupVisitors.WeekdayColumns = CType(resources.GetObject("dgvGroupVisitors.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(0, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(667, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Visitors:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnGroupsEmail)
        Me.Panel2.Controls.Add(Me.btnGroupVisitorsUnselectAll)
        Me.Panel2.Controls.Add(Me.btnGroupVisitorsSelectAll)
        Me.Panel2.Controls.Add(Me.btnPrintGroupVisitors)
        Me.Panel2.Controls.Add(Me.btnGroupsOpen)
        Me.Panel2.Controls.Add(Me.btnGroupVisitorsPrintBadge)
        Me.Panel2.Controls.Add(Me.btnGroupVisitorCheckIn)
        Me.Panel2.Controls.Add(Me.btnGroupsClose)
        Me.Panel2.Controls.Add(Me.btnNewVisitor)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(670, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(109, 359)
        Me.Panel2.TabIndex = 2
        '
        'btnGroupsEmail
        '
        Me.btnGroupsEmail.AutoEllipsis = True
        Me.btnGroupsEmail.Location = New System.Drawing.Point(6, 104)
        Me.btnGroupsEmail.Name = "btnGroupsEmail"
        Me.btnGroupsEmail.Size = New System.Drawing.Size(97, 23)
        Me.btnGroupsEmail.TabIndex = 8
        Me.btnGroupsEmail.Text = "&Email"
        '
        'btnGroupVisitorsUnselectAll
        '
        Me.btnGroupVisitorsUnselectAll.AutoEllipsis = True
        Me.btnGroupVisitorsUnselectAll.Location = New System.Drawing.Point(6, 158)
        Me.btnGroupVisitorsUnselectAll.Name = "btnGroupVisitorsUnselectAll"
        Me.btnGroupVisitorsUnselectAll.Size = New System.Drawing.Size(97, 23)
        Me.btnGroupVisitorsUnselectAll.TabIndex = 5
        Me.btnGroupVisitorsUnselectAll.Text = "&Unselect All"
        '
        'btnGroupVisitorsSelectAll
        '
        Me.btnGroupVisitorsSelectAll.AutoEllipsis = True
        Me.btnGroupVisitorsSelectAll.Location = New System.Drawing.Point(6, 133)
        Me.btnGroupVisitorsSelectAll.Name = "btnGroupVisitorsSelectAll"
        Me.btnGroupVisitorsSelectAll.Size = New System.Drawing.Size(97, 23)
        Me.btnGroupVisitorsSelectAll.TabIndex = 4
        Me.btnGroupVisitorsSelectAll.Text = "Select &All"
        '
        'btnPrintGroupVisitors
        '
        Me.btnPrintGroupVisitors.AutoEllipsis = True
        Me.btnPrintGroupVisitors.Location = New System.Drawing.Point(6, 187)
        Me.btnPrintGroupVisitors.Name = "btnPrintGroupVisitors"
        Me.btnPrintGroupVisitors.Size = New System.Drawing.Size(97, 23)
        Me.btnPrintGroupVisitors.TabIndex = 6
        Me.btnPrintGroupVisitors.Text = "Prin&t"
        '
        'btnGroupsOpen
        '
        Me.btnGroupsOpen.AutoEllipsis = True
        Me.btnGroupsOpen.Location = New System.Drawing.Point(6, 79)
        Me.btnGroupsOpen.Name = "btnGroupsOpen"
        Me.btnGroupsOpen.Size = New System.Drawing.Size(97, 23)
        Me.btnGroupsOpen.TabIndex = 3
        Me.btnGroupsOpen.Text = "&Open"
        '
        'btnGroupVisitorsPrintBadge
        '
        Me.btnGroupVisitorsPrintBadge.AutoEllipsis = True
        Me.btnGroupVisitorsPrintBadge.Location = New System.Drawing.Point(6, 50)
        Me.btnGroupVisitorsPrintBadge.Name = "btnGroupVisitorsPrintBadge"
        Me.btnGroupVisitorsPrintBadge.Size = New System.Drawing.Size(97, 23)
        Me.btnGroupVisitorsPrintBadge.TabIndex = 2
        Me.btnGroupVisitorsPrintBadge.Text = "Print &Badge"
        '
        'btnGroupVisitorCheckIn
        '
        Me.btnGroupVisitorCheckIn.AutoEllipsis = True
        Me.btnGroupVisitorCheckIn.Location = New System.Drawing.Point(6, 25)
        Me.btnGroupVisitorCheckIn.Name = "btnGroupVisitorCheckIn"
        Me.btnGroupVisitorCheckIn.Size = New System.Drawing.Size(97, 23)
        Me.btnGroupVisitorCheckIn.TabIndex = 1
        Me.btnGroupVisitorCheckIn.Text = "Check &In"
        '
        'btnGroupsClose
        '
        Me.btnGroupsClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGroupsClose.AutoEllipsis = True
        Me.btnGroupsClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnGroupsClose.Location = New System.Drawing.Point(6, 336)
        Me.btnGroupsClose.Name = "btnGroupsClose"
        Me.btnGroupsClose.Size = New System.Drawing.Size(97, 23)
        Me.btnGroupsClose.TabIndex = 7
        Me.btnGroupsClose.Text = "&Close"
        '
        'btnNewVisitor
        '
        Me.btnNewVisitor.AutoEllipsis = True
        Me.btnNewVisitor.Location = New System.Drawing.Point(6, 0)
        Me.btnNewVisitor.Name = "btnNewVisitor"
        Me.btnNewVisitor.Size = New System.Drawing.Size(97, 23)
        Me.btnNewVisitor.TabIndex = 0
        Me.btnNewVisitor.Text = "&New Visitor"
        '
        'chkShowCancelled
        '
        Me.chkShowCancelled.AutoSize = True
        Me.chkShowCancelled.Location = New System.Drawing.Point(558, 36)
        Me.chkShowCancelled.Name = "chkShowCancelled"
        Me.chkShowCancelled.Size = New System.Drawing.Size(103, 17)
        Me.chkShowCancelled.TabIndex = 4
        Me.chkShowCancelled.Text = "Show Cancelled"
        Me.chkShowCancelled.UseVisualStyleBackColor = True
        '
        'calEndDate
        '
        Me.calEndDate.BackColor = System.Drawing.SystemColors.Control
        Me.calEndDate.BuildingID = 0
        Me.calEndDate.DateFormat = Nothing
        Me.calEndDate.DateSelected = New Date(CType(0, Long))
        Me.calEndDate.Location = New System.Drawing.Point(120, 59)
        Me.calEndDate.Name = "calEndDate"
        Me.calEndDate.Size = New System.Drawing.Size(116, 20)
        Me.calEndDate.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(12, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 20)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "End Date:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmVisitors
        '
        Me.AcceptButton = Me.btnDisplay
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(797, 482)
        Me.Controls.Add(Me.calEndDate)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkShowCancelled)
        Me.Controls.Add(Me.tabItems)
        Me.Controls.Add(Me.mnuTools)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.calStartDate)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblBuilding)
        Me.Controls.Add(Me.txtGroup)
        Me.Controls.Add(Me.lblGroup)
        Me.Controls.Add(Me.btnDisplay)
        Me.Controls.Add(Me.cboBuilding)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(777, 432)
        Me.Name = "frmVisitors"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Visitors"
        CType(Me.dgvVisitors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuTools.ResumeLayout(False)
        Me.tabItems.ResumeLayout(False)
        Me.tabVisitors.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.tabGroups.ResumeLayout(False)
        Me.splGroups.Panel1.ResumeLayout(False)
        Me.splGroups.Panel2.ResumeLayout(False)
        CType(Me.splGroups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splGroups.ResumeLayout(False)
        CType(Me.dgvGroups, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvGroupVisitors, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents btnOpen As TELLERA.Common.Controls.Button
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtVisitor As System.Windows.Forms.TextBox
    Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCheckIn As TELLERA.Common.Controls.Button
    Friend WithEvents chkIncludeCheckedIn As TELLERA.Common.Controls.CheckBox
    Friend WithEvents mnuTools As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents Button2 As TELLERA.Common.Controls.Button
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents ctxTools As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuPrint As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExport As System.Windows.Forms.MenuItem
    Friend WithEvents btnPrintBadge As TELLERA.Common.Controls.Button
    Friend WithEvents tabItems As System.Windows.Forms.TabControl
    Friend WithEvents tabVisitors As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents tabGroups As System.Windows.Forms.TabPage
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents dgvGroups As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnNewVisitor As TELLERA.Common.Controls.Button
    Friend WithEvents splGroups As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvGroupVisitors As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents btnGroupsClose As TELLERA.Common.Controls.Button
    Friend WithEvents mnuUndo As System.Windows.Forms.MenuItem
    Friend WithEvents btnGroupVisitorCheckIn As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupVisitorsPrintBadge As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupsOpen As TELLERA.Common.Controls.Button
    Friend WithEvents chkShowCancelled As TELLERA.Common.Controls.CheckBox
    Friend WithEvents calEndDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents btnPrintVisitors As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrintGroupVisitors As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupVisitorsUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupVisitorsSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnEmail As TELLERA.Common.Controls.Button
    Friend WithEvents btnGroupsEmail As TELLERA.Common.Controls.Button
    Friend WithEvents calStartDate As TELLERA.Common.Controls.CalendarDropDown

End Class
