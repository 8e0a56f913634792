Partial Class frmReservationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationWizard))
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabOther.Controls.Add(Me.lblEstimatedCount)
        Me.tabOther.Controls.Add(Me.numEstimatedCount)
        Me.tabOther.Controls.Add(Me.lblEventCoordinator)
        Me.tabOther.Controls.Add(Me.cboEventCoordinator)
        Me.tabOther.Controls.Add(Me.lblCalendarStyle)
        Me.tabOther.Controls.Add(Me.cboCalendarStyle)
        Me.tabOther.Location = New System.Drawing.Point(4, 25)
        Me.tabOther.Margin = New System.Windows.Forms.Padding(4)
        Me.tabOther.Name = "tabOther"
        Me.tabOther.Size = New System.Drawing.Size(932, 242)
        Me.tabOther.TabIndex = 2
        Me.tabOther.Text = "Other"
        Me.tabOther.UseVisualStyleBackColor = True
        '
        'txtURL
        '
        Me.txtURL.Location = New System.Drawing.Point(205, 114)
        Me.txtURL.Margin = New System.Windows.Forms.Padding(4)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtURL.Size = New System.Drawing.Size(470, 22)
        Me.txtURL.TabIndex = 3
        Me.txtURL.Tag = "URL"
        '
        'picURL
        '
        Me.picURL.Image = CType(resources.GetObject("picURL.Image"), System.Drawing.Image)
        Me.picURL.Location = New System.Drawing.Point(675, 120)
        Me.picURL.Margin = New System.Windows.Forms.Padding(4)
        Me.picURL.Name = "picURL"
        Me.picURL.Size = New System.Drawing.Size(12, 12)
        Me.picURL.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picURL.TabIndex = 100
        Me.picURL.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlighColor = System.Drawing.Color.Empty
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(10, 112)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(184, 25)
        Me.Label6.TabIndex = 99
        Me.Label6.Text = "URL:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picCalendarStyle
        '
        Me.picCalendarStyle.Image = CType(resources.GetObject("picCalendarStyle.Image"), System.Drawing.Image)
        Me.picCalendarStyle.Location = New System.Drawing.Point(460, 85)
        Me.picCalendarStyle.Margin = New System.Windows.Forms.Padding(4)
        Me.picCalendarStyle.Name = "picCalendarStyle"
        Me.picCalendarStyle.Size = New System.Drawing.Size(12, 12)
        Me.picCalendarStyle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picCalendarStyle.TabIndex = 97
        Me.picCalendarStyle.TabStop = False
        '
        'picEstimatedCount
        '
        Me.picEstimatedCount.Image = CType(resources.GetObject("picEstimatedCount.Image"), System.Drawing.Image)
        Me.picEstimatedCount.Location = New System.Drawing.Point(295, 50)
        Me.picEstimatedCount.Margin = New System.Windows.Forms.Padding(4)
        Me.picEstimatedCount.Name = "picEstimatedCount"
        Me.picEstimatedCount.Size = New System.Drawing.Size(12, 12)
        Me.picEstimatedCount.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEstimatedCount.TabIndex = 96
        Me.picEstimatedCount.TabStop = False
        '
        'picEventCoordinator
        '
        Me.picEventCoordinator.Image = CType(resources.GetObject("picEventCoordinator.Image"), System.Drawing.Image)
        Me.picEventCoordinator.Location = New System.Drawing.Point(460, 15)
        Me.picEventCoordinator.Margin = New System.Windows.Forms.Padding(4)
        Me.picEventCoordinator.Name = "picEventCoordinator"
        Me.picEventCoordinator.Size = New System.Drawing.Size(12, 12)
        Me.picEventCoordinator.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEventCoordinator.TabIndex = 95
        Me.picEventCoordinator.TabStop = False
        '
        'lblEstimatedCount
        '
        Me.lblEstimatedCount.AutoEllipsis = True
        Me.lblEstimatedCount.HighlighColor = System.Drawing.Color.Empty
        Me.lblEstimatedCount.HighlightBorder = False
        Me.lblEstimatedCount.Location = New System.Drawing.Point(10, 45)
        Me.lblEstimatedCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEstimatedCount.Name = "lblEstimatedCount"
        Me.lblEstimatedCount.Size = New System.Drawing.Size(190, 25)
        Me.lblEstimatedCount.TabIndex = 94
        Me.lblEstimatedCount.Text = "Estimated Event Attendance:"
        Me.lblEstimatedCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numEstimatedCount
        '
        Me.numEstimatedCount.DecimalPlaces = 0
        Me.numEstimatedCount.DefaultValue = 0.0R
        Me.numEstimatedCount.Location = New System.Drawing.Point(205, 45)
        Me.numEstimatedCount.Margin = New System.Windows.Forms.Padding(4)
        Me.numEstimatedCount.MaximumValue = 999999.0R
        Me.numEstimatedCount.MinimumValue = 0.0R
        Me.numEstimatedCount.Name = "numEstimatedCount"
        Me.numEstimatedCount.Nullable = False
        Me.numEstimatedCount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.numEstimatedCount.Size = New System.Drawing.Size(89, 22)
        Me.numEstimatedCount.TabIndex = 1
        Me.numEstimatedCount.Tag = "EstimatedCount"
        Me.numEstimatedCount.Text = "0"
        Me.numEstimatedCount.Value = 0.0R
        '
        'lblEventCoordinator
        '
        Me.lblEventCoordinator.AutoEllipsis = True
        Me.lblEventCoordinator.HighlighColor = System.Drawing.Color.Empty
        Me.lblEventCoordinator.HighlightBorder = False
        Me.lblEventCoordinator.Location = New System.Drawing.Point(10, 10)
        Me.lblEventCoordinator.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEventCoordinator.Name = "lblEventCoordinator"
        Me.lblEventCoordinator.Size = New System.Drawing.Size(190, 25)
        Me.lblEventCoordinator.TabIndex = 80
        Me.lblEventCoordinator.Text = "Event Coordinator:"
        Me.lblEventCoordinator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEventCoordinator
        '
        Me.cboEventCoordinator.DisplayMember = "Description"
        Me.cboEventCoordinator.InitialValueIsNothing = False
        Me.cboEventCoordinator.Location = New System.Drawing.Point(205, 10)
        Me.cboEventCoordinator.Margin = New System.Windows.Forms.Padding(4)
        Me.cboEventCoordinator.Name = "cboEventCoordinator"
        Me.cboEventCoordinator.PreventDropDown = False
        Me.cboEventCoordinator.SelectNothingFlag = False
        Me.cboEventCoordinator.Size = New System.Drawing.Size(254, 24)
        Me.cboEventCoordinator.TabIndex = 0
        Me.cboEventCoordinator.Tag = "EventCoordID"
        Me.cboEventCoordinator.ValueMember = "ID"
        '
        'lblCalendarStyle
        '
        Me.lblCalendarStyle.AutoEllipsis = True
        Me.lblCalendarStyle.HighlighColor = System.Drawing.Color.Empty
        Me.lblCalendarStyle.HighlightBorder = False
        Me.lblCalendarStyle.Location = New System.Drawing.Point(10, 80)
        Me.lblCalendarStyle.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCalendarStyle.Name = "lblCalendarStyle"
        Me.lblCalendarStyle.Size = New System.Drawing.Size(190, 25)
        Me.lblCalendarStyle.TabIndex = 92
        Me.lblCalendarStyle.Text = "Calendar Style:"
        Me.lblCalendarStyle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCalendarStyle.Visible = False
        '
        'cboCalendarStyle
        '
        Me.cboCalendarStyle.DisplayMember = "Description"
        Me.cboCalendarStyle.InitialValueIsNothing = False
        Me.cboCalendarStyle.Location = New System.Drawing.Point(205, 80)
        Me.cboCalendarStyle.Margin = New System.Windows.Forms.Padding(4)
        Me.cboCalendarStyle.Name = "cboCalendarStyle"
        Me.cboCalendarStyle.PreventDropDown = False
        Me.cboCalendarStyle.SelectNothingFlag = True
        Me.cboCalendarStyle.Size = New System.Drawing.Size(254, 24)
        Me.cboCalendarStyle.TabIndex = 2
        Me.cboCalendarStyle.Tag = "CalendarStyleID"
        Me.cboCalendarStyle.ValueMember = "ID"
        Me.cboCalendarStyle.Visible = False
        '
        'tabVirtual
        '
        Me.tabVirtual.Controls.Add(Me.lblLoadingTemplates)
        Me.tabVirtual.Controls.Add(Me.picLoadingTemplates)
        Me.tabVirtual.Controls.Add(Me.picWebTemplate)
        Me.tabVirtual.Controls.Add(Me.cboWebTemplate)
        Me.tabVirtual.Controls.Add(Me.lblWebTemplate)
        Me.tabVirtual.Controls.Add(Me.picWebUser)
        Me.tabVirtual.Controls.Add(Me.btnResetWebUser)
        Me.tabVirtual.Controls.Add(Me.btnSearchWebUser)
        Me.tabVirtual.Controls.Add(Me.txtWebUser)
        Me.tabVirtual.Controls.Add(Me.lblWebUser)
        Me.tabVirtual.Location = New System.Drawing.Point(4, 25)
        Me.tabVirtual.Margin = New System.Windows.Forms.Padding(4)
        Me.tabVirtual.Name = "tabVirtual"
        Me.tabVirtual.Size = New System.Drawing.Size(932, 242)
        Me.tabVirtual.TabIndex = 3
        Me.tabVirtual.Text = "Everyday User Applications"
        Me.tabVirtual.UseVisualStyleBackColor = True
        '
        'lblLoadingTemplates
        '
        Me.lblLoadingTemplates.AutoEllipsis = True
        Me.lblLoadingTemplates.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLoadingTemplates.HighlighColor = System.Drawing.Color.Empty
        Me.lblLoadingTemplates.HighlightBorder = False
        Me.lblLoadingTemplates.Location = New System.Drawing.Point(179, 44)
        Me.lblLoadingTemplates.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLoadingTemplates.Name = "lblLoadingTemplates"
        Me.lblLoadingTemplates.Size = New System.Drawing.Size(186, 22)
        Me.lblLoadingTemplates.TabIndex = 127
        Me.lblLoadingTemplates.Text = "Loading Templates..."
        Me.lblLoadingTemplates.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLoadingTemplates.Visible = False
        '
        'picLoadingTemplates
        '
        Me.picLoadingTemplates.Image = CType(resources.GetObject("picLoadingTemplates.Image"), System.Drawing.Image)
        Me.picLoadingTemplates.Location = New System.Drawing.Point(365, 44)
        Me.picLoadingTemplates.Margin = New System.Windows.Forms.Padding(4)
        Me.picLoadingTemplates.Name = "picLoadingTemplates"
        Me.picLoadingTemplates.Size = New System.Drawing.Size(24, 24)
        Me.picLoadingTemplates.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picLoadingTemplates.TabIndex = 126
        Me.picLoadingTemplates.TabStop = False
        Me.picLoadingTemplates.Visible = False
        '
        'picWebTemplate
        '
        Me.picWebTemplate.Image = CType(resources.GetObject("picWebTemplate.Image"), System.Drawing.Image)
        Me.picWebTemplate.Location = New System.Drawing.Point(390, 46)
        Me.picWebTemplate.Margin = New System.Windows.Forms.Padding(4)
        Me.picWebTemplate.Name = "picWebTemplate"
        Me.picWebTemplate.Size = New System.Drawing.Size(12, 12)
        Me.picWebTemplate.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWebTemplate.TabIndex = 125
        Me.picWebTemplate.TabStop = False
        '
        'cboWebTemplate
        '
        Me.cboWebTemplate.DisplayMember = "Description"
        Me.cboWebTemplate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboWebTemplate.InitialValueIsNothing = False
        Me.cboWebTemplate.Location = New System.Drawing.Point(178, 42)
        Me.cboWebTemplate.Margin = New System.Windows.Forms.Padding(4)
        Me.cboWebTemplate.Name = "cboWebTemplate"
        Me.cboWebTemplate.PreventDropDown = False
        Me.cboWebTemplate.SelectNothingFlag = False
        Me.cboWebTemplate.Size = New System.Drawing.Size(212, 24)
        Me.cboWebTemplate.TabIndex = 2
        Me.cboWebTemplate.Tag = "WebTemplateID"
        Me.cboWebTemplate.ValueMember = "ID"
        '
        'lblWebTemplate
        '
        Me.lblWebTemplate.AutoEllipsis = True
        Me.lblWebTemplate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWebTemplate.HighlighColor = System.Drawing.Color.Empty
        Me.lblWebTemplate.HighlightBorder = False
        Me.lblWebTemplate.Location = New System.Drawing.Point(10, 41)
        Me.lblWebTemplate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWebTemplate.Name = "lblWebTemplate"
        Me.lblWebTemplate.Size = New System.Drawing.Size(160, 25)
        Me.lblWebTemplate.TabIndex = 124
        Me.lblWebTemplate.Text = "Process Template:"
        Me.lblWebTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picWebUser
        '
        Me.picWebUser.Image = CType(resources.GetObject("picWebUser.Image"), System.Drawing.Image)
        Me.picWebUser.Location = New System.Drawing.Point(390, 16)
        Me.picWebUser.Margin = New System.Windows.Forms.Padding(4)
        Me.picWebUser.Name = "picWebUser"
        Me.picWebUser.Size = New System.Drawing.Size(12, 12)
        Me.picWebUser.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picWebUser.TabIndex = 124
        Me.picWebUser.TabStop = False
        '
        'btnResetWebUser
        '
        Me.btnResetWebUser.AutoEllipsis = True
        Me.btnResetWebUser.Location = New System.Drawing.Point(440, 9)
        Me.btnResetWebUser.Margin = New System.Windows.Forms.Padding(4)
        Me.btnResetWebUser.Name = "btnResetWebUser"
        Me.btnResetWebUser.Size = New System.Drawing.Size(60, 28)
        Me.btnResetWebUser.TabIndex = 1
        Me.btnResetWebUser.Text = "&Reset"
        '
        'btnSearchWebUser
        '
        Me.btnSearchWebUser.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearchWebUser.Image = CType(resources.GetObject("btnSearchWebUser.Image"), System.Drawing.Image)
        Me.btnSearchWebUser.Location = New System.Drawing.Point(405, 9)
        Me.btnSearchWebUser.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSearchWebUser.Name = "btnSearchWebUser"
        Me.btnSearchWebUser.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchWebUser.TabIndex = 0
        Me.btnSearchWebUser.Tag = "WebUserID"
        '
        'txtWebUser
        '
        Me.txtWebUser.Location = New System.Drawing.Point(179, 10)
        Me.txtWebUser.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWebUser.Name = "txtWebUser"
        Me.txtWebUser.ReadOnly = True
        Me.txtWebUser.Size = New System.Drawing.Size(210, 22)
        Me.txtWebUser.TabIndex = 1
        Me.txtWebUser.TabStop = False
        Me.txtWebUser.Tag = ""
        '
        'lblWebUser
        '
        Me.lblWebUser.AutoEllipsis = True
        Me.lblWebUser.HighlighColor = System.Drawing.Color.Empty
        Me.lblWebUser.HighlightBorder = False
        Me.lblWebUser.Location = New System.Drawing.Point(10, 10)
        Me.lblWebUser.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWebUser.Name = "lblWebUser"
        Me.lblWebUser.Size = New System.Drawing.Size(160, 25)
        Me.lblWebUser.TabIndex = 123
        Me.lblWebUser.Text = "Everyday User:"
        Me.lblWebUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabUDFs
        '
        Me.tabUDFs.Controls.Add(Me.dgvUDFs)
        Me.tabUDFs.Controls.Add(Me.pnlUDFControls)
        Me.tabUDFs.Location = New System.Drawing.Point(4, 25)
        Me.tabUDFs.Margin = New System.Windows.Forms.Padding(4)
        Me.tabUDFs.Name = "tabUDFs"
        Me.tabUDFs.Size = New System.Drawing.Size(932, 242)
        Me.tabUDFs.TabIndex = 5
        Me.tabUDFs.Text = "User Defined Fields"
        Me.tabUDFs.UseVisualStyleBackColor = True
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
        Me.dgvUDFs.ColorColumnWidth = 0.0!
        Me.dgvUDFs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvUDFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUDFs.ColumnsSaved = False
        Me.dgvUDFs.ColumnsVisible = 4
        Me.dgvUDFs.DateColumns = CType(resources.GetObject("dgvUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DateFormat = Nothing
        Me.dgvUDFs.DecimalColumns = CType(resources.GetObject("dgvUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DecimalPlaces = 2
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvUDFs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvUDFs.FrozenColumns = CType(resources.GetObject("dgvUDFs.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.GroupBrowse = False
        Me.dgvUDFs.HiddenColumns = CType(resources.GetObject("dgvUDFs.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.IDColumn = 4
        Me.dgvUDFs.IgnoreSpecialColumns = False
        Me.dgvUDFs.Location = New System.Drawing.Point(0, 0)
        Me.dgvUDFs.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvUDFs.MoneyColumns = CType(resources.GetObject("dgvUDFs.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.MultiSelect = False
        Me.dgvUDFs.Name = "dgvUDFs"
        Me.dgvUDFs.Navigator = False
        Me.dgvUDFs.NavigatorNode = Nothing
        Me.dgvUDFs.Notifications = False
        Me.dgvUDFs.PercentColumns = CType(resources.GetObject("dgvUDFs.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.PickerName = Nothing
        Me.dgvUDFs.ReadOnly = True
        Me.dgvUDFs.RowHeadersVisible = False
        Me.dgvUDFs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvUDFs.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvUDFs.RowTemplate.Height = 19
        Me.dgvUDFs.SaveColumns = True
        Me.dgvUDFs.SelectFirstRow = False
        Me.dgvUDFs.SelectFirstRowValue = -9999
        Me.dgvUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUDFs.Size = New System.Drawing.Size(818, 242)
        Me.dgvUDFs.StandardTab = True
        Me.dgvUDFs.SubduedColumns = CType(resources.GetObject("dgvUDFs.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TabIndex = 0
        Me.dgvUDFs.Tag = "UDFs"
        Me.dgvUDFs.TimeColumns = CType(resources.GetObject("dgvUDFs.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TimeFormat = Nothing
        Me.dgvUDFs.WeekdayColumns = CType(resources.GetObject("dgvUDFs.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlUDFControls
        '
        Me.pnlUDFControls.Controls.Add(Me.btnClearValue)
        Me.pnlUDFControls.Controls.Add(Me.picUDFs)
        Me.pnlUDFControls.Controls.Add(Me.btnUDFSetValue)
        Me.pnlUDFControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlUDFControls.Location = New System.Drawing.Point(818, 0)
        Me.pnlUDFControls.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlUDFControls.Name = "pnlUDFControls"
        Me.pnlUDFControls.Size = New System.Drawing.Size(114, 242)
        Me.pnlUDFControls.TabIndex = 2
        '
        'btnClearValue
        '
        Me.btnClearValue.AutoEllipsis = True
        Me.btnClearValue.Location = New System.Drawing.Point(16, 36)
        Me.btnClearValue.Margin = New System.Windows.Forms.Padding(4)
        Me.btnClearValue.Name = "btnClearValue"
        Me.btnClearValue.Size = New System.Drawing.Size(94, 29)
        Me.btnClearValue.TabIndex = 2
        Me.btnClearValue.Text = "C&lear Value"
        Me.btnClearValue.UseVisualStyleBackColor = True
        '
        'picUDFs
        '
        Me.picUDFs.Image = CType(resources.GetObject("picUDFs.Image"), System.Drawing.Image)
        Me.picUDFs.Location = New System.Drawing.Point(0, 4)
        Me.picUDFs.Margin = New System.Windows.Forms.Padding(4)
        Me.picUDFs.Name = "picUDFs"
        Me.picUDFs.Size = New System.Drawing.Size(12, 12)
        Me.picUDFs.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picUDFs.TabIndex = 68
        Me.picUDFs.TabStop = False
        '
        'btnUDFSetValue
        '
        Me.btnUDFSetValue.AutoEllipsis = True
        Me.btnUDFSetValue.Location = New System.Drawing.Point(16, 2)
        Me.btnUDFSetValue.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUDFSetValue.Name = "btnUDFSetValue"
        Me.btnUDFSetValue.Size = New System.Drawing.Size(94, 29)
        Me.btnUDFSetValue.TabIndex = 1
        Me.btnUDFSetValue.Text = "Set &Value"
        Me.btnUDFSetValue.UseVisualStyleBackColor = True
        '
        'tabVideoConference
        '
        Me.tabVideoConference.Controls.Add(Me.picHostLocation)
        Me.tabVideoConference.Controls.Add(Me.cboHostLocation)
        Me.tabVideoConference.Controls.Add(Me.Label15)
        Me.tabVideoConference.Location = New System.Drawing.Point(4, 25)
        Me.tabVideoConference.Margin = New System.Windows.Forms.Padding(4)
        Me.tabVideoConference.Name = "tabVideoConference"
        Me.tabVideoConference.Size = New System.Drawing.Size(932, 242)
        Me.tabVideoConference.TabIndex = 6
        Me.tabVideoConference.Text = "Video Conference"
        Me.tabVideoConference.UseVisualStyleBackColor = True
        '
        'picHostLocation
        '
        Me.picHostLocation.Image = CType(resources.GetObject("picHostLocation.Image"), System.Drawing.Image)
        Me.picHostLocation.Location = New System.Drawing.Point(401, 20)
        Me.picHostLocation.Margin = New System.Windows.Forms.Padding(4)
        Me.picHostLocation.Name = "picHostLocation"
        Me.picHostLocation.Size = New System.Drawing.Size(12, 12)
        Me.picHostLocation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picHostLocation.TabIndex = 71
        Me.picHostLocation.TabStop = False
        '
        'cboHostLocation
        '
        Me.cboHostLocation.DisplayMember = "Description"
        Me.cboHostLocation.InitialValueIsNothing = False
        Me.cboHostLocation.Location = New System.Drawing.Point(146, 15)
        Me.cboHostLocation.Margin = New System.Windows.Forms.Padding(4)
        Me.cboHostLocation.Name = "cboHostLocation"
        Me.cboHostLocation.PreventDropDown = False
        Me.cboHostLocation.SelectNothingFlag = False
        Me.cboHostLocation.Size = New System.Drawing.Size(254, 24)
        Me.cboHostLocation.TabIndex = 69
        Me.cboHostLocation.Tag = "VideoConference"
        Me.cboHostLocation.ValueMember = "ID"
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.HighlighColor = System.Drawing.Color.Empty
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(6, 15)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(135, 25)
        Me.Label15.TabIndex = 70
        Me.Label15.Text = "Host Location:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imgFields
        '
        Me.imgFields.ImageStream = CType(resources.GetObject("imgFields.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgFields.TransparentColor = System.Drawing.Color.Transparent
        Me.imgFields.Images.SetKeyName(0, "stop_16.gif")
        '
        'pnlSecondContactInfo
        '
        Me.pnlSecondContactInfo.Controls.Add(Me.lcbAltPhoneLabel)
        Me.pnlSecondContactInfo.Controls.Add(Me.lcbAltFaxLabel)
        Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactEmail)
        Me.pnlSecondContactInfo.Controls.Add(Me.Label38)
        Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactFax)
        Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactPhone)
        Me.pnlSecondContactInfo.Enabled = False
        Me.pnlSecondContactInfo.Location = New System.Drawing.Point(455, 220)
        Me.pnlSecondContactInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlSecondContactInfo.Name = "pnlSecondContactInfo"
        Me.pnlSecondContactInfo.Size = New System.Drawing.Size(496, 65)
        Me.pnlSecondContactInfo.TabIndex = 13
        '
        'lcbAltPhoneLabel
        '
        Me.lcbAltPhoneLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbAltPhoneLabel.DataSource = Nothing
        Me.lcbAltPhoneLabel.DisplayMember = "Description"
        Me.lcbAltPhoneLabel.DroppedDown = False
        Me.lcbAltPhoneLabel.LabelText = ""
        Me.lcbAltPhoneLabel.Location = New System.Drawing.Point(4, 5)
        Me.lcbAltPhoneLabel.Margin = New System.Windows.Forms.Padding(4)
        Me.lcbAltPhoneLabel.Name = "lcbAltPhoneLabel"
        Me.lcbAltPhoneLabel.SelectedIndex = -1
        Me.lcbAltPhoneLabel.SelectedItem = Nothing
        Me.lcbAltPhoneLabel.SelectedValue = -9999
        Me.lcbAltPhoneLabel.Size = New System.Drawing.Size(105, 25)
        Me.lcbAltPhoneLabel.TabIndex = 73
        Me.lcbAltPhoneLabel.TabStop = False
        Me.lcbAltPhoneLabel.ValueMember = "ID"
        '
        'lcbAltFaxLabel
        '
        Me.lcbAltFaxLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbAltFaxLabel.DataSource = Nothing
        Me.lcbAltFaxLabel.DisplayMember = "Description"
        Me.lcbAltFaxLabel.DroppedDown = False
        Me.lcbAltFaxLabel.LabelText = ""
        Me.lcbAltFaxLabel.Location = New System.Drawing.Point(250, 4)
        Me.lcbAltFaxLabel.Margin = New System.Windows.Forms.Padding(4)
        Me.lcbAltFaxLabel.Name = "lcbAltFaxLabel"
        Me.lcbAltFaxLabel.SelectedIndex = -1
        Me.lcbAltFaxLabel.SelectedItem = Nothing
        Me.lcbAltFaxLabel.SelectedValue = -9999
        Me.lcbAltFaxLabel.Size = New System.Drawing.Size(105, 25)
        Me.lcbAltFaxLabel.TabIndex = 72
        Me.lcbAltFaxLabel.TabStop = False
        Me.lcbAltFaxLabel.ValueMember = "ID"
        '
        'txtSecondContactEmail
        '
        Me.txtSecondContactEmail.Location = New System.Drawing.Point(116, 34)
        Me.txtSecondContactEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSecondContactEmail.Name = "txtSecondContactEmail"
        Me.txtSecondContactEmail.Size = New System.Drawing.Size(365, 22)
        Me.txtSecondContactEmail.TabIndex = 2
        Me.txtSecondContactEmail.Tag = "AltEmailAddress"
        '
        'Label38
        '
        Me.Label38.AutoEllipsis = True
        Me.Label38.HighlighColor = System.Drawing.Color.Empty
        Me.Label38.HighlightBorder = False
        Me.Label38.Location = New System.Drawing.Point(2, 34)
        Me.Label38.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(109, 25)
        Me.Label38.TabIndex = 71
        Me.Label38.Text = "Email Address:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSecondContactFax
        '
        Me.txtSecondContactFax.Location = New System.Drawing.Point(362, 4)
        Me.txtSecondContactFax.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSecondContactFax.Name = "txtSecondContactFax"
        Me.txtSecondContactFax.Size = New System.Drawing.Size(119, 22)
        Me.txtSecondContactFax.TabIndex = 1
        Me.txtSecondContactFax.Tag = "AltFax"
        '
        'txtSecondContactPhone
        '
        Me.txtSecondContactPhone.Location = New System.Drawing.Point(116, 5)
        Me.txtSecondContactPhone.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSecondContactPhone.Name = "txtSecondContactPhone"
        Me.txtSecondContactPhone.Size = New System.Drawing.Size(119, 22)
        Me.txtSecondContactPhone.TabIndex = 0
        Me.txtSecondContactPhone.Tag = "AltPhone"
        '
        'pnlFirstContactInfo
        '
        Me.pnlFirstContactInfo.Controls.Add(Me.lcbFaxLabel)
        Me.pnlFirstContactInfo.Controls.Add(Me.lcbPhoneLabel)
        Me.pnlFirstContactInfo.Controls.Add(Me.picFirstContactEmailAddress)
        Me.pnlFirstContactInfo.Controls.Add(Me.picFirstContactFax)
        Me.pnlFirstContactInfo.Controls.Add(Me.picFirstContactPhone)
        Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactEmail)
        Me.pnlFirstContactInfo.Controls.Add(Me.Label37)
        Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactFax)
        Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactPhone)
        Me.pnlFirstContactInfo.Enabled = False
        Me.pnlFirstContactInfo.Location = New System.Drawing.Point(455, 150)
        Me.pnlFirstContactInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlFirstContactInfo.Name = "pnlFirstContactInfo"
        Me.pnlFirstContactInfo.Size = New System.Drawing.Size(496, 65)
        Me.pnlFirstContactInfo.TabIndex = 10
        '
        'lcbFaxLabel
        '
        Me.lcbFaxLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbFaxLabel.DataSource = Nothing
        Me.lcbFaxLabel.DisplayMember = "Description"
        Me.lcbFaxLabel.DroppedDown = False
        Me.lcbFaxLabel.LabelText = ""
        Me.lcbFaxLabel.Location = New System.Drawing.Point(250, 5)
        Me.lcbFaxLabel.Margin = New System.Windows.Forms.Padding(4)
        Me.lcbFaxLabel.Name = "lcbFaxLabel"
        Me.lcbFaxLabel.SelectedIndex = -1
        Me.lcbFaxLabel.SelectedItem = Nothing
        Me.lcbFaxLabel.SelectedValue = -9999
        Me.lcbFaxLabel.Size = New System.Drawing.Size(105, 25)
        Me.lcbFaxLabel.TabIndex = 68
        Me.lcbFaxLabel.TabStop = False
        Me.lcbFaxLabel.ValueMember = "ID"
        '
        'lcbPhoneLabel
        '
        Me.lcbPhoneLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbPhoneLabel.DataSource = Nothing
        Me.lcbPhoneLabel.DisplayMember = "Description"
        Me.lcbPhoneLabel.DroppedDown = False
        Me.lcbPhoneLabel.LabelText = ""
        Me.lcbPhoneLabel.Location = New System.Drawing.Point(4, 4)
        Me.lcbPhoneLabel.Margin = New System.Windows.Forms.Padding(4)
        Me.lcbPhoneLabel.Name = "lcbPhoneLabel"
        Me.lcbPhoneLabel.SelectedIndex = -1
        Me.lcbPhoneLabel.SelectedItem = Nothing
        Me.lcbPhoneLabel.SelectedValue = -9999
        Me.lcbPhoneLabel.Size = New System.Drawing.Size(105, 25)
        Me.lcbPhoneLabel.TabIndex = 67
        Me.lcbPhoneLabel.TabStop = False
        Me.lcbPhoneLabel.ValueMember = "ID"
        '
        'picFirstContactEmailAddress
        '
        Me.picFirstContactEmailAddress.Image = CType(resources.GetObject("picFirstContactEmailAddress.Image"), System.Drawing.Image)
        Me.picFirstContactEmailAddress.Location = New System.Drawing.Point(482, 39)
        Me.picFirstContactEmailAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.picFirstContactEmailAddress.Name = "picFirstContactEmailAddress"
        Me.picFirstContactEmailAddress.Size = New System.Drawing.Size(12, 12)
        Me.picFirstContactEmailAddress.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFirstContactEmailAddress.TabIndex = 66
        Me.picFirstContactEmailAddress.TabStop = False
        '
        'picFirstContactFax
        '
        Me.picFirstContactFax.Image = CType(resources.GetObject("picFirstContactFax.Image"), System.Drawing.Image)
        Me.picFirstContactFax.Location = New System.Drawing.Point(482, 9)
        Me.picFirstContactFax.Margin = New System.Windows.Forms.Padding(4)
        Me.picFirstContactFax.Name = "picFirstContactFax"
        Me.picFirstContactFax.Size = New System.Drawing.Size(12, 12)
        Me.picFirstContactFax.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFirstContactFax.TabIndex = 65
        Me.picFirstContactFax.TabStop = False
        '
        'picFirstContactPhone
        '
        Me.picFirstContactPhone.Image = CType(resources.GetObject("picFirstContactPhone.Image"), System.Drawing.Image)
        Me.picFirstContactPhone.Location = New System.Drawing.Point(235, 9)
        Me.picFirstContactPhone.Margin = New System.Windows.Forms.Padding(4)
        Me.picFirstContactPhone.Name = "picFirstContactPhone"
        Me.picFirstContactPhone.Size = New System.Drawing.Size(12, 12)
        Me.picFirstContactPhone.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFirstContactPhone.TabIndex = 64
        Me.picFirstContactPhone.TabStop = False
        '
        'txtFirstContactEmail
        '
        Me.txtFirstContactEmail.Location = New System.Drawing.Point(116, 34)
        Me.txtFirstContactEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFirstContactEmail.Name = "txtFirstContactEmail"
        Me.txtFirstContactEmail.Size = New System.Drawing.Size(365, 22)
        Me.txtFirstContactEmail.TabIndex = 2
        Me.txtFirstContactEmail.Tag = "EmailAddress"
        '
        'Label37
        '
        Me.Label37.AutoEllipsis = True
        Me.Label37.HighlighColor = System.Drawing.Color.Empty
        Me.Label37.HighlightBorder = False
        Me.Label37.Location = New System.Drawing.Point(2, 34)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(109, 25)
        Me.Label37.TabIndex = 60
        Me.Label37.Text = "Email Address:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFirstContactFax
        '
        Me.txtFirstContactFax.Location = New System.Drawing.Point(362, 4)
        Me.txtFirstContactFax.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFirstContactFax.Name = "txtFirstContactFax"
        Me.txtFirstContactFax.Size = New System.Drawing.Size(119, 22)
        Me.txtFirstContactFax.TabIndex = 1
        Me.txtFirstContactFax.Tag = "Fax"
        '
        'txtFirstContactPhone
        '
        Me.txtFirstContactPhone.Location = New System.Drawing.Point(116, 4)
        Me.txtFirstContactPhone.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFirstContactPhone.Name = "txtFirstContactPhone"
        Me.txtFirstContactPhone.Size = New System.Drawing.Size(119, 22)
        Me.txtFirstContactPhone.TabIndex = 0
        Me.txtFirstContactPhone.Tag = "Phone"
        '
        'txtGroup
        '
        Me.txtGroup.Location = New System.Drawing.Point(150, 120)
        Me.txtGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(444, 22)
        Me.txtGroup.TabIndex = 5
        '
        'txtSecondContactTemp
        '
        Me.txtSecondContactTemp.Enabled = False
        Me.txtSecondContactTemp.Location = New System.Drawing.Point(150, 254)
        Me.txtSecondContactTemp.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSecondContactTemp.Name = "txtSecondContactTemp"
        Me.txtSecondContactTemp.Size = New System.Drawing.Size(254, 22)
        Me.txtSecondContactTemp.TabIndex = 12
        Me.txtSecondContactTemp.Tag = "AltTempContact"
        '
        'lblSecondContactTemp
        '
        Me.lblSecondContactTemp.AutoEllipsis = True
        Me.lblSecondContactTemp.Enabled = False
        Me.lblSecondContactTemp.HighlighColor = System.Drawing.Color.Empty
        Me.lblSecondContactTemp.HighlightBorder = False
        Me.lblSecondContactTemp.Location = New System.Drawing.Point(10, 252)
        Me.lblSecondContactTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSecondContactTemp.Name = "lblSecondContactTemp"
        Me.lblSecondContactTemp.Size = New System.Drawing.Size(135, 25)
        Me.lblSecondContactTemp.TabIndex = 59
        Me.lblSecondContactTemp.Text = "Temp Contact:"
        Me.lblSecondContactTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSecondContact
        '
        Me.lblSecondContact.AutoEllipsis = True
        Me.lblSecondContact.Enabled = False
        Me.lblSecondContact.HighlighColor = System.Drawing.Color.Empty
        Me.lblSecondContact.HighlightBorder = False
        Me.lblSecondContact.Location = New System.Drawing.Point(10, 224)
        Me.lblSecondContact.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSecondContact.Name = "lblSecondContact"
        Me.lblSecondContact.Size = New System.Drawing.Size(135, 25)
        Me.lblSecondContact.TabIndex = 57
        Me.lblSecondContact.Text = "2nd Contact:"
        Me.lblSecondContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSecondContact
        '
        Me.cboSecondContact.DisplayMember = "Description"
        Me.cboSecondContact.Enabled = False
        Me.cboSecondContact.InitialValueIsNothing = False
        Me.cboSecondContact.Location = New System.Drawing.Point(150, 224)
        Me.cboSecondContact.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSecondContact.Name = "cboSecondContact"
        Me.cboSecondContact.PreventDropDown = False
        Me.cboSecondContact.SelectNothingFlag = False
        Me.cboSecondContact.Size = New System.Drawing.Size(254, 24)
        Me.cboSecondContact.TabIndex = 11
        Me.cboSecondContact.Tag = "AltContactID"
        Me.cboSecondContact.ValueMember = "ID"
        '
        'txtFirstContactTemp
        '
        Me.txtFirstContactTemp.Enabled = False
        Me.txtFirstContactTemp.Location = New System.Drawing.Point(150, 185)
        Me.txtFirstContactTemp.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFirstContactTemp.Name = "txtFirstContactTemp"
        Me.txtFirstContactTemp.Size = New System.Drawing.Size(254, 22)
        Me.txtFirstContactTemp.TabIndex = 9
        Me.txtFirstContactTemp.Tag = "TempContact"
        '
        'lblFirstContactTemp
        '
        Me.lblFirstContactTemp.AutoEllipsis = True
        Me.lblFirstContactTemp.Enabled = False
        Me.lblFirstContactTemp.HighlighColor = System.Drawing.Color.Empty
        Me.lblFirstContactTemp.HighlightBorder = False
        Me.lblFirstContactTemp.Location = New System.Drawing.Point(10, 185)
        Me.lblFirstContactTemp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFirstContactTemp.Name = "lblFirstContactTemp"
        Me.lblFirstContactTemp.Size = New System.Drawing.Size(135, 25)
        Me.lblFirstContactTemp.TabIndex = 48
        Me.lblFirstContactTemp.Text = "Temp Contact:"
        Me.lblFirstContactTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnNewContact
        '
        Me.btnNewContact.Enabled = False
        Me.btnNewContact.ForeColor = System.Drawing.SystemColors.Control
        Me.btnNewContact.Image = CType(resources.GetObject("btnNewContact.Image"), System.Drawing.Image)
        Me.btnNewContact.Location = New System.Drawing.Point(420, 155)
        Me.btnNewContact.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNewContact.Name = "btnNewContact"
        Me.btnNewContact.Size = New System.Drawing.Size(24, 22)
        Me.btnNewContact.TabIndex = 8
        '
        'lblFirstContact
        '
        Me.lblFirstContact.AutoEllipsis = True
        Me.lblFirstContact.Enabled = False
        Me.lblFirstContact.HighlighColor = System.Drawing.Color.Empty
        Me.lblFirstContact.HighlightBorder = False
        Me.lblFirstContact.Location = New System.Drawing.Point(10, 155)
        Me.lblFirstContact.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblFirstContact.Name = "lblFirstContact"
        Me.lblFirstContact.Size = New System.Drawing.Size(135, 25)
        Me.lblFirstContact.TabIndex = 46
        Me.lblFirstContact.Text = "1st Contact:"
        Me.lblFirstContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFirstContact
        '
        Me.cboFirstContact.DisplayMember = "Description"
        Me.cboFirstContact.Enabled = False
        Me.cboFirstContact.InitialValueIsNothing = False
        Me.cboFirstContact.Location = New System.Drawing.Point(150, 155)
        Me.cboFirstContact.Margin = New System.Windows.Forms.Padding(4)
        Me.cboFirstContact.Name = "cboFirstContact"
        Me.cboFirstContact.PreventDropDown = False
        Me.cboFirstContact.SelectNothingFlag = False
        Me.cboFirstContact.Size = New System.Drawing.Size(254, 24)
        Me.cboFirstContact.TabIndex = 7
        Me.cboFirstContact.Tag = "ContactID"
        Me.cboFirstContact.ValueMember = "ID"
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        Me.btnGroupSearch.Location = New System.Drawing.Point(610, 119)
        Me.btnGroupSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGroupSearch.Name = "btnGroupSearch"
        Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnGroupSearch.TabIndex = 6
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.HighlighColor = System.Drawing.Color.Empty
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(10, 120)
        Me.lblGroup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(135, 25)
        Me.lblGroup.TabIndex = 43
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroup
        '
        Me.cboGroup.DisplayMember = "Description"
        Me.cboGroup.InitialValueIsNothing = False
        Me.cboGroup.Location = New System.Drawing.Point(150, 120)
        Me.cboGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.PreventDropDown = False
        Me.cboGroup.SearchFunction = Nothing
        Me.cboGroup.SelectNothingFlag = False
        Me.cboGroup.Size = New System.Drawing.Size(444, 24)
        Me.cboGroup.TabIndex = 5
        Me.cboGroup.Tag = "GroupID"
        Me.cboGroup.ValueMember = "ID"
        '
        'lblSource
        '
        Me.lblSource.AutoEllipsis = True
        Me.lblSource.HighlighColor = System.Drawing.Color.Empty
        Me.lblSource.HighlightBorder = False
        Me.lblSource.Location = New System.Drawing.Point(460, 60)
        Me.lblSource.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSource.Name = "lblSource"
        Me.lblSource.Size = New System.Drawing.Size(106, 25)
        Me.lblSource.TabIndex = 41
        Me.lblSource.Text = "Source:"
        Me.lblSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReservationSource
        '
        Me.cboReservationSource.DisplayMember = "Description"
        Me.cboReservationSource.InitialValueIsNothing = False
        Me.cboReservationSource.Location = New System.Drawing.Point(571, 60)
        Me.cboReservationSource.Margin = New System.Windows.Forms.Padding(4)
        Me.cboReservationSource.Name = "cboReservationSource"
        Me.cboReservationSource.PreventDropDown = False
        Me.cboReservationSource.SelectNothingFlag = False
        Me.cboReservationSource.Size = New System.Drawing.Size(254, 24)
        Me.cboReservationSource.TabIndex = 4
        Me.cboReservationSource.Tag = "ReservationSourceID"
        Me.cboReservationSource.ValueMember = "ID"
        '
        'Label32
        '
        Me.Label32.AutoEllipsis = True
        Me.Label32.HighlighColor = System.Drawing.Color.Empty
        Me.Label32.HighlightBorder = False
        Me.Label32.Location = New System.Drawing.Point(10, 60)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(135, 25)
        Me.Label32.TabIndex = 39
        Me.Label32.Text = "Event Type:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEventType
        '
        Me.cboEventType.DisplayMember = "Description"
        Me.cboEventType.InitialValueIsNothing = False
        Me.cboEventType.Location = New System.Drawing.Point(150, 60)
        Me.cboEventType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboEventType.Name = "cboEventType"
        Me.cboEventType.PreventDropDown = False
        Me.cboEventType.SelectNothingFlag = False
        Me.cboEventType.Size = New System.Drawing.Size(254, 24)
        Me.cboEventType.TabIndex = 3
        Me.cboEventType.Tag = "EventTypeID"
        Me.cboEventType.ValueMember = "ID"
        '
        'chkVIPEvent
        '
        Me.chkVIPEvent.AutoEllipsis = True
        Me.chkVIPEvent.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVIPEvent.Location = New System.Drawing.Point(460, 30)
        Me.chkVIPEvent.Margin = New System.Windows.Forms.Padding(4)
        Me.chkVIPEvent.Name = "chkVIPEvent"
        Me.chkVIPEvent.Size = New System.Drawing.Size(129, 25)
        Me.chkVIPEvent.TabIndex = 1
        Me.chkVIPEvent.Text = "VIP Event:"
        '
        'lblGroupContact
        '
        Me.lblGroupContact.AutoEllipsis = True
        Me.lblGroupContact.AutoSize = True
        Me.lblGroupContact.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroupContact.HighlighColor = System.Drawing.Color.Empty
        Me.lblGroupContact.HighlightBorder = False
        Me.lblGroupContact.Location = New System.Drawing.Point(35, 96)
        Me.lblGroupContact.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblGroupContact.Name = "lblGroupContact"
        Me.lblGroupContact.Size = New System.Drawing.Size(100, 17)
        Me.lblGroupContact.TabIndex = 32
        Me.lblGroupContact.Text = "Group/Contact"
        Me.lblGroupContact.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label29
        '
        Me.Label29.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label29.AutoEllipsis = True
        Me.Label29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label29.HighlighColor = System.Drawing.Color.Empty
        Me.Label29.HighlightBorder = False
        Me.Label29.Location = New System.Drawing.Point(10, 105)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(931, 2)
        Me.Label29.TabIndex = 31
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label26.HighlighColor = System.Drawing.Color.Empty
        Me.Label26.HighlightBorder = False
        Me.Label26.Location = New System.Drawing.Point(35, 6)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 17)
        Me.Label26.TabIndex = 30
        Me.Label26.Text = "Event"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoEllipsis = True
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.HighlighColor = System.Drawing.Color.Empty
        Me.Label27.HighlightBorder = False
        Me.Label27.Location = New System.Drawing.Point(10, 15)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(931, 2)
        Me.Label27.TabIndex = 29
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEventName
        '
        Me.txtEventName.Location = New System.Drawing.Point(150, 30)
        Me.txtEventName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtEventName.Size = New System.Drawing.Size(254, 22)
        Me.txtEventName.TabIndex = 0
        Me.txtEventName.Tag = "EventName"
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.HighlighColor = System.Drawing.Color.Empty
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(10, 30)
    End Sub

End Class
