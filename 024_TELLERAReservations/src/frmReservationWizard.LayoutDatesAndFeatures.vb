Imports System.ComponentModel
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Functions
Imports TELLERA.Reports
Imports ActiveReports6
Imports ActiveReports.Chart
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.QueryRequestDtos
Imports TELLERA.QueryResponseDtos
Imports TELLERA.Client.Core
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.Common.DataAccess


Partial Public Class frmReservationWizard
    Inherits GenericForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationWizard))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cboRoomType.ValueMember = "ID"
        Me.Label13.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label13.AutoEllipsis = True
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.HighlighColor = System.Drawing.Color.Empty
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(0, 10)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(480, 2)
        Me.Label13.TabIndex = 24
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cboFloor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboFloor.DisplayMember = "Description"
        Me.cboFloor.InitialValueIsNothing = False
        Me.cboFloor.Location = New System.Drawing.Point(95, 60)
        Me.cboFloor.Margin = New System.Windows.Forms.Padding(4)
        Me.cboFloor.Name = "cboFloor"
        Me.cboFloor.PreventDropDown = False
        Me.cboFloor.SelectNothingFlag = False
        Me.cboFloor.Size = New System.Drawing.Size(343, 24)
        Me.cboFloor.TabIndex = 1
        Me.cboFloor.ValueMember = "ID"
        Me.pnlSetup.Controls.Add(Me.picSetupTypeSearch)
        Me.pnlSetup.Controls.Add(Me.Label16)
        Me.pnlSetup.Controls.Add(Me.Label17)
        Me.pnlSetup.Controls.Add(Me.txtCapacity)
        Me.pnlSetup.Controls.Add(Me.cboSetupType)
        Me.pnlSetup.Location = New System.Drawing.Point(5, 95)
        Me.pnlSetup.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSetup.Name = "pnlSetup"
        Me.pnlSetup.Size = New System.Drawing.Size(475, 62)
        Me.pnlSetup.TabIndex = 39
        Me.picSetupTypeSearch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picSetupTypeSearch.Image = CType(resources.GetObject("picSetupTypeSearch.Image"), System.Drawing.Image)
        Me.picSetupTypeSearch.Location = New System.Drawing.Point(435, 4)
        Me.picSetupTypeSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.picSetupTypeSearch.Name = "picSetupTypeSearch"
        Me.picSetupTypeSearch.Size = New System.Drawing.Size(12, 12)
        Me.picSetupTypeSearch.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSetupTypeSearch.TabIndex = 135
        Me.picSetupTypeSearch.TabStop = False
        Me.Label16.AutoEllipsis = True
        Me.Label16.HighlighColor = System.Drawing.Color.Empty
        Me.Label16.HighlightBorder = False
        Me.Label16.Location = New System.Drawing.Point(0, 0)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(90, 25)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Setup Type:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label17.AutoEllipsis = True
        Me.Label17.HighlighColor = System.Drawing.Color.Empty
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(0, 35)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 25)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Setup Count:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtCapacity.DecimalPlaces = 0
        Me.txtCapacity.DefaultValue = 0R
        Me.txtCapacity.Location = New System.Drawing.Point(90, 34)
        Me.txtCapacity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtCapacity.MaximumValue = 999999.0R
        Me.txtCapacity.MinimumValue = 0R
        Me.txtCapacity.Name = "txtCapacity"
        Me.txtCapacity.Nullable = False
        Me.txtCapacity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.txtCapacity.Size = New System.Drawing.Size(94, 22)
        Me.txtCapacity.TabIndex = 3
        Me.txtCapacity.Text = "0"
        Me.txtCapacity.Value = 0R
        Me.cboSetupType.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSetupType.DisplayMember = "Description"
        Me.cboSetupType.InitialValueIsNothing = False
        Me.cboSetupType.Location = New System.Drawing.Point(90, 0)
        Me.cboSetupType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSetupType.Name = "cboSetupType"
        Me.cboSetupType.PreventDropDown = False
        Me.cboSetupType.SelectNothingFlag = False
        Me.cboSetupType.Size = New System.Drawing.Size(343, 24)
        Me.cboSetupType.TabIndex = 2
        Me.cboSetupType.ValueMember = "ID"
        Me.Label9.AutoEllipsis = True
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.HighlighColor = System.Drawing.Color.Empty
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(25, 5)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 17)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Search"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.HighlighColor = System.Drawing.Color.Empty
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(5, 15)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(480, 2)
        Me.Label10.TabIndex = 41
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tabFeatures.Controls.Add(Me.btnFeaturesUnselectAll)
        Me.tabFeatures.Controls.Add(Me.dgvFeatures)
        Me.tabFeatures.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tabFeatures.Location = New System.Drawing.Point(4, 25)
        Me.tabFeatures.Margin = New System.Windows.Forms.Padding(4)
        Me.tabFeatures.Name = "tabFeatures"
        Me.tabFeatures.Size = New System.Drawing.Size(492, 332)
        Me.tabFeatures.TabIndex = 1
        Me.tabFeatures.Text = "Features"
        Me.btnFeaturesUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnFeaturesUnselectAll.AutoEllipsis = True
        Me.btnFeaturesUnselectAll.Location = New System.Drawing.Point(0, 291)
        Me.btnFeaturesUnselectAll.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFeaturesUnselectAll.Name = "btnFeaturesUnselectAll"
        Me.btnFeaturesUnselectAll.Size = New System.Drawing.Size(94, 29)
        Me.btnFeaturesUnselectAll.TabIndex = 1
        Me.btnFeaturesUnselectAll.Text = "&Unselect All"
        Me.btnFeaturesUnselectAll.UseVisualStyleBackColor = True
        Me.dgvFeatures.AllowUserToAddRows = False
        Me.dgvFeatures.AllowUserToDeleteRows = False
        Me.dgvFeatures.AllowUserToOrderColumns = True
        Me.dgvFeatures.AllowUserToResizeRows = False
        Me.dgvFeatures.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvFeatures.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFeatures.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFeatures.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFeatures.CheckBoxes = False
        Me.dgvFeatures.ColorColumnWidth = 0!
        Me.dgvFeatures.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeatures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvFeatures.ColumnsSaved = False
        Me.dgvFeatures.ColumnsVisible = 1
        Me.dgvFeatures.DateColumns = CType(resources.GetObject("dgvFeatures.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.DateFormat = Nothing
        Me.dgvFeatures.DecimalColumns = CType(resources.GetObject("dgvFeatures.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeatures.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvFeatures.FrozenColumns = CType(resources.GetObject("dgvFeatures.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.GroupBrowse = False
        Me.dgvFeatures.HiddenColumns = CType(resources.GetObject("dgvFeatures.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.IDColumn = 1
        Me.dgvFeatures.IgnoreSpecialColumns = False
        Me.dgvFeatures.Location = New System.Drawing.Point(0, 0)
        Me.dgvFeatures.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvFeatures.MoneyColumns = CType(resources.GetObject("dgvFeatures.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.Name = "dgvFeatures"
        Me.dgvFeatures.Navigator = False
        Me.dgvFeatures.NavigatorNode = Nothing
        Me.dgvFeatures.Notifications = False
        Me.dgvFeatures.PercentColumns = CType(resources.GetObject("dgvFeatures.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.PickerName = Nothing
        Me.dgvFeatures.ReadOnly = True
        Me.dgvFeatures.RowHeadersVisible = False
        Me.dgvFeatures.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFeatures.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvFeatures.RowTemplate.Height = 19
        Me.dgvFeatures.SaveColumns = True
        Me.dgvFeatures.SelectFirstRow = False
        Me.dgvFeatures.SelectFirstRowValue = -9999
        Me.dgvFeatures.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFeatures.Size = New System.Drawing.Size(490, 286)
        Me.dgvFeatures.StandardTab = True
        Me.dgvFeatures.SubduedColumns = CType(resources.GetObject("dgvFeatures.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.TabIndex = 0
        Me.dgvFeatures.TimeColumns = CType(resources.GetObject("dgvFeatures.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.TimeFormat = Nothing
        Me.dgvFeatures.WeekdayColumns = CType(resources.GetObject("dgvFeatures.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        Me.lblTimeZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTimeZone.AutoEllipsis = True
        Me.lblTimeZone.HighlighColor = System.Drawing.Color.Empty
        Me.lblTimeZone.HighlightBorder = False
        Me.lblTimeZone.Location = New System.Drawing.Point(10, 481)
        Me.lblTimeZone.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTimeZone.Name = "lblTimeZone"
        Me.lblTimeZone.Size = New System.Drawing.Size(80, 25)
        Me.lblTimeZone.TabIndex = 16
        Me.lblTimeZone.Text = "Time Zone:"
        Me.lblTimeZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cboTimeZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboTimeZone.DisplayMember = "Description"
        Me.cboTimeZone.InitialValueIsNothing = False
        Me.cboTimeZone.Location = New System.Drawing.Point(105, 481)
        Me.cboTimeZone.Margin = New System.Windows.Forms.Padding(4)
        Me.cboTimeZone.Name = "cboTimeZone"
        Me.cboTimeZone.PreventDropDown = False
        Me.cboTimeZone.SelectNothingFlag = False
        Me.cboTimeZone.Size = New System.Drawing.Size(319, 24)
        Me.cboTimeZone.TabIndex = 2
        Me.cboTimeZone.ValueMember = "ID"
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlighColor = System.Drawing.Color.Empty
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(230, 451)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 25)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "End:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.timStartTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timStartTime.Location = New System.Drawing.Point(105, 451)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Margin = New System.Windows.Forms.Padding(4)
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(110, 25)
        Me.timStartTime.TabIndex = 0
        Me.timStartTime.TimeFormat = Nothing
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Minutes_30
        Me.timStartTime.TimeSelected = New Date(CType(0, Long))
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlighColor = System.Drawing.Color.Empty
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(10, 451)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 25)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Start:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTime.AutoEllipsis = True
        Me.lblTime.AutoSize = True
        Me.lblTime.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTime.HighlighColor = System.Drawing.Color.Empty
        Me.lblTime.HighlightBorder = False
        Me.lblTime.Location = New System.Drawing.Point(35, 431)
        Me.lblTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(39, 17)
        Me.lblTime.TabIndex = 9
        Me.lblTime.Text = "Time"
        Me.lblTime.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlighColor = System.Drawing.Color.Empty
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(10, 441)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(414, 2)
        Me.Label1.TabIndex = 8
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tabDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabDates.Controls.Add(Me.tabCalendar)
        Me.tabDates.Controls.Add(Me.tabSelectedDates)
        Me.tabDates.Location = New System.Drawing.Point(5, 60)
        Me.tabDates.Margin = New System.Windows.Forms.Padding(4)
        Me.tabDates.Name = "tabDates"
        Me.tabDates.SelectedIndex = 0
        Me.tabDates.Size = New System.Drawing.Size(429, 367)
        Me.tabDates.TabIndex = 26
        Me.tabDates.TabStop = False
        Me.tabCalendar.Controls.Add(Me.picDates)
        Me.tabCalendar.Controls.Add(Me.pnlCalendarButtons)
        Me.tabCalendar.Controls.Add(Me.calCalendar)
        Me.tabCalendar.Location = New System.Drawing.Point(4, 25)
        Me.tabCalendar.Margin = New System.Windows.Forms.Padding(4)
        Me.tabCalendar.Name = "tabCalendar"
        Me.tabCalendar.Size = New System.Drawing.Size(421, 338)
        Me.tabCalendar.TabIndex = 0
        Me.tabCalendar.Text = "Calendar"
        Me.picDates.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picDates.Image = CType(resources.GetObject("picDates.Image"), System.Drawing.Image)
        Me.picDates.Location = New System.Drawing.Point(406, 9)
        Me.picDates.Margin = New System.Windows.Forms.Padding(4)
        Me.picDates.Name = "picDates"
        Me.picDates.Size = New System.Drawing.Size(12, 12)
        Me.picDates.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picDates.TabIndex = 135
        Me.picDates.TabStop = False
        Me.pnlCalendarButtons.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCalendarButtons.Controls.Add(Me.btnClearAllDates)
        Me.pnlCalendarButtons.Controls.Add(Me.btnClearMonth)
        Me.pnlCalendarButtons.Controls.Add(Me.btnDatePattern)
        Me.pnlCalendarButtons.Location = New System.Drawing.Point(10, 304)
        Me.pnlCalendarButtons.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlCalendarButtons.Name = "pnlCalendarButtons"
        Me.pnlCalendarButtons.Size = New System.Drawing.Size(400, 25)
        Me.pnlCalendarButtons.TabIndex = 1
        Me.btnClearAllDates.AutoEllipsis = True
        Me.btnClearAllDates.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnClearAllDates.Location = New System.Drawing.Point(252, 0)
        Me.btnClearAllDates.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClearAllDates.Name = "btnClearAllDates"
        Me.btnClearAllDates.Size = New System.Drawing.Size(126, 25)
        Me.btnClearAllDates.TabIndex = 2
        Me.btnClearAllDates.TabStop = False
        Me.btnClearAllDates.Text = "Clear All"
        Me.btnClearMonth.AutoEllipsis = True
        Me.btnClearMonth.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnClearMonth.Location = New System.Drawing.Point(126, 0)
        Me.btnClearMonth.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClearMonth.Name = "btnClearMonth"
        Me.btnClearMonth.Size = New System.Drawing.Size(126, 25)
        Me.btnClearMonth.TabIndex = 1
        Me.btnClearMonth.TabStop = False
        Me.btnClearMonth.Text = "Clear Month"
        Me.btnDatePattern.AutoEllipsis = True
        Me.btnDatePattern.Dock = System.Windows.Forms.DockStyle.Left
        Me.btnDatePattern.Location = New System.Drawing.Point(0, 0)
        Me.btnDatePattern.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDatePattern.Name = "btnDatePattern"
        Me.btnDatePattern.Size = New System.Drawing.Size(126, 25)
        Me.btnDatePattern.TabIndex = 0
        Me.btnDatePattern.TabStop = False
        Me.btnDatePattern.Text = "Date Pattern"
        Me.calCalendar.AllowBuildingClosedSelection = False
        Me.calCalendar.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.calCalendar.CalendarDayTextLabelColor = System.Drawing.Color.OrangeRed
        Me.calCalendar.CheckBookingLockDate = True
        Me.calCalendar.Cursor = System.Windows.Forms.Cursors.Default
        Me.calCalendar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calCalendar.Location = New System.Drawing.Point(10, 5)
        Me.calCalendar.LockDateSelectors = False
        Me.calCalendar.LockHeaderSelectors = False
        Me.calCalendar.Margin = New System.Windows.Forms.Padding(4)
        Me.calCalendar.Name = "calCalendar"
        Me.calCalendar.OverrideInitialSetup = False
        Me.calCalendar.SelectSingleDay = False
        Me.calCalendar.Size = New System.Drawing.Size(399, 299)
        Me.calCalendar.TabIndex = 0
        Me.calCalendar.TabStop = False
        Me.tabSelectedDates.Controls.Add(Me.btnHolidays)
        Me.tabSelectedDates.Controls.Add(Me.btnGoToDate)
        Me.tabSelectedDates.Controls.Add(Me.btnRemove)
        Me.tabSelectedDates.Controls.Add(Me.dgvSelectedDates)
        Me.tabSelectedDates.Location = New System.Drawing.Point(4, 25)
        Me.tabSelectedDates.Margin = New System.Windows.Forms.Padding(4)
        Me.tabSelectedDates.Name = "tabSelectedDates"
        Me.tabSelectedDates.Size = New System.Drawing.Size(421, 338)
        Me.tabSelectedDates.TabIndex = 1
        Me.tabSelectedDates.Text = "Selected Dates"
        Me.btnHolidays.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnHolidays.AutoEllipsis = True
        Me.btnHolidays.Enabled = False
        Me.btnHolidays.Location = New System.Drawing.Point(310, 70)
        Me.btnHolidays.Margin = New System.Windows.Forms.Padding(4)
        Me.btnHolidays.Name = "btnHolidays"
        Me.btnHolidays.Size = New System.Drawing.Size(106, 29)
        Me.btnHolidays.TabIndex = 3
        Me.btnHolidays.Text = "&Special Dates"
        Me.btnGoToDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoToDate.AutoEllipsis = True
        Me.btnGoToDate.Enabled = False
        Me.btnGoToDate.Location = New System.Drawing.Point(310, 40)
        Me.btnGoToDate.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGoToDate.Name = "btnGoToDate"
        Me.btnGoToDate.Size = New System.Drawing.Size(106, 29)
        Me.btnGoToDate.TabIndex = 2
        Me.btnGoToDate.Text = "&Go To Date"
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.AutoEllipsis = True
        Me.btnRemove.Location = New System.Drawing.Point(310, 10)
        Me.btnRemove.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(106, 29)
        Me.btnRemove.TabIndex = 1
        Me.btnRemove.Text = "&Remove"
        Me.dgvSelectedDates.AllowUserToAddRows = False
        Me.dgvSelectedDates.AllowUserToDeleteRows = False
        Me.dgvSelectedDates.AllowUserToOrderColumns = True
        Me.dgvSelectedDates.AllowUserToResizeRows = False
        Me.dgvSelectedDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvSelectedDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSelectedDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSelectedDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSelectedDates.CheckBoxes = False
        Me.dgvSelectedDates.ColorColumnWidth = 0!
        Me.dgvSelectedDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelectedDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSelectedDates.ColumnsSaved = False
        Me.dgvSelectedDates.ColumnsVisible = 2
        Me.dgvSelectedDates.DateColumns = CType(resources.GetObject("dgvSelectedDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.DateFormat = Nothing
        Me.dgvSelectedDates.DecimalColumns = CType(resources.GetObject("dgvSelectedDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelectedDates.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvSelectedDates.FrozenColumns = CType(resources.GetObject("dgvSelectedDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.GroupBrowse = False
        Me.dgvSelectedDates.HiddenColumns = CType(resources.GetObject("dgvSelectedDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.IDColumn = 2
        Me.dgvSelectedDates.IgnoreSpecialColumns = False
        Me.dgvSelectedDates.Location = New System.Drawing.Point(10, 10)
        Me.dgvSelectedDates.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvSelectedDates.MoneyColumns = CType(resources.GetObject("dgvSelectedDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.Name = "dgvSelectedDates"
        Me.dgvSelectedDates.Navigator = False
        Me.dgvSelectedDates.NavigatorNode = Nothing
        Me.dgvSelectedDates.Notifications = False
        Me.dgvSelectedDates.PercentColumns = CType(resources.GetObject("dgvSelectedDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.PickerName = Nothing
        Me.dgvSelectedDates.ReadOnly = True
        Me.dgvSelectedDates.RowHeadersVisible = False
        Me.dgvSelectedDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelectedDates.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvSelectedDates.RowTemplate.Height = 19
        Me.dgvSelectedDates.SaveColumns = True
        Me.dgvSelectedDates.SelectFirstRow = False
        Me.dgvSelectedDates.SelectFirstRowValue = -9999
        Me.dgvSelectedDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelectedDates.Size = New System.Drawing.Size(299, 310)
        Me.dgvSelectedDates.StandardTab = True
        Me.dgvSelectedDates.SubduedColumns = CType(resources.GetObject("dgvSelectedDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.TabIndex = 0
        Me.dgvSelectedDates.TimeColumns = CType(resources.GetObject("dgvSelectedDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.TimeFormat = Nothing
        Me.dgvSelectedDates.WeekdayColumns = CType(resources.GetObject("dgvSelectedDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        Me.lblNextDay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblNextDay.AutoEllipsis = True
        Me.lblNextDay.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblNextDay.HighlighColor = System.Drawing.Color.Empty
        Me.lblNextDay.HighlightBorder = False
        Me.lblNextDay.Location = New System.Drawing.Point(380, 451)
        Me.lblNextDay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNextDay.Name = "lblNextDay"
        Me.lblNextDay.Size = New System.Drawing.Size(64, 16)
        Me.lblNextDay.TabIndex = 129
        Me.lblNextDay.Text = "Next Day"
        Me.lblNextDay.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblNextDay.Visible = False
        Me.pnlSetupTeardown.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSetupTeardown.Controls.Add(Me.cboSetupTeardown)
        Me.pnlSetupTeardown.Controls.Add(Me.Label24)
        Me.pnlSetupTeardown.Controls.Add(Me.txtSetupHours)
        Me.pnlSetupTeardown.Controls.Add(Me.chkDefaultSetupTeardown)
        Me.pnlSetupTeardown.Controls.Add(Me.Label25)
        Me.pnlSetupTeardown.Controls.Add(Me.txtTeardownHours)
        Me.pnlSetupTeardown.Controls.Add(Me.Label8)
        Me.pnlSetupTeardown.Controls.Add(Me.Label7)
        Me.pnlSetupTeardown.Location = New System.Drawing.Point(5, 517)
        Me.pnlSetupTeardown.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSetupTeardown.Name = "pnlSetupTeardown"
        Me.pnlSetupTeardown.Size = New System.Drawing.Size(429, 55)
        Me.pnlSetupTeardown.TabIndex = 3
        Me.cboSetupTeardown.DisplayMember = "Description"
        Me.cboSetupTeardown.InitialValueIsNothing = False
        Me.cboSetupTeardown.Items.AddRange(New Object() {"Hours", "Minutes"})
        Me.cboSetupTeardown.Location = New System.Drawing.Point(130, 20)
        Me.cboSetupTeardown.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSetupTeardown.Name = "cboSetupTeardown"
        Me.cboSetupTeardown.PreventDropDown = False
        Me.cboSetupTeardown.SelectNothingFlag = False
        Me.cboSetupTeardown.Size = New System.Drawing.Size(79, 24)
        Me.cboSetupTeardown.TabIndex = 1
        Me.cboSetupTeardown.Text = "Minutes"
        Me.cboSetupTeardown.ValueMember = "ID"
        Me.Label24.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label24.AutoEllipsis = True
        Me.Label24.AutoSize = True
        Me.Label24.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label24.HighlighColor = System.Drawing.Color.Empty
        Me.Label24.HighlightBorder = False
        Me.Label24.Location = New System.Drawing.Point(25, 0)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(112, 17)
        Me.Label24.TabIndex = 30
        Me.Label24.Text = "Setup/Teardown"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtSetupHours.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtSetupHours.DecimalPlaces = 0
        Me.txtSetupHours.DefaultValue = 0R
        Me.txtSetupHours.Location = New System.Drawing.Point(265, 20)
        Me.txtSetupHours.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSetupHours.MaximumValue = 1440.0R
        Me.txtSetupHours.MinimumValue = 0R
        Me.txtSetupHours.Name = "txtSetupHours"
        Me.txtSetupHours.Nullable = False
        Me.txtSetupHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.txtSetupHours.Size = New System.Drawing.Size(36, 22)
        Me.txtSetupHours.TabIndex = 2
        Me.txtSetupHours.Text = "0"
        Me.txtSetupHours.Value = 0R
        Me.chkDefaultSetupTeardown.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDefaultSetupTeardown.AutoEllipsis = True
        Me.chkDefaultSetupTeardown.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDefaultSetupTeardown.Location = New System.Drawing.Point(5, 20)
        Me.chkDefaultSetupTeardown.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDefaultSetupTeardown.Name = "chkDefaultSetupTeardown"
        Me.chkDefaultSetupTeardown.Size = New System.Drawing.Size(115, 30)
        Me.chkDefaultSetupTeardown.TabIndex = 0
        Me.chkDefaultSetupTeardown.Text = "Use Default:"
        Me.Label25.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label25.AutoEllipsis = True
        Me.Label25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label25.HighlighColor = System.Drawing.Color.Empty
        Me.Label25.HighlightBorder = False
        Me.Label25.Location = New System.Drawing.Point(5, 10)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(414, 2)
        Me.Label25.TabIndex = 29
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtTeardownHours.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtTeardownHours.DecimalPlaces = 0
        Me.txtTeardownHours.DefaultValue = 0R
        Me.txtTeardownHours.Location = New System.Drawing.Point(382, 20)
        Me.txtTeardownHours.Margin = New System.Windows.Forms.Padding(4)
        Me.txtTeardownHours.MaximumValue = 1440.0R
        Me.txtTeardownHours.MinimumValue = 0R
        Me.txtTeardownHours.Name = "txtTeardownHours"
        Me.txtTeardownHours.Nullable = False
        Me.txtTeardownHours.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.txtTeardownHours.Size = New System.Drawing.Size(36, 22)
        Me.txtTeardownHours.TabIndex = 3
        Me.txtTeardownHours.Text = "0"
        Me.txtTeardownHours.Value = 0R
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlighColor = System.Drawing.Color.Empty
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(308, 20)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(75, 25)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "Teardown:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoEllipsis = True
        Me.Label7.HighlighColor = System.Drawing.Color.Empty
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(215, 20)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 25)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Setup:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(886, 2)
        Me.mnuOptions.Margin = New System.Windows.Forms.Padding(4)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOptions.MenuText = "&Options"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.Size = New System.Drawing.Size(60, 24)
        Me.mnuOptions.TabIndex = 46
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblProximityCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblProximityCode.AutoEllipsis = True
        Me.lblProximityCode.HighlighColor = System.Drawing.Color.Empty
        Me.lblProximityCode.HighlightBorder = False
        Me.lblProximityCode.Location = New System.Drawing.Point(386, 613)
        Me.lblProximityCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblProximityCode.Name = "lblProximityCode"
        Me.lblProximityCode.Size = New System.Drawing.Size(105, 25)
        Me.lblProximityCode.TabIndex = 8
        Me.lblProximityCode.Text = "Proximity Code:"
        Me.lblProximityCode.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblProximityCode.Visible = False
        Me.txtProximityCode.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtProximityCode.Location = New System.Drawing.Point(491, 613)
        Me.txtProximityCode.Margin = New System.Windows.Forms.Padding(4)
        Me.txtProximityCode.Name = "txtProximityCode"
        Me.txtProximityCode.Size = New System.Drawing.Size(154, 22)
        Me.txtProximityCode.TabIndex = 10
        Me.txtProximityCode.Visible = False
        Me.tabRoomsAvailable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabRoomsAvailable.Controls.Add(Me.tabAvailable)
        Me.tabRoomsAvailable.Controls.Add(Me.tabConflict)
        Me.tabRoomsAvailable.Location = New System.Drawing.Point(10, 5)
        Me.tabRoomsAvailable.Margin = New System.Windows.Forms.Padding(4)
        Me.tabRoomsAvailable.Name = "tabRoomsAvailable"
        Me.tabRoomsAvailable.SelectedIndex = 0
        Me.tabRoomsAvailable.Size = New System.Drawing.Size(931, 558)
        Me.tabRoomsAvailable.TabIndex = 0
        Me.tabAvailable.Controls.Add(Me.splPanel2)
        Me.tabAvailable.Location = New System.Drawing.Point(4, 25)
        Me.tabAvailable.Margin = New System.Windows.Forms.Padding(4)
        Me.tabAvailable.Name = "tabAvailable"
        Me.tabAvailable.Size = New System.Drawing.Size(923, 529)
        Me.tabAvailable.TabIndex = 0
        Me.tabAvailable.Text = "Available"
        Me.splPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splPanel2.Location = New System.Drawing.Point(0, 0)
        Me.splPanel2.Margin = New System.Windows.Forms.Padding(4)
        Me.splPanel2.Name = "splPanel2"
        Me.splPanel2.Panel1.Controls.Add(Me.dgvAvailable)
        Me.splPanel2.Panel1.Controls.Add(Me.Panel1)
        Me.splPanel2.Panel1.Controls.Add(Me.Panel2)
        Me.splPanel2.Panel1MinSize = 420
        Me.splPanel2.Panel2.Controls.Add(Me.dgvSelected)
        Me.splPanel2.Panel2MinSize = 100
        Me.splPanel2.Size = New System.Drawing.Size(923, 529)
        Me.splPanel2.SplitterDistance = 637
        Me.splPanel2.SplitterWidth = 8
        Me.splPanel2.TabIndex = 14
        Me.dgvAvailable.AllowUserToAddRows = False
        Me.dgvAvailable.AllowUserToDeleteRows = False
        Me.dgvAvailable.AllowUserToOrderColumns = True
        Me.dgvAvailable.AllowUserToResizeRows = False
        Me.dgvAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAvailable.CheckBoxes = False
        Me.dgvAvailable.ColorColumnWidth = 0!
        Me.dgvAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvAvailable.ColumnsSaved = False
        Me.dgvAvailable.ColumnsVisible = 5
        Me.dgvAvailable.DateColumns = CType(resources.GetObject("dgvAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DateFormat = Nothing
        Me.dgvAvailable.DecimalColumns = CType(resources.GetObject("dgvAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAvailable.FrozenColumns = CType(resources.GetObject("dgvAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.GroupBrowse = False
        Me.dgvAvailable.HiddenColumns = CType(resources.GetObject("dgvAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.IDColumn = 5
        Me.dgvAvailable.IgnoreSpecialColumns = False
        Me.dgvAvailable.Location = New System.Drawing.Point(0, 0)
        Me.dgvAvailable.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvAvailable.MoneyColumns = CType(resources.GetObject("dgvAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.Name = "dgvAvailable"
        Me.dgvAvailable.Navigator = False
        Me.dgvAvailable.NavigatorNode = Nothing
        Me.dgvAvailable.Notifications = False
        Me.dgvAvailable.PercentColumns = CType(resources.GetObject("dgvAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.PickerName = Nothing
        Me.dgvAvailable.ReadOnly = True
        Me.dgvAvailable.RowHeadersVisible = False
        Me.dgvAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAvailable.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvAvailable.RowTemplate.Height = 19
        Me.dgvAvailable.SaveColumns = True
        Me.dgvAvailable.SelectFirstRow = False
        Me.dgvAvailable.SelectFirstRowValue = -9999
        Me.dgvAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAvailable.Size = New System.Drawing.Size(567, 480)
        Me.dgvAvailable.StandardTab = True
        Me.dgvAvailable.SubduedColumns = CType(resources.GetObject("dgvAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TabIndex = 0
        Me.dgvAvailable.TimeColumns = CType(resources.GetObject("dgvAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TimeFormat = Nothing
        Me.dgvAvailable.WeekdayColumns = CType(resources.GetObject("dgvAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        Me.Panel1.Controls.Add(Me.btnBuildingHours)
        Me.Panel1.Controls.Add(Me.lblAvailableAllDay)
        Me.Panel1.Controls.Add(Me.lblLegend)
        Me.Panel1.Controls.Add(Me.btnRoomInfo)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 480)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(567, 49)
        Me.Panel1.TabIndex = 0
        Me.btnBuildingHours.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBuildingHours.AutoEllipsis = True
        Me.btnBuildingHours.Location = New System.Drawing.Point(430, 11)
        Me.btnBuildingHours.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBuildingHours.Name = "btnBuildingHours"
        Me.btnBuildingHours.Size = New System.Drawing.Size(130, 29)
        Me.btnBuildingHours.TabIndex = 7
        Me.btnBuildingHours.Text = "&Building Hours"
        Me.lblAvailableAllDay.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblAvailableAllDay.AutoEllipsis = True
        Me.lblAvailableAllDay.AutoSize = True
        Me.lblAvailableAllDay.HighlighColor = System.Drawing.Color.Empty
        Me.lblAvailableAllDay.HighlightBorder = False
        Me.lblAvailableAllDay.Location = New System.Drawing.Point(9, 28)
        Me.lblAvailableAllDay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAvailableAllDay.Name = "lblAvailableAllDay"
        Me.lblAvailableAllDay.Size = New System.Drawing.Size(122, 17)
        Me.lblAvailableAllDay.TabIndex = 13
        Me.lblAvailableAllDay.Text = "* Available All Day"
        Me.lblAvailableAllDay.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLegend.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblLegend.AutoEllipsis = True
    End Sub

End Class
