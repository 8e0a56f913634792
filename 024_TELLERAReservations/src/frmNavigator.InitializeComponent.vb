#Region " Imports "
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports TELLERA.Reservations.Services.UDF
Imports TELLERA.Reservations.Reservations.UDF
Imports DevExpress.Utils.Menu
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraPrinting
#End Region

Partial Public Class frmNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigator))
        Me.imgImages = New System.Windows.Forms.ImageList(Me.components)
        Me.ctxList = New System.Windows.Forms.ContextMenu()
        Me.mnuListNew = New System.Windows.Forms.MenuItem()
        Me.mnuListEdit = New System.Windows.Forms.MenuItem()
        Me.mnuListDelete = New System.Windows.Forms.MenuItem()
        Me.mnuListPrint = New System.Windows.Forms.MenuItem()
        Me.pnlChildControls = New System.Windows.Forms.Panel()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.btnSelectInTree = New TELLERA.Common.Controls.Button()
        Me.btnTools = New TELLERA.Common.Controls.Button()
        Me.btnChildPrint = New TELLERA.Common.Controls.Button()
        Me.btnChildDelete = New TELLERA.Common.Controls.Button()
        Me.btnChildEdit = New TELLERA.Common.Controls.Button()
        Me.btnChildNew = New TELLERA.Common.Controls.Button()
        Me.tabNavigator = New System.Windows.Forms.TabControl()
        Me.tabSummary = New System.Windows.Forms.TabPage()
        Me.pnlHeader = New System.Windows.Forms.Panel()
        Me.pnlReservationInformation = New System.Windows.Forms.Panel()
        Me.ctxEmail = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.EmailGroupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailContactToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailWebUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblReservationVideoConference = New TELLERA.Common.Controls.Label()
        Me.lblWebUser = New TELLERA.Common.Controls.Label()
        Me.lblWebUserLabel = New TELLERA.Common.Controls.Label()
        Me.lblReservationCrossListed = New TELLERA.Common.Controls.Label()
        Me.lblReservationID = New TELLERA.Common.Controls.Label()
        Me.lblReservationIDLabel = New TELLERA.Common.Controls.Label()
        Me.lblReservationInvoiced = New TELLERA.Common.Controls.Label()
        Me.lblSalesperson = New TELLERA.Common.Controls.Label()
        Me.lblSalespersonLabel = New TELLERA.Common.Controls.Label()
        Me.lblEventCoordinator = New TELLERA.Common.Controls.Label()
        Me.lblEventCoordinatorLabel = New TELLERA.Common.Controls.Label()
        Me.lblStatus = New TELLERA.Common.Controls.Label()
        Me.lblStatusReservationLabel = New TELLERA.Common.Controls.Label()
        Me.lblPhone = New TELLERA.Common.Controls.Label()
        Me.lblContact = New TELLERA.Common.Controls.Label()
        Me.lblPhoneLabel = New TELLERA.Common.Controls.Label()
        Me.lblContactLabel = New TELLERA.Common.Controls.Label()
        Me.lblEventName = New TELLERA.Common.Controls.Label()
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.lblEventNameReservationLabel = New TELLERA.Common.Controls.Label()
        Me.lblGroupLabel = New TELLERA.Common.Controls.Label()
        Me.pnlServiceOrderInformation = New System.Windows.Forms.Panel()
        Me.pnlSODetails = New System.Windows.Forms.Panel()
        Me.pnlSOState = New System.Windows.Forms.Panel()
        Me.lblSOState = New TELLERA.Common.Controls.Label()
        Me.lblServiceOrderState = New TELLERA.Common.Controls.Label()
        Me.pnlSOReviewed = New System.Windows.Forms.Panel()
        Me.lblSOReviewed = New TELLERA.Common.Controls.Label()
        Me.lblServiceOrderReviewed = New TELLERA.Common.Controls.Label()
        Me.pnlServiceOrderService = New System.Windows.Forms.Panel()
        Me.lblServiceOrderTime = New TELLERA.Common.Controls.Label()
        Me.lblSOTime = New TELLERA.Common.Controls.Label()
        Me.lblServiceOrderService = New TELLERA.Common.Controls.Label()
        Me.lblSOService = New TELLERA.Common.Controls.Label()
        Me.lblSOID = New TELLERA.Common.Controls.Label()
        Me.lblSOIDLabel = New TELLERA.Common.Controls.Label()
        Me.lblServiceOrderInvoiced = New TELLERA.Common.Controls.Label()
        Me.lblServiceOrderCategory = New TELLERA.Common.Controls.Label()
        Me.lblSOCategory = New TELLERA.Common.Controls.Label()
        Me.lblServiceOrderLocation = New TELLERA.Common.Controls.Label()
        Me.lblSOLocation = New TELLERA.Common.Controls.Label()
        Me.lblServiceOrderDate = New TELLERA.Common.Controls.Label()
        Me.lblSODate = New TELLERA.Common.Controls.Label()
        Me.lblServiceOrderStatus = New TELLERA.Common.Controls.Label()
        Me.lblSOStatus = New TELLERA.Common.Controls.Label()
        Me.pnlBookingInformation = New System.Windows.Forms.Panel()
        Me.lblBookingEventType = New TELLERA.Common.Controls.Label()
        Me.lblBookingEventTypeLabel = New TELLERA.Common.Controls.Label()
        Me.lblBookingID = New TELLERA.Common.Controls.Label()
        Me.lblBookingIDLabel = New TELLERA.Common.Controls.Label()
        Me.lblBookingSetupType = New TELLERA.Common.Controls.Label()
        Me.lblBookingSetupTypeLabel = New TELLERA.Common.Controls.Label()
        Me.lblBookingSetupCount = New TELLERA.Common.Controls.Label()
        Me.lblBookingSetupCountLabel = New TELLERA.Common.Controls.Label()
        Me.lblBookingInvoiced = New TELLERA.Common.Controls.Label()
        Me.lblBookingEventTime = New TELLERA.Common.Controls.Label()
        Me.lblBookingEventTimeLabel = New TELLERA.Common.Controls.Label()
        Me.lblBookingLocation = New TELLERA.Common.Controls.Label()
        Me.lblBookingLocationLabel = New TELLERA.Common.Controls.Label()
        Me.lblBookingStatus = New TELLERA.Common.Controls.Label()
        Me.lblBookingReservedTime = New TELLERA.Common.Controls.Label()
        Me.lblBookingStatusLabel = New TELLERA.Common.Controls.Label()
        Me.lblBookingReservedTimeLabel = New TELLERA.Common.Controls.Label()
        Me.lblBookingEventName = New TELLERA.Common.Controls.Label()
        Me.lblBookingDate = New TELLERA.Common.Controls.Label()
        Me.lblBookingEventNameLabel = New TELLERA.Common.Controls.Label()
        Me.lblBookingDateLabel = New TELLERA.Common.Controls.Label()
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.pnlSummaryControls = New System.Windows.Forms.Panel()
        Me.btnOutlook = New TELLERA.Common.Controls.Button()
        Me.btnUpdatePricing = New TELLERA.Common.Controls.Button()
        Me.btnUpdateStatus = New TELLERA.Common.Controls.Button()
        Me.btnPrint = New TELLERA.Common.Controls.Button()
        Me.btnEdit = New TELLERA.Common.Controls.Button()
        Me.tabTransactions = New System.Windows.Forms.TabPage()
        Me.dgvTransactions = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblInvoiceAudit = New TELLERA.Common.Controls.Label()
        Me.pnlTransactionControls = New System.Windows.Forms.Panel()
        Me.btnVoidInvoice = New TELLERA.Common.Controls.Button()
        Me.btnReprintInvoice = New TELLERA.Common.Controls.Button()
        Me.btnEditTransaction = New TELLERA.Common.Controls.Button()
        Me.btnNewTransaction = New TELLERA.Common.Controls.Button()
        Me.ctxNewTransaction = New System.Windows.Forms.ContextMenu()
        Me.mnuNewPayment = New System.Windows.Forms.MenuItem()
        Me.mnuNewInvoice = New System.Windows.Forms.MenuItem()
        Me.tabReminders = New System.Windows.Forms.TabPage()
        Me.dgvReminders = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnReminderDelete = New TELLERA.Common.Controls.Button()
        Me.btnReminderEdit = New TELLERA.Common.Controls.Button()
        Me.btnReminderNew = New TELLERA.Common.Controls.Button()
        Me.tabComments = New System.Windows.Forms.TabPage()
        Me.dgvComments = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnCommentDelete = New TELLERA.Common.Controls.Button()
        Me.btnCommentEdit = New TELLERA.Common.Controls.Button()
        Me.btnCommentNew = New TELLERA.Common.Controls.Button()
        Me.tabProperties = New System.Windows.Forms.TabPage()
        Me.dgvProperties = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.picSODPicture = New System.Windows.Forms.PictureBox()
        Me.pnlPropertiesControls = New System.Windows.Forms.Panel()
        Me.btnPropertiesClose = New TELLERA.Common.Controls.Button()
        Me.btnPropertiesPrint = New TELLERA.Common.Controls.Button()
        Me.btnPropertiesEdit = New TELLERA.Common.Controls.Button()
        Me.lblInvoiced = New TELLERA.Common.Controls.Label()
        Me.tabUserDefinedFields = New System.Windows.Forms.TabPage()
        Me.dgvUDFs = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.btnUserDefinedFieldDelete = New TELLERA.Common.Controls.Button()
        Me.btnUserDefinedFieldEdit = New TELLERA.Common.Controls.Button()
        Me.btnUserDefinedFieldNew = New TELLERA.Common.Controls.Button()
        Me.tabAttachments = New System.Windows.Forms.TabPage()
        Me.dgvAttachments = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnAttachmentView = New TELLERA.Common.Controls.Button()
        Me.btnAttachmentDelete = New TELLERA.Common.Controls.Button()
        Me.btnAttachmentEdit = New TELLERA.Common.Controls.Button()
        Me.btnAttachmentNew = New TELLERA.Common.Controls.Button()
        Me.tabHistory = New System.Windows.Forms.TabPage()
        Me.dgvHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.btnPrintHistory = New TELLERA.Common.Controls.Button()
        Me.btnHistoryView = New TELLERA.Common.Controls.Button()
        Me.pnlHistoryOptions = New System.Windows.Forms.Panel()
        Me.rdoHistoryLevelOnly = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoHistoryAll = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.tabDrawings = New System.Windows.Forms.TabPage()
        Me.dgvDrawings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlDrawingControls = New System.Windows.Forms.Panel()
        Me.btnDrawingOpen = New TELLERA.Common.Controls.Button()
        Me.btnDrawingDetach = New TELLERA.Common.Controls.Button()
        Me.btnDrawingEdit = New TELLERA.Common.Controls.Button()
        Me.btnDrawingNew = New TELLERA.Common.Controls.Button()
        Me.tabCourseInfo = New System.Windows.Forms.TabPage()
        Me.pnlCourseInfo = New System.Windows.Forms.Panel()
        Me.btnCourse = New TELLERA.Common.Controls.Button()
        Me.btnUpdateSIS = New TELLERA.Common.Controls.Button()
        Me.lvwCourseDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblEnrollmentValue = New TELLERA.Common.Controls.Label()
        Me.lblEstimatedEnrollment = New TELLERA.Common.Controls.Label()
        Me.lblUnitValue = New TELLERA.Common.Controls.Label()
        Me.lblUnit = New TELLERA.Common.Controls.Label()
        Me.lblCRNValue = New TELLERA.Common.Controls.Label()
        Me.lblCRN = New TELLERA.Common.Controls.Label()
        Me.lblInstructorValue = New TELLERA.Common.Controls.Label()
        Me.lblInstructor = New TELLERA.Common.Controls.Label()
        Me.lblTermValue = New TELLERA.Common.Controls.Label()
        Me.lblTerm = New TELLERA.Common.Controls.Label()
        Me.lblCourseValue = New TELLERA.Common.Controls.Label()
        Me.lblCourse = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.tabEmail = New System.Windows.Forms.TabPage()
        Me.dgvEmail = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.btnEmailView = New TELLERA.Common.Controls.Button()
        Me.tabSelections = New System.Windows.Forms.TabPage()
        Me.dgvSelections = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.btnSelectionsEdit = New TELLERA.Common.Controls.Button()
        Me.tabBillingReferenceAllocation = New System.Windows.Forms.TabPage()
        Me.dgvBillingReferenceAllocation = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblBRAllocationLevel = New TELLERA.Common.Controls.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.btnBRAReset = New TELLERA.Common.Controls.Button()
        Me.btnBillingReferenceAllocationEdit = New TELLERA.Common.Controls.Button()
        Me.tabPONumberAllocation = New System.Windows.Forms.TabPage()
        Me.dgvPONumberAllocation = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblPOAllocationLevel = New TELLERA.Common.Controls.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.btnPOAReset = New TELLERA.Common.Controls.Button()
        Me.btnPONumberAllocationEdit = New TELLERA.Common.Controls.Button()
        Me.tabWebRequestDetails = New System.Windows.Forms.TabPage()
        Me.tabWebRequest = New System.Windows.Forms.TabControl()
        Me.tabWebRequestDetail = New System.Windows.Forms.TabPage()
        Me.dgvWebRequestDetails = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlWebRequestDates = New System.Windows.Forms.Panel()
        Me.dgvWebRequestDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.tabWebRequestServices = New System.Windows.Forms.TabPage()
        Me.dgvWebRequestCategories = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.dgvWebRequestResources = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.txtWebRequestSODNotes = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.tabWebRequestWebQuestions = New System.Windows.Forms.TabPage()
        Me.dgvWebRequestUDFs = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.ctxTools = New System.Windows.Forms.ContextMenu()
        Me.mnuToolsWizards = New System.Windows.Forms.MenuItem()
        Me.mnuChangeBookingDateTimeWizard = New System.Windows.Forms.MenuItem()
        Me.mnuChangeBookingStatusWizard = New System.Windows.Forms.MenuItem()
        Me.mnuChangeRoomWizard = New System.Windows.Forms.MenuItem()
        Me.mnuChangeBookingMiscellaneousWizard = New System.Windows.Forms.MenuItem()
        Me.mnuMoveBookingsWizard = New System.Windows.Forms.MenuItem()
        Me.mnuCopyReservation = New System.Windows.Forms.MenuItem()
        Me.mnuCopyBookingsWizard = New System.Windows.Forms.MenuItem()
        Me.mnuToolsSplitter1 = New System.Windows.Forms.MenuItem()
        Me.mnuCopyBookingDetailsWizard = New System.Windows.Forms.MenuItem()
        Me.mnuAddBookingDetailsWizard = New System.Windows.Forms.MenuItem()
        Me.mnuAddItemWizard = New System.Windows.Forms.MenuItem()
        Me.mnuDeleteBookingDetails = New System.Windows.Forms.MenuItem()
        Me.mnuDeleteItemWizard = New System.Windows.Forms.MenuItem()
        Me.mnuToolsSplitter2 = New System.Windows.Forms.MenuItem()
        Me.mnuResourceInventoryConflicts = New System.Windows.Forms.MenuItem()
        Me.mnuEditCharges = New System.Windows.Forms.MenuItem()
        Me.mnuEditCounts = New System.Windows.Forms.MenuItem()
        Me.mnuApplyReservationDiscount = New System.Windows.Forms.MenuItem()
        Me.treNavigator = New System.Windows.Forms.TreeView()
        Me.ctxCommon = New System.Windows.Forms.ContextMenu()
        Me.mnuCommonEdit = New System.Windows.Forms.MenuItem()
        Me.mnuCommonSplitter1 = New System.Windows.Forms.MenuItem()
        Me.mnuCommonTools = New System.Windows.Forms.MenuItem()
        Me.mnuCommonSplitter2 = New System.Windows.Forms.MenuItem()
        Me.mnuCommonCopy = New System.Windows.Forms.MenuItem()
        Me.mnuCommonPaste = New System.Windows.Forms.MenuItem()
        Me.mnuCommonDelete = New System.Windows.Forms.MenuItem()
        Me.mnuCommonMarkAsReviewed = New System.Windows.Forms.MenuItem()
        Me.mnuCommonMarkAsUnreviewed = New System.Windows.Forms.MenuItem()
        Me.ctxTreeCommon = New System.Windows.Forms.ContextMenu()
        Me.mnuExpand = New System.Windows.Forms.MenuItem()
        Me.mnuCollapse = New System.Windows.Forms.MenuItem()
        Me.lblLine = New TELLERA.Common.Controls.Label()
        Me.mnuSettings = New TELLERA.Common.Controls.MenuItem()
        Me.ctxNavigatorTools = New System.Windows.Forms.ContextMenu()
        Me.mnuOptions = New System.Windows.Forms.MenuItem()
        Me.mnuConfirmationSettings = New System.Windows.Forms.MenuItem()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.ctxNew = New System.Windows.Forms.ContextMenu()
        Me.mnuRefresh = New TELLERA.Common.Controls.MenuItem()
        Me.mnuOpenReservation = New TELLERA.Common.Controls.MenuItem()
        Me.ctxCategories = New System.Windows.Forms.ContextMenu()
        Me.ctxReservation = New System.Windows.Forms.ContextMenu()
        Me.mnuReservationNew = New System.Windows.Forms.MenuItem()
        Me.mnuReservationNewBooking = New System.Windows.Forms.MenuItem()
        Me.mnuReservationNewSplitter = New System.Windows.Forms.MenuItem()
        Me.mnuReservationNewUDF = New System.Windows.Forms.MenuItem()
        Me.mnuReservationNewAttendee = New System.Windows.Forms.MenuItem()
        Me.mnuReservationNewSplitter2 = New System.Windows.Forms.MenuItem()
        Me.mnuReservationNewInvoice = New System.Windows.Forms.MenuItem()
        Me.mnuReservationNewPayment = New System.Windows.Forms.MenuItem()
        Me.mnuReservationSplitter = New System.Windows.Forms.MenuItem()
        Me.mnuReservationConfirmation = New System.Windows.Forms.MenuItem()
        Me.mnuReservationAddRemindersComments = New System.Windows.Forms.MenuItem()
        Me.mnuReservationRemoveFromList = New System.Windows.Forms.MenuItem()
        Me.mnuReservationAddToCalendar = New System.Windows.Forms.MenuItem()
        Me.mnuReservationSendInvitation = New System.Windows.Forms.MenuItem()
        Me.ctxBooking = New System.Windows.Forms.ContextMenu()
        Me.mnuBookingNew = New System.Windows.Forms.MenuItem()
        Me.mnuBookingNewSplitter = New System.Windows.Forms.MenuItem()
        Me.mnuBookingNewUDF = New System.Windows.Forms.MenuItem()
        Me.mnuBookingSplitter = New System.Windows.Forms.MenuItem()
        Me.mnuBookingPrintConfirmation = New System.Windows.Forms.MenuItem()
        Me.mnuBookingBanquetEventOrder = New System.Windows.Forms.MenuItem()
        Me.mnuBookingAddRemindersComments = New System.Windows.Forms.MenuItem()
        Me.mnuBookingExplodeCombination = New System.Windows.Forms.MenuItem()
        Me.mnuBookingGoToBook = New System.Windows.Forms.MenuItem()
        Me.ctxServiceOrder = New System.Windows.Forms.ContextMenu()
        Me.mnuServiceOrderNew = New System.Windows.Forms.MenuItem()
        Me.mnuServiceOrderNewItem = New System.Windows.Forms.MenuItem()
        Me.mnuServiceOrderNewSplitter = New System.Windows.Forms.MenuItem()
        Me.mnuServiceOrderNewUserDefinedField = New System.Windows.Forms.MenuItem()
        Me.mnuServiceOrderSplitter = New System.Windows.Forms.MenuItem()
        Me.mnuServiceOrderPrint = New System.Windows.Forms.MenuItem()
        Me.ctxCommonNew = New System.Windows.Forms.ContextMenu()
        Me.mnuNewReminder = New System.Windows.Forms.MenuItem()
        Me.mnuNewComment = New System.Windows.Forms.MenuItem()
        Me.mnuNewAttachment = New System.Windows.Forms.MenuItem()
        Me.mnuNewDrawing = New System.Windows.Forms.MenuItem()
        Me.ctxDetail = New System.Windows.Forms.ContextMenu()
        Me.mnuDetailNewReminder = New System.Windows.Forms.MenuItem()
        Me.mnuDetailNewComment = New System.Windows.Forms.MenuItem()
        Me.mnuDetailNewAttachment = New System.Windows.Forms.MenuItem()
        Me.mnuDetailNewUDF = New System.Windows.Forms.MenuItem()
        Me.ctxOutlook = New System.Windows.Forms.ContextMenu()
        Me.mnuAddAppointment = New System.Windows.Forms.MenuItem()
        Me.mnuSendInvitation = New System.Windows.Forms.MenuItem()
        Me.tmrGroupAlert = New System.Windows.Forms.Timer(Me.components)
        Me.ctxNewDrawing = New System.Windows.Forms.ContextMenu()
        Me.mnuNewDrawingAttach = New System.Windows.Forms.MenuItem()
        Me.mnuNewDrawingCreate = New System.Windows.Forms.MenuItem()
        Me.mnuReports = New TELLERA.Common.Controls.MenuItem()
        Me.ctxReports = New System.Windows.Forms.ContextMenu()
        Me.mnuSetupWorksheet = New System.Windows.Forms.MenuItem()
        Me.mnuTransactionReport = New System.Windows.Forms.MenuItem()
        Me.mnuServiceOrders = New System.Windows.Forms.MenuItem()
        Me.mnuBanquetEventOrder = New System.Windows.Forms.MenuItem()
        Me.mnuConfirmation = New System.Windows.Forms.MenuItem()
        Me.mnuHistory = New System.Windows.Forms.MenuItem()
        Me.Button1 = New TELLERA.Common.Controls.Button()
        Me.splNavigator = New System.Windows.Forms.SplitContainer()
        Me.splItems = New System.Windows.Forms.SplitContainer()
        Me.grdChildren = New DevExpress.XtraGrid.GridControl()
        Me.gvData = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.tmrSetSplitters = New System.Windows.Forms.Timer(Me.components)
        Me.tmrFromBook = New System.Windows.Forms.Timer(Me.components)
        Me.tmrForceInventoryCheck = New System.Windows.Forms.Timer(Me.components)
        Me.mnuAlerts = New TELLERA.Common.Controls.MenuItem()
        Me.pnlChildControls.SuspendLayout()
        Me.tabNavigator.SuspendLayout()
        Me.tabSummary.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.pnlReservationInformation.SuspendLayout()
        Me.ctxEmail.SuspendLayout()
        Me.pnlServiceOrderInformation.SuspendLayout()
        Me.pnlSODetails.SuspendLayout()
        Me.pnlSOState.SuspendLayout()
        Me.pnlSOReviewed.SuspendLayout()
        Me.pnlServiceOrderService.SuspendLayout()
        Me.pnlBookingInformation.SuspendLayout()
        Me.pnlSummaryControls.SuspendLayout()
        Me.tabTransactions.SuspendLayout()
        CType(Me.dgvTransactions, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlTransactionControls.SuspendLayout()
        Me.tabReminders.SuspendLayout()
        CType(Me.dgvReminders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tabComments.SuspendLayout()
        CType(Me.dgvComments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.tabProperties.SuspendLayout()
        CType(Me.dgvProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picSODPicture, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPropertiesControls.SuspendLayout()
        Me.tabUserDefinedFields.SuspendLayout()
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.tabAttachments.SuspendLayout()
        CType(Me.dgvAttachments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.tabHistory.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        Me.pnlHistoryOptions.SuspendLayout()
        Me.tabDrawings.SuspendLayout()
        CType(Me.dgvDrawings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDrawingControls.SuspendLayout()
        Me.tabCourseInfo.SuspendLayout()
        Me.pnlCourseInfo.SuspendLayout()
        CType(Me.lvwCourseDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabEmail.SuspendLayout()
        CType(Me.dgvEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.tabSelections.SuspendLayout()
        CType(Me.dgvSelections, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        Me.tabBillingReferenceAllocation.SuspendLayout()
        CType(Me.dgvBillingReferenceAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        Me.tabPONumberAllocation.SuspendLayout()
        CType(Me.dgvPONumberAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel9.SuspendLayout()
        Me.tabWebRequestDetails.SuspendLayout()
        Me.tabWebRequest.SuspendLayout()
        Me.tabWebRequestDetail.SuspendLayout()
        CType(Me.dgvWebRequestDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWebRequestDates.SuspendLayout()
        CType(Me.dgvWebRequestDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabWebRequestServices.SuspendLayout()
        CType(Me.dgvWebRequestCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel10.SuspendLayout()
        CType(Me.dgvWebRequestResources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabWebRequestWebQuestions.SuspendLayout()
        CType(Me.dgvWebRequestUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuReports.SuspendLayout()
        CType(Me.splNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splNavigator.Panel1.SuspendLayout()
        Me.splNavigator.Panel2.SuspendLayout()
        Me.splNavigator.SuspendLayout()
        CType(Me.splItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splItems.Panel1.SuspendLayout()
        Me.splItems.Panel2.SuspendLayout()
        Me.splItems.SuspendLayout()
        CType(Me.grdChildren, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gvData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'imgImages
        '
        Me.imgImages.ImageStream = CType(resources.GetObject("imgImages.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgImages.TransparentColor = System.Drawing.Color.Transparent
        Me.imgImages.Images.SetKeyName(0, "folderclosed16.gif")
        Me.imgImages.Images.SetKeyName(1, "folderopen16.gif")
        Me.imgImages.Images.SetKeyName(2, "closedservice16.gif")
        Me.imgImages.Images.SetKeyName(3, "openservice16.gif")
        Me.imgImages.Images.SetKeyName(4, "foldercloseddeleted16.gif")
        Me.imgImages.Images.SetKeyName(5, "opendeleted16.gif")
        Me.imgImages.Images.SetKeyName(6, "properties16.gif")
        Me.imgImages.Images.SetKeyName(7, "serviceorderdetail16.gif")
        Me.imgImages.Images.SetKeyName(8, "serviceorderdetaildelete16.gif")
        Me.imgImages.Images.SetKeyName(9, "")
        Me.imgImages.Images.SetKeyName(10, "reminder16.gif")
        Me.imgImages.Images.SetKeyName(11, "comment16.gif")
        Me.imgImages.Images.SetKeyName(12, "attach16.gif")
        Me.imgImages.Images.SetKeyName(13, "userdefined16.gif")
        Me.imgImages.Images.SetKeyName(14, "history16.gif")
        Me.imgImages.Images.SetKeyName(15, "closedcanceled16.gif")
        Me.imgImages.Images.SetKeyName(16, "opencanceled16-2.gif")
        Me.imgImages.Images.SetKeyName(17, "folderclosedold16.gif")
        Me.imgImages.Images.SetKeyName(18, "openold16.gif")
        Me.imgImages.Images.SetKeyName(19, "reminderdelete16.gif")
        Me.imgImages.Images.SetKeyName(20, "commentdelete16.gif")
        Me.imgImages.Images.SetKeyName(21, "userdefineddeleted16.gif")
        Me.imgImages.Images.SetKeyName(22, "closedserviceold16.gif")
        Me.imgImages.Images.SetKeyName(23, "openoldservice16.gif")
        Me.imgImages.Images.SetKeyName(24, "transaction16.gif")
        Me.imgImages.Images.SetKeyName(25, "Drawing16.gif")
        Me.imgImages.Images.SetKeyName(26, "book16.gif")
        Me.imgImages.Images.SetKeyName(27, "closedcanceledold16.gif")
        Me.imgImages.Images.SetKeyName(28, "opencanceledold16-2.gif")
        Me.imgImages.Images.SetKeyName(29, "closeddisableddeleted16.gif")
        Me.imgImages.Images.SetKeyName(30, "openolddeleted16.gif")
        Me.imgImages.Images.SetKeyName(31, "email16.gif")
        Me.imgImages.Images.SetKeyName(32, "selection16.gif")
        Me.imgImages.Images.SetKeyName(33, "billingrefallocation_16.gif")
        Me.imgImages.Images.SetKeyName(34, "webrequest16.gif")
        Me.imgImages.Images.SetKeyName(35, "alert16.gif")
        '
        'ctxList
        '
        Me.ctxList.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuListNew, Me.mnuListEdit, Me.mnuListDelete, Me.mnuListPrint})
        '
        'mnuListNew
        '
        Me.mnuListNew.Index = 0
        Me.mnuListNew.Text = "New"
        '
        'mnuListEdit
        '
        Me.mnuListEdit.Index = 1
        Me.mnuListEdit.Text = "Edit"
        '
        'mnuListDelete
        '
        Me.mnuListDelete.Index = 2
        Me.mnuListDelete.Text = "Delete"
        '
        'mnuListPrint
        '
        Me.mnuListPrint.Index = 3
        Me.mnuListPrint.Text = "Confirmation"
        '
        'pnlChildControls
        '
        Me.pnlChildControls.Controls.Add(Me.btnClose)
        Me.pnlChildControls.Controls.Add(Me.btnSelectInTree)
        Me.pnlChildControls.Controls.Add(Me.btnTools)
        Me.pnlChildControls.Controls.Add(Me.btnChildPrint)
        Me.pnlChildControls.Controls.Add(Me.btnChildDelete)
        Me.pnlChildControls.Controls.Add(Me.btnChildEdit)
        Me.pnlChildControls.Controls.Add(Me.btnChildNew)
        Me.pnlChildControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlChildControls.Location = New System.Drawing.Point(623, 0)
        Me.pnlChildControls.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlChildControls.Name = "pnlChildControls"
        Me.pnlChildControls.Size = New System.Drawing.Size(115, 303)
        Me.pnlChildControls.TabIndex = 1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(5, 273)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(108, 29)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "&Close"
        '
        'btnSelectInTree
        '
        Me.btnSelectInTree.AutoEllipsis = True
        Me.btnSelectInTree.Location = New System.Drawing.Point(5, 130)
        Me.btnSelectInTree.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSelectInTree.Name = "btnSelectInTree"
        Me.btnSelectInTree.Size = New System.Drawing.Size(108, 29)
        Me.btnSelectInTree.TabIndex = 4
        Me.btnSelectInTree.Text = "Detail&s"
        '
        'btnTools
        '
        Me.btnTools.AutoEllipsis = True
        Me.btnTools.Location = New System.Drawing.Point(5, 90)
        Me.btnTools.Margin = New System.Windows.Forms.Padding(4)
        Me.btnTools.Name = "btnTools"
        Me.btnTools.Size = New System.Drawing.Size(108, 30)
        Me.btnTools.TabIndex = 3
        Me.btnTools.Text = "T&ools"
        '
        'btnChildPrint
        '
        Me.btnChildPrint.AutoEllipsis = True
        Me.btnChildPrint.Location = New System.Drawing.Point(5, 160)
        Me.btnChildPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.btnChildPrint.Name = "btnChildPrint"
        Me.btnChildPrint.Size = New System.Drawing.Size(108, 29)
        Me.btnChildPrint.TabIndex = 5
        Me.btnChildPrint.Text = "&Print"
        '
        'btnChildDelete
        '
        Me.btnChildDelete.AutoEllipsis = True
        Me.btnChildDelete.Location = New System.Drawing.Point(5, 60)
        Me.btnChildDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.btnChildDelete.Name = "btnChildDelete"
        Me.btnChildDelete.Size = New System.Drawing.Size(108, 29)
        Me.btnChildDelete.TabIndex = 2
        Me.btnChildDelete.Text = "De&lete"
        '
        'btnChildEdit
        '
        Me.btnChildEdit.AutoEllipsis = True
        Me.btnChildEdit.Location = New System.Drawing.Point(5, 30)
        Me.btnChildEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnChildEdit.Name = "btnChildEdit"
        Me.btnChildEdit.Size = New System.Drawing.Size(108, 29)
        Me.btnChildEdit.TabIndex = 1
        Me.btnChildEdit.Text = "E&dit"
        '
        'btnChildNew
        '
        Me.btnChildNew.AutoEllipsis = True
        Me.btnChildNew.Location = New System.Drawing.Point(5, 0)
        Me.btnChildNew.Margin = New System.Windows.Forms.Padding(4)
        Me.btnChildNew.Name = "btnChildNew"
        Me.btnChildNew.Size = New System.Drawing.Size(108, 29)
        Me.btnChildNew.TabIndex = 0
        Me.btnChildNew.Text = "&New"
        '
        'tabNavigator
        '
        Me.tabNavigator.Controls.Add(Me.tabSummary)
        Me.tabNavigator.Controls.Add(Me.tabTransactions)
        Me.tabNavigator.Controls.Add(Me.tabReminders)
        Me.tabNavigator.Controls.Add(Me.tabComments)
        Me.tabNavigator.Controls.Add(Me.tabProperties)
        Me.tabNavigator.Controls.Add(Me.tabUserDefinedFields)
        Me.tabNavigator.Controls.Add(Me.tabAttachments)
        Me.tabNavigator.Controls.Add(Me.tabHistory)
        Me.tabNavigator.Controls.Add(Me.tabDrawings)
        Me.tabNavigator.Controls.Add(Me.tabCourseInfo)
        Me.tabNavigator.Controls.Add(Me.tabEmail)
        Me.tabNavigator.Controls.Add(Me.tabSelections)
        Me.tabNavigator.Controls.Add(Me.tabBillingReferenceAllocation)
        Me.tabNavigator.Controls.Add(Me.tabPONumberAllocation)
        Me.tabNavigator.Controls.Add(Me.tabWebRequestDetails)
        Me.tabNavigator.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabNavigator.ImageList = Me.imgImages
        Me.tabNavigator.Location = New System.Drawing.Point(0, 0)
        Me.tabNavigator.Margin = New System.Windows.Forms.Padding(4)
        Me.tabNavigator.Multiline = True
        Me.tabNavigator.Name = "tabNavigator"
        Me.tabNavigator.SelectedIndex = 0
        Me.tabNavigator.Size = New System.Drawing.Size(738, 232)
        Me.tabNavigator.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.tabNavigator.TabIndex = 1
        '
        'tabSummary
        '
        Me.tabSummary.Controls.Add(Me.pnlHeader)
        Me.tabSummary.Controls.Add(Me.pnlSummaryControls)
        Me.tabSummary.ImageIndex = 0
        Me.tabSummary.Location = New System.Drawing.Point(4, 67)
        Me.tabSummary.Margin = New System.Windows.Forms.Padding(4)
        Me.tabSummary.Name = "tabSummary"
        Me.tabSummary.Size = New System.Drawing.Size(730, 161)
        Me.tabSummary.TabIndex = 7
        Me.tabSummary.Text = "Summary"
        Me.tabSummary.UseVisualStyleBackColor = True
        '
        'pnlHeader
        '
        Me.pnlHeader.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlHeader.Controls.Add(Me.pnlReservationInformation)
        Me.pnlHeader.Controls.Add(Me.pnlServiceOrderInformation)
        Me.pnlHeader.Controls.Add(Me.pnlBookingInformation)
        Me.pnlHeader.Controls.Add(Me.Label12)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(615, 161)
        Me.pnlHeader.TabIndex = 59
        '
        'pnlReservationInformation
        '
        Me.pnlReservationInformation.BackColor = System.Drawing.SystemColors.Window
        Me.pnlReservationInformation.ContextMenuStrip = Me.ctxEmail
        Me.pnlReservationInformation.Controls.Add(Me.lblReservationVideoConference)
        Me.pnlReservationInformation.Controls.Add(Me.lblWebUser)
        Me.pnlReservationInformation.Controls.Add(Me.lblWebUserLabel)
        Me.pnlReservationInformation.Controls.Add(Me.lblReservationCrossListed)
        Me.pnlReservationInformation.Controls.Add(Me.lblReservationID)
        Me.pnlReservationInformation.Controls.Add(Me.lblReservationIDLabel)
        Me.pnlReservationInformation.Controls.Add(Me.lblReservationInvoiced)
        Me.pnlReservationInformation.Controls.Add(Me.lblSalesperson)
        Me.pnlReservationInformation.Controls.Add(Me.lblSalespersonLabel)
        Me.pnlReservationInformation.Controls.Add(Me.lblEventCoordinator)
        Me.pnlReservationInformation.Controls.Add(Me.lblEventCoordinatorLabel)
        Me.pnlReservationInformation.Controls.Add(Me.lblStatus)
        Me.pnlReservationInformation.Controls.Add(Me.lblStatusReservationLabel)
        Me.pnlReservationInformation.Controls.Add(Me.lblPhone)
        Me.pnlReservationInformation.Controls.Add(Me.lblContact)
        Me.pnlReservationInformation.Controls.Add(Me.lblPhoneLabel)
        Me.pnlReservationInformation.Controls.Add(Me.lblContactLabel)
        Me.pnlReservationInformation.Controls.Add(Me.lblEventName)
        Me.pnlReservationInformation.Controls.Add(Me.lblGroup)
        Me.pnlReservationInformation.Controls.Add(Me.lblEventNameReservationLabel)
        Me.pnlReservationInformation.Controls.Add(Me.lblGroupLabel)
        Me.pnlReservationInformation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlReservationInformation.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlReservationInformation.Location = New System.Drawing.Point(0, 5)
        Me.pnlReservationInformation.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlReservationInformation.Name = "pnlReservationInformation"
        Me.pnlReservationInformation.Size = New System.Drawing.Size(611, 152)
        Me.pnlReservationInformation.TabIndex = 53
        '
        'ctxEmail
        '
        Me.ctxEmail.ImageScalingSize = New System.Drawing.Size(20, 20)
        Me.ctxEmail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EmailGroupToolStripMenuItem, Me.EmailContactToolStripMenuItem, Me.EmailWebUserToolStripMenuItem})
        Me.ctxEmail.Name = "ctxEmail"
        Me.ctxEmail.Size = New System.Drawing.Size(212, 76)
        '
        'EmailGroupToolStripMenuItem
        '
        Me.EmailGroupToolStripMenuItem.Name = "EmailGroupToolStripMenuItem"
        Me.EmailGroupToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.EmailGroupToolStripMenuItem.Text = "Email Group"
        '
        'EmailContactToolStripMenuItem
        '
        Me.EmailContactToolStripMenuItem.Name = "EmailContactToolStripMenuItem"
        Me.EmailContactToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.EmailContactToolStripMenuItem.Text = "Email Contact"
        '
        'EmailWebUserToolStripMenuItem
        '
        Me.EmailWebUserToolStripMenuItem.Name = "EmailWebUserToolStripMenuItem"
        Me.EmailWebUserToolStripMenuItem.Size = New System.Drawing.Size(211, 24)
        Me.EmailWebUserToolStripMenuItem.Text = "Email Everyday User"
        '
        'lblReservationVideoConference
        '
        Me.lblReservationVideoConference.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblReservationVideoConference.AutoEllipsis = True
        Me.lblReservationVideoConference.AutoSize = True
        Me.lblReservationVideoConference.ContextMenuStrip = Me.ctxEmail
        Me.lblReservationVideoConference.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblReservationVideoConference.HighlighColor = System.Drawing.Color.Empty
        Me.lblReservationVideoConference.HighlightBorder = False
        Me.lblReservationVideoConference.Location = New System.Drawing.Point(494, 105)
        Me.lblReservationVideoConference.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblReservationVideoConference.Name = "lblReservationVideoConference"
        Me.lblReservationVideoConference.Size = New System.Drawing.Size(121, 17)
        Me.lblReservationVideoConference.TabIndex = 70
        Me.lblReservationVideoConference.Text = "Video Conference"
        Me.lblReservationVideoConference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblReservationVideoConference.Visible = False
        '
        'lblWebUser
        '
        Me.lblWebUser.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWebUser.AutoEllipsis = True
        Me.lblWebUser.ContextMenuStrip = Me.ctxEmail
        Me.lblWebUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebUser.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblWebUser.HighlighColor = System.Drawing.Color.Empty
        Me.lblWebUser.HighlightBorder = False
        Me.lblWebUser.Location = New System.Drawing.Point(440, 85)
        Me.lblWebUser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWebUser.Name = "lblWebUser"
        Me.lblWebUser.Size = New System.Drawing.Size(293, 18)
        Me.lblWebUser.TabIndex = 69
        Me.lblWebUser.TabStop = True
        Me.lblWebUser.Text = "WebUser"
        Me.lblWebUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWebUserLabel
        '
        Me.lblWebUserLabel.AutoEllipsis = True
        Me.lblWebUserLabel.ContextMenuStrip = Me.ctxEmail
        Me.lblWebUserLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblWebUserLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblWebUserLabel.HighlightBorder = False
        Me.lblWebUserLabel.Location = New System.Drawing.Point(335, 85)
        Me.lblWebUserLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWebUserLabel.Name = "lblWebUserLabel"
        Me.lblWebUserLabel.Size = New System.Drawing.Size(105, 18)
        Me.lblWebUserLabel.TabIndex = 68
        Me.lblWebUserLabel.Text = "Everyday User:"
        Me.lblWebUserLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReservationCrossListed
        '
        Me.lblReservationCrossListed.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblReservationCrossListed.AutoEllipsis = True
        Me.lblReservationCrossListed.AutoSize = True
        Me.lblReservationCrossListed.ContextMenuStrip = Me.ctxEmail
        Me.lblReservationCrossListed.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblReservationCrossListed.HighlighColor = System.Drawing.Color.Empty
        Me.lblReservationCrossListed.HighlightBorder = False
        Me.lblReservationCrossListed.Location = New System.Drawing.Point(494, 105)
        Me.lblReservationCrossListed.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblReservationCrossListed.Name = "lblReservationCrossListed"
        Me.lblReservationCrossListed.Size = New System.Drawing.Size(126, 17)
        Me.lblReservationCrossListed.TabIndex = 67
        Me.lblReservationCrossListed.Text = "Crosslisted Course"
        Me.lblReservationCrossListed.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblReservationCrossListed.Visible = False
        '
        'lblReservationID
        '
        Me.lblReservationID.AutoEllipsis = True
        Me.lblReservationID.ContextMenuStrip = Me.ctxEmail
        Me.lblReservationID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReservationID.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblReservationID.HighlighColor = System.Drawing.Color.Empty
        Me.lblReservationID.HighlightBorder = False
        Me.lblReservationID.Location = New System.Drawing.Point(130, 85)
        Me.lblReservationID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblReservationID.Name = "lblReservationID"
        Me.lblReservationID.Size = New System.Drawing.Size(205, 18)
        Me.lblReservationID.TabIndex = 66
        Me.lblReservationID.Text = "ReservationID"
        Me.lblReservationID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReservationIDLabel
        '
        Me.lblReservationIDLabel.AutoEllipsis = True
        Me.lblReservationIDLabel.ContextMenuStrip = Me.ctxEmail
        Me.lblReservationIDLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblReservationIDLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblReservationIDLabel.HighlightBorder = False
        Me.lblReservationIDLabel.Location = New System.Drawing.Point(5, 85)
        Me.lblReservationIDLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblReservationIDLabel.Name = "lblReservationIDLabel"
        Me.lblReservationIDLabel.Size = New System.Drawing.Size(125, 18)
        Me.lblReservationIDLabel.TabIndex = 65
        Me.lblReservationIDLabel.Text = "Reservation No.:"
        Me.lblReservationIDLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReservationInvoiced
        '
        Me.lblReservationInvoiced.AutoEllipsis = True
        Me.lblReservationInvoiced.AutoSize = True
        Me.lblReservationInvoiced.ContextMenuStrip = Me.ctxEmail
        Me.lblReservationInvoiced.ForeColor = System.Drawing.Color.Red
        Me.lblReservationInvoiced.HighlighColor = System.Drawing.Color.Empty
        Me.lblReservationInvoiced.HighlightBorder = False
        Me.lblReservationInvoiced.Location = New System.Drawing.Point(5, 105)
        Me.lblReservationInvoiced.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblReservationInvoiced.Name = "lblReservationInvoiced"
        Me.lblReservationInvoiced.Size = New System.Drawing.Size(168, 17)
        Me.lblReservationInvoiced.TabIndex = 64
        Me.lblReservationInvoiced.Text = "Items have been invoiced"
        Me.lblReservationInvoiced.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblReservationInvoiced.Visible = False
        '
        'lblSalesperson
        '
        Me.lblSalesperson.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblSalesperson.AutoEllipsis = True
        Me.lblSalesperson.ContextMenuStrip = Me.ctxEmail
        Me.lblSalesperson.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesperson.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSalesperson.HighlighColor = System.Drawing.Color.Empty
        Me.lblSalesperson.HighlightBorder = False
        Me.lblSalesperson.Location = New System.Drawing.Point(440, 65)
        Me.lblSalesperson.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSalesperson.Name = "lblSalesperson"
        Me.lblSalesperson.Size = New System.Drawing.Size(293, 18)
        Me.lblSalesperson.TabIndex = 15
        Me.lblSalesperson.Text = "Salesperson"
        Me.lblSalesperson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSalespersonLabel
        '
        Me.lblSalespersonLabel.AutoEllipsis = True
        Me.lblSalespersonLabel.ContextMenuStrip = Me.ctxEmail
        Me.lblSalespersonLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSalespersonLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblSalespersonLabel.HighlightBorder = False
        Me.lblSalespersonLabel.Location = New System.Drawing.Point(335, 65)
        Me.lblSalespersonLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSalespersonLabel.Name = "lblSalespersonLabel"
        Me.lblSalespersonLabel.Size = New System.Drawing.Size(105, 18)
        Me.lblSalespersonLabel.TabIndex = 14
        Me.lblSalespersonLabel.Text = "Salesperson:"
        Me.lblSalespersonLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.AutoEllipsis = True
        Me.lblEventCoordinator.ContextMenuStrip = Me.ctxEmail
        Me.lblEventCoordinator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEventCoordinator.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEventCoordinator.HighlighColor = System.Drawing.Color.Empty
        Me.lblEventCoordinator.HighlightBorder = False
        Me.lblEventCoordinator.Location = New System.Drawing.Point(440, 45)
        Me.lblEventCoordinator.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Size = New System.Drawing.Size(290, 18)
        Me.lblEventCoordinator.TabIndex = 13
        Me.lblEventCoordinator.Text = "Event Coordinator"
        Me.lblEventCoordinator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventCoordinatorLabel
        '
        Me.lblEventCoordinatorLabel.AutoEllipsis = True
        Me.lblEventCoordinatorLabel.ContextMenuStrip = Me.ctxEmail
        Me.lblEventCoordinatorLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEventCoordinatorLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblEventCoordinatorLabel.HighlightBorder = False
        Me.lblEventCoordinatorLabel.Location = New System.Drawing.Point(335, 45)
        Me.lblEventCoordinatorLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEventCoordinatorLabel.Name = "lblEventCoordinatorLabel"
        Me.lblEventCoordinatorLabel.Size = New System.Drawing.Size(105, 18)
        Me.lblEventCoordinatorLabel.TabIndex = 12
        Me.lblEventCoordinatorLabel.Text = "Coordinator:"
        Me.lblEventCoordinatorLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatus
        '
        Me.lblStatus.AutoEllipsis = True
        Me.lblStatus.ContextMenuStrip = Me.ctxEmail
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblStatus.HighlighColor = System.Drawing.Color.Empty
        Me.lblStatus.HighlightBorder = False
        Me.lblStatus.Location = New System.Drawing.Point(440, 25)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(290, 18)
        Me.lblStatus.TabIndex = 9
        Me.lblStatus.Text = "Status"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStatusReservationLabel
        '
        Me.lblStatusReservationLabel.AutoEllipsis = True
        Me.lblStatusReservationLabel.ContextMenuStrip = Me.ctxEmail
        Me.lblStatusReservationLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblStatusReservationLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblStatusReservationLabel.HighlightBorder = False
        Me.lblStatusReservationLabel.Location = New System.Drawing.Point(335, 25)
        Me.lblStatusReservationLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatusReservationLabel.Name = "lblStatusReservationLabel"
        Me.lblStatusReservationLabel.Size = New System.Drawing.Size(105, 18)
        Me.lblStatusReservationLabel.TabIndex = 8
        Me.lblStatusReservationLabel.Text = "Status:"
        Me.lblStatusReservationLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPhone
        '
        Me.lblPhone.AutoEllipsis = True
        Me.lblPhone.ContextMenuStrip = Me.ctxEmail
        Me.lblPhone.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhone.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPhone.HighlighColor = System.Drawing.Color.Empty
        Me.lblPhone.HighlightBorder = False
        Me.lblPhone.Location = New System.Drawing.Point(130, 65)
        Me.lblPhone.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPhone.Name = "lblPhone"
        Me.lblPhone.Size = New System.Drawing.Size(205, 18)
        Me.lblPhone.TabIndex = 7
        Me.lblPhone.Text = "Phone"
        Me.lblPhone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblContact
        '
        Me.lblContact.AutoEllipsis = True
        Me.lblContact.ContextMenuStrip = Me.ctxEmail
        Me.lblContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContact.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblContact.HighlighColor = System.Drawing.Color.Empty
        Me.lblContact.HighlightBorder = False
        Me.lblContact.Location = New System.Drawing.Point(130, 45)
        Me.lblContact.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblContact.Name = "lblContact"
        Me.lblContact.Size = New System.Drawing.Size(205, 18)
        Me.lblContact.TabIndex = 6
        Me.lblContact.TabStop = True
        Me.lblContact.Text = "Contact"
        Me.lblContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPhoneLabel
        '
        Me.lblPhoneLabel.AutoEllipsis = True
        Me.lblPhoneLabel.ContextMenuStrip = Me.ctxEmail
        Me.lblPhoneLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPhoneLabel.HighlighColor = System.Drawing.Color.Empty
        Me.lblPhoneLabel.HighlightBorder = False
        Me.lblPhoneLabel.Location = New System.Drawing.Point(5, 65)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

#End Region

End Class
