Partial Class frmReportSetupUtilization
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents rbHours As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rbBuilding As TELLERA.Common.Controls.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtHoursPerDay As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkMonday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkTuesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkWednesday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkThursday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkFriday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSaturday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSunday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkLimitTo100Percent As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkIncludeCost As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents timAvailEnd As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents timAvailStart As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents rbSpecificHours As TELLERA.Common.Controls.RadioButton
    Friend WithEvents numHighUtilization As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents numLowUtilization As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents chkIncludeUnused As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkGroupByUtilizationCategory As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnAnalyze As TELLERA.Common.Controls.Button
    Friend WithEvents chkSpecialDates As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkIncludeReportCriteria As TELLERA.Common.Controls.CheckBox

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.rbHours = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rbBuilding = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.timAvailEnd = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.timAvailStart = New TELLERA.Common.Controls.TimeDropDown()
        Me.rbSpecificHours = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.txtHoursPerDay = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkMonday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkTuesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkWednesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkThursday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkFriday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSaturday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSunday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkIncludeReportCriteria = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkIncludeCost = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkLimitTo100Percent = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.numLowUtilization = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.numHighUtilization = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkIncludeUnused = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkGroupByUtilizationCategory = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnAnalyze = New TELLERA.Common.Controls.Button()
        Me.chkSpecialDates = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlOptions.SuspendLayout
        Me.tabOptions.SuspendLayout
        Me.tabGroupTypes.SuspendLayout
        Me.tabRoomTypes.SuspendLayout
        Me.tabEventTypes.SuspendLayout
        Me.tabStatuses.SuspendLayout
        Me.tabCategories.SuspendLayout
        Me.tabBuildings.SuspendLayout
        Me.tabDateRange.SuspendLayout
        Me.pnlTimes.SuspendLayout
        Me.tabReportSetup.SuspendLayout
        Me.tabFloors.SuspendLayout
        Me.GroupBox1.SuspendLayout
        Me.SuspendLayout
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(388, 393)
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(472, 393)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 393)
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(266, 393)
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(356, 393)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.chkSpecialDates)
        Me.tabOptions.Controls.Add(Me.chkGroupByUtilizationCategory)
        Me.tabOptions.Controls.Add(Me.chkIncludeUnused)
        Me.tabOptions.Controls.Add(Me.numHighUtilization)
        Me.tabOptions.Controls.Add(Me.numLowUtilization)
        Me.tabOptions.Controls.Add(Me.Label6)
        Me.tabOptions.Controls.Add(Me.Label4)
        Me.tabOptions.Controls.Add(Me.chkLimitTo100Percent)
        Me.tabOptions.Controls.Add(Me.chkIncludeCost)
        Me.tabOptions.Controls.Add(Me.chkIncludeReportCriteria)
        Me.tabOptions.Controls.Add(Me.chkSunday)
        Me.tabOptions.Controls.Add(Me.chkSaturday)
        Me.tabOptions.Controls.Add(Me.chkFriday)
        Me.tabOptions.Controls.Add(Me.chkThursday)
        Me.tabOptions.Controls.Add(Me.chkWednesday)
        Me.tabOptions.Controls.Add(Me.chkTuesday)
        Me.tabOptions.Controls.Add(Me.chkMonday)
        Me.tabOptions.Controls.Add(Me.GroupBox1)
        Me.tabOptions.Size = New System.Drawing.Size(540, 331)
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Size = New System.Drawing.Size(540, 331)
        '
        'pikGroupTypes
        '
        Me.pikGroupTypes.Size = New System.Drawing.Size(540, 331)
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Size = New System.Drawing.Size(540, 331)
        '
        'pikRoomTypes
        '
        Me.pikRoomTypes.Size = New System.Drawing.Size(540, 331)
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Size = New System.Drawing.Size(540, 331)
        '
        'pikEventTypes
        '
        Me.pikEventTypes.Size = New System.Drawing.Size(540, 331)
        '
        'tabStatuses
        '
        Me.tabStatuses.Size = New System.Drawing.Size(540, 331)
        '
        'pikStatuses
        '
        Me.pikStatuses.Size = New System.Drawing.Size(540, 331)
        '
        'tabCategories
        '
        Me.tabCategories.Size = New System.Drawing.Size(540, 331)
        '
        'pikCategories
        '
        Me.pikCategories.Size = New System.Drawing.Size(540, 331)
        '
        'tabBuildings
        '
        Me.tabBuildings.Size = New System.Drawing.Size(540, 331)
        '
        'pikBuildings
        '
        Me.pikBuildings.Size = New System.Drawing.Size(540, 307)
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.Location = New System.Drawing.Point(0, 307)
        Me.chkIncludeInactiveRooms.Visible = true
        '
        'tabDateRange
        '
        Me.tabDateRange.Size = New System.Drawing.Size(540, 331)
        '
        'txtReportComment
        '
        Me.txtReportComment.Multiline = false
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Size = New System.Drawing.Size(548, 357)
        '
        'tabFloors
        '
        Me.tabFloors.Size = New System.Drawing.Size(540, 331)
        '
        'pikFloors
        '
        Me.pikFloors.Size = New System.Drawing.Size(540, 331)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'rbHours
        '
        Me.rbHours.Location = New System.Drawing.Point(16, 40)
        Me.rbHours.Name = "rbHours"
        Me.rbHours.Size = New System.Drawing.Size(116, 24)
        Me.rbHours.TabIndex = 9
        Me.rbHours.Tag = "rbHours"
        Me.rbHours.Text = "Hours per Day:"
        '
        'rbBuilding
        '
        Me.rbBuilding.Checked = true
        Me.rbBuilding.Location = New System.Drawing.Point(16, 16)
        Me.rbBuilding.Name = "rbBuilding"
        Me.rbBuilding.Size = New System.Drawing.Size(208, 24)
        Me.rbBuilding.TabIndex = 8
        Me.rbBuilding.TabStop = true
        Me.rbBuilding.Tag = "rbBuilding"
        Me.rbBuilding.Text = "Building Hours"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.timAvailEnd)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.timAvailStart)
        Me.GroupBox1.Controls.Add(Me.rbSpecificHours)
        Me.GroupBox1.Controls.Add(Me.txtHoursPerDay)
        Me.GroupBox1.Controls.Add(Me.rbHours)
        Me.GroupBox1.Controls.Add(Me.rbBuilding)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 191)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(456, 101)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = false
        Me.GroupBox1.Text = "Availability Based On:"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = true
        Me.Label3.AutoSize = true
        Me.Label3.HighlighColor = System.Drawing.Color.Empty
        Me.Label3.HighlightBorder = false
        Me.Label3.Location = New System.Drawing.Point(294, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(25, 13)
        Me.Label3.TabIndex = 14
        Me.Label3.Text = "and"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timAvailEnd
        '
        Me.timAvailEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timAvailEnd.DefaultTime = New Date(CType(0,Long))
        Me.timAvailEnd.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Current
        Me.timAvailEnd.Location = New System.Drawing.Point(325, 66)
        Me.timAvailEnd.LockTimeSelection = false
        Me.timAvailEnd.Name = "timAvailEnd"
        Me.timAvailEnd.Size = New System.Drawing.Size(92, 20)
        Me.timAvailEnd.TabIndex = 2
        Me.timAvailEnd.Tag = "AvailEndTime"
        Me.timAvailEnd.TimeFormat = "h:mm tt"
        Me.timAvailEnd.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Time30
        Me.timAvailEnd.TimeSelected = New Date(CType(0,Long))
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = true
        Me.Label2.AutoSize = true
        Me.Label2.HighlighColor = System.Drawing.Color.Empty
        Me.Label2.HighlightBorder = false
        Me.Label2.Location = New System.Drawing.Point(142, 71)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "between"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timAvailStart
        '
        Me.timAvailStart.BackColor = System.Drawing.SystemColors.Control
        Me.timAvailStart.DefaultTime = New Date(CType(0,Long))
        Me.timAvailStart.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Current
        Me.timAvailStart.Location = New System.Drawing.Point(196, 66)
        Me.timAvailStart.LockTimeSelection = false
        Me.timAvailStart.Name = "timAvailStart"
        Me.timAvailStart.Size = New System.Drawing.Size(92, 20)
        Me.timAvailStart.TabIndex = 1
        Me.timAvailStart.Tag = "AvailStartTime"
        Me.timAvailStart.TimeFormat = "h:mm tt"
        Me.timAvailStart.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Time30
        Me.timAvailStart.TimeSelected = New Date(CType(0,Long))
        '
        'rbSpecificHours
        '
        Me.rbSpecificHours.Location = New System.Drawing.Point(16, 65)
        Me.rbSpecificHours.Name = "rbSpecificHours"
        Me.rbSpecificHours.Size = New System.Drawing.Size(116, 24)
        Me.rbSpecificHours.TabIndex = 10
        Me.rbSpecificHours.Tag = "rbSpecificHours"
        Me.rbSpecificHours.Text = "Specific Hours:"
        '
        'txtHoursPerDay
        '
        Me.txtHoursPerDay.DecimalPlaces = 2
        Me.txtHoursPerDay.DefaultValue = 0!
        Me.txtHoursPerDay.Location = New System.Drawing.Point(144, 40)
        Me.txtHoursPerDay.MaximumValue = 999999!
        Me.txtHoursPerDay.MinimumValue = 0!
        Me.txtHoursPerDay.Name = "txtHoursPerDay"
        Me.txtHoursPerDay.Nullable = false
        Me.txtHoursPerDay.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Decimal
        Me.txtHoursPerDay.Size = New System.Drawing.Size(72, 20)
        Me.txtHoursPerDay.TabIndex = 0
        Me.txtHoursPerDay.Tag = "HoursPerDay"
        Me.txtHoursPerDay.Text = "0"
        Me.txtHoursPerDay.Value = 0R
        '
        'chkMonday
        '
        Me.chkMonday.AutoEllipsis = true
        Me.chkMonday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMonday.Location = New System.Drawing.Point(8, 16)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(160, 24)
        Me.chkMonday.TabIndex = 0
        Me.chkMonday.Tag = "IncludeMonday"
        Me.chkMonday.Text = "Include Mondays?"
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoEllipsis = true
        Me.chkTuesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkTuesday.Location = New System.Drawing.Point(8, 40)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(160, 24)
        Me.chkTuesday.TabIndex = 1
        Me.chkTuesday.Tag = "IncludeTuesday"
        Me.chkTuesday.Text = "Include Tuesdays?"
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoEllipsis = true
        Me.chkWednesday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkWednesday.Location = New System.Drawing.Point(8, 64)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(160, 24)
        Me.chkWednesday.TabIndex = 2
        Me.chkWednesday.Tag = "IncludeWednesday"
        Me.chkWednesday.Text = "Include Wednesdays?"
        '
        'chkThursday
        '
        Me.chkThursday.AutoEllipsis = true
        Me.chkThursday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkThursday.Location = New System.Drawing.Point(8, 88)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(160, 24)
        Me.chkThursday.TabIndex = 3
        Me.chkThursday.Tag = "IncludeThursday"
        Me.chkThursday.Text = "Include Thursdays?"
        '
        'chkFriday
        '
        Me.chkFriday.AutoEllipsis = true
        Me.chkFriday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFriday.Location = New System.Drawing.Point(8, 112)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(160, 24)
        Me.chkFriday.TabIndex = 4
        Me.chkFriday.Tag = "IncludeFriday"
        Me.chkFriday.Text = "Include Fridays?"
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoEllipsis = true
        Me.chkSaturday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSaturday.Location = New System.Drawing.Point(8, 137)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(160, 24)
        Me.chkSaturday.TabIndex = 5
        Me.chkSaturday.Tag = "IncludeSaturday"
        Me.chkSaturday.Text = "Include Saturdays?"
        '
        'chkSunday
        '
        Me.chkSunday.AutoEllipsis = true
        Me.chkSunday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSunday.Location = New System.Drawing.Point(8, 161)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(160, 24)
        Me.chkSunday.TabIndex = 6
        Me.chkSunday.Tag = "IncludeSunday"
        Me.chkSunday.Text = "Include Sundays?"
        '
        'chkIncludeReportCriteria
        '
        Me.chkIncludeReportCriteria.AutoEllipsis = true
        Me.chkIncludeReportCriteria.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeReportCriteria.Location = New System.Drawing.Point(4, 298)
        Me.chkIncludeReportCriteria.Name = "chkIncludeReportCriteria"
        Me.chkIncludeReportCriteria.Size = New System.Drawing.Size(160, 24)
        Me.chkIncludeReportCriteria.TabIndex = 14
        Me.chkIncludeReportCriteria.Tag = "IncludeReportCriteria"
        Me.chkIncludeReportCriteria.Text = "Include Report Criteria:"
        '
        'chkIncludeCost
        '
        Me.chkIncludeCost.AutoEllipsis = true
        Me.chkIncludeCost.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeCost.Location = New System.Drawing.Point(200, 40)
        Me.chkIncludeCost.Name = "chkIncludeCost"
        Me.chkIncludeCost.Size = New System.Drawing.Size(176, 24)
        Me.chkIncludeCost.TabIndex = 8
        Me.chkIncludeCost.Tag = "IncludeCost"
        Me.chkIncludeCost.Text = "Include Cost?"
        '
        'chkLimitTo100Percent
        '
        Me.chkLimitTo100Percent.AutoEllipsis = true
        Me.chkLimitTo100Percent.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLimitTo100Percent.Location = New System.Drawing.Point(200, 88)
        Me.chkLimitTo100Percent.Name = "chkLimitTo100Percent"
        Me.chkLimitTo100Percent.Size = New System.Drawing.Size(176, 24)
        Me.chkLimitTo100Percent.TabIndex = 10
        Me.chkLimitTo100Percent.Tag = "LimitTo100Percent"
        Me.chkLimitTo100Percent.Text = "Cap Utilization At 100%?"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = true
        Me.Label4.AutoSize = true
        Me.Label4.HighlighColor = System.Drawing.Color.Empty
        Me.Label4.HighlightBorder = false
        Me.Label4.Location = New System.Drawing.Point(201, 117)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Low Utilization:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = true
        Me.Label6.AutoSize = true
        Me.Label6.HighlighColor = System.Drawing.Color.Empty
        Me.Label6.HighlightBorder = false
        Me.Label6.Location = New System.Drawing.Point(201, 141)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(80, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "High Utilization:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numLowUtilization
        '
        Me.numLowUtilization.DecimalPlaces = 0
        Me.numLowUtilization.DefaultValue = 20R
        Me.numLowUtilization.Location = New System.Drawing.Point(361, 114)
        Me.numLowUtilization.MaximumValue = 100!
        Me.numLowUtilization.MinimumValue = 0!
        Me.numLowUtilization.Name = "numLowUtilization"
        Me.numLowUtilization.Nullable = false
        Me.numLowUtilization.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numLowUtilization.Size = New System.Drawing.Size(72, 20)
        Me.numLowUtilization.TabIndex = 11
        Me.numLowUtilization.Tag = "LowUtilization"
        Me.numLowUtilization.Text = "20"
        Me.numLowUtilization.Value = 0.2R
        '
        'numHighUtilization
        '
        Me.numHighUtilization.DecimalPlaces = 0
        Me.numHighUtilization.DefaultValue = 80R
        Me.numHighUtilization.Location = New System.Drawing.Point(361, 138)
        Me.numHighUtilization.MaximumValue = 100!
        Me.numHighUtilization.MinimumValue = 0!
        Me.numHighUtilization.Name = "numHighUtilization"
        Me.numHighUtilization.Nullable = false
        Me.numHighUtilization.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numHighUtilization.Size = New System.Drawing.Size(72, 20)
        Me.numHighUtilization.TabIndex = 12
        Me.numHighUtilization.Tag = "HighUtilization"
        Me.numHighUtilization.Text = "80"
        Me.numHighUtilization.Value = 0.8R
        '
        'chkIncludeUnused
        '
        Me.chkIncludeUnused.AutoEllipsis = true
        Me.chkIncludeUnused.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeUnused.Checked = true
        Me.chkIncludeUnused.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeUnused.Location = New System.Drawing.Point(200, 64)
        Me.chkIncludeUnused.Name = "chkIncludeUnused"
        Me.chkIncludeUnused.Size = New System.Drawing.Size(176, 24)
        Me.chkIncludeUnused.TabIndex = 9
        Me.chkIncludeUnused.Tag = "IncludeUnused"
        Me.chkIncludeUnused.Text = "Include Unused?"
        '
        'chkGroupByUtilizationCategory
        '
        Me.chkGroupByUtilizationCategory.AutoEllipsis = true
        Me.chkGroupByUtilizationCategory.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkGroupByUtilizationCategory.Location = New System.Drawing.Point(200, 16)
        Me.chkGroupByUtilizationCategory.Name = "chkGroupByUtilizationCategory"
        Me.chkGroupByUtilizationCategory.Size = New System.Drawing.Size(176, 24)
        Me.chkGroupByUtilizationCategory.TabIndex = 7
        Me.chkGroupByUtilizationCategory.Tag = "GroupByUtilizationCategory"
        Me.chkGroupByUtilizationCategory.Text = "Group By Utilization Category?"
        '
        'btnAnalyze
        '
        Me.btnAnalyze.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnAnalyze.AutoEllipsis = true
        Me.btnAnalyze.Location = New System.Drawing.Point(177, 387)
        Me.btnAnalyze.Name = "btnAnalyze"
        Me.btnAnalyze.Size = New System.Drawing.Size(75, 23)
        Me.btnAnalyze.TabIndex = 6
        Me.btnAnalyze.Text = "&Analyze"
        Me.btnAnalyze.UseVisualStyleBackColor = true
        '
        'chkSpecialDates
        '
        Me.chkSpecialDates.AutoEllipsis = true
        Me.chkSpecialDates.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSpecialDates.Location = New System.Drawing.Point(200, 161)
        Me.chkSpecialDates.Name = "chkSpecialDates"
        Me.chkSpecialDates.Size = New System.Drawing.Size(176, 24)
        Me.chkSpecialDates.TabIndex = 15
        Me.chkSpecialDates.Tag = "Count Data from Special Dates?"
        Me.chkSpecialDates.Text = "Include Special Date(s) ?"
        '
        'frmReportSetupUtilization
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.ClientSize = New System.Drawing.Size(556, 417)
        Me.Controls.Add(Me.btnAnalyze)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(572, 453)
        Me.Name = "frmReportSetupUtilization"
        Me.hlpHelpProvider.SetShowHelp(Me, true)
        Me.Controls.SetChildIndex(Me.btnAnalyze, 0)
        Me.Controls.SetChildIndex(Me.pnlOptions, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnPrintPreview, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.lblCopiesToPrint, 0)
        Me.Controls.SetChildIndex(Me.tabReportSetup, 0)
        Me.Controls.SetChildIndex(Me.txtCopiesToPrint, 0)
        Me.pnlOptions.ResumeLayout(false)
        Me.tabOptions.ResumeLayout(false)
        Me.tabOptions.PerformLayout
        Me.tabGroupTypes.ResumeLayout(false)
        Me.tabRoomTypes.ResumeLayout(false)
        Me.tabEventTypes.ResumeLayout(false)
        Me.tabStatuses.ResumeLayout(false)
        Me.tabCategories.ResumeLayout(false)
        Me.tabBuildings.ResumeLayout(false)
        Me.tabDateRange.ResumeLayout(false)
        Me.tabDateRange.PerformLayout
        Me.pnlTimes.ResumeLayout(false)
        Me.tabReportSetup.ResumeLayout(false)
        Me.tabFloors.ResumeLayout(false)
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub

End Class
