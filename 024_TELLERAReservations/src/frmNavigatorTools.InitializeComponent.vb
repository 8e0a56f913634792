Partial Public Class frmNavigatorTools
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigatorTools))
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnNext = New TELLERA.Common.Controls.Button()
        Me.pnlMenu = New System.Windows.Forms.Panel()
        Me.rdoCopyBookings = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.lblCopyBookings = New TELLERA.Common.Controls.Label()
        Me.rdoDeleteItem = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoAddItem = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoDeleteBookingDetails = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoAddBookingDetails = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoCopyBookingDetails = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoMoveBookings = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoChangeBookingMiscelleous = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoChangeBookingRooms = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoChangeBookingStatus = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoChangeBookingDateTime = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoCopyReservation = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.lblChangeBookingStatus = New TELLERA.Common.Controls.Label()
        Me.lblChangeBookingMiscellaneous = New TELLERA.Common.Controls.Label()
        Me.lblDeleteItem = New TELLERA.Common.Controls.Label()
        Me.lblAddItem = New TELLERA.Common.Controls.Label()
        Me.lblBookingDetailItems = New TELLERA.Common.Controls.Label()
        Me.lblBookingDetailItemsLine = New TELLERA.Common.Controls.Label()
        Me.lblDeleteBookingDetails = New TELLERA.Common.Controls.Label()
        Me.lblAddBookingDetails = New TELLERA.Common.Controls.Label()
        Me.lblBookingDetails = New TELLERA.Common.Controls.Label()
        Me.lblBookingDetailsLine = New TELLERA.Common.Controls.Label()
        Me.lblCopyBookingDetails = New TELLERA.Common.Controls.Label()
        Me.lblChangeBookingRooms = New TELLERA.Common.Controls.Label()
        Me.lblMoveBookings = New TELLERA.Common.Controls.Label()
        Me.lblChangeBookingDateTime = New TELLERA.Common.Controls.Label()
        Me.lblCopyReservation = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.Label21 = New TELLERA.Common.Controls.Label()
        Me.pnlCopyReservation = New System.Windows.Forms.Panel()
        Me.pnlCopyToReservation = New System.Windows.Forms.Panel()
        Me.btnSearchCopyToReservationID = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.rdoCopyToNewReservation = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoCopyToReservationID = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.numCopyToReservationID = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlCopyReservationDetails = New System.Windows.Forms.Panel()
        Me.chkCopyInactive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowInactive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCopyDrawings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCopyAttachments = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCopyUDFs = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCopyComments = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCopyReminders = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblCopyReservationBookingDetails = New TELLERA.Common.Controls.Label()
        Me.btnCopyReservationBookingDetailsUnSelectAll = New TELLERA.Common.Controls.Button()
        Me.btnCopyReservationBookingDetailsSelectAll = New TELLERA.Common.Controls.Button()
        Me.dgvCopyReservationBookingDetails = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblCopyReservationConflictStatusReconfirmDate = New TELLERA.Common.Controls.Label()
        Me.calCopyReservationConflictStatusReconfirmDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.lblCopyReservationConflictStatus = New TELLERA.Common.Controls.Label()
        Me.cboCopyReservationConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCopyReservationNewStatusReconfirmDate = New TELLERA.Common.Controls.Label()
        Me.calCopyReservationNewStatusReconfirmDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.cboCopyReservationNewStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.calCopyReservationDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.pnlItems = New System.Windows.Forms.Panel()
        Me.chkItemsHideOldBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkItemsHideCancelledBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblSelectItems = New TELLERA.Common.Controls.Label()
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button()
        Me.btnSelectAll = New TELLERA.Common.Controls.Button()
        Me.dgvItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.pnlChangeBookingMiscellaneous = New System.Windows.Forms.Panel()
        Me.txtChangeBookingAttendance = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtChangeBookingSetupCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.cboChangeBookingSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboChangeBookingEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtChangeBookingEventName = New System.Windows.Forms.TextBox()
        Me.chkChangeBookingAttendance = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkChangeBookingSetupCount = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkChangeBookingSetupType = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkChangeBookingEventType = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkChangeBookingEventName = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblChangeBookingReconfirmDate = New TELLERA.Common.Controls.Label()
        Me.calChangeBookingReconfirmDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.chkChangeBookingUpdateReservationStatus = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboChangeBookingStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlMoveBookings = New System.Windows.Forms.Panel()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.txtMoveBookingExistingReservation = New System.Windows.Forms.TextBox()
        Me.rdoMoveBookingsExistingReservation = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoMoveBookingsNewReservation = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.btnPrevious = New TELLERA.Common.Controls.Button()
        Me.pnlCopyBookingDetails = New System.Windows.Forms.Panel()
        Me.pnlCopyBookingDetailsHeader = New System.Windows.Forms.Panel()
        Me.chkCopyBookingDetailsCopyInactive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label51 = New TELLERA.Common.Controls.Label()
        Me.lblCopyBookingDetailsGroupLabel = New TELLERA.Common.Controls.Label()
        Me.btnSearchReservation = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.lblCopyBookingDetailsGroup = New TELLERA.Common.Controls.Label()
        Me.lblCopyBookingDetailsEventName = New TELLERA.Common.Controls.Label()
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.txtCopyBookingDetailsReservationID = New System.Windows.Forms.TextBox()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.cboCopyBookingDetailsCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.dgvCopyBookingDetails = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblCopyBookingDetailsHeader = New TELLERA.Common.Controls.Label()
        Me.pnlAddBookingDetails = New System.Windows.Forms.Panel()
        Me.dgvAddBookingDetailCategories = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlAddBookingDetailCount = New System.Windows.Forms.Panel()
        Me.txtAddBookingDetailActualCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtAddBookingDetailGuaranteedCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label17 = New TELLERA.Common.Controls.Label()
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.txtAddBookingDetailEstimatedCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlService = New System.Windows.Forms.Panel()
        Me.cboAddBookingDetailService = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblAddBookingDetailService = New TELLERA.Common.Controls.Label()
        Me.pnlAddBookingDetailTime = New System.Windows.Forms.Panel()
        Me.timAddBookingDetailEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.timAddBookingDetailStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label16 = New TELLERA.Common.Controls.Label()
        Me.pnlState = New System.Windows.Forms.Panel()
        Me.cboState = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.pnlReviewed = New System.Windows.Forms.Panel()
        Me.chkReviewed = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlResources = New System.Windows.Forms.Panel()
        Me.tabResourcesPackages = New System.Windows.Forms.TabControl()
        Me.tabResources = New System.Windows.Forms.TabPage()
        Me.Label22 = New TELLERA.Common.Controls.Label()
        Me.btnDetails = New TELLERA.Common.Controls.Button()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.btnMoveDown = New TELLERA.Common.Controls.Button()
        Me.cboResourceGrouping = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnMoveUp = New TELLERA.Common.Controls.Button()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.dgvResourcesSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label23 = New TELLERA.Common.Controls.Label()
        Me.dgvResourcesAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.txtResourceQuantity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.btnResourceAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnResourceRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnResourceRemoveAll = New TELLERA.Common.Controls.Button()
        Me.txtTempResourceDescription = New System.Windows.Forms.TextBox()
        Me.lblTempResourceDescription = New TELLERA.Common.Controls.Label()
        Me.tabPackages = New System.Windows.Forms.TabPage()
        Me.Label25 = New TELLERA.Common.Controls.Label()
        Me.numPackageQuantity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.dgvPackagesSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvPackagesAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnPackagesAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnPackagesRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnPackagesRemoveAll = New TELLERA.Common.Controls.Button()
        Me.pnlActivities = New System.Windows.Forms.Panel()
        Me.chkInternalActivity = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label24 = New TELLERA.Common.Controls.Label()
        Me.txtNotesActivity = New System.Windows.Forms.TextBox()
        Me.Label26 = New TELLERA.Common.Controls.Label()
        Me.txtActivity = New System.Windows.Forms.TextBox()
        Me.Label27 = New TELLERA.Common.Controls.Label()
        Me.Label28 = New TELLERA.Common.Controls.Label()
        Me.timActivitiesEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.timActivitiesStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.pnlAttendees = New System.Windows.Forms.Panel()
        Me.btnPrintImportFormat = New TELLERA.Common.Controls.Button()
        Me.btnImportAttendees = New TELLERA.Common.Controls.Button()
        Me.dgvAttendees = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnDeleteAttendee = New TELLERA.Common.Controls.Button()
        Me.pnlNotes = New System.Windows.Forms.Panel()
        Me.chkInternalNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtSequenceNote = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label29 = New TELLERA.Common.Controls.Label()
        Me.Label30 = New TELLERA.Common.Controls.Label()
        Me.txtNotesNote = New System.Windows.Forms.TextBox()
        Me.pnlRoomCharge = New System.Windows.Forms.Panel()
        Me.txtDiscountPercentRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtSequenceRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlHoursRoom = New System.Windows.Forms.Panel()
        Me.Label38 = New TELLERA.Common.Controls.Label()
        Me.txtHoursRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlUnitPriceRoom = New System.Windows.Forms.Panel()
        Me.txtUnitPriceRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblPriceRoom = New TELLERA.Common.Controls.Label()
        Me.Label46 = New TELLERA.Common.Controls.Label()
        Me.txtNotesRoom = New System.Windows.Forms.TextBox()
        Me.Label45 = New TELLERA.Common.Controls.Label()
        Me.lblDiscountPercentRoom = New TELLERA.Common.Controls.Label()
        Me.Label42 = New TELLERA.Common.Controls.Label()
        Me.Label43 = New TELLERA.Common.Controls.Label()
        Me.cboPricingMethodRoom = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label44 = New TELLERA.Common.Controls.Label()
        Me.pnlHalfDayFullDayPriceRoom = New System.Windows.Forms.Panel()
        Me.Label39 = New TELLERA.Common.Controls.Label()
        Me.Label40 = New TELLERA.Common.Controls.Label()
        Me.txtHalfDayPriceRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtFullDayPriceRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlHourlyPriceRoom = New System.Windows.Forms.Panel()
        Me.lblFlatChargeRoom = New TELLERA.Common.Controls.Label()
        Me.Label36 = New TELLERA.Common.Controls.Label()
        Me.Label37 = New TELLERA.Common.Controls.Label()
        Me.txtMinimumChargeRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtMaxChargeRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtFlatAmountRoom = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlDeleteBookingDetails = New System.Windows.Forms.Panel()
        Me.btnUnselectAllCategories = New TELLERA.Common.Controls.Button()
        Me.btnSelectAllCategories = New TELLERA.Common.Controls.Button()
        Me.Label48 = New TELLERA.Common.Controls.Label()
        Me.dgvDeleteBookingDetailCategories = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlDeleteItem = New System.Windows.Forms.Panel()
        Me.pnlDeleteItemResources = New System.Windows.Forms.Panel()
        Me.btnUnselectAllResources = New TELLERA.Common.Controls.Button()
        Me.btnSelectAllResources = New TELLERA.Common.Controls.Button()
        Me.dgvDeleteItemResources = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.chkDeleteItemDeleteEmptyCategories = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblDeleteItemCategoryGroup = New TELLERA.Common.Controls.Label()
        Me.cboDeleteItemCategoryGroup = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDeleteItemResource = New TELLERA.Common.Controls.Label()
        Me.Label52 = New TELLERA.Common.Controls.Label()
        Me.cboDeleteItemCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label49 = New TELLERA.Common.Controls.Label()
        Me.pnlAddItem = New System.Windows.Forms.Panel()
        Me.Label50 = New TELLERA.Common.Controls.Label()
        Me.dgvAddItemCategories = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlChangeBookingDateTime = New System.Windows.Forms.Panel()
        Me.pnlSpecificTimes = New System.Windows.Forms.Panel()
        Me.cboTimeZone = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblTimeZone = New TELLERA.Common.Controls.Label()
        Me.Label59 = New TELLERA.Common.Controls.Label()
        Me.timEventStart = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label60 = New TELLERA.Common.Controls.Label()
        Me.timReservedStart = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label58 = New TELLERA.Common.Controls.Label()
        Me.timReservedEnd = New TELLERA.Common.Controls.TimeDropDown()
        Me.Label57 = New TELLERA.Common.Controls.Label()
        Me.timEventEnd = New TELLERA.Common.Controls.TimeDropDown()
        Me.pnlSetSetupTeardown = New System.Windows.Forms.Panel()
        Me.cboTeardownHoursMinutes = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtTeardownHoursMinutes = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkTeardown = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboSetupHoursMinutes = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtSetupHoursMinutes = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkSetup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlNumberOfHoursMinutes = New System.Windows.Forms.Panel()
        Me.cboHoursMinutes = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtNumberOfHoursMinutes = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlSpecificDate = New System.Windows.Forms.Panel()
        Me.calBookingDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.pnlNumberOfDays = New System.Windows.Forms.Panel()
        Me.txtNumberOfDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label55 = New TELLERA.Common.Controls.Label()
        Me.cboChangeBookingTime = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboChangeBookingDate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label54 = New TELLERA.Common.Controls.Label()
        Me.Label53 = New TELLERA.Common.Controls.Label()
        Me.pnlChangeBookingStatus = New System.Windows.Forms.Panel()
        Me.chkSendConfirmation = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblOldStatus = New TELLERA.Common.Controls.Label()
        Me.pnlStatusCancel = New System.Windows.Forms.Panel()
        Me.cboCancelReason = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCancelReason = New TELLERA.Common.Controls.Label()
        Me.txtCancelReason = New System.Windows.Forms.TextBox()
        Me.lblCancelNotes = New TELLERA.Common.Controls.Label()
        Me.txtCanceledBy = New System.Windows.Forms.TextBox()
        Me.lblCancelWho = New TELLERA.Common.Controls.Label()
        Me.Label62 = New TELLERA.Common.Controls.Label()
        Me.pnlChangeRoomTimes = New System.Windows.Forms.Panel()
        Me.chkHideOldBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkHideCanceledBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.dgvChangeRoomTimes = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlChangeRoomSearch = New System.Windows.Forms.Panel()
        Me.tabChangeRoomSearch = New System.Windows.Forms.TabControl()
        Me.tabLocationStatus = New System.Windows.Forms.TabPage()
        Me.pnlStatus = New System.Windows.Forms.Panel()
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label69 = New TELLERA.Common.Controls.Label()
        Me.chkUpdateReservationStatus = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calReconfirmDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.lblReconfirmDate = New TELLERA.Common.Controls.Label()
        Me.lblStatus = New TELLERA.Common.Controls.Label()
        Me.lblStatusLine = New TELLERA.Common.Controls.Label()
        Me.pnlSetupType = New System.Windows.Forms.Panel()
        Me.chkUpdateBookingsSetupCount = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtCapacity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkUpdateBookingsSetupType = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblSetupType = New TELLERA.Common.Controls.Label()
        Me.lblCapacity = New TELLERA.Common.Controls.Label()
        Me.cboSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoomSpecifications = New TELLERA.Common.Controls.Label()
        Me.lblRoomSpecificationsLine = New TELLERA.Common.Controls.Label()
        Me.lblSearch = New TELLERA.Common.Controls.Label()
        Me.lblSearchLine = New TELLERA.Common.Controls.Label()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.lblRoomType = New TELLERA.Common.Controls.Label()
        Me.lblFloor = New TELLERA.Common.Controls.Label()
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboFloor = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.tabFeatures = New System.Windows.Forms.TabPage()
        Me.dgvChangeRoomFeatures = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnChangeRoomUnselectAll = New TELLERA.Common.Controls.Button()
        Me.btnChangeRoomSelectAll = New TELLERA.Common.Controls.Button()
        Me.dgvChangeRoomBookings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblRoomTime = New TELLERA.Common.Controls.Label()
        Me.pnlChangeRoomAssignRooms = New System.Windows.Forms.Panel()
        Me.tabChangeRoomAssignRooms = New System.Windows.Forms.TabControl()
        Me.tabAvailable = New System.Windows.Forms.TabPage()
        Me.btnRoomInfo = New TELLERA.Common.Controls.Button()
        Me.lblLegend = New TELLERA.Common.Controls.Label()
        Me.btnBuildingHours = New TELLERA.Common.Controls.Button()
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button()
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnAddSelected = New TELLERA.Common.Controls.Button()
        Me.dgvSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabConflict = New System.Windows.Forms.TabPage()
        Me.dgvConflictDetails = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label74 = New TELLERA.Common.Controls.Label()
        Me.Label75 = New TELLERA.Common.Controls.Label()
        Me.dgvConflict = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tmrNoBookingDetails = New System.Windows.Forms.Timer(Me.components)
        Me.pnlChangeRoomOptions = New System.Windows.Forms.Panel()
        Me.pnlRoom = New System.Windows.Forms.Panel()
        Me.txtRoomDescription = New System.Windows.Forms.TextBox()
        Me.lblTempRoomDescription = New TELLERA.Common.Controls.Label()
        Me.lblRoom = New TELLERA.Common.Controls.Label()
        Me.txtTempRoomDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.btnSearchRoom = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.rdoRoomSearch = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoSpecificRoom = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlReservationDiscount = New System.Windows.Forms.Panel()
        Me.txtReservationDiscountNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.btnReservationDiscountUnselectAll = New TELLERA.Common.Controls.Button()
        Me.btnReservationDiscountSelectAll = New TELLERA.Common.Controls.Button()
        Me.numReservationDiscount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.dgvReservationDiscountBookingDetails = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.cboReservationDiscountCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.opnAttendees = New System.Windows.Forms.OpenFileDialog()
        Me.pnlMenu.SuspendLayout()
        Me.pnlCopyReservation.SuspendLayout()
        Me.pnlCopyToReservation.SuspendLayout()
        Me.pnlCopyReservationDetails.SuspendLayout()
        CType(Me.dgvCopyReservationBookingDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlItems.SuspendLayout()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChangeBookingMiscellaneous.SuspendLayout()
        Me.pnlMoveBookings.SuspendLayout()
        Me.pnlCopyBookingDetails.SuspendLayout()
        Me.pnlCopyBookingDetailsHeader.SuspendLayout()
        CType(Me.dgvCopyBookingDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAddBookingDetails.SuspendLayout()
        CType(Me.dgvAddBookingDetailCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAddBookingDetailCount.SuspendLayout()
        Me.pnlService.SuspendLayout()
        Me.pnlAddBookingDetailTime.SuspendLayout()
        Me.pnlState.SuspendLayout()
        Me.pnlReviewed.SuspendLayout()
        Me.pnlResources.SuspendLayout()
        Me.tabResourcesPackages.SuspendLayout()
        Me.tabResources.SuspendLayout()
        CType(Me.dgvResourcesSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvResourcesAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabPackages.SuspendLayout()
        CType(Me.dgvPackagesSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvPackagesAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlActivities.SuspendLayout()
        Me.pnlAttendees.SuspendLayout()
        CType(Me.dgvAttendees, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNotes.SuspendLayout()
        Me.pnlRoomCharge.SuspendLayout()
        Me.pnlHoursRoom.SuspendLayout()
        Me.pnlUnitPriceRoom.SuspendLayout()
        Me.pnlHalfDayFullDayPriceRoom.SuspendLayout()
        Me.pnlHourlyPriceRoom.SuspendLayout()
        Me.pnlDeleteBookingDetails.SuspendLayout()
        CType(Me.dgvDeleteBookingDetailCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDeleteItem.SuspendLayout()
        Me.pnlDeleteItemResources.SuspendLayout()
        CType(Me.dgvDeleteItemResources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlAddItem.SuspendLayout()
        CType(Me.dgvAddItemCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChangeBookingDateTime.SuspendLayout()
        Me.pnlSpecificTimes.SuspendLayout()
        Me.pnlSetSetupTeardown.SuspendLayout()
        Me.pnlNumberOfHoursMinutes.SuspendLayout()
        Me.pnlSpecificDate.SuspendLayout()
        Me.pnlNumberOfDays.SuspendLayout()
        Me.pnlChangeBookingStatus.SuspendLayout()
        Me.pnlStatusCancel.SuspendLayout()
        Me.pnlChangeRoomTimes.SuspendLayout()
        CType(Me.dgvChangeRoomTimes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChangeRoomSearch.SuspendLayout()
        Me.tabChangeRoomSearch.SuspendLayout()
        Me.tabLocationStatus.SuspendLayout()
        Me.pnlStatus.SuspendLayout()
        Me.pnlSetupType.SuspendLayout()
        Me.tabFeatures.SuspendLayout()
        CType(Me.dgvChangeRoomFeatures, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvChangeRoomBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChangeRoomAssignRooms.SuspendLayout()
        Me.tabChangeRoomAssignRooms.SuspendLayout()
        Me.tabAvailable.SuspendLayout()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabConflict.SuspendLayout()
        CType(Me.dgvConflictDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvConflict, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlChangeRoomOptions.SuspendLayout()
        Me.pnlRoom.SuspendLayout()
        Me.pnlReservationDiscount.SuspendLayout()
        CType(Me.dgvReservationDiscountBookingDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(4, 404)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Enabled = False
        Me.btnNext.Location = New System.Drawing.Point(827, 404)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 0
        Me.btnNext.Text = "&Next >"
        '
        'pnlMenu
        '
        Me.pnlMenu.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMenu.Controls.Add(Me.rdoCopyBookings)
        Me.pnlMenu.Controls.Add(Me.lblCopyBookings)
        Me.pnlMenu.Controls.Add(Me.rdoDeleteItem)
        Me.pnlMenu.Controls.Add(Me.rdoAddItem)
        Me.pnlMenu.Controls.Add(Me.rdoDeleteBookingDetails)
        Me.pnlMenu.Controls.Add(Me.rdoAddBookingDetails)
        Me.pnlMenu.Controls.Add(Me.rdoCopyBookingDetails)
        Me.pnlMenu.Controls.Add(Me.rdoMoveBookings)
        Me.pnlMenu.Controls.Add(Me.rdoChangeBookingMiscelleous)
        Me.pnlMenu.Controls.Add(Me.rdoChangeBookingRooms)
        Me.pnlMenu.Controls.Add(Me.rdoChangeBookingStatus)
        Me.pnlMenu.Controls.Add(Me.rdoChangeBookingDateTime)
        Me.pnlMenu.Controls.Add(Me.rdoCopyReservation)
        Me.pnlMenu.Controls.Add(Me.lblChangeBookingStatus)
        Me.pnlMenu.Controls.Add(Me.lblChangeBookingMiscellaneous)
        Me.pnlMenu.Controls.Add(Me.lblDeleteItem)
        Me.pnlMenu.Controls.Add(Me.lblAddItem)
        Me.pnlMenu.Controls.Add(Me.lblBookingDetailItems)
        Me.pnlMenu.Controls.Add(Me.lblBookingDetailItemsLine)
        Me.pnlMenu.Controls.Add(Me.lblDeleteBookingDetails)
        Me.pnlMenu.Controls.Add(Me.lblAddBookingDetails)
        Me.pnlMenu.Controls.Add(Me.lblBookingDetails)
        Me.pnlMenu.Controls.Add(Me.lblBookingDetailsLine)
        Me.pnlMenu.Controls.Add(Me.lblCopyBookingDetails)
        Me.pnlMenu.Controls.Add(Me.lblChangeBookingRooms)
        Me.pnlMenu.Controls.Add(Me.lblMoveBookings)
        Me.pnlMenu.Controls.Add(Me.lblChangeBookingDateTime)
        Me.pnlMenu.Controls.Add(Me.lblCopyReservation)
        Me.pnlMenu.Controls.Add(Me.Label1)
        Me.pnlMenu.Controls.Add(Me.Label2)
        Me.pnlMenu.Controls.Add(Me.Label20)
        Me.pnlMenu.Controls.Add(Me.Label21)
        Me.pnlMenu.Location = New System.Drawing.Point(0, 0)
        Me.pnlMenu.Name = "pnlMenu"
        Me.pnlMenu.Size = New System.Drawing.Size(907, 396)
        Me.pnlMenu.TabIndex = 2
        '
        'rdoCopyBookings
        '
        Me.rdoCopyBookings.Location = New System.Drawing.Point(8, 196)
        Me.rdoCopyBookings.Name = "rdoCopyBookings"
        Me.rdoCopyBookings.Size = New System.Drawing.Size(252, 24)
        Me.rdoCopyBookings.TabIndex = 59
        Me.rdoCopyBookings.Text = "Copy Bookings"
        '
        'lblCopyBookings
        '
        Me.lblCopyBookings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCopyBookings.AutoEllipsis = True
        Me.lblCopyBookings.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblCopyBookings.HighlightBorder = False
        Me.lblCopyBookings.Location = New System.Drawing.Point(264, 196)
        Me.lblCopyBookings.Name = "lblCopyBookings"
        Me.lblCopyBookings.Size = New System.Drawing.Size(635, 24)
        Me.lblCopyBookings.TabIndex = 60
        Me.lblCopyBookings.Text = "Copy Bookings to a new or existing Reservation."
        Me.lblCopyBookings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoDeleteItem
        '
        Me.rdoDeleteItem.Location = New System.Drawing.Point(8, 364)
        Me.rdoDeleteItem.Name = "rdoDeleteItem"
        Me.rdoDeleteItem.Size = New System.Drawing.Size(252, 24)
        Me.rdoDeleteItem.TabIndex = 10
        Me.rdoDeleteItem.Text = "Delete Items"
        '
        'rdoAddItem
        '
        Me.rdoAddItem.Location = New System.Drawing.Point(8, 340)
        Me.rdoAddItem.Name = "rdoAddItem"
        Me.rdoAddItem.Size = New System.Drawing.Size(252, 24)
        Me.rdoAddItem.TabIndex = 9
        Me.rdoAddItem.Text = "Add Items"
        '
        'rdoDeleteBookingDetails
        '
        Me.rdoDeleteBookingDetails.Location = New System.Drawing.Point(8, 292)
        Me.rdoDeleteBookingDetails.Name = "rdoDeleteBookingDetails"
        Me.rdoDeleteBookingDetails.Size = New System.Drawing.Size(252, 24)
        Me.rdoDeleteBookingDetails.TabIndex = 8
        Me.rdoDeleteBookingDetails.Text = "Delete Booking Details"
        '
        'rdoAddBookingDetails
        '
        Me.rdoAddBookingDetails.Location = New System.Drawing.Point(8, 268)
        Me.rdoAddBookingDetails.Name = "rdoAddBookingDetails"
        Me.rdoAddBookingDetails.Size = New System.Drawing.Size(252, 24)
        Me.rdoAddBookingDetails.TabIndex = 7
        Me.rdoAddBookingDetails.Text = "Add Booking Details"
        '
        'rdoCopyBookingDetails
        '
        Me.rdoCopyBookingDetails.Location = New System.Drawing.Point(8, 244)
        Me.rdoCopyBookingDetails.Name = "rdoCopyBookingDetails"
        Me.rdoCopyBookingDetails.Size = New System.Drawing.Size(252, 24)
        Me.rdoCopyBookingDetails.TabIndex = 6
        Me.rdoCopyBookingDetails.Text = "Copy Booking Details"
        '
        'rdoMoveBookings
        '
        Me.rdoMoveBookings.Location = New System.Drawing.Point(8, 172)
        Me.rdoMoveBookings.Name = "rdoMoveBookings"
        Me.rdoMoveBookings.Size = New System.Drawing.Size(252, 24)
        Me.rdoMoveBookings.TabIndex = 5
        Me.rdoMoveBookings.Text = "Move Bookings"
        '
        'rdoChangeBookingMiscelleous
        '
        Me.rdoChangeBookingMiscelleous.Location = New System.Drawing.Point(8, 148)
        Me.rdoChangeBookingMiscelleous.Name = "rdoChangeBookingMiscelleous"
        Me.rdoChangeBookingMiscelleous.Size = New System.Drawing.Size(252, 24)
        Me.rdoChangeBookingMiscelleous.TabIndex = 4
        Me.rdoChangeBookingMiscelleous.Text = "Change Miscellaneous Booking Information"
        '
        'rdoChangeBookingRooms
        '
        Me.rdoChangeBookingRooms.Location = New System.Drawing.Point(8, 124)
        Me.rdoChangeBookingRooms.Name = "rdoChangeBookingRooms"
        Me.rdoChangeBookingRooms.Size = New System.Drawing.Size(252, 24)
        Me.rdoChangeBookingRooms.TabIndex = 3
        Me.rdoChangeBookingRooms.Text = "Change Rooms"
        '
        'rdoChangeBookingStatus
        '
        Me.rdoChangeBookingStatus.Location = New System.Drawing.Point(8, 100)
        Me.rdoChangeBookingStatus.Name = "rdoChangeBookingStatus"
        Me.rdoChangeBookingStatus.Size = New System.Drawing.Size(252, 24)
        Me.rdoChangeBookingStatus.TabIndex = 2
        Me.rdoChangeBookingStatus.Text = "Change Booking Status"
        '
        'rdoChangeBookingDateTime
        '
        Me.rdoChangeBookingDateTime.Location = New System.Drawing.Point(8, 76)
        Me.rdoChangeBookingDateTime.Name = "rdoChangeBookingDateTime"
        Me.rdoChangeBookingDateTime.Size = New System.Drawing.Size(252, 24)
        Me.rdoChangeBookingDateTime.TabIndex = 1
        Me.rdoChangeBookingDateTime.Text = "Change Booking Date/Time"
        '
        'rdoCopyReservation
        '
        Me.rdoCopyReservation.Location = New System.Drawing.Point(8, 28)
        Me.rdoCopyReservation.Name = "rdoCopyReservation"
        Me.rdoCopyReservation.Size = New System.Drawing.Size(252, 24)
        Me.rdoCopyReservation.TabIndex = 0
        Me.rdoCopyReservation.Text = "Copy Reservation"
        '
        'lblChangeBookingStatus
        '
        Me.lblChangeBookingStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChangeBookingStatus.AutoEllipsis = True
        Me.lblChangeBookingStatus.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblChangeBookingStatus.HighlightBorder = False
        Me.lblChangeBookingStatus.Location = New System.Drawing.Point(264, 100)
        Me.lblChangeBookingStatus.Name = "lblChangeBookingStatus"
        Me.lblChangeBookingStatus.Size = New System.Drawing.Size(635, 24)
        Me.lblChangeBookingStatus.TabIndex = 58
        Me.lblChangeBookingStatus.Text = "Change Booking status."
        Me.lblChangeBookingStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChangeBookingMiscellaneous
        '
        Me.lblChangeBookingMiscellaneous.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChangeBookingMiscellaneous.AutoEllipsis = True
        Me.lblChangeBookingMiscellaneous.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblChangeBookingMiscellaneous.HighlightBorder = False
        Me.lblChangeBookingMiscellaneous.Location = New System.Drawing.Point(264, 148)
        Me.lblChangeBookingMiscellaneous.Name = "lblChangeBookingMiscellaneous"
        Me.lblChangeBookingMiscellaneous.Size = New System.Drawing.Size(635, 24)
        Me.lblChangeBookingMiscellaneous.TabIndex = 56
        Me.lblChangeBookingMiscellaneous.Text = "Change miscellaneous Booking information."
        Me.lblChangeBookingMiscellaneous.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDeleteItem
        '
        Me.lblDeleteItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDeleteItem.AutoEllipsis = True
        Me.lblDeleteItem.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblDeleteItem.HighlightBorder = False
        Me.lblDeleteItem.Location = New System.Drawing.Point(264, 364)
        Me.lblDeleteItem.Name = "lblDeleteItem"
        Me.lblDeleteItem.Size = New System.Drawing.Size(635, 24)
        Me.lblDeleteItem.TabIndex = 54
        Me.lblDeleteItem.Text = "Delete Booking Detail Items from existing Booking Details."
        Me.lblDeleteItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddItem
        '
        Me.lblAddItem.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAddItem.AutoEllipsis = True
        Me.lblAddItem.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblAddItem.HighlightBorder = False
        Me.lblAddItem.Location = New System.Drawing.Point(264, 340)
        Me.lblAddItem.Name = "lblAddItem"
        Me.lblAddItem.Size = New System.Drawing.Size(635, 24)
        Me.lblAddItem.TabIndex = 52
        Me.lblAddItem.Text = "Add Booking Detail Items to existing Booking Details."
        Me.lblAddItem.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingDetailItems
        '
        Me.lblBookingDetailItems.AutoEllipsis = True
        Me.lblBookingDetailItems.AutoSize = True
        Me.lblBookingDetailItems.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingDetailItems.HighlightBorder = False
        Me.lblBookingDetailItems.Location = New System.Drawing.Point(24, 320)
        Me.lblBookingDetailItems.Name = "lblBookingDetailItems"
        Me.lblBookingDetailItems.Size = New System.Drawing.Size(104, 13)
        Me.lblBookingDetailItems.TabIndex = 50
        Me.lblBookingDetailItems.Text = "Booking Detail Items"
        Me.lblBookingDetailItems.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBookingDetailItemsLine
        '
        Me.lblBookingDetailItemsLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBookingDetailItemsLine.AutoEllipsis = True
        Me.lblBookingDetailItemsLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBookingDetailItemsLine.HighlightBorder = False
        Me.lblBookingDetailItemsLine.Location = New System.Drawing.Point(4, 328)
        Me.lblBookingDetailItemsLine.Name = "lblBookingDetailItemsLine"
        Me.lblBookingDetailItemsLine.Size = New System.Drawing.Size(895, 2)
        Me.lblBookingDetailItemsLine.TabIndex = 49
        Me.lblBookingDetailItemsLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDeleteBookingDetails
        '
        Me.lblDeleteBookingDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDeleteBookingDetails.AutoEllipsis = True
        Me.lblDeleteBookingDetails.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblDeleteBookingDetails.HighlightBorder = False
        Me.lblDeleteBookingDetails.Location = New System.Drawing.Point(264, 292)
        Me.lblDeleteBookingDetails.Name = "lblDeleteBookingDetails"
        Me.lblDeleteBookingDetails.Size = New System.Drawing.Size(635, 24)
        Me.lblDeleteBookingDetails.TabIndex = 48
        Me.lblDeleteBookingDetails.Text = "Delete Booking Details from existing Bookings."
        Me.lblDeleteBookingDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAddBookingDetails
        '
        Me.lblAddBookingDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAddBookingDetails.AutoEllipsis = True
        Me.lblAddBookingDetails.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblAddBookingDetails.HighlightBorder = False
        Me.lblAddBookingDetails.Location = New System.Drawing.Point(264, 268)
        Me.lblAddBookingDetails.Name = "lblAddBookingDetails"
        Me.lblAddBookingDetails.Size = New System.Drawing.Size(635, 24)
        Me.lblAddBookingDetails.TabIndex = 46
        Me.lblAddBookingDetails.Text = "Add Booking Details to existing Bookings."
        Me.lblAddBookingDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingDetails
        '
        Me.lblBookingDetails.AutoEllipsis = True
        Me.lblBookingDetails.AutoSize = True
        Me.lblBookingDetails.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBookingDetails.HighlightBorder = False
        Me.lblBookingDetails.Location = New System.Drawing.Point(24, 224)
        Me.lblBookingDetails.Name = "lblBookingDetails"
        Me.lblBookingDetails.Size = New System.Drawing.Size(81, 13)
        Me.lblBookingDetails.TabIndex = 44
        Me.lblBookingDetails.Text = "Booking Details"
        Me.lblBookingDetails.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBookingDetailsLine
        '
        Me.lblBookingDetailsLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBookingDetailsLine.AutoEllipsis = True
        Me.lblBookingDetailsLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBookingDetailsLine.HighlightBorder = False
        Me.lblBookingDetailsLine.Location = New System.Drawing.Point(8, 232)
        Me.lblBookingDetailsLine.Name = "lblBookingDetailsLine"
        Me.lblBookingDetailsLine.Size = New System.Drawing.Size(895, 2)
        Me.lblBookingDetailsLine.TabIndex = 43
        Me.lblBookingDetailsLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCopyBookingDetails
        '
        Me.lblCopyBookingDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCopyBookingDetails.AutoEllipsis = True
        Me.lblCopyBookingDetails.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblCopyBookingDetails.HighlightBorder = False
        Me.lblCopyBookingDetails.Location = New System.Drawing.Point(264, 244)
        Me.lblCopyBookingDetails.Name = "lblCopyBookingDetails"
        Me.lblCopyBookingDetails.Size = New System.Drawing.Size(635, 24)
        Me.lblCopyBookingDetails.TabIndex = 42
        Me.lblCopyBookingDetails.Text = "Copy Booking Details to existing Bookings."
        Me.lblCopyBookingDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChangeBookingRooms
        '
        Me.lblChangeBookingRooms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChangeBookingRooms.AutoEllipsis = True
        Me.lblChangeBookingRooms.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblChangeBookingRooms.HighlightBorder = False
        Me.lblChangeBookingRooms.Location = New System.Drawing.Point(264, 124)
        Me.lblChangeBookingRooms.Name = "lblChangeBookingRooms"
        Me.lblChangeBookingRooms.Size = New System.Drawing.Size(635, 24)
        Me.lblChangeBookingRooms.TabIndex = 40
        Me.lblChangeBookingRooms.Text = "Change Rooms on Bookings."
        Me.lblChangeBookingRooms.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMoveBookings
        '
        Me.lblMoveBookings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMoveBookings.AutoEllipsis = True
        Me.lblMoveBookings.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblMoveBookings.HighlightBorder = False
        Me.lblMoveBookings.Location = New System.Drawing.Point(264, 172)
        Me.lblMoveBookings.Name = "lblMoveBookings"
        Me.lblMoveBookings.Size = New System.Drawing.Size(635, 24)
        Me.lblMoveBookings.TabIndex = 38
        Me.lblMoveBookings.Text = "Move Bookings to a new or existing Reservation."
        Me.lblMoveBookings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblChangeBookingDateTime
        '
        Me.lblChangeBookingDateTime.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblChangeBookingDateTime.AutoEllipsis = True
        Me.lblChangeBookingDateTime.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblChangeBookingDateTime.HighlightBorder = False
        Me.lblChangeBookingDateTime.Location = New System.Drawing.Point(264, 76)
        Me.lblChangeBookingDateTime.Name = "lblChangeBookingDateTime"
        Me.lblChangeBookingDateTime.Size = New System.Drawing.Size(635, 24)
        Me.lblChangeBookingDateTime.TabIndex = 36
        Me.lblChangeBookingDateTime.Text = "Change Booking date and/or time information."
        Me.lblChangeBookingDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCopyReservation
        '
        Me.lblCopyReservation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCopyReservation.AutoEllipsis = True
        Me.lblCopyReservation.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblCopyReservation.HighlightBorder = False
        Me.lblCopyReservation.Location = New System.Drawing.Point(264, 28)
        Me.lblCopyReservation.Name = "lblCopyReservation"
        Me.lblCopyReservation.Size = New System.Drawing.Size(635, 24)
        Me.lblCopyReservation.TabIndex = 34
        Me.lblCopyReservation.Text = "Copy a Reservation."
        Me.lblCopyReservation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(28, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 13)
        Me.Label1.TabIndex = 32
        Me.Label1.Text = "Bookings"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(895, 2)
        Me.Label2.TabIndex = 31
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(24, 8)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(64, 13)
        Me.Label20.TabIndex = 30
        Me.Label20.Text = "Reservation"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label21.AutoEllipsis = True
        Me.Label21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label21.HighlightBorder = False
        Me.Label21.Location = New System.Drawing.Point(4, 16)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(895, 2)
        Me.Label21.TabIndex = 29
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCopyReservation
        '
        Me.pnlCopyReservation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCopyReservation.Controls.Add(Me.pnlCopyToReservation)
        Me.pnlCopyReservation.Controls.Add(Me.pnlCopyReservationDetails)
        Me.pnlCopyReservation.Location = New System.Drawing.Point(0, 0)
        Me.pnlCopyReservation.Name = "pnlCopyReservation"
        Me.pnlCopyReservation.Size = New System.Drawing.Size(907, 396)
        Me.pnlCopyReservation.TabIndex = 3
        Me.pnlCopyReservation.Visible = False
        '
        'pnlCopyToReservation
        '
        Me.pnlCopyToReservation.Controls.Add(Me.btnSearchCopyToReservationID)
        Me.pnlCopyToReservation.Controls.Add(Me.rdoCopyToNewReservation)
        Me.pnlCopyToReservation.Controls.Add(Me.rdoCopyToReservationID)
        Me.pnlCopyToReservation.Controls.Add(Me.numCopyToReservationID)
        Me.pnlCopyToReservation.Location = New System.Drawing.Point(0, 0)
        Me.pnlCopyToReservation.Name = "pnlCopyToReservation"
        Me.pnlCopyToReservation.Size = New System.Drawing.Size(692, 56)
        Me.pnlCopyToReservation.TabIndex = 0
        '
        'btnSearchCopyToReservationID
        '
        Me.btnSearchCopyToReservationID.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearchCopyToReservationID.Image = CType(resources.GetObject("btnSearchCopyToReservationID.Image"), System.Drawing.Image)
        Me.btnSearchCopyToReservationID.Location = New System.Drawing.Point(280, 4)
        Me.btnSearchCopyToReservationID.Name = "btnSearchCopyToReservationID"
        Me.btnSearchCopyToReservationID.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchCopyToReservationID.TabIndex = 0
        '
        'rdoCopyToNewReservation
        '
        Me.rdoCopyToNewReservation.Checked = True
        Me.rdoCopyToNewReservation.Location = New System.Drawing.Point(12, 28)
        Me.rdoCopyToNewReservation.Name = "rdoCopyToNewReservation"
        Me.rdoCopyToNewReservation.Size = New System.Drawing.Size(160, 24)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
        Me.InitializeComponentPart7()
    End Sub
#End Region

End Class
