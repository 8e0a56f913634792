Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupBilling
    Inherits TELLERA.Common.BaseObjects.ReportSetupForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Not components Is Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents tabTransactionTypes As System.Windows.Forms.TabPage

    Friend WithEvents cboDepartment As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDepartment As TELLERA.Common.Controls.Label
    Friend WithEvents cboHeaderMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblTitle As TELLERA.Common.Controls.Label
    Friend WithEvents txtStatementTitle As System.Windows.Forms.TextBox
    Friend WithEvents txtActivityDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblHeaderMessage As TELLERA.Common.Controls.Label
    Friend WithEvents lblActivityDays As TELLERA.Common.Controls.Label
    Friend WithEvents pikTransactionTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents chkShowPONumber As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowBillingReference As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkShowTransactionNotes As TELLERA.Common.Controls.CheckBox
    Friend WithEvents numGroupID As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents btnResetGroup As TELLERA.Common.Controls.Button
    Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents btnGroupSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents cboGroup As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkUseCurrentGroupAddress As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlShowUAD As System.Windows.Forms.Panel
    Friend WithEvents pnlStatementOptions As System.Windows.Forms.Panel
    Friend WithEvents lblDays As TELLERA.Common.Controls.Label

    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportSetupBilling))
        Me.tabTransactionTypes = New System.Windows.Forms.TabPage()
        Me.pikTransactionTypes = New TELLERA.Common.Controls.Picker()
        Me.cboDepartment = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDepartment = New TELLERA.Common.Controls.Label()
        Me.cboHeaderMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblHeaderMessage = New TELLERA.Common.Controls.Label()
        Me.lblTitle = New TELLERA.Common.Controls.Label()
        Me.txtStatementTitle = New System.Windows.Forms.TextBox()
        Me.lblActivityDays = New TELLERA.Common.Controls.Label()
        Me.txtActivityDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkShowBillingReference = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowPONumber = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowTransactionNotes = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.numGroupID = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.btnResetGroup = New TELLERA.Common.Controls.Button()
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.cboGroup = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkUseCurrentGroupAddress = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkShowUAD = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlStatementOptions = New System.Windows.Forms.Panel()
        Me.lblDays = New TELLERA.Common.Controls.Label()
        Me.cboCurrency = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.pnlShowUAD = New System.Windows.Forms.Panel()
        Me.pnlShowCurrency = New System.Windows.Forms.Panel()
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
        Me.tabTransactionTypes.SuspendLayout()
        Me.pnlStatementOptions.SuspendLayout()
        Me.pnlShowUAD.SuspendLayout()
        Me.pnlShowCurrency.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(401, 344)
        '
        'btnPrintPreview
        '
        Me.btnPrintPreview.Location = New System.Drawing.Point(485, 344)
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(4, 344)
        '
        'tabReportSetup
        '
        Me.tabReportSetup.Controls.Add(Me.tabTransactionTypes)
        Me.tabReportSetup.Size = New System.Drawing.Size(561, 308)
        '
        'tabDateRange
        '
        Me.tabDateRange.Controls.Add(Me.numGroupID)
        Me.tabDateRange.Controls.Add(Me.btnResetGroup)
        Me.tabDateRange.Controls.Add(Me.lblGroup)
        Me.tabDateRange.Controls.Add(Me.txtGroup)
        Me.tabDateRange.Controls.Add(Me.btnGroupSearch)
        Me.tabDateRange.Controls.Add(Me.cboGroup)
        Me.tabDateRange.Controls.Add(Me.cboDepartment)
        Me.tabDateRange.Controls.Add(Me.lblDepartment)
        Me.tabDateRange.Size = New System.Drawing.Size(553, 282)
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
        Me.tabDateRange.Controls.SetChildIndex(Me.cboGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.btnGroupSearch, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.txtGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.lblGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.btnResetGroup, 0)
        Me.tabDateRange.Controls.SetChildIndex(Me.numGroupID, 0)
        '
        'tabOptions
        '
        Me.tabOptions.Controls.Add(Me.pnlShowUAD)
        Me.tabOptions.Controls.Add(Me.pnlStatementOptions)
        Me.tabOptions.Controls.Add(Me.pnlShowCurrency)
        Me.tabOptions.Size = New System.Drawing.Size(553, 282)
        '
        'lblFormat
        '
        Me.lblFormat.Location = New System.Drawing.Point(4, 141)
        Me.lblFormat.Size = New System.Drawing.Size(132, 23)
        '
        'pnlTimes
        '
        Me.pnlTimes.Location = New System.Drawing.Point(248, 36)
        Me.pnlTimes.TabIndex = 3
        '
        'lblCopiesToPrint
        '
        Me.lblCopiesToPrint.Location = New System.Drawing.Point(281, 344)
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.Location = New System.Drawing.Point(4, 84)
        Me.chkUseSpecificTimes.Size = New System.Drawing.Size(152, 24)
        Me.chkUseSpecificTimes.TabIndex = 4
        Me.chkUseSpecificTimes.Visible = False
        '
        'lblEndingDate
        '
        Me.lblEndingDate.Location = New System.Drawing.Point(4, 60)
        Me.lblEndingDate.Size = New System.Drawing.Size(132, 23)
        '
        'lblStartingDate
        '
        Me.lblStartingDate.Location = New System.Drawing.Point(4, 36)
        Me.lblStartingDate.Size = New System.Drawing.Size(132, 23)
        '
        'calDateEnd
        '
        Me.calDateEnd.Location = New System.Drawing.Point(140, 60)
        Me.calDateEnd.TabIndex = 2
        '
        'txtReportComment
        '
        Me.txtReportComment.Location = New System.Drawing.Point(140, 169)
        Me.txtReportComment.Multiline = False
        Me.txtReportComment.Size = New System.Drawing.Size(392, 20)
        Me.txtReportComment.TabIndex = 9
        '
        'lblReportComment
        '
        Me.lblReportComment.Location = New System.Drawing.Point(4, 169)
        Me.lblReportComment.Size = New System.Drawing.Size(132, 23)
        '
        'txtCopiesToPrint
        '
        Me.txtCopiesToPrint.Location = New System.Drawing.Point(369, 344)
        '
        'cboFormat
        '
        Me.cboFormat.Location = New System.Drawing.Point(140, 141)
        Me.cboFormat.Size = New System.Drawing.Size(196, 21)
        Me.cboFormat.TabIndex = 8
        '
        'calDateStart
        '
        Me.calDateStart.Location = New System.Drawing.Point(140, 36)
        Me.calDateStart.TabIndex = 1
        '
        'tabBuildings
        '
        Me.tabBuildings.Size = New System.Drawing.Size(553, 282)
        '
        'tabCategories
        '
        Me.tabCategories.Size = New System.Drawing.Size(553, 282)
        '
        'tabStatuses
        '
        Me.tabStatuses.Size = New System.Drawing.Size(553, 282)
        '
        'tabRoomTypes
        '
        Me.tabRoomTypes.Size = New System.Drawing.Size(553, 282)
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Size = New System.Drawing.Size(553, 282)
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Size = New System.Drawing.Size(553, 282)
        '
        'tabTransactionTypes
        '
        Me.tabTransactionTypes.Controls.Add(Me.pikTransactionTypes)
        Me.tabTransactionTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabTransactionTypes.Name = "tabTransactionTypes"
        Me.tabTransactionTypes.Size = New System.Drawing.Size(553, 282)
        Me.tabTransactionTypes.TabIndex = 10
        Me.tabTransactionTypes.Text = "Transaction Types"
        '
        'pikTransactionTypes
        '
        Me.pikTransactionTypes.AllowAddAll = True
        Me.pikTransactionTypes.AllowRemoveAll = True
        Me.pikTransactionTypes.AvailableColumnsVisible = 1
        Me.pikTransactionTypes.AvailableIDColumn = -9999
        Me.pikTransactionTypes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikTransactionTypes.FilterAddAll = "Selected <> 2"
        Me.pikTransactionTypes.FilterAvailable = "Selected = 0"
        Me.pikTransactionTypes.FilterPreselected = "Selected = 2"
        Me.pikTransactionTypes.FilterRemoveAll = "Selected <> 2"
        Me.pikTransactionTypes.FilterSelected = "Selected = 1"
        Me.pikTransactionTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.General
        Me.pikTransactionTypes.Items = Nothing
        Me.pikTransactionTypes.Location = New System.Drawing.Point(0, 0)
        Me.pikTransactionTypes.LockSelection = False
        Me.pikTransactionTypes.Name = "pikTransactionTypes"
        Me.pikTransactionTypes.NonNumericIDColumn = False
        Me.pikTransactionTypes.PreSelectedHeaderText = Nothing
        Me.pikTransactionTypes.PreSelectedItemsSelectable = False
        Me.pikTransactionTypes.PreSelectedItemsUnselectableOnly = False
        Me.pikTransactionTypes.RoomFeatures = False
        Me.pikTransactionTypes.SelectedColumnsVisible = 1
        Me.pikTransactionTypes.SelectedHeaderText = "Selected"
        Me.pikTransactionTypes.SelectedIDColumn = -9999
        Me.pikTransactionTypes.SequenceSelectedItems = False
        Me.pikTransactionTypes.ShowInactive = False
        Me.pikTransactionTypes.Size = New System.Drawing.Size(540, 242)
        Me.pikTransactionTypes.TabIndex = 0
        '
        'cboDepartment
        '
        Me.cboDepartment.DisplayMember = "Description"
        Me.cboDepartment.InitialValueIsNothing = False
        Me.cboDepartment.Location = New System.Drawing.Point(140, 8)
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
        Me.lblDepartment.Size = New System.Drawing.Size(132, 21)
        Me.lblDepartment.TabIndex = 17
        Me.lblDepartment.Text = "Department:"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboHeaderMessage
        '
        Me.cboHeaderMessage.DisplayMember = "Description"
        Me.cboHeaderMessage.InitialValueIsNothing = False
        Me.cboHeaderMessage.Location = New System.Drawing.Point(287, 28)
        Me.cboHeaderMessage.Name = "cboHeaderMessage"
        Me.cboHeaderMessage.PreventDropDown = False
        Me.cboHeaderMessage.SelectNothingFlag = False
        Me.cboHeaderMessage.Size = New System.Drawing.Size(232, 21)
        Me.cboHeaderMessage.TabIndex = 1
        Me.cboHeaderMessage.Tag = "HeaderMessageID"
        Me.cboHeaderMessage.ValueMember = "ID"
        '
        'lblHeaderMessage
        '
        Me.lblHeaderMessage.AutoEllipsis = True
        Me.lblHeaderMessage.HighlightBorder = False
        Me.lblHeaderMessage.Location = New System.Drawing.Point(3, 28)
        Me.lblHeaderMessage.Name = "lblHeaderMessage"
        Me.lblHeaderMessage.Size = New System.Drawing.Size(284, 20)
        Me.lblHeaderMessage.TabIndex = 7
        Me.lblHeaderMessage.Text = "Header Message:"
        Me.lblHeaderMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.HighlightBorder = False
        Me.lblTitle.Location = New System.Drawing.Point(3, 4)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(284, 20)
        Me.lblTitle.TabIndex = 5
        Me.lblTitle.Text = "Report Title:"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStatementTitle
        '
        Me.txtStatementTitle.Location = New System.Drawing.Point(287, 4)
        Me.txtStatementTitle.Name = "txtStatementTitle"
        Me.txtStatementTitle.Size = New System.Drawing.Size(232, 20)
        Me.txtStatementTitle.TabIndex = 0
        Me.txtStatementTitle.Tag = "Title"
        '
        'lblActivityDays
        '
        Me.lblActivityDays.AutoEllipsis = True
        Me.lblActivityDays.HighlightBorder = False
        Me.lblActivityDays.Location = New System.Drawing.Point(3, 55)
        Me.lblActivityDays.Name = "lblActivityDays"
        Me.lblActivityDays.Size = New System.Drawing.Size(284, 20)
        Me.lblActivityDays.TabIndex = 8
        Me.lblActivityDays.Text = "Include Transactions On Zero Balance Invoices Within:"
        Me.lblActivityDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtActivityDays
        '
        Me.txtActivityDays.DecimalPlaces = 0
        Me.txtActivityDays.DefaultValue = 0.0R
        Me.txtActivityDays.Location = New System.Drawing.Point(287, 55)
        Me.txtActivityDays.MaximumValue = 999999.0R
        Me.txtActivityDays.MinimumValue = 0.0R
        Me.txtActivityDays.Name = "txtActivityDays"
        Me.txtActivityDays.Nullable = False
        Me.txtActivityDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer_Numeric
        Me.txtActivityDays.Size = New System.Drawing.Size(52, 20)
        Me.txtActivityDays.TabIndex = 3
        Me.txtActivityDays.Tag = "ZeroBalanceActivityDays"
        Me.txtActivityDays.Text = "0"
        Me.txtActivityDays.Value = 0.0R
        '
        'chkShowBillingReference
        '
        Me.chkShowBillingReference.AutoEllipsis = True
        Me.chkShowBillingReference.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowBillingReference.Location = New System.Drawing.Point(1, 81)
        Me.chkShowBillingReference.Name = "chkShowBillingReference"
        Me.chkShowBillingReference.Size = New System.Drawing.Size(301, 24)
        Me.chkShowBillingReference.TabIndex = 5
        Me.chkShowBillingReference.Tag = "ShowBillingReference"
        Me.chkShowBillingReference.Text = "Show Billing Reference:"
        Me.chkShowBillingReference.UseVisualStyleBackColor = True
        '
        'chkShowPONumber
        '
        Me.chkShowPONumber.AutoEllipsis = True
        Me.chkShowPONumber.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowPONumber.Location = New System.Drawing.Point(1, 108)
        Me.chkShowPONumber.Name = "chkShowPONumber"
        Me.chkShowPONumber.Size = New System.Drawing.Size(301, 24)
        Me.chkShowPONumber.TabIndex = 6
        Me.chkShowPONumber.Tag = "ShowPONumber"
        Me.chkShowPONumber.Text = "Show PO Number:"
        Me.chkShowPONumber.UseVisualStyleBackColor = True
        '
        'chkShowTransactionNotes
        '
        Me.chkShowTransactionNotes.AutoEllipsis = True
        Me.chkShowTransactionNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowTransactionNotes.Location = New System.Drawing.Point(1, 136)
        Me.chkShowTransactionNotes.Name = "chkShowTransactionNotes"
        Me.chkShowTransactionNotes.Size = New System.Drawing.Size(301, 24)
        Me.chkShowTransactionNotes.TabIndex = 7
        Me.chkShowTransactionNotes.Tag = "ShowTransactionNotes"
        Me.chkShowTransactionNotes.Text = "Show Transaction Notes:"
        Me.chkShowTransactionNotes.UseVisualStyleBackColor = True
        '
        'numGroupID
        '
        Me.numGroupID.DecimalPlaces = 0
        Me.numGroupID.DefaultValue = -1.0R
        Me.numGroupID.Location = New System.Drawing.Point(426, 115)
        Me.numGroupID.MaximumValue = 99999999999.0R
        Me.numGroupID.MinimumValue = -1.0R
        Me.numGroupID.Name = "numGroupID"
        Me.numGroupID.Nullable = False
        Me.numGroupID.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer_Numeric
        Me.numGroupID.Size = New System.Drawing.Size(38, 20)
        Me.numGroupID.TabIndex = 113
        Me.numGroupID.Tag = "GroupID"
        Me.numGroupID.Text = "0"
        Me.numGroupID.Value = 0.0R
        Me.numGroupID.Visible = False
        '
        'btnResetGroup
        '
        Me.btnResetGroup.AutoEllipsis = True
        Me.btnResetGroup.Location = New System.Drawing.Point(370, 114)
        Me.btnResetGroup.Name = "btnResetGroup"
        Me.btnResetGroup.Size = New System.Drawing.Size(49, 22)
        Me.btnResetGroup.TabIndex = 7
        Me.btnResetGroup.Text = "&Reset"
        Me.btnResetGroup.UseVisualStyleBackColor = True
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(4, 114)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(108, 20)
        Me.lblGroup.TabIndex = 112
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(140, 114)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(196, 20)
        Me.txtGroup.TabIndex = 5
        Me.txtGroup.Tag = "GroupName"
        Me.txtGroup.Text = "(all)"
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        Me.btnGroupSearch.Location = New System.Drawing.Point(340, 114)
        Me.btnGroupSearch.Name = "btnGroupSearch"
        Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnGroupSearch.TabIndex = 6
        '
        'cboGroup
        '
        Me.cboGroup.DisplayMember = "Description"
        Me.cboGroup.InitialValueIsNothing = False
        Me.cboGroup.Location = New System.Drawing.Point(140, 114)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.PreventDropDown = False
        Me.cboGroup.SelectNothingFlag = False
        Me.cboGroup.Size = New System.Drawing.Size(196, 21)
        Me.cboGroup.TabIndex = 109
        Me.cboGroup.Tag = "GroupID"
        Me.cboGroup.ValueMember = "ID"
        '
        'chkUseCurrentGroupAddress
        '
        Me.chkUseCurrentGroupAddress.AutoEllipsis = True
        Me.chkUseCurrentGroupAddress.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseCurrentGroupAddress.Checked = True
        Me.chkUseCurrentGroupAddress.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseCurrentGroupAddress.Location = New System.Drawing.Point(1, 166)
        Me.chkUseCurrentGroupAddress.Name = "chkUseCurrentGroupAddress"
        Me.chkUseCurrentGroupAddress.Size = New System.Drawing.Size(301, 24)
        Me.chkUseCurrentGroupAddress.TabIndex = 8
        Me.chkUseCurrentGroupAddress.Tag = "UseCurrentGroupAddress"
        Me.chkUseCurrentGroupAddress.Text = "Use Current Group Address:"
        Me.chkUseCurrentGroupAddress.UseVisualStyleBackColor = True
        '
        'chkShowUAD
        '
        Me.chkShowUAD.AutoEllipsis = True
        Me.chkShowUAD.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowUAD.Location = New System.Drawing.Point(1, 6)
        Me.chkShowUAD.Name = "chkShowUAD"
        Me.chkShowUAD.Size = New System.Drawing.Size(301, 24)
        Me.chkShowUAD.TabIndex = 0
        Me.chkShowUAD.Tag = "ShowUAD"
        Me.chkShowUAD.Text = "Show Unapplied Deposits:"
        Me.chkShowUAD.UseVisualStyleBackColor = True
        '
        'pnlStatementOptions
        '
        Me.pnlStatementOptions.Controls.Add(Me.lblDays)
        Me.pnlStatementOptions.Controls.Add(Me.lblTitle)
        Me.pnlStatementOptions.Controls.Add(Me.lblHeaderMessage)
        Me.pnlStatementOptions.Controls.Add(Me.chkUseCurrentGroupAddress)
        Me.pnlStatementOptions.Controls.Add(Me.cboHeaderMessage)
        Me.pnlStatementOptions.Controls.Add(Me.chkShowTransactionNotes)
        Me.pnlStatementOptions.Controls.Add(Me.lblActivityDays)
        Me.pnlStatementOptions.Controls.Add(Me.chkShowPONumber)
        Me.pnlStatementOptions.Controls.Add(Me.txtStatementTitle)
        Me.pnlStatementOptions.Controls.Add(Me.chkShowBillingReference)
        Me.pnlStatementOptions.Controls.Add(Me.txtActivityDays)
        Me.pnlStatementOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlStatementOptions.Location = New System.Drawing.Point(0, 34)
        Me.pnlStatementOptions.Name = "pnlStatementOptions"
        Me.pnlStatementOptions.Size = New System.Drawing.Size(553, 191)
        Me.pnlStatementOptions.TabIndex = 1
        '
        'lblDays
        '
        Me.lblDays.AutoEllipsis = True
        Me.lblDays.HighlightBorder = False
        Me.lblDays.Location = New System.Drawing.Point(345, 54)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(36, 20)
        Me.lblDays.TabIndex = 4
        Me.lblDays.Text = "Days"
        Me.lblDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCurrency
        '
        Me.cboCurrency.DisplayMember = "Description"
        Me.cboCurrency.InitialValueIsNothing = False
        Me.cboCurrency.Location = New System.Drawing.Point(287, 8)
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
        Me.Label2.Location = New System.Drawing.Point(4, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 20)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Currency:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlShowUAD
        '
        Me.pnlShowUAD.Controls.Add(Me.chkShowUAD)
        Me.pnlShowUAD.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowUAD.Location = New System.Drawing.Point(0, 225)
        Me.pnlShowUAD.Name = "pnlShowUAD"
        Me.pnlShowUAD.Size = New System.Drawing.Size(553, 36)
        Me.pnlShowUAD.TabIndex = 2
        '
        'pnlShowCurrency
        '
        Me.pnlShowCurrency.Controls.Add(Me.cboCurrency)
        Me.pnlShowCurrency.Controls.Add(Me.Label2)
        Me.pnlShowCurrency.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlShowCurrency.Location = New System.Drawing.Point(0, 0)
        Me.pnlShowCurrency.Name = "pnlShowCurrency"
        Me.pnlShowCurrency.Size = New System.Drawing.Size(553, 34)
        Me.pnlShowCurrency.TabIndex = 0
        '
        'frmReportSetupBilling
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(569, 370)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmReportSetupBilling"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Billing"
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
        Me.tabTransactionTypes.ResumeLayout(False)
        Me.pnlStatementOptions.ResumeLayout(False)
        Me.pnlStatementOptions.PerformLayout()
        Me.pnlShowUAD.ResumeLayout(False)
        Me.pnlShowCurrency.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboCurrency As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlShowCurrency As System.Windows.Forms.Panel
    Friend WithEvents chkShowUAD As TELLERA.Common.Controls.CheckBox
End Class
