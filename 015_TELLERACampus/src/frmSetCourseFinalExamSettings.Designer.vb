<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetCourseFinalExamSettings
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetCourseFinalExamSettings))
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabCoursePreferences = New System.Windows.Forms.TabControl()
        Me.tabPreferences = New System.Windows.Forms.TabPage()
        Me.gbFinalExamSettings = New System.Windows.Forms.GroupBox()
        Me.lblCommonExamRoom = New TELLERA.Common.Controls.Label()
        Me.chkCommonExamRoom = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkFinalExamRequireCurrentRoom = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.gbSpecialExamSettings = New System.Windows.Forms.GroupBox()
        Me.calSpecialExamDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.timSpecialExamEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.timSpecialExamStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.chkSpecialExam = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnResetFinalExamRoom = New TELLERA.Common.Controls.Button()
        Me.txtFinalExamRoomDescription = New System.Windows.Forms.TextBox()
        Me.lblFinalExamRoom = New TELLERA.Common.Controls.Label()
        Me.btnFinalExamSearchRoom = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.numFinalExamLoadFactor = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkFinalExamNotRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabCourses = New System.Windows.Forms.TabPage()
        Me.btnRemove = New TELLERA.Common.Controls.Button()
        Me.dgvCourses = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.tabCoursePreferences.SuspendLayout
        Me.tabPreferences.SuspendLayout
        Me.gbFinalExamSettings.SuspendLayout
        Me.gbSpecialExamSettings.SuspendLayout
        Me.tabCourses.SuspendLayout
        CType(Me.dgvCourses,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'tabCoursePreferences
        '
        Me.tabCoursePreferences.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
            Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.tabCoursePreferences.Controls.Add(Me.tabPreferences)
        Me.tabCoursePreferences.Controls.Add(Me.tabCourses)
        Me.tabCoursePreferences.Location = New System.Drawing.Point(1, 5)
        Me.tabCoursePreferences.Name = "tabCoursePreferences"
        Me.tabCoursePreferences.SelectedIndex = 0
        Me.tabCoursePreferences.Size = New System.Drawing.Size(756, 402)
        Me.tabCoursePreferences.TabIndex = 0
        '
        'tabPreferences
        '
        Me.tabPreferences.Controls.Add(Me.gbFinalExamSettings)
        Me.tabPreferences.Controls.Add(Me.chkFinalExamNotRequired)
        Me.tabPreferences.Location = New System.Drawing.Point(4, 22)
        Me.tabPreferences.Name = "tabPreferences"
        Me.tabPreferences.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPreferences.Size = New System.Drawing.Size(748, 376)
        Me.tabPreferences.TabIndex = 0
        Me.tabPreferences.Text = "Final Exam Settings"
        Me.tabPreferences.UseVisualStyleBackColor = true
        '
        'gbFinalExamSettings
        '
        Me.gbFinalExamSettings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
            Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.gbFinalExamSettings.Controls.Add(Me.lblCommonExamRoom)
        Me.gbFinalExamSettings.Controls.Add(Me.chkCommonExamRoom)
        Me.gbFinalExamSettings.Controls.Add(Me.chkFinalExamRequireCurrentRoom)
        Me.gbFinalExamSettings.Controls.Add(Me.gbSpecialExamSettings)
        Me.gbFinalExamSettings.Controls.Add(Me.chkSpecialExam)
        Me.gbFinalExamSettings.Controls.Add(Me.btnResetFinalExamRoom)
        Me.gbFinalExamSettings.Controls.Add(Me.txtFinalExamRoomDescription)
        Me.gbFinalExamSettings.Controls.Add(Me.lblFinalExamRoom)
        Me.gbFinalExamSettings.Controls.Add(Me.btnFinalExamSearchRoom)
        Me.gbFinalExamSettings.Controls.Add(Me.Label9)
        Me.gbFinalExamSettings.Controls.Add(Me.numFinalExamLoadFactor)
        Me.gbFinalExamSettings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbFinalExamSettings.Location = New System.Drawing.Point(7, 36)
        Me.gbFinalExamSettings.Name = "gbFinalExamSettings"
        Me.gbFinalExamSettings.Size = New System.Drawing.Size(735, 334)
        Me.gbFinalExamSettings.TabIndex = 1
        Me.gbFinalExamSettings.TabStop = false
        Me.gbFinalExamSettings.Text = "Final Exam Settings"
        '
        'lblCommonExamRoom
        '
        Me.lblCommonExamRoom.AutoEllipsis = true
        Me.lblCommonExamRoom.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCommonExamRoom.HighlightBorder = false
        Me.lblCommonExamRoom.Location = New System.Drawing.Point(201, 166)
        Me.lblCommonExamRoom.Name = "lblCommonExamRoom"
        Me.lblCommonExamRoom.Size = New System.Drawing.Size(517, 17)
        Me.lblCommonExamRoom.TabIndex = 27
        Me.lblCommonExamRoom.Text = "(Final Exams for ALL Selected Course Dates are to be in the same Room)"
        Me.lblCommonExamRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCommonExamRoom
        '
        Me.chkCommonExamRoom.AutoEllipsis = true
        Me.chkCommonExamRoom.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCommonExamRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkCommonExamRoom.Location = New System.Drawing.Point(11, 163)
        Me.chkCommonExamRoom.Name = "chkCommonExamRoom"
        Me.chkCommonExamRoom.Size = New System.Drawing.Size(184, 24)
        Me.chkCommonExamRoom.TabIndex = 2
        Me.chkCommonExamRoom.Text = "Common Exam Room:"
        Me.chkCommonExamRoom.UseVisualStyleBackColor = true
        '
        'chkFinalExamRequireCurrentRoom
        '
        Me.chkFinalExamRequireCurrentRoom.AutoEllipsis = true
        Me.chkFinalExamRequireCurrentRoom.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFinalExamRequireCurrentRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkFinalExamRequireCurrentRoom.Location = New System.Drawing.Point(10, 245)
        Me.chkFinalExamRequireCurrentRoom.Name = "chkFinalExamRequireCurrentRoom"
        Me.chkFinalExamRequireCurrentRoom.Size = New System.Drawing.Size(184, 24)
        Me.chkFinalExamRequireCurrentRoom.TabIndex = 7
        Me.chkFinalExamRequireCurrentRoom.Text = "Require Current Room:"
        Me.chkFinalExamRequireCurrentRoom.UseVisualStyleBackColor = true
        '
        'gbSpecialExamSettings
        '
        Me.gbSpecialExamSettings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.gbSpecialExamSettings.Controls.Add(Me.calSpecialExamDate)
        Me.gbSpecialExamSettings.Controls.Add(Me.Label10)
        Me.gbSpecialExamSettings.Controls.Add(Me.Label11)
        Me.gbSpecialExamSettings.Controls.Add(Me.timSpecialExamEndTime)
        Me.gbSpecialExamSettings.Controls.Add(Me.timSpecialExamStartTime)
        Me.gbSpecialExamSettings.Controls.Add(Me.Label12)
        Me.gbSpecialExamSettings.Enabled = false
        Me.gbSpecialExamSettings.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbSpecialExamSettings.Location = New System.Drawing.Point(11, 49)
        Me.gbSpecialExamSettings.Name = "gbSpecialExamSettings"
        Me.gbSpecialExamSettings.Size = New System.Drawing.Size(707, 108)
        Me.gbSpecialExamSettings.TabIndex = 1
        Me.gbSpecialExamSettings.TabStop = false
        Me.gbSpecialExamSettings.Text = "Special/Common Exam Settings"
        '
        'calSpecialExamDate
        '
        Me.calSpecialExamDate.BackColor = System.Drawing.SystemColors.Control
        Me.calSpecialExamDate.BuildingID = 0
        Me.calSpecialExamDate.DateFormat = Nothing
        Me.calSpecialExamDate.DateSelected = New Date(CType(0,Long))
        Me.calSpecialExamDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.calSpecialExamDate.Location = New System.Drawing.Point(169, 27)
        Me.calSpecialExamDate.Name = "calSpecialExamDate"
        Me.calSpecialExamDate.Size = New System.Drawing.Size(97, 20)
        Me.calSpecialExamDate.TabIndex = 0
        Me.calSpecialExamDate.Tag = "SpecialExamDate"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = true
        Me.Label10.AutoSize = true
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.HighlightBorder = false
        Me.Label10.Location = New System.Drawing.Point(20, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(33, 13)
        Me.Label10.TabIndex = 30
        Me.Label10.Text = "Date:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = true
        Me.Label11.AutoSize = true
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.HighlightBorder = false
        Me.Label11.Location = New System.Drawing.Point(20, 81)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "End Time:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timSpecialExamEndTime
        '
        Me.timSpecialExamEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timSpecialExamEndTime.DefaultTime = New Date(CType(0,Long))
        Me.timSpecialExamEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timSpecialExamEndTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.timSpecialExamEndTime.Location = New System.Drawing.Point(169, 79)
        Me.timSpecialExamEndTime.LockTimeSelection = false
        Me.timSpecialExamEndTime.Name = "timSpecialExamEndTime"
        Me.timSpecialExamEndTime.Size = New System.Drawing.Size(97, 20)
        Me.timSpecialExamEndTime.TabIndex = 2
        Me.timSpecialExamEndTime.Tag = "SpecialExamEndTime"
        Me.timSpecialExamEndTime.TimeFormat = "h:mm tt"
        Me.timSpecialExamEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timSpecialExamEndTime.TimeSelected = New Date(CType(0,Long))
        '
        'timSpecialExamStartTime
        '
        Me.timSpecialExamStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timSpecialExamStartTime.DefaultTime = New Date(CType(0,Long))
        Me.timSpecialExamStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timSpecialExamStartTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.timSpecialExamStartTime.Location = New System.Drawing.Point(169, 53)
        Me.timSpecialExamStartTime.LockTimeSelection = false
        Me.timSpecialExamStartTime.Name = "timSpecialExamStartTime"
        Me.timSpecialExamStartTime.Size = New System.Drawing.Size(97, 20)
        Me.timSpecialExamStartTime.TabIndex = 1
        Me.timSpecialExamStartTime.Tag = "SpecialExamStartTime"
        Me.timSpecialExamStartTime.TimeFormat = "h:mm tt"
        Me.timSpecialExamStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timSpecialExamStartTime.TimeSelected = New Date(CType(0,Long))
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = true
        Me.Label12.AutoSize = true
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.HighlightBorder = false
        Me.Label12.Location = New System.Drawing.Point(20, 53)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "Start Time:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkSpecialExam
        '
        Me.chkSpecialExam.AutoEllipsis = true
        Me.chkSpecialExam.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSpecialExam.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSpecialExam.Location = New System.Drawing.Point(11, 19)
        Me.chkSpecialExam.Name = "chkSpecialExam"
        Me.chkSpecialExam.Size = New System.Drawing.Size(184, 24)
        Me.chkSpecialExam.TabIndex = 0
        Me.chkSpecialExam.Text = "Special/Common Exam Time:"
        Me.chkSpecialExam.UseVisualStyleBackColor = true
        '
        'btnResetFinalExamRoom
        '
        Me.btnResetFinalExamRoom.AutoEllipsis = true
        Me.btnResetFinalExamRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnResetFinalExamRoom.Location = New System.Drawing.Point(537, 218)
        Me.btnResetFinalExamRoom.Name = "btnResetFinalExamRoom"
        Me.btnResetFinalExamRoom.Size = New System.Drawing.Size(50, 22)
        Me.btnResetFinalExamRoom.TabIndex = 6
        Me.btnResetFinalExamRoom.Text = "&Reset"
        Me.btnResetFinalExamRoom.UseVisualStyleBackColor = true
        '
        'txtFinalExamRoomDescription
        '
        Me.txtFinalExamRoomDescription.Location = New System.Drawing.Point(180, 219)
        Me.txtFinalExamRoomDescription.Name = "txtFinalExamRoomDescription"
        Me.txtFinalExamRoomDescription.ReadOnly = true
        Me.txtFinalExamRoomDescription.Size = New System.Drawing.Size(321, 20)
        Me.txtFinalExamRoomDescription.TabIndex = 4
        '
        'lblFinalExamRoom
        '
        Me.lblFinalExamRoom.AutoEllipsis = true
        Me.lblFinalExamRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFinalExamRoom.HighlightBorder = false
        Me.lblFinalExamRoom.Location = New System.Drawing.Point(11, 219)
        Me.lblFinalExamRoom.Name = "lblFinalExamRoom"
        Me.lblFinalExamRoom.Size = New System.Drawing.Size(163, 20)
        Me.lblFinalExamRoom.TabIndex = 25
        Me.lblFinalExamRoom.Text = "Room Required:"
        Me.lblFinalExamRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnFinalExamSearchRoom
        '
        Me.btnFinalExamSearchRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnFinalExamSearchRoom.Image = CType(resources.GetObject("btnFinalExamSearchRoom.Image"),System.Drawing.Image)
        Me.btnFinalExamSearchRoom.Location = New System.Drawing.Point(507, 218)
        Me.btnFinalExamSearchRoom.Name = "btnFinalExamSearchRoom"
        Me.btnFinalExamSearchRoom.Size = New System.Drawing.Size(24, 22)
        Me.btnFinalExamSearchRoom.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = true
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.HighlightBorder = false
        Me.Label9.Location = New System.Drawing.Point(11, 194)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(110, 17)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Seat Fill Percentage:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numFinalExamLoadFactor
        '
        Me.numFinalExamLoadFactor.DecimalPlaces = 0
        Me.numFinalExamLoadFactor.DefaultValue = 1.0R
        Me.numFinalExamLoadFactor.Location = New System.Drawing.Point(180, 193)
        Me.numFinalExamLoadFactor.MaximumValue = 100.0R
        Me.numFinalExamLoadFactor.MinimumValue = 0.0R
        Me.numFinalExamLoadFactor.Name = "numFinalExamLoadFactor"
        Me.numFinalExamLoadFactor.Nullable = false
        Me.numFinalExamLoadFactor.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.numFinalExamLoadFactor.Size = New System.Drawing.Size(70, 20)
        Me.numFinalExamLoadFactor.TabIndex = 3
        Me.numFinalExamLoadFactor.Text = "100"
        Me.numFinalExamLoadFactor.Value = 1.0R
        '
        'chkFinalExamNotRequired
        '
        Me.chkFinalExamNotRequired.AutoEllipsis = true
        Me.chkFinalExamNotRequired.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkFinalExamNotRequired.Location = New System.Drawing.Point(7, 6)
        Me.chkFinalExamNotRequired.Name = "chkFinalExamNotRequired"
        Me.chkFinalExamNotRequired.Size = New System.Drawing.Size(195, 24)
        Me.chkFinalExamNotRequired.TabIndex = 0
        Me.chkFinalExamNotRequired.Text = "Final Exam Not Required:"
        Me.chkFinalExamNotRequired.UseVisualStyleBackColor = true
        '
        'tabCourses
        '
        Me.tabCourses.Controls.Add(Me.btnRemove)
        Me.tabCourses.Controls.Add(Me.dgvCourses)
        Me.tabCourses.Location = New System.Drawing.Point(4, 22)
        Me.tabCourses.Name = "tabCourses"
        Me.tabCourses.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCourses.Size = New System.Drawing.Size(748, 376)
        Me.tabCourses.TabIndex = 1
        Me.tabCourses.Text = "Selected Course Dates"
        Me.tabCourses.UseVisualStyleBackColor = true
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnRemove.AutoEllipsis = true
        Me.btnRemove.Location = New System.Drawing.Point(667, 6)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 23)
        Me.btnRemove.TabIndex = 1
        Me.btnRemove.Text = "&Remove"
        Me.btnRemove.UseVisualStyleBackColor = true
        '
        'dgvCourses
        '
        Me.dgvCourses.AllowUserToAddRows = false
        Me.dgvCourses.AllowUserToDeleteRows = false
        Me.dgvCourses.AllowUserToOrderColumns = true
        Me.dgvCourses.AllowUserToResizeRows = false
        Me.dgvCourses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top  _
            Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.dgvCourses.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCourses.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourses.CheckBoxes = false
        Me.dgvCourses.ColorColumnWidth = 0!
        Me.dgvCourses.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourses.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvCourses.ColumnsSaved = false
        Me.dgvCourses.ColumnsVisible = 9
        Me.dgvCourses.DateColumns = CType(resources.GetObject("dgvCourses.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DateFormat = Nothing
        Me.dgvCourses.DecimalColumns = CType(resources.GetObject("dgvCourses.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DecimalPlaces = 2
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourses.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgvCourses.FrozenColumns = CType(resources.GetObject("dgvCourses.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.GroupBrowse = false
        Me.dgvCourses.HiddenColumns = CType(resources.GetObject("dgvCourses.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.IDColumn = 9
        Me.dgvCourses.IgnoreSpecialColumns = false
        Me.dgvCourses.Location = New System.Drawing.Point(3, 6)
        Me.dgvCourses.MoneyColumns = CType(resources.GetObject("dgvCourses.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.Name = "dgvCourses"
        Me.dgvCourses.Navigator = false
        Me.dgvCourses.NavigatorNode = Nothing
        Me.dgvCourses.Notifications = false
        Me.dgvCourses.PercentColumns = CType(resources.GetObject("dgvCourses.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.PickerName = Nothing
        Me.dgvCourses.ReadOnly = true
        Me.dgvCourses.RowHeadersVisible = false
        Me.dgvCourses.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCourses.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvCourses.RowTemplate.Height = 19
        Me.dgvCourses.SaveColumns = true
        Me.dgvCourses.SelectFirstRow = false
        Me.dgvCourses.SelectFirstRowValue = -9999
        Me.dgvCourses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourses.Size = New System.Drawing.Size(658, 364)
        Me.dgvCourses.StandardTab = true
        Me.dgvCourses.SubduedColumns = CType(resources.GetObject("dgvCourses.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.TabIndex = 0
        Me.dgvCourses.TimeColumns = CType(resources.GetObject("dgvCourses.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.TimeFormat = Nothing
        Me.dgvCourses.WeekdayColumns = CType(resources.GetObject("dgvCourses.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = true
        Me.btnOK.Location = New System.Drawing.Point(598, 415)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = true
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = true
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(679, 415)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = true
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)  _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = true
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.HighlightBorder = false
        Me.Label4.Location = New System.Drawing.Point(1, 410)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(756, 2)
        Me.Label4.TabIndex = 116
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSetCourseFinalExamSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(758, 442)
        Me.Controls.Add(Me.tabCoursePreferences)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.Label4)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(774, 407)
        Me.Name = "frmSetCourseFinalExamSettings"
        Me.hlpHelpProvider.SetShowHelp(Me, true)
        Me.Text = "Set Course Final Exam Settings"
        Me.tabCoursePreferences.ResumeLayout(false)
        Me.tabPreferences.ResumeLayout(false)
        Me.gbFinalExamSettings.ResumeLayout(false)
        Me.gbFinalExamSettings.PerformLayout
        Me.gbSpecialExamSettings.ResumeLayout(false)
        Me.gbSpecialExamSettings.PerformLayout
        Me.tabCourses.ResumeLayout(false)
        CType(Me.dgvCourses,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents tabCoursePreferences As System.Windows.Forms.TabControl
    Friend WithEvents tabPreferences As System.Windows.Forms.TabPage
    Friend WithEvents tabCourses As System.Windows.Forms.TabPage
    Friend WithEvents btnRemove As TELLERA.Common.Controls.Button
    Friend WithEvents dgvCourses As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents gbFinalExamSettings As System.Windows.Forms.GroupBox
    Friend WithEvents gbSpecialExamSettings As System.Windows.Forms.GroupBox
    Friend WithEvents calSpecialExamDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents timSpecialExamEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timSpecialExamStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents chkSpecialExam As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnResetFinalExamRoom As TELLERA.Common.Controls.Button
    Friend WithEvents txtFinalExamRoomDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblFinalExamRoom As TELLERA.Common.Controls.Label
    Friend WithEvents btnFinalExamSearchRoom As TELLERA.Common.Controls.SearchButton
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents numFinalExamLoadFactor As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkFinalExamNotRequired As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkFinalExamRequireCurrentRoom As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblCommonExamRoom As TELLERA.Common.Controls.Label
    Friend WithEvents chkCommonExamRoom As TELLERA.Common.Controls.CheckBox
End Class
