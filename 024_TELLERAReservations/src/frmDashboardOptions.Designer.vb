<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDashboardOptions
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
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.gbNotifications = New System.Windows.Forms.GroupBox()
        Me.rdoNotificationsAuto = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoNotificationsStartup = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoNotificationsNever = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlActivateIndicator = New System.Windows.Forms.Panel()
        Me.gbActivateIndicator = New System.Windows.Forms.GroupBox()
        Me.gbBuildingHoursExceptions = New System.Windows.Forms.GroupBox()
        Me.rdoBuildingHoursExceptionsStartup = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoBuildingHoursExceptionsNever = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbReconfirmDates = New System.Windows.Forms.GroupBox()
        Me.rdoReconfirmDatesStartup = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoReconfirmDatesNever = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbWaitList = New System.Windows.Forms.GroupBox()
        Me.rdoWaitListStartup = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoWaitListNever = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbWebRequests = New System.Windows.Forms.GroupBox()
        Me.rdoWebRequestsAuto = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoWebRequestsStartup = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoWebRequestsNever = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbWebReservations = New System.Windows.Forms.GroupBox()
        Me.rdoWebReservationsAuto = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoWebReservationsStartup = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoWebReservationsNever = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbReminders = New System.Windows.Forms.GroupBox()
        Me.rdoRemindersAuto = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoRemindersStartup = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoRemindersNever = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.gbCourseUpdates = New System.Windows.Forms.GroupBox()
        Me.rdoCourseUpdatesAuto = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoCourseUpdatesStartup = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoCourseUpdatesNever = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlDashboardOptions = New System.Windows.Forms.Panel()
        Me.chkShowReminders = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowExecutiveOverview = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowAnalytics = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.numThruToday = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkShowBuildingHoursExceptions = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowReconfirmDates = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowWaitList = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowWebReservations = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowWebRequests = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDisplayAtStartup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.gbNotifications.SuspendLayout()
        Me.pnlActivateIndicator.SuspendLayout()
        Me.gbActivateIndicator.SuspendLayout()
        Me.gbBuildingHoursExceptions.SuspendLayout()
        Me.gbReconfirmDates.SuspendLayout()
        Me.gbWaitList.SuspendLayout()
        Me.gbWebRequests.SuspendLayout()
        Me.gbWebReservations.SuspendLayout()
        Me.gbReminders.SuspendLayout()
        Me.gbCourseUpdates.SuspendLayout()
        Me.pnlDashboardOptions.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(343, 10)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(424, 10)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'gbNotifications
        '
        Me.gbNotifications.Controls.Add(Me.rdoNotificationsAuto)
        Me.gbNotifications.Controls.Add(Me.rdoNotificationsStartup)
        Me.gbNotifications.Controls.Add(Me.rdoNotificationsNever)
        Me.gbNotifications.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbNotifications.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbNotifications.Location = New System.Drawing.Point(3, 16)
        Me.gbNotifications.Name = "gbNotifications"
        Me.gbNotifications.Size = New System.Drawing.Size(490, 48)
        Me.gbNotifications.TabIndex = 0
        Me.gbNotifications.TabStop = False
        Me.gbNotifications.Text = "Notifications"
        '
        'rdoNotificationsAuto
        '
        Me.rdoNotificationsAuto.AutoSize = True
        Me.rdoNotificationsAuto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoNotificationsAuto.Location = New System.Drawing.Point(8, 19)
        Me.rdoNotificationsAuto.Name = "rdoNotificationsAuto"
        Me.rdoNotificationsAuto.Size = New System.Drawing.Size(87, 17)
        Me.rdoNotificationsAuto.TabIndex = 0
        Me.rdoNotificationsAuto.TabStop = True
        Me.rdoNotificationsAuto.Text = "Automatically"
        Me.rdoNotificationsAuto.UseVisualStyleBackColor = True
        '
        'rdoNotificationsStartup
        '
        Me.rdoNotificationsStartup.AutoSize = True
        Me.rdoNotificationsStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoNotificationsStartup.Location = New System.Drawing.Point(101, 19)
        Me.rdoNotificationsStartup.Name = "rdoNotificationsStartup"
        Me.rdoNotificationsStartup.Size = New System.Drawing.Size(96, 17)
        Me.rdoNotificationsStartup.TabIndex = 1
        Me.rdoNotificationsStartup.TabStop = True
        Me.rdoNotificationsStartup.Text = "At Startup Only"
        Me.rdoNotificationsStartup.UseVisualStyleBackColor = True
        '
        'rdoNotificationsNever
        '
        Me.rdoNotificationsNever.AutoSize = True
        Me.rdoNotificationsNever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoNotificationsNever.Location = New System.Drawing.Point(203, 19)
        Me.rdoNotificationsNever.Name = "rdoNotificationsNever"
        Me.rdoNotificationsNever.Size = New System.Drawing.Size(54, 17)
        Me.rdoNotificationsNever.TabIndex = 2
        Me.rdoNotificationsNever.TabStop = True
        Me.rdoNotificationsNever.Text = "Never"
        Me.rdoNotificationsNever.UseVisualStyleBackColor = True
        '
        'pnlActivateIndicator
        '
        Me.pnlActivateIndicator.Controls.Add(Me.gbActivateIndicator)
        Me.pnlActivateIndicator.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlActivateIndicator.Location = New System.Drawing.Point(0, 169)
        Me.pnlActivateIndicator.Name = "pnlActivateIndicator"
        Me.pnlActivateIndicator.Size = New System.Drawing.Size(502, 407)
        Me.pnlActivateIndicator.TabIndex = 1
        '
        'gbActivateIndicator
        '
        Me.gbActivateIndicator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbActivateIndicator.Controls.Add(Me.gbBuildingHoursExceptions)
        Me.gbActivateIndicator.Controls.Add(Me.gbReconfirmDates)
        Me.gbActivateIndicator.Controls.Add(Me.gbWaitList)
        Me.gbActivateIndicator.Controls.Add(Me.gbWebRequests)
        Me.gbActivateIndicator.Controls.Add(Me.gbWebReservations)
        Me.gbActivateIndicator.Controls.Add(Me.gbReminders)
        Me.gbActivateIndicator.Controls.Add(Me.gbCourseUpdates)
        Me.gbActivateIndicator.Controls.Add(Me.gbNotifications)
        Me.gbActivateIndicator.ForeColor = System.Drawing.SystemColors.ControlText
        Me.gbActivateIndicator.Location = New System.Drawing.Point(3, 3)
        Me.gbActivateIndicator.Name = "gbActivateIndicator"
        Me.gbActivateIndicator.Size = New System.Drawing.Size(496, 401)
        Me.gbActivateIndicator.TabIndex = 7
        Me.gbActivateIndicator.TabStop = False
        Me.gbActivateIndicator.Text = "Activate Flashing Indicator For:"
        '
        'gbBuildingHoursExceptions
        '
        Me.gbBuildingHoursExceptions.Controls.Add(Me.rdoBuildingHoursExceptionsStartup)
        Me.gbBuildingHoursExceptions.Controls.Add(Me.rdoBuildingHoursExceptionsNever)
        Me.gbBuildingHoursExceptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbBuildingHoursExceptions.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbBuildingHoursExceptions.Location = New System.Drawing.Point(3, 352)
        Me.gbBuildingHoursExceptions.Name = "gbBuildingHoursExceptions"
        Me.gbBuildingHoursExceptions.Size = New System.Drawing.Size(490, 48)
        Me.gbBuildingHoursExceptions.TabIndex = 6
        Me.gbBuildingHoursExceptions.TabStop = False
        Me.gbBuildingHoursExceptions.Text = "Building Hours Exceptions"
        '
        'rdoBuildingHoursExceptionsStartup
        '
        Me.rdoBuildingHoursExceptionsStartup.AutoSize = True
        Me.rdoBuildingHoursExceptionsStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoBuildingHoursExceptionsStartup.Location = New System.Drawing.Point(8, 19)
        Me.rdoBuildingHoursExceptionsStartup.Name = "rdoBuildingHoursExceptionsStartup"
        Me.rdoBuildingHoursExceptionsStartup.Size = New System.Drawing.Size(96, 17)
        Me.rdoBuildingHoursExceptionsStartup.TabIndex = 0
        Me.rdoBuildingHoursExceptionsStartup.TabStop = True
        Me.rdoBuildingHoursExceptionsStartup.Text = "At Startup Only"
        Me.rdoBuildingHoursExceptionsStartup.UseVisualStyleBackColor = True
        '
        'rdoBuildingHoursExceptionsNever
        '
        Me.rdoBuildingHoursExceptionsNever.AutoSize = True
        Me.rdoBuildingHoursExceptionsNever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoBuildingHoursExceptionsNever.Location = New System.Drawing.Point(110, 19)
        Me.rdoBuildingHoursExceptionsNever.Name = "rdoBuildingHoursExceptionsNever"
        Me.rdoBuildingHoursExceptionsNever.Size = New System.Drawing.Size(54, 17)
        Me.rdoBuildingHoursExceptionsNever.TabIndex = 1
        Me.rdoBuildingHoursExceptionsNever.TabStop = True
        Me.rdoBuildingHoursExceptionsNever.Text = "Never"
        Me.rdoBuildingHoursExceptionsNever.UseVisualStyleBackColor = True
        '
        'gbReconfirmDates
        '
        Me.gbReconfirmDates.Controls.Add(Me.rdoReconfirmDatesStartup)
        Me.gbReconfirmDates.Controls.Add(Me.rdoReconfirmDatesNever)
        Me.gbReconfirmDates.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbReconfirmDates.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbReconfirmDates.Location = New System.Drawing.Point(3, 304)
        Me.gbReconfirmDates.Name = "gbReconfirmDates"
        Me.gbReconfirmDates.Size = New System.Drawing.Size(490, 48)
        Me.gbReconfirmDates.TabIndex = 5
        Me.gbReconfirmDates.TabStop = False
        Me.gbReconfirmDates.Text = "Reconfirm Date Reminders"
        '
        'rdoReconfirmDatesStartup
        '
        Me.rdoReconfirmDatesStartup.AutoSize = True
        Me.rdoReconfirmDatesStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoReconfirmDatesStartup.Location = New System.Drawing.Point(8, 19)
        Me.rdoReconfirmDatesStartup.Name = "rdoReconfirmDatesStartup"
        Me.rdoReconfirmDatesStartup.Size = New System.Drawing.Size(96, 17)
        Me.rdoReconfirmDatesStartup.TabIndex = 0
        Me.rdoReconfirmDatesStartup.TabStop = True
        Me.rdoReconfirmDatesStartup.Text = "At Startup Only"
        Me.rdoReconfirmDatesStartup.UseVisualStyleBackColor = True
        '
        'rdoReconfirmDatesNever
        '
        Me.rdoReconfirmDatesNever.AutoSize = True
        Me.rdoReconfirmDatesNever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoReconfirmDatesNever.Location = New System.Drawing.Point(110, 19)
        Me.rdoReconfirmDatesNever.Name = "rdoReconfirmDatesNever"
        Me.rdoReconfirmDatesNever.Size = New System.Drawing.Size(54, 17)
        Me.rdoReconfirmDatesNever.TabIndex = 1
        Me.rdoReconfirmDatesNever.TabStop = True
        Me.rdoReconfirmDatesNever.Text = "Never"
        Me.rdoReconfirmDatesNever.UseVisualStyleBackColor = True
        '
        'gbWaitList
        '
        Me.gbWaitList.Controls.Add(Me.rdoWaitListStartup)
        Me.gbWaitList.Controls.Add(Me.rdoWaitListNever)
        Me.gbWaitList.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbWaitList.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbWaitList.Location = New System.Drawing.Point(3, 256)
        Me.gbWaitList.Name = "gbWaitList"
        Me.gbWaitList.Size = New System.Drawing.Size(490, 48)
        Me.gbWaitList.TabIndex = 4
        Me.gbWaitList.TabStop = False
        Me.gbWaitList.Text = "Wait List"
        '
        'rdoWaitListStartup
        '
        Me.rdoWaitListStartup.AutoSize = True
        Me.rdoWaitListStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWaitListStartup.Location = New System.Drawing.Point(8, 19)
        Me.rdoWaitListStartup.Name = "rdoWaitListStartup"
        Me.rdoWaitListStartup.Size = New System.Drawing.Size(96, 17)
        Me.rdoWaitListStartup.TabIndex = 0
        Me.rdoWaitListStartup.TabStop = True
        Me.rdoWaitListStartup.Text = "At Startup Only"
        Me.rdoWaitListStartup.UseVisualStyleBackColor = True
        '
        'rdoWaitListNever
        '
        Me.rdoWaitListNever.AutoSize = True
        Me.rdoWaitListNever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWaitListNever.Location = New System.Drawing.Point(110, 19)
        Me.rdoWaitListNever.Name = "rdoWaitListNever"
        Me.rdoWaitListNever.Size = New System.Drawing.Size(54, 17)
        Me.rdoWaitListNever.TabIndex = 1
        Me.rdoWaitListNever.TabStop = True
        Me.rdoWaitListNever.Text = "Never"
        Me.rdoWaitListNever.UseVisualStyleBackColor = True
        '
        'gbWebRequests
        '
        Me.gbWebRequests.Controls.Add(Me.rdoWebRequestsAuto)
        Me.gbWebRequests.Controls.Add(Me.rdoWebRequestsStartup)
        Me.gbWebRequests.Controls.Add(Me.rdoWebRequestsNever)
        Me.gbWebRequests.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbWebRequests.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbWebRequests.Location = New System.Drawing.Point(3, 208)
        Me.gbWebRequests.Name = "gbWebRequests"
        Me.gbWebRequests.Size = New System.Drawing.Size(490, 48)
        Me.gbWebRequests.TabIndex = 3
        Me.gbWebRequests.TabStop = False
        Me.gbWebRequests.Text = "Guest Requests"
        '
        'rdoWebRequestsAuto
        '
        Me.rdoWebRequestsAuto.AutoSize = True
        Me.rdoWebRequestsAuto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWebRequestsAuto.Location = New System.Drawing.Point(8, 19)
        Me.rdoWebRequestsAuto.Name = "rdoWebRequestsAuto"
        Me.rdoWebRequestsAuto.Size = New System.Drawing.Size(87, 17)
        Me.rdoWebRequestsAuto.TabIndex = 0
        Me.rdoWebRequestsAuto.TabStop = True
        Me.rdoWebRequestsAuto.Text = "Automatically"
        Me.rdoWebRequestsAuto.UseVisualStyleBackColor = True
        '
        'rdoWebRequestsStartup
        '
        Me.rdoWebRequestsStartup.AutoSize = True
        Me.rdoWebRequestsStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWebRequestsStartup.Location = New System.Drawing.Point(101, 19)
        Me.rdoWebRequestsStartup.Name = "rdoWebRequestsStartup"
        Me.rdoWebRequestsStartup.Size = New System.Drawing.Size(96, 17)
        Me.rdoWebRequestsStartup.TabIndex = 1
        Me.rdoWebRequestsStartup.TabStop = True
        Me.rdoWebRequestsStartup.Text = "At Startup Only"
        Me.rdoWebRequestsStartup.UseVisualStyleBackColor = True
        '
        'rdoWebRequestsNever
        '
        Me.rdoWebRequestsNever.AutoSize = True
        Me.rdoWebRequestsNever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWebRequestsNever.Location = New System.Drawing.Point(203, 19)
        Me.rdoWebRequestsNever.Name = "rdoWebRequestsNever"
        Me.rdoWebRequestsNever.Size = New System.Drawing.Size(54, 17)
        Me.rdoWebRequestsNever.TabIndex = 2
        Me.rdoWebRequestsNever.TabStop = True
        Me.rdoWebRequestsNever.Text = "Never"
        Me.rdoWebRequestsNever.UseVisualStyleBackColor = True
        '
        'gbWebReservations
        '
        Me.gbWebReservations.Controls.Add(Me.rdoWebReservationsAuto)
        Me.gbWebReservations.Controls.Add(Me.rdoWebReservationsStartup)
        Me.gbWebReservations.Controls.Add(Me.rdoWebReservationsNever)
        Me.gbWebReservations.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbWebReservations.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbWebReservations.Location = New System.Drawing.Point(3, 160)
        Me.gbWebReservations.Name = "gbWebReservations"
        Me.gbWebReservations.Size = New System.Drawing.Size(490, 48)
        Me.gbWebReservations.TabIndex = 2
        Me.gbWebReservations.TabStop = False
        Me.gbWebReservations.Text = "Everyday User Reservations"
        '
        'rdoWebReservationsAuto
        '
        Me.rdoWebReservationsAuto.AutoSize = True
        Me.rdoWebReservationsAuto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWebReservationsAuto.Location = New System.Drawing.Point(8, 19)
        Me.rdoWebReservationsAuto.Name = "rdoWebReservationsAuto"
        Me.rdoWebReservationsAuto.Size = New System.Drawing.Size(87, 17)
        Me.rdoWebReservationsAuto.TabIndex = 0
        Me.rdoWebReservationsAuto.TabStop = True
        Me.rdoWebReservationsAuto.Text = "Automatically"
        Me.rdoWebReservationsAuto.UseVisualStyleBackColor = True
        '
        'rdoWebReservationsStartup
        '
        Me.rdoWebReservationsStartup.AutoSize = True
        Me.rdoWebReservationsStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWebReservationsStartup.Location = New System.Drawing.Point(101, 19)
        Me.rdoWebReservationsStartup.Name = "rdoWebReservationsStartup"
        Me.rdoWebReservationsStartup.Size = New System.Drawing.Size(96, 17)
        Me.rdoWebReservationsStartup.TabIndex = 1
        Me.rdoWebReservationsStartup.TabStop = True
        Me.rdoWebReservationsStartup.Text = "At Startup Only"
        Me.rdoWebReservationsStartup.UseVisualStyleBackColor = True
        '
        'rdoWebReservationsNever
        '
        Me.rdoWebReservationsNever.AutoSize = True
        Me.rdoWebReservationsNever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWebReservationsNever.Location = New System.Drawing.Point(203, 19)
        Me.rdoWebReservationsNever.Name = "rdoWebReservationsNever"
        Me.rdoWebReservationsNever.Size = New System.Drawing.Size(54, 17)
        Me.rdoWebReservationsNever.TabIndex = 2
        Me.rdoWebReservationsNever.TabStop = True
        Me.rdoWebReservationsNever.Text = "Never"
        Me.rdoWebReservationsNever.UseVisualStyleBackColor = True
        '
        'gbReminders
        '
        Me.gbReminders.Controls.Add(Me.rdoRemindersAuto)
        Me.gbReminders.Controls.Add(Me.rdoRemindersStartup)
        Me.gbReminders.Controls.Add(Me.rdoRemindersNever)
        Me.gbReminders.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbReminders.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbReminders.Location = New System.Drawing.Point(3, 112)
        Me.gbReminders.Name = "gbReminders"
        Me.gbReminders.Size = New System.Drawing.Size(490, 48)
        Me.gbReminders.TabIndex = 1
        Me.gbReminders.TabStop = False
        Me.gbReminders.Text = "Reminders"
        '
        'rdoRemindersAuto
        '
        Me.rdoRemindersAuto.AutoSize = True
        Me.rdoRemindersAuto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoRemindersAuto.Location = New System.Drawing.Point(8, 19)
        Me.rdoRemindersAuto.Name = "rdoRemindersAuto"
        Me.rdoRemindersAuto.Size = New System.Drawing.Size(87, 17)
        Me.rdoRemindersAuto.TabIndex = 0
        Me.rdoRemindersAuto.TabStop = True
        Me.rdoRemindersAuto.Text = "Automatically"
        Me.rdoRemindersAuto.UseVisualStyleBackColor = True
        '
        'rdoRemindersStartup
        '
        Me.rdoRemindersStartup.AutoSize = True
        Me.rdoRemindersStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoRemindersStartup.Location = New System.Drawing.Point(101, 19)
        Me.rdoRemindersStartup.Name = "rdoRemindersStartup"
        Me.rdoRemindersStartup.Size = New System.Drawing.Size(96, 17)
        Me.rdoRemindersStartup.TabIndex = 1
        Me.rdoRemindersStartup.TabStop = True
        Me.rdoRemindersStartup.Text = "At Startup Only"
        Me.rdoRemindersStartup.UseVisualStyleBackColor = True
        '
        'rdoRemindersNever
        '
        Me.rdoRemindersNever.AutoSize = True
        Me.rdoRemindersNever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoRemindersNever.Location = New System.Drawing.Point(203, 19)
        Me.rdoRemindersNever.Name = "rdoRemindersNever"
        Me.rdoRemindersNever.Size = New System.Drawing.Size(54, 17)
        Me.rdoRemindersNever.TabIndex = 2
        Me.rdoRemindersNever.TabStop = True
        Me.rdoRemindersNever.Text = "Never"
        Me.rdoRemindersNever.UseVisualStyleBackColor = True
        '
        'gbCourseUpdates
        '
        Me.gbCourseUpdates.Controls.Add(Me.rdoCourseUpdatesAuto)
        Me.gbCourseUpdates.Controls.Add(Me.rdoCourseUpdatesStartup)
        Me.gbCourseUpdates.Controls.Add(Me.rdoCourseUpdatesNever)
        Me.gbCourseUpdates.Dock = System.Windows.Forms.DockStyle.Top
        Me.gbCourseUpdates.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbCourseUpdates.Location = New System.Drawing.Point(3, 64)
        Me.gbCourseUpdates.Name = "gbCourseUpdates"
        Me.gbCourseUpdates.Size = New System.Drawing.Size(490, 48)
        Me.gbCourseUpdates.TabIndex = 7
        Me.gbCourseUpdates.TabStop = False
        Me.gbCourseUpdates.Text = "Course Updates"
        '
        'rdoCourseUpdatesAuto
        '
        Me.rdoCourseUpdatesAuto.AutoSize = True
        Me.rdoCourseUpdatesAuto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoCourseUpdatesAuto.Location = New System.Drawing.Point(8, 19)
        Me.rdoCourseUpdatesAuto.Name = "rdoCourseUpdatesAuto"
        Me.rdoCourseUpdatesAuto.Size = New System.Drawing.Size(87, 17)
        Me.rdoCourseUpdatesAuto.TabIndex = 0
        Me.rdoCourseUpdatesAuto.TabStop = True
        Me.rdoCourseUpdatesAuto.Text = "Automatically"
        Me.rdoCourseUpdatesAuto.UseVisualStyleBackColor = True
        '
        'rdoCourseUpdatesStartup
        '
        Me.rdoCourseUpdatesStartup.AutoSize = True
        Me.rdoCourseUpdatesStartup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoCourseUpdatesStartup.Location = New System.Drawing.Point(101, 19)
        Me.rdoCourseUpdatesStartup.Name = "rdoCourseUpdatesStartup"
        Me.rdoCourseUpdatesStartup.Size = New System.Drawing.Size(96, 17)
        Me.rdoCourseUpdatesStartup.TabIndex = 1
        Me.rdoCourseUpdatesStartup.TabStop = True
        Me.rdoCourseUpdatesStartup.Text = "At Startup Only"
        Me.rdoCourseUpdatesStartup.UseVisualStyleBackColor = True
        '
        'rdoCourseUpdatesNever
        '
        Me.rdoCourseUpdatesNever.AutoSize = True
        Me.rdoCourseUpdatesNever.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoCourseUpdatesNever.Location = New System.Drawing.Point(203, 19)
        Me.rdoCourseUpdatesNever.Name = "rdoCourseUpdatesNever"
        Me.rdoCourseUpdatesNever.Size = New System.Drawing.Size(54, 17)
        Me.rdoCourseUpdatesNever.TabIndex = 2
        Me.rdoCourseUpdatesNever.TabStop = True
        Me.rdoCourseUpdatesNever.Text = "Never"
        Me.rdoCourseUpdatesNever.UseVisualStyleBackColor = True
        '
        'pnlDashboardOptions
        '
        Me.pnlDashboardOptions.Controls.Add(Me.chkShowReminders)
        Me.pnlDashboardOptions.Controls.Add(Me.chkShowExecutiveOverview)
        Me.pnlDashboardOptions.Controls.Add(Me.chkShowAnalytics)
        Me.pnlDashboardOptions.Controls.Add(Me.Label1)
        Me.pnlDashboardOptions.Controls.Add(Me.numThruToday)
        Me.pnlDashboardOptions.Controls.Add(Me.chkShowBuildingHoursExceptions)
        Me.pnlDashboardOptions.Controls.Add(Me.chkShowReconfirmDates)
        Me.pnlDashboardOptions.Controls.Add(Me.chkShowWaitList)
        Me.pnlDashboardOptions.Controls.Add(Me.chkShowWebReservations)
        Me.pnlDashboardOptions.Controls.Add(Me.chkShowWebRequests)
        Me.pnlDashboardOptions.Controls.Add(Me.chkDisplayAtStartup)
        Me.pnlDashboardOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDashboardOptions.Location = New System.Drawing.Point(0, 0)
        Me.pnlDashboardOptions.Name = "pnlDashboardOptions"
        Me.pnlDashboardOptions.Size = New System.Drawing.Size(502, 169)
        Me.pnlDashboardOptions.TabIndex = 0
        '
        'chkShowReminders
        '
        Me.chkShowReminders.AutoEllipsis = True
        Me.chkShowReminders.Location = New System.Drawing.Point(14, 30)
        Me.chkShowReminders.Name = "chkShowReminders"
        Me.chkShowReminders.Size = New System.Drawing.Size(234, 24)
        Me.chkShowReminders.TabIndex = 1
        Me.chkShowReminders.Text = "Show Reminders"
        Me.chkShowReminders.UseVisualStyleBackColor = True
        '
        'chkShowExecutiveOverview
        '
        Me.chkShowExecutiveOverview.AutoEllipsis = True
        Me.chkShowExecutiveOverview.Location = New System.Drawing.Point(254, 108)
        Me.chkShowExecutiveOverview.Name = "chkShowExecutiveOverview"
        Me.chkShowExecutiveOverview.Size = New System.Drawing.Size(240, 24)
        Me.chkShowExecutiveOverview.TabIndex = 8
        Me.chkShowExecutiveOverview.Text = "Show At A Glance"
        Me.chkShowExecutiveOverview.UseVisualStyleBackColor = True
        '
        'chkShowAnalytics
        '
        Me.chkShowAnalytics.AutoEllipsis = True
        Me.chkShowAnalytics.Location = New System.Drawing.Point(14, 108)
        Me.chkShowAnalytics.Name = "chkShowAnalytics"
        Me.chkShowAnalytics.Size = New System.Drawing.Size(234, 24)
        Me.chkShowAnalytics.TabIndex = 4
        Me.chkShowAnalytics.Text = "Show Analytics"
        Me.chkShowAnalytics.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(11, 140)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(226, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = """Thru Today"" includes xx Days Prior to Today:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numThruToday
        '
        Me.numThruToday.DecimalPlaces = 0
        Me.numThruToday.DefaultValue = 0.0R
        Me.numThruToday.Location = New System.Drawing.Point(254, 137)
        Me.numThruToday.MaximumValue = 365.0R
        Me.numThruToday.MinimumValue = 0.0R
        Me.numThruToday.Name = "numThruToday"
        Me.numThruToday.Nullable = False
        Me.numThruToday.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.WholeNumber
        Me.numThruToday.Size = New System.Drawing.Size(67, 20)
        Me.numThruToday.TabIndex = 9
        Me.numThruToday.Text = "0"
        Me.numThruToday.Value = 0.0R
        '
        'chkShowBuildingHoursExceptions
        '
        Me.chkShowBuildingHoursExceptions.AutoEllipsis = True
        Me.chkShowBuildingHoursExceptions.Location = New System.Drawing.Point(254, 82)
        Me.chkShowBuildingHoursExceptions.Name = "chkShowBuildingHoursExceptions"
        Me.chkShowBuildingHoursExceptions.Size = New System.Drawing.Size(240, 24)
        Me.chkShowBuildingHoursExceptions.TabIndex = 7
        Me.chkShowBuildingHoursExceptions.Text = "Show Building Hours Exceptions"
        Me.chkShowBuildingHoursExceptions.UseVisualStyleBackColor = True
        '
        'chkShowReconfirmDates
        '
        Me.chkShowReconfirmDates.AutoEllipsis = True
        Me.chkShowReconfirmDates.Location = New System.Drawing.Point(254, 56)
        Me.chkShowReconfirmDates.Name = "chkShowReconfirmDates"
        Me.chkShowReconfirmDates.Size = New System.Drawing.Size(240, 24)
        Me.chkShowReconfirmDates.TabIndex = 6
        Me.chkShowReconfirmDates.Text = "Show Reconfirm Dates"
        Me.chkShowReconfirmDates.UseVisualStyleBackColor = True
        '
        'chkShowWaitList
        '
        Me.chkShowWaitList.AutoEllipsis = True
        Me.chkShowWaitList.Location = New System.Drawing.Point(254, 30)
        Me.chkShowWaitList.Name = "chkShowWaitList"
        Me.chkShowWaitList.Size = New System.Drawing.Size(240, 24)
        Me.chkShowWaitList.TabIndex = 5
        Me.chkShowWaitList.Text = "Show Wait List"
        Me.chkShowWaitList.UseVisualStyleBackColor = True
        '
        'chkShowWebReservations
        '
        Me.chkShowWebReservations.AutoEllipsis = True
        Me.chkShowWebReservations.Location = New System.Drawing.Point(14, 56)
        Me.chkShowWebReservations.Name = "chkShowWebReservations"
        Me.chkShowWebReservations.Size = New System.Drawing.Size(234, 24)
        Me.chkShowWebReservations.TabIndex = 2
        Me.chkShowWebReservations.Text = "Show Everyday User Reservations"
        Me.chkShowWebReservations.UseVisualStyleBackColor = True
        '
        'chkShowWebRequests
        '
        Me.chkShowWebRequests.AutoEllipsis = True
        Me.chkShowWebRequests.Location = New System.Drawing.Point(14, 82)
        Me.chkShowWebRequests.Name = "chkShowWebRequests"
        Me.chkShowWebRequests.Size = New System.Drawing.Size(234, 24)
        Me.chkShowWebRequests.TabIndex = 3
        Me.chkShowWebRequests.Text = "Show Guest Requests"
        Me.chkShowWebRequests.UseVisualStyleBackColor = True
        '
        'chkDisplayAtStartup
        '
        Me.chkDisplayAtStartup.AutoEllipsis = True
        Me.chkDisplayAtStartup.Location = New System.Drawing.Point(14, 4)
        Me.chkDisplayAtStartup.Name = "chkDisplayAtStartup"
        Me.chkDisplayAtStartup.Size = New System.Drawing.Size(234, 24)
        Me.chkDisplayAtStartup.TabIndex = 0
        Me.chkDisplayAtStartup.Text = "Open Dashboard At Startup If Items Exist"
        Me.chkDisplayAtStartup.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnOK)
        Me.Panel1.Controls.Add(Me.btnCancel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 576)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(502, 36)
        Me.Panel1.TabIndex = 2
        '
        'frmDashboardOptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(502, 612)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlActivateIndicator)
        Me.Controls.Add(Me.pnlDashboardOptions)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(508, 640)
        Me.Name = "frmDashboardOptions"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Dashboard Options"
        Me.gbNotifications.ResumeLayout(False)
        Me.gbNotifications.PerformLayout()
        Me.pnlActivateIndicator.ResumeLayout(False)
        Me.gbActivateIndicator.ResumeLayout(False)
        Me.gbBuildingHoursExceptions.ResumeLayout(False)
        Me.gbBuildingHoursExceptions.PerformLayout()
        Me.gbReconfirmDates.ResumeLayout(False)
        Me.gbReconfirmDates.PerformLayout()
        Me.gbWaitList.ResumeLayout(False)
        Me.gbWaitList.PerformLayout()
        Me.gbWebRequests.ResumeLayout(False)
        Me.gbWebRequests.PerformLayout()
        Me.gbWebReservations.ResumeLayout(False)
        Me.gbWebReservations.PerformLayout()
        Me.gbReminders.ResumeLayout(False)
        Me.gbReminders.PerformLayout()
        Me.gbCourseUpdates.ResumeLayout(False)
        Me.gbCourseUpdates.PerformLayout()
        Me.pnlDashboardOptions.ResumeLayout(False)
        Me.pnlDashboardOptions.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents gbNotifications As System.Windows.Forms.GroupBox
    Friend WithEvents rdoNotificationsNever As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlActivateIndicator As System.Windows.Forms.Panel
    Friend WithEvents pnlDashboardOptions As System.Windows.Forms.Panel
    Friend WithEvents chkDisplayAtStartup As TELLERA.Common.Controls.CheckBox
    Friend WithEvents rdoNotificationsStartup As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoNotificationsAuto As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbReminders As System.Windows.Forms.GroupBox
    Friend WithEvents rdoRemindersAuto As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoRemindersStartup As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoRemindersNever As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbActivateIndicator As System.Windows.Forms.GroupBox
    Friend WithEvents gbWebRequests As System.Windows.Forms.GroupBox
    Friend WithEvents rdoWebRequestsAuto As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoWebRequestsStartup As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoWebRequestsNever As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbReconfirmDates As System.Windows.Forms.GroupBox
    Friend WithEvents rdoReconfirmDatesStartup As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoReconfirmDatesNever As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbBuildingHoursExceptions As System.Windows.Forms.GroupBox
    Friend WithEvents rdoBuildingHoursExceptionsStartup As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoBuildingHoursExceptionsNever As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkShowWebRequests As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowWaitList As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowWebReservations As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowBuildingHoursExceptions As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowReconfirmDates As TELLERA.Common.Controls.CheckBox
    Friend WithEvents gbWaitList As System.Windows.Forms.GroupBox
    Friend WithEvents rdoWaitListStartup As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoWaitListNever As TELLERA.Common.Controls.RadioButton
    Friend WithEvents gbWebReservations As System.Windows.Forms.GroupBox
    Friend WithEvents rdoWebReservationsAuto As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoWebReservationsStartup As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoWebReservationsNever As TELLERA.Common.Controls.RadioButton
    Friend WithEvents Panel1 As Windows.Forms.Panel
    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents numThruToday As Common.Controls.NumericTextBox
    Friend WithEvents chkShowExecutiveOverview As Common.Controls.CheckBox
    Friend WithEvents chkShowAnalytics As Common.Controls.CheckBox
    Friend WithEvents chkShowReminders As Common.Controls.CheckBox
    Friend WithEvents gbCourseUpdates As Windows.Forms.GroupBox
    Friend WithEvents rdoCourseUpdatesAuto As Common.Controls.RadioButton
    Friend WithEvents rdoCourseUpdatesStartup As Common.Controls.RadioButton
    Friend WithEvents rdoCourseUpdatesNever As Common.Controls.RadioButton
End Class
