<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupCourses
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
        Me.tabUnits = New System.Windows.Forms.TabPage()
        Me.pikUnits = New TELLERA.Common.Controls.Picker()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.cboTerm = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDomain = New TELLERA.Common.Controls.Label()
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkShowCourseDates = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowAllCourses = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblShowChanges = New TELLERA.Common.Controls.Label()
        Me.cboShowChanges = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblScenario = New TELLERA.Common.Controls.Label()
        Me.cboScenario = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.tabCourseTypes = New System.Windows.Forms.TabPage()
        Me.pikCourseTypes = New TELLERA.Common.Controls.Picker()
        Me.pikCampusRoomTypes = New TELLERA.Common.Controls.Picker()
        Me.tabCampusRoomTypes = New System.Windows.Forms.TabPage()
        Me.pikCampusBuildings = New TELLERA.Common.Controls.Picker()
        Me.tabCampusBuildings = New System.Windows.Forms.TabPage()
        Me.chkShowUnassignedRooms = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowChanges = New System.Windows.Forms.Panel()
        Me.gbCourseState = New System.Windows.Forms.GroupBox()
        Me.rdoShowCancelledState = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoShowAllStates = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoShowEditedState = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoShowNewState = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.chkHideHistoryDetails = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowLatestChangesOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowRoomChanges = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowCourseDates = New System.Windows.Forms.Panel()
        Me.pnlShowAllCourses = New System.Windows.Forms.Panel()
        Me.pnlShowUnassignedRooms = New System.Windows.Forms.Panel()
        Me.lblActiveScenario = New TELLERA.Common.Controls.Label()
        Me.pnlShowUDFs = New System.Windows.Forms.Panel()
        Me.chkShowUDFs = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowFinalExam = New System.Windows.Forms.Panel()
        Me.rdoFEOrphaned = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoFEUnassigned = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoFEDifferentRooms = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoFEAll = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.pnlShowNotes = New System.Windows.Forms.Panel()
        Me.chkShowNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowFENotRequired = New System.Windows.Forms.Panel()
        Me.chkShowFENotRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowFESpecialExams = New System.Windows.Forms.Panel()
        Me.chkShowFESpecialExams = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlAvailability = New System.Windows.Forms.Panel()
        Me.numHighAvailability = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.numLowAvailability = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.pnlDomainActiveScenarios = New System.Windows.Forms.Panel()
        Me.pnlExcludeFinalExams = New System.Windows.Forms.Panel()
        Me.chkIncludeAllActiveScenarios = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkExcludeFinalExams = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlUsePageBreaks = New System.Windows.Forms.Panel()
        Me.chkUsePageBreaks = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowAllDatesInConflict = New System.Windows.Forms.Panel()
        Me.chkShowAllDatesInConflict = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabReportSetup.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        Me.tabBuildings.SuspendLayout()
        Me.tabCategories.SuspendLayout()
        Me.tabStatuses.SuspendLayout()
        Me.tabRoomTypes.SuspendLayout()
        Me.tabEventTypes.SuspendLayout()
        Me.tabGroupTypes.SuspendLayout()
        Me.tabUnits.SuspendLayout()
        Me.tabCourseTypes.SuspendLayout()
        Me.tabCampusRoomTypes.SuspendLayout()
        Me.tabCampusBuildings.SuspendLayout()
        Me.pnlShowChanges.SuspendLayout()
        Me.gbCourseState.SuspendLayout()
        Me.pnlShowCourseDates.SuspendLayout()
        Me.pnlShowAllCourses.SuspendLayout()
        Me.pnlShowUnassignedRooms.SuspendLayout()
        Me.pnlShowUDFs.SuspendLayout()
        Me.pnlShowFinalExam.SuspendLayout()
        Me.pnlShowNotes.SuspendLayout()
        Me.pnlShowFENotRequired.SuspendLayout()
        Me.pnlShowFESpecialExams.SuspendLayout()
        Me.pnlAvailability.SuspendLayout()
        Me.pnlDomainActiveScenarios.SuspendLayout()
        Me.pnlExcludeFinalExams.SuspendLayout()
        Me.pnlUsePageBreaks.SuspendLayout()
        Me.pnlShowAllDatesInConflict.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(388, 303)
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(472, 303)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 303)
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Controls.Add(Me.tabUnits)
        Me.tabReportSetup.Controls.Add(Me.tabCourseTypes)
        Me.tabReportSetup.Controls.Add(Me.tabCampusBuildings)
        Me.tabReportSetup.Controls.Add(Me.tabCampusRoomTypes)
        Me.tabReportSetup.Size = New System.Drawing.Size(564, 366)
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.lblActiveScenario)
        Me.tabDateRange.Controls.Add(Me.lblScenario)
        Me.tabDateRange.Controls.Add(Me.cboScenario)
        Me.tabDateRange.Controls.Add(Me.Label4)
        Me.tabDateRange.Controls.Add(Me.cboTerm)
        Me.tabDateRange.Controls.Add(Me.lblDomain)
        Me.tabDateRange.Controls.Add(Me.cboDomain)
        Me.tabDateRange.Size = New System.Drawing.Size(556, 341)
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
        Me.tabDateRange.Controls.SetChildIndex(Me.cboDomain, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDomain, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboTerm, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label4, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboScenario, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblScenario, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblActiveScenario, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.pnlShowAllDatesInConflict)
        Me.tabOptions.Controls.Add(Me.pnlUsePageBreaks)
        Me.tabOptions.Controls.Add(Me.pnlShowFESpecialExams)
        Me.tabOptions.Controls.Add(Me.pnlShowFENotRequired)
        Me.tabOptions.Controls.Add(Me.pnlShowFinalExam)
        Me.tabOptions.Controls.Add(Me.pnlShowNotes)
        Me.tabOptions.Controls.Add(Me.pnlShowUDFs)
        Me.tabOptions.Controls.Add(Me.pnlShowUnassignedRooms)
        Me.tabOptions.Controls.Add(Me.pnlShowAllCourses)
        Me.tabOptions.Controls.Add(Me.pnlShowCourseDates)
        Me.tabOptions.Controls.Add(Me.pnlShowChanges)
        Me.tabOptions.Controls.Add(Me.pnlAvailability)
        Me.tabOptions.Controls.Add(Me.pnlDomainActiveScenarios)
        Me.tabOptions.Controls.Add(Me.pnlExcludeFinalExams)
        Me.tabOptions.Size = New System.Drawing.Size(556, 340)
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(4, 88)
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(268, 303)
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Visible = False
        '
        'lblEndingDate
        '
        Me.lblEndingDate.Location = New System.Drawing.Point(1, 32)
        Me.lblEndingDate.Visible = False
        '
        'lblStartingDate
        '
        Me.lblStartingDate.Visible = False
        '
        'calDateEnd
        '
        Me.calDateEnd.Visible = False
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(116, 116)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.Size = New System.Drawing.Size(436, 20)
        Me.txtReportComment.TabIndex = 6
        '
        'lblReportComment
        '
        Me.lblReportComment.Location = New System.Drawing.Point(4, 116)
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(356, 303)
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(116, 88)
        Me.cboFormat.Size = New System.Drawing.Size(256, 21)
        Me.cboFormat.TabIndex = 5
        '
        'calDateStart
        '
        Me.calDateStart.Visible = False
        '
        'tabBuildings
        '
        Me.tabBuildings.Size = New System.Drawing.Size(556, 341)
        '
        'tabCategories
        '
        Me.tabCategories.Size = New System.Drawing.Size(556, 341)
        '
        'tabStatuses
        '
        Me.tabStatuses.Size = New System.Drawing.Size(556, 341)
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Size = New System.Drawing.Size(556, 341)
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Size = New System.Drawing.Size(556, 341)
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Size = New System.Drawing.Size(556, 341)
        '
        'pikBuildings
        '
        Me.pikBuildings.Size = New System.Drawing.Size(556, 317)
        '
        'pikCategories
        '
        Me.pikCategories.Size = New System.Drawing.Size(556, 341)
        '
        'pikStatuses
        '
        Me.pikStatuses.Size = New System.Drawing.Size(556, 341)
        '
        'pikEventTypes
        '
        Me.pikEventTypes.Size = New System.Drawing.Size(556, 341)
        '
        'pikRoomTypes
        '
        Me.pikRoomTypes.Size = New System.Drawing.Size(556, 341)
        '
        'pikGroupTypes
        '
        Me.pikGroupTypes.Size = New System.Drawing.Size(556, 341)
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.Location = New System.Drawing.Point(0, 317)
        Me.chkIncludeInactiveRooms.Size = New System.Drawing.Size(556, 24)
        '
        'tabUnits
        '
        Me.tabUnits.Controls.Add(Me.pikUnits)
        Me.tabUnits.Location = New System.Drawing.Point(4, 22)
        Me.tabUnits.Name = "tabUnits"
        Me.tabUnits.Size = New System.Drawing.Size(556, 341)
        Me.tabUnits.TabIndex = 11
        Me.tabUnits.Text = "Units"
        '
        'pikUnits
        '
        Me.pikUnits.AllowAddAll = True
        Me.pikUnits.AllowRemoveAll = True
        Me.pikUnits.AvailableColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikUnits.AvailableIDColumn = -9999
        Me.pikUnits.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikUnits.FilterAddAll = "Selected <> 2"
        Me.pikUnits.FilterAvailable = "Selected = 0"
        Me.pikUnits.FilterPreselected = "Selected = 2"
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
        Me.pikUnits.SelectedColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikUnits.SelectedHeaderText = "Selected"
        Me.pikUnits.SelectedIDColumn = -9999
        Me.pikUnits.SequenceSelectedItems = False
        Me.pikUnits.ShowInactive = False
        Me.pikUnits.Size = New System.Drawing.Size(556, 341)
        Me.pikUnits.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(4, 37)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 124
        Me.Label4.Text = "Term:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTerm
        '
        Me.cboTerm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTerm.DisplayMember = "Description"
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.InitialValueIsNothing = False
        Me.cboTerm.Location = New System.Drawing.Point(116, 34)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.PreventDropDown = False
        Me.cboTerm.SelectNothingFlag = False
        Me.cboTerm.Size = New System.Drawing.Size(256, 21)
        Me.cboTerm.TabIndex = 3
        Me.cboTerm.ValueMember = "DomainTermID"
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(4, 10)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(105, 18)
        Me.lblDomain.TabIndex = 123
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomain
        '
        Me.cboDomain.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboDomain.DisplayMember = "Description"
        Me.cboDomain.FormattingEnabled = True
        Me.cboDomain.InitialValueIsNothing = False
        Me.cboDomain.Location = New System.Drawing.Point(116, 7)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(256, 21)
        Me.cboDomain.TabIndex = 0
        Me.cboDomain.Tag = "DomainID"
        Me.cboDomain.ValueMember = "ID"
        '
        'chkShowCourseDates
        '
        Me.chkShowCourseDates.AutoEllipsis = True
        Me.chkShowCourseDates.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowCourseDates.Checked = True
        Me.chkShowCourseDates.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowCourseDates.Location = New System.Drawing.Point(6, 1)
        Me.chkShowCourseDates.Name = "chkShowCourseDates"
        Me.chkShowCourseDates.Size = New System.Drawing.Size(197, 24)
        Me.chkShowCourseDates.TabIndex = 0
        Me.chkShowCourseDates.Tag = "ShowCourseDates"
        Me.chkShowCourseDates.Text = "Show Course Dates:"
        Me.chkShowCourseDates.UseVisualStyleBackColor = True
        '
        'chkShowAllCourses
        '
        Me.chkShowAllCourses.AutoEllipsis = True
        Me.chkShowAllCourses.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowAllCourses.Location = New System.Drawing.Point(6, 3)
        Me.chkShowAllCourses.Name = "chkShowAllCourses"
        Me.chkShowAllCourses.Size = New System.Drawing.Size(197, 24)
        Me.chkShowAllCourses.TabIndex = 0
        Me.chkShowAllCourses.Tag = "ShowAllCourses"
        Me.chkShowAllCourses.Text = "Show All Courses:"
        Me.chkShowAllCourses.UseVisualStyleBackColor = True
        '
        'lblShowChanges
        '
        Me.lblShowChanges.AutoEllipsis = True
        Me.lblShowChanges.HighlightBorder = False
        Me.lblShowChanges.Location = New System.Drawing.Point(7, 14)
        Me.lblShowChanges.Name = "lblShowChanges"
        Me.lblShowChanges.Size = New System.Drawing.Size(105, 18)
        Me.lblShowChanges.TabIndex = 129
        Me.lblShowChanges.Text = "Show Changes:"
        Me.lblShowChanges.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboShowChanges
        '
        Me.cboShowChanges.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboShowChanges.DisplayMember = "Description"
        Me.cboShowChanges.FormattingEnabled = True
        Me.cboShowChanges.InitialValueIsNothing = False
        Me.cboShowChanges.Location = New System.Drawing.Point(188, 11)
        Me.cboShowChanges.Name = "cboShowChanges"
        Me.cboShowChanges.PreventDropDown = False
        Me.cboShowChanges.SelectNothingFlag = False
        Me.cboShowChanges.Size = New System.Drawing.Size(244, 21)
        Me.cboShowChanges.TabIndex = 0
        Me.cboShowChanges.Tag = "ShowChanges"
        Me.cboShowChanges.ValueMember = "ID"
        '
        'lblScenario
        '
        Me.lblScenario.AutoEllipsis = True
        Me.lblScenario.AutoSize = True
        Me.lblScenario.HighlightBorder = False
        Me.lblScenario.Location = New System.Drawing.Point(4, 64)
        Me.lblScenario.Name = "lblScenario"
        Me.lblScenario.Size = New System.Drawing.Size(52, 13)
        Me.lblScenario.TabIndex = 131
        Me.lblScenario.Text = "Scenario:"
        Me.lblScenario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboScenario
        '
        Me.cboScenario.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboScenario.DisplayMember = "Description"
        Me.cboScenario.FormattingEnabled = True
        Me.cboScenario.InitialValueIsNothing = False
        Me.cboScenario.Location = New System.Drawing.Point(116, 61)
        Me.cboScenario.Name = "cboScenario"
        Me.cboScenario.PreventDropDown = False
        Me.cboScenario.SelectNothingFlag = False
        Me.cboScenario.Size = New System.Drawing.Size(256, 21)
        Me.cboScenario.TabIndex = 4
        Me.cboScenario.ValueMember = "ID"
        '
        'tabCourseTypes
        '
        Me.tabCourseTypes.Controls.Add(Me.pikCourseTypes)
        Me.tabCourseTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabCourseTypes.Name = "tabCourseTypes"
        Me.tabCourseTypes.Size = New System.Drawing.Size(556, 341)
        Me.tabCourseTypes.TabIndex = 13
        Me.tabCourseTypes.Text = "Course Types"
        '
        'pikCourseTypes
        '
        Me.pikCourseTypes.AllowAddAll = True
        Me.pikCourseTypes.AllowRemoveAll = True
        Me.pikCourseTypes.AvailableColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikCourseTypes.AvailableIDColumn = -9999
        Me.pikCourseTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCourseTypes.FilterAddAll = "Selected <> 2"
        Me.pikCourseTypes.FilterAvailable = "Selected = 0"
        Me.pikCourseTypes.FilterPreselected = "Selected = 2"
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
        Me.pikCourseTypes.SelectedColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikCourseTypes.SelectedHeaderText = "Selected"
        Me.pikCourseTypes.SelectedIDColumn = -9999
        Me.pikCourseTypes.SequenceSelectedItems = False
        Me.pikCourseTypes.ShowInactive = False
        Me.pikCourseTypes.Size = New System.Drawing.Size(556, 341)
        Me.pikCourseTypes.TabIndex = 0
        '
        'pikCampusRoomTypes
        '
        Me.pikCampusRoomTypes.AllowAddAll = True
        Me.pikCampusRoomTypes.AllowRemoveAll = True
        Me.pikCampusRoomTypes.AvailableColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikCampusRoomTypes.AvailableIDColumn = -9999
        Me.pikCampusRoomTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCampusRoomTypes.FilterAddAll = "Selected <> 2"
        Me.pikCampusRoomTypes.FilterAvailable = "Selected = 0"
        Me.pikCampusRoomTypes.FilterPreselected = "Selected = 2"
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
        Me.pikCampusRoomTypes.SelectedColumnsVisible = TELLERA.Common.Constants.NumColumns.Single
        Me.pikCampusRoomTypes.SelectedHeaderText = "Selected"
        Me.pikCampusRoomTypes.SelectedIDColumn = -9999
        Me.pikCampusRoomTypes.SequenceSelectedItems = False
        Me.pikCampusRoomTypes.ShowInactive = False
        Me.pikCampusRoomTypes.Size = New System.Drawing.Size(556, 341)
        Me.pikCampusRoomTypes.TabIndex = 0
        '
        'tabCampusRoomTypes
        '
        Me.tabCampusRoomTypes.Controls.Add(Me.pikCampusRoomTypes)
        Me.tabCampusRoomTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabCampusRoomTypes.Name = "tabCampusRoomTypes"
        Me.tabCampusRoomTypes.Size = New System.Drawing.Size(556, 341)
        Me.tabCampusRoomTypes.TabIndex = 15
        Me.tabCampusRoomTypes.Text = "Room Types"
        '
        'pikCampusBuildings
        '
        Me.pikCampusBuildings.AllowAddAll = True
        Me.pikCampusBuildings.AllowRemoveAll = True
        Me.pikCampusBuildings.AvailableColumnsVisible = TELLERA.Common.Constants.NumColumns.Double
        Me.pikCampusBuildings.AvailableIDColumn = -9999
        Me.pikCampusBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikCampusBuildings.FilterAddAll = "Selected <> 2"
        Me.pikCampusBuildings.FilterAvailable = "Selected = 0"
        Me.pikCampusBuildings.FilterPreselected = "Selected = 2"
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
        Me.pikCampusBuildings.SelectedColumnsVisible = TELLERA.Common.Constants.NumColumns.Double
        Me.pikCampusBuildings.SelectedHeaderText = "Selected"
        Me.pikCampusBuildings.SelectedIDColumn = -9999
        Me.pikCampusBuildings.SequenceSelectedItems = False
        Me.pikCampusBuildings.ShowInactive = False
        Me.pikCampusBuildings.Size = New System.Drawing.Size(556, 341)
        Me.pikCampusBuildings.TabIndex = 0
        '
        'tabCampusBuildings
        '
        Me.tabCampusBuildings.Controls.Add(Me.pikCampusBuildings)
        Me.tabCampusBuildings.Location = New System.Drawing.Point(4, 22)
        Me.tabCampusBuildings.Name = "tabCampusBuildings"
        Me.tabCampusBuildings.Size = New System.Drawing.Size(556, 341)
        Me.tabCampusBuildings.TabIndex = 14
        Me.tabCampusBuildings.Text = "Buildings"
        '
        'chkShowUnassignedRooms
        '
        Me.chkShowUnassignedRooms.AutoEllipsis = True
        Me.chkShowUnassignedRooms.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowUnassignedRooms.Checked = True
        Me.chkShowUnassignedRooms.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowUnassignedRooms.Location = New System.Drawing.Point(6, 3)
        Me.chkShowUnassignedRooms.Name = "chkShowUnassignedRooms"
        Me.chkShowUnassignedRooms.Size = New System.Drawing.Size(197, 24)
        Me.chkShowUnassignedRooms.TabIndex = 0
        Me.chkShowUnassignedRooms.Tag = "ShowUnassignedRooms"
        Me.chkShowUnassignedRooms.Text = "Show Unassigned Rooms:"
        Me.chkShowUnassignedRooms.UseVisualStyleBackColor = True
        '
        'pnlShowChanges
        '
        Me.pnlShowChanges.Controls.Add(Me.gbCourseState)
        Me.pnlShowChanges.Controls.Add(Me.chkHideHistoryDetails)
        Me.pnlShowChanges.Controls.Add(Me.chkShowLatestChangesOnly)
        Me.pnlShowChanges.Controls.Add(Me.chkShowRoomChanges)
        Me.pnlShowChanges.Controls.Add(Me.cboShowChanges)
        Me.pnlShowChanges.Controls.Add(Me.lblShowChanges)
        Me.pnlShowChanges.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowChanges.Location = New System.Drawing.Point(0, 85)
        Me.pnlShowChanges.Name = "pnlShowChanges"
        Me.pnlShowChanges.Size = New System.Drawing.Size(556, 166)
        Me.pnlShowChanges.TabIndex = 0
        '
        'gbCourseState
        '
        Me.gbCourseState.Controls.Add(Me.rdoShowCancelledState)
        Me.gbCourseState.Controls.Add(Me.rdoShowAllStates)
        Me.gbCourseState.Controls.Add(Me.rdoShowEditedState)
        Me.gbCourseState.Controls.Add(Me.rdoShowNewState)
        Me.gbCourseState.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbCourseState.Location = New System.Drawing.Point(26, 38)
        Me.gbCourseState.Name = "gbCourseState"
        Me.gbCourseState.Size = New System.Drawing.Size(406, 44)
        Me.gbCourseState.TabIndex = 132
        Me.gbCourseState.TabStop = False
        Me.gbCourseState.Text = "Course State"
        '
        'rdoShowCancelledState
        '
        Me.rdoShowCancelledState.AutoSize = True
        Me.rdoShowCancelledState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoShowCancelledState.Location = New System.Drawing.Point(292, 19)
        Me.rdoShowCancelledState.Name = "rdoShowCancelledState"
        Me.rdoShowCancelledState.Size = New System.Drawing.Size(72, 17)
        Me.rdoShowCancelledState.TabIndex = 3
        Me.rdoShowCancelledState.Tag = "ShowCancelledState"
        Me.rdoShowCancelledState.Text = "Cancelled"
        Me.rdoShowCancelledState.UseVisualStyleBackColor = True
        '
        'rdoShowAllStates
        '
        Me.rdoShowAllStates.AutoSize = True
        Me.rdoShowAllStates.Checked = True
        Me.rdoShowAllStates.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoShowAllStates.Location = New System.Drawing.Point(9, 19)
        Me.rdoShowAllStates.Name = "rdoShowAllStates"
        Me.rdoShowAllStates.Size = New System.Drawing.Size(36, 17)
        Me.rdoShowAllStates.TabIndex = 0
        Me.rdoShowAllStates.TabStop = True
        Me.rdoShowAllStates.Tag = "ShowAllStates"
        Me.rdoShowAllStates.Text = "All"
        Me.rdoShowAllStates.UseVisualStyleBackColor = True
        '
        'rdoShowEditedState
        '
        Me.rdoShowEditedState.AutoSize = True
        Me.rdoShowEditedState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoShowEditedState.Location = New System.Drawing.Point(190, 19)
        Me.rdoShowEditedState.Name = "rdoShowEditedState"
        Me.rdoShowEditedState.Size = New System.Drawing.Size(55, 17)
        Me.rdoShowEditedState.TabIndex = 2
        Me.rdoShowEditedState.Tag = "ShowEditedState"
        Me.rdoShowEditedState.Text = "Edited"
        Me.rdoShowEditedState.UseVisualStyleBackColor = True
        '
        'rdoShowNewState
        '
        Me.rdoShowNewState.AutoSize = True
        Me.rdoShowNewState.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoShowNewState.Location = New System.Drawing.Point(96, 19)
        Me.rdoShowNewState.Name = "rdoShowNewState"
        Me.rdoShowNewState.Size = New System.Drawing.Size(47, 17)
        Me.rdoShowNewState.TabIndex = 1
        Me.rdoShowNewState.Tag = "ShowNewState"
        Me.rdoShowNewState.Text = "New"
        Me.rdoShowNewState.UseVisualStyleBackColor = True
        '
        'chkHideHistoryDetails
        '
        Me.chkHideHistoryDetails.AutoEllipsis = True
        Me.chkHideHistoryDetails.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHideHistoryDetails.Location = New System.Drawing.Point(6, 143)
        Me.chkHideHistoryDetails.Name = "chkHideHistoryDetails"
        Me.chkHideHistoryDetails.Size = New System.Drawing.Size(197, 24)
        Me.chkHideHistoryDetails.TabIndex = 130
        Me.chkHideHistoryDetails.Tag = "HideHistoryDetails"
        Me.chkHideHistoryDetails.Text = "Hide Change Details:"
        Me.chkHideHistoryDetails.UseVisualStyleBackColor = True
        '
        'chkShowLatestChangesOnly
        '
        Me.chkShowLatestChangesOnly.AutoEllipsis = True
        Me.chkShowLatestChangesOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowLatestChangesOnly.Checked = True
        Me.chkShowLatestChangesOnly.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowLatestChangesOnly.Location = New System.Drawing.Point(6, 118)
        Me.chkShowLatestChangesOnly.Name = "chkShowLatestChangesOnly"
        Me.chkShowLatestChangesOnly.Size = New System.Drawing.Size(197, 24)
        Me.chkShowLatestChangesOnly.TabIndex = 5
        Me.chkShowLatestChangesOnly.Tag = "ShowLatestChangesOnly"
        Me.chkShowLatestChangesOnly.Text = "Show Latest Changes Only:"
        Me.chkShowLatestChangesOnly.UseVisualStyleBackColor = True
        '
        'chkShowRoomChanges
        '
        Me.chkShowRoomChanges.AutoEllipsis = True
        Me.chkShowRoomChanges.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowRoomChanges.Location = New System.Drawing.Point(6, 91)
        Me.chkShowRoomChanges.Name = "chkShowRoomChanges"
        Me.chkShowRoomChanges.Size = New System.Drawing.Size(197, 24)
        Me.chkShowRoomChanges.TabIndex = 1
        Me.chkShowRoomChanges.Tag = "ShowRoomChanges"
        Me.chkShowRoomChanges.Text = "Show Room Changes:"
        Me.chkShowRoomChanges.UseVisualStyleBackColor = True
        '
        'pnlShowCourseDates
        '
        Me.pnlShowCourseDates.Controls.Add(Me.chkShowCourseDates)
        Me.pnlShowCourseDates.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowCourseDates.Location = New System.Drawing.Point(0, 251)
        Me.pnlShowCourseDates.Name = "pnlShowCourseDates"
        Me.pnlShowCourseDates.Size = New System.Drawing.Size(556, 28)
        Me.pnlShowCourseDates.TabIndex = 1
        '
        'pnlShowAllCourses
        '
        Me.pnlShowAllCourses.Controls.Add(Me.chkShowAllCourses)
        Me.pnlShowAllCourses.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowAllCourses.Location = New System.Drawing.Point(0, 279)
        Me.pnlShowAllCourses.Name = "pnlShowAllCourses"
        Me.pnlShowAllCourses.Size = New System.Drawing.Size(556, 30)
        Me.pnlShowAllCourses.TabIndex = 2
        '
        'pnlShowUnassignedRooms
        '
        Me.pnlShowUnassignedRooms.Controls.Add(Me.chkShowUnassignedRooms)
        Me.pnlShowUnassignedRooms.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowUnassignedRooms.Location = New System.Drawing.Point(0, 309)
        Me.pnlShowUnassignedRooms.Name = "pnlShowUnassignedRooms"
        Me.pnlShowUnassignedRooms.Size = New System.Drawing.Size(556, 30)
        Me.pnlShowUnassignedRooms.TabIndex = 3
        '
        'lblActiveScenario
        '
        Me.lblActiveScenario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblActiveScenario.AutoEllipsis = True
        Me.lblActiveScenario.AutoSize = True
        Me.lblActiveScenario.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblActiveScenario.HighlightBorder = False
        Me.lblActiveScenario.Location = New System.Drawing.Point(378, 64)
        Me.lblActiveScenario.Name = "lblActiveScenario"
        Me.lblActiveScenario.Size = New System.Drawing.Size(82, 13)
        Me.lblActiveScenario.TabIndex = 132
        Me.lblActiveScenario.Text = "Active Scenario"
        Me.lblActiveScenario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlShowUDFs
        '
        Me.pnlShowUDFs.Controls.Add(Me.chkShowUDFs)
        Me.pnlShowUDFs.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowUDFs.Location = New System.Drawing.Point(0, 339)
        Me.pnlShowUDFs.Name = "pnlShowUDFs"
        Me.pnlShowUDFs.Size = New System.Drawing.Size(556, 30)
        Me.pnlShowUDFs.TabIndex = 4
        '
        'chkShowUDFs
        '
        Me.chkShowUDFs.AutoEllipsis = True
        Me.chkShowUDFs.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowUDFs.Location = New System.Drawing.Point(6, 3)
        Me.chkShowUDFs.Name = "chkShowUDFs"
        Me.chkShowUDFs.Size = New System.Drawing.Size(197, 24)
        Me.chkShowUDFs.TabIndex = 0
        Me.chkShowUDFs.Tag = "ShowUDFs"
        Me.chkShowUDFs.Text = "Show User Defined Fields:"
        Me.chkShowUDFs.UseVisualStyleBackColor = True
        '
        'pnlShowFinalExam
        '
        Me.pnlShowFinalExam.Controls.Add(Me.rdoFEOrphaned)
        Me.pnlShowFinalExam.Controls.Add(Me.rdoFEUnassigned)
        Me.pnlShowFinalExam.Controls.Add(Me.rdoFEDifferentRooms)
        Me.pnlShowFinalExam.Controls.Add(Me.rdoFEAll)
        Me.pnlShowFinalExam.Controls.Add(Me.Label2)
        Me.pnlShowFinalExam.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowFinalExam.Location = New System.Drawing.Point(0, 399)
        Me.pnlShowFinalExam.Name = "pnlShowFinalExam"
        Me.pnlShowFinalExam.Size = New System.Drawing.Size(556, 30)
        Me.pnlShowFinalExam.TabIndex = 5
        Me.pnlShowFinalExam.Visible = False
        '
        'rdoFEOrphaned
        '
        Me.rdoFEOrphaned.Location = New System.Drawing.Point(379, 2)
        Me.rdoFEOrphaned.Name = "rdoFEOrphaned"
        Me.rdoFEOrphaned.Size = New System.Drawing.Size(157, 24)
        Me.rdoFEOrphaned.TabIndex = 4
        Me.rdoFEOrphaned.Tag = "FEOrphaned"
        Me.rdoFEOrphaned.Text = "Final Exam Not Scheduled"
        Me.rdoFEOrphaned.UseVisualStyleBackColor = True
        '
        'rdoFEUnassigned
        '
        Me.rdoFEUnassigned.Location = New System.Drawing.Point(282, 2)
        Me.rdoFEUnassigned.Name = "rdoFEUnassigned"
        Me.rdoFEUnassigned.Size = New System.Drawing.Size(91, 24)
        Me.rdoFEUnassigned.TabIndex = 3
        Me.rdoFEUnassigned.Tag = "FEUnassigned"
        Me.rdoFEUnassigned.Text = "Unassigned"
        Me.rdoFEUnassigned.UseVisualStyleBackColor = True
        '
        'rdoFEDifferentRooms
        '
        Me.rdoFEDifferentRooms.Location = New System.Drawing.Point(149, 2)
        Me.rdoFEDifferentRooms.Name = "rdoFEDifferentRooms"
        Me.rdoFEDifferentRooms.Size = New System.Drawing.Size(127, 24)
        Me.rdoFEDifferentRooms.TabIndex = 2
        Me.rdoFEDifferentRooms.Tag = "FEDifferentRoom"
        Me.rdoFEDifferentRooms.Text = "Different Rooms"
        Me.rdoFEDifferentRooms.UseVisualStyleBackColor = True
        '
        'rdoFEAll
        '
        Me.rdoFEAll.Checked = True
        Me.rdoFEAll.Location = New System.Drawing.Point(50, 2)
        Me.rdoFEAll.Name = "rdoFEAll"
        Me.rdoFEAll.Size = New System.Drawing.Size(82, 24)
        Me.rdoFEAll.TabIndex = 1
        Me.rdoFEAll.TabStop = True
        Me.rdoFEAll.Tag = "FEAll"
        Me.rdoFEAll.Text = "All Assigned"
        Me.rdoFEAll.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(7, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Show:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlShowNotes
        '
        Me.pnlShowNotes.Controls.Add(Me.chkShowNotes)
        Me.pnlShowNotes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowNotes.Location = New System.Drawing.Point(0, 369)
        Me.pnlShowNotes.Name = "pnlShowNotes"
        Me.pnlShowNotes.Size = New System.Drawing.Size(556, 30)
        Me.pnlShowNotes.TabIndex = 6
        Me.pnlShowNotes.Visible = False
        '
        'chkShowNotes
        '
        Me.chkShowNotes.AutoEllipsis = True
        Me.chkShowNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowNotes.Location = New System.Drawing.Point(6, 3)
        Me.chkShowNotes.Name = "chkShowNotes"
        Me.chkShowNotes.Size = New System.Drawing.Size(197, 24)
        Me.chkShowNotes.TabIndex = 0
        Me.chkShowNotes.Tag = "ShowNotes"
        Me.chkShowNotes.Text = "Show Notes:"
        Me.chkShowNotes.UseVisualStyleBackColor = True
        '
        'pnlShowFENotRequired
        '
        Me.pnlShowFENotRequired.Controls.Add(Me.chkShowFENotRequired)
        Me.pnlShowFENotRequired.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowFENotRequired.Location = New System.Drawing.Point(0, 429)
        Me.pnlShowFENotRequired.Name = "pnlShowFENotRequired"
        Me.pnlShowFENotRequired.Size = New System.Drawing.Size(556, 30)
        Me.pnlShowFENotRequired.TabIndex = 7
        Me.pnlShowFENotRequired.Visible = False
        '
        'chkShowFENotRequired
        '
        Me.chkShowFENotRequired.AutoEllipsis = True
        Me.chkShowFENotRequired.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowFENotRequired.Location = New System.Drawing.Point(6, 3)
        Me.chkShowFENotRequired.Name = "chkShowFENotRequired"
        Me.chkShowFENotRequired.Size = New System.Drawing.Size(197, 24)
        Me.chkShowFENotRequired.TabIndex = 0
        Me.chkShowFENotRequired.Tag = "ShowFENotRequired"
        Me.chkShowFENotRequired.Text = "Show Final Exam Not Required:"
        Me.chkShowFENotRequired.UseVisualStyleBackColor = True
        '
        'pnlShowFESpecialExams
        '
        Me.pnlShowFESpecialExams.Controls.Add(Me.chkShowFESpecialExams)
        Me.pnlShowFESpecialExams.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowFESpecialExams.Location = New System.Drawing.Point(0, 459)
        Me.pnlShowFESpecialExams.Name = "pnlShowFESpecialExams"
        Me.pnlShowFESpecialExams.Size = New System.Drawing.Size(556, 30)
        Me.pnlShowFESpecialExams.TabIndex = 8
        Me.pnlShowFESpecialExams.Visible = False
        '
        'chkShowFESpecialExams
        '
        Me.chkShowFESpecialExams.AutoEllipsis = True
        Me.chkShowFESpecialExams.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowFESpecialExams.Checked = True
        Me.chkShowFESpecialExams.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowFESpecialExams.Location = New System.Drawing.Point(6, 3)
        Me.chkShowFESpecialExams.Name = "chkShowFESpecialExams"
        Me.chkShowFESpecialExams.Size = New System.Drawing.Size(197, 24)
        Me.chkShowFESpecialExams.TabIndex = 0
        Me.chkShowFESpecialExams.Tag = "ShowFESpecialExams"
        Me.chkShowFESpecialExams.Text = "Show Special/Common Exams:"
        Me.chkShowFESpecialExams.UseVisualStyleBackColor = True
        '
        'pnlAvailability
        '
        Me.pnlAvailability.Controls.Add(Me.numHighAvailability)
        Me.pnlAvailability.Controls.Add(Me.Label6)
        Me.pnlAvailability.Controls.Add(Me.numLowAvailability)
        Me.pnlAvailability.Controls.Add(Me.Label3)
        Me.pnlAvailability.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAvailability.Location = New System.Drawing.Point(0, 30)
        Me.pnlAvailability.Name = "pnlAvailability"
        Me.pnlAvailability.Size = New System.Drawing.Size(556, 55)
        Me.pnlAvailability.TabIndex = 9
        Me.pnlAvailability.Visible = False
        '
        'numHighAvailability
        '
        Me.numHighAvailability.DecimalPlaces = 0
        Me.numHighAvailability.DefaultValue = 80.0R
        Me.numHighAvailability.Location = New System.Drawing.Point(188, 29)
        Me.numHighAvailability.MaximumValue = 100.0R
        Me.numHighAvailability.MinimumValue = 0.0R
        Me.numHighAvailability.Name = "numHighAvailability"
        Me.numHighAvailability.Nullable = False
        Me.numHighAvailability.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.WholeNumber
        Me.numHighAvailability.Size = New System.Drawing.Size(70, 20)
        Me.numHighAvailability.TabIndex = 1
        Me.numHighAvailability.Tag = "HighAvailability"
        Me.numHighAvailability.Text = "80"
        Me.numHighAvailability.Value = 0.8R
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(7, 29)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(105, 18)
        Me.Label6.TabIndex = 132
        Me.Label6.Text = "High Availability:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numLowAvailability
        '
        Me.numLowAvailability.DecimalPlaces = 0
        Me.numLowAvailability.DefaultValue = 20.0R
        Me.numLowAvailability.Location = New System.Drawing.Point(188, 3)
        Me.numLowAvailability.MaximumValue = 100.0R
        Me.numLowAvailability.MinimumValue = 0.0R
        Me.numLowAvailability.Name = "numLowAvailability"
        Me.numLowAvailability.Nullable = False
        Me.numLowAvailability.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.WholeNumber
        Me.numLowAvailability.Size = New System.Drawing.Size(70, 20)
        Me.numLowAvailability.TabIndex = 0
        Me.numLowAvailability.Tag = "LowAvailability"
        Me.numLowAvailability.Text = "20"
        Me.numLowAvailability.Value = 0.2R
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(7, 3)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(105, 18)
        Me.Label3.TabIndex = 130
        Me.Label3.Text = "Low Availability:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDomainActiveScenarios
        '
        Me.pnlDomainActiveScenarios.Controls.Add(Me.chkIncludeAllActiveScenarios)
        Me.pnlDomainActiveScenarios.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDomainActiveScenarios.Location = New System.Drawing.Point(0, 0)
        Me.pnlDomainActiveScenarios.Name = "pnlDomainActiveScenarios"
        Me.pnlDomainActiveScenarios.Size = New System.Drawing.Size(556, 30)
        Me.pnlDomainActiveScenarios.TabIndex = 10
        Me.pnlDomainActiveScenarios.Visible = False
        '
        'chkIncludeAllActiveScenarios
        '
        Me.chkIncludeAllActiveScenarios.AutoEllipsis = True
        Me.chkIncludeAllActiveScenarios.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeAllActiveScenarios.Location = New System.Drawing.Point(6, 3)
        Me.chkIncludeAllActiveScenarios.Name = "chkIncludeAllActiveScenarios"
        Me.chkIncludeAllActiveScenarios.Size = New System.Drawing.Size(352, 24)
        Me.chkIncludeAllActiveScenarios.TabIndex = 0
        Me.chkIncludeAllActiveScenarios.Tag = "IncludeAllActiveScenarios"
        Me.chkIncludeAllActiveScenarios.Text = "Include All Active Scenarios in other Domains:"
        '
        'pnlExcludeFinalExams
        '
        Me.pnlExcludeFinalExams.Controls.Add(Me.chkExcludeFinalExams)
        Me.pnlExcludeFinalExams.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlExcludeFinalExams.Location = New System.Drawing.Point(0, 0)
        Me.pnlExcludeFinalExams.Name = "pnlExcludeFinalExams"
        Me.pnlExcludeFinalExams.Size = New System.Drawing.Size(556, 30)
        Me.pnlExcludeFinalExams.TabIndex = 11
        Me.pnlExcludeFinalExams.Visible = False
        '
        'chkExcludeFinalExams
        '
        Me.chkExcludeFinalExams.AutoEllipsis = True
        Me.chkExcludeFinalExams.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExcludeFinalExams.Location = New System.Drawing.Point(6, 3)
        Me.chkExcludeFinalExams.Name = "chkExcludeFinalExams"
        Me.chkExcludeFinalExams.Size = New System.Drawing.Size(352, 24)
        Me.chkExcludeFinalExams.TabIndex = 0
        Me.chkExcludeFinalExams.Tag = "ExcludeFinalExams"
        Me.chkExcludeFinalExams.Text = "Exclude Final Exams:"
        '
        'pnlShowAllDatesInConflict
        '
        Me.pnlShowAllDatesInConflict.Controls.Add(Me.chkShowAllDatesInConflict)
        Me.pnlShowAllDatesInConflict.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowAllDatesInConflict.Location = New System.Drawing.Point(0, 519)
        Me.pnlShowAllDatesInConflict.Name = "pnlShowAllBookingsInConflict"
        Me.pnlShowAllDatesInConflict.Size = New System.Drawing.Size(556, 30)
        Me.pnlShowAllDatesInConflict.TabIndex = 12
        Me.pnlShowAllDatesInConflict.Visible = False
        '
        'chkShowAllDatesInConflict
        '
        Me.chkShowAllDatesInConflict.AutoEllipsis = True
        Me.chkShowAllDatesInConflict.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowAllDatesInConflict.Location = New System.Drawing.Point(6, 3)
        Me.chkShowAllDatesInConflict.Name = "chkShowAllDatesInConflict"
        Me.chkShowAllDatesInConflict.Size = New System.Drawing.Size(197, 24)
        Me.chkShowAllDatesInConflict.TabIndex = 0
        Me.chkShowAllDatesInConflict.Tag = "ShowAllDatesInConflict"
        Me.chkShowAllDatesInConflict.Text = "Show All Dates In Conflict:"
        Me.chkShowAllDatesInConflict.UseVisualStyleBackColor = True
        '
        'pnlUsePageBreaks
        '
        Me.pnlUsePageBreaks.Controls.Add(Me.chkUsePageBreaks)
        Me.pnlUsePageBreaks.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUsePageBreaks.Location = New System.Drawing.Point(0, 489)
        Me.pnlUsePageBreaks.Name = "pnlUsePageBreaks"
        Me.pnlUsePageBreaks.Size = New System.Drawing.Size(556, 30)
        Me.pnlUsePageBreaks.TabIndex = 11
        Me.pnlUsePageBreaks.Visible = False
        '
        'chkUsePageBreaks
        '
        Me.chkUsePageBreaks.AutoEllipsis = True
        Me.chkUsePageBreaks.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUsePageBreaks.Location = New System.Drawing.Point(6, 3)
        Me.chkUsePageBreaks.Name = "chkUsePageBreaks"
        Me.chkUsePageBreaks.Size = New System.Drawing.Size(197, 24)
        Me.chkUsePageBreaks.TabIndex = 0
        Me.chkUsePageBreaks.Tag = "UsePageBreaks"
        Me.chkUsePageBreaks.Text = "Use Page Breaks:"
        Me.chkUsePageBreaks.UseVisualStyleBackColor = True
        '
        'frmReportSetupCourses
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(572, 426)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "Reports/List_of_Reports.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(588, 465)
        Me.Name = "frmReportSetupCourses"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.tabOptions.ResumeLayout(False)
        Me.pnlTimes.ResumeLayout(False)
        Me.pnlOptions.ResumeLayout(False)
        Me.tabBuildings.ResumeLayout(False)
        Me.tabCategories.ResumeLayout(False)
        Me.tabStatuses.ResumeLayout(False)
        Me.tabRoomTypes.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.tabGroupTypes.ResumeLayout(False)
        Me.tabUnits.ResumeLayout(False)
        Me.tabCourseTypes.ResumeLayout(False)
        Me.tabCampusRoomTypes.ResumeLayout(False)
        Me.tabCampusBuildings.ResumeLayout(False)
        Me.pnlShowChanges.ResumeLayout(False)
        Me.gbCourseState.ResumeLayout(False)
        Me.gbCourseState.PerformLayout()
        Me.pnlShowCourseDates.ResumeLayout(False)
        Me.pnlShowAllCourses.ResumeLayout(False)
        Me.pnlShowUnassignedRooms.ResumeLayout(False)
        Me.pnlShowUDFs.ResumeLayout(False)
        Me.pnlShowFinalExam.ResumeLayout(False)
        Me.pnlShowFinalExam.PerformLayout()
        Me.pnlShowNotes.ResumeLayout(False)
        Me.pnlShowFENotRequired.ResumeLayout(False)
        Me.pnlShowFESpecialExams.ResumeLayout(False)
        Me.pnlAvailability.ResumeLayout(False)
        Me.pnlAvailability.PerformLayout()
        Me.pnlDomainActiveScenarios.ResumeLayout(False)
        Me.pnlExcludeFinalExams.ResumeLayout(False)
        Me.pnlUsePageBreaks.ResumeLayout(False)
        Me.pnlShowAllDatesInConflict.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabUnits As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTerm As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkShowCourseDates As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowAllCourses As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblShowChanges As TELLERA.Common.Controls.Label
    Friend WithEvents cboShowChanges As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pikUnits As TELLERA.Common.Controls.Picker
    Friend WithEvents lblScenario As TELLERA.Common.Controls.Label
    Friend WithEvents cboScenario As TELLERA.Common.Controls.ComboBox
    Friend WithEvents tabCourseTypes As System.Windows.Forms.TabPage
    Friend WithEvents pikCourseTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents tabCampusBuildings As System.Windows.Forms.TabPage
    Friend WithEvents pikCampusBuildings As TELLERA.Common.Controls.Picker
    Friend WithEvents tabCampusRoomTypes As System.Windows.Forms.TabPage
    Friend WithEvents pikCampusRoomTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents chkShowUnassignedRooms As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowUnassignedRooms As System.Windows.Forms.Panel
    Friend WithEvents pnlShowAllCourses As System.Windows.Forms.Panel
    Friend WithEvents pnlShowCourseDates As System.Windows.Forms.Panel
    Friend WithEvents pnlShowChanges As System.Windows.Forms.Panel
    Friend WithEvents chkShowRoomChanges As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblActiveScenario As TELLERA.Common.Controls.Label
    Friend WithEvents pnlShowUDFs As System.Windows.Forms.Panel
    Friend WithEvents chkShowUDFs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowLatestChangesOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkHideHistoryDetails As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowFinalExam As System.Windows.Forms.Panel
    Friend WithEvents rdoFEOrphaned As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoFEUnassigned As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoFEDifferentRooms As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoFEAll As TELLERA.Common.Controls.RadioButton
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlShowNotes As System.Windows.Forms.Panel
    Friend WithEvents chkShowNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowFESpecialExams As System.Windows.Forms.Panel
    Friend WithEvents chkShowFESpecialExams As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowFENotRequired As System.Windows.Forms.Panel
    Friend WithEvents chkShowFENotRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlAvailability As System.Windows.Forms.Panel
    Friend WithEvents numHighAvailability As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents numLowAvailability As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlDomainActiveScenarios As System.Windows.Forms.Panel
    Friend WithEvents pnlExcludeFinalExams As System.Windows.Forms.Panel
    Friend WithEvents chkIncludeAllActiveScenarios As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkExcludeFinalExams As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbCourseState As System.Windows.Forms.GroupBox
    Friend WithEvents rdoShowCancelledState As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoShowAllStates As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoShowEditedState As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoShowNewState As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlUsePageBreaks As System.Windows.Forms.Panel
    Friend WithEvents chkUsePageBreaks As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowAllDatesInConflict As System.Windows.Forms.Panel
    Friend WithEvents chkShowAllDatesInConflict As TELLERA.Common.Controls.CheckBox
End Class
