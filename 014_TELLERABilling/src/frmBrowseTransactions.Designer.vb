<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBrowseTransactions
    Inherits TELLERA.Reservations.frmBrowse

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBrowseTransactions))
        Me.pnlBilling = New System.Windows.Forms.Panel()
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.txtReservationID = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblIgnored = New TELLERA.Common.Controls.Label()
        Me.txtInvoiceNo = New System.Windows.Forms.TextBox()
        Me.txtAmount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.cboDepartment = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblDepartment = New TELLERA.Common.Controls.Label()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.cboTransactionType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.ctxPrintTransactions = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReprintInvoicesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabFilter.SuspendLayout()
        Me.tabBrowse.SuspendLayout()
        Me.pnlQuickFilter.SuspendLayout()
        Me.pnlFilter.SuspendLayout()
        Me.pnlQuickReset.SuspendLayout()
        Me.pnlFilterReset.SuspendLayout()
        Me.pnlResultsMenu.SuspendLayout()
        Me.pnlReservationQuickFilter.SuspendLayout()
        Me.pnlBilling.SuspendLayout()
        Me.ctxPrintTransactions.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkUseSpecificTimesQuick
        '
        Me.chkUseSpecificTimesQuick.Location = New System.Drawing.Point(420, 40)
        Me.chkUseSpecificTimesQuick.Visible = False
        '
        'pnlQuickFilter
        '
        Me.pnlQuickFilter.Controls.Add(Me.pnlBilling)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.txtGroup, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.cboGroup, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.Label14, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.Label13, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.calDateStartQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.btnGroupSearch, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.calDateEndQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlTimesQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.chkUseSpecificTimesQuick, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlQuickReset, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.chkIncludeCancelled, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlReservationQuickFilter, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.lblGroup, 0)
        Me.pnlQuickFilter.Controls.SetChildIndex(Me.pnlBilling, 0)
        '
        'Label16
        '
        Me.Label16.Visible = False
        '
        'lblBuilding
        '
        Me.lblBuilding.Visible = False
        '
        'cboCategory
        '
        Me.cboCategory.Visible = False
        '
        'txtContact
        '
        Me.txtContact.Visible = False
        '
        'lblFirstContact
        '
        Me.lblFirstContact.Visible = False
        '
        'lblGroup
        '
        Me.lblGroup.Location = New System.Drawing.Point(8, 64)
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(148, 64)
        Me.txtGroup.TabIndex = 3
        '
        'cboGroup
        '
        Me.cboGroup.Location = New System.Drawing.Point(148, 64)
        Me.cboGroup.TabIndex = 3
        '
        'txtEventName
        '
        Me.txtEventName.Visible = False
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        Me.btnGroupSearch.Location = New System.Drawing.Point(356, 64)
        Me.btnGroupSearch.TabIndex = 4
        '
        'cboRoom
        '
        Me.cboRoom.Visible = False
        '
        'lblRoom
        '
        Me.lblRoom.Visible = False
        '
        'cboResource
        '
        Me.cboResource.Visible = False
        '
        'lblResource
        '
        Me.lblResource.Visible = False
        '
        'lblCategory
        '
        Me.lblCategory.Visible = False
        '
        'mnuOutlook
        '
        Me.mnuOutlook.Visible = False
        '
        'mnuOptionsDateTime
        '
        Me.mnuOptionsDateTime.Visible = False
        '
        'chkIncludeCancelled
        '
        Me.chkIncludeCancelled.Location = New System.Drawing.Point(580, 40)
        Me.chkIncludeCancelled.Visible = False
        '
        'cboBuilding
        '
        Me.cboBuilding.Visible = False
        '
        'pnlReservationQuickFilter
        '
        Me.pnlReservationQuickFilter.Visible = False
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'pnlBilling
        '
        Me.pnlBilling.Controls.Add(Me.Label15)
        Me.pnlBilling.Controls.Add(Me.txtReservationID)
        Me.pnlBilling.Controls.Add(Me.lblIgnored)
        Me.pnlBilling.Controls.Add(Me.txtInvoiceNo)
        Me.pnlBilling.Controls.Add(Me.txtAmount)
        Me.pnlBilling.Controls.Add(Me.Label10)
        Me.pnlBilling.Controls.Add(Me.cboDepartment)
        Me.pnlBilling.Controls.Add(Me.lblDepartment)
        Me.pnlBilling.Controls.Add(Me.Label8)
        Me.pnlBilling.Controls.Add(Me.Label7)
        Me.pnlBilling.Controls.Add(Me.cboTransactionType)
        Me.pnlBilling.Controls.Add(Me.Label5)
        Me.pnlBilling.Location = New System.Drawing.Point(8, 92)
        Me.pnlBilling.Name = "pnlBilling"
        Me.pnlBilling.Size = New System.Drawing.Size(738, 261)
        Me.pnlBilling.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(244, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.TabIndex = 89
        Me.Label15.Text = "Ignored if 0"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label15.Visible = False
        '
        'txtReservationID
        '
        Me.txtReservationID.DecimalPlaces = 0
        Me.txtReservationID.DefaultValue = 0.0R
        Me.txtReservationID.Location = New System.Drawing.Point(140, 84)
        Me.txtReservationID.MaximumValue = 99999999.0R
        Me.txtReservationID.MinimumValue = 0.0R
        Me.txtReservationID.Name = "txtReservationID"
        Me.txtReservationID.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Standard
        Me.txtReservationID.Size = New System.Drawing.Size(100, 20)
        Me.txtReservationID.TabIndex = 3
        Me.txtReservationID.Text = "0"
        Me.txtReservationID.Value = 0.0R
        '
        'lblIgnored
        '
        Me.lblIgnored.AutoEllipsis = True
        Me.lblIgnored.AutoSize = True
        Me.lblIgnored.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblIgnored.HighlightBorder = False
        Me.lblIgnored.Location = New System.Drawing.Point(244, 116)
        Me.lblIgnored.Name = "lblIgnored"
        Me.lblIgnored.Size = New System.Drawing.Size(75, 13)
        Me.lblIgnored.TabIndex = 87
        Me.lblIgnored.Text = "Ignored if 0.00"
        Me.lblIgnored.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblIgnored.Visible = False
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Location = New System.Drawing.Point(140, 56)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Size = New System.Drawing.Size(100, 20)
        Me.txtInvoiceNo.TabIndex = 2
        '
        'txtAmount
        '
        Me.txtAmount.DecimalPlaces = 2
        Me.txtAmount.DefaultValue = 0.0R
        Me.txtAmount.Location = New System.Drawing.Point(140, 112)
        Me.txtAmount.MaximumValue = 999999.0R
        Me.txtAmount.MinimumValue = 0.0R
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Standard
        Me.txtAmount.Size = New System.Drawing.Size(100, 20)
        Me.txtAmount.TabIndex = 4
        Me.txtAmount.Text = "0"
        Me.txtAmount.Value = 0.0R
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(0, 56)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(136, 23)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Invoice No.:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDepartment
        '
        Me.cboDepartment.DisplayMember = "Description"
        Me.cboDepartment.InitialValueIsNothing = False
        Me.cboDepartment.Location = New System.Drawing.Point(140, 0)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.PreventDropDown = False
        Me.cboDepartment.SelectNothingFlag = False
        Me.cboDepartment.Size = New System.Drawing.Size(204, 21)
        Me.cboDepartment.TabIndex = 0
        Me.cboDepartment.ValueMember = "ID"
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoEllipsis = True
        Me.lblDepartment.HighlightBorder = False
        Me.lblDepartment.Location = New System.Drawing.Point(0, 0)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(136, 23)
        Me.lblDepartment.TabIndex = 4
        Me.lblDepartment.Text = "Department:"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(0, 112)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(136, 23)
        Me.Label8.TabIndex = 3
        Me.Label8.Text = "Amount:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(0, 84)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(136, 23)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Reservation ID:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTransactionType
        '
        Me.cboTransactionType.DisplayMember = "Description"
        Me.cboTransactionType.InitialValueIsNothing = False
        Me.cboTransactionType.Location = New System.Drawing.Point(140, 28)
        Me.cboTransactionType.Name = "cboTransactionType"
        Me.cboTransactionType.PreventDropDown = False
        Me.cboTransactionType.SelectNothingFlag = False
        Me.cboTransactionType.Size = New System.Drawing.Size(204, 21)
        Me.cboTransactionType.TabIndex = 1
        Me.cboTransactionType.ValueMember = "ID"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(0, 28)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(136, 23)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Transaction Type:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ctxPrintTransactions
        '
        Me.ctxPrintTransactions.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ListToolStripMenuItem, Me.ReprintInvoicesToolStripMenuItem})
        Me.ctxPrintTransactions.Name = "ctxPrintTransactions"
        Me.ctxPrintTransactions.Size = New System.Drawing.Size(159, 48)
        '
        'ListToolStripMenuItem
        '
        Me.ListToolStripMenuItem.Name = "ListToolStripMenuItem"
        Me.ListToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ListToolStripMenuItem.Text = "List"
        '
        'ReprintInvoicesToolStripMenuItem
        '
        Me.ReprintInvoicesToolStripMenuItem.Name = "ReprintInvoicesToolStripMenuItem"
        Me.ReprintInvoicesToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ReprintInvoicesToolStripMenuItem.Text = "Reprint Invoices"
        '
        'frmBrowseTransactions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(769, 454)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmBrowseTransactions"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Browse Transactions"
        Me.Controls.SetChildIndex(Me.btnEdit, 0)
        Me.Controls.SetChildIndex(Me.btnFilter, 0)
        Me.Controls.SetChildIndex(Me.btnGetData, 0)
        Me.Controls.SetChildIndex(Me.pnlMenu, 0)
        Me.Controls.SetChildIndex(Me.tabBrowse, 0)
        Me.tabFilter.ResumeLayout(False)
        Me.tabBrowse.ResumeLayout(False)
        Me.pnlQuickFilter.ResumeLayout(False)
        Me.pnlQuickFilter.PerformLayout()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlQuickReset.ResumeLayout(False)
        Me.pnlFilterReset.ResumeLayout(False)
        Me.pnlResultsMenu.ResumeLayout(False)
        Me.pnlReservationQuickFilter.ResumeLayout(False)
        Me.pnlReservationQuickFilter.PerformLayout()
        Me.pnlBilling.ResumeLayout(False)
        Me.pnlBilling.PerformLayout()
        Me.ctxPrintTransactions.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlBilling As System.Windows.Forms.Panel
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTransactionType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDepartment As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents txtAmount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtInvoiceNo As System.Windows.Forms.TextBox
    Friend WithEvents lblIgnored As TELLERA.Common.Controls.Label
    Friend WithEvents txtReservationID As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents ctxPrintTransactions As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReprintInvoicesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblDepartment As TELLERA.Common.Controls.Label
End Class
