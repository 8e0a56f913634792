Partial Class frmCourseNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCourseNavigator))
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
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvCourseDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvPreferences = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblTerm = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.lblCourse = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.lblEstimatedEnrollment = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.lblInstructor = New TELLERA.Common.Controls.Label()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.btnCourseEdit = New TELLERA.Common.Controls.Button()
        Me.btnCourseDatesEdit = New TELLERA.Common.Controls.Button()
        Me.btnPreferenceClose = New TELLERA.Common.Controls.Button()
        Me.lblLine = New TELLERA.Common.Controls.Label()
        Me.splCourseDetails = New System.Windows.Forms.SplitContainer()
        Me.tabCourseDates = New System.Windows.Forms.TabControl()
        Me.tabDates = New System.Windows.Forms.TabPage()
        Me.btnCourseDatesNew = New TELLERA.Common.Controls.Button()
        Me.btnCourseDatesRecordState = New TELLERA.Common.Controls.Button()
        Me.tabUDFs = New System.Windows.Forms.TabPage()
        Me.btnUDFNew = New TELLERA.Common.Controls.Button()
        Me.btnUDFDelete = New TELLERA.Common.Controls.Button()
        Me.dgvUDFs = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnUDFEdit = New TELLERA.Common.Controls.Button()
        Me.tabCourseHistory = New System.Windows.Forms.TabPage()
        Me.btnViewCourseHistory = New TELLERA.Common.Controls.Button()
        Me.dgvCourseHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabInactiveDates = New System.Windows.Forms.TabPage()
        Me.dgvInactiveCourseDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabSharesSpace = New System.Windows.Forms.TabPage()
        Me.btnOpenSharedSpace = New TELLERA.Common.Controls.Button()
        Me.dgvSharedSpace = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabCrossListings = New System.Windows.Forms.TabPage()
        Me.btnOpenCrossListing = New TELLERA.Common.Controls.Button()
        Me.dgvCrossListings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabCommonExamRoom = New System.Windows.Forms.TabPage()
        Me.btnOpenCommonExamRoom = New TELLERA.Common.Controls.Button()
        Me.dgvCommonExamRoom = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabCourseDatesItems = New System.Windows.Forms.TabControl()
        Me.tabPreferences = New System.Windows.Forms.TabPage()
        Me.btnPastePreferences = New TELLERA.Common.Controls.Button()
        Me.btnCopyPreferences = New TELLERA.Common.Controls.Button()
        Me.tabSameRoom = New System.Windows.Forms.TabPage()
        Me.btnSameRoomClose = New TELLERA.Common.Controls.Button()
        Me.dgvSameRoom = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabFinalExamSettings = New System.Windows.Forms.TabPage()
        Me.btnFinalExamSettingsClose = New TELLERA.Common.Controls.Button()
        Me.dgvFinalExamSettings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabHistory = New System.Windows.Forms.TabPage()
        Me.btnHistoryView = New TELLERA.Common.Controls.Button()
        Me.btnHistoryClose = New TELLERA.Common.Controls.Button()
        Me.dgvHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnCourseRecordState = New TELLERA.Common.Controls.Button()
        Me.lblRecordState = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.lblCRN = New TELLERA.Common.Controls.Label()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.lblUnit = New TELLERA.Common.Controls.Label()
        Me.lblUnitLabel = New TELLERA.Common.Controls.Label()
        Me.lblActualEnrollment = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.btnNavigator = New TELLERA.Common.Controls.Button()
        Me.lblCourseTitle = New TELLERA.Common.Controls.Label()
        Me.Label32 = New TELLERA.Common.Controls.Label()
        Me.lblCreditHours = New TELLERA.Common.Controls.Label()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        CType(Me.dgvCourseDates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPreferences, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splCourseDetails.Panel1.SuspendLayout()
        Me.splCourseDetails.Panel2.SuspendLayout()
        Me.splCourseDetails.SuspendLayout()
        Me.tabCourseDates.SuspendLayout()
        Me.tabDates.SuspendLayout()
        Me.tabUDFs.SuspendLayout()
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCourseHistory.SuspendLayout()
        CType(Me.dgvCourseHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabInactiveDates.SuspendLayout()
        CType(Me.dgvInactiveCourseDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabSharesSpace.SuspendLayout()
        CType(Me.dgvSharedSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCrossListings.SuspendLayout()
        CType(Me.dgvCrossListings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCommonExamRoom.SuspendLayout()
        CType(Me.dgvCommonExamRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCourseDatesItems.SuspendLayout()
        Me.tabPreferences.SuspendLayout()
        Me.tabSameRoom.SuspendLayout()
        CType(Me.dgvSameRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFinalExamSettings.SuspendLayout()
        CType(Me.dgvFinalExamSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHistory.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvCourseDates
        '
        Me.dgvCourseDates.AllowUserToAddRows = False
        Me.dgvCourseDates.AllowUserToDeleteRows = False
        Me.dgvCourseDates.AllowUserToOrderColumns = True
        Me.dgvCourseDates.AllowUserToResizeRows = False
        Me.dgvCourseDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCourseDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourseDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCourseDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourseDates.CheckBoxes = False
        Me.dgvCourseDates.ColorColumnWidth = 0.0!
        Me.dgvCourseDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCourseDates.ColumnsSaved = False
        Me.dgvCourseDates.ColumnsVisible = 8
        Me.dgvCourseDates.DateColumns = CType(resources.GetObject("dgvCourseDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.DateFormat = Nothing
        Me.dgvCourseDates.DecimalColumns = CType(resources.GetObject("dgvCourseDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseDates.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCourseDates.FrozenColumns = CType(resources.GetObject("dgvCourseDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.GroupBrowse = False
        Me.dgvCourseDates.HiddenColumns = CType(resources.GetObject("dgvCourseDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.IDColumn = 8
        Me.dgvCourseDates.IgnoreSpecialColumns = False
        Me.dgvCourseDates.Location = New System.Drawing.Point(3, 3)
        Me.dgvCourseDates.MoneyColumns = CType(resources.GetObject("dgvCourseDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.MultiSelect = False
        Me.dgvCourseDates.Name = "dgvCourseDates"
        Me.dgvCourseDates.Navigator = False
        Me.dgvCourseDates.NavigatorNode = Nothing
        Me.dgvCourseDates.Notifications = False
        Me.dgvCourseDates.PercentColumns = CType(resources.GetObject("dgvCourseDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.PickerName = Nothing
        Me.dgvCourseDates.ReadOnly = True
        Me.dgvCourseDates.RowHeadersVisible = False
        Me.dgvCourseDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCourseDates.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCourseDates.RowTemplate.Height = 19
        Me.dgvCourseDates.SaveColumns = True
        Me.dgvCourseDates.SelectFirstRow = False
        Me.dgvCourseDates.SelectFirstRowValue = -9999
        Me.dgvCourseDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourseDates.Size = New System.Drawing.Size(630, 73)
        Me.dgvCourseDates.StandardTab = True
        Me.dgvCourseDates.SubduedColumns = CType(resources.GetObject("dgvCourseDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.TabIndex = 0
        Me.dgvCourseDates.TimeColumns = CType(resources.GetObject("dgvCourseDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.TimeFormat = Nothing
        Me.dgvCourseDates.WeekdayColumns = CType(resources.GetObject("dgvCourseDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvPreferences
        '
        Me.dgvPreferences.AllowUserToAddRows = False
        Me.dgvPreferences.AllowUserToDeleteRows = False
        Me.dgvPreferences.AllowUserToOrderColumns = True
        Me.dgvPreferences.AllowUserToResizeRows = False
        Me.dgvPreferences.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPreferences.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPreferences.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPreferences.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPreferences.CheckBoxes = False
        Me.dgvPreferences.ColorColumnWidth = 0.0!
        Me.dgvPreferences.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreferences.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvPreferences.ColumnsSaved = False
        Me.dgvPreferences.ColumnsVisible = 3
        Me.dgvPreferences.DateColumns = CType(resources.GetObject("dgvPreferences.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.DateFormat = Nothing
        Me.dgvPreferences.DecimalColumns = CType(resources.GetObject("dgvPreferences.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreferences.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvPreferences.FrozenColumns = CType(resources.GetObject("dgvPreferences.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.GroupBrowse = False
        Me.dgvPreferences.HiddenColumns = CType(resources.GetObject("dgvPreferences.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.IDColumn = 3
        Me.dgvPreferences.IgnoreSpecialColumns = False
        Me.dgvPreferences.Location = New System.Drawing.Point(3, 3)
        Me.dgvPreferences.MoneyColumns = CType(resources.GetObject("dgvPreferences.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.Name = "dgvPreferences"
        Me.dgvPreferences.Navigator = False
        Me.dgvPreferences.NavigatorNode = Nothing
        Me.dgvPreferences.Notifications = False
        Me.dgvPreferences.PercentColumns = CType(resources.GetObject("dgvPreferences.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.PickerName = Nothing
        Me.dgvPreferences.ReadOnly = True
        Me.dgvPreferences.RowHeadersVisible = False
        Me.dgvPreferences.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPreferences.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvPreferences.RowTemplate.Height = 19
        Me.dgvPreferences.SaveColumns = True
        Me.dgvPreferences.SelectFirstRow = False
        Me.dgvPreferences.SelectFirstRowValue = -9999
        Me.dgvPreferences.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPreferences.Size = New System.Drawing.Size(630, 216)
        Me.dgvPreferences.StandardTab = True
        Me.dgvPreferences.SubduedColumns = CType(resources.GetObject("dgvPreferences.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.TabIndex = 0
        Me.dgvPreferences.TimeColumns = CType(resources.GetObject("dgvPreferences.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.TimeFormat = Nothing
        Me.dgvPreferences.WeekdayColumns = CType(resources.GetObject("dgvPreferences.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblTerm
        '
        Me.lblTerm.AutoEllipsis = True
        Me.lblTerm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTerm.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTerm.HighlightBorder = False
        Me.lblTerm.Location = New System.Drawing.Point(114, 16)
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Size = New System.Drawing.Size(194, 14)
        Me.lblTerm.TabIndex = 51
        Me.lblTerm.Text = "Term"
        Me.lblTerm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(7, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 14)
        Me.Label1.TabIndex = 50
        Me.Label1.Text = "Term:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCourse
        '
        Me.lblCourse.AutoEllipsis = True
        Me.lblCourse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourse.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCourse.HighlightBorder = False
        Me.lblCourse.Location = New System.Drawing.Point(114, 44)
        Me.lblCourse.Name = "lblCourse"
        Me.lblCourse.Size = New System.Drawing.Size(194, 14)
        Me.lblCourse.TabIndex = 53
        Me.lblCourse.Text = "Course"
        Me.lblCourse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(7, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 14)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Course:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEstimatedEnrollment
        '
        Me.lblEstimatedEnrollment.AutoEllipsis = True
        Me.lblEstimatedEnrollment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimatedEnrollment.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEstimatedEnrollment.HighlightBorder = False
        Me.lblEstimatedEnrollment.Location = New System.Drawing.Point(402, 16)
        Me.lblEstimatedEnrollment.Name = "lblEstimatedEnrollment"
        Me.lblEstimatedEnrollment.Size = New System.Drawing.Size(189, 14)
        Me.lblEstimatedEnrollment.TabIndex = 59
        Me.lblEstimatedEnrollment.Text = "EstimatedEnrollment"
        Me.lblEstimatedEnrollment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(314, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 14)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "Est. Enrollment:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInstructor
        '
        Me.lblInstructor.AutoEllipsis = True
        Me.lblInstructor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructor.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblInstructor.HighlightBorder = False
        Me.lblInstructor.Location = New System.Drawing.Point(402, 2)
        Me.lblInstructor.Name = "lblInstructor"
        Me.lblInstructor.Size = New System.Drawing.Size(189, 14)
        Me.lblInstructor.TabIndex = 57
        Me.lblInstructor.Text = "Instructor"
        Me.lblInstructor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(314, 2)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(82, 14)
        Me.Label9.TabIndex = 56
        Me.Label9.Text = "Instructor:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCourseEdit
        '
        Me.btnCourseEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCourseEdit.AutoEllipsis = True
        Me.btnCourseEdit.Location = New System.Drawing.Point(646, 5)
        Me.btnCourseEdit.Name = "btnCourseEdit"
        Me.btnCourseEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnCourseEdit.TabIndex = 0
        Me.btnCourseEdit.Text = "&Edit"
        Me.btnCourseEdit.UseVisualStyleBackColor = True
        '
        'btnCourseDatesEdit
        '
        Me.btnCourseDatesEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCourseDatesEdit.AutoEllipsis = True
        Me.btnCourseDatesEdit.Location = New System.Drawing.Point(639, 28)
        Me.btnCourseDatesEdit.Name = "btnCourseDatesEdit"
        Me.btnCourseDatesEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnCourseDatesEdit.TabIndex = 2
        Me.btnCourseDatesEdit.Text = "E&dit"
        Me.btnCourseDatesEdit.UseVisualStyleBackColor = True
        '
        'btnPreferenceClose
        '
        Me.btnPreferenceClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreferenceClose.AutoEllipsis = True
        Me.btnPreferenceClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnPreferenceClose.Location = New System.Drawing.Point(639, 196)
        Me.btnPreferenceClose.Name = "btnPreferenceClose"
        Me.btnPreferenceClose.Size = New System.Drawing.Size(75, 23)
        Me.btnPreferenceClose.TabIndex = 3
        Me.btnPreferenceClose.Text = "&Close"
        Me.btnPreferenceClose.UseVisualStyleBackColor = True
        '
        'lblLine
        '
        Me.lblLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblLine.AutoEllipsis = True
        Me.lblLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLine.HighlightBorder = False
        Me.lblLine.Location = New System.Drawing.Point(3, 80)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(725, 2)
        Me.lblLine.TabIndex = 63
        Me.lblLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'splCourseDetails
        '
        Me.splCourseDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.splCourseDetails.Location = New System.Drawing.Point(3, 85)
        Me.splCourseDetails.Name = "splCourseDetails"
        Me.splCourseDetails.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splCourseDetails.Panel1
        '
        Me.splCourseDetails.Panel1.Controls.Add(Me.tabCourseDates)
        '
        'splCourseDetails.Panel2
        '
        Me.splCourseDetails.Panel2.Controls.Add(Me.tabCourseDatesItems)
        Me.splCourseDetails.Size = New System.Drawing.Size(725, 359)
        Me.splCourseDetails.SplitterDistance = 104
        Me.splCourseDetails.TabIndex = 3
        '
        'tabCourseDates
        '
        Me.tabCourseDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabCourseDates.Controls.Add(Me.tabDates)
        Me.tabCourseDates.Controls.Add(Me.tabUDFs)
        Me.tabCourseDates.Controls.Add(Me.tabCourseHistory)
        Me.tabCourseDates.Controls.Add(Me.tabInactiveDates)
        Me.tabCourseDates.Controls.Add(Me.tabSharesSpace)
        Me.tabCourseDates.Controls.Add(Me.tabCrossListings)
        Me.tabCourseDates.Controls.Add(Me.tabCommonExamRoom)
        Me.tabCourseDates.Location = New System.Drawing.Point(0, 0)
        Me.tabCourseDates.Name = "tabCourseDates"
        Me.tabCourseDates.SelectedIndex = 0
        Me.tabCourseDates.Size = New System.Drawing.Size(725, 105)
        Me.tabCourseDates.TabIndex = 63
        '
        'tabDates
        '
        Me.tabDates.Controls.Add(Me.btnCourseDatesNew)
        Me.tabDates.Controls.Add(Me.btnCourseDatesRecordState)
        Me.tabDates.Controls.Add(Me.dgvCourseDates)
        Me.tabDates.Controls.Add(Me.btnCourseDatesEdit)
        Me.tabDates.Location = New System.Drawing.Point(4, 22)
        Me.tabDates.Name = "tabDates"
        Me.tabDates.Padding = New System.Windows.Forms.Padding(3)
        Me.tabDates.Size = New System.Drawing.Size(717, 79)
        Me.tabDates.TabIndex = 0
        Me.tabDates.Text = "Dates"
        Me.tabDates.UseVisualStyleBackColor = True
        '
        'btnCourseDatesNew
        '
        Me.btnCourseDatesNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCourseDatesNew.AutoEllipsis = True
        Me.btnCourseDatesNew.Location = New System.Drawing.Point(639, 3)
        Me.btnCourseDatesNew.Name = "btnCourseDatesNew"
        Me.btnCourseDatesNew.Size = New System.Drawing.Size(75, 23)
        Me.btnCourseDatesNew.TabIndex = 1
        Me.btnCourseDatesNew.Text = "&New"
        Me.btnCourseDatesNew.UseVisualStyleBackColor = True
        '
        'btnCourseDatesRecordState
        '
        Me.btnCourseDatesRecordState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCourseDatesRecordState.AutoEllipsis = True
        Me.btnCourseDatesRecordState.Location = New System.Drawing.Point(639, 53)
        Me.btnCourseDatesRecordState.Name = "btnCourseDatesRecordState"
        Me.btnCourseDatesRecordState.Size = New System.Drawing.Size(75, 23)
        Me.btnCourseDatesRecordState.TabIndex = 3
        Me.btnCourseDatesRecordState.Text = "Cance&l"
        Me.btnCourseDatesRecordState.UseVisualStyleBackColor = True
        '
        'tabUDFs
        '
        Me.tabUDFs.Controls.Add(Me.btnUDFNew)
        Me.tabUDFs.Controls.Add(Me.btnUDFDelete)
        Me.tabUDFs.Controls.Add(Me.dgvUDFs)
        Me.tabUDFs.Controls.Add(Me.btnUDFEdit)
        Me.tabUDFs.Location = New System.Drawing.Point(4, 22)
        Me.tabUDFs.Name = "tabUDFs"
        Me.tabUDFs.Size = New System.Drawing.Size(717, 79)
        Me.tabUDFs.TabIndex = 4
        Me.tabUDFs.Text = "User Defined Fields"
        Me.tabUDFs.UseVisualStyleBackColor = True
        '
        'btnUDFNew
        '
        Me.btnUDFNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUDFNew.AutoEllipsis = True
        Me.btnUDFNew.Location = New System.Drawing.Point(639, 3)
        Me.btnUDFNew.Name = "btnUDFNew"
        Me.btnUDFNew.Size = New System.Drawing.Size(75, 23)
        Me.btnUDFNew.TabIndex = 1
        Me.btnUDFNew.Text = "&New"
        Me.btnUDFNew.UseVisualStyleBackColor = True
        '
        'btnUDFDelete
        '
        Me.btnUDFDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUDFDelete.AutoEllipsis = True
        Me.btnUDFDelete.Location = New System.Drawing.Point(639, 53)
        Me.btnUDFDelete.Name = "btnUDFDelete"
        Me.btnUDFDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnUDFDelete.TabIndex = 3
        Me.btnUDFDelete.Text = "&Delete"
        Me.btnUDFDelete.UseVisualStyleBackColor = True
        '
        'dgvUDFs
        '
        Me.dgvUDFs.AllowUserToAddRows = False
        Me.dgvUDFs.AllowUserToDeleteRows = False
        Me.dgvUDFs.AllowUserToOrderColumns = True
        Me.dgvUDFs.AllowUserToResizeRows = False
        Me.dgvUDFs.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvUDFs.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvUDFs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvUDFs.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvUDFs.CheckBoxes = False
        Me.dgvUDFs.ColorColumnWidth = 0.0!
        Me.dgvUDFs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvUDFs.ColumnsSaved = False
        Me.dgvUDFs.ColumnsVisible = 3
        Me.dgvUDFs.DateColumns = CType(resources.GetObject("dgvUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DateFormat = Nothing
        Me.dgvUDFs.DecimalColumns = CType(resources.GetObject("dgvUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvUDFs.FrozenColumns = CType(resources.GetObject("dgvUDFs.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.GroupBrowse = False
        Me.dgvUDFs.HiddenColumns = CType(resources.GetObject("dgvUDFs.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.IDColumn = 3
        Me.dgvUDFs.IgnoreSpecialColumns = False
        Me.dgvUDFs.Location = New System.Drawing.Point(3, 3)
        Me.dgvUDFs.MoneyColumns = CType(resources.GetObject("dgvUDFs.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.Name = "dgvUDFs"
        Me.dgvUDFs.Navigator = False
        Me.dgvUDFs.NavigatorNode = Nothing
        Me.dgvUDFs.Notifications = False
        Me.dgvUDFs.PercentColumns = CType(resources.GetObject("dgvUDFs.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.PickerName = Nothing
        Me.dgvUDFs.ReadOnly = True
        Me.dgvUDFs.RowHeadersVisible = False
        Me.dgvUDFs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvUDFs.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvUDFs.RowTemplate.Height = 19
        Me.dgvUDFs.SaveColumns = True
        Me.dgvUDFs.SelectFirstRow = False
        Me.dgvUDFs.SelectFirstRowValue = -9999
        Me.dgvUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUDFs.Size = New System.Drawing.Size(630, 73)
        Me.dgvUDFs.StandardTab = True
        Me.dgvUDFs.SubduedColumns = CType(resources.GetObject("dgvUDFs.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TabIndex = 0
        Me.dgvUDFs.TimeColumns = CType(resources.GetObject("dgvUDFs.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TimeFormat = Nothing
        Me.dgvUDFs.WeekdayColumns = CType(resources.GetObject("dgvUDFs.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnUDFEdit
        '
        Me.btnUDFEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUDFEdit.AutoEllipsis = True
        Me.btnUDFEdit.Location = New System.Drawing.Point(639, 28)
        Me.btnUDFEdit.Name = "btnUDFEdit"
        Me.btnUDFEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnUDFEdit.TabIndex = 2
        Me.btnUDFEdit.Text = "E&dit"
        Me.btnUDFEdit.UseVisualStyleBackColor = True
        '
        'tabCourseHistory
        '
        Me.tabCourseHistory.Controls.Add(Me.btnViewCourseHistory)
        Me.tabCourseHistory.Controls.Add(Me.dgvCourseHistory)
        Me.tabCourseHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabCourseHistory.Name = "tabCourseHistory"
        Me.tabCourseHistory.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCourseHistory.Size = New System.Drawing.Size(717, 79)
        Me.tabCourseHistory.TabIndex = 3
        Me.tabCourseHistory.Text = "History"
        Me.tabCourseHistory.UseVisualStyleBackColor = True
        '
        'btnViewCourseHistory
        '
        Me.btnViewCourseHistory.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnViewCourseHistory.AutoEllipsis = True
        Me.btnViewCourseHistory.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnViewCourseHistory.Location = New System.Drawing.Point(639, 3)
        Me.btnViewCourseHistory.Name = "btnViewCourseHistory"
        Me.btnViewCourseHistory.Size = New System.Drawing.Size(75, 23)
        Me.btnViewCourseHistory.TabIndex = 1
        Me.btnViewCourseHistory.Text = "&View"
        Me.btnViewCourseHistory.UseVisualStyleBackColor = True
        '
        'dgvCourseHistory
        '
        Me.dgvCourseHistory.AllowUserToAddRows = False
        Me.dgvCourseHistory.AllowUserToDeleteRows = False
        Me.dgvCourseHistory.AllowUserToOrderColumns = True
        Me.dgvCourseHistory.AllowUserToResizeRows = False
        Me.dgvCourseHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCourseHistory.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourseHistory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCourseHistory.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourseHistory.CheckBoxes = False
        Me.dgvCourseHistory.ColorColumnWidth = 0.0!
        Me.dgvCourseHistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvCourseHistory.ColumnsSaved = False
        Me.dgvCourseHistory.ColumnsVisible = 5
        Me.dgvCourseHistory.DateColumns = CType(resources.GetObject("dgvCourseHistory.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseHistory.DateFormat = Nothing
        Me.dgvCourseHistory.DecimalColumns = CType(resources.GetObject("dgvCourseHistory.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseHistory.DecimalPlaces = 2
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseHistory.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvCourseHistory.FrozenColumns = CType(resources.GetObject("dgvCourseHistory.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseHistory.GroupBrowse = False
        Me.dgvCourseHistory.HiddenColumns = CType(resources.GetObject("dgvCourseHistory.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseHistory.IDColumn = 5
        Me.dgvCourseHistory.IgnoreSpecialColumns = False
        Me.dgvCourseHistory.Location = New System.Drawing.Point(3, 3)
        Me.dgvCourseHistory.MoneyColumns = CType(resources.GetObject("dgvCourseHistory.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseHistory.Name = "dgvCourseHistory"
        Me.dgvCourseHistory.Navigator = False
        Me.dgvCourseHistory.NavigatorNode = Nothing
        Me.dgvCourseHistory.Notifications = False
        Me.dgvCourseHistory.PercentColumns = CType(resources.GetObject("dgvCourseHistory.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseHistory.PickerName = Nothing
        Me.dgvCourseHistory.ReadOnly = True
        Me.dgvCourseHistory.RowHeadersVisible = False
        Me.dgvCourseHistory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCourseHistory.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvCourseHistory.RowTemplate.Height = 19
        Me.dgvCourseHistory.SaveColumns = True
        Me.dgvCourseHistory.SelectFirstRow = False
        Me.dgvCourseHistory.SelectFirstRowValue = -9999
        Me.dgvCourseHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourseHistory.Size = New System.Drawing.Size(630, 73)
        Me.dgvCourseHistory.StandardTab = True
        Me.dgvCourseHistory.SubduedColumns = CType(resources.GetObject("dgvCourseHistory.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseHistory.TabIndex = 0
        Me.dgvCourseHistory.TimeColumns = CType(resources.GetObject("dgvCourseHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseHistory.TimeFormat = Nothing
        Me.dgvCourseHistory.WeekdayColumns = CType(resources.GetObject("dgvCourseHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabInactiveDates
        '
        Me.tabInactiveDates.Controls.Add(Me.dgvInactiveCourseDates)
        Me.tabInactiveDates.Location = New System.Drawing.Point(4, 22)
        Me.tabInactiveDates.Name = "tabInactiveDates"
        Me.tabInactiveDates.Padding = New System.Windows.Forms.Padding(3)
        Me.tabInactiveDates.Size = New System.Drawing.Size(717, 79)
        Me.tabInactiveDates.TabIndex = 1
        Me.tabInactiveDates.Text = "Inactive Dates"
        Me.tabInactiveDates.UseVisualStyleBackColor = True
        '
        'dgvInactiveCourseDates
        '
        Me.dgvInactiveCourseDates.AllowUserToAddRows = False
        Me.dgvInactiveCourseDates.AllowUserToDeleteRows = False
        Me.dgvInactiveCourseDates.AllowUserToOrderColumns = True
        Me.dgvInactiveCourseDates.AllowUserToResizeRows = False
        Me.dgvInactiveCourseDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvInactiveCourseDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvInactiveCourseDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvInactiveCourseDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvInactiveCourseDates.CheckBoxes = False
        Me.dgvInactiveCourseDates.ColorColumnWidth = 0.0!
        Me.dgvInactiveCourseDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvInactiveCourseDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvInactiveCourseDates.ColumnsSaved = False
        Me.dgvInactiveCourseDates.ColumnsVisible = 7
        Me.dgvInactiveCourseDates.DateColumns = CType(resources.GetObject("dgvInactiveCourseDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInactiveCourseDates.DateFormat = Nothing
        Me.dgvInactiveCourseDates.DecimalColumns = CType(resources.GetObject("dgvInactiveCourseDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInactiveCourseDates.DecimalPlaces = 2
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvInactiveCourseDates.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvInactiveCourseDates.FrozenColumns = CType(resources.GetObject("dgvInactiveCourseDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInactiveCourseDates.GroupBrowse = False
        Me.dgvInactiveCourseDates.HiddenColumns = CType(resources.GetObject("dgvInactiveCourseDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInactiveCourseDates.IDColumn = 7
        Me.dgvInactiveCourseDates.IgnoreSpecialColumns = False
        Me.dgvInactiveCourseDates.Location = New System.Drawing.Point(3, 3)
        Me.dgvInactiveCourseDates.MoneyColumns = CType(resources.GetObject("dgvInactiveCourseDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInactiveCourseDates.MultiSelect = False
        Me.dgvInactiveCourseDates.Name = "dgvInactiveCourseDates"
        Me.dgvInactiveCourseDates.Navigator = False
        Me.dgvInactiveCourseDates.NavigatorNode = Nothing
        Me.dgvInactiveCourseDates.Notifications = False
        Me.dgvInactiveCourseDates.PercentColumns = CType(resources.GetObject("dgvInactiveCourseDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInactiveCourseDates.PickerName = Nothing
        Me.dgvInactiveCourseDates.ReadOnly = True
        Me.dgvInactiveCourseDates.RowHeadersVisible = False
        Me.dgvInactiveCourseDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvInactiveCourseDates.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvInactiveCourseDates.RowTemplate.Height = 19
        Me.dgvInactiveCourseDates.SaveColumns = True
        Me.dgvInactiveCourseDates.SelectFirstRow = False
        Me.dgvInactiveCourseDates.SelectFirstRowValue = -9999
        Me.dgvInactiveCourseDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvInactiveCourseDates.Size = New System.Drawing.Size(630, 73)
        Me.dgvInactiveCourseDates.StandardTab = True
        Me.dgvInactiveCourseDates.SubduedColumns = CType(resources.GetObject("dgvInactiveCourseDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInactiveCourseDates.TabIndex = 0
        Me.dgvInactiveCourseDates.TimeColumns = CType(resources.GetObject("dgvInactiveCourseDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInactiveCourseDates.TimeFormat = Nothing
        Me.dgvInactiveCourseDates.WeekdayColumns = CType(resources.GetObject("dgvInactiveCourseDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabSharesSpace
        '
        Me.tabSharesSpace.Controls.Add(Me.btnOpenSharedSpace)
        Me.tabSharesSpace.Controls.Add(Me.dgvSharedSpace)
        Me.tabSharesSpace.Location = New System.Drawing.Point(4, 22)
        Me.tabSharesSpace.Name = "tabSharesSpace"
        Me.tabSharesSpace.Size = New System.Drawing.Size(717, 79)
        Me.tabSharesSpace.TabIndex = 2
        Me.tabSharesSpace.Text = "Shares Space"
        Me.tabSharesSpace.UseVisualStyleBackColor = True
        '
        'btnOpenSharedSpace
        '
        Me.btnOpenSharedSpace.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpenSharedSpace.AutoEllipsis = True
        Me.btnOpenSharedSpace.Location = New System.Drawing.Point(639, 3)
        Me.btnOpenSharedSpace.Name = "btnOpenSharedSpace"
        Me.btnOpenSharedSpace.Size = New System.Drawing.Size(75, 23)
        Me.btnOpenSharedSpace.TabIndex = 1
        Me.btnOpenSharedSpace.Text = "&Open"
        Me.btnOpenSharedSpace.UseVisualStyleBackColor = True
        '
        'dgvSharedSpace
        '
        Me.dgvSharedSpace.AllowUserToAddRows = False
        Me.dgvSharedSpace.AllowUserToDeleteRows = False
        Me.dgvSharedSpace.AllowUserToOrderColumns = True
        Me.dgvSharedSpace.AllowUserToResizeRows = False
        Me.dgvSharedSpace.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSharedSpace.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSharedSpace.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSharedSpace.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSharedSpace.CheckBoxes = False
        Me.dgvSharedSpace.ColorColumnWidth = 0.0!
        Me.dgvSharedSpace.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSharedSpace.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvSharedSpace.ColumnsSaved = False
        Me.dgvSharedSpace.ColumnsVisible = 12
        Me.dgvSharedSpace.DateColumns = CType(resources.GetObject("dgvSharedSpace.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSharedSpace.DateFormat = Nothing
        Me.dgvSharedSpace.DecimalColumns = CType(resources.GetObject("dgvSharedSpace.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSharedSpace.DecimalPlaces = 2
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSharedSpace.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgvSharedSpace.FrozenColumns = CType(resources.GetObject("dgvSharedSpace.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSharedSpace.GroupBrowse = False
        Me.dgvSharedSpace.HiddenColumns = CType(resources.GetObject("dgvSharedSpace.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSharedSpace.IDColumn = 12
        Me.dgvSharedSpace.IgnoreSpecialColumns = False
        Me.dgvSharedSpace.Location = New System.Drawing.Point(3, 3)
        Me.dgvSharedSpace.MoneyColumns = CType(resources.GetObject("dgvSharedSpace.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSharedSpace.MultiSelect = False
        Me.dgvSharedSpace.Name = "dgvSharedSpace"
        Me.dgvSharedSpace.Navigator = False
        Me.dgvSharedSpace.NavigatorNode = Nothing
        Me.dgvSharedSpace.Notifications = False
        Me.dgvSharedSpace.PercentColumns = CType(resources.GetObject("dgvSharedSpace.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSharedSpace.PickerName = Nothing
        Me.dgvSharedSpace.ReadOnly = True
        Me.dgvSharedSpace.RowHeadersVisible = False
        Me.dgvSharedSpace.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSharedSpace.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvSharedSpace.RowTemplate.Height = 19
        Me.dgvSharedSpace.SaveColumns = True
        Me.dgvSharedSpace.SelectFirstRow = False
        Me.dgvSharedSpace.SelectFirstRowValue = -9999
        Me.dgvSharedSpace.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSharedSpace.Size = New System.Drawing.Size(630, 73)
        Me.dgvSharedSpace.StandardTab = True
        Me.dgvSharedSpace.SubduedColumns = CType(resources.GetObject("dgvSharedSpace.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSharedSpace.TabIndex = 0
        Me.dgvSharedSpace.TimeColumns = CType(resources.GetObject("dgvSharedSpace.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSharedSpace.TimeFormat = Nothing
        Me.dgvSharedSpace.WeekdayColumns = CType(resources.GetObject("dgvSharedSpace.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabCrossListings
        '
        Me.tabCrossListings.Controls.Add(Me.btnOpenCrossListing)
        Me.tabCrossListings.Controls.Add(Me.dgvCrossListings)
        Me.tabCrossListings.Location = New System.Drawing.Point(4, 22)
        Me.tabCrossListings.Name = "tabCrossListings"
        Me.tabCrossListings.Size = New System.Drawing.Size(717, 79)
        Me.tabCrossListings.TabIndex = 5
        Me.tabCrossListings.Text = "Cross Listings"
        Me.tabCrossListings.UseVisualStyleBackColor = True
        '
        'btnOpenCrossListing
        '
        Me.btnOpenCrossListing.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpenCrossListing.AutoEllipsis = True
        Me.btnOpenCrossListing.Location = New System.Drawing.Point(639, 3)
        Me.btnOpenCrossListing.Name = "btnOpenCrossListing"
        Me.btnOpenCrossListing.Size = New System.Drawing.Size(75, 23)
        Me.btnOpenCrossListing.TabIndex = 1
        Me.btnOpenCrossListing.Text = "&Open"
        Me.btnOpenCrossListing.UseVisualStyleBackColor = True
        '
        'dgvCrossListings
        '
        Me.dgvCrossListings.AllowUserToAddRows = False
        Me.dgvCrossListings.AllowUserToDeleteRows = False
        Me.dgvCrossListings.AllowUserToOrderColumns = True
        Me.dgvCrossListings.AllowUserToResizeRows = False
        Me.dgvCrossListings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCrossListings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCrossListings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCrossListings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCrossListings.CheckBoxes = False
        Me.dgvCrossListings.ColorColumnWidth = 0.0!
        Me.dgvCrossListings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCrossListings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvCrossListings.ColumnsSaved = False
        Me.dgvCrossListings.ColumnsVisible = 12
        Me.dgvCrossListings.DateColumns = CType(resources.GetObject("dgvCrossListings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListings.DateFormat = Nothing
        Me.dgvCrossListings.DecimalColumns = CType(resources.GetObject("dgvCrossListings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListings.DecimalPlaces = 2
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCrossListings.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgvCrossListings.FrozenColumns = CType(resources.GetObject("dgvCrossListings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListings.GroupBrowse = False
        Me.dgvCrossListings.HiddenColumns = CType(resources.GetObject("dgvCrossListings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListings.IDColumn = 12
        Me.dgvCrossListings.IgnoreSpecialColumns = False
        Me.dgvCrossListings.Location = New System.Drawing.Point(3, 3)
        Me.dgvCrossListings.MoneyColumns = CType(resources.GetObject("dgvCrossListings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListings.MultiSelect = False
        Me.dgvCrossListings.Name = "dgvCrossListings"
        Me.dgvCrossListings.Navigator = False
        Me.dgvCrossListings.NavigatorNode = Nothing
        Me.dgvCrossListings.Notifications = False
        Me.dgvCrossListings.PercentColumns = CType(resources.GetObject("dgvCrossListings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListings.PickerName = Nothing
        Me.dgvCrossListings.ReadOnly = True
        Me.dgvCrossListings.RowHeadersVisible = False
        Me.dgvCrossListings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCrossListings.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvCrossListings.RowTemplate.Height = 19
        Me.dgvCrossListings.SaveColumns = True
        Me.dgvCrossListings.SelectFirstRow = False
        Me.dgvCrossListings.SelectFirstRowValue = -9999
        Me.dgvCrossListings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCrossListings.Size = New System.Drawing.Size(630, 73)
        Me.dgvCrossListings.StandardTab = True
        Me.dgvCrossListings.SubduedColumns = CType(resources.GetObject("dgvCrossListings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListings.TabIndex = 0
        Me.dgvCrossListings.TimeColumns = CType(resources.GetObject("dgvCrossListings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListings.TimeFormat = Nothing
        Me.dgvCrossListings.WeekdayColumns = CType(resources.GetObject("dgvCrossListings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabCommonExamRoom
        '
        Me.tabCommonExamRoom.Controls.Add(Me.btnOpenCommonExamRoom)
        Me.tabCommonExamRoom.Controls.Add(Me.dgvCommonExamRoom)
        Me.tabCommonExamRoom.Location = New System.Drawing.Point(4, 22)
        Me.tabCommonExamRoom.Name = "tabCommonExamRoom"
        Me.tabCommonExamRoom.Size = New System.Drawing.Size(717, 79)
        Me.tabCommonExamRoom.TabIndex = 6
        Me.tabCommonExamRoom.Text = "Common Exam Room"
        Me.tabCommonExamRoom.UseVisualStyleBackColor = True
        '
        'btnOpenCommonExamRoom
        '
        Me.btnOpenCommonExamRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOpenCommonExamRoom.AutoEllipsis = True
        Me.btnOpenCommonExamRoom.Location = New System.Drawing.Point(639, 3)
        Me.btnOpenCommonExamRoom.Name = "btnOpenCommonExamRoom"
        Me.btnOpenCommonExamRoom.Size = New System.Drawing.Size(75, 23)
        Me.btnOpenCommonExamRoom.TabIndex = 3
        Me.btnOpenCommonExamRoom.Text = "&Open"
        Me.btnOpenCommonExamRoom.UseVisualStyleBackColor = True
        '
        'dgvCommonExamRoom
        '
        Me.dgvCommonExamRoom.AllowUserToAddRows = False
        Me.dgvCommonExamRoom.AllowUserToDeleteRows = False
        Me.dgvCommonExamRoom.AllowUserToOrderColumns = True
        Me.dgvCommonExamRoom.AllowUserToResizeRows = False
        Me.dgvCommonExamRoom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCommonExamRoom.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCommonExamRoom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCommonExamRoom.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCommonExamRoom.CheckBoxes = False
        Me.dgvCommonExamRoom.ColorColumnWidth = 0.0!
        Me.dgvCommonExamRoom.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCommonExamRoom.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvCommonExamRoom.ColumnsSaved = False
        Me.dgvCommonExamRoom.ColumnsVisible = 12
        Me.dgvCommonExamRoom.DateColumns = CType(resources.GetObject("dgvCommonExamRoom.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCommonExamRoom.DateFormat = Nothing
        Me.dgvCommonExamRoom.DecimalColumns = CType(resources.GetObject("dgvCommonExamRoom.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCommonExamRoom.DecimalPlaces = 2
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCommonExamRoom.DefaultCellStyle = DataGridViewCellStyle23
        Me.dgvCommonExamRoom.FrozenColumns = CType(resources.GetObject("dgvCommonExamRoom.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCommonExamRoom.GroupBrowse = False
        Me.dgvCommonExamRoom.HiddenColumns = CType(resources.GetObject("dgvCommonExamRoom.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCommonExamRoom.IDColumn = 12
        Me.dgvCommonExamRoom.IgnoreSpecialColumns = False
        Me.dgvCommonExamRoom.Location = New System.Drawing.Point(3, 3)
        Me.dgvCommonExamRoom.MoneyColumns = CType(resources.GetObject("dgvCommonExamRoom.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCommonExamRoom.MultiSelect = False
        Me.dgvCommonExamRoom.Name = "dgvCommonExamRoom"
        Me.dgvCommonExamRoom.Navigator = False
        Me.dgvCommonExamRoom.NavigatorNode = Nothing
        Me.dgvCommonExamRoom.Notifications = False
        Me.dgvCommonExamRoom.PercentColumns = CType(resources.GetObject("dgvCommonExamRoom.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCommonExamRoom.PickerName = Nothing
        Me.dgvCommonExamRoom.ReadOnly = True
        Me.dgvCommonExamRoom.RowHeadersVisible = False
        Me.dgvCommonExamRoom.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCommonExamRoom.RowsDefaultCellStyle = DataGridViewCellStyle24
        Me.dgvCommonExamRoom.RowTemplate.Height = 19
        Me.dgvCommonExamRoom.SaveColumns = True
        Me.dgvCommonExamRoom.SelectFirstRow = False
        Me.dgvCommonExamRoom.SelectFirstRowValue = -9999
        Me.dgvCommonExamRoom.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCommonExamRoom.Size = New System.Drawing.Size(630, 73)
        Me.dgvCommonExamRoom.StandardTab = True
        Me.dgvCommonExamRoom.SubduedColumns = CType(resources.GetObject("dgvCommonExamRoom.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCommonExamRoom.TabIndex = 2
        Me.dgvCommonExamRoom.TimeColumns = CType(resources.GetObject("dgvCommonExamRoom.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCommonExamRoom.TimeFormat = Nothing
        Me.dgvCommonExamRoom.WeekdayColumns = CType(resources.GetObject("dgvCommonExamRoom.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabCourseDatesItems
        '
        Me.tabCourseDatesItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabCourseDatesItems.Controls.Add(Me.tabPreferences)
        Me.tabCourseDatesItems.Controls.Add(Me.tabSameRoom)
        Me.tabCourseDatesItems.Controls.Add(Me.tabFinalExamSettings)
        Me.tabCourseDatesItems.Controls.Add(Me.tabHistory)
        Me.tabCourseDatesItems.Location = New System.Drawing.Point(0, 3)
        Me.tabCourseDatesItems.Name = "tabCourseDatesItems"
        Me.tabCourseDatesItems.SelectedIndex = 0
        Me.tabCourseDatesItems.Size = New System.Drawing.Size(725, 248)
        Me.tabCourseDatesItems.TabIndex = 63
        '
        'tabPreferences
        '
        Me.tabPreferences.Controls.Add(Me.btnPastePreferences)
        Me.tabPreferences.Controls.Add(Me.btnCopyPreferences)
        Me.tabPreferences.Controls.Add(Me.dgvPreferences)
        Me.tabPreferences.Controls.Add(Me.btnPreferenceClose)
        Me.tabPreferences.Location = New System.Drawing.Point(4, 22)
        Me.tabPreferences.Name = "tabPreferences"
        Me.tabPreferences.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPreferences.Size = New System.Drawing.Size(717, 222)
        Me.tabPreferences.TabIndex = 0
        Me.tabPreferences.Text = "Preferences"
        Me.tabPreferences.UseVisualStyleBackColor = True
        '
        'btnPastePreferences
        '
        Me.btnPastePreferences.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPastePreferences.AutoEllipsis = True
        Me.btnPastePreferences.Enabled = False
        Me.btnPastePreferences.Location = New System.Drawing.Point(639, 28)
        Me.btnPastePreferences.Name = "btnPastePreferences"
        Me.btnPastePreferences.Size = New System.Drawing.Size(75, 23)
        Me.btnPastePreferences.TabIndex = 2
        Me.btnPastePreferences.Text = "&Paste"
        Me.btnPastePreferences.UseVisualStyleBackColor = True
        '
        'btnCopyPreferences
        '
        Me.btnCopyPreferences.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCopyPreferences.AutoEllipsis = True
        Me.btnCopyPreferences.Location = New System.Drawing.Point(639, 3)
        Me.btnCopyPreferences.Name = "btnCopyPreferences"
        Me.btnCopyPreferences.Size = New System.Drawing.Size(75, 23)
        Me.btnCopyPreferences.TabIndex = 1
        Me.btnCopyPreferences.Text = "C&opy"
        Me.btnCopyPreferences.UseVisualStyleBackColor = True
        '
        'tabSameRoom
        '
        Me.tabSameRoom.Controls.Add(Me.btnSameRoomClose)
        Me.tabSameRoom.Controls.Add(Me.dgvSameRoom)
        Me.tabSameRoom.Location = New System.Drawing.Point(4, 22)
        Me.tabSameRoom.Name = "tabSameRoom"
        Me.tabSameRoom.Size = New System.Drawing.Size(717, 222)
        Me.tabSameRoom.TabIndex = 3
        Me.tabSameRoom.Text = "Same Room"
        Me.tabSameRoom.UseVisualStyleBackColor = True
        '
        'btnSameRoomClose
        '
        Me.btnSameRoomClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSameRoomClose.AutoEllipsis = True
        Me.btnSameRoomClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnSameRoomClose.Location = New System.Drawing.Point(639, 196)
        Me.btnSameRoomClose.Name = "btnSameRoomClose"
        Me.btnSameRoomClose.Size = New System.Drawing.Size(75, 23)
        Me.btnSameRoomClose.TabIndex = 4
        Me.btnSameRoomClose.Text = "&Close"
        Me.btnSameRoomClose.UseVisualStyleBackColor = True
        '
        'dgvSameRoom
        '
        Me.dgvSameRoom.AllowUserToAddRows = False
        Me.dgvSameRoom.AllowUserToDeleteRows = False
        Me.dgvSameRoom.AllowUserToOrderColumns = True
        Me.dgvSameRoom.AllowUserToResizeRows = False
        Me.dgvSameRoom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSameRoom.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSameRoom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSameRoom.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSameRoom.CheckBoxes = False
        Me.dgvSameRoom.ColorColumnWidth = 0.0!
        Me.dgvSameRoom.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSameRoom.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvSameRoom.ColumnsSaved = False
        Me.dgvSameRoom.ColumnsVisible = 12
        Me.dgvSameRoom.DateColumns = CType(resources.GetObject("dgvSameRoom.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSameRoom.DateFormat = Nothing
        Me.dgvSameRoom.DecimalColumns = CType(resources.GetObject("dgvSameRoom.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSameRoom.DecimalPlaces = 2
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSameRoom.DefaultCellStyle = DataGridViewCellStyle26
        Me.dgvSameRoom.FrozenColumns = CType(resources.GetObject("dgvSameRoom.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSameRoom.GroupBrowse = False
        Me.dgvSameRoom.HiddenColumns = CType(resources.GetObject("dgvSameRoom.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSameRoom.IDColumn = 12
        Me.dgvSameRoom.IgnoreSpecialColumns = False
        Me.dgvSameRoom.Location = New System.Drawing.Point(3, 3)
        Me.dgvSameRoom.MoneyColumns = CType(resources.GetObject("dgvSameRoom.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSameRoom.MultiSelect = False
        Me.dgvSameRoom.Name = "dgvSameRoom"
        Me.dgvSameRoom.Navigator = False
        Me.dgvSameRoom.NavigatorNode = Nothing
        Me.dgvSameRoom.Notifications = False
        Me.dgvSameRoom.PercentColumns = CType(resources.GetObject("dgvSameRoom.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSameRoom.PickerName = Nothing
        Me.dgvSameRoom.ReadOnly = True
        Me.dgvSameRoom.RowHeadersVisible = False
        Me.dgvSameRoom.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSameRoom.RowsDefaultCellStyle = DataGridViewCellStyle27
        Me.dgvSameRoom.RowTemplate.Height = 19
        Me.dgvSameRoom.SaveColumns = True
        Me.dgvSameRoom.SelectFirstRow = False
        Me.dgvSameRoom.SelectFirstRowValue = -9999
        Me.dgvSameRoom.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSameRoom.Size = New System.Drawing.Size(630, 216)
        Me.dgvSameRoom.StandardTab = True
        Me.dgvSameRoom.SubduedColumns = CType(resources.GetObject("dgvSameRoom.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSameRoom.TabIndex = 1
        Me.dgvSameRoom.TimeColumns = CType(resources.GetObject("dgvSameRoom.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSameRoom.TimeFormat = Nothing
        Me.dgvSameRoom.WeekdayColumns = CType(resources.GetObject("dgvSameRoom.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabFinalExamSettings
        '
        Me.tabFinalExamSettings.Controls.Add(Me.btnFinalExamSettingsClose)
        Me.tabFinalExamSettings.Controls.Add(Me.dgvFinalExamSettings)
        Me.tabFinalExamSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabFinalExamSettings.Name = "tabFinalExamSettings"
        Me.tabFinalExamSettings.Size = New System.Drawing.Size(717, 222)
        Me.tabFinalExamSettings.TabIndex = 2
        Me.tabFinalExamSettings.Text = "Final Exam Settings"
        Me.tabFinalExamSettings.UseVisualStyleBackColor = True
        '
        'btnFinalExamSettingsClose
        '
        Me.btnFinalExamSettingsClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFinalExamSettingsClose.AutoEllipsis = True
        Me.btnFinalExamSettingsClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnFinalExamSettingsClose.Location = New System.Drawing.Point(639, 196)
        Me.btnFinalExamSettingsClose.Name = "btnFinalExamSettingsClose"
        Me.btnFinalExamSettingsClose.Size = New System.Drawing.Size(75, 23)
        Me.btnFinalExamSettingsClose.TabIndex = 3
        Me.btnFinalExamSettingsClose.Text = "&Close"
        Me.btnFinalExamSettingsClose.UseVisualStyleBackColor = True
        '
        'dgvFinalExamSettings
        '
        Me.dgvFinalExamSettings.AllowUserToAddRows = False
        Me.dgvFinalExamSettings.AllowUserToDeleteRows = False
        Me.dgvFinalExamSettings.AllowUserToOrderColumns = True
        Me.dgvFinalExamSettings.AllowUserToResizeRows = False
        Me.dgvFinalExamSettings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFinalExamSettings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFinalExamSettings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFinalExamSettings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFinalExamSettings.CheckBoxes = False
        Me.dgvFinalExamSettings.ColorColumnWidth = 0.0!
        Me.dgvFinalExamSettings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFinalExamSettings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgvFinalExamSettings.ColumnsSaved = False
        Me.dgvFinalExamSettings.ColumnsVisible = 2
        Me.dgvFinalExamSettings.DateColumns = CType(resources.GetObject("dgvFinalExamSettings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFinalExamSettings.DateFormat = Nothing
        Me.dgvFinalExamSettings.DecimalColumns = CType(resources.GetObject("dgvFinalExamSettings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFinalExamSettings.DecimalPlaces = 2
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFinalExamSettings.DefaultCellStyle = DataGridViewCellStyle29
        Me.dgvFinalExamSettings.FrozenColumns = CType(resources.GetObject("dgvFinalExamSettings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFinalExamSettings.GroupBrowse = False
        Me.dgvFinalExamSettings.HiddenColumns = CType(resources.GetObject("dgvFinalExamSettings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFinalExamSettings.IDColumn = 2
        Me.dgvFinalExamSettings.IgnoreSpecialColumns = False
        Me.dgvFinalExamSettings.Location = New System.Drawing.Point(3, 3)
        Me.dgvFinalExamSettings.MoneyColumns = CType(resources.GetObject("dgvFinalExamSettings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFinalExamSettings.Name = "dgvFinalExamSettings"
        Me.dgvFinalExamSettings.Navigator = False
        Me.dgvFinalExamSettings.NavigatorNode = Nothing
        Me.dgvFinalExamSettings.Notifications = False
        Me.dgvFinalExamSettings.PercentColumns = CType(resources.GetObject("dgvFinalExamSettings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFinalExamSettings.PickerName = Nothing
        Me.dgvFinalExamSettings.ReadOnly = True
        Me.dgvFinalExamSettings.RowHeadersVisible = False
        Me.dgvFinalExamSettings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFinalExamSettings.RowsDefaultCellStyle = DataGridViewCellStyle30
        Me.dgvFinalExamSettings.RowTemplate.Height = 19
        Me.dgvFinalExamSettings.SaveColumns = True
        Me.dgvFinalExamSettings.SelectFirstRow = False
        Me.dgvFinalExamSettings.SelectFirstRowValue = -9999
        Me.dgvFinalExamSettings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFinalExamSettings.Size = New System.Drawing.Size(630, 216)
        Me.dgvFinalExamSettings.StandardTab = True
        Me.dgvFinalExamSettings.SubduedColumns = CType(resources.GetObject("dgvFinalExamSettings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFinalExamSettings.TabIndex = 1
        Me.dgvFinalExamSettings.TimeColumns = CType(resources.GetObject("dgvFinalExamSettings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFinalExamSettings.TimeFormat = Nothing
        Me.dgvFinalExamSettings.WeekdayColumns = CType(resources.GetObject("dgvFinalExamSettings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabHistory
        '
        Me.tabHistory.Controls.Add(Me.btnHistoryView)
        Me.tabHistory.Controls.Add(Me.btnHistoryClose)
        Me.tabHistory.Controls.Add(Me.dgvHistory)
        Me.tabHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Padding = New System.Windows.Forms.Padding(3)
        Me.tabHistory.Size = New System.Drawing.Size(717, 222)
        Me.tabHistory.TabIndex = 1
        Me.tabHistory.Text = "History"
        Me.tabHistory.UseVisualStyleBackColor = True
        '
        'btnHistoryView
        '
        Me.btnHistoryView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHistoryView.AutoEllipsis = True
        Me.btnHistoryView.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnHistoryView.Location = New System.Drawing.Point(639, 3)
        Me.btnHistoryView.Name = "btnHistoryView"
        Me.btnHistoryView.Size = New System.Drawing.Size(75, 23)
        Me.btnHistoryView.TabIndex = 1
        Me.btnHistoryView.Text = "V&iew"
        Me.btnHistoryView.UseVisualStyleBackColor = True
        '
        'btnHistoryClose
        '
        Me.btnHistoryClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHistoryClose.AutoEllipsis = True
        Me.btnHistoryClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnHistoryClose.Location = New System.Drawing.Point(639, 196)
        Me.btnHistoryClose.Name = "btnHistoryClose"
        Me.btnHistoryClose.Size = New System.Drawing.Size(75, 23)
        Me.btnHistoryClose.TabIndex = 2
        Me.btnHistoryClose.Text = "&Close"
        Me.btnHistoryClose.UseVisualStyleBackColor = True
        '
        'dgvHistory
        '
        Me.dgvHistory.AllowUserToAddRows = False
        Me.dgvHistory.AllowUserToDeleteRows = False
        Me.dgvHistory.AllowUserToOrderColumns = True
        Me.dgvHistory.AllowUserToResizeRows = False
        Me.dgvHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvHistory.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHistory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvHistory.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvHistory.CheckBoxes = False
        Me.dgvHistory.ColorColumnWidth = 0.0!
        Me.dgvHistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle31.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle31.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle31.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle31.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.dgvHistory.ColumnsSaved = False
        Me.dgvHistory.ColumnsVisible = 5
        Me.dgvHistory.DateColumns = CType(resources.GetObject("dgvHistory.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DateFormat = Nothing
        Me.dgvHistory.DecimalColumns = CType(resources.GetObject("dgvHistory.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DecimalPlaces = 2
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.DefaultCellStyle = DataGridViewCellStyle32
        Me.dgvHistory.FrozenColumns = CType(resources.GetObject("dgvHistory.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.GroupBrowse = False
        Me.dgvHistory.HiddenColumns = CType(resources.GetObject("dgvHistory.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.IDColumn = 5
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
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvHistory.RowsDefaultCellStyle = DataGridViewCellStyle33
        Me.dgvHistory.RowTemplate.Height = 19
        Me.dgvHistory.SaveColumns = True
        Me.dgvHistory.SelectFirstRow = False
        Me.dgvHistory.SelectFirstRowValue = -9999
        Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHistory.Size = New System.Drawing.Size(630, 216)
        Me.dgvHistory.StandardTab = True
        Me.dgvHistory.SubduedColumns = CType(resources.GetObject("dgvHistory.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TabIndex = 0
        Me.dgvHistory.TimeColumns = CType(resources.GetObject("dgvHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TimeFormat = Nothing
        Me.dgvHistory.WeekdayColumns = CType(resources.GetObject("dgvHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnCourseRecordState
        '
        Me.btnCourseRecordState.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCourseRecordState.AutoEllipsis = True
        Me.btnCourseRecordState.Location = New System.Drawing.Point(646, 29)
        Me.btnCourseRecordState.Name = "btnCourseRecordState"
        Me.btnCourseRecordState.Size = New System.Drawing.Size(75, 23)
        Me.btnCourseRecordState.TabIndex = 1
        Me.btnCourseRecordState.Text = "C&ancel"
        Me.btnCourseRecordState.UseVisualStyleBackColor = True
        '
        'lblRecordState
        '
        Me.lblRecordState.AutoEllipsis = True
        Me.lblRecordState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecordState.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRecordState.HighlightBorder = False
        Me.lblRecordState.Location = New System.Drawing.Point(402, 58)
        Me.lblRecordState.Name = "lblRecordState"
        Me.lblRecordState.Size = New System.Drawing.Size(189, 14)
        Me.lblRecordState.TabIndex = 71
        Me.lblRecordState.Text = "Unchanged"
        Me.lblRecordState.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(314, 58)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 14)
        Me.Label4.TabIndex = 70
        Me.Label4.Text = "Course State:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCRN
        '
        Me.lblCRN.AutoEllipsis = True
        Me.lblCRN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRN.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCRN.HighlightBorder = False
        Me.lblCRN.Location = New System.Drawing.Point(114, 30)
        Me.lblCRN.Name = "lblCRN"
        Me.lblCRN.Size = New System.Drawing.Size(194, 14)
        Me.lblCRN.TabIndex = 73
        Me.lblCRN.Text = "CRN"
        Me.lblCRN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(7, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 14)
        Me.Label5.TabIndex = 72
        Me.Label5.Text = "CRN:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit
        '
        Me.lblUnit.AutoEllipsis = True
        Me.lblUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblUnit.HighlightBorder = False
        Me.lblUnit.Location = New System.Drawing.Point(114, 58)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(194, 14)
        Me.lblUnit.TabIndex = 75
        Me.lblUnit.Text = "Unit"
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnitLabel
        '
        Me.lblUnitLabel.AutoEllipsis = True
        Me.lblUnitLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblUnitLabel.HighlightBorder = False
        Me.lblUnitLabel.Location = New System.Drawing.Point(7, 58)
        Me.lblUnitLabel.Name = "lblUnitLabel"
        Me.lblUnitLabel.Size = New System.Drawing.Size(101, 14)
        Me.lblUnitLabel.TabIndex = 74
        Me.lblUnitLabel.Text = "Unit:"
        Me.lblUnitLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblActualEnrollment
        '
        Me.lblActualEnrollment.AutoEllipsis = True
        Me.lblActualEnrollment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualEnrollment.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblActualEnrollment.HighlightBorder = False
        Me.lblActualEnrollment.Location = New System.Drawing.Point(402, 30)
        Me.lblActualEnrollment.Name = "lblActualEnrollment"
        Me.lblActualEnrollment.Size = New System.Drawing.Size(189, 14)
        Me.lblActualEnrollment.TabIndex = 77
        Me.lblActualEnrollment.Text = "ActualEnrollment"
        Me.lblActualEnrollment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(314, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 14)
        Me.Label6.TabIndex = 76
        Me.Label6.Text = "Act. Enrollment:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnNavigator
        '
        Me.btnNavigator.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNavigator.AutoEllipsis = True
        Me.btnNavigator.Location = New System.Drawing.Point(646, 54)
        Me.btnNavigator.Name = "btnNavigator"
        Me.btnNavigator.Size = New System.Drawing.Size(75, 23)
        Me.btnNavigator.TabIndex = 2
        Me.btnNavigator.Text = "Na&vigator"
        Me.btnNavigator.UseVisualStyleBackColor = True
        '
        'lblCourseTitle
        '
        Me.lblCourseTitle.AutoEllipsis = True
        Me.lblCourseTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourseTitle.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCourseTitle.HighlightBorder = False
        Me.lblCourseTitle.Location = New System.Drawing.Point(114, 2)
        Me.lblCourseTitle.Name = "lblCourseTitle"
        Me.lblCourseTitle.Size = New System.Drawing.Size(194, 14)
        Me.lblCourseTitle.TabIndex = 79
        Me.lblCourseTitle.Text = "CourseTitle"
        Me.lblCourseTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label32
        '
        Me.Label32.AutoEllipsis = True
        Me.Label32.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label32.HighlightBorder = False
        Me.Label32.Location = New System.Drawing.Point(7, 2)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(101, 14)
        Me.Label32.TabIndex = 78
        Me.Label32.Text = "Course Title:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCreditHours
        '
        Me.lblCreditHours.AutoEllipsis = True
        Me.lblCreditHours.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditHours.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCreditHours.HighlightBorder = False
        Me.lblCreditHours.Location = New System.Drawing.Point(402, 44)
        Me.lblCreditHours.Name = "lblCreditHours"
        Me.lblCreditHours.Size = New System.Drawing.Size(189, 14)
        Me.lblCreditHours.TabIndex = 81
        Me.lblCreditHours.Text = "CreditHours"
        Me.lblCreditHours.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(314, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 14)
        Me.Label8.TabIndex = 80
        Me.Label8.Text = "Credit Hours:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmCourseNavigator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnPreferenceClose
        Me.ClientSize = New System.Drawing.Size(730, 446)
        Me.Controls.Add(Me.lblCreditHours)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblCourseTitle)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.btnNavigator)
        Me.Controls.Add(Me.lblActualEnrollment)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblUnit)
        Me.Controls.Add(Me.lblUnitLabel)
        Me.Controls.Add(Me.lblCRN)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblRecordState)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnCourseRecordState)
        Me.Controls.Add(Me.splCourseDetails)
        Me.Controls.Add(Me.lblLine)
        Me.Controls.Add(Me.btnCourseEdit)
        Me.Controls.Add(Me.lblEstimatedEnrollment)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.lblInstructor)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblCourse)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblTerm)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(738, 480)
        Me.Name = "frmCourseNavigator"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Course Navigator"
        CType(Me.dgvCourseDates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPreferences, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splCourseDetails.Panel1.ResumeLayout(False)
        Me.splCourseDetails.Panel2.ResumeLayout(False)
        Me.splCourseDetails.ResumeLayout(False)
        Me.tabCourseDates.ResumeLayout(False)
        Me.tabDates.ResumeLayout(False)
        Me.tabUDFs.ResumeLayout(False)
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCourseHistory.ResumeLayout(False)
        CType(Me.dgvCourseHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabInactiveDates.ResumeLayout(False)
        CType(Me.dgvInactiveCourseDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabSharesSpace.ResumeLayout(False)
        CType(Me.dgvSharedSpace, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCrossListings.ResumeLayout(False)
        CType(Me.dgvCrossListings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCommonExamRoom.ResumeLayout(False)
        CType(Me.dgvCommonExamRoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabCourseDatesItems.ResumeLayout(False)
        Me.tabPreferences.ResumeLayout(False)
        Me.tabSameRoom.ResumeLayout(False)
        CType(Me.dgvSameRoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFinalExamSettings.ResumeLayout(False)
        CType(Me.dgvFinalExamSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabHistory.ResumeLayout(False)
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
