<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupInvoicing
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

    Friend WithEvents cboFooterMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboHeaderMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDepartment As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtReservationID As System.Windows.Forms.TextBox
    Friend WithEvents calInvoiceDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents calDueDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents chkSuppressResTime As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintReminders As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintComments As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintItemNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintZeroPricedItems As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblDepartment As TELLERA.Common.Controls.Label
    Friend WithEvents lblInvoiceDate As TELLERA.Common.Controls.Label
    Friend WithEvents lblDueDate As TELLERA.Common.Controls.Label
    Friend WithEvents chkPrintUDFs As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintZeroSubtotals As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkRepeatHeader As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintBRAllocation As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkPrintItemSelections As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkDisplayMessagesAsHTML As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboCurrency As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents chkPrintCategorySubtotals As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSuppressLogo As TELLERA.Common.Controls.CheckBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cboFooterMessage = New TELLERA.Common.Controls.ComboBox
        Me.cboHeaderMessage = New TELLERA.Common.Controls.ComboBox
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.cboDepartment = New TELLERA.Common.Controls.ComboBox
        Me.lblDepartment = New TELLERA.Common.Controls.Label
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.txtReservationID = New System.Windows.Forms.TextBox
        Me.calInvoiceDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.lblInvoiceDate = New TELLERA.Common.Controls.Label
        Me.lblDueDate = New TELLERA.Common.Controls.Label
        Me.calDueDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.chkSuppressResTime = New TELLERA.Common.Controls.CheckBox
        Me.chkPrintReminders = New TELLERA.Common.Controls.CheckBox
        Me.chkPrintComments = New TELLERA.Common.Controls.CheckBox
        Me.chkPrintItemNotes = New TELLERA.Common.Controls.CheckBox
        Me.chkPrintZeroPricedItems = New TELLERA.Common.Controls.CheckBox
        Me.chkPrintUDFs = New TELLERA.Common.Controls.CheckBox
        Me.chkPrintZeroSubtotals = New TELLERA.Common.Controls.CheckBox
        Me.chkRepeatHeader = New TELLERA.Common.Controls.CheckBox
        Me.chkSuppressLogo = New TELLERA.Common.Controls.CheckBox
        Me.chkPrintBRAllocation = New TELLERA.Common.Controls.CheckBox
        Me.chkPrintItemSelections = New TELLERA.Common.Controls.CheckBox
        Me.chkDisplayMessagesAsHTML = New TELLERA.Common.Controls.CheckBox
        Me.cboCurrency = New TELLERA.Common.Controls.ComboBox
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.chkPrintCategorySubtotals = New TELLERA.Common.Controls.CheckBox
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
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(388, 344)
        Me.btnPrint.Visible = False
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(472, 344)
        Me.btnPrintPreview.Text = "&Generate"
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 344)
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Size = New System.Drawing.Size(548, 308)
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.lblDueDate)
        Me.tabDateRange.Controls.Add(Me.calDueDate)
        Me.tabDateRange.Controls.Add(Me.lblInvoiceDate)
        Me.tabDateRange.Controls.Add(Me.calInvoiceDate)
        Me.tabDateRange.Controls.Add(Me.txtReservationID)
        Me.tabDateRange.Controls.Add(Me.Label3)
        Me.tabDateRange.Controls.Add(Me.cboDepartment)
        Me.tabDateRange.Controls.Add(Me.lblDepartment)
        Me.tabDateRange.Size = New System.Drawing.Size(540, 282)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblStartingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblEndingDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateStart, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDateEnd, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblFormat, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.pnlTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtReportComment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.chkUseSpecificTimes, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDepartment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.cboDepartment, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.Label3, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtReservationID, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calInvoiceDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblInvoiceDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.calDueDate, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblDueDate, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.chkPrintCategorySubtotals)
        Me.tabOptions.Controls.Add(Me.cboCurrency)
        Me.tabOptions.Controls.Add(Me.Label2)
        Me.tabOptions.Controls.Add(Me.chkDisplayMessagesAsHTML)
        Me.tabOptions.Controls.Add(Me.chkPrintItemSelections)
        Me.tabOptions.Controls.Add(Me.chkPrintBRAllocation)
        Me.tabOptions.Controls.Add(Me.chkSuppressLogo)
        Me.tabOptions.Controls.Add(Me.chkRepeatHeader)
        Me.tabOptions.Controls.Add(Me.chkPrintZeroSubtotals)
        Me.tabOptions.Controls.Add(Me.chkPrintUDFs)
        Me.tabOptions.Controls.Add(Me.chkPrintZeroPricedItems)
        Me.tabOptions.Controls.Add(Me.chkPrintItemNotes)
        Me.tabOptions.Controls.Add(Me.cboFooterMessage)
        Me.tabOptions.Controls.Add(Me.cboHeaderMessage)
        Me.tabOptions.Controls.Add(Me.Label7)
        Me.tabOptions.Controls.Add(Me.Label6)
        Me.tabOptions.Controls.Add(Me.chkPrintComments)
        Me.tabOptions.Controls.Add(Me.chkPrintReminders)
        Me.tabOptions.Controls.Add(Me.chkSuppressResTime)
        Me.tabOptions.Size = New System.Drawing.Size(540, 282)
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(4, 144)
        '
        'pnlTimes
        '
        Me.pnlTimes.Location = New System.Drawing.Point(224, 64)
        Me.pnlTimes.TabIndex = 4
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(268, 344)
        Me.lblCopiesToPrint.Visible = False
        '
        'lblEndingTime
        '
        Me.lblEndingTime.TabIndex = 0
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Location = New System.Drawing.Point(4, 112)
        Me.chkUseSpecificTimes.TabIndex = 5
        '
        'lblEndingDate
        '
        Me.lblEndingDate.Location = New System.Drawing.Point(4, 88)
        '
        'lblStartingDate
        '
        Me.lblStartingDate.Location = New System.Drawing.Point(4, 64)
        '
        'calDateEnd
        '
        Me.calDateEnd.Location = New System.Drawing.Point(116, 88)
        Me.calDateEnd.TabIndex = 3
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(116, 168)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.TabIndex = 8
        Me.txtReportComment.Visible = False
        '
        'lblReportComment
        '
        Me.lblReportComment.Location = New System.Drawing.Point(4, 168)
        Me.lblReportComment.Visible = False
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(356, 344)
        Me.txtCopiesToPrint.Visible = False
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(116, 144)
        Me.cboFormat.TabIndex = 7
        '
        'calDateStart
        '
        Me.calDateStart.Location = New System.Drawing.Point(116, 64)
        Me.calDateStart.TabIndex = 2
        '
        'tabBuildings
        '
        Me.tabBuildings.Size = New System.Drawing.Size(540, 282)
        '
        'tabCategories
        '
        Me.tabCategories.Size = New System.Drawing.Size(540, 282)
        '
        'tabStatuses
        '
        Me.tabStatuses.Size = New System.Drawing.Size(540, 282)
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Size = New System.Drawing.Size(540, 282)
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Size = New System.Drawing.Size(540, 282)
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Size = New System.Drawing.Size(540, 282)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'cboFooterMessage
        '
        Me.cboFooterMessage.DisplayMember = "Description"
        Me.cboFooterMessage.InitialValueIsNothing = False
        Me.cboFooterMessage.Location = New System.Drawing.Point(152, 40)
        Me.cboFooterMessage.Name = "cboFooterMessage"
        Me.cboFooterMessage.PreventDropDown = False
        Me.cboFooterMessage.SelectNothingFlag = False
        Me.cboFooterMessage.Size = New System.Drawing.Size(232, 21)
        Me.cboFooterMessage.TabIndex = 1
        Me.cboFooterMessage.Tag = "FooterMessageID"
        Me.cboFooterMessage.ValueMember = "ID"
        '
        'cboHeaderMessage
        '
        Me.cboHeaderMessage.DisplayMember = "Description"
        Me.cboHeaderMessage.InitialValueIsNothing = False
        Me.cboHeaderMessage.Location = New System.Drawing.Point(152, 16)
        Me.cboHeaderMessage.Name = "cboHeaderMessage"
        Me.cboHeaderMessage.PreventDropDown = False
        Me.cboHeaderMessage.SelectNothingFlag = False
        Me.cboHeaderMessage.Size = New System.Drawing.Size(232, 21)
        Me.cboHeaderMessage.TabIndex = 0
        Me.cboHeaderMessage.Tag = "HeaderMessageID"
        Me.cboHeaderMessage.ValueMember = "ID"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(8, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 20)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Header Message:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(8, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 20)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Footer Message:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDepartment
        '
        Me.cboDepartment.DisplayMember = "Description"
        Me.cboDepartment.InitialValueIsNothing = False
        Me.cboDepartment.Location = New System.Drawing.Point(116, 8)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.PreventDropDown = False
        Me.cboDepartment.SelectNothingFlag = False
        Me.cboDepartment.Size = New System.Drawing.Size(256, 21)
        Me.cboDepartment.TabIndex = 0
        Me.cboDepartment.Tag = ""
        Me.cboDepartment.ValueMember = "ID"
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoEllipsis = True
        Me.lblDepartment.HighlightBorder = False
        Me.lblDepartment.Location = New System.Drawing.Point(4, 8)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(100, 21)
        Me.lblDepartment.TabIndex = 15
        Me.lblDepartment.Text = "Department:"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(4, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(100, 21)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Reservation No.:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReservationID
        '
        Me.txtReservationID.Location = New System.Drawing.Point(116, 32)
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Size = New System.Drawing.Size(132, 20)
        Me.txtReservationID.TabIndex = 1
        '
        'calInvoiceDate
        '
        Me.calInvoiceDate.BackColor = System.Drawing.SystemColors.Control
        Me.calInvoiceDate.BuildingID = 0
        Me.calInvoiceDate.DateFormat = Nothing
        Me.calInvoiceDate.DateSelected = New Date(CType(0, Long))
        Me.calInvoiceDate.Location = New System.Drawing.Point(116, 144)
        Me.calInvoiceDate.Name = "calInvoiceDate"
        Me.calInvoiceDate.Size = New System.Drawing.Size(104, 20)
        Me.calInvoiceDate.TabIndex = 6
        '
        'lblInvoiceDate
        '
        Me.lblInvoiceDate.AutoEllipsis = True
        Me.lblInvoiceDate.HighlightBorder = False
        Me.lblInvoiceDate.Location = New System.Drawing.Point(4, 144)
        Me.lblInvoiceDate.Name = "lblInvoiceDate"
        Me.lblInvoiceDate.Size = New System.Drawing.Size(100, 21)
        Me.lblInvoiceDate.TabIndex = 18
        Me.lblInvoiceDate.Text = "Invoice Date:"
        Me.lblInvoiceDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDueDate
        '
        Me.lblDueDate.AutoEllipsis = True
        Me.lblDueDate.HighlightBorder = False
        Me.lblDueDate.Location = New System.Drawing.Point(4, 168)
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Size = New System.Drawing.Size(100, 21)
        Me.lblDueDate.TabIndex = 20
        Me.lblDueDate.Text = "Due Date:"
        Me.lblDueDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calDueDate
        '
        Me.calDueDate.BackColor = System.Drawing.SystemColors.Control
        Me.calDueDate.BuildingID = 0
        Me.calDueDate.DateFormat = Nothing
        Me.calDueDate.DateSelected = New Date(CType(0, Long))
        Me.calDueDate.Location = New System.Drawing.Point(116, 168)
        Me.calDueDate.Name = "calDueDate"
        Me.calDueDate.Size = New System.Drawing.Size(104, 20)
        Me.calDueDate.TabIndex = 7
        '
        'chkSuppressResTime
        '
        Me.chkSuppressResTime.AutoEllipsis = True
        Me.chkSuppressResTime.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSuppressResTime.Location = New System.Drawing.Point(8, 163)
        Me.chkSuppressResTime.Name = "chkSuppressResTime"
        Me.chkSuppressResTime.Size = New System.Drawing.Size(160, 24)
        Me.chkSuppressResTime.TabIndex = 6
        Me.chkSuppressResTime.Tag = "SuppressResTime"
        Me.chkSuppressResTime.Text = "Suppress Reserved Time:"
        '
        'chkPrintReminders
        '
        Me.chkPrintReminders.AutoEllipsis = True
        Me.chkPrintReminders.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintReminders.Location = New System.Drawing.Point(8, 115)
        Me.chkPrintReminders.Name = "chkPrintReminders"
        Me.chkPrintReminders.Size = New System.Drawing.Size(160, 24)
        Me.chkPrintReminders.TabIndex = 4
        Me.chkPrintReminders.Tag = "PrintReminders"
        Me.chkPrintReminders.Text = "Print Reminders:"
        '
        'chkPrintComments
        '
        Me.chkPrintComments.AutoEllipsis = True
        Me.chkPrintComments.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintComments.Location = New System.Drawing.Point(8, 91)
        Me.chkPrintComments.Name = "chkPrintComments"
        Me.chkPrintComments.Size = New System.Drawing.Size(160, 24)
        Me.chkPrintComments.TabIndex = 3
        Me.chkPrintComments.Tag = "PrintComments"
        Me.chkPrintComments.Text = "Print Comments:"
        '
        'chkPrintItemNotes
        '
        Me.chkPrintItemNotes.AutoEllipsis = True
        Me.chkPrintItemNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintItemNotes.Location = New System.Drawing.Point(8, 187)
        Me.chkPrintItemNotes.Name = "chkPrintItemNotes"
        Me.chkPrintItemNotes.Size = New System.Drawing.Size(160, 24)
        Me.chkPrintItemNotes.TabIndex = 7
        Me.chkPrintItemNotes.Tag = "PrintItemNotes"
        Me.chkPrintItemNotes.Text = "Print Item Notes:"
        '
        'chkPrintZeroPricedItems
        '
        Me.chkPrintZeroPricedItems.AutoEllipsis = True
        Me.chkPrintZeroPricedItems.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintZeroPricedItems.Location = New System.Drawing.Point(8, 211)
        Me.chkPrintZeroPricedItems.Name = "chkPrintZeroPricedItems"
        Me.chkPrintZeroPricedItems.Size = New System.Drawing.Size(160, 24)
        Me.chkPrintZeroPricedItems.TabIndex = 8
        Me.chkPrintZeroPricedItems.Tag = "PrintZeroPricedItems"
        Me.chkPrintZeroPricedItems.Text = "Print Zero Priced Items:"
        '
        'chkPrintUDFs
        '
        Me.chkPrintUDFs.AutoEllipsis = True
        Me.chkPrintUDFs.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintUDFs.Location = New System.Drawing.Point(8, 139)
        Me.chkPrintUDFs.Name = "chkPrintUDFs"
        Me.chkPrintUDFs.Size = New System.Drawing.Size(160, 24)
        Me.chkPrintUDFs.TabIndex = 5
        Me.chkPrintUDFs.Tag = "PrintUDFs"
        Me.chkPrintUDFs.Text = "Print User Defined Fields:"
        '
        'chkPrintZeroSubtotals
        '
        Me.chkPrintZeroSubtotals.AutoEllipsis = True
        Me.chkPrintZeroSubtotals.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintZeroSubtotals.Location = New System.Drawing.Point(8, 235)
        Me.chkPrintZeroSubtotals.Name = "chkPrintZeroSubtotals"
        Me.chkPrintZeroSubtotals.Size = New System.Drawing.Size(160, 24)
        Me.chkPrintZeroSubtotals.TabIndex = 9
        Me.chkPrintZeroSubtotals.Tag = "PrintZeroSubtotals"
        Me.chkPrintZeroSubtotals.Text = "Print Zero Subtotals:"
        '
        'chkRepeatHeader
        '
        Me.chkRepeatHeader.AutoEllipsis = True
        Me.chkRepeatHeader.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkRepeatHeader.Checked = True
        Me.chkRepeatHeader.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRepeatHeader.Location = New System.Drawing.Point(214, 115)
        Me.chkRepeatHeader.Name = "chkRepeatHeader"
        Me.chkRepeatHeader.Size = New System.Drawing.Size(211, 24)
        Me.chkRepeatHeader.TabIndex = 11
        Me.chkRepeatHeader.Tag = "RepeatHeader"
        Me.chkRepeatHeader.Text = "Print Header On Each Page:"
        '
        'chkSuppressLogo
        '
        Me.chkSuppressLogo.AutoEllipsis = True
        Me.chkSuppressLogo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSuppressLogo.Location = New System.Drawing.Point(214, 139)
        Me.chkSuppressLogo.Name = "chkSuppressLogo"
        Me.chkSuppressLogo.Size = New System.Drawing.Size(211, 24)
        Me.chkSuppressLogo.TabIndex = 12
        Me.chkSuppressLogo.Tag = "SuppressLogo"
        Me.chkSuppressLogo.Text = "Suppress Logo:"
        '
        'chkPrintBRAllocation
        '
        Me.chkPrintBRAllocation.AutoEllipsis = True
        Me.chkPrintBRAllocation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintBRAllocation.Location = New System.Drawing.Point(214, 163)
        Me.chkPrintBRAllocation.Name = "chkPrintBRAllocation"
        Me.chkPrintBRAllocation.Size = New System.Drawing.Size(211, 24)
        Me.chkPrintBRAllocation.TabIndex = 13
        Me.chkPrintBRAllocation.Tag = "PrintBRAllocation"
        Me.chkPrintBRAllocation.Text = "Print Billing Reference Allocation:"
        '
        'chkPrintItemSelections
        '
        Me.chkPrintItemSelections.AutoEllipsis = True
        Me.chkPrintItemSelections.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintItemSelections.Location = New System.Drawing.Point(214, 91)
        Me.chkPrintItemSelections.Name = "chkPrintItemSelections"
        Me.chkPrintItemSelections.Size = New System.Drawing.Size(211, 24)
        Me.chkPrintItemSelections.TabIndex = 10
        Me.chkPrintItemSelections.Tag = "PrintItemSelections"
        Me.chkPrintItemSelections.Text = "Print Item Selections:"
        '
        'chkDisplayMessagesAsHTML
        '
        Me.chkDisplayMessagesAsHTML.AutoEllipsis = True
        Me.chkDisplayMessagesAsHTML.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayMessagesAsHTML.Location = New System.Drawing.Point(214, 211)
        Me.chkDisplayMessagesAsHTML.Name = "chkDisplayMessagesAsHTML"
        Me.chkDisplayMessagesAsHTML.Size = New System.Drawing.Size(211, 24)
        Me.chkDisplayMessagesAsHTML.TabIndex = 15
        Me.chkDisplayMessagesAsHTML.Tag = "DisplayMessagesAsHTML"
        Me.chkDisplayMessagesAsHTML.Text = "Display Messages As HTML:"
        '
        'cboCurrency
        '
        Me.cboCurrency.DisplayMember = "Description"
        Me.cboCurrency.InitialValueIsNothing = False
        Me.cboCurrency.Location = New System.Drawing.Point(152, 64)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.PreventDropDown = False
        Me.cboCurrency.SelectNothingFlag = False
        Me.cboCurrency.Size = New System.Drawing.Size(232, 21)
        Me.cboCurrency.TabIndex = 2
        Me.cboCurrency.Tag = "CurrencyID"
        Me.cboCurrency.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 64)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 20)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Currency:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkPrintCategorySubtotals
        '
        Me.chkPrintCategorySubtotals.AutoEllipsis = True
        Me.chkPrintCategorySubtotals.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPrintCategorySubtotals.Location = New System.Drawing.Point(214, 187)
        Me.chkPrintCategorySubtotals.Name = "chkPrintCategorySubtotals"
        Me.chkPrintCategorySubtotals.Size = New System.Drawing.Size(211, 24)
        Me.chkPrintCategorySubtotals.TabIndex = 14
        Me.chkPrintCategorySubtotals.Tag = "PrintCategorySubtotals"
        Me.chkPrintCategorySubtotals.Text = "Print Category Subtotals:"
        '
        'frmReportSetupInvoicing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(556, 370)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(572, 408)
        Me.Name = "frmReportSetupInvoicing"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Invoicing (Filter)"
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
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
