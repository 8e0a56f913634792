Partial Class frmReportSetupDaily
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblDays As TELLERA.Common.Controls.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents chkStartHeaderOnNewPage As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowDetail As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowPrice As TELLERA.Common.Controls.CheckBox
    Friend WithEvents txtDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkServiceOrderDetailsOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkExcludeCrossingMidnight As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkVIPEvent As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkKeepTogether As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkOverbookedOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowHolidays As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboFooterMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblFooterMessage As TELLERA.Common.Controls.Label
    Friend WithEvents chkPrintBlankRoomCards As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowDetail As System.Windows.Forms.Panel
    Friend WithEvents pnlStartHeaderOnNewPage As System.Windows.Forms.Panel
    Friend WithEvents pnlShowPrice As System.Windows.Forms.Panel
    Friend WithEvents pnlDays As System.Windows.Forms.Panel
    Friend WithEvents pnlKeepTogether As System.Windows.Forms.Panel
    Friend WithEvents pnlExcludeCrossingMidnight As System.Windows.Forms.Panel
    Friend WithEvents pnlServiceOrderDetailsOnly As System.Windows.Forms.Panel
    Friend WithEvents pnlFooterMessage As System.Windows.Forms.Panel
    Friend WithEvents pnlPrintBlankRoomCards As System.Windows.Forms.Panel
    Friend WithEvents pnlVIPEvent As System.Windows.Forms.Panel
    Friend WithEvents pnlShowBuildingHours As System.Windows.Forms.Panel
    Friend WithEvents pnlShowHolidays As System.Windows.Forms.Panel
    Friend WithEvents pnlOverbookedOnly As System.Windows.Forms.Panel
    Friend WithEvents pnlPrintLogo As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoLogoRight As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoLogoLeft As TELLERA.Common.Controls.RadioButton
    Friend WithEvents chkPrintLogo As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlPrintRoomCardsByBookSequence As System.Windows.Forms.Panel
    Friend WithEvents chkSortRoomCardsByBookSequence As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowItemSpecialInstructions As System.Windows.Forms.Panel
    Friend WithEvents chkShowItemSpecialInstructions As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowItemNotes As System.Windows.Forms.Panel
    Friend WithEvents chkShowItemNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlUseCalendarStyles As System.Windows.Forms.Panel
    Friend WithEvents chkUseCalendarStyles As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnView As TELLERA.Common.Controls.Button
    Friend WithEvents pnlPrintComboRoomComponents As System.Windows.Forms.Panel
    Friend WithEvents chkPrintComboRoomComponents As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowUDFs As System.Windows.Forms.Panel
    Friend WithEvents chkShowUDFs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowBookingChangesOnly As System.Windows.Forms.Panel
    Friend WithEvents lblWithinDays As TELLERA.Common.Controls.Label
    Friend WithEvents numBookingChangeDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkShowBookingChangesOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowVideoConference As System.Windows.Forms.Panel
    Friend WithEvents cboVideoConferenceHostLocation As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblHostLocation As TELLERA.Common.Controls.Label
    Friend WithEvents chkVideoConference As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowItemSelections As System.Windows.Forms.Panel
    Friend WithEvents chkShowItemSelections As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlBuildingHoursValidation As System.Windows.Forms.Panel
    Friend WithEvents lblBuildingHoursValidation As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuildingHoursValidation As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlSuppressEndTime As System.Windows.Forms.Panel
    Friend WithEvents chkSuppressEndTime As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlRoomCardsMultipleEvents As System.Windows.Forms.Panel
    Friend WithEvents chkRoomCardsMultipleEvents As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowEventAreas As System.Windows.Forms.Panel
    Friend WithEvents chkShowEventAreas As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowBuildingHours As TELLERA.Common.Controls.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblDays = New TELLERA.Common.Controls.Label()
        Me.chkStartHeaderOnNewPage = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowDetail = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowPrice = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkServiceOrderDetailsOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkExcludeCrossingMidnight = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkVIPEvent = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkKeepTogether = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkOverbookedOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowHolidays = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowBuildingHours = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblFooterMessage = New TELLERA.Common.Controls.Label()
        Me.cboFooterMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkPrintBlankRoomCards = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlStartHeaderOnNewPage = New System.Windows.Forms.Panel()
        Me.pnlShowDetail = New System.Windows.Forms.Panel()
        Me.pnlDays = New System.Windows.Forms.Panel()
        Me.pnlShowPrice = New System.Windows.Forms.Panel()
        Me.pnlServiceOrderDetailsOnly = New System.Windows.Forms.Panel()
        Me.pnlExcludeCrossingMidnight = New System.Windows.Forms.Panel()
        Me.pnlKeepTogether = New System.Windows.Forms.Panel()
        Me.pnlOverbookedOnly = New System.Windows.Forms.Panel()
        Me.pnlShowHolidays = New System.Windows.Forms.Panel()
        Me.pnlShowBuildingHours = New System.Windows.Forms.Panel()
        Me.pnlVIPEvent = New System.Windows.Forms.Panel()
        Me.pnlPrintBlankRoomCards = New System.Windows.Forms.Panel()
        Me.pnlFooterMessage = New System.Windows.Forms.Panel()
        Me.pnlPrintLogo = New System.Windows.Forms.Panel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoLogoRight = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoLogoLeft = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.chkPrintLogo = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlPrintRoomCardsByBookSequence = New System.Windows.Forms.Panel()
        Me.chkSortRoomCardsByBookSequence = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowItemNotes = New System.Windows.Forms.Panel()
        Me.chkShowItemNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowItemSpecialInstructions = New System.Windows.Forms.Panel()
        Me.chkShowItemSpecialInstructions = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlUseCalendarStyles = New System.Windows.Forms.Panel()
        Me.chkUseCalendarStyles = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnView = New TELLERA.Common.Controls.Button()
        Me.pnlPrintComboRoomComponents = New System.Windows.Forms.Panel()
        Me.chkPrintComboRoomComponents = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowUDFs = New System.Windows.Forms.Panel()
        Me.chkShowUDFs = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowBookingChangesOnly = New System.Windows.Forms.Panel()
        Me.lblWithinDays = New TELLERA.Common.Controls.Label()
        Me.numBookingChangeDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkShowBookingChangesOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowVideoConference = New System.Windows.Forms.Panel()
        Me.cboVideoConferenceHostLocation = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblHostLocation = New TELLERA.Common.Controls.Label()
        Me.chkVideoConference = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowItemSelections = New System.Windows.Forms.Panel()
        Me.chkShowItemSelections = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlBuildingHoursValidation = New System.Windows.Forms.Panel()
        Me.lblBuildingHoursValidation = New TELLERA.Common.Controls.Label()
        Me.cboBuildingHoursValidation = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlSuppressEndTime = New System.Windows.Forms.Panel()
        Me.chkSuppressEndTime = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlRoomCardsMultipleEvents = New System.Windows.Forms.Panel()
        Me.chkRoomCardsMultipleEvents = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlShowEventAreas = New System.Windows.Forms.Panel()
        Me.chkShowEventAreas = New TELLERA.Common.Controls.CheckBox(Me.components)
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
        Me.pnlStartHeaderOnNewPage.SuspendLayout()
        Me.pnlShowDetail.SuspendLayout()
        Me.pnlDays.SuspendLayout()
        Me.pnlShowPrice.SuspendLayout()
        Me.pnlServiceOrderDetailsOnly.SuspendLayout()
        Me.pnlExcludeCrossingMidnight.SuspendLayout()
        Me.pnlKeepTogether.SuspendLayout()
        Me.pnlOverbookedOnly.SuspendLayout()
        Me.pnlShowHolidays.SuspendLayout()
        Me.pnlShowBuildingHours.SuspendLayout()
        Me.pnlVIPEvent.SuspendLayout()
        Me.pnlPrintBlankRoomCards.SuspendLayout()
        Me.pnlFooterMessage.SuspendLayout()
        Me.pnlPrintLogo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.pnlPrintRoomCardsByBookSequence.SuspendLayout()
        Me.pnlShowItemNotes.SuspendLayout()
        Me.pnlShowItemSpecialInstructions.SuspendLayout()
        Me.pnlUseCalendarStyles.SuspendLayout()
        Me.pnlPrintComboRoomComponents.SuspendLayout()
        Me.pnlShowUDFs.SuspendLayout()
        Me.pnlShowBookingChangesOnly.SuspendLayout()
        Me.pnlShowVideoConference.SuspendLayout()
        Me.pnlShowItemSelections.SuspendLayout()
        Me.pnlBuildingHoursValidation.SuspendLayout()
        Me.pnlSuppressEndTime.SuspendLayout()
        Me.pnlRoomCardsMultipleEvents.SuspendLayout()
        Me.pnlShowEventAreas.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(496, 385)
        Me.btnPrint.TabIndex = 4
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(580, 385)
        Me.btnPrintPreview.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 385)
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Size = New System.Drawing.Size(656, 349)
        '
        'tabDateRange
        '
        Me.tabDateRange.Size = New System.Drawing.Size(648, 323)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.pnlShowEventAreas)
        Me.tabOptions.Controls.Add(Me.pnlRoomCardsMultipleEvents)
        Me.tabOptions.Controls.Add(Me.pnlSuppressEndTime)
        Me.tabOptions.Controls.Add(Me.pnlBuildingHoursValidation)
        Me.tabOptions.Controls.Add(Me.pnlShowVideoConference)
        Me.tabOptions.Controls.Add(Me.pnlShowBookingChangesOnly)
        Me.tabOptions.Controls.Add(Me.pnlShowUDFs)
        Me.tabOptions.Controls.Add(Me.pnlPrintComboRoomComponents)
        Me.tabOptions.Controls.Add(Me.pnlUseCalendarStyles)
        Me.tabOptions.Controls.Add(Me.pnlShowItemSelections)
        Me.tabOptions.Controls.Add(Me.pnlShowItemSpecialInstructions)
        Me.tabOptions.Controls.Add(Me.pnlShowItemNotes)
        Me.tabOptions.Controls.Add(Me.pnlPrintRoomCardsByBookSequence)
        Me.tabOptions.Controls.Add(Me.pnlPrintLogo)
        Me.tabOptions.Controls.Add(Me.pnlFooterMessage)
        Me.tabOptions.Controls.Add(Me.pnlPrintBlankRoomCards)
        Me.tabOptions.Controls.Add(Me.pnlVIPEvent)
        Me.tabOptions.Controls.Add(Me.pnlShowBuildingHours)
        Me.tabOptions.Controls.Add(Me.pnlShowHolidays)
        Me.tabOptions.Controls.Add(Me.pnlOverbookedOnly)
        Me.tabOptions.Controls.Add(Me.pnlKeepTogether)
        Me.tabOptions.Controls.Add(Me.pnlExcludeCrossingMidnight)
        Me.tabOptions.Controls.Add(Me.pnlServiceOrderDetailsOnly)
        Me.tabOptions.Controls.Add(Me.pnlShowPrice)
        Me.tabOptions.Controls.Add(Me.pnlDays)
        Me.tabOptions.Controls.Add(Me.pnlShowDetail)
        Me.tabOptions.Controls.Add(Me.pnlStartHeaderOnNewPage)
        Me.tabOptions.Size = New System.Drawing.Size(648, 323)
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(374, 385)
        '
        'txtReportComment
        '
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.Size = New System.Drawing.Size(524, 20)
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(464, 385)
        Me.txtCopiesToPrint.TabIndex = 3
        '
        'cboFormat
        '
        Me.cboFormat.Size = New System.Drawing.Size(328, 21)
        '
        'tabBuildings
        '
        Me.tabBuildings.Size = New System.Drawing.Size(648, 323)
        '
        'tabCategories
        '
        Me.tabCategories.Size = New System.Drawing.Size(648, 323)
        '
        'tabStatuses
        '
        Me.tabStatuses.Size = New System.Drawing.Size(648, 323)
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Size = New System.Drawing.Size(648, 323)
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Size = New System.Drawing.Size(648, 323)
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Size = New System.Drawing.Size(648, 323)
        '
        'pikBuildings
        '
        Me.pikBuildings.Size = New System.Drawing.Size(648, 299)
        '
        'pikCategories
        '
        Me.pikCategories.Size = New System.Drawing.Size(648, 323)
        '
        'pikStatuses
        '
        Me.pikStatuses.Size = New System.Drawing.Size(648, 323)
        '
        'pikEventTypes
        '
        Me.pikEventTypes.Size = New System.Drawing.Size(648, 323)
        '
        'pikRoomTypes
        '
        Me.pikRoomTypes.Size = New System.Drawing.Size(648, 323)
        '
        'pikGroupTypes
        '
        Me.pikGroupTypes.Size = New System.Drawing.Size(648, 323)
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.Location = New System.Drawing.Point(0, 299)
        Me.chkIncludeInactiveRooms.Size = New System.Drawing.Size(648, 24)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'lblDays
        '
        Me.lblDays.AutoEllipsis = True
        Me.lblDays.AutoSize = True
        Me.lblDays.HighlightBorder = False
        Me.lblDays.Location = New System.Drawing.Point(8, 4)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(190, 13)
        Me.lblDays.TabIndex = 1
        Me.lblDays.Text = "Highlight Changes Made Within: (days)"
        Me.lblDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkStartHeaderOnNewPage
        '
        Me.chkStartHeaderOnNewPage.AutoEllipsis = True
        Me.chkStartHeaderOnNewPage.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkStartHeaderOnNewPage.Location = New System.Drawing.Point(8, 0)
        Me.chkStartHeaderOnNewPage.Name = "chkStartHeaderOnNewPage"
        Me.chkStartHeaderOnNewPage.Size = New System.Drawing.Size(332, 24)
        Me.chkStartHeaderOnNewPage.TabIndex = 0
        Me.chkStartHeaderOnNewPage.Tag = "StartHeaderOnNewPage"
        Me.chkStartHeaderOnNewPage.Text = "Use Page Breaks:"
        '
        'chkShowDetail
        '
        Me.chkShowDetail.AutoEllipsis = True
        Me.chkShowDetail.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowDetail.Location = New System.Drawing.Point(8, 0)
        Me.chkShowDetail.Name = "chkShowDetail"
        Me.chkShowDetail.Size = New System.Drawing.Size(332, 24)
        Me.chkShowDetail.TabIndex = 0
        Me.chkShowDetail.Tag = "ShowDetail"
        Me.chkShowDetail.Text = "Show Details:"
        '
        'chkShowPrice
        '
        Me.chkShowPrice.AutoEllipsis = True
        Me.chkShowPrice.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowPrice.Location = New System.Drawing.Point(8, 0)
        Me.chkShowPrice.Name = "chkShowPrice"
        Me.chkShowPrice.Size = New System.Drawing.Size(332, 24)
        Me.chkShowPrice.TabIndex = 0
        Me.chkShowPrice.Tag = "ShowPrice"
        Me.chkShowPrice.Text = "Show Pricing:"
        '
        'txtDays
        '
        Me.txtDays.DecimalPlaces = 0
        Me.txtDays.DefaultValue = 0R
        Me.txtDays.Location = New System.Drawing.Point(324, 1)
        Me.txtDays.MaximumValue = 999999.0R
        Me.txtDays.MinimumValue = 0R
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Nullable = False
        Me.txtDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.txtDays.Size = New System.Drawing.Size(60, 20)
        Me.txtDays.TabIndex = 0
        Me.txtDays.Tag = "HighlightDays"
        Me.txtDays.Text = "0"
        Me.txtDays.Value = 0R
        '
        'chkServiceOrderDetailsOnly
        '
        Me.chkServiceOrderDetailsOnly.AutoEllipsis = True
        Me.chkServiceOrderDetailsOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkServiceOrderDetailsOnly.Location = New System.Drawing.Point(8, 0)
        Me.chkServiceOrderDetailsOnly.Name = "chkServiceOrderDetailsOnly"
        Me.chkServiceOrderDetailsOnly.Size = New System.Drawing.Size(332, 24)
        Me.chkServiceOrderDetailsOnly.TabIndex = 0
        Me.chkServiceOrderDetailsOnly.Tag = "ServiceOrderDetailsOnly"
        Me.chkServiceOrderDetailsOnly.Text = "Limit Bookings To Those With Details In Selected Categories:"
        '
        'chkExcludeCrossingMidnight
        '
        Me.chkExcludeCrossingMidnight.AutoEllipsis = True
        Me.chkExcludeCrossingMidnight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkExcludeCrossingMidnight.Checked = True
        Me.chkExcludeCrossingMidnight.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExcludeCrossingMidnight.Location = New System.Drawing.Point(8, 0)
        Me.chkExcludeCrossingMidnight.Name = "chkExcludeCrossingMidnight"
        Me.chkExcludeCrossingMidnight.Size = New System.Drawing.Size(332, 24)
        Me.chkExcludeCrossingMidnight.TabIndex = 0
        Me.chkExcludeCrossingMidnight.Tag = "ExcludeCrossingMidnight"
        Me.chkExcludeCrossingMidnight.Text = "Show Bookings On Start Date Only:"
        '
        'chkVIPEvent
        '
        Me.chkVIPEvent.AutoEllipsis = True
        Me.chkVIPEvent.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVIPEvent.Location = New System.Drawing.Point(8, 0)
        Me.chkVIPEvent.Name = "chkVIPEvent"
        Me.chkVIPEvent.Size = New System.Drawing.Size(332, 24)
        Me.chkVIPEvent.TabIndex = 0
        Me.chkVIPEvent.Tag = "VIPEvent"
        Me.chkVIPEvent.Text = "VIP Events Only:"
        '
        'chkKeepTogether
        '
        Me.chkKeepTogether.AutoEllipsis = True
        Me.chkKeepTogether.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkKeepTogether.Checked = True
        Me.chkKeepTogether.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkKeepTogether.Location = New System.Drawing.Point(8, 0)
        Me.chkKeepTogether.Name = "chkKeepTogether"
        Me.chkKeepTogether.Size = New System.Drawing.Size(332, 24)
        Me.chkKeepTogether.TabIndex = 0
        Me.chkKeepTogether.Tag = "KeepTogether"
        Me.chkKeepTogether.Text = "Keep Details Together:"
        '
        'chkOverbookedOnly
        '
        Me.chkOverbookedOnly.AutoEllipsis = True
        Me.chkOverbookedOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOverbookedOnly.Location = New System.Drawing.Point(8, 0)
        Me.chkOverbookedOnly.Name = "chkOverbookedOnly"
        Me.chkOverbookedOnly.Size = New System.Drawing.Size(332, 24)
        Me.chkOverbookedOnly.TabIndex = 0
        Me.chkOverbookedOnly.Tag = "OverbookedOnly"
        Me.chkOverbookedOnly.Text = "Show Overbooked Resources Only:"
        '
        'chkShowHolidays
        '
        Me.chkShowHolidays.AutoEllipsis = True
        Me.chkShowHolidays.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowHolidays.Location = New System.Drawing.Point(8, 0)
        Me.chkShowHolidays.Name = "chkShowHolidays"
        Me.chkShowHolidays.Size = New System.Drawing.Size(332, 24)
        Me.chkShowHolidays.TabIndex = 0
        Me.chkShowHolidays.Tag = "ShowHolidays"
        Me.chkShowHolidays.Text = "Show Special Dates:"
        '
        'chkShowBuildingHours
        '
        Me.chkShowBuildingHours.AutoEllipsis = True
        Me.chkShowBuildingHours.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowBuildingHours.Location = New System.Drawing.Point(8, 0)
        Me.chkShowBuildingHours.Name = "chkShowBuildingHours"
        Me.chkShowBuildingHours.Size = New System.Drawing.Size(332, 24)
        Me.chkShowBuildingHours.TabIndex = 0
        Me.chkShowBuildingHours.Tag = "ShowBuildingHours"
        Me.chkShowBuildingHours.Text = "Show Building Hours:"
        '
        'lblFooterMessage
        '
        Me.lblFooterMessage.AutoEllipsis = True
        Me.lblFooterMessage.AutoSize = True
        Me.lblFooterMessage.HighlightBorder = False
        Me.lblFooterMessage.Location = New System.Drawing.Point(8, 3)
        Me.lblFooterMessage.Name = "lblFooterMessage"
        Me.lblFooterMessage.Size = New System.Drawing.Size(86, 13)
        Me.lblFooterMessage.TabIndex = 12
        Me.lblFooterMessage.Text = "Footer Message:"
        Me.lblFooterMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFooterMessage
        '
        Me.cboFooterMessage.DisplayMember = "Description"
        Me.cboFooterMessage.FormattingEnabled = True
        Me.cboFooterMessage.InitialValueIsNothing = False
        Me.cboFooterMessage.Location = New System.Drawing.Point(324, 0)
        Me.cboFooterMessage.Name = "cboFooterMessage"
        Me.cboFooterMessage.PreventDropDown = False
        Me.cboFooterMessage.SelectNothingFlag = False
        Me.cboFooterMessage.Size = New System.Drawing.Size(212, 21)
        Me.cboFooterMessage.TabIndex = 0
        Me.cboFooterMessage.Tag = "FooterMessageID"
        Me.cboFooterMessage.ValueMember = "ID"
        '
        'chkPrintBlankRoomCards
        '
        Me.chkPrintBlankRoomCards.AutoEllipsis = True
        Me.chkPrintBlankRoomCards.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintBlankRoomCards.Location = New System.Drawing.Point(8, 0)
        Me.chkPrintBlankRoomCards.Name = "chkPrintBlankRoomCards"
        Me.chkPrintBlankRoomCards.Size = New System.Drawing.Size(332, 24)
        Me.chkPrintBlankRoomCards.TabIndex = 0
        Me.chkPrintBlankRoomCards.Tag = "PrintBlankRoomCards"
        Me.chkPrintBlankRoomCards.Text = "Print Blank Room Cards:"
        '
        'pnlStartHeaderOnNewPage
        '
        Me.pnlStartHeaderOnNewPage.Controls.Add(Me.chkStartHeaderOnNewPage)
        Me.pnlStartHeaderOnNewPage.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlStartHeaderOnNewPage.Location = New System.Drawing.Point(0, 0)
        Me.pnlStartHeaderOnNewPage.Name = "pnlStartHeaderOnNewPage"
        Me.pnlStartHeaderOnNewPage.Size = New System.Drawing.Size(648, 24)
        Me.pnlStartHeaderOnNewPage.TabIndex = 0
        Me.pnlStartHeaderOnNewPage.Visible = False
        '
        'pnlShowDetail
        '
        Me.pnlShowDetail.Controls.Add(Me.chkShowDetail)
        Me.pnlShowDetail.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowDetail.Location = New System.Drawing.Point(0, 24)
        Me.pnlShowDetail.Name = "pnlShowDetail"
        Me.pnlShowDetail.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowDetail.TabIndex = 1
        Me.pnlShowDetail.Visible = False
        '
        'pnlDays
        '
        Me.pnlDays.Controls.Add(Me.lblDays)
        Me.pnlDays.Controls.Add(Me.txtDays)
        Me.pnlDays.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDays.Location = New System.Drawing.Point(0, 48)
        Me.pnlDays.Name = "pnlDays"
        Me.pnlDays.Size = New System.Drawing.Size(648, 24)
        Me.pnlDays.TabIndex = 2
        Me.pnlDays.Visible = False
        '
        'pnlShowPrice
        '
        Me.pnlShowPrice.Controls.Add(Me.chkShowPrice)
        Me.pnlShowPrice.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowPrice.Location = New System.Drawing.Point(0, 72)
        Me.pnlShowPrice.Name = "pnlShowPrice"
        Me.pnlShowPrice.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowPrice.TabIndex = 3
        Me.pnlShowPrice.Visible = False
        '
        'pnlServiceOrderDetailsOnly
        '
        Me.pnlServiceOrderDetailsOnly.Controls.Add(Me.chkServiceOrderDetailsOnly)
        Me.pnlServiceOrderDetailsOnly.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlServiceOrderDetailsOnly.Location = New System.Drawing.Point(0, 96)
        Me.pnlServiceOrderDetailsOnly.Name = "pnlServiceOrderDetailsOnly"
        Me.pnlServiceOrderDetailsOnly.Size = New System.Drawing.Size(648, 24)
        Me.pnlServiceOrderDetailsOnly.TabIndex = 4
        Me.pnlServiceOrderDetailsOnly.Visible = False
        '
        'pnlExcludeCrossingMidnight
        '
        Me.pnlExcludeCrossingMidnight.Controls.Add(Me.chkExcludeCrossingMidnight)
        Me.pnlExcludeCrossingMidnight.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlExcludeCrossingMidnight.Location = New System.Drawing.Point(0, 120)
        Me.pnlExcludeCrossingMidnight.Name = "pnlExcludeCrossingMidnight"
        Me.pnlExcludeCrossingMidnight.Size = New System.Drawing.Size(648, 24)
        Me.pnlExcludeCrossingMidnight.TabIndex = 5
        Me.pnlExcludeCrossingMidnight.Visible = False
        '
        'pnlKeepTogether
        '
        Me.pnlKeepTogether.Controls.Add(Me.chkKeepTogether)
        Me.pnlKeepTogether.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlKeepTogether.Location = New System.Drawing.Point(0, 144)
        Me.pnlKeepTogether.Name = "pnlKeepTogether"
        Me.pnlKeepTogether.Size = New System.Drawing.Size(648, 24)
        Me.pnlKeepTogether.TabIndex = 6
        Me.pnlKeepTogether.Visible = False
        '
        'pnlOverbookedOnly
        '
        Me.pnlOverbookedOnly.Controls.Add(Me.chkOverbookedOnly)
        Me.pnlOverbookedOnly.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOverbookedOnly.Location = New System.Drawing.Point(0, 168)
        Me.pnlOverbookedOnly.Name = "pnlOverbookedOnly"
        Me.pnlOverbookedOnly.Size = New System.Drawing.Size(648, 24)
        Me.pnlOverbookedOnly.TabIndex = 7
        Me.pnlOverbookedOnly.Visible = False
        '
        'pnlShowHolidays
        '
        Me.pnlShowHolidays.Controls.Add(Me.chkShowHolidays)
        Me.pnlShowHolidays.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowHolidays.Location = New System.Drawing.Point(0, 192)
        Me.pnlShowHolidays.Name = "pnlShowHolidays"
        Me.pnlShowHolidays.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowHolidays.TabIndex = 8
        Me.pnlShowHolidays.Visible = False
        '
        'pnlShowBuildingHours
        '
        Me.pnlShowBuildingHours.Controls.Add(Me.chkShowBuildingHours)
        Me.pnlShowBuildingHours.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowBuildingHours.Location = New System.Drawing.Point(0, 216)
        Me.pnlShowBuildingHours.Name = "pnlShowBuildingHours"
        Me.pnlShowBuildingHours.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowBuildingHours.TabIndex = 9
        Me.pnlShowBuildingHours.Visible = False
        '
        'pnlVIPEvent
        '
        Me.pnlVIPEvent.Controls.Add(Me.chkVIPEvent)
        Me.pnlVIPEvent.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlVIPEvent.Location = New System.Drawing.Point(0, 240)
        Me.pnlVIPEvent.Name = "pnlVIPEvent"
        Me.pnlVIPEvent.Size = New System.Drawing.Size(648, 24)
        Me.pnlVIPEvent.TabIndex = 10
        Me.pnlVIPEvent.Visible = False
        '
        'pnlPrintBlankRoomCards
        '
        Me.pnlPrintBlankRoomCards.Controls.Add(Me.chkPrintBlankRoomCards)
        Me.pnlPrintBlankRoomCards.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPrintBlankRoomCards.Location = New System.Drawing.Point(0, 264)
        Me.pnlPrintBlankRoomCards.Name = "pnlPrintBlankRoomCards"
        Me.pnlPrintBlankRoomCards.Size = New System.Drawing.Size(648, 24)
        Me.pnlPrintBlankRoomCards.TabIndex = 11
        Me.pnlPrintBlankRoomCards.Visible = False
        '
        'pnlFooterMessage
        '
        Me.pnlFooterMessage.Controls.Add(Me.lblFooterMessage)
        Me.pnlFooterMessage.Controls.Add(Me.cboFooterMessage)
        Me.pnlFooterMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFooterMessage.Location = New System.Drawing.Point(0, 288)
        Me.pnlFooterMessage.Name = "pnlFooterMessage"
        Me.pnlFooterMessage.Size = New System.Drawing.Size(648, 24)
        Me.pnlFooterMessage.TabIndex = 12
        Me.pnlFooterMessage.Visible = False
        '
        'pnlPrintLogo
        '
        Me.pnlPrintLogo.Controls.Add(Me.GroupBox1)
        Me.pnlPrintLogo.Controls.Add(Me.chkPrintLogo)
        Me.pnlPrintLogo.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPrintLogo.Location = New System.Drawing.Point(0, 312)
        Me.pnlPrintLogo.Name = "pnlPrintLogo"
        Me.pnlPrintLogo.Size = New System.Drawing.Size(648, 36)
        Me.pnlPrintLogo.TabIndex = 13
        Me.pnlPrintLogo.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoLogoRight)
        Me.GroupBox1.Controls.Add(Me.rdoLogoLeft)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.GroupBox1.Location = New System.Drawing.Point(346, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(133, 33)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Location"
        '
        'rdoLogoRight
        '
        Me.rdoLogoRight.AutoSize = True
        Me.rdoLogoRight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoLogoRight.Location = New System.Drawing.Point(71, 13)
        Me.rdoLogoRight.Name = "rdoLogoRight"
        Me.rdoLogoRight.Size = New System.Drawing.Size(50, 17)
        Me.rdoLogoRight.TabIndex = 1
        Me.rdoLogoRight.Tag = "PrintLogoRight"
        Me.rdoLogoRight.Text = "Right"
        Me.rdoLogoRight.UseVisualStyleBackColor = True
        '
        'rdoLogoLeft
        '
        Me.rdoLogoLeft.AutoSize = True
        Me.rdoLogoLeft.Checked = True
        Me.rdoLogoLeft.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoLogoLeft.Location = New System.Drawing.Point(22, 13)
        Me.rdoLogoLeft.Name = "rdoLogoLeft"
        Me.rdoLogoLeft.Size = New System.Drawing.Size(43, 17)
        Me.rdoLogoLeft.TabIndex = 0
        Me.rdoLogoLeft.TabStop = True
        Me.rdoLogoLeft.Tag = "PrintLogoLeft"
        Me.rdoLogoLeft.Text = "Left"
        Me.rdoLogoLeft.UseVisualStyleBackColor = True
        '
        'chkPrintLogo
        '
        Me.chkPrintLogo.AutoEllipsis = True
        Me.chkPrintLogo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintLogo.Location = New System.Drawing.Point(8, 9)
        Me.chkPrintLogo.Name = "chkPrintLogo"
        Me.chkPrintLogo.Size = New System.Drawing.Size(332, 24)
        Me.chkPrintLogo.TabIndex = 1
        Me.chkPrintLogo.Tag = "PrintLogo"
        Me.chkPrintLogo.Text = "Print Logo:"
        '
        'pnlPrintRoomCardsByBookSequence
        '
        Me.pnlPrintRoomCardsByBookSequence.Controls.Add(Me.chkSortRoomCardsByBookSequence)
        Me.pnlPrintRoomCardsByBookSequence.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPrintRoomCardsByBookSequence.Location = New System.Drawing.Point(0, 348)
        Me.pnlPrintRoomCardsByBookSequence.Name = "pnlPrintRoomCardsByBookSequence"
        Me.pnlPrintRoomCardsByBookSequence.Size = New System.Drawing.Size(648, 24)
        Me.pnlPrintRoomCardsByBookSequence.TabIndex = 14
        Me.pnlPrintRoomCardsByBookSequence.Visible = False
        '
        'chkSortRoomCardsByBookSequence
        '
        Me.chkSortRoomCardsByBookSequence.AutoEllipsis = True
        Me.chkSortRoomCardsByBookSequence.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSortRoomCardsByBookSequence.Location = New System.Drawing.Point(8, 0)
        Me.chkSortRoomCardsByBookSequence.Name = "chkSortRoomCardsByBookSequence"
        Me.chkSortRoomCardsByBookSequence.Size = New System.Drawing.Size(332, 24)
        Me.chkSortRoomCardsByBookSequence.TabIndex = 0
        Me.chkSortRoomCardsByBookSequence.Tag = "SortRoomCardsByBookSequence"
        Me.chkSortRoomCardsByBookSequence.Text = "Sort Room Cards By Book Sequence:"
        '
        'pnlShowItemNotes
        '
        Me.pnlShowItemNotes.Controls.Add(Me.chkShowItemNotes)
        Me.pnlShowItemNotes.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowItemNotes.Location = New System.Drawing.Point(0, 372)
        Me.pnlShowItemNotes.Name = "pnlShowItemNotes"
        Me.pnlShowItemNotes.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowItemNotes.TabIndex = 15
        Me.pnlShowItemNotes.Visible = False
        '
        'chkShowItemNotes
        '
        Me.chkShowItemNotes.AutoEllipsis = True
        Me.chkShowItemNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowItemNotes.Checked = True
        Me.chkShowItemNotes.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowItemNotes.Location = New System.Drawing.Point(8, 0)
        Me.chkShowItemNotes.Name = "chkShowItemNotes"
        Me.chkShowItemNotes.Size = New System.Drawing.Size(332, 24)
        Me.chkShowItemNotes.TabIndex = 0
        Me.chkShowItemNotes.Tag = "ShowItemNotes"
        Me.chkShowItemNotes.Text = "Show Item Notes:"
        '
        'pnlShowItemSpecialInstructions
        '
        Me.pnlShowItemSpecialInstructions.Controls.Add(Me.chkShowItemSpecialInstructions)
        Me.pnlShowItemSpecialInstructions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowItemSpecialInstructions.Location = New System.Drawing.Point(0, 396)
        Me.pnlShowItemSpecialInstructions.Name = "pnlShowItemSpecialInstructions"
        Me.pnlShowItemSpecialInstructions.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowItemSpecialInstructions.TabIndex = 16
        Me.pnlShowItemSpecialInstructions.Visible = False
        '
        'chkShowItemSpecialInstructions
        '
        Me.chkShowItemSpecialInstructions.AutoEllipsis = True
        Me.chkShowItemSpecialInstructions.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowItemSpecialInstructions.Checked = True
        Me.chkShowItemSpecialInstructions.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowItemSpecialInstructions.Location = New System.Drawing.Point(8, 0)
        Me.chkShowItemSpecialInstructions.Name = "chkShowItemSpecialInstructions"
        Me.chkShowItemSpecialInstructions.Size = New System.Drawing.Size(332, 24)
        Me.chkShowItemSpecialInstructions.TabIndex = 0
        Me.chkShowItemSpecialInstructions.Tag = "ShowItemSpecialInstructions"
        Me.chkShowItemSpecialInstructions.Text = "Show Item Special Instructions:"
        '
        'pnlUseCalendarStyles
        '
        Me.pnlUseCalendarStyles.Controls.Add(Me.chkUseCalendarStyles)
        Me.pnlUseCalendarStyles.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlUseCalendarStyles.Location = New System.Drawing.Point(0, 444)
        Me.pnlUseCalendarStyles.Name = "pnlUseCalendarStyles"
        Me.pnlUseCalendarStyles.Size = New System.Drawing.Size(648, 24)
        Me.pnlUseCalendarStyles.TabIndex = 17
        Me.pnlUseCalendarStyles.Visible = False
        '
        'chkUseCalendarStyles
        '
        Me.chkUseCalendarStyles.AutoEllipsis = True
        Me.chkUseCalendarStyles.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseCalendarStyles.Location = New System.Drawing.Point(8, 0)
        Me.chkUseCalendarStyles.Name = "chkUseCalendarStyles"
        Me.chkUseCalendarStyles.Size = New System.Drawing.Size(332, 24)
        Me.chkUseCalendarStyles.TabIndex = 0
        Me.chkUseCalendarStyles.Tag = "UseCalendarStyles"
        Me.chkUseCalendarStyles.Text = "Use Calendar Styles:"
        '
        'btnView
        '
        Me.btnView.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnView.AutoEllipsis = True
        Me.btnView.Location = New System.Drawing.Point(285, 383)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 2
        Me.btnView.Text = "&View"
        Me.btnView.UseVisualStyleBackColor = True
        Me.btnView.Visible = False
        '
        'pnlPrintComboRoomComponents
        '
        Me.pnlPrintComboRoomComponents.Controls.Add(Me.chkPrintComboRoomComponents)
        Me.pnlPrintComboRoomComponents.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPrintComboRoomComponents.Location = New System.Drawing.Point(0, 468)
        Me.pnlPrintComboRoomComponents.Name = "pnlPrintComboRoomComponents"
        Me.pnlPrintComboRoomComponents.Size = New System.Drawing.Size(648, 24)
        Me.pnlPrintComboRoomComponents.TabIndex = 18
        Me.pnlPrintComboRoomComponents.Visible = False
        '
        'chkPrintComboRoomComponents
        '
        Me.chkPrintComboRoomComponents.AutoEllipsis = True
        Me.chkPrintComboRoomComponents.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintComboRoomComponents.Location = New System.Drawing.Point(8, 0)
        Me.chkPrintComboRoomComponents.Name = "chkPrintComboRoomComponents"
        Me.chkPrintComboRoomComponents.Size = New System.Drawing.Size(332, 24)
        Me.chkPrintComboRoomComponents.TabIndex = 0
        Me.chkPrintComboRoomComponents.Tag = "PrintComboRoomComponents"
        Me.chkPrintComboRoomComponents.Text = "Print Combo Room Components:"
        '
        'pnlShowUDFs
        '
        Me.pnlShowUDFs.Controls.Add(Me.chkShowUDFs)
        Me.pnlShowUDFs.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowUDFs.Location = New System.Drawing.Point(0, 492)
        Me.pnlShowUDFs.Name = "pnlShowUDFs"
        Me.pnlShowUDFs.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowUDFs.TabIndex = 19
        Me.pnlShowUDFs.Visible = False
        '
        'chkShowUDFs
        '
        Me.chkShowUDFs.AutoEllipsis = True
        Me.chkShowUDFs.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowUDFs.Location = New System.Drawing.Point(8, 0)
        Me.chkShowUDFs.Name = "chkShowUDFs"
        Me.chkShowUDFs.Size = New System.Drawing.Size(332, 24)
        Me.chkShowUDFs.TabIndex = 0
        Me.chkShowUDFs.Tag = "ShowUDFs"
        Me.chkShowUDFs.Text = "Show User Defined Fields:"
        '
        'pnlShowBookingChangesOnly
        '
        Me.pnlShowBookingChangesOnly.Controls.Add(Me.lblWithinDays)
        Me.pnlShowBookingChangesOnly.Controls.Add(Me.numBookingChangeDays)
        Me.pnlShowBookingChangesOnly.Controls.Add(Me.chkShowBookingChangesOnly)
        Me.pnlShowBookingChangesOnly.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowBookingChangesOnly.Location = New System.Drawing.Point(0, 516)
        Me.pnlShowBookingChangesOnly.Name = "pnlShowBookingChangesOnly"
        Me.pnlShowBookingChangesOnly.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowBookingChangesOnly.TabIndex = 20
        Me.pnlShowBookingChangesOnly.Visible = False
        '
        'lblWithinDays
        '
        Me.lblWithinDays.AutoEllipsis = True
        Me.lblWithinDays.AutoSize = True
        Me.lblWithinDays.HighlightBorder = False
        Me.lblWithinDays.Location = New System.Drawing.Point(346, 5)
        Me.lblWithinDays.Name = "lblWithinDays"
        Me.lblWithinDays.Size = New System.Drawing.Size(67, 13)
        Me.lblWithinDays.TabIndex = 3
        Me.lblWithinDays.Text = "Within Days:"
        Me.lblWithinDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numBookingChangeDays
        '
        Me.numBookingChangeDays.DecimalPlaces = 0
        Me.numBookingChangeDays.DefaultValue = 0R
        Me.numBookingChangeDays.Enabled = False
        Me.numBookingChangeDays.Location = New System.Drawing.Point(433, 2)
        Me.numBookingChangeDays.MaximumValue = 999999.0R
        Me.numBookingChangeDays.MinimumValue = 0R
        Me.numBookingChangeDays.Name = "numBookingChangeDays"
        Me.numBookingChangeDays.Nullable = False
        Me.numBookingChangeDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.numBookingChangeDays.Size = New System.Drawing.Size(60, 20)
        Me.numBookingChangeDays.TabIndex = 2
        Me.numBookingChangeDays.Tag = "BookingChangeDays"
        Me.numBookingChangeDays.Text = "0"
        Me.numBookingChangeDays.Value = 0R
        '
        'chkShowBookingChangesOnly
        '
        Me.chkShowBookingChangesOnly.AutoEllipsis = True
        Me.chkShowBookingChangesOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowBookingChangesOnly.Location = New System.Drawing.Point(8, 0)
        Me.chkShowBookingChangesOnly.Name = "chkShowBookingChangesOnly"
        Me.chkShowBookingChangesOnly.Size = New System.Drawing.Size(332, 24)
        Me.chkShowBookingChangesOnly.TabIndex = 0
        Me.chkShowBookingChangesOnly.Tag = "ShowBookingChangesOnly"
        Me.chkShowBookingChangesOnly.Text = "Show Booking Changes Only:"
        '
        'pnlShowVideoConference
        '
        Me.pnlShowVideoConference.Controls.Add(Me.cboVideoConferenceHostLocation)
        Me.pnlShowVideoConference.Controls.Add(Me.lblHostLocation)
        Me.pnlShowVideoConference.Controls.Add(Me.chkVideoConference)
        Me.pnlShowVideoConference.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowVideoConference.Location = New System.Drawing.Point(0, 540)
        Me.pnlShowVideoConference.Name = "pnlShowVideoConference"
        Me.pnlShowVideoConference.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowVideoConference.TabIndex = 21
        Me.pnlShowVideoConference.Visible = False
        '
        'cboVideoConferenceHostLocation
        '
        Me.cboVideoConferenceHostLocation.DisplayMember = "Description"
        Me.cboVideoConferenceHostLocation.Enabled = False
        Me.cboVideoConferenceHostLocation.FormattingEnabled = True
        Me.cboVideoConferenceHostLocation.InitialValueIsNothing = True
        Me.cboVideoConferenceHostLocation.Location = New System.Drawing.Point(433, 2)
        Me.cboVideoConferenceHostLocation.Name = "cboVideoConferenceHostLocation"
        Me.cboVideoConferenceHostLocation.PreventDropDown = False
        Me.cboVideoConferenceHostLocation.SelectNothingFlag = True
        Me.cboVideoConferenceHostLocation.Size = New System.Drawing.Size(212, 21)
        Me.cboVideoConferenceHostLocation.TabIndex = 4
        Me.cboVideoConferenceHostLocation.Tag = "VideoConferenceHostLocationID"
        Me.cboVideoConferenceHostLocation.ValueMember = "ID"
        '
        'lblHostLocation
        '
        Me.lblHostLocation.AutoEllipsis = True
        Me.lblHostLocation.AutoSize = True
        Me.lblHostLocation.HighlightBorder = False
        Me.lblHostLocation.Location = New System.Drawing.Point(346, 5)
        Me.lblHostLocation.Name = "lblHostLocation"
        Me.lblHostLocation.Size = New System.Drawing.Size(56, 13)
        Me.lblHostLocation.TabIndex = 3
        Me.lblHostLocation.Text = "End Point:"
        Me.lblHostLocation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkVideoConference
        '
        Me.chkVideoConference.AutoEllipsis = True
        Me.chkVideoConference.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVideoConference.Location = New System.Drawing.Point(8, 0)
        Me.chkVideoConference.Name = "chkVideoConference"
        Me.chkVideoConference.Size = New System.Drawing.Size(332, 24)
        Me.chkVideoConference.TabIndex = 0
        Me.chkVideoConference.Tag = "VideoConference"
        Me.chkVideoConference.Text = "Video Conference:"
        '
        'pnlShowItemSelections
        '
        Me.pnlShowItemSelections.Controls.Add(Me.chkShowItemSelections)
        Me.pnlShowItemSelections.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowItemSelections.Location = New System.Drawing.Point(0, 420)
        Me.pnlShowItemSelections.Name = "pnlShowItemSelections"
        Me.pnlShowItemSelections.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowItemSelections.TabIndex = 22
        Me.pnlShowItemSelections.Visible = False
        '
        'chkShowItemSelections
        '
        Me.chkShowItemSelections.AutoEllipsis = True
        Me.chkShowItemSelections.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowItemSelections.Checked = True
        Me.chkShowItemSelections.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowItemSelections.Location = New System.Drawing.Point(8, 0)
        Me.chkShowItemSelections.Name = "chkShowItemSelections"
        Me.chkShowItemSelections.Size = New System.Drawing.Size(332, 24)
        Me.chkShowItemSelections.TabIndex = 0
        Me.chkShowItemSelections.Tag = "ShowItemSelections"
        Me.chkShowItemSelections.Text = "Show Item Selections:"
        '
        'pnlBuildingHoursValidation
        '
        Me.pnlBuildingHoursValidation.Controls.Add(Me.lblBuildingHoursValidation)
        Me.pnlBuildingHoursValidation.Controls.Add(Me.cboBuildingHoursValidation)
        Me.pnlBuildingHoursValidation.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBuildingHoursValidation.Location = New System.Drawing.Point(0, 564)
        Me.pnlBuildingHoursValidation.Name = "pnlBuildingHoursValidation"
        Me.pnlBuildingHoursValidation.Size = New System.Drawing.Size(648, 28)
        Me.pnlBuildingHoursValidation.TabIndex = 23
        Me.pnlBuildingHoursValidation.Visible = False
        '
        'lblBuildingHoursValidation
        '
        Me.lblBuildingHoursValidation.AutoEllipsis = True
        Me.lblBuildingHoursValidation.HighlightBorder = False
        Me.lblBuildingHoursValidation.Location = New System.Drawing.Point(8, 4)
        Me.lblBuildingHoursValidation.Name = "lblBuildingHoursValidation"
        Me.lblBuildingHoursValidation.Size = New System.Drawing.Size(308, 18)
        Me.lblBuildingHoursValidation.TabIndex = 12
        Me.lblBuildingHoursValidation.Text = "Validation of Building Hours:"
        Me.lblBuildingHoursValidation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBuildingHoursValidation
        '
        Me.cboBuildingHoursValidation.DisplayMember = "Description"
        Me.cboBuildingHoursValidation.FormattingEnabled = True
        Me.cboBuildingHoursValidation.InitialValueIsNothing = False
        Me.cboBuildingHoursValidation.Location = New System.Drawing.Point(324, 4)
        Me.cboBuildingHoursValidation.Name = "cboBuildingHoursValidation"
        Me.cboBuildingHoursValidation.PreventDropDown = False
        Me.cboBuildingHoursValidation.SelectNothingFlag = False
        Me.cboBuildingHoursValidation.Size = New System.Drawing.Size(212, 21)
        Me.cboBuildingHoursValidation.TabIndex = 0
        Me.cboBuildingHoursValidation.Tag = "BuildingHoursValidation"
        Me.cboBuildingHoursValidation.ValueMember = "ID"
        '
        'pnlSuppressEndTime
        '
        Me.pnlSuppressEndTime.Controls.Add(Me.chkSuppressEndTime)
        Me.pnlSuppressEndTime.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSuppressEndTime.Location = New System.Drawing.Point(0, 592)
        Me.pnlSuppressEndTime.Name = "pnlSuppressEndTime"
        Me.pnlSuppressEndTime.Size = New System.Drawing.Size(648, 24)
        Me.pnlSuppressEndTime.TabIndex = 24
        Me.pnlSuppressEndTime.Visible = False
        '
        'chkSuppressEndTime
        '
        Me.chkSuppressEndTime.AutoEllipsis = True
        Me.chkSuppressEndTime.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSuppressEndTime.Location = New System.Drawing.Point(8, 0)
        Me.chkSuppressEndTime.Name = "chkSuppressEndTime"
        Me.chkSuppressEndTime.Size = New System.Drawing.Size(332, 24)
        Me.chkSuppressEndTime.TabIndex = 0
        Me.chkSuppressEndTime.Tag = "SuppressEndTime"
        Me.chkSuppressEndTime.Text = "Suppress End Time:"
        '
        'pnlRoomCardsMultipleEvents
        '
        Me.pnlRoomCardsMultipleEvents.Controls.Add(Me.chkRoomCardsMultipleEvents)
        Me.pnlRoomCardsMultipleEvents.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRoomCardsMultipleEvents.Location = New System.Drawing.Point(0, 616)
        Me.pnlRoomCardsMultipleEvents.Name = "pnlRoomCardsMultipleEvents"
        Me.pnlRoomCardsMultipleEvents.Size = New System.Drawing.Size(648, 24)
        Me.pnlRoomCardsMultipleEvents.TabIndex = 25
        Me.pnlRoomCardsMultipleEvents.Visible = False
        '
        'chkRoomCardsMultipleEvents
        '
        Me.chkRoomCardsMultipleEvents.AutoEllipsis = True
        Me.chkRoomCardsMultipleEvents.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRoomCardsMultipleEvents.Location = New System.Drawing.Point(8, 0)
        Me.chkRoomCardsMultipleEvents.Name = "chkRoomCardsMultipleEvents"
        Me.chkRoomCardsMultipleEvents.Size = New System.Drawing.Size(332, 24)
        Me.chkRoomCardsMultipleEvents.TabIndex = 0
        Me.chkRoomCardsMultipleEvents.Tag = "RoomCardsMultipleEvents"
        Me.chkRoomCardsMultipleEvents.Text = "Display Multiple Bookings On Room Cards (Custom Formats):"
        '
        'pnlShowEventAreas
        '
        Me.pnlShowEventAreas.Controls.Add(Me.chkShowEventAreas)
        Me.pnlShowEventAreas.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowEventAreas.Location = New System.Drawing.Point(0, 640)
        Me.pnlShowEventAreas.Name = "pnlShowEventAreas"
        Me.pnlShowEventAreas.Size = New System.Drawing.Size(648, 24)
        Me.pnlShowEventAreas.TabIndex = 26
        Me.pnlShowEventAreas.Visible = False
        '
        'chkShowEventAreas
        '
        Me.chkShowEventAreas.AutoEllipsis = True
        Me.chkShowEventAreas.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowEventAreas.Location = New System.Drawing.Point(8, 0)
        Me.chkShowEventAreas.Name = "chkShowEventAreas"
        Me.chkShowEventAreas.Size = New System.Drawing.Size(332, 24)
        Me.chkShowEventAreas.TabIndex = 0
        Me.chkShowEventAreas.Tag = "ShowEventArea"
        Me.chkShowEventAreas.Text = "Show Related Bookings (Reservation Formats Only):"
        '
        'frmReportSetupDaily
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(664, 409)
        Me.Controls.Add(Me.btnView)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(680, 448)
        Me.Name = "frmReportSetupDaily"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.UseEndTime = True
        Me.Controls.SetChildIndex(Me.btnView, 0)
        Me.Controls.SetChildIndex(Me.pnlOptions, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnPrintPreview, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.lblCopiesToPrint, 0)
        Me.Controls.SetChildIndex(Me.tabReportSetup, 0)
        Me.Controls.SetChildIndex(Me.txtCopiesToPrint, 0)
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
        Me.pnlStartHeaderOnNewPage.ResumeLayout(False)
        Me.pnlShowDetail.ResumeLayout(False)
        Me.pnlDays.ResumeLayout(False)
        Me.pnlDays.PerformLayout()
        Me.pnlShowPrice.ResumeLayout(False)
        Me.pnlServiceOrderDetailsOnly.ResumeLayout(False)
        Me.pnlExcludeCrossingMidnight.ResumeLayout(False)
        Me.pnlKeepTogether.ResumeLayout(False)
        Me.pnlOverbookedOnly.ResumeLayout(False)
        Me.pnlShowHolidays.ResumeLayout(False)
        Me.pnlShowBuildingHours.ResumeLayout(False)
        Me.pnlVIPEvent.ResumeLayout(False)
        Me.pnlPrintBlankRoomCards.ResumeLayout(False)
        Me.pnlFooterMessage.ResumeLayout(False)
        Me.pnlFooterMessage.PerformLayout()
        Me.pnlPrintLogo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.pnlPrintRoomCardsByBookSequence.ResumeLayout(False)
        Me.pnlShowItemNotes.ResumeLayout(False)
        Me.pnlShowItemSpecialInstructions.ResumeLayout(False)
        Me.pnlUseCalendarStyles.ResumeLayout(False)
        Me.pnlPrintComboRoomComponents.ResumeLayout(False)
        Me.pnlShowUDFs.ResumeLayout(False)
        Me.pnlShowBookingChangesOnly.ResumeLayout(False)
        Me.pnlShowBookingChangesOnly.PerformLayout()
        Me.pnlShowVideoConference.ResumeLayout(False)
        Me.pnlShowVideoConference.PerformLayout()
        Me.pnlShowItemSelections.ResumeLayout(False)
        Me.pnlBuildingHoursValidation.ResumeLayout(False)
        Me.pnlSuppressEndTime.ResumeLayout(False)
        Me.pnlRoomCardsMultipleEvents.ResumeLayout(False)
        Me.pnlShowEventAreas.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
