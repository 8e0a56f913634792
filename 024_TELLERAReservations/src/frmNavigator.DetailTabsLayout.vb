Partial Public Class frmNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigator))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlSummaryControls.Name = "pnlSummaryControls"
        Me.pnlSummaryControls.Size = New System.Drawing.Size(115, 161)
        Me.pnlSummaryControls.TabIndex = 60
        '
        'btnOutlook
        '
        Me.btnOutlook.AutoEllipsis = True
        Me.btnOutlook.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOutlook.Location = New System.Drawing.Point(5, 70)
        Me.btnOutlook.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOutlook.Name = "btnOutlook"
        Me.btnOutlook.Size = New System.Drawing.Size(108, 29)
        Me.btnOutlook.TabIndex = 4
        Me.btnOutlook.Text = "&Outlook"
        Me.btnOutlook.Visible = False
        '
        'btnUpdatePricing
        '
        Me.btnUpdatePricing.AutoEllipsis = True
        Me.btnUpdatePricing.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdatePricing.Location = New System.Drawing.Point(5, 100)
        Me.btnUpdatePricing.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUpdatePricing.Name = "btnUpdatePricing"
        Me.btnUpdatePricing.Size = New System.Drawing.Size(108, 29)
        Me.btnUpdatePricing.TabIndex = 3
        Me.btnUpdatePricing.Text = "&Update Pricing"
        Me.btnUpdatePricing.Visible = False
        '
        'btnUpdateStatus
        '
        Me.btnUpdateStatus.AutoEllipsis = True
        Me.btnUpdateStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUpdateStatus.Location = New System.Drawing.Point(5, 70)
        Me.btnUpdateStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUpdateStatus.Name = "btnUpdateStatus"
        Me.btnUpdateStatus.Size = New System.Drawing.Size(108, 29)
        Me.btnUpdateStatus.TabIndex = 2
        Me.btnUpdateStatus.Text = "Chan&ge Status"
        Me.btnUpdateStatus.Visible = False
        '
        'btnPrint
        '
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.Location = New System.Drawing.Point(5, 35)
        Me.btnPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(108, 29)
        Me.btnPrint.TabIndex = 1
        Me.btnPrint.Text = "Con&firmation"
        '
        'btnEdit
        '
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(5, 5)
        Me.btnEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(108, 29)
        Me.btnEdit.TabIndex = 0
        Me.btnEdit.Text = "&Edit"
        '
        'tabTransactions
        '
        Me.tabTransactions.Controls.Add(Me.dgvTransactions)
        Me.tabTransactions.Controls.Add(Me.lblInvoiceAudit)
        Me.tabTransactions.Controls.Add(Me.pnlTransactionControls)
        Me.tabTransactions.ImageIndex = 24
        Me.tabTransactions.Location = New System.Drawing.Point(4, 67)
        Me.tabTransactions.Margin = New System.Windows.Forms.Padding(4)
        Me.tabTransactions.Name = "tabTransactions"
        Me.tabTransactions.Size = New System.Drawing.Size(730, 161)
        Me.tabTransactions.TabIndex = 9
        Me.tabTransactions.Text = "Transactions"
        Me.tabTransactions.UseVisualStyleBackColor = True
        '
        'dgvTransactions
        '
        Me.dgvTransactions.AllowUserToAddRows = False
        Me.dgvTransactions.AllowUserToDeleteRows = False
        Me.dgvTransactions.AllowUserToOrderColumns = True
        Me.dgvTransactions.AllowUserToResizeRows = False
        Me.dgvTransactions.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvTransactions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvTransactions.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvTransactions.CheckBoxes = False
        Me.dgvTransactions.ColorColumnWidth = 0!
        Me.dgvTransactions.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTransactions.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvTransactions.ColumnsSaved = False
        Me.dgvTransactions.ColumnsVisible = 11
        Me.dgvTransactions.DateColumns = CType(resources.GetObject("dgvTransactions.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTransactions.DateFormat = Nothing
        Me.dgvTransactions.DecimalColumns = CType(resources.GetObject("dgvTransactions.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTransactions.DecimalPlaces = 2
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvTransactions.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvTransactions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvTransactions.FrozenColumns = CType(resources.GetObject("dgvTransactions.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTransactions.GroupBrowse = False
        Me.dgvTransactions.HiddenColumns = CType(resources.GetObject("dgvTransactions.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTransactions.IDColumn = 11
        Me.dgvTransactions.IgnoreSpecialColumns = False
        Me.dgvTransactions.Location = New System.Drawing.Point(0, 0)
        Me.dgvTransactions.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvTransactions.MoneyColumns = CType(resources.GetObject("dgvTransactions.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTransactions.Name = "dgvTransactions"
        Me.dgvTransactions.Navigator = True
        Me.dgvTransactions.NavigatorNode = Nothing
        Me.dgvTransactions.Notifications = False
        Me.dgvTransactions.PercentColumns = CType(resources.GetObject("dgvTransactions.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTransactions.PickerName = Nothing
        Me.dgvTransactions.ReadOnly = True
        Me.dgvTransactions.RowHeadersVisible = False
        Me.dgvTransactions.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvTransactions.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvTransactions.RowTemplate.Height = 19
        Me.dgvTransactions.SaveColumns = True
        Me.dgvTransactions.SelectFirstRow = False
        Me.dgvTransactions.SelectFirstRowValue = -9999
        Me.dgvTransactions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvTransactions.Size = New System.Drawing.Size(615, 140)
        Me.dgvTransactions.StandardTab = True
        Me.dgvTransactions.SubduedColumns = CType(resources.GetObject("dgvTransactions.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTransactions.TabIndex = 13
        Me.dgvTransactions.TimeColumns = CType(resources.GetObject("dgvTransactions.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvTransactions.TimeFormat = Nothing
        Me.dgvTransactions.WeekdayColumns = CType(resources.GetObject("dgvTransactions.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblInvoiceAudit
        '
        Me.lblInvoiceAudit.AutoEllipsis = True
        Me.lblInvoiceAudit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblInvoiceAudit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblInvoiceAudit.HighlighColor = System.Drawing.Color.Empty
        Me.lblInvoiceAudit.HighlightBorder = False
        Me.lblInvoiceAudit.Location = New System.Drawing.Point(0, 140)
        Me.lblInvoiceAudit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInvoiceAudit.Name = "lblInvoiceAudit"
        Me.lblInvoiceAudit.Size = New System.Drawing.Size(615, 21)
        Me.lblInvoiceAudit.TabIndex = 14
        Me.lblInvoiceAudit.Text = "Invoice Audit"
        Me.lblInvoiceAudit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInvoiceAudit.Visible = False
        '
        'pnlTransactionControls
        '
        Me.pnlTransactionControls.Controls.Add(Me.btnVoidInvoice)
        Me.pnlTransactionControls.Controls.Add(Me.btnReprintInvoice)
        Me.pnlTransactionControls.Controls.Add(Me.btnEditTransaction)
        Me.pnlTransactionControls.Controls.Add(Me.btnNewTransaction)
        Me.pnlTransactionControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlTransactionControls.Location = New System.Drawing.Point(615, 0)
        Me.pnlTransactionControls.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlTransactionControls.Name = "pnlTransactionControls"
        Me.pnlTransactionControls.Size = New System.Drawing.Size(115, 161)
        Me.pnlTransactionControls.TabIndex = 12
        '
        'btnVoidInvoice
        '
        Me.btnVoidInvoice.AutoEllipsis = True
        Me.btnVoidInvoice.Location = New System.Drawing.Point(5, 95)
        Me.btnVoidInvoice.Margin = New System.Windows.Forms.Padding(4)
        Me.btnVoidInvoice.Name = "btnVoidInvoice"
        Me.btnVoidInvoice.Size = New System.Drawing.Size(108, 29)
        Me.btnVoidInvoice.TabIndex = 3
        Me.btnVoidInvoice.Text = "&Void"
        '
        'btnReprintInvoice
        '
        Me.btnReprintInvoice.AutoEllipsis = True
        Me.btnReprintInvoice.Location = New System.Drawing.Point(5, 65)
        Me.btnReprintInvoice.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReprintInvoice.Name = "btnReprintInvoice"
        Me.btnReprintInvoice.Size = New System.Drawing.Size(108, 29)
        Me.btnReprintInvoice.TabIndex = 2
        Me.btnReprintInvoice.Text = "&Reprint"
        '
        'btnEditTransaction
        '
        Me.btnEditTransaction.AutoEllipsis = True
        Me.btnEditTransaction.Location = New System.Drawing.Point(5, 35)
        Me.btnEditTransaction.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEditTransaction.Name = "btnEditTransaction"
        Me.btnEditTransaction.Size = New System.Drawing.Size(108, 29)
        Me.btnEditTransaction.TabIndex = 1
        Me.btnEditTransaction.Text = "&Edit"
        '
        'btnNewTransaction
        '
        Me.btnNewTransaction.AutoEllipsis = True
        Me.btnNewTransaction.ContextMenu = Me.ctxNewTransaction
        Me.btnNewTransaction.Location = New System.Drawing.Point(5, 5)
        Me.btnNewTransaction.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNewTransaction.Name = "btnNewTransaction"
        Me.btnNewTransaction.Size = New System.Drawing.Size(108, 29)
        Me.btnNewTransaction.TabIndex = 0
        Me.btnNewTransaction.Text = "&New"
        '
        'ctxNewTransaction
        '
        Me.ctxNewTransaction.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewPayment, Me.mnuNewInvoice})
        '
        'mnuNewPayment
        '
        Me.mnuNewPayment.Index = 0
        Me.mnuNewPayment.Text = "Payment"
        '
        'mnuNewInvoice
        '
        Me.mnuNewInvoice.Index = 1
        Me.mnuNewInvoice.Text = "Invoice"
        '
        'tabReminders
        '
        Me.tabReminders.Controls.Add(Me.dgvReminders)
        Me.tabReminders.Controls.Add(Me.Panel1)
        Me.tabReminders.ImageIndex = 10
        Me.tabReminders.Location = New System.Drawing.Point(4, 67)
        Me.tabReminders.Margin = New System.Windows.Forms.Padding(4)
        Me.tabReminders.Name = "tabReminders"
        Me.tabReminders.Size = New System.Drawing.Size(730, 161)
        Me.tabReminders.TabIndex = 2
        Me.tabReminders.Text = "Reminders"
        Me.tabReminders.UseVisualStyleBackColor = True
        '
        'dgvReminders
        '
        Me.dgvReminders.AllowUserToAddRows = False
        Me.dgvReminders.AllowUserToDeleteRows = False
        Me.dgvReminders.AllowUserToOrderColumns = True
        Me.dgvReminders.AllowUserToResizeRows = False
        Me.dgvReminders.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvReminders.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvReminders.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvReminders.CheckBoxes = False
        Me.dgvReminders.ColorColumnWidth = 0!
        Me.dgvReminders.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReminders.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvReminders.ColumnsSaved = False
        Me.dgvReminders.ColumnsVisible = 5
        Me.dgvReminders.DateColumns = CType(resources.GetObject("dgvReminders.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.DateFormat = Nothing
        Me.dgvReminders.DecimalColumns = CType(resources.GetObject("dgvReminders.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.DecimalPlaces = 2
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReminders.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvReminders.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvReminders.FrozenColumns = CType(resources.GetObject("dgvReminders.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.GroupBrowse = False
        Me.dgvReminders.HiddenColumns = CType(resources.GetObject("dgvReminders.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.IDColumn = 5
        Me.dgvReminders.IgnoreSpecialColumns = False
        Me.dgvReminders.Location = New System.Drawing.Point(0, 0)
        Me.dgvReminders.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvReminders.MoneyColumns = CType(resources.GetObject("dgvReminders.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.Name = "dgvReminders"
        Me.dgvReminders.Navigator = True
        Me.dgvReminders.NavigatorNode = Nothing
        Me.dgvReminders.Notifications = False
        Me.dgvReminders.PercentColumns = CType(resources.GetObject("dgvReminders.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.PickerName = Nothing
        Me.dgvReminders.ReadOnly = True
        Me.dgvReminders.RowHeadersVisible = False
        Me.dgvReminders.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvReminders.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvReminders.RowTemplate.Height = 19
        Me.dgvReminders.SaveColumns = True
        Me.dgvReminders.SelectFirstRow = False
        Me.dgvReminders.SelectFirstRowValue = -9999
        Me.dgvReminders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvReminders.Size = New System.Drawing.Size(615, 161)
        Me.dgvReminders.StandardTab = True
        Me.dgvReminders.SubduedColumns = CType(resources.GetObject("dgvReminders.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.TabIndex = 5
        Me.dgvReminders.TimeColumns = CType(resources.GetObject("dgvReminders.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReminders.TimeFormat = Nothing
        Me.dgvReminders.WeekdayColumns = CType(resources.GetObject("dgvReminders.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnReminderDelete)
        Me.Panel1.Controls.Add(Me.btnReminderEdit)
        Me.Panel1.Controls.Add(Me.btnReminderNew)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(615, 0)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(115, 161)
        Me.Panel1.TabIndex = 4
        '
        'btnReminderDelete
        '
        Me.btnReminderDelete.AutoEllipsis = True
        Me.btnReminderDelete.Location = New System.Drawing.Point(5, 65)
        Me.btnReminderDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReminderDelete.Name = "btnReminderDelete"
        Me.btnReminderDelete.Size = New System.Drawing.Size(108, 29)
        Me.btnReminderDelete.TabIndex = 2
        Me.btnReminderDelete.Text = "&Delete"
        '
        'btnReminderEdit
        '
        Me.btnReminderEdit.AutoEllipsis = True
        Me.btnReminderEdit.Location = New System.Drawing.Point(5, 35)
        Me.btnReminderEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReminderEdit.Name = "btnReminderEdit"
        Me.btnReminderEdit.Size = New System.Drawing.Size(108, 29)
        Me.btnReminderEdit.TabIndex = 1
        Me.btnReminderEdit.Text = "&Edit"
        '
        'btnReminderNew
        '
        Me.btnReminderNew.AutoEllipsis = True
        Me.btnReminderNew.Location = New System.Drawing.Point(5, 5)
        Me.btnReminderNew.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReminderNew.Name = "btnReminderNew"
        Me.btnReminderNew.Size = New System.Drawing.Size(108, 29)
        Me.btnReminderNew.TabIndex = 0
        Me.btnReminderNew.Text = "&New"
        '
        'tabComments
        '
        Me.tabComments.Controls.Add(Me.dgvComments)
        Me.tabComments.Controls.Add(Me.Panel2)
        Me.tabComments.ImageIndex = 11
        Me.tabComments.Location = New System.Drawing.Point(4, 67)
        Me.tabComments.Margin = New System.Windows.Forms.Padding(4)
        Me.tabComments.Name = "tabComments"
        Me.tabComments.Size = New System.Drawing.Size(730, 161)
        Me.tabComments.TabIndex = 3
        Me.tabComments.Text = "Comments"
        Me.tabComments.UseVisualStyleBackColor = True
        '
        'dgvComments
        '
        Me.dgvComments.AllowUserToAddRows = False
        Me.dgvComments.AllowUserToDeleteRows = False
        Me.dgvComments.AllowUserToOrderColumns = True
        Me.dgvComments.AllowUserToResizeRows = False
        Me.dgvComments.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvComments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvComments.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvComments.CheckBoxes = False
        Me.dgvComments.ColorColumnWidth = 0!
        Me.dgvComments.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvComments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvComments.ColumnsSaved = False
        Me.dgvComments.ColumnsVisible = 5
        Me.dgvComments.DateColumns = CType(resources.GetObject("dgvComments.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.DateFormat = Nothing
        Me.dgvComments.DecimalColumns = CType(resources.GetObject("dgvComments.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.DecimalPlaces = 2
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvComments.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvComments.FrozenColumns = CType(resources.GetObject("dgvComments.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.GroupBrowse = False
        Me.dgvComments.HiddenColumns = CType(resources.GetObject("dgvComments.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.IDColumn = 5
        Me.dgvComments.IgnoreSpecialColumns = False
        Me.dgvComments.Location = New System.Drawing.Point(0, 0)
        Me.dgvComments.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvComments.MoneyColumns = CType(resources.GetObject("dgvComments.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.Name = "dgvComments"
        Me.dgvComments.Navigator = True
        Me.dgvComments.NavigatorNode = Nothing
        Me.dgvComments.Notifications = False
        Me.dgvComments.PercentColumns = CType(resources.GetObject("dgvComments.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.PickerName = Nothing
        Me.dgvComments.ReadOnly = True
        Me.dgvComments.RowHeadersVisible = False
        Me.dgvComments.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvComments.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvComments.RowTemplate.Height = 19
        Me.dgvComments.SaveColumns = True
        Me.dgvComments.SelectFirstRow = False
        Me.dgvComments.SelectFirstRowValue = -9999
        Me.dgvComments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvComments.Size = New System.Drawing.Size(615, 161)
        Me.dgvComments.StandardTab = True
        Me.dgvComments.SubduedColumns = CType(resources.GetObject("dgvComments.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.TabIndex = 7
        Me.dgvComments.TimeColumns = CType(resources.GetObject("dgvComments.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.TimeFormat = Nothing
        Me.dgvComments.WeekdayColumns = CType(resources.GetObject("dgvComments.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnCommentDelete)
        Me.Panel2.Controls.Add(Me.btnCommentEdit)
        Me.Panel2.Controls.Add(Me.btnCommentNew)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(615, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(115, 161)
        Me.Panel2.TabIndex = 6
        '
        'btnCommentDelete
        '
        Me.btnCommentDelete.AutoEllipsis = True
        Me.btnCommentDelete.Location = New System.Drawing.Point(5, 65)
        Me.btnCommentDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCommentDelete.Name = "btnCommentDelete"
        Me.btnCommentDelete.Size = New System.Drawing.Size(108, 29)
        Me.btnCommentDelete.TabIndex = 2
        Me.btnCommentDelete.Text = "&Delete"
        '
        'btnCommentEdit
        '
        Me.btnCommentEdit.AutoEllipsis = True
        Me.btnCommentEdit.Location = New System.Drawing.Point(5, 35)
        Me.btnCommentEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCommentEdit.Name = "btnCommentEdit"
        Me.btnCommentEdit.Size = New System.Drawing.Size(108, 29)
        Me.btnCommentEdit.TabIndex = 1
        Me.btnCommentEdit.Text = "&Edit"
        '
        'btnCommentNew
        '
        Me.btnCommentNew.AutoEllipsis = True
        Me.btnCommentNew.Location = New System.Drawing.Point(5, 5)
        Me.btnCommentNew.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCommentNew.Name = "btnCommentNew"
        Me.btnCommentNew.Size = New System.Drawing.Size(108, 29)
        Me.btnCommentNew.TabIndex = 0
        Me.btnCommentNew.Text = "&New"
        '
        'tabProperties
        '
        Me.tabProperties.Controls.Add(Me.dgvProperties)
        Me.tabProperties.Controls.Add(Me.picSODPicture)
        Me.tabProperties.Controls.Add(Me.pnlPropertiesControls)
        Me.tabProperties.Controls.Add(Me.lblInvoiced)
        Me.tabProperties.ImageIndex = 6
        Me.tabProperties.Location = New System.Drawing.Point(4, 67)
        Me.tabProperties.Margin = New System.Windows.Forms.Padding(4)
        Me.tabProperties.Name = "tabProperties"
        Me.tabProperties.Size = New System.Drawing.Size(730, 161)
        Me.tabProperties.TabIndex = 1
        Me.tabProperties.Text = "Properties"
        Me.tabProperties.UseVisualStyleBackColor = True
        '
        'dgvProperties
        '
        Me.dgvProperties.AllowUserToAddRows = False
        Me.dgvProperties.AllowUserToDeleteRows = False
        Me.dgvProperties.AllowUserToOrderColumns = True
        Me.dgvProperties.AllowUserToResizeRows = False
        Me.dgvProperties.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvProperties.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvProperties.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvProperties.CheckBoxes = False
        Me.dgvProperties.ColorColumnWidth = 0!
        Me.dgvProperties.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProperties.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvProperties.ColumnsSaved = False
        Me.dgvProperties.ColumnsVisible = 3
        Me.dgvProperties.DateColumns = CType(resources.GetObject("dgvProperties.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.DateFormat = Nothing
        Me.dgvProperties.DecimalColumns = CType(resources.GetObject("dgvProperties.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.DecimalPlaces = 2
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProperties.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgvProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvProperties.FrozenColumns = CType(resources.GetObject("dgvProperties.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.GroupBrowse = False
        Me.dgvProperties.HiddenColumns = CType(resources.GetObject("dgvProperties.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.IDColumn = 3
        Me.dgvProperties.IgnoreSpecialColumns = False
        Me.dgvProperties.Location = New System.Drawing.Point(0, 84)
        Me.dgvProperties.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvProperties.MoneyColumns = CType(resources.GetObject("dgvProperties.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.MultiSelect = False
        Me.dgvProperties.Name = "dgvProperties"
        Me.dgvProperties.Navigator = True
        Me.dgvProperties.NavigatorNode = Nothing
        Me.dgvProperties.Notifications = False
        Me.dgvProperties.PercentColumns = CType(resources.GetObject("dgvProperties.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.PickerName = Nothing
        Me.dgvProperties.ReadOnly = True
        Me.dgvProperties.RowHeadersVisible = False
        Me.dgvProperties.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvProperties.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvProperties.RowTemplate.Height = 19
        Me.dgvProperties.SaveColumns = True
        Me.dgvProperties.SelectFirstRow = False
        Me.dgvProperties.SelectFirstRowValue = -9999
        Me.dgvProperties.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvProperties.Size = New System.Drawing.Size(615, 77)
        Me.dgvProperties.StandardTab = True
        Me.dgvProperties.SubduedColumns = CType(resources.GetObject("dgvProperties.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.TabIndex = 63
        Me.dgvProperties.TimeColumns = CType(resources.GetObject("dgvProperties.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.TimeFormat = Nothing
        Me.dgvProperties.WeekdayColumns = CType(resources.GetObject("dgvProperties.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'picSODPicture
        '
        Me.picSODPicture.Dock = System.Windows.Forms.DockStyle.Top
        Me.picSODPicture.Location = New System.Drawing.Point(0, 20)
        Me.picSODPicture.Margin = New System.Windows.Forms.Padding(4)
        Me.picSODPicture.Name = "picSODPicture"
        Me.picSODPicture.Size = New System.Drawing.Size(615, 64)
        Me.picSODPicture.TabIndex = 64
        Me.picSODPicture.TabStop = False
        Me.picSODPicture.Visible = False
        '
        'pnlPropertiesControls
        '
        Me.pnlPropertiesControls.Controls.Add(Me.btnPropertiesClose)
        Me.pnlPropertiesControls.Controls.Add(Me.btnPropertiesPrint)
        Me.pnlPropertiesControls.Controls.Add(Me.btnPropertiesEdit)
        Me.pnlPropertiesControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPropertiesControls.Location = New System.Drawing.Point(615, 20)
        Me.pnlPropertiesControls.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlPropertiesControls.Name = "pnlPropertiesControls"
        Me.pnlPropertiesControls.Size = New System.Drawing.Size(115, 141)
        Me.pnlPropertiesControls.TabIndex = 61
        '
        'btnPropertiesClose
        '
        Me.btnPropertiesClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPropertiesClose.AutoEllipsis = True
        Me.btnPropertiesClose.Location = New System.Drawing.Point(5, 112)
        Me.btnPropertiesClose.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPropertiesClose.Name = "btnPropertiesClose"
        Me.btnPropertiesClose.Size = New System.Drawing.Size(108, 29)
        Me.btnPropertiesClose.TabIndex = 8
        Me.btnPropertiesClose.Text = "&Close"
        Me.btnPropertiesClose.Visible = False
        '
        'btnPropertiesPrint
        '
        Me.btnPropertiesPrint.AutoEllipsis = True
        Me.btnPropertiesPrint.Location = New System.Drawing.Point(5, 35)
        Me.btnPropertiesPrint.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPropertiesPrint.Name = "btnPropertiesPrint"
        Me.btnPropertiesPrint.Size = New System.Drawing.Size(108, 29)
        Me.btnPropertiesPrint.TabIndex = 7
        Me.btnPropertiesPrint.Text = "&Print"
        '
        'btnPropertiesEdit
        '
        Me.btnPropertiesEdit.AutoEllipsis = True
        Me.btnPropertiesEdit.Location = New System.Drawing.Point(5, 5)
        Me.btnPropertiesEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPropertiesEdit.Name = "btnPropertiesEdit"
        Me.btnPropertiesEdit.Size = New System.Drawing.Size(108, 29)
        Me.btnPropertiesEdit.TabIndex = 0
        Me.btnPropertiesEdit.Text = "&Edit"
        '
        'lblInvoiced
        '
        Me.lblInvoiced.AutoEllipsis = True
        Me.lblInvoiced.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblInvoiced.ForeColor = System.Drawing.Color.Red
        Me.lblInvoiced.HighlighColor = System.Drawing.Color.Empty
        Me.lblInvoiced.HighlightBorder = False
        Me.lblInvoiced.Location = New System.Drawing.Point(0, 0)
        Me.lblInvoiced.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInvoiced.Name = "lblInvoiced"
        Me.lblInvoiced.Size = New System.Drawing.Size(730, 20)
        Me.lblInvoiced.TabIndex = 62
        Me.lblInvoiced.Text = "Item has been invoiced"
        Me.lblInvoiced.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblInvoiced.Visible = False
        '
        'tabUserDefinedFields
        '
        Me.tabUserDefinedFields.Controls.Add(Me.dgvUDFs)
        Me.tabUserDefinedFields.Controls.Add(Me.Panel4)
        Me.tabUserDefinedFields.ImageIndex = 13
        Me.tabUserDefinedFields.Location = New System.Drawing.Point(4, 67)
        Me.tabUserDefinedFields.Margin = New System.Windows.Forms.Padding(4)
        Me.tabUserDefinedFields.Name = "tabUserDefinedFields"
        Me.tabUserDefinedFields.Size = New System.Drawing.Size(730, 161)
        Me.tabUserDefinedFields.TabIndex = 4
        Me.tabUserDefinedFields.Text = "User Defined Fields"
        Me.tabUserDefinedFields.UseVisualStyleBackColor = True
        '
        'dgvUDFs
        '
        Me.dgvUDFs.AllowUserToAddRows = False
        Me.dgvUDFs.AllowUserToDeleteRows = False
        Me.dgvUDFs.AllowUserToOrderColumns = True
        Me.dgvUDFs.AllowUserToResizeRows = False
        Me.dgvUDFs.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvUDFs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvUDFs.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvUDFs.CheckBoxes = False
        Me.dgvUDFs.ColorColumnWidth = 0!
        Me.dgvUDFs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvUDFs.ColumnsSaved = False
        Me.dgvUDFs.ColumnsVisible = 4
        Me.dgvUDFs.DateColumns = CType(resources.GetObject("dgvUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DateFormat = Nothing
        Me.dgvUDFs.DecimalColumns = CType(resources.GetObject("dgvUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DecimalPlaces = 2
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgvUDFs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvUDFs.FrozenColumns = CType(resources.GetObject("dgvUDFs.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.GroupBrowse = False
        Me.dgvUDFs.HiddenColumns = CType(resources.GetObject("dgvUDFs.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.IDColumn = 4
        Me.dgvUDFs.IgnoreSpecialColumns = False
        Me.dgvUDFs.Location = New System.Drawing.Point(0, 0)
        Me.dgvUDFs.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvUDFs.MoneyColumns = CType(resources.GetObject("dgvUDFs.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.Name = "dgvUDFs"
        Me.dgvUDFs.Navigator = True
        Me.dgvUDFs.NavigatorNode = Nothing
        Me.dgvUDFs.Notifications = False
        Me.dgvUDFs.PercentColumns = CType(resources.GetObject("dgvUDFs.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.PickerName = Nothing
        Me.dgvUDFs.ReadOnly = True
        Me.dgvUDFs.RowHeadersVisible = False
        Me.dgvUDFs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvUDFs.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvUDFs.RowTemplate.Height = 19
        Me.dgvUDFs.SaveColumns = True
        Me.dgvUDFs.SelectFirstRow = False
        Me.dgvUDFs.SelectFirstRowValue = -9999
        Me.dgvUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUDFs.Size = New System.Drawing.Size(615, 161)
        Me.dgvUDFs.StandardTab = True
        Me.dgvUDFs.SubduedColumns = CType(resources.GetObject("dgvUDFs.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TabIndex = 11
        Me.dgvUDFs.TimeColumns = CType(resources.GetObject("dgvUDFs.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TimeFormat = Nothing
        Me.dgvUDFs.WeekdayColumns = CType(resources.GetObject("dgvUDFs.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnUserDefinedFieldDelete)
        Me.Panel4.Controls.Add(Me.btnUserDefinedFieldEdit)
        Me.Panel4.Controls.Add(Me.btnUserDefinedFieldNew)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(615, 0)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(115, 161)
        Me.Panel4.TabIndex = 10
        '
        'btnUserDefinedFieldDelete
        '
        Me.btnUserDefinedFieldDelete.AutoEllipsis = True
        Me.btnUserDefinedFieldDelete.Location = New System.Drawing.Point(5, 65)
        Me.btnUserDefinedFieldDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUserDefinedFieldDelete.Name = "btnUserDefinedFieldDelete"
        Me.btnUserDefinedFieldDelete.Size = New System.Drawing.Size(108, 29)
        Me.btnUserDefinedFieldDelete.TabIndex = 2
        Me.btnUserDefinedFieldDelete.Text = "&Delete"
        '
        'btnUserDefinedFieldEdit
        '
        Me.btnUserDefinedFieldEdit.AutoEllipsis = True
        Me.btnUserDefinedFieldEdit.Location = New System.Drawing.Point(5, 35)
        Me.btnUserDefinedFieldEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUserDefinedFieldEdit.Name = "btnUserDefinedFieldEdit"
        Me.btnUserDefinedFieldEdit.Size = New System.Drawing.Size(108, 29)
        Me.btnUserDefinedFieldEdit.TabIndex = 1
        Me.btnUserDefinedFieldEdit.Text = "&Edit"
        '
        'btnUserDefinedFieldNew
        '
        Me.btnUserDefinedFieldNew.AutoEllipsis = True
        Me.btnUserDefinedFieldNew.Location = New System.Drawing.Point(5, 5)
        Me.btnUserDefinedFieldNew.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUserDefinedFieldNew.Name = "btnUserDefinedFieldNew"
        Me.btnUserDefinedFieldNew.Size = New System.Drawing.Size(108, 29)
        Me.btnUserDefinedFieldNew.TabIndex = 0
        Me.btnUserDefinedFieldNew.Text = "&New"
        '
        'tabAttachments
        '
        Me.tabAttachments.Controls.Add(Me.dgvAttachments)
        Me.tabAttachments.Controls.Add(Me.Panel3)
        Me.tabAttachments.ImageIndex = 12
        Me.tabAttachments.Location = New System.Drawing.Point(4, 67)
        Me.tabAttachments.Margin = New System.Windows.Forms.Padding(4)
        Me.tabAttachments.Name = "tabAttachments"
        Me.tabAttachments.Size = New System.Drawing.Size(730, 161)
        Me.tabAttachments.TabIndex = 5
        Me.tabAttachments.Text = "Attachments"
        Me.tabAttachments.UseVisualStyleBackColor = True
        '
        'dgvAttachments
        '
        Me.dgvAttachments.AllowUserToAddRows = False
        Me.dgvAttachments.AllowUserToDeleteRows = False
        Me.dgvAttachments.AllowUserToOrderColumns = True
        Me.dgvAttachments.AllowUserToResizeRows = False
        Me.dgvAttachments.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAttachments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAttachments.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAttachments.CheckBoxes = False
        Me.dgvAttachments.ColorColumnWidth = 0!
        Me.dgvAttachments.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttachments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAttachments.ColumnsSaved = False
        Me.dgvAttachments.ColumnsVisible = 5
        Me.dgvAttachments.DateColumns = CType(resources.GetObject("dgvAttachments.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.DateFormat = Nothing
        Me.dgvAttachments.DecimalColumns = CType(resources.GetObject("dgvAttachments.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttachments.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAttachments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAttachments.FrozenColumns = CType(resources.GetObject("dgvAttachments.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.GroupBrowse = False
        Me.dgvAttachments.HiddenColumns = CType(resources.GetObject("dgvAttachments.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.IDColumn = 5
        Me.dgvAttachments.IgnoreSpecialColumns = False
        Me.dgvAttachments.Location = New System.Drawing.Point(0, 0)
        Me.dgvAttachments.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvAttachments.MoneyColumns = CType(resources.GetObject("dgvAttachments.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.Name = "dgvAttachments"
        Me.dgvAttachments.Navigator = True
        Me.dgvAttachments.NavigatorNode = Nothing
        Me.dgvAttachments.Notifications = False
        Me.dgvAttachments.PercentColumns = CType(resources.GetObject("dgvAttachments.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.PickerName = Nothing
        Me.dgvAttachments.ReadOnly = True
        Me.dgvAttachments.RowHeadersVisible = False
        Me.dgvAttachments.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAttachments.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAttachments.RowTemplate.Height = 19
        Me.dgvAttachments.SaveColumns = True
        Me.dgvAttachments.SelectFirstRow = False
        Me.dgvAttachments.SelectFirstRowValue = -9999
        Me.dgvAttachments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAttachments.Size = New System.Drawing.Size(615, 161)
        Me.dgvAttachments.StandardTab = True
        Me.dgvAttachments.SubduedColumns = CType(resources.GetObject("dgvAttachments.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.TabIndex = 9
        Me.dgvAttachments.TimeColumns = CType(resources.GetObject("dgvAttachments.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttachments.TimeFormat = Nothing
        Me.dgvAttachments.WeekdayColumns = CType(resources.GetObject("dgvAttachments.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnAttachmentView)
        Me.Panel3.Controls.Add(Me.btnAttachmentDelete)
        Me.Panel3.Controls.Add(Me.btnAttachmentEdit)
        Me.Panel3.Controls.Add(Me.btnAttachmentNew)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(615, 0)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(115, 161)
        Me.Panel3.TabIndex = 8
        '
        'btnAttachmentView
        '
        Me.btnAttachmentView.AutoEllipsis = True
        Me.btnAttachmentView.Location = New System.Drawing.Point(5, 95)
        Me.btnAttachmentView.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAttachmentView.Name = "btnAttachmentView"
        Me.btnAttachmentView.Size = New System.Drawing.Size(108, 29)
        Me.btnAttachmentView.TabIndex = 3
        Me.btnAttachmentView.Text = "&View"
        '
        'btnAttachmentDelete
        '
        Me.btnAttachmentDelete.AutoEllipsis = True
    End Sub

End Class
