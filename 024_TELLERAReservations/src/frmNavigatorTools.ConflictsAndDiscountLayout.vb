Partial Class frmNavigatorTools
    Inherits TELLERA.Common.BaseObjects.GenericForm


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigatorTools))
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
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvSelected.FrozenColumns = CType(resources.GetObject("dgvSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.GroupBrowse = False
        Me.dgvSelected.HiddenColumns = CType(resources.GetObject("dgvSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.IDColumn = 2
        Me.dgvSelected.IgnoreSpecialColumns = False
        Me.dgvSelected.Location = New System.Drawing.Point(654, 7)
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
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelected.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvSelected.RowTemplate.Height = 19
        Me.dgvSelected.SaveColumns = True
        Me.dgvSelected.SelectFirstRow = False
        Me.dgvSelected.SelectFirstRowValue = CType(-9999, Long)
        Me.dgvSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelected.Size = New System.Drawing.Size(224, 345)
        Me.dgvSelected.StandardTab = True
        Me.dgvSelected.SubduedColumns = CType(resources.GetObject("dgvSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TabIndex = 17
        Me.dgvSelected.TimeColumns = CType(resources.GetObject("dgvSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TimeFormat = Nothing
        Me.dgvSelected.WeekdayColumns = CType(resources.GetObject("dgvSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvAvailable
        '
        Me.dgvAvailable.AllowUserToAddRows = False
        Me.dgvAvailable.AllowUserToDeleteRows = False
        Me.dgvAvailable.AllowUserToOrderColumns = True
        Me.dgvAvailable.AllowUserToResizeRows = False
        Me.dgvAvailable.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAvailable.CheckBoxes = False
        Me.dgvAvailable.ColorColumnWidth = CType(0.0!, Single)
        Me.dgvAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvAvailable.ColumnsSaved = False
        Me.dgvAvailable.ColumnsVisible = 6
        Me.dgvAvailable.DateColumns = CType(resources.GetObject("dgvAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DateFormat = Nothing
        Me.dgvAvailable.DecimalColumns = CType(resources.GetObject("dgvAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DecimalPlaces = 2
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvAvailable.FrozenColumns = CType(resources.GetObject("dgvAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.GroupBrowse = False
        Me.dgvAvailable.HiddenColumns = CType(resources.GetObject("dgvAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.IDColumn = 6
        Me.dgvAvailable.IgnoreSpecialColumns = False
        Me.dgvAvailable.Location = New System.Drawing.Point(8, 7)
        Me.dgvAvailable.MoneyColumns = CType(resources.GetObject("dgvAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.MultiSelect = False
        Me.dgvAvailable.Name = "dgvAvailable"
        Me.dgvAvailable.Navigator = False
        Me.dgvAvailable.NavigatorNode = Nothing
        Me.dgvAvailable.Notifications = False
        Me.dgvAvailable.PercentColumns = CType(resources.GetObject("dgvAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.PickerName = Nothing
        Me.dgvAvailable.ReadOnly = True
        Me.dgvAvailable.RowHeadersVisible = False
        Me.dgvAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAvailable.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvAvailable.RowTemplate.Height = 19
        Me.dgvAvailable.SaveColumns = True
        Me.dgvAvailable.SelectFirstRow = False
        Me.dgvAvailable.SelectFirstRowValue = CType(-9999, Long)
        Me.dgvAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAvailable.Size = New System.Drawing.Size(574, 321)
        Me.dgvAvailable.StandardTab = True
        Me.dgvAvailable.SubduedColumns = CType(resources.GetObject("dgvAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TabIndex = 13
        Me.dgvAvailable.TimeColumns = CType(resources.GetObject("dgvAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TimeFormat = Nothing
        Me.dgvAvailable.WeekdayColumns = CType(resources.GetObject("dgvAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabConflict
        '
        Me.tabConflict.Controls.Add(Me.dgvConflictDetails)
        Me.tabConflict.Controls.Add(Me.Label74)
        Me.tabConflict.Controls.Add(Me.Label75)
        Me.tabConflict.Controls.Add(Me.dgvConflict)
        Me.tabConflict.Location = New System.Drawing.Point(4, 22)
        Me.tabConflict.Name = "tabConflict"
        Me.tabConflict.Size = New System.Drawing.Size(672, 358)
        Me.tabConflict.TabIndex = 1
        Me.tabConflict.Text = "Conflict"
        '
        'dgvConflictDetails
        '
        Me.dgvConflictDetails.AllowUserToAddRows = False
        Me.dgvConflictDetails.AllowUserToDeleteRows = False
        Me.dgvConflictDetails.AllowUserToOrderColumns = True
        Me.dgvConflictDetails.AllowUserToResizeRows = False
        Me.dgvConflictDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvConflictDetails.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvConflictDetails.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvConflictDetails.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvConflictDetails.CheckBoxes = False
        Me.dgvConflictDetails.ColorColumnWidth = CType(0.0!, Single)
        Me.dgvConflictDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConflictDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvConflictDetails.ColumnsSaved = False
        Me.dgvConflictDetails.ColumnsVisible = 9
        Me.dgvConflictDetails.DateColumns = CType(resources.GetObject("dgvConflictDetails.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.DateFormat = Nothing
        Me.dgvConflictDetails.DecimalColumns = CType(resources.GetObject("dgvConflictDetails.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.DecimalPlaces = 2
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConflictDetails.DefaultCellStyle = DataGridViewCellStyle15
        Me.dgvConflictDetails.FrozenColumns = CType(resources.GetObject("dgvConflictDetails.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.GroupBrowse = False
        Me.dgvConflictDetails.HiddenColumns = CType(resources.GetObject("dgvConflictDetails.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.IDColumn = 9
        Me.dgvConflictDetails.IgnoreSpecialColumns = False
        Me.dgvConflictDetails.Location = New System.Drawing.Point(8, 185)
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
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvConflictDetails.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvConflictDetails.RowTemplate.Height = 19
        Me.dgvConflictDetails.SaveColumns = True
        Me.dgvConflictDetails.SelectFirstRow = False
        Me.dgvConflictDetails.SelectFirstRowValue = CType(-9999, Long)
        Me.dgvConflictDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvConflictDetails.Size = New System.Drawing.Size(655, 169)
        Me.dgvConflictDetails.StandardTab = True
        Me.dgvConflictDetails.SubduedColumns = CType(resources.GetObject("dgvConflictDetails.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.TabIndex = 35
        Me.dgvConflictDetails.TimeColumns = CType(resources.GetObject("dgvConflictDetails.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflictDetails.TimeFormat = Nothing
        Me.dgvConflictDetails.WeekdayColumns = CType(resources.GetObject("dgvConflictDetails.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label74
        '
        Me.Label74.AutoEllipsis = True
        Me.Label74.AutoSize = True
        Me.Label74.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label74.HighlightBorder = False
        Me.Label74.Location = New System.Drawing.Point(24, 169)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(39, 13)
        Me.Label74.TabIndex = 34
        Me.Label74.Text = "Details"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label75.AutoEllipsis = True
        Me.Label75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label75.HighlightBorder = False
        Me.Label75.Location = New System.Drawing.Point(8, 177)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(655, 2)
        Me.Label75.TabIndex = 33
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.dgvConflict.ColorColumnWidth = CType(0.0!, Single)
        Me.dgvConflict.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConflict.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvConflict.ColumnsSaved = False
        Me.dgvConflict.ColumnsVisible = 5
        Me.dgvConflict.DateColumns = CType(resources.GetObject("dgvConflict.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.DateFormat = Nothing
        Me.dgvConflict.DecimalColumns = CType(resources.GetObject("dgvConflict.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.DecimalPlaces = 2
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvConflict.DefaultCellStyle = DataGridViewCellStyle18
        Me.dgvConflict.FrozenColumns = CType(resources.GetObject("dgvConflict.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.GroupBrowse = False
        Me.dgvConflict.HiddenColumns = CType(resources.GetObject("dgvConflict.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.IDColumn = 5
        Me.dgvConflict.IgnoreSpecialColumns = False
        Me.dgvConflict.Location = New System.Drawing.Point(8, 9)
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
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvConflict.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvConflict.RowTemplate.Height = 19
        Me.dgvConflict.SaveColumns = True
        Me.dgvConflict.SelectFirstRow = False
        Me.dgvConflict.SelectFirstRowValue = CType(-9999, Long)
        Me.dgvConflict.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvConflict.Size = New System.Drawing.Size(655, 152)
        Me.dgvConflict.StandardTab = True
        Me.dgvConflict.SubduedColumns = CType(resources.GetObject("dgvConflict.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.TabIndex = 32
        Me.dgvConflict.TimeColumns = CType(resources.GetObject("dgvConflict.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvConflict.TimeFormat = Nothing
        Me.dgvConflict.WeekdayColumns = CType(resources.GetObject("dgvConflict.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlChangeRoomOptions
        '
        Me.pnlChangeRoomOptions.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlChangeRoomOptions.Controls.Add(Me.pnlRoom)
        Me.pnlChangeRoomOptions.Controls.Add(Me.rdoRoomSearch)
        Me.pnlChangeRoomOptions.Controls.Add(Me.rdoSpecificRoom)
        Me.pnlChangeRoomOptions.Location = New System.Drawing.Point(0, 0)
        Me.pnlChangeRoomOptions.Name = "pnlChangeRoomOptions"
        Me.pnlChangeRoomOptions.Size = New System.Drawing.Size(907, 396)
        Me.pnlChangeRoomOptions.TabIndex = 75
        Me.pnlChangeRoomOptions.Visible = False
        '
        'pnlRoom
        '
        Me.pnlRoom.Controls.Add(Me.txtRoomDescription)
        Me.pnlRoom.Controls.Add(Me.lblTempRoomDescription)
        Me.pnlRoom.Controls.Add(Me.lblRoom)
        Me.pnlRoom.Controls.Add(Me.txtTempRoomDescription)
        Me.pnlRoom.Controls.Add(Me.btnSearchRoom)
        Me.pnlRoom.Enabled = False
        Me.pnlRoom.Location = New System.Drawing.Point(188, 36)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(384, 52)
        Me.pnlRoom.TabIndex = 4
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRoomDescription.Location = New System.Drawing.Point(76, 0)
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.ReadOnly = True
        Me.txtRoomDescription.Size = New System.Drawing.Size(276, 20)
        Me.txtRoomDescription.TabIndex = 23
        '
        'lblTempRoomDescription
        '
        Me.lblTempRoomDescription.AutoEllipsis = True
        Me.lblTempRoomDescription.Enabled = False
        Me.lblTempRoomDescription.HighlightBorder = False
        Me.lblTempRoomDescription.Location = New System.Drawing.Point(4, 28)
        Me.lblTempRoomDescription.Name = "lblTempRoomDescription"
        Me.lblTempRoomDescription.Size = New System.Drawing.Size(72, 20)
        Me.lblTempRoomDescription.TabIndex = 22
        Me.lblTempRoomDescription.Text = "Location:"
        Me.lblTempRoomDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(4, 0)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(72, 20)
        Me.lblRoom.TabIndex = 14
        Me.lblRoom.Text = "Room:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTempRoomDescription
        '
        Me.txtTempRoomDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTempRoomDescription.Enabled = False
        Me.txtTempRoomDescription.Location = New System.Drawing.Point(76, 28)
        Me.txtTempRoomDescription.Name = "txtTempRoomDescription"
        Me.txtTempRoomDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtTempRoomDescription.Size = New System.Drawing.Size(276, 20)
        Me.txtTempRoomDescription.TabIndex = 2
        '
        'btnSearchRoom
        '
        Me.btnSearchRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchRoom.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearchRoom.Image = CType(resources.GetObject("btnSearchRoom.Image"), System.Drawing.Image)
        Me.btnSearchRoom.Location = New System.Drawing.Point(356, 0)
        Me.btnSearchRoom.Name = "btnSearchRoom"
        Me.btnSearchRoom.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchRoom.TabIndex = 1
        '
        'rdoRoomSearch
        '
        Me.rdoRoomSearch.Checked = True
        Me.rdoRoomSearch.Location = New System.Drawing.Point(16, 12)
        Me.rdoRoomSearch.Name = "rdoRoomSearch"
        Me.rdoRoomSearch.Size = New System.Drawing.Size(172, 24)
        Me.rdoRoomSearch.TabIndex = 1
        Me.rdoRoomSearch.TabStop = True
        Me.rdoRoomSearch.Text = "Search For Rooms"
        '
        'rdoSpecificRoom
        '
        Me.rdoSpecificRoom.Location = New System.Drawing.Point(16, 36)
        Me.rdoSpecificRoom.Name = "rdoSpecificRoom"
        Me.rdoSpecificRoom.Size = New System.Drawing.Size(172, 24)
        Me.rdoSpecificRoom.TabIndex = 0
        Me.rdoSpecificRoom.Text = "Specific Room"
        '
        'pnlReservationDiscount
        '
        Me.pnlReservationDiscount.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlReservationDiscount.Controls.Add(Me.txtReservationDiscountNotes)
        Me.pnlReservationDiscount.Controls.Add(Me.Label6)
        Me.pnlReservationDiscount.Controls.Add(Me.btnReservationDiscountUnselectAll)
        Me.pnlReservationDiscount.Controls.Add(Me.btnReservationDiscountSelectAll)
        Me.pnlReservationDiscount.Controls.Add(Me.numReservationDiscount)
        Me.pnlReservationDiscount.Controls.Add(Me.Label5)
        Me.pnlReservationDiscount.Controls.Add(Me.Label3)
        Me.pnlReservationDiscount.Controls.Add(Me.dgvReservationDiscountBookingDetails)
        Me.pnlReservationDiscount.Controls.Add(Me.Label4)
        Me.pnlReservationDiscount.Controls.Add(Me.cboReservationDiscountCategory)
        Me.pnlReservationDiscount.Location = New System.Drawing.Point(0, 0)
        Me.pnlReservationDiscount.Name = "pnlReservationDiscount"
        Me.pnlReservationDiscount.Size = New System.Drawing.Size(907, 396)
        Me.pnlReservationDiscount.TabIndex = 76
        Me.pnlReservationDiscount.Visible = False
        '
        'txtReservationDiscountNotes
        '
        Me.txtReservationDiscountNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtReservationDiscountNotes.Location = New System.Drawing.Point(155, 35)
        Me.txtReservationDiscountNotes.Name = "txtReservationDiscountNotes"
        Me.txtReservationDiscountNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtReservationDiscountNotes.Size = New System.Drawing.Size(744, 20)
        Me.txtReservationDiscountNotes.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(8, 36)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(141, 20)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Discount Notes:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnReservationDiscountUnselectAll
        '
        Me.btnReservationDiscountUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnReservationDiscountUnselectAll.AutoEllipsis = True
        Me.btnReservationDiscountUnselectAll.Location = New System.Drawing.Point(85, 367)
        Me.btnReservationDiscountUnselectAll.Name = "btnReservationDiscountUnselectAll"
        Me.btnReservationDiscountUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnReservationDiscountUnselectAll.TabIndex = 5
        Me.btnReservationDiscountUnselectAll.Text = "&Unselect All"
        Me.btnReservationDiscountUnselectAll.UseVisualStyleBackColor = True
        '
        'btnReservationDiscountSelectAll
        '
        Me.btnReservationDiscountSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnReservationDiscountSelectAll.AutoEllipsis = True
        Me.btnReservationDiscountSelectAll.Location = New System.Drawing.Point(4, 367)
        Me.btnReservationDiscountSelectAll.Name = "btnReservationDiscountSelectAll"
        Me.btnReservationDiscountSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnReservationDiscountSelectAll.TabIndex = 4
        Me.btnReservationDiscountSelectAll.Text = "&Select All"
        Me.btnReservationDiscountSelectAll.UseVisualStyleBackColor = True
        '
        'numReservationDiscount
        '
        Me.numReservationDiscount.DecimalPlaces = 4
        Me.numReservationDiscount.DefaultValue = 0.0R
        Me.numReservationDiscount.Location = New System.Drawing.Point(155, 9)
        Me.numReservationDiscount.MaximumValue = 100.0R
        Me.numReservationDiscount.MinimumValue = 0.0R
        Me.numReservationDiscount.Name = "numReservationDiscount"
        Me.numReservationDiscount.Nullable = False
        Me.numReservationDiscount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Decimal
        Me.numReservationDiscount.Size = New System.Drawing.Size(76, 20)
        Me.numReservationDiscount.TabIndex = 0
        Me.numReservationDiscount.Text = "0"
        Me.numReservationDiscount.Value = 0.0R
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(8, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(141, 20)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Reservation Discount:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(8, 61)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 20)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "Category:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvReservationDiscountBookingDetails
        '
        Me.dgvReservationDiscountBookingDetails.AllowUserToAddRows = False
        Me.dgvReservationDiscountBookingDetails.AllowUserToDeleteRows = False
        Me.dgvReservationDiscountBookingDetails.AllowUserToOrderColumns = True
        Me.dgvReservationDiscountBookingDetails.AllowUserToResizeRows = False
        Me.dgvReservationDiscountBookingDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvReservationDiscountBookingDetails.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvReservationDiscountBookingDetails.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvReservationDiscountBookingDetails.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvReservationDiscountBookingDetails.CheckBoxes = False
        Me.dgvReservationDiscountBookingDetails.ColorColumnWidth = CType(0.0!, Single)
        Me.dgvReservationDiscountBookingDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReservationDiscountBookingDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvReservationDiscountBookingDetails.ColumnsSaved = False
        Me.dgvReservationDiscountBookingDetails.ColumnsVisible = 8
        Me.dgvReservationDiscountBookingDetails.DateColumns = CType(resources.GetObject("dgvReservationDiscountBookingDetails.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReservationDiscountBookingDetails.DateFormat = Nothing
        Me.dgvReservationDiscountBookingDetails.DecimalColumns = CType(resources.GetObject("dgvReservationDiscountBookingDetails.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReservationDiscountBookingDetails.DecimalPlaces = 2
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReservationDiscountBookingDetails.DefaultCellStyle = DataGridViewCellStyle21
        Me.dgvReservationDiscountBookingDetails.FrozenColumns = CType(resources.GetObject("dgvReservationDiscountBookingDetails.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReservationDiscountBookingDetails.GroupBrowse = False
        Me.dgvReservationDiscountBookingDetails.HiddenColumns = CType(resources.GetObject("dgvReservationDiscountBookingDetails.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReservationDiscountBookingDetails.IDColumn = 8
        Me.dgvReservationDiscountBookingDetails.IgnoreSpecialColumns = False
        Me.dgvReservationDiscountBookingDetails.Location = New System.Drawing.Point(8, 106)
        Me.dgvReservationDiscountBookingDetails.MoneyColumns = CType(resources.GetObject("dgvReservationDiscountBookingDetails.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReservationDiscountBookingDetails.Name = "dgvReservationDiscountBookingDetails"
        Me.dgvReservationDiscountBookingDetails.Navigator = False
        Me.dgvReservationDiscountBookingDetails.NavigatorNode = Nothing
        Me.dgvReservationDiscountBookingDetails.Notifications = False
        Me.dgvReservationDiscountBookingDetails.PercentColumns = CType(resources.GetObject("dgvReservationDiscountBookingDetails.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReservationDiscountBookingDetails.PickerName = Nothing
        Me.dgvReservationDiscountBookingDetails.ReadOnly = True
        Me.dgvReservationDiscountBookingDetails.RowHeadersVisible = False
        Me.dgvReservationDiscountBookingDetails.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvReservationDiscountBookingDetails.RowsDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvReservationDiscountBookingDetails.RowTemplate.Height = 19
        Me.dgvReservationDiscountBookingDetails.SaveColumns = True
        Me.dgvReservationDiscountBookingDetails.SelectFirstRow = False
        Me.dgvReservationDiscountBookingDetails.SelectFirstRowValue = CType(-9999, Long)
        Me.dgvReservationDiscountBookingDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvReservationDiscountBookingDetails.Size = New System.Drawing.Size(891, 256)
        Me.dgvReservationDiscountBookingDetails.StandardTab = True
        Me.dgvReservationDiscountBookingDetails.SubduedColumns = CType(resources.GetObject("dgvReservationDiscountBookingDetails.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReservationDiscountBookingDetails.TabIndex = 3
        Me.dgvReservationDiscountBookingDetails.TimeColumns = CType(resources.GetObject("dgvReservationDiscountBookingDetails.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReservationDiscountBookingDetails.TimeFormat = Nothing
        Me.dgvReservationDiscountBookingDetails.WeekdayColumns = CType(resources.GetObject("dgvReservationDiscountBookingDetails.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(210, 13)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "Select Booking Details to receive discount:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReservationDiscountCategory
        '
        Me.cboReservationDiscountCategory.DisplayMember = "Description"
        Me.cboReservationDiscountCategory.InitialValueIsNothing = False
        Me.cboReservationDiscountCategory.Location = New System.Drawing.Point(155, 61)
        Me.cboReservationDiscountCategory.Name = "cboReservationDiscountCategory"
        Me.cboReservationDiscountCategory.PreventDropDown = False
        Me.cboReservationDiscountCategory.SelectNothingFlag = False
        Me.cboReservationDiscountCategory.Size = New System.Drawing.Size(184, 21)
        Me.cboReservationDiscountCategory.TabIndex = 2
        Me.cboReservationDiscountCategory.ValueMember = "ID"
        '
        'opnAttendees
        '
        Me.opnAttendees.Filter = "Text Files|*.txt|CSV Files|*.csv"
        Me.opnAttendees.Title = "Open File"
        '
        'frmNavigatorTools
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(907, 430)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlNotes)
        Me.Controls.Add(Me.pnlResources)
        Me.Controls.Add(Me.pnlAddBookingDetails)
        Me.Controls.Add(Me.pnlRoomCharge)
        Me.Controls.Add(Me.pnlCopyBookingDetails)
        Me.Controls.Add(Me.pnlCopyReservation)
        Me.Controls.Add(Me.pnlMenu)
        Me.Controls.Add(Me.pnlAttendees)
        Me.Controls.Add(Me.pnlChangeRoomAssignRooms)
        Me.Controls.Add(Me.pnlChangeRoomSearch)
        Me.Controls.Add(Me.pnlChangeBookingDateTime)
        Me.Controls.Add(Me.pnlItems)
        Me.Controls.Add(Me.pnlMoveBookings)
        Me.Controls.Add(Me.pnlDeleteItem)
        Me.Controls.Add(Me.pnlDeleteBookingDetails)
        Me.Controls.Add(Me.pnlChangeRoomTimes)
        Me.Controls.Add(Me.pnlChangeBookingStatus)
        Me.Controls.Add(Me.pnlChangeBookingMiscellaneous)
        Me.Controls.Add(Me.pnlAddItem)
        Me.Controls.Add(Me.pnlActivities)
        Me.Controls.Add(Me.pnlChangeRoomOptions)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pnlReservationDiscount)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(700, 468)
        Me.Name = "frmNavigatorTools"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Wizards"
        Me.pnlMenu.ResumeLayout(False)
        Me.pnlMenu.PerformLayout()
        Me.pnlCopyReservation.ResumeLayout(False)
        Me.pnlCopyToReservation.ResumeLayout(False)
        Me.pnlCopyToReservation.PerformLayout()
        Me.pnlCopyReservationDetails.ResumeLayout(False)
        CType(Me.dgvCopyReservationBookingDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlItems.ResumeLayout(False)
        Me.pnlItems.PerformLayout()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChangeBookingMiscellaneous.ResumeLayout(False)
        Me.pnlChangeBookingMiscellaneous.PerformLayout()
        Me.pnlMoveBookings.ResumeLayout(False)
        Me.pnlMoveBookings.PerformLayout()
        Me.pnlCopyBookingDetails.ResumeLayout(False)
        Me.pnlCopyBookingDetails.PerformLayout()
        Me.pnlCopyBookingDetailsHeader.ResumeLayout(False)
        Me.pnlCopyBookingDetailsHeader.PerformLayout()
        CType(Me.dgvCopyBookingDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAddBookingDetails.ResumeLayout(False)
        CType(Me.dgvAddBookingDetailCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAddBookingDetailCount.ResumeLayout(False)
        Me.pnlAddBookingDetailCount.PerformLayout()
        Me.pnlService.ResumeLayout(False)
        Me.pnlAddBookingDetailTime.ResumeLayout(False)
        Me.pnlState.ResumeLayout(False)
        Me.pnlReviewed.ResumeLayout(False)
        Me.pnlResources.ResumeLayout(False)
        Me.tabResourcesPackages.ResumeLayout(False)
        Me.tabResources.ResumeLayout(False)
        Me.tabResources.PerformLayout()
        CType(Me.dgvResourcesSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvResourcesAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPackages.ResumeLayout(False)
        Me.tabPackages.PerformLayout()
        CType(Me.dgvPackagesSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvPackagesAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlActivities.ResumeLayout(False)
        Me.pnlActivities.PerformLayout()
        Me.pnlAttendees.ResumeLayout(False)
        CType(Me.dgvAttendees, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNotes.ResumeLayout(False)
        Me.pnlNotes.PerformLayout()
        Me.pnlRoomCharge.ResumeLayout(False)
        Me.pnlRoomCharge.PerformLayout()
        Me.pnlHoursRoom.ResumeLayout(False)
        Me.pnlHoursRoom.PerformLayout()
        Me.pnlUnitPriceRoom.ResumeLayout(False)
        Me.pnlUnitPriceRoom.PerformLayout()
        Me.pnlHalfDayFullDayPriceRoom.ResumeLayout(False)
        Me.pnlHalfDayFullDayPriceRoom.PerformLayout()
        Me.pnlHourlyPriceRoom.ResumeLayout(False)
        Me.pnlHourlyPriceRoom.PerformLayout()
        Me.pnlDeleteBookingDetails.ResumeLayout(False)
        Me.pnlDeleteBookingDetails.PerformLayout()
        CType(Me.dgvDeleteBookingDetailCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDeleteItem.ResumeLayout(False)
        Me.pnlDeleteItem.PerformLayout()
        Me.pnlDeleteItemResources.ResumeLayout(False)
        CType(Me.dgvDeleteItemResources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlAddItem.ResumeLayout(False)
        Me.pnlAddItem.PerformLayout()
        CType(Me.dgvAddItemCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChangeBookingDateTime.ResumeLayout(False)
        Me.pnlSpecificTimes.ResumeLayout(False)
        Me.pnlSpecificTimes.PerformLayout()
        Me.pnlSetSetupTeardown.ResumeLayout(False)
        Me.pnlSetSetupTeardown.PerformLayout()
        Me.pnlNumberOfHoursMinutes.ResumeLayout(False)
        Me.pnlNumberOfHoursMinutes.PerformLayout()
        Me.pnlSpecificDate.ResumeLayout(False)
        Me.pnlNumberOfDays.ResumeLayout(False)
        Me.pnlNumberOfDays.PerformLayout()
        Me.pnlChangeBookingStatus.ResumeLayout(False)
        Me.pnlChangeBookingStatus.PerformLayout()
        Me.pnlStatusCancel.ResumeLayout(False)
        Me.pnlStatusCancel.PerformLayout()
        Me.pnlChangeRoomTimes.ResumeLayout(False)
        CType(Me.dgvChangeRoomTimes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChangeRoomSearch.ResumeLayout(False)
        Me.tabChangeRoomSearch.ResumeLayout(False)
        Me.tabLocationStatus.ResumeLayout(False)
        Me.tabLocationStatus.PerformLayout()
        Me.pnlStatus.ResumeLayout(False)
        Me.pnlStatus.PerformLayout()
        Me.pnlSetupType.ResumeLayout(False)
        Me.pnlSetupType.PerformLayout()
        Me.tabFeatures.ResumeLayout(False)
        CType(Me.dgvChangeRoomFeatures, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvChangeRoomBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChangeRoomAssignRooms.ResumeLayout(False)
        Me.tabChangeRoomAssignRooms.ResumeLayout(False)
        Me.tabAvailable.ResumeLayout(False)
        Me.tabAvailable.PerformLayout()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabConflict.ResumeLayout(False)
        Me.tabConflict.PerformLayout()
        CType(Me.dgvConflictDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvConflict, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlChangeRoomOptions.ResumeLayout(False)
        Me.pnlRoom.ResumeLayout(False)
        Me.pnlRoom.PerformLayout()
        Me.pnlReservationDiscount.ResumeLayout(False)
        Me.pnlReservationDiscount.PerformLayout()
        CType(Me.dgvReservationDiscountBookingDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
