Partial Class frmNavigatorTools
    Inherits TELLERA.Common.BaseObjects.GenericForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigatorTools))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.rdoCopyToNewReservation.TabIndex = 16
        Me.rdoCopyToNewReservation.TabStop = True
        Me.rdoCopyToNewReservation.Text = "Copy To New Reservation:"
        Me.rdoCopyToReservationID.Location = New System.Drawing.Point(12, 4)
        Me.rdoCopyToReservationID.Name = "rdoCopyToReservationID"
        Me.rdoCopyToReservationID.Size = New System.Drawing.Size(160, 24)
        Me.rdoCopyToReservationID.TabIndex = 15
        Me.rdoCopyToReservationID.Text = "Copy To Reservation No.:"
        Me.numCopyToReservationID.DecimalPlaces = 0
        Me.numCopyToReservationID.DefaultValue = 0.0R
        Me.numCopyToReservationID.Location = New System.Drawing.Point(180, 4)
        Me.numCopyToReservationID.MaximumValue = 999999999.0R
        Me.numCopyToReservationID.MinimumValue = 0.0R
        Me.numCopyToReservationID.Name = "numCopyToReservationID"
        Me.numCopyToReservationID.Nullable = False
        Me.numCopyToReservationID.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.LongType
        Me.numCopyToReservationID.ReadOnly = True
        Me.numCopyToReservationID.Size = New System.Drawing.Size(96, 20)
        Me.numCopyToReservationID.TabIndex = 1
        Me.numCopyToReservationID.Text = "0"
        Me.numCopyToReservationID.Value = 0.0R
        Me.pnlCopyReservationDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCopyReservationDetails.Controls.Add(Me.chkCopyInactive)
        Me.pnlCopyReservationDetails.Controls.Add(Me.chkShowInactive)
        Me.pnlCopyReservationDetails.Controls.Add(Me.chkCopyDrawings)
        Me.pnlCopyReservationDetails.Controls.Add(Me.chkCopyAttachments)
        Me.pnlCopyReservationDetails.Controls.Add(Me.chkCopyUDFs)
        Me.pnlCopyReservationDetails.Controls.Add(Me.chkCopyComments)
        Me.pnlCopyReservationDetails.Controls.Add(Me.chkCopyReminders)
        Me.pnlCopyReservationDetails.Controls.Add(Me.lblCopyReservationBookingDetails)
        Me.pnlCopyReservationDetails.Controls.Add(Me.btnCopyReservationBookingDetailsUnSelectAll)
        Me.pnlCopyReservationDetails.Controls.Add(Me.btnCopyReservationBookingDetailsSelectAll)
        Me.pnlCopyReservationDetails.Controls.Add(Me.dgvCopyReservationBookingDetails)
        Me.pnlCopyReservationDetails.Controls.Add(Me.lblCopyReservationConflictStatusReconfirmDate)
        Me.pnlCopyReservationDetails.Controls.Add(Me.calCopyReservationConflictStatusReconfirmDate)
        Me.pnlCopyReservationDetails.Controls.Add(Me.lblCopyReservationConflictStatus)
        Me.pnlCopyReservationDetails.Controls.Add(Me.cboCopyReservationConflictStatus)
        Me.pnlCopyReservationDetails.Controls.Add(Me.lblCopyReservationNewStatusReconfirmDate)
        Me.pnlCopyReservationDetails.Controls.Add(Me.calCopyReservationNewStatusReconfirmDate)
        Me.pnlCopyReservationDetails.Controls.Add(Me.Label9)
        Me.pnlCopyReservationDetails.Controls.Add(Me.cboCopyReservationNewStatus)
        Me.pnlCopyReservationDetails.Controls.Add(Me.Label8)
        Me.pnlCopyReservationDetails.Controls.Add(Me.calCopyReservationDate)
        Me.pnlCopyReservationDetails.Location = New System.Drawing.Point(0, 56)
        Me.pnlCopyReservationDetails.Name = "pnlCopyReservationDetails"
        Me.pnlCopyReservationDetails.Size = New System.Drawing.Size(907, 340)
        Me.pnlCopyReservationDetails.TabIndex = 1
        Me.chkCopyInactive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCopyInactive.AutoEllipsis = True
        Me.chkCopyInactive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyInactive.Checked = True
        Me.chkCopyInactive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCopyInactive.Location = New System.Drawing.Point(7, 314)
        Me.chkCopyInactive.Name = "chkCopyInactive"
        Me.chkCopyInactive.Size = New System.Drawing.Size(217, 24)
        Me.chkCopyInactive.TabIndex = 14
        Me.chkCopyInactive.Text = "Copy Inactive Resources/Rooms:"
        Me.chkShowInactive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkShowInactive.AutoEllipsis = True
        Me.chkShowInactive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowInactive.Location = New System.Drawing.Point(293, 288)
        Me.chkShowInactive.Name = "chkShowInactive"
        Me.chkShowInactive.Size = New System.Drawing.Size(109, 24)
        Me.chkShowInactive.TabIndex = 13
        Me.chkShowInactive.Text = "Show Inactive:"
        Me.chkCopyDrawings.AutoEllipsis = True
        Me.chkCopyDrawings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyDrawings.Checked = True
        Me.chkCopyDrawings.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCopyDrawings.Location = New System.Drawing.Point(377, 102)
        Me.chkCopyDrawings.Name = "chkCopyDrawings"
        Me.chkCopyDrawings.Size = New System.Drawing.Size(163, 24)
        Me.chkCopyDrawings.TabIndex = 9
        Me.chkCopyDrawings.Text = "Copy Drawings:"
        Me.chkCopyAttachments.AutoEllipsis = True
        Me.chkCopyAttachments.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyAttachments.Checked = True
        Me.chkCopyAttachments.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCopyAttachments.Location = New System.Drawing.Point(377, 78)
        Me.chkCopyAttachments.Name = "chkCopyAttachments"
        Me.chkCopyAttachments.Size = New System.Drawing.Size(163, 24)
        Me.chkCopyAttachments.TabIndex = 8
        Me.chkCopyAttachments.Text = "Copy Attachments:"
        Me.chkCopyUDFs.AutoEllipsis = True
        Me.chkCopyUDFs.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyUDFs.Checked = True
        Me.chkCopyUDFs.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCopyUDFs.Location = New System.Drawing.Point(377, 54)
        Me.chkCopyUDFs.Name = "chkCopyUDFs"
        Me.chkCopyUDFs.Size = New System.Drawing.Size(163, 24)
        Me.chkCopyUDFs.TabIndex = 7
        Me.chkCopyUDFs.Text = "Copy User Defined Fields:"
        Me.chkCopyComments.AutoEllipsis = True
        Me.chkCopyComments.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyComments.Checked = True
        Me.chkCopyComments.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCopyComments.Location = New System.Drawing.Point(377, 29)
        Me.chkCopyComments.Name = "chkCopyComments"
        Me.chkCopyComments.Size = New System.Drawing.Size(163, 24)
        Me.chkCopyComments.TabIndex = 6
        Me.chkCopyComments.Text = "Copy Comments:"
        Me.chkCopyReminders.AutoEllipsis = True
        Me.chkCopyReminders.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyReminders.Checked = True
        Me.chkCopyReminders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCopyReminders.Location = New System.Drawing.Point(377, 5)
        Me.chkCopyReminders.Name = "chkCopyReminders"
        Me.chkCopyReminders.Size = New System.Drawing.Size(163, 24)
        Me.chkCopyReminders.TabIndex = 5
        Me.chkCopyReminders.Text = "Copy Reminders:"
        Me.lblCopyReservationBookingDetails.AutoEllipsis = True
        Me.lblCopyReservationBookingDetails.HighlightBorder = False
        Me.lblCopyReservationBookingDetails.Location = New System.Drawing.Point(5, 146)
        Me.lblCopyReservationBookingDetails.Name = "lblCopyReservationBookingDetails"
        Me.lblCopyReservationBookingDetails.Size = New System.Drawing.Size(124, 20)
        Me.lblCopyReservationBookingDetails.TabIndex = 12
        Me.lblCopyReservationBookingDetails.Text = "Copy Booking Details:"
        Me.lblCopyReservationBookingDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCopyReservationBookingDetailsUnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCopyReservationBookingDetailsUnSelectAll.AutoEllipsis = True
        Me.btnCopyReservationBookingDetailsUnSelectAll.Location = New System.Drawing.Point(212, 288)
        Me.btnCopyReservationBookingDetailsUnSelectAll.Name = "btnCopyReservationBookingDetailsUnSelectAll"
        Me.btnCopyReservationBookingDetailsUnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnCopyReservationBookingDetailsUnSelectAll.TabIndex = 12
        Me.btnCopyReservationBookingDetailsUnSelectAll.Text = "&Unselect All"
        Me.btnCopyReservationBookingDetailsSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCopyReservationBookingDetailsSelectAll.AutoEllipsis = True
        Me.btnCopyReservationBookingDetailsSelectAll.Location = New System.Drawing.Point(132, 288)
        Me.btnCopyReservationBookingDetailsSelectAll.Name = "btnCopyReservationBookingDetailsSelectAll"
        Me.btnCopyReservationBookingDetailsSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnCopyReservationBookingDetailsSelectAll.TabIndex = 11
        Me.btnCopyReservationBookingDetailsSelectAll.Text = "&Select All"
        Me.dgvCopyReservationBookingDetails.AllowUserToAddRows = False
        Me.dgvCopyReservationBookingDetails.AllowUserToDeleteRows = False
        Me.dgvCopyReservationBookingDetails.AllowUserToOrderColumns = True
        Me.dgvCopyReservationBookingDetails.AllowUserToResizeRows = False
        Me.dgvCopyReservationBookingDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCopyReservationBookingDetails.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCopyReservationBookingDetails.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCopyReservationBookingDetails.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCopyReservationBookingDetails.CheckBoxes = False
        Me.dgvCopyReservationBookingDetails.ColorColumnWidth = 0.0!
        Me.dgvCopyReservationBookingDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCopyReservationBookingDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCopyReservationBookingDetails.ColumnsSaved = False
        Me.dgvCopyReservationBookingDetails.ColumnsVisible = 1
        Me.dgvCopyReservationBookingDetails.DateColumns = CType(resources.GetObject("dgvCopyReservationBookingDetails.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyReservationBookingDetails.DateFormat = Nothing
        Me.dgvCopyReservationBookingDetails.DecimalColumns = CType(resources.GetObject("dgvCopyReservationBookingDetails.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyReservationBookingDetails.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCopyReservationBookingDetails.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCopyReservationBookingDetails.FrozenColumns = CType(resources.GetObject("dgvCopyReservationBookingDetails.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyReservationBookingDetails.GroupBrowse = False
        Me.dgvCopyReservationBookingDetails.HiddenColumns = CType(resources.GetObject("dgvCopyReservationBookingDetails.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyReservationBookingDetails.IDColumn = 1
        Me.dgvCopyReservationBookingDetails.IgnoreSpecialColumns = False
        Me.dgvCopyReservationBookingDetails.Location = New System.Drawing.Point(132, 146)
        Me.dgvCopyReservationBookingDetails.MoneyColumns = CType(resources.GetObject("dgvCopyReservationBookingDetails.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyReservationBookingDetails.Name = "dgvCopyReservationBookingDetails"
        Me.dgvCopyReservationBookingDetails.Navigator = False
        Me.dgvCopyReservationBookingDetails.NavigatorNode = Nothing
        Me.dgvCopyReservationBookingDetails.Notifications = False
        Me.dgvCopyReservationBookingDetails.PercentColumns = CType(resources.GetObject("dgvCopyReservationBookingDetails.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyReservationBookingDetails.PickerName = Nothing
        Me.dgvCopyReservationBookingDetails.ReadOnly = True
        Me.dgvCopyReservationBookingDetails.RowHeadersVisible = False
        Me.dgvCopyReservationBookingDetails.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCopyReservationBookingDetails.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCopyReservationBookingDetails.RowTemplate.Height = 19
        Me.dgvCopyReservationBookingDetails.SaveColumns = True
        Me.dgvCopyReservationBookingDetails.SelectFirstRow = False
        Me.dgvCopyReservationBookingDetails.SelectFirstRowValue = -9999
        Me.dgvCopyReservationBookingDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCopyReservationBookingDetails.Size = New System.Drawing.Size(615, 136)
        Me.dgvCopyReservationBookingDetails.StandardTab = True
        Me.dgvCopyReservationBookingDetails.SubduedColumns = CType(resources.GetObject("dgvCopyReservationBookingDetails.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyReservationBookingDetails.TabIndex = 10
        Me.dgvCopyReservationBookingDetails.TimeColumns = CType(resources.GetObject("dgvCopyReservationBookingDetails.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCopyReservationBookingDetails.TimeFormat = Nothing
        Me.dgvCopyReservationBookingDetails.WeekdayColumns = CType(resources.GetObject("dgvCopyReservationBookingDetails.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        Me.lblCopyReservationConflictStatusReconfirmDate.AutoEllipsis = True
        Me.lblCopyReservationConflictStatusReconfirmDate.Enabled = False
        Me.lblCopyReservationConflictStatusReconfirmDate.HighlightBorder = False
        Me.lblCopyReservationConflictStatusReconfirmDate.Location = New System.Drawing.Point(4, 120)
        Me.lblCopyReservationConflictStatusReconfirmDate.Name = "lblCopyReservationConflictStatusReconfirmDate"
        Me.lblCopyReservationConflictStatusReconfirmDate.Size = New System.Drawing.Size(124, 20)
        Me.lblCopyReservationConflictStatusReconfirmDate.TabIndex = 9
        Me.lblCopyReservationConflictStatusReconfirmDate.Text = "Reconfirm Date:"
        Me.lblCopyReservationConflictStatusReconfirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.calCopyReservationConflictStatusReconfirmDate.BackColor = System.Drawing.SystemColors.Control
        Me.calCopyReservationConflictStatusReconfirmDate.BuildingID = 0
        Me.calCopyReservationConflictStatusReconfirmDate.DateFormat = Nothing
        Me.calCopyReservationConflictStatusReconfirmDate.DateSelected = New Date(CType(0, Long))
        Me.calCopyReservationConflictStatusReconfirmDate.Enabled = False
        Me.calCopyReservationConflictStatusReconfirmDate.Location = New System.Drawing.Point(132, 120)
        Me.calCopyReservationConflictStatusReconfirmDate.Name = "calCopyReservationConflictStatusReconfirmDate"
        Me.calCopyReservationConflictStatusReconfirmDate.Size = New System.Drawing.Size(92, 20)
        Me.calCopyReservationConflictStatusReconfirmDate.TabIndex = 4
        Me.lblCopyReservationConflictStatus.AutoEllipsis = True
        Me.lblCopyReservationConflictStatus.Enabled = False
        Me.lblCopyReservationConflictStatus.HighlightBorder = False
        Me.lblCopyReservationConflictStatus.Location = New System.Drawing.Point(4, 92)
        Me.lblCopyReservationConflictStatus.Name = "lblCopyReservationConflictStatus"
        Me.lblCopyReservationConflictStatus.Size = New System.Drawing.Size(124, 20)
        Me.lblCopyReservationConflictStatus.TabIndex = 7
        Me.lblCopyReservationConflictStatus.Text = "Conflict Status:"
        Me.lblCopyReservationConflictStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cboCopyReservationConflictStatus.DisplayMember = "Description"
        Me.cboCopyReservationConflictStatus.Enabled = False
        Me.cboCopyReservationConflictStatus.InitialValueIsNothing = False
        Me.cboCopyReservationConflictStatus.Location = New System.Drawing.Point(132, 92)
        Me.cboCopyReservationConflictStatus.Name = "cboCopyReservationConflictStatus"
        Me.cboCopyReservationConflictStatus.PreventDropDown = False
        Me.cboCopyReservationConflictStatus.SelectNothingFlag = False
        Me.cboCopyReservationConflictStatus.Size = New System.Drawing.Size(172, 21)
        Me.cboCopyReservationConflictStatus.TabIndex = 3
        Me.cboCopyReservationConflictStatus.ValueMember = "ID"
        Me.lblCopyReservationNewStatusReconfirmDate.AutoEllipsis = True
        Me.lblCopyReservationNewStatusReconfirmDate.Enabled = False
        Me.lblCopyReservationNewStatusReconfirmDate.HighlightBorder = False
        Me.lblCopyReservationNewStatusReconfirmDate.Location = New System.Drawing.Point(4, 60)
        Me.lblCopyReservationNewStatusReconfirmDate.Name = "lblCopyReservationNewStatusReconfirmDate"
        Me.lblCopyReservationNewStatusReconfirmDate.Size = New System.Drawing.Size(124, 20)
        Me.lblCopyReservationNewStatusReconfirmDate.TabIndex = 5
        Me.lblCopyReservationNewStatusReconfirmDate.Text = "Reconfirm Date:"
        Me.lblCopyReservationNewStatusReconfirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.calCopyReservationNewStatusReconfirmDate.BackColor = System.Drawing.SystemColors.Control
        Me.calCopyReservationNewStatusReconfirmDate.BuildingID = 0
        Me.calCopyReservationNewStatusReconfirmDate.DateFormat = Nothing
        Me.calCopyReservationNewStatusReconfirmDate.DateSelected = New Date(CType(0, Long))
        Me.calCopyReservationNewStatusReconfirmDate.Enabled = False
        Me.calCopyReservationNewStatusReconfirmDate.Location = New System.Drawing.Point(132, 60)
        Me.calCopyReservationNewStatusReconfirmDate.Name = "calCopyReservationNewStatusReconfirmDate"
        Me.calCopyReservationNewStatusReconfirmDate.Size = New System.Drawing.Size(92, 20)
        Me.calCopyReservationNewStatusReconfirmDate.TabIndex = 2
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(4, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(124, 20)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "New Status:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cboCopyReservationNewStatus.DisplayMember = "Description"
        Me.cboCopyReservationNewStatus.InitialValueIsNothing = False
        Me.cboCopyReservationNewStatus.Location = New System.Drawing.Point(132, 32)
        Me.cboCopyReservationNewStatus.Name = "cboCopyReservationNewStatus"
        Me.cboCopyReservationNewStatus.PreventDropDown = False
        Me.cboCopyReservationNewStatus.SelectNothingFlag = False
        Me.cboCopyReservationNewStatus.Size = New System.Drawing.Size(172, 21)
        Me.cboCopyReservationNewStatus.TabIndex = 1
        Me.cboCopyReservationNewStatus.ValueMember = "ID"
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(4, 4)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(124, 20)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "New Start Date:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.calCopyReservationDate.BackColor = System.Drawing.SystemColors.Control
        Me.calCopyReservationDate.BuildingID = 0
        Me.calCopyReservationDate.DateFormat = Nothing
        Me.calCopyReservationDate.DateSelected = New Date(CType(0, Long))
        Me.calCopyReservationDate.Location = New System.Drawing.Point(132, 4)
        Me.calCopyReservationDate.Name = "calCopyReservationDate"
        Me.calCopyReservationDate.Size = New System.Drawing.Size(92, 20)
        Me.calCopyReservationDate.TabIndex = 0
        Me.pnlItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlItems.Controls.Add(Me.chkItemsHideOldBookings)
        Me.pnlItems.Controls.Add(Me.chkItemsHideCancelledBookings)
        Me.pnlItems.Controls.Add(Me.lblSelectItems)
        Me.pnlItems.Controls.Add(Me.btnUnselectAll)
        Me.pnlItems.Controls.Add(Me.btnSelectAll)
        Me.pnlItems.Controls.Add(Me.dgvItems)
        Me.pnlItems.Location = New System.Drawing.Point(0, 0)
        Me.pnlItems.Name = "pnlItems"
        Me.pnlItems.Size = New System.Drawing.Size(907, 396)
        Me.pnlItems.TabIndex = 4
        Me.pnlItems.Visible = False
        Me.chkItemsHideOldBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkItemsHideOldBookings.AutoEllipsis = True
        Me.chkItemsHideOldBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemsHideOldBookings.Checked = True
        Me.chkItemsHideOldBookings.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkItemsHideOldBookings.Location = New System.Drawing.Point(184, 368)
        Me.chkItemsHideOldBookings.Name = "chkItemsHideOldBookings"
        Me.chkItemsHideOldBookings.Size = New System.Drawing.Size(124, 24)
        Me.chkItemsHideOldBookings.TabIndex = 4
        Me.chkItemsHideOldBookings.Text = "Hide Old Bookings:"
        Me.chkItemsHideCancelledBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkItemsHideCancelledBookings.AutoEllipsis = True
        Me.chkItemsHideCancelledBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkItemsHideCancelledBookings.Location = New System.Drawing.Point(8, 368)
        Me.chkItemsHideCancelledBookings.Name = "chkItemsHideCancelledBookings"
        Me.chkItemsHideCancelledBookings.Size = New System.Drawing.Size(156, 24)
        Me.chkItemsHideCancelledBookings.TabIndex = 3
        Me.chkItemsHideCancelledBookings.Text = "Hide Cancelled Bookings:"
        Me.lblSelectItems.AutoEllipsis = True
        Me.lblSelectItems.AutoSize = True
        Me.lblSelectItems.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblSelectItems.HighlightBorder = False
        Me.lblSelectItems.Location = New System.Drawing.Point(8, 6)
        Me.lblSelectItems.Name = "lblSelectItems"
        Me.lblSelectItems.Size = New System.Drawing.Size(68, 13)
        Me.lblSelectItems.TabIndex = 3
        Me.lblSelectItems.Text = "Select Items:"
        Me.lblSelectItems.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(823, 368)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAll.TabIndex = 2
        Me.btnUnselectAll.Text = "&Unselect All"
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(743, 368)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 1
        Me.btnSelectAll.Text = "&Select All"
        Me.dgvItems.AllowUserToAddRows = False
        Me.dgvItems.AllowUserToDeleteRows = False
        Me.dgvItems.AllowUserToOrderColumns = True
        Me.dgvItems.AllowUserToResizeRows = False
        Me.dgvItems.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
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
        Me.dgvItems.Size = New System.Drawing.Size(891, 340)
        Me.dgvItems.StandardTab = True
        Me.dgvItems.SubduedColumns = CType(resources.GetObject("dgvItems.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TabIndex = 0
        Me.dgvItems.TimeColumns = CType(resources.GetObject("dgvItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TimeFormat = Nothing
        Me.dgvItems.WeekdayColumns = CType(resources.GetObject("dgvItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(4, 398)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(899, 2)
        Me.Label10.TabIndex = 55
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.pnlChangeBookingMiscellaneous.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlChangeBookingMiscellaneous.Controls.Add(Me.txtChangeBookingAttendance)
        Me.pnlChangeBookingMiscellaneous.Controls.Add(Me.txtChangeBookingSetupCount)
        Me.pnlChangeBookingMiscellaneous.Controls.Add(Me.cboChangeBookingSetupType)
        Me.pnlChangeBookingMiscellaneous.Controls.Add(Me.cboChangeBookingEventType)
        Me.pnlChangeBookingMiscellaneous.Controls.Add(Me.txtChangeBookingEventName)
        Me.pnlChangeBookingMiscellaneous.Controls.Add(Me.chkChangeBookingAttendance)
        Me.pnlChangeBookingMiscellaneous.Controls.Add(Me.chkChangeBookingSetupCount)
        Me.pnlChangeBookingMiscellaneous.Controls.Add(Me.chkChangeBookingSetupType)
        Me.pnlChangeBookingMiscellaneous.Controls.Add(Me.chkChangeBookingEventType)
        Me.pnlChangeBookingMiscellaneous.Controls.Add(Me.chkChangeBookingEventName)
        Me.pnlChangeBookingMiscellaneous.Location = New System.Drawing.Point(0, 0)
        Me.pnlChangeBookingMiscellaneous.Name = "pnlChangeBookingMiscellaneous"
        Me.pnlChangeBookingMiscellaneous.Size = New System.Drawing.Size(907, 396)
        Me.pnlChangeBookingMiscellaneous.TabIndex = 56
        Me.pnlChangeBookingMiscellaneous.Visible = False
        Me.txtChangeBookingAttendance.DecimalPlaces = 0
        Me.txtChangeBookingAttendance.DefaultValue = 0.0R
        Me.txtChangeBookingAttendance.Enabled = False
        Me.txtChangeBookingAttendance.Location = New System.Drawing.Point(156, 120)
        Me.txtChangeBookingAttendance.MaximumValue = 999999.0R
        Me.txtChangeBookingAttendance.MinimumValue = 0.0R
        Me.txtChangeBookingAttendance.Name = "txtChangeBookingAttendance"
        Me.txtChangeBookingAttendance.Nullable = False
        Me.txtChangeBookingAttendance.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.LongType
        Me.txtChangeBookingAttendance.Size = New System.Drawing.Size(84, 20)
        Me.txtChangeBookingAttendance.TabIndex = 13
        Me.txtChangeBookingAttendance.Text = "0"
        Me.txtChangeBookingAttendance.Value = 0.0R
        Me.txtChangeBookingSetupCount.DecimalPlaces = 0
        Me.txtChangeBookingSetupCount.DefaultValue = 0.0R
        Me.txtChangeBookingSetupCount.Enabled = False
        Me.txtChangeBookingSetupCount.Location = New System.Drawing.Point(156, 96)
        Me.txtChangeBookingSetupCount.MaximumValue = 999999.0R
        Me.txtChangeBookingSetupCount.MinimumValue = 0.0R
        Me.txtChangeBookingSetupCount.Name = "txtChangeBookingSetupCount"
        Me.txtChangeBookingSetupCount.Nullable = False
        Me.txtChangeBookingSetupCount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.LongType
        Me.txtChangeBookingSetupCount.Size = New System.Drawing.Size(84, 20)
        Me.txtChangeBookingSetupCount.TabIndex = 11
        Me.txtChangeBookingSetupCount.Text = "0"
        Me.txtChangeBookingSetupCount.Value = 0.0R
        Me.cboChangeBookingSetupType.DisplayMember = "Description"
        Me.cboChangeBookingSetupType.Enabled = False
        Me.cboChangeBookingSetupType.InitialValueIsNothing = False
        Me.cboChangeBookingSetupType.Location = New System.Drawing.Point(156, 68)
        Me.cboChangeBookingSetupType.Name = "cboChangeBookingSetupType"
        Me.cboChangeBookingSetupType.PreventDropDown = False
        Me.cboChangeBookingSetupType.SelectNothingFlag = False
        Me.cboChangeBookingSetupType.Size = New System.Drawing.Size(200, 21)
        Me.cboChangeBookingSetupType.TabIndex = 9
        Me.cboChangeBookingSetupType.ValueMember = "ID"
        Me.cboChangeBookingEventType.DisplayMember = "Description"
        Me.cboChangeBookingEventType.Enabled = False
        Me.cboChangeBookingEventType.InitialValueIsNothing = False
        Me.cboChangeBookingEventType.Location = New System.Drawing.Point(156, 40)
        Me.cboChangeBookingEventType.Name = "cboChangeBookingEventType"
        Me.cboChangeBookingEventType.PreventDropDown = False
        Me.cboChangeBookingEventType.SelectNothingFlag = False
        Me.cboChangeBookingEventType.Size = New System.Drawing.Size(200, 21)
        Me.cboChangeBookingEventType.TabIndex = 7
        Me.cboChangeBookingEventType.ValueMember = "ID"
        Me.txtChangeBookingEventName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChangeBookingEventName.Enabled = False
        Me.txtChangeBookingEventName.Location = New System.Drawing.Point(156, 12)
        Me.txtChangeBookingEventName.Name = "txtChangeBookingEventName"
        Me.txtChangeBookingEventName.Size = New System.Drawing.Size(743, 20)
        Me.txtChangeBookingEventName.TabIndex = 5
        Me.chkChangeBookingAttendance.AutoEllipsis = True
        Me.chkChangeBookingAttendance.Location = New System.Drawing.Point(8, 120)
        Me.chkChangeBookingAttendance.Name = "chkChangeBookingAttendance"
        Me.chkChangeBookingAttendance.Size = New System.Drawing.Size(144, 24)
        Me.chkChangeBookingAttendance.TabIndex = 12
        Me.chkChangeBookingAttendance.Text = "Attendance:"
        Me.chkChangeBookingSetupCount.AutoEllipsis = True
        Me.chkChangeBookingSetupCount.Location = New System.Drawing.Point(8, 92)
        Me.chkChangeBookingSetupCount.Name = "chkChangeBookingSetupCount"
        Me.chkChangeBookingSetupCount.Size = New System.Drawing.Size(144, 24)
        Me.chkChangeBookingSetupCount.TabIndex = 10
        Me.chkChangeBookingSetupCount.Text = "Setup Count:"
        Me.chkChangeBookingSetupType.AutoEllipsis = True
        Me.chkChangeBookingSetupType.Location = New System.Drawing.Point(8, 64)
        Me.chkChangeBookingSetupType.Name = "chkChangeBookingSetupType"
        Me.chkChangeBookingSetupType.Size = New System.Drawing.Size(144, 24)
        Me.chkChangeBookingSetupType.TabIndex = 8
        Me.chkChangeBookingSetupType.Text = "Setup Type:"
        Me.chkChangeBookingEventType.AutoEllipsis = True
        Me.chkChangeBookingEventType.Location = New System.Drawing.Point(8, 36)
        Me.chkChangeBookingEventType.Name = "chkChangeBookingEventType"
        Me.chkChangeBookingEventType.Size = New System.Drawing.Size(144, 24)
        Me.chkChangeBookingEventType.TabIndex = 6
        Me.chkChangeBookingEventType.Text = "Event Type:"
        Me.chkChangeBookingEventName.AutoEllipsis = True
        Me.chkChangeBookingEventName.Location = New System.Drawing.Point(8, 8)
        Me.chkChangeBookingEventName.Name = "chkChangeBookingEventName"
        Me.chkChangeBookingEventName.Size = New System.Drawing.Size(144, 24)
        Me.chkChangeBookingEventName.TabIndex = 4
        Me.chkChangeBookingEventName.Text = "Event Name:"
        Me.lblChangeBookingReconfirmDate.AutoEllipsis = True
        Me.lblChangeBookingReconfirmDate.Enabled = False
        Me.lblChangeBookingReconfirmDate.HighlightBorder = False
        Me.lblChangeBookingReconfirmDate.Location = New System.Drawing.Point(8, 36)
        Me.lblChangeBookingReconfirmDate.Name = "lblChangeBookingReconfirmDate"
        Me.lblChangeBookingReconfirmDate.Size = New System.Drawing.Size(164, 20)
        Me.lblChangeBookingReconfirmDate.TabIndex = 38
        Me.lblChangeBookingReconfirmDate.Text = "Reconfirm Date:"
        Me.lblChangeBookingReconfirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.calChangeBookingReconfirmDate.BackColor = System.Drawing.SystemColors.Control
        Me.calChangeBookingReconfirmDate.BuildingID = 0
        Me.calChangeBookingReconfirmDate.DateFormat = Nothing
        Me.calChangeBookingReconfirmDate.DateSelected = New Date(CType(0, Long))
        Me.calChangeBookingReconfirmDate.Enabled = False
        Me.calChangeBookingReconfirmDate.Location = New System.Drawing.Point(182, 35)
        Me.calChangeBookingReconfirmDate.Name = "calChangeBookingReconfirmDate"
        Me.calChangeBookingReconfirmDate.Size = New System.Drawing.Size(100, 20)
        Me.calChangeBookingReconfirmDate.TabIndex = 1
        Me.chkChangeBookingUpdateReservationStatus.AutoEllipsis = True
        Me.chkChangeBookingUpdateReservationStatus.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkChangeBookingUpdateReservationStatus.Checked = True
        Me.chkChangeBookingUpdateReservationStatus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkChangeBookingUpdateReservationStatus.Location = New System.Drawing.Point(8, 64)
        Me.chkChangeBookingUpdateReservationStatus.Name = "chkChangeBookingUpdateReservationStatus"
        Me.chkChangeBookingUpdateReservationStatus.Size = New System.Drawing.Size(188, 24)
        Me.chkChangeBookingUpdateReservationStatus.TabIndex = 2
        Me.chkChangeBookingUpdateReservationStatus.Text = "Update Reservation Status:"
        Me.cboChangeBookingStatus.DisplayMember = "Description"
        Me.cboChangeBookingStatus.InitialValueIsNothing = False
        Me.cboChangeBookingStatus.Location = New System.Drawing.Point(182, 8)
        Me.cboChangeBookingStatus.Name = "cboChangeBookingStatus"
        Me.cboChangeBookingStatus.PreventDropDown = False
        Me.cboChangeBookingStatus.SelectNothingFlag = False
        Me.cboChangeBookingStatus.Size = New System.Drawing.Size(196, 21)
        Me.cboChangeBookingStatus.TabIndex = 0
        Me.cboChangeBookingStatus.ValueMember = "ID"
        Me.pnlMoveBookings.Controls.Add(Me.Label11)
        Me.pnlMoveBookings.Controls.Add(Me.txtMoveBookingExistingReservation)
        Me.pnlMoveBookings.Controls.Add(Me.rdoMoveBookingsExistingReservation)
        Me.pnlMoveBookings.Controls.Add(Me.rdoMoveBookingsNewReservation)
        Me.pnlMoveBookings.Location = New System.Drawing.Point(0, 0)
        Me.pnlMoveBookings.Name = "pnlMoveBookings"
        Me.pnlMoveBookings.Size = New System.Drawing.Size(692, 400)
        Me.pnlMoveBookings.TabIndex = 57
        Me.pnlMoveBookings.Visible = False
        Me.Label11.AutoEllipsis = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Move Bookings to:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtMoveBookingExistingReservation.Location = New System.Drawing.Point(148, 32)
        Me.txtMoveBookingExistingReservation.Name = "txtMoveBookingExistingReservation"
        Me.txtMoveBookingExistingReservation.Size = New System.Drawing.Size(112, 20)
        Me.txtMoveBookingExistingReservation.TabIndex = 0
        Me.rdoMoveBookingsExistingReservation.Checked = True
        Me.rdoMoveBookingsExistingReservation.Location = New System.Drawing.Point(8, 32)
        Me.rdoMoveBookingsExistingReservation.Name = "rdoMoveBookingsExistingReservation"
        Me.rdoMoveBookingsExistingReservation.Size = New System.Drawing.Size(136, 24)
        Me.rdoMoveBookingsExistingReservation.TabIndex = 2
        Me.rdoMoveBookingsExistingReservation.TabStop = True
        Me.rdoMoveBookingsExistingReservation.Text = "Existing Reservation"
        Me.rdoMoveBookingsNewReservation.Location = New System.Drawing.Point(8, 60)
        Me.rdoMoveBookingsNewReservation.Name = "rdoMoveBookingsNewReservation"
        Me.rdoMoveBookingsNewReservation.Size = New System.Drawing.Size(136, 24)
        Me.rdoMoveBookingsNewReservation.TabIndex = 1
        Me.rdoMoveBookingsNewReservation.Text = "New Reservation"
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(747, 404)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 2
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.Visible = False
        Me.pnlCopyBookingDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCopyBookingDetails.Controls.Add(Me.pnlCopyBookingDetailsHeader)
        Me.pnlCopyBookingDetails.Controls.Add(Me.dgvCopyBookingDetails)
        Me.pnlCopyBookingDetails.Controls.Add(Me.lblCopyBookingDetailsHeader)
        Me.pnlCopyBookingDetails.Location = New System.Drawing.Point(0, 0)
        Me.pnlCopyBookingDetails.Name = "pnlCopyBookingDetails"
        Me.pnlCopyBookingDetails.Size = New System.Drawing.Size(907, 396)
        Me.pnlCopyBookingDetails.TabIndex = 59
        Me.pnlCopyBookingDetails.Visible = False
        Me.pnlCopyBookingDetailsHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCopyBookingDetailsHeader.Controls.Add(Me.chkCopyBookingDetailsCopyInactive)
        Me.pnlCopyBookingDetailsHeader.Controls.Add(Me.Label51)
        Me.pnlCopyBookingDetailsHeader.Controls.Add(Me.lblCopyBookingDetailsGroupLabel)
        Me.pnlCopyBookingDetailsHeader.Controls.Add(Me.btnSearchReservation)
        Me.pnlCopyBookingDetailsHeader.Controls.Add(Me.lblCopyBookingDetailsGroup)
        Me.pnlCopyBookingDetailsHeader.Controls.Add(Me.lblCopyBookingDetailsEventName)
        Me.pnlCopyBookingDetailsHeader.Controls.Add(Me.Label14)
        Me.pnlCopyBookingDetailsHeader.Controls.Add(Me.txtCopyBookingDetailsReservationID)
        Me.pnlCopyBookingDetailsHeader.Controls.Add(Me.Label13)
        Me.pnlCopyBookingDetailsHeader.Controls.Add(Me.cboCopyBookingDetailsCategory)
        Me.pnlCopyBookingDetailsHeader.Location = New System.Drawing.Point(4, 4)
        Me.pnlCopyBookingDetailsHeader.Name = "pnlCopyBookingDetailsHeader"
        Me.pnlCopyBookingDetailsHeader.Size = New System.Drawing.Size(899, 131)
        Me.pnlCopyBookingDetailsHeader.TabIndex = 0
        Me.chkCopyBookingDetailsCopyInactive.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCopyBookingDetailsCopyInactive.AutoEllipsis = True
        Me.chkCopyBookingDetailsCopyInactive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyBookingDetailsCopyInactive.Checked = True
        Me.chkCopyBookingDetailsCopyInactive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCopyBookingDetailsCopyInactive.Location = New System.Drawing.Point(3, 104)
        Me.chkCopyBookingDetailsCopyInactive.Name = "chkCopyBookingDetailsCopyInactive"
        Me.chkCopyBookingDetailsCopyInactive.Size = New System.Drawing.Size(217, 24)
        Me.chkCopyBookingDetailsCopyInactive.TabIndex = 11
        Me.chkCopyBookingDetailsCopyInactive.Text = "Copy Inactive Resources/Rooms:"
        Me.Label51.AutoEllipsis = True
        Me.Label51.HighlightBorder = False
        Me.Label51.Location = New System.Drawing.Point(4, 80)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(148, 20)
        Me.Label51.TabIndex = 9
        Me.Label51.Text = "Category:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCopyBookingDetailsGroupLabel.AutoEllipsis = True
        Me.lblCopyBookingDetailsGroupLabel.HighlightBorder = False
        Me.lblCopyBookingDetailsGroupLabel.Location = New System.Drawing.Point(4, 48)
    End Sub

End Class
