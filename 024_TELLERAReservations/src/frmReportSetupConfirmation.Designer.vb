<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupConfirmation
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.lblReservationID = New TELLERA.Common.Controls.Label()
        Me.lblBookingID = New TELLERA.Common.Controls.Label()
        Me.cboDepartment = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDepartment = New TELLERA.Common.Controls.Label()
        Me.txtConfirmationTitle = New System.Windows.Forms.TextBox()
        Me.lblTitle = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.cboHeaderMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboFooterMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.btnEmail = New TELLERA.Common.Controls.Button()
        Me.tabEmailOptions = New System.Windows.Forms.TabPage()
        Me.pnlEmailRecipients = New System.Windows.Forms.Panel()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.pnlCC = New System.Windows.Forms.Panel()
        Me.chkCCWebUser = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCCGroup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCCAltContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCCContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.pnlTo = New System.Windows.Forms.Panel()
        Me.chkToWebUser = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkToGroup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkToAltContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkToContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlEmailOptions = New System.Windows.Forms.Panel()
        Me.chkAddReservationIdToFileName = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboEmailHeaderMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkPromptForAttachments = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.chkAttachDetailedConfirmation = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.cboEmailFooterMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkAttachICSFile = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.cboEmailFormat = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkPrintComments = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPrintReminders = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPrintCancel = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSuppressResTime = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSuppressLocation = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSuppressPricing = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSuppressLogo = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtReservationID = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.txtBookingID = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkServiceOrderDetailsOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPrintUDFs = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.PdfExport = New DataDynamics.ActiveReports.Export.Pdf.PdfExport()
        Me.cboPaperSize = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblPaperSize = New TELLERA.Common.Controls.Label()
        Me.chkPrintRoomPhone = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSuppressItemNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPrintBuildingNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSuppressItemSpecialInstructions = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabWebOptions = New System.Windows.Forms.TabPage()
        Me.cboWebLinkDisplayType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.cboWebLinkMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.chkPrintBRAllocation = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPrintPOAllocation = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSuppressItemSelections = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkAlwaysDisplayTimeZone = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPrintRoomNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDisplayMessagesAsHTML = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPrintCategorySubtotals = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.mnuWordMerge = New TELLERA.Common.Controls.MenuItem()
        Me.chkPrintRoomType = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPrintSelectionNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkPrintFloor = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlOptions.SuspendLayout()
        Me.tabOptions.SuspendLayout()
        Me.tabGroupTypes.SuspendLayout()
        Me.tabRoomTypes.SuspendLayout()
        Me.tabEventTypes.SuspendLayout()
        Me.tabStatuses.SuspendLayout()
        Me.tabCategories.SuspendLayout()
        Me.tabBuildings.SuspendLayout()
        Me.tabDateRange.SuspendLayout()
        Me.pnlTimes.SuspendLayout()
        Me.tabReportSetup.SuspendLayout()
        Me.tabFloors.SuspendLayout()
        Me.tabEmailOptions.SuspendLayout()
        Me.pnlEmailRecipients.SuspendLayout()
        Me.pnlCC.SuspendLayout()
        Me.pnlTo.SuspendLayout()
        Me.pnlEmailOptions.SuspendLayout()
        Me.tabWebOptions.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(480, 523)
        Me.btnPrint.TabIndex = 4
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(564, 523)
        Me.btnPrintPreview.TabIndex = 5
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 523)
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(358, 523)
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(448, 523)
        Me.txtCopiesToPrint.TabIndex = 3
        '
        'pnlOptions
        '
        Me.pnlOptions.Controls.Add(Me.mnuWordMerge)
        Me.pnlOptions.Size = New System.Drawing.Size(648, 24)
        Me.pnlOptions.Controls.SetChildIndex(Me.mnuMemorize, 0)
        Me.pnlOptions.Controls.SetChildIndex(Me.mnuAutomate, 0)
        Me.pnlOptions.Controls.SetChildIndex(Me.mnuWordMerge, 0)
        Me.pnlOptions.Controls.SetChildIndex(Me.mcbMemorizedSetups, 0)
        Me.pnlOptions.Controls.SetChildIndex(Me.mnuSetups, 0)
        Me.pnlOptions.Controls.SetChildIndex(Me.mnuOptions, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.chkPrintFloor)
        Me.tabOptions.Controls.Add(Me.chkPrintSelectionNotes)
        Me.tabOptions.Controls.Add(Me.chkPrintRoomType)
        Me.tabOptions.Controls.Add(Me.chkPrintCategorySubtotals)
        Me.tabOptions.Controls.Add(Me.chkDisplayMessagesAsHTML)
        Me.tabOptions.Controls.Add(Me.chkPrintRoomNotes)
        Me.tabOptions.Controls.Add(Me.chkAlwaysDisplayTimeZone)
        Me.tabOptions.Controls.Add(Me.chkSuppressItemSelections)
        Me.tabOptions.Controls.Add(Me.chkPrintPOAllocation)
        Me.tabOptions.Controls.Add(Me.chkPrintBRAllocation)
        Me.tabOptions.Controls.Add(Me.chkSuppressItemSpecialInstructions)
        Me.tabOptions.Controls.Add(Me.chkPrintBuildingNotes)
        Me.tabOptions.Controls.Add(Me.chkSuppressItemNotes)
        Me.tabOptions.Controls.Add(Me.chkPrintRoomPhone)
        Me.tabOptions.Controls.Add(Me.cboPaperSize)
        Me.tabOptions.Controls.Add(Me.lblPaperSize)
        Me.tabOptions.Controls.Add(Me.chkPrintUDFs)
        Me.tabOptions.Controls.Add(Me.chkServiceOrderDetailsOnly)
        Me.tabOptions.Controls.Add(Me.chkSuppressPricing)
        Me.tabOptions.Controls.Add(Me.chkSuppressLogo)
        Me.tabOptions.Controls.Add(Me.chkSuppressLocation)
        Me.tabOptions.Controls.Add(Me.chkSuppressResTime)
        Me.tabOptions.Controls.Add(Me.chkPrintCancel)
        Me.tabOptions.Controls.Add(Me.chkPrintReminders)
        Me.tabOptions.Controls.Add(Me.chkPrintComments)
        Me.tabOptions.Controls.Add(Me.cboFooterMessage)
        Me.tabOptions.Controls.Add(Me.cboHeaderMessage)
        Me.tabOptions.Controls.Add(Me.Label7)
        Me.tabOptions.Controls.Add(Me.Label6)
        Me.tabOptions.Controls.Add(Me.lblTitle)
        Me.tabOptions.Controls.Add(Me.txtConfirmationTitle)
        Me.tabOptions.Size = New System.Drawing.Size(632, 461)
        Me.tabOptions.UseVisualStyleBackColor = True
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Size = New System.Drawing.Size(632, 461)
        Me.tabGroupTypes.UseVisualStyleBackColor = True
        '
        'pikGroupTypes
        '
        Me.pikGroupTypes.Size = New System.Drawing.Size(632, 461)
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Size = New System.Drawing.Size(632, 461)
        Me.tabRoomTypes.UseVisualStyleBackColor = True
        '
        'pikRoomTypes
        '
        Me.pikRoomTypes.Size = New System.Drawing.Size(632, 461)
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Size = New System.Drawing.Size(632, 461)
        Me.tabEventTypes.UseVisualStyleBackColor = True
        '
        'pikEventTypes
        '
        Me.pikEventTypes.Size = New System.Drawing.Size(632, 461)
        '
        'tabStatuses
        '
        Me.tabStatuses.Size = New System.Drawing.Size(632, 461)
        Me.tabStatuses.UseVisualStyleBackColor = True
        '
        'pikStatuses
        '
        Me.pikStatuses.Size = New System.Drawing.Size(632, 461)
        '
        'tabCategories
        '
        Me.tabCategories.Size = New System.Drawing.Size(632, 461)
        Me.tabCategories.UseVisualStyleBackColor = True
        '
        'pikCategories
        '
        Me.pikCategories.Size = New System.Drawing.Size(632, 461)
        '
        'tabBuildings
        '
        Me.tabBuildings.Size = New System.Drawing.Size(632, 461)
        Me.tabBuildings.UseVisualStyleBackColor = True
        '
        'pikBuildings
        '
        Me.pikBuildings.Size = New System.Drawing.Size(632, 437)
        '
        'chkIncludeInactiveRooms
        '
        Me.chkIncludeInactiveRooms.Location = New System.Drawing.Point(0, 437)
        Me.chkIncludeInactiveRooms.Size = New System.Drawing.Size(632, 24)
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.txtBookingID)
        Me.tabDateRange.Controls.Add(Me.txtReservationID)
        Me.tabDateRange.Controls.Add(Me.lblDepartment)
        Me.tabDateRange.Controls.Add(Me.cboDepartment)
        Me.tabDateRange.Controls.Add(Me.lblBookingID)
        Me.tabDateRange.Controls.Add(Me.lblReservationID)
        Me.tabDateRange.Size = New System.Drawing.Size(632, 461)
        Me.tabDateRange.UseVisualStyleBackColor = True
        Me.tabDateRange.Controls.SetChildIndex(Me.lblStartingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblEndingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateStart, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateEnd, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.pnlTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkUseSpecificTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblReservationID, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblBookingID, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboDepartment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDepartment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtReservationID, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtBookingID, 0)
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Location = New System.Drawing.Point(8, 136)
        Me.chkUseSpecificTimes.TabIndex = 6
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(120, 192)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.Size = New System.Drawing.Size(504, 20)
        Me.txtReportComment.TabIndex = 8
        Me.txtReportComment.Visible = False
        '
        'lblReportComment
        '
        Me.lblReportComment.Location = New System.Drawing.Point(8, 192)
        Me.lblReportComment.Visible = False
        '
        'pnlTimes
        '
        Me.pnlTimes.Location = New System.Drawing.Point(224, 88)
        Me.pnlTimes.TabIndex = 5
        '
        'lblEndingTime
        '
        Me.lblEndingTime.TabIndex = 0
        '
        'timEndingTime
        '
        Me.timEndingTime.TabIndex = 2
        '
        'timStartingTime
        '
        Me.timStartingTime.TabIndex = 1
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(8, 168)
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(120, 168)
        Me.cboFormat.Size = New System.Drawing.Size(308, 21)
        Me.cboFormat.TabIndex = 7
        '
        'calDateEnd
        '
        Me.calDateEnd.Location = New System.Drawing.Point(120, 112)
        Me.calDateEnd.TabIndex = 4
        '
        'calDateStart
        '
        Me.calDateStart.Location = New System.Drawing.Point(120, 88)
        Me.calDateStart.TabIndex = 3
        '
        'lblEndingDate
        '
        Me.lblEndingDate.Location = New System.Drawing.Point(8, 112)
        '
        'lblStartingDate
        '
        Me.lblStartingDate.Location = New System.Drawing.Point(8, 88)
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Controls.Add(Me.tabEmailOptions)
        Me.tabReportSetup.Controls.Add(Me.tabWebOptions)
        Me.tabReportSetup.Size = New System.Drawing.Size(640, 487)
        '
        'tabFloors
        '
        Me.tabFloors.Size = New System.Drawing.Size(632, 461)
        '
        'pikFloors
        '
        Me.pikFloors.Size = New System.Drawing.Size(632, 461)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'lblReservationID
        '
        Me.lblReservationID.AutoEllipsis = True
        Me.lblReservationID.HighlightBorder = False
        Me.lblReservationID.Location = New System.Drawing.Point(8, 32)
        Me.lblReservationID.Name = "lblReservationID"
        Me.lblReservationID.Size = New System.Drawing.Size(100, 20)
        Me.lblReservationID.TabIndex = 10
        Me.lblReservationID.Text = "Reservation ID:"
        Me.lblReservationID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingID
        '
        Me.lblBookingID.AutoEllipsis = True
        Me.lblBookingID.HighlightBorder = False
        Me.lblBookingID.Location = New System.Drawing.Point(8, 56)
        Me.lblBookingID.Name = "lblBookingID"
        Me.lblBookingID.Size = New System.Drawing.Size(100, 20)
        Me.lblBookingID.TabIndex = 11
        Me.lblBookingID.Text = "Booking ID:"
        Me.lblBookingID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDepartment
        '
        Me.cboDepartment.DisplayMember = "Description"
        Me.cboDepartment.InitialValueIsNothing = False
        Me.cboDepartment.Location = New System.Drawing.Point(120, 8)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.PreventDropDown = False
        Me.cboDepartment.SelectNothingFlag = False
        Me.cboDepartment.Size = New System.Drawing.Size(240, 21)
        Me.cboDepartment.TabIndex = 0
        Me.cboDepartment.Tag = ""
        Me.cboDepartment.ValueMember = "ID"
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoEllipsis = True
        Me.lblDepartment.HighlightBorder = False
        Me.lblDepartment.Location = New System.Drawing.Point(8, 8)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(100, 20)
        Me.lblDepartment.TabIndex = 13
        Me.lblDepartment.Text = "Department:"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtConfirmationTitle
        '
        Me.txtConfirmationTitle.Location = New System.Drawing.Point(191, 15)
        Me.txtConfirmationTitle.Name = "txtConfirmationTitle"
        Me.txtConfirmationTitle.Size = New System.Drawing.Size(312, 20)
        Me.txtConfirmationTitle.TabIndex = 0
        Me.txtConfirmationTitle.Tag = "Title"
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.HighlightBorder = False
        Me.lblTitle.Location = New System.Drawing.Point(8, 16)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(112, 16)
        Me.lblTitle.TabIndex = 1
        Me.lblTitle.Text = "Confirmation Title:"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(8, 64)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(112, 16)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Footer Message:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(8, 40)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 16)
        Me.Label7.TabIndex = 3
        Me.Label7.Text = "Header Message:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboHeaderMessage
        '
        Me.cboHeaderMessage.DisplayMember = "Description"
        Me.cboHeaderMessage.InitialValueIsNothing = False
        Me.cboHeaderMessage.Location = New System.Drawing.Point(191, 39)
        Me.cboHeaderMessage.Name = "cboHeaderMessage"
        Me.cboHeaderMessage.PreventDropDown = False
        Me.cboHeaderMessage.SelectNothingFlag = False
        Me.cboHeaderMessage.Size = New System.Drawing.Size(312, 21)
        Me.cboHeaderMessage.TabIndex = 1
        Me.cboHeaderMessage.Tag = "HeaderMessageID"
        Me.cboHeaderMessage.ValueMember = "ID"
        '
        'cboFooterMessage
        '
        Me.cboFooterMessage.DisplayMember = "Description"
        Me.cboFooterMessage.InitialValueIsNothing = False
        Me.cboFooterMessage.Location = New System.Drawing.Point(191, 63)
        Me.cboFooterMessage.Name = "cboFooterMessage"
        Me.cboFooterMessage.PreventDropDown = False
        Me.cboFooterMessage.SelectNothingFlag = False
        Me.cboFooterMessage.Size = New System.Drawing.Size(312, 21)
        Me.cboFooterMessage.TabIndex = 2
        Me.cboFooterMessage.Tag = "FooterMessageID"
        Me.cboFooterMessage.ValueMember = "ID"
        '
        'btnEmail
        '
        Me.btnEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmail.AutoEllipsis = True
        Me.btnEmail.Location = New System.Drawing.Point(276, 521)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnEmail.TabIndex = 2
        Me.btnEmail.Text = "&Email"
        '
        'tabEmailOptions
        '
        Me.tabEmailOptions.Controls.Add(Me.pnlEmailRecipients)
        Me.tabEmailOptions.Controls.Add(Me.pnlEmailOptions)
        Me.tabEmailOptions.Location = New System.Drawing.Point(4, 22)
        Me.tabEmailOptions.Name = "tabEmailOptions"
        Me.tabEmailOptions.Size = New System.Drawing.Size(632, 461)
        Me.tabEmailOptions.TabIndex = 10
        Me.tabEmailOptions.Text = "Email Options"
        Me.tabEmailOptions.UseVisualStyleBackColor = True
        '
        'pnlEmailRecipients
        '
        Me.pnlEmailRecipients.Controls.Add(Me.Label2)
        Me.pnlEmailRecipients.Controls.Add(Me.pnlCC)
        Me.pnlEmailRecipients.Controls.Add(Me.Label3)
        Me.pnlEmailRecipients.Controls.Add(Me.pnlTo)
        Me.pnlEmailRecipients.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEmailRecipients.Location = New System.Drawing.Point(0, 191)
        Me.pnlEmailRecipients.Name = "pnlEmailRecipients"
        Me.pnlEmailRecipients.Size = New System.Drawing.Size(632, 61)
        Me.pnlEmailRecipients.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(143, 20)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Email To:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCC
        '
        Me.pnlCC.Controls.Add(Me.chkCCWebUser)
        Me.pnlCC.Controls.Add(Me.chkCCGroup)
        Me.pnlCC.Controls.Add(Me.chkCCAltContact)
        Me.pnlCC.Controls.Add(Me.chkCCContact)
        Me.pnlCC.Location = New System.Drawing.Point(170, 29)
        Me.pnlCC.Name = "pnlCC"
        Me.pnlCC.Size = New System.Drawing.Size(459, 20)
        Me.pnlCC.TabIndex = 6
        '
        'chkCCWebUser
        '
        Me.chkCCWebUser.AutoEllipsis = True
        Me.chkCCWebUser.Location = New System.Drawing.Point(362, 1)
        Me.chkCCWebUser.Name = "chkCCWebUser"
        Me.chkCCWebUser.Size = New System.Drawing.Size(96, 20)
        Me.chkCCWebUser.TabIndex = 3
        Me.chkCCWebUser.Tag = "EmailCCWebUser"
        Me.chkCCWebUser.Text = "Everyday User"
        '
        'chkCCGroup
        '
        Me.chkCCGroup.AutoEllipsis = True
        Me.chkCCGroup.Location = New System.Drawing.Point(240, 0)
        Me.chkCCGroup.Name = "chkCCGroup"
        Me.chkCCGroup.Size = New System.Drawing.Size(116, 20)
        Me.chkCCGroup.TabIndex = 2
        Me.chkCCGroup.Tag = "EmailCCGroup"
        Me.chkCCGroup.Text = "Group"
        '
        'chkCCAltContact
        '
        Me.chkCCAltContact.AutoEllipsis = True
        Me.chkCCAltContact.Location = New System.Drawing.Point(120, 0)
        Me.chkCCAltContact.Name = "chkCCAltContact"
        Me.chkCCAltContact.Size = New System.Drawing.Size(116, 20)
        Me.chkCCAltContact.TabIndex = 1
        Me.chkCCAltContact.Tag = "EmailCCAltContact"
        Me.chkCCAltContact.Text = "Alt Contact"
        '
        'chkCCContact
        '
        Me.chkCCContact.AutoEllipsis = True
        Me.chkCCContact.Location = New System.Drawing.Point(0, 0)
        Me.chkCCContact.Name = "chkCCContact"
        Me.chkCCContact.Size = New System.Drawing.Size(116, 20)
        Me.chkCCContact.TabIndex = 0
        Me.chkCCContact.Tag = "EmailCCContact"
        Me.chkCCContact.Text = "Contact"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 20)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Email CC:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlTo
        '
        Me.pnlTo.Controls.Add(Me.chkToWebUser)
        Me.pnlTo.Controls.Add(Me.chkToGroup)
        Me.pnlTo.Controls.Add(Me.chkToAltContact)
        Me.pnlTo.Controls.Add(Me.chkToContact)
        Me.pnlTo.Location = New System.Drawing.Point(170, 3)
        Me.pnlTo.Name = "pnlTo"
        Me.pnlTo.Size = New System.Drawing.Size(459, 20)
        Me.pnlTo.TabIndex = 5
        '
        'chkToWebUser
        '
        Me.chkToWebUser.AutoEllipsis = True
        Me.chkToWebUser.Location = New System.Drawing.Point(362, -2)
        Me.chkToWebUser.Name = "chkToWebUser"
        Me.chkToWebUser.Size = New System.Drawing.Size(96, 20)
        Me.chkToWebUser.TabIndex = 3
        Me.chkToWebUser.Tag = "EmailToWebUser"
        Me.chkToWebUser.Text = "Everyday User"
        '
        'chkToGroup
        '
        Me.chkToGroup.AutoEllipsis = True
        Me.chkToGroup.Location = New System.Drawing.Point(240, 0)
        Me.chkToGroup.Name = "chkToGroup"
        Me.chkToGroup.Size = New System.Drawing.Size(116, 20)
        Me.chkToGroup.TabIndex = 2
        Me.chkToGroup.Tag = "EmailToGroup"
        Me.chkToGroup.Text = "Group"
        '
        'chkToAltContact
        '
        Me.chkToAltContact.AutoEllipsis = True
        Me.chkToAltContact.Location = New System.Drawing.Point(120, 0)
        Me.chkToAltContact.Name = "chkToAltContact"
        Me.chkToAltContact.Size = New System.Drawing.Size(116, 20)
        Me.chkToAltContact.TabIndex = 1
        Me.chkToAltContact.Tag = "EmailToAltContact"
        Me.chkToAltContact.Text = "Alt Contact"
        '
        'chkToContact
        '
        Me.chkToContact.AutoEllipsis = True
        Me.chkToContact.Location = New System.Drawing.Point(0, 0)
        Me.chkToContact.Name = "chkToContact"
        Me.chkToContact.Size = New System.Drawing.Size(116, 20)
        Me.chkToContact.TabIndex = 0
        Me.chkToContact.Tag = "EmailToContact"
        Me.chkToContact.Text = "Contact"
        '
        'pnlEmailOptions
        '
        Me.pnlEmailOptions.Controls.Add(Me.chkAddReservationIdToFileName)
        Me.pnlEmailOptions.Controls.Add(Me.cboEmailHeaderMessage)
        Me.pnlEmailOptions.Controls.Add(Me.chkPromptForAttachments)
        Me.pnlEmailOptions.Controls.Add(Me.Label9)
        Me.pnlEmailOptions.Controls.Add(Me.chkAttachDetailedConfirmation)
        Me.pnlEmailOptions.Controls.Add(Me.Label8)
        Me.pnlEmailOptions.Controls.Add(Me.cboEmailFooterMessage)
        Me.pnlEmailOptions.Controls.Add(Me.chkAttachICSFile)
        Me.pnlEmailOptions.Controls.Add(Me.Label4)
        Me.pnlEmailOptions.Controls.Add(Me.cboEmailFormat)
        Me.pnlEmailOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlEmailOptions.Location = New System.Drawing.Point(0, 0)
        Me.pnlEmailOptions.Name = "pnlEmailOptions"
        Me.pnlEmailOptions.Size = New System.Drawing.Size(632, 191)
        Me.pnlEmailOptions.TabIndex = 0
        '
        'chkAddReservationIdToFileName
        '
        Me.chkAddReservationIdToFileName.AutoEllipsis = True
        Me.chkAddReservationIdToFileName.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAddReservationIdToFileName.Enabled = False
        Me.chkAddReservationIdToFileName.Location = New System.Drawing.Point(8, 111)
        Me.chkAddReservationIdToFileName.Name = "chkAddReservationIdToFileName"
        Me.chkAddReservationIdToFileName.Size = New System.Drawing.Size(176, 24)
        Me.chkAddReservationIdToFileName.TabIndex = 17
        Me.chkAddReservationIdToFileName.Tag = "AddReservationIdToFileName"
        Me.chkAddReservationIdToFileName.Text = "Add Res. ID to File Name:"
        '
        'cboEmailHeaderMessage
        '
        Me.cboEmailHeaderMessage.DisplayMember = "Description"
        Me.cboEmailHeaderMessage.InitialValueIsNothing = False
        Me.cboEmailHeaderMessage.Location = New System.Drawing.Point(169, 12)
        Me.cboEmailHeaderMessage.Name = "cboEmailHeaderMessage"
        Me.cboEmailHeaderMessage.PreventDropDown = False
        Me.cboEmailHeaderMessage.SelectNothingFlag = False
        Me.cboEmailHeaderMessage.Size = New System.Drawing.Size(328, 21)
        Me.cboEmailHeaderMessage.TabIndex = 0
        Me.cboEmailHeaderMessage.Tag = "EmailHeaderMessageID"
        Me.cboEmailHeaderMessage.ValueMember = "ID"
        '
        'chkPromptForAttachments
        '
        Me.chkPromptForAttachments.AutoEllipsis = True
        Me.chkPromptForAttachments.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPromptForAttachments.Location = New System.Drawing.Point(8, 163)
        Me.chkPromptForAttachments.Name = "chkPromptForAttachments"
        Me.chkPromptForAttachments.Size = New System.Drawing.Size(176, 24)
        Me.chkPromptForAttachments.TabIndex = 5
        Me.chkPromptForAttachments.Tag = "PromptForAttachments"
        Me.chkPromptForAttachments.Text = "Prompt For Res. Attachments:"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(9, 36)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(160, 20)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Footer Message:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAttachDetailedConfirmation
        '
        Me.chkAttachDetailedConfirmation.AutoEllipsis = True
        Me.chkAttachDetailedConfirmation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAttachDetailedConfirmation.Location = New System.Drawing.Point(8, 87)
        Me.chkAttachDetailedConfirmation.Name = "chkAttachDetailedConfirmation"
        Me.chkAttachDetailedConfirmation.Size = New System.Drawing.Size(176, 24)
        Me.chkAttachDetailedConfirmation.TabIndex = 3
        Me.chkAttachDetailedConfirmation.Tag = "AttachDetailedConfirmation"
        Me.chkAttachDetailedConfirmation.Text = "Attach Detailed Confirmation:"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(9, 12)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(160, 20)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Header Message:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEmailFooterMessage
        '
        Me.cboEmailFooterMessage.DisplayMember = "Description"
        Me.cboEmailFooterMessage.InitialValueIsNothing = False
        Me.cboEmailFooterMessage.Location = New System.Drawing.Point(169, 36)
        Me.cboEmailFooterMessage.Name = "cboEmailFooterMessage"
        Me.cboEmailFooterMessage.PreventDropDown = False
        Me.cboEmailFooterMessage.SelectNothingFlag = False
        Me.cboEmailFooterMessage.Size = New System.Drawing.Size(328, 21)
        Me.cboEmailFooterMessage.TabIndex = 1
        Me.cboEmailFooterMessage.Tag = "EmailFooterMessageID"
        Me.cboEmailFooterMessage.ValueMember = "ID"
        '
        'chkAttachICSFile
        '
        Me.chkAttachICSFile.AutoEllipsis = True
        Me.chkAttachICSFile.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAttachICSFile.Location = New System.Drawing.Point(8, 137)
        Me.chkAttachICSFile.Name = "chkAttachICSFile"
        Me.chkAttachICSFile.Size = New System.Drawing.Size(176, 24)
        Me.chkAttachICSFile.TabIndex = 4
        Me.chkAttachICSFile.Tag = "AttachICSFile"
        Me.chkAttachICSFile.Text = "Attach .ics File:"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(9, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(160, 20)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Email Format:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEmailFormat
        '
        Me.cboEmailFormat.DisplayMember = "Description"
        Me.cboEmailFormat.InitialValueIsNothing = False
        Me.cboEmailFormat.Location = New System.Drawing.Point(169, 60)
        Me.cboEmailFormat.Name = "cboEmailFormat"
        Me.cboEmailFormat.PreventDropDown = False
        Me.cboEmailFormat.SelectNothingFlag = False
        Me.cboEmailFormat.Size = New System.Drawing.Size(120, 21)
        Me.cboEmailFormat.TabIndex = 2
        Me.cboEmailFormat.Tag = "EmailFormatID"
        Me.cboEmailFormat.ValueMember = "ID"
        '
        'chkPrintComments
        '
        Me.chkPrintComments.AutoEllipsis = True
        Me.chkPrintComments.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintComments.Location = New System.Drawing.Point(8, 120)
        Me.chkPrintComments.Name = "chkPrintComments"
        Me.chkPrintComments.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintComments.TabIndex = 4
        Me.chkPrintComments.Tag = "PrintComments"
        Me.chkPrintComments.Text = "Print Comments:"
        '
        'chkPrintReminders
        '
        Me.chkPrintReminders.AutoEllipsis = True
        Me.chkPrintReminders.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintReminders.Location = New System.Drawing.Point(8, 144)
        Me.chkPrintReminders.Name = "chkPrintReminders"
        Me.chkPrintReminders.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintReminders.TabIndex = 5
        Me.chkPrintReminders.Tag = "PrintReminders"
        Me.chkPrintReminders.Text = "Print Reminders:"
        '
        'chkPrintCancel
        '
        Me.chkPrintCancel.AutoEllipsis = True
        Me.chkPrintCancel.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintCancel.Location = New System.Drawing.Point(8, 168)
        Me.chkPrintCancel.Name = "chkPrintCancel"
        Me.chkPrintCancel.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintCancel.TabIndex = 6
        Me.chkPrintCancel.Tag = "PrintCancelReasons"
        Me.chkPrintCancel.Text = "Print Cancel Reasons:"
        '
        'chkSuppressResTime
        '
        Me.chkSuppressResTime.AutoEllipsis = True
        Me.chkSuppressResTime.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSuppressResTime.Location = New System.Drawing.Point(224, 144)
        Me.chkSuppressResTime.Name = "chkSuppressResTime"
        Me.chkSuppressResTime.Size = New System.Drawing.Size(198, 24)
        Me.chkSuppressResTime.TabIndex = 16
        Me.chkSuppressResTime.Tag = "SuppressResTime"
        Me.chkSuppressResTime.Text = "Suppress Reserved Time:"
        '
        'chkSuppressLocation
        '
        Me.chkSuppressLocation.AutoEllipsis = True
        Me.chkSuppressLocation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSuppressLocation.Location = New System.Drawing.Point(224, 168)
        Me.chkSuppressLocation.Name = "chkSuppressLocation"
        Me.chkSuppressLocation.Size = New System.Drawing.Size(198, 24)
        Me.chkSuppressLocation.TabIndex = 17
        Me.chkSuppressLocation.Tag = "SuppressLocation"
        Me.chkSuppressLocation.Text = "Suppress Location:"
        '
        'chkSuppressPricing
        '
        Me.chkSuppressPricing.AutoEllipsis = True
        Me.chkSuppressPricing.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSuppressPricing.Location = New System.Drawing.Point(224, 192)
        Me.chkSuppressPricing.Name = "chkSuppressPricing"
        Me.chkSuppressPricing.Size = New System.Drawing.Size(198, 24)
        Me.chkSuppressPricing.TabIndex = 18
        Me.chkSuppressPricing.Tag = "SuppressPricing"
        Me.chkSuppressPricing.Text = "Suppress Pricing:"
        '
        'chkSuppressLogo
        '
        Me.chkSuppressLogo.AutoEllipsis = True
        Me.chkSuppressLogo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSuppressLogo.Location = New System.Drawing.Point(224, 216)
        Me.chkSuppressLogo.Name = "chkSuppressLogo"
        Me.chkSuppressLogo.Size = New System.Drawing.Size(198, 24)
        Me.chkSuppressLogo.TabIndex = 19
        Me.chkSuppressLogo.Tag = "SuppressLogo"
        Me.chkSuppressLogo.Text = "Suppress Logo:"
        '
        'txtReservationID
        '
        Me.txtReservationID.DecimalPlaces = 0
        Me.txtReservationID.DefaultValue = 0.0R
        Me.txtReservationID.Location = New System.Drawing.Point(120, 32)
        Me.txtReservationID.MaximumValue = 999999999.0R
        Me.txtReservationID.MinimumValue = 0.0R
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Nullable = False
        Me.txtReservationID.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtReservationID.ReadOnly = True
        Me.txtReservationID.Size = New System.Drawing.Size(100, 20)
        Me.txtReservationID.TabIndex = 1
        Me.txtReservationID.Text = "0"
        Me.txtReservationID.Value = 0.0R
        '
        'txtBookingID
        '
        Me.txtBookingID.DecimalPlaces = 0
        Me.txtBookingID.DefaultValue = 0.0R
        Me.txtBookingID.Location = New System.Drawing.Point(120, 56)
        Me.txtBookingID.MaximumValue = 999999999.0R
        Me.txtBookingID.MinimumValue = 0.0R
        Me.txtBookingID.Name = "txtBookingID"
        Me.txtBookingID.Nullable = False
        Me.txtBookingID.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtBookingID.Size = New System.Drawing.Size(100, 20)
        Me.txtBookingID.TabIndex = 2
        Me.txtBookingID.Text = "0"
        Me.txtBookingID.Value = 0.0R
        '
        'chkServiceOrderDetailsOnly
        '
        Me.chkServiceOrderDetailsOnly.AutoEllipsis = True
        Me.chkServiceOrderDetailsOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkServiceOrderDetailsOnly.Location = New System.Drawing.Point(8, 412)
        Me.chkServiceOrderDetailsOnly.Name = "chkServiceOrderDetailsOnly"
        Me.chkServiceOrderDetailsOnly.Size = New System.Drawing.Size(414, 24)
        Me.chkServiceOrderDetailsOnly.TabIndex = 25
        Me.chkServiceOrderDetailsOnly.Tag = "ServiceOrderDetailsOnly"
        Me.chkServiceOrderDetailsOnly.Text = "Limit Bookings To Those With Details In Selected Categories:"
        '
        'chkPrintUDFs
        '
        Me.chkPrintUDFs.AutoEllipsis = True
        Me.chkPrintUDFs.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintUDFs.Location = New System.Drawing.Point(8, 192)
        Me.chkPrintUDFs.Name = "chkPrintUDFs"
        Me.chkPrintUDFs.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintUDFs.TabIndex = 7
        Me.chkPrintUDFs.Tag = "PrintUDFs"
        Me.chkPrintUDFs.Text = "Print User Defined Fields:"
        '
        'cboPaperSize
        '
        Me.cboPaperSize.DisplayMember = "Description"
        Me.cboPaperSize.InitialValueIsNothing = False
        Me.cboPaperSize.Location = New System.Drawing.Point(191, 87)
        Me.cboPaperSize.Name = "cboPaperSize"
        Me.cboPaperSize.PreventDropDown = False
        Me.cboPaperSize.SelectNothingFlag = False
        Me.cboPaperSize.Size = New System.Drawing.Size(96, 21)
        Me.cboPaperSize.TabIndex = 3
        Me.cboPaperSize.Tag = "PaperSize"
        Me.cboPaperSize.ValueMember = "ID"
        '
        'lblPaperSize
        '
        Me.lblPaperSize.AutoEllipsis = True
        Me.lblPaperSize.HighlightBorder = False
        Me.lblPaperSize.Location = New System.Drawing.Point(8, 88)
        Me.lblPaperSize.Name = "lblPaperSize"
        Me.lblPaperSize.Size = New System.Drawing.Size(112, 16)
        Me.lblPaperSize.TabIndex = 11
        Me.lblPaperSize.Text = "Paper Size:"
        Me.lblPaperSize.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPrintRoomPhone
        '
        Me.chkPrintRoomPhone.AutoEllipsis = True
        Me.chkPrintRoomPhone.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintRoomPhone.Location = New System.Drawing.Point(8, 216)
        Me.chkPrintRoomPhone.Name = "chkPrintRoomPhone"
        Me.chkPrintRoomPhone.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintRoomPhone.TabIndex = 8
        Me.chkPrintRoomPhone.Tag = "PrintRoomPhone"
        Me.chkPrintRoomPhone.Text = "Print Room Phone:"
        '
        'chkSuppressItemNotes
        '
        Me.chkSuppressItemNotes.AutoEllipsis = True
        Me.chkSuppressItemNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSuppressItemNotes.Location = New System.Drawing.Point(224, 240)
        Me.chkSuppressItemNotes.Name = "chkSuppressItemNotes"
        Me.chkSuppressItemNotes.Size = New System.Drawing.Size(198, 24)
        Me.chkSuppressItemNotes.TabIndex = 20
        Me.chkSuppressItemNotes.Tag = "SuppressItemNotes"
        Me.chkSuppressItemNotes.Text = "Suppress Item Notes:"
        '
        'chkPrintBuildingNotes
        '
        Me.chkPrintBuildingNotes.AutoEllipsis = True
        Me.chkPrintBuildingNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintBuildingNotes.Location = New System.Drawing.Point(8, 262)
        Me.chkPrintBuildingNotes.Name = "chkPrintBuildingNotes"
        Me.chkPrintBuildingNotes.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintBuildingNotes.TabIndex = 10
        Me.chkPrintBuildingNotes.Tag = "PrintBuildingNotes"
        Me.chkPrintBuildingNotes.Text = "Print Building Notes:"
        '
        'chkSuppressItemSpecialInstructions
        '
        Me.chkSuppressItemSpecialInstructions.AutoEllipsis = True
        Me.chkSuppressItemSpecialInstructions.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSuppressItemSpecialInstructions.Location = New System.Drawing.Point(224, 263)
        Me.chkSuppressItemSpecialInstructions.Name = "chkSuppressItemSpecialInstructions"
        Me.chkSuppressItemSpecialInstructions.Size = New System.Drawing.Size(198, 24)
        Me.chkSuppressItemSpecialInstructions.TabIndex = 21
        Me.chkSuppressItemSpecialInstructions.Tag = "SuppressItemSpecialInstructions"
        Me.chkSuppressItemSpecialInstructions.Text = "Suppress Item Special Instructions:"
        '
        'tabWebOptions
        '
        Me.tabWebOptions.Controls.Add(Me.cboWebLinkDisplayType)
        Me.tabWebOptions.Controls.Add(Me.Label10)
        Me.tabWebOptions.Controls.Add(Me.cboWebLinkMessage)
        Me.tabWebOptions.Controls.Add(Me.Label11)
        Me.tabWebOptions.Location = New System.Drawing.Point(4, 22)
        Me.tabWebOptions.Name = "tabWebOptions"
        Me.tabWebOptions.Size = New System.Drawing.Size(632, 461)
        Me.tabWebOptions.TabIndex = 11
        Me.tabWebOptions.Text = "Web App Options"
        Me.tabWebOptions.UseVisualStyleBackColor = True
        '
        'cboWebLinkDisplayType
        '
        Me.cboWebLinkDisplayType.DisplayMember = "Description"
        Me.cboWebLinkDisplayType.InitialValueIsNothing = False
        Me.cboWebLinkDisplayType.Location = New System.Drawing.Point(175, 16)
        Me.cboWebLinkDisplayType.Name = "cboWebLinkDisplayType"
        Me.cboWebLinkDisplayType.PreventDropDown = False
        Me.cboWebLinkDisplayType.SelectNothingFlag = False
        Me.cboWebLinkDisplayType.Size = New System.Drawing.Size(120, 21)
        Me.cboWebLinkDisplayType.TabIndex = 0
        Me.cboWebLinkDisplayType.Tag = "WebLinkDisplayType"
        Me.cboWebLinkDisplayType.ValueMember = "ID"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(15, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(160, 20)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Display Web App Link:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboWebLinkMessage
        '
        Me.cboWebLinkMessage.DisplayMember = "Description"
        Me.cboWebLinkMessage.InitialValueIsNothing = False
        Me.cboWebLinkMessage.Location = New System.Drawing.Point(175, 43)
        Me.cboWebLinkMessage.Name = "cboWebLinkMessage"
        Me.cboWebLinkMessage.PreventDropDown = False
        Me.cboWebLinkMessage.SelectNothingFlag = False
        Me.cboWebLinkMessage.Size = New System.Drawing.Size(328, 21)
        Me.cboWebLinkMessage.TabIndex = 1
        Me.cboWebLinkMessage.Tag = "WebLinkMessageID"
        Me.cboWebLinkMessage.ValueMember = "ID"
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(15, 43)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(160, 20)
        Me.Label11.TabIndex = 19
        Me.Label11.Text = "Web App Link Message:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPrintBRAllocation
        '
        Me.chkPrintBRAllocation.AutoEllipsis = True
        Me.chkPrintBRAllocation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintBRAllocation.Location = New System.Drawing.Point(8, 358)
        Me.chkPrintBRAllocation.Name = "chkPrintBRAllocation"
        Me.chkPrintBRAllocation.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintBRAllocation.TabIndex = 14
        Me.chkPrintBRAllocation.Tag = "PrintBRAllocation"
        Me.chkPrintBRAllocation.Text = "Print Billing Reference Allocation:"
        '
        'chkPrintPOAllocation
        '
        Me.chkPrintPOAllocation.AutoEllipsis = True
        Me.chkPrintPOAllocation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintPOAllocation.Location = New System.Drawing.Point(224, 120)
        Me.chkPrintPOAllocation.Name = "chkPrintPOAllocation"
        Me.chkPrintPOAllocation.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintPOAllocation.TabIndex = 15
        Me.chkPrintPOAllocation.Tag = "PrintPOAllocation"
        Me.chkPrintPOAllocation.Text = "Print PO Number Allocation:"
        '
        'chkSuppressItemSelections
        '
        Me.chkSuppressItemSelections.AutoEllipsis = True
        Me.chkSuppressItemSelections.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSuppressItemSelections.Location = New System.Drawing.Point(224, 286)
        Me.chkSuppressItemSelections.Name = "chkSuppressItemSelections"
        Me.chkSuppressItemSelections.Size = New System.Drawing.Size(198, 24)
        Me.chkSuppressItemSelections.TabIndex = 22
        Me.chkSuppressItemSelections.Tag = "SuppressItemSelections"
        Me.chkSuppressItemSelections.Text = "Suppress Item Selections:"
        '
        'chkAlwaysDisplayTimeZone
        '
        Me.chkAlwaysDisplayTimeZone.AutoEllipsis = True
        Me.chkAlwaysDisplayTimeZone.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAlwaysDisplayTimeZone.Location = New System.Drawing.Point(224, 309)
        Me.chkAlwaysDisplayTimeZone.Name = "chkAlwaysDisplayTimeZone"
        Me.chkAlwaysDisplayTimeZone.Size = New System.Drawing.Size(198, 24)
        Me.chkAlwaysDisplayTimeZone.TabIndex = 23
        Me.chkAlwaysDisplayTimeZone.Tag = "AlwaysDisplayTimeZone"
        Me.chkAlwaysDisplayTimeZone.Text = "Always Display Time Zone:"
        '
        'chkPrintRoomNotes
        '
        Me.chkPrintRoomNotes.AutoEllipsis = True
        Me.chkPrintRoomNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintRoomNotes.Location = New System.Drawing.Point(8, 239)
        Me.chkPrintRoomNotes.Name = "chkPrintRoomNotes"
        Me.chkPrintRoomNotes.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintRoomNotes.TabIndex = 9
        Me.chkPrintRoomNotes.Tag = "PrintRoomNotes"
        Me.chkPrintRoomNotes.Text = "Print Room Notes:"
        '
        'chkDisplayMessagesAsHTML
        '
        Me.chkDisplayMessagesAsHTML.AutoEllipsis = True
        Me.chkDisplayMessagesAsHTML.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayMessagesAsHTML.Location = New System.Drawing.Point(224, 334)
        Me.chkDisplayMessagesAsHTML.Name = "chkDisplayMessagesAsHTML"
        Me.chkDisplayMessagesAsHTML.Size = New System.Drawing.Size(198, 24)
        Me.chkDisplayMessagesAsHTML.TabIndex = 24
        Me.chkDisplayMessagesAsHTML.Tag = "DisplayMessagesAsHTML"
        Me.chkDisplayMessagesAsHTML.Text = "Display Messages As HTML:"
        '
        'chkPrintCategorySubtotals
        '
        Me.chkPrintCategorySubtotals.AutoEllipsis = True
        Me.chkPrintCategorySubtotals.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintCategorySubtotals.Location = New System.Drawing.Point(8, 286)
        Me.chkPrintCategorySubtotals.Name = "chkPrintCategorySubtotals"
        Me.chkPrintCategorySubtotals.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintCategorySubtotals.TabIndex = 11
        Me.chkPrintCategorySubtotals.Tag = "PrintCategorySubtotals"
        Me.chkPrintCategorySubtotals.Text = "Print Category Subtotals:"
        '
        'mnuWordMerge
        '
        Me.mnuWordMerge.Image = Nothing
        Me.mnuWordMerge.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuWordMerge.Location = New System.Drawing.Point(330, 1)
        Me.mnuWordMerge.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuWordMerge.MenuText = "Word Merge"
        Me.mnuWordMerge.Name = "mnuWordMerge"
        Me.mnuWordMerge.ShowMenuOnMouseMove = False
        Me.mnuWordMerge.Size = New System.Drawing.Size(70, 19)
        Me.mnuWordMerge.TabIndex = 48
        Me.mnuWordMerge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkPrintRoomType
        '
        Me.chkPrintRoomType.AutoEllipsis = True
        Me.chkPrintRoomType.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintRoomType.Location = New System.Drawing.Point(8, 309)
        Me.chkPrintRoomType.Name = "chkPrintRoomType"
        Me.chkPrintRoomType.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintRoomType.TabIndex = 12
        Me.chkPrintRoomType.Tag = "PrintRoomType"
        Me.chkPrintRoomType.Text = "Print Room Type:"
        '
        'chkPrintSelectionNotes
        '
        Me.chkPrintSelectionNotes.AutoEllipsis = True
        Me.chkPrintSelectionNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintSelectionNotes.Location = New System.Drawing.Point(8, 334)
        Me.chkPrintSelectionNotes.Name = "chkPrintSelectionNotes"
        Me.chkPrintSelectionNotes.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintSelectionNotes.TabIndex = 13
        Me.chkPrintSelectionNotes.Tag = "PrintSelectionNotes"
        Me.chkPrintSelectionNotes.Text = "Print Item Selection Notes:"
        '
        'chkPrintFloor
        '
        Me.chkPrintFloor.AutoEllipsis = True
        Me.chkPrintFloor.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintFloor.Location = New System.Drawing.Point(8, 383)
        Me.chkPrintFloor.Name = "chkPrintFloor"
        Me.chkPrintFloor.Size = New System.Drawing.Size(198, 24)
        Me.chkPrintFloor.TabIndex = 26
        Me.chkPrintFloor.Tag = "PrintFloor"
        Me.chkPrintFloor.Text = "Print Floor:"
        '
        'frmReportSetupConfirmation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(648, 549)
        Me.Controls.Add(Me.btnEmail)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(664, 540)
        Me.Name = "frmReportSetupConfirmation"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Confirmation"
        Me.Controls.SetChildIndex(Me.pnlOptions, 0)
        Me.Controls.SetChildIndex(Me.btnEmail, 0)
        Me.Controls.SetChildIndex(Me.btnPrint, 0)
        Me.Controls.SetChildIndex(Me.btnPrintPreview, 0)
        Me.Controls.SetChildIndex(Me.btnClose, 0)
        Me.Controls.SetChildIndex(Me.lblCopiesToPrint, 0)
        Me.Controls.SetChildIndex(Me.txtCopiesToPrint, 0)
        Me.Controls.SetChildIndex(Me.tabReportSetup, 0)
        Me.pnlOptions.ResumeLayout(False)
        Me.tabOptions.ResumeLayout(False)
        Me.tabOptions.PerformLayout()
        Me.tabGroupTypes.ResumeLayout(False)
        Me.tabRoomTypes.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.tabStatuses.ResumeLayout(False)
        Me.tabCategories.ResumeLayout(False)
        Me.tabBuildings.ResumeLayout(False)
        Me.tabDateRange.ResumeLayout(False)
        Me.tabDateRange.PerformLayout()
        Me.pnlTimes.ResumeLayout(False)
        Me.tabReportSetup.ResumeLayout(False)
        Me.tabFloors.ResumeLayout(False)
        Me.tabEmailOptions.ResumeLayout(False)
        Me.pnlEmailRecipients.ResumeLayout(False)
        Me.pnlCC.ResumeLayout(False)
        Me.pnlTo.ResumeLayout(False)
        Me.pnlEmailOptions.ResumeLayout(False)
        Me.tabWebOptions.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

        _initializationComplete = True
    End Sub

    Friend WithEvents cboDepartment As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtConfirmationTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblTitle As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents cboHeaderMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboFooterMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnEmail As TELLERA.Common.Controls.Button
    Friend WithEvents tabEmailOptions As System.Windows.Forms.TabPage
    Friend WithEvents cboEmailFooterMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboEmailHeaderMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents chkPrintComments As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintReminders As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintCancel As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSuppressResTime As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSuppressLocation As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSuppressPricing As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSuppressLogo As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDepartment As TELLERA.Common.Controls.Label
    Friend WithEvents txtReservationID As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtBookingID As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents cboEmailFormat As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents chkAttachDetailedConfirmation As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkServiceOrderDetailsOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintUDFs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblReservationID As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingID As TELLERA.Common.Controls.Label
    Friend WithEvents PdfExport As DataDynamics.ActiveReports.Export.Pdf.PdfExport
    Friend WithEvents cboPaperSize As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblPaperSize As TELLERA.Common.Controls.Label
    Friend WithEvents chkPrintRoomPhone As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSuppressItemNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintBuildingNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlTo As System.Windows.Forms.Panel
    Friend WithEvents chkToWebUser As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkToGroup As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkToAltContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkToContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlCC As System.Windows.Forms.Panel
    Friend WithEvents chkCCWebUser As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCCGroup As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCCAltContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCCContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents chkSuppressItemSpecialInstructions As TELLERA.Common.Controls.CheckBox
    Friend WithEvents tabWebOptions As System.Windows.Forms.TabPage
    Friend WithEvents cboWebLinkDisplayType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents cboWebLinkMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents chkPrintBRAllocation As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintPOAllocation As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSuppressItemSelections As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkAlwaysDisplayTimeZone As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPromptForAttachments As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintRoomNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkDisplayMessagesAsHTML As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintCategorySubtotals As TELLERA.Common.Controls.CheckBox
    Friend WithEvents mnuWordMerge As TELLERA.Common.Controls.MenuItem
    Friend WithEvents chkPrintRoomType As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintSelectionNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlEmailRecipients As System.Windows.Forms.Panel
    Friend WithEvents pnlEmailOptions As System.Windows.Forms.Panel
    Friend WithEvents chkAddReservationIdToFileName As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintFloor As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkAttachICSFile As TELLERA.Common.Controls.CheckBox
End Class
