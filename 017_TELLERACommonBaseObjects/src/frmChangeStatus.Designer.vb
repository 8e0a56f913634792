<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChangeStatus
    Inherits TELLERA.Common.BaseObjects.GenericForm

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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmChangeStatus))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.pnlStatusCancel = New System.Windows.Forms.Panel
        Me.cboCancelReason = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCancelReason = New TELLERA.Common.Controls.Label
        Me.txtCancelReason = New System.Windows.Forms.TextBox
        Me.lblCancelNotes = New TELLERA.Common.Controls.Label
        Me.txtCanceledBy = New System.Windows.Forms.TextBox
        Me.lblCancelWho = New TELLERA.Common.Controls.Label
        Me.Label62 = New TELLERA.Common.Controls.Label
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblReconfirmDate = New TELLERA.Common.Controls.Label
        Me.Label10 = New TELLERA.Common.Controls.Label
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnFinish = New TELLERA.Common.Controls.Button
        Me.calReconfirmDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.chkUpdateReservationStatus = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlChangeStatus = New System.Windows.Forms.Panel
        Me.chkMultipleBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlBookings = New System.Windows.Forms.Panel
        Me.chkItemsHideOldBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkItemsHideCancelledBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblSelectItems = New TELLERA.Common.Controls.Label
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button
        Me.btnSelectAll = New TELLERA.Common.Controls.Button
        Me.dgvItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnPrevious = New TELLERA.Common.Controls.Button
        Me.pnlStatusCancel.SuspendLayout()
        Me.pnlChangeStatus.SuspendLayout()
        Me.pnlBookings.SuspendLayout()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlStatusCancel
        '
        Me.pnlStatusCancel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlStatusCancel.Controls.Add(Me.cboCancelReason)
        Me.pnlStatusCancel.Controls.Add(Me.lblCancelReason)
        Me.pnlStatusCancel.Controls.Add(Me.txtCancelReason)
        Me.pnlStatusCancel.Controls.Add(Me.lblCancelNotes)
        Me.pnlStatusCancel.Controls.Add(Me.txtCanceledBy)
        Me.pnlStatusCancel.Controls.Add(Me.lblCancelWho)
        Me.pnlStatusCancel.Location = New System.Drawing.Point(3, 121)
        Me.pnlStatusCancel.Name = "pnlStatusCancel"
        Me.pnlStatusCancel.Size = New System.Drawing.Size(678, 271)
        Me.pnlStatusCancel.TabIndex = 4
        Me.pnlStatusCancel.Visible = False
        '
        'cboCancelReason
        '
        Me.cboCancelReason.DisplayMember = "Description"
        Me.cboCancelReason.InitialValueIsNothing = False
        Me.cboCancelReason.Location = New System.Drawing.Point(174, 0)
        Me.cboCancelReason.Name = "cboCancelReason"
        Me.cboCancelReason.PreventDropDown = False
        Me.cboCancelReason.SelectNothingFlag = False
        Me.cboCancelReason.Size = New System.Drawing.Size(196, 21)
        Me.cboCancelReason.TabIndex = 0
        Me.cboCancelReason.ValueMember = "ID"
        '
        'lblCancelReason
        '
        Me.lblCancelReason.AutoEllipsis = True
        Me.lblCancelReason.HighlightBorder = False
        Me.lblCancelReason.Location = New System.Drawing.Point(0, 0)
        Me.lblCancelReason.Name = "lblCancelReason"
        Me.lblCancelReason.Size = New System.Drawing.Size(156, 20)
        Me.lblCancelReason.TabIndex = 3
        Me.lblCancelReason.Text = "Reason:"
        Me.lblCancelReason.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCancelReason
        '
        Me.txtCancelReason.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.txtCancelReason.Location = New System.Drawing.Point(174, 56)
        Me.txtCancelReason.Multiline = True
        Me.txtCancelReason.Name = "txtCancelReason"
        Me.txtCancelReason.Size = New System.Drawing.Size(500, 212)
        Me.txtCancelReason.TabIndex = 2
        '
        'lblCancelNotes
        '
        Me.lblCancelNotes.AutoEllipsis = True
        Me.lblCancelNotes.HighlightBorder = False
        Me.lblCancelNotes.Location = New System.Drawing.Point(0, 56)
        Me.lblCancelNotes.Name = "lblCancelNotes"
        Me.lblCancelNotes.Size = New System.Drawing.Size(156, 20)
        Me.lblCancelNotes.TabIndex = 2
        Me.lblCancelNotes.Text = "Notes:"
        Me.lblCancelNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCanceledBy
        '
        Me.txtCanceledBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCanceledBy.Location = New System.Drawing.Point(174, 28)
        Me.txtCanceledBy.Name = "txtCanceledBy"
        Me.txtCanceledBy.Size = New System.Drawing.Size(500, 20)
        Me.txtCanceledBy.TabIndex = 1
        '
        'lblCancelWho
        '
        Me.lblCancelWho.AutoEllipsis = True
        Me.lblCancelWho.HighlightBorder = False
        Me.lblCancelWho.Location = New System.Drawing.Point(0, 28)
        Me.lblCancelWho.Name = "lblCancelWho"
        Me.lblCancelWho.Size = New System.Drawing.Size(156, 20)
        Me.lblCancelWho.TabIndex = 0
        Me.lblCancelWho.Text = "Who Cancelled:"
        Me.lblCancelWho.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.AutoEllipsis = True
        Me.Label62.HighlightBorder = False
        Me.Label62.Location = New System.Drawing.Point(3, 10)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(164, 20)
        Me.Label62.TabIndex = 42
        Me.Label62.Text = "Status:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStatus
        '
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = True
        Me.cboStatus.Location = New System.Drawing.Point(177, 10)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = True
        Me.cboStatus.Size = New System.Drawing.Size(196, 21)
        Me.cboStatus.TabIndex = 0
        Me.cboStatus.ValueMember = "ID"
        '
        'lblReconfirmDate
        '
        Me.lblReconfirmDate.AutoEllipsis = True
        Me.lblReconfirmDate.Enabled = False
        Me.lblReconfirmDate.HighlightBorder = False
        Me.lblReconfirmDate.Location = New System.Drawing.Point(3, 38)
        Me.lblReconfirmDate.Name = "lblReconfirmDate"
        Me.lblReconfirmDate.Size = New System.Drawing.Size(164, 20)
        Me.lblReconfirmDate.TabIndex = 41
        Me.lblReconfirmDate.Text = "Reconfirm Date:"
        Me.lblReconfirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(4, 402)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(684, 2)
        Me.Label10.TabIndex = 57
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(4, 407)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        '
        'btnFinish
        '
        Me.btnFinish.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFinish.AutoEllipsis = True
        Me.btnFinish.Location = New System.Drawing.Point(613, 407)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(75, 23)
        Me.btnFinish.TabIndex = 4
        Me.btnFinish.Text = "&Finish"
        '
        'calReconfirmDate
        '
        Me.calReconfirmDate.BackColor = System.Drawing.SystemColors.Control
        Me.calReconfirmDate.BuildingID = 0
        Me.calReconfirmDate.DateFormat = Nothing
        Me.calReconfirmDate.DateSelected = New Date(CType(0, Long))
        Me.calReconfirmDate.Location = New System.Drawing.Point(177, 38)
        Me.calReconfirmDate.Name = "calReconfirmDate"
        Me.calReconfirmDate.Size = New System.Drawing.Size(103, 20)
        Me.calReconfirmDate.TabIndex = 1
        '
        'chkUpdateReservationStatus
        '
        Me.chkUpdateReservationStatus.AutoEllipsis = True
        Me.chkUpdateReservationStatus.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUpdateReservationStatus.Checked = True
        Me.chkUpdateReservationStatus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdateReservationStatus.Location = New System.Drawing.Point(3, 64)
        Me.chkUpdateReservationStatus.Name = "chkUpdateReservationStatus"
        Me.chkUpdateReservationStatus.Size = New System.Drawing.Size(188, 24)
        Me.chkUpdateReservationStatus.TabIndex = 2
        Me.chkUpdateReservationStatus.Text = "Update Reservation Status:"
        '
        'pnlChangeStatus
        '
        Me.pnlChangeStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlChangeStatus.Controls.Add(Me.chkMultipleBookings)
        Me.pnlChangeStatus.Controls.Add(Me.Label62)
        Me.pnlChangeStatus.Controls.Add(Me.chkUpdateReservationStatus)
        Me.pnlChangeStatus.Controls.Add(Me.pnlStatusCancel)
        Me.pnlChangeStatus.Controls.Add(Me.calReconfirmDate)
        Me.pnlChangeStatus.Controls.Add(Me.lblReconfirmDate)
        Me.pnlChangeStatus.Controls.Add(Me.cboStatus)
        Me.pnlChangeStatus.Location = New System.Drawing.Point(4, 2)
        Me.pnlChangeStatus.Name = "pnlChangeStatus"
        Me.pnlChangeStatus.Size = New System.Drawing.Size(684, 397)
        Me.pnlChangeStatus.TabIndex = 58
        '
        'chkMultipleBookings
        '
        Me.chkMultipleBookings.AutoEllipsis = True
        Me.chkMultipleBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMultipleBookings.Location = New System.Drawing.Point(3, 91)
        Me.chkMultipleBookings.Name = "chkMultipleBookings"
        Me.chkMultipleBookings.Size = New System.Drawing.Size(188, 24)
        Me.chkMultipleBookings.TabIndex = 3
        Me.chkMultipleBookings.Text = "Apply To Related Bookings:"
        '
        'pnlBookings
        '
        Me.pnlBookings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlBookings.Controls.Add(Me.chkItemsHideOldBookings)
        Me.pnlBookings.Controls.Add(Me.chkItemsHideCancelledBookings)
        Me.pnlBookings.Controls.Add(Me.lblSelectItems)
        Me.pnlBookings.Controls.Add(Me.btnUnselectAll)
        Me.pnlBookings.Controls.Add(Me.btnSelectAll)
        Me.pnlBookings.Controls.Add(Me.dgvItems)
        Me.pnlBookings.Location = New System.Drawing.Point(4, 2)
        Me.pnlBookings.Name = "pnlBookings"
        Me.pnlBookings.Size = New System.Drawing.Size(684, 397)
        Me.pnlBookings.TabIndex = 59
        Me.pnlBookings.Visible = False
        '
        'chkItemsHideOldBookings
        '
        Me.chkItemsHideOldBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkItemsHideOldBookings.AutoEllipsis = True
        Me.chkItemsHideOldBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemsHideOldBookings.Checked = True
        Me.chkItemsHideOldBookings.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemsHideOldBookings.Location = New System.Drawing.Point(184, 369)
        Me.chkItemsHideOldBookings.Name = "chkItemsHideOldBookings"
        Me.chkItemsHideOldBookings.Size = New System.Drawing.Size(124, 24)
        Me.chkItemsHideOldBookings.TabIndex = 4
        Me.chkItemsHideOldBookings.Text = "Hide Old Bookings:"
        '
        'chkItemsHideCancelledBookings
        '
        Me.chkItemsHideCancelledBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkItemsHideCancelledBookings.AutoEllipsis = True
        Me.chkItemsHideCancelledBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemsHideCancelledBookings.Location = New System.Drawing.Point(8, 369)
        Me.chkItemsHideCancelledBookings.Name = "chkItemsHideCancelledBookings"
        Me.chkItemsHideCancelledBookings.Size = New System.Drawing.Size(156, 24)
        Me.chkItemsHideCancelledBookings.TabIndex = 3
        Me.chkItemsHideCancelledBookings.Text = "Hide Cancelled Bookings:"
        '
        'lblSelectItems
        '
        Me.lblSelectItems.AutoEllipsis = True
        Me.lblSelectItems.AutoSize = True
        Me.lblSelectItems.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblSelectItems.HighlightBorder = False
        Me.lblSelectItems.Location = New System.Drawing.Point(8, 6)
        Me.lblSelectItems.Name = "lblSelectItems"
        Me.lblSelectItems.Size = New System.Drawing.Size(87, 13)
        Me.lblSelectItems.TabIndex = 3
        Me.lblSelectItems.Text = "Select Bookings:"
        Me.lblSelectItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(600, 369)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAll.TabIndex = 2
        Me.btnUnselectAll.Text = "&Unselect All"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(520, 369)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 1
        Me.btnSelectAll.Text = "&Select All"
        '
        'dgvItems
        '
        Me.dgvItems.AllowUserToAddRows = False
        Me.dgvItems.AllowUserToDeleteRows = False
        Me.dgvItems.AllowUserToOrderColumns = True
        Me.dgvItems.AllowUserToResizeRows = False
        Me.dgvItems.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvItems.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvItems.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvItems.CheckBoxes = False
        Me.dgvItems.ColorColumnWidth = 0.0!
        Me.dgvItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvItems.ColumnsSaved = False
        Me.dgvItems.ColumnsVisible = 1
        Me.dgvItems.DateColumns = CType(resources.GetObject("dgvItems.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DateFormat = Nothing
        Me.dgvItems.DecimalColumns = CType(resources.GetObject("dgvItems.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvItems.FrozenColumns = CType(resources.GetObject("dgvItems.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.GroupBrowse = False
        Me.dgvItems.HiddenColumns = CType(resources.GetObject("dgvItems.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.IDColumn = 1
        Me.dgvItems.IgnoreSpecialColumns = False
        Me.dgvItems.Location = New System.Drawing.Point(8, 24)
        Me.dgvItems.MoneyColumns = CType(resources.GetObject("dgvItems.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.Name = "dgvItems"
        Me.dgvItems.Navigator = False
        Me.dgvItems.NavigatorNode = Nothing
        Me.dgvItems.Notifications = False
        Me.dgvItems.PercentColumns = CType(resources.GetObject("dgvItems.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.PickerName = Nothing
        Me.dgvItems.ReadOnly = True
        Me.dgvItems.RowHeadersVisible = False
        Me.dgvItems.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvItems.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvItems.RowTemplate.Height = 19
        Me.dgvItems.SaveColumns = True
        Me.dgvItems.SelectFirstRow = False
        Me.dgvItems.SelectFirstRowValue = -9999
        Me.dgvItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvItems.Size = New System.Drawing.Size(668, 341)
        Me.dgvItems.StandardTab = True
        Me.dgvItems.SubduedColumns = CType(resources.GetObject("dgvItems.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TabIndex = 0
        Me.dgvItems.TimeColumns = CType(resources.GetObject("dgvItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TimeFormat = Nothing
        Me.dgvItems.WeekdayColumns = CType(resources.GetObject("dgvItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(532, 407)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 60
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.Visible = False
        '
        'frmChangeStatus
        '
        Me.AcceptButton = Me.btnFinish
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(692, 434)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.pnlChangeStatus)
        Me.Controls.Add(Me.btnFinish)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pnlBookings)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(536, 337)
        Me.Name = "frmChangeStatus"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Change Status"
        Me.pnlStatusCancel.ResumeLayout(False)
        Me.pnlStatusCancel.PerformLayout()
        Me.pnlChangeStatus.ResumeLayout(False)
        Me.pnlBookings.ResumeLayout(False)
        Me.pnlBookings.PerformLayout()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlStatusCancel As System.Windows.Forms.Panel
    Friend WithEvents cboCancelReason As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblCancelReason As TELLERA.Common.Controls.Label
    Friend WithEvents txtCancelReason As System.Windows.Forms.TextBox
    Friend WithEvents lblCancelNotes As TELLERA.Common.Controls.Label
    Friend WithEvents txtCanceledBy As System.Windows.Forms.TextBox
    Friend WithEvents lblCancelWho As TELLERA.Common.Controls.Label
    Friend WithEvents Label62 As TELLERA.Common.Controls.Label
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblReconfirmDate As TELLERA.Common.Controls.Label
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnFinish As TELLERA.Common.Controls.Button
    Friend WithEvents calReconfirmDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents chkUpdateReservationStatus As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlChangeStatus As System.Windows.Forms.Panel
    Friend WithEvents pnlBookings As System.Windows.Forms.Panel
    Friend WithEvents chkItemsHideOldBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkItemsHideCancelledBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblSelectItems As TELLERA.Common.Controls.Label
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents dgvItems As TELLERA.Common.Controls.DataGridView
    Friend WithEvents chkMultipleBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
End Class
