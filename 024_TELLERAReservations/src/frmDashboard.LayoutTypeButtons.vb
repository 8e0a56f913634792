Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects
Imports System.ComponentModel

Partial Class frmDashboard
    Inherits GenericForm


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDashboard))
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvBuildings.AllowUserToResizeRows = False
        Me.dgvBuildings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBuildings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBuildings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBuildings.CheckBoxes = True
        Me.dgvBuildings.ColorColumnWidth = 0!
        Me.dgvBuildings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBuildings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvBuildings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBuildings.ColumnsSaved = False
        Me.dgvBuildings.ColumnsVisible = 2
        Me.dgvBuildings.DateColumns = CType(resources.GetObject("dgvBuildings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.DateFormat = Nothing
        Me.dgvBuildings.DecimalColumns = CType(resources.GetObject("dgvBuildings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.DecimalPlaces = 2
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBuildings.DefaultCellStyle = DataGridViewCellStyle26
        Me.dgvBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBuildings.FrozenColumns = CType(resources.GetObject("dgvBuildings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.GroupBrowse = False
        Me.dgvBuildings.HiddenColumns = CType(resources.GetObject("dgvBuildings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.IDColumn = 2
        Me.dgvBuildings.IgnoreSpecialColumns = False
        Me.dgvBuildings.Location = New System.Drawing.Point(0, 0)
        Me.dgvBuildings.MoneyColumns = CType(resources.GetObject("dgvBuildings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.Name = "dgvBuildings"
        Me.dgvBuildings.Navigator = False
        Me.dgvBuildings.NavigatorNode = Nothing
        Me.dgvBuildings.Notifications = False
        Me.dgvBuildings.PercentColumns = CType(resources.GetObject("dgvBuildings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.PickerName = Nothing
        Me.dgvBuildings.ReadOnly = True
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBuildings.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.dgvBuildings.RowHeadersVisible = False
        Me.dgvBuildings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBuildings.RowsDefaultCellStyle = DataGridViewCellStyle28
        Me.dgvBuildings.RowTemplate.Height = 19
        Me.dgvBuildings.SaveColumns = True
        Me.dgvBuildings.SelectFirstRow = False
        Me.dgvBuildings.SelectFirstRowValue = -9999
        Me.dgvBuildings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBuildings.Size = New System.Drawing.Size(190, 41)
        Me.dgvBuildings.StandardTab = True
        Me.dgvBuildings.SubduedColumns = CType(resources.GetObject("dgvBuildings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.TabIndex = 1
        Me.dgvBuildings.TimeColumns = CType(resources.GetObject("dgvBuildings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.TimeFormat = Nothing
        Me.dgvBuildings.WeekdayColumns = CType(resources.GetObject("dgvBuildings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlRemindersResponsibleUsers
        '
        Me.pnlRemindersResponsibleUsers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRemindersResponsibleUsers.Controls.Add(Me.dgvUsers)
        Me.pnlRemindersResponsibleUsers.Location = New System.Drawing.Point(0, 0)
        Me.pnlRemindersResponsibleUsers.Name = "pnlRemindersResponsibleUsers"
        Me.pnlRemindersResponsibleUsers.Size = New System.Drawing.Size(190, 81)
        Me.pnlRemindersResponsibleUsers.TabIndex = 1
        '
        'dgvUsers
        '
        Me.dgvUsers.AllowUserToAddRows = False
        Me.dgvUsers.AllowUserToDeleteRows = False
        Me.dgvUsers.AllowUserToOrderColumns = True
        Me.dgvUsers.AllowUserToResizeRows = False
        Me.dgvUsers.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvUsers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvUsers.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvUsers.CheckBoxes = True
        Me.dgvUsers.ColorColumnWidth = 0!
        Me.dgvUsers.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUsers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.dgvUsers.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUsers.ColumnsSaved = False
        Me.dgvUsers.ColumnsVisible = 2
        Me.dgvUsers.DateColumns = CType(resources.GetObject("dgvUsers.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.DateFormat = Nothing
        Me.dgvUsers.DecimalColumns = CType(resources.GetObject("dgvUsers.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.DecimalPlaces = 2
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUsers.DefaultCellStyle = DataGridViewCellStyle30
        Me.dgvUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvUsers.FrozenColumns = CType(resources.GetObject("dgvUsers.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.GroupBrowse = False
        Me.dgvUsers.HiddenColumns = CType(resources.GetObject("dgvUsers.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.IDColumn = 2
        Me.dgvUsers.IgnoreSpecialColumns = False
        Me.dgvUsers.Location = New System.Drawing.Point(0, 0)
        Me.dgvUsers.MoneyColumns = CType(resources.GetObject("dgvUsers.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.Name = "dgvUsers"
        Me.dgvUsers.Navigator = False
        Me.dgvUsers.NavigatorNode = Nothing
        Me.dgvUsers.Notifications = False
        Me.dgvUsers.PercentColumns = CType(resources.GetObject("dgvUsers.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.PickerName = Nothing
        Me.dgvUsers.ReadOnly = True
        Me.dgvUsers.RowHeadersVisible = False
        Me.dgvUsers.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvUsers.RowsDefaultCellStyle = DataGridViewCellStyle31
        Me.dgvUsers.RowTemplate.Height = 19
        Me.dgvUsers.SaveColumns = True
        Me.dgvUsers.SelectFirstRow = False
        Me.dgvUsers.SelectFirstRowValue = -9999
        Me.dgvUsers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUsers.Size = New System.Drawing.Size(190, 81)
        Me.dgvUsers.StandardTab = True
        Me.dgvUsers.SubduedColumns = CType(resources.GetObject("dgvUsers.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.TabIndex = 13
        Me.dgvUsers.TimeColumns = CType(resources.GetObject("dgvUsers.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.TimeFormat = Nothing
        Me.dgvUsers.WeekdayColumns = CType(resources.GetObject("dgvUsers.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnNotifications
        '
        Me.btnNotifications.AutoEllipsis = True
        Me.btnNotifications.BackColor = System.Drawing.SystemColors.Highlight
        Me.btnNotifications.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnNotifications.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnNotifications.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnNotifications.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnNotifications.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotifications.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNotifications.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.btnNotifications.Image = CType(resources.GetObject("btnNotifications.Image"), System.Drawing.Image)
        Me.btnNotifications.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNotifications.Location = New System.Drawing.Point(0, 84)
        Me.btnNotifications.Name = "btnNotifications"
        Me.btnNotifications.Size = New System.Drawing.Size(190, 30)
        Me.btnNotifications.TabIndex = 1
        Me.btnNotifications.Text = "&Notifications"
        Me.btnNotifications.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNotifications.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnNotifications.UseVisualStyleBackColor = False
        '
        'btnCourseUpdates
        '
        Me.btnCourseUpdates.AutoEllipsis = True
        Me.btnCourseUpdates.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnCourseUpdates.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnCourseUpdates.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnCourseUpdates.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnCourseUpdates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCourseUpdates.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCourseUpdates.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnCourseUpdates.Image = CType(resources.GetObject("btnCourseUpdates.Image"), System.Drawing.Image)
        Me.btnCourseUpdates.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCourseUpdates.Location = New System.Drawing.Point(0, 114)
        Me.btnCourseUpdates.Name = "btnCourseUpdates"
        Me.btnCourseUpdates.Size = New System.Drawing.Size(190, 30)
        Me.btnCourseUpdates.TabIndex = 10
        Me.btnCourseUpdates.Text = "Course &Updates"
        Me.btnCourseUpdates.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCourseUpdates.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnCourseUpdates.UseVisualStyleBackColor = True
        Me.btnCourseUpdates.Visible = False
        '
        'btnReminders
        '
        Me.btnReminders.AutoEllipsis = True
        Me.btnReminders.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnReminders.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnReminders.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnReminders.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnReminders.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReminders.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReminders.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnReminders.Image = CType(resources.GetObject("btnReminders.Image"), System.Drawing.Image)
        Me.btnReminders.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReminders.Location = New System.Drawing.Point(0, 144)
        Me.btnReminders.Name = "btnReminders"
        Me.btnReminders.Size = New System.Drawing.Size(190, 30)
        Me.btnReminders.TabIndex = 0
        Me.btnReminders.Text = "&Reminders"
        Me.btnReminders.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReminders.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnReminders.UseVisualStyleBackColor = True
        '
        'btnWebReservations
        '
        Me.btnWebReservations.AutoEllipsis = True
        Me.btnWebReservations.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnWebReservations.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnWebReservations.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnWebReservations.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnWebReservations.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWebReservations.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWebReservations.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnWebReservations.Image = CType(resources.GetObject("btnWebReservations.Image"), System.Drawing.Image)
        Me.btnWebReservations.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWebReservations.Location = New System.Drawing.Point(0, 174)
        Me.btnWebReservations.Name = "btnWebReservations"
        Me.btnWebReservations.Size = New System.Drawing.Size(190, 30)
        Me.btnWebReservations.TabIndex = 6
        Me.btnWebReservations.Text = "&Everyday User Reservations"
        Me.btnWebReservations.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWebReservations.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnWebReservations.UseVisualStyleBackColor = True
        '
        'btnWebRequests
        '
        Me.btnWebRequests.AutoEllipsis = True
        Me.btnWebRequests.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnWebRequests.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnWebRequests.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnWebRequests.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnWebRequests.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWebRequests.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWebRequests.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnWebRequests.Image = CType(resources.GetObject("btnWebRequests.Image"), System.Drawing.Image)
        Me.btnWebRequests.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWebRequests.Location = New System.Drawing.Point(0, 204)
        Me.btnWebRequests.Name = "btnWebRequests"
        Me.btnWebRequests.Size = New System.Drawing.Size(190, 30)
        Me.btnWebRequests.TabIndex = 2
        Me.btnWebRequests.Text = "Guest &Requests"
        Me.btnWebRequests.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWebRequests.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnWebRequests.UseVisualStyleBackColor = True
        '
        'btnWaitList
        '
        Me.btnWaitList.AutoEllipsis = True
        Me.btnWaitList.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnWaitList.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnWaitList.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnWaitList.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnWaitList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWaitList.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWaitList.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnWaitList.Image = CType(resources.GetObject("btnWaitList.Image"), System.Drawing.Image)
        Me.btnWaitList.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWaitList.Location = New System.Drawing.Point(0, 234)
        Me.btnWaitList.Name = "btnWaitList"
        Me.btnWaitList.Size = New System.Drawing.Size(190, 30)
        Me.btnWaitList.TabIndex = 7
        Me.btnWaitList.Text = "Wait &List"
        Me.btnWaitList.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnWaitList.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnWaitList.UseVisualStyleBackColor = True
        '
        'btnReconfirmDates
        '
        Me.btnReconfirmDates.AutoEllipsis = True
        Me.btnReconfirmDates.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnReconfirmDates.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnReconfirmDates.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnReconfirmDates.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnReconfirmDates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReconfirmDates.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnReconfirmDates.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnReconfirmDates.Image = CType(resources.GetObject("btnReconfirmDates.Image"), System.Drawing.Image)
        Me.btnReconfirmDates.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReconfirmDates.Location = New System.Drawing.Point(0, 264)
        Me.btnReconfirmDates.Name = "btnReconfirmDates"
        Me.btnReconfirmDates.Size = New System.Drawing.Size(190, 30)
        Me.btnReconfirmDates.TabIndex = 3
        Me.btnReconfirmDates.Text = "Reconfirm &Dates"
        Me.btnReconfirmDates.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnReconfirmDates.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnReconfirmDates.UseVisualStyleBackColor = True
        '
        'btnBuildingHoursExceptions
        '
        Me.btnBuildingHoursExceptions.AutoEllipsis = True
        Me.btnBuildingHoursExceptions.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnBuildingHoursExceptions.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnBuildingHoursExceptions.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnBuildingHoursExceptions.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnBuildingHoursExceptions.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBuildingHoursExceptions.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBuildingHoursExceptions.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnBuildingHoursExceptions.Image = CType(resources.GetObject("btnBuildingHoursExceptions.Image"), System.Drawing.Image)
        Me.btnBuildingHoursExceptions.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuildingHoursExceptions.Location = New System.Drawing.Point(0, 294)
        Me.btnBuildingHoursExceptions.Name = "btnBuildingHoursExceptions"
        Me.btnBuildingHoursExceptions.Size = New System.Drawing.Size(190, 30)
        Me.btnBuildingHoursExceptions.TabIndex = 5
        Me.btnBuildingHoursExceptions.Text = "Building &Hours Exceptions"
        Me.btnBuildingHoursExceptions.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnBuildingHoursExceptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnBuildingHoursExceptions.UseVisualStyleBackColor = True
        '
        'btnAnalytics
        '
        Me.btnAnalytics.AutoEllipsis = True
        Me.btnAnalytics.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnAnalytics.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnAnalytics.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnAnalytics.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnAnalytics.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAnalytics.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAnalytics.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnAnalytics.Image = CType(resources.GetObject("btnAnalytics.Image"), System.Drawing.Image)
        Me.btnAnalytics.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnalytics.Location = New System.Drawing.Point(0, 324)
        Me.btnAnalytics.Name = "btnAnalytics"
        Me.btnAnalytics.Size = New System.Drawing.Size(190, 30)
        Me.btnAnalytics.TabIndex = 8
        Me.btnAnalytics.Text = "&Analytics"
        Me.btnAnalytics.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnAnalytics.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnAnalytics.UseVisualStyleBackColor = True
        '
        'btnExecutiveOverview
        '
        Me.btnExecutiveOverview.AutoEllipsis = True
        Me.btnExecutiveOverview.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnExecutiveOverview.FlatAppearance.BorderColor = System.Drawing.SystemColors.ControlDark
        Me.btnExecutiveOverview.FlatAppearance.MouseDownBackColor = System.Drawing.SystemColors.GradientInactiveCaption
        Me.btnExecutiveOverview.FlatAppearance.MouseOverBackColor = System.Drawing.SystemColors.ControlLightLight
        Me.btnExecutiveOverview.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnExecutiveOverview.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExecutiveOverview.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.btnExecutiveOverview.Image = CType(resources.GetObject("btnExecutiveOverview.Image"), System.Drawing.Image)
        Me.btnExecutiveOverview.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExecutiveOverview.Location = New System.Drawing.Point(0, 354)
        Me.btnExecutiveOverview.Name = "btnExecutiveOverview"
        Me.btnExecutiveOverview.Size = New System.Drawing.Size(190, 30)
        Me.btnExecutiveOverview.TabIndex = 9
        Me.btnExecutiveOverview.Text = "At A &Glance"
        Me.btnExecutiveOverview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnExecutiveOverview.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnExecutiveOverview.UseVisualStyleBackColor = True
        '
        'pnlDashboardItemsBase
        '
        Me.pnlDashboardItemsBase.Controls.Add(Me.pnlWebReservations)
        Me.pnlDashboardItemsBase.Controls.Add(Me.pnlWaitList)
        Me.pnlDashboardItemsBase.Controls.Add(Me.pnlNotifications)
        Me.pnlDashboardItemsBase.Controls.Add(Me.pnlCourseUpdates)
        Me.pnlDashboardItemsBase.Controls.Add(Me.pnlReminders)
        Me.pnlDashboardItemsBase.Controls.Add(Me.pnlExecutiveOverview)
        Me.pnlDashboardItemsBase.Controls.Add(Me.pnlQueries)
        Me.pnlDashboardItemsBase.Controls.Add(Me.pnlReconfirmDates)
        Me.pnlDashboardItemsBase.Controls.Add(Me.pnlBuildingHoursExceptions)
        Me.pnlDashboardItemsBase.Controls.Add(Me.pnlWebRequests)
        Me.pnlDashboardItemsBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDashboardItemsBase.Location = New System.Drawing.Point(0, 0)
        Me.pnlDashboardItemsBase.Name = "pnlDashboardItemsBase"
        Me.pnlDashboardItemsBase.Size = New System.Drawing.Size(525, 384)
        Me.pnlDashboardItemsBase.TabIndex = 0
        '
        'pnlWebReservations
        '
        Me.pnlWebReservations.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWebReservations.Controls.Add(Me.dgvWebReservations)
        Me.pnlWebReservations.Controls.Add(Me.Panel2)
        Me.pnlWebReservations.Location = New System.Drawing.Point(0, 0)
        Me.pnlWebReservations.Name = "pnlWebReservations"
        Me.pnlWebReservations.Size = New System.Drawing.Size(524, 384)
        Me.pnlWebReservations.TabIndex = 16
        '
        'dgvWebReservations
        '
        Me.dgvWebReservations.AllowUserToAddRows = False
        Me.dgvWebReservations.AllowUserToDeleteRows = False
        Me.dgvWebReservations.AllowUserToOrderColumns = True
        Me.dgvWebReservations.AllowUserToResizeRows = False
        Me.dgvWebReservations.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvWebReservations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvWebReservations.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvWebReservations.CheckBoxes = False
        Me.dgvWebReservations.ColorColumnWidth = 0!
        Me.dgvWebReservations.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebReservations.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.dgvWebReservations.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvWebReservations.ColumnsSaved = False
        Me.dgvWebReservations.ColumnsVisible = 12
        Me.dgvWebReservations.DateColumns = CType(resources.GetObject("dgvWebReservations.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebReservations.DateFormat = Nothing
        Me.dgvWebReservations.DecimalColumns = CType(resources.GetObject("dgvWebReservations.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebReservations.DecimalPlaces = 2
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebReservations.DefaultCellStyle = DataGridViewCellStyle33
        Me.dgvWebReservations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWebReservations.FrozenColumns = CType(resources.GetObject("dgvWebReservations.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebReservations.GroupBrowse = False
        Me.dgvWebReservations.HiddenColumns = CType(resources.GetObject("dgvWebReservations.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebReservations.IDColumn = 11
        Me.dgvWebReservations.IgnoreSpecialColumns = False
        Me.dgvWebReservations.Location = New System.Drawing.Point(0, 28)
        Me.dgvWebReservations.MoneyColumns = CType(resources.GetObject("dgvWebReservations.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebReservations.Name = "dgvWebReservations"
        Me.dgvWebReservations.Navigator = False
        Me.dgvWebReservations.NavigatorNode = Nothing
        Me.dgvWebReservations.Notifications = False
        Me.dgvWebReservations.PercentColumns = CType(resources.GetObject("dgvWebReservations.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebReservations.PickerName = Nothing
        Me.dgvWebReservations.ReadOnly = True
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle34.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle34.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle34.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle34.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle34.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvWebReservations.RowHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.dgvWebReservations.RowHeadersVisible = False
        Me.dgvWebReservations.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvWebReservations.RowsDefaultCellStyle = DataGridViewCellStyle35
        Me.dgvWebReservations.RowTemplate.Height = 19
        Me.dgvWebReservations.SaveColumns = True
        Me.dgvWebReservations.SelectFirstRow = False
        Me.dgvWebReservations.SelectFirstRowValue = -9999
        Me.dgvWebReservations.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvWebReservations.Size = New System.Drawing.Size(524, 356)
        Me.dgvWebReservations.StandardTab = True
        Me.dgvWebReservations.SubduedColumns = CType(resources.GetObject("dgvWebReservations.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebReservations.TabIndex = 0
        Me.dgvWebReservations.TimeColumns = CType(resources.GetObject("dgvWebReservations.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebReservations.TimeFormat = Nothing
        Me.dgvWebReservations.WeekdayColumns = CType(resources.GetObject("dgvWebReservations.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.pnlWebReservationsDates)
        Me.Panel2.Controls.Add(Me.cboWebReservationsView)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(524, 28)
        Me.Panel2.TabIndex = 2
        '
        'pnlWebReservationsDates
        '
        Me.pnlWebReservationsDates.Controls.Add(Me.Label30)
        Me.pnlWebReservationsDates.Controls.Add(Me.calWebReservationsDateStart)
        Me.pnlWebReservationsDates.Controls.Add(Me.calWebReservationsDateEnd)
        Me.pnlWebReservationsDates.Controls.Add(Me.Label31)
        Me.pnlWebReservationsDates.Enabled = False
        Me.pnlWebReservationsDates.Location = New System.Drawing.Point(175, 1)
        Me.pnlWebReservationsDates.Name = "pnlWebReservationsDates"
        Me.pnlWebReservationsDates.Size = New System.Drawing.Size(323, 27)
        Me.pnlWebReservationsDates.TabIndex = 58
        '
        'Label30
        '
        Me.Label30.AutoEllipsis = True
        Me.Label30.HighlightBorder = False
        Me.Label30.Location = New System.Drawing.Point(3, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(61, 20)
        Me.Label30.TabIndex = 55
        Me.Label30.Text = "Between:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calWebReservationsDateStart
        '
        Me.calWebReservationsDateStart.BackColor = System.Drawing.SystemColors.Control
        Me.calWebReservationsDateStart.BuildingID = 0
        Me.calWebReservationsDateStart.DateFormat = Nothing
        Me.calWebReservationsDateStart.DateSelected = New Date(CType(0, Long))
        Me.calWebReservationsDateStart.Location = New System.Drawing.Point(79, 0)
        Me.calWebReservationsDateStart.Name = "calWebReservationsDateStart"
        Me.calWebReservationsDateStart.Size = New System.Drawing.Size(96, 20)
        Me.calWebReservationsDateStart.TabIndex = 53
        '
        'calWebReservationsDateEnd
        '
        Me.calWebReservationsDateEnd.BackColor = System.Drawing.SystemColors.Control
        Me.calWebReservationsDateEnd.BuildingID = 0
        Me.calWebReservationsDateEnd.DateFormat = Nothing
        Me.calWebReservationsDateEnd.DateSelected = New Date(CType(0, Long))
        Me.calWebReservationsDateEnd.Location = New System.Drawing.Point(198, 1)
        Me.calWebReservationsDateEnd.Name = "calWebReservationsDateEnd"
        Me.calWebReservationsDateEnd.Size = New System.Drawing.Size(96, 20)
        Me.calWebReservationsDateEnd.TabIndex = 54
        '
        'Label31
        '
        Me.Label31.AutoEllipsis = True
        Me.Label31.AutoSize = True
        Me.Label31.HighlightBorder = False
        Me.Label31.Location = New System.Drawing.Point(178, 4)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(16, 13)
        Me.Label31.TabIndex = 56
        Me.Label31.Text = "to"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboWebReservationsView
        '
        Me.cboWebReservationsView.DisplayMember = "Description"
        Me.cboWebReservationsView.InitialValueIsNothing = False
        Me.cboWebReservationsView.Location = New System.Drawing.Point(44, 0)
        Me.cboWebReservationsView.Name = "cboWebReservationsView"
        Me.cboWebReservationsView.PreventDropDown = False
        Me.cboWebReservationsView.SelectNothingFlag = False
        Me.cboWebReservationsView.Size = New System.Drawing.Size(125, 21)
        Me.cboWebReservationsView.TabIndex = 52
        Me.cboWebReservationsView.ValueMember = "ID"
        '
        'Label32
        '
        Me.Label32.AutoEllipsis = True
        Me.Label32.HighlightBorder = False
        Me.Label32.Location = New System.Drawing.Point(0, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(38, 20)
        Me.Label32.TabIndex = 57
        Me.Label32.Text = "View:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlWaitList
        '
        Me.pnlWaitList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWaitList.Controls.Add(Me.dgvWaitList)
        Me.pnlWaitList.Controls.Add(Me.Panel3)
        Me.pnlWaitList.Location = New System.Drawing.Point(0, 0)
        Me.pnlWaitList.Name = "pnlWaitList"
        Me.pnlWaitList.Size = New System.Drawing.Size(524, 384)
        Me.pnlWaitList.TabIndex = 15
        '
        'dgvWaitList
        '
        Me.dgvWaitList.AllowUserToAddRows = False
        Me.dgvWaitList.AllowUserToDeleteRows = False
        Me.dgvWaitList.AllowUserToOrderColumns = True
        Me.dgvWaitList.AllowUserToResizeRows = False
        Me.dgvWaitList.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvWaitList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvWaitList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvWaitList.CheckBoxes = False
        Me.dgvWaitList.ColorColumnWidth = 0!
        Me.dgvWaitList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle36.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWaitList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.dgvWaitList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvWaitList.ColumnsSaved = False
        Me.dgvWaitList.ColumnsVisible = 13
        Me.dgvWaitList.DateColumns = CType(resources.GetObject("dgvWaitList.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWaitList.DateFormat = Nothing
        Me.dgvWaitList.DecimalColumns = CType(resources.GetObject("dgvWaitList.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWaitList.DecimalPlaces = 2
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWaitList.DefaultCellStyle = DataGridViewCellStyle37
        Me.dgvWaitList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWaitList.FrozenColumns = CType(resources.GetObject("dgvWaitList.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWaitList.GroupBrowse = False
        Me.dgvWaitList.HiddenColumns = CType(resources.GetObject("dgvWaitList.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWaitList.IDColumn = 13
        Me.dgvWaitList.IgnoreSpecialColumns = False
        Me.dgvWaitList.Location = New System.Drawing.Point(0, 28)
        Me.dgvWaitList.MoneyColumns = CType(resources.GetObject("dgvWaitList.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWaitList.Name = "dgvWaitList"
        Me.dgvWaitList.Navigator = False
        Me.dgvWaitList.NavigatorNode = Nothing
        Me.dgvWaitList.Notifications = False
        Me.dgvWaitList.PercentColumns = CType(resources.GetObject("dgvWaitList.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWaitList.PickerName = Nothing
        Me.dgvWaitList.ReadOnly = True
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle38.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle38.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle38.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvWaitList.RowHeadersDefaultCellStyle = DataGridViewCellStyle38
        Me.dgvWaitList.RowHeadersVisible = False
        Me.dgvWaitList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvWaitList.RowsDefaultCellStyle = DataGridViewCellStyle39
        Me.dgvWaitList.RowTemplate.Height = 19
        Me.dgvWaitList.SaveColumns = True
        Me.dgvWaitList.SelectFirstRow = False
        Me.dgvWaitList.SelectFirstRowValue = -9999
        Me.dgvWaitList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvWaitList.Size = New System.Drawing.Size(524, 356)
        Me.dgvWaitList.StandardTab = True
        Me.dgvWaitList.SubduedColumns = CType(resources.GetObject("dgvWaitList.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWaitList.TabIndex = 0
        Me.dgvWaitList.TimeColumns = CType(resources.GetObject("dgvWaitList.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWaitList.TimeFormat = Nothing
        Me.dgvWaitList.WeekdayColumns = CType(resources.GetObject("dgvWaitList.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.pnlWaitListDates)
        Me.Panel3.Controls.Add(Me.cboWaitListView)
        Me.Panel3.Controls.Add(Me.Label15)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(524, 28)
        Me.Panel3.TabIndex = 1
        '
        'pnlWaitListDates
        '
        Me.pnlWaitListDates.Controls.Add(Me.Label13)
        Me.pnlWaitListDates.Controls.Add(Me.calWaitListDateStart)
        Me.pnlWaitListDates.Controls.Add(Me.calWaitListDateEnd)
        Me.pnlWaitListDates.Controls.Add(Me.Label14)
        Me.pnlWaitListDates.Enabled = False
        Me.pnlWaitListDates.Location = New System.Drawing.Point(175, 1)
        Me.pnlWaitListDates.Name = "pnlWaitListDates"
        Me.pnlWaitListDates.Size = New System.Drawing.Size(323, 27)
        Me.pnlWaitListDates.TabIndex = 58
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(3, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(61, 20)
        Me.Label13.TabIndex = 55
        Me.Label13.Text = "Between:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calWaitListDateStart
        '
        Me.calWaitListDateStart.BackColor = System.Drawing.SystemColors.Control
        Me.calWaitListDateStart.BuildingID = 0
        Me.calWaitListDateStart.DateFormat = Nothing
        Me.calWaitListDateStart.DateSelected = New Date(CType(0, Long))
        Me.calWaitListDateStart.Location = New System.Drawing.Point(79, 0)
        Me.calWaitListDateStart.Name = "calWaitListDateStart"
        Me.calWaitListDateStart.Size = New System.Drawing.Size(96, 20)
        Me.calWaitListDateStart.TabIndex = 53
        '
        'calWaitListDateEnd
        '
        Me.calWaitListDateEnd.BackColor = System.Drawing.SystemColors.Control
        Me.calWaitListDateEnd.BuildingID = 0
        Me.calWaitListDateEnd.DateFormat = Nothing
        Me.calWaitListDateEnd.DateSelected = New Date(CType(0, Long))
        Me.calWaitListDateEnd.Location = New System.Drawing.Point(198, 1)
        Me.calWaitListDateEnd.Name = "calWaitListDateEnd"
        Me.calWaitListDateEnd.Size = New System.Drawing.Size(96, 20)
        Me.calWaitListDateEnd.TabIndex = 54
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.AutoSize = True
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(178, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(16, 13)
        Me.Label14.TabIndex = 56
        Me.Label14.Text = "to"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboWaitListView
        '
        Me.cboWaitListView.DisplayMember = "Description"
        Me.cboWaitListView.InitialValueIsNothing = False
        Me.cboWaitListView.Location = New System.Drawing.Point(44, 0)
        Me.cboWaitListView.Name = "cboWaitListView"
        Me.cboWaitListView.PreventDropDown = False
        Me.cboWaitListView.SelectNothingFlag = False
        Me.cboWaitListView.Size = New System.Drawing.Size(125, 21)
        Me.cboWaitListView.TabIndex = 52
        Me.cboWaitListView.ValueMember = "ID"
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(0, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 20)
        Me.Label15.TabIndex = 57
        Me.Label15.Text = "View:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlNotifications
        '
        Me.pnlNotifications.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNotifications.Controls.Add(Me.splNotifications)
        Me.pnlNotifications.Location = New System.Drawing.Point(0, 0)
        Me.pnlNotifications.Name = "pnlNotifications"
        Me.pnlNotifications.Size = New System.Drawing.Size(524, 384)
        Me.pnlNotifications.TabIndex = 0
        '
        'splNotifications
        '
        Me.splNotifications.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splNotifications.Location = New System.Drawing.Point(0, 0)
        Me.splNotifications.Name = "splNotifications"
        Me.splNotifications.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.splNotifications.Panel1.Controls.Add(Me.dgvNotifications)
    End Sub

End Class
