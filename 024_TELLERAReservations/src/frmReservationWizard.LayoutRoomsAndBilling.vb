Partial Public Class frmReservationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationWizard))
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblLegend.AutoSize = True
        Me.lblLegend.HighlighColor = System.Drawing.Color.Empty
        Me.lblLegend.HighlightBorder = False
        Me.lblLegend.Location = New System.Drawing.Point(9, 8)
        Me.lblLegend.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLegend.Name = "lblLegend"
        Me.lblLegend.Size = New System.Drawing.Size(157, 17)
        Me.lblLegend.TabIndex = 12
        Me.lblLegend.Text = "Exceeds Building Hours"
        Me.lblLegend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnRoomInfo
        '
        Me.btnRoomInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoomInfo.AutoEllipsis = True
        Me.btnRoomInfo.Location = New System.Drawing.Point(280, 11)
        Me.btnRoomInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRoomInfo.Name = "btnRoomInfo"
        Me.btnRoomInfo.Size = New System.Drawing.Size(145, 29)
        Me.btnRoomInfo.TabIndex = 6
        Me.btnRoomInfo.Text = "&Room Info"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnAddAll)
        Me.Panel2.Controls.Add(Me.btnAddSelected)
        Me.Panel2.Controls.Add(Me.btnRemoveSelected)
        Me.Panel2.Controls.Add(Me.btnRemoveAll)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(567, 0)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(70, 529)
        Me.Panel2.TabIndex = 1
        '
        'btnAddAll
        '
        Me.btnAddAll.AutoEllipsis = True
        Me.btnAddAll.Location = New System.Drawing.Point(12, 0)
        Me.btnAddAll.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(50, 29)
        Me.btnAddAll.TabIndex = 1
        Me.btnAddAll.Text = ">>"
        '
        'btnAddSelected
        '
        Me.btnAddSelected.AutoEllipsis = True
        Me.btnAddSelected.Location = New System.Drawing.Point(12, 40)
        Me.btnAddSelected.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(50, 29)
        Me.btnAddSelected.TabIndex = 2
        Me.btnAddSelected.Text = ">"
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.AutoEllipsis = True
        Me.btnRemoveSelected.Location = New System.Drawing.Point(12, 80)
        Me.btnRemoveSelected.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(50, 29)
        Me.btnRemoveSelected.TabIndex = 3
        Me.btnRemoveSelected.Text = "<"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.AutoEllipsis = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(12, 120)
        Me.btnRemoveAll.Margin = New System.Windows.Forms.Padding(4)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(50, 29)
        Me.btnRemoveAll.TabIndex = 4
        Me.btnRemoveAll.Text = "<<"
        '
        'dgvSelected
        '
        Me.dgvSelected.AllowUserToAddRows = False
        Me.dgvSelected.AllowUserToDeleteRows = False
        Me.dgvSelected.AllowUserToOrderColumns = True
        Me.dgvSelected.AllowUserToResizeRows = False
        Me.dgvSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSelected.CheckBoxes = False
        Me.dgvSelected.ColorColumnWidth = 0.0!
        Me.dgvSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle4
        Me.dgvSelected.ColumnsSaved = False
        Me.dgvSelected.ColumnsVisible = 1
        Me.dgvSelected.DateColumns = CType(resources.GetObject("dgvSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DateFormat = Nothing
        Me.dgvSelected.DecimalColumns = CType(resources.GetObject("dgvSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DecimalPlaces = 2
        dataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        dataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        dataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.DefaultCellStyle = dataGridViewCellStyle5
        Me.dgvSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSelected.FrozenColumns = CType(resources.GetObject("dgvSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.GroupBrowse = False
        Me.dgvSelected.HiddenColumns = CType(resources.GetObject("dgvSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.IDColumn = 1
        Me.dgvSelected.IgnoreSpecialColumns = False
        Me.dgvSelected.Location = New System.Drawing.Point(0, 0)
        Me.dgvSelected.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvSelected.MoneyColumns = CType(resources.GetObject("dgvSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.Name = "dgvSelected"
        Me.dgvSelected.Navigator = False
        Me.dgvSelected.NavigatorNode = Nothing
        Me.dgvSelected.Notifications = False
        Me.dgvSelected.PercentColumns = CType(resources.GetObject("dgvSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.PickerName = Nothing
        Me.dgvSelected.ReadOnly = True
        Me.dgvSelected.RowHeadersVisible = False
        Me.dgvSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        dataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelected.RowsDefaultCellStyle = dataGridViewCellStyle6
        Me.dgvSelected.RowTemplate.Height = 19
        Me.dgvSelected.SaveColumns = True
        Me.dgvSelected.SelectFirstRow = False
        Me.dgvSelected.SelectFirstRowValue = -9999
        Me.dgvSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelected.Size = New System.Drawing.Size(278, 529)
        Me.dgvSelected.StandardTab = True
        Me.dgvSelected.SubduedColumns = CType(resources.GetObject("dgvSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TabIndex = 5
        Me.dgvSelected.TimeColumns = CType(resources.GetObject("dgvSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TimeFormat = Nothing
        Me.dgvSelected.WeekdayColumns = CType(resources.GetObject("dgvSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabConflict
        '
        Me.tabConflict.Controls.Add(Me.dgvConflictDetails)
        Me.tabConflict.Controls.Add(Me.Label2)
        Me.tabConflict.Controls.Add(Me.Label11)
        Me.tabConflict.Controls.Add(Me.dgvConflict)
        Me.tabConflict.Location = New System.Drawing.Point(4, 25)
        Me.tabConflict.Margin = New System.Windows.Forms.Padding(4)
        Me.tabConflict.Name = "tabConflict"
        Me.tabConflict.Size = New System.Drawing.Size(923, 529)
        Me.tabConflict.TabIndex = 1
        Me.tabConflict.Text = "Conflict"
        '
        'dgvConflictDetails
        '
        Me.dgvConflictDetails.AllowUserToAddRows = False
        Me.dgvConflictDetails.AllowUserToDeleteRows = False
        Me.dgvConflictDetails.AllowUserToOrderColumns = True
        Me.dgvConflictDetails.AllowUserToResizeRows = False
        Me.dgvConflictDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvConflictDetails.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvConflictDetails.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvConflictDetails.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvConflictDetails.CheckBoxes = False
        Me.dgvConflictDetails.ColorColumnWidth = 0.0!
        Me.dgvConflictDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConflictDetails.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle10
        Me.dgvConflictDetails.ColumnsSaved = False
        Me.dgvConflictDetails.ColumnsVisible = 9
        Me.dgvConflictDetails.DateColumns = CType(resources.GetObject("dgvConflictDetails.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.DateFormat = Nothing
        Me.dgvConflictDetails.DecimalColumns = CType(resources.GetObject("dgvConflictDetails.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.DecimalPlaces = 2
        dataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        dataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        dataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConflictDetails.DefaultCellStyle = dataGridViewCellStyle11
        Me.dgvConflictDetails.FrozenColumns = CType(resources.GetObject("dgvConflictDetails.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.GroupBrowse = False
        Me.dgvConflictDetails.HiddenColumns = CType(resources.GetObject("dgvConflictDetails.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.IDColumn = 9
        Me.dgvConflictDetails.IgnoreSpecialColumns = False
        Me.dgvConflictDetails.Location = New System.Drawing.Point(10, 230)
        Me.dgvConflictDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvConflictDetails.MoneyColumns = CType(resources.GetObject("dgvConflictDetails.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.Name = "dgvConflictDetails"
        Me.dgvConflictDetails.Navigator = False
        Me.dgvConflictDetails.NavigatorNode = Nothing
        Me.dgvConflictDetails.Notifications = False
        Me.dgvConflictDetails.PercentColumns = CType(resources.GetObject("dgvConflictDetails.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.PickerName = Nothing
        Me.dgvConflictDetails.ReadOnly = True
        Me.dgvConflictDetails.RowHeadersVisible = False
        Me.dgvConflictDetails.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        dataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvConflictDetails.RowsDefaultCellStyle = dataGridViewCellStyle12
        Me.dgvConflictDetails.RowTemplate.Height = 19
        Me.dgvConflictDetails.SaveColumns = True
        Me.dgvConflictDetails.SelectFirstRow = False
        Me.dgvConflictDetails.SelectFirstRowValue = -9999
        Me.dgvConflictDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvConflictDetails.Size = New System.Drawing.Size(915, 231)
        Me.dgvConflictDetails.StandardTab = True
        Me.dgvConflictDetails.SubduedColumns = CType(resources.GetObject("dgvConflictDetails.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.TabIndex = 31
        Me.dgvConflictDetails.TimeColumns = CType(resources.GetObject("dgvConflictDetails.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.TimeFormat = Nothing
        Me.dgvConflictDetails.WeekdayColumns = CType(resources.GetObject("dgvConflictDetails.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.HighlighColor = System.Drawing.Color.Empty
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(30, 210)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 17)
        Me.Label2.TabIndex = 30
        Me.Label2.Text = "Details"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoEllipsis = True
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.HighlighColor = System.Drawing.Color.Empty
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(10, 220)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(915, 2)
        Me.Label11.TabIndex = 29
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvConflict
        '
        Me.dgvConflict.AllowUserToAddRows = False
        Me.dgvConflict.AllowUserToDeleteRows = False
        Me.dgvConflict.AllowUserToOrderColumns = True
        Me.dgvConflict.AllowUserToResizeRows = False
        Me.dgvConflict.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvConflict.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvConflict.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvConflict.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvConflict.CheckBoxes = False
        Me.dgvConflict.ColorColumnWidth = 0.0!
        Me.dgvConflict.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConflict.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1
        Me.dgvConflict.ColumnsSaved = False
        Me.dgvConflict.ColumnsVisible = 5
        Me.dgvConflict.DateColumns = CType(resources.GetObject("dgvConflict.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.DateFormat = Nothing
        Me.dgvConflict.DecimalColumns = CType(resources.GetObject("dgvConflict.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.DecimalPlaces = 2
        dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        dataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        dataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConflict.DefaultCellStyle = dataGridViewCellStyle2
        Me.dgvConflict.FrozenColumns = CType(resources.GetObject("dgvConflict.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.GroupBrowse = False
        Me.dgvConflict.HiddenColumns = CType(resources.GetObject("dgvConflict.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.IDColumn = 5
        Me.dgvConflict.IgnoreSpecialColumns = False
        Me.dgvConflict.Location = New System.Drawing.Point(10, 10)
        Me.dgvConflict.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvConflict.MoneyColumns = CType(resources.GetObject("dgvConflict.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.MultiSelect = False
        Me.dgvConflict.Name = "dgvConflict"
        Me.dgvConflict.Navigator = False
        Me.dgvConflict.NavigatorNode = Nothing
        Me.dgvConflict.Notifications = False
        Me.dgvConflict.PercentColumns = CType(resources.GetObject("dgvConflict.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.PickerName = Nothing
        Me.dgvConflict.ReadOnly = True
        Me.dgvConflict.RowHeadersVisible = False
        Me.dgvConflict.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        dataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvConflict.RowsDefaultCellStyle = dataGridViewCellStyle3
        Me.dgvConflict.RowTemplate.Height = 19
        Me.dgvConflict.SaveColumns = True
        Me.dgvConflict.SelectFirstRow = False
        Me.dgvConflict.SelectFirstRowValue = -9999
        Me.dgvConflict.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvConflict.Size = New System.Drawing.Size(915, 190)
        Me.dgvConflict.StandardTab = True
        Me.dgvConflict.SubduedColumns = CType(resources.GetObject("dgvConflict.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.TabIndex = 0
        Me.dgvConflict.TimeColumns = CType(resources.GetObject("dgvConflict.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.TimeFormat = Nothing
        Me.dgvConflict.WeekdayColumns = CType(resources.GetObject("dgvConflict.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlWizard2
        '
        Me.pnlWizard2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard2.Controls.Add(Me.tabRoomsAvailable)
        Me.pnlWizard2.Location = New System.Drawing.Point(0, 0)
        Me.pnlWizard2.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlWizard2.Name = "pnlWizard2"
        Me.pnlWizard2.Size = New System.Drawing.Size(951, 571)
        Me.pnlWizard2.TabIndex = 1
        Me.pnlWizard2.Visible = False
        '
        'pnlWizard3
        '
        Me.pnlWizard3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard3.Controls.Add(Me.chkVideoConference)
        Me.pnlWizard3.Controls.Add(Me.picSecondContactTemp)
        Me.pnlWizard3.Controls.Add(Me.picSecondContact)
        Me.pnlWizard3.Controls.Add(Me.picFirstContactTemp)
        Me.pnlWizard3.Controls.Add(Me.picFirstContact)
        Me.pnlWizard3.Controls.Add(Me.picGroup)
        Me.pnlWizard3.Controls.Add(Me.picReservationSource)
        Me.pnlWizard3.Controls.Add(Me.picEventType)
        Me.pnlWizard3.Controls.Add(Me.picEventName)
        Me.pnlWizard3.Controls.Add(Me.tabPanel3)
        Me.pnlWizard3.Controls.Add(Me.pnlSecondContactInfo)
        Me.pnlWizard3.Controls.Add(Me.pnlFirstContactInfo)
        Me.pnlWizard3.Controls.Add(Me.txtGroup)
        Me.pnlWizard3.Controls.Add(Me.txtSecondContactTemp)
        Me.pnlWizard3.Controls.Add(Me.lblSecondContactTemp)
        Me.pnlWizard3.Controls.Add(Me.lblSecondContact)
        Me.pnlWizard3.Controls.Add(Me.cboSecondContact)
        Me.pnlWizard3.Controls.Add(Me.txtFirstContactTemp)
        Me.pnlWizard3.Controls.Add(Me.lblFirstContactTemp)
        Me.pnlWizard3.Controls.Add(Me.btnNewContact)
        Me.pnlWizard3.Controls.Add(Me.lblFirstContact)
        Me.pnlWizard3.Controls.Add(Me.cboFirstContact)
        Me.pnlWizard3.Controls.Add(Me.btnGroupSearch)
        Me.pnlWizard3.Controls.Add(Me.lblGroup)
        Me.pnlWizard3.Controls.Add(Me.cboGroup)
        Me.pnlWizard3.Controls.Add(Me.lblSource)
        Me.pnlWizard3.Controls.Add(Me.cboReservationSource)
        Me.pnlWizard3.Controls.Add(Me.Label32)
        Me.pnlWizard3.Controls.Add(Me.cboEventType)
        Me.pnlWizard3.Controls.Add(Me.chkVIPEvent)
        Me.pnlWizard3.Controls.Add(Me.lblGroupContact)
        Me.pnlWizard3.Controls.Add(Me.Label29)
        Me.pnlWizard3.Controls.Add(Me.Label26)
        Me.pnlWizard3.Controls.Add(Me.Label27)
        Me.pnlWizard3.Controls.Add(Me.txtEventName)
        Me.pnlWizard3.Controls.Add(Me.Label19)
        Me.pnlWizard3.Location = New System.Drawing.Point(0, 0)
        Me.pnlWizard3.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlWizard3.Name = "pnlWizard3"
        Me.pnlWizard3.Size = New System.Drawing.Size(951, 571)
        Me.pnlWizard3.TabIndex = 2
        Me.pnlWizard3.Visible = False
        '
        'chkVideoConference
        '
        Me.chkVideoConference.AutoEllipsis = True
        Me.chkVideoConference.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVideoConference.Location = New System.Drawing.Point(670, 30)
        Me.chkVideoConference.Margin = New System.Windows.Forms.Padding(4)
        Me.chkVideoConference.Name = "chkVideoConference"
        Me.chkVideoConference.Size = New System.Drawing.Size(156, 25)
        Me.chkVideoConference.TabIndex = 2
        Me.chkVideoConference.Text = "Video Conference:"
        '
        'picSecondContactTemp
        '
        Me.picSecondContactTemp.Image = CType(resources.GetObject("picSecondContactTemp.Image"), System.Drawing.Image)
        Me.picSecondContactTemp.Location = New System.Drawing.Point(405, 259)
        Me.picSecondContactTemp.Margin = New System.Windows.Forms.Padding(4)
        Me.picSecondContactTemp.Name = "picSecondContactTemp"
        Me.picSecondContactTemp.Size = New System.Drawing.Size(12, 12)
        Me.picSecondContactTemp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSecondContactTemp.TabIndex = 67
        Me.picSecondContactTemp.TabStop = False
        '
        'picSecondContact
        '
        Me.picSecondContact.Image = CType(resources.GetObject("picSecondContact.Image"), System.Drawing.Image)
        Me.picSecondContact.Location = New System.Drawing.Point(405, 229)
        Me.picSecondContact.Margin = New System.Windows.Forms.Padding(4)
        Me.picSecondContact.Name = "picSecondContact"
        Me.picSecondContact.Size = New System.Drawing.Size(12, 12)
        Me.picSecondContact.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSecondContact.TabIndex = 66
        Me.picSecondContact.TabStop = False
        '
        'picFirstContactTemp
        '
        Me.picFirstContactTemp.Image = CType(resources.GetObject("picFirstContactTemp.Image"), System.Drawing.Image)
        Me.picFirstContactTemp.Location = New System.Drawing.Point(405, 190)
        Me.picFirstContactTemp.Margin = New System.Windows.Forms.Padding(4)
        Me.picFirstContactTemp.Name = "picFirstContactTemp"
        Me.picFirstContactTemp.Size = New System.Drawing.Size(12, 12)
        Me.picFirstContactTemp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFirstContactTemp.TabIndex = 65
        Me.picFirstContactTemp.TabStop = False
        '
        'picFirstContact
        '
        Me.picFirstContact.Image = CType(resources.GetObject("picFirstContact.Image"), System.Drawing.Image)
        Me.picFirstContact.Location = New System.Drawing.Point(405, 160)
        Me.picFirstContact.Margin = New System.Windows.Forms.Padding(4)
        Me.picFirstContact.Name = "picFirstContact"
        Me.picFirstContact.Size = New System.Drawing.Size(12, 12)
        Me.picFirstContact.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picFirstContact.TabIndex = 64
        Me.picFirstContact.TabStop = False
        '
        'picGroup
        '
        Me.picGroup.Image = CType(resources.GetObject("picGroup.Image"), System.Drawing.Image)
        Me.picGroup.Location = New System.Drawing.Point(595, 125)
        Me.picGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.picGroup.Name = "picGroup"
        Me.picGroup.Size = New System.Drawing.Size(12, 12)
        Me.picGroup.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picGroup.TabIndex = 63
        Me.picGroup.TabStop = False
        '
        'picReservationSource
        '
        Me.picReservationSource.Image = CType(resources.GetObject("picReservationSource.Image"), System.Drawing.Image)
        Me.picReservationSource.Location = New System.Drawing.Point(826, 65)
        Me.picReservationSource.Margin = New System.Windows.Forms.Padding(4)
        Me.picReservationSource.Name = "picReservationSource"
        Me.picReservationSource.Size = New System.Drawing.Size(12, 12)
        Me.picReservationSource.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picReservationSource.TabIndex = 62
        Me.picReservationSource.TabStop = False
        '
        'picEventType
        '
        Me.picEventType.Image = CType(resources.GetObject("picEventType.Image"), System.Drawing.Image)
        Me.picEventType.Location = New System.Drawing.Point(405, 66)
        Me.picEventType.Margin = New System.Windows.Forms.Padding(4)
        Me.picEventType.Name = "picEventType"
        Me.picEventType.Size = New System.Drawing.Size(12, 12)
        Me.picEventType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEventType.TabIndex = 61
        Me.picEventType.TabStop = False
        '
        'picEventName
        '
        Me.picEventName.Image = CType(resources.GetObject("picEventName.Image"), System.Drawing.Image)
        Me.picEventName.Location = New System.Drawing.Point(405, 35)
        Me.picEventName.Margin = New System.Windows.Forms.Padding(4)
        Me.picEventName.Name = "picEventName"
        Me.picEventName.Size = New System.Drawing.Size(12, 12)
        Me.picEventName.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picEventName.TabIndex = 60
        Me.picEventName.TabStop = False
        '
        'tabPanel3
        '
        Me.tabPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabPanel3.Controls.Add(Me.tabSetup)
        Me.tabPanel3.Controls.Add(Me.tabBilling)
        Me.tabPanel3.Controls.Add(Me.tabComment)
        Me.tabPanel3.Controls.Add(Me.tabOther)
        Me.tabPanel3.Controls.Add(Me.tabVirtual)
        Me.tabPanel3.Controls.Add(Me.tabUDFs)
        Me.tabPanel3.Controls.Add(Me.tabVideoConference)
        Me.tabPanel3.ImageList = Me.imgFields
        Me.tabPanel3.Location = New System.Drawing.Point(10, 290)
        Me.tabPanel3.Margin = New System.Windows.Forms.Padding(4)
        Me.tabPanel3.Name = "tabPanel3"
        Me.tabPanel3.SelectedIndex = 0
        Me.tabPanel3.Size = New System.Drawing.Size(940, 271)
        Me.tabPanel3.TabIndex = 14
        '
        'tabSetup
        '
        Me.tabSetup.Controls.Add(Me.picSetupCount)
        Me.tabSetup.Controls.Add(Me.picSetupType)
        Me.tabSetup.Controls.Add(Me.lblSetupNotes)
        Me.tabSetup.Controls.Add(Me.txtSetupNotes)
        Me.tabSetup.Controls.Add(Me.cboRoomSetupType)
        Me.tabSetup.Controls.Add(Me.Label42)
        Me.tabSetup.Controls.Add(Me.Label43)
        Me.tabSetup.Controls.Add(Me.txtSetupCount)
        Me.tabSetup.Location = New System.Drawing.Point(4, 25)
        Me.tabSetup.Margin = New System.Windows.Forms.Padding(4)
        Me.tabSetup.Name = "tabSetup"
        Me.tabSetup.Size = New System.Drawing.Size(932, 242)
        Me.tabSetup.TabIndex = 0
        Me.tabSetup.Text = "Room Setup"
        Me.tabSetup.UseVisualStyleBackColor = True
        '
        'picSetupCount
        '
        Me.picSetupCount.Image = CType(resources.GetObject("picSetupCount.Image"), System.Drawing.Image)
        Me.picSetupCount.Location = New System.Drawing.Point(240, 50)
        Me.picSetupCount.Margin = New System.Windows.Forms.Padding(4)
        Me.picSetupCount.Name = "picSetupCount"
        Me.picSetupCount.Size = New System.Drawing.Size(12, 12)
        Me.picSetupCount.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSetupCount.TabIndex = 72
        Me.picSetupCount.TabStop = False
        '
        'picSetupType
        '
        Me.picSetupType.Image = CType(resources.GetObject("picSetupType.Image"), System.Drawing.Image)
        Me.picSetupType.Location = New System.Drawing.Point(405, 15)
        Me.picSetupType.Margin = New System.Windows.Forms.Padding(4)
        Me.picSetupType.Name = "picSetupType"
        Me.picSetupType.Size = New System.Drawing.Size(12, 12)
        Me.picSetupType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSetupType.TabIndex = 68
        Me.picSetupType.TabStop = False
        '
        'lblSetupNotes
        '
        Me.lblSetupNotes.AutoEllipsis = True
        Me.lblSetupNotes.HighlighColor = System.Drawing.Color.Empty
        Me.lblSetupNotes.HighlightBorder = False
        Me.lblSetupNotes.Location = New System.Drawing.Point(10, 80)
        Me.lblSetupNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSetupNotes.Name = "lblSetupNotes"
        Me.lblSetupNotes.Size = New System.Drawing.Size(135, 25)
        Me.lblSetupNotes.TabIndex = 71
        Me.lblSetupNotes.Text = "Notes:"
        Me.lblSetupNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSetupNotes.Visible = False
        '
        'txtSetupNotes
        '
        Me.txtSetupNotes.AcceptsReturn = True
        Me.txtSetupNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSetupNotes.Location = New System.Drawing.Point(150, 75)
        Me.txtSetupNotes.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSetupNotes.Multiline = True
        Me.txtSetupNotes.Name = "txtSetupNotes"
        Me.txtSetupNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtSetupNotes.Size = New System.Drawing.Size(772, 154)
        Me.txtSetupNotes.TabIndex = 2
        Me.txtSetupNotes.Tag = "SetupNotes"
        Me.txtSetupNotes.Visible = False
        '
        'cboRoomSetupType
        '
        Me.cboRoomSetupType.DisplayMember = "Description"
        Me.cboRoomSetupType.InitialValueIsNothing = False
        Me.cboRoomSetupType.Location = New System.Drawing.Point(150, 10)
        Me.cboRoomSetupType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboRoomSetupType.Name = "cboRoomSetupType"
        Me.cboRoomSetupType.PreventDropDown = False
        Me.cboRoomSetupType.SelectNothingFlag = False
        Me.cboRoomSetupType.Size = New System.Drawing.Size(254, 24)
        Me.cboRoomSetupType.TabIndex = 0
        Me.cboRoomSetupType.Tag = "SetupTypeID"
        Me.cboRoomSetupType.ValueMember = "ID"
        '
        'Label42
        '
        Me.Label42.AutoEllipsis = True
        Me.Label42.HighlighColor = System.Drawing.Color.Empty
        Me.Label42.HighlightBorder = False
        Me.Label42.Location = New System.Drawing.Point(10, 10)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(135, 25)
        Me.Label42.TabIndex = 68
        Me.Label42.Text = "Setup Type:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.AutoEllipsis = True
        Me.Label43.HighlighColor = System.Drawing.Color.Empty
        Me.Label43.HighlightBorder = False
        Me.Label43.Location = New System.Drawing.Point(10, 45)
        Me.Label43.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(135, 25)
        Me.Label43.TabIndex = 69
        Me.Label43.Text = "Setup Count:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSetupCount
        '
        Me.txtSetupCount.DecimalPlaces = 0
        Me.txtSetupCount.DefaultValue = 0R
        Me.txtSetupCount.Location = New System.Drawing.Point(150, 45)
        Me.txtSetupCount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtSetupCount.MaximumValue = 999999R
        Me.txtSetupCount.MinimumValue = 0R
        Me.txtSetupCount.Name = "txtSetupCount"
        Me.txtSetupCount.Nullable = False
        Me.txtSetupCount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.txtSetupCount.Size = New System.Drawing.Size(89, 22)
        Me.txtSetupCount.TabIndex = 1
        Me.txtSetupCount.Tag = "SetupCount"
        Me.txtSetupCount.Text = "0"
        Me.txtSetupCount.Value = 0R
        '
        'tabBilling
        '
        Me.tabBilling.Controls.Add(Me.btnPONumberSearch)
        Me.tabBilling.Controls.Add(Me.picSalesPerson)
        Me.tabBilling.Controls.Add(Me.picPONumber)
        Me.tabBilling.Controls.Add(Me.picPaymentType)
        Me.tabBilling.Controls.Add(Me.picSalesCategory)
        Me.tabBilling.Controls.Add(Me.picBillingReference)
        Me.tabBilling.Controls.Add(Me.picRatePlan)
        Me.tabBilling.Controls.Add(Me.txtBillingReference)
        Me.tabBilling.Controls.Add(Me.lblPricingPlan)
        Me.tabBilling.Controls.Add(Me.lblSalesCategory)
        Me.tabBilling.Controls.Add(Me.btnBillingReferenceSearch)
        Me.tabBilling.Controls.Add(Me.lblBillingReference)
        Me.tabBilling.Controls.Add(Me.cboSalesCategory)
        Me.tabBilling.Controls.Add(Me.cboRatePlan)
        Me.tabBilling.Controls.Add(Me.cboPaymentType)
        Me.tabBilling.Controls.Add(Me.lblSalesperson)
        Me.tabBilling.Controls.Add(Me.lblPONumber)
        Me.tabBilling.Controls.Add(Me.cboSalesPerson)
        Me.tabBilling.Controls.Add(Me.txtPONumber)
        Me.tabBilling.Controls.Add(Me.lblPaymentType)
        Me.tabBilling.Location = New System.Drawing.Point(4, 25)
        Me.tabBilling.Margin = New System.Windows.Forms.Padding(4)
        Me.tabBilling.Name = "tabBilling"
        Me.tabBilling.Size = New System.Drawing.Size(932, 242)
        Me.tabBilling.TabIndex = 1
        Me.tabBilling.Text = "Billing"
        Me.tabBilling.UseVisualStyleBackColor = True
        '
        'btnPONumberSearch
        '
        Me.btnPONumberSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnPONumberSearch.Image = CType(resources.GetObject("btnPONumberSearch.Image"), System.Drawing.Image)
        Me.btnPONumberSearch.Location = New System.Drawing.Point(895, 45)
        Me.btnPONumberSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPONumberSearch.Name = "btnPONumberSearch"
        Me.btnPONumberSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnPONumberSearch.TabIndex = 6
        Me.btnPONumberSearch.UseVisualStyleBackColor = True
        '
        'picSalesPerson
        '
        Me.picSalesPerson.Image = CType(resources.GetObject("picSalesPerson.Image"), System.Drawing.Image)
        Me.picSalesPerson.Location = New System.Drawing.Point(880, 82)
        Me.picSalesPerson.Margin = New System.Windows.Forms.Padding(4)
        Me.picSalesPerson.Name = "picSalesPerson"
        Me.picSalesPerson.Size = New System.Drawing.Size(12, 12)
        Me.picSalesPerson.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSalesPerson.TabIndex = 90
        Me.picSalesPerson.TabStop = False
        '
        'picPONumber
        '
        Me.picPONumber.Image = CType(resources.GetObject("picPONumber.Image"), System.Drawing.Image)
        Me.picPONumber.Location = New System.Drawing.Point(880, 50)
        Me.picPONumber.Margin = New System.Windows.Forms.Padding(4)
        Me.picPONumber.Name = "picPONumber"
        Me.picPONumber.Size = New System.Drawing.Size(12, 12)
        Me.picPONumber.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPONumber.TabIndex = 89
        Me.picPONumber.TabStop = False
        '
        'picPaymentType
        '
        Me.picPaymentType.Image = CType(resources.GetObject("picPaymentType.Image"), System.Drawing.Image)
        Me.picPaymentType.Location = New System.Drawing.Point(880, 15)
        Me.picPaymentType.Margin = New System.Windows.Forms.Padding(4)
        Me.picPaymentType.Name = "picPaymentType"
        Me.picPaymentType.Size = New System.Drawing.Size(12, 12)
        Me.picPaymentType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picPaymentType.TabIndex = 88
        Me.picPaymentType.TabStop = False
        '
        'picSalesCategory
        '
        Me.picSalesCategory.Image = CType(resources.GetObject("picSalesCategory.Image"), System.Drawing.Image)
        Me.picSalesCategory.Location = New System.Drawing.Point(440, 82)
        Me.picSalesCategory.Margin = New System.Windows.Forms.Padding(4)
        Me.picSalesCategory.Name = "picSalesCategory"
        Me.picSalesCategory.Size = New System.Drawing.Size(12, 12)
        Me.picSalesCategory.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picSalesCategory.TabIndex = 87
        Me.picSalesCategory.TabStop = False
        '
        'picBillingReference
        '
        Me.picBillingReference.Image = CType(resources.GetObject("picBillingReference.Image"), System.Drawing.Image)
        Me.picBillingReference.Location = New System.Drawing.Point(440, 50)
        Me.picBillingReference.Margin = New System.Windows.Forms.Padding(4)
        Me.picBillingReference.Name = "picBillingReference"
        Me.picBillingReference.Size = New System.Drawing.Size(12, 12)
        Me.picBillingReference.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picBillingReference.TabIndex = 86
        Me.picBillingReference.TabStop = False
        '
        'picRatePlan
        '
        Me.picRatePlan.Image = CType(resources.GetObject("picRatePlan.Image"), System.Drawing.Image)
        Me.picRatePlan.Location = New System.Drawing.Point(440, 15)
        Me.picRatePlan.Margin = New System.Windows.Forms.Padding(4)
        Me.picRatePlan.Name = "picRatePlan"
        Me.picRatePlan.Size = New System.Drawing.Size(12, 12)
        Me.picRatePlan.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picRatePlan.TabIndex = 85
        Me.picRatePlan.TabStop = False
        '
        'txtBillingReference
        '
        Me.txtBillingReference.Location = New System.Drawing.Point(210, 45)
        Me.txtBillingReference.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBillingReference.Name = "txtBillingReference"
        Me.txtBillingReference.Size = New System.Drawing.Size(229, 22)
        Me.txtBillingReference.TabIndex = 1
        Me.txtBillingReference.Tag = "BillingReference"
        '
        'lblPricingPlan
        '
        Me.lblPricingPlan.AutoEllipsis = True
        Me.lblPricingPlan.HighlighColor = System.Drawing.Color.Empty
        Me.lblPricingPlan.HighlightBorder = False
        Me.lblPricingPlan.Location = New System.Drawing.Point(10, 10)
        Me.lblPricingPlan.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPricingPlan.Name = "lblPricingPlan"
        Me.lblPricingPlan.Size = New System.Drawing.Size(192, 25)
        Me.lblPricingPlan.TabIndex = 72
        Me.lblPricingPlan.Text = "Pricing Plan:"
        Me.lblPricingPlan.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSalesCategory
        '
        Me.lblSalesCategory.AutoEllipsis = True
        Me.lblSalesCategory.HighlighColor = System.Drawing.Color.Empty
        Me.lblSalesCategory.HighlightBorder = False
        Me.lblSalesCategory.Location = New System.Drawing.Point(10, 78)
        Me.lblSalesCategory.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSalesCategory.Name = "lblSalesCategory"
        Me.lblSalesCategory.Size = New System.Drawing.Size(192, 25)
        Me.lblSalesCategory.TabIndex = 84
        Me.lblSalesCategory.Text = "Sales Category:"
        Me.lblSalesCategory.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnBillingReferenceSearch
        '
        Me.btnBillingReferenceSearch.ForeColor = System.Drawing.SystemColors.Control
        Me.btnBillingReferenceSearch.Image = CType(resources.GetObject("btnBillingReferenceSearch.Image"), System.Drawing.Image)
        Me.btnBillingReferenceSearch.Location = New System.Drawing.Point(455, 45)
        Me.btnBillingReferenceSearch.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBillingReferenceSearch.Name = "btnBillingReferenceSearch"
        Me.btnBillingReferenceSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnBillingReferenceSearch.TabIndex = 2
        '
        'lblBillingReference
        '
        Me.lblBillingReference.AutoEllipsis = True
        Me.lblBillingReference.HighlighColor = System.Drawing.Color.Empty
        Me.lblBillingReference.HighlightBorder = False
        Me.lblBillingReference.Location = New System.Drawing.Point(10, 45)
        Me.lblBillingReference.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBillingReference.Name = "lblBillingReference"
        Me.lblBillingReference.Size = New System.Drawing.Size(192, 25)
        Me.lblBillingReference.TabIndex = 75
        Me.lblBillingReference.Text = "Billing Reference:"
        Me.lblBillingReference.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSalesCategory
        '
        Me.cboSalesCategory.DisplayMember = "Description"
        Me.cboSalesCategory.InitialValueIsNothing = False
        Me.cboSalesCategory.Location = New System.Drawing.Point(210, 78)
        Me.cboSalesCategory.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSalesCategory.Name = "cboSalesCategory"
        Me.cboSalesCategory.PreventDropDown = False
        Me.cboSalesCategory.SelectNothingFlag = False
        Me.cboSalesCategory.Size = New System.Drawing.Size(229, 24)
        Me.cboSalesCategory.TabIndex = 3
        Me.cboSalesCategory.Tag = "SalesCategoryID"
        Me.cboSalesCategory.ValueMember = "ID"
        '
        'cboRatePlan
        '
        Me.cboRatePlan.DisplayMember = "Description"
        Me.cboRatePlan.InitialValueIsNothing = False
        Me.cboRatePlan.Location = New System.Drawing.Point(210, 10)
        Me.cboRatePlan.Margin = New System.Windows.Forms.Padding(4)
        Me.cboRatePlan.Name = "cboRatePlan"
        Me.cboRatePlan.PreventDropDown = False
        Me.cboRatePlan.SelectNothingFlag = False
        Me.cboRatePlan.Size = New System.Drawing.Size(229, 24)
        Me.cboRatePlan.TabIndex = 0
        Me.cboRatePlan.Tag = "RatePlanID"
        Me.cboRatePlan.ValueMember = "ID"
        '
        'cboPaymentType
        '
        Me.cboPaymentType.DisplayMember = "Description"
        Me.cboPaymentType.InitialValueIsNothing = False
        Me.cboPaymentType.Location = New System.Drawing.Point(651, 10)
        Me.cboPaymentType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboPaymentType.Name = "cboPaymentType"
        Me.cboPaymentType.PreventDropDown = False
        Me.cboPaymentType.SelectNothingFlag = False
        Me.cboPaymentType.Size = New System.Drawing.Size(229, 24)
        Me.cboPaymentType.TabIndex = 4
        Me.cboPaymentType.Tag = "PayTypeID"
        Me.cboPaymentType.ValueMember = "ID"
        '
        'lblSalesperson
        '
        Me.lblSalesperson.AutoEllipsis = True
        Me.lblSalesperson.HighlighColor = System.Drawing.Color.Empty
        Me.lblSalesperson.HighlightBorder = False
        Me.lblSalesperson.Location = New System.Drawing.Point(490, 78)
        Me.lblSalesperson.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblSalesperson.Name = "lblSalesperson"
        Me.lblSalesperson.Size = New System.Drawing.Size(154, 25)
        Me.lblSalesperson.TabIndex = 82
        Me.lblSalesperson.Text = "Salesperson:"
        Me.lblSalesperson.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPONumber
        '
        Me.lblPONumber.AutoEllipsis = True
        Me.lblPONumber.HighlighColor = System.Drawing.Color.Empty
        Me.lblPONumber.HighlightBorder = False
        Me.lblPONumber.Location = New System.Drawing.Point(490, 45)
        Me.lblPONumber.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPONumber.Name = "lblPONumber"
        Me.lblPONumber.Size = New System.Drawing.Size(154, 25)
        Me.lblPONumber.TabIndex = 77
        Me.lblPONumber.Text = "PO Number:"
        Me.lblPONumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSalesPerson
        '
        Me.cboSalesPerson.DisplayMember = "Description"
        Me.cboSalesPerson.InitialValueIsNothing = False
        Me.cboSalesPerson.Location = New System.Drawing.Point(651, 78)
        Me.cboSalesPerson.Margin = New System.Windows.Forms.Padding(4)
        Me.cboSalesPerson.Name = "cboSalesPerson"
        Me.cboSalesPerson.PreventDropDown = False
        Me.cboSalesPerson.SelectNothingFlag = False
        Me.cboSalesPerson.Size = New System.Drawing.Size(229, 24)
        Me.cboSalesPerson.TabIndex = 7
        Me.cboSalesPerson.Tag = "SalesRepID"
        Me.cboSalesPerson.ValueMember = "ID"
        '
        'txtPONumber
        '
        Me.txtPONumber.Location = New System.Drawing.Point(651, 45)
        Me.txtPONumber.Margin = New System.Windows.Forms.Padding(4)
        Me.txtPONumber.Name = "txtPONumber"
        Me.txtPONumber.Size = New System.Drawing.Size(229, 22)
        Me.txtPONumber.TabIndex = 5
        Me.txtPONumber.Tag = "PONumber"
        '
        'lblPaymentType
        '
        Me.lblPaymentType.AutoEllipsis = True
        Me.lblPaymentType.HighlighColor = System.Drawing.Color.Empty
        Me.lblPaymentType.HighlightBorder = False
        Me.lblPaymentType.Location = New System.Drawing.Point(490, 10)
        Me.lblPaymentType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPaymentType.Name = "lblPaymentType"
        Me.lblPaymentType.Size = New System.Drawing.Size(154, 25)
        Me.lblPaymentType.TabIndex = 74
        Me.lblPaymentType.Text = "Payment Type:"
        Me.lblPaymentType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabComment
        '
        Me.tabComment.Controls.Add(Me.lblLiteComment)
        Me.tabComment.Controls.Add(Me.txtComment)
        Me.tabComment.Location = New System.Drawing.Point(4, 25)
        Me.tabComment.Margin = New System.Windows.Forms.Padding(4)
        Me.tabComment.Name = "tabComment"
        Me.tabComment.Size = New System.Drawing.Size(932, 242)
        Me.tabComment.TabIndex = 4
        Me.tabComment.Text = "Reservation Comment"
        Me.tabComment.UseVisualStyleBackColor = True
        '
        'lblLiteComment
        '
        Me.lblLiteComment.AutoEllipsis = True
        Me.lblLiteComment.HighlighColor = System.Drawing.Color.Empty
        Me.lblLiteComment.HighlightBorder = False
        Me.lblLiteComment.Location = New System.Drawing.Point(10, 10)
        Me.lblLiteComment.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblLiteComment.Name = "lblLiteComment"
        Me.lblLiteComment.Size = New System.Drawing.Size(135, 25)
        Me.lblLiteComment.TabIndex = 73
        Me.lblLiteComment.Text = "Comment:"
        Me.lblLiteComment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtComment
        '
        Me.txtComment.AcceptsReturn = True
        Me.txtComment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtComment.Location = New System.Drawing.Point(150, 10)
        Me.txtComment.Margin = New System.Windows.Forms.Padding(4)
        Me.txtComment.Multiline = True
        Me.txtComment.Name = "txtComment"
        Me.txtComment.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtComment.Size = New System.Drawing.Size(774, 163)
        Me.txtComment.TabIndex = 1
        Me.txtComment.Tag = "Comment"
        '
        'tabOther
        '
        Me.tabOther.Controls.Add(Me.txtURL)
        Me.tabOther.Controls.Add(Me.picURL)
        Me.tabOther.Controls.Add(Me.Label6)
        Me.tabOther.Controls.Add(Me.picCalendarStyle)
        Me.tabOther.Controls.Add(Me.picEstimatedCount)
        Me.tabOther.Controls.Add(Me.picEventCoordinator)
    End Sub

End Class
