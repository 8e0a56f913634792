Partial Class frmBase
    Inherits TELLERA.Common.BaseObjects.BaseForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBase))
        Me.tmrNotificationIndicator = New System.Windows.Forms.Timer(Me.components)
        Me.hlpHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.PdfExport = New DataDynamics.ActiveReports.Export.Pdf.PdfExport()
        Me.RtfExport = New DataDynamics.ActiveReports.Export.Rtf.RtfExport()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuShowMainMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChangeDatabase = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuFileExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSettings = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuPreferences = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChangePassword = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuResetWindowCoordinates = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetColumnsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViews = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbrMain32 = New System.Windows.Forms.ToolStrip()
        Me.ctxToolbar = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuCustomize = New System.Windows.Forms.ToolStripMenuItem()
        Me.tbnBook32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnCalendar32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnWizard32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnHotelingWizard32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnOpenReservation32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnBrowser32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnWebReservations32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnGroups32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnEmail32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnAcademicBrowser32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnAcademicBook32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnManageTerms32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnDashboard32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnCheckInStatus32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnCustomReports32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnPhoneActivity32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnBTActivity32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnTMSActivity32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnESPActivity32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnAttendanceTracker32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnCiscoActivity32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnServiceManagement32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnTELLERAGlance32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnPolycomActivity32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnCCProcessing32 = New System.Windows.Forms.ToolStripButton()
        Me.tbnBookingCheckIn32 = New System.Windows.Forms.ToolStripButton()
        Me.imgToolbar = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrDashboardIndicator = New System.Windows.Forms.Timer(Me.components)
        Me.tbrMain16 = New System.Windows.Forms.ToolStrip()
        Me.tbnBook16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnCalendar16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnWizard16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnHotelingWizard16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnOpenReservation16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnBrowser16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnWebReservations16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnGroups16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnEmail16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnAcademicBook16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnAcademicBrowser16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnManageTerms16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnDashboard16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnCheckInStatus16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnCustomReports16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnPhoneActivity16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnBTActivity16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnTMSActivity16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnESPActivity16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnAttendanceTracker16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnCiscoActivity16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnServiceManagement16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnTELLERAGlance16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnPolycomActivity16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnCCProcessing16 = New System.Windows.Forms.ToolStripButton()
        Me.tbnBookingCheckIn16 = New System.Windows.Forms.ToolStripButton()
        Me.mnuMain.SuspendLayout()
        Me.tbrMain32.SuspendLayout()
        Me.ctxToolbar.SuspendLayout()
        Me.tbrMain16.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrNotificationIndicator
        '
        Me.tmrNotificationIndicator.Interval = 500
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'RtfExport
        '
        Me.RtfExport.EnableShapes = False
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuSettings})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(985, 24)
        Me.mnuMain.TabIndex = 3
        Me.mnuMain.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShowMainMenu, Me.mnuChangeDatabase, Me.ToolStripMenuItem1, Me.mnuFileExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuShowMainMenu
        '
        Me.mnuShowMainMenu.Name = "mnuShowMainMenu"
        Me.mnuShowMainMenu.Size = New System.Drawing.Size(167, 22)
        Me.mnuShowMainMenu.Text = "&Show Main Menu"
        '
        'mnuChangeDatabase
        '
        Me.mnuChangeDatabase.Name = "mnuChangeDatabase"
        Me.mnuChangeDatabase.Size = New System.Drawing.Size(167, 22)
        Me.mnuChangeDatabase.Text = "&Change Database"
        Me.mnuChangeDatabase.Visible = False
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(164, 6)
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Name = "mnuFileExit"
        Me.mnuFileExit.Size = New System.Drawing.Size(167, 22)
        Me.mnuFileExit.Text = "&Exit"
        '
        'mnuSettings
        '
        Me.mnuSettings.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPreferences, Me.mnuChangePassword, Me.mnuResetWindowCoordinates, Me.ResetColumnsToolStripMenuItem, Me.mnuViews})
        Me.mnuSettings.Name = "mnuSettings"
        Me.mnuSettings.Size = New System.Drawing.Size(61, 20)
        Me.mnuSettings.Text = "&Settings"
        '
        'mnuPreferences
        '
        Me.mnuPreferences.Name = "mnuPreferences"
        Me.mnuPreferences.Size = New System.Drawing.Size(216, 22)
        Me.mnuPreferences.Text = "&Preferences"
        '
        'mnuChangePassword
        '
        Me.mnuChangePassword.Name = "mnuChangePassword"
        Me.mnuChangePassword.Size = New System.Drawing.Size(216, 22)
        Me.mnuChangePassword.Text = "&Change Password"
        '
        'mnuResetWindowCoordinates
        '
        Me.mnuResetWindowCoordinates.Name = "mnuResetWindowCoordinates"
        Me.mnuResetWindowCoordinates.Size = New System.Drawing.Size(216, 22)
        Me.mnuResetWindowCoordinates.Text = "&Reset Window Coordinates"
        '
        'ResetColumnsToolStripMenuItem
        '
        Me.ResetColumnsToolStripMenuItem.Name = "ResetColumnsToolStripMenuItem"
        Me.ResetColumnsToolStripMenuItem.Size = New System.Drawing.Size(216, 22)
        Me.ResetColumnsToolStripMenuItem.Text = "R&eset Column Settings"
        '
        'mnuViews
        '
        Me.mnuViews.Name = "mnuViews"
        Me.mnuViews.Size = New System.Drawing.Size(216, 22)
        Me.mnuViews.Text = "&My Views"
        '
        'tbrMain32
        '
        Me.tbrMain32.ContextMenuStrip = Me.ctxToolbar
        Me.tbrMain32.ImageScalingSize = New System.Drawing.Size(32, 32)
        Me.tbrMain32.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbnBook32, Me.tbnCalendar32, Me.tbnWizard32, Me.tbnHotelingWizard32, Me.tbnOpenReservation32, Me.tbnBrowser32, Me.tbnWebReservations32, Me.tbnGroups32, Me.tbnEmail32, Me.tbnAcademicBrowser32, Me.tbnAcademicBook32, Me.tbnManageTerms32, Me.tbnDashboard32, Me.tbnCheckInStatus32, Me.tbnCustomReports32, Me.tbnPhoneActivity32, Me.tbnBTActivity32, Me.tbnTMSActivity32, Me.tbnESPActivity32, Me.tbnAttendanceTracker32, Me.tbnCiscoActivity32, Me.tbnServiceManagement32, Me.tbnTELLERAGlance32, Me.tbnPolycomActivity32, Me.tbnCCProcessing32, Me.tbnBookingCheckIn32})
        Me.tbrMain32.Location = New System.Drawing.Point(0, 24)
        Me.tbrMain32.Name = "tbrMain32"
        Me.tbrMain32.Size = New System.Drawing.Size(985, 54)
        Me.tbrMain32.TabIndex = 5
        Me.tbrMain32.Text = "ToolStrip1"
        Me.tbrMain32.Visible = False
        '
        'ctxToolbar
        '
        Me.ctxToolbar.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCustomize})
        Me.ctxToolbar.Name = "ctxToolbar"
        Me.ctxToolbar.Size = New System.Drawing.Size(140, 26)
        '
        'mnuCustomize
        '
        Me.mnuCustomize.Name = "mnuCustomize"
        Me.mnuCustomize.Size = New System.Drawing.Size(139, 22)
        Me.mnuCustomize.Text = "&Customize..."
        '
        'tbnBook32
        '
        Me.tbnBook32.Image = My.Resources.Resources.Book32
        Me.tbnBook32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnBook32.Name = "tbnBook32"
        Me.tbnBook32.Size = New System.Drawing.Size(38, 51)
        Me.tbnBook32.Tag = "2"
        Me.tbnBook32.Text = "Book"
        Me.tbnBook32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnCalendar32
        '
        Me.tbnCalendar32.Image = My.Resources.Resources.Calendar32
        Me.tbnCalendar32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnCalendar32.Name = "tbnCalendar32"
        Me.tbnCalendar32.Size = New System.Drawing.Size(58, 51)
        Me.tbnCalendar32.Tag = "5"
        Me.tbnCalendar32.Text = "Calendar"
        Me.tbnCalendar32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnWizard32
        '
        Me.tbnWizard32.Image = My.Resources.Resources.Wizard32
        Me.tbnWizard32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnWizard32.Name = "tbnWizard32"
        Me.tbnWizard32.Size = New System.Drawing.Size(47, 51)
        Me.tbnWizard32.Tag = "1"
        Me.tbnWizard32.Text = "Wizard"
        Me.tbnWizard32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnHotelingWizard32
        '
        Me.tbnHotelingWizard32.Image = My.Resources.Resources.hoteling32
        Me.tbnHotelingWizard32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnHotelingWizard32.Name = "tbnHotelingWizard32"
        Me.tbnHotelingWizard32.Size = New System.Drawing.Size(96, 51)
        Me.tbnHotelingWizard32.Tag = "14"
        Me.tbnHotelingWizard32.Text = "Hoteling Wizard"
        Me.tbnHotelingWizard32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnOpenReservation32
        '
        Me.tbnOpenReservation32.Image = My.Resources.Resources.Navigator32
        Me.tbnOpenReservation32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnOpenReservation32.Name = "tbnOpenReservation32"
        Me.tbnOpenReservation32.Size = New System.Drawing.Size(63, 51)
        Me.tbnOpenReservation32.Tag = "0"
        Me.tbnOpenReservation32.Text = "Navigator"
        Me.tbnOpenReservation32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnBrowser32
        '
        Me.tbnBrowser32.Image = My.Resources.Resources.Browser32
        Me.tbnBrowser32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnBrowser32.Name = "tbnBrowser32"
        Me.tbnBrowser32.Size = New System.Drawing.Size(53, 51)
        Me.tbnBrowser32.Tag = "7"
        Me.tbnBrowser32.Text = "Browser"
        Me.tbnBrowser32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnWebReservations32
        '
        Me.tbnWebReservations32.Image = My.Resources.Resources.WebReservations32
        Me.tbnWebReservations32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnWebReservations32.Name = "tbnWebReservations32"
        Me.tbnWebReservations32.Size = New System.Drawing.Size(104, 51)
        Me.tbnWebReservations32.Tag = "9"
        Me.tbnWebReservations32.Text = "Everyday User Reservations"
        Me.tbnWebReservations32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnGroups32
        '
        Me.tbnGroups32.Image = My.Resources.Resources.Group32
        Me.tbnGroups32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnGroups32.Name = "tbnGroups32"
        Me.tbnGroups32.Size = New System.Drawing.Size(49, 51)
        Me.tbnGroups32.Tag = "3"
        Me.tbnGroups32.Text = "Groups"
        Me.tbnGroups32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnEmail32
        '
        Me.tbnEmail32.Image = My.Resources.Resources.Email32
        Me.tbnEmail32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnEmail32.Name = "tbnEmail32"
        Me.tbnEmail32.Size = New System.Drawing.Size(40, 51)
        Me.tbnEmail32.Tag = "4"
        Me.tbnEmail32.Text = "Email"
        Me.tbnEmail32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnAcademicBrowser32
        '
        Me.tbnAcademicBrowser32.Image = My.Resources.Resources.AcademicBrowser32
        Me.tbnAcademicBrowser32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnAcademicBrowser32.Name = "tbnAcademicBrowser32"
        Me.tbnAcademicBrowser32.Size = New System.Drawing.Size(109, 51)
        Me.tbnAcademicBrowser32.Tag = "11"
        Me.tbnAcademicBrowser32.Text = "Academic Browser"
        Me.tbnAcademicBrowser32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnAcademicBook32
        '
        Me.tbnAcademicBook32.Image = My.Resources.Resources.AcademicBook32
        Me.tbnAcademicBook32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnAcademicBook32.Name = "tbnAcademicBook32"
        Me.tbnAcademicBook32.Size = New System.Drawing.Size(94, 51)
        Me.tbnAcademicBook32.Tag = "10"
        Me.tbnAcademicBook32.Text = "Academic Book"
        Me.tbnAcademicBook32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnManageTerms32
        '
        Me.tbnManageTerms32.Image = My.Resources.Resources.ManageTerms32
        Me.tbnManageTerms32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnManageTerms32.Name = "tbnManageTerms32"
        Me.tbnManageTerms32.Size = New System.Drawing.Size(90, 51)
        Me.tbnManageTerms32.Tag = "18"
        Me.tbnManageTerms32.Text = "Manage Terms"
        Me.tbnManageTerms32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnDashboard32
        '
        Me.tbnDashboard32.Image = My.Resources.Resources.DashboardOff32
        Me.tbnDashboard32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnDashboard32.Name = "tbnDashboard32"
        Me.tbnDashboard32.Size = New System.Drawing.Size(68, 51)
        Me.tbnDashboard32.Tag = "6"
        Me.tbnDashboard32.Text = "Dashboard"
        Me.tbnDashboard32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnCheckInStatus32
        '
        Me.tbnCheckInStatus32.Image = My.Resources.Resources.Check_In_32
        Me.tbnCheckInStatus32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnCheckInStatus32.Name = "tbnCheckInStatus32"
        Me.tbnCheckInStatus32.Size = New System.Drawing.Size(92, 51)
        Me.tbnCheckInStatus32.Tag = "13"
        Me.tbnCheckInStatus32.Text = "Check In Status"
        Me.tbnCheckInStatus32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnCustomReports32
        '
        Me.tbnCustomReports32.Image = My.Resources.Resources.CustomReport32
        Me.tbnCustomReports32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnCustomReports32.Name = "tbnCustomReports32"
        Me.tbnCustomReports32.Size = New System.Drawing.Size(96, 51)
        Me.tbnCustomReports32.Tag = "8"
        Me.tbnCustomReports32.Text = "Custom Reports"
        Me.tbnCustomReports32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnPhoneActivity32
        '
        Me.tbnPhoneActivity32.Image = My.Resources.Resources.phone32
        Me.tbnPhoneActivity32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnPhoneActivity32.Name = "tbnPhoneActivity32"
        Me.tbnPhoneActivity32.Size = New System.Drawing.Size(88, 51)
        Me.tbnPhoneActivity32.Tag = "12"
        Me.tbnPhoneActivity32.Text = "Phone Activity"
        Me.tbnPhoneActivity32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnBTActivity32
        '
        Me.tbnBTActivity32.Image = My.Resources.Resources.VideoConference32
        Me.tbnBTActivity32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnBTActivity32.Name = "tbnBTActivity32"
        Me.tbnBTActivity32.Size = New System.Drawing.Size(68, 51)
        Me.tbnBTActivity32.Tag = "15"
        Me.tbnBTActivity32.Text = "BT Activity"
        Me.tbnBTActivity32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnTMSActivity32
        '
        Me.tbnTMSActivity32.Image = My.Resources.Resources.VideoConference32
        Me.tbnTMSActivity32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnTMSActivity32.Name = "tbnTMSActivity32"
        Me.tbnTMSActivity32.Size = New System.Drawing.Size(110, 51)
        Me.tbnTMSActivity32.Tag = "15"
        Me.tbnTMSActivity32.Text = "Cisco TMS Activity"
        Me.tbnTMSActivity32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnESPActivity32
        '
        Me.tbnESPActivity32.Image = My.Resources.Resources.serviceorderdetail32
        Me.tbnESPActivity32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnESPActivity32.Name = "tbnESPActivity32"
        Me.tbnESPActivity32.Size = New System.Drawing.Size(73, 51)
        Me.tbnESPActivity32.Tag = "16"
        Me.tbnESPActivity32.Text = "ESP Activity"
        Me.tbnESPActivity32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnAttendanceTracker32
        '
        Me.tbnAttendanceTracker32.Image = My.Resources.Resources.AttendeeTracker_32
        Me.tbnAttendanceTracker32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnAttendanceTracker32.Name = "tbnAttendanceTracker32"
        Me.tbnAttendanceTracker32.Size = New System.Drawing.Size(111, 51)
        Me.tbnAttendanceTracker32.Tag = "19"
        Me.tbnAttendanceTracker32.Text = "AttendanceTracker"
        Me.tbnAttendanceTracker32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnCiscoActivity32
        '
        Me.tbnCiscoActivity32.Image = My.Resources.Resources.VideoConference32
        Me.tbnCiscoActivity32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnCiscoActivity32.Name = "tbnCiscoActivity32"
        Me.tbnCiscoActivity32.Size = New System.Drawing.Size(83, 51)
        Me.tbnCiscoActivity32.Tag = "20"
        Me.tbnCiscoActivity32.Text = "Cisco Activity"
        Me.tbnCiscoActivity32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnServiceManagement32
        '
        Me.tbnServiceManagement32.Image = My.Resources.Resources.ManageServices32
        Me.tbnServiceManagement32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnServiceManagement32.Name = "tbnServiceManagement32"
        Me.tbnServiceManagement32.Size = New System.Drawing.Size(99, 51)
        Me.tbnServiceManagement32.Tag = "17"
        Me.tbnServiceManagement32.Text = "Manage Services"
        Me.tbnServiceManagement32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnTELLERAGlance32
        '
        Me.tbnTELLERAGlance32.Image = My.Resources.Resources.TELLERAGlance_32
        Me.tbnTELLERAGlance32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnTELLERAGlance32.Name = "tbnTELLERAGlance32"
        Me.tbnTELLERAGlance32.Size = New System.Drawing.Size(118, 51)
        Me.tbnTELLERAGlance32.Tag = "22"
        Me.tbnTELLERAGlance32.Text = "TELLERA Room Sign"
        Me.tbnTELLERAGlance32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnPolycomActivity32
        '
        Me.tbnPolycomActivity32.Image = My.Resources.Resources.VideoConference32
        Me.tbnPolycomActivity32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnPolycomActivity32.Name = "tbnPolycomActivity32"
        Me.tbnPolycomActivity32.Size = New System.Drawing.Size(101, 51)
        Me.tbnPolycomActivity32.Tag = "22"
        Me.tbnPolycomActivity32.Text = "Polycom Activity"
        Me.tbnPolycomActivity32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnCCProcessing32
        '
        Me.tbnCCProcessing32.Image = My.Resources.Resources.CCProcessing32
        Me.tbnCCProcessing32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnCCProcessing32.Name = "tbnCCProcessing32"
        Me.tbnCCProcessing32.Size = New System.Drawing.Size(136, 51)
        Me.tbnCCProcessing32.Tag = "21"
        Me.tbnCCProcessing32.Text = "Credit Cards Processing"
        Me.tbnCCProcessing32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tbnBookingCheckIn32
        '
        Me.tbnBookingCheckIn32.Image = My.Resources.Resources.Check_In_32
        Me.tbnBookingCheckIn32.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnBookingCheckIn32.Name = "tbnBookingCheckIn32"
        Me.tbnBookingCheckIn32.Size = New System.Drawing.Size(104, 51)
        Me.tbnBookingCheckIn32.Tag = "13"
        Me.tbnBookingCheckIn32.Text = "Booking Check In"
        Me.tbnBookingCheckIn32.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'imgToolbar
        '
        Me.imgToolbar.ImageStream = CType(resources.GetObject("imgToolbar.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgToolbar.TransparentColor = System.Drawing.Color.Transparent
        Me.imgToolbar.Images.SetKeyName(0, "navigator16.gif")
        Me.imgToolbar.Images.SetKeyName(1, "wizard16.gif")
        Me.imgToolbar.Images.SetKeyName(2, "reservationbook16.gif")
        Me.imgToolbar.Images.SetKeyName(3, "Group_16.gif")
        Me.imgToolbar.Images.SetKeyName(4, "email16.gif")
        Me.imgToolbar.Images.SetKeyName(5, "calendar16.gif")
        Me.imgToolbar.Images.SetKeyName(6, "dashboardred16.gif")
        Me.imgToolbar.Images.SetKeyName(7, "browser16.gif")
        Me.imgToolbar.Images.SetKeyName(8, "customreport16.gif")
        Me.imgToolbar.Images.SetKeyName(9, "webreservation16.gif")
        Me.imgToolbar.Images.SetKeyName(10, "academicbook16.gif")
        Me.imgToolbar.Images.SetKeyName(11, "academicbrowser16.gif")
        Me.imgToolbar.Images.SetKeyName(12, "phone16.gif")
        Me.imgToolbar.Images.SetKeyName(13, "Check-In-16.gif")
        Me.imgToolbar.Images.SetKeyName(14, "hoteling16.gif")
        Me.imgToolbar.Images.SetKeyName(15, "VideoConference16.gif")
        Me.imgToolbar.Images.SetKeyName(16, "serviceorderdetail16.gif")
        Me.imgToolbar.Images.SetKeyName(17, "ManageServices16.png")
        Me.imgToolbar.Images.SetKeyName(18, "manageterms16.gif")
        '
        'tmrDashboardIndicator
        '
        Me.tmrDashboardIndicator.Interval = 500
        '
        'tbrMain16
        '
        Me.tbrMain16.ContextMenuStrip = Me.ctxToolbar
        Me.tbrMain16.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbnBook16, Me.tbnCalendar16, Me.tbnWizard16, Me.tbnHotelingWizard16, Me.tbnOpenReservation16, Me.tbnBrowser16, Me.tbnWebReservations16, Me.tbnGroups16, Me.tbnEmail16, Me.tbnAcademicBook16, Me.tbnAcademicBrowser16, Me.tbnManageTerms16, Me.tbnDashboard16, Me.tbnCheckInStatus16, Me.tbnCustomReports16, Me.tbnPhoneActivity16, Me.tbnBTActivity16, Me.tbnTMSActivity16, Me.tbnESPActivity16, Me.tbnAttendanceTracker16, Me.tbnCiscoActivity16, Me.tbnServiceManagement16, Me.tbnTELLERAGlance16, Me.tbnPolycomActivity16, Me.tbnCCProcessing16, Me.tbnBookingCheckIn16})
        Me.tbrMain16.Location = New System.Drawing.Point(0, 24)
        Me.tbrMain16.Name = "tbrMain16"
        Me.tbrMain16.Size = New System.Drawing.Size(985, 25)
        Me.tbrMain16.TabIndex = 7
        Me.tbrMain16.Text = "ToolStrip1"
        Me.tbrMain16.Visible = False
        '
        'tbnBook16
        '
        Me.tbnBook16.Image = My.Resources.Resources.Book16
        Me.tbnBook16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnBook16.Name = "tbnBook16"
        Me.tbnBook16.Size = New System.Drawing.Size(54, 22)
        Me.tbnBook16.Tag = "2"
        Me.tbnBook16.Text = "Book"
        '
        'tbnCalendar16
        '
        Me.tbnCalendar16.Image = My.Resources.Resources.Calendar16
        Me.tbnCalendar16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnCalendar16.Name = "tbnCalendar16"
        Me.tbnCalendar16.Size = New System.Drawing.Size(74, 22)
        Me.tbnCalendar16.Tag = "5"
        Me.tbnCalendar16.Text = "Calendar"
        '
        'tbnWizard16
        '
        Me.tbnWizard16.Image = My.Resources.Resources.Wizard16
        Me.tbnWizard16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnWizard16.Name = "tbnWizard16"
        Me.tbnWizard16.Size = New System.Drawing.Size(63, 22)
        Me.tbnWizard16.Tag = "1"
        Me.tbnWizard16.Text = "Wizard"
        '
        'tbnHotelingWizard16
        '
        Me.tbnHotelingWizard16.Image = My.Resources.Resources.hoteling16
        Me.tbnHotelingWizard16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnHotelingWizard16.Name = "tbnHotelingWizard16"
        Me.tbnHotelingWizard16.Size = New System.Drawing.Size(112, 22)
        Me.tbnHotelingWizard16.Tag = "14"
        Me.tbnHotelingWizard16.Text = "Hoteling Wizard"
        '
        'tbnOpenReservation16
        '
        Me.tbnOpenReservation16.Image = My.Resources.Resources.Navigator16
        Me.tbnOpenReservation16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnOpenReservation16.Name = "tbnOpenReservation16"
        Me.tbnOpenReservation16.Size = New System.Drawing.Size(79, 22)
        Me.tbnOpenReservation16.Tag = "0"
        Me.tbnOpenReservation16.Text = "Navigator"
        '
        'tbnBrowser16
        '
        Me.tbnBrowser16.Image = My.Resources.Resources.Browser16
        Me.tbnBrowser16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnBrowser16.Name = "tbnBrowser16"
        Me.tbnBrowser16.Size = New System.Drawing.Size(69, 22)
        Me.tbnBrowser16.Tag = "7"
        Me.tbnBrowser16.Text = "Browser"
        '
        'tbnWebReservations16
        '
        Me.tbnWebReservations16.Image = My.Resources.Resources.WebReservations16
        Me.tbnWebReservations16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnWebReservations16.Name = "tbnWebReservations16"
        Me.tbnWebReservations16.Size = New System.Drawing.Size(120, 22)
        Me.tbnWebReservations16.Tag = "9"
        Me.tbnWebReservations16.Text = "Everyday User Reservations"
        '
        'tbnGroups16
        '
        Me.tbnGroups16.Image = My.Resources.Resources.Group16
        Me.tbnGroups16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnGroups16.Name = "tbnGroups16"
        Me.tbnGroups16.Size = New System.Drawing.Size(65, 22)
        Me.tbnGroups16.Tag = "3"
        Me.tbnGroups16.Text = "Groups"
        '
        'tbnEmail16
        '
        Me.tbnEmail16.Image = My.Resources.Resources.Email16
        Me.tbnEmail16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnEmail16.Name = "tbnEmail16"
        Me.tbnEmail16.Size = New System.Drawing.Size(56, 22)
        Me.tbnEmail16.Tag = "4"
        Me.tbnEmail16.Text = "Email"
        '
        'tbnAcademicBook16
        '
        Me.tbnAcademicBook16.Image = My.Resources.Resources.AcademicBook16
        Me.tbnAcademicBook16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnAcademicBook16.Name = "tbnAcademicBook16"
        Me.tbnAcademicBook16.Size = New System.Drawing.Size(110, 22)
        Me.tbnAcademicBook16.Tag = "10"
        Me.tbnAcademicBook16.Text = "Academic Book"
        '
        'tbnAcademicBrowser16
        '
        Me.tbnAcademicBrowser16.Image = My.Resources.Resources.AcademicBrowser16
        Me.tbnAcademicBrowser16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnAcademicBrowser16.Name = "tbnAcademicBrowser16"
        Me.tbnAcademicBrowser16.Size = New System.Drawing.Size(125, 22)
        Me.tbnAcademicBrowser16.Tag = "11"
        Me.tbnAcademicBrowser16.Text = "Academic Browser"
        '
        'tbnManageTerms16
        '
        Me.tbnManageTerms16.Image = My.Resources.Resources.ManageTerms16
        Me.tbnManageTerms16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnManageTerms16.Name = "tbnManageTerms16"
        Me.tbnManageTerms16.Size = New System.Drawing.Size(106, 20)
        Me.tbnManageTerms16.Tag = "18"
        Me.tbnManageTerms16.Text = "Manage Terms"
        '
        'tbnDashboard16
        '
        Me.tbnDashboard16.Image = My.Resources.Resources.DashboardOff16
        Me.tbnDashboard16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnDashboard16.Name = "tbnDashboard16"
        Me.tbnDashboard16.Size = New System.Drawing.Size(84, 20)
        Me.tbnDashboard16.Tag = "6"
        Me.tbnDashboard16.Text = "Dashboard"
        '
        'tbnCheckInStatus16
        '
        Me.tbnCheckInStatus16.Image = My.Resources.Resources.Check_In_16
        Me.tbnCheckInStatus16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnCheckInStatus16.Name = "tbnCheckInStatus16"
        Me.tbnCheckInStatus16.Size = New System.Drawing.Size(108, 20)
        Me.tbnCheckInStatus16.Tag = "13"
        Me.tbnCheckInStatus16.Text = "Check In Status"
        '
        'tbnCustomReports16
        '
        Me.tbnCustomReports16.Image = My.Resources.Resources.CustomReport16
        Me.tbnCustomReports16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnCustomReports16.Name = "tbnCustomReports16"
        Me.tbnCustomReports16.Size = New System.Drawing.Size(112, 20)
        Me.tbnCustomReports16.Tag = "8"
        Me.tbnCustomReports16.Text = "Custom Reports"
        '
        'tbnPhoneActivity16
        '
        Me.tbnPhoneActivity16.Image = My.Resources.Resources.phone16
        Me.tbnPhoneActivity16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnPhoneActivity16.Name = "tbnPhoneActivity16"
        Me.tbnPhoneActivity16.Size = New System.Drawing.Size(104, 20)
        Me.tbnPhoneActivity16.Tag = "12"
        Me.tbnPhoneActivity16.Text = "Phone Activity"
        '
        'tbnBTActivity16
        '
        Me.tbnBTActivity16.Image = My.Resources.Resources.VideoConference16
        Me.tbnBTActivity16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnBTActivity16.Name = "tbnBTActivity16"
        Me.tbnBTActivity16.Size = New System.Drawing.Size(84, 20)
        Me.tbnBTActivity16.Tag = "15"
        Me.tbnBTActivity16.Text = "BT Activity"
        '
        'tbnTMSActivity16
        '
        Me.tbnTMSActivity16.Image = My.Resources.Resources.VideoConference16
        Me.tbnTMSActivity16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnTMSActivity16.Name = "tbnTMSActivity16"
        Me.tbnTMSActivity16.Size = New System.Drawing.Size(126, 20)
        Me.tbnTMSActivity16.Tag = "15"
        Me.tbnTMSActivity16.Text = "Cisco TMS Activity"
        '
        'tbnESPActivity16
        '
        Me.tbnESPActivity16.Image = My.Resources.Resources.serviceorderdetail16
        Me.tbnESPActivity16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnESPActivity16.Name = "tbnESPActivity16"
        Me.tbnESPActivity16.Size = New System.Drawing.Size(89, 20)
        Me.tbnESPActivity16.Tag = "16"
        Me.tbnESPActivity16.Text = "ESP Activity"
        '
        'tbnAttendanceTracker16
        '
        Me.tbnAttendanceTracker16.Image = My.Resources.Resources.AttendeeTracker_16
        Me.tbnAttendanceTracker16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnAttendanceTracker16.Name = "tbnAttendanceTracker16"
        Me.tbnAttendanceTracker16.Size = New System.Drawing.Size(127, 20)
        Me.tbnAttendanceTracker16.Tag = "19"
        Me.tbnAttendanceTracker16.Text = "AttendanceTracker"
        '
        'tbnCiscoActivity16
        '
        Me.tbnCiscoActivity16.Image = My.Resources.Resources.VideoConference16
        Me.tbnCiscoActivity16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnCiscoActivity16.Name = "tbnCiscoActivity16"
        Me.tbnCiscoActivity16.Size = New System.Drawing.Size(99, 20)
        Me.tbnCiscoActivity16.Tag = "20"
        Me.tbnCiscoActivity16.Text = "Cisco Activity"
        '
        'tbnServiceManagement16
        '
        Me.tbnServiceManagement16.Image = My.Resources.Resources.ManageServices16
        Me.tbnServiceManagement16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnServiceManagement16.Name = "tbnServiceManagement16"
        Me.tbnServiceManagement16.Size = New System.Drawing.Size(115, 20)
        Me.tbnServiceManagement16.Tag = "17"
        Me.tbnServiceManagement16.Text = "Manage Services"
        '
        'tbnTELLERAGlance16
        '
        Me.tbnTELLERAGlance16.Image = My.Resources.Resources.TELLERAGlance_16
        Me.tbnTELLERAGlance16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnTELLERAGlance16.Name = "tbnTELLERAGlance16"
        Me.tbnTELLERAGlance16.Size = New System.Drawing.Size(134, 20)
        Me.tbnTELLERAGlance16.Tag = "20"
        Me.tbnTELLERAGlance16.Text = "TELLERA Room Sign"
        '
        'tbnPolycomActivity16
        '
        Me.tbnPolycomActivity16.Image = My.Resources.Resources.VideoConference16
        Me.tbnPolycomActivity16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnPolycomActivity16.Name = "tbnPolycomActivity16"
        Me.tbnPolycomActivity16.Size = New System.Drawing.Size(117, 20)
        Me.tbnPolycomActivity16.Tag = "15"
        Me.tbnPolycomActivity16.Text = "Polycom Activity"
        '
        'tbnCCProcessing16
        '
        Me.tbnCCProcessing16.Image = My.Resources.Resources.CCProcessing16
        Me.tbnCCProcessing16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnCCProcessing16.Name = "tbnCCProcessing16"
        Me.tbnCCProcessing16.Size = New System.Drawing.Size(147, 20)
        Me.tbnCCProcessing16.Tag = "20"
        Me.tbnCCProcessing16.Text = "Credit Card Processing"
        '
        'tbnBookingCheckIn16
        '
        Me.tbnBookingCheckIn16.Image = My.Resources.Resources.Check_In_16
        Me.tbnBookingCheckIn16.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbnBookingCheckIn16.Name = "tbnBookingCheckIn16"
        Me.tbnBookingCheckIn16.Size = New System.Drawing.Size(120, 20)
        Me.tbnBookingCheckIn16.Tag = "13"
        Me.tbnBookingCheckIn16.Text = "Booking Check In"
        '
        'frmBase
        '
        Me.AutoScroll = False
        Me.ClientSize = New System.Drawing.Size(985, 497)
        Me.Controls.Add(Me.tbrMain32)
        Me.Controls.Add(Me.tbrMain16)
        Me.Controls.Add(Me.mnuMain)
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.TableOfContents)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.mnuMain
        Me.MinimumSize = New System.Drawing.Size(777, 488)
        Me.Name = "frmBase"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "TELLERA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.tbrMain32.ResumeLayout(False)
        Me.tbrMain32.PerformLayout()
        Me.ctxToolbar.ResumeLayout(False)
        Me.tbrMain16.ResumeLayout(False)
        Me.tbrMain16.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
