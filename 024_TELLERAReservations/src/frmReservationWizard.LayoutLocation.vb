Partial Class frmReservationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationWizard))
        Me.pnlWizard1 = New System.Windows.Forms.Panel()
        Me.pnlCalendaring = New System.Windows.Forms.Panel()
        Me.Label30 = New TELLERA.Common.Controls.Label()
        Me.rdoCalendarExchange = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoCalendarStandard = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label23 = New TELLERA.Common.Controls.Label()
        Me.Label28 = New TELLERA.Common.Controls.Label()
        Me.picReconfirmDate = New System.Windows.Forms.PictureBox()
        Me.picStatus = New System.Windows.Forms.PictureBox()
        Me.picTimeZone = New System.Windows.Forms.PictureBox()
        Me.picEndTime = New System.Windows.Forms.PictureBox()
        Me.picStartTime = New System.Windows.Forms.PictureBox()
        Me.timEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.Label21 = New TELLERA.Common.Controls.Label()
        Me.calReconfirmDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.lblReconfirmDate = New TELLERA.Common.Controls.Label()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.tabRooms = New System.Windows.Forms.TabControl()
        Me.tabLocation = New System.Windows.Forms.TabPage()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.rdoSpecificRoom = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoBestFit = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoStandard = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlRoom = New System.Windows.Forms.Panel()
        Me.picSpecificRoom = New System.Windows.Forms.PictureBox()
        Me.picTempRoomDescription = New System.Windows.Forms.PictureBox()
        Me.txtRoomDescription = New System.Windows.Forms.TextBox()
        Me.lblTempRoomDescription = New TELLERA.Common.Controls.Label()
        Me.lblRoom = New TELLERA.Common.Controls.Label()
        Me.txtTempRoomDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.btnSearchRoom = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.pnlBuilding = New System.Windows.Forms.Panel()
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.pnlRoomSpecifications = New System.Windows.Forms.Panel()
        Me.picFloor = New System.Windows.Forms.PictureBox()
        Me.picRoomType = New System.Windows.Forms.PictureBox()
        Me.lblRoomType = New TELLERA.Common.Controls.Label()
        Me.lblRoomSpecifications = New TELLERA.Common.Controls.Label()
        Me.lblFloor = New TELLERA.Common.Controls.Label()
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.cboFloor = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlSetup = New System.Windows.Forms.Panel()
        Me.picSetupTypeSearch = New System.Windows.Forms.PictureBox()
        Me.Label16 = New TELLERA.Common.Controls.Label()
        Me.Label17 = New TELLERA.Common.Controls.Label()
        Me.txtCapacity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.cboSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.tabFeatures = New System.Windows.Forms.TabPage()
        Me.btnFeaturesUnselectAll = New TELLERA.Common.Controls.Button()
        Me.dgvFeatures = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblTimeZone = New TELLERA.Common.Controls.Label()
        Me.cboTimeZone = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.lblTime = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.tabDates = New System.Windows.Forms.TabControl()
        Me.tabCalendar = New System.Windows.Forms.TabPage()
        Me.picDates = New System.Windows.Forms.PictureBox()
        Me.pnlCalendarButtons = New System.Windows.Forms.Panel()
        Me.btnClearAllDates = New TELLERA.Common.Controls.Button()
        Me.btnClearMonth = New TELLERA.Common.Controls.Button()
        Me.btnDatePattern = New TELLERA.Common.Controls.Button()
        Me.calCalendar = New TELLERA.Common.BaseObjects.Calendar()
        Me.tabSelectedDates = New System.Windows.Forms.TabPage()
        Me.btnHolidays = New TELLERA.Common.Controls.Button()
        Me.btnGoToDate = New TELLERA.Common.Controls.Button()
        Me.btnRemove = New TELLERA.Common.Controls.Button()
        Me.dgvSelectedDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblNextDay = New TELLERA.Common.Controls.Label()
        Me.pnlSetupTeardown = New System.Windows.Forms.Panel()
        Me.cboSetupTeardown = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label24 = New TELLERA.Common.Controls.Label()
        Me.txtSetupHours = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkDefaultSetupTeardown = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label25 = New TELLERA.Common.Controls.Label()
        Me.txtTeardownHours = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem()
        Me.lblProximityCode = New TELLERA.Common.Controls.Label()
        Me.txtProximityCode = New System.Windows.Forms.TextBox()
        Me.tabRoomsAvailable = New System.Windows.Forms.TabControl()
        Me.tabAvailable = New System.Windows.Forms.TabPage()
        Me.splPanel2 = New System.Windows.Forms.SplitContainer()
        Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnBuildingHours = New TELLERA.Common.Controls.Button()
        Me.lblAvailableAllDay = New TELLERA.Common.Controls.Label()
        Me.lblLegend = New TELLERA.Common.Controls.Label()
        Me.btnRoomInfo = New TELLERA.Common.Controls.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnAddAll = New TELLERA.Common.Controls.Button()
        Me.btnAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button()
        Me.dgvSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabConflict = New System.Windows.Forms.TabPage()
        Me.dgvConflictDetails = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.dgvConflict = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlWizard2 = New System.Windows.Forms.Panel()
        Me.pnlWizard3 = New System.Windows.Forms.Panel()
        Me.chkVideoConference = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.picSecondContactTemp = New System.Windows.Forms.PictureBox()
        Me.picSecondContact = New System.Windows.Forms.PictureBox()
        Me.picFirstContactTemp = New System.Windows.Forms.PictureBox()
        Me.picFirstContact = New System.Windows.Forms.PictureBox()
        Me.picGroup = New System.Windows.Forms.PictureBox()
        Me.picReservationSource = New System.Windows.Forms.PictureBox()
        Me.picEventType = New System.Windows.Forms.PictureBox()
        Me.picEventName = New System.Windows.Forms.PictureBox()
        Me.tabPanel3 = New System.Windows.Forms.TabControl()
        Me.tabSetup = New System.Windows.Forms.TabPage()
        Me.picSetupCount = New System.Windows.Forms.PictureBox()
        Me.picSetupType = New System.Windows.Forms.PictureBox()
        Me.lblSetupNotes = New TELLERA.Common.Controls.Label()
        Me.txtSetupNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.cboRoomSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label42 = New TELLERA.Common.Controls.Label()
        Me.Label43 = New TELLERA.Common.Controls.Label()
        Me.txtSetupCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.tabBilling = New System.Windows.Forms.TabPage()
        Me.btnPONumberSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.picSalesPerson = New System.Windows.Forms.PictureBox()
        Me.picPONumber = New System.Windows.Forms.PictureBox()
        Me.picPaymentType = New System.Windows.Forms.PictureBox()
        Me.picSalesCategory = New System.Windows.Forms.PictureBox()
        Me.picBillingReference = New System.Windows.Forms.PictureBox()
        Me.picRatePlan = New System.Windows.Forms.PictureBox()
        Me.txtBillingReference = New System.Windows.Forms.TextBox()
        Me.lblPricingPlan = New TELLERA.Common.Controls.Label()
        Me.lblSalesCategory = New TELLERA.Common.Controls.Label()
        Me.btnBillingReferenceSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.lblBillingReference = New TELLERA.Common.Controls.Label()
        Me.cboSalesCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboRatePlan = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboPaymentType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSalesperson = New TELLERA.Common.Controls.Label()
        Me.lblPONumber = New TELLERA.Common.Controls.Label()
        Me.cboSalesPerson = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtPONumber = New System.Windows.Forms.TextBox()
        Me.lblPaymentType = New TELLERA.Common.Controls.Label()
        Me.tabComment = New System.Windows.Forms.TabPage()
        Me.lblLiteComment = New TELLERA.Common.Controls.Label()
        Me.txtComment = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.tabOther = New System.Windows.Forms.TabPage()
        Me.txtURL = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.picURL = New System.Windows.Forms.PictureBox()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.picCalendarStyle = New System.Windows.Forms.PictureBox()
        Me.picEstimatedCount = New System.Windows.Forms.PictureBox()
        Me.picEventCoordinator = New System.Windows.Forms.PictureBox()
        Me.lblEstimatedCount = New TELLERA.Common.Controls.Label()
        Me.numEstimatedCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblEventCoordinator = New TELLERA.Common.Controls.Label()
        Me.cboEventCoordinator = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCalendarStyle = New TELLERA.Common.Controls.Label()
        Me.cboCalendarStyle = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.tabVirtual = New System.Windows.Forms.TabPage()
        Me.lblLoadingTemplates = New TELLERA.Common.Controls.Label()
        Me.picLoadingTemplates = New System.Windows.Forms.PictureBox()
        Me.picWebTemplate = New System.Windows.Forms.PictureBox()
        Me.cboWebTemplate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblWebTemplate = New TELLERA.Common.Controls.Label()
        Me.picWebUser = New System.Windows.Forms.PictureBox()
        Me.btnResetWebUser = New TELLERA.Common.Controls.Button()
        Me.btnSearchWebUser = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.txtWebUser = New System.Windows.Forms.TextBox()
        Me.lblWebUser = New TELLERA.Common.Controls.Label()
        Me.tabUDFs = New System.Windows.Forms.TabPage()
        Me.dgvUDFs = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlUDFControls = New System.Windows.Forms.Panel()
        Me.btnClearValue = New TELLERA.Common.Controls.Button()
        Me.picUDFs = New System.Windows.Forms.PictureBox()
        Me.btnUDFSetValue = New TELLERA.Common.Controls.Button()
        Me.tabVideoConference = New System.Windows.Forms.TabPage()
        Me.picHostLocation = New System.Windows.Forms.PictureBox()
        Me.cboHostLocation = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.imgFields = New System.Windows.Forms.ImageList(Me.components)
        Me.pnlSecondContactInfo = New System.Windows.Forms.Panel()
        Me.lcbAltPhoneLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.lcbAltFaxLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.txtSecondContactEmail = New System.Windows.Forms.TextBox()
        Me.Label38 = New TELLERA.Common.Controls.Label()
        Me.txtSecondContactFax = New System.Windows.Forms.TextBox()
        Me.txtSecondContactPhone = New System.Windows.Forms.TextBox()
        Me.pnlFirstContactInfo = New System.Windows.Forms.Panel()
        Me.lcbFaxLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.lcbPhoneLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.picFirstContactEmailAddress = New System.Windows.Forms.PictureBox()
        Me.picFirstContactFax = New System.Windows.Forms.PictureBox()
        Me.picFirstContactPhone = New System.Windows.Forms.PictureBox()
        Me.txtFirstContactEmail = New System.Windows.Forms.TextBox()
        Me.Label37 = New TELLERA.Common.Controls.Label()
        Me.txtFirstContactFax = New System.Windows.Forms.TextBox()
        Me.txtFirstContactPhone = New System.Windows.Forms.TextBox()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.txtSecondContactTemp = New System.Windows.Forms.TextBox()
        Me.lblSecondContactTemp = New TELLERA.Common.Controls.Label()
        Me.lblSecondContact = New TELLERA.Common.Controls.Label()
        Me.cboSecondContact = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtFirstContactTemp = New System.Windows.Forms.TextBox()
        Me.lblFirstContactTemp = New TELLERA.Common.Controls.Label()
        Me.btnNewContact = New TELLERA.Common.Controls.NewButton(Me.components)
        Me.lblFirstContact = New TELLERA.Common.Controls.Label()
        Me.cboFirstContact = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.cboGroup = New TELLERA.Common.Controls.AutoCompleteComboBox(Me.components)
        Me.lblSource = New TELLERA.Common.Controls.Label()
        Me.cboReservationSource = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label32 = New TELLERA.Common.Controls.Label()
        Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkVIPEvent = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblGroupContact = New TELLERA.Common.Controls.Label()
        Me.Label29 = New TELLERA.Common.Controls.Label()
        Me.Label26 = New TELLERA.Common.Controls.Label()
        Me.Label27 = New TELLERA.Common.Controls.Label()
        Me.txtEventName = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnNext = New TELLERA.Common.Controls.Button()
        Me.btnPrevious = New TELLERA.Common.Controls.Button()
        Me.btnReset = New TELLERA.Common.Controls.Button()
        Me.Label22 = New TELLERA.Common.Controls.Label()
        Me.pnlWizard3AddBookings = New System.Windows.Forms.Panel()
        Me.pnlVCHost = New System.Windows.Forms.Panel()
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.picAddBookingVCHost = New System.Windows.Forms.PictureBox()
        Me.cboAddBookingsVCHost = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.picAddBookingsSetupCount = New System.Windows.Forms.PictureBox()
        Me.picAddBookingsSetupType = New System.Windows.Forms.PictureBox()
        Me.picAddBookingsEventType = New System.Windows.Forms.PictureBox()
        Me.picAddBookingsEventName = New System.Windows.Forms.PictureBox()
        Me.lblAddBookingsSetupNotes = New TELLERA.Common.Controls.Label()
        Me.txtAddBookingsSetupNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtAddBookingsSetupCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblAddBookingsRoomSetup = New TELLERA.Common.Controls.Label()
        Me.Label53 = New TELLERA.Common.Controls.Label()
        Me.Label34 = New TELLERA.Common.Controls.Label()
        Me.Label41 = New TELLERA.Common.Controls.Label()
        Me.cboAddBookingsSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label48 = New TELLERA.Common.Controls.Label()
        Me.cboAddBookingsEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label49 = New TELLERA.Common.Controls.Label()
        Me.Label50 = New TELLERA.Common.Controls.Label()
        Me.txtAddBookingsEventName = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label51 = New TELLERA.Common.Controls.Label()
        Me.pnlWizardBase = New System.Windows.Forms.Panel()
        Me.ctxOptions = New System.Windows.Forms.ContextMenu()
        Me.mnuOptionsStandardSearch = New System.Windows.Forms.MenuItem()
        Me.mnuShowAvailableAllDay = New System.Windows.Forms.MenuItem()
        Me.mnuNumberOfRooms = New System.Windows.Forms.MenuItem()
        Me.mnu1000 = New System.Windows.Forms.MenuItem()
        Me.mnu2500 = New System.Windows.Forms.MenuItem()
        Me.mnu5000 = New System.Windows.Forms.MenuItem()
        Me.mnuUnlimited = New System.Windows.Forms.MenuItem()
        Me.mnuSortRoomsBySequence = New System.Windows.Forms.MenuItem()
        Me.btnGroupInfo = New TELLERA.Common.Controls.Button()
        Me.pnlToolbar = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.mcbWizardTemplate = New TELLERA.Common.Controls.MenuComboBox()
        Me.lblWizardTemplate = New TELLERA.Common.Controls.Label()
        Me.pnlWizard1.SuspendLayout()
        Me.pnlCalendaring.SuspendLayout()
        CType(Me.picReconfirmDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTimeZone, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEndTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picStartTime, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabRooms.SuspendLayout()
        Me.tabLocation.SuspendLayout()
        Me.pnlRoom.SuspendLayout()
        CType(Me.picSpecificRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picTempRoomDescription, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBuilding.SuspendLayout()
        Me.pnlRoomSpecifications.SuspendLayout()
        CType(Me.picFloor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoomType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSetup.SuspendLayout()
        CType(Me.picSetupTypeSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabFeatures.SuspendLayout()
        CType(Me.dgvFeatures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabDates.SuspendLayout()
        Me.tabCalendar.SuspendLayout()
        CType(Me.picDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlCalendarButtons.SuspendLayout()
        Me.tabSelectedDates.SuspendLayout()
        CType(Me.dgvSelectedDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSetupTeardown.SuspendLayout()
        Me.tabRoomsAvailable.SuspendLayout()
        Me.tabAvailable.SuspendLayout()
        CType(Me.splPanel2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splPanel2.Panel1.SuspendLayout()
        Me.splPanel2.Panel2.SuspendLayout()
        Me.splPanel2.SuspendLayout()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabConflict.SuspendLayout()
        CType(Me.dgvConflictDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvConflict, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWizard2.SuspendLayout()
        Me.pnlWizard3.SuspendLayout()
        CType(Me.picSecondContactTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSecondContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFirstContactTemp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFirstContact, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picReservationSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEventType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPanel3.SuspendLayout()
        Me.tabSetup.SuspendLayout()
        CType(Me.picSetupCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSetupType, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabBilling.SuspendLayout()
        CType(Me.picSalesPerson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPONumber, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPaymentType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSalesCategory, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picBillingReference, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRatePlan, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabComment.SuspendLayout()
        Me.tabOther.SuspendLayout()
        CType(Me.picURL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCalendarStyle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEstimatedCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picEventCoordinator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabVirtual.SuspendLayout()
        CType(Me.picLoadingTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWebTemplate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picWebUser, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUDFs.SuspendLayout()
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUDFControls.SuspendLayout()
        CType(Me.picUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabVideoConference.SuspendLayout()
        CType(Me.picHostLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSecondContactInfo.SuspendLayout()
        Me.pnlFirstContactInfo.SuspendLayout()
        CType(Me.picFirstContactEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFirstContactFax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picFirstContactPhone, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWizard3AddBookings.SuspendLayout()
        Me.pnlVCHost.SuspendLayout()
        CType(Me.picAddBookingVCHost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAddBookingsSetupCount, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAddBookingsSetupType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAddBookingsEventType, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picAddBookingsEventName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWizardBase.SuspendLayout()
        Me.pnlToolbar.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'pnlWizard1
        '
        Me.pnlWizard1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard1.Controls.Add(Me.pnlCalendaring)
        Me.pnlWizard1.Controls.Add(Me.picReconfirmDate)
        Me.pnlWizard1.Controls.Add(Me.picStatus)
        Me.pnlWizard1.Controls.Add(Me.picTimeZone)
        Me.pnlWizard1.Controls.Add(Me.picEndTime)
        Me.pnlWizard1.Controls.Add(Me.picStartTime)
        Me.pnlWizard1.Controls.Add(Me.timEndTime)
        Me.pnlWizard1.Controls.Add(Me.Label20)
        Me.pnlWizard1.Controls.Add(Me.Label21)
        Me.pnlWizard1.Controls.Add(Me.calReconfirmDate)
        Me.pnlWizard1.Controls.Add(Me.lblReconfirmDate)
        Me.pnlWizard1.Controls.Add(Me.Label12)
        Me.pnlWizard1.Controls.Add(Me.cboStatus)
        Me.pnlWizard1.Controls.Add(Me.tabRooms)
        Me.pnlWizard1.Controls.Add(Me.lblTimeZone)
        Me.pnlWizard1.Controls.Add(Me.cboTimeZone)
        Me.pnlWizard1.Controls.Add(Me.Label5)
        Me.pnlWizard1.Controls.Add(Me.timStartTime)
        Me.pnlWizard1.Controls.Add(Me.Label4)
        Me.pnlWizard1.Controls.Add(Me.lblTime)
        Me.pnlWizard1.Controls.Add(Me.Label1)
        Me.pnlWizard1.Controls.Add(Me.tabDates)
        Me.pnlWizard1.Controls.Add(Me.lblNextDay)
        Me.pnlWizard1.Controls.Add(Me.pnlSetupTeardown)
        Me.pnlWizard1.Location = New System.Drawing.Point(0, 0)
        Me.pnlWizard1.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlWizard1.Name = "pnlWizard1"
        Me.pnlWizard1.Size = New System.Drawing.Size(951, 571)
        Me.pnlWizard1.TabIndex = 0
        '
        'pnlCalendaring
        '
        Me.pnlCalendaring.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCalendaring.Controls.Add(Me.Label30)
        Me.pnlCalendaring.Controls.Add(Me.rdoCalendarExchange)
        Me.pnlCalendaring.Controls.Add(Me.rdoCalendarStandard)
        Me.pnlCalendaring.Controls.Add(Me.Label23)
        Me.pnlCalendaring.Controls.Add(Me.Label28)
        Me.pnlCalendaring.Location = New System.Drawing.Point(5, 2)
        Me.pnlCalendaring.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlCalendaring.Name = "pnlCalendaring"
        Me.pnlCalendaring.Size = New System.Drawing.Size(941, 55)
        Me.pnlCalendaring.TabIndex = 135
        '
        'Label30
        '
        Me.Label30.AutoEllipsis = True
        Me.Label30.HighlighColor = System.Drawing.Color.Empty
        Me.Label30.HighlightBorder = False
        Me.Label30.Location = New System.Drawing.Point(6, 20)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(90, 25)
        Me.Label30.TabIndex = 49
        Me.Label30.Text = "Method:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoCalendarExchange
        '
        Me.rdoCalendarExchange.AutoSize = True
        Me.rdoCalendarExchange.Location = New System.Drawing.Point(195, 22)
        Me.rdoCalendarExchange.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoCalendarExchange.Name = "rdoCalendarExchange"
        Me.rdoCalendarExchange.Size = New System.Drawing.Size(147, 21)
        Me.rdoCalendarExchange.TabIndex = 48
        Me.rdoCalendarExchange.Text = "Exchange Enabled"
        Me.rdoCalendarExchange.UseVisualStyleBackColor = True
        '
        'rdoCalendarStandard
        '
        Me.rdoCalendarStandard.AutoSize = True
        Me.rdoCalendarStandard.Checked = True
        Me.rdoCalendarStandard.Location = New System.Drawing.Point(96, 22)
        Me.rdoCalendarStandard.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoCalendarStandard.Name = "rdoCalendarStandard"
        Me.rdoCalendarStandard.Size = New System.Drawing.Size(87, 21)
        Me.rdoCalendarStandard.TabIndex = 47
        Me.rdoCalendarStandard.TabStop = True
        Me.rdoCalendarStandard.Text = "Standard"
        Me.rdoCalendarStandard.UseVisualStyleBackColor = True
        '
        'Label23
        '
        Me.Label23.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label23.AutoEllipsis = True
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label23.HighlighColor = System.Drawing.Color.Empty
        Me.Label23.HighlightBorder = False
        Me.Label23.Location = New System.Drawing.Point(25, 0)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(84, 17)
        Me.Label23.TabIndex = 30
        Me.Label23.Text = "Calendaring"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label28.AutoEllipsis = True
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label28.HighlighColor = System.Drawing.Color.Empty
        Me.Label28.HighlightBorder = False
        Me.Label28.Location = New System.Drawing.Point(5, 10)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(926, 2)
        Me.Label28.TabIndex = 29
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picReconfirmDate
        '
        Me.picReconfirmDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picReconfirmDate.Image = CType(resources.GetObject("picReconfirmDate.Image"), System.Drawing.Image)
        Me.picReconfirmDate.Location = New System.Drawing.Point(936, 455)
        Me.picReconfirmDate.Margin = New System.Windows.Forms.Padding(4)
        Me.picReconfirmDate.Name = "picReconfirmDate"
        Me.picReconfirmDate.Size = New System.Drawing.Size(12, 12)
        Me.picReconfirmDate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picReconfirmDate.TabIndex = 134
        Me.picReconfirmDate.TabStop = False
        '
        'picStatus
        '
        Me.picStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picStatus.Image = CType(resources.GetObject("picStatus.Image"), System.Drawing.Image)
        Me.picStatus.Location = New System.Drawing.Point(738, 455)
        Me.picStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.picStatus.Name = "picStatus"
        Me.picStatus.Size = New System.Drawing.Size(12, 12)
        Me.picStatus.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStatus.TabIndex = 133
        Me.picStatus.TabStop = False
        '
        'picTimeZone
        '
        Me.picTimeZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picTimeZone.Image = CType(resources.GetObject("picTimeZone.Image"), System.Drawing.Image)
        Me.picTimeZone.Location = New System.Drawing.Point(428, 484)
        Me.picTimeZone.Margin = New System.Windows.Forms.Padding(4)
        Me.picTimeZone.Name = "picTimeZone"
        Me.picTimeZone.Size = New System.Drawing.Size(12, 12)
        Me.picTimeZone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTimeZone.TabIndex = 132
        Me.picTimeZone.TabStop = False
        '
        'picEndTime
        '
        Me.picEndTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picEndTime.Image = CType(resources.GetObject("picEndTime.Image"), System.Drawing.Image)
        Me.picEndTime.Location = New System.Drawing.Point(380, 455)
        Me.picEndTime.Margin = New System.Windows.Forms.Padding(4)
        Me.picEndTime.Name = "picEndTime"
        Me.picEndTime.Size = New System.Drawing.Size(12, 12)
        Me.picEndTime.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEndTime.TabIndex = 131
        Me.picEndTime.TabStop = False
        '
        'picStartTime
        '
        Me.picStartTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.picStartTime.Image = CType(resources.GetObject("picStartTime.Image"), System.Drawing.Image)
        Me.picStartTime.Location = New System.Drawing.Point(215, 455)
        Me.picStartTime.Margin = New System.Windows.Forms.Padding(4)
        Me.picStartTime.Name = "picStartTime"
        Me.picStartTime.Size = New System.Drawing.Size(12, 12)
        Me.picStartTime.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picStartTime.TabIndex = 130
        Me.picStartTime.TabStop = False
        '
        'timEndTime
        '
        Me.timEndTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.timEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timEndTime.Location = New System.Drawing.Point(270, 451)
        Me.timEndTime.LockTimeSelection = False
        Me.timEndTime.Margin = New System.Windows.Forms.Padding(4)
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New System.Drawing.Size(110, 25)
        Me.timEndTime.TabIndex = 1
        Me.timEndTime.TimeFormat = Nothing
        Me.timEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoEllipsis = True
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label20.HighlighColor = System.Drawing.Color.Empty
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(466, 431)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(48, 17)
        Me.Label20.TabIndex = 28
        Me.Label20.Text = "Status"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoEllipsis = True
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.HighlighColor = System.Drawing.Color.Empty
        Me.Label21.HighlightBorder = False
        Me.Label21.Location = New System.Drawing.Point(441, 441)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(500, 2)
        Me.Label21.TabIndex = 27
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calReconfirmDate
        '
        Me.calReconfirmDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.calReconfirmDate.BackColor = System.Drawing.SystemColors.Control
        Me.calReconfirmDate.BuildingID = 0
        Me.calReconfirmDate.DateFormat = Nothing
        Me.calReconfirmDate.DateSelected = New Date(CType(0, Long))
        Me.calReconfirmDate.Location = New System.Drawing.Point(826, 451)
        Me.calReconfirmDate.Margin = New System.Windows.Forms.Padding(4)
        Me.calReconfirmDate.Name = "calReconfirmDate"
        Me.calReconfirmDate.Size = New System.Drawing.Size(110, 25)
        Me.calReconfirmDate.TabIndex = 8
        '
        'lblReconfirmDate
        '
        Me.lblReconfirmDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblReconfirmDate.AutoEllipsis = True
        Me.lblReconfirmDate.HighlighColor = System.Drawing.Color.Empty
        Me.lblReconfirmDate.HighlightBorder = False
        Me.lblReconfirmDate.Location = New System.Drawing.Point(746, 451)
        Me.lblReconfirmDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblReconfirmDate.Name = "lblReconfirmDate"
        Me.lblReconfirmDate.Size = New System.Drawing.Size(78, 25)
        Me.lblReconfirmDate.TabIndex = 25
        Me.lblReconfirmDate.Text = "Reconfirm:"
        Me.lblReconfirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlighColor = System.Drawing.Color.Empty
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(441, 451)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(90, 25)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Status:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStatus
        '
        Me.cboStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = True
        Me.cboStatus.Location = New System.Drawing.Point(546, 451)
        Me.cboStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = True
        Me.cboStatus.Size = New System.Drawing.Size(189, 24)
        Me.cboStatus.TabIndex = 7
        Me.cboStatus.ValueMember = "ID"
        '
        'tabRooms
        '
        Me.tabRooms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabRooms.Controls.Add(Me.tabLocation)
        Me.tabRooms.Controls.Add(Me.tabFeatures)
        Me.tabRooms.Location = New System.Drawing.Point(446, 65)
        Me.tabRooms.Margin = New System.Windows.Forms.Padding(4)
        Me.tabRooms.Name = "tabRooms"
        Me.tabRooms.SelectedIndex = 0
        Me.tabRooms.Size = New System.Drawing.Size(500, 361)
        Me.tabRooms.TabIndex = 6
        '
        'tabLocation
        '
        Me.tabLocation.Controls.Add(Me.Label3)
        Me.tabLocation.Controls.Add(Me.rdoSpecificRoom)
        Me.tabLocation.Controls.Add(Me.rdoBestFit)
        Me.tabLocation.Controls.Add(Me.rdoStandard)
        Me.tabLocation.Controls.Add(Me.pnlRoom)
        Me.tabLocation.Controls.Add(Me.pnlBuilding)
        Me.tabLocation.Controls.Add(Me.pnlRoomSpecifications)
        Me.tabLocation.Controls.Add(Me.Label9)
        Me.tabLocation.Controls.Add(Me.Label10)
        Me.tabLocation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tabLocation.Location = New System.Drawing.Point(4, 25)
        Me.tabLocation.Margin = New System.Windows.Forms.Padding(4)
        Me.tabLocation.Name = "tabLocation"
        Me.tabLocation.Size = New System.Drawing.Size(492, 332)
        Me.tabLocation.TabIndex = 0
        Me.tabLocation.Text = "Location"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlighColor = System.Drawing.Color.Empty
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(10, 24)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 25)
        Me.Label3.TabIndex = 46
        Me.Label3.Text = "Method:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoSpecificRoom
        '
        Me.rdoSpecificRoom.AutoSize = True
        Me.rdoSpecificRoom.Location = New System.Drawing.Point(290, 26)
        Me.rdoSpecificRoom.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoSpecificRoom.Name = "rdoSpecificRoom"
        Me.rdoSpecificRoom.Size = New System.Drawing.Size(119, 21)
        Me.rdoSpecificRoom.TabIndex = 45
        Me.rdoSpecificRoom.Text = "Specific Room"
        Me.rdoSpecificRoom.UseVisualStyleBackColor = True
        '
        'rdoBestFit
        '
        Me.rdoBestFit.AutoSize = True
        Me.rdoBestFit.Location = New System.Drawing.Point(199, 26)
        Me.rdoBestFit.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoBestFit.Name = "rdoBestFit"
        Me.rdoBestFit.Size = New System.Drawing.Size(76, 21)
        Me.rdoBestFit.TabIndex = 44
        Me.rdoBestFit.Text = "Best Fit"
        Me.rdoBestFit.UseVisualStyleBackColor = True
        '
        'rdoStandard
        '
        Me.rdoStandard.AutoSize = True
        Me.rdoStandard.Checked = True
        Me.rdoStandard.Location = New System.Drawing.Point(100, 26)
        Me.rdoStandard.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoStandard.Name = "rdoStandard"
        Me.rdoStandard.Size = New System.Drawing.Size(87, 21)
        Me.rdoStandard.TabIndex = 43
        Me.rdoStandard.TabStop = True
        Me.rdoStandard.Text = "Standard"
        Me.rdoStandard.UseVisualStyleBackColor = True
        '
        'pnlRoom
        '
        Me.pnlRoom.Controls.Add(Me.picSpecificRoom)
        Me.pnlRoom.Controls.Add(Me.picTempRoomDescription)
        Me.pnlRoom.Controls.Add(Me.txtRoomDescription)
        Me.pnlRoom.Controls.Add(Me.lblTempRoomDescription)
        Me.pnlRoom.Controls.Add(Me.lblRoom)
        Me.pnlRoom.Controls.Add(Me.txtTempRoomDescription)
        Me.pnlRoom.Controls.Add(Me.btnSearchRoom)
        Me.pnlRoom.Enabled = False
        Me.pnlRoom.Location = New System.Drawing.Point(5, 95)
        Me.pnlRoom.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(480, 65)
        Me.pnlRoom.TabIndex = 3
        '
        'picSpecificRoom
        '
        Me.picSpecificRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picSpecificRoom.Image = CType(resources.GetObject("picSpecificRoom.Image"), System.Drawing.Image)
        Me.picSpecificRoom.Location = New System.Drawing.Point(440, 2)
        Me.picSpecificRoom.Margin = New System.Windows.Forms.Padding(4)
        Me.picSpecificRoom.Name = "picSpecificRoom"
        Me.picSpecificRoom.Size = New System.Drawing.Size(12, 12)
        Me.picSpecificRoom.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSpecificRoom.TabIndex = 136
        Me.picSpecificRoom.TabStop = False
        '
        'picTempRoomDescription
        '
        Me.picTempRoomDescription.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picTempRoomDescription.Image = CType(resources.GetObject("picTempRoomDescription.Image"), System.Drawing.Image)
        Me.picTempRoomDescription.Location = New System.Drawing.Point(440, 38)
        Me.picTempRoomDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.picTempRoomDescription.Name = "picTempRoomDescription"
        Me.picTempRoomDescription.Size = New System.Drawing.Size(12, 12)
        Me.picTempRoomDescription.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picTempRoomDescription.TabIndex = 135
        Me.picTempRoomDescription.TabStop = False
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRoomDescription.Location = New System.Drawing.Point(95, 0)
        Me.txtRoomDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.ReadOnly = True
        Me.txtRoomDescription.Size = New System.Drawing.Size(343, 22)
        Me.txtRoomDescription.TabIndex = 23
        '
        'lblTempRoomDescription
        '
        Me.lblTempRoomDescription.AutoEllipsis = True
        Me.lblTempRoomDescription.Enabled = False
        Me.lblTempRoomDescription.HighlighColor = System.Drawing.Color.Empty
        Me.lblTempRoomDescription.HighlightBorder = False
        Me.lblTempRoomDescription.Location = New System.Drawing.Point(5, 35)
        Me.lblTempRoomDescription.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTempRoomDescription.Name = "lblTempRoomDescription"
        Me.lblTempRoomDescription.Size = New System.Drawing.Size(90, 25)
        Me.lblTempRoomDescription.TabIndex = 22
        Me.lblTempRoomDescription.Text = "Location:"
        Me.lblTempRoomDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.HighlighColor = System.Drawing.Color.Empty
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(5, 0)
        Me.lblRoom.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(90, 25)
        Me.lblRoom.TabIndex = 14
        Me.lblRoom.Text = "Room:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTempRoomDescription
        '
        Me.txtTempRoomDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTempRoomDescription.Enabled = False
        Me.txtTempRoomDescription.Location = New System.Drawing.Point(95, 35)
        Me.txtTempRoomDescription.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTempRoomDescription.Name = "txtTempRoomDescription"
        Me.txtTempRoomDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtTempRoomDescription.Size = New System.Drawing.Size(343, 22)
        Me.txtTempRoomDescription.TabIndex = 2
        '
        'btnSearchRoom
        '
        Me.btnSearchRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchRoom.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearchRoom.Image = CType(resources.GetObject("btnSearchRoom.Image"), System.Drawing.Image)
        Me.btnSearchRoom.Location = New System.Drawing.Point(451, 0)
        Me.btnSearchRoom.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearchRoom.Name = "btnSearchRoom"
        Me.btnSearchRoom.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchRoom.TabIndex = 1
        '
        'pnlBuilding
        '
        Me.pnlBuilding.Controls.Add(Me.cboBuilding)
        Me.pnlBuilding.Controls.Add(Me.lblBuilding)
        Me.pnlBuilding.Enabled = False
        Me.pnlBuilding.Location = New System.Drawing.Point(5, 55)
        Me.pnlBuilding.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlBuilding.Name = "pnlBuilding"
        Me.pnlBuilding.Size = New System.Drawing.Size(480, 35)
        Me.pnlBuilding.TabIndex = 2
        '
        'cboBuilding
        '
        Me.cboBuilding.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Standard
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = True
        Me.cboBuilding.Location = New System.Drawing.Point(95, 5)
        Me.cboBuilding.Margin = New System.Windows.Forms.Padding(4)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(344, 26)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlighColor = System.Drawing.Color.Empty
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(5, 5)
        Me.lblBuilding.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(90, 25)
        Me.lblBuilding.TabIndex = 12
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoomSpecifications
        '
        Me.pnlRoomSpecifications.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlRoomSpecifications.Controls.Add(Me.picFloor)
        Me.pnlRoomSpecifications.Controls.Add(Me.picRoomType)
        Me.pnlRoomSpecifications.Controls.Add(Me.lblRoomType)
        Me.pnlRoomSpecifications.Controls.Add(Me.lblRoomSpecifications)
        Me.pnlRoomSpecifications.Controls.Add(Me.lblFloor)
        Me.pnlRoomSpecifications.Controls.Add(Me.cboRoomType)
        Me.pnlRoomSpecifications.Controls.Add(Me.Label13)
        Me.pnlRoomSpecifications.Controls.Add(Me.cboFloor)
        Me.pnlRoomSpecifications.Controls.Add(Me.pnlSetup)
        Me.pnlRoomSpecifications.Enabled = False
        Me.pnlRoomSpecifications.Location = New System.Drawing.Point(5, 165)
        Me.pnlRoomSpecifications.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlRoomSpecifications.Name = "pnlRoomSpecifications"
        Me.pnlRoomSpecifications.Size = New System.Drawing.Size(480, 164)
        Me.pnlRoomSpecifications.TabIndex = 4
        '
        'picFloor
        '
        Me.picFloor.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picFloor.Image = CType(resources.GetObject("picFloor.Image"), System.Drawing.Image)
        Me.picFloor.Location = New System.Drawing.Point(440, 64)
        Me.picFloor.Margin = New System.Windows.Forms.Padding(4)
        Me.picFloor.Name = "picFloor"
        Me.picFloor.Size = New System.Drawing.Size(12, 12)
        Me.picFloor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFloor.TabIndex = 134
        Me.picFloor.TabStop = False
        '
        'picRoomType
        '
        Me.picRoomType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picRoomType.Image = CType(resources.GetObject("picRoomType.Image"), System.Drawing.Image)
        Me.picRoomType.Location = New System.Drawing.Point(440, 29)
        Me.picRoomType.Margin = New System.Windows.Forms.Padding(4)
        Me.picRoomType.Name = "picRoomType"
        Me.picRoomType.Size = New System.Drawing.Size(12, 12)
        Me.picRoomType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRoomType.TabIndex = 133
        Me.picRoomType.TabStop = False
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.HighlighColor = System.Drawing.Color.Empty
        Me.lblRoomType.HighlightBorder = False
        Me.lblRoomType.Location = New System.Drawing.Point(5, 25)
        Me.lblRoomType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(90, 25)
        Me.lblRoomType.TabIndex = 27
        Me.lblRoomType.Text = "Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoomSpecifications
        '
        Me.lblRoomSpecifications.AutoEllipsis = True
        Me.lblRoomSpecifications.AutoSize = True
        Me.lblRoomSpecifications.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRoomSpecifications.HighlighColor = System.Drawing.Color.Empty
        Me.lblRoomSpecifications.HighlightBorder = False
        Me.lblRoomSpecifications.Location = New System.Drawing.Point(20, 0)
        Me.lblRoomSpecifications.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblRoomSpecifications.Name = "lblRoomSpecifications"
        Me.lblRoomSpecifications.Size = New System.Drawing.Size(136, 17)
        Me.lblRoomSpecifications.TabIndex = 25
        Me.lblRoomSpecifications.Text = "Room Specifications"
        Me.lblRoomSpecifications.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFloor
        '
        Me.lblFloor.AutoEllipsis = True
        Me.lblFloor.HighlighColor = System.Drawing.Color.Empty
        Me.lblFloor.HighlightBorder = False
        Me.lblFloor.Location = New System.Drawing.Point(5, 60)
        Me.lblFloor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFloor.Name = "lblFloor"
        Me.lblFloor.Size = New System.Drawing.Size(90, 25)
        Me.lblFloor.TabIndex = 29
        Me.lblFloor.Text = "Floor:"
        Me.lblFloor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRoomType
        '
        Me.cboRoomType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(95, 25)
        Me.cboRoomType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(343, 24)
        Me.cboRoomType.TabIndex = 0
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

End Class
