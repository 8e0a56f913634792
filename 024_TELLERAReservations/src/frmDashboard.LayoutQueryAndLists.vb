Partial Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDashboard))
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvResults.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvResults.RowTemplate.Height = 19
        Me.dgvResults.SaveColumns = False
        Me.dgvResults.SelectFirstRow = False
        Me.dgvResults.SelectFirstRowValue = -9999
        Me.dgvResults.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvResults.Size = New System.Drawing.Size(508, 174)
        Me.dgvResults.StandardTab = True
        Me.dgvResults.SubduedColumns = CType(resources.GetObject("dgvResults.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.TabIndex = 1
        Me.dgvResults.TimeColumns = CType(resources.GetObject("dgvResults.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.TimeFormat = Nothing
        Me.dgvResults.WeekdayColumns = CType(resources.GetObject("dgvResults.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.AutoEllipsis = True
        Me.btnExport.Location = New System.Drawing.Point(351, 230)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 4
        Me.btnExport.Text = "&Export"
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.AutoEllipsis = True
        Me.btnRefresh.Location = New System.Drawing.Point(441, 230)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(75, 23)
        Me.btnRefresh.TabIndex = 2
        Me.btnRefresh.Text = "&Get Data"
        '
        'Label23
        '
        Me.Label23.AutoEllipsis = True
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label23.HighlightBorder = False
        Me.Label23.Location = New System.Drawing.Point(24, 28)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(42, 13)
        Me.Label23.TabIndex = 70
        Me.Label23.Text = "Results"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoEllipsis = True
        Me.Label24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label24.HighlightBorder = False
        Me.Label24.Location = New System.Drawing.Point(8, 36)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(508, 2)
        Me.Label24.TabIndex = 69
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.Location = New System.Drawing.Point(271, 230)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "&Print"
        '
        'pnlDates
        '
        Me.pnlDates.Controls.Add(Me.pnlAcademic)
        Me.pnlDates.Controls.Add(Me.pnlDatesSpecific)
        Me.pnlDates.Controls.Add(Me.pnlDatesSpecial)
        Me.pnlDates.Controls.Add(Me.lblDateTime)
        Me.pnlDates.Controls.Add(Me.Label27)
        Me.pnlDates.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDates.Location = New System.Drawing.Point(0, 0)
        Me.pnlDates.Name = "pnlDates"
        Me.pnlDates.Size = New System.Drawing.Size(524, 124)
        Me.pnlDates.TabIndex = 1
        '
        'pnlAcademic
        '
        Me.pnlAcademic.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAcademic.Controls.Add(Me.cboTerm)
        Me.pnlAcademic.Controls.Add(Me.Label16)
        Me.pnlAcademic.Controls.Add(Me.cboDomain)
        Me.pnlAcademic.Controls.Add(Me.lblDomain)
        Me.pnlAcademic.Location = New System.Drawing.Point(8, 18)
        Me.pnlAcademic.Name = "pnlAcademic"
        Me.pnlAcademic.Size = New System.Drawing.Size(513, 100)
        Me.pnlAcademic.TabIndex = 0
        Me.pnlAcademic.Visible = False
        '
        'cboTerm
        '
        Me.cboTerm.DisplayMember = "Description"
        Me.cboTerm.FormattingEnabled = True
        Me.cboTerm.InitialValueIsNothing = False
        Me.cboTerm.Location = New System.Drawing.Point(112, 34)
        Me.cboTerm.Name = "cboTerm"
        Me.cboTerm.PreventDropDown = False
        Me.cboTerm.SelectNothingFlag = False
        Me.cboTerm.Size = New System.Drawing.Size(198, 21)
        Me.cboTerm.TabIndex = 1
        Me.cboTerm.ValueMember = "DomainTermID"
        '
        'Label16
        '
        Me.Label16.AutoEllipsis = True
        Me.Label16.AutoSize = True
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(0, 39)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(34, 13)
        Me.Label16.TabIndex = 79
        Me.Label16.Text = "Term:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDomain
        '
        Me.cboDomain.DisplayMember = "Description"
        Me.cboDomain.FormattingEnabled = True
        Me.cboDomain.InitialValueIsNothing = False
        Me.cboDomain.Location = New System.Drawing.Point(112, 7)
        Me.cboDomain.Name = "cboDomain"
        Me.cboDomain.PreventDropDown = False
        Me.cboDomain.SelectNothingFlag = False
        Me.cboDomain.Size = New System.Drawing.Size(198, 21)
        Me.cboDomain.TabIndex = 0
        Me.cboDomain.ValueMember = "ID"
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(0, 8)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(108, 20)
        Me.lblDomain.TabIndex = 77
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDatesSpecific
        '
        Me.pnlDatesSpecific.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDatesSpecific.Controls.Add(Me.Label17)
        Me.pnlDatesSpecific.Controls.Add(Me.Label18)
        Me.pnlDatesSpecific.Controls.Add(Me.calDateEnd)
        Me.pnlDatesSpecific.Controls.Add(Me.chkUseSpecificTimes)
        Me.pnlDatesSpecific.Controls.Add(Me.calDateStart)
        Me.pnlDatesSpecific.Controls.Add(Me.pnlTimes)
        Me.pnlDatesSpecific.Location = New System.Drawing.Point(5, 44)
        Me.pnlDatesSpecific.Name = "pnlDatesSpecific"
        Me.pnlDatesSpecific.Size = New System.Drawing.Size(483, 75)
        Me.pnlDatesSpecific.TabIndex = 1
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(3, 3)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(108, 20)
        Me.Label17.TabIndex = 65
        Me.Label17.Text = "Starting Date:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(3, 27)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 20)
        Me.Label18.TabIndex = 66
        Me.Label18.Text = "Ending Date:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calDateEnd
        '
        Me.calDateEnd.BackColor = System.Drawing.SystemColors.Control
        Me.calDateEnd.BuildingID = 0
        Me.calDateEnd.DateFormat = Nothing
        Me.calDateEnd.DateSelected = New Date(0)
        Me.calDateEnd.Location = New System.Drawing.Point(115, 27)
        Me.calDateEnd.Name = "calDateEnd"
        Me.calDateEnd.Size = New System.Drawing.Size(100, 20)
        Me.calDateEnd.TabIndex = 2
        '
        'chkUseSpecificTimes
        '
        Me.chkUseSpecificTimes.AutoEllipsis = True
        Me.chkUseSpecificTimes.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseSpecificTimes.Enabled = False
        Me.chkUseSpecificTimes.Location = New System.Drawing.Point(3, 51)
        Me.chkUseSpecificTimes.Name = "chkUseSpecificTimes"
        Me.chkUseSpecificTimes.Size = New System.Drawing.Size(128, 24)
        Me.chkUseSpecificTimes.TabIndex = 4
        Me.chkUseSpecificTimes.Text = "Use Specific Times:"
        '
        'calDateStart
        '
        Me.calDateStart.BackColor = System.Drawing.SystemColors.Control
        Me.calDateStart.BuildingID = 0
        Me.calDateStart.DateFormat = Nothing
        Me.calDateStart.DateSelected = New Date(0)
        Me.calDateStart.Location = New System.Drawing.Point(115, 3)
        Me.calDateStart.Name = "calDateStart"
        Me.calDateStart.Size = New System.Drawing.Size(100, 20)
        Me.calDateStart.TabIndex = 1
        '
        'pnlTimes
        '
        Me.pnlTimes.Controls.Add(Me.Label19)
        Me.pnlTimes.Controls.Add(Me.Label20)
        Me.pnlTimes.Controls.Add(Me.timEndingTime)
        Me.pnlTimes.Controls.Add(Me.timStartingTime)
        Me.pnlTimes.Location = New System.Drawing.Point(219, 3)
        Me.pnlTimes.Name = "pnlTimes"
        Me.pnlTimes.Size = New System.Drawing.Size(160, 48)
        Me.pnlTimes.TabIndex = 3
        Me.pnlTimes.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(0, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(76, 20)
        Me.Label19.TabIndex = 12
        Me.Label19.Text = "Starting Time:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(0, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(76, 20)
        Me.Label20.TabIndex = 14
        Me.Label20.Text = "Ending Time:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timEndingTime
        '
        Me.timEndingTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndingTime.DefaultTime = New Date(0)
        Me.timEndingTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.WorkingHoursEndDefault
        Me.timEndingTime.Location = New System.Drawing.Point(76, 24)
        Me.timEndingTime.LockTimeSelection = False
        Me.timEndingTime.Name = "timEndingTime"
        Me.timEndingTime.Size = New System.Drawing.Size(84, 20)
        Me.timEndingTime.TabIndex = 1
        Me.timEndingTime.TimeFormat = Nothing
        Me.timEndingTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Half_Hour
        Me.timEndingTime.TimeSelected = New Date(0)
        '
        'timStartingTime
        '
        Me.timStartingTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartingTime.DefaultTime = New Date(0)
        Me.timStartingTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.WorkingHoursStartDefault
        Me.timStartingTime.Location = New System.Drawing.Point(76, 0)
        Me.timStartingTime.LockTimeSelection = False
        Me.timStartingTime.Name = "timStartingTime"
        Me.timStartingTime.Size = New System.Drawing.Size(84, 20)
        Me.timStartingTime.TabIndex = 0
        Me.timStartingTime.TimeFormat = Nothing
        Me.timStartingTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Half_Hour
        Me.timStartingTime.TimeSelected = New Date(0)
        '
        'pnlDatesSpecial
        '
        Me.pnlDatesSpecial.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDatesSpecial.Controls.Add(Me.Label21)
        Me.pnlDatesSpecial.Controls.Add(Me.cboDates)
        Me.pnlDatesSpecial.Location = New System.Drawing.Point(5, 18)
        Me.pnlDatesSpecial.Name = "pnlDatesSpecial"
        Me.pnlDatesSpecial.Size = New System.Drawing.Size(483, 26)
        Me.pnlDatesSpecial.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoEllipsis = True
        Me.Label21.HighlightBorder = False
        Me.Label21.Location = New System.Drawing.Point(3, 3)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(108, 20)
        Me.Label21.TabIndex = 79
        Me.Label21.Text = "Dates:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDates
        '
        Me.cboDates.DisplayMember = "Description"
        Me.cboDates.FormattingEnabled = True
        Me.cboDates.InitialValueIsNothing = False
        Me.cboDates.Location = New System.Drawing.Point(115, 2)
        Me.cboDates.Name = "cboDates"
        Me.cboDates.PreventDropDown = False
        Me.cboDates.SelectNothingFlag = False
        Me.cboDates.Size = New System.Drawing.Size(198, 21)
        Me.cboDates.TabIndex = 0
        Me.cboDates.ValueMember = "ID"
        '
        'lblDateTime
        '
        Me.lblDateTime.AutoEllipsis = True
        Me.lblDateTime.AutoSize = True
        Me.lblDateTime.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDateTime.HighlightBorder = False
        Me.lblDateTime.Location = New System.Drawing.Point(24, 2)
        Me.lblDateTime.Name = "lblDateTime"
        Me.lblDateTime.Size = New System.Drawing.Size(100, 13)
        Me.lblDateTime.TabIndex = 68
        Me.lblDateTime.Text = "Booking Date/Time"
        Me.lblDateTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoEllipsis = True
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.HighlightBorder = False
        Me.Label27.Location = New System.Drawing.Point(8, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(508, 2)
        Me.Label27.TabIndex = 67
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlReconfirmDates
        '
        Me.pnlReconfirmDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlReconfirmDates.Controls.Add(Me.dgvReconfirmDates)
        Me.pnlReconfirmDates.Controls.Add(Me.pnlReconfirmDatesFilter)
        Me.pnlReconfirmDates.Location = New System.Drawing.Point(0, 0)
        Me.pnlReconfirmDates.Name = "pnlReconfirmDates"
        Me.pnlReconfirmDates.Size = New System.Drawing.Size(524, 384)
        Me.pnlReconfirmDates.TabIndex = 13
        '
        'dgvReconfirmDates
        '
        Me.dgvReconfirmDates.AllowUserToAddRows = False
        Me.dgvReconfirmDates.AllowUserToDeleteRows = False
        Me.dgvReconfirmDates.AllowUserToOrderColumns = True
        Me.dgvReconfirmDates.AllowUserToResizeRows = False
        Me.dgvReconfirmDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvReconfirmDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvReconfirmDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvReconfirmDates.CheckBoxes = False
        Me.dgvReconfirmDates.ColorColumnWidth = 0.0!
        Me.dgvReconfirmDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReconfirmDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvReconfirmDates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvReconfirmDates.ColumnsSaved = False
        Me.dgvReconfirmDates.ColumnsVisible = 14
        Me.dgvReconfirmDates.DateColumns = CType(resources.GetObject("dgvReconfirmDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReconfirmDates.DateFormat = Nothing
        Me.dgvReconfirmDates.DecimalColumns = CType(resources.GetObject("dgvReconfirmDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReconfirmDates.DecimalPlaces = 2
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReconfirmDates.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgvReconfirmDates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvReconfirmDates.FrozenColumns = CType(resources.GetObject("dgvReconfirmDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReconfirmDates.GroupBrowse = False
        Me.dgvReconfirmDates.HiddenColumns = CType(resources.GetObject("dgvReconfirmDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReconfirmDates.IDColumn = 14
        Me.dgvReconfirmDates.IgnoreSpecialColumns = False
        Me.dgvReconfirmDates.Location = New System.Drawing.Point(0, 28)
        Me.dgvReconfirmDates.MoneyColumns = CType(resources.GetObject("dgvReconfirmDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReconfirmDates.Name = "dgvReconfirmDates"
        Me.dgvReconfirmDates.Navigator = False
        Me.dgvReconfirmDates.NavigatorNode = Nothing
        Me.dgvReconfirmDates.Notifications = False
        Me.dgvReconfirmDates.PercentColumns = CType(resources.GetObject("dgvReconfirmDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReconfirmDates.PickerName = Nothing
        Me.dgvReconfirmDates.ReadOnly = True
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvReconfirmDates.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvReconfirmDates.RowHeadersVisible = False
        Me.dgvReconfirmDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvReconfirmDates.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvReconfirmDates.RowTemplate.Height = 19
        Me.dgvReconfirmDates.SaveColumns = True
        Me.dgvReconfirmDates.SelectFirstRow = False
        Me.dgvReconfirmDates.SelectFirstRowValue = -9999
        Me.dgvReconfirmDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvReconfirmDates.Size = New System.Drawing.Size(524, 356)
        Me.dgvReconfirmDates.StandardTab = True
        Me.dgvReconfirmDates.SubduedColumns = CType(resources.GetObject("dgvReconfirmDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReconfirmDates.TabIndex = 0
        Me.dgvReconfirmDates.TimeColumns = CType(resources.GetObject("dgvReconfirmDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReconfirmDates.TimeFormat = Nothing
        Me.dgvReconfirmDates.WeekdayColumns = CType(resources.GetObject("dgvReconfirmDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlReconfirmDatesFilter
        '
        Me.pnlReconfirmDatesFilter.Controls.Add(Me.pnlReconfirmDatesDates)
        Me.pnlReconfirmDatesFilter.Controls.Add(Me.cboReconfirmDatesView)
        Me.pnlReconfirmDatesFilter.Controls.Add(Me.Label6)
        Me.pnlReconfirmDatesFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlReconfirmDatesFilter.Location = New System.Drawing.Point(0, 0)
        Me.pnlReconfirmDatesFilter.Name = "pnlReconfirmDatesFilter"
        Me.pnlReconfirmDatesFilter.Size = New System.Drawing.Size(524, 28)
        Me.pnlReconfirmDatesFilter.TabIndex = 1
        '
        'pnlReconfirmDatesDates
        '
        Me.pnlReconfirmDatesDates.Controls.Add(Me.Label9)
        Me.pnlReconfirmDatesDates.Controls.Add(Me.calReconfirmDatesDateStart)
        Me.pnlReconfirmDatesDates.Controls.Add(Me.calReconfirmDatesDateEnd)
        Me.pnlReconfirmDatesDates.Controls.Add(Me.Label7)
        Me.pnlReconfirmDatesDates.Enabled = False
        Me.pnlReconfirmDatesDates.Location = New System.Drawing.Point(175, 1)
        Me.pnlReconfirmDatesDates.Name = "pnlReconfirmDatesDates"
        Me.pnlReconfirmDatesDates.Size = New System.Drawing.Size(320, 27)
        Me.pnlReconfirmDatesDates.TabIndex = 58
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(3, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 20)
        Me.Label9.TabIndex = 55
        Me.Label9.Text = "Between:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calReconfirmDatesDateStart
        '
        Me.calReconfirmDatesDateStart.BackColor = System.Drawing.SystemColors.Control
        Me.calReconfirmDatesDateStart.BuildingID = 0
        Me.calReconfirmDatesDateStart.DateFormat = Nothing
        Me.calReconfirmDatesDateStart.DateSelected = New Date(0)
        Me.calReconfirmDatesDateStart.Location = New System.Drawing.Point(79, 0)
        Me.calReconfirmDatesDateStart.Name = "calReconfirmDatesDateStart"
        Me.calReconfirmDatesDateStart.Size = New System.Drawing.Size(96, 20)
        Me.calReconfirmDatesDateStart.TabIndex = 53
        '
        'calReconfirmDatesDateEnd
        '
        Me.calReconfirmDatesDateEnd.BackColor = System.Drawing.SystemColors.Control
        Me.calReconfirmDatesDateEnd.BuildingID = 0
        Me.calReconfirmDatesDateEnd.DateFormat = Nothing
        Me.calReconfirmDatesDateEnd.DateSelected = New Date(0)
        Me.calReconfirmDatesDateEnd.Location = New System.Drawing.Point(198, 1)
        Me.calReconfirmDatesDateEnd.Name = "calReconfirmDatesDateEnd"
        Me.calReconfirmDatesDateEnd.Size = New System.Drawing.Size(96, 20)
        Me.calReconfirmDatesDateEnd.TabIndex = 54
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.AutoSize = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(178, 4)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 56
        Me.Label7.Text = "to"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReconfirmDatesView
        '
        Me.cboReconfirmDatesView.DisplayMember = "Description"
        Me.cboReconfirmDatesView.InitialValueIsNothing = False
        Me.cboReconfirmDatesView.Location = New System.Drawing.Point(44, 0)
        Me.cboReconfirmDatesView.Name = "cboReconfirmDatesView"
        Me.cboReconfirmDatesView.PreventDropDown = False
        Me.cboReconfirmDatesView.SelectNothingFlag = False
        Me.cboReconfirmDatesView.Size = New System.Drawing.Size(125, 21)
        Me.cboReconfirmDatesView.TabIndex = 52
        Me.cboReconfirmDatesView.ValueMember = "ID"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(0, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(38, 20)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "View:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBuildingHoursExceptions
        '
        Me.pnlBuildingHoursExceptions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBuildingHoursExceptions.Controls.Add(Me.dgvBuildingHoursExceptions)
        Me.pnlBuildingHoursExceptions.Controls.Add(Me.Panel1)
        Me.pnlBuildingHoursExceptions.Location = New System.Drawing.Point(0, 0)
        Me.pnlBuildingHoursExceptions.Name = "pnlBuildingHoursExceptions"
        Me.pnlBuildingHoursExceptions.Size = New System.Drawing.Size(524, 384)
        Me.pnlBuildingHoursExceptions.TabIndex = 14
        '
        'dgvBuildingHoursExceptions
        '
        Me.dgvBuildingHoursExceptions.AllowUserToAddRows = False
        Me.dgvBuildingHoursExceptions.AllowUserToDeleteRows = False
        Me.dgvBuildingHoursExceptions.AllowUserToOrderColumns = True
        Me.dgvBuildingHoursExceptions.AllowUserToResizeRows = False
        Me.dgvBuildingHoursExceptions.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBuildingHoursExceptions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBuildingHoursExceptions.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBuildingHoursExceptions.CheckBoxes = False
        Me.dgvBuildingHoursExceptions.ColorColumnWidth = 0.0!
        Me.dgvBuildingHoursExceptions.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBuildingHoursExceptions.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvBuildingHoursExceptions.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvBuildingHoursExceptions.ColumnsSaved = False
        Me.dgvBuildingHoursExceptions.ColumnsVisible = 12
        Me.dgvBuildingHoursExceptions.DateColumns = CType(resources.GetObject("dgvBuildingHoursExceptions.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingHoursExceptions.DateFormat = Nothing
        Me.dgvBuildingHoursExceptions.DecimalColumns = CType(resources.GetObject("dgvBuildingHoursExceptions.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingHoursExceptions.DecimalPlaces = 2
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBuildingHoursExceptions.DefaultCellStyle = DataGridViewCellStyle22
        Me.dgvBuildingHoursExceptions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBuildingHoursExceptions.FrozenColumns = CType(resources.GetObject("dgvBuildingHoursExceptions.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingHoursExceptions.GroupBrowse = False
        Me.dgvBuildingHoursExceptions.HiddenColumns = CType(resources.GetObject("dgvBuildingHoursExceptions.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingHoursExceptions.IDColumn = 11
        Me.dgvBuildingHoursExceptions.IgnoreSpecialColumns = False
        Me.dgvBuildingHoursExceptions.Location = New System.Drawing.Point(0, 28)
        Me.dgvBuildingHoursExceptions.MoneyColumns = CType(resources.GetObject("dgvBuildingHoursExceptions.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingHoursExceptions.Name = "dgvBuildingHoursExceptions"
        Me.dgvBuildingHoursExceptions.Navigator = False
        Me.dgvBuildingHoursExceptions.NavigatorNode = Nothing
        Me.dgvBuildingHoursExceptions.Notifications = False
        Me.dgvBuildingHoursExceptions.PercentColumns = CType(resources.GetObject("dgvBuildingHoursExceptions.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingHoursExceptions.PickerName = Nothing
        Me.dgvBuildingHoursExceptions.ReadOnly = True
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvBuildingHoursExceptions.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvBuildingHoursExceptions.RowHeadersVisible = False
        Me.dgvBuildingHoursExceptions.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBuildingHoursExceptions.RowsDefaultCellStyle = DataGridViewCellStyle24
        Me.dgvBuildingHoursExceptions.RowTemplate.Height = 19
        Me.dgvBuildingHoursExceptions.SaveColumns = True
        Me.dgvBuildingHoursExceptions.SelectFirstRow = False
        Me.dgvBuildingHoursExceptions.SelectFirstRowValue = -9999
        Me.dgvBuildingHoursExceptions.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBuildingHoursExceptions.Size = New System.Drawing.Size(524, 356)
        Me.dgvBuildingHoursExceptions.StandardTab = True
        Me.dgvBuildingHoursExceptions.SubduedColumns = CType(resources.GetObject("dgvBuildingHoursExceptions.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingHoursExceptions.TabIndex = 0
        Me.dgvBuildingHoursExceptions.TimeColumns = CType(resources.GetObject("dgvBuildingHoursExceptions.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildingHoursExceptions.TimeFormat = Nothing
        Me.dgvBuildingHoursExceptions.WeekdayColumns = CType(resources.GetObject("dgvBuildingHoursExceptions.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlBuildingHoursExceptionsDates)
        Me.Panel1.Controls.Add(Me.cboBuildingHoursExceptionsView)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(524, 28)
        Me.Panel1.TabIndex = 2
        '
        'pnlBuildingHoursExceptionsDates
        '
        Me.pnlBuildingHoursExceptionsDates.Controls.Add(Me.Label10)
        Me.pnlBuildingHoursExceptionsDates.Controls.Add(Me.calBuildingHoursExceptionsDateStart)
        Me.pnlBuildingHoursExceptionsDates.Controls.Add(Me.calBuildingHoursExceptionsDateEnd)
        Me.pnlBuildingHoursExceptionsDates.Controls.Add(Me.Label11)
        Me.pnlBuildingHoursExceptionsDates.Enabled = False
        Me.pnlBuildingHoursExceptionsDates.Location = New System.Drawing.Point(175, 1)
        Me.pnlBuildingHoursExceptionsDates.Name = "pnlBuildingHoursExceptionsDates"
        Me.pnlBuildingHoursExceptionsDates.Size = New System.Drawing.Size(320, 27)
        Me.pnlBuildingHoursExceptionsDates.TabIndex = 58
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(3, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(61, 20)
        Me.Label10.TabIndex = 55
        Me.Label10.Text = "Between:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calBuildingHoursExceptionsDateStart
        '
        Me.calBuildingHoursExceptionsDateStart.BackColor = System.Drawing.SystemColors.Control
        Me.calBuildingHoursExceptionsDateStart.BuildingID = 0
        Me.calBuildingHoursExceptionsDateStart.DateFormat = Nothing
        Me.calBuildingHoursExceptionsDateStart.DateSelected = New Date(0)
        Me.calBuildingHoursExceptionsDateStart.Location = New System.Drawing.Point(79, 0)
        Me.calBuildingHoursExceptionsDateStart.Name = "calBuildingHoursExceptionsDateStart"
        Me.calBuildingHoursExceptionsDateStart.Size = New System.Drawing.Size(96, 20)
        Me.calBuildingHoursExceptionsDateStart.TabIndex = 53
        '
        'calBuildingHoursExceptionsDateEnd
        '
        Me.calBuildingHoursExceptionsDateEnd.BackColor = System.Drawing.SystemColors.Control
        Me.calBuildingHoursExceptionsDateEnd.BuildingID = 0
        Me.calBuildingHoursExceptionsDateEnd.DateFormat = Nothing
        Me.calBuildingHoursExceptionsDateEnd.DateSelected = New Date(0)
        Me.calBuildingHoursExceptionsDateEnd.Location = New System.Drawing.Point(198, 1)
        Me.calBuildingHoursExceptionsDateEnd.Name = "calBuildingHoursExceptionsDateEnd"
        Me.calBuildingHoursExceptionsDateEnd.Size = New System.Drawing.Size(96, 20)
        Me.calBuildingHoursExceptionsDateEnd.TabIndex = 54
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.AutoSize = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(178, 4)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 13)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "to"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBuildingHoursExceptionsView
        '
        Me.cboBuildingHoursExceptionsView.DisplayMember = "Description"
        Me.cboBuildingHoursExceptionsView.InitialValueIsNothing = False
        Me.cboBuildingHoursExceptionsView.Location = New System.Drawing.Point(44, 0)
        Me.cboBuildingHoursExceptionsView.Name = "cboBuildingHoursExceptionsView"
        Me.cboBuildingHoursExceptionsView.PreventDropDown = False
        Me.cboBuildingHoursExceptionsView.SelectNothingFlag = False
        Me.cboBuildingHoursExceptionsView.Size = New System.Drawing.Size(125, 21)
        Me.cboBuildingHoursExceptionsView.TabIndex = 52
        Me.cboBuildingHoursExceptionsView.ValueMember = "ID"
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(0, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 20)
        Me.Label12.TabIndex = 57
        Me.Label12.Text = "View:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlWebRequests
        '
        Me.pnlWebRequests.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWebRequests.Controls.Add(Me.dgvWebRequests)
        Me.pnlWebRequests.Controls.Add(Me.pnlWebRequestFilter)
        Me.pnlWebRequests.Location = New System.Drawing.Point(0, 0)
        Me.pnlWebRequests.Name = "pnlWebRequests"
        Me.pnlWebRequests.Size = New System.Drawing.Size(524, 384)
        Me.pnlWebRequests.TabIndex = 12
        '
        'dgvWebRequests
        '
        Me.dgvWebRequests.AllowUserToAddRows = False
        Me.dgvWebRequests.AllowUserToDeleteRows = False
        Me.dgvWebRequests.AllowUserToOrderColumns = True
        Me.dgvWebRequests.AllowUserToResizeRows = False
        Me.dgvWebRequests.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvWebRequests.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvWebRequests.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvWebRequests.CheckBoxes = False
        Me.dgvWebRequests.ColorColumnWidth = 0.0!
        Me.dgvWebRequests.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequests.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvWebRequests.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvWebRequests.ColumnsSaved = False
        Me.dgvWebRequests.ColumnsVisible = 6
        Me.dgvWebRequests.DateColumns = CType(resources.GetObject("dgvWebRequests.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequests.DateFormat = Nothing
        Me.dgvWebRequests.DecimalColumns = CType(resources.GetObject("dgvWebRequests.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequests.DecimalPlaces = 2
        DataGridViewCellStyle26.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle26.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle26.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequests.DefaultCellStyle = DataGridViewCellStyle26
        Me.dgvWebRequests.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWebRequests.FrozenColumns = CType(resources.GetObject("dgvWebRequests.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequests.GroupBrowse = False
        Me.dgvWebRequests.HiddenColumns = CType(resources.GetObject("dgvWebRequests.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequests.IDColumn = 6
        Me.dgvWebRequests.IgnoreSpecialColumns = False
        Me.dgvWebRequests.Location = New System.Drawing.Point(0, 28)
        Me.dgvWebRequests.MoneyColumns = CType(resources.GetObject("dgvWebRequests.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequests.Name = "dgvWebRequests"
        Me.dgvWebRequests.Navigator = False
        Me.dgvWebRequests.NavigatorNode = Nothing
        Me.dgvWebRequests.Notifications = False
        Me.dgvWebRequests.PercentColumns = CType(resources.GetObject("dgvWebRequests.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequests.PickerName = Nothing
        Me.dgvWebRequests.ReadOnly = True
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvWebRequests.RowHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.dgvWebRequests.RowHeadersVisible = False
        Me.dgvWebRequests.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvWebRequests.RowsDefaultCellStyle = DataGridViewCellStyle28
        Me.dgvWebRequests.RowTemplate.Height = 19
        Me.dgvWebRequests.SaveColumns = True
        Me.dgvWebRequests.SelectFirstRow = False
        Me.dgvWebRequests.SelectFirstRowValue = -9999
        Me.dgvWebRequests.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvWebRequests.Size = New System.Drawing.Size(524, 356)
        Me.dgvWebRequests.StandardTab = True
        Me.dgvWebRequests.SubduedColumns = CType(resources.GetObject("dgvWebRequests.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequests.TabIndex = 0
        Me.dgvWebRequests.TimeColumns = CType(resources.GetObject("dgvWebRequests.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequests.TimeFormat = Nothing
        Me.dgvWebRequests.WeekdayColumns = CType(resources.GetObject("dgvWebRequests.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlWebRequestFilter
        '
        Me.pnlWebRequestFilter.Controls.Add(Me.cboRoom)
        Me.pnlWebRequestFilter.Controls.Add(Me.lblRoom)
        Me.pnlWebRequestFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlWebRequestFilter.Location = New System.Drawing.Point(0, 0)
        Me.pnlWebRequestFilter.Name = "pnlWebRequestFilter"
        Me.pnlWebRequestFilter.Size = New System.Drawing.Size(524, 28)
        Me.pnlWebRequestFilter.TabIndex = 1
        '
        'cboRoom
        '
        Me.cboRoom.DisplayMember = "Description"
        Me.cboRoom.Enabled = False
        Me.cboRoom.FormattingEnabled = True
        Me.cboRoom.InitialValueIsNothing = False
        Me.cboRoom.Location = New System.Drawing.Point(117, 4)
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.PreventDropDown = False
        Me.cboRoom.SelectNothingFlag = False
        Me.cboRoom.Size = New System.Drawing.Size(150, 21)
        Me.cboRoom.TabIndex = 155
        Me.cboRoom.ValueMember = "ID"
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.Enabled = False
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(3, 3)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(108, 20)
        Me.lblRoom.TabIndex = 156
        Me.lblRoom.Text = "Room:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDashboardControls
        '
        Me.pnlDashboardControls.Controls.Add(Me.pnlCourseUpdatesControls)
        Me.pnlDashboardControls.Controls.Add(Me.pnlNotificationControls)
        Me.pnlDashboardControls.Controls.Add(Me.pnlWaitListControls)
        Me.pnlDashboardControls.Controls.Add(Me.pnlReconfirmDatesControls)
        Me.pnlDashboardControls.Controls.Add(Me.pnlBuildingHoursExceptionsControls)
        Me.pnlDashboardControls.Controls.Add(Me.pnlWebRequestsControls)
        Me.pnlDashboardControls.Controls.Add(Me.pnlWebReservationsControls)
        Me.pnlDashboardControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDashboardControls.Location = New System.Drawing.Point(525, 0)
        Me.pnlDashboardControls.Name = "pnlDashboardControls"
        Me.pnlDashboardControls.Size = New System.Drawing.Size(101, 384)
        Me.pnlDashboardControls.TabIndex = 1
        '
        'pnlCourseUpdatesControls
        '
        Me.pnlCourseUpdatesControls.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesSwap)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesEdit)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesChangeParent)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesUnshare)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesUnselectAll)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesSelectAll)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesShare)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesAssign)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesPrint)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesProcess)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesRefresh)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesOpen)
        Me.pnlCourseUpdatesControls.Controls.Add(Me.btnCourseUpdatesConflicts)
        Me.pnlCourseUpdatesControls.Location = New System.Drawing.Point(0, 0)
        Me.pnlCourseUpdatesControls.Name = "pnlCourseUpdatesControls"
        Me.pnlCourseUpdatesControls.Size = New System.Drawing.Size(101, 384)
        Me.pnlCourseUpdatesControls.TabIndex = 6
        '
        'btnCourseUpdatesSwap
        '
        Me.btnCourseUpdatesSwap.AutoEllipsis = True
        Me.btnCourseUpdatesSwap.Location = New System.Drawing.Point(5, 124)
        Me.btnCourseUpdatesSwap.Name = "btnCourseUpdatesSwap"
        Me.btnCourseUpdatesSwap.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesSwap.TabIndex = 4
        Me.btnCourseUpdatesSwap.Text = "S&wap"
        Me.btnCourseUpdatesSwap.UseVisualStyleBackColor = True
        '
        'btnCourseUpdatesEdit
        '
        Me.btnCourseUpdatesEdit.AutoEllipsis = True
        Me.btnCourseUpdatesEdit.Location = New System.Drawing.Point(5, 70)
        Me.btnCourseUpdatesEdit.Name = "btnCourseUpdatesEdit"
        Me.btnCourseUpdatesEdit.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesEdit.TabIndex = 2
        Me.btnCourseUpdatesEdit.Text = "&Edit"
        Me.btnCourseUpdatesEdit.UseVisualStyleBackColor = True
        '
        'btnCourseUpdatesChangeParent
        '
        Me.btnCourseUpdatesChangeParent.AutoEllipsis = True
        Me.btnCourseUpdatesChangeParent.Location = New System.Drawing.Point(5, 203)
        Me.btnCourseUpdatesChangeParent.Name = "btnCourseUpdatesChangeParent"
        Me.btnCourseUpdatesChangeParent.Size = New System.Drawing.Size(93, 23)
        Me.btnCourseUpdatesChangeParent.TabIndex = 7
    End Sub

End Class
