Partial Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDashboard))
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCourseDatesHistory.RowHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCourseDatesHistory.RowHeadersVisible = False
        Me.dgvCourseDatesHistory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCourseDatesHistory.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCourseDatesHistory.RowTemplate.Height = 19
        Me.dgvCourseDatesHistory.SaveColumns = True
        Me.dgvCourseDatesHistory.SelectFirstRow = False
        Me.dgvCourseDatesHistory.SelectFirstRowValue = -9999
        Me.dgvCourseDatesHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourseDatesHistory.Size = New System.Drawing.Size(510, 70)
        Me.dgvCourseDatesHistory.StandardTab = True
        Me.dgvCourseDatesHistory.SubduedColumns = CType(resources.GetObject("dgvCourseDatesHistory.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDatesHistory.TabIndex = 1
        Me.dgvCourseDatesHistory.TimeColumns = CType(resources.GetObject("dgvCourseDatesHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDatesHistory.TimeFormat = Nothing
        Me.dgvCourseDatesHistory.WeekdayColumns = CType(resources.GetObject("dgvCourseDatesHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabPreferences
        '
        Me.tabPreferences.Controls.Add(Me.dgvPreferences)
        Me.tabPreferences.Location = New System.Drawing.Point(4, 22)
        Me.tabPreferences.Name = "tabPreferences"
        Me.tabPreferences.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPreferences.Size = New System.Drawing.Size(516, 76)
        Me.tabPreferences.TabIndex = 1
        Me.tabPreferences.Text = "Preferences"
        Me.tabPreferences.UseVisualStyleBackColor = True
        '
        'dgvPreferences
        '
        Me.dgvPreferences.AllowUserToAddRows = False
        Me.dgvPreferences.AllowUserToDeleteRows = False
        Me.dgvPreferences.AllowUserToOrderColumns = True
        Me.dgvPreferences.AllowUserToResizeRows = False
        Me.dgvPreferences.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPreferences.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPreferences.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPreferences.CheckBoxes = False
        Me.dgvPreferences.ColorColumnWidth = 0!
        Me.dgvPreferences.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreferences.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPreferences.ColumnsSaved = False
        Me.dgvPreferences.ColumnsVisible = 3
        Me.dgvPreferences.DateColumns = CType(resources.GetObject("dgvPreferences.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.DateFormat = Nothing
        Me.dgvPreferences.DecimalColumns = CType(resources.GetObject("dgvPreferences.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.DecimalPlaces = 2
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreferences.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvPreferences.Dock = System.Windows.Forms.DockStyle.Fill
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
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvPreferences.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvPreferences.RowHeadersVisible = False
        Me.dgvPreferences.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPreferences.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvPreferences.RowTemplate.Height = 19
        Me.dgvPreferences.SaveColumns = True
        Me.dgvPreferences.SelectFirstRow = False
        Me.dgvPreferences.SelectFirstRowValue = -9999
        Me.dgvPreferences.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPreferences.Size = New System.Drawing.Size(510, 70)
        Me.dgvPreferences.StandardTab = True
        Me.dgvPreferences.SubduedColumns = CType(resources.GetObject("dgvPreferences.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.TabIndex = 1
        Me.dgvPreferences.TimeColumns = CType(resources.GetObject("dgvPreferences.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferences.TimeFormat = Nothing
        Me.dgvPreferences.WeekdayColumns = CType(resources.GetObject("dgvPreferences.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlReminders
        '
        Me.pnlReminders.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlReminders.Controls.Add(Me.dgvReminders)
        Me.pnlReminders.Controls.Add(Me.pnlRemindersControls)
        Me.pnlReminders.Controls.Add(Me.pnlReminderFilter)
        Me.pnlReminders.Location = New System.Drawing.Point(0, 0)
        Me.pnlReminders.Name = "pnlReminders"
        Me.pnlReminders.Size = New System.Drawing.Size(524, 384)
        Me.pnlReminders.TabIndex = 1
        '
        'dgvReminders
        '
        Me.dgvReminders.AllowUserToAddRows = False
        Me.dgvReminders.AllowUserToDeleteRows = False
        Me.dgvReminders.AllowUserToOrderColumns = True
        Me.dgvReminders.AllowUserToResizeRows = False
        Me.dgvReminders.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvReminders.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvReminders.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvReminders.CheckBoxes = False
        Me.dgvReminders.ColorColumnWidth = 0!
        Me.dgvReminders.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReminders.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvReminders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReminders.ColumnsSaved = False
        Me.dgvReminders.ColumnsVisible = 8
        Me.dgvReminders.DateColumns = CType(resources.GetObject("dgvReminders.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.DateFormat = Nothing
        Me.dgvReminders.DecimalColumns = CType(resources.GetObject("dgvReminders.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReminders.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvReminders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvReminders.FrozenColumns = CType(resources.GetObject("dgvReminders.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.GroupBrowse = False
        Me.dgvReminders.HiddenColumns = CType(resources.GetObject("dgvReminders.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.IDColumn = 8
        Me.dgvReminders.IgnoreSpecialColumns = False
        Me.dgvReminders.Location = New System.Drawing.Point(0, 99)
        Me.dgvReminders.MoneyColumns = CType(resources.GetObject("dgvReminders.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.Name = "dgvReminders"
        Me.dgvReminders.Navigator = False
        Me.dgvReminders.NavigatorNode = Nothing
        Me.dgvReminders.Notifications = False
        Me.dgvReminders.PercentColumns = CType(resources.GetObject("dgvReminders.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.PickerName = Nothing
        Me.dgvReminders.ReadOnly = True
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReminders.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvReminders.RowHeadersVisible = False
        Me.dgvReminders.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvReminders.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvReminders.RowTemplate.Height = 19
        Me.dgvReminders.SaveColumns = True
        Me.dgvReminders.SelectFirstRow = False
        Me.dgvReminders.SelectFirstRowValue = -9999
        Me.dgvReminders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvReminders.Size = New System.Drawing.Size(423, 285)
        Me.dgvReminders.StandardTab = True
        Me.dgvReminders.SubduedColumns = CType(resources.GetObject("dgvReminders.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.TabIndex = 1
        Me.dgvReminders.TimeColumns = CType(resources.GetObject("dgvReminders.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.TimeFormat = Nothing
        Me.dgvReminders.WeekdayColumns = CType(resources.GetObject("dgvReminders.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlRemindersControls
        '
        Me.pnlRemindersControls.Controls.Add(Me.btnReassignReminders)
        Me.pnlRemindersControls.Controls.Add(Me.btnPrintReminders)
        Me.pnlRemindersControls.Controls.Add(Me.btnDeleteReminder)
        Me.pnlRemindersControls.Controls.Add(Me.btnEditReminder)
        Me.pnlRemindersControls.Controls.Add(Me.btnNewReminder)
        Me.pnlRemindersControls.Controls.Add(Me.btnCompleted)
        Me.pnlRemindersControls.Controls.Add(Me.btnGoToReminder)
        Me.pnlRemindersControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlRemindersControls.Location = New System.Drawing.Point(423, 99)
        Me.pnlRemindersControls.Name = "pnlRemindersControls"
        Me.pnlRemindersControls.Size = New System.Drawing.Size(101, 285)
        Me.pnlRemindersControls.TabIndex = 1
        '
        'btnReassignReminders
        '
        Me.btnReassignReminders.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnReassignReminders.AutoEllipsis = True
        Me.btnReassignReminders.Location = New System.Drawing.Point(5, 154)
        Me.btnReassignReminders.Name = "btnReassignReminders"
        Me.btnReassignReminders.Size = New System.Drawing.Size(93, 23)
        Me.btnReassignReminders.TabIndex = 20
        Me.btnReassignReminders.Text = "Re&assign"
        '
        'btnPrintReminders
        '
        Me.btnPrintReminders.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintReminders.AutoEllipsis = True
        Me.btnPrintReminders.Location = New System.Drawing.Point(5, 72)
        Me.btnPrintReminders.Name = "btnPrintReminders"
        Me.btnPrintReminders.Size = New System.Drawing.Size(93, 23)
        Me.btnPrintReminders.TabIndex = 23
        Me.btnPrintReminders.Text = "&Print"
        '
        'btnDeleteReminder
        '
        Me.btnDeleteReminder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteReminder.AutoEllipsis = True
        Me.btnDeleteReminder.Location = New System.Drawing.Point(5, 48)
        Me.btnDeleteReminder.Name = "btnDeleteReminder"
        Me.btnDeleteReminder.Size = New System.Drawing.Size(93, 23)
        Me.btnDeleteReminder.TabIndex = 22
        Me.btnDeleteReminder.Text = "&Delete"
        '
        'btnEditReminder
        '
        Me.btnEditReminder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEditReminder.AutoEllipsis = True
        Me.btnEditReminder.Location = New System.Drawing.Point(5, 24)
        Me.btnEditReminder.Name = "btnEditReminder"
        Me.btnEditReminder.Size = New System.Drawing.Size(93, 23)
        Me.btnEditReminder.TabIndex = 21
        Me.btnEditReminder.Text = "&Edit"
        '
        'btnNewReminder
        '
        Me.btnNewReminder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNewReminder.AutoEllipsis = True
        Me.btnNewReminder.Location = New System.Drawing.Point(5, 0)
        Me.btnNewReminder.Name = "btnNewReminder"
        Me.btnNewReminder.Size = New System.Drawing.Size(93, 23)
        Me.btnNewReminder.TabIndex = 20
        Me.btnNewReminder.Text = "&New"
        '
        'btnCompleted
        '
        Me.btnCompleted.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCompleted.AutoEllipsis = True
        Me.btnCompleted.Location = New System.Drawing.Point(5, 126)
        Me.btnCompleted.Name = "btnCompleted"
        Me.btnCompleted.Size = New System.Drawing.Size(93, 23)
        Me.btnCompleted.TabIndex = 19
        Me.btnCompleted.Text = "&Completed"
        '
        'btnGoToReminder
        '
        Me.btnGoToReminder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoToReminder.AutoEllipsis = True
        Me.btnGoToReminder.Location = New System.Drawing.Point(5, 101)
        Me.btnGoToReminder.Name = "btnGoToReminder"
        Me.btnGoToReminder.Size = New System.Drawing.Size(93, 23)
        Me.btnGoToReminder.TabIndex = 18
        Me.btnGoToReminder.Text = "&Go To"
        '
        'pnlReminderFilter
        '
        Me.pnlReminderFilter.Controls.Add(Me.btnRefreshReminders)
        Me.pnlReminderFilter.Controls.Add(Me.chkExcludeCompleted)
        Me.pnlReminderFilter.Controls.Add(Me.chkHideCanceled)
        Me.pnlReminderFilter.Controls.Add(Me.Label4)
        Me.pnlReminderFilter.Controls.Add(Me.cboAttachedTo)
        Me.pnlReminderFilter.Controls.Add(Me.Label3)
        Me.pnlReminderFilter.Controls.Add(Me.cboReminderType)
        Me.pnlReminderFilter.Controls.Add(Me.cboView)
        Me.pnlReminderFilter.Controls.Add(Me.Label2)
        Me.pnlReminderFilter.Controls.Add(Me.txtSearch)
        Me.pnlReminderFilter.Controls.Add(Me.Label8)
        Me.pnlReminderFilter.Controls.Add(Me.lblDateCompletedTo)
        Me.pnlReminderFilter.Controls.Add(Me.calDateCompletedEnd)
        Me.pnlReminderFilter.Controls.Add(Me.calDateCompletedStart)
        Me.pnlReminderFilter.Controls.Add(Me.lblDateCompleted)
        Me.pnlReminderFilter.Controls.Add(Me.lblDateDueTo)
        Me.pnlReminderFilter.Controls.Add(Me.calDateDueEnd)
        Me.pnlReminderFilter.Controls.Add(Me.calDateDueStart)
        Me.pnlReminderFilter.Controls.Add(Me.lblDateDue)
        Me.pnlReminderFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlReminderFilter.Location = New System.Drawing.Point(0, 0)
        Me.pnlReminderFilter.Name = "pnlReminderFilter"
        Me.pnlReminderFilter.Size = New System.Drawing.Size(524, 99)
        Me.pnlReminderFilter.TabIndex = 0
        '
        'btnRefreshReminders
        '
        Me.btnRefreshReminders.AutoEllipsis = True
        Me.btnRefreshReminders.Location = New System.Drawing.Point(375, 75)
        Me.btnRefreshReminders.Name = "btnRefreshReminders"
        Me.btnRefreshReminders.Size = New System.Drawing.Size(56, 20)
        Me.btnRefreshReminders.TabIndex = 46
        Me.btnRefreshReminders.Text = "&Refresh"
        '
        'chkExcludeCompleted
        '
        Me.chkExcludeCompleted.AutoEllipsis = True
        Me.chkExcludeCompleted.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExcludeCompleted.Checked = True
        Me.chkExcludeCompleted.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExcludeCompleted.Location = New System.Drawing.Point(237, 50)
        Me.chkExcludeCompleted.Name = "chkExcludeCompleted"
        Me.chkExcludeCompleted.Size = New System.Drawing.Size(132, 24)
        Me.chkExcludeCompleted.TabIndex = 43
        Me.chkExcludeCompleted.Text = "Exclude Completed:"
        '
        'chkHideCanceled
        '
        Me.chkHideCanceled.AutoEllipsis = True
        Me.chkHideCanceled.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkHideCanceled.Checked = True
        Me.chkHideCanceled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHideCanceled.Location = New System.Drawing.Point(237, 74)
        Me.chkHideCanceled.Name = "chkHideCanceled"
        Me.chkHideCanceled.Size = New System.Drawing.Size(132, 24)
        Me.chkHideCanceled.TabIndex = 44
        Me.chkHideCanceled.Text = "Hide Cancelled:"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(0, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 20)
        Me.Label4.TabIndex = 53
        Me.Label4.Text = "Search In Text:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAttachedTo
        '
        Me.cboAttachedTo.DisplayMember = "Description"
        Me.cboAttachedTo.InitialValueIsNothing = False
        Me.cboAttachedTo.Location = New System.Drawing.Point(109, 51)
        Me.cboAttachedTo.Name = "cboAttachedTo"
        Me.cboAttachedTo.PreventDropDown = False
        Me.cboAttachedTo.SelectNothingFlag = False
        Me.cboAttachedTo.Size = New System.Drawing.Size(122, 21)
        Me.cboAttachedTo.TabIndex = 39
        Me.cboAttachedTo.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(0, 27)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 20)
        Me.Label3.TabIndex = 52
        Me.Label3.Text = "Reminder Type:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReminderType
        '
        Me.cboReminderType.DisplayMember = "Description"
        Me.cboReminderType.InitialValueIsNothing = False
        Me.cboReminderType.Location = New System.Drawing.Point(109, 27)
        Me.cboReminderType.Name = "cboReminderType"
        Me.cboReminderType.PreventDropDown = False
        Me.cboReminderType.SelectNothingFlag = False
        Me.cboReminderType.Size = New System.Drawing.Size(122, 21)
        Me.cboReminderType.TabIndex = 38
        Me.cboReminderType.ValueMember = "ID"
        '
        'cboView
        '
        Me.cboView.DisplayMember = "Description"
        Me.cboView.InitialValueIsNothing = False
        Me.cboView.Location = New System.Drawing.Point(109, 0)
        Me.cboView.Name = "cboView"
        Me.cboView.PreventDropDown = False
        Me.cboView.SelectNothingFlag = False
        Me.cboView.Size = New System.Drawing.Size(122, 21)
        Me.cboView.TabIndex = 35
        Me.cboView.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 20)
        Me.Label2.TabIndex = 51
        Me.Label2.Text = "View:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(109, 75)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(122, 20)
        Me.txtSearch.TabIndex = 40
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(0, 51)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 20)
        Me.Label8.TabIndex = 50
        Me.Label8.Text = "Attached To:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateCompletedTo
        '
        Me.lblDateCompletedTo.AutoEllipsis = True
        Me.lblDateCompletedTo.AutoSize = True
        Me.lblDateCompletedTo.Enabled = False
        Me.lblDateCompletedTo.HighlightBorder = False
        Me.lblDateCompletedTo.Location = New System.Drawing.Point(453, 31)
        Me.lblDateCompletedTo.Name = "lblDateCompletedTo"
        Me.lblDateCompletedTo.Size = New System.Drawing.Size(16, 13)
        Me.lblDateCompletedTo.TabIndex = 49
        Me.lblDateCompletedTo.Text = "to"
        Me.lblDateCompletedTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calDateCompletedEnd
        '
        Me.calDateCompletedEnd.BackColor = System.Drawing.SystemColors.Control
        Me.calDateCompletedEnd.BuildingID = 0
        Me.calDateCompletedEnd.DateFormat = Nothing
        Me.calDateCompletedEnd.DateSelected = New Date(CType(0, Long))
        Me.calDateCompletedEnd.Enabled = False
        Me.calDateCompletedEnd.Location = New System.Drawing.Point(473, 26)
        Me.calDateCompletedEnd.Name = "calDateCompletedEnd"
        Me.calDateCompletedEnd.Size = New System.Drawing.Size(96, 20)
        Me.calDateCompletedEnd.TabIndex = 42
        '
        'calDateCompletedStart
        '
        Me.calDateCompletedStart.BackColor = System.Drawing.SystemColors.Control
        Me.calDateCompletedStart.BuildingID = 0
        Me.calDateCompletedStart.DateFormat = Nothing
        Me.calDateCompletedStart.DateSelected = New Date(CType(0, Long))
        Me.calDateCompletedStart.Enabled = False
        Me.calDateCompletedStart.Location = New System.Drawing.Point(353, 26)
        Me.calDateCompletedStart.Name = "calDateCompletedStart"
        Me.calDateCompletedStart.Size = New System.Drawing.Size(96, 20)
        Me.calDateCompletedStart.TabIndex = 41
        '
        'lblDateCompleted
        '
        Me.lblDateCompleted.AutoEllipsis = True
        Me.lblDateCompleted.Enabled = False
        Me.lblDateCompleted.HighlightBorder = False
        Me.lblDateCompleted.Location = New System.Drawing.Point(237, 26)
        Me.lblDateCompleted.Name = "lblDateCompleted"
        Me.lblDateCompleted.Size = New System.Drawing.Size(116, 20)
        Me.lblDateCompleted.TabIndex = 48
        Me.lblDateCompleted.Text = "Date Completed:"
        Me.lblDateCompleted.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateDueTo
        '
        Me.lblDateDueTo.AutoEllipsis = True
        Me.lblDateDueTo.AutoSize = True
        Me.lblDateDueTo.Enabled = False
        Me.lblDateDueTo.HighlightBorder = False
        Me.lblDateDueTo.Location = New System.Drawing.Point(453, 3)
        Me.lblDateDueTo.Name = "lblDateDueTo"
        Me.lblDateDueTo.Size = New System.Drawing.Size(16, 13)
        Me.lblDateDueTo.TabIndex = 47
        Me.lblDateDueTo.Text = "to"
        Me.lblDateDueTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calDateDueEnd
        '
        Me.calDateDueEnd.BackColor = System.Drawing.SystemColors.Control
        Me.calDateDueEnd.BuildingID = 0
        Me.calDateDueEnd.DateFormat = Nothing
        Me.calDateDueEnd.DateSelected = New Date(CType(0, Long))
        Me.calDateDueEnd.Enabled = False
        Me.calDateDueEnd.Location = New System.Drawing.Point(473, 0)
        Me.calDateDueEnd.Name = "calDateDueEnd"
        Me.calDateDueEnd.Size = New System.Drawing.Size(96, 20)
        Me.calDateDueEnd.TabIndex = 37
        '
        'calDateDueStart
        '
        Me.calDateDueStart.BackColor = System.Drawing.SystemColors.Control
        Me.calDateDueStart.BuildingID = 0
        Me.calDateDueStart.DateFormat = Nothing
        Me.calDateDueStart.DateSelected = New Date(CType(0, Long))
        Me.calDateDueStart.Enabled = False
        Me.calDateDueStart.Location = New System.Drawing.Point(353, 0)
        Me.calDateDueStart.Name = "calDateDueStart"
        Me.calDateDueStart.Size = New System.Drawing.Size(96, 20)
        Me.calDateDueStart.TabIndex = 36
        '
        'lblDateDue
        '
        Me.lblDateDue.AutoEllipsis = True
        Me.lblDateDue.Enabled = False
        Me.lblDateDue.HighlightBorder = False
        Me.lblDateDue.Location = New System.Drawing.Point(237, 0)
        Me.lblDateDue.Name = "lblDateDue"
        Me.lblDateDue.Size = New System.Drawing.Size(116, 20)
        Me.lblDateDue.TabIndex = 45
        Me.lblDateDue.Text = "Date Due:"
        Me.lblDateDue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlExecutiveOverview
        '
        Me.pnlExecutiveOverview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlExecutiveOverview.Controls.Add(Me.btnNextDay)
        Me.pnlExecutiveOverview.Controls.Add(Me.btnPreviousDay)
        Me.pnlExecutiveOverview.Controls.Add(Me.btnToday)
        Me.pnlExecutiveOverview.Controls.Add(Me.pnlExecutiveOverviewDetails)
        Me.pnlExecutiveOverview.Controls.Add(Me.cboOverviewType)
        Me.pnlExecutiveOverview.Controls.Add(Me.Label29)
        Me.pnlExecutiveOverview.Controls.Add(Me.lblTotalBookings)
        Me.pnlExecutiveOverview.Controls.Add(Me.lblTotalReservations)
        Me.pnlExecutiveOverview.Controls.Add(Me.Label28)
        Me.pnlExecutiveOverview.Controls.Add(Me.Label26)
        Me.pnlExecutiveOverview.Controls.Add(Me.calOverviewDate)
        Me.pnlExecutiveOverview.Controls.Add(Me.Label25)
        Me.pnlExecutiveOverview.Location = New System.Drawing.Point(0, 0)
        Me.pnlExecutiveOverview.Name = "pnlExecutiveOverview"
        Me.pnlExecutiveOverview.Size = New System.Drawing.Size(524, 384)
        Me.pnlExecutiveOverview.TabIndex = 18
        '
        'btnNextDay
        '
        Me.btnNextDay.AutoEllipsis = True
        Me.btnNextDay.Location = New System.Drawing.Point(181, 1)
        Me.btnNextDay.Name = "btnNextDay"
        Me.btnNextDay.Size = New System.Drawing.Size(19, 21)
        Me.btnNextDay.TabIndex = 2
        Me.btnNextDay.Text = ">"
        Me.btnNextDay.UseVisualStyleBackColor = True
        '
        'btnPreviousDay
        '
        Me.btnPreviousDay.AutoEllipsis = True
        Me.btnPreviousDay.Location = New System.Drawing.Point(55, 1)
        Me.btnPreviousDay.Name = "btnPreviousDay"
        Me.btnPreviousDay.Size = New System.Drawing.Size(19, 21)
        Me.btnPreviousDay.TabIndex = 0
        Me.btnPreviousDay.Text = "<"
        Me.btnPreviousDay.UseVisualStyleBackColor = True
        '
        'btnToday
        '
        Me.btnToday.AutoEllipsis = True
        Me.btnToday.Location = New System.Drawing.Point(200, 1)
        Me.btnToday.Name = "btnToday"
        Me.btnToday.Size = New System.Drawing.Size(49, 21)
        Me.btnToday.TabIndex = 3
        Me.btnToday.Text = "&Today"
        Me.btnToday.UseVisualStyleBackColor = True
        '
        'pnlExecutiveOverviewDetails
        '
        Me.pnlExecutiveOverviewDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlExecutiveOverviewDetails.AutoScroll = True
        Me.pnlExecutiveOverviewDetails.Controls.Add(Me.pnlOverviewBookingsLabel)
        Me.pnlExecutiveOverviewDetails.Controls.Add(Me.pnlOverviewServiceOrdersLabel)
        Me.pnlExecutiveOverviewDetails.Location = New System.Drawing.Point(4, 58)
        Me.pnlExecutiveOverviewDetails.Name = "pnlExecutiveOverviewDetails"
        Me.pnlExecutiveOverviewDetails.Size = New System.Drawing.Size(517, 323)
        Me.pnlExecutiveOverviewDetails.TabIndex = 8
        '
        'pnlOverviewBookingsLabel
        '
        Me.pnlOverviewBookingsLabel.Controls.Add(Me.Label34)
        Me.pnlOverviewBookingsLabel.Controls.Add(Me.Label35)
        Me.pnlOverviewBookingsLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOverviewBookingsLabel.Location = New System.Drawing.Point(0, 20)
        Me.pnlOverviewBookingsLabel.Name = "pnlOverviewBookingsLabel"
        Me.pnlOverviewBookingsLabel.Size = New System.Drawing.Size(517, 20)
        Me.pnlOverviewBookingsLabel.TabIndex = 2
        Me.pnlOverviewBookingsLabel.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoEllipsis = True
        Me.Label34.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label34.HighlightBorder = False
        Me.Label34.Location = New System.Drawing.Point(20, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(52, 16)
        Me.Label34.TabIndex = 1
        Me.Label34.Text = "Bookings"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label35
        '
        Me.Label35.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label35.AutoEllipsis = True
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label35.HighlightBorder = False
        Me.Label35.Location = New System.Drawing.Point(0, 8)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(514, 2)
        Me.Label35.TabIndex = 2
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlOverviewServiceOrdersLabel
        '
        Me.pnlOverviewServiceOrdersLabel.Controls.Add(Me.Label36)
        Me.pnlOverviewServiceOrdersLabel.Controls.Add(Me.Label37)
        Me.pnlOverviewServiceOrdersLabel.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOverviewServiceOrdersLabel.Location = New System.Drawing.Point(0, 0)
        Me.pnlOverviewServiceOrdersLabel.Name = "pnlOverviewServiceOrdersLabel"
        Me.pnlOverviewServiceOrdersLabel.Size = New System.Drawing.Size(517, 20)
        Me.pnlOverviewServiceOrdersLabel.TabIndex = 3
        Me.pnlOverviewServiceOrdersLabel.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoEllipsis = True
        Me.Label36.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label36.HighlightBorder = False
        Me.Label36.Location = New System.Drawing.Point(20, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(79, 16)
        Me.Label36.TabIndex = 1
        Me.Label36.Text = "Service Orders"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoEllipsis = True
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label37.HighlightBorder = False
        Me.Label37.Location = New System.Drawing.Point(0, 8)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(514, 2)
        Me.Label37.TabIndex = 2
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboOverviewType
        '
        Me.cboOverviewType.DisplayMember = "Description"
        Me.cboOverviewType.FormattingEnabled = True
        Me.cboOverviewType.InitialValueIsNothing = False
        Me.cboOverviewType.Location = New System.Drawing.Point(75, 28)
        Me.cboOverviewType.Name = "cboOverviewType"
        Me.cboOverviewType.PreventDropDown = False
        Me.cboOverviewType.SelectNothingFlag = False
        Me.cboOverviewType.Size = New System.Drawing.Size(207, 21)
        Me.cboOverviewType.TabIndex = 4
        Me.cboOverviewType.ValueMember = "ID"
        '
        'Label29
        '
        Me.Label29.AutoEllipsis = True
        Me.Label29.AutoSize = True
        Me.Label29.HighlightBorder = False
        Me.Label29.Location = New System.Drawing.Point(5, 32)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(34, 13)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "Type:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalBookings
        '
        Me.lblTotalBookings.AutoEllipsis = True
        Me.lblTotalBookings.HighlightBorder = False
        Me.lblTotalBookings.Location = New System.Drawing.Point(463, 5)
        Me.lblTotalBookings.Name = "lblTotalBookings"
        Me.lblTotalBookings.Size = New System.Drawing.Size(50, 13)
        Me.lblTotalBookings.TabIndex = 5
        Me.lblTotalBookings.Text = "1000000"
        Me.lblTotalBookings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalReservations
        '
        Me.lblTotalReservations.AutoEllipsis = True
        Me.lblTotalReservations.HighlightBorder = False
        Me.lblTotalReservations.Location = New System.Drawing.Point(349, 5)
        Me.lblTotalReservations.Name = "lblTotalReservations"
        Me.lblTotalReservations.Size = New System.Drawing.Size(50, 13)
        Me.lblTotalReservations.TabIndex = 4
        Me.lblTotalReservations.Text = "1000000"
        Me.lblTotalReservations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoEllipsis = True
        Me.Label28.AutoSize = True
        Me.Label28.HighlightBorder = False
        Me.Label28.Location = New System.Drawing.Point(405, 5)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(54, 13)
        Me.Label28.TabIndex = 3
        Me.Label28.Text = "Bookings:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.AutoSize = True
        Me.Label26.HighlightBorder = False
        Me.Label26.Location = New System.Drawing.Point(273, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(72, 13)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Reservations:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calOverviewDate
        '
        Me.calOverviewDate.BackColor = System.Drawing.SystemColors.Control
        Me.calOverviewDate.BuildingID = 0
        Me.calOverviewDate.DateFormat = Nothing
        Me.calOverviewDate.DateSelected = New Date(CType(0, Long))
        Me.calOverviewDate.Location = New System.Drawing.Point(75, 2)
        Me.calOverviewDate.Name = "calOverviewDate"
        Me.calOverviewDate.Size = New System.Drawing.Size(105, 20)
        Me.calOverviewDate.TabIndex = 1
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.AutoSize = True
        Me.Label25.HighlightBorder = False
        Me.Label25.Location = New System.Drawing.Point(5, 4)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(33, 13)
        Me.Label25.TabIndex = 0
        Me.Label25.Text = "Date:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlQueries
        '
        Me.pnlQueries.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlQueries.Controls.Add(Me.pnlResults)
        Me.pnlQueries.Controls.Add(Me.pnlDates)
        Me.pnlQueries.Location = New System.Drawing.Point(0, 0)
        Me.pnlQueries.Name = "pnlQueries"
        Me.pnlQueries.Size = New System.Drawing.Size(524, 384)
        Me.pnlQueries.TabIndex = 17
        '
        'pnlResults
        '
        Me.pnlResults.Controls.Add(Me.btnChart)
        Me.pnlResults.Controls.Add(Me.lblNumberOfRecords)
        Me.pnlResults.Controls.Add(Me.txtReportComment)
        Me.pnlResults.Controls.Add(Me.Label22)
        Me.pnlResults.Controls.Add(Me.dgvResults)
        Me.pnlResults.Controls.Add(Me.btnExport)
        Me.pnlResults.Controls.Add(Me.btnRefresh)
        Me.pnlResults.Controls.Add(Me.Label23)
        Me.pnlResults.Controls.Add(Me.Label24)
        Me.pnlResults.Controls.Add(Me.btnPrint)
        Me.pnlResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlResults.Location = New System.Drawing.Point(0, 124)
        Me.pnlResults.Name = "pnlResults"
        Me.pnlResults.Size = New System.Drawing.Size(524, 260)
        Me.pnlResults.TabIndex = 2
        '
        'btnChart
        '
        Me.btnChart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChart.AutoEllipsis = True
        Me.btnChart.Location = New System.Drawing.Point(190, 230)
        Me.btnChart.Name = "btnChart"
        Me.btnChart.Size = New System.Drawing.Size(75, 23)
        Me.btnChart.TabIndex = 73
        Me.btnChart.Text = "Ch&art"
        '
        'lblNumberOfRecords
        '
        Me.lblNumberOfRecords.AutoEllipsis = True
        Me.lblNumberOfRecords.AutoSize = True
        Me.lblNumberOfRecords.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblNumberOfRecords.HighlightBorder = False
        Me.lblNumberOfRecords.Location = New System.Drawing.Point(72, 28)
        Me.lblNumberOfRecords.Name = "lblNumberOfRecords"
        Me.lblNumberOfRecords.Size = New System.Drawing.Size(158, 13)
        Me.lblNumberOfRecords.TabIndex = 72
        Me.lblNumberOfRecords.Text = "Only first 100 records are shown"
        Me.lblNumberOfRecords.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNumberOfRecords.Visible = False
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(120, 4)
        Me.txtReportComment.Name = "txtReportComment"
        Me.txtReportComment.Size = New System.Drawing.Size(380, 20)
        Me.txtReportComment.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(8, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(108, 20)
        Me.Label22.TabIndex = 71
        Me.Label22.Text = "Report Comment:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvResults
        '
        Me.dgvResults.AllowUserToAddRows = False
        Me.dgvResults.AllowUserToDeleteRows = False
        Me.dgvResults.AllowUserToOrderColumns = True
        Me.dgvResults.AllowUserToResizeRows = False
        Me.dgvResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvResults.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvResults.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvResults.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvResults.CheckBoxes = False
        Me.dgvResults.ColorColumnWidth = 0!
        Me.dgvResults.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResults.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvResults.ColumnsSaved = False
        Me.dgvResults.ColumnsVisible = 1
        Me.dgvResults.DateColumns = CType(resources.GetObject("dgvResults.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.DateFormat = Nothing
        Me.dgvResults.DecimalColumns = CType(resources.GetObject("dgvResults.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.DecimalPlaces = 2
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResults.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvResults.FrozenColumns = CType(resources.GetObject("dgvResults.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.GroupBrowse = False
        Me.dgvResults.HiddenColumns = CType(resources.GetObject("dgvResults.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.IDColumn = 1
        Me.dgvResults.IgnoreSpecialColumns = True
        Me.dgvResults.Location = New System.Drawing.Point(8, 48)
        Me.dgvResults.MoneyColumns = CType(resources.GetObject("dgvResults.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.Name = "dgvResults"
        Me.dgvResults.Navigator = False
        Me.dgvResults.NavigatorNode = Nothing
        Me.dgvResults.Notifications = False
        Me.dgvResults.PercentColumns = CType(resources.GetObject("dgvResults.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.PickerName = Nothing
        Me.dgvResults.ReadOnly = True
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvResults.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvResults.RowHeadersVisible = False
        Me.dgvResults.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    End Sub

End Class
