Partial Class frmNavigatorTools
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigatorTools))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblTempResourceDescription.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTempResourceDescription.HighlightBorder = False
        Me.lblTempResourceDescription.Location = New System.Drawing.Point(4, 347)
        Me.lblTempResourceDescription.Name = "lblTempResourceDescription"
        Me.lblTempResourceDescription.Size = New System.Drawing.Size(68, 20)
        Me.lblTempResourceDescription.TabIndex = 9
        Me.lblTempResourceDescription.Text = "Description:"
        Me.lblTempResourceDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTempResourceDescription.Visible = False
        Me.tabPackages.Controls.Add(Me.Label25)
        Me.tabPackages.Controls.Add(Me.numPackageQuantity)
        Me.tabPackages.Controls.Add(Me.dgvPackagesSelected)
        Me.tabPackages.Controls.Add(Me.dgvPackagesAvailable)
        Me.tabPackages.Controls.Add(Me.btnPackagesAddSelected)
        Me.tabPackages.Controls.Add(Me.btnPackagesRemoveSelected)
        Me.tabPackages.Controls.Add(Me.btnPackagesRemoveAll)
        Me.tabPackages.Location = New System.Drawing.Point(4, 22)
        Me.tabPackages.Name = "tabPackages"
        Me.tabPackages.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPackages.Size = New System.Drawing.Size(684, 370)
        Me.tabPackages.TabIndex = 1
        Me.tabPackages.Text = "Packages"
        Me.tabPackages.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoEllipsis = True
        Me.Label25.HighlightBorder = False
        Me.Label25.Location = New System.Drawing.Point(8, 11)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(100, 20)
        Me.Label25.TabIndex = 14
        Me.Label25.Text = "Quantity:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPackageQuantity
        '
        Me.numPackageQuantity.DecimalPlaces = 0
        Me.numPackageQuantity.DefaultValue = 1.0R
        Me.numPackageQuantity.Location = New System.Drawing.Point(108, 11)
        Me.numPackageQuantity.MaximumValue = 999999.0R
        Me.numPackageQuantity.MinimumValue = -999999.0R
        Me.numPackageQuantity.Name = "numPackageQuantity"
        Me.numPackageQuantity.Nullable = False
        Me.numPackageQuantity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.IntegerType
        Me.numPackageQuantity.Size = New System.Drawing.Size(80, 20)
        Me.numPackageQuantity.TabIndex = 15
        Me.numPackageQuantity.Text = "1"
        Me.numPackageQuantity.Value = 1.0R
        '
        'dgvPackagesSelected
        '
        Me.dgvPackagesSelected.AllowUserToAddRows = False
        Me.dgvPackagesSelected.AllowUserToDeleteRows = False
        Me.dgvPackagesSelected.AllowUserToOrderColumns = True
        Me.dgvPackagesSelected.AllowUserToResizeRows = False
        Me.dgvPackagesSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPackagesSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPackagesSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPackagesSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPackagesSelected.CheckBoxes = False
        Me.dgvPackagesSelected.ColorColumnWidth = 0.0!
        Me.dgvPackagesSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPackagesSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvPackagesSelected.ColumnsSaved = False
        Me.dgvPackagesSelected.ColumnsVisible = 2
        Me.dgvPackagesSelected.DateColumns = CType(resources.GetObject("dgvPackagesSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesSelected.DateFormat = Nothing
        Me.dgvPackagesSelected.DecimalColumns = CType(resources.GetObject("dgvPackagesSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesSelected.DecimalPlaces = 2
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPackagesSelected.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvPackagesSelected.FrozenColumns = CType(resources.GetObject("dgvPackagesSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesSelected.GroupBrowse = False
        Me.dgvPackagesSelected.HiddenColumns = CType(resources.GetObject("dgvPackagesSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesSelected.IDColumn = 2
        Me.dgvPackagesSelected.IgnoreSpecialColumns = False
        Me.dgvPackagesSelected.Location = New System.Drawing.Point(368, 41)
        Me.dgvPackagesSelected.MoneyColumns = CType(resources.GetObject("dgvPackagesSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesSelected.Name = "dgvPackagesSelected"
        Me.dgvPackagesSelected.Navigator = False
        Me.dgvPackagesSelected.NavigatorNode = Nothing
        Me.dgvPackagesSelected.Notifications = False
        Me.dgvPackagesSelected.PercentColumns = CType(resources.GetObject("dgvPackagesSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesSelected.PickerName = Nothing
        Me.dgvPackagesSelected.ReadOnly = True
        Me.dgvPackagesSelected.RowHeadersVisible = False
        Me.dgvPackagesSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPackagesSelected.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvPackagesSelected.RowTemplate.Height = 19
        Me.dgvPackagesSelected.SaveColumns = True
        Me.dgvPackagesSelected.SelectFirstRow = False
        Me.dgvPackagesSelected.SelectFirstRowValue = -9999
        Me.dgvPackagesSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPackagesSelected.Size = New System.Drawing.Size(310, 323)
        Me.dgvPackagesSelected.StandardTab = True
        Me.dgvPackagesSelected.SubduedColumns = CType(resources.GetObject("dgvPackagesSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesSelected.TabIndex = 10
        Me.dgvPackagesSelected.TimeColumns = CType(resources.GetObject("dgvPackagesSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesSelected.TimeFormat = Nothing
        Me.dgvPackagesSelected.WeekdayColumns = CType(resources.GetObject("dgvPackagesSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvPackagesAvailable
        '
        Me.dgvPackagesAvailable.AllowUserToAddRows = False
        Me.dgvPackagesAvailable.AllowUserToDeleteRows = False
        Me.dgvPackagesAvailable.AllowUserToOrderColumns = True
        Me.dgvPackagesAvailable.AllowUserToResizeRows = False
        Me.dgvPackagesAvailable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvPackagesAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPackagesAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPackagesAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPackagesAvailable.CheckBoxes = False
        Me.dgvPackagesAvailable.ColorColumnWidth = 0.0!
        Me.dgvPackagesAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPackagesAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPackagesAvailable.ColumnsSaved = False
        Me.dgvPackagesAvailable.ColumnsVisible = 1
        Me.dgvPackagesAvailable.DateColumns = CType(resources.GetObject("dgvPackagesAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesAvailable.DateFormat = Nothing
        Me.dgvPackagesAvailable.DecimalColumns = CType(resources.GetObject("dgvPackagesAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesAvailable.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPackagesAvailable.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPackagesAvailable.FrozenColumns = CType(resources.GetObject("dgvPackagesAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesAvailable.GroupBrowse = False
        Me.dgvPackagesAvailable.HiddenColumns = CType(resources.GetObject("dgvPackagesAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesAvailable.IDColumn = 1
        Me.dgvPackagesAvailable.IgnoreSpecialColumns = False
        Me.dgvPackagesAvailable.Location = New System.Drawing.Point(8, 41)
        Me.dgvPackagesAvailable.MoneyColumns = CType(resources.GetObject("dgvPackagesAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesAvailable.Name = "dgvPackagesAvailable"
        Me.dgvPackagesAvailable.Navigator = False
        Me.dgvPackagesAvailable.NavigatorNode = Nothing
        Me.dgvPackagesAvailable.Notifications = False
        Me.dgvPackagesAvailable.PercentColumns = CType(resources.GetObject("dgvPackagesAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesAvailable.PickerName = Nothing
        Me.dgvPackagesAvailable.ReadOnly = True
        Me.dgvPackagesAvailable.RowHeadersVisible = False
        Me.dgvPackagesAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPackagesAvailable.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPackagesAvailable.RowTemplate.Height = 19
        Me.dgvPackagesAvailable.SaveColumns = True
        Me.dgvPackagesAvailable.SelectFirstRow = False
        Me.dgvPackagesAvailable.SelectFirstRowValue = -9999
        Me.dgvPackagesAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPackagesAvailable.Size = New System.Drawing.Size(304, 323)
        Me.dgvPackagesAvailable.StandardTab = True
        Me.dgvPackagesAvailable.SubduedColumns = CType(resources.GetObject("dgvPackagesAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesAvailable.TabIndex = 9
        Me.dgvPackagesAvailable.TimeColumns = CType(resources.GetObject("dgvPackagesAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackagesAvailable.TimeFormat = Nothing
        Me.dgvPackagesAvailable.WeekdayColumns = CType(resources.GetObject("dgvPackagesAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnPackagesAddSelected
        '
        Me.btnPackagesAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPackagesAddSelected.AutoEllipsis = True
        Me.btnPackagesAddSelected.Location = New System.Drawing.Point(318, 40)
        Me.btnPackagesAddSelected.Name = "btnPackagesAddSelected"
        Me.btnPackagesAddSelected.Size = New System.Drawing.Size(44, 23)
        Me.btnPackagesAddSelected.TabIndex = 11
        Me.btnPackagesAddSelected.Text = ">"
        '
        'btnPackagesRemoveSelected
        '
        Me.btnPackagesRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPackagesRemoveSelected.AutoEllipsis = True
        Me.btnPackagesRemoveSelected.Location = New System.Drawing.Point(318, 68)
        Me.btnPackagesRemoveSelected.Name = "btnPackagesRemoveSelected"
        Me.btnPackagesRemoveSelected.Size = New System.Drawing.Size(44, 23)
        Me.btnPackagesRemoveSelected.TabIndex = 12
        Me.btnPackagesRemoveSelected.Text = "<"
        '
        'btnPackagesRemoveAll
        '
        Me.btnPackagesRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPackagesRemoveAll.AutoEllipsis = True
        Me.btnPackagesRemoveAll.Location = New System.Drawing.Point(318, 96)
        Me.btnPackagesRemoveAll.Name = "btnPackagesRemoveAll"
        Me.btnPackagesRemoveAll.Size = New System.Drawing.Size(44, 23)
        Me.btnPackagesRemoveAll.TabIndex = 13
        Me.btnPackagesRemoveAll.Text = "<<"
        '
        'pnlActivities
        '
        Me.pnlActivities.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlActivities.Controls.Add(Me.chkInternalActivity)
        Me.pnlActivities.Controls.Add(Me.Label24)
        Me.pnlActivities.Controls.Add(Me.txtNotesActivity)
        Me.pnlActivities.Controls.Add(Me.Label26)
        Me.pnlActivities.Controls.Add(Me.txtActivity)
        Me.pnlActivities.Controls.Add(Me.Label27)
        Me.pnlActivities.Controls.Add(Me.Label28)
        Me.pnlActivities.Controls.Add(Me.timActivitiesEndTime)
        Me.pnlActivities.Controls.Add(Me.timActivitiesStartTime)
        Me.pnlActivities.Location = New System.Drawing.Point(0, 0)
        Me.pnlActivities.Name = "pnlActivities"
        Me.pnlActivities.Size = New System.Drawing.Size(907, 396)
        Me.pnlActivities.TabIndex = 62
        Me.pnlActivities.Visible = False
        '
        'chkInternalActivity
        '
        Me.chkInternalActivity.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInternalActivity.AutoEllipsis = True
        Me.chkInternalActivity.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternalActivity.Location = New System.Drawing.Point(8, 368)
        Me.chkInternalActivity.Name = "chkInternalActivity"
        Me.chkInternalActivity.Size = New System.Drawing.Size(116, 24)
        Me.chkInternalActivity.TabIndex = 4
        Me.chkInternalActivity.Text = "Internal:"
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.HighlightBorder = False
        Me.Label24.Location = New System.Drawing.Point(8, 84)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(100, 20)
        Me.Label24.TabIndex = 62
        Me.Label24.Text = "Notes:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotesActivity
        '
        Me.txtNotesActivity.AcceptsReturn = True
        Me.txtNotesActivity.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotesActivity.Location = New System.Drawing.Point(108, 84)
        Me.txtNotesActivity.Multiline = True
        Me.txtNotesActivity.Name = "txtNotesActivity"
        Me.txtNotesActivity.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotesActivity.Size = New System.Drawing.Size(791, 280)
        Me.txtNotesActivity.TabIndex = 3
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.HighlightBorder = False
        Me.Label26.Location = New System.Drawing.Point(8, 56)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(100, 20)
        Me.Label26.TabIndex = 60
        Me.Label26.Text = "Description:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtActivity
        '
        Me.txtActivity.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtActivity.Location = New System.Drawing.Point(108, 56)
        Me.txtActivity.Name = "txtActivity"
        Me.txtActivity.Size = New System.Drawing.Size(791, 20)
        Me.txtActivity.TabIndex = 2
        '
        'Label27
        '
        Me.Label27.AutoEllipsis = True
        Me.Label27.HighlightBorder = False
        Me.Label27.Location = New System.Drawing.Point(8, 32)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(100, 20)
        Me.Label27.TabIndex = 59
        Me.Label27.Text = "End Time:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.AutoEllipsis = True
        Me.Label28.HighlightBorder = False
        Me.Label28.Location = New System.Drawing.Point(8, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(100, 20)
        Me.Label28.TabIndex = 58
        Me.Label28.Text = "Start Time:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timActivitiesEndTime
        '
        Me.timActivitiesEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timActivitiesEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timActivitiesEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.CurrentTime
        Me.timActivitiesEndTime.Location = New System.Drawing.Point(108, 32)
        Me.timActivitiesEndTime.LockTimeSelection = False
        Me.timActivitiesEndTime.Name = "timActivitiesEndTime"
        Me.timActivitiesEndTime.Size = New System.Drawing.Size(88, 20)
        Me.timActivitiesEndTime.TabIndex = 1
        Me.timActivitiesEndTime.TimeFormat = Nothing
        Me.timActivitiesEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.HalfHour
        Me.timActivitiesEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'timActivitiesStartTime
        '
        Me.timActivitiesStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timActivitiesStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timActivitiesStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.CurrentTime
        Me.timActivitiesStartTime.Location = New System.Drawing.Point(108, 8)
        Me.timActivitiesStartTime.LockTimeSelection = False
        Me.timActivitiesStartTime.Name = "timActivitiesStartTime"
        Me.timActivitiesStartTime.Size = New System.Drawing.Size(88, 20)
        Me.timActivitiesStartTime.TabIndex = 0
        Me.timActivitiesStartTime.TimeFormat = Nothing
        Me.timActivitiesStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.HalfHour
        Me.timActivitiesStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'pnlAttendees
        '
        Me.pnlAttendees.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlAttendees.Controls.Add(Me.btnPrintImportFormat)
        Me.pnlAttendees.Controls.Add(Me.btnImportAttendees)
        Me.pnlAttendees.Controls.Add(Me.dgvAttendees)
        Me.pnlAttendees.Controls.Add(Me.btnDeleteAttendee)
        Me.pnlAttendees.Location = New System.Drawing.Point(0, 0)
        Me.pnlAttendees.Name = "pnlAttendees"
        Me.pnlAttendees.Size = New System.Drawing.Size(907, 396)
        Me.pnlAttendees.TabIndex = 63
        Me.pnlAttendees.Visible = False
        '
        'btnPrintImportFormat
        '
        Me.btnPrintImportFormat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrintImportFormat.AutoEllipsis = True
        Me.btnPrintImportFormat.Location = New System.Drawing.Point(821, 60)
        Me.btnPrintImportFormat.Name = "btnPrintImportFormat"
        Me.btnPrintImportFormat.Size = New System.Drawing.Size(75, 23)
        Me.btnPrintImportFormat.TabIndex = 4
        Me.btnPrintImportFormat.Text = "&Print Format"
        '
        'btnImportAttendees
        '
        Me.btnImportAttendees.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImportAttendees.AutoEllipsis = True
        Me.btnImportAttendees.Location = New System.Drawing.Point(820, 35)
        Me.btnImportAttendees.Name = "btnImportAttendees"
        Me.btnImportAttendees.Size = New System.Drawing.Size(75, 23)
        Me.btnImportAttendees.TabIndex = 3
        Me.btnImportAttendees.Text = "&Import"
        '
        'dgvAttendees
        '
        Me.dgvAttendees.AllowUserToAddRows = False
        Me.dgvAttendees.AllowUserToDeleteRows = False
        Me.dgvAttendees.AllowUserToOrderColumns = True
        Me.dgvAttendees.AllowUserToResizeRows = False
        Me.dgvAttendees.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAttendees.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAttendees.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAttendees.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAttendees.CheckBoxes = False
        Me.dgvAttendees.ColorColumnWidth = 0.0!
        Me.dgvAttendees.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttendees.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvAttendees.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAttendees.ColumnsSaved = False
        Me.dgvAttendees.ColumnsVisible = 7
        Me.dgvAttendees.DateColumns = CType(resources.GetObject("dgvAttendees.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttendees.DateFormat = Nothing
        Me.dgvAttendees.DecimalColumns = CType(resources.GetObject("dgvAttendees.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttendees.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAttendees.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvAttendees.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvAttendees.FrozenColumns = CType(resources.GetObject("dgvAttendees.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttendees.GroupBrowse = False
        Me.dgvAttendees.HiddenColumns = CType(resources.GetObject("dgvAttendees.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttendees.IDColumn = 6
        Me.dgvAttendees.IgnoreSpecialColumns = False
        Me.dgvAttendees.Location = New System.Drawing.Point(8, 8)
        Me.dgvAttendees.MoneyColumns = CType(resources.GetObject("dgvAttendees.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttendees.Name = "dgvAttendees"
        Me.dgvAttendees.Navigator = False
        Me.dgvAttendees.NavigatorNode = Nothing
        Me.dgvAttendees.Notifications = False
        Me.dgvAttendees.PercentColumns = CType(resources.GetObject("dgvAttendees.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttendees.PickerName = Nothing
        Me.dgvAttendees.ReadOnly = True
        Me.dgvAttendees.RowHeadersVisible = False
        Me.dgvAttendees.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAttendees.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvAttendees.RowTemplate.Height = 19
        Me.dgvAttendees.SaveColumns = True
        Me.dgvAttendees.SelectFirstRow = False
        Me.dgvAttendees.SelectFirstRowValue = -9999
        Me.dgvAttendees.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAttendees.Size = New System.Drawing.Size(799, 384)
        Me.dgvAttendees.StandardTab = True
        Me.dgvAttendees.SubduedColumns = CType(resources.GetObject("dgvAttendees.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttendees.TabIndex = 3
        Me.dgvAttendees.TimeColumns = CType(resources.GetObject("dgvAttendees.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAttendees.TimeFormat = Nothing
        Me.dgvAttendees.WeekdayColumns = CType(resources.GetObject("dgvAttendees.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnDeleteAttendee
        '
        Me.btnDeleteAttendee.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeleteAttendee.AutoEllipsis = True
        Me.btnDeleteAttendee.Location = New System.Drawing.Point(820, 6)
        Me.btnDeleteAttendee.Name = "btnDeleteAttendee"
        Me.btnDeleteAttendee.Size = New System.Drawing.Size(75, 23)
        Me.btnDeleteAttendee.TabIndex = 2
        Me.btnDeleteAttendee.Text = "&Delete"
        '
        'pnlNotes
        '
        Me.pnlNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlNotes.Controls.Add(Me.chkInternalNotes)
        Me.pnlNotes.Controls.Add(Me.txtSequenceNote)
        Me.pnlNotes.Controls.Add(Me.Label29)
        Me.pnlNotes.Controls.Add(Me.Label30)
        Me.pnlNotes.Controls.Add(Me.txtNotesNote)
        Me.pnlNotes.Location = New System.Drawing.Point(0, 0)
        Me.pnlNotes.Name = "pnlNotes"
        Me.pnlNotes.Size = New System.Drawing.Size(907, 396)
        Me.pnlNotes.TabIndex = 64
        Me.pnlNotes.Visible = False
        '
        'chkInternalNotes
        '
        Me.chkInternalNotes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkInternalNotes.AutoEllipsis = True
        Me.chkInternalNotes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkInternalNotes.Location = New System.Drawing.Point(8, 364)
        Me.chkInternalNotes.Name = "chkInternalNotes"
        Me.chkInternalNotes.Size = New System.Drawing.Size(116, 24)
        Me.chkInternalNotes.TabIndex = 2
        Me.chkInternalNotes.Text = "Internal:"
        '
        'txtSequenceNote
        '
        Me.txtSequenceNote.DecimalPlaces = 0
        Me.txtSequenceNote.DefaultValue = 100.0R
        Me.txtSequenceNote.Location = New System.Drawing.Point(108, 8)
        Me.txtSequenceNote.MaximumValue = 999999.0R
        Me.txtSequenceNote.MinimumValue = 0.0R
        Me.txtSequenceNote.Name = "txtSequenceNote"
        Me.txtSequenceNote.Nullable = False
        Me.txtSequenceNote.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.IntegerType
        Me.txtSequenceNote.Size = New System.Drawing.Size(68, 20)
        Me.txtSequenceNote.TabIndex = 0
        Me.txtSequenceNote.Text = "100"
        Me.txtSequenceNote.Value = 100.0R
        '
        'Label29
        '
        Me.Label29.AutoEllipsis = True
        Me.Label29.HighlightBorder = False
        Me.Label29.Location = New System.Drawing.Point(7, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 20)
        Me.Label29.TabIndex = 77
        Me.Label29.Text = "Sequence:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label30
        '
        Me.Label30.AutoEllipsis = True
        Me.Label30.HighlightBorder = False
        Me.Label30.Location = New System.Drawing.Point(8, 36)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(100, 20)
        Me.Label30.TabIndex = 76
        Me.Label30.Text = "Notes:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotesNote
        '
        Me.txtNotesNote.AcceptsReturn = True
        Me.txtNotesNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotesNote.Location = New System.Drawing.Point(108, 36)
        Me.txtNotesNote.Multiline = True
        Me.txtNotesNote.Name = "txtNotesNote"
        Me.txtNotesNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotesNote.Size = New System.Drawing.Size(791, 324)
        Me.txtNotesNote.TabIndex = 1
        '
        'pnlRoomCharge
        '
        Me.pnlRoomCharge.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRoomCharge.Controls.Add(Me.txtDiscountPercentRoom)
        Me.pnlRoomCharge.Controls.Add(Me.txtSequenceRoom)
        Me.pnlRoomCharge.Controls.Add(Me.pnlHoursRoom)
        Me.pnlRoomCharge.Controls.Add(Me.pnlUnitPriceRoom)
        Me.pnlRoomCharge.Controls.Add(Me.Label46)
        Me.pnlRoomCharge.Controls.Add(Me.txtNotesRoom)
        Me.pnlRoomCharge.Controls.Add(Me.Label45)
        Me.pnlRoomCharge.Controls.Add(Me.lblDiscountPercentRoom)
        Me.pnlRoomCharge.Controls.Add(Me.Label42)
        Me.pnlRoomCharge.Controls.Add(Me.Label43)
        Me.pnlRoomCharge.Controls.Add(Me.cboPricingMethodRoom)
        Me.pnlRoomCharge.Controls.Add(Me.Label44)
        Me.pnlRoomCharge.Controls.Add(Me.pnlHalfDayFullDayPriceRoom)
        Me.pnlRoomCharge.Controls.Add(Me.pnlHourlyPriceRoom)
        Me.pnlRoomCharge.Location = New System.Drawing.Point(0, 0)
        Me.pnlRoomCharge.Name = "pnlRoomCharge"
        Me.pnlRoomCharge.Size = New System.Drawing.Size(907, 396)
        Me.pnlRoomCharge.TabIndex = 65
        Me.pnlRoomCharge.Visible = False
        '
        'txtDiscountPercentRoom
        '
        Me.txtDiscountPercentRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtDiscountPercentRoom.DecimalPlaces = 4
        Me.txtDiscountPercentRoom.DefaultValue = 0.0R
        Me.txtDiscountPercentRoom.Location = New System.Drawing.Point(112, 295)
        Me.txtDiscountPercentRoom.MaximumValue = 100.0R
        Me.txtDiscountPercentRoom.MinimumValue = 0.0R
        Me.txtDiscountPercentRoom.Name = "txtDiscountPercentRoom"
        Me.txtDiscountPercentRoom.Nullable = False
        Me.txtDiscountPercentRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.FloatType
        Me.txtDiscountPercentRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtDiscountPercentRoom.TabIndex = 3
        Me.txtDiscountPercentRoom.Text = "0"
        Me.txtDiscountPercentRoom.Value = 0.0R
        '
        'txtSequenceRoom
        '
        Me.txtSequenceRoom.DecimalPlaces = 0
        Me.txtSequenceRoom.DefaultValue = 100.0R
        Me.txtSequenceRoom.Location = New System.Drawing.Point(108, 8)
        Me.txtSequenceRoom.MaximumValue = 999999.0R
        Me.txtSequenceRoom.MinimumValue = 0.0R
        Me.txtSequenceRoom.Name = "txtSequenceRoom"
        Me.txtSequenceRoom.Nullable = False
        Me.txtSequenceRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.IntegerType
        Me.txtSequenceRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtSequenceRoom.TabIndex = 0
        Me.txtSequenceRoom.Text = "100"
        Me.txtSequenceRoom.Value = 100.0R
        '
        'pnlHoursRoom
        '
        Me.pnlHoursRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHoursRoom.Controls.Add(Me.Label38)
        Me.pnlHoursRoom.Controls.Add(Me.txtHoursRoom)
        Me.pnlHoursRoom.Location = New System.Drawing.Point(312, 340)
        Me.pnlHoursRoom.Name = "pnlHoursRoom"
        Me.pnlHoursRoom.Size = New System.Drawing.Size(176, 28)
        Me.pnlHoursRoom.TabIndex = 3
        Me.pnlHoursRoom.Visible = False
        '
        'Label38
        '
        Me.Label38.AutoEllipsis = True
        Me.Label38.HighlightBorder = False
        Me.Label38.Location = New System.Drawing.Point(4, 4)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(100, 20)
        Me.Label38.TabIndex = 58
        Me.Label38.Text = "Hours:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHoursRoom
        '
        Me.txtHoursRoom.DecimalPlaces = 2
        Me.txtHoursRoom.DefaultValue = 0.0R
        Me.txtHoursRoom.Location = New System.Drawing.Point(104, 4)
        Me.txtHoursRoom.MaximumValue = 999999.0R
        Me.txtHoursRoom.MinimumValue = 0.0R
        Me.txtHoursRoom.Name = "txtHoursRoom"
        Me.txtHoursRoom.Nullable = False
        Me.txtHoursRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.IntegerType
        Me.txtHoursRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtHoursRoom.TabIndex = 57
        Me.txtHoursRoom.Text = "0"
        Me.txtHoursRoom.Value = 0.0R
        '
        'pnlUnitPriceRoom
        '
        Me.pnlUnitPriceRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlUnitPriceRoom.Controls.Add(Me.txtUnitPriceRoom)
        Me.pnlUnitPriceRoom.Controls.Add(Me.lblPriceRoom)
        Me.pnlUnitPriceRoom.Location = New System.Drawing.Point(312, 264)
        Me.pnlUnitPriceRoom.Name = "pnlUnitPriceRoom"
        Me.pnlUnitPriceRoom.Size = New System.Drawing.Size(176, 28)
        Me.pnlUnitPriceRoom.TabIndex = 4
        Me.pnlUnitPriceRoom.Visible = False
        '
        'txtUnitPriceRoom
        '
        Me.txtUnitPriceRoom.DecimalPlaces = 2
        Me.txtUnitPriceRoom.DefaultValue = 0.0R
        Me.txtUnitPriceRoom.Location = New System.Drawing.Point(104, 4)
        Me.txtUnitPriceRoom.MaximumValue = 999999.0R
        Me.txtUnitPriceRoom.MinimumValue = 0.0R
        Me.txtUnitPriceRoom.Name = "txtUnitPriceRoom"
        Me.txtUnitPriceRoom.Nullable = False
        Me.txtUnitPriceRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.MoneyType
        Me.txtUnitPriceRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtUnitPriceRoom.TabIndex = 6
        Me.txtUnitPriceRoom.Text = "0"
        Me.txtUnitPriceRoom.Value = 0.0R
        '
        'lblPriceRoom
        '
        Me.lblPriceRoom.AutoEllipsis = True
        Me.lblPriceRoom.HighlightBorder = False
        Me.lblPriceRoom.Location = New System.Drawing.Point(4, 4)
        Me.lblPriceRoom.Name = "lblPriceRoom"
        Me.lblPriceRoom.Size = New System.Drawing.Size(100, 20)
        Me.lblPriceRoom.TabIndex = 7
        Me.lblPriceRoom.Text = "Price:"
        Me.lblPriceRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label46
        '
        Me.Label46.AutoEllipsis = True
        Me.Label46.HighlightBorder = False
        Me.Label46.Location = New System.Drawing.Point(8, 32)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(100, 20)
        Me.Label46.TabIndex = 94
        Me.Label46.Text = "Notes:"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotesRoom
        '
        Me.txtNotesRoom.AcceptsReturn = True
        Me.txtNotesRoom.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotesRoom.Location = New System.Drawing.Point(108, 32)
        Me.txtNotesRoom.Multiline = True
        Me.txtNotesRoom.Name = "txtNotesRoom"
        Me.txtNotesRoom.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotesRoom.Size = New System.Drawing.Size(791, 204)
        Me.txtNotesRoom.TabIndex = 1
        '
        'Label45
        '
        Me.Label45.AutoEllipsis = True
        Me.Label45.HighlightBorder = False
        Me.Label45.Location = New System.Drawing.Point(8, 8)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(100, 20)
        Me.Label45.TabIndex = 93
        Me.Label45.Text = "Sequence:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDiscountPercentRoom
        '
        Me.lblDiscountPercentRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblDiscountPercentRoom.AutoEllipsis = True
        Me.lblDiscountPercentRoom.HighlightBorder = False
        Me.lblDiscountPercentRoom.Location = New System.Drawing.Point(12, 296)
        Me.lblDiscountPercentRoom.Name = "lblDiscountPercentRoom"
        Me.lblDiscountPercentRoom.Size = New System.Drawing.Size(100, 20)
        Me.lblDiscountPercentRoom.TabIndex = 92
        Me.lblDiscountPercentRoom.Text = "Discount Percent:"
        Me.lblDiscountPercentRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoEllipsis = True
        Me.Label42.AutoSize = True
        Me.Label42.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label42.HighlightBorder = False
        Me.Label42.Location = New System.Drawing.Point(32, 244)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(39, 13)
        Me.Label42.TabIndex = 91
        Me.Label42.Text = "Pricing"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoEllipsis = True
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label43.HighlightBorder = False
        Me.Label43.Location = New System.Drawing.Point(12, 252)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(887, 2)
        Me.Label43.TabIndex = 90
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPricingMethodRoom
        '
        Me.cboPricingMethodRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboPricingMethodRoom.DisplayMember = "Description"
        Me.cboPricingMethodRoom.InitialValueIsNothing = False
        Me.cboPricingMethodRoom.Location = New System.Drawing.Point(112, 268)
        Me.cboPricingMethodRoom.Name = "cboPricingMethodRoom"
        Me.cboPricingMethodRoom.PreventDropDown = False
        Me.cboPricingMethodRoom.SelectNothingFlag = False
        Me.cboPricingMethodRoom.Size = New System.Drawing.Size(192, 21)
        Me.cboPricingMethodRoom.TabIndex = 2
        Me.cboPricingMethodRoom.ValueMember = "ID"
        '
        'Label44
        '
        Me.Label44.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label44.AutoEllipsis = True
        Me.Label44.HighlightBorder = False
        Me.Label44.Location = New System.Drawing.Point(12, 268)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(100, 20)
        Me.Label44.TabIndex = 89
        Me.Label44.Text = "Pricing Method:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlHalfDayFullDayPriceRoom
        '
        Me.pnlHalfDayFullDayPriceRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHalfDayFullDayPriceRoom.Controls.Add(Me.Label39)
        Me.pnlHalfDayFullDayPriceRoom.Controls.Add(Me.Label40)
        Me.pnlHalfDayFullDayPriceRoom.Controls.Add(Me.txtHalfDayPriceRoom)
        Me.pnlHalfDayFullDayPriceRoom.Controls.Add(Me.txtFullDayPriceRoom)
        Me.pnlHalfDayFullDayPriceRoom.Location = New System.Drawing.Point(312, 264)
        Me.pnlHalfDayFullDayPriceRoom.Name = "pnlHalfDayFullDayPriceRoom"
        Me.pnlHalfDayFullDayPriceRoom.Size = New System.Drawing.Size(176, 52)
        Me.pnlHalfDayFullDayPriceRoom.TabIndex = 5
        Me.pnlHalfDayFullDayPriceRoom.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoEllipsis = True
        Me.Label39.HighlightBorder = False
        Me.Label39.Location = New System.Drawing.Point(4, 4)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(100, 20)
        Me.Label39.TabIndex = 54
        Me.Label39.Text = "Half Day Price:"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label40
        '
        Me.Label40.AutoEllipsis = True
        Me.Label40.HighlightBorder = False
        Me.Label40.Location = New System.Drawing.Point(4, 28)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(100, 20)
        Me.Label40.TabIndex = 0
        Me.Label40.Text = "Full Day Price:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtHalfDayPriceRoom
        '
        Me.txtHalfDayPriceRoom.DecimalPlaces = 2
        Me.txtHalfDayPriceRoom.DefaultValue = 0.0R
        Me.txtHalfDayPriceRoom.Location = New System.Drawing.Point(104, 4)
        Me.txtHalfDayPriceRoom.MaximumValue = 999999.0R
        Me.txtHalfDayPriceRoom.MinimumValue = 0.0R
        Me.txtHalfDayPriceRoom.Name = "txtHalfDayPriceRoom"
        Me.txtHalfDayPriceRoom.Nullable = False
        Me.txtHalfDayPriceRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.MoneyType
        Me.txtHalfDayPriceRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtHalfDayPriceRoom.TabIndex = 53
        Me.txtHalfDayPriceRoom.Text = "0"
        Me.txtHalfDayPriceRoom.Value = 0.0R
        '
        'txtFullDayPriceRoom
        '
        Me.txtFullDayPriceRoom.DecimalPlaces = 2
        Me.txtFullDayPriceRoom.DefaultValue = 0.0R
        Me.txtFullDayPriceRoom.Location = New System.Drawing.Point(104, 28)
        Me.txtFullDayPriceRoom.MaximumValue = 999999.0R
        Me.txtFullDayPriceRoom.MinimumValue = 0.0R
        Me.txtFullDayPriceRoom.Name = "txtFullDayPriceRoom"
        Me.txtFullDayPriceRoom.Nullable = False
        Me.txtFullDayPriceRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.MoneyType
        Me.txtFullDayPriceRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtFullDayPriceRoom.TabIndex = 55
        Me.txtFullDayPriceRoom.Text = "0"
        Me.txtFullDayPriceRoom.Value = 0.0R
        '
        'pnlHourlyPriceRoom
        '
        Me.pnlHourlyPriceRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.lblFlatChargeRoom)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.Label36)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.Label37)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.txtMinimumChargeRoom)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.txtMaxChargeRoom)
        Me.pnlHourlyPriceRoom.Controls.Add(Me.txtFlatAmountRoom)
        Me.pnlHourlyPriceRoom.Location = New System.Drawing.Point(312, 292)
        Me.pnlHourlyPriceRoom.Name = "pnlHourlyPriceRoom"
        Me.pnlHourlyPriceRoom.Size = New System.Drawing.Size(176, 76)
        Me.pnlHourlyPriceRoom.TabIndex = 6
        Me.pnlHourlyPriceRoom.Visible = False
        '
        'lblFlatChargeRoom
        '
        Me.lblFlatChargeRoom.AutoEllipsis = True
        Me.lblFlatChargeRoom.HighlightBorder = False
        Me.lblFlatChargeRoom.Location = New System.Drawing.Point(4, 52)
        Me.lblFlatChargeRoom.Name = "lblFlatChargeRoom"
        Me.lblFlatChargeRoom.Size = New System.Drawing.Size(100, 20)
        Me.lblFlatChargeRoom.TabIndex = 52
        Me.lblFlatChargeRoom.Text = "Initial Flat Charge:"
        Me.lblFlatChargeRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label36
        '
        Me.Label36.AutoEllipsis = True
        Me.Label36.HighlightBorder = False
        Me.Label36.Location = New System.Drawing.Point(4, 4)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(100, 20)
        Me.Label36.TabIndex = 42
        Me.Label36.Text = "Minimum Charge:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label37
        '
        Me.Label37.AutoEllipsis = True
        Me.Label37.HighlightBorder = False
        Me.Label37.Location = New System.Drawing.Point(4, 28)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(100, 20)
        Me.Label37.TabIndex = 50
        Me.Label37.Text = "Maximum Charge:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMinimumChargeRoom
        '
        Me.txtMinimumChargeRoom.DecimalPlaces = 2
        Me.txtMinimumChargeRoom.DefaultValue = 0.0R
        Me.txtMinimumChargeRoom.Location = New System.Drawing.Point(104, 4)
        Me.txtMinimumChargeRoom.MaximumValue = 999999.0R
        Me.txtMinimumChargeRoom.MinimumValue = 0.0R
        Me.txtMinimumChargeRoom.Name = "txtMinimumChargeRoom"
        Me.txtMinimumChargeRoom.Nullable = False
        Me.txtMinimumChargeRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.MoneyType
        Me.txtMinimumChargeRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtMinimumChargeRoom.TabIndex = 1
        Me.txtMinimumChargeRoom.Text = "0"
        Me.txtMinimumChargeRoom.Value = 0.0R
        '
        'txtMaxChargeRoom
        '
        Me.txtMaxChargeRoom.DecimalPlaces = 2
        Me.txtMaxChargeRoom.DefaultValue = 0.0R
        Me.txtMaxChargeRoom.Location = New System.Drawing.Point(104, 28)
        Me.txtMaxChargeRoom.MaximumValue = 999999.0R
        Me.txtMaxChargeRoom.MinimumValue = 0.0R
        Me.txtMaxChargeRoom.Name = "txtMaxChargeRoom"
        Me.txtMaxChargeRoom.Nullable = False
        Me.txtMaxChargeRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.MoneyType
        Me.txtMaxChargeRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtMaxChargeRoom.TabIndex = 2
        Me.txtMaxChargeRoom.Text = "0"
        Me.txtMaxChargeRoom.Value = 0.0R
        '
        'txtFlatAmountRoom
        '
        Me.txtFlatAmountRoom.DecimalPlaces = 2
        Me.txtFlatAmountRoom.DefaultValue = 0.0R
        Me.txtFlatAmountRoom.Location = New System.Drawing.Point(104, 52)
        Me.txtFlatAmountRoom.MaximumValue = 999999.0R
        Me.txtFlatAmountRoom.MinimumValue = 0.0R
        Me.txtFlatAmountRoom.Name = "txtFlatAmountRoom"
        Me.txtFlatAmountRoom.Nullable = False
    End Sub
End Class
