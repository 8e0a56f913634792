<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupRoomUtilizationByHour
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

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
        Me.timTimeframeStart = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.timTimeframeEnd = New TELLERA.Common.Controls.TimeDropDown()
        Me.tabUnits = New System.Windows.Forms.TabPage()
        Me.pikUnits = New TELLERA.Common.Controls.Picker()
        Me.tabCourseTypes = New System.Windows.Forms.TabPage()
        Me.pikCourseTypes = New TELLERA.Common.Controls.Picker()
        Me.tabCampusBuildings = New System.Windows.Forms.TabPage()
        Me.pikCampusBuildings = New TELLERA.Common.Controls.Picker()
        Me.tabCampusRoomTypes = New System.Windows.Forms.TabPage()
        Me.pikCampusRoomTypes = New TELLERA.Common.Controls.Picker()
        Me.lblScenario = New TELLERA.Common.Controls.Label()
        Me.cboScenario = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.cboTerm = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDomain = New TELLERA.Common.Controls.Label()
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkSunday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSaturday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkFriday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkThursday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkWednesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkTuesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkMonday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlRoomUtilizationTimes = New System.Windows.Forms.Panel()
        Me.timEnd = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.timStart = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.lblActiveScenario = New TELLERA.Common.Controls.Label()
        Me.chkIncludeAllActiveScenarios = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkIncludeInactiveRoomCourses = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlOptions.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.tabGroupTypes.SuspendLayout()
        Me.tabRoomTypes.SuspendLayout()
        Me.tabEventTypes.SuspendLayout()
        Me.tabStatuses.SuspendLayout()
        Me.tabCategories.SuspendLayout()
        Me.tabBuildings.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
        Me.tabReportSetup.SuspendLayout()
        Me.tabFloors.SuspendLayout()
        Me.tabUnits.SuspendLayout()
        Me.tabCourseTypes.SuspendLayout()
        Me.tabCampusBuildings.SuspendLayout()
        Me.tabCampusRoomTypes.SuspendLayout()
        Me.pnlRoomUtilizationTimes.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(458, 341)
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(542, 341)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 341)
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(336, 341)
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(426, 341)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.chkIncludeInactiveRoomCourses)
        Me.tabOptions.Controls.Add(Me.chkIncludeAllActiveScenarios)
        Me.tabOptions.Controls.Add(Me.chkSunday)
        Me.tabOptions.Controls.Add(Me.chkSaturday)
        Me.tabOptions.Controls.Add(Me.chkFriday)
        Me.tabOptions.Controls.Add(Me.chkThursday)
        Me.tabOptions.Controls.Add(Me.chkWednesday)
        Me.tabOptions.Controls.Add(Me.chkTuesday)
        Me.tabOptions.Controls.Add(Me.chkMonday)
        Me.tabOptions.Size = New System.Drawing.Size(610, 279)
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Size = New System.Drawing.Size(610, 279)
        '
        'pikGroupTypes
        '
        Me.pikGroupTypes.Size = New System.Drawing.Size(610, 279)
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Size = New System.Drawing.Size(610, 279)
        '
        'pikRoomTypes
        '
        Me.pikRoomTypes.Size = New System.Drawing.Size(610, 279)
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Size = New System.Drawing.Size(610, 279)
        '
        'pikEventTypes
        '
        Me.pikEventTypes.Size = New System.Drawing.Size(610, 279)
        '
        'tabStatuses
        '
        Me.tabStatuses.Size = New System.Drawing.Size(610, 279)
        '
        'pikStatuses
        '
        Me.pikStatuses.Size = New System.Drawing.Size(610, 279)
        '
        'tabCategories
        '
        Me.tabCategories.Size = New System.Drawing.Size(610, 279)
        '
        'pikCategories
        '
        Me.pikCategories.Size = New System.Drawing.Size(610, 279)
        '
        'tabBuildings
        '
        Me.tabBuildings.Size = New System.Drawing.Size(610, 279)
        '
        'pikBuildings
        '
        Me.pikBuildings.Size = New System.Drawing.Size(610, 255)
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.Location = New System.Drawing.Point(0, 255)
        Me.chkIncludeInactiveRooms.Size = New System.Drawing.Size(610, 24)
        Me.chkIncludeInactiveRooms.Visible = True
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.lblActiveScenario)
        Me.tabDateRange.Controls.Add(Me.pnlRoomUtilizationTimes)
        Me.tabDateRange.Controls.Add(Me.lblScenario)
        Me.tabDateRange.Controls.Add(Me.cboScenario)
        Me.tabDateRange.Controls.Add(Me.Label4)
        Me.tabDateRange.Controls.Add(Me.cboTerm)
        Me.tabDateRange.Controls.Add(Me.lblDomain)
        Me.tabDateRange.Controls.Add(Me.cboDomain)
        Me.tabDateRange.Controls.Add(Me.timTimeframeEnd)
        Me.tabDateRange.Controls.Add(Me.Label7)
        Me.tabDateRange.Controls.Add(Me.Label6)
        Me.tabDateRange.Controls.Add(Me.timTimeframeStart)
        Me.tabDateRange.Size = New System.Drawing.Size(610, 279)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblStartingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblEndingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateStart, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateEnd, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.pnlTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkUseSpecificTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.timTimeframeStart, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label6, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label7, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.timTimeframeEnd, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboDomain, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDomain, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboTerm, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label4, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboScenario, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblScenario, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.pnlRoomUtilizationTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblActiveScenario, 0)
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Location = New System.Drawing.Point(2, 132)
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(142, 188)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.Size = New System.Drawing.Size(460, 20)
        Me.txtReportComment.TabIndex = 6
        '
        'lblReportComment
        '
        Me.lblReportComment.Location = New System.Drawing.Point(2, 188)
        '
        'pnlTimes
        '
        Me.pnlTimes.Location = New System.Drawing.Point(253, 84)
        Me.pnlTimes.TabIndex = 3
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(2, 160)
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(142, 160)
        Me.cboFormat.Size = New System.Drawing.Size(264, 21)
        Me.cboFormat.TabIndex = 6
        '
        'calDateEnd
        '
        Me.calDateEnd.Location = New System.Drawing.Point(142, 108)
        '
        'calDateStart
        '
        Me.calDateStart.Location = New System.Drawing.Point(142, 84)
        '
        'lblEndingDate
        '
        Me.lblEndingDate.Location = New System.Drawing.Point(2, 108)
        '
        'lblStartingDate
        '
        Me.lblStartingDate.Location = New System.Drawing.Point(2, 84)
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Controls.Add(Me.tabUnits)
        Me.tabReportSetup.Controls.Add(Me.tabCourseTypes)
        Me.tabReportSetup.Controls.Add(Me.tabCampusBuildings)
        Me.tabReportSetup.Controls.Add(Me.tabCampusRoomTypes)
        Me.tabReportSetup.Size = New System.Drawing.Size(618, 305)
        '
        'tabFloors
        '
        Me.tabFloors.Size = New System.Drawing.Size(610, 279)
        '
        'pikFloors
        '
        Me.pikFloors.Size = New System.Drawing.Size(610, 279)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'timTimeframeStart
        '
        Me.timTimeframeStart.BackColor = System.Drawing.SystemColors.Control
        Me.timTimeframeStart.DefaultTime = New Date(CType(0, Long))
        Me.timTimeframeStart.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
        Me.timTimeframeStart.Location = New System.Drawing.Point(142, 134)
        Me.timTimeframeStart.LockTimeSelection = False
        Me.timTimeframeStart.Name = "timTimeframeStart"
        Me.timTimeframeStart.Size = New System.Drawing.Size(84, 20)
        Me.timTimeframeStart.TabIndex = 3
        Me.timTimeframeStart.Tag = "TimeframeStart"
        Me.timTimeframeStart.TimeFormat = "h:mm tt"
        Me.timTimeframeStart.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Fifteen
        Me.timTimeframeStart.TimeSelected = New Date(CType(0, Long))
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(2, 137)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(84, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Timeframe Start:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.AutoSize = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(232, 137)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 14
        Me.Label7.Text = "to"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timTimeframeEnd
        '
        Me.timTimeframeEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timTimeframeEnd.DefaultTime = New Date(CType(0, Long))
        Me.timTimeframeEnd.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.EndTime
        Me.timTimeframeEnd.Enabled = False
        Me.timTimeframeEnd.Location = New System.Drawing.Point(253, 134)
        Me.timTimeframeEnd.LockTimeSelection = False
        Me.timTimeframeEnd.Name = "timTimeframeEnd"
        Me.timTimeframeEnd.Size = New System.Drawing.Size(84, 20)
        Me.timTimeframeEnd.TabIndex = 4
        Me.timTimeframeEnd.Tag = "TimeframeEnd"
        Me.timTimeframeEnd.TimeFormat = "h:mm tt"
        Me.timTimeframeEnd.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Fifteen
        Me.timTimeframeEnd.TimeSelected = New Date(CType(0, Long))
        '
        'tabUnits
        '
        Me.tabUnits.Controls.Add(Me.pikUnits)
        Me.tabUnits.Location = New System.Drawing.Point(4, 22)
        Me.tabUnits.Name = "tabUnits"
        Me.tabUnits.Size = New System.Drawing.Size(610, 279)
        Me.tabUnits.TabIndex = 12
        Me.tabUnits.Text = "Units"
        '
        'pikUnits
        '
        Me.pikUnits.AllowAddAll = True
        Me.pikUnits.AllowRemoveAll = True
        Me.pikUnits.AvailableColumnsVisible = 1
        Me.pikUnits.AvailableIDColumn = -9999
        Me.pikUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikUnits.FilterAddAll = "Selected <> 2"
        Me.pikUnits.FilterAvailable = "Selected = 0"
        Me.pikUnits.FilterPreselected = "Selected = 2"
        Me.pikUnits.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0"
        Me.pikUnits.FilterPreSelectedSelected = "Selected <> 0"
        Me.pikUnits.FilterRemoveAll = "Selected <> 2"
        Me.pikUnits.FilterSelected = "Selected = 1"
        Me.pikUnits.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikUnits.Items = Nothing
        Me.pikUnits.Location = New System.Drawing.Point(0, 0)
        Me.pikUnits.LockSelection = False
        Me.pikUnits.Name = "pikUnits"
        Me.pikUnits.NonNumericIDColumn = False
        Me.pikUnits.PreSelectedHeaderText = Nothing
        Me.pikUnits.PreSelectedItemsSelectable = False
        Me.pikUnits.PreSelectedItemsUnselectableOnly = False
        Me.pikUnits.RoomFeatures = False
        Me.pikUnits.SelectedColumnsVisible = 1
        Me.pikUnits.SelectedHeaderText = "Selected"
        Me.pikUnits.SelectedIDColumn = -9999
        Me.pikUnits.SequenceSelectedItems = False
        Me.pikUnits.ShowInactive = False
        Me.pikUnits.Size = New System.Drawing.Size(610, 279)
        Me.pikUnits.TabIndex = 0
        '
        'tabCourseTypes
        '
        Me.tabCourseTypes.Controls.Add(Me.pikCourseTypes)
        Me.tabCourseTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabCourseTypes.Name = "tabCourseTypes"
        Me.tabCourseTypes.Size = New System.Drawing.Size(610, 279)
        Me.tabCourseTypes.TabIndex = 14
        Me.tabCourseTypes.Text = "Course Types"
        '
        'pikCourseTypes
        '
        Me.pikCourseTypes.AllowAddAll = True
        Me.pikCourseTypes.AllowRemoveAll = True
        Me.pikCourseTypes.AvailableColumnsVisible = 1
        Me.pikCourseTypes.AvailableIDColumn = -9999
        Me.pikCourseTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCourseTypes.FilterAddAll = "Selected <> 2"
        Me.pikCourseTypes.FilterAvailable = "Selected = 0"
        Me.pikCourseTypes.FilterPreselected = "Selected = 2"
        Me.pikCourseTypes.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0"
        Me.pikCourseTypes.FilterPreSelectedSelected = "Selected <> 0"
        Me.pikCourseTypes.FilterRemoveAll = "Selected <> 2"
        Me.pikCourseTypes.FilterSelected = "Selected = 1"
        Me.pikCourseTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikCourseTypes.Items = Nothing
        Me.pikCourseTypes.Location = New System.Drawing.Point(0, 0)
        Me.pikCourseTypes.LockSelection = False
        Me.pikCourseTypes.Name = "pikCourseTypes"
        Me.pikCourseTypes.NonNumericIDColumn = False
        Me.pikCourseTypes.PreSelectedHeaderText = Nothing
        Me.pikCourseTypes.PreSelectedItemsSelectable = False
        Me.pikCourseTypes.PreSelectedItemsUnselectableOnly = False
        Me.pikCourseTypes.RoomFeatures = False
        Me.pikCourseTypes.SelectedColumnsVisible = 1
        Me.pikCourseTypes.SelectedHeaderText = "Selected"
        Me.pikCourseTypes.SelectedIDColumn = -9999
        Me.pikCourseTypes.SequenceSelectedItems = False
        Me.pikCourseTypes.ShowInactive = False
        Me.pikCourseTypes.Size = New System.Drawing.Size(610, 279)
        Me.pikCourseTypes.TabIndex = 0
        '
        'tabCampusBuildings
        '
        Me.tabCampusBuildings.Controls.Add(Me.pikCampusBuildings)
        Me.tabCampusBuildings.Location = New System.Drawing.Point(4, 22)
        Me.tabCampusBuildings.Name = "tabCampusBuildings"
        Me.tabCampusBuildings.Size = New System.Drawing.Size(610, 279)
        Me.tabCampusBuildings.TabIndex = 15
        Me.tabCampusBuildings.Text = "Buildings"
        '
        'pikCampusBuildings
        '
        Me.pikCampusBuildings.AllowAddAll = True
        Me.pikCampusBuildings.AllowRemoveAll = True
        Me.pikCampusBuildings.AvailableColumnsVisible = 2
        Me.pikCampusBuildings.AvailableIDColumn = -9999
        Me.pikCampusBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCampusBuildings.FilterAddAll = "Selected <> 2"
        Me.pikCampusBuildings.FilterAvailable = "Selected = 0"
        Me.pikCampusBuildings.FilterPreselected = "Selected = 2"
        Me.pikCampusBuildings.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0"
        Me.pikCampusBuildings.FilterPreSelectedSelected = "Selected <> 0"
        Me.pikCampusBuildings.FilterRemoveAll = "Selected <> 2"
        Me.pikCampusBuildings.FilterSelected = "Selected = 1"
        Me.pikCampusBuildings.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikCampusBuildings.Items = Nothing
        Me.pikCampusBuildings.Location = New System.Drawing.Point(0, 0)
        Me.pikCampusBuildings.LockSelection = False
        Me.pikCampusBuildings.Name = "pikCampusBuildings"
        Me.pikCampusBuildings.NonNumericIDColumn = False
        Me.pikCampusBuildings.PreSelectedHeaderText = Nothing
        Me.pikCampusBuildings.PreSelectedItemsSelectable = False
        Me.pikCampusBuildings.PreSelectedItemsUnselectableOnly = False
        Me.pikCampusBuildings.RoomFeatures = False
        Me.pikCampusBuildings.SelectedColumnsVisible = 2
        Me.pikCampusBuildings.SelectedHeaderText = "Selected"
        Me.pikCampusBuildings.SelectedIDColumn = -9999
        Me.pikCampusBuildings.SequenceSelectedItems = False
        Me.pikCampusBuildings.ShowInactive = False
        Me.pikCampusBuildings.Size = New System.Drawing.Size(610, 279)
        Me.pikCampusBuildings.TabIndex = 0
        '
        'tabCampusRoomTypes
        '
        Me.tabCampusRoomTypes.Controls.Add(Me.pikCampusRoomTypes)
        Me.tabCampusRoomTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabCampusRoomTypes.Name = "tabCampusRoomTypes"
        Me.tabCampusRoomTypes.Size = New System.Drawing.Size(610, 279)
        Me.tabCampusRoomTypes.TabIndex = 16
        Me.tabCampusRoomTypes.Text = "Room Types"
        '
        'pikCampusRoomTypes
        '
        Me.pikCampusRoomTypes.AllowAddAll = True
        Me.pikCampusRoomTypes.AllowRemoveAll = True
        Me.pikCampusRoomTypes.AvailableColumnsVisible = 1
        Me.pikCampusRoomTypes.AvailableIDColumn = -9999
        Me.pikCampusRoomTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCampusRoomTypes.FilterAddAll = "Selected <> 2"
        Me.pikCampusRoomTypes.FilterAvailable = "Selected = 0"
        Me.pikCampusRoomTypes.FilterPreselected = "Selected = 2"
        Me.pikCampusRoomTypes.FilterPreSelectedAddAll = "Selected <> 1 AND Active <> 0"
        Me.pikCampusRoomTypes.FilterPreSelectedSelected = "Selected <> 0"
        Me.pikCampusRoomTypes.FilterRemoveAll = "Selected <> 2"
        Me.pikCampusRoomTypes.FilterSelected = "Selected = 1"
        Me.pikCampusRoomTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
        Me.pikCampusRoomTypes.Items = Nothing
        Me.pikCampusRoomTypes.Location = New System.Drawing.Point(0, 0)
        Me.pikCampusRoomTypes.LockSelection = False
        Me.pikCampusRoomTypes.Name = "pikCampusRoomTypes"
        Me.pikCampusRoomTypes.NonNumericIDColumn = False
        Me.pikCampusRoomTypes.PreSelectedHeaderText = Nothing
        Me.pikCampusRoomTypes.PreSelectedItemsSelectable = False
        Me.pikCampusRoomTypes.PreSelectedItemsUnselectableOnly = False
        Me.pikCampusRoomTypes.RoomFeatures = False
        Me.pikCampusRoomTypes.SelectedColumnsVisible = 1
        Me.pikCampusRoomTypes.SelectedHeaderText = "Selected"
        Me.pikCampusRoomTypes.SelectedIDColumn = -9999
        Me.pikCampusRoomTypes.SequenceSelectedItems = False
        Me.pikCampusRoomTypes.ShowInactive = False
        Me.pikCampusRoomTypes.Size = New System.Drawing.Size(610, 279)
        Me.pikCampusRoomTypes.TabIndex = 0
        '
        'lblScenario
        '
        Me.lblScenario.AutoEllipsis = True
        Me.lblScenario.AutoSize = True
        Me.lblScenario.HighlightBorder = False
        Me.lblScenario.Location = New System.Drawing.Point(2, 60)
        Me.lblScenario.Name = "lblScenario"
        Me.lblScenario.Size = New System.Drawing.Size(52, 13)
        Me.lblScenario.TabIndex = 137
        Me.lblScenario.Text = "Scenario:"
        Me.lblScenario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboScenario
        '
        Me.cboScenario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboScenario.DisplayMember = "Description"
        Me.cboScenario.FormattingEnabled = True
        Me.cboScenario.InitialValueIsNothing = False
        Me.cboScenario.Location = New System.Drawing.Point(142, 57)
        Me.cboScenario.Name = "cboScenario"
        Me.cboScenario.PreventDropDown = False
        Me.cboScenario.SelectNothingFlag = False
        Me.cboScenario.Size = New System.Drawing.Size(430, 21)
        Me.cboScenario.TabIndex = 134
        Me.cboScenario.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(2, 33)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 136
        Me.Label4.Text = "Term:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTerm
        '
        Me.cboTerm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTerm.DisplayMember = "Description"
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.InitialValueIsNothing = False
        Me.cboTerm.Location = New System.Drawing.Point(142, 30)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.PreventDropDown = False
        Me.cboTerm.SelectNothingFlag = False
        Me.cboTerm.Size = New System.Drawing.Size(430, 21)
        Me.cboTerm.TabIndex = 133
        Me.cboTerm.ValueMember = "DomainTermID"
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(2, 6)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(105, 18)
        Me.lblDomain.TabIndex = 135
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomain
        '
        Me.cboDomain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDomain.DisplayMember = "Description"
        Me.cboDomain.FormattingEnabled = True
        Me.cboDomain.InitialValueIsNothing = False
        Me.cboDomain.Location = New System.Drawing.Point(142, 3)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(430, 21)
        Me.cboDomain.TabIndex = 132
        Me.cboDomain.Tag = "DomainID"
        Me.cboDomain.ValueMember = "ID"
        '
        'chkSunday
        '
        Me.chkSunday.AutoEllipsis = True
        Me.chkSunday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSunday.Location = New System.Drawing.Point(205, 38)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(160, 24)
        Me.chkSunday.TabIndex = 21
        Me.chkSunday.Tag = "IncludeSunday"
        Me.chkSunday.Text = "Include Sundays?"
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoEllipsis = True
        Me.chkSaturday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSaturday.Location = New System.Drawing.Point(205, 14)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(160, 24)
        Me.chkSaturday.TabIndex = 20
        Me.chkSaturday.Tag = "IncludeSaturday"
        Me.chkSaturday.Text = "Include Saturdays?"
        '
        'chkFriday
        '
        Me.chkFriday.AutoEllipsis = True
        Me.chkFriday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFriday.Location = New System.Drawing.Point(13, 110)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(160, 24)
        Me.chkFriday.TabIndex = 19
        Me.chkFriday.Tag = "IncludeFriday"
        Me.chkFriday.Text = "Include Fridays?"
        '
        'chkThursday
        '
        Me.chkThursday.AutoEllipsis = True
        Me.chkThursday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkThursday.Location = New System.Drawing.Point(13, 86)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(160, 24)
        Me.chkThursday.TabIndex = 18
        Me.chkThursday.Tag = "IncludeThursday"
        Me.chkThursday.Text = "Include Thursdays?"
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoEllipsis = True
        Me.chkWednesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWednesday.Location = New System.Drawing.Point(13, 62)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(160, 24)
        Me.chkWednesday.TabIndex = 17
        Me.chkWednesday.Tag = "IncludeWednesday"
        Me.chkWednesday.Text = "Include Wednesdays?"
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoEllipsis = True
        Me.chkTuesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTuesday.Location = New System.Drawing.Point(13, 38)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(160, 24)
        Me.chkTuesday.TabIndex = 16
        Me.chkTuesday.Tag = "IncludeTuesday"
        Me.chkTuesday.Text = "Include Tuesdays?"
        '
        'chkMonday
        '
        Me.chkMonday.AutoEllipsis = True
        Me.chkMonday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMonday.Location = New System.Drawing.Point(13, 14)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(160, 24)
        Me.chkMonday.TabIndex = 15
        Me.chkMonday.Tag = "IncludeMonday"
        Me.chkMonday.Text = "Include Mondays?"
        '
        'pnlRoomUtilizationTimes
        '
        Me.pnlRoomUtilizationTimes.Controls.Add(Me.timEnd)
        Me.pnlRoomUtilizationTimes.Controls.Add(Me.Label3)
        Me.pnlRoomUtilizationTimes.Controls.Add(Me.timStart)
        Me.pnlRoomUtilizationTimes.Controls.Add(Me.Label2)
        Me.pnlRoomUtilizationTimes.Location = New System.Drawing.Point(253, 84)
        Me.pnlRoomUtilizationTimes.Name = "pnlRoomUtilizationTimes"
        Me.pnlRoomUtilizationTimes.Size = New System.Drawing.Size(228, 44)
        Me.pnlRoomUtilizationTimes.TabIndex = 138
        '
        'timEnd
        '
        Me.timEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timEnd.DefaultTime = New Date(CType(0, Long))
        Me.timEnd.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.EndTime
        Me.timEnd.Location = New System.Drawing.Point(140, 24)
        Me.timEnd.LockTimeSelection = False
        Me.timEnd.Name = "timEnd"
        Me.timEnd.Size = New System.Drawing.Size(84, 20)
        Me.timEnd.TabIndex = 1
        Me.timEnd.Tag = "EndingTime"
        Me.timEnd.TimeFormat = "h:mm tt"
        Me.timEnd.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Fifteen
        Me.timEnd.TimeSelected = New Date(CType(0, Long))
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(0, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(136, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Ending Time (inclusive):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timStart
        '
        Me.timStart.BackColor = System.Drawing.SystemColors.Control
        Me.timStart.DefaultTime = New Date(CType(0, Long))
        Me.timStart.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
        Me.timStart.Location = New System.Drawing.Point(140, 0)
        Me.timStart.LockTimeSelection = False
        Me.timStart.Name = "timStart"
        Me.timStart.Size = New System.Drawing.Size(84, 20)
        Me.timStart.TabIndex = 0
        Me.timStart.Tag = "StartingTime"
        Me.timStart.TimeFormat = "h:mm tt"
        Me.timStart.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Fifteen
        Me.timStart.TimeSelected = New Date(CType(0, Long))
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 23)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Starting Time (inclusive):"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblActiveScenario
        '
        Me.lblActiveScenario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblActiveScenario.AutoEllipsis = True
        Me.lblActiveScenario.AutoSize = True
        Me.lblActiveScenario.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblActiveScenario.HighlightBorder = False
        Me.lblActiveScenario.Location = New System.Drawing.Point(578, 60)
        Me.lblActiveScenario.Name = "lblActiveScenario"
        Me.lblActiveScenario.Size = New System.Drawing.Size(82, 13)
        Me.lblActiveScenario.TabIndex = 139
        Me.lblActiveScenario.Text = "Active Scenario"
        Me.lblActiveScenario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIncludeAllActiveScenarios
        '
        Me.chkIncludeAllActiveScenarios.AutoEllipsis = True
        Me.chkIncludeAllActiveScenarios.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeAllActiveScenarios.Location = New System.Drawing.Point(13, 136)
        Me.chkIncludeAllActiveScenarios.Name = "chkIncludeAllActiveScenarios"
        Me.chkIncludeAllActiveScenarios.Size = New System.Drawing.Size(352, 24)
        Me.chkIncludeAllActiveScenarios.TabIndex = 22
        Me.chkIncludeAllActiveScenarios.Tag = "IncludeAllActiveScenarios"
        Me.chkIncludeAllActiveScenarios.Text = "Include All Active Scenarios in other Domains:"
        '
        'chkIncludeInactiveRoomCourses
        '
        Me.chkIncludeInactiveRoomCourses.AutoEllipsis = True
        Me.chkIncludeInactiveRoomCourses.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeInactiveRoomCourses.Location = New System.Drawing.Point(13, 162)
        Me.chkIncludeInactiveRoomCourses.Name = "chkIncludeInactiveRoomCourses"
        Me.chkIncludeInactiveRoomCourses.Size = New System.Drawing.Size(352, 24)
        Me.chkIncludeInactiveRoomCourses.TabIndex = 23
        Me.chkIncludeInactiveRoomCourses.Tag = "IncludeInactiveRoomCourses"
        Me.chkIncludeInactiveRoomCourses.Text = "Include Inactive Rooms:"
        '
        'frmReportSetupRoomUtilizationByHour
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(626, 367)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReportSetupRoomUtilizationByHour"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.pnlOptions.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.tabGroupTypes.ResumeLayout(False)
        Me.tabRoomTypes.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.tabStatuses.ResumeLayout(False)
        Me.tabCategories.ResumeLayout(False)
        Me.tabBuildings.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.pnlTimes.ResumeLayout(False)
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabFloors.ResumeLayout(False)
        Me.tabUnits.ResumeLayout(False)
        Me.tabCourseTypes.ResumeLayout(False)
        Me.tabCampusBuildings.ResumeLayout(False)
        Me.tabCampusRoomTypes.ResumeLayout(False)
        Me.pnlRoomUtilizationTimes.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents timTimeframeStart As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timTimeframeEnd As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents tabUnits As System.Windows.Forms.TabPage
    Friend WithEvents pikUnits As TELLERA.Common.Controls.Picker
    Friend WithEvents tabCourseTypes As System.Windows.Forms.TabPage
    Friend WithEvents pikCourseTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents tabCampusBuildings As System.Windows.Forms.TabPage
    Friend WithEvents pikCampusBuildings As TELLERA.Common.Controls.Picker
    Friend WithEvents tabCampusRoomTypes As System.Windows.Forms.TabPage
    Friend WithEvents pikCampusRoomTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents lblScenario As TELLERA.Common.Controls.Label
    Friend WithEvents cboScenario As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTerm As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents chkSunday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSaturday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkFriday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkThursday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkWednesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkTuesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkMonday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlRoomUtilizationTimes As System.Windows.Forms.Panel
    Friend WithEvents timEnd As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents timStart As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents lblActiveScenario As TELLERA.Common.Controls.Label
    Friend WithEvents chkIncludeAllActiveScenarios As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkIncludeInactiveRoomCourses As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
End Class
