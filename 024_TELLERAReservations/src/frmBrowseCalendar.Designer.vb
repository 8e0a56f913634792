<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowseCalendar
    Inherits frmBrowse

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents calCalendar As TELLERA.Common.BaseObjects.Calendar
    Friend WithEvents pnlCalendar As System.Windows.Forms.Panel
    Friend WithEvents splCalendar As System.Windows.Forms.Splitter
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents cboMonth As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboYear As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents cboYearQuick As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents cboMonthQuick As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents ctxPrintBookings As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuPrintBookingList As System.Windows.Forms.MenuItem
    Friend WithEvents mnuPrintBookingEventCalendar As System.Windows.Forms.MenuItem
    Friend WithEvents cboCategoryAdvanced As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboResourceAdvanced As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblCategoryAdvanced As TELLERA.Common.Controls.Label
    Friend WithEvents lblResourceAdvanced As TELLERA.Common.Controls.Label
    Friend WithEvents pnlResource As System.Windows.Forms.Panel
    Friend WithEvents pnlResourceQuick As System.Windows.Forms.Panel
    Friend WithEvents lblResourceQuick As TELLERA.Common.Controls.Label
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents cboCategoryQuick As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboResourceQuick As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblResourceInventoryQuick As TELLERA.Common.Controls.Label
    Friend WithEvents lblResourceInventory As TELLERA.Common.Controls.Label
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvResultsCalendar As DevExpress.XtraGrid.GridControl
    Friend WithEvents cboResourceBookingStatus As TELLERA.Common.Controls.ComboBox
    Protected WithEvents gvCalendarData As DevExpress.XtraGrid.Views.Grid.GridView

    'Required by the Windows Form Designer

    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBrowseCalendar))
        Me.calCalendar = New TELLERA.Common.BaseObjects.Calendar()
        Me.pnlCalendar = New System.Windows.Forms.Panel()
        Me.dgvResultsCalendar = New DevExpress.XtraGrid.GridControl()
        Me.gvCalendarData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.splCalendar = New System.Windows.Forms.Splitter()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.cboMonth = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboYear = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.cboYearQuick = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.cboMonthQuick = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.ctxPrintBookings = New System.Windows.Forms.ContextMenu()
        Me.mnuPrintBookingList = New System.Windows.Forms.MenuItem()
        Me.mnuPrintBookingEventCalendar = New System.Windows.Forms.MenuItem()
        Me.cboCategoryAdvanced = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboResourceAdvanced = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCategoryAdvanced = New TELLERA.Common.Controls.Label()
        Me.lblResourceAdvanced = New TELLERA.Common.Controls.Label()
        Me.pnlResource = New System.Windows.Forms.Panel()
        Me.lblResourceInventory = New TELLERA.Common.Controls.Label()
        Me.pnlResourceQuick = New System.Windows.Forms.Panel()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.cboResourceBookingStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblResourceInventoryQuick = New TELLERA.Common.Controls.Label()
        Me.lblResourceQuick = New TELLERA.Common.Controls.Label()
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.cboCategoryQuick = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboResourceQuick = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.tabFilter.SuspendLayout()
        Me.tabResults.SuspendLayout()
        Me.tabBrowse.SuspendLayout()
        Me.pnlQuickFilter.SuspendLayout()
        Me.pnlFilter.SuspendLayout()
        Me.pnlQuickReset.SuspendLayout()
        Me.pnlFilterReset.SuspendLayout()
        Me.pnlResultsMenu.SuspendLayout()
        Me.pnlReservationQuickFilter.SuspendLayout()
        Me.pnlMenu.SuspendLayout()
        Me.pnlCalendar.SuspendLayout()
        CType(Me.dgvResultsCalendar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvCalendarData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlResource.SuspendLayout()
        Me.pnlResourceQuick.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnGetData
        '
        Me.btnGetData.Text = "&Open"
        '
        'tabFilter
        '
        Me.tabFilter.Size = New System.Drawing.Size(753, 372)
        '
        'tabFields
        '
        Me.tabFields.Size = New System.Drawing.Size(409, 279)
        '
        'tabResults
        '
        Me.tabResults.Controls.Add(Me.pnlCalendar)
        Me.tabResults.Size = New System.Drawing.Size(753, 372)
        Me.tabResults.Controls.SetChildIndex(Me.pnlCalendar, 0)
        '
        'Label13
        '
        Me.Label13.Visible = False
        '
        'Label14
        '
        Me.Label14.Visible = False
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Visible = False
        '
        'calDateEnd
        '
        Me.calDateEnd.Visible = False
        '
        'calDateStart
        '
        Me.calDateStart.Visible = False
        '
        'Label3
        '
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.Visible = False
        '
        'chkUseSpecificTimesQuick
        '
        Me.chkUseSpecificTimesQuick.Visible = False
        '
        'calDateEndQuick
        '
        Me.calDateEndQuick.Visible = False
        '
        'calDateStartQuick
        '
        Me.calDateStartQuick.Visible = False
        '
        'pnlQuickFilter
        '
        Me.pnlQuickFilter.Controls.Add(Me.pnlResourceQuick)
        Me.pnlQuickFilter.Controls.Add(Me.cboYearQuick)
        Me.pnlQuickFilter.Controls.Add(Me.Label8)
        Me.pnlQuickFilter.Controls.Add(Me.cboMonthQuick)
        Me.pnlQuickFilter.Controls.Add(Me.Label9)
        Me.pnlQuickFilter.Size = New System.Drawing.Size(753, 372)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.Label9, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.cboMonthQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.Label8, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.cboYearQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.txtGroup, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.cboGroup, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.Label14, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.Label13, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.calDateStartQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.btnGroupSearch, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.calDateEndQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlTimesQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.chkUseSpecificTimesQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlQuickReset, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.chkIncludeCancelled, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlReservationQuickFilter, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.lblGroup, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlResourceQuick, 0)
        '
        'pnlFilter
        '
        Me.pnlFilter.Controls.Add(Me.pnlResource)
        Me.pnlFilter.Controls.Add(Me.cboYear)
        Me.pnlFilter.Controls.Add(Me.Label7)
        Me.pnlFilter.Controls.Add(Me.cboMonth)
        Me.pnlFilter.Controls.Add(Me.Label5)
        Me.pnlFilter.Size = New System.Drawing.Size(753, 372)
        Me.pnlFilter.Controls.SetChildIndex(Me.Label5, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.cboMonth, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.Label7, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.cboYear, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.pnlResource, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.Label2, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.Label3, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.calDateStart, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.calDateEnd, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.pnlTimes, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.btnRemove, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.chkUseSpecificTimes, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.btnAdd, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.btnRemoveAll, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.tabFields, 0)
        Me.pnlFilter.Controls.SetChildIndex(Me.pnlFilterReset, 0)
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        '
        'pnlReservationQuickFilter
        '
        Me.pnlReservationQuickFilter.Size = New System.Drawing.Size(745, 225)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'calCalendar
        '
        Me.calCalendar.AllowBuildingClosedSelection = True
        Me.calCalendar.CalendarDayTextLabelColor = System.Drawing.Color.OrangeRed
        Me.calCalendar.CheckBookingLockDate = False
        Me.calCalendar.Cursor = System.Windows.Forms.Cursors.Default
        Me.calCalendar.Dock = System.Windows.Forms.DockStyle.Top
        Me.calCalendar.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.calCalendar.Location = New System.Drawing.Point(0, 0)
        Me.calCalendar.LockDateSelectors = False
        Me.calCalendar.LockHeaderSelectors = False
        Me.calCalendar.Name = "calCalendar"
        Me.calCalendar.OverrideInitialSetup = False
        Me.calCalendar.SelectSingleDay = False
        Me.calCalendar.Size = New System.Drawing.Size(745, 228)
        Me.calCalendar.TabIndex = 4
        '
        'pnlCalendar
        '
        Me.pnlCalendar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCalendar.Controls.Add(Me.dgvResultsCalendar)
        Me.pnlCalendar.Controls.Add(Me.splCalendar)
        Me.pnlCalendar.Controls.Add(Me.calCalendar)
        Me.pnlCalendar.Location = New System.Drawing.Point(4, 4)
        Me.pnlCalendar.Name = "pnlCalendar"
        Me.pnlCalendar.Size = New System.Drawing.Size(745, 360)
        Me.pnlCalendar.TabIndex = 5
        '
        'dgvResultsCalendar
        '
        Me.dgvResultsCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResultsCalendar.Location = New System.Drawing.Point(0, 232)
        Me.dgvResultsCalendar.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dgvResultsCalendar.MainView = Me.gvCalendarData
        Me.dgvResultsCalendar.Name = "dgvResultsCalendar"
        Me.dgvResultsCalendar.Size = New System.Drawing.Size(745, 128)
        Me.dgvResultsCalendar.TabIndex = 9
        Me.dgvResultsCalendar.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvCalendarData})
        '
        'gvCalendarData
        '
        Me.gvCalendarData.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.gvCalendarData.GridControl = Me.dgvResultsCalendar
        Me.gvCalendarData.Name = "gvCalendarData"
        Me.gvCalendarData.OptionsBehavior.Editable = False
        Me.gvCalendarData.OptionsCustomization.AllowQuickHideColumns = False
        Me.gvCalendarData.OptionsMenu.ShowGroupSummaryEditorItem = True
        Me.gvCalendarData.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.gvCalendarData.OptionsView.ColumnAutoWidth = False
        Me.gvCalendarData.OptionsView.ShowFooter = True
        Me.gvCalendarData.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvCalendarData.OptionsView.ShowIndicator = False
        Me.gvCalendarData.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
        '
        'splCalendar
        '
        Me.splCalendar.BackColor = System.Drawing.SystemColors.ControlDark
        Me.splCalendar.Dock = System.Windows.Forms.DockStyle.Top
        Me.splCalendar.Location = New System.Drawing.Point(0, 228)
        Me.splCalendar.MinSize = 228
        Me.splCalendar.Name = "splCalendar"
        Me.splCalendar.Size = New System.Drawing.Size(745, 4)
        Me.splCalendar.TabIndex = 7
        Me.splCalendar.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "Month:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonth
        '
        Me.cboMonth.DisplayMember = "Description"
        Me.cboMonth.InitialValueIsNothing = False
        Me.cboMonth.Location = New System.Drawing.Point(120, 8)
        Me.cboMonth.Name = "cboMonth"
        Me.cboMonth.PreventDropDown = False
        Me.cboMonth.SelectNothingFlag = False
        Me.cboMonth.Size = New System.Drawing.Size(144, 21)
        Me.cboMonth.TabIndex = 0
        Me.cboMonth.ValueMember = "ID"
        '
        'cboYear
        '
        Me.cboYear.DisplayMember = "Description"
        Me.cboYear.InitialValueIsNothing = False
        Me.cboYear.Location = New System.Drawing.Point(120, 32)
        Me.cboYear.Name = "cboYear"
        Me.cboYear.PreventDropDown = False
        Me.cboYear.SelectNothingFlag = False
        Me.cboYear.Size = New System.Drawing.Size(84, 21)
        Me.cboYear.TabIndex = 1
        Me.cboYear.ValueMember = "ID"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(8, 32)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(100, 20)
        Me.Label7.TabIndex = 81
        Me.Label7.Text = "Year:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboYearQuick
        '
        Me.cboYearQuick.DisplayMember = "Description"
        Me.cboYearQuick.InitialValueIsNothing = False
        Me.cboYearQuick.Location = New System.Drawing.Point(148, 32)
        Me.cboYearQuick.Name = "cboYearQuick"
        Me.cboYearQuick.PreventDropDown = False
        Me.cboYearQuick.SelectNothingFlag = False
        Me.cboYearQuick.Size = New System.Drawing.Size(84, 21)
        Me.cboYearQuick.TabIndex = 1
        Me.cboYearQuick.ValueMember = "ID"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(8, 32)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(100, 20)
        Me.Label8.TabIndex = 85
        Me.Label8.Text = "Year:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMonthQuick
        '
        Me.cboMonthQuick.DisplayMember = "Description"
        Me.cboMonthQuick.InitialValueIsNothing = False
        Me.cboMonthQuick.Location = New System.Drawing.Point(148, 8)
        Me.cboMonthQuick.Name = "cboMonthQuick"
        Me.cboMonthQuick.PreventDropDown = False
        Me.cboMonthQuick.SelectNothingFlag = False
        Me.cboMonthQuick.Size = New System.Drawing.Size(144, 21)
        Me.cboMonthQuick.TabIndex = 0
        Me.cboMonthQuick.ValueMember = "ID"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(8, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(100, 20)
        Me.Label9.TabIndex = 84
        Me.Label9.Text = "Month:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctxPrintBookings
        '
        Me.ctxPrintBookings.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintBookingList, Me.mnuPrintBookingEventCalendar})
        '
        'mnuPrintBookingList
        '
        Me.mnuPrintBookingList.Index = 0
        Me.mnuPrintBookingList.Text = "List"
        '
        'mnuPrintBookingEventCalendar
        '
        Me.mnuPrintBookingEventCalendar.Index = 1
        Me.mnuPrintBookingEventCalendar.Text = "Event Calendar"
        '
        'cboCategoryAdvanced
        '
        Me.cboCategoryAdvanced.DisplayMember = "Description"
        Me.cboCategoryAdvanced.InitialValueIsNothing = True
        Me.cboCategoryAdvanced.Location = New System.Drawing.Point(104, 0)
        Me.cboCategoryAdvanced.Name = "cboCategoryAdvanced"
        Me.cboCategoryAdvanced.PreventDropDown = False
        Me.cboCategoryAdvanced.SelectNothingFlag = True
        Me.cboCategoryAdvanced.Size = New System.Drawing.Size(204, 21)
        Me.cboCategoryAdvanced.TabIndex = 82
        Me.cboCategoryAdvanced.ValueMember = "ID"
        '
        'cboResourceAdvanced
        '
        Me.cboResourceAdvanced.DisplayMember = "Description"
        Me.cboResourceAdvanced.Enabled = False
        Me.cboResourceAdvanced.InitialValueIsNothing = True
        Me.cboResourceAdvanced.Location = New System.Drawing.Point(104, 24)
        Me.cboResourceAdvanced.Name = "cboResourceAdvanced"
        Me.cboResourceAdvanced.PreventDropDown = False
        Me.cboResourceAdvanced.SelectNothingFlag = True
        Me.cboResourceAdvanced.Size = New System.Drawing.Size(204, 21)
        Me.cboResourceAdvanced.TabIndex = 83
        Me.cboResourceAdvanced.ValueMember = "ID"
        '
        'lblCategoryAdvanced
        '
        Me.lblCategoryAdvanced.AutoEllipsis = True
        Me.lblCategoryAdvanced.HighlightBorder = False
        Me.lblCategoryAdvanced.Location = New System.Drawing.Point(0, 0)
        Me.lblCategoryAdvanced.Name = "lblCategoryAdvanced"
        Me.lblCategoryAdvanced.Size = New System.Drawing.Size(100, 20)
        Me.lblCategoryAdvanced.TabIndex = 84
        Me.lblCategoryAdvanced.Text = "Category:"
        Me.lblCategoryAdvanced.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblResourceAdvanced
        '
        Me.lblResourceAdvanced.AutoEllipsis = True
        Me.lblResourceAdvanced.Enabled = False
        Me.lblResourceAdvanced.HighlightBorder = False
        Me.lblResourceAdvanced.Location = New System.Drawing.Point(0, 24)
        Me.lblResourceAdvanced.Name = "lblResourceAdvanced"
        Me.lblResourceAdvanced.Size = New System.Drawing.Size(100, 20)
        Me.lblResourceAdvanced.TabIndex = 85
        Me.lblResourceAdvanced.Text = "Resource:"
        Me.lblResourceAdvanced.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlResource
        '
        Me.pnlResource.Controls.Add(Me.lblResourceInventory)
        Me.pnlResource.Controls.Add(Me.lblResourceAdvanced)
        Me.pnlResource.Controls.Add(Me.lblCategoryAdvanced)
        Me.pnlResource.Controls.Add(Me.cboCategoryAdvanced)
        Me.pnlResource.Controls.Add(Me.cboResourceAdvanced)
        Me.pnlResource.Location = New System.Drawing.Point(272, 8)
        Me.pnlResource.Name = "pnlResource"
        Me.pnlResource.Size = New System.Drawing.Size(312, 72)
        Me.pnlResource.TabIndex = 86
        Me.pnlResource.Visible = False
        '
        'lblResourceInventory
        '
        Me.lblResourceInventory.AutoEllipsis = True
        Me.lblResourceInventory.AutoSize = True
        Me.lblResourceInventory.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblResourceInventory.HighlightBorder = False
        Me.lblResourceInventory.Location = New System.Drawing.Point(104, 48)
        Me.lblResourceInventory.Name = "lblResourceInventory"
        Me.lblResourceInventory.Size = New System.Drawing.Size(63, 13)
        Me.lblResourceInventory.TabIndex = 87
        Me.lblResourceInventory.Text = "Inventory: 1"
        Me.lblResourceInventory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblResourceInventory.Visible = False
        '
        'pnlResourceQuick
        '
        Me.pnlResourceQuick.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlResourceQuick.Controls.Add(Me.Label10)
        Me.pnlResourceQuick.Controls.Add(Me.cboResourceBookingStatus)
        Me.pnlResourceQuick.Controls.Add(Me.lblResourceInventoryQuick)
        Me.pnlResourceQuick.Controls.Add(Me.lblResourceQuick)
        Me.pnlResourceQuick.Controls.Add(Me.Label15)
        Me.pnlResourceQuick.Controls.Add(Me.cboCategoryQuick)
        Me.pnlResourceQuick.Controls.Add(Me.cboResourceQuick)
        Me.pnlResourceQuick.Location = New System.Drawing.Point(8, 112)
        Me.pnlResourceQuick.Name = "pnlResourceQuick"
        Me.pnlResourceQuick.Size = New System.Drawing.Size(741, 254)
        Me.pnlResourceQuick.TabIndex = 6
        Me.pnlResourceQuick.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(0, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 23)
        Me.Label10.TabIndex = 88
        Me.Label10.Text = "Status:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboResourceBookingStatus
        '
        Me.cboResourceBookingStatus.DisplayMember = "Description"
        Me.cboResourceBookingStatus.InitialValueIsNothing = False
        Me.cboResourceBookingStatus.Location = New System.Drawing.Point(140, 56)
        Me.cboResourceBookingStatus.Name = "cboResourceBookingStatus"
        Me.cboResourceBookingStatus.PreventDropDown = False
        Me.cboResourceBookingStatus.SelectNothingFlag = False
        Me.cboResourceBookingStatus.Size = New System.Drawing.Size(204, 21)
        Me.cboResourceBookingStatus.TabIndex = 2
        Me.cboResourceBookingStatus.ValueMember = "ID"
        '
        'lblResourceInventoryQuick
        '
        Me.lblResourceInventoryQuick.AutoEllipsis = True
        Me.lblResourceInventoryQuick.AutoSize = True
        Me.lblResourceInventoryQuick.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblResourceInventoryQuick.HighlightBorder = False
        Me.lblResourceInventoryQuick.Location = New System.Drawing.Point(348, 32)
        Me.lblResourceInventoryQuick.Name = "lblResourceInventoryQuick"
        Me.lblResourceInventoryQuick.Size = New System.Drawing.Size(63, 13)
        Me.lblResourceInventoryQuick.TabIndex = 86
        Me.lblResourceInventoryQuick.Text = "Inventory: 1"
        Me.lblResourceInventoryQuick.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblResourceInventoryQuick.Visible = False
        '
        'lblResourceQuick
        '
        Me.lblResourceQuick.AutoEllipsis = True
        Me.lblResourceQuick.Enabled = False
        Me.lblResourceQuick.HighlightBorder = False
        Me.lblResourceQuick.Location = New System.Drawing.Point(0, 28)
        Me.lblResourceQuick.Name = "lblResourceQuick"
        Me.lblResourceQuick.Size = New System.Drawing.Size(136, 23)
        Me.lblResourceQuick.TabIndex = 85
        Me.lblResourceQuick.Text = "Resource:"
        Me.lblResourceQuick.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(136, 23)
        Me.Label15.TabIndex = 84
        Me.Label15.Text = "Category:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCategoryQuick
        '
        Me.cboCategoryQuick.DisplayMember = "Description"
        Me.cboCategoryQuick.InitialValueIsNothing = True
        Me.cboCategoryQuick.Location = New System.Drawing.Point(140, 0)
        Me.cboCategoryQuick.Name = "cboCategoryQuick"
        Me.cboCategoryQuick.PreventDropDown = False
        Me.cboCategoryQuick.SelectNothingFlag = True
        Me.cboCategoryQuick.Size = New System.Drawing.Size(204, 21)
        Me.cboCategoryQuick.TabIndex = 0
        Me.cboCategoryQuick.ValueMember = "ID"
        '
        'cboResourceQuick
        '
        Me.cboResourceQuick.DisplayMember = "Description"
        Me.cboResourceQuick.Enabled = False
        Me.cboResourceQuick.InitialValueIsNothing = True
        Me.cboResourceQuick.Location = New System.Drawing.Point(140, 28)
        Me.cboResourceQuick.Name = "cboResourceQuick"
        Me.cboResourceQuick.PreventDropDown = False
        Me.cboResourceQuick.SelectNothingFlag = True
        Me.cboResourceQuick.Size = New System.Drawing.Size(204, 21)
        Me.cboResourceQuick.TabIndex = 1
        Me.cboResourceQuick.ValueMember = "ID"
        '
        'frmBrowseCalendar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(769, 454)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmBrowseCalendar"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Calendar"
        Me.tabFilter.ResumeLayout(False)
        Me.tabResults.ResumeLayout(False)
        Me.tabBrowse.ResumeLayout(False)
        Me.pnlQuickFilter.ResumeLayout(False)
        Me.pnlQuickFilter.PerformLayout()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlQuickReset.ResumeLayout(False)
        Me.pnlFilterReset.ResumeLayout(False)
        Me.pnlResultsMenu.ResumeLayout(False)
        Me.pnlReservationQuickFilter.ResumeLayout(False)
        Me.pnlReservationQuickFilter.PerformLayout()
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlCalendar.ResumeLayout(False)
        CType(Me.dgvResultsCalendar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvCalendarData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlResource.ResumeLayout(False)
        Me.pnlResource.PerformLayout()
        Me.pnlResourceQuick.ResumeLayout(False)
        Me.pnlResourceQuick.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
