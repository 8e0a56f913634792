<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupStatistics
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
        Me.lblTerm = New TELLERA.Common.Controls.Label()
        Me.cboTerm = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDomain = New TELLERA.Common.Controls.Label()
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblScenario = New TELLERA.Common.Controls.Label()
        Me.cboScenario = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkSunday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSaturday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkFriday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkThursday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.numHoursPerDay = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkWednesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkTuesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkMonday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblHoursPerDay = New TELLERA.Common.Controls.Label()
        Me.tabCourseTypes = New System.Windows.Forms.TabPage()
        Me.pikCourseTypes = New TELLERA.Common.Controls.Picker()
        Me.tabCampusBuildings = New System.Windows.Forms.TabPage()
        Me.pikCampusBuildings = New TELLERA.Common.Controls.Picker()
        Me.tabCampusRoomTypes = New System.Windows.Forms.TabPage()
        Me.pikCampusRoomTypes = New TELLERA.Common.Controls.Picker()
        Me.lblTimeGapMinutes = New TELLERA.Common.Controls.Label()
        Me.numTimeGapMinutes = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblActiveScenario = New TELLERA.Common.Controls.Label()
        Me.chkDisplayChart = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkIncludeUnassigned = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkIncludeAllActiveScenarios = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblHoursPerWeek = New TELLERA.Common.Controls.Label()
        Me.tabCampusTerms = New System.Windows.Forms.TabPage()
        Me.pikTerms = New TELLERA.Common.Controls.Picker()
        Me.pnlPrimeTime = New System.Windows.Forms.Panel()
        Me.pnlPrimeTimeTimes = New System.Windows.Forms.Panel()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.timPrimeTimeEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.timPrimeTimeStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.rdoPrimeTimeTemplate = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoPrimeTimeTimes = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.chkIncludeInactiveCampusRooms = New TELLERA.Common.Controls.CheckBox(Me.components)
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
        Me.tabCampusBuildings.SuspendLayout()
        Me.tabCampusRoomTypes.SuspendLayout()
        Me.tabCampusTerms.SuspendLayout()
        Me.pnlPrimeTime.SuspendLayout()
        Me.pnlPrimeTimeTimes.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(444, 340)
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(528, 340)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 340)
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Controls.Add(Me.tabCampusTerms)
        Me.tabReportSetup.Controls.Add(Me.tabUnits)
        Me.tabReportSetup.Controls.Add(Me.tabCourseTypes)
        Me.tabReportSetup.Controls.Add(Me.tabCampusBuildings)
        Me.tabReportSetup.Controls.Add(Me.tabCampusRoomTypes)
        Me.tabReportSetup.Size = New System.Drawing.Size(604, 304)
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.pnlPrimeTime)
        Me.tabDateRange.Controls.Add(Me.lblActiveScenario)
        Me.tabDateRange.Controls.Add(Me.lblScenario)
        Me.tabDateRange.Controls.Add(Me.cboScenario)
        Me.tabDateRange.Controls.Add(Me.lblTerm)
        Me.tabDateRange.Controls.Add(Me.cboTerm)
        Me.tabDateRange.Controls.Add(Me.lblDomain)
        Me.tabDateRange.Controls.Add(Me.cboDomain)
        Me.tabDateRange.Size = New System.Drawing.Size(596, 278)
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
        Me.tabDateRange.Controls.SetChildIndex(Me.lblTerm, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboScenario, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblScenario, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblActiveScenario, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.pnlPrimeTime, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.chkIncludeInactiveCampusRooms)
        Me.tabOptions.Controls.Add(Me.lblHoursPerWeek)
        Me.tabOptions.Controls.Add(Me.chkIncludeAllActiveScenarios)
        Me.tabOptions.Controls.Add(Me.chkIncludeUnassigned)
        Me.tabOptions.Controls.Add(Me.chkDisplayChart)
        Me.tabOptions.Controls.Add(Me.lblTimeGapMinutes)
        Me.tabOptions.Controls.Add(Me.numTimeGapMinutes)
        Me.tabOptions.Controls.Add(Me.lblHoursPerDay)
        Me.tabOptions.Controls.Add(Me.chkSunday)
        Me.tabOptions.Controls.Add(Me.chkSaturday)
        Me.tabOptions.Controls.Add(Me.chkFriday)
        Me.tabOptions.Controls.Add(Me.chkThursday)
        Me.tabOptions.Controls.Add(Me.numHoursPerDay)
        Me.tabOptions.Controls.Add(Me.chkWednesday)
        Me.tabOptions.Controls.Add(Me.chkTuesday)
        Me.tabOptions.Controls.Add(Me.chkMonday)
        Me.tabOptions.Size = New System.Drawing.Size(596, 278)
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(7, 168)
        '
        'pnlTimes
        '
        Me.pnlTimes.Location = New System.Drawing.Point(227, 63)
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(322, 340)
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Location = New System.Drawing.Point(7, 111)
        Me.chkUseSpecificTimes.TabIndex = 4
        '
        'lblEndingDate
        '
        Me.lblEndingDate.Location = New System.Drawing.Point(7, 87)
        '
        'lblStartingDate
        '
        Me.lblStartingDate.Location = New System.Drawing.Point(7, 63)
        '
        'calDateEnd
        '
        Me.calDateEnd.Location = New System.Drawing.Point(119, 87)
        Me.calDateEnd.TabIndex = 3
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(119, 196)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.Size = New System.Drawing.Size(469, 20)
        Me.txtReportComment.TabIndex = 7
        '
        'lblReportComment
        '
        Me.lblReportComment.Location = New System.Drawing.Point(7, 196)
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(412, 340)
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(119, 168)
        Me.cboFormat.Size = New System.Drawing.Size(273, 21)
        Me.cboFormat.TabIndex = 6
        '
        'calDateStart
        '
        Me.calDateStart.Location = New System.Drawing.Point(119, 63)
        Me.calDateStart.TabIndex = 2
        '
        'tabBuildings
        '
        Me.tabBuildings.Size = New System.Drawing.Size(596, 278)
        '
        'tabCategories
        '
        Me.tabCategories.Size = New System.Drawing.Size(596, 278)
        '
        'tabStatuses
        '
        Me.tabStatuses.Size = New System.Drawing.Size(596, 278)
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Size = New System.Drawing.Size(596, 278)
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Size = New System.Drawing.Size(596, 278)
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Size = New System.Drawing.Size(596, 278)
        '
        'pikBuildings
        '
        Me.pikBuildings.Size = New System.Drawing.Size(540, 254)
        '
        'pikCategories
        '
        Me.pikCategories.Size = New System.Drawing.Size(540, 278)
        '
        'pikStatuses
        '
        Me.pikStatuses.Size = New System.Drawing.Size(540, 278)
        '
        'pikEventTypes
        '
        Me.pikEventTypes.Size = New System.Drawing.Size(540, 278)
        '
        'pikRoomTypes
        '
        Me.pikRoomTypes.Size = New System.Drawing.Size(540, 278)
        '
        'pikGroupTypes
        '
        Me.pikGroupTypes.Size = New System.Drawing.Size(540, 278)
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.Location = New System.Drawing.Point(0, 254)
        '
        'tabUnits
        '
        Me.tabUnits.Controls.Add(Me.pikUnits)
        Me.tabUnits.Location = New System.Drawing.Point(4, 22)
        Me.tabUnits.Name = "tabUnits"
        Me.tabUnits.Size = New System.Drawing.Size(596, 278)
        Me.tabUnits.TabIndex = 11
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
        Me.pikUnits.FilterRemoveAll = "Selected <> 2"
        Me.pikUnits.FilterSelected = "Selected = 1"
        Me.pikUnits.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.FromNumericColumn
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
        Me.pikUnits.Size = New System.Drawing.Size(540, 278)
        Me.pikUnits.TabIndex = 0
        '
        'lblTerm
        '
        Me.lblTerm.AutoEllipsis = True
        Me.lblTerm.AutoSize = True
        Me.lblTerm.HighlightBorder = False
        Me.lblTerm.Location = New System.Drawing.Point(7, 38)
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Size = New System.Drawing.Size(34, 13)
        Me.lblTerm.TabIndex = 124
        Me.lblTerm.Text = "Term:"
        Me.lblTerm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTerm
        '
        Me.cboTerm.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboTerm.DisplayMember = "Description"
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.InitialValueIsNothing = False
        Me.cboTerm.Location = New System.Drawing.Point(119, 35)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.PreventDropDown = False
        Me.cboTerm.SelectNothingFlag = False
        Me.cboTerm.Size = New System.Drawing.Size(276, 21)
        Me.cboTerm.TabIndex = 1
        Me.cboTerm.ValueMember = "DomainTermID"
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(7, 11)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(105, 18)
        Me.lblDomain.TabIndex = 123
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
        Me.cboDomain.Location = New System.Drawing.Point(119, 8)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(276, 21)
        Me.cboDomain.TabIndex = 0
        Me.cboDomain.Tag = "DomainID"
        Me.cboDomain.ValueMember = "ID"
        '
        'lblScenario
        '
        Me.lblScenario.AutoEllipsis = True
        Me.lblScenario.AutoSize = True
        Me.lblScenario.HighlightBorder = False
        Me.lblScenario.Location = New System.Drawing.Point(7, 144)
        Me.lblScenario.Name = "lblScenario"
        Me.lblScenario.Size = New System.Drawing.Size(52, 13)
        Me.lblScenario.TabIndex = 131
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
        Me.cboScenario.Location = New System.Drawing.Point(119, 141)
        Me.cboScenario.Name = "cboScenario"
        Me.cboScenario.PreventDropDown = False
        Me.cboScenario.SelectNothingFlag = False
        Me.cboScenario.Size = New System.Drawing.Size(276, 21)
        Me.cboScenario.TabIndex = 5
        Me.cboScenario.ValueMember = "ID"
        '
        'chkSunday
        '
        Me.chkSunday.AutoEllipsis = True
        Me.chkSunday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSunday.Location = New System.Drawing.Point(205, 37)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(160, 24)
        Me.chkSunday.TabIndex = 6
        Me.chkSunday.Tag = "IncludeSunday"
        Me.chkSunday.Text = "Include Sundays?"
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoEllipsis = True
        Me.chkSaturday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSaturday.Location = New System.Drawing.Point(205, 13)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(160, 24)
        Me.chkSaturday.TabIndex = 5
        Me.chkSaturday.Tag = "IncludeSaturday"
        Me.chkSaturday.Text = "Include Saturdays?"
        '
        'chkFriday
        '
        Me.chkFriday.AutoEllipsis = True
        Me.chkFriday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFriday.Location = New System.Drawing.Point(13, 109)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(160, 24)
        Me.chkFriday.TabIndex = 4
        Me.chkFriday.Tag = "IncludeFriday"
        Me.chkFriday.Text = "Include Fridays?"
        '
        'chkThursday
        '
        Me.chkThursday.AutoEllipsis = True
        Me.chkThursday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkThursday.Location = New System.Drawing.Point(13, 85)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(160, 24)
        Me.chkThursday.TabIndex = 3
        Me.chkThursday.Tag = "IncludeThursday"
        Me.chkThursday.Text = "Include Thursdays?"
        '
        'numHoursPerDay
        '
        Me.numHoursPerDay.DecimalPlaces = 2
        Me.numHoursPerDay.DefaultValue = 0.0R
        Me.numHoursPerDay.Location = New System.Drawing.Point(159, 139)
        Me.numHoursPerDay.MaximumValue = 999999.0R
        Me.numHoursPerDay.MinimumValue = 0R
        Me.numHoursPerDay.Name = "numHoursPerDay"
        Me.numHoursPerDay.Nullable = False
        Me.numHoursPerDay.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numHoursPerDay.Size = New System.Drawing.Size(72, 20)
        Me.numHoursPerDay.TabIndex = 9
        Me.numHoursPerDay.Tag = "HoursPerDay"
        Me.numHoursPerDay.Text = "0"
        Me.numHoursPerDay.Value = 0.0R
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoEllipsis = True
        Me.chkWednesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWednesday.Location = New System.Drawing.Point(13, 61)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(160, 24)
        Me.chkWednesday.TabIndex = 2
        Me.chkWednesday.Tag = "IncludeWednesday"
        Me.chkWednesday.Text = "Include Wednesdays?"
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoEllipsis = True
        Me.chkTuesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTuesday.Location = New System.Drawing.Point(13, 37)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(160, 24)
        Me.chkTuesday.TabIndex = 1
        Me.chkTuesday.Tag = "IncludeTuesday"
        Me.chkTuesday.Text = "Include Tuesdays?"
        '
        'chkMonday
        '
        Me.chkMonday.AutoEllipsis = True
        Me.chkMonday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMonday.Location = New System.Drawing.Point(13, 13)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(160, 24)
        Me.chkMonday.TabIndex = 0
        Me.chkMonday.Tag = "IncludeMonday"
        Me.chkMonday.Text = "Include Mondays?"
        '
        'lblHoursPerDay
        '
        Me.lblHoursPerDay.AutoEllipsis = True
        Me.lblHoursPerDay.AutoSize = True
        Me.lblHoursPerDay.HighlightBorder = False
        Me.lblHoursPerDay.Location = New System.Drawing.Point(14, 142)
        Me.lblHoursPerDay.Name = "lblHoursPerDay"
        Me.lblHoursPerDay.Size = New System.Drawing.Size(79, 13)
        Me.lblHoursPerDay.TabIndex = 15
        Me.lblHoursPerDay.Text = "Hours Per Day:"
        Me.lblHoursPerDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabCourseTypes
        '
        Me.tabCourseTypes.Controls.Add(Me.pikCourseTypes)
        Me.tabCourseTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabCourseTypes.Name = "tabCourseTypes"
        Me.tabCourseTypes.Size = New System.Drawing.Size(596, 278)
        Me.tabCourseTypes.TabIndex = 12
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
        Me.pikCourseTypes.FilterRemoveAll = "Selected <> 2"
        Me.pikCourseTypes.FilterSelected = "Selected = 1"
        Me.pikCourseTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.FromNumericColumn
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
        Me.pikCourseTypes.Size = New System.Drawing.Size(540, 278)
        Me.pikCourseTypes.TabIndex = 0
        '
        'tabCampusBuildings
        '
        Me.tabCampusBuildings.Controls.Add(Me.pikCampusBuildings)
        Me.tabCampusBuildings.Location = New System.Drawing.Point(4, 22)
        Me.tabCampusBuildings.Name = "tabCampusBuildings"
        Me.tabCampusBuildings.Size = New System.Drawing.Size(596, 278)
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
        Me.pikCampusBuildings.FilterRemoveAll = "Selected <> 2"
        Me.pikCampusBuildings.FilterSelected = "Selected = 1"
        Me.pikCampusBuildings.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.FromNumericColumn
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
        Me.pikCampusBuildings.Size = New System.Drawing.Size(596, 278)
        Me.pikCampusBuildings.TabIndex = 0
        '
        'tabCampusRoomTypes
        '
        Me.tabCampusRoomTypes.Controls.Add(Me.pikCampusRoomTypes)
        Me.tabCampusRoomTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabCampusRoomTypes.Name = "tabCampusRoomTypes"
        Me.tabCampusRoomTypes.Size = New System.Drawing.Size(596, 278)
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
        Me.pikCampusRoomTypes.FilterRemoveAll = "Selected <> 2"
        Me.pikCampusRoomTypes.FilterSelected = "Selected = 1"
        Me.pikCampusRoomTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.FromNumericColumn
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
        Me.pikCampusRoomTypes.Size = New System.Drawing.Size(540, 278)
        Me.pikCampusRoomTypes.TabIndex = 0
        '
        'lblTimeGapMinutes
        '
        Me.lblTimeGapMinutes.AutoEllipsis = True
        Me.lblTimeGapMinutes.AutoSize = True
        Me.lblTimeGapMinutes.HighlightBorder = False
        Me.lblTimeGapMinutes.Location = New System.Drawing.Point(14, 168)
        Me.lblTimeGapMinutes.Name = "lblTimeGapMinutes"
        Me.lblTimeGapMinutes.Size = New System.Drawing.Size(96, 13)
        Me.lblTimeGapMinutes.TabIndex = 17
        Me.lblTimeGapMinutes.Text = "Time Gap Minutes:"
        Me.lblTimeGapMinutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTimeGapMinutes.Visible = False
        '
        'numTimeGapMinutes
        '
        Me.numTimeGapMinutes.DecimalPlaces = 0
        Me.numTimeGapMinutes.DefaultValue = 0.0R
        Me.numTimeGapMinutes.Location = New System.Drawing.Point(159, 165)
        Me.numTimeGapMinutes.MaximumValue = 999999.0R
        Me.numTimeGapMinutes.MinimumValue = 0R
        Me.numTimeGapMinutes.Name = "numTimeGapMinutes"
        Me.numTimeGapMinutes.Nullable = False
        Me.numTimeGapMinutes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numTimeGapMinutes.Size = New System.Drawing.Size(72, 20)
        Me.numTimeGapMinutes.TabIndex = 10
        Me.numTimeGapMinutes.Tag = "TimeGapMinutes"
        Me.numTimeGapMinutes.Text = "0"
        Me.numTimeGapMinutes.Value = 0.0R
        Me.numTimeGapMinutes.Visible = False
        '
        'lblActiveScenario
        '
        Me.lblActiveScenario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblActiveScenario.AutoEllipsis = True
        Me.lblActiveScenario.AutoSize = True
        Me.lblActiveScenario.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblActiveScenario.HighlightBorder = False
        Me.lblActiveScenario.Location = New System.Drawing.Point(401, 144)
        Me.lblActiveScenario.Name = "lblActiveScenario"
        Me.lblActiveScenario.Size = New System.Drawing.Size(82, 13)
        Me.lblActiveScenario.TabIndex = 132
        Me.lblActiveScenario.Text = "Active Scenario"
        Me.lblActiveScenario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDisplayChart
        '
        Me.chkDisplayChart.AutoEllipsis = True
        Me.chkDisplayChart.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayChart.Location = New System.Drawing.Point(205, 85)
        Me.chkDisplayChart.Name = "chkDisplayChart"
        Me.chkDisplayChart.Size = New System.Drawing.Size(160, 24)
        Me.chkDisplayChart.TabIndex = 8
        Me.chkDisplayChart.Tag = "DisplayChart"
        Me.chkDisplayChart.Text = "Display Pie Chart:"
        Me.chkDisplayChart.Visible = False
        '
        'chkIncludeUnassigned
        '
        Me.chkIncludeUnassigned.AutoEllipsis = True
        Me.chkIncludeUnassigned.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeUnassigned.Location = New System.Drawing.Point(205, 61)
        Me.chkIncludeUnassigned.Name = "chkIncludeUnassigned"
        Me.chkIncludeUnassigned.Size = New System.Drawing.Size(160, 24)
        Me.chkIncludeUnassigned.TabIndex = 7
        Me.chkIncludeUnassigned.Tag = "IncludeUnassigned"
        Me.chkIncludeUnassigned.Text = "Include Unassigned:"
        Me.chkIncludeUnassigned.Visible = False
        '
        'chkIncludeAllActiveScenarios
        '
        Me.chkIncludeAllActiveScenarios.AutoEllipsis = True
        Me.chkIncludeAllActiveScenarios.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeAllActiveScenarios.Location = New System.Drawing.Point(13, 191)
        Me.chkIncludeAllActiveScenarios.Name = "chkIncludeAllActiveScenarios"
        Me.chkIncludeAllActiveScenarios.Size = New System.Drawing.Size(352, 24)
        Me.chkIncludeAllActiveScenarios.TabIndex = 11
        Me.chkIncludeAllActiveScenarios.Tag = "IncludeAllActiveScenarios"
        Me.chkIncludeAllActiveScenarios.Text = "Include All Active Scenarios in other Domains:"
        '
        'lblHoursPerWeek
        '
        Me.lblHoursPerWeek.AutoEllipsis = True
        Me.lblHoursPerWeek.AutoSize = True
        Me.lblHoursPerWeek.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHoursPerWeek.HighlightBorder = False
        Me.lblHoursPerWeek.Location = New System.Drawing.Point(237, 142)
        Me.lblHoursPerWeek.Name = "lblHoursPerWeek"
        Me.lblHoursPerWeek.Size = New System.Drawing.Size(95, 13)
        Me.lblHoursPerWeek.TabIndex = 18
        Me.lblHoursPerWeek.Text = "(0 hours per week)"
        Me.lblHoursPerWeek.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabCampusTerms
        '
        Me.tabCampusTerms.Controls.Add(Me.pikTerms)
        Me.tabCampusTerms.Location = New System.Drawing.Point(4, 22)
        Me.tabCampusTerms.Name = "tabCampusTerms"
        Me.tabCampusTerms.Size = New System.Drawing.Size(596, 278)
        Me.tabCampusTerms.TabIndex = 17
        Me.tabCampusTerms.Text = "Terms"
        Me.tabCampusTerms.UseVisualStyleBackColor = True
        '
        'pikTerms
        '
        Me.pikTerms.AllowAddAll = True
        Me.pikTerms.AllowRemoveAll = True
        Me.pikTerms.AvailableColumnsVisible = 1
        Me.pikTerms.AvailableIDColumn = -9999
        Me.pikTerms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikTerms.FilterAddAll = "Selected <> 2 AND Active <> 0"
        Me.pikTerms.FilterAvailable = "Selected = 0 AND Active <> 0"
        Me.pikTerms.FilterPreselected = "Selected = 2"
        Me.pikTerms.FilterRemoveAll = "Selected <> 2"
        Me.pikTerms.FilterSelected = "Selected = 1"
        Me.pikTerms.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.FromNumericColumn
        Me.pikTerms.Items = Nothing
        Me.pikTerms.Location = New System.Drawing.Point(0, 0)
        Me.pikTerms.LockSelection = False
        Me.pikTerms.Name = "pikTerms"
        Me.pikTerms.NonNumericIDColumn = False
        Me.pikTerms.PreSelectedHeaderText = Nothing
        Me.pikTerms.PreSelectedItemsSelectable = False
        Me.pikTerms.PreSelectedItemsUnselectableOnly = False
        Me.pikTerms.RoomFeatures = False
        Me.pikTerms.SelectedColumnsVisible = 1
        Me.pikTerms.SelectedHeaderText = "Selected"
        Me.pikTerms.SelectedIDColumn = -9999
        Me.pikTerms.SequenceSelectedItems = False
        Me.pikTerms.ShowInactive = False
        Me.pikTerms.Size = New System.Drawing.Size(540, 278)
        Me.pikTerms.TabIndex = 1
        '
        'pnlPrimeTime
        '
        Me.pnlPrimeTime.Controls.Add(Me.pnlPrimeTimeTimes)
        Me.pnlPrimeTime.Controls.Add(Me.rdoPrimeTimeTemplate)
        Me.pnlPrimeTime.Controls.Add(Me.rdoPrimeTimeTimes)
        Me.pnlPrimeTime.Location = New System.Drawing.Point(227, 63)
        Me.pnlPrimeTime.Name = "pnlPrimeTime"
        Me.pnlPrimeTime.Size = New System.Drawing.Size(366, 48)
        Me.pnlPrimeTime.TabIndex = 2
        Me.pnlPrimeTime.Visible = False
        '
        'pnlPrimeTimeTimes
        '
        Me.pnlPrimeTimeTimes.Controls.Add(Me.Label4)
        Me.pnlPrimeTimeTimes.Controls.Add(Me.timPrimeTimeEndTime)
        Me.pnlPrimeTimeTimes.Controls.Add(Me.timPrimeTimeStartTime)
        Me.pnlPrimeTimeTimes.Controls.Add(Me.Label6)
        Me.pnlPrimeTimeTimes.Location = New System.Drawing.Point(62, 23)
        Me.pnlPrimeTimeTimes.Name = "pnlPrimeTimeTimes"
        Me.pnlPrimeTimeTimes.Size = New System.Drawing.Size(299, 25)
        Me.pnlPrimeTimeTimes.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(3, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Starts Between:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timPrimeTimeEndTime
        '
        Me.timPrimeTimeEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timPrimeTimeEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timPrimeTimeEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.EndTime
        Me.timPrimeTimeEndTime.Location = New System.Drawing.Point(206, 2)
        Me.timPrimeTimeEndTime.LockTimeSelection = False
        Me.timPrimeTimeEndTime.Name = "timPrimeTimeEndTime"
        Me.timPrimeTimeEndTime.Size = New System.Drawing.Size(84, 20)
        Me.timPrimeTimeEndTime.TabIndex = 0
        Me.timPrimeTimeEndTime.Tag = "PrimeTimeEndTime"
        Me.timPrimeTimeEndTime.TimeFormat = "h:mm tt"
        Me.timPrimeTimeEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Mins15
        Me.timPrimeTimeEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'timPrimeTimeStartTime
        '
        Me.timPrimeTimeStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timPrimeTimeStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timPrimeTimeStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
        Me.timPrimeTimeStartTime.Location = New System.Drawing.Point(85, 2)
        Me.timPrimeTimeStartTime.LockTimeSelection = False
        Me.timPrimeTimeStartTime.Name = "timPrimeTimeStartTime"
        Me.timPrimeTimeStartTime.Size = New System.Drawing.Size(84, 20)
        Me.timPrimeTimeStartTime.TabIndex = 0
        Me.timPrimeTimeStartTime.Tag = "PrimeTimeStartTime"
        Me.timPrimeTimeStartTime.TimeFormat = "h:mm tt"
        Me.timPrimeTimeStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Mins15
        Me.timPrimeTimeStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(175, 7)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(25, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "and"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoPrimeTimeTemplate
        '
        Me.rdoPrimeTimeTemplate.AutoSize = True
        Me.rdoPrimeTimeTemplate.Checked = True
        Me.rdoPrimeTimeTemplate.Location = New System.Drawing.Point(3, 2)
        Me.rdoPrimeTimeTemplate.Name = "rdoPrimeTimeTemplate"
        Me.rdoPrimeTimeTemplate.Size = New System.Drawing.Size(125, 17)
        Me.rdoPrimeTimeTemplate.TabIndex = 1
        Me.rdoPrimeTimeTemplate.TabStop = True
        Me.rdoPrimeTimeTemplate.Tag = "PrimeTimeTemplate"
        Me.rdoPrimeTimeTemplate.Text = "Time Block Template"
        Me.rdoPrimeTimeTemplate.UseVisualStyleBackColor = True
        '
        'rdoPrimeTimeTimes
        '
        Me.rdoPrimeTimeTimes.AutoSize = True
        Me.rdoPrimeTimeTimes.Location = New System.Drawing.Point(3, 26)
        Me.rdoPrimeTimeTimes.Name = "rdoPrimeTimeTimes"
        Me.rdoPrimeTimeTimes.Size = New System.Drawing.Size(53, 17)
        Me.rdoPrimeTimeTimes.TabIndex = 0
        Me.rdoPrimeTimeTimes.Tag = "PrimeTimeTimes"
        Me.rdoPrimeTimeTimes.Text = "Times"
        Me.rdoPrimeTimeTimes.UseVisualStyleBackColor = True
        '
        'chkIncludeInactiveCampusRooms
        '
        Me.chkIncludeInactiveCampusRooms.AutoEllipsis = True
        Me.chkIncludeInactiveCampusRooms.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeInactiveCampusRooms.Location = New System.Drawing.Point(13, 217)
        Me.chkIncludeInactiveCampusRooms.Name = "chkIncludeInactiveCampusRooms"
        Me.chkIncludeInactiveCampusRooms.Size = New System.Drawing.Size(352, 24)
        Me.chkIncludeInactiveCampusRooms.TabIndex = 19
        Me.chkIncludeInactiveCampusRooms.Tag = "IncludeInactiveCampusRooms"
        Me.chkIncludeInactiveCampusRooms.Text = "Include Inactive Rooms:"
        Me.chkIncludeInactiveCampusRooms.Visible = False
        '
        'frmReportSetupStatistics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(612, 364)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "Reports/List_of_Reports.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "Reports/List_of_Reports.htm")
        Me.MinimumSize = New System.Drawing.Size(628, 402)
        Me.Name = "frmReportSetupStatistics"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.tabOptions.ResumeLayout(False)
        Me.tabOptions.PerformLayout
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
        Me.tabCampusBuildings.ResumeLayout(False)
        Me.tabCampusRoomTypes.ResumeLayout(False)
        Me.tabCampusTerms.ResumeLayout(False)
        Me.pnlPrimeTime.ResumeLayout(False)
        Me.pnlPrimeTime.PerformLayout
        Me.pnlPrimeTimeTimes.ResumeLayout(False)
        Me.pnlPrimeTimeTimes.PerformLayout
        Me.ResumeLayout(False)
        Me.PerformLayout

End Sub
    Friend WithEvents tabUnits As System.Windows.Forms.TabPage
    Friend WithEvents lblTerm As TELLERA.Common.Controls.Label
    Friend WithEvents cboTerm As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents cboDomain As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pikUnits As TELLERA.Common.Controls.Picker
    Friend WithEvents lblScenario As TELLERA.Common.Controls.Label
    Friend WithEvents cboScenario As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkSunday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSaturday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkFriday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkThursday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents numHoursPerDay As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkWednesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkTuesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkMonday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblHoursPerDay As TELLERA.Common.Controls.Label
    Friend WithEvents tabCourseTypes As System.Windows.Forms.TabPage
    Friend WithEvents pikCourseTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents tabCampusBuildings As System.Windows.Forms.TabPage
    Friend WithEvents pikCampusBuildings As TELLERA.Common.Controls.Picker
    Friend WithEvents tabCampusRoomTypes As System.Windows.Forms.TabPage
    Friend WithEvents pikCampusRoomTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents lblTimeGapMinutes As TELLERA.Common.Controls.Label
    Friend WithEvents numTimeGapMinutes As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblActiveScenario As TELLERA.Common.Controls.Label
    Friend WithEvents chkDisplayChart As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkIncludeUnassigned As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkIncludeAllActiveScenarios As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblHoursPerWeek As TELLERA.Common.Controls.Label
    Friend WithEvents tabCampusTerms As System.Windows.Forms.TabPage
    Friend WithEvents pikTerms As TELLERA.Common.Controls.Picker
    Friend WithEvents pnlPrimeTime As Panel
    Friend WithEvents pnlPrimeTimeTimes As Panel
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents timPrimeTimeEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timPrimeTimeStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoPrimeTimeTemplate As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoPrimeTimeTimes As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkIncludeInactiveCampusRooms As TELLERA.Common.Controls.CheckBox
End Class
