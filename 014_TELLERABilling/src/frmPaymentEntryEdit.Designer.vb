<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaymentEntryEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPaymentEntryEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.cboCurrency = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboPaymentType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblPaymentType = New TELLERA.Common.Controls.Label()
        Me.cboDepartment = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDepartment = New TELLERA.Common.Controls.Label()
        Me.calTransactionDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.pnlBookings = New System.Windows.Forms.Panel()
        Me.dgvBookings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.txtNotesBookings = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.pnlNotes = New System.Windows.Forms.Panel()
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.cboTransactionType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblTransactionType = New TELLERA.Common.Controls.Label()
        Me.lblVoidComment = New TELLERA.Common.Controls.Label()
        Me.txtVoidComment = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtAmount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkVoid = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblAmount = New TELLERA.Common.Controls.Label()
        Me.txtCheckNumber = New System.Windows.Forms.TextBox()
        Me.lblCheckNumber = New TELLERA.Common.Controls.Label()
        Me.lblReservationID = New TELLERA.Common.Controls.Label()
        Me.txtReservationID = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblReservation = New TELLERA.Common.Controls.Label()
        Me.btnSearchReservation = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.btnSearchInvoice = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.lblInvoiceBalance = New TELLERA.Common.Controls.Label()
        Me.lblInvoiceNumber = New TELLERA.Common.Controls.Label()
        Me.txtInvoiceNumber = New System.Windows.Forms.TextBox()
        Me.tmrEditNextCell = New System.Windows.Forms.Timer(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlBookings.SuspendLayout()
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNotes.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Size = New System.Drawing.Size(688, 430)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(621, 446)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(538, 446)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 446)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(466, 446)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.cboCurrency)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.cboPaymentType)
        Me.tabDescription.Controls.Add(Me.lblPaymentType)
        Me.tabDescription.Controls.Add(Me.cboDepartment)
        Me.tabDescription.Controls.Add(Me.lblDepartment)
        Me.tabDescription.Controls.Add(Me.calTransactionDate)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.pnlBookings)
        Me.tabDescription.Controls.Add(Me.pnlNotes)
        Me.tabDescription.Controls.Add(Me.cboTransactionType)
        Me.tabDescription.Controls.Add(Me.lblTransactionType)
        Me.tabDescription.Controls.Add(Me.lblVoidComment)
        Me.tabDescription.Controls.Add(Me.txtVoidComment)
        Me.tabDescription.Controls.Add(Me.txtAmount)
        Me.tabDescription.Controls.Add(Me.chkVoid)
        Me.tabDescription.Controls.Add(Me.lblAmount)
        Me.tabDescription.Controls.Add(Me.txtCheckNumber)
        Me.tabDescription.Controls.Add(Me.lblCheckNumber)
        Me.tabDescription.Controls.Add(Me.lblReservationID)
        Me.tabDescription.Controls.Add(Me.txtReservationID)
        Me.tabDescription.Controls.Add(Me.lblReservation)
        Me.tabDescription.Controls.Add(Me.btnSearchReservation)
        Me.tabDescription.Controls.Add(Me.btnSearchInvoice)
        Me.tabDescription.Controls.Add(Me.lblInvoiceBalance)
        Me.tabDescription.Controls.Add(Me.lblInvoiceNumber)
        Me.tabDescription.Controls.Add(Me.txtInvoiceNumber)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(680, 404)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Description"
        '
        'cboCurrency
        '
        Me.cboCurrency.DisplayMember = "Description"
        Me.cboCurrency.InitialValueIsNothing = False
        Me.cboCurrency.Location = New System.Drawing.Point(132, 165)
        Me.cboCurrency.Name = "cboCurrency"
        Me.cboCurrency.PreventDropDown = False
        Me.cboCurrency.SelectNothingFlag = False
        Me.cboCurrency.Size = New System.Drawing.Size(156, 21)
        Me.cboCurrency.TabIndex = 6
        Me.cboCurrency.Tag = "CurrencySymbolID"
        Me.cboCurrency.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 163)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 115
        Me.Label2.Text = "Currency:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPaymentType
        '
        Me.cboPaymentType.DisplayMember = "Description"
        Me.cboPaymentType.InitialValueIsNothing = False
        Me.cboPaymentType.Location = New System.Drawing.Point(132, 89)
        Me.cboPaymentType.Name = "cboPaymentType"
        Me.cboPaymentType.PreventDropDown = False
        Me.cboPaymentType.SelectNothingFlag = False
        Me.cboPaymentType.Size = New System.Drawing.Size(156, 21)
        Me.cboPaymentType.TabIndex = 3
        Me.cboPaymentType.Tag = "PayTypeID"
        Me.cboPaymentType.ValueMember = "ID"
        '
        'lblPaymentType
        '
        Me.lblPaymentType.AutoEllipsis = True
        Me.lblPaymentType.HighlightBorder = False
        Me.lblPaymentType.Location = New System.Drawing.Point(4, 87)
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.Size = New System.Drawing.Size(100, 20)
        Me.lblPaymentType.TabIndex = 113
        Me.lblPaymentType.Text = "Payment Type:"
        Me.lblPaymentType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDepartment
        '
        Me.cboDepartment.DisplayMember = "Description"
        Me.cboDepartment.InitialValueIsNothing = False
        Me.cboDepartment.Location = New System.Drawing.Point(132, 34)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.PreventDropDown = False
        Me.cboDepartment.SelectNothingFlag = False
        Me.cboDepartment.Size = New System.Drawing.Size(260, 21)
        Me.cboDepartment.TabIndex = 1
        Me.cboDepartment.Tag = "DepartmentID"
        Me.cboDepartment.ValueMember = "ID"
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoEllipsis = True
        Me.lblDepartment.HighlightBorder = False
        Me.lblDepartment.Location = New System.Drawing.Point(4, 32)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(100, 20)
        Me.lblDepartment.TabIndex = 111
        Me.lblDepartment.Text = "Department:"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calTransactionDate
        '
        Me.calTransactionDate.BackColor = System.Drawing.SystemColors.Control
        Me.calTransactionDate.BuildingID = 0
        Me.calTransactionDate.DateFormat = Nothing
        Me.calTransactionDate.DateSelected = New Date(0L)
        Me.calTransactionDate.Location = New System.Drawing.Point(132, 10)
        Me.calTransactionDate.Name = "calTransactionDate"
        Me.calTransactionDate.Size = New System.Drawing.Size(104, 20)
        Me.calTransactionDate.TabIndex = 0
        Me.calTransactionDate.Tag = "TransactionDate"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "Transaction Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBookings
        '
        Me.pnlBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBookings.Controls.Add(Me.dgvBookings)
        Me.pnlBookings.Controls.Add(Me.txtNotesBookings)
        Me.pnlBookings.Controls.Add(Me.Label5)
        Me.pnlBookings.Location = New System.Drawing.Point(3, 249)
        Me.pnlBookings.Name = "pnlBookings"
        Me.pnlBookings.Size = New System.Drawing.Size(684, 152)
        Me.pnlBookings.TabIndex = 13
        '
        'dgvBookings
        '
        Me.dgvBookings.AllowUserToAddRows = False
        Me.dgvBookings.AllowUserToDeleteRows = False
        Me.dgvBookings.AllowUserToOrderColumns = True
        Me.dgvBookings.AllowUserToResizeRows = False
        Me.dgvBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBookings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBookings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookings.CheckBoxes = False
        Me.dgvBookings.ColorColumnWidth = 0.0!
        Me.dgvBookings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvBookings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBookings.ColumnsSaved = False
        Me.dgvBookings.ColumnsVisible = 10
        Me.dgvBookings.DateColumns = CType(resources.GetObject("dgvBookings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DateFormat = Nothing
        Me.dgvBookings.DecimalColumns = CType(resources.GetObject("dgvBookings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvBookings.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvBookings.FrozenColumns = CType(resources.GetObject("dgvBookings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.GroupBrowse = False
        Me.dgvBookings.HiddenColumns = CType(resources.GetObject("dgvBookings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.IDColumn = 10
        Me.dgvBookings.IgnoreSpecialColumns = False
        Me.dgvBookings.Location = New System.Drawing.Point(0, 0)
        Me.dgvBookings.MoneyColumns = CType(resources.GetObject("dgvBookings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.MultiSelect = False
        Me.dgvBookings.Name = "dgvBookings"
        Me.dgvBookings.Navigator = False
        Me.dgvBookings.NavigatorNode = Nothing
        Me.dgvBookings.Notifications = False
        Me.dgvBookings.PercentColumns = CType(resources.GetObject("dgvBookings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.PickerName = Nothing
        Me.dgvBookings.ReadOnly = True
        Me.dgvBookings.RowHeadersVisible = False
        Me.dgvBookings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBookings.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvBookings.RowTemplate.Height = 19
        Me.dgvBookings.SaveColumns = True
        Me.dgvBookings.SelectFirstRow = False
        Me.dgvBookings.SelectFirstRowValue = -9999
        Me.dgvBookings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookings.Size = New System.Drawing.Size(677, 92)
        Me.dgvBookings.StandardTab = True
        Me.dgvBookings.SubduedColumns = CType(resources.GetObject("dgvBookings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TabIndex = 0
        Me.dgvBookings.TimeColumns = CType(resources.GetObject("dgvBookings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TimeFormat = Nothing
        Me.dgvBookings.WeekdayColumns = CType(resources.GetObject("dgvBookings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'txtNotesBookings
        '
        Me.txtNotesBookings.AcceptsReturn = True
        Me.txtNotesBookings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotesBookings.Location = New System.Drawing.Point(129, 96)
        Me.txtNotesBookings.Multiline = True
        Me.txtNotesBookings.Name = "txtNotesBookings"
        Me.txtNotesBookings.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtNotesBookings.Size = New System.Drawing.Size(548, 52)
        Me.txtNotesBookings.TabIndex = 1
        Me.txtNotesBookings.Tag = "Notes"
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(4, 96)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(96, 20)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Notes:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlNotes
        '
        Me.pnlNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNotes.Controls.Add(Me.txtNotes)
        Me.pnlNotes.Controls.Add(Me.Label3)
        Me.pnlNotes.Location = New System.Drawing.Point(3, 251)
        Me.pnlNotes.Name = "pnlNotes"
        Me.pnlNotes.Size = New System.Drawing.Size(684, 150)
        Me.pnlNotes.TabIndex = 10
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(129, 0)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(547, 146)
        Me.txtNotes.TabIndex = 10
        Me.txtNotes.Tag = "Notes"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(3, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(97, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Notes:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTransactionType
        '
        Me.cboTransactionType.DisplayMember = "Description"
        Me.cboTransactionType.InitialValueIsNothing = True
        Me.cboTransactionType.Location = New System.Drawing.Point(132, 62)
        Me.cboTransactionType.Name = "cboTransactionType"
        Me.cboTransactionType.PreventDropDown = False
        Me.cboTransactionType.SelectNothingFlag = True
        Me.cboTransactionType.Size = New System.Drawing.Size(156, 21)
        Me.cboTransactionType.TabIndex = 2
        Me.cboTransactionType.ValueMember = "ID"
        '
        'lblTransactionType
        '
        Me.lblTransactionType.AutoEllipsis = True
        Me.lblTransactionType.HighlightBorder = False
        Me.lblTransactionType.Location = New System.Drawing.Point(4, 60)
        Me.lblTransactionType.Name = "lblTransactionType"
        Me.lblTransactionType.Size = New System.Drawing.Size(100, 20)
        Me.lblTransactionType.TabIndex = 106
        Me.lblTransactionType.Text = "Transaction Type:"
        Me.lblTransactionType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblVoidComment
        '
        Me.lblVoidComment.AutoEllipsis = True
        Me.lblVoidComment.Enabled = False
        Me.lblVoidComment.HighlightBorder = False
        Me.lblVoidComment.Location = New System.Drawing.Point(360, 140)
        Me.lblVoidComment.Name = "lblVoidComment"
        Me.lblVoidComment.Size = New System.Drawing.Size(100, 20)
        Me.lblVoidComment.TabIndex = 15
        Me.lblVoidComment.Text = "Void Comment:"
        Me.lblVoidComment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVoidComment
        '
        Me.txtVoidComment.AcceptsReturn = True
        Me.txtVoidComment.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVoidComment.Enabled = False
        Me.txtVoidComment.Location = New System.Drawing.Point(460, 140)
        Me.txtVoidComment.Multiline = True
        Me.txtVoidComment.Name = "txtVoidComment"
        Me.txtVoidComment.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtVoidComment.Size = New System.Drawing.Size(220, 44)
        Me.txtVoidComment.TabIndex = 12
        Me.txtVoidComment.Tag = "VoidComment"
        '
        'txtAmount
        '
        Me.txtAmount.DecimalPlaces = 2
        Me.txtAmount.DefaultValue = 0.0R
        Me.txtAmount.Location = New System.Drawing.Point(132, 139)
        Me.txtAmount.MaximumValue = 99999999.0R
        Me.txtAmount.MinimumValue = 0.0R
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Nullable = False
        Me.txtAmount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Decimal]
        Me.txtAmount.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(128, 20)
        Me.txtAmount.TabIndex = 5
        Me.txtAmount.Tag = "Amount"
        Me.txtAmount.Text = "0"
        Me.txtAmount.Value = 0.0R
        '
        'chkVoid
        '
        Me.chkVoid.AutoEllipsis = True
        Me.chkVoid.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVoid.Location = New System.Drawing.Point(360, 112)
        Me.chkVoid.Name = "chkVoid"
        Me.chkVoid.Size = New System.Drawing.Size(116, 24)
        Me.chkVoid.TabIndex = 11
        Me.chkVoid.Text = "Void:"
        '
        'lblAmount
        '
        Me.lblAmount.AutoEllipsis = True
        Me.lblAmount.HighlightBorder = False
        Me.lblAmount.Location = New System.Drawing.Point(4, 137)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(100, 20)
        Me.lblAmount.TabIndex = 6
        Me.lblAmount.Text = "Amount:"
        Me.lblAmount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCheckNumber
        '
        Me.txtCheckNumber.Location = New System.Drawing.Point(132, 115)
        Me.txtCheckNumber.Name = "txtCheckNumber"
        Me.txtCheckNumber.ReadOnly = True
        Me.txtCheckNumber.Size = New System.Drawing.Size(128, 20)
        Me.txtCheckNumber.TabIndex = 4
        Me.txtCheckNumber.Tag = "CheckNo"
        '
        'lblCheckNumber
        '
        Me.lblCheckNumber.AutoEllipsis = True
        Me.lblCheckNumber.HighlightBorder = False
        Me.lblCheckNumber.Location = New System.Drawing.Point(4, 113)
        Me.lblCheckNumber.Name = "lblCheckNumber"
        Me.lblCheckNumber.Size = New System.Drawing.Size(100, 20)
        Me.lblCheckNumber.TabIndex = 2
        Me.lblCheckNumber.Text = "Check Number:"
        Me.lblCheckNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReservationID
        '
        Me.lblReservationID.AutoEllipsis = True
        Me.lblReservationID.HighlightBorder = False
        Me.lblReservationID.Location = New System.Drawing.Point(4, 192)
        Me.lblReservationID.Name = "lblReservationID"
        Me.lblReservationID.Size = New System.Drawing.Size(100, 20)
        Me.lblReservationID.TabIndex = 7
        Me.lblReservationID.Text = "Reservation No.:"
        Me.lblReservationID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtReservationID
        '
        Me.txtReservationID.DecimalPlaces = 0
        Me.txtReservationID.DefaultValue = 0.0R
        Me.txtReservationID.Location = New System.Drawing.Point(132, 194)
        Me.txtReservationID.MaximumValue = 999999999.0R
        Me.txtReservationID.MinimumValue = 0.0R
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.Nullable = False
        Me.txtReservationID.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.txtReservationID.ReadOnly = True
        Me.txtReservationID.Size = New System.Drawing.Size(128, 20)
        Me.txtReservationID.TabIndex = 7
        Me.txtReservationID.Tag = "ReservationID"
        Me.txtReservationID.Text = "0"
        Me.txtReservationID.Value = 0.0R
        '
        'lblReservation
        '
        Me.lblReservation.AutoEllipsis = True
        Me.lblReservation.AutoSize = True
        Me.lblReservation.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblReservation.HighlightBorder = False
        Me.lblReservation.Location = New System.Drawing.Point(300, 198)
        Me.lblReservation.Name = "lblReservation"
        Me.lblReservation.Size = New System.Drawing.Size(73, 13)
        Me.lblReservation.TabIndex = 10
        Me.lblReservation.Text = "Group - Event"
        Me.lblReservation.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblReservation.Visible = False
        '
        'btnSearchReservation
        '
        Me.btnSearchReservation.Enabled = False
        Me.btnSearchReservation.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearchReservation.Image = CType(resources.GetObject("btnSearchReservation.Image"), System.Drawing.Image)
        Me.btnSearchReservation.Location = New System.Drawing.Point(268, 194)
        Me.btnSearchReservation.Name = "btnSearchReservation"
        Me.btnSearchReservation.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchReservation.TabIndex = 8
        '
        'btnSearchInvoice
        '
        Me.btnSearchInvoice.Enabled = False
        Me.btnSearchInvoice.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearchInvoice.Image = CType(resources.GetObject("btnSearchInvoice.Image"), System.Drawing.Image)
        Me.btnSearchInvoice.Location = New System.Drawing.Point(268, 221)
        Me.btnSearchInvoice.Name = "btnSearchInvoice"
        Me.btnSearchInvoice.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchInvoice.TabIndex = 10
        '
        'lblInvoiceBalance
        '
        Me.lblInvoiceBalance.AutoEllipsis = True
        Me.lblInvoiceBalance.AutoSize = True
        Me.lblInvoiceBalance.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblInvoiceBalance.HighlightBorder = False
        Me.lblInvoiceBalance.Location = New System.Drawing.Point(300, 225)
        Me.lblInvoiceBalance.Name = "lblInvoiceBalance"
        Me.lblInvoiceBalance.Size = New System.Drawing.Size(34, 13)
        Me.lblInvoiceBalance.TabIndex = 11
        Me.lblInvoiceBalance.Text = "$0.00"
        Me.lblInvoiceBalance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInvoiceBalance.Visible = False
        '
        'lblInvoiceNumber
        '
        Me.lblInvoiceNumber.AutoEllipsis = True
        Me.lblInvoiceNumber.HighlightBorder = False
        Me.lblInvoiceNumber.Location = New System.Drawing.Point(4, 220)
        Me.lblInvoiceNumber.Name = "lblInvoiceNumber"
        Me.lblInvoiceNumber.Size = New System.Drawing.Size(100, 20)
        Me.lblInvoiceNumber.TabIndex = 8
        Me.lblInvoiceNumber.Text = "Invoice No.:"
        Me.lblInvoiceNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInvoiceNumber
        '
        Me.txtInvoiceNumber.Location = New System.Drawing.Point(132, 221)
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.ReadOnly = True
        Me.txtInvoiceNumber.Size = New System.Drawing.Size(128, 20)
        Me.txtInvoiceNumber.TabIndex = 9
        Me.txtInvoiceNumber.Tag = "InvoiceNo"
        '
        'tmrEditNextCell
        '
        Me.tmrEditNextCell.Interval = 1
        '
        'frmPaymentEntryEdit
        '
        Me.AcceptButton = Nothing
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(704, 473)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(720, 511)
        Me.Name = "frmPaymentEntryEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Payment Entry"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.pnlBookings.ResumeLayout(False)
        Me.pnlBookings.PerformLayout()
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNotes.ResumeLayout(False)
        Me.pnlNotes.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents lblCheckNumber As TELLERA.Common.Controls.Label
    Friend WithEvents txtCheckNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents chkVoid As TELLERA.Common.Controls.CheckBox
    Friend WithEvents txtAmount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtReservationID As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtVoidComment As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents lblVoidComment As TELLERA.Common.Controls.Label
    Friend WithEvents lblInvoiceNumber As TELLERA.Common.Controls.Label
    Friend WithEvents lblReservationID As TELLERA.Common.Controls.Label
    Friend WithEvents cboTransactionType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnSearchReservation As TELLERA.Common.Controls.SearchButton
    Friend WithEvents btnSearchInvoice As TELLERA.Common.Controls.SearchButton
    Friend WithEvents pnlBookings As System.Windows.Forms.Panel
    Friend WithEvents pnlNotes As System.Windows.Forms.Panel
    Friend WithEvents txtNotesBookings As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents lblReservation As TELLERA.Common.Controls.Label
    Friend WithEvents lblInvoiceBalance As TELLERA.Common.Controls.Label
    Friend WithEvents lblAmount As TELLERA.Common.Controls.Label
    Friend WithEvents lblTransactionType As TELLERA.Common.Controls.Label
    Friend WithEvents cboDepartment As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblDepartment As TELLERA.Common.Controls.Label
    Friend WithEvents calTransactionDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents cboPaymentType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblPaymentType As TELLERA.Common.Controls.Label
    Friend WithEvents dgvBookings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tmrEditNextCell As System.Windows.Forms.Timer
    Friend WithEvents cboCurrency As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
End Class
