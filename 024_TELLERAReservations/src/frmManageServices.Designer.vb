<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManageServices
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

    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Protected WithEvents dgvResults As DevExpress.XtraGrid.GridControl
    Protected WithEvents gvData As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents pnlFilter As System.Windows.Forms.Panel
    Friend WithEvents pnlStatuses As System.Windows.Forms.Panel
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents btnUnreviewed As TELLERA.Common.Controls.Button
    Friend WithEvents btnReviewed As TELLERA.Common.Controls.Button
    Protected WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents btnOpen As TELLERA.Common.Controls.Button
    Friend WithEvents btnChangeState As TELLERA.Common.Controls.Button
    Friend WithEvents splResults As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvItems As TELLERA.Common.Controls.DataGridView
    Friend WithEvents calStartDate As TELLERA.Common.Controls.CalendarDropDown
    Protected WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboCategory As TELLERA.Common.Controls.ComboBox
    Protected WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvStatuses As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnRefresh As TELLERA.Common.Controls.Button
    Friend WithEvents ctxReview As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents MarkAsReviewedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarkAsUnreviewedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ChangeStateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmrRefresh As System.Windows.Forms.Timer
    Private WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
    Friend WithEvents splBase As System.Windows.Forms.SplitContainer
    Friend WithEvents tmrLoad As System.Windows.Forms.Timer
    Friend WithEvents splFilter As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvStates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabDetails As System.Windows.Forms.TabControl
    Friend WithEvents tabItems As System.Windows.Forms.TabPage
    Friend WithEvents tabHistory As System.Windows.Forms.TabPage
    Friend WithEvents dgvHistory As TELLERA.Common.Controls.DataGridView
    Friend WithEvents splItems As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvItemHistory As TELLERA.Common.Controls.DataGridView
    Protected WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents btnGetCategories As TELLERA.Common.Controls.SearchButton
    Friend WithEvents tmrPostLoad As System.Windows.Forms.Timer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmManageServices))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.dgvResults = New DevExpress.XtraGrid.GridControl()
        Me.ctxReview = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ChangeStateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarkAsReviewedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarkAsUnreviewedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.gvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.pnlFilter = New System.Windows.Forms.Panel()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.calEndDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.btnGetCategories = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem()
        Me.calStartDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.pnlStatuses = New System.Windows.Forms.Panel()
        Me.splFilter = New System.Windows.Forms.SplitContainer()
        Me.dgvStatuses = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvStates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlControls = New System.Windows.Forms.Panel()
        Me.btnPrint = New TELLERA.Common.Controls.Button()
        Me.btnRefresh = New TELLERA.Common.Controls.Button()
        Me.btnOpen = New TELLERA.Common.Controls.Button()
        Me.btnChangeState = New TELLERA.Common.Controls.Button()
        Me.btnUnreviewed = New TELLERA.Common.Controls.Button()
        Me.btnReviewed = New TELLERA.Common.Controls.Button()
        Me.splResults = New System.Windows.Forms.SplitContainer()
        Me.tabDetails = New System.Windows.Forms.TabControl()
        Me.tabItems = New System.Windows.Forms.TabPage()
        Me.splItems = New System.Windows.Forms.SplitContainer()
        Me.dgvItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvItemHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.tabHistory = New System.Windows.Forms.TabPage()
        Me.dgvHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tmrRefresh = New System.Windows.Forms.Timer(Me.components)
        Me.splBase = New System.Windows.Forms.SplitContainer()
        Me.tmrLoad = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPostLoad = New System.Windows.Forms.Timer(Me.components)
        CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxReview.SuspendLayout()
        CType(Me.gvData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFilter.SuspendLayout()
        Me.pnlStatuses.SuspendLayout()
        Me.splFilter.Panel1.SuspendLayout()
        Me.splFilter.Panel2.SuspendLayout()
        Me.splFilter.SuspendLayout()
        CType(Me.dgvStatuses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvStates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        Me.splResults.Panel1.SuspendLayout()
        Me.splResults.Panel2.SuspendLayout()
        Me.splResults.SuspendLayout()
        Me.tabDetails.SuspendLayout()
        Me.tabItems.SuspendLayout()
        Me.splItems.Panel1.SuspendLayout()
        Me.splItems.Panel2.SuspendLayout()
        Me.splItems.SuspendLayout()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvItemHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHistory.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splBase.Panel1.SuspendLayout()
        Me.splBase.Panel2.SuspendLayout()
        Me.splBase.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(4, 465)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "&Close"
        '
        'dgvResults
        '
        Me.dgvResults.ContextMenuStrip = Me.ctxReview
        Me.dgvResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResults.Location = New System.Drawing.Point(0, 0)
        Me.dgvResults.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dgvResults.MainView = Me.gvData
        Me.dgvResults.Name = "dgvResults"
        Me.dgvResults.Size = New System.Drawing.Size(619, 278)
        Me.dgvResults.TabIndex = 7
        Me.dgvResults.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvData})
        '
        'ctxReview
        '
        Me.ctxReview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ChangeStateToolStripMenuItem, Me.MarkAsReviewedToolStripMenuItem, Me.MarkAsUnreviewedToolStripMenuItem})
        Me.ctxReview.Name = "ctxReview"
        Me.ctxReview.Size = New System.Drawing.Size(183, 70)
        '
        'ChangeStateToolStripMenuItem
        '
        Me.ChangeStateToolStripMenuItem.Name = "ChangeStateToolStripMenuItem"
        Me.ChangeStateToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ChangeStateToolStripMenuItem.Text = "Change State"
        '
        'MarkAsReviewedToolStripMenuItem
        '
        Me.MarkAsReviewedToolStripMenuItem.Name = "MarkAsReviewedToolStripMenuItem"
        Me.MarkAsReviewedToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.MarkAsReviewedToolStripMenuItem.Text = "Mark As Reviewed"
        '
        'MarkAsUnreviewedToolStripMenuItem
        '
        Me.MarkAsUnreviewedToolStripMenuItem.Name = "MarkAsUnreviewedToolStripMenuItem"
        Me.MarkAsUnreviewedToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.MarkAsUnreviewedToolStripMenuItem.Text = "Mark As Unreviewed"
        '
        'gvData
        '
        Me.gvData.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvData.GridControl = Me.dgvResults
        Me.gvData.Name = "gvData"
        Me.gvData.OptionsBehavior.Editable = False
        Me.gvData.OptionsCustomization.AllowQuickHideColumns = False
        Me.gvData.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.gvData.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvData.OptionsSelection.MultiSelect = True
        Me.gvData.OptionsView.ColumnAutoWidth = False
        Me.gvData.OptionsView.ShowFooter = True
        Me.gvData.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvData.OptionsView.ShowIndicator = False
        Me.gvData.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'pnlFilter
        '
        Me.pnlFilter.Controls.Add(Me.Label5)
        Me.pnlFilter.Controls.Add(Me.calEndDate)
        Me.pnlFilter.Controls.Add(Me.cboBuilding)
        Me.pnlFilter.Controls.Add(Me.btnGetCategories)
        Me.pnlFilter.Controls.Add(Me.Label3)
        Me.pnlFilter.Controls.Add(Me.mnuOptions)
        Me.pnlFilter.Controls.Add(Me.calStartDate)
        Me.pnlFilter.Controls.Add(Me.Label2)
        Me.pnlFilter.Controls.Add(Me.cboCategory)
        Me.pnlFilter.Controls.Add(Me.Label1)
        Me.pnlFilter.Controls.Add(Me.lblBuilding)
        Me.pnlFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFilter.Location = New System.Drawing.Point(0, 0)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(865, 72)
        Me.pnlFilter.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(5, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 20)
        Me.Label5.TabIndex = 89
        Me.Label5.Text = "End Date:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calEndDate
        '
        Me.calEndDate.BackColor = System.Drawing.SystemColors.Control
        Me.calEndDate.BuildingID = 0
        Me.calEndDate.DateFormat = Nothing
        Me.calEndDate.DateSelected = New Date(CType(0, Long))
        Me.calEndDate.Location = New System.Drawing.Point(77, 48)
        Me.calEndDate.Name = "calEndDate"
        Me.calEndDate.Size = New System.Drawing.Size(107, 20)
        Me.calEndDate.TabIndex = 1
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Areas
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = False
        Me.cboBuilding.Location = New System.Drawing.Point(269, 23)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(211, 21)
        Me.cboBuilding.TabIndex = 2
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'btnGetCategories
        '
        Me.btnGetCategories.ForeColor = System.Drawing.SystemColors.Control
        Me.btnGetCategories.Image = CType(resources.GetObject("btnGetCategories.Image"), System.Drawing.Image)
        Me.btnGetCategories.Location = New System.Drawing.Point(486, 47)
        Me.btnGetCategories.Name = "btnGetCategories"
        Me.btnGetCategories.Size = New System.Drawing.Size(24, 22)
        Me.btnGetCategories.TabIndex = 4
        Me.btnGetCategories.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(6, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(852, 2)
        Me.Label3.TabIndex = 86
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuOptions
        '
        Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(814, 0)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOptions.MenuText = "&Options"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.Size = New System.Drawing.Size(48, 19)
        Me.mnuOptions.TabIndex = 85
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'calStartDate
        '
        Me.calStartDate.BackColor = System.Drawing.SystemColors.Control
        Me.calStartDate.BuildingID = 0
        Me.calStartDate.DateFormat = Nothing
        Me.calStartDate.DateSelected = New Date(CType(0, Long))
        Me.calStartDate.Location = New System.Drawing.Point(77, 23)
        Me.calStartDate.Name = "calStartDate"
        Me.calStartDate.Size = New System.Drawing.Size(107, 20)
        Me.calStartDate.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(5, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 20)
        Me.Label2.TabIndex = 84
        Me.Label2.Text = "Start Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCategory
        '
        Me.cboCategory.DisplayMember = "Description"
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.InitialValueIsNothing = False
        Me.cboCategory.Location = New System.Drawing.Point(269, 48)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.PreventDropDown = False
        Me.cboCategory.SelectNothingFlag = False
        Me.cboCategory.Size = New System.Drawing.Size(211, 21)
        Me.cboCategory.TabIndex = 3
        Me.cboCategory.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(190, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 20)
        Me.Label1.TabIndex = 82
        Me.Label1.Text = "Category:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(190, 23)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(73, 20)
        Me.lblBuilding.TabIndex = 0
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlStatuses
        '
        Me.pnlStatuses.Controls.Add(Me.splFilter)
        Me.pnlStatuses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlStatuses.Location = New System.Drawing.Point(0, 0)
        Me.pnlStatuses.Name = "pnlStatuses"
        Me.pnlStatuses.Size = New System.Drawing.Size(160, 492)
        Me.pnlStatuses.TabIndex = 1
        '
        'splFilter
        '
        Me.splFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splFilter.Location = New System.Drawing.Point(0, 0)
        Me.splFilter.Name = "splFilter"
        Me.splFilter.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splFilter.Panel1
        '
        Me.splFilter.Panel1.Controls.Add(Me.dgvStatuses)
        '
        'splFilter.Panel2
        '
        Me.splFilter.Panel2.Controls.Add(Me.dgvStates)
        Me.splFilter.Size = New System.Drawing.Size(160, 492)
        Me.splFilter.SplitterDistance = 244
        Me.splFilter.TabIndex = 1
        '
        'dgvStatuses
        '
        Me.dgvStatuses.AllowUserToAddRows = False
        Me.dgvStatuses.AllowUserToDeleteRows = False
        Me.dgvStatuses.AllowUserToOrderColumns = True
        Me.dgvStatuses.AllowUserToResizeRows = False
        Me.dgvStatuses.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvStatuses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvStatuses.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvStatuses.CheckBoxes = True
        Me.dgvStatuses.ColorColumnWidth = 0!
        Me.dgvStatuses.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStatuses.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvStatuses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStatuses.ColumnsSaved = False
        Me.dgvStatuses.ColumnsVisible = 2
        Me.dgvStatuses.DateColumns = CType(resources.GetObject("dgvStatuses.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.DateFormat = Nothing
        Me.dgvStatuses.DecimalColumns = CType(resources.GetObject("dgvStatuses.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStatuses.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvStatuses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvStatuses.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvStatuses.FrozenColumns = CType(resources.GetObject("dgvStatuses.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.GroupBrowse = False
        Me.dgvStatuses.HiddenColumns = CType(resources.GetObject("dgvStatuses.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.IDColumn = 2
        Me.dgvStatuses.IgnoreSpecialColumns = False
        Me.dgvStatuses.Location = New System.Drawing.Point(0, 0)
        Me.dgvStatuses.MoneyColumns = CType(resources.GetObject("dgvStatuses.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.Name = "dgvStatuses"
        Me.dgvStatuses.Navigator = False
        Me.dgvStatuses.NavigatorNode = Nothing
        Me.dgvStatuses.Notifications = False
        Me.dgvStatuses.PercentColumns = CType(resources.GetObject("dgvStatuses.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.PickerName = Nothing
        Me.dgvStatuses.ReadOnly = True
        Me.dgvStatuses.RowHeadersVisible = False
        Me.dgvStatuses.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvStatuses.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvStatuses.RowTemplate.Height = 19
        Me.dgvStatuses.SaveColumns = True
        Me.dgvStatuses.SelectFirstRow = False
        Me.dgvStatuses.SelectFirstRowValue = -9999
        Me.dgvStatuses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvStatuses.Size = New System.Drawing.Size(160, 244)
        Me.dgvStatuses.StandardTab = True
        Me.dgvStatuses.SubduedColumns = CType(resources.GetObject("dgvStatuses.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.TabIndex = 0
        Me.dgvStatuses.TimeColumns = CType(resources.GetObject("dgvStatuses.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.TimeFormat = Nothing
        Me.dgvStatuses.WeekdayColumns = CType(resources.GetObject("dgvStatuses.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvStates
        '
        Me.dgvStates.AllowUserToAddRows = False
        Me.dgvStates.AllowUserToDeleteRows = False
        Me.dgvStates.AllowUserToOrderColumns = True
        Me.dgvStates.AllowUserToResizeRows = False
        Me.dgvStates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvStates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvStates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvStates.CheckBoxes = True
        Me.dgvStates.ColorColumnWidth = 0!
        Me.dgvStates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvStates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStates.ColumnsSaved = False
        Me.dgvStates.ColumnsVisible = 2
        Me.dgvStates.DateColumns = CType(resources.GetObject("dgvStates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.DateFormat = Nothing
        Me.dgvStates.DecimalColumns = CType(resources.GetObject("dgvStates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStates.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvStates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvStates.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvStates.FrozenColumns = CType(resources.GetObject("dgvStates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.GroupBrowse = False
        Me.dgvStates.HiddenColumns = CType(resources.GetObject("dgvStates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.IDColumn = 2
        Me.dgvStates.IgnoreSpecialColumns = False
        Me.dgvStates.Location = New System.Drawing.Point(0, 0)
        Me.dgvStates.MoneyColumns = CType(resources.GetObject("dgvStates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.Name = "dgvStates"
        Me.dgvStates.Navigator = False
        Me.dgvStates.NavigatorNode = Nothing
        Me.dgvStates.Notifications = False
        Me.dgvStates.PercentColumns = CType(resources.GetObject("dgvStates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.PickerName = Nothing
        Me.dgvStates.ReadOnly = True
        Me.dgvStates.RowHeadersVisible = False
        Me.dgvStates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvStates.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvStates.RowTemplate.Height = 19
        Me.dgvStates.SaveColumns = True
        Me.dgvStates.SelectFirstRow = False
        Me.dgvStates.SelectFirstRowValue = -9999
        Me.dgvStates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvStates.Size = New System.Drawing.Size(160, 244)
        Me.dgvStates.StandardTab = True
        Me.dgvStates.SubduedColumns = CType(resources.GetObject("dgvStates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.TabIndex = 1
        Me.dgvStates.TimeColumns = CType(resources.GetObject("dgvStates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.TimeFormat = Nothing
        Me.dgvStates.WeekdayColumns = CType(resources.GetObject("dgvStates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.btnPrint)
        Me.pnlControls.Controls.Add(Me.btnClose)
        Me.pnlControls.Controls.Add(Me.btnRefresh)
        Me.pnlControls.Controls.Add(Me.btnOpen)
        Me.pnlControls.Controls.Add(Me.btnChangeState)
        Me.pnlControls.Controls.Add(Me.btnUnreviewed)
        Me.pnlControls.Controls.Add(Me.btnReviewed)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlControls.Location = New System.Drawing.Point(783, 72)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(82, 492)
        Me.pnlControls.TabIndex = 3
        '
        'btnPrint
        '
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnPrint.Location = New System.Drawing.Point(4, 133)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 6
        Me.btnPrint.Text = "&Print"
        '
        'btnRefresh
        '
        Me.btnRefresh.AutoEllipsis = True
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnRefresh.Location = New System.Drawing.Point(4, 108)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 4
        Me.btnRefresh.Text = "&Refresh"
        '
        'btnOpen
        '
        Me.btnOpen.AutoEllipsis = True
        Me.btnOpen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnOpen.Location = New System.Drawing.Point(4, 79)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 3
        Me.btnOpen.Text = "&Open"
        '
        'btnChangeState
        '
        Me.btnChangeState.AutoEllipsis = True
        Me.btnChangeState.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnChangeState.Location = New System.Drawing.Point(4, 0)
        Me.btnChangeState.Name = "btnChangeState"
        Me.btnChangeState.Size = New System.Drawing.Size(75, 23)
        Me.btnChangeState.TabIndex = 0
        Me.btnChangeState.Text = "Change &State"
        '
        'btnUnreviewed
        '
        Me.btnUnreviewed.AutoEllipsis = True
        Me.btnUnreviewed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnUnreviewed.Location = New System.Drawing.Point(4, 50)
        Me.btnUnreviewed.Name = "btnUnreviewed"
        Me.btnUnreviewed.Size = New System.Drawing.Size(75, 23)
        Me.btnUnreviewed.TabIndex = 2
        Me.btnUnreviewed.Text = "&Unreviewed"
        '
        'btnReviewed
        '
        Me.btnReviewed.AutoEllipsis = True
        Me.btnReviewed.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnReviewed.Location = New System.Drawing.Point(4, 25)
        Me.btnReviewed.Name = "btnReviewed"
        Me.btnReviewed.Size = New System.Drawing.Size(75, 23)
        Me.btnReviewed.TabIndex = 1
        Me.btnReviewed.Text = "&Reviewed"
        '
        'splResults
        '
        Me.splResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splResults.Location = New System.Drawing.Point(0, 0)
        Me.splResults.Name = "splResults"
        Me.splResults.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splResults.Panel1
        '
        Me.splResults.Panel1.Controls.Add(Me.dgvResults)
        '
        'splResults.Panel2
        '
        Me.splResults.Panel2.Controls.Add(Me.tabDetails)
        Me.splResults.Size = New System.Drawing.Size(619, 492)
        Me.splResults.SplitterDistance = 278
        Me.splResults.TabIndex = 2
        '
        'tabDetails
        '
        Me.tabDetails.Controls.Add(Me.tabItems)
        Me.tabDetails.Controls.Add(Me.tabHistory)
        Me.tabDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDetails.Location = New System.Drawing.Point(0, 0)
        Me.tabDetails.Name = "tabDetails"
        Me.tabDetails.SelectedIndex = 0
        Me.tabDetails.Size = New System.Drawing.Size(619, 210)
        Me.tabDetails.TabIndex = 3
        '
        'tabItems
        '
        Me.tabItems.Controls.Add(Me.splItems)
        Me.tabItems.Location = New System.Drawing.Point(4, 22)
        Me.tabItems.Name = "tabItems"
        Me.tabItems.Padding = New System.Windows.Forms.Padding(3)
        Me.tabItems.Size = New System.Drawing.Size(611, 184)
        Me.tabItems.TabIndex = 0
        Me.tabItems.Text = "Items"
        Me.tabItems.UseVisualStyleBackColor = True
        '
        'splItems
        '
        Me.splItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splItems.Location = New System.Drawing.Point(3, 3)
        Me.splItems.Name = "splItems"
        Me.splItems.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splItems.Panel1
        '
        Me.splItems.Panel1.Controls.Add(Me.dgvItems)
        '
        'splItems.Panel2
        '
        Me.splItems.Panel2.Controls.Add(Me.dgvItemHistory)
        Me.splItems.Panel2.Controls.Add(Me.Label4)
        Me.splItems.Size = New System.Drawing.Size(605, 178)
        Me.splItems.SplitterDistance = 85
        Me.splItems.TabIndex = 3
        '
        'dgvItems
        '
        Me.dgvItems.AllowUserToAddRows = False
        Me.dgvItems.AllowUserToDeleteRows = False
        Me.dgvItems.AllowUserToOrderColumns = True
        Me.dgvItems.AllowUserToResizeRows = False
        Me.dgvItems.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvItems.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvItems.CheckBoxes = False
        Me.dgvItems.ColorColumnWidth = 30.0!
        Me.dgvItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvItems.ColumnsSaved = False
        Me.dgvItems.ColumnsVisible = 3
        Me.dgvItems.DateColumns = CType(resources.GetObject("dgvItems.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DateFormat = Nothing
        Me.dgvItems.DecimalColumns = CType(resources.GetObject("dgvItems.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvItems.FrozenColumns = CType(resources.GetObject("dgvItems.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.GroupBrowse = False
        Me.dgvItems.HiddenColumns = CType(resources.GetObject("dgvItems.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.IDColumn = 3
        Me.dgvItems.IgnoreSpecialColumns = False
        Me.dgvItems.Location = New System.Drawing.Point(0, 0)
        Me.dgvItems.MoneyColumns = CType(resources.GetObject("dgvItems.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.MultiSelect = False
        Me.dgvItems.Name = "dgvItems"
        Me.dgvItems.Navigator = True
        Me.dgvItems.NavigatorNode = Nothing
        Me.dgvItems.Notifications = False
        Me.dgvItems.PercentColumns = CType(resources.GetObject("dgvItems.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.PickerName = Nothing
        Me.dgvItems.ReadOnly = True
        Me.dgvItems.RowHeadersVisible = False
        Me.dgvItems.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvItems.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvItems.RowTemplate.Height = 19
        Me.dgvItems.SaveColumns = True
        Me.dgvItems.SelectFirstRow = False
        Me.dgvItems.SelectFirstRowValue = -9999
        Me.dgvItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvItems.Size = New System.Drawing.Size(605, 85)
        Me.dgvItems.StandardTab = True
        Me.dgvItems.SubduedColumns = CType(resources.GetObject("dgvItems.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TabIndex = 2
        Me.dgvItems.TimeColumns = CType(resources.GetObject("dgvItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TimeFormat = Nothing
        Me.dgvItems.WeekdayColumns = CType(resources.GetObject("dgvItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvItemHistory
        '
        Me.dgvItemHistory.AllowUserToAddRows = False
        Me.dgvItemHistory.AllowUserToDeleteRows = False
        Me.dgvItemHistory.AllowUserToOrderColumns = True
        Me.dgvItemHistory.AllowUserToResizeRows = False
        Me.dgvItemHistory.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvItemHistory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvItemHistory.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvItemHistory.CheckBoxes = False
        Me.dgvItemHistory.ColorColumnWidth = 0!
        Me.dgvItemHistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItemHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvItemHistory.ColumnsSaved = False
        Me.dgvItemHistory.ColumnsVisible = 5
        Me.dgvItemHistory.DateColumns = CType(resources.GetObject("dgvItemHistory.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItemHistory.DateFormat = Nothing
        Me.dgvItemHistory.DecimalColumns = CType(resources.GetObject("dgvItemHistory.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItemHistory.DecimalPlaces = 2
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItemHistory.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvItemHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvItemHistory.FrozenColumns = CType(resources.GetObject("dgvItemHistory.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItemHistory.GroupBrowse = False
        Me.dgvItemHistory.HiddenColumns = CType(resources.GetObject("dgvItemHistory.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItemHistory.IDColumn = 5
        Me.dgvItemHistory.IgnoreSpecialColumns = False
        Me.dgvItemHistory.Location = New System.Drawing.Point(0, 17)
        Me.dgvItemHistory.MoneyColumns = CType(resources.GetObject("dgvItemHistory.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItemHistory.Name = "dgvItemHistory"
        Me.dgvItemHistory.Navigator = False
        Me.dgvItemHistory.NavigatorNode = Nothing
        Me.dgvItemHistory.Notifications = False
        Me.dgvItemHistory.PercentColumns = CType(resources.GetObject("dgvItemHistory.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItemHistory.PickerName = Nothing
        Me.dgvItemHistory.ReadOnly = True
        Me.dgvItemHistory.RowHeadersVisible = False
        Me.dgvItemHistory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvItemHistory.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvItemHistory.RowTemplate.Height = 19
        Me.dgvItemHistory.SaveColumns = True
        Me.dgvItemHistory.SelectFirstRow = False
        Me.dgvItemHistory.SelectFirstRowValue = -9999
        Me.dgvItemHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvItemHistory.Size = New System.Drawing.Size(605, 72)
        Me.dgvItemHistory.StandardTab = True
        Me.dgvItemHistory.SubduedColumns = CType(resources.GetObject("dgvItemHistory.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItemHistory.TabIndex = 4
        Me.dgvItemHistory.TimeColumns = CType(resources.GetObject("dgvItemHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItemHistory.TimeFormat = Nothing
        Me.dgvItemHistory.WeekdayColumns = CType(resources.GetObject("dgvItemHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(605, 17)
        Me.Label4.TabIndex = 85
        Me.Label4.Text = "Item Changes"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabHistory
        '
        Me.tabHistory.Controls.Add(Me.dgvHistory)
        Me.tabHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Padding = New System.Windows.Forms.Padding(3)
        Me.tabHistory.Size = New System.Drawing.Size(611, 184)
        Me.tabHistory.TabIndex = 1
        Me.tabHistory.Text = "Changes"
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
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvHistory.ColumnsSaved = False
        Me.dgvHistory.ColumnsVisible = 6
        Me.dgvHistory.DateColumns = CType(resources.GetObject("dgvHistory.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DateFormat = Nothing
        Me.dgvHistory.DecimalColumns = CType(resources.GetObject("dgvHistory.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DecimalPlaces = 2
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvHistory.FrozenColumns = CType(resources.GetObject("dgvHistory.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.GroupBrowse = False
        Me.dgvHistory.HiddenColumns = CType(resources.GetObject("dgvHistory.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.IDColumn = 6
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
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvHistory.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvHistory.RowTemplate.Height = 19
        Me.dgvHistory.SaveColumns = True
        Me.dgvHistory.SelectFirstRow = False
        Me.dgvHistory.SelectFirstRowValue = -9999
        Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHistory.Size = New System.Drawing.Size(605, 178)
        Me.dgvHistory.StandardTab = True
        Me.dgvHistory.SubduedColumns = CType(resources.GetObject("dgvHistory.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TabIndex = 3
        Me.dgvHistory.TimeColumns = CType(resources.GetObject("dgvHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TimeFormat = Nothing
        Me.dgvHistory.WeekdayColumns = CType(resources.GetObject("dgvHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tmrRefresh
        '
        Me.tmrRefresh.Interval = 60000
        '
        'splBase
        '
        Me.splBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splBase.Location = New System.Drawing.Point(0, 72)
        Me.splBase.Name = "splBase"
        '
        'splBase.Panel1
        '
        Me.splBase.Panel1.Controls.Add(Me.pnlStatuses)
        '
        'splBase.Panel2
        '
        Me.splBase.Panel2.Controls.Add(Me.splResults)
        Me.splBase.Size = New System.Drawing.Size(783, 492)
        Me.splBase.SplitterDistance = 160
        Me.splBase.TabIndex = 5
        '
        'frmManageServices
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(865, 564)
        Me.Controls.Add(Me.splBase)
        Me.Controls.Add(Me.pnlControls)
        Me.Controls.Add(Me.pnlFilter)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "Other/No_Help.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(881, 602)
        Me.Name = "frmManageServices"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Service Order Management"
        CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxReview.ResumeLayout(False)
        CType(Me.gvData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlStatuses.ResumeLayout(False)
        Me.splFilter.Panel1.ResumeLayout(False)
        Me.splFilter.Panel2.ResumeLayout(False)
        Me.splFilter.ResumeLayout(False)
        CType(Me.dgvStatuses, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvStates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.splResults.Panel1.ResumeLayout(False)
        Me.splResults.Panel2.ResumeLayout(False)
        Me.splResults.ResumeLayout(False)
        Me.tabDetails.ResumeLayout(False)
        Me.tabItems.ResumeLayout(False)
        Me.splItems.Panel1.ResumeLayout(False)
        Me.splItems.Panel2.ResumeLayout(False)
        Me.splItems.ResumeLayout(False)
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvItemHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabHistory.ResumeLayout(False)
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splBase.Panel1.ResumeLayout(False)
        Me.splBase.Panel2.ResumeLayout(False)
        Me.splBase.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
    Protected WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents calEndDate As TELLERA.Common.Controls.CalendarDropDown
End Class
