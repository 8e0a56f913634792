Partial Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDashboard))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.splDashboard = New System.Windows.Forms.SplitContainer
        Me.pnlDashboardFunctionsBase = New System.Windows.Forms.Panel
        Me.pnlDomainTerms = New System.Windows.Forms.Panel
        Me.dgvDomainTerms = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlNotificationRules = New System.Windows.Forms.Panel
        Me.dgvNotificationRule = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.chkShowNewOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlQueryList = New System.Windows.Forms.Panel
        Me.dgvQueries = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlQueryMenu = New System.Windows.Forms.Panel
        Me.mnuQueryOptions = New TELLERA.Common.Controls.MenuItem
        Me.Button1 = New TELLERA.Common.Controls.Button
        Me.Button2 = New TELLERA.Common.Controls.Button
        Me.mnuSelectQueries = New TELLERA.Common.Controls.MenuItem
        Me.pnlBuildingStatuses = New System.Windows.Forms.Panel
        Me.splBuildingStatuses = New System.Windows.Forms.SplitContainer
        Me.dgvStatuses = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvBuildings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlRemindersResponsibleUsers = New System.Windows.Forms.Panel
        Me.dgvUsers = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnNotifications = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdates = New TELLERA.Common.Controls.Button
        Me.btnReminders = New TELLERA.Common.Controls.Button
        Me.btnWebReservations = New TELLERA.Common.Controls.Button
        Me.btnWebRequests = New TELLERA.Common.Controls.Button
        Me.btnWaitList = New TELLERA.Common.Controls.Button
        Me.btnReconfirmDates = New TELLERA.Common.Controls.Button
        Me.btnBuildingHoursExceptions = New TELLERA.Common.Controls.Button
        Me.btnAnalytics = New TELLERA.Common.Controls.Button
        Me.btnExecutiveOverview = New TELLERA.Common.Controls.Button
        Me.pnlDashboardItemsBase = New System.Windows.Forms.Panel
        Me.pnlWebReservations = New System.Windows.Forms.Panel
        Me.dgvWebReservations = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pnlWebReservationsDates = New System.Windows.Forms.Panel
        Me.Label30 = New TELLERA.Common.Controls.Label
        Me.calWebReservationsDateStart = New TELLERA.Common.Controls.CalendarDropDown
        Me.calWebReservationsDateEnd = New TELLERA.Common.Controls.CalendarDropDown
        Me.Label31 = New TELLERA.Common.Controls.Label
        Me.cboWebReservationsView = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label32 = New TELLERA.Common.Controls.Label
        Me.pnlWaitList = New System.Windows.Forms.Panel
        Me.dgvWaitList = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.pnlWaitListDates = New System.Windows.Forms.Panel
        Me.Label13 = New TELLERA.Common.Controls.Label
        Me.calWaitListDateStart = New TELLERA.Common.Controls.CalendarDropDown
        Me.calWaitListDateEnd = New TELLERA.Common.Controls.CalendarDropDown
        Me.Label14 = New TELLERA.Common.Controls.Label
        Me.cboWaitListView = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label15 = New TELLERA.Common.Controls.Label
        Me.pnlNotifications = New System.Windows.Forms.Panel
        Me.splNotifications = New System.Windows.Forms.SplitContainer
        Me.dgvNotifications = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlNotification = New System.Windows.Forms.Panel
        Me.tabNotification = New System.Windows.Forms.TabControl
        Me.tabItems = New System.Windows.Forms.TabPage
        Me.dgvItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabNew = New System.Windows.Forms.TabPage
        Me.dgvNew = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabHistory = New System.Windows.Forms.TabPage
        Me.dgvHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlNotificationChangesControls = New System.Windows.Forms.Panel
        Me.btnPrintChanges = New TELLERA.Common.Controls.Button
        Me.tabDeleted = New System.Windows.Forms.TabPage
        Me.dgvDeleted = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabNotified = New System.Windows.Forms.TabPage
        Me.dgvNotified = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblSplitter = New TELLERA.Common.Controls.Label
        Me.pnlCourseUpdates = New System.Windows.Forms.Panel
        Me.splCourses = New System.Windows.Forms.SplitContainer
        Me.tabPostPublishCourses = New System.Windows.Forms.TabControl
        Me.tabCourses = New System.Windows.Forms.TabPage
        Me.dgvCourses = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabCrosslistValidation = New System.Windows.Forms.TabPage
        Me.dgvCrosslistValidation = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabCourseDatesInfo = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgvCourseDatesHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabPreferences = New System.Windows.Forms.TabPage
        Me.dgvPreferences = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlReminders = New System.Windows.Forms.Panel
        Me.dgvReminders = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlRemindersControls = New System.Windows.Forms.Panel
        Me.btnReassignReminders = New TELLERA.Common.Controls.Button
        Me.btnPrintReminders = New TELLERA.Common.Controls.Button
        Me.btnDeleteReminder = New TELLERA.Common.Controls.Button
        Me.btnEditReminder = New TELLERA.Common.Controls.Button
        Me.btnNewReminder = New TELLERA.Common.Controls.Button
        Me.btnCompleted = New TELLERA.Common.Controls.Button
        Me.btnGoToReminder = New TELLERA.Common.Controls.Button
        Me.pnlReminderFilter = New System.Windows.Forms.Panel
        Me.btnRefreshReminders = New TELLERA.Common.Controls.Button
        Me.chkExcludeCompleted = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkHideCanceled = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.cboAttachedTo = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.cboReminderType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboView = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.Label8 = New TELLERA.Common.Controls.Label
        Me.lblDateCompletedTo = New TELLERA.Common.Controls.Label
        Me.calDateCompletedEnd = New TELLERA.Common.Controls.CalendarDropDown
        Me.calDateCompletedStart = New TELLERA.Common.Controls.CalendarDropDown
        Me.lblDateCompleted = New TELLERA.Common.Controls.Label
        Me.lblDateDueTo = New TELLERA.Common.Controls.Label
        Me.calDateDueEnd = New TELLERA.Common.Controls.CalendarDropDown
        Me.calDateDueStart = New TELLERA.Common.Controls.CalendarDropDown
        Me.lblDateDue = New TELLERA.Common.Controls.Label
        Me.pnlExecutiveOverview = New System.Windows.Forms.Panel
        Me.btnNextDay = New TELLERA.Common.Controls.Button
        Me.btnPreviousDay = New TELLERA.Common.Controls.Button
        Me.btnToday = New TELLERA.Common.Controls.Button
        Me.pnlExecutiveOverviewDetails = New System.Windows.Forms.Panel
        Me.pnlOverviewBookingsLabel = New System.Windows.Forms.Panel
        Me.Label34 = New TELLERA.Common.Controls.Label
        Me.Label35 = New TELLERA.Common.Controls.Label
        Me.pnlOverviewServiceOrdersLabel = New System.Windows.Forms.Panel
        Me.Label36 = New TELLERA.Common.Controls.Label
        Me.Label37 = New TELLERA.Common.Controls.Label
        Me.cboOverviewType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label29 = New TELLERA.Common.Controls.Label
        Me.lblTotalBookings = New TELLERA.Common.Controls.Label
        Me.lblTotalReservations = New TELLERA.Common.Controls.Label
        Me.Label28 = New TELLERA.Common.Controls.Label
        Me.Label26 = New TELLERA.Common.Controls.Label
        Me.calOverviewDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.Label25 = New TELLERA.Common.Controls.Label
        Me.pnlQueries = New System.Windows.Forms.Panel
        Me.pnlResults = New System.Windows.Forms.Panel
        Me.btnChart = New TELLERA.Common.Controls.Button
        Me.lblNumberOfRecords = New TELLERA.Common.Controls.Label
        Me.txtReportComment = New System.Windows.Forms.TextBox
        Me.Label22 = New TELLERA.Common.Controls.Label
        Me.dgvResults = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnExport = New TELLERA.Common.Controls.Button
        Me.btnRefresh = New TELLERA.Common.Controls.Button
        Me.Label23 = New TELLERA.Common.Controls.Label
        Me.Label24 = New TELLERA.Common.Controls.Label
        Me.btnPrint = New TELLERA.Common.Controls.Button
        Me.pnlDates = New System.Windows.Forms.Panel
        Me.pnlAcademic = New System.Windows.Forms.Panel
        Me.cboTerm = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label16 = New TELLERA.Common.Controls.Label
        Me.cboDomain = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDomain = New TELLERA.Common.Controls.Label
        Me.pnlDatesSpecific = New System.Windows.Forms.Panel
        Me.Label17 = New TELLERA.Common.Controls.Label
        Me.Label18 = New TELLERA.Common.Controls.Label
        Me.calDateEnd = New TELLERA.Common.Controls.CalendarDropDown
        Me.chkUseSpecificTimes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calDateStart = New TELLERA.Common.Controls.CalendarDropDown
        Me.pnlTimes = New System.Windows.Forms.Panel
        Me.Label19 = New TELLERA.Common.Controls.Label
        Me.Label20 = New TELLERA.Common.Controls.Label
        Me.timEndingTime = New TELLERA.Common.Controls.TimeDropDown
        Me.timStartingTime = New TELLERA.Common.Controls.TimeDropDown
        Me.pnlDatesSpecial = New System.Windows.Forms.Panel
        Me.Label21 = New TELLERA.Common.Controls.Label
        Me.cboDates = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDateTime = New TELLERA.Common.Controls.Label
        Me.Label27 = New TELLERA.Common.Controls.Label
        Me.pnlReconfirmDates = New System.Windows.Forms.Panel
        Me.dgvReconfirmDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlReconfirmDatesFilter = New System.Windows.Forms.Panel
        Me.pnlReconfirmDatesDates = New System.Windows.Forms.Panel
        Me.Label9 = New TELLERA.Common.Controls.Label
        Me.calReconfirmDatesDateStart = New TELLERA.Common.Controls.CalendarDropDown
        Me.calReconfirmDatesDateEnd = New TELLERA.Common.Controls.CalendarDropDown
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.cboReconfirmDatesView = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.pnlBuildingHoursExceptions = New System.Windows.Forms.Panel
        Me.dgvBuildingHoursExceptions = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pnlBuildingHoursExceptionsDates = New System.Windows.Forms.Panel
        Me.Label10 = New TELLERA.Common.Controls.Label
        Me.calBuildingHoursExceptionsDateStart = New TELLERA.Common.Controls.CalendarDropDown
        Me.calBuildingHoursExceptionsDateEnd = New TELLERA.Common.Controls.CalendarDropDown
        Me.Label11 = New TELLERA.Common.Controls.Label
        Me.cboBuildingHoursExceptionsView = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label12 = New TELLERA.Common.Controls.Label
        Me.pnlWebRequests = New System.Windows.Forms.Panel
        Me.dgvWebRequests = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlWebRequestFilter = New System.Windows.Forms.Panel
        Me.cboRoom = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoom = New TELLERA.Common.Controls.Label
        Me.pnlDashboardControls = New System.Windows.Forms.Panel
        Me.pnlCourseUpdatesControls = New System.Windows.Forms.Panel
        Me.btnCourseUpdatesSwap = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesEdit = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesChangeParent = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesUnshare = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesUnselectAll = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesSelectAll = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesShare = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesAssign = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesPrint = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesProcess = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesRefresh = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesOpen = New TELLERA.Common.Controls.Button
        Me.btnCourseUpdatesConflicts = New TELLERA.Common.Controls.Button
        Me.pnlNotificationControls = New System.Windows.Forms.Panel
        Me.gbShow = New System.Windows.Forms.GroupBox
        Me.chkUnreviewed = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkOld = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkReviewed = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnRefreshNotifications = New TELLERA.Common.Controls.Button
        Me.btnDeleteNotification = New TELLERA.Common.Controls.Button
        Me.btnReviewed = New TELLERA.Common.Controls.Button
        Me.btnGoTo = New TELLERA.Common.Controls.Button
        Me.pnlWaitListControls = New System.Windows.Forms.Panel
        Me.btnRefreshWaitList = New TELLERA.Common.Controls.Button
        Me.btnGoToWaitList = New TELLERA.Common.Controls.Button
        Me.pnlReconfirmDatesControls = New System.Windows.Forms.Panel
        Me.btnRefreshReconfirmDates = New TELLERA.Common.Controls.Button
        Me.btnGoToReconfirmDate = New TELLERA.Common.Controls.Button
        Me.pnlBuildingHoursExceptionsControls = New System.Windows.Forms.Panel
        Me.btnRefreshBuildingHoursExceptions = New TELLERA.Common.Controls.Button
        Me.btnGoToBuildingHoursExceptions = New TELLERA.Common.Controls.Button
        Me.pnlWebRequestsControls = New System.Windows.Forms.Panel
        Me.btnWebRequestRefresh = New TELLERA.Common.Controls.Button
        Me.btnWebRequestDelete = New TELLERA.Common.Controls.Button
        Me.btnWebRequestPrint = New TELLERA.Common.Controls.Button
        Me.btnWebRequestEdit = New TELLERA.Common.Controls.Button
        Me.pnlWebReservationsControls = New System.Windows.Forms.Panel
        Me.btnRefreshWebReservations = New TELLERA.Common.Controls.Button
        Me.btnGoToWebReservations = New TELLERA.Common.Controls.Button
        Me.pnlDashboardBase = New System.Windows.Forms.Panel
        Me.tmrSetSplitters = New System.Windows.Forms.Timer(Me.components)
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.tmrLoad = New System.Windows.Forms.Timer(Me.components)
        Me.tmrDoubleClick = New System.Windows.Forms.Timer(Me.components)
        Me.ctxOptions = New System.Windows.Forms.ContextMenu
        Me.mnuOptionsDateTime = New System.Windows.Forms.MenuItem
        Me.mnuBookingStarts = New System.Windows.Forms.MenuItem
        Me.mnuBookingStartsOrEnds = New System.Windows.Forms.MenuItem
        Me.mnuFilterBySpecificRoom = New System.Windows.Forms.MenuItem
        Me.mnuIncludeComboRoomComponents = New System.Windows.Forms.MenuItem
        Me.mnuNumber = New System.Windows.Forms.MenuItem
        Me.mnu100 = New System.Windows.Forms.MenuItem
        Me.mnu250 = New System.Windows.Forms.MenuItem
        Me.mnu500 = New System.Windows.Forms.MenuItem
        Me.mnu1000 = New System.Windows.Forms.MenuItem
        Me.mnuUnlimited = New System.Windows.Forms.MenuItem
        Me.ctxExport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.XMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        CType(Me.splDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splDashboard.Panel1.SuspendLayout()
        Me.splDashboard.Panel2.SuspendLayout()
        Me.splDashboard.SuspendLayout()
        Me.pnlDashboardFunctionsBase.SuspendLayout()
        Me.pnlDomainTerms.SuspendLayout()
        CType(Me.dgvDomainTerms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNotificationRules.SuspendLayout()
        CType(Me.dgvNotificationRule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlQueryList.SuspendLayout()
        CType(Me.dgvQueries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlQueryMenu.SuspendLayout()
        Me.mnuQueryOptions.SuspendLayout()
        Me.pnlBuildingStatuses.SuspendLayout()
        CType(Me.splBuildingStatuses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splBuildingStatuses.Panel1.SuspendLayout()
        Me.splBuildingStatuses.Panel2.SuspendLayout()
        Me.splBuildingStatuses.SuspendLayout()
        CType(Me.dgvStatuses, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvBuildings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRemindersResponsibleUsers.SuspendLayout()
        CType(Me.dgvUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDashboardItemsBase.SuspendLayout()
        Me.pnlWebReservations.SuspendLayout()
        CType(Me.dgvWebReservations, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pnlWebReservationsDates.SuspendLayout()
        Me.pnlWaitList.SuspendLayout()
        CType(Me.dgvWaitList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.pnlWaitListDates.SuspendLayout()
        Me.pnlNotifications.SuspendLayout()
        CType(Me.splNotifications, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splNotifications.Panel1.SuspendLayout()
        Me.splNotifications.Panel2.SuspendLayout()
        Me.splNotifications.SuspendLayout()
        CType(Me.dgvNotifications, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNotification.SuspendLayout()
        Me.tabNotification.SuspendLayout()
        Me.tabItems.SuspendLayout()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNew.SuspendLayout()
        CType(Me.dgvNew, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabHistory.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNotificationChangesControls.SuspendLayout()
        Me.tabDeleted.SuspendLayout()
        CType(Me.dgvDeleted, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabNotified.SuspendLayout()
        CType(Me.dgvNotified, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCourseUpdates.SuspendLayout()
        CType(Me.splCourses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splCourses.Panel1.SuspendLayout()
        Me.splCourses.Panel2.SuspendLayout()
        Me.splCourses.SuspendLayout()
        Me.tabPostPublishCourses.SuspendLayout()
        Me.tabCourses.SuspendLayout()
        CType(Me.dgvCourses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCrosslistValidation.SuspendLayout()
        CType(Me.dgvCrosslistValidation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabCourseDatesInfo.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgvCourseDatesHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPreferences.SuspendLayout()
        CType(Me.dgvPreferences, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlReminders.SuspendLayout()
        CType(Me.dgvReminders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRemindersControls.SuspendLayout()
        Me.pnlReminderFilter.SuspendLayout()
        Me.pnlExecutiveOverview.SuspendLayout()
        Me.pnlExecutiveOverviewDetails.SuspendLayout()
        Me.pnlOverviewBookingsLabel.SuspendLayout()
        Me.pnlOverviewServiceOrdersLabel.SuspendLayout()
        Me.pnlQueries.SuspendLayout()
        Me.pnlResults.SuspendLayout()
        CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDates.SuspendLayout()
        Me.pnlAcademic.SuspendLayout()
        Me.pnlDatesSpecific.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
        Me.pnlDatesSpecial.SuspendLayout()
        Me.pnlReconfirmDates.SuspendLayout()
        CType(Me.dgvReconfirmDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlReconfirmDatesFilter.SuspendLayout()
        Me.pnlReconfirmDatesDates.SuspendLayout()
        Me.pnlBuildingHoursExceptions.SuspendLayout()
        CType(Me.dgvBuildingHoursExceptions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlBuildingHoursExceptionsDates.SuspendLayout()
        Me.pnlWebRequests.SuspendLayout()
        CType(Me.dgvWebRequests, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWebRequestFilter.SuspendLayout()
        Me.pnlDashboardControls.SuspendLayout()
        Me.pnlCourseUpdatesControls.SuspendLayout()
        Me.pnlNotificationControls.SuspendLayout()
        Me.gbShow.SuspendLayout()
        Me.pnlWaitListControls.SuspendLayout()
        Me.pnlReconfirmDatesControls.SuspendLayout()
        Me.pnlBuildingHoursExceptionsControls.SuspendLayout()
        Me.pnlWebRequestsControls.SuspendLayout()
        Me.pnlWebReservationsControls.SuspendLayout()
        Me.pnlDashboardBase.SuspendLayout()
        Me.ctxExport.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(728, 416)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(93, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(5, 411)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(819, 2)
        Me.Label1.TabIndex = 1
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'splDashboard
        '
        Me.splDashboard.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splDashboard.Location = New System.Drawing.Point(0, 0)
        Me.splDashboard.Name = "splDashboard"
        '
        'splDashboard.Panel1
        '
        Me.splDashboard.Panel1.Controls.Add(Me.pnlDashboardFunctionsBase)
        Me.splDashboard.Panel1.Controls.Add(Me.btnNotifications)
        Me.splDashboard.Panel1.Controls.Add(Me.btnCourseUpdates)
        Me.splDashboard.Panel1.Controls.Add(Me.btnReminders)
        Me.splDashboard.Panel1.Controls.Add(Me.btnWebReservations)
        Me.splDashboard.Panel1.Controls.Add(Me.btnWebRequests)
        Me.splDashboard.Panel1.Controls.Add(Me.btnWaitList)
        Me.splDashboard.Panel1.Controls.Add(Me.btnReconfirmDates)
        Me.splDashboard.Panel1.Controls.Add(Me.btnBuildingHoursExceptions)
        Me.splDashboard.Panel1.Controls.Add(Me.btnAnalytics)
        Me.splDashboard.Panel1.Controls.Add(Me.btnExecutiveOverview)
        '
        'splDashboard.Panel2
        '
        Me.splDashboard.Panel2.Controls.Add(Me.pnlDashboardItemsBase)
        Me.splDashboard.Panel2.Controls.Add(Me.pnlDashboardControls)
        Me.splDashboard.Size = New System.Drawing.Size(820, 384)
        Me.splDashboard.SplitterDistance = 190
        Me.splDashboard.TabIndex = 2
        Me.splDashboard.Visible = False
        '
        'pnlDashboardFunctionsBase
        '
        Me.pnlDashboardFunctionsBase.Controls.Add(Me.pnlDomainTerms)
        Me.pnlDashboardFunctionsBase.Controls.Add(Me.pnlNotificationRules)
        Me.pnlDashboardFunctionsBase.Controls.Add(Me.pnlQueryList)
        Me.pnlDashboardFunctionsBase.Controls.Add(Me.pnlBuildingStatuses)
        Me.pnlDashboardFunctionsBase.Controls.Add(Me.pnlRemindersResponsibleUsers)
        Me.pnlDashboardFunctionsBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDashboardFunctionsBase.Location = New System.Drawing.Point(0, 0)
        Me.pnlDashboardFunctionsBase.Name = "pnlDashboardFunctionsBase"
        Me.pnlDashboardFunctionsBase.Size = New System.Drawing.Size(190, 84)
        Me.pnlDashboardFunctionsBase.TabIndex = 4
        '
        'pnlDomainTerms
        '
        Me.pnlDomainTerms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDomainTerms.Controls.Add(Me.dgvDomainTerms)
        Me.pnlDomainTerms.Location = New System.Drawing.Point(0, 0)
        Me.pnlDomainTerms.Name = "pnlDomainTerms"
        Me.pnlDomainTerms.Size = New System.Drawing.Size(190, 81)
        Me.pnlDomainTerms.TabIndex = 4
        '
        'dgvDomainTerms
        '
        Me.dgvDomainTerms.AllowUserToAddRows = False
        Me.dgvDomainTerms.AllowUserToDeleteRows = False
        Me.dgvDomainTerms.AllowUserToOrderColumns = True
        Me.dgvDomainTerms.AllowUserToResizeRows = False
        Me.dgvDomainTerms.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDomainTerms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDomainTerms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDomainTerms.CheckBoxes = False
        Me.dgvDomainTerms.ColorColumnWidth = 0
        Me.dgvDomainTerms.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDomainTerms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDomainTerms.ColumnsSaved = False
        Me.dgvDomainTerms.ColumnsVisible = 2
        Me.dgvDomainTerms.DateColumns = CType(resources.GetObject("dgvDomainTerms.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDomainTerms.DateFormat = Nothing
        Me.dgvDomainTerms.DecimalColumns = CType(resources.GetObject("dgvDomainTerms.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDomainTerms.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDomainTerms.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvDomainTerms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDomainTerms.FrozenColumns = CType(resources.GetObject("dgvDomainTerms.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDomainTerms.GroupBrowse = False
        Me.dgvDomainTerms.HiddenColumns = CType(resources.GetObject("dgvDomainTerms.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDomainTerms.IDColumn = 2
        Me.dgvDomainTerms.IgnoreSpecialColumns = False
        Me.dgvDomainTerms.Location = New System.Drawing.Point(0, 0)
        Me.dgvDomainTerms.MoneyColumns = CType(resources.GetObject("dgvDomainTerms.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDomainTerms.MultiSelect = False
        Me.dgvDomainTerms.Name = "dgvDomainTerms"
        Me.dgvDomainTerms.Navigator = False
        Me.dgvDomainTerms.NavigatorNode = Nothing
        Me.dgvDomainTerms.Notifications = False
        Me.dgvDomainTerms.PercentColumns = CType(resources.GetObject("dgvDomainTerms.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDomainTerms.PickerName = Nothing
        Me.dgvDomainTerms.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvDomainTerms.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvDomainTerms.RowHeadersVisible = False
        Me.dgvDomainTerms.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDomainTerms.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvDomainTerms.RowTemplate.Height = 19
        Me.dgvDomainTerms.SaveColumns = True
        Me.dgvDomainTerms.SelectFirstRow = True
        Me.dgvDomainTerms.SelectFirstRowValue = -9999
        Me.dgvDomainTerms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDomainTerms.Size = New System.Drawing.Size(190, 81)
        Me.dgvDomainTerms.StandardTab = True
        Me.dgvDomainTerms.SubduedColumns = CType(resources.GetObject("dgvDomainTerms.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDomainTerms.TabIndex = 2
        Me.dgvDomainTerms.TimeColumns = CType(resources.GetObject("dgvDomainTerms.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDomainTerms.TimeFormat = Nothing
        Me.dgvDomainTerms.WeekdayColumns = CType(resources.GetObject("dgvDomainTerms.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlNotificationRules
        '
        Me.pnlNotificationRules.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNotificationRules.Controls.Add(Me.dgvNotificationRule)
        Me.pnlNotificationRules.Controls.Add(Me.chkShowNewOnly)
        Me.pnlNotificationRules.Location = New System.Drawing.Point(0, 0)
        Me.pnlNotificationRules.Name = "pnlNotificationRules"
        Me.pnlNotificationRules.Size = New System.Drawing.Size(190, 81)
        Me.pnlNotificationRules.TabIndex = 0
        '
        'dgvNotificationRule
        '
        Me.dgvNotificationRule.AllowUserToAddRows = False
        Me.dgvNotificationRule.AllowUserToDeleteRows = False
        Me.dgvNotificationRule.AllowUserToOrderColumns = True
        Me.dgvNotificationRule.AllowUserToResizeRows = False
        Me.dgvNotificationRule.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvNotificationRule.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvNotificationRule.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvNotificationRule.CheckBoxes = False
        Me.dgvNotificationRule.ColorColumnWidth = 0
        Me.dgvNotificationRule.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvNotificationRule.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvNotificationRule.ColumnsSaved = False
        Me.dgvNotificationRule.ColumnsVisible = 2
        Me.dgvNotificationRule.DateColumns = CType(resources.GetObject("dgvNotificationRule.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvNotificationRule.DateFormat = Nothing
        Me.dgvNotificationRule.DecimalColumns = CType(resources.GetObject("dgvNotificationRule.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvNotificationRule.DecimalPlaces = 2
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvNotificationRule.DefaultCellStyle = DataGridViewCellStyle6
        Me.dgvNotificationRule.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvNotificationRule.FrozenColumns = CType(resources.GetObject("dgvNotificationRule.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvNotificationRule.GroupBrowse = False
        Me.dgvNotificationRule.HiddenColumns = CType(resources.GetObject("dgvNotificationRule.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvNotificationRule.IDColumn = 2
        Me.dgvNotificationRule.IgnoreSpecialColumns = False
        Me.dgvNotificationRule.Location = New System.Drawing.Point(0, 24)
        Me.dgvNotificationRule.MoneyColumns = CType(resources.GetObject("dgvNotificationRule.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvNotificationRule.MultiSelect = False
        Me.dgvNotificationRule.Name = "dgvNotificationRule"
        Me.dgvNotificationRule.Navigator = False
        Me.dgvNotificationRule.NavigatorNode = Nothing
        Me.dgvNotificationRule.Notifications = False
        Me.dgvNotificationRule.PercentColumns = CType(resources.GetObject("dgvNotificationRule.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvNotificationRule.PickerName = Nothing
        Me.dgvNotificationRule.ReadOnly = True
        Me.dgvNotificationRule.RowHeadersVisible = False
        Me.dgvNotificationRule.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvNotificationRule.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvNotificationRule.RowTemplate.Height = 19
        Me.dgvNotificationRule.SaveColumns = True
        Me.dgvNotificationRule.SelectFirstRow = True
        Me.dgvNotificationRule.SelectFirstRowValue = -9999
        Me.dgvNotificationRule.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvNotificationRule.Size = New System.Drawing.Size(190, 57)
        Me.dgvNotificationRule.StandardTab = True
        Me.dgvNotificationRule.SubduedColumns = CType(resources.GetObject("dgvNotificationRule.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvNotificationRule.TabIndex = 1
        Me.dgvNotificationRule.TimeColumns = CType(resources.GetObject("dgvNotificationRule.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvNotificationRule.TimeFormat = Nothing
        Me.dgvNotificationRule.WeekdayColumns = CType(resources.GetObject("dgvNotificationRule.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'chkShowNewOnly
        '
        Me.chkShowNewOnly.AutoEllipsis = True
        Me.chkShowNewOnly.Dock = System.Windows.Forms.DockStyle.Top
        Me.chkShowNewOnly.Location = New System.Drawing.Point(0, 0)
        Me.chkShowNewOnly.Name = "chkShowNewOnly"
        Me.chkShowNewOnly.Size = New System.Drawing.Size(190, 24)
        Me.chkShowNewOnly.TabIndex = 2
        Me.chkShowNewOnly.Text = "Show New Only"
        '
        'pnlQueryList
        '
        Me.pnlQueryList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlQueryList.Controls.Add(Me.dgvQueries)
        Me.pnlQueryList.Controls.Add(Me.pnlQueryMenu)
        Me.pnlQueryList.Location = New System.Drawing.Point(0, 0)
        Me.pnlQueryList.Name = "pnlQueryList"
        Me.pnlQueryList.Size = New System.Drawing.Size(190, 81)
        Me.pnlQueryList.TabIndex = 3
        '
        'dgvQueries
        '
        Me.dgvQueries.AllowUserToAddRows = False
        Me.dgvQueries.AllowUserToDeleteRows = False
        Me.dgvQueries.AllowUserToOrderColumns = True
        Me.dgvQueries.AllowUserToResizeRows = False
        Me.dgvQueries.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvQueries.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvQueries.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvQueries.CheckBoxes = False
        Me.dgvQueries.ColorColumnWidth = 0
        Me.dgvQueries.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvQueries.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvQueries.ColumnsSaved = False
        Me.dgvQueries.ColumnsVisible = 1
        Me.dgvQueries.DateColumns = CType(resources.GetObject("dgvQueries.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.DateFormat = Nothing
        Me.dgvQueries.DecimalColumns = CType(resources.GetObject("dgvQueries.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.DecimalPlaces = 2
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvQueries.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvQueries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvQueries.FrozenColumns = CType(resources.GetObject("dgvQueries.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.GroupBrowse = False
        Me.dgvQueries.HiddenColumns = CType(resources.GetObject("dgvQueries.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.IDColumn = 1
        Me.dgvQueries.IgnoreSpecialColumns = False
        Me.dgvQueries.Location = New System.Drawing.Point(0, 20)
        Me.dgvQueries.MoneyColumns = CType(resources.GetObject("dgvQueries.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.MultiSelect = False
        Me.dgvQueries.Name = "dgvQueries"
        Me.dgvQueries.Navigator = False
        Me.dgvQueries.NavigatorNode = Nothing
        Me.dgvQueries.Notifications = False
        Me.dgvQueries.PercentColumns = CType(resources.GetObject("dgvQueries.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.PickerName = Nothing
        Me.dgvQueries.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvQueries.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvQueries.RowHeadersVisible = False
        Me.dgvQueries.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvQueries.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvQueries.RowTemplate.Height = 19
        Me.dgvQueries.SaveColumns = True
        Me.dgvQueries.SelectFirstRow = True
        Me.dgvQueries.SelectFirstRowValue = -9999
        Me.dgvQueries.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvQueries.Size = New System.Drawing.Size(190, 61)
        Me.dgvQueries.StandardTab = True
        Me.dgvQueries.SubduedColumns = CType(resources.GetObject("dgvQueries.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.TabIndex = 1
        Me.dgvQueries.TimeColumns = CType(resources.GetObject("dgvQueries.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.TimeFormat = Nothing
        Me.dgvQueries.WeekdayColumns = CType(resources.GetObject("dgvQueries.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlQueryMenu
        '
        Me.pnlQueryMenu.Controls.Add(Me.mnuQueryOptions)
        Me.pnlQueryMenu.Controls.Add(Me.mnuSelectQueries)
        Me.pnlQueryMenu.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlQueryMenu.Location = New System.Drawing.Point(0, 0)
        Me.pnlQueryMenu.Name = "pnlQueryMenu"
        Me.pnlQueryMenu.Size = New System.Drawing.Size(190, 20)
        Me.pnlQueryMenu.TabIndex = 2
        '
        'mnuQueryOptions
        '
        Me.mnuQueryOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuQueryOptions.Controls.Add(Me.Button1)
        Me.mnuQueryOptions.Controls.Add(Me.Button2)
        Me.mnuQueryOptions.Image = Nothing
        Me.mnuQueryOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuQueryOptions.Location = New System.Drawing.Point(106, 0)
        Me.mnuQueryOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Center
        Me.mnuQueryOptions.MenuText = "&Query Options"
        Me.mnuQueryOptions.Name = "mnuQueryOptions"
        Me.mnuQueryOptions.ShowMenuOnMouseMove = False
        Me.mnuQueryOptions.Size = New System.Drawing.Size(82, 19)
        Me.mnuQueryOptions.TabIndex = 73
        Me.mnuQueryOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(82, 19)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "&Options"
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = True
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(82, 19)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = False
        Me.Button2.Text = "&Options"
        '
        'mnuSelectQueries
        '
        Me.mnuSelectQueries.Image = Nothing
        Me.mnuSelectQueries.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuSelectQueries.Location = New System.Drawing.Point(0, 0)
        Me.mnuSelectQueries.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Center
        Me.mnuSelectQueries.MenuText = "Selec&t Queries"
        Me.mnuSelectQueries.Name = "mnuSelectQueries"
        Me.mnuSelectQueries.ShowMenuOnMouseMove = False
        Me.mnuSelectQueries.Size = New System.Drawing.Size(79, 19)
        Me.mnuSelectQueries.TabIndex = 74
        Me.mnuSelectQueries.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlBuildingStatuses
        '
        Me.pnlBuildingStatuses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBuildingStatuses.Controls.Add(Me.splBuildingStatuses)
        Me.pnlBuildingStatuses.Location = New System.Drawing.Point(0, 0)
        Me.pnlBuildingStatuses.Name = "pnlBuildingStatuses"
        Me.pnlBuildingStatuses.Size = New System.Drawing.Size(190, 81)
        Me.pnlBuildingStatuses.TabIndex = 2
        '
        'splBuildingStatuses
        '
        Me.splBuildingStatuses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splBuildingStatuses.Location = New System.Drawing.Point(0, 0)
        Me.splBuildingStatuses.Name = "splBuildingStatuses"
        Me.splBuildingStatuses.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splBuildingStatuses.Panel1
        '
        Me.splBuildingStatuses.Panel1.Controls.Add(Me.dgvStatuses)
        '
        'splBuildingStatuses.Panel2
        '
        Me.splBuildingStatuses.Panel2.Controls.Add(Me.dgvBuildings)
        Me.splBuildingStatuses.Size = New System.Drawing.Size(190, 81)
        Me.splBuildingStatuses.SplitterDistance = 36
        Me.splBuildingStatuses.TabIndex = 5
        '
        'dgvStatuses
        '
        Me.dgvStatuses.AllowUserToAddRows = False
        Me.dgvStatuses.AllowUserToDeleteRows = False
        Me.dgvStatuses.AllowUserToOrderColumns = True
        Me.dgvStatuses.AllowUserToResizeRows = False
        Me.dgvStatuses.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvStatuses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvStatuses.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvStatuses.CheckBoxes = True
        Me.dgvStatuses.ColorColumnWidth = 0
        Me.dgvStatuses.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStatuses.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvStatuses.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStatuses.ColumnsSaved = False
        Me.dgvStatuses.ColumnsVisible = 2
        Me.dgvStatuses.DateColumns = CType(resources.GetObject("dgvStatuses.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.DateFormat = Nothing
        Me.dgvStatuses.DecimalColumns = CType(resources.GetObject("dgvStatuses.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.DecimalPlaces = 2
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStatuses.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvStatuses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvStatuses.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvStatuses.FrozenColumns = CType(resources.GetObject("dgvStatuses.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.GroupBrowse = False
        Me.dgvStatuses.HiddenColumns = CType(resources.GetObject("dgvStatuses.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.IDColumn = 2
        Me.dgvStatuses.IgnoreSpecialColumns = False
        Me.dgvStatuses.Location = New System.Drawing.Point(0, 0)
        Me.dgvStatuses.MoneyColumns = CType(resources.GetObject("dgvStatuses.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.Name = "dgvStatuses"
        Me.dgvStatuses.Navigator = False
        Me.dgvStatuses.NavigatorNode = Nothing
        Me.dgvStatuses.Notifications = False
        Me.dgvStatuses.PercentColumns = CType(resources.GetObject("dgvStatuses.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.PickerName = Nothing
        Me.dgvStatuses.ReadOnly = True
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvStatuses.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvStatuses.RowHeadersVisible = False
        Me.dgvStatuses.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvStatuses.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvStatuses.RowTemplate.Height = 19
        Me.dgvStatuses.SaveColumns = True
        Me.dgvStatuses.SelectFirstRow = False
        Me.dgvStatuses.SelectFirstRowValue = -9999
        Me.dgvStatuses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvStatuses.Size = New System.Drawing.Size(190, 36)
        Me.dgvStatuses.StandardTab = True
        Me.dgvStatuses.SubduedColumns = CType(resources.GetObject("dgvStatuses.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.TabIndex = 0
        Me.dgvStatuses.TimeColumns = CType(resources.GetObject("dgvStatuses.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStatuses.TimeFormat = Nothing
        Me.dgvStatuses.WeekdayColumns = CType(resources.GetObject("dgvStatuses.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvBuildings
        '
        Me.dgvBuildings.AllowUserToAddRows = False
        Me.dgvBuildings.AllowUserToDeleteRows = False
        Me.dgvBuildings.AllowUserToOrderColumns = True
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
