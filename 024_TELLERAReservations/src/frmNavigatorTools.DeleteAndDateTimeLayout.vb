Partial Class frmNavigatorTools
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigatorTools))
        Dim DataGridViewCellStyle401 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle402 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle403 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle404 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle405 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle406 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle407 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle408 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle409 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'txtFlatAmountRoom
        '
        Me.txtFlatAmountRoom.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Decimal
        Me.txtFlatAmountRoom.Size = New System.Drawing.Size(68, 20)
        Me.txtFlatAmountRoom.TabIndex = 4
        Me.txtFlatAmountRoom.Text = "0"
        Me.txtFlatAmountRoom.Value = 0.0R
        '
        'pnlDeleteBookingDetails
        '
        Me.pnlDeleteBookingDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDeleteBookingDetails.Controls.Add(Me.btnUnselectAllCategories)
        Me.pnlDeleteBookingDetails.Controls.Add(Me.btnSelectAllCategories)
        Me.pnlDeleteBookingDetails.Controls.Add(Me.Label48)
        Me.pnlDeleteBookingDetails.Controls.Add(Me.dgvDeleteBookingDetailCategories)
        Me.pnlDeleteBookingDetails.Location = New System.Drawing.Point(0, 0)
        Me.pnlDeleteBookingDetails.Name = "pnlDeleteBookingDetails"
        Me.pnlDeleteBookingDetails.Size = New System.Drawing.Size(907, 396)
        Me.pnlDeleteBookingDetails.TabIndex = 66
        Me.pnlDeleteBookingDetails.Visible = False
        '
        'btnUnselectAllCategories
        '
        Me.btnUnselectAllCategories.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAllCategories.AutoEllipsis = True
        Me.btnUnselectAllCategories.Location = New System.Drawing.Point(88, 368)
        Me.btnUnselectAllCategories.Name = "btnUnselectAllCategories"
        Me.btnUnselectAllCategories.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAllCategories.TabIndex = 2
        Me.btnUnselectAllCategories.Text = "&Unselect All"
        '
        'btnSelectAllCategories
        '
        Me.btnSelectAllCategories.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAllCategories.AutoEllipsis = True
        Me.btnSelectAllCategories.Location = New System.Drawing.Point(8, 368)
        Me.btnSelectAllCategories.Name = "btnSelectAllCategories"
        Me.btnSelectAllCategories.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAllCategories.TabIndex = 1
        Me.btnSelectAllCategories.Text = "&Select All"
        '
        'Label48
        '
        Me.Label48.AutoEllipsis = True
        Me.Label48.AutoSize = True
        Me.Label48.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label48.HighlightBorder = False
        Me.Label48.Location = New System.Drawing.Point(8, 8)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(93, 13)
        Me.Label48.TabIndex = 9
        Me.Label48.Text = "Select Categories:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvDeleteBookingDetailCategories
        '
        Me.dgvDeleteBookingDetailCategories.AllowUserToAddRows = False
        Me.dgvDeleteBookingDetailCategories.AllowUserToDeleteRows = False
        Me.dgvDeleteBookingDetailCategories.AllowUserToOrderColumns = True
        Me.dgvDeleteBookingDetailCategories.AllowUserToResizeRows = False
        Me.dgvDeleteBookingDetailCategories.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDeleteBookingDetailCategories.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDeleteBookingDetailCategories.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDeleteBookingDetailCategories.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDeleteBookingDetailCategories.CheckBoxes = False
        Me.dgvDeleteBookingDetailCategories.ColorColumnWidth = 0.0!
        Me.dgvDeleteBookingDetailCategories.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle401.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle401.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle401.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle401.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle401.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle401.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle401.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDeleteBookingDetailCategories.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle401
        Me.dgvDeleteBookingDetailCategories.ColumnsSaved = False
        Me.dgvDeleteBookingDetailCategories.ColumnsVisible = 1
        Me.dgvDeleteBookingDetailCategories.DateColumns = CType(resources.GetObject("dgvDeleteBookingDetailCategories.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteBookingDetailCategories.DateFormat = Nothing
        Me.dgvDeleteBookingDetailCategories.DecimalColumns = CType(resources.GetObject("dgvDeleteBookingDetailCategories.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteBookingDetailCategories.DecimalPlaces = 2
        DataGridViewCellStyle402.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle402.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle402.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle402.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle402.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle402.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle402.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDeleteBookingDetailCategories.DefaultCellStyle = DataGridViewCellStyle402
        Me.dgvDeleteBookingDetailCategories.FrozenColumns = CType(resources.GetObject("dgvDeleteBookingDetailCategories.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteBookingDetailCategories.GroupBrowse = False
        Me.dgvDeleteBookingDetailCategories.HiddenColumns = CType(resources.GetObject("dgvDeleteBookingDetailCategories.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteBookingDetailCategories.IDColumn = 1
        Me.dgvDeleteBookingDetailCategories.IgnoreSpecialColumns = False
        Me.dgvDeleteBookingDetailCategories.Location = New System.Drawing.Point(8, 24)
        Me.dgvDeleteBookingDetailCategories.MoneyColumns = CType(resources.GetObject("dgvDeleteBookingDetailCategories.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteBookingDetailCategories.Name = "dgvDeleteBookingDetailCategories"
        Me.dgvDeleteBookingDetailCategories.Navigator = False
        Me.dgvDeleteBookingDetailCategories.NavigatorNode = Nothing
        Me.dgvDeleteBookingDetailCategories.Notifications = False
        Me.dgvDeleteBookingDetailCategories.PercentColumns = CType(resources.GetObject("dgvDeleteBookingDetailCategories.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteBookingDetailCategories.PickerName = Nothing
        Me.dgvDeleteBookingDetailCategories.ReadOnly = True
        Me.dgvDeleteBookingDetailCategories.RowHeadersVisible = False
        Me.dgvDeleteBookingDetailCategories.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle403.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDeleteBookingDetailCategories.RowsDefaultCellStyle = DataGridViewCellStyle403
        Me.dgvDeleteBookingDetailCategories.RowTemplate.Height = 19
        Me.dgvDeleteBookingDetailCategories.SaveColumns = True
        Me.dgvDeleteBookingDetailCategories.SelectFirstRow = False
        Me.dgvDeleteBookingDetailCategories.SelectFirstRowValue = -9999
        Me.dgvDeleteBookingDetailCategories.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDeleteBookingDetailCategories.Size = New System.Drawing.Size(519, 340)
        Me.dgvDeleteBookingDetailCategories.StandardTab = True
        Me.dgvDeleteBookingDetailCategories.SubduedColumns = CType(resources.GetObject("dgvDeleteBookingDetailCategories.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteBookingDetailCategories.TabIndex = 0
        Me.dgvDeleteBookingDetailCategories.TimeColumns = CType(resources.GetObject("dgvDeleteBookingDetailCategories.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteBookingDetailCategories.TimeFormat = Nothing
        Me.dgvDeleteBookingDetailCategories.WeekdayColumns = CType(resources.GetObject("dgvDeleteBookingDetailCategories.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlDeleteItem
        '
        Me.pnlDeleteItem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDeleteItem.Controls.Add(Me.pnlDeleteItemResources)
        Me.pnlDeleteItem.Controls.Add(Me.Label52)
        Me.pnlDeleteItem.Controls.Add(Me.cboDeleteItemCategory)
        Me.pnlDeleteItem.Controls.Add(Me.Label49)
        Me.pnlDeleteItem.Location = New System.Drawing.Point(0, 0)
        Me.pnlDeleteItem.Name = "pnlDeleteItem"
        Me.pnlDeleteItem.Size = New System.Drawing.Size(907, 396)
        Me.pnlDeleteItem.TabIndex = 67
        Me.pnlDeleteItem.Visible = False
        '
        'pnlDeleteItemResources
        '
        Me.pnlDeleteItemResources.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDeleteItemResources.Controls.Add(Me.btnUnselectAllResources)
        Me.pnlDeleteItemResources.Controls.Add(Me.btnSelectAllResources)
        Me.pnlDeleteItemResources.Controls.Add(Me.dgvDeleteItemResources)
        Me.pnlDeleteItemResources.Controls.Add(Me.chkDeleteItemDeleteEmptyCategories)
        Me.pnlDeleteItemResources.Controls.Add(Me.lblDeleteItemCategoryGroup)
        Me.pnlDeleteItemResources.Controls.Add(Me.cboDeleteItemCategoryGroup)
        Me.pnlDeleteItemResources.Controls.Add(Me.lblDeleteItemResource)
        Me.pnlDeleteItemResources.Location = New System.Drawing.Point(4, 56)
        Me.pnlDeleteItemResources.Name = "pnlDeleteItemResources"
        Me.pnlDeleteItemResources.Size = New System.Drawing.Size(899, 340)
        Me.pnlDeleteItemResources.TabIndex = 1
        Me.pnlDeleteItemResources.Visible = False
        '
        'btnUnselectAllResources
        '
        Me.btnUnselectAllResources.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAllResources.AutoEllipsis = True
        Me.btnUnselectAllResources.Location = New System.Drawing.Point(224, 268)
        Me.btnUnselectAllResources.Name = "btnUnselectAllResources"
        Me.btnUnselectAllResources.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAllResources.TabIndex = 3
        Me.btnUnselectAllResources.Text = "&Unselect All"
        '
        'btnSelectAllResources
        '
        Me.btnSelectAllResources.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAllResources.AutoEllipsis = True
        Me.btnSelectAllResources.Location = New System.Drawing.Point(144, 268)
        Me.btnSelectAllResources.Name = "btnSelectAllResources"
        Me.btnSelectAllResources.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAllResources.TabIndex = 2
        Me.btnSelectAllResources.Text = "&Select All"
        '
        'dgvDeleteItemResources
        '
        Me.dgvDeleteItemResources.AllowUserToAddRows = False
        Me.dgvDeleteItemResources.AllowUserToDeleteRows = False
        Me.dgvDeleteItemResources.AllowUserToOrderColumns = True
        Me.dgvDeleteItemResources.AllowUserToResizeRows = False
        Me.dgvDeleteItemResources.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDeleteItemResources.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDeleteItemResources.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDeleteItemResources.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDeleteItemResources.CheckBoxes = False
        Me.dgvDeleteItemResources.ColorColumnWidth = 0.0!
        Me.dgvDeleteItemResources.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle404.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle404.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle404.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle404.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle404.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle404.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle404.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDeleteItemResources.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle404
        Me.dgvDeleteItemResources.ColumnsSaved = False
        Me.dgvDeleteItemResources.ColumnsVisible = 1
        Me.dgvDeleteItemResources.DateColumns = CType(resources.GetObject("dgvDeleteItemResources.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteItemResources.DateFormat = Nothing
        Me.dgvDeleteItemResources.DecimalColumns = CType(resources.GetObject("dgvDeleteItemResources.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteItemResources.DecimalPlaces = 2
        DataGridViewCellStyle405.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle405.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle405.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle405.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle405.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle405.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle405.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDeleteItemResources.DefaultCellStyle = DataGridViewCellStyle405
        Me.dgvDeleteItemResources.Enabled = False
        Me.dgvDeleteItemResources.FrozenColumns = CType(resources.GetObject("dgvDeleteItemResources.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteItemResources.GroupBrowse = False
        Me.dgvDeleteItemResources.HiddenColumns = CType(resources.GetObject("dgvDeleteItemResources.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteItemResources.IDColumn = 1
        Me.dgvDeleteItemResources.IgnoreSpecialColumns = False
        Me.dgvDeleteItemResources.Location = New System.Drawing.Point(144, 36)
        Me.dgvDeleteItemResources.MoneyColumns = CType(resources.GetObject("dgvDeleteItemResources.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteItemResources.Name = "dgvDeleteItemResources"
        Me.dgvDeleteItemResources.Navigator = False
        Me.dgvDeleteItemResources.NavigatorNode = Nothing
        Me.dgvDeleteItemResources.Notifications = False
        Me.dgvDeleteItemResources.PercentColumns = CType(resources.GetObject("dgvDeleteItemResources.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteItemResources.PickerName = Nothing
        Me.dgvDeleteItemResources.ReadOnly = True
        Me.dgvDeleteItemResources.RowHeadersVisible = False
        Me.dgvDeleteItemResources.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle406.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDeleteItemResources.RowsDefaultCellStyle = DataGridViewCellStyle406
        Me.dgvDeleteItemResources.RowTemplate.Height = 19
        Me.dgvDeleteItemResources.SaveColumns = True
        Me.dgvDeleteItemResources.SelectFirstRow = False
        Me.dgvDeleteItemResources.SelectFirstRowValue = -9999
        Me.dgvDeleteItemResources.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDeleteItemResources.Size = New System.Drawing.Size(583, 228)
        Me.dgvDeleteItemResources.StandardTab = True
        Me.dgvDeleteItemResources.SubduedColumns = CType(resources.GetObject("dgvDeleteItemResources.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteItemResources.TabIndex = 1
        Me.dgvDeleteItemResources.TimeColumns = CType(resources.GetObject("dgvDeleteItemResources.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDeleteItemResources.TimeFormat = Nothing
        Me.dgvDeleteItemResources.WeekdayColumns = CType(resources.GetObject("dgvDeleteItemResources.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'chkDeleteItemDeleteEmptyCategories
        '
        Me.chkDeleteItemDeleteEmptyCategories.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkDeleteItemDeleteEmptyCategories.AutoEllipsis = True
        Me.chkDeleteItemDeleteEmptyCategories.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDeleteItemDeleteEmptyCategories.Location = New System.Drawing.Point(4, 296)
        Me.chkDeleteItemDeleteEmptyCategories.Name = "chkDeleteItemDeleteEmptyCategories"
        Me.chkDeleteItemDeleteEmptyCategories.Size = New System.Drawing.Size(154, 24)
        Me.chkDeleteItemDeleteEmptyCategories.TabIndex = 4
        Me.chkDeleteItemDeleteEmptyCategories.Text = "Delete Empty Categories:"
        '
        'lblDeleteItemCategoryGroup
        '
        Me.lblDeleteItemCategoryGroup.AutoEllipsis = True
        Me.lblDeleteItemCategoryGroup.Enabled = False
        Me.lblDeleteItemCategoryGroup.HighlightBorder = False
        Me.lblDeleteItemCategoryGroup.Location = New System.Drawing.Point(4, 4)
        Me.lblDeleteItemCategoryGroup.Name = "lblDeleteItemCategoryGroup"
        Me.lblDeleteItemCategoryGroup.Size = New System.Drawing.Size(132, 20)
        Me.lblDeleteItemCategoryGroup.TabIndex = 1
        Me.lblDeleteItemCategoryGroup.Text = "Grouping:"
        Me.lblDeleteItemCategoryGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDeleteItemCategoryGroup
        '
        Me.cboDeleteItemCategoryGroup.DisplayMember = "Description"
        Me.cboDeleteItemCategoryGroup.Enabled = False
        Me.cboDeleteItemCategoryGroup.InitialValueIsNothing = False
        Me.cboDeleteItemCategoryGroup.Location = New System.Drawing.Point(144, 4)
        Me.cboDeleteItemCategoryGroup.Name = "cboDeleteItemCategoryGroup"
        Me.cboDeleteItemCategoryGroup.PreventDropDown = False
        Me.cboDeleteItemCategoryGroup.SelectNothingFlag = False
        Me.cboDeleteItemCategoryGroup.Size = New System.Drawing.Size(208, 21)
        Me.cboDeleteItemCategoryGroup.TabIndex = 0
        Me.cboDeleteItemCategoryGroup.ValueMember = "ID"
        '
        'lblDeleteItemResource
        '
        Me.lblDeleteItemResource.AutoEllipsis = True
        Me.lblDeleteItemResource.Enabled = False
        Me.lblDeleteItemResource.HighlightBorder = False
        Me.lblDeleteItemResource.Location = New System.Drawing.Point(4, 36)
        Me.lblDeleteItemResource.Name = "lblDeleteItemResource"
        Me.lblDeleteItemResource.Size = New System.Drawing.Size(132, 20)
        Me.lblDeleteItemResource.TabIndex = 2
        Me.lblDeleteItemResource.Text = "Resource:"
        Me.lblDeleteItemResource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label52
        '
        Me.Label52.AutoEllipsis = True
        Me.Label52.AutoSize = True
        Me.Label52.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label52.HighlightBorder = False
        Me.Label52.Location = New System.Drawing.Point(8, 8)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(115, 13)
        Me.Label52.TabIndex = 6
        Me.Label52.Text = "Select Category/Items:"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDeleteItemCategory
        '
        Me.cboDeleteItemCategory.DisplayMember = "Description"
        Me.cboDeleteItemCategory.InitialValueIsNothing = False
        Me.cboDeleteItemCategory.Location = New System.Drawing.Point(148, 32)
        Me.cboDeleteItemCategory.Name = "cboDeleteItemCategory"
        Me.cboDeleteItemCategory.PreventDropDown = False
        Me.cboDeleteItemCategory.SelectNothingFlag = False
        Me.cboDeleteItemCategory.Size = New System.Drawing.Size(208, 21)
        Me.cboDeleteItemCategory.TabIndex = 0
        Me.cboDeleteItemCategory.ValueMember = "ID"
        '
        'Label49
        '
        Me.Label49.AutoEllipsis = True
        Me.Label49.HighlightBorder = False
        Me.Label49.Location = New System.Drawing.Point(8, 32)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(132, 20)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "Category:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlAddItem
        '
        Me.pnlAddItem.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlAddItem.Controls.Add(Me.Label50)
        Me.pnlAddItem.Controls.Add(Me.dgvAddItemCategories)
        Me.pnlAddItem.Location = New System.Drawing.Point(0, 0)
        Me.pnlAddItem.Name = "pnlAddItem"
        Me.pnlAddItem.Size = New System.Drawing.Size(907, 396)
        Me.pnlAddItem.TabIndex = 68
        Me.pnlAddItem.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoEllipsis = True
        Me.Label50.AutoSize = True
        Me.Label50.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label50.HighlightBorder = False
        Me.Label50.Location = New System.Drawing.Point(8, 6)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(85, 13)
        Me.Label50.TabIndex = 11
        Me.Label50.Text = "Select Category:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvAddItemCategories
        '
        Me.dgvAddItemCategories.AllowUserToAddRows = False
        Me.dgvAddItemCategories.AllowUserToDeleteRows = False
        Me.dgvAddItemCategories.AllowUserToOrderColumns = True
        Me.dgvAddItemCategories.AllowUserToResizeRows = False
        Me.dgvAddItemCategories.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAddItemCategories.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAddItemCategories.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAddItemCategories.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAddItemCategories.CheckBoxes = False
        Me.dgvAddItemCategories.ColorColumnWidth = 0.0!
        Me.dgvAddItemCategories.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle407.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle407.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle407.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle407.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle407.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle407.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle407.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAddItemCategories.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle407
        Me.dgvAddItemCategories.ColumnsSaved = False
        Me.dgvAddItemCategories.ColumnsVisible = 1
        Me.dgvAddItemCategories.DateColumns = CType(resources.GetObject("dgvAddItemCategories.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAddItemCategories.DateFormat = Nothing
        Me.dgvAddItemCategories.DecimalColumns = CType(resources.GetObject("dgvAddItemCategories.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAddItemCategories.DecimalPlaces = 2
        DataGridViewCellStyle408.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle408.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle408.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle408.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle408.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle408.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle408.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAddItemCategories.DefaultCellStyle = DataGridViewCellStyle408
        Me.dgvAddItemCategories.FrozenColumns = CType(resources.GetObject("dgvAddItemCategories.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAddItemCategories.GroupBrowse = False
        Me.dgvAddItemCategories.HiddenColumns = CType(resources.GetObject("dgvAddItemCategories.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAddItemCategories.IDColumn = 1
        Me.dgvAddItemCategories.IgnoreSpecialColumns = False
        Me.dgvAddItemCategories.Location = New System.Drawing.Point(8, 24)
        Me.dgvAddItemCategories.MoneyColumns = CType(resources.GetObject("dgvAddItemCategories.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAddItemCategories.MultiSelect = False
        Me.dgvAddItemCategories.Name = "dgvAddItemCategories"
        Me.dgvAddItemCategories.Navigator = False
        Me.dgvAddItemCategories.NavigatorNode = Nothing
        Me.dgvAddItemCategories.Notifications = False
        Me.dgvAddItemCategories.PercentColumns = CType(resources.GetObject("dgvAddItemCategories.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAddItemCategories.PickerName = Nothing
        Me.dgvAddItemCategories.ReadOnly = True
        Me.dgvAddItemCategories.RowHeadersVisible = False
        Me.dgvAddItemCategories.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle409.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAddItemCategories.RowsDefaultCellStyle = DataGridViewCellStyle409
        Me.dgvAddItemCategories.RowTemplate.Height = 19
        Me.dgvAddItemCategories.SaveColumns = True
        Me.dgvAddItemCategories.SelectFirstRow = False
        Me.dgvAddItemCategories.SelectFirstRowValue = -9999
        Me.dgvAddItemCategories.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAddItemCategories.Size = New System.Drawing.Size(519, 364)
        Me.dgvAddItemCategories.StandardTab = True
        Me.dgvAddItemCategories.SubduedColumns = CType(resources.GetObject("dgvAddItemCategories.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAddItemCategories.TabIndex = 10
        Me.dgvAddItemCategories.TimeColumns = CType(resources.GetObject("dgvAddItemCategories.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAddItemCategories.TimeFormat = Nothing
        Me.dgvAddItemCategories.WeekdayColumns = CType(resources.GetObject("dgvAddItemCategories.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlChangeBookingDateTime
        '
        Me.pnlChangeBookingDateTime.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlChangeBookingDateTime.Controls.Add(Me.pnlSpecificTimes)
        Me.pnlChangeBookingDateTime.Controls.Add(Me.pnlSetSetupTeardown)
        Me.pnlChangeBookingDateTime.Controls.Add(Me.pnlNumberOfHoursMinutes)
        Me.pnlChangeBookingDateTime.Controls.Add(Me.pnlSpecificDate)
        Me.pnlChangeBookingDateTime.Controls.Add(Me.pnlNumberOfDays)
        Me.pnlChangeBookingDateTime.Controls.Add(Me.cboChangeBookingTime)
        Me.pnlChangeBookingDateTime.Controls.Add(Me.cboChangeBookingDate)
        Me.pnlChangeBookingDateTime.Controls.Add(Me.Label54)
        Me.pnlChangeBookingDateTime.Controls.Add(Me.Label53)
        Me.pnlChangeBookingDateTime.Location = New System.Drawing.Point(0, 0)
        Me.pnlChangeBookingDateTime.Name = "pnlChangeBookingDateTime"
        Me.pnlChangeBookingDateTime.Size = New System.Drawing.Size(907, 396)
        Me.pnlChangeBookingDateTime.TabIndex = 69
        Me.pnlChangeBookingDateTime.Visible = False
        '
        'pnlSpecificTimes
        '
        Me.pnlSpecificTimes.Controls.Add(Me.cboTimeZone)
        Me.pnlSpecificTimes.Controls.Add(Me.lblTimeZone)
        Me.pnlSpecificTimes.Controls.Add(Me.Label59)
        Me.pnlSpecificTimes.Controls.Add(Me.timEventStart)
        Me.pnlSpecificTimes.Controls.Add(Me.Label60)
        Me.pnlSpecificTimes.Controls.Add(Me.timReservedStart)
        Me.pnlSpecificTimes.Controls.Add(Me.Label58)
        Me.pnlSpecificTimes.Controls.Add(Me.timReservedEnd)
        Me.pnlSpecificTimes.Controls.Add(Me.Label57)
        Me.pnlSpecificTimes.Controls.Add(Me.timEventEnd)
        Me.pnlSpecificTimes.Location = New System.Drawing.Point(280, 40)
        Me.pnlSpecificTimes.Name = "pnlSpecificTimes"
        Me.pnlSpecificTimes.Size = New System.Drawing.Size(377, 142)
        Me.pnlSpecificTimes.TabIndex = 5
        Me.pnlSpecificTimes.Visible = False
        '
        'cboTimeZone
        '
        Me.cboTimeZone.DisplayMember = "Description"
        Me.cboTimeZone.FormattingEnabled = True
        Me.cboTimeZone.InitialValueIsNothing = False
        Me.cboTimeZone.Location = New System.Drawing.Point(104, 110)
        Me.cboTimeZone.Name = "cboTimeZone"
        Me.cboTimeZone.PreventDropDown = False
        Me.cboTimeZone.SelectNothingFlag = False
        Me.cboTimeZone.Size = New System.Drawing.Size(270, 21)
        Me.cboTimeZone.TabIndex = 5
        Me.cboTimeZone.ValueMember = "ID"
        '
        'lblTimeZone
        '
        Me.lblTimeZone.AutoEllipsis = True
        Me.lblTimeZone.AutoSize = True
        Me.lblTimeZone.HighlightBorder = False
        Me.lblTimeZone.Location = New System.Drawing.Point(0, 116)
        Me.lblTimeZone.Name = "lblTimeZone"
        Me.lblTimeZone.Size = New System.Drawing.Size(61, 13)
        Me.lblTimeZone.TabIndex = 4
        Me.lblTimeZone.Text = "Time Zone:"
        Me.lblTimeZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label59
        '
        Me.Label59.AutoEllipsis = True
        Me.Label59.HighlightBorder = False
        Me.Label59.Location = New System.Drawing.Point(0, 28)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(100, 20)
        Me.Label59.TabIndex = 3
        Me.Label59.Text = "Event Start:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timEventStart
        '
        Me.timEventStart.BackColor = System.Drawing.SystemColors.Control
        Me.timEventStart.DefaultTime = New Date(CType(0, Long))
        Me.timEventStart.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Regular
        Me.timEventStart.Location = New System.Drawing.Point(104, 28)
        Me.timEventStart.LockTimeSelection = False
        Me.timEventStart.Name = "timEventStart"
        Me.timEventStart.Size = New System.Drawing.Size(100, 20)
        Me.timEventStart.TabIndex = 1
        Me.timEventStart.TimeFormat = Nothing
        Me.timEventStart.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Half_Hour
        Me.timEventStart.TimeSelected = New Date(CType(0, Long))
        '
        'Label60
        '
        Me.Label60.AutoEllipsis = True
        Me.Label60.HighlightBorder = False
        Me.Label60.Location = New System.Drawing.Point(0, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(100, 20)
        Me.Label60.TabIndex = 1
        Me.Label60.Text = "Reserved Start:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timReservedStart
        '
        Me.timReservedStart.BackColor = System.Drawing.SystemColors.Control
        Me.timReservedStart.DefaultTime = New Date(CType(0, Long))
        Me.timReservedStart.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Regular
        Me.timReservedStart.Location = New System.Drawing.Point(104, 0)
        Me.timReservedStart.LockTimeSelection = False
        Me.timReservedStart.Name = "timReservedStart"
        Me.timReservedStart.Size = New System.Drawing.Size(100, 20)
        Me.timReservedStart.TabIndex = 0
        Me.timReservedStart.TimeFormat = Nothing
        Me.timReservedStart.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Half_Hour
        Me.timReservedStart.TimeSelected = New Date(CType(0, Long))
        '
        'Label58
        '
        Me.Label58.AutoEllipsis = True
        Me.Label58.HighlightBorder = False
        Me.Label58.Location = New System.Drawing.Point(0, 84)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(100, 20)
        Me.Label58.TabIndex = 3
        Me.Label58.Text = "Reserved End:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timReservedEnd
        '
        Me.timReservedEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timReservedEnd.DefaultTime = New Date(CType(0, Long))
        Me.timReservedEnd.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Regular
        Me.timReservedEnd.Location = New System.Drawing.Point(104, 84)
        Me.timReservedEnd.LockTimeSelection = False
        Me.timReservedEnd.Name = "timReservedEnd"
        Me.timReservedEnd.Size = New System.Drawing.Size(100, 20)
        Me.timReservedEnd.TabIndex = 3
        Me.timReservedEnd.TimeFormat = Nothing
        Me.timReservedEnd.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Half_Hour
        Me.timReservedEnd.TimeSelected = New Date(CType(0, Long))
        '
        'Label57
        '
        Me.Label57.AutoEllipsis = True
        Me.Label57.HighlightBorder = False
        Me.Label57.Location = New System.Drawing.Point(0, 56)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(100, 20)
        Me.Label57.TabIndex = 1
        Me.Label57.Text = "Event End:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timEventEnd
        '
        Me.timEventEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timEventEnd.DefaultTime = New Date(CType(0, Long))
        Me.timEventEnd.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Regular
        Me.timEventEnd.Location = New System.Drawing.Point(104, 56)
        Me.timEventEnd.LockTimeSelection = False
        Me.timEventEnd.Name = "timEventEnd"
        Me.timEventEnd.Size = New System.Drawing.Size(100, 20)
        Me.timEventEnd.TabIndex = 2
        Me.timEventEnd.TimeFormat = Nothing
        Me.timEventEnd.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Half_Hour
        Me.timEventEnd.TimeSelected = New Date(CType(0, Long))
        '
        'pnlSetSetupTeardown
        '
        Me.pnlSetSetupTeardown.Controls.Add(Me.cboTeardownHoursMinutes)
        Me.pnlSetSetupTeardown.Controls.Add(Me.txtTeardownHoursMinutes)
        Me.pnlSetSetupTeardown.Controls.Add(Me.chkTeardown)
        Me.pnlSetSetupTeardown.Controls.Add(Me.cboSetupHoursMinutes)
        Me.pnlSetSetupTeardown.Controls.Add(Me.txtSetupHoursMinutes)
        Me.pnlSetSetupTeardown.Controls.Add(Me.chkSetup)
        Me.pnlSetSetupTeardown.Location = New System.Drawing.Point(280, 40)
        Me.pnlSetSetupTeardown.Name = "pnlSetSetupTeardown"
        Me.pnlSetSetupTeardown.Size = New System.Drawing.Size(252, 52)
        Me.pnlSetSetupTeardown.TabIndex = 6
        Me.pnlSetSetupTeardown.Visible = False
        '
        'cboTeardownHoursMinutes
        '
        Me.cboTeardownHoursMinutes.DisplayMember = "Description"
        Me.cboTeardownHoursMinutes.Enabled = False
        Me.cboTeardownHoursMinutes.InitialValueIsNothing = False
        Me.cboTeardownHoursMinutes.Items.AddRange(New Object() {"Hours", "Minutes"})
        Me.cboTeardownHoursMinutes.Location = New System.Drawing.Point(84, 28)
        Me.cboTeardownHoursMinutes.Name = "cboTeardownHoursMinutes"
        Me.cboTeardownHoursMinutes.PreventDropDown = False
        Me.cboTeardownHoursMinutes.SelectNothingFlag = False
        Me.cboTeardownHoursMinutes.Size = New System.Drawing.Size(84, 21)
        Me.cboTeardownHoursMinutes.TabIndex = 4
        Me.cboTeardownHoursMinutes.Text = "Hours"
        Me.cboTeardownHoursMinutes.ValueMember = "ID"
        '
        'txtTeardownHoursMinutes
        '
        Me.txtTeardownHoursMinutes.DecimalPlaces = 2
        Me.txtTeardownHoursMinutes.DefaultValue = 0.0R
        Me.txtTeardownHoursMinutes.Enabled = False
        Me.txtTeardownHoursMinutes.Location = New System.Drawing.Point(172, 28)
        Me.txtTeardownHoursMinutes.MaximumValue = 999999.0R
        Me.txtTeardownHoursMinutes.MinimumValue = 0.0R
        Me.txtTeardownHoursMinutes.Name = "txtTeardownHoursMinutes"
        Me.txtTeardownHoursMinutes.Nullable = False
        Me.txtTeardownHoursMinutes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Whole
        Me.txtTeardownHoursMinutes.Size = New System.Drawing.Size(72, 20)
        Me.txtTeardownHoursMinutes.TabIndex = 5
        Me.txtTeardownHoursMinutes.Text = "0"
        Me.txtTeardownHoursMinutes.Value = 0.0R
        '
        'chkTeardown
        '
        Me.chkTeardown.AutoEllipsis = True
        Me.chkTeardown.Location = New System.Drawing.Point(0, 28)
        Me.chkTeardown.Name = "chkTeardown"
        Me.chkTeardown.Size = New System.Drawing.Size(80, 24)
        Me.chkTeardown.TabIndex = 3
        Me.chkTeardown.Text = "Teardown"
        '
        'cboSetupHoursMinutes
        '
        Me.cboSetupHoursMinutes.DisplayMember = "Description"
        Me.cboSetupHoursMinutes.Enabled = False
        Me.cboSetupHoursMinutes.InitialValueIsNothing = False
        Me.cboSetupHoursMinutes.Items.AddRange(New Object() {"Hours", "Minutes"})
        Me.cboSetupHoursMinutes.Location = New System.Drawing.Point(84, 0)
        Me.cboSetupHoursMinutes.Name = "cboSetupHoursMinutes"
        Me.cboSetupHoursMinutes.PreventDropDown = False
        Me.cboSetupHoursMinutes.SelectNothingFlag = False
        Me.cboSetupHoursMinutes.Size = New System.Drawing.Size(84, 21)
        Me.cboSetupHoursMinutes.TabIndex = 1
        Me.cboSetupHoursMinutes.Text = "Hours"
        Me.cboSetupHoursMinutes.ValueMember = "ID"
        '
        'txtSetupHoursMinutes
        '
        Me.txtSetupHoursMinutes.DecimalPlaces = 2
        Me.txtSetupHoursMinutes.DefaultValue = 0.0R
        Me.txtSetupHoursMinutes.Enabled = False
        Me.txtSetupHoursMinutes.Location = New System.Drawing.Point(172, 0)
        Me.txtSetupHoursMinutes.MaximumValue = 999999.0R
        Me.txtSetupHoursMinutes.MinimumValue = 0.0R
        Me.txtSetupHoursMinutes.Name = "txtSetupHoursMinutes"
        Me.txtSetupHoursMinutes.Nullable = False
        Me.txtSetupHoursMinutes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Whole
        Me.txtSetupHoursMinutes.Size = New System.Drawing.Size(72, 20)
        Me.txtSetupHoursMinutes.TabIndex = 2
        Me.txtSetupHoursMinutes.Text = "0"
        Me.txtSetupHoursMinutes.Value = 0.0R
        '
        'chkSetup
        '
        Me.chkSetup.AutoEllipsis = True
        Me.chkSetup.Location = New System.Drawing.Point(0, 0)
        Me.chkSetup.Name = "chkSetup"
        Me.chkSetup.Size = New System.Drawing.Size(80, 24)
        Me.chkSetup.TabIndex = 0
        Me.chkSetup.Text = "Setup"
        '
        'pnlNumberOfHoursMinutes
        '
        Me.pnlNumberOfHoursMinutes.Controls.Add(Me.cboHoursMinutes)
        Me.pnlNumberOfHoursMinutes.Controls.Add(Me.txtNumberOfHoursMinutes)
        Me.pnlNumberOfHoursMinutes.Location = New System.Drawing.Point(280, 40)
        Me.pnlNumberOfHoursMinutes.Name = "pnlNumberOfHoursMinutes"
        Me.pnlNumberOfHoursMinutes.Size = New System.Drawing.Size(252, 24)
        Me.pnlNumberOfHoursMinutes.TabIndex = 4
        Me.pnlNumberOfHoursMinutes.Visible = False
        '
        'cboHoursMinutes
        '
        Me.cboHoursMinutes.DisplayMember = "Description"
        Me.cboHoursMinutes.InitialValueIsNothing = False
        Me.cboHoursMinutes.Items.AddRange(New Object() {"Hours", "Minutes"})
        Me.cboHoursMinutes.Location = New System.Drawing.Point(0, 0)
        Me.cboHoursMinutes.Name = "cboHoursMinutes"
        Me.cboHoursMinutes.PreventDropDown = False
        Me.cboHoursMinutes.SelectNothingFlag = False
        Me.cboHoursMinutes.Size = New System.Drawing.Size(84, 21)
        Me.cboHoursMinutes.TabIndex = 0
        Me.cboHoursMinutes.Text = "Hours"
        Me.cboHoursMinutes.ValueMember = "ID"
        '
        'txtNumberOfHoursMinutes
        '
        Me.txtNumberOfHoursMinutes.DecimalPlaces = 2
        Me.txtNumberOfHoursMinutes.DefaultValue = 0.0R
        Me.txtNumberOfHoursMinutes.Location = New System.Drawing.Point(92, 0)
        Me.txtNumberOfHoursMinutes.MaximumValue = 999999.0R
        Me.txtNumberOfHoursMinutes.MinimumValue = 0.0R
        Me.txtNumberOfHoursMinutes.Name = "txtNumberOfHoursMinutes"
        Me.txtNumberOfHoursMinutes.Nullable = False
        Me.txtNumberOfHoursMinutes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Whole
        Me.txtNumberOfHoursMinutes.Size = New System.Drawing.Size(76, 20)
        Me.txtNumberOfHoursMinutes.TabIndex = 1
        Me.txtNumberOfHoursMinutes.Text = "0"
        Me.txtNumberOfHoursMinutes.Value = 0.0R
        '
        'pnlSpecificDate
        '
        Me.pnlSpecificDate.Controls.Add(Me.calBookingDate)
        Me.pnlSpecificDate.Location = New System.Drawing.Point(280, 8)
        Me.pnlSpecificDate.Name = "pnlSpecificDate"
        Me.pnlSpecificDate.Size = New System.Drawing.Size(180, 24)
        Me.pnlSpecificDate.TabIndex = 1
        Me.pnlSpecificDate.Visible = False
        '
        'calBookingDate
        '
        Me.calBookingDate.BackColor = System.Drawing.SystemColors.Control
        Me.calBookingDate.BuildingID = 0
        Me.calBookingDate.DateFormat = Nothing
        Me.calBookingDate.DateSelected = New Date(CType(0, Long))
        Me.calBookingDate.Location = New System.Drawing.Point(0, 0)
        Me.calBookingDate.Name = "calBookingDate"
        Me.calBookingDate.Size = New System.Drawing.Size(108, 20)
        Me.calBookingDate.TabIndex = 0
        '
        'pnlNumberOfDays
        '
        Me.pnlNumberOfDays.Controls.Add(Me.txtNumberOfDays)
        Me.pnlNumberOfDays.Controls.Add(Me.Label55)
        Me.pnlNumberOfDays.Location = New System.Drawing.Point(280, 8)
        Me.pnlNumberOfDays.Name = "pnlNumberOfDays"
        Me.pnlNumberOfDays.Size = New System.Drawing.Size(180, 24)
        Me.pnlNumberOfDays.TabIndex = 2
        Me.pnlNumberOfDays.Visible = False
        '
        'txtNumberOfDays
        '
        Me.txtNumberOfDays.DecimalPlaces = 0
        Me.txtNumberOfDays.DefaultValue = 0.0R
        Me.txtNumberOfDays.Location = New System.Drawing.Point(0, 0)
        Me.txtNumberOfDays.MaximumValue = 999999.0R
        Me.txtNumberOfDays.MinimumValue = 0.0R
        Me.txtNumberOfDays.Name = "txtNumberOfDays"
        Me.txtNumberOfDays.Nullable = False
        Me.txtNumberOfDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Whole
        Me.txtNumberOfDays.Size = New System.Drawing.Size(76, 20)
        Me.txtNumberOfDays.TabIndex = 5
        Me.txtNumberOfDays.Text = "0"
        Me.txtNumberOfDays.Value = 0.0R
        '
        'Label55
        '
        Me.Label55.AutoEllipsis = True
        Me.Label55.HighlightBorder = False
        Me.Label55.Location = New System.Drawing.Point(80, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(100, 20)
        Me.Label55.TabIndex = 4
        Me.Label55.Text = "Day(s)"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboChangeBookingTime
        '
        Me.cboChangeBookingTime.DisplayMember = "Description"
        Me.cboChangeBookingTime.InitialValueIsNothing = False
        Me.cboChangeBookingTime.Location = New System.Drawing.Point(92, 40)
        Me.cboChangeBookingTime.Name = "cboChangeBookingTime"
        Me.cboChangeBookingTime.PreventDropDown = False
        Me.cboChangeBookingTime.SelectNothingFlag = False
        Me.cboChangeBookingTime.Size = New System.Drawing.Size(180, 21)
        Me.cboChangeBookingTime.TabIndex = 3
        Me.cboChangeBookingTime.ValueMember = "ID"
        '
        'cboChangeBookingDate
        '
        Me.cboChangeBookingDate.DisplayMember = "Description"
        Me.cboChangeBookingDate.InitialValueIsNothing = False
        Me.cboChangeBookingDate.Location = New System.Drawing.Point(92, 8)
        Me.cboChangeBookingDate.Name = "cboChangeBookingDate"
        Me.cboChangeBookingDate.PreventDropDown = False
        Me.cboChangeBookingDate.SelectNothingFlag = False
        Me.cboChangeBookingDate.Size = New System.Drawing.Size(180, 21)
        Me.cboChangeBookingDate.TabIndex = 0
        Me.cboChangeBookingDate.ValueMember = "ID"
        '
        'Label54
        '
        Me.Label54.AutoEllipsis = True
        Me.Label54.HighlightBorder = False
        Me.Label54.Location = New System.Drawing.Point(8, 40)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(80, 20)
        Me.Label54.TabIndex = 1
        Me.Label54.Text = "Times:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label53
        '
        Me.Label53.AutoEllipsis = True
        Me.Label53.HighlightBorder = False
        Me.Label53.Location = New System.Drawing.Point(8, 8)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(80, 20)
        Me.Label53.TabIndex = 0
        Me.Label53.Text = "Date:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlChangeBookingStatus
        '
        Me.pnlChangeBookingStatus.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlChangeBookingStatus.Controls.Add(Me.chkSendConfirmation)
        Me.pnlChangeBookingStatus.Controls.Add(Me.lblOldStatus)
        Me.pnlChangeBookingStatus.Controls.Add(Me.pnlStatusCancel)
        Me.pnlChangeBookingStatus.Controls.Add(Me.Label62)
        Me.pnlChangeBookingStatus.Controls.Add(Me.chkChangeBookingUpdateReservationStatus)
        Me.pnlChangeBookingStatus.Controls.Add(Me.cboChangeBookingStatus)
        Me.pnlChangeBookingStatus.Controls.Add(Me.lblChangeBookingReconfirmDate)
        Me.pnlChangeBookingStatus.Controls.Add(Me.calChangeBookingReconfirmDate)
        Me.pnlChangeBookingStatus.Location = New System.Drawing.Point(0, 0)
        Me.pnlChangeBookingStatus.Name = "pnlChangeBookingStatus"
        Me.pnlChangeBookingStatus.Size = New System.Drawing.Size(907, 396)
        Me.pnlChangeBookingStatus.TabIndex = 71
        Me.pnlChangeBookingStatus.Visible = False
        '
        'chkSendConfirmation
        '
        Me.chkSendConfirmation.AutoEllipsis = True
        Me.chkSendConfirmation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSendConfirmation.Location = New System.Drawing.Point(8, 88)
        Me.chkSendConfirmation.Name = "chkSendConfirmation"
        Me.chkSendConfirmation.Size = New System.Drawing.Size(188, 24)
        Me.chkSendConfirmation.TabIndex = 3
        Me.chkSendConfirmation.Text = "Send Confirmation If Successful:"
        Me.chkSendConfirmation.Visible = False
        '
        'lblOldStatus
        '
        Me.lblOldStatus.AutoEllipsis = True
        Me.lblOldStatus.AutoSize = True
        Me.lblOldStatus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblOldStatus.HighlightBorder = False
        Me.lblOldStatus.Location = New System.Drawing.Point(384, 12)
        Me.lblOldStatus.Name = "lblOldStatus"
        Me.lblOldStatus.Size = New System.Drawing.Size(137, 13)
        Me.lblOldStatus.TabIndex = 40
        Me.lblOldStatus.Text = "Current Reservation Status:"
        Me.lblOldStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlStatusCancel
        '
        Me.pnlStatusCancel.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlStatusCancel.Controls.Add(Me.cboCancelReason)
        Me.pnlStatusCancel.Controls.Add(Me.lblCancelReason)
    End Sub

End Class
