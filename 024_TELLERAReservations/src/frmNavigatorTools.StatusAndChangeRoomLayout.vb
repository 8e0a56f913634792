Partial Class frmNavigatorTools
	Inherits TELLERA.Common.BaseObjects.GenericForm

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart6()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigatorTools))
		Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
		Me.pnlStatusCancel.Controls.Add(Me.txtCancelReason)
		Me.pnlStatusCancel.Controls.Add(Me.lblCancelNotes)
		Me.pnlStatusCancel.Controls.Add(Me.txtCanceledBy)
		Me.pnlStatusCancel.Controls.Add(Me.lblCancelWho)
		Me.pnlStatusCancel.Location = New System.Drawing.Point(8, 116)
		Me.pnlStatusCancel.Name = "pnlStatusCancel"
		Me.pnlStatusCancel.Size = New System.Drawing.Size(891, 276)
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
		Me.txtCancelReason.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.txtCancelReason.Location = New System.Drawing.Point(174, 56)
		Me.txtCancelReason.Multiline = True
		Me.txtCancelReason.Name = "txtCancelReason"
		Me.txtCancelReason.Size = New System.Drawing.Size(713, 224)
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
		Me.txtCanceledBy.Size = New System.Drawing.Size(713, 20)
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
		Me.Label62.Location = New System.Drawing.Point(8, 8)
		Me.Label62.Name = "Label62"
		Me.Label62.Size = New System.Drawing.Size(164, 20)
		Me.Label62.TabIndex = 39
		Me.Label62.Text = "Status:"
		Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'pnlChangeRoomTimes
		'
		Me.pnlChangeRoomTimes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlChangeRoomTimes.Controls.Add(Me.chkHideOldBookings)
		Me.pnlChangeRoomTimes.Controls.Add(Me.chkHideCanceledBookings)
		Me.pnlChangeRoomTimes.Controls.Add(Me.dgvChangeRoomTimes)
		Me.pnlChangeRoomTimes.Location = New System.Drawing.Point(0, 0)
		Me.pnlChangeRoomTimes.Name = "pnlChangeRoomTimes"
		Me.pnlChangeRoomTimes.Size = New System.Drawing.Size(907, 396)
		Me.pnlChangeRoomTimes.TabIndex = 72
		Me.pnlChangeRoomTimes.Visible = False
		'
		'chkHideOldBookings
		'
		Me.chkHideOldBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.chkHideOldBookings.AutoEllipsis = True
		Me.chkHideOldBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkHideOldBookings.Location = New System.Drawing.Point(184, 372)
		Me.chkHideOldBookings.Name = "chkHideOldBookings"
		Me.chkHideOldBookings.Size = New System.Drawing.Size(124, 24)
		Me.chkHideOldBookings.TabIndex = 2
		Me.chkHideOldBookings.Text = "Hide Old Bookings:"
		'
		'chkHideCanceledBookings
		'
		Me.chkHideCanceledBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.chkHideCanceledBookings.AutoEllipsis = True
		Me.chkHideCanceledBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkHideCanceledBookings.Location = New System.Drawing.Point(8, 372)
		Me.chkHideCanceledBookings.Name = "chkHideCanceledBookings"
		Me.chkHideCanceledBookings.Size = New System.Drawing.Size(156, 24)
		Me.chkHideCanceledBookings.TabIndex = 1
		Me.chkHideCanceledBookings.Text = "Hide Cancelled Bookings:"
		'
		'dgvChangeRoomTimes
		'
		Me.dgvChangeRoomTimes.AllowUserToAddRows = False
		Me.dgvChangeRoomTimes.AllowUserToDeleteRows = False
		Me.dgvChangeRoomTimes.AllowUserToOrderColumns = True
		Me.dgvChangeRoomTimes.AllowUserToResizeRows = False
		Me.dgvChangeRoomTimes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.dgvChangeRoomTimes.BackgroundColor = System.Drawing.SystemColors.Window
		Me.dgvChangeRoomTimes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.dgvChangeRoomTimes.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
		Me.dgvChangeRoomTimes.CheckBoxes = False
		Me.dgvChangeRoomTimes.ColorColumnWidth = 0!
		Me.dgvChangeRoomTimes.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvChangeRoomTimes.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.dgvChangeRoomTimes.ColumnsSaved = False
		Me.dgvChangeRoomTimes.ColumnsVisible = 5
		Me.dgvChangeRoomTimes.DateColumns = CType(resources.GetObject("dgvChangeRoomTimes.DateColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomTimes.DateFormat = Nothing
		Me.dgvChangeRoomTimes.DecimalColumns = CType(resources.GetObject("dgvChangeRoomTimes.DecimalColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomTimes.DecimalPlaces = 2
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvChangeRoomTimes.DefaultCellStyle = DataGridViewCellStyle2
		Me.dgvChangeRoomTimes.FrozenColumns = CType(resources.GetObject("dgvChangeRoomTimes.FrozenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomTimes.GroupBrowse = False
		Me.dgvChangeRoomTimes.HiddenColumns = CType(resources.GetObject("dgvChangeRoomTimes.HiddenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomTimes.IDColumn = 5
		Me.dgvChangeRoomTimes.IgnoreSpecialColumns = False
		Me.dgvChangeRoomTimes.Location = New System.Drawing.Point(8, 8)
		Me.dgvChangeRoomTimes.MoneyColumns = CType(resources.GetObject("dgvChangeRoomTimes.MoneyColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomTimes.MultiSelect = False
		Me.dgvChangeRoomTimes.Name = "dgvChangeRoomTimes"
		Me.dgvChangeRoomTimes.Navigator = False
		Me.dgvChangeRoomTimes.NavigatorNode = Nothing
		Me.dgvChangeRoomTimes.Notifications = False
		Me.dgvChangeRoomTimes.PercentColumns = CType(resources.GetObject("dgvChangeRoomTimes.PercentColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomTimes.PickerName = Nothing
		Me.dgvChangeRoomTimes.ReadOnly = True
		Me.dgvChangeRoomTimes.RowHeadersVisible = False
		Me.dgvChangeRoomTimes.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.dgvChangeRoomTimes.RowsDefaultCellStyle = DataGridViewCellStyle3
		Me.dgvChangeRoomTimes.RowTemplate.Height = 19
		Me.dgvChangeRoomTimes.SaveColumns = True
		Me.dgvChangeRoomTimes.SelectFirstRow = False
		Me.dgvChangeRoomTimes.SelectFirstRowValue = -9999
		Me.dgvChangeRoomTimes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvChangeRoomTimes.Size = New System.Drawing.Size(891, 364)
		Me.dgvChangeRoomTimes.StandardTab = True
		Me.dgvChangeRoomTimes.SubduedColumns = CType(resources.GetObject("dgvChangeRoomTimes.SubduedColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomTimes.TabIndex = 3
		Me.dgvChangeRoomTimes.TimeColumns = CType(resources.GetObject("dgvChangeRoomTimes.TimeColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomTimes.TimeFormat = Nothing
		Me.dgvChangeRoomTimes.WeekdayColumns = CType(resources.GetObject("dgvChangeRoomTimes.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
		'
		'pnlChangeRoomSearch
		'
		Me.pnlChangeRoomSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlChangeRoomSearch.Controls.Add(Me.tabChangeRoomSearch)
		Me.pnlChangeRoomSearch.Controls.Add(Me.btnChangeRoomUnselectAll)
		Me.pnlChangeRoomSearch.Controls.Add(Me.btnChangeRoomSelectAll)
		Me.pnlChangeRoomSearch.Controls.Add(Me.dgvChangeRoomBookings)
		Me.pnlChangeRoomSearch.Controls.Add(Me.lblRoomTime)
		Me.pnlChangeRoomSearch.Location = New System.Drawing.Point(0, 0)
		Me.pnlChangeRoomSearch.Name = "pnlChangeRoomSearch"
		Me.pnlChangeRoomSearch.Size = New System.Drawing.Size(907, 396)
		Me.pnlChangeRoomSearch.TabIndex = 73
		Me.pnlChangeRoomSearch.Visible = False
		'
		'tabChangeRoomSearch
		'
		Me.tabChangeRoomSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.tabChangeRoomSearch.Controls.Add(Me.tabLocationStatus)
		Me.tabChangeRoomSearch.Controls.Add(Me.tabFeatures)
		Me.tabChangeRoomSearch.Location = New System.Drawing.Point(555, 8)
		Me.tabChangeRoomSearch.Name = "tabChangeRoomSearch"
		Me.tabChangeRoomSearch.SelectedIndex = 0
		Me.tabChangeRoomSearch.Size = New System.Drawing.Size(348, 384)
		Me.tabChangeRoomSearch.TabIndex = 1
		'
		'tabLocationStatus
		'
		Me.tabLocationStatus.Controls.Add(Me.pnlStatus)
		Me.tabLocationStatus.Controls.Add(Me.pnlSetupType)
		Me.tabLocationStatus.Controls.Add(Me.lblRoomSpecifications)
		Me.tabLocationStatus.Controls.Add(Me.lblRoomSpecificationsLine)
		Me.tabLocationStatus.Controls.Add(Me.lblSearch)
		Me.tabLocationStatus.Controls.Add(Me.lblSearchLine)
		Me.tabLocationStatus.Controls.Add(Me.lblBuilding)
		Me.tabLocationStatus.Controls.Add(Me.cboBuilding)
		Me.tabLocationStatus.Controls.Add(Me.lblRoomType)
		Me.tabLocationStatus.Controls.Add(Me.lblFloor)
		Me.tabLocationStatus.Controls.Add(Me.cboRoomType)
		Me.tabLocationStatus.Controls.Add(Me.cboFloor)
		Me.tabLocationStatus.Location = New System.Drawing.Point(4, 22)
		Me.tabLocationStatus.Name = "tabLocationStatus"
		Me.tabLocationStatus.Size = New System.Drawing.Size(340, 358)
		Me.tabLocationStatus.TabIndex = 0
		Me.tabLocationStatus.Text = "Location/New Status"
		'
		'pnlStatus
		'
		Me.pnlStatus.Controls.Add(Me.cboStatus)
		Me.pnlStatus.Controls.Add(Me.Label69)
		Me.pnlStatus.Controls.Add(Me.chkUpdateReservationStatus)
		Me.pnlStatus.Controls.Add(Me.calReconfirmDate)
		Me.pnlStatus.Controls.Add(Me.lblReconfirmDate)
		Me.pnlStatus.Controls.Add(Me.lblStatus)
		Me.pnlStatus.Controls.Add(Me.lblStatusLine)
		Me.pnlStatus.Location = New System.Drawing.Point(1, 230)
		Me.pnlStatus.Name = "pnlStatus"
		Me.pnlStatus.Size = New System.Drawing.Size(336, 104)
		Me.pnlStatus.TabIndex = 5
		'
		'cboStatus
		'
		Me.cboStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cboStatus.DisplayMember = "Description"
		Me.cboStatus.InitialValueIsNothing = False
		Me.cboStatus.Location = New System.Drawing.Point(76, 24)
		Me.cboStatus.Name = "cboStatus"
		Me.cboStatus.PreventDropDown = False
		Me.cboStatus.SelectNothingFlag = False
		Me.cboStatus.Size = New System.Drawing.Size(256, 21)
		Me.cboStatus.TabIndex = 0
		Me.cboStatus.ValueMember = "ID"
		'
		'Label69
		'
		Me.Label69.AutoEllipsis = True
		Me.Label69.HighlightBorder = False
		Me.Label69.Location = New System.Drawing.Point(4, 24)
		Me.Label69.Name = "Label69"
		Me.Label69.Size = New System.Drawing.Size(72, 20)
		Me.Label69.TabIndex = 54
		Me.Label69.Text = "Status:"
		Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'chkUpdateReservationStatus
		'
		Me.chkUpdateReservationStatus.AutoEllipsis = True
		Me.chkUpdateReservationStatus.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkUpdateReservationStatus.Location = New System.Drawing.Point(4, 76)
		Me.chkUpdateReservationStatus.Name = "chkUpdateReservationStatus"
		Me.chkUpdateReservationStatus.Size = New System.Drawing.Size(328, 24)
		Me.chkUpdateReservationStatus.TabIndex = 2
		Me.chkUpdateReservationStatus.Text = "Update Reservation Status:"
		'
		'calReconfirmDate
		'
		Me.calReconfirmDate.BackColor = System.Drawing.SystemColors.Control
		Me.calReconfirmDate.BuildingID = 0
		Me.calReconfirmDate.DateFormat = Nothing
		Me.calReconfirmDate.DateSelected = New Date(CType(0, Long))
		Me.calReconfirmDate.Enabled = False
		Me.calReconfirmDate.Location = New System.Drawing.Point(76, 52)
		Me.calReconfirmDate.Name = "calReconfirmDate"
		Me.calReconfirmDate.Size = New System.Drawing.Size(92, 20)
		Me.calReconfirmDate.TabIndex = 1
		'
		'lblReconfirmDate
		'
		Me.lblReconfirmDate.AutoEllipsis = True
		Me.lblReconfirmDate.Enabled = False
		Me.lblReconfirmDate.HighlightBorder = False
		Me.lblReconfirmDate.Location = New System.Drawing.Point(4, 52)
		Me.lblReconfirmDate.Name = "lblReconfirmDate"
		Me.lblReconfirmDate.Size = New System.Drawing.Size(72, 20)
		Me.lblReconfirmDate.TabIndex = 55
		Me.lblReconfirmDate.Text = "Reconfirm:"
		Me.lblReconfirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblStatus
		'
		Me.lblStatus.AutoEllipsis = True
		Me.lblStatus.AutoSize = True
		Me.lblStatus.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.lblStatus.HighlightBorder = False
		Me.lblStatus.Location = New System.Drawing.Point(20, 4)
		Me.lblStatus.Name = "lblStatus"
		Me.lblStatus.Size = New System.Drawing.Size(37, 13)
		Me.lblStatus.TabIndex = 66
		Me.lblStatus.Text = "Status"
		Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblStatusLine
		'
		Me.lblStatusLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblStatusLine.AutoEllipsis = True
		Me.lblStatusLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblStatusLine.HighlightBorder = False
		Me.lblStatusLine.Location = New System.Drawing.Point(4, 12)
		Me.lblStatusLine.Name = "lblStatusLine"
		Me.lblStatusLine.Size = New System.Drawing.Size(332, 2)
		Me.lblStatusLine.TabIndex = 65
		Me.lblStatusLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'pnlSetupType
		'
		Me.pnlSetupType.Controls.Add(Me.chkUpdateBookingsSetupCount)
		Me.pnlSetupType.Controls.Add(Me.txtCapacity)
		Me.pnlSetupType.Controls.Add(Me.chkUpdateBookingsSetupType)
		Me.pnlSetupType.Controls.Add(Me.lblSetupType)
		Me.pnlSetupType.Controls.Add(Me.lblCapacity)
		Me.pnlSetupType.Controls.Add(Me.cboSetupType)
		Me.pnlSetupType.Location = New System.Drawing.Point(1, 126)
		Me.pnlSetupType.Name = "pnlSetupType"
		Me.pnlSetupType.Size = New System.Drawing.Size(336, 104)
		Me.pnlSetupType.TabIndex = 4
		'
		'chkUpdateBookingsSetupCount
		'
		Me.chkUpdateBookingsSetupCount.AutoEllipsis = True
		Me.chkUpdateBookingsSetupCount.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkUpdateBookingsSetupCount.Enabled = False
		Me.chkUpdateBookingsSetupCount.Location = New System.Drawing.Point(4, 80)
		Me.chkUpdateBookingsSetupCount.Name = "chkUpdateBookingsSetupCount"
		Me.chkUpdateBookingsSetupCount.Size = New System.Drawing.Size(328, 24)
		Me.chkUpdateBookingsSetupCount.TabIndex = 3
		Me.chkUpdateBookingsSetupCount.Text = "Update Setup Count On Selected Bookings:"
		'
		'txtCapacity
		'
		Me.txtCapacity.DecimalPlaces = 0
		Me.txtCapacity.DefaultValue = 0.0R
		Me.txtCapacity.Enabled = False
		Me.txtCapacity.Location = New System.Drawing.Point(76, 28)
		Me.txtCapacity.MaximumValue = 999999.0R
		Me.txtCapacity.MinimumValue = 0.0R
		Me.txtCapacity.Name = "txtCapacity"
		Me.txtCapacity.Nullable = False
		Me.txtCapacity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
		Me.txtCapacity.Size = New System.Drawing.Size(76, 20)
		Me.txtCapacity.TabIndex = 1
		Me.txtCapacity.Text = "0"
		Me.txtCapacity.Value = 0.0R
		'
		'chkUpdateBookingsSetupType
		'
		Me.chkUpdateBookingsSetupType.AutoEllipsis = True
		Me.chkUpdateBookingsSetupType.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkUpdateBookingsSetupType.Enabled = False
		Me.chkUpdateBookingsSetupType.Location = New System.Drawing.Point(4, 56)
		Me.chkUpdateBookingsSetupType.Name = "chkUpdateBookingsSetupType"
		Me.chkUpdateBookingsSetupType.Size = New System.Drawing.Size(328, 24)
		Me.chkUpdateBookingsSetupType.TabIndex = 2
		Me.chkUpdateBookingsSetupType.Text = "Update Setup Type On Selected Bookings:"
		'
		'lblSetupType
		'
		Me.lblSetupType.AutoEllipsis = True
		Me.lblSetupType.HighlightBorder = False
		Me.lblSetupType.Location = New System.Drawing.Point(4, 0)
		Me.lblSetupType.Name = "lblSetupType"
		Me.lblSetupType.Size = New System.Drawing.Size(72, 20)
		Me.lblSetupType.TabIndex = 61
		Me.lblSetupType.Text = "Setup Type:"
		Me.lblSetupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblCapacity
		'
		Me.lblCapacity.AutoEllipsis = True
		Me.lblCapacity.Enabled = False
		Me.lblCapacity.HighlightBorder = False
		Me.lblCapacity.Location = New System.Drawing.Point(4, 28)
		Me.lblCapacity.Name = "lblCapacity"
		Me.lblCapacity.Size = New System.Drawing.Size(72, 20)
		Me.lblCapacity.TabIndex = 62
		Me.lblCapacity.Text = "Setup Count:"
		Me.lblCapacity.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboSetupType
		'
		Me.cboSetupType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cboSetupType.DisplayMember = "Description"
		Me.cboSetupType.InitialValueIsNothing = False
		Me.cboSetupType.Location = New System.Drawing.Point(76, 0)
		Me.cboSetupType.Name = "cboSetupType"
		Me.cboSetupType.PreventDropDown = False
		Me.cboSetupType.SelectNothingFlag = False
		Me.cboSetupType.Size = New System.Drawing.Size(256, 21)
		Me.cboSetupType.TabIndex = 0
		Me.cboSetupType.ValueMember = "ID"
		'
		'lblRoomSpecifications
		'
		Me.lblRoomSpecifications.AutoEllipsis = True
		Me.lblRoomSpecifications.AutoSize = True
		Me.lblRoomSpecifications.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.lblRoomSpecifications.HighlightBorder = False
		Me.lblRoomSpecifications.Location = New System.Drawing.Point(17, 50)
		Me.lblRoomSpecifications.Name = "lblRoomSpecifications"
		Me.lblRoomSpecifications.Size = New System.Drawing.Size(104, 13)
		Me.lblRoomSpecifications.TabIndex = 70
		Me.lblRoomSpecifications.Text = "Room Specifications"
		Me.lblRoomSpecifications.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblRoomSpecificationsLine
		'
		Me.lblRoomSpecificationsLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblRoomSpecificationsLine.AutoEllipsis = True
		Me.lblRoomSpecificationsLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblRoomSpecificationsLine.HighlightBorder = False
		Me.lblRoomSpecificationsLine.Location = New System.Drawing.Point(1, 58)
		Me.lblRoomSpecificationsLine.Name = "lblRoomSpecificationsLine"
		Me.lblRoomSpecificationsLine.Size = New System.Drawing.Size(332, 2)
		Me.lblRoomSpecificationsLine.TabIndex = 69
		Me.lblRoomSpecificationsLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblSearch
		'
		Me.lblSearch.AutoEllipsis = True
		Me.lblSearch.AutoSize = True
		Me.lblSearch.ForeColor = System.Drawing.SystemColors.HotTrack
		Me.lblSearch.HighlightBorder = False
		Me.lblSearch.Location = New System.Drawing.Point(17, 4)
		Me.lblSearch.Name = "lblSearch"
		Me.lblSearch.Size = New System.Drawing.Size(41, 13)
		Me.lblSearch.TabIndex = 68
		Me.lblSearch.Text = "Search"
		Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		'
		'lblSearchLine
		'
		Me.lblSearchLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.lblSearchLine.AutoEllipsis = True
		Me.lblSearchLine.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblSearchLine.HighlightBorder = False
		Me.lblSearchLine.Location = New System.Drawing.Point(1, 12)
		Me.lblSearchLine.Name = "lblSearchLine"
		Me.lblSearchLine.Size = New System.Drawing.Size(332, 2)
		Me.lblSearchLine.TabIndex = 67
		Me.lblSearchLine.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblBuilding
		'
		Me.lblBuilding.AutoEllipsis = True
		Me.lblBuilding.HighlightBorder = False
		Me.lblBuilding.Location = New System.Drawing.Point(5, 22)
		Me.lblBuilding.Name = "lblBuilding"
		Me.lblBuilding.Size = New System.Drawing.Size(72, 20)
		Me.lblBuilding.TabIndex = 58
		Me.lblBuilding.Text = "Building:"
		Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboBuilding
		'
		Me.cboBuilding.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cboBuilding.Areas = Nothing
		Me.cboBuilding.Buildings = Nothing
		Me.cboBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.SystemView
		Me.cboBuilding.CheckBoxes = False
		Me.cboBuilding.DataSource = Nothing
		Me.cboBuilding.DisplayMember = "Description"
		Me.cboBuilding.DroppedDown = False
		Me.cboBuilding.HideLabels = True
		Me.cboBuilding.Location = New System.Drawing.Point(77, 22)
		Me.cboBuilding.Name = "cboBuilding"
		Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
		Me.cboBuilding.SelectedIndex = -1
		Me.cboBuilding.SelectedItem = Nothing
		Me.cboBuilding.SelectedValue = -9999
		Me.cboBuilding.Size = New System.Drawing.Size(256, 21)
		Me.cboBuilding.TabIndex = 1
		Me.cboBuilding.ValueMember = "ID"
		Me.cboBuilding.Views = Nothing
		'
		'lblRoomType
		'
		Me.lblRoomType.AutoEllipsis = True
		Me.lblRoomType.HighlightBorder = False
		Me.lblRoomType.Location = New System.Drawing.Point(5, 70)
		Me.lblRoomType.Name = "lblRoomType"
		Me.lblRoomType.Size = New System.Drawing.Size(72, 20)
		Me.lblRoomType.TabIndex = 59
		Me.lblRoomType.Text = "Type:"
		Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'lblFloor
		'
		Me.lblFloor.AutoEllipsis = True
		Me.lblFloor.HighlightBorder = False
		Me.lblFloor.Location = New System.Drawing.Point(5, 98)
		Me.lblFloor.Name = "lblFloor"
		Me.lblFloor.Size = New System.Drawing.Size(72, 20)
		Me.lblFloor.TabIndex = 60
		Me.lblFloor.Text = "Floor:"
		Me.lblFloor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboRoomType
		'
		Me.cboRoomType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cboRoomType.DisplayMember = "Description"
		Me.cboRoomType.InitialValueIsNothing = False
		Me.cboRoomType.Location = New System.Drawing.Point(77, 70)
		Me.cboRoomType.Name = "cboRoomType"
		Me.cboRoomType.PreventDropDown = False
		Me.cboRoomType.SelectNothingFlag = False
		Me.cboRoomType.Size = New System.Drawing.Size(256, 21)
		Me.cboRoomType.TabIndex = 2
		Me.cboRoomType.ValueMember = "ID"
		'
		'cboFloor
		'
		Me.cboFloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.cboFloor.DisplayMember = "Description"
		Me.cboFloor.InitialValueIsNothing = False
		Me.cboFloor.Location = New System.Drawing.Point(77, 98)
		Me.cboFloor.Name = "cboFloor"
		Me.cboFloor.PreventDropDown = False
		Me.cboFloor.SelectNothingFlag = False
		Me.cboFloor.Size = New System.Drawing.Size(256, 21)
		Me.cboFloor.TabIndex = 3
		Me.cboFloor.ValueMember = "ID"
		'
		'tabFeatures
		'
		Me.tabFeatures.Controls.Add(Me.dgvChangeRoomFeatures)
		Me.tabFeatures.Location = New System.Drawing.Point(4, 22)
		Me.tabFeatures.Name = "tabFeatures"
		Me.tabFeatures.Size = New System.Drawing.Size(340, 358)
		Me.tabFeatures.TabIndex = 1
		Me.tabFeatures.Text = "Features"
		'
		'dgvChangeRoomFeatures
		'
		Me.dgvChangeRoomFeatures.AllowUserToAddRows = False
		Me.dgvChangeRoomFeatures.AllowUserToDeleteRows = False
		Me.dgvChangeRoomFeatures.AllowUserToOrderColumns = True
		Me.dgvChangeRoomFeatures.AllowUserToResizeRows = False
		Me.dgvChangeRoomFeatures.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.dgvChangeRoomFeatures.BackgroundColor = System.Drawing.SystemColors.Window
		Me.dgvChangeRoomFeatures.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.dgvChangeRoomFeatures.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
		Me.dgvChangeRoomFeatures.CheckBoxes = False
		Me.dgvChangeRoomFeatures.ColorColumnWidth = 0!
		Me.dgvChangeRoomFeatures.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
		DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvChangeRoomFeatures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
		Me.dgvChangeRoomFeatures.ColumnsSaved = False
		Me.dgvChangeRoomFeatures.ColumnsVisible = 1
		Me.dgvChangeRoomFeatures.DateColumns = CType(resources.GetObject("dgvChangeRoomFeatures.DateColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomFeatures.DateFormat = Nothing
		Me.dgvChangeRoomFeatures.DecimalColumns = CType(resources.GetObject("dgvChangeRoomFeatures.DecimalColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomFeatures.DecimalPlaces = 2
		DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvChangeRoomFeatures.DefaultCellStyle = DataGridViewCellStyle5
		Me.dgvChangeRoomFeatures.FrozenColumns = CType(resources.GetObject("dgvChangeRoomFeatures.FrozenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomFeatures.GroupBrowse = False
		Me.dgvChangeRoomFeatures.HiddenColumns = CType(resources.GetObject("dgvChangeRoomFeatures.HiddenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomFeatures.IDColumn = 1
		Me.dgvChangeRoomFeatures.IgnoreSpecialColumns = False
		Me.dgvChangeRoomFeatures.Location = New System.Drawing.Point(4, 4)
		Me.dgvChangeRoomFeatures.MoneyColumns = CType(resources.GetObject("dgvChangeRoomFeatures.MoneyColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomFeatures.Name = "dgvChangeRoomFeatures"
		Me.dgvChangeRoomFeatures.Navigator = False
		Me.dgvChangeRoomFeatures.NavigatorNode = Nothing
		Me.dgvChangeRoomFeatures.Notifications = False
		Me.dgvChangeRoomFeatures.PercentColumns = CType(resources.GetObject("dgvChangeRoomFeatures.PercentColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomFeatures.PickerName = Nothing
		Me.dgvChangeRoomFeatures.ReadOnly = True
		Me.dgvChangeRoomFeatures.RowHeadersVisible = False
		Me.dgvChangeRoomFeatures.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.dgvChangeRoomFeatures.RowsDefaultCellStyle = DataGridViewCellStyle6
		Me.dgvChangeRoomFeatures.RowTemplate.Height = 19
		Me.dgvChangeRoomFeatures.SaveColumns = True
		Me.dgvChangeRoomFeatures.SelectFirstRow = False
		Me.dgvChangeRoomFeatures.SelectFirstRowValue = -9999
		Me.dgvChangeRoomFeatures.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvChangeRoomFeatures.Size = New System.Drawing.Size(332, 356)
		Me.dgvChangeRoomFeatures.StandardTab = True
		Me.dgvChangeRoomFeatures.SubduedColumns = CType(resources.GetObject("dgvChangeRoomFeatures.SubduedColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomFeatures.TabIndex = 0
		Me.dgvChangeRoomFeatures.TimeColumns = CType(resources.GetObject("dgvChangeRoomFeatures.TimeColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomFeatures.TimeFormat = Nothing
		Me.dgvChangeRoomFeatures.WeekdayColumns = CType(resources.GetObject("dgvChangeRoomFeatures.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
		'
		'btnChangeRoomUnselectAll
		'
		Me.btnChangeRoomUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.btnChangeRoomUnselectAll.AutoEllipsis = True
		Me.btnChangeRoomUnselectAll.Location = New System.Drawing.Point(88, 368)
		Me.btnChangeRoomUnselectAll.Name = "btnChangeRoomUnselectAll"
		Me.btnChangeRoomUnselectAll.Size = New System.Drawing.Size(75, 23)
		Me.btnChangeRoomUnselectAll.TabIndex = 3
		Me.btnChangeRoomUnselectAll.Text = "&Unselect All"
		'
		'btnChangeRoomSelectAll
		'
		Me.btnChangeRoomSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.btnChangeRoomSelectAll.AutoEllipsis = True
		Me.btnChangeRoomSelectAll.Location = New System.Drawing.Point(8, 368)
		Me.btnChangeRoomSelectAll.Name = "btnChangeRoomSelectAll"
		Me.btnChangeRoomSelectAll.Size = New System.Drawing.Size(75, 23)
		Me.btnChangeRoomSelectAll.TabIndex = 2
		Me.btnChangeRoomSelectAll.Text = "&Select All"
		'
		'dgvChangeRoomBookings
		'
		Me.dgvChangeRoomBookings.AllowUserToAddRows = False
		Me.dgvChangeRoomBookings.AllowUserToDeleteRows = False
		Me.dgvChangeRoomBookings.AllowUserToOrderColumns = True
		Me.dgvChangeRoomBookings.AllowUserToResizeRows = False
		Me.dgvChangeRoomBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.dgvChangeRoomBookings.BackgroundColor = System.Drawing.SystemColors.Window
		Me.dgvChangeRoomBookings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.dgvChangeRoomBookings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
		Me.dgvChangeRoomBookings.CheckBoxes = False
		Me.dgvChangeRoomBookings.ColorColumnWidth = 0!
		Me.dgvChangeRoomBookings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
		DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvChangeRoomBookings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
		Me.dgvChangeRoomBookings.ColumnsSaved = False
		Me.dgvChangeRoomBookings.ColumnsVisible = 3
		Me.dgvChangeRoomBookings.DateColumns = CType(resources.GetObject("dgvChangeRoomBookings.DateColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomBookings.DateFormat = Nothing
		Me.dgvChangeRoomBookings.DecimalColumns = CType(resources.GetObject("dgvChangeRoomBookings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomBookings.DecimalPlaces = 2
		DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
		DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvChangeRoomBookings.DefaultCellStyle = DataGridViewCellStyle8
		Me.dgvChangeRoomBookings.FrozenColumns = CType(resources.GetObject("dgvChangeRoomBookings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomBookings.GroupBrowse = False
		Me.dgvChangeRoomBookings.HiddenColumns = CType(resources.GetObject("dgvChangeRoomBookings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomBookings.IDColumn = 3
		Me.dgvChangeRoomBookings.IgnoreSpecialColumns = False
		Me.dgvChangeRoomBookings.Location = New System.Drawing.Point(8, 24)
		Me.dgvChangeRoomBookings.MoneyColumns = CType(resources.GetObject("dgvChangeRoomBookings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomBookings.Name = "dgvChangeRoomBookings"
		Me.dgvChangeRoomBookings.Navigator = False
		Me.dgvChangeRoomBookings.NavigatorNode = Nothing
		Me.dgvChangeRoomBookings.Notifications = False
		Me.dgvChangeRoomBookings.PercentColumns = CType(resources.GetObject("dgvChangeRoomBookings.PercentColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomBookings.PickerName = Nothing
		Me.dgvChangeRoomBookings.ReadOnly = True
		Me.dgvChangeRoomBookings.RowHeadersVisible = False
		Me.dgvChangeRoomBookings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
		DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.dgvChangeRoomBookings.RowsDefaultCellStyle = DataGridViewCellStyle9
		Me.dgvChangeRoomBookings.RowTemplate.Height = 19
		Me.dgvChangeRoomBookings.SaveColumns = True
		Me.dgvChangeRoomBookings.SelectFirstRow = False
		Me.dgvChangeRoomBookings.SelectFirstRowValue = -9999
		Me.dgvChangeRoomBookings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
		Me.dgvChangeRoomBookings.Size = New System.Drawing.Size(539, 340)
		Me.dgvChangeRoomBookings.StandardTab = True
		Me.dgvChangeRoomBookings.SubduedColumns = CType(resources.GetObject("dgvChangeRoomBookings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomBookings.TabIndex = 0
		Me.dgvChangeRoomBookings.TimeColumns = CType(resources.GetObject("dgvChangeRoomBookings.TimeColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvChangeRoomBookings.TimeFormat = Nothing
		Me.dgvChangeRoomBookings.WeekdayColumns = CType(resources.GetObject("dgvChangeRoomBookings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
		'
		'lblRoomTime
		'
		Me.lblRoomTime.AutoEllipsis = True
		Me.lblRoomTime.ForeColor = System.Drawing.SystemColors.Highlight
		Me.lblRoomTime.HighlightBorder = False
		Me.lblRoomTime.Location = New System.Drawing.Point(8, 8)
		Me.lblRoomTime.Name = "lblRoomTime"
		Me.lblRoomTime.Size = New System.Drawing.Size(324, 12)
		Me.lblRoomTime.TabIndex = 0
		Me.lblRoomTime.Text = "Room Time"
		Me.lblRoomTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'pnlChangeRoomAssignRooms
		'
		Me.pnlChangeRoomAssignRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.pnlChangeRoomAssignRooms.Controls.Add(Me.tabChangeRoomAssignRooms)
		Me.pnlChangeRoomAssignRooms.Location = New System.Drawing.Point(0, 0)
		Me.pnlChangeRoomAssignRooms.Name = "pnlChangeRoomAssignRooms"
		Me.pnlChangeRoomAssignRooms.Size = New System.Drawing.Size(907, 396)
		Me.pnlChangeRoomAssignRooms.TabIndex = 74
		Me.pnlChangeRoomAssignRooms.Visible = False
		'
		'tabChangeRoomAssignRooms
		'
		Me.tabChangeRoomAssignRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.tabChangeRoomAssignRooms.Controls.Add(Me.tabAvailable)
		Me.tabChangeRoomAssignRooms.Controls.Add(Me.tabConflict)
		Me.tabChangeRoomAssignRooms.Location = New System.Drawing.Point(8, 8)
		Me.tabChangeRoomAssignRooms.Name = "tabChangeRoomAssignRooms"
		Me.tabChangeRoomAssignRooms.SelectedIndex = 0
		Me.tabChangeRoomAssignRooms.Size = New System.Drawing.Size(895, 384)
		Me.tabChangeRoomAssignRooms.TabIndex = 0
		'
		'tabAvailable
		'
		Me.tabAvailable.Controls.Add(Me.btnRoomInfo)
		Me.tabAvailable.Controls.Add(Me.lblLegend)
		Me.tabAvailable.Controls.Add(Me.btnBuildingHours)
		Me.tabAvailable.Controls.Add(Me.btnRemoveAll)
		Me.tabAvailable.Controls.Add(Me.btnRemoveSelected)
		Me.tabAvailable.Controls.Add(Me.btnAddSelected)
		Me.tabAvailable.Controls.Add(Me.dgvSelected)
		Me.tabAvailable.Controls.Add(Me.dgvAvailable)
		Me.tabAvailable.Location = New System.Drawing.Point(4, 22)
		Me.tabAvailable.Name = "tabAvailable"
		Me.tabAvailable.Size = New System.Drawing.Size(887, 358)
		Me.tabAvailable.TabIndex = 0
		Me.tabAvailable.Text = "Available"
		'
		'btnRoomInfo
		'
		Me.btnRoomInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnRoomInfo.AutoEllipsis = True
		Me.btnRoomInfo.Location = New System.Drawing.Point(370, 332)
		Me.btnRoomInfo.Name = "btnRoomInfo"
		Me.btnRoomInfo.Size = New System.Drawing.Size(104, 23)
		Me.btnRoomInfo.TabIndex = 18
		Me.btnRoomInfo.Text = "&Room Info"
		'
		'lblLegend
		'
		Me.lblLegend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
		Me.lblLegend.AutoEllipsis = True
		Me.lblLegend.AutoSize = True
		Me.lblLegend.HighlightBorder = False
		Me.lblLegend.Location = New System.Drawing.Point(8, 332)
		Me.lblLegend.Name = "lblLegend"
		Me.lblLegend.Size = New System.Drawing.Size(119, 13)
		Me.lblLegend.TabIndex = 20
		Me.lblLegend.Text = "Exceeds Building Hours"
		Me.lblLegend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'btnBuildingHours
		'
		Me.btnBuildingHours.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnBuildingHours.AutoEllipsis = True
		Me.btnBuildingHours.Location = New System.Drawing.Point(478, 332)
		Me.btnBuildingHours.Name = "btnBuildingHours"
		Me.btnBuildingHours.Size = New System.Drawing.Size(104, 23)
		Me.btnBuildingHours.TabIndex = 19
		Me.btnBuildingHours.Text = "&Building Hours"
		'
		'btnRemoveAll
		'
		Me.btnRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnRemoveAll.AutoEllipsis = True
		Me.btnRemoveAll.Location = New System.Drawing.Point(598, 103)
		Me.btnRemoveAll.Name = "btnRemoveAll"
		Me.btnRemoveAll.Size = New System.Drawing.Size(40, 23)
		Me.btnRemoveAll.TabIndex = 16
		Me.btnRemoveAll.Text = "<<"
		'
		'btnRemoveSelected
		'
		Me.btnRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnRemoveSelected.AutoEllipsis = True
		Me.btnRemoveSelected.Location = New System.Drawing.Point(598, 71)
		Me.btnRemoveSelected.Name = "btnRemoveSelected"
		Me.btnRemoveSelected.Size = New System.Drawing.Size(40, 23)
		Me.btnRemoveSelected.TabIndex = 15
		Me.btnRemoveSelected.Text = "<"
		'
		'btnAddSelected
		'
		Me.btnAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnAddSelected.AutoEllipsis = True
		Me.btnAddSelected.Location = New System.Drawing.Point(598, 39)
		Me.btnAddSelected.Name = "btnAddSelected"
		Me.btnAddSelected.Size = New System.Drawing.Size(40, 23)
		Me.btnAddSelected.TabIndex = 14
		Me.btnAddSelected.Text = ">"
		'
		'dgvSelected
		'
		Me.dgvSelected.AllowUserToAddRows = False
		Me.dgvSelected.AllowUserToDeleteRows = False
		Me.dgvSelected.AllowUserToOrderColumns = True
		Me.dgvSelected.AllowUserToResizeRows = False
		Me.dgvSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.dgvSelected.BackgroundColor = System.Drawing.SystemColors.Window
		Me.dgvSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.dgvSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
		Me.dgvSelected.CheckBoxes = False
		Me.dgvSelected.ColorColumnWidth = 0!
		Me.dgvSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
		DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.dgvSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
		Me.dgvSelected.ColumnsSaved = False
		Me.dgvSelected.ColumnsVisible = 2
		Me.dgvSelected.DateColumns = CType(resources.GetObject("dgvSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvSelected.DateFormat = Nothing
		Me.dgvSelected.DecimalColumns = CType(resources.GetObject("dgvSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
		Me.dgvSelected.DecimalPlaces = 2
	End Sub

End Class
