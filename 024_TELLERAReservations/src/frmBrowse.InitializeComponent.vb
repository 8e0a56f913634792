Imports TELLERA.Common.Controls

Partial Class frmBrowse
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBrowse))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lblBrowseFor = New TELLERA.Common.Controls.Label()
        Me.btnGetData = New TELLERA.Common.Controls.Button()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.mcbBrowse = New TELLERA.Common.Controls.MenuComboBox()
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem()
        Me.ctxOptions = New System.Windows.Forms.ContextMenu()
        Me.mnuOptionsDateTime = New System.Windows.Forms.MenuItem()
        Me.mnuBookingStarts = New System.Windows.Forms.MenuItem()
        Me.mnuBookingStartsOrEnds = New System.Windows.Forms.MenuItem()
        Me.mnuNumber = New System.Windows.Forms.MenuItem()
        Me.mnu100 = New System.Windows.Forms.MenuItem()
        Me.mnu250 = New System.Windows.Forms.MenuItem()
        Me.mnu500 = New System.Windows.Forms.MenuItem()
        Me.mnu1000 = New System.Windows.Forms.MenuItem()
        Me.mnuUnlimited = New System.Windows.Forms.MenuItem()
        Me.mnuAllRecordsWarning = New System.Windows.Forms.MenuItem()
        Me.mnuCalendarAutoGetData = New System.Windows.Forms.MenuItem()
        Me.mnuFilterBySpecificRoom = New System.Windows.Forms.MenuItem()
        Me.mnuIncludeComboRoomComponents = New System.Windows.Forms.MenuItem()
        Me.mnuShowServiceOrderItems = New System.Windows.Forms.MenuItem()
        Me.mnuChangeCalendarDayCountColor = New System.Windows.Forms.MenuItem()
        Me.lblMenuLine = New TELLERA.Common.Controls.Label()
        Me.tabResults = New System.Windows.Forms.TabPage()
        Me.splResults = New System.Windows.Forms.SplitContainer()
        Me.dgvResults = New DevExpress.XtraGrid.GridControl()
        Me.gvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.dgvItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnFilter = New TELLERA.Common.Controls.Button()
        Me.btnEdit = New TELLERA.Common.Controls.Button()
        Me.tabBrowse = New System.Windows.Forms.TabControl()
        Me.tabFilter = New System.Windows.Forms.TabPage()
        Me.pnlFilter = New System.Windows.Forms.Panel()
        Me.pnlFilterReset = New System.Windows.Forms.Panel()
        Me.btnFilterReset = New TELLERA.Common.Controls.Button()
        Me.btnQuickFilter = New TELLERA.Common.Controls.Button()
        Me.tabFields = New System.Windows.Forms.TabControl()
        Me.tabAllFields = New System.Windows.Forms.TabPage()
        Me.txtFieldSearch = New System.Windows.Forms.TextBox()
        Me.lblFieldSearch = New TELLERA.Common.Controls.Label()
        Me.btnAddToFavorites = New TELLERA.Common.Controls.Button()
        Me.dgvFields = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabFavorites = New System.Windows.Forms.TabPage()
        Me.btnRemoveFavorite = New TELLERA.Common.Controls.Button()
        Me.dgvFavorites = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabSavedFilters = New System.Windows.Forms.TabPage()
        Me.btnRemoveSavedFilter = New TELLERA.Common.Controls.Button()
        Me.dgvSavedFilters = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button()
        Me.btnAdd = New TELLERA.Common.Controls.Button()
        Me.chkUseSpecificTimes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnRemove = New TELLERA.Common.Controls.Button()
        Me.dgvFilter = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.ctxFilterEdit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FilterEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlTimes = New System.Windows.Forms.Panel()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.timEndingTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.timStartingTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.calDateEnd = New TELLERA.Common.Controls.CalendarDropDown()
        Me.calDateStart = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.pnlQuickFilter = New System.Windows.Forms.Panel()
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.pnlReservationQuickFilter = New System.Windows.Forms.Panel()
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.cboBookingStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCategory = New TELLERA.Common.Controls.Label()
        Me.lblBookingStatus = New TELLERA.Common.Controls.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.Label16 = New TELLERA.Common.Controls.Label()
        Me.cboResource = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtEventName = New System.Windows.Forms.TextBox()
        Me.lblResource = New TELLERA.Common.Controls.Label()
        Me.cboRoom = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoom = New TELLERA.Common.Controls.Label()
        Me.lblFirstContact = New TELLERA.Common.Controls.Label()
        Me.chkIncludeCancelled = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlQuickReset = New System.Windows.Forms.Panel()
        Me.btnQuickFilterReset = New TELLERA.Common.Controls.Button()
        Me.btnAdvancedFilter = New TELLERA.Common.Controls.Button()
        Me.chkUseSpecificTimesQuick = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlTimesQuick = New System.Windows.Forms.Panel()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.timEndingTimeQuick = New TELLERA.Common.Controls.TimeDropDown()
        Me.timStartingTimeQuick = New TELLERA.Common.Controls.TimeDropDown()
        Me.calDateEndQuick = New TELLERA.Common.Controls.CalendarDropDown()
        Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.calDateStartQuick = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.cboGroup = New TELLERA.Common.Controls.AutoCompleteComboBox(Me.components)
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.mnuRefresh = New TELLERA.Common.Controls.MenuItem()
        Me.ctxPrint = New System.Windows.Forms.ContextMenu()
        Me.mnuPrintServiceOrderList = New System.Windows.Forms.MenuItem()
        Me.mnuPrintServiceOrders = New System.Windows.Forms.MenuItem()
        Me.ctxOutlook = New System.Windows.Forms.ContextMenu()
        Me.mnuAddAppointment = New System.Windows.Forms.MenuItem()
        Me.mnuSendInvitation = New System.Windows.Forms.MenuItem()
        Me.pnlResultsMenu = New System.Windows.Forms.Panel()
        Me.mnuChangeState = New TELLERA.Common.Controls.MenuItem()
        Me.mnuReview = New TELLERA.Common.Controls.MenuItem()
        Me.mnuOutlook = New TELLERA.Common.Controls.MenuItem()
        Me.Button1 = New TELLERA.Common.Controls.Button()
        Me.Button2 = New TELLERA.Common.Controls.Button()
        Me.Button5 = New TELLERA.Common.Controls.Button()
        Me.Button6 = New TELLERA.Common.Controls.Button()
        Me.Button7 = New TELLERA.Common.Controls.Button()
        Me.mnuEmail = New TELLERA.Common.Controls.MenuItem()
        Me.Button3 = New TELLERA.Common.Controls.Button()
        Me.Button4 = New TELLERA.Common.Controls.Button()
        Me.Button8 = New TELLERA.Common.Controls.Button()
        Me.Button9 = New TELLERA.Common.Controls.Button()
        Me.mnuExport = New TELLERA.Common.Controls.MenuItem()
        Me.Button10 = New TELLERA.Common.Controls.Button()
        Me.Button11 = New TELLERA.Common.Controls.Button()
        Me.Button12 = New TELLERA.Common.Controls.Button()
        Me.mnuPrint = New TELLERA.Common.Controls.MenuItem()
        Me.Button13 = New TELLERA.Common.Controls.Button()
        Me.Button14 = New TELLERA.Common.Controls.Button()
        Me.Button15 = New TELLERA.Common.Controls.Button()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.ctxReview = New System.Windows.Forms.ContextMenu()
        Me.mnuSOMarkAsReviewed = New System.Windows.Forms.MenuItem()
        Me.mnuSOMarkAsUnreviewed = New System.Windows.Forms.MenuItem()
        Me.ctxServiceOrderReview = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MarkAsReviewedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarkAsUnreviewedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeStateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.dlgColor = New System.Windows.Forms.ColorDialog()
        Me.tabResults.SuspendLayout()
        Me.splResults.Panel1.SuspendLayout()
        Me.splResults.Panel2.SuspendLayout()
        Me.splResults.SuspendLayout()
        CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBrowse.SuspendLayout()
        Me.tabFilter.SuspendLayout()
        Me.pnlFilter.SuspendLayout()
        Me.pnlFilterReset.SuspendLayout()
        Me.tabFields.SuspendLayout()
        Me.tabAllFields.SuspendLayout()
        CType(Me.dgvFields, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFavorites.SuspendLayout()
        CType(Me.dgvFavorites, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSavedFilters.SuspendLayout()
        CType(Me.dgvSavedFilters, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxFilterEdit.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
        Me.pnlQuickFilter.SuspendLayout()
        Me.pnlReservationQuickFilter.SuspendLayout()
        Me.pnlQuickReset.SuspendLayout()
        Me.pnlTimesQuick.SuspendLayout()
        Me.pnlResultsMenu.SuspendLayout()
        Me.mnuOutlook.SuspendLayout()
        Me.mnuEmail.SuspendLayout()
        Me.mnuExport.SuspendLayout()
        Me.mnuPrint.SuspendLayout()
        Me.pnlMenu.SuspendLayout()
        Me.ctxServiceOrderReview.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_He" & _
            "l"
        '
        'lblBrowseFor
        '
        Me.lblBrowseFor.AutoEllipsis = True
        Me.lblBrowseFor.HighlightBorder = False
        Me.lblBrowseFor.Location = New System.Drawing.Point(3, 2)
        Me.lblBrowseFor.Name = "lblBrowseFor"
        Me.lblBrowseFor.Size = New System.Drawing.Size(68, 20)
        Me.lblBrowseFor.TabIndex = 0
        Me.lblBrowseFor.Text = "Browse For:"
        Me.lblBrowseFor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnGetData
        '
        Me.btnGetData.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnGetData.AutoEllipsis = True
        Me.btnGetData.Location = New System.Drawing.Point(689, 428)
        Me.btnGetData.Name = "btnGetData"
        Me.btnGetData.Size = New System.Drawing.Size(75, 23)
        Me.btnGetData.TabIndex = 2
        Me.btnGetData.Text = "&Get Data"
        '
        'btnClose
        '
        Me.btnClose.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(4, 428)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "&Close"
        '
        'mcbBrowse
        '
        Me.mcbBrowse.BuildingComboBox = False
        Me.mcbBrowse.BuildingViewType = CType(0, TELLERA.Common.Constants.BuildingViewType)
        Me.mcbBrowse.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbBrowse.DataSource = Nothing
        Me.mcbBrowse.DisplayMember = ""
        Me.mcbBrowse.DroppedDown = False
        Me.mcbBrowse.LabelText = ""
        Me.mcbBrowse.Location = New System.Drawing.Point(71, 2)
        Me.mcbBrowse.Name = "mcbBrowse"
        Me.mcbBrowse.SelectedBuildings = CType(resources.GetObject("mcbBrowse.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbBrowse.SelectedIndex = -1
        Me.mcbBrowse.SelectedItem = Nothing
        Me.mcbBrowse.SelectedValue = -9999
        Me.mcbBrowse.Size = New System.Drawing.Size(150, 20)
        Me.mcbBrowse.TabIndex = 2
        Me.mcbBrowse.ValueMember = ""
        '
        'mnuOptions
        '
        Me.mnuOptions.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.mnuOptions.ContextMenu = Me.ctxOptions
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(718, 2)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOptions.MenuText = "Op&tions"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.Size = New System.Drawing.Size(50, 20)
        Me.mnuOptions.TabIndex = 3
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctxOptions
        '
        Me.ctxOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptionsDateTime, Me.mnuNumber, Me.mnuAllRecordsWarning, Me.mnuCalendarAutoGetData, Me.mnuFilterBySpecificRoom, Me.mnuShowServiceOrderItems, Me.mnuChangeCalendarDayCountColor})
        '
        'mnuOptionsDateTime
        '
        Me.mnuOptionsDateTime.Index = 0
        Me.mnuOptionsDateTime.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBookingStarts, Me.mnuBookingStartsOrEnds})
        Me.mnuOptionsDateTime.Text = "Date/Time Filter"
        '
        'mnuBookingStarts
        '
        Me.mnuBookingStarts.Checked = True
        Me.mnuBookingStarts.Index = 0
        Me.mnuBookingStarts.RadioCheck = True
        Me.mnuBookingStarts.Text = "Booking Starts Within Date Range"
        '
        'mnuBookingStartsOrEnds
        '
        Me.mnuBookingStartsOrEnds.Index = 1
        Me.mnuBookingStartsOrEnds.RadioCheck = True
        Me.mnuBookingStartsOrEnds.Text = "Booking Starts Or Ends Within Date Range"
        '
        'mnuNumber
        '
        Me.mnuNumber.Index = 1
        Me.mnuNumber.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu100, Me.mnu250, Me.mnu500, Me.mnu1000, Me.mnuUnlimited})
        Me.mnuNumber.Text = "Number Of Records To Return"
        '
        'mnu100
        '
        Me.mnu100.Checked = True
        Me.mnu100.Index = 0
        Me.mnu100.RadioCheck = True
        Me.mnu100.Text = "100"
        '
        'mnu250
        '
        Me.mnu250.Index = 1
        Me.mnu250.RadioCheck = True
        Me.mnu250.Text = "250"
        '
        'mnu500
        '
        Me.mnu500.Index = 2
        Me.mnu500.RadioCheck = True
        Me.mnu500.Text = "500"
        '
        'mnu1000
        '
        Me.mnu1000.Index = 3
        Me.mnu1000.RadioCheck = True
        Me.mnu1000.Text = "1000"
        '
        'mnuUnlimited
        '
        Me.mnuUnlimited.Index = 4
        Me.mnuUnlimited.RadioCheck = True
        Me.mnuUnlimited.Text = "Unlimited"
        '
        'mnuAllRecordsWarning
        '
        Me.mnuAllRecordsWarning.Checked = True
        Me.mnuAllRecordsWarning.Index = 2
        Me.mnuAllRecordsWarning.Text = "Display Warning When Retrieving All Records"
        Me.mnuAllRecordsWarning.Visible = False
        '
        'mnuCalendarAutoGetData
        '
        Me.mnuCalendarAutoGetData.Index = 3
        Me.mnuCalendarAutoGetData.Text = "Get Data When Calendar Opens"
        Me.mnuCalendarAutoGetData.Visible = False
        '
        'mnuFilterBySpecificRoom
        '
        Me.mnuFilterBySpecificRoom.Index = 4
        Me.mnuFilterBySpecificRoom.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuIncludeComboRoomComponents})
        Me.mnuFilterBySpecificRoom.Text = "When Filtering By Specific Room"
        '
        'mnuIncludeComboRoomComponents
        '
        Me.mnuIncludeComboRoomComponents.Index = 0
        Me.mnuIncludeComboRoomComponents.Text = "Include Related Combo Rooms"
        '
        'mnuShowServiceOrderItems
        '
        Me.mnuShowServiceOrderItems.Index = 5
        Me.mnuShowServiceOrderItems.Text = "Show Service Order Items"
        '
        'mnuChangeCalendarDayCountColor
        '
        Me.mnuChangeCalendarDayCountColor.Index = 6
        Me.mnuChangeCalendarDayCountColor.Text = "Change Calendar Day Count Color..."
        '
        'lblMenuLine
        '
        Me.lblMenuLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMenuLine.AutoEllipsis = True
        Me.lblMenuLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMenuLine.HighlightBorder = False
        Me.lblMenuLine.Location = New System.Drawing.Point(3, 22)
        Me.lblMenuLine.Name = "lblMenuLine"
        Me.lblMenuLine.Size = New System.Drawing.Size(765, 2)
        Me.lblMenuLine.TabIndex = 0
        Me.lblMenuLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabResults
        '
        Me.tabResults.Controls.Add(Me.splResults)
        Me.tabResults.Location = New System.Drawing.Point(4, 22)
        Me.tabResults.Name = "tabResults"
        Me.tabResults.Size = New System.Drawing.Size(753, 367)
        Me.tabResults.TabIndex = 2
        Me.tabResults.Text = "Results"
        '
        'splResults
        '
        Me.splResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.splResults.Location = New System.Drawing.Point(4, 4)
        Me.splResults.Name = "splResults"
        Me.splResults.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splResults.Panel1
        '
        Me.splResults.Panel1.Controls.Add(Me.dgvResults)
        '
        'splResults.Panel2
        '
        Me.splResults.Panel2.Controls.Add(Me.dgvItems)
        Me.splResults.Panel2Collapsed = True
        Me.splResults.Size = New System.Drawing.Size(745, 361)
        Me.splResults.SplitterDistance = 216
        Me.splResults.TabIndex = 1
        '
        'dgvResults
        '
        Me.dgvResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResults.Location = New System.Drawing.Point(0, 0)
        Me.dgvResults.LookAndFeel.UseDefaultLookAndFeel = False
        Me.dgvResults.MainView = Me.gvData
        Me.dgvResults.Name = "dgvResults"
        Me.dgvResults.Size = New System.Drawing.Size(745, 361)
        Me.dgvResults.TabIndex = 0
        Me.dgvResults.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.gvData})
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
        Me.gvData.OptionsView.ColumnAutoWidth = False
        Me.gvData.OptionsView.ShowFooter = True
        Me.gvData.OptionsView.ShowHorizontalLines = DevExpress.Utils.DefaultBoolean.[False]
        Me.gvData.OptionsView.ShowIndicator = False
        Me.gvData.OptionsView.ShowVerticalLines = DevExpress.Utils.DefaultBoolean.[False]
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
        Me.dgvItems.ColorColumnWidth = CType(30.0!, Single)
        Me.dgvItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvItems.ColumnsSaved = False
        Me.dgvItems.ColumnsVisible = 3
        Me.dgvItems.DateColumns = CType(resources.GetObject("dgvItems.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DateFormat = Nothing
        Me.dgvItems.DecimalColumns = CType(resources.GetObject("dgvItems.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DecimalPlaces = 2
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.DefaultCellStyle = DataGridViewCellStyle1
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
        Me.dgvItems.Size = New System.Drawing.Size(150, 46)
        Me.dgvItems.StandardTab = True
        Me.dgvItems.SubduedColumns = CType(resources.GetObject("dgvItems.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TabIndex = 1
        Me.dgvItems.TimeColumns = CType(resources.GetObject("dgvItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TimeFormat = Nothing
        Me.dgvItems.WeekdayColumns = CType(resources.GetObject("dgvItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnFilter
        '
        Me.btnFilter.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnFilter.AutoEllipsis = True
        Me.btnFilter.Location = New System.Drawing.Point(609, 428)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(75, 23)
        Me.btnFilter.TabIndex = 3
        Me.btnFilter.Text = "&Filter"
        Me.btnFilter.Visible = False
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(193, 429)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "&Edit"
        Me.btnEdit.Visible = False
        '
        'tabBrowse
        '
        Me.tabBrowse.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabBrowse.Controls.Add(Me.tabFilter)
        Me.tabBrowse.Controls.Add(Me.tabResults)
        Me.tabBrowse.ItemSize = New System.Drawing.Size(110, 18)
        Me.tabBrowse.Location = New System.Drawing.Point(4, 28)
        Me.tabBrowse.Name = "tabBrowse"
        Me.tabBrowse.SelectedIndex = 0
        Me.tabBrowse.Size = New System.Drawing.Size(761, 393)
        Me.tabBrowse.TabIndex = 0
        '
        'tabFilter
        '
        Me.tabFilter.Controls.Add(Me.pnlFilter)
        Me.tabFilter.Controls.Add(Me.pnlQuickFilter)
        Me.tabFilter.Location = New System.Drawing.Point(4, 22)
        Me.tabFilter.Name = "tabFilter"
        Me.tabFilter.Size = New System.Drawing.Size(753, 367)
        Me.tabFilter.TabIndex = 3
        Me.tabFilter.Text = "Filter"
        '
        'pnlFilter
        '
        Me.pnlFilter.Controls.Add(Me.pnlFilterReset)
        Me.pnlFilter.Controls.Add(Me.tabFields)
        Me.pnlFilter.Controls.Add(Me.btnRemoveAll)
        Me.pnlFilter.Controls.Add(Me.btnAdd)
        Me.pnlFilter.Controls.Add(Me.chkUseSpecificTimes)
        Me.pnlFilter.Controls.Add(Me.btnRemove)
        Me.pnlFilter.Controls.Add(Me.dgvFilter)
        Me.pnlFilter.Controls.Add(Me.pnlTimes)
        Me.pnlFilter.Controls.Add(Me.calDateEnd)
        Me.pnlFilter.Controls.Add(Me.calDateStart)
        Me.pnlFilter.Controls.Add(Me.Label3)
        Me.pnlFilter.Controls.Add(Me.Label2)
        Me.pnlFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFilter.Location = New System.Drawing.Point(0, 0)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(753, 367)
        Me.pnlFilter.TabIndex = 0
        '
        'pnlFilterReset
        '
        Me.pnlFilterReset.Controls.Add(Me.btnFilterReset)
        Me.pnlFilterReset.Controls.Add(Me.btnQuickFilter)
        Me.pnlFilterReset.Location = New System.Drawing.Point(420, 8)
        Me.pnlFilterReset.Name = "pnlFilterReset"
        Me.pnlFilterReset.Size = New System.Drawing.Size(164, 28)
        Me.pnlFilterReset.TabIndex = 2
        Me.pnlFilterReset.TabStop = True
        '
        'btnFilterReset
        '
        Me.btnFilterReset.AutoEllipsis = True
        Me.btnFilterReset.Location = New System.Drawing.Point(4, 0)
        Me.btnFilterReset.Name = "btnFilterReset"
        Me.btnFilterReset.Size = New System.Drawing.Size(75, 23)
        Me.btnFilterReset.TabIndex = 0
        Me.btnFilterReset.Text = "&Reset"
        '
        'btnQuickFilter
        '
        Me.btnQuickFilter.AutoEllipsis = True
        Me.btnQuickFilter.Location = New System.Drawing.Point(84, 0)
        Me.btnQuickFilter.Name = "btnQuickFilter"
        Me.btnQuickFilter.Size = New System.Drawing.Size(75, 23)
        Me.btnQuickFilter.TabIndex = 1
        Me.btnQuickFilter.Text = "< &Basic"
        '
        'tabFields
        '
        Me.tabFields.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabFields.Controls.Add(Me.tabAllFields)
        Me.tabFields.Controls.Add(Me.tabFavorites)
        Me.tabFields.Controls.Add(Me.tabSavedFilters)
        Me.tabFields.Location = New System.Drawing.Point(4, 84)
        Me.tabFields.Name = "tabFields"
        Me.tabFields.SelectedIndex = 0
        Me.tabFields.Size = New System.Drawing.Size(409, 276)
        Me.tabFields.TabIndex = 4
        '
        'tabAllFields
        '
        Me.tabAllFields.Controls.Add(Me.txtFieldSearch)
        Me.tabAllFields.Controls.Add(Me.lblFieldSearch)
        Me.tabAllFields.Controls.Add(Me.btnAddToFavorites)
        Me.tabAllFields.Controls.Add(Me.dgvFields)
        Me.tabAllFields.Location = New System.Drawing.Point(4, 22)
        Me.tabAllFields.Name = "tabAllFields"
        Me.tabAllFields.Size = New System.Drawing.Size(401, 250)
        Me.tabAllFields.TabIndex = 0
        Me.tabAllFields.Text = "All Fields"
        '
        'txtFieldSearch
        '
        Me.txtFieldSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFieldSearch.Location = New System.Drawing.Point(83, 6)
        Me.txtFieldSearch.Name = "txtFieldSearch"
        Me.txtFieldSearch.Size = New System.Drawing.Size(310, 20)
        Me.txtFieldSearch.TabIndex = 0
        '
        'lblFieldSearch
        '
        Me.lblFieldSearch.AutoEllipsis = True
        Me.lblFieldSearch.AutoSize = True
        Me.lblFieldSearch.HighlightBorder = False
        Me.lblFieldSearch.Location = New System.Drawing.Point(8, 10)
        Me.lblFieldSearch.Name = "lblFieldSearch"
        Me.lblFieldSearch.Size = New System.Drawing.Size(69, 13)
        Me.lblFieldSearch.TabIndex = 2
        Me.lblFieldSearch.Text = "Field Search:"
        Me.lblFieldSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnAddToFavorites
        '
        Me.btnAddToFavorites.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnAddToFavorites.AutoEllipsis = True
        Me.btnAddToFavorites.Location = New System.Drawing.Point(8, 224)
        Me.btnAddToFavorites.Name = "btnAddToFavorites"
        Me.btnAddToFavorites.Size = New System.Drawing.Size(100, 23)
        Me.btnAddToFavorites.TabIndex = 2
        Me.btnAddToFavorites.Text = "&Add To Favorites"
        '
        'dgvFields
        '
        Me.dgvFields.AllowUserToAddRows = False
        Me.dgvFields.AllowUserToDeleteRows = False
        Me.dgvFields.AllowUserToOrderColumns = True
        Me.dgvFields.AllowUserToResizeRows = False
        Me.dgvFields.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFields.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFields.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFields.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFields.CheckBoxes = False
        Me.dgvFields.ColorColumnWidth = 0.0!
        Me.dgvFields.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFields.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvFields.ColumnsSaved = False
        Me.dgvFields.ColumnsVisible = 2
        Me.dgvFields.DateColumns = CType(resources.GetObject("dgvFields.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.DateFormat = Nothing
        Me.dgvFields.DecimalColumns = CType(resources.GetObject("dgvFields.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFields.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvFields.FrozenColumns = CType(resources.GetObject("dgvFields.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.GroupBrowse = False
        Me.dgvFields.HiddenColumns = CType(resources.GetObject("dgvFields.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.IDColumn = 2
        Me.dgvFields.IgnoreSpecialColumns = False
        Me.dgvFields.Location = New System.Drawing.Point(8, 29)
        Me.dgvFields.MoneyColumns = CType(resources.GetObject("dgvFields.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.MultiSelect = False
        Me.dgvFields.Name = "dgvFields"
        Me.dgvFields.Navigator = False
        Me.dgvFields.NavigatorNode = Nothing
        Me.dgvFields.Notifications = False
        Me.dgvFields.PercentColumns = CType(resources.GetObject("dgvFields.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.PickerName = Nothing
        Me.dgvFields.ReadOnly = True
        Me.dgvFields.RowHeadersVisible = False
        Me.dgvFields.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFields.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvFields.RowTemplate.Height = 19
        Me.dgvFields.SaveColumns = True
        Me.dgvFields.SelectFirstRow = False
        Me.dgvFields.SelectFirstRowValue = -9999
        Me.dgvFields.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFields.Size = New System.Drawing.Size(385, 191)
        Me.dgvFields.StandardTab = True
        Me.dgvFields.SubduedColumns = CType(resources.GetObject("dgvFields.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.TabIndex = 1
        Me.dgvFields.TimeColumns = CType(resources.GetObject("dgvFields.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.TimeFormat = Nothing
        Me.dgvFields.WeekdayColumns = CType(resources.GetObject("dgvFields.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabFavorites
        '
        Me.tabFavorites.Controls.Add(Me.btnRemoveFavorite)
        Me.tabFavorites.Controls.Add(Me.dgvFavorites)
        Me.tabFavorites.Location = New System.Drawing.Point(4, 22)
        Me.tabFavorites.Name = "tabFavorites"
        Me.tabFavorites.Size = New System.Drawing.Size(401, 250)
        Me.tabFavorites.TabIndex = 1
        Me.tabFavorites.Text = "Favorite Fields"
        Me.tabFavorites.Visible = False
        '
        'btnRemoveFavorite
        '
        Me.btnRemoveFavorite.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnRemoveFavorite.AutoEllipsis = True
        Me.btnRemoveFavorite.Location = New System.Drawing.Point(8, 224)
        Me.btnRemoveFavorite.Name = "btnRemoveFavorite"
        Me.btnRemoveFavorite.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveFavorite.TabIndex = 3
        Me.btnRemoveFavorite.Text = "Re&move"
        '
        'dgvFavorites
        '
        Me.dgvFavorites.AllowUserToAddRows = False
        Me.dgvFavorites.AllowUserToDeleteRows = False
        Me.dgvFavorites.AllowUserToOrderColumns = True
        Me.dgvFavorites.AllowUserToResizeRows = False
        Me.dgvFavorites.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFavorites.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFavorites.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFavorites.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFavorites.CheckBoxes = False
        Me.dgvFavorites.ColorColumnWidth = 0.0!
        Me.dgvFavorites.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFavorites.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvFavorites.ColumnsSaved = False
        Me.dgvFavorites.ColumnsVisible = 2
        Me.dgvFavorites.DateColumns = CType(resources.GetObject("dgvFavorites.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFavorites.DateFormat = Nothing
        Me.dgvFavorites.DecimalColumns = CType(resources.GetObject("dgvFavorites.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFavorites.DecimalPlaces = 2
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFavorites.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvFavorites.FrozenColumns = CType(resources.GetObject("dgvFavorites.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFavorites.GroupBrowse = False
        Me.dgvFavorites.HiddenColumns = CType(resources.GetObject("dgvFavorites.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFavorites.IDColumn = 2
        Me.dgvFavorites.IgnoreSpecialColumns = False
        Me.dgvFavorites.Location = New System.Drawing.Point(8, 8)
        Me.dgvFavorites.MoneyColumns = CType(resources.GetObject("dgvFavorites.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFavorites.MultiSelect = False
        Me.dgvFavorites.Name = "dgvFavorites"
        Me.dgvFavorites.Navigator = False
        Me.dgvFavorites.NavigatorNode = Nothing
        Me.dgvFavorites.Notifications = False
        Me.dgvFavorites.PercentColumns = CType(resources.GetObject("dgvFavorites.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFavorites.PickerName = Nothing
        Me.dgvFavorites.ReadOnly = True
        Me.dgvFavorites.RowHeadersVisible = False
        Me.dgvFavorites.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFavorites.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvFavorites.RowTemplate.Height = 19
        Me.dgvFavorites.SaveColumns = True
        Me.dgvFavorites.SelectFirstRow = False
        Me.dgvFavorites.SelectFirstRowValue = -9999
        Me.dgvFavorites.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFavorites.Size = New System.Drawing.Size(385, 212)
        Me.dgvFavorites.StandardTab = True
        Me.dgvFavorites.SubduedColumns = CType(resources.GetObject("dgvFavorites.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFavorites.TabIndex = 1
        Me.dgvFavorites.TimeColumns = CType(resources.GetObject("dgvFavorites.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFavorites.TimeFormat = Nothing
        Me.dgvFavorites.WeekdayColumns = CType(resources.GetObject("dgvFavorites.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabSavedFilters
        '
        Me.tabSavedFilters.Controls.Add(Me.btnRemoveSavedFilter)
        Me.tabSavedFilters.Controls.Add(Me.dgvSavedFilters)
        Me.tabSavedFilters.Location = New System.Drawing.Point(4, 22)
        Me.tabSavedFilters.Name = "tabSavedFilters"
        Me.tabSavedFilters.Size = New System.Drawing.Size(401, 250)
        Me.tabSavedFilters.TabIndex = 2
        Me.tabSavedFilters.Text = "Saved Values"
        Me.tabSavedFilters.Visible = False
        '
        'btnRemoveSavedFilter
        '
        Me.btnRemoveSavedFilter.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.btnRemoveSavedFilter.AutoEllipsis = True
        Me.btnRemoveSavedFilter.Location = New System.Drawing.Point(8, 224)
        Me.btnRemoveSavedFilter.Name = "btnRemoveSavedFilter"
        Me.btnRemoveSavedFilter.Size = New System.Drawing.Size(75, 23)
        Me.btnRemoveSavedFilter.TabIndex = 7
        Me.btnRemoveSavedFilter.Text = "De&lete"
        '
        'dgvSavedFilters
        '
        Me.dgvSavedFilters.AllowUserToAddRows = False
        Me.dgvSavedFilters.AllowUserToDeleteRows = False
        Me.dgvSavedFilters.AllowUserToOrderColumns = True
        Me.dgvSavedFilters.AllowUserToResizeRows = False
        Me.dgvSavedFilters.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSavedFilters.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSavedFilters.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSavedFilters.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSavedFilters.CheckBoxes = False
        Me.dgvSavedFilters.ColorColumnWidth = 0.0!
        Me.dgvSavedFilters.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSavedFilters.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvSavedFilters.ColumnHeadersVisible = False
        Me.dgvSavedFilters.ColumnsSaved = False
        Me.dgvSavedFilters.ColumnsVisible = 1
        Me.dgvSavedFilters.DateColumns = CType(resources.GetObject("dgvSavedFilters.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSavedFilters.DateFormat = Nothing
        Me.dgvSavedFilters.DecimalColumns = CType(resources.GetObject("dgvSavedFilters.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSavedFilters.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSavedFilters.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvSavedFilters.FrozenColumns = CType(resources.GetObject("dgvSavedFilters.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSavedFilters.GroupBrowse = False
        Me.dgvSavedFilters.HiddenColumns = CType(resources.GetObject("dgvSavedFilters.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSavedFilters.IDColumn = 1
        Me.dgvSavedFilters.IgnoreSpecialColumns = False
        Me.dgvSavedFilters.Location = New System.Drawing.Point(8, 8)
        Me.dgvSavedFilters.MoneyColumns = CType(resources.GetObject("dgvSavedFilters.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSavedFilters.Name = "dgvSavedFilters"
        Me.dgvSavedFilters.Navigator = False
        Me.dgvSavedFilters.NavigatorNode = Nothing
        Me.dgvSavedFilters.Notifications = False
        Me.dgvSavedFilters.PercentColumns = CType(resources.GetObject("dgvSavedFilters.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSavedFilters.PickerName = Nothing
        Me.dgvSavedFilters.ReadOnly = True
        Me.dgvSavedFilters.RowHeadersVisible = False
        Me.dgvSavedFilters.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSavedFilters.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvSavedFilters.RowTemplate.Height = 19
        Me.dgvSavedFilters.SaveColumns = True
        Me.dgvSavedFilters.SelectFirstRow = False
        Me.dgvSavedFilters.SelectFirstRowValue = -9999
        Me.dgvSavedFilters.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSavedFilters.Size = New System.Drawing.Size(385, 212)
        Me.dgvSavedFilters.StandardTab = True
        Me.dgvSavedFilters.SubduedColumns = CType(resources.GetObject("dgvSavedFilters.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSavedFilters.TabIndex = 6
        Me.dgvSavedFilters.TimeColumns = CType(resources.GetObject("dgvSavedFilters.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSavedFilters.TimeFormat = Nothing
        Me.dgvSavedFilters.WeekdayColumns = CType(resources.GetObject("dgvSavedFilters.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnRemoveAll.AutoEllipsis = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(425, 172)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(44, 23)
        Me.btnRemoveAll.TabIndex = 7
        Me.btnRemoveAll.Text = "<<"
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnAdd.AutoEllipsis = True
        Me.btnAdd.Location = New System.Drawing.Point(425, 116)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(44, 23)
        Me.btnAdd.TabIndex = 5
        Me.btnAdd.Text = ">"
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.AutoEllipsis = True
        Me.chkUseSpecificTimes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseSpecificTimes.Enabled = False
        Me.chkUseSpecificTimes.Location = New System.Drawing.Point(8, 56)
        Me.chkUseSpecificTimes.Name = "chkUseSpecificTimes"
        Me.chkUseSpecificTimes.Size = New System.Drawing.Size(156, 24)
        Me.chkUseSpecificTimes.TabIndex = 3
        Me.chkUseSpecificTimes.Text = "Use Specific Times:"
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnRemove.AutoEllipsis = True
        Me.btnRemove.Location = New System.Drawing.Point(425, 144)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(44, 23)
        Me.btnRemove.TabIndex = 6
        Me.btnRemove.Text = "<"
        '
        'dgvFilter
        '
        Me.dgvFilter.AllowUserToAddRows = False
        Me.dgvFilter.AllowUserToDeleteRows = False
        Me.dgvFilter.AllowUserToOrderColumns = True
        Me.dgvFilter.AllowUserToResizeRows = False
        Me.dgvFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFilter.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFilter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFilter.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFilter.CheckBoxes = False
        Me.dgvFilter.ColorColumnWidth = 0.0!
        Me.dgvFilter.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFilter.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvFilter.ColumnsSaved = False
        Me.dgvFilter.ColumnsVisible = 1
        Me.dgvFilter.ContextMenuStrip = Me.ctxFilterEdit
        Me.dgvFilter.DateColumns = CType(resources.GetObject("dgvFilter.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.DateFormat = Nothing
        Me.dgvFilter.DecimalColumns = CType(resources.GetObject("dgvFilter.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.DecimalPlaces = 2
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFilter.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvFilter.FrozenColumns = CType(resources.GetObject("dgvFilter.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.GroupBrowse = False
        Me.dgvFilter.HiddenColumns = CType(resources.GetObject("dgvFilter.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.IDColumn = 1
        Me.dgvFilter.IgnoreSpecialColumns = False
        Me.dgvFilter.Location = New System.Drawing.Point(485, 105)
        Me.dgvFilter.MoneyColumns = CType(resources.GetObject("dgvFilter.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.Name = "dgvFilter"
        Me.dgvFilter.Navigator = False
        Me.dgvFilter.NavigatorNode = Nothing
        Me.dgvFilter.Notifications = False
        Me.dgvFilter.PercentColumns = CType(resources.GetObject("dgvFilter.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.PickerName = Nothing
        Me.dgvFilter.ReadOnly = True
        Me.dgvFilter.RowHeadersVisible = False
        Me.dgvFilter.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFilter.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvFilter.RowTemplate.Height = 19
        Me.dgvFilter.SaveColumns = True
        Me.dgvFilter.SelectFirstRow = False
        Me.dgvFilter.SelectFirstRowValue = -9999
        Me.dgvFilter.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFilter.Size = New System.Drawing.Size(260, 255)
        Me.dgvFilter.StandardTab = True
        Me.dgvFilter.SubduedColumns = CType(resources.GetObject("dgvFilter.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.TabIndex = 8
        Me.dgvFilter.TimeColumns = CType(resources.GetObject("dgvFilter.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.TimeFormat = Nothing
        Me.dgvFilter.WeekdayColumns = CType(resources.GetObject("dgvFilter.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'ctxFilterEdit
        '
        Me.ctxFilterEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilterEditToolStripMenuItem})
        Me.ctxFilterEdit.Name = "ctxFilterEdit"
        Me.ctxFilterEdit.Size = New System.Drawing.Size(153, 48)
        '
        'FilterEditToolStripMenuItem
        '
        Me.FilterEditToolStripMenuItem.Name = "FilterEditToolStripMenuItem"
        Me.FilterEditToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.FilterEditToolStripMenuItem.Text = "Edit"
        '
        'pnlTimes
        '
        Me.pnlTimes.Controls.Add(Me.Label4)
        Me.pnlTimes.Controls.Add(Me.Label6)
        Me.pnlTimes.Controls.Add(Me.timEndingTime)
        Me.pnlTimes.Controls.Add(Me.timStartingTime)
        Me.pnlTimes.Location = New System.Drawing.Point(256, 8)
        Me.pnlTimes.Name = "pnlTimes"
        Me.pnlTimes.Size = New System.Drawing.Size(160, 48)
        Me.pnlTimes.TabIndex = 70
        Me.pnlTimes.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 20)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Starting Time:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(0, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 20)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Ending Time:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timEndingTime
        '
        Me.timEndingTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndingTime.DefaultTime = New Date(CType(0, Long))
        Me.timEndingTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Max
        Me.timEndingTime.Location = New System.Drawing.Point(76, 24)
        Me.timEndingTime.LockTimeSelection = False
        Me.timEndingTime.Name = "timEndingTime"
        Me.timEndingTime.Size = New System.Drawing.Size(84, 20)
        Me.timEndingTime.TabIndex = 1
        Me.timEndingTime.TimeFormat = Nothing
        Me.timEndingTime.TimeInterval = CType(30, TELLERA.Common.Constants.IntervalMinutes)
        Me.timEndingTime.TimeSelected = New Date(CType(0, Long))
        '
        'timStartingTime
        '
        Me.timStartingTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartingTime.DefaultTime = New Date(CType(0, Long))
        Me.timStartingTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Min
        Me.timStartingTime.Location = New System.Drawing.Point(76, 0)
        Me.timStartingTime.LockTimeSelection = False
        Me.timStartingTime.Name = "timStartingTime"
        Me.timStartingTime.Size = New System.Drawing.Size(84, 20)
        Me.timStartingTime.TabIndex = 0
        Me.timStartingTime.TimeFormat = Nothing
        Me.timStartingTime.TimeInterval = CType(30, TELLERA.Common.Constants.IntervalMinutes)
        Me.timStartingTime.TimeSelected = New Date(CType(0, Long))
        '
        'calDateEnd
        '
        Me.calDateEnd.BackColor = System.Drawing.SystemColors.Control
        Me.calDateEnd.BuildingID = 0
        Me.calDateEnd.DateFormat = Nothing
        Me.calDateEnd.DateSelected = New Date(CType(0, Long))
        Me.calDateEnd.Location = New System.Drawing.Point(148, 32)
        Me.calDateEnd.Name = "calDateEnd"
        Me.calDateEnd.Size = New System.Drawing.Size(100, 20)
        Me.calDateEnd.TabIndex = 1
        '
        'calDateStart
        '
        Me.calDateStart.BackColor = System.Drawing.SystemColors.Control
        Me.calDateStart.BuildingID = 0
        Me.calDateStart.DateFormat = Nothing
        Me.calDateStart.DateSelected = New Date(CType(0, Long))
        Me.calDateStart.Location = New System.Drawing.Point(148, 8)
        Me.calDateStart.Name = "calDateStart"
        Me.calDateStart.Size = New System.Drawing.Size(100, 20)
        Me.calDateStart.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 20)
        Me.Label3.TabIndex = 72
        Me.Label3.Text = "Ending Date:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 20)
        Me.Label2.TabIndex = 71
        Me.Label2.Text = "Starting Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlQuickFilter
        '
        Me.pnlQuickFilter.Controls.Add(Me.lblGroup)
        Me.pnlQuickFilter.Controls.Add(Me.pnlReservationQuickFilter)
        Me.pnlQuickFilter.Controls.Add(Me.chkIncludeCancelled)
        Me.pnlQuickFilter.Controls.Add(Me.pnlQuickReset)
        Me.pnlQuickFilter.Controls.Add(Me.chkUseSpecificTimesQuick)
        Me.pnlQuickFilter.Controls.Add(Me.pnlTimesQuick)
        Me.pnlQuickFilter.Controls.Add(Me.calDateEndQuick)
        Me.pnlQuickFilter.Controls.Add(Me.btnGroupSearch)
        Me.pnlQuickFilter.Controls.Add(Me.calDateStartQuick)
        Me.pnlQuickFilter.Controls.Add(Me.Label13)
        Me.pnlQuickFilter.Controls.Add(Me.Label14)
        Me.pnlQuickFilter.Controls.Add(Me.cboGroup)
        Me.pnlQuickFilter.Controls.Add(Me.txtGroup)
        Me.pnlQuickFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlQuickFilter.Location = New System.Drawing.Point(0, 0)
        Me.pnlQuickFilter.Name = "pnlQuickFilter"
        Me.pnlQuickFilter.Size = New System.Drawing.Size(753, 367)
        Me.pnlQuickFilter.TabIndex = 83
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(8, 112)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(136, 20)
        Me.lblGroup.TabIndex = 76
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlReservationQuickFilter
        '
        Me.pnlReservationQuickFilter.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlReservationQuickFilter.Controls.Add(Me.cboBuilding)
        Me.pnlReservationQuickFilter.Controls.Add(Me.lblBuilding)
        Me.pnlReservationQuickFilter.Controls.Add(Me.cboBookingStatus)
        Me.pnlReservationQuickFilter.Controls.Add(Me.lblCategory)
        Me.pnlReservationQuickFilter.Controls.Add(Me.lblBookingStatus)
        Me.pnlReservationQuickFilter.Controls.Add(Me.txtContact)
        Me.pnlReservationQuickFilter.Controls.Add(Me.Label16)
        Me.pnlReservationQuickFilter.Controls.Add(Me.cboResource)
        Me.pnlReservationQuickFilter.Controls.Add(Me.txtEventName)
        Me.pnlReservationQuickFilter.Controls.Add(Me.lblResource)
        Me.pnlReservationQuickFilter.Controls.Add(Me.cboRoom)
        Me.pnlReservationQuickFilter.Controls.Add(Me.cboCategory)
        Me.pnlReservationQuickFilter.Controls.Add(Me.lblRoom)
        Me.pnlReservationQuickFilter.Controls.Add(Me.lblFirstContact)
        Me.pnlReservationQuickFilter.Location = New System.Drawing.Point(4, 138)
        Me.pnlReservationQuickFilter.Name = "pnlReservationQuickFilter"
        Me.pnlReservationQuickFilter.Size = New System.Drawing.Size(745, 222)
        Me.pnlReservationQuickFilter.TabIndex = 8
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
        Me.cboBuilding.Location = New System.Drawing.Point(144, 52)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(204, 21)
        Me.cboBuilding.TabIndex = 4
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(4, 51)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(136, 20)
        Me.lblBuilding.TabIndex = 79
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBookingStatus
        '
        Me.cboBookingStatus.DisplayMember = "Description"
        Me.cboBookingStatus.InitialValueIsNothing = False
        Me.cboBookingStatus.Location = New System.Drawing.Point(144, 163)
        Me.cboBookingStatus.Name = "cboBookingStatus"
        Me.cboBookingStatus.PreventDropDown = False
        Me.cboBookingStatus.SelectNothingFlag = False
        Me.cboBookingStatus.Size = New System.Drawing.Size(204, 21)
        Me.cboBookingStatus.TabIndex = 8
        Me.cboBookingStatus.ValueMember = "ID"
        '
        'lblCategory
        '
        Me.lblCategory.AutoEllipsis = True
        Me.lblCategory.HighlightBorder = False
        Me.lblCategory.Location = New System.Drawing.Point(4, 107)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(136, 20)
        Me.lblCategory.TabIndex = 81
        Me.lblCategory.Text = "Category:"
        Me.lblCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingStatus
        '
        Me.lblBookingStatus.AutoEllipsis = True
        Me.lblBookingStatus.HighlightBorder = False
        Me.lblBookingStatus.Location = New System.Drawing.Point(4, 163)
        Me.lblBookingStatus.Name = "lblBookingStatus"
        Me.lblBookingStatus.Size = New System.Drawing.Size(136, 20)
        Me.lblBookingStatus.TabIndex = 90
        Me.lblBookingStatus.Text = "Booking Status:"
        Me.lblBookingStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(144, 3)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(204, 20)
        Me.txtContact.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(4, 26)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(136, 20)
        Me.Label16.TabIndex = 75
        Me.Label16.Text = "Reservation Event Name:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboResource
        '
        Me.cboResource.DisplayMember = "Description"
        Me.cboResource.Enabled = False
        Me.cboResource.InitialValueIsNothing = False
        Me.cboResource.Location = New System.Drawing.Point(144, 135)
        Me.cboResource.Name = "cboResource"
        Me.cboResource.PreventDropDown = False
        Me.cboResource.SelectNothingFlag = False
        Me.cboResource.Size = New System.Drawing.Size(204, 21)
        Me.cboResource.TabIndex = 7
        Me.cboResource.ValueMember = "ID"
        '
        'txtEventName
        '
        Me.txtEventName.Location = New System.Drawing.Point(144, 27)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Size = New System.Drawing.Size(204, 20)
        Me.txtEventName.TabIndex = 3
        '
        'lblResource
        '
        Me.lblResource.AutoEllipsis = True
        Me.lblResource.Enabled = False
        Me.lblResource.HighlightBorder = False
        Me.lblResource.Location = New System.Drawing.Point(4, 135)
        Me.lblResource.Name = "lblResource"
        Me.lblResource.Size = New System.Drawing.Size(136, 20)
        Me.lblResource.TabIndex = 85
        Me.lblResource.Text = "Resource:"
        Me.lblResource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRoom
        '
        Me.cboRoom.DisplayMember = "Description"
        Me.cboRoom.Enabled = False
        Me.cboRoom.InitialValueIsNothing = False
        Me.cboRoom.Location = New System.Drawing.Point(144, 79)
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.PreventDropDown = False
        Me.cboRoom.SelectNothingFlag = False
        Me.cboRoom.Size = New System.Drawing.Size(204, 21)
        Me.cboRoom.TabIndex = 5
        Me.cboRoom.ValueMember = "ID"
        '
        'cboCategory
        '
        Me.cboCategory.DisplayMember = "Description"
        Me.cboCategory.InitialValueIsNothing = False
        Me.cboCategory.Location = New System.Drawing.Point(144, 107)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.PreventDropDown = False
        Me.cboCategory.SelectNothingFlag = False
        Me.cboCategory.Size = New System.Drawing.Size(204, 21)
        Me.cboCategory.TabIndex = 6
        Me.cboCategory.ValueMember = "ID"
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.Enabled = False
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(4, 79)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(136, 20)
        Me.lblRoom.TabIndex = 83
        Me.lblRoom.Text = "Room:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFirstContact
        '
        Me.lblFirstContact.AutoEllipsis = True
        Me.lblFirstContact.HighlightBorder = False
        Me.lblFirstContact.Location = New System.Drawing.Point(4, 3)
        Me.lblFirstContact.Name = "lblFirstContact"
        Me.lblFirstContact.Size = New System.Drawing.Size(136, 20)
        Me.lblFirstContact.TabIndex = 77
        Me.lblFirstContact.Text = "1st Contact:"
        Me.lblFirstContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIncludeCancelled
        '
        Me.chkIncludeCancelled.AutoEllipsis = True
        Me.chkIncludeCancelled.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeCancelled.Location = New System.Drawing.Point(8, 84)
        Me.chkIncludeCancelled.Name = "chkIncludeCancelled"
        Me.chkIncludeCancelled.Size = New System.Drawing.Size(156, 24)
        Me.chkIncludeCancelled.TabIndex = 5
        Me.chkIncludeCancelled.Text = "Include Cancelled:"
        '
        'pnlQuickReset
        '
        Me.pnlQuickReset.Controls.Add(Me.btnQuickFilterReset)
        Me.pnlQuickReset.Controls.Add(Me.btnAdvancedFilter)
        Me.pnlQuickReset.Location = New System.Drawing.Point(420, 8)
        Me.pnlQuickReset.Name = "pnlQuickReset"
        Me.pnlQuickReset.Size = New System.Drawing.Size(164, 28)
        Me.pnlQuickReset.TabIndex = 3
        Me.pnlQuickReset.TabStop = True
        '
        'btnQuickFilterReset
        '
        Me.btnQuickFilterReset.AutoEllipsis = True
        Me.btnQuickFilterReset.Location = New System.Drawing.Point(4, 0)
        Me.btnQuickFilterReset.Name = "btnQuickFilterReset"
        Me.btnQuickFilterReset.Size = New System.Drawing.Size(75, 23)
        Me.btnQuickFilterReset.TabIndex = 86
        Me.btnQuickFilterReset.Text = "&Reset"
        '
        'btnAdvancedFilter
        '
        Me.btnAdvancedFilter.AutoEllipsis = True
        Me.btnAdvancedFilter.Location = New System.Drawing.Point(84, 0)
        Me.btnAdvancedFilter.Name = "btnAdvancedFilter"
        Me.btnAdvancedFilter.Size = New System.Drawing.Size(75, 23)
        Me.btnAdvancedFilter.TabIndex = 87
        Me.btnAdvancedFilter.Text = "&Advanced >"
        '
        'chkUseSpecificTimesQuick
        '
        Me.chkUseSpecificTimesQuick.AutoEllipsis = True
        Me.chkUseSpecificTimesQuick.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseSpecificTimesQuick.Enabled = False
        Me.chkUseSpecificTimesQuick.Location = New System.Drawing.Point(8, 56)
        Me.chkUseSpecificTimesQuick.Name = "chkUseSpecificTimesQuick"
        Me.chkUseSpecificTimesQuick.Size = New System.Drawing.Size(156, 24)
        Me.chkUseSpecificTimesQuick.TabIndex = 4
        Me.chkUseSpecificTimesQuick.Text = "Use Specific Times:"
        '
        'pnlTimesQuick
        '
        Me.pnlTimesQuick.Controls.Add(Me.Label11)
        Me.pnlTimesQuick.Controls.Add(Me.Label12)
        Me.pnlTimesQuick.Controls.Add(Me.timEndingTimeQuick)
        Me.pnlTimesQuick.Controls.Add(Me.timStartingTimeQuick)
        Me.pnlTimesQuick.Location = New System.Drawing.Point(256, 8)
        Me.pnlTimesQuick.Name = "pnlTimesQuick"
        Me.pnlTimesQuick.Size = New System.Drawing.Size(160, 48)
        Me.pnlTimesQuick.TabIndex = 2
        Me.pnlTimesQuick.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(0, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(76, 20)
        Me.Label11.TabIndex = 12
        Me.Label11.Text = "Starting Time:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(0, 24)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(76, 20)
        Me.Label12.TabIndex = 14
        Me.Label12.Text = "Ending Time:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timEndingTimeQuick
        '
        Me.timEndingTimeQuick.BackColor = System.Drawing.SystemColors.Control
        Me.timEndingTimeQuick.DefaultTime = New Date(CType(0, Long))
        Me.timEndingTimeQuick.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Max
        Me.timEndingTimeQuick.Location = New System.Drawing.Point(76, 24)
        Me.timEndingTimeQuick.LockTimeSelection = False
        Me.timEndingTimeQuick.Name = "timEndingTimeQuick"
        Me.timEndingTimeQuick.Size = New System.Drawing.Size(84, 20)
        Me.timEndingTimeQuick.TabIndex = 1
        Me.timEndingTimeQuick.TimeFormat = Nothing
        Me.timEndingTimeQuick.TimeInterval = CType(30, TELLERA.Common.Constants.IntervalMinutes)
        Me.timEndingTimeQuick.TimeSelected = New Date(CType(0, Long))
        '
        'timStartingTimeQuick
        '
        Me.timStartingTimeQuick.BackColor = System.Drawing.SystemColors.Control
        Me.timStartingTimeQuick.DefaultTime = New Date(CType(0, Long))
        Me.timStartingTimeQuick.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Min
        Me.timStartingTimeQuick.Location = New System.Drawing.Point(76, 0)
        Me.timStartingTimeQuick.LockTimeSelection = False
        Me.timStartingTimeQuick.Name = "timStartingTimeQuick"
        Me.timStartingTimeQuick.Size = New System.Drawing.Size(84, 20)
        Me.timStartingTimeQuick.TabIndex = 0
        Me.timStartingTimeQuick.TimeFormat = Nothing
        Me.timStartingTimeQuick.TimeInterval = CType(30, TELLERA.Common.Constants.IntervalMinutes)
        Me.timStartingTimeQuick.TimeSelected = New Date(CType(0, Long))
        '
        'calDateEndQuick
        '
        Me.calDateEndQuick.BackColor = System.Drawing.SystemColors.Control
        Me.calDateEndQuick.BuildingID = 0
        Me.calDateEndQuick.DateFormat = Nothing
        Me.calDateEndQuick.DateSelected = New Date(CType(0, Long))
        Me.calDateEndQuick.Location = New System.Drawing.Point(148, 32)
        Me.calDateEndQuick.Name = "calDateEndQuick"
        Me.calDateEndQuick.Size = New System.Drawing.Size(100, 20)
        Me.calDateEndQuick.TabIndex = 1
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        Me.btnGroupSearch.Location = New System.Drawing.Point(356, 112)
        Me.btnGroupSearch.Name = "btnGroupSearch"
        Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnGroupSearch.TabIndex = 7
        '
        'calDateStartQuick
        '
        Me.calDateStartQuick.BackColor = System.Drawing.SystemColors.Control
        Me.calDateStartQuick.BuildingID = 0
        Me.calDateStartQuick.DateFormat = Nothing
        Me.calDateStartQuick.DateSelected = New Date(CType(0, Long))
        Me.calDateStartQuick.Location = New System.Drawing.Point(148, 8)
        Me.calDateStartQuick.Name = "calDateStartQuick"
        Me.calDateStartQuick.Size = New System.Drawing.Size(100, 20)
        Me.calDateStartQuick.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(8, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(136, 20)
        Me.Label13.TabIndex = 69
        Me.Label13.Text = "Ending Date:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(8, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(136, 20)
        Me.Label14.TabIndex = 68
        Me.Label14.Text = "Starting Date:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroup
        '
        Me.cboGroup.DisplayMember = "Description"
        Me.cboGroup.InitialValueIsNothing = False
        Me.cboGroup.Location = New System.Drawing.Point(148, 112)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.PreventDropDown = False
        Me.cboGroup.SelectNothingFlag = False
        Me.cboGroup.Size = New System.Drawing.Size(204, 21)
        Me.cboGroup.TabIndex = 6
        Me.cboGroup.Tag = "GroupID"
        Me.cboGroup.ValueMember = "ID"
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(148, 112)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(204, 20)
        Me.txtGroup.TabIndex = 6
        '
        'Label1
        '
        Me.Label1.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(716, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(2, 20)
        Me.Label1.TabIndex = 43
        Me.Label1.Text = "Label1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mnuRefresh
        '
        Me.mnuRefresh.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.mnuRefresh.Image = Nothing
        Me.mnuRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuRefresh.Location = New System.Drawing.Point(664, 2)
        Me.mnuRefresh.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuRefresh.MenuText = "&Refresh"
        Me.mnuRefresh.Name = "mnuRefresh"
        Me.mnuRefresh.ShowMenuOnMouseMove = False
        Me.mnuRefresh.Size = New System.Drawing.Size(50, 20)
        Me.mnuRefresh.TabIndex = 44
        Me.mnuRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctxPrint
        '
        Me.ctxPrint.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPrintServiceOrderList, Me.mnuPrintServiceOrders})
        '
        'mnuPrintServiceOrderList
        '
        Me.mnuPrintServiceOrderList.Index = 0
        Me.mnuPrintServiceOrderList.Text = "List"
        '
        'mnuPrintServiceOrders
        '
        Me.mnuPrintServiceOrders.Index = 1
        Me.mnuPrintServiceOrders.Text = "Service Orders"
        '
        'ctxOutlook
        '
        Me.ctxOutlook.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuAddAppointment, Me.mnuSendInvitation})
        '
        'mnuAddAppointment
        '
        Me.mnuAddAppointment.Index = 0
        Me.mnuAddAppointment.Text = "Add To Personal Calendar"
        '
        'mnuSendInvitation
        '
        Me.mnuSendInvitation.Index = 1
        Me.mnuSendInvitation.Text = "Send Invitation"
        '
        'pnlResultsMenu
        '
        Me.pnlResultsMenu.Controls.Add(Me.mnuChangeState)
        Me.pnlResultsMenu.Controls.Add(Me.mnuReview)
        Me.pnlResultsMenu.Controls.Add(Me.mnuOutlook)
        Me.pnlResultsMenu.Controls.Add(Me.mnuEmail)
        Me.pnlResultsMenu.Controls.Add(Me.mnuExport)
        Me.pnlResultsMenu.Controls.Add(Me.mnuPrint)
        Me.pnlResultsMenu.Enabled = False
        Me.pnlResultsMenu.Location = New System.Drawing.Point(221, 2)
        Me.pnlResultsMenu.Name = "pnlResultsMenu"
        Me.pnlResultsMenu.Size = New System.Drawing.Size(360, 20)
        Me.pnlResultsMenu.TabIndex = 91
        Me.pnlResultsMenu.TabStop = True
        '
        'mnuChangeState
        '
        Me.mnuChangeState.Image = Nothing
        Me.mnuChangeState.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuChangeState.Location = New System.Drawing.Point(257, 0)
        Me.mnuChangeState.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuChangeState.MenuText = "Change &State"
        Me.mnuChangeState.Name = "mnuChangeState"
        Me.mnuChangeState.ShowMenuOnMouseMove = False
        Me.mnuChangeState.Size = New System.Drawing.Size(84, 20)
        Me.mnuChangeState.TabIndex = 55
        Me.mnuChangeState.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mnuReview
        '
        Me.mnuReview.Image = Nothing
        Me.mnuReview.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuReview.Location = New System.Drawing.Point(200, 0)
        Me.mnuReview.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuReview.MenuText = "Re&view"
        Me.mnuReview.Name = "mnuReview"
        Me.mnuReview.ShowMenuOnMouseMove = False
        Me.mnuReview.Size = New System.Drawing.Size(57, 20)
        Me.mnuReview.TabIndex = 54
        Me.mnuReview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'mnuOutlook
        '
        Me.mnuOutlook.ContextMenu = Me.ctxOutlook
        Me.mnuOutlook.Controls.Add(Me.Button1)
        Me.mnuOutlook.Controls.Add(Me.Button2)
        Me.mnuOutlook.Controls.Add(Me.Button5)
        Me.mnuOutlook.Controls.Add(Me.Button6)
        Me.mnuOutlook.Controls.Add(Me.Button7)
        Me.mnuOutlook.Enabled = False
        Me.mnuOutlook.Image = Nothing
        Me.mnuOutlook.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOutlook.Location = New System.Drawing.Point(150, 0)
        Me.mnuOutlook.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOutlook.MenuText = "O&utlook"
        Me.mnuOutlook.Name = "mnuOutlook"
        Me.mnuOutlook.ShowMenuOnMouseMove = False
        Me.mnuOutlook.Size = New System.Drawing.Size(50, 20)
        Me.mnuOutlook.TabIndex = 53
        Me.mnuOutlook.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.Button1.Text = "O&utlook"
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
        Me.Button2.Text = "O&utlook"
        '
        'Button5
        '
        Me.Button5.AutoEllipsis = True
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(0, 0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(50, 20)
        Me.Button5.TabIndex = 0
        Me.Button5.TabStop = False
        Me.Button5.Text = "O&utlook"
        '
        'Button6
        '
        Me.Button6.AutoEllipsis = True
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(0, 0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(50, 20)
        Me.Button6.TabIndex = 0
        Me.Button6.TabStop = False
        Me.Button6.Text = "E&mail"
        '
        'Button7
        '
        Me.Button7.AutoEllipsis = True
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(0, 0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(50, 20)
        Me.Button7.TabIndex = 0
        Me.Button7.TabStop = False
        Me.Button7.Text = "&Export"
        '
        'mnuEmail
        '
        Me.mnuEmail.Controls.Add(Me.Button3)
        Me.mnuEmail.Controls.Add(Me.Button4)
        Me.mnuEmail.Controls.Add(Me.Button8)
        Me.mnuEmail.Controls.Add(Me.Button9)
        Me.mnuEmail.Enabled = False
        Me.mnuEmail.Image = Nothing
        Me.mnuEmail.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuEmail.Location = New System.Drawing.Point(100, 0)
        Me.mnuEmail.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuEmail.MenuText = "E&mail"
        Me.mnuEmail.Name = "mnuEmail"
        Me.mnuEmail.ShowMenuOnMouseMove = False
        Me.mnuEmail.Size = New System.Drawing.Size(50, 20)
        Me.mnuEmail.TabIndex = 52
        Me.mnuEmail.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button3
        '
        Me.Button3.AutoEllipsis = True
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(50, 20)
        Me.Button3.TabIndex = 0
        Me.Button3.TabStop = False
        Me.Button3.Text = "E&mail"
        '
        'Button4
        '
        Me.Button4.AutoEllipsis = True
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(0, 0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(50, 20)
        Me.Button4.TabIndex = 0
        Me.Button4.TabStop = False
        Me.Button4.Text = "E&mail"
        '
        'Button8
        '
        Me.Button8.AutoEllipsis = True
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(0, 0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(50, 20)
        Me.Button8.TabIndex = 0
        Me.Button8.TabStop = False
        Me.Button8.Text = "E&mail"
        '
        'Button9
        '
        Me.Button9.AutoEllipsis = True
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(0, 0)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(50, 20)
        Me.Button9.TabIndex = 0
        Me.Button9.TabStop = False
        Me.Button9.Text = "&Export"
        '
        'mnuExport
        '
        Me.mnuExport.Controls.Add(Me.Button10)
        Me.mnuExport.Controls.Add(Me.Button11)
        Me.mnuExport.Controls.Add(Me.Button12)
        Me.mnuExport.Image = Nothing
        Me.mnuExport.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuExport.Location = New System.Drawing.Point(50, 0)
        Me.mnuExport.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuExport.MenuText = "&Export"
        Me.mnuExport.Name = "mnuExport"
        Me.mnuExport.ShowMenuOnMouseMove = False
        Me.mnuExport.Size = New System.Drawing.Size(50, 20)
        Me.mnuExport.TabIndex = 51
        Me.mnuExport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button10
        '
        Me.Button10.AutoEllipsis = True
        Me.Button10.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(0, 0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(50, 20)
        Me.Button10.TabIndex = 0
        Me.Button10.TabStop = False
        Me.Button10.Text = "&Export"
        '
        'Button11
        '
        Me.Button11.AutoEllipsis = True
        Me.Button11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(0, 0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(50, 20)
        Me.Button11.TabIndex = 0
        Me.Button11.TabStop = False
        Me.Button11.Text = "&Export"
        '
        'Button12
        '
        Me.Button12.AutoEllipsis = True
        Me.Button12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(0, 0)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(50, 20)
        Me.Button12.TabIndex = 0
        Me.Button12.TabStop = False
        Me.Button12.Text = "&Export"
        '
        'mnuPrint
        '
        Me.mnuPrint.Controls.Add(Me.Button13)
        Me.mnuPrint.Controls.Add(Me.Button14)
        Me.mnuPrint.Controls.Add(Me.Button15)
        Me.mnuPrint.Image = Nothing
        Me.mnuPrint.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuPrint.Location = New System.Drawing.Point(0, 0)
        Me.mnuPrint.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuPrint.MenuText = "&Print"
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShowMenuOnMouseMove = False
        Me.mnuPrint.Size = New System.Drawing.Size(50, 20)
        Me.mnuPrint.TabIndex = 50
        Me.mnuPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button13
        '
        Me.Button13.AutoEllipsis = True
        Me.Button13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(0, 0)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(50, 20)
        Me.Button13.TabIndex = 0
        Me.Button13.TabStop = False
        Me.Button13.Text = "&Print"
        '
        'Button14
        '
        Me.Button14.AutoEllipsis = True
        Me.Button14.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(0, 0)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(50, 20)
        Me.Button14.TabIndex = 0
        Me.Button14.TabStop = False
        Me.Button14.Text = "&Print"
        '
        'Button15
        '
        Me.Button15.AutoEllipsis = True
        Me.Button15.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(0, 0)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(50, 20)
        Me.Button15.TabIndex = 0
        Me.Button15.TabStop = False
        Me.Button15.Text = "&Print"
        '
        'pnlMenu
        '
        Me.pnlMenu.Controls.Add(Me.lblBrowseFor)
        Me.pnlMenu.Controls.Add(Me.pnlResultsMenu)
        Me.pnlMenu.Controls.Add(Me.mcbBrowse)
        Me.pnlMenu.Controls.Add(Me.mnuRefresh)
        Me.pnlMenu.Controls.Add(Me.mnuOptions)
        Me.pnlMenu.Controls.Add(Me.Label1)
        Me.pnlMenu.Controls.Add(Me.lblMenuLine)
        Me.pnlMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMenu.Location = New System.Drawing.Point(0, 0)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(769, 25)
        Me.pnlMenu.TabIndex = 84
        '
        'ctxReview
        '
        Me.ctxReview.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuSOMarkAsReviewed, Me.mnuSOMarkAsUnreviewed})
        '
        'mnuSOMarkAsReviewed
        '
        Me.mnuSOMarkAsReviewed.Index = 0
        Me.mnuSOMarkAsReviewed.Text = "Mark As &Reviewed"
        '
        'mnuSOMarkAsUnreviewed
        '
        Me.mnuSOMarkAsUnreviewed.Index = 1
        Me.mnuSOMarkAsUnreviewed.Text = "Mark As &Unreviewed"
        '
        'ctxServiceOrderReview
        '
        Me.ctxServiceOrderReview.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarkAsReviewedToolStripMenuItem, Me.MarkAsUnreviewedToolStripMenuItem, Me.ChangeStateToolStripMenuItem})
        Me.ctxServiceOrderReview.Name = "ctxServiceOrderReview"
        Me.ctxServiceOrderReview.Size = New System.Drawing.Size(183, 70)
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
        'ChangeStateToolStripMenuItem
        '
        Me.ChangeStateToolStripMenuItem.Name = "ChangeStateToolStripMenuItem"
        Me.ChangeStateToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ChangeStateToolStripMenuItem.Text = "Change State"
        '
        'frmBrowse
        '
        Me.AcceptButton = Me.btnGetData
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(769, 454)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.tabBrowse)
        Me.Controls.Add(Me.btnGetData)
        Me.Controls.Add(Me.btnFilter)
        Me.Controls.Add(Me.btnEdit)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(664, 488)
        Me.Name = "frmBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Browser"
        Me.tabResults.ResumeLayout(False)
        Me.splResults.Panel1.ResumeLayout(False)
        Me.splResults.Panel2.ResumeLayout(False)
        Me.splResults.ResumeLayout(False)
        CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gvData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBrowse.ResumeLayout(False)
        Me.tabFilter.ResumeLayout(False)
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilterReset.ResumeLayout(False)
        Me.tabFields.ResumeLayout(False)
        Me.tabAllFields.ResumeLayout(False)
        Me.tabAllFields.PerformLayout()
        CType(Me.dgvFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFavorites.ResumeLayout(False)
        CType(Me.dgvFavorites, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSavedFilters.ResumeLayout(False)
        CType(Me.dgvSavedFilters, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxFilterEdit.ResumeLayout(False)
        Me.pnlTimes.ResumeLayout(False)
        Me.pnlQuickFilter.ResumeLayout(False)
        Me.pnlQuickFilter.PerformLayout()
        Me.pnlReservationQuickFilter.ResumeLayout(False)
        Me.pnlReservationQuickFilter.PerformLayout()
        Me.pnlQuickReset.ResumeLayout(False)
        Me.pnlTimesQuick.ResumeLayout(False)
        Me.pnlResultsMenu.ResumeLayout(False)
        Me.mnuOutlook.ResumeLayout(False)
        Me.mnuEmail.ResumeLayout(False)
        Me.mnuExport.ResumeLayout(False)
        Me.mnuPrint.ResumeLayout(False)
        Me.pnlMenu.ResumeLayout(False)
        Me.ctxServiceOrderReview.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
