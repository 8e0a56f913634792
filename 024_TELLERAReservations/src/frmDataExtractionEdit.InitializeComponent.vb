Partial Class frmDataExtractionEdit
	Inherits TELLERA.Common.BaseObjects.EditForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDataExtractionEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.pnlOptions = New System.Windows.Forms.Panel()
        Me.numTop = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkSelectTop = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboUser = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.lblDisplayInBrowser = New TELLERA.Common.Controls.Label()
        Me.lblOpenInNavigator = New TELLERA.Common.Controls.Label()
        Me.cboOpenInNavigator = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.chkDisplayInBrowser = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.cboFilterType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.tabFields = New System.Windows.Forms.TabPage()
        Me.splDisplayFields = New System.Windows.Forms.SplitContainer()
        Me.pnlDisplayFieldsAvailable = New System.Windows.Forms.Panel()
        Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlFieldSearch = New System.Windows.Forms.Panel()
        Me.txtFieldSearch = New System.Windows.Forms.TextBox()
        Me.lblFieldSearch = New TELLERA.Common.Controls.Label()
        Me.pnlDisplayFieldsSelected = New System.Windows.Forms.Panel()
        Me.dgvSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlDisplayFieldsAddRemove = New System.Windows.Forms.Panel()
        Me.btnAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button()
        Me.pnlDisplayFieldsMoveUpDown = New System.Windows.Forms.Panel()
        Me.btnMoveUp = New TELLERA.Common.Controls.Button()
        Me.btnMoveDown = New TELLERA.Common.Controls.Button()
        Me.tabFilter = New System.Windows.Forms.TabPage()
        Me.splFilter = New System.Windows.Forms.SplitContainer()
        Me.pnlFilterAvailable = New System.Windows.Forms.Panel()
        Me.dgvFields = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtFilterFieldSearch = New System.Windows.Forms.TextBox()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.pnlFilterSelected = New System.Windows.Forms.Panel()
        Me.dgvFilter = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.ctxFilterEdit = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FilterEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.pnlFilterAddRemove = New System.Windows.Forms.Panel()
        Me.btnAdd = New TELLERA.Common.Controls.Button()
        Me.btnRemove = New TELLERA.Common.Controls.Button()
        Me.btnResetFilter = New TELLERA.Common.Controls.Button()
        Me.btnPreview = New TELLERA.Common.Controls.Button()
        Me.tabResults = New System.Windows.Forms.TabPage()
        Me.dgvResults = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lbl100Records = New TELLERA.Common.Controls.Label()
        Me.tabUsers = New System.Windows.Forms.TabPage()
        Me.pikUsers = New TELLERA.Common.Controls.Picker()
        Me.tabSort = New System.Windows.Forms.TabPage()
        Me.splOrderBy = New System.Windows.Forms.SplitContainer()
        Me.pnlOrderByAvailable = New System.Windows.Forms.Panel()
        Me.dgvOrderByAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlOrderBySelected = New System.Windows.Forms.Panel()
        Me.dgvOrderBySelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlOrderByAddRemove = New System.Windows.Forms.Panel()
        Me.btnOrderByAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnOrderByRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnOrderByRemoveAll = New TELLERA.Common.Controls.Button()
        Me.pnlOrderByMoveUpDown = New System.Windows.Forms.Panel()
        Me.btnOrderByMoveUp = New TELLERA.Common.Controls.Button()
        Me.btnOrderByMoveDown = New TELLERA.Common.Controls.Button()
        Me.tabChart = New System.Windows.Forms.TabPage()
        Me.pnlChart = New System.Windows.Forms.Panel()
        Me.cboMarkerSize = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.cboMarkerStyle = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.txtLegendFooter = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.txtLegendHeader = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.cboLegendAlignment = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.chkShowLegend = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtHorizontalAxisTitle = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtVerticalAxisTitle = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.txtChartFooter = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.txtChartTitle = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.pnlChartType = New System.Windows.Forms.Panel()
        Me.cboChartType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlOptions.SuspendLayout()
        Me.tabFields.SuspendLayout()
        CType(Me.splDisplayFields, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splDisplayFields.Panel1.SuspendLayout()
        Me.splDisplayFields.Panel2.SuspendLayout()
        Me.splDisplayFields.SuspendLayout()
        Me.pnlDisplayFieldsAvailable.SuspendLayout()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFieldSearch.SuspendLayout()
        Me.pnlDisplayFieldsSelected.SuspendLayout()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDisplayFieldsAddRemove.SuspendLayout()
        Me.pnlDisplayFieldsMoveUpDown.SuspendLayout()
        Me.tabFilter.SuspendLayout()
        CType(Me.splFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splFilter.Panel1.SuspendLayout()
        Me.splFilter.Panel2.SuspendLayout()
        Me.splFilter.SuspendLayout()
        Me.pnlFilterAvailable.SuspendLayout()
        CType(Me.dgvFields, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlFilterSelected.SuspendLayout()
        CType(Me.dgvFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ctxFilterEdit.SuspendLayout()
        Me.pnlFilterAddRemove.SuspendLayout()
        Me.tabResults.SuspendLayout()
        CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUsers.SuspendLayout()
        Me.tabSort.SuspendLayout()
        CType(Me.splOrderBy, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splOrderBy.Panel1.SuspendLayout()
        Me.splOrderBy.Panel2.SuspendLayout()
        Me.splOrderBy.SuspendLayout()
        Me.pnlOrderByAvailable.SuspendLayout()
        CType(Me.dgvOrderByAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOrderBySelected.SuspendLayout()
        CType(Me.dgvOrderBySelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOrderByAddRemove.SuspendLayout()
        Me.pnlOrderByMoveUpDown.SuspendLayout()
        Me.tabChart.SuspendLayout()
        Me.pnlChart.SuspendLayout()
        Me.pnlChartType.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabFields)
        Me.tabItem.Controls.Add(Me.tabFilter)
        Me.tabItem.Controls.Add(Me.tabSort)
        Me.tabItem.Controls.Add(Me.tabResults)
        Me.tabItem.Controls.Add(Me.tabUsers)
        Me.tabItem.Controls.Add(Me.tabChart)
        Me.tabItem.Size = New System.Drawing.Size(624, 332)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(557, 348)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(474, 348)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 348)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(402, 348)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.pnlOptions)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.Label14)
        Me.tabDescription.Controls.Add(Me.cboFilterType)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(616, 306)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Query Builder Filter"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'pnlOptions
        '
        Me.pnlOptions.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOptions.Controls.Add(Me.numTop)
        Me.pnlOptions.Controls.Add(Me.chkSelectTop)
        Me.pnlOptions.Controls.Add(Me.cboUser)
        Me.pnlOptions.Controls.Add(Me.Label2)
        Me.pnlOptions.Controls.Add(Me.lblDisplayInBrowser)
        Me.pnlOptions.Controls.Add(Me.lblOpenInNavigator)
        Me.pnlOptions.Controls.Add(Me.cboOpenInNavigator)
        Me.pnlOptions.Controls.Add(Me.chkDisplayInBrowser)
        Me.pnlOptions.Location = New System.Drawing.Point(3, 57)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(604, 116)
        Me.pnlOptions.TabIndex = 2
        '
        'numTop
        '
        Me.numTop.DecimalPlaces = 0
        Me.numTop.DefaultValue = 0.0R
        Me.numTop.Enabled = False
        Me.numTop.Location = New System.Drawing.Point(209, 87)
        Me.numTop.MaximumValue = 99999999.0R
        Me.numTop.MinimumValue = 0.0R
        Me.numTop.Name = "numTop"
        Me.numTop.Nullable = False
        Me.numTop.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.IntegerType
        Me.numTop.Size = New System.Drawing.Size(65, 20)
        Me.numTop.TabIndex = 4
        Me.numTop.Text = "0"
        Me.numTop.Value = 0.0R
        '
        'chkSelectTop
        '
        Me.chkSelectTop.AutoEllipsis = True
        Me.chkSelectTop.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSelectTop.Location = New System.Drawing.Point(1, 85)
        Me.chkSelectTop.Name = "chkSelectTop"
        Me.chkSelectTop.Size = New System.Drawing.Size(202, 24)
        Me.chkSelectTop.TabIndex = 3
        Me.chkSelectTop.Text = "Return First 'xx' Number Of Records:"
        Me.chkSelectTop.UseVisualStyleBackColor = True
        '
        'cboUser
        '
        Me.cboUser.DisplayMember = "Description"
        Me.cboUser.Enabled = False
        Me.cboUser.InitialValueIsNothing = False
        Me.cboUser.Location = New System.Drawing.Point(188, 59)
        Me.cboUser.Name = "cboUser"
        Me.cboUser.PreventDropDown = False
        Me.cboUser.SelectNothingFlag = False
        Me.cboUser.Size = New System.Drawing.Size(268, 21)
        Me.cboUser.TabIndex = 2
        Me.cboUser.Tag = "OwnerID"
        Me.cboUser.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(1, 58)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(156, 20)
        Me.Label2.TabIndex = 11
        Me.Label2.Text = "Owner:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDisplayInBrowser
        '
        Me.lblDisplayInBrowser.AutoEllipsis = True
        Me.lblDisplayInBrowser.HighlightBorder = False
        Me.lblDisplayInBrowser.Location = New System.Drawing.Point(208, 7)
        Me.lblDisplayInBrowser.Name = "lblDisplayInBrowser"
        Me.lblDisplayInBrowser.Size = New System.Drawing.Size(236, 16)
        Me.lblDisplayInBrowser.TabIndex = 10
        Me.lblDisplayInBrowser.Text = "(Browser Uses Display Fields Only, Not Filter)"
        Me.lblDisplayInBrowser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblOpenInNavigator
        '
        Me.lblOpenInNavigator.AutoEllipsis = True
        Me.lblOpenInNavigator.HighlightBorder = False
        Me.lblOpenInNavigator.Location = New System.Drawing.Point(1, 30)
        Me.lblOpenInNavigator.Name = "lblOpenInNavigator"
        Me.lblOpenInNavigator.Size = New System.Drawing.Size(156, 20)
        Me.lblOpenInNavigator.TabIndex = 9
        Me.lblOpenInNavigator.Text = "Open In Navigator:"
        Me.lblOpenInNavigator.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboOpenInNavigator
        '
        Me.cboOpenInNavigator.DisplayMember = "Description"
        Me.cboOpenInNavigator.InitialValueIsNothing = False
        Me.cboOpenInNavigator.Location = New System.Drawing.Point(188, 31)
        Me.cboOpenInNavigator.Name = "cboOpenInNavigator"
        Me.cboOpenInNavigator.PreventDropDown = False
        Me.cboOpenInNavigator.SelectNothingFlag = False
        Me.cboOpenInNavigator.Size = New System.Drawing.Size(152, 21)
        Me.cboOpenInNavigator.TabIndex = 1
        Me.cboOpenInNavigator.Tag = "OpenInNavigator"
        Me.cboOpenInNavigator.ValueMember = "ID"
        '
        'chkDisplayInBrowser
        '
        Me.chkDisplayInBrowser.AutoEllipsis = True
        Me.chkDisplayInBrowser.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDisplayInBrowser.Location = New System.Drawing.Point(1, 2)
        Me.chkDisplayInBrowser.Name = "chkDisplayInBrowser"
        Me.chkDisplayInBrowser.Size = New System.Drawing.Size(202, 24)
        Me.chkDisplayInBrowser.TabIndex = 0
        Me.chkDisplayInBrowser.Text = "Display In Browser:"
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(191, 4)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(417, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(4, 4)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(156, 20)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Filter Name:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFilterType
        '
        Me.cboFilterType.DisplayMember = "Description"
        Me.cboFilterType.InitialValueIsNothing = False
        Me.cboFilterType.Location = New System.Drawing.Point(191, 30)
        Me.cboFilterType.Name = "cboFilterType"
        Me.cboFilterType.PreventDropDown = False
        Me.cboFilterType.SelectNothingFlag = False
        Me.cboFilterType.Size = New System.Drawing.Size(152, 21)
        Me.cboFilterType.TabIndex = 1
        Me.cboFilterType.Tag = "FilterType"
        Me.cboFilterType.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(156, 20)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Filter Type:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabFields
        '
        Me.tabFields.Controls.Add(Me.splDisplayFields)
        Me.tabFields.Location = New System.Drawing.Point(4, 22)
        Me.tabFields.Name = "tabFields"
        Me.tabFields.Size = New System.Drawing.Size(616, 306)
        Me.tabFields.TabIndex = 1
        Me.tabFields.Text = "Display Fields"
        Me.tabFields.UseVisualStyleBackColor = True
        '
        'splDisplayFields
        '
        Me.splDisplayFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splDisplayFields.Location = New System.Drawing.Point(0, 0)
        Me.splDisplayFields.Name = "splDisplayFields"
        '
        'splDisplayFields.Panel1
        '
        Me.splDisplayFields.Panel1.Controls.Add(Me.pnlDisplayFieldsAvailable)
        '
        'splDisplayFields.Panel2
        '
        Me.splDisplayFields.Panel2.Controls.Add(Me.pnlDisplayFieldsSelected)
        Me.splDisplayFields.Panel2.Controls.Add(Me.pnlDisplayFieldsAddRemove)
        Me.splDisplayFields.Panel2.Controls.Add(Me.pnlDisplayFieldsMoveUpDown)
        Me.splDisplayFields.Size = New System.Drawing.Size(616, 306)
        Me.splDisplayFields.SplitterDistance = 205
        Me.splDisplayFields.TabIndex = 12
        '
        'pnlDisplayFieldsAvailable
        '
        Me.pnlDisplayFieldsAvailable.Controls.Add(Me.dgvAvailable)
        Me.pnlDisplayFieldsAvailable.Controls.Add(Me.pnlFieldSearch)
        Me.pnlDisplayFieldsAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDisplayFieldsAvailable.Location = New System.Drawing.Point(0, 0)
        Me.pnlDisplayFieldsAvailable.Name = "pnlDisplayFieldsAvailable"
        Me.pnlDisplayFieldsAvailable.Size = New System.Drawing.Size(205, 306)
        Me.pnlDisplayFieldsAvailable.TabIndex = 11
        '
        'dgvAvailable
        '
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
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle41.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle41.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle41.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle41.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle41.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle41
        Me.dgvAvailable.ColumnsSaved = False
        Me.dgvAvailable.ColumnsVisible = 2
        Me.dgvAvailable.DateColumns = CType(resources.GetObject("dgvAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DateFormat = Nothing
        Me.dgvAvailable.DecimalColumns = CType(resources.GetObject("dgvAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAvailable.FrozenColumns = CType(resources.GetObject("dgvAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.GroupBrowse = False
        Me.dgvAvailable.HiddenColumns = CType(resources.GetObject("dgvAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.IDColumn = 2
        Me.dgvAvailable.IgnoreSpecialColumns = False
        Me.dgvAvailable.Location = New System.Drawing.Point(0, 26)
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
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAvailable.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAvailable.RowTemplate.Height = 19
        Me.dgvAvailable.SaveColumns = True
        Me.dgvAvailable.SelectFirstRow = False
        Me.dgvAvailable.SelectFirstRowValue = -9999
        Me.dgvAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAvailable.Size = New System.Drawing.Size(205, 280)
        Me.dgvAvailable.StandardTab = True
        Me.dgvAvailable.SubduedColumns = CType(resources.GetObject("dgvAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TabIndex = 0
        Me.dgvAvailable.Tag = "DisplayFields"
        Me.dgvAvailable.TimeColumns = CType(resources.GetObject("dgvAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TimeFormat = Nothing
        Me.dgvAvailable.WeekdayColumns = CType(resources.GetObject("dgvAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlFieldSearch
        '
        Me.pnlFieldSearch.Controls.Add(Me.txtFieldSearch)
        Me.pnlFieldSearch.Controls.Add(Me.lblFieldSearch)
        Me.pnlFieldSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFieldSearch.Location = New System.Drawing.Point(0, 0)
        Me.pnlFieldSearch.Name = "pnlFieldSearch"
        Me.pnlFieldSearch.Size = New System.Drawing.Size(205, 26)
        Me.pnlFieldSearch.TabIndex = 1
        '
        'txtFieldSearch
        '
        Me.txtFieldSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFieldSearch.Location = New System.Drawing.Point(82, 3)
        Me.txtFieldSearch.Name = "txtFieldSearch"
        Me.txtFieldSearch.Size = New System.Drawing.Size(120, 20)
        Me.txtFieldSearch.TabIndex = 3
        '
        'lblFieldSearch
        '
        Me.lblFieldSearch.AutoEllipsis = True
        Me.lblFieldSearch.AutoSize = True
        Me.lblFieldSearch.HighlightBorder = False
        Me.lblFieldSearch.Location = New System.Drawing.Point(7, 7)
        Me.lblFieldSearch.Name = "lblFieldSearch"
        Me.lblFieldSearch.Size = New System.Drawing.Size(69, 13)
        Me.lblFieldSearch.TabIndex = 4
        Me.lblFieldSearch.Text = "Field Search:"
        Me.lblFieldSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDisplayFieldsSelected
        '
        Me.pnlDisplayFieldsSelected.Controls.Add(Me.dgvSelected)
        Me.pnlDisplayFieldsSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDisplayFieldsSelected.Location = New System.Drawing.Point(67, 0)
        Me.pnlDisplayFieldsSelected.Name = "pnlDisplayFieldsSelected"
        Me.pnlDisplayFieldsSelected.Size = New System.Drawing.Size(244, 306)
        Me.pnlDisplayFieldsSelected.TabIndex = 9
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
        Me.dgvSelected.ColorColumnWidth = 0!
        Me.dgvSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.dgvSelected.ColumnsSaved = False
        Me.dgvSelected.ColumnsVisible = 2
        Me.dgvSelected.DateColumns = CType(resources.GetObject("dgvSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DateFormat = Nothing
        Me.dgvSelected.DecimalColumns = CType(resources.GetObject("dgvSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DecimalPlaces = 2
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.DefaultCellStyle = DataGridViewCellStyle43
        Me.dgvSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSelected.FrozenColumns = CType(resources.GetObject("dgvSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.GroupBrowse = False
        Me.dgvSelected.HiddenColumns = CType(resources.GetObject("dgvSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.IDColumn = 2
        Me.dgvSelected.IgnoreSpecialColumns = False
        Me.dgvSelected.Location = New System.Drawing.Point(0, 0)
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
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelected.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvSelected.RowTemplate.Height = 19
        Me.dgvSelected.SaveColumns = True
        Me.dgvSelected.SelectFirstRow = False
        Me.dgvSelected.SelectFirstRowValue = -9999
        Me.dgvSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelected.Size = New System.Drawing.Size(244, 306)
        Me.dgvSelected.StandardTab = True
        Me.dgvSelected.SubduedColumns = CType(resources.GetObject("dgvSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TabIndex = 0
        Me.dgvSelected.TimeColumns = CType(resources.GetObject("dgvSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TimeFormat = Nothing
        Me.dgvSelected.WeekdayColumns = CType(resources.GetObject("dgvSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlDisplayFieldsAddRemove
        '
        Me.pnlDisplayFieldsAddRemove.Controls.Add(Me.btnAddSelected)
        Me.pnlDisplayFieldsAddRemove.Controls.Add(Me.btnRemoveSelected)
        Me.pnlDisplayFieldsAddRemove.Controls.Add(Me.btnRemoveAll)
        Me.pnlDisplayFieldsAddRemove.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDisplayFieldsAddRemove.Location = New System.Drawing.Point(0, 0)
        Me.pnlDisplayFieldsAddRemove.Name = "pnlDisplayFieldsAddRemove"
        Me.pnlDisplayFieldsAddRemove.Size = New System.Drawing.Size(67, 306)
        Me.pnlDisplayFieldsAddRemove.TabIndex = 0
        '
        'btnAddSelected
        '
        Me.btnAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddSelected.AutoEllipsis = True
        Me.btnAddSelected.Location = New System.Drawing.Point(12, 3)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnAddSelected.TabIndex = 0
        Me.btnAddSelected.Text = ">"
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveSelected.AutoEllipsis = True
        Me.btnRemoveSelected.Location = New System.Drawing.Point(12, 31)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveSelected.TabIndex = 1
        Me.btnRemoveSelected.Text = "<"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveAll.AutoEllipsis = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(12, 59)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveAll.TabIndex = 2
        Me.btnRemoveAll.Text = "<<"
        '
        'pnlDisplayFieldsMoveUpDown
        '
        Me.pnlDisplayFieldsMoveUpDown.Controls.Add(Me.btnMoveUp)
        Me.pnlDisplayFieldsMoveUpDown.Controls.Add(Me.btnMoveDown)
        Me.pnlDisplayFieldsMoveUpDown.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDisplayFieldsMoveUpDown.Location = New System.Drawing.Point(311, 0)
        Me.pnlDisplayFieldsMoveUpDown.Name = "pnlDisplayFieldsMoveUpDown"
        Me.pnlDisplayFieldsMoveUpDown.Size = New System.Drawing.Size(96, 306)
        Me.pnlDisplayFieldsMoveUpDown.TabIndex = 1
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMoveUp.AutoEllipsis = True
        Me.btnMoveUp.Enabled = False
        Me.btnMoveUp.Location = New System.Drawing.Point(11, 3)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(77, 23)
        Me.btnMoveUp.TabIndex = 0
        Me.btnMoveUp.Text = "Move Up"
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMoveDown.AutoEllipsis = True
        Me.btnMoveDown.Enabled = False
        Me.btnMoveDown.Location = New System.Drawing.Point(11, 31)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(77, 23)
        Me.btnMoveDown.TabIndex = 1
        Me.btnMoveDown.Text = "Move Down"
        '
        'tabFilter
        '
        Me.tabFilter.Controls.Add(Me.splFilter)
        Me.tabFilter.Location = New System.Drawing.Point(4, 22)
        Me.tabFilter.Name = "tabFilter"
        Me.tabFilter.Size = New System.Drawing.Size(616, 306)
        Me.tabFilter.TabIndex = 2
        Me.tabFilter.Text = "Filter"
        Me.tabFilter.UseVisualStyleBackColor = True
        '
        'splFilter
        '
        Me.splFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splFilter.Location = New System.Drawing.Point(0, 0)
        Me.splFilter.Name = "splFilter"
        '
        'splFilter.Panel1
        '
        Me.splFilter.Panel1.Controls.Add(Me.pnlFilterAvailable)
        '
        'splFilter.Panel2
        '
        Me.splFilter.Panel2.Controls.Add(Me.pnlFilterSelected)
        Me.splFilter.Panel2.Controls.Add(Me.pnlFilterAddRemove)
        Me.splFilter.Size = New System.Drawing.Size(616, 306)
        Me.splFilter.SplitterDistance = 205
        Me.splFilter.TabIndex = 86
        '
        'pnlFilterAvailable
        '
        Me.pnlFilterAvailable.Controls.Add(Me.dgvFields)
        Me.pnlFilterAvailable.Controls.Add(Me.Panel1)
        Me.pnlFilterAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFilterAvailable.Location = New System.Drawing.Point(0, 0)
        Me.pnlFilterAvailable.Name = "pnlFilterAvailable"
        Me.pnlFilterAvailable.Size = New System.Drawing.Size(205, 306)
        Me.pnlFilterAvailable.TabIndex = 85
        '
        'dgvFields
        '
        Me.dgvFields.AllowUserToAddRows = False
        Me.dgvFields.AllowUserToDeleteRows = False
        Me.dgvFields.AllowUserToOrderColumns = True
        Me.dgvFields.AllowUserToResizeRows = False
        Me.dgvFields.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFields.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFields.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFields.CheckBoxes = False
        Me.dgvFields.ColorColumnWidth = 0!
        Me.dgvFields.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle44.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle44.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle44.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle44.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle44.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFields.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle44
        Me.dgvFields.ColumnsSaved = False
        Me.dgvFields.ColumnsVisible = 2
        Me.dgvFields.DateColumns = CType(resources.GetObject("dgvFields.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.DateFormat = Nothing
        Me.dgvFields.DecimalColumns = CType(resources.GetObject("dgvFields.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.DecimalPlaces = 2
        DataGridViewCellStyle45.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle45.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle45.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle45.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle45.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle45.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFields.DefaultCellStyle = DataGridViewCellStyle45
        Me.dgvFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvFields.FrozenColumns = CType(resources.GetObject("dgvFields.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.GroupBrowse = False
        Me.dgvFields.HiddenColumns = CType(resources.GetObject("dgvFields.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.IDColumn = 2
        Me.dgvFields.IgnoreSpecialColumns = False
        Me.dgvFields.Location = New System.Drawing.Point(0, 26)
        Me.dgvFields.MoneyColumns = CType(resources.GetObject("dgvFields.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.MultiSelect = False
        Me.dgvFields.Name = "dgvFields"
        Me.dgvFields.Navigator = False
        Me.dgvFields.NavigatorNode = Nothing
        Me.dgvFields.Notifications = False
        Me.dgvFields.PercentColumns = CType(resources.GetObject("dgvFields.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.PickerName = Nothing
        Me.dgvFields.ReadOnly = True
        Me.dgvFields.RowHeadersVisible = False
        Me.dgvFields.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFields.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvFields.RowTemplate.Height = 19
        Me.dgvFields.SaveColumns = True
        Me.dgvFields.SelectFirstRow = False
        Me.dgvFields.SelectFirstRowValue = -9999
        Me.dgvFields.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFields.Size = New System.Drawing.Size(205, 280)
        Me.dgvFields.StandardTab = True
        Me.dgvFields.SubduedColumns = CType(resources.GetObject("dgvFields.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.TabIndex = 0
        Me.dgvFields.TimeColumns = CType(resources.GetObject("dgvFields.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFields.TimeFormat = Nothing
        Me.dgvFields.WeekdayColumns = CType(resources.GetObject("dgvFields.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtFilterFieldSearch)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(205, 26)
        Me.Panel1.TabIndex = 2
        '
        'txtFilterFieldSearch
        '
        Me.txtFilterFieldSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFilterFieldSearch.Location = New System.Drawing.Point(82, 3)
        Me.txtFilterFieldSearch.Name = "txtFilterFieldSearch"
        Me.txtFilterFieldSearch.Size = New System.Drawing.Size(120, 20)
        Me.txtFilterFieldSearch.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.AutoSize = True
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(7, 7)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(69, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Field Search:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlFilterSelected
        '
        Me.pnlFilterSelected.Controls.Add(Me.dgvFilter)
        Me.pnlFilterSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlFilterSelected.Location = New System.Drawing.Point(73, 0)
        Me.pnlFilterSelected.Name = "pnlFilterSelected"
        Me.pnlFilterSelected.Size = New System.Drawing.Size(334, 306)
        Me.pnlFilterSelected.TabIndex = 83
        '
        'dgvFilter
        '
        Me.dgvFilter.AllowUserToAddRows = False
        Me.dgvFilter.AllowUserToDeleteRows = False
        Me.dgvFilter.AllowUserToOrderColumns = True
        Me.dgvFilter.AllowUserToResizeRows = False
        Me.dgvFilter.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFilter.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFilter.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFilter.CheckBoxes = False
        Me.dgvFilter.ColorColumnWidth = 0!
        Me.dgvFilter.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle46.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle46.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle46.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle46.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle46.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFilter.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle46
        Me.dgvFilter.ColumnsSaved = False
        Me.dgvFilter.ColumnsVisible = 1
        Me.dgvFilter.ContextMenuStrip = Me.ctxFilterEdit
        Me.dgvFilter.DateColumns = CType(resources.GetObject("dgvFilter.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.DateFormat = Nothing
        Me.dgvFilter.DecimalColumns = CType(resources.GetObject("dgvFilter.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.DecimalPlaces = 2
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle47.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle47.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFilter.DefaultCellStyle = DataGridViewCellStyle47
        Me.dgvFilter.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvFilter.FrozenColumns = CType(resources.GetObject("dgvFilter.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.GroupBrowse = False
        Me.dgvFilter.HiddenColumns = CType(resources.GetObject("dgvFilter.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.IDColumn = 1
        Me.dgvFilter.IgnoreSpecialColumns = False
        Me.dgvFilter.Location = New System.Drawing.Point(0, 0)
        Me.dgvFilter.MoneyColumns = CType(resources.GetObject("dgvFilter.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.Name = "dgvFilter"
        Me.dgvFilter.Navigator = False
        Me.dgvFilter.NavigatorNode = Nothing
        Me.dgvFilter.Notifications = False
        Me.dgvFilter.PercentColumns = CType(resources.GetObject("dgvFilter.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.PickerName = Nothing
        Me.dgvFilter.ReadOnly = True
        Me.dgvFilter.RowHeadersVisible = False
        Me.dgvFilter.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFilter.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvFilter.RowTemplate.Height = 19
        Me.dgvFilter.SaveColumns = True
        Me.dgvFilter.SelectFirstRow = False
        Me.dgvFilter.SelectFirstRowValue = -9999
        Me.dgvFilter.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFilter.Size = New System.Drawing.Size(334, 306)
        Me.dgvFilter.StandardTab = True
        Me.dgvFilter.SubduedColumns = CType(resources.GetObject("dgvFilter.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.TabIndex = 0
        Me.dgvFilter.TimeColumns = CType(resources.GetObject("dgvFilter.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFilter.TimeFormat = Nothing
        Me.dgvFilter.WeekdayColumns = CType(resources.GetObject("dgvFilter.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'ctxFilterEdit
        '
        Me.ctxFilterEdit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FilterEditToolStripMenuItem})
        Me.ctxFilterEdit.Name = "ctxFilterEdit"
        Me.ctxFilterEdit.Size = New System.Drawing.Size(95, 26)
        '
        'FilterEditToolStripMenuItem
        '
        Me.FilterEditToolStripMenuItem.Name = "FilterEditToolStripMenuItem"
        Me.FilterEditToolStripMenuItem.Size = New System.Drawing.Size(94, 22)
        Me.FilterEditToolStripMenuItem.Text = "Edit"
        '
        'pnlFilterAddRemove
        '
        Me.pnlFilterAddRemove.Controls.Add(Me.btnAdd)
        Me.pnlFilterAddRemove.Controls.Add(Me.btnRemove)
        Me.pnlFilterAddRemove.Controls.Add(Me.btnResetFilter)
        Me.pnlFilterAddRemove.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlFilterAddRemove.Location = New System.Drawing.Point(0, 0)
        Me.pnlFilterAddRemove.Name = "pnlFilterAddRemove"
        Me.pnlFilterAddRemove.Size = New System.Drawing.Size(73, 306)
        Me.pnlFilterAddRemove.TabIndex = 0
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.AutoEllipsis = True
        Me.btnAdd.Location = New System.Drawing.Point(17, 3)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(40, 23)
        Me.btnAdd.TabIndex = 0
        Me.btnAdd.Text = ">"
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.AutoEllipsis = True
        Me.btnRemove.Location = New System.Drawing.Point(17, 31)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(40, 23)
        Me.btnRemove.TabIndex = 1
        Me.btnRemove.Text = "<"
        '
        'btnResetFilter
        '
        Me.btnResetFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnResetFilter.AutoEllipsis = True
        Me.btnResetFilter.Location = New System.Drawing.Point(17, 59)
        Me.btnResetFilter.Name = "btnResetFilter"
        Me.btnResetFilter.Size = New System.Drawing.Size(40, 23)
        Me.btnResetFilter.TabIndex = 2
        Me.btnResetFilter.Text = "<<"
        '
        'btnPreview
        '
        Me.btnPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreview.AutoEllipsis = True
        Me.btnPreview.Location = New System.Drawing.Point(321, 347)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(75, 23)
        Me.btnPreview.TabIndex = 4
        Me.btnPreview.Text = "&Preview"
        '
        'tabResults
        '
        Me.tabResults.Controls.Add(Me.dgvResults)
        Me.tabResults.Controls.Add(Me.lbl100Records)
        Me.tabResults.Location = New System.Drawing.Point(4, 22)
        Me.tabResults.Name = "tabResults"
        Me.tabResults.Size = New System.Drawing.Size(616, 306)
        Me.tabResults.TabIndex = 3
        Me.tabResults.Text = "Results"
        Me.tabResults.UseVisualStyleBackColor = True
        '
        'dgvResults
        '
        Me.dgvResults.AllowUserToAddRows = False
        Me.dgvResults.AllowUserToDeleteRows = False
        Me.dgvResults.AllowUserToOrderColumns = True
        Me.dgvResults.AllowUserToResizeRows = False
        Me.dgvResults.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvResults.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvResults.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvResults.CheckBoxes = False
        Me.dgvResults.ColorColumnWidth = 0!
        Me.dgvResults.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResults.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvResults.ColumnsSaved = False
        Me.dgvResults.ColumnsVisible = 1
        Me.dgvResults.DateColumns = CType(resources.GetObject("dgvResults.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.DateFormat = Nothing
        Me.dgvResults.DecimalColumns = CType(resources.GetObject("dgvResults.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.DecimalPlaces = 2
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResults.DefaultCellStyle = DataGridViewCellStyle9
        Me.dgvResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResults.FrozenColumns = CType(resources.GetObject("dgvResults.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.GroupBrowse = False
        Me.dgvResults.HiddenColumns = CType(resources.GetObject("dgvResults.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.IDColumn = 1
        Me.dgvResults.IgnoreSpecialColumns = True
        Me.dgvResults.Location = New System.Drawing.Point(0, 0)
        Me.dgvResults.MoneyColumns = CType(resources.GetObject("dgvResults.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.MultiSelect = False
        Me.dgvResults.Name = "dgvResults"
        Me.dgvResults.Navigator = False
        Me.dgvResults.NavigatorNode = Nothing
        Me.dgvResults.Notifications = False
        Me.dgvResults.PercentColumns = CType(resources.GetObject("dgvResults.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.PickerName = Nothing
        Me.dgvResults.ReadOnly = True
        Me.dgvResults.RowHeadersVisible = False
        Me.dgvResults.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvResults.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvResults.RowTemplate.Height = 19
        Me.dgvResults.SaveColumns = False
        Me.dgvResults.SelectFirstRow = False
        Me.dgvResults.SelectFirstRowValue = -9999
        Me.dgvResults.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvResults.Size = New System.Drawing.Size(616, 290)
        Me.dgvResults.StandardTab = True
        Me.dgvResults.SubduedColumns = CType(resources.GetObject("dgvResults.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.TabIndex = 0
        Me.dgvResults.TimeColumns = CType(resources.GetObject("dgvResults.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResults.TimeFormat = Nothing
        Me.dgvResults.WeekdayColumns = CType(resources.GetObject("dgvResults.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lbl100Records
        '
        Me.lbl100Records.AutoEllipsis = True
        Me.lbl100Records.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lbl100Records.ForeColor = System.Drawing.Color.OrangeRed
        Me.lbl100Records.HighlightBorder = False
        Me.lbl100Records.Location = New System.Drawing.Point(0, 290)
        Me.lbl100Records.Name = "lbl100Records"
        Me.lbl100Records.Size = New System.Drawing.Size(616, 16)
        Me.lbl100Records.TabIndex = 1
        Me.lbl100Records.Text = "Only first 100 records are shown"
        Me.lbl100Records.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl100Records.Visible = False
        '
        'tabUsers
        '
        Me.tabUsers.Controls.Add(Me.pikUsers)
        Me.tabUsers.Location = New System.Drawing.Point(4, 22)
        Me.tabUsers.Name = "tabUsers"
        Me.tabUsers.Size = New System.Drawing.Size(616, 306)
        Me.tabUsers.TabIndex = 4
        Me.tabUsers.Text = "Users"
        Me.tabUsers.UseVisualStyleBackColor = True
        '
        'pikUsers
        '
        Me.pikUsers.AllowAddAll = True
        Me.pikUsers.AllowRemoveAll = True
        Me.pikUsers.AvailableColumnsVisible = 1
        Me.pikUsers.AvailableIDColumn = -9999
        Me.pikUsers.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikUsers.FilterAddAll = "Active <> 0 AND Type <> 1"
        Me.pikUsers.FilterAvailable = "Selected = 0 AND Active <> 0 AND Type <> 1"
        Me.pikUsers.FilterPreselected = "Type = 1 AND  Active <> 0"
        Me.pikUsers.FilterRemoveAll = "Selected <> 2"
        Me.pikUsers.FilterSelected = "Type <> 1"
        Me.pikUsers.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.All
        Me.pikUsers.Items = Nothing
        Me.pikUsers.Location = New System.Drawing.Point(0, 0)
        Me.pikUsers.LockSelection = False
        Me.pikUsers.Name = "pikUsers"
        Me.pikUsers.NonNumericIDColumn = False
        Me.pikUsers.PreSelectedHeaderText = "Administrators"
        Me.pikUsers.PreSelectedItemsSelectable = False
        Me.pikUsers.PreSelectedItemsUnselectableOnly = False
        Me.pikUsers.RoomFeatures = False
        Me.pikUsers.SelectedColumnsVisible = 1
        Me.pikUsers.SelectedHeaderText = "Selected"
        Me.pikUsers.SelectedIDColumn = -9999
        Me.pikUsers.SequenceSelectedItems = False
        Me.pikUsers.ShowInactive = False
        Me.pikUsers.Size = New System.Drawing.Size(616, 306)
        Me.pikUsers.TabIndex = 0
        '
        'tabSort
        '
        Me.tabSort.Controls.Add(Me.splOrderBy)
        Me.tabSort.Location = New System.Drawing.Point(4, 22)
        Me.tabSort.Name = "tabSort"
        Me.tabSort.Size = New System.Drawing.Size(616, 306)
        Me.tabSort.TabIndex = 5
        Me.tabSort.Text = "Sort"
        Me.tabSort.UseVisualStyleBackColor = True
        '
        'splOrderBy
        '
        Me.splOrderBy.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splOrderBy.Location = New System.Drawing.Point(0, 0)
        Me.splOrderBy.Name = "splOrderBy"
        '
        'splOrderBy.Panel1
        '
        Me.splOrderBy.Panel1.Controls.Add(Me.pnlOrderByAvailable)
        '
        'splOrderBy.Panel2
        '
        Me.splOrderBy.Panel2.Controls.Add(Me.pnlOrderBySelected)
        Me.splOrderBy.Panel2.Controls.Add(Me.pnlOrderByAddRemove)
        Me.splOrderBy.Panel2.Controls.Add(Me.pnlOrderByMoveUpDown)
        Me.splOrderBy.Size = New System.Drawing.Size(616, 306)
        Me.splOrderBy.SplitterDistance = 203
        Me.splOrderBy.TabIndex = 11
        '
        'pnlOrderByAvailable
        '
        Me.pnlOrderByAvailable.Controls.Add(Me.dgvOrderByAvailable)
        Me.pnlOrderByAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOrderByAvailable.Location = New System.Drawing.Point(0, 0)
        Me.pnlOrderByAvailable.Name = "pnlOrderByAvailable"
        Me.pnlOrderByAvailable.Size = New System.Drawing.Size(203, 306)
        Me.pnlOrderByAvailable.TabIndex = 7
        '
        'dgvOrderByAvailable
        '
        Me.dgvOrderByAvailable.AllowUserToAddRows = False
        Me.dgvOrderByAvailable.AllowUserToDeleteRows = False
        Me.dgvOrderByAvailable.AllowUserToOrderColumns = True
        Me.dgvOrderByAvailable.AllowUserToResizeRows = False
        Me.dgvOrderByAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvOrderByAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvOrderByAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvOrderByAvailable.CheckBoxes = False
        Me.dgvOrderByAvailable.ColorColumnWidth = 0!
        Me.dgvOrderByAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOrderByAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvOrderByAvailable.ColumnsSaved = False
        Me.dgvOrderByAvailable.ColumnsVisible = 2
        Me.dgvOrderByAvailable.DateColumns = CType(resources.GetObject("dgvOrderByAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderByAvailable.DateFormat = Nothing
        Me.dgvOrderByAvailable.DecimalColumns = CType(resources.GetObject("dgvOrderByAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderByAvailable.DecimalPlaces = 2
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOrderByAvailable.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvOrderByAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvOrderByAvailable.FrozenColumns = CType(resources.GetObject("dgvOrderByAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderByAvailable.GroupBrowse = False
        Me.dgvOrderByAvailable.HiddenColumns = CType(resources.GetObject("dgvOrderByAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderByAvailable.IDColumn = 2
        Me.dgvOrderByAvailable.IgnoreSpecialColumns = False
        Me.dgvOrderByAvailable.Location = New System.Drawing.Point(0, 0)
        Me.dgvOrderByAvailable.MoneyColumns = CType(resources.GetObject("dgvOrderByAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderByAvailable.Name = "dgvOrderByAvailable"
        Me.dgvOrderByAvailable.Navigator = False
        Me.dgvOrderByAvailable.NavigatorNode = Nothing
        Me.dgvOrderByAvailable.Notifications = False
        Me.dgvOrderByAvailable.PercentColumns = CType(resources.GetObject("dgvOrderByAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderByAvailable.PickerName = Nothing
        Me.dgvOrderByAvailable.ReadOnly = True
        Me.dgvOrderByAvailable.RowHeadersVisible = False
        Me.dgvOrderByAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvOrderByAvailable.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvOrderByAvailable.RowTemplate.Height = 19
        Me.dgvOrderByAvailable.SaveColumns = True
        Me.dgvOrderByAvailable.SelectFirstRow = False
        Me.dgvOrderByAvailable.SelectFirstRowValue = -9999
        Me.dgvOrderByAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOrderByAvailable.Size = New System.Drawing.Size(203, 306)
        Me.dgvOrderByAvailable.StandardTab = True
        Me.dgvOrderByAvailable.SubduedColumns = CType(resources.GetObject("dgvOrderByAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderByAvailable.TabIndex = 0
        Me.dgvOrderByAvailable.Tag = "DisplayFields"
        Me.dgvOrderByAvailable.TimeColumns = CType(resources.GetObject("dgvOrderByAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderByAvailable.TimeFormat = Nothing
        Me.dgvOrderByAvailable.WeekdayColumns = CType(resources.GetObject("dgvOrderByAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlOrderBySelected
        '
        Me.pnlOrderBySelected.Controls.Add(Me.dgvOrderBySelected)
        Me.pnlOrderBySelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlOrderBySelected.Location = New System.Drawing.Point(67, 0)
        Me.pnlOrderBySelected.Name = "pnlOrderBySelected"
        Me.pnlOrderBySelected.Size = New System.Drawing.Size(246, 306)
        Me.pnlOrderBySelected.TabIndex = 9
        '
        'dgvOrderBySelected
        '
        Me.dgvOrderBySelected.AllowUserToAddRows = False
        Me.dgvOrderBySelected.AllowUserToDeleteRows = False
        Me.dgvOrderBySelected.AllowUserToOrderColumns = True
        Me.dgvOrderBySelected.AllowUserToResizeRows = False
        Me.dgvOrderBySelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvOrderBySelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvOrderBySelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvOrderBySelected.CheckBoxes = False
        Me.dgvOrderBySelected.ColorColumnWidth = 0!
        Me.dgvOrderBySelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle48.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOrderBySelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle48
        Me.dgvOrderBySelected.ColumnsSaved = False
        Me.dgvOrderBySelected.ColumnsVisible = 2
        Me.dgvOrderBySelected.DateColumns = CType(resources.GetObject("dgvOrderBySelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderBySelected.DateFormat = Nothing
        Me.dgvOrderBySelected.DecimalColumns = CType(resources.GetObject("dgvOrderBySelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderBySelected.DecimalPlaces = 2
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOrderBySelected.DefaultCellStyle = DataGridViewCellStyle4
        Me.dgvOrderBySelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvOrderBySelected.FrozenColumns = CType(resources.GetObject("dgvOrderBySelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderBySelected.GroupBrowse = False
        Me.dgvOrderBySelected.HiddenColumns = CType(resources.GetObject("dgvOrderBySelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderBySelected.IDColumn = 2
        Me.dgvOrderBySelected.IgnoreSpecialColumns = False
        Me.dgvOrderBySelected.Location = New System.Drawing.Point(0, 0)
        Me.dgvOrderBySelected.MoneyColumns = CType(resources.GetObject("dgvOrderBySelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderBySelected.Name = "dgvOrderBySelected"
        Me.dgvOrderBySelected.Navigator = False
        Me.dgvOrderBySelected.NavigatorNode = Nothing
        Me.dgvOrderBySelected.Notifications = False
        Me.dgvOrderBySelected.PercentColumns = CType(resources.GetObject("dgvOrderBySelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderBySelected.PickerName = Nothing
        Me.dgvOrderBySelected.ReadOnly = True
        Me.dgvOrderBySelected.RowHeadersVisible = False
        Me.dgvOrderBySelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvOrderBySelected.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvOrderBySelected.RowTemplate.Height = 19
        Me.dgvOrderBySelected.SaveColumns = True
        Me.dgvOrderBySelected.SelectFirstRow = False
        Me.dgvOrderBySelected.SelectFirstRowValue = -9999
        Me.dgvOrderBySelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOrderBySelected.Size = New System.Drawing.Size(246, 306)
        Me.dgvOrderBySelected.StandardTab = True
        Me.dgvOrderBySelected.SubduedColumns = CType(resources.GetObject("dgvOrderBySelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderBySelected.TabIndex = 0
        Me.dgvOrderBySelected.TimeColumns = CType(resources.GetObject("dgvOrderBySelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOrderBySelected.TimeFormat = Nothing
        Me.dgvOrderBySelected.WeekdayColumns = CType(resources.GetObject("dgvOrderBySelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlOrderByAddRemove
        '
        Me.pnlOrderByAddRemove.Controls.Add(Me.btnOrderByAddSelected)
        Me.pnlOrderByAddRemove.Controls.Add(Me.btnOrderByRemoveSelected)
        Me.pnlOrderByAddRemove.Controls.Add(Me.btnOrderByRemoveAll)
        Me.pnlOrderByAddRemove.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlOrderByAddRemove.Location = New System.Drawing.Point(0, 0)
        Me.pnlOrderByAddRemove.Name = "pnlOrderByAddRemove"
        Me.pnlOrderByAddRemove.Size = New System.Drawing.Size(67, 306)
        Me.pnlOrderByAddRemove.TabIndex = 10
        '
        'btnOrderByAddSelected
        '
        Me.btnOrderByAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOrderByAddSelected.AutoEllipsis = True
        Me.btnOrderByAddSelected.Location = New System.Drawing.Point(12, 3)
        Me.btnOrderByAddSelected.Name = "btnOrderByAddSelected"
        Me.btnOrderByAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnOrderByAddSelected.TabIndex = 0
        Me.btnOrderByAddSelected.Text = ">"
        '
        'btnOrderByRemoveSelected
        '
        Me.btnOrderByRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOrderByRemoveSelected.AutoEllipsis = True
        Me.btnOrderByRemoveSelected.Location = New System.Drawing.Point(12, 31)
        Me.btnOrderByRemoveSelected.Name = "btnOrderByRemoveSelected"
        Me.btnOrderByRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnOrderByRemoveSelected.TabIndex = 1
        Me.btnOrderByRemoveSelected.Text = "<"
        '
        'btnOrderByRemoveAll
        '
        Me.btnOrderByRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOrderByRemoveAll.AutoEllipsis = True
        Me.btnOrderByRemoveAll.Location = New System.Drawing.Point(12, 59)
        Me.btnOrderByRemoveAll.Name = "btnOrderByRemoveAll"
        Me.btnOrderByRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnOrderByRemoveAll.TabIndex = 2
        Me.btnOrderByRemoveAll.Text = "<<"
        '
        'pnlOrderByMoveUpDown
        '
        Me.pnlOrderByMoveUpDown.Controls.Add(Me.btnOrderByMoveUp)
        Me.pnlOrderByMoveUpDown.Controls.Add(Me.btnOrderByMoveDown)
        Me.pnlOrderByMoveUpDown.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlOrderByMoveUpDown.Location = New System.Drawing.Point(313, 0)
        Me.pnlOrderByMoveUpDown.Name = "pnlOrderByMoveUpDown"
        Me.pnlOrderByMoveUpDown.Size = New System.Drawing.Size(96, 306)
        Me.pnlOrderByMoveUpDown.TabIndex = 8
        '
        'btnOrderByMoveUp
        '
        Me.btnOrderByMoveUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOrderByMoveUp.AutoEllipsis = True
        Me.btnOrderByMoveUp.Enabled = False
        Me.btnOrderByMoveUp.Location = New System.Drawing.Point(11, 3)
        Me.btnOrderByMoveUp.Name = "btnOrderByMoveUp"
        Me.btnOrderByMoveUp.Size = New System.Drawing.Size(77, 23)
        Me.btnOrderByMoveUp.TabIndex = 0
        Me.btnOrderByMoveUp.Text = "Move Up"
        '
        'btnOrderByMoveDown
        '
        Me.btnOrderByMoveDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOrderByMoveDown.AutoEllipsis = True
        Me.btnOrderByMoveDown.Enabled = False
        Me.btnOrderByMoveDown.Location = New System.Drawing.Point(11, 31)
        Me.btnOrderByMoveDown.Name = "btnOrderByMoveDown"
        Me.btnOrderByMoveDown.Size = New System.Drawing.Size(77, 23)
        Me.btnOrderByMoveDown.TabIndex = 1
        Me.btnOrderByMoveDown.Text = "Move Down"
        '
        'tabChart
        '
        Me.tabChart.Controls.Add(Me.pnlChart)
        Me.tabChart.Controls.Add(Me.pnlChartType)
        Me.tabChart.Location = New System.Drawing.Point(4, 22)
        Me.tabChart.Name = "tabChart"
        Me.tabChart.Size = New System.Drawing.Size(616, 306)
        Me.tabChart.TabIndex = 6
        Me.tabChart.Text = "Chart"
        Me.tabChart.UseVisualStyleBackColor = True
        '
        'pnlChart
        '
        Me.pnlChart.Controls.Add(Me.cboMarkerSize)
        Me.pnlChart.Controls.Add(Me.Label12)
        Me.pnlChart.Controls.Add(Me.cboMarkerStyle)
        Me.pnlChart.Controls.Add(Me.Label11)
        Me.pnlChart.Controls.Add(Me.txtLegendFooter)
        Me.pnlChart.Controls.Add(Me.Label9)
        Me.pnlChart.Controls.Add(Me.txtLegendHeader)
        Me.pnlChart.Controls.Add(Me.Label10)
        Me.pnlChart.Controls.Add(Me.cboLegendAlignment)
        Me.pnlChart.Controls.Add(Me.Label8)
        Me.pnlChart.Controls.Add(Me.chkShowLegend)
        Me.pnlChart.Controls.Add(Me.txtHorizontalAxisTitle)
        Me.pnlChart.Controls.Add(Me.Label7)
        Me.pnlChart.Controls.Add(Me.txtVerticalAxisTitle)
        Me.pnlChart.Controls.Add(Me.Label6)
        Me.pnlChart.Controls.Add(Me.txtChartFooter)
        Me.pnlChart.Controls.Add(Me.Label5)
        Me.pnlChart.Controls.Add(Me.txtChartTitle)
        Me.pnlChart.Controls.Add(Me.Label4)
        Me.pnlChart.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlChart.Location = New System.Drawing.Point(0, 30)
        Me.pnlChart.Name = "pnlChart"
        Me.pnlChart.Size = New System.Drawing.Size(616, 276)
        Me.pnlChart.TabIndex = 1
        '
        'cboMarkerSize
        '
        Me.cboMarkerSize.DisplayMember = "Description"
        Me.cboMarkerSize.FormattingEnabled = True
        Me.cboMarkerSize.InitialValueIsNothing = False
        Me.cboMarkerSize.Location = New System.Drawing.Point(120, 242)
        Me.cboMarkerSize.Name = "cboMarkerSize"
        Me.cboMarkerSize.PreventDropDown = False
        Me.cboMarkerSize.SelectNothingFlag = False
        Me.cboMarkerSize.Size = New System.Drawing.Size(152, 21)
        Me.cboMarkerSize.TabIndex = 9
        Me.cboMarkerSize.Tag = "MarkerSize"
        Me.cboMarkerSize.ValueMember = "ID"
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.AutoSize = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(12, 245)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Marker Size:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboMarkerStyle
        '
        Me.cboMarkerStyle.DisplayMember = "Description"
        Me.cboMarkerStyle.FormattingEnabled = True
        Me.cboMarkerStyle.InitialValueIsNothing = False
        Me.cboMarkerStyle.Location = New System.Drawing.Point(120, 215)
        Me.cboMarkerStyle.Name = "cboMarkerStyle"
        Me.cboMarkerStyle.PreventDropDown = False
        Me.cboMarkerStyle.SelectNothingFlag = False
        Me.cboMarkerStyle.Size = New System.Drawing.Size(152, 21)
        Me.cboMarkerStyle.TabIndex = 8
        Me.cboMarkerStyle.Tag = "MarkerStyle"
        Me.cboMarkerStyle.ValueMember = "ID"
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.AutoSize = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(12, 218)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(69, 13)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Marker Style:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLegendFooter
        '
        Me.txtLegendFooter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLegendFooter.Location = New System.Drawing.Point(120, 189)
        Me.txtLegendFooter.Name = "txtLegendFooter"
        Me.txtLegendFooter.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtLegendFooter.Size = New System.Drawing.Size(484, 20)
        Me.txtLegendFooter.TabIndex = 7
        Me.txtLegendFooter.Tag = "LegendFooter"
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.AutoSize = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(12, 192)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(79, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Legend Footer:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLegendHeader
        '
        Me.txtLegendHeader.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtLegendHeader.Location = New System.Drawing.Point(120, 163)
        Me.txtLegendHeader.Name = "txtLegendHeader"
        Me.txtLegendHeader.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtLegendHeader.Size = New System.Drawing.Size(484, 20)
        Me.txtLegendHeader.TabIndex = 6
        Me.txtLegendHeader.Tag = "LegendHeader"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.AutoSize = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(12, 166)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Legend Header:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboLegendAlignment
        '
        Me.cboLegendAlignment.DisplayMember = "Description"
        Me.cboLegendAlignment.FormattingEnabled = True
        Me.cboLegendAlignment.InitialValueIsNothing = False
        Me.cboLegendAlignment.Location = New System.Drawing.Point(120, 136)
        Me.cboLegendAlignment.Name = "cboLegendAlignment"
        Me.cboLegendAlignment.PreventDropDown = False
        Me.cboLegendAlignment.SelectNothingFlag = False
        Me.cboLegendAlignment.Size = New System.Drawing.Size(152, 21)
        Me.cboLegendAlignment.TabIndex = 5
        Me.cboLegendAlignment.Tag = "LegendAlignment"
        Me.cboLegendAlignment.ValueMember = "ID"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.AutoSize = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(12, 139)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(95, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Legend Alignment:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowLegend
        '
        Me.chkShowLegend.AutoEllipsis = True
        Me.chkShowLegend.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkShowLegend.Location = New System.Drawing.Point(10, 106)
        Me.chkShowLegend.Name = "chkShowLegend"
        Me.chkShowLegend.Size = New System.Drawing.Size(124, 24)
        Me.chkShowLegend.TabIndex = 4
        Me.chkShowLegend.Text = "Show Legend:"
        Me.chkShowLegend.UseVisualStyleBackColor = True
        '
        'txtHorizontalAxisTitle
        '
        Me.txtHorizontalAxisTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtHorizontalAxisTitle.Location = New System.Drawing.Point(120, 78)
        Me.txtHorizontalAxisTitle.Name = "txtHorizontalAxisTitle"
        Me.txtHorizontalAxisTitle.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtHorizontalAxisTitle.Size = New System.Drawing.Size(484, 20)
        Me.txtHorizontalAxisTitle.TabIndex = 3
        Me.txtHorizontalAxisTitle.Tag = "HorizontalAxisTitle"
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.AutoSize = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(12, 81)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "Horizontal Axis Title:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtVerticalAxisTitle
        '
        Me.txtVerticalAxisTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtVerticalAxisTitle.Location = New System.Drawing.Point(120, 52)
        Me.txtVerticalAxisTitle.Name = "txtVerticalAxisTitle"
        Me.txtVerticalAxisTitle.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtVerticalAxisTitle.Size = New System.Drawing.Size(484, 20)
        Me.txtVerticalAxisTitle.TabIndex = 2
        Me.txtVerticalAxisTitle.Tag = "VerticalAxisTitle"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(12, 55)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Vertical Axis Title:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtChartFooter
        '
        Me.txtChartFooter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChartFooter.Location = New System.Drawing.Point(120, 26)
        Me.txtChartFooter.Name = "txtChartFooter"
        Me.txtChartFooter.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtChartFooter.Size = New System.Drawing.Size(484, 20)
        Me.txtChartFooter.TabIndex = 1
        Me.txtChartFooter.Tag = "ChartFooter"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(12, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(68, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Chart Footer:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtChartTitle
        '
        Me.txtChartTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtChartTitle.Location = New System.Drawing.Point(120, 0)
        Me.txtChartTitle.Name = "txtChartTitle"
        Me.txtChartTitle.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtChartTitle.Size = New System.Drawing.Size(484, 20)
        Me.txtChartTitle.TabIndex = 0
        Me.txtChartTitle.Tag = "ChartTitle"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(12, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(58, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Chart Title:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlChartType
        '
        Me.pnlChartType.Controls.Add(Me.cboChartType)
        Me.pnlChartType.Controls.Add(Me.Label3)
        Me.pnlChartType.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlChartType.Location = New System.Drawing.Point(0, 0)
        Me.pnlChartType.Name = "pnlChartType"
        Me.pnlChartType.Size = New System.Drawing.Size(616, 30)
        Me.pnlChartType.TabIndex = 0
        '
        'cboChartType
        '
        Me.cboChartType.DisplayMember = "Description"
        Me.cboChartType.FormattingEnabled = True
        Me.cboChartType.InitialValueIsNothing = False
        Me.cboChartType.Location = New System.Drawing.Point(120, 4)
        Me.cboChartType.Name = "cboChartType"
        Me.cboChartType.PreventDropDown = False
        Me.cboChartType.SelectNothingFlag = False
        Me.cboChartType.Size = New System.Drawing.Size(152, 21)
        Me.cboChartType.TabIndex = 0
        Me.cboChartType.Tag = "ChartType"
        Me.cboChartType.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(12, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Chart Type:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmDataExtractionEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(640, 374)
        Me.Controls.Add(Me.btnPreview)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(656, 410)
        Me.Name = "frmDataExtractionEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Query Builder Filter"
        Me.Controls.SetChildIndex(Me.mnuCheckSpelling, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.tabItem, 0)
        Me.Controls.SetChildIndex(Me.chkInactive, 0)
        Me.Controls.SetChildIndex(Me.btnPreview, 0)
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.pnlOptions.ResumeLayout(False)
        Me.pnlOptions.PerformLayout()
        Me.tabFields.ResumeLayout(False)
        Me.splDisplayFields.Panel1.ResumeLayout(False)
        Me.splDisplayFields.Panel2.ResumeLayout(False)
        CType(Me.splDisplayFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splDisplayFields.ResumeLayout(False)
        Me.pnlDisplayFieldsAvailable.ResumeLayout(False)
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFieldSearch.ResumeLayout(False)
        Me.pnlFieldSearch.PerformLayout()
        Me.pnlDisplayFieldsSelected.ResumeLayout(False)
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDisplayFieldsAddRemove.ResumeLayout(False)
        Me.pnlDisplayFieldsMoveUpDown.ResumeLayout(False)
        Me.tabFilter.ResumeLayout(False)
        Me.splFilter.Panel1.ResumeLayout(False)
        Me.splFilter.Panel2.ResumeLayout(False)
        CType(Me.splFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splFilter.ResumeLayout(False)
        Me.pnlFilterAvailable.ResumeLayout(False)
        CType(Me.dgvFields, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlFilterSelected.ResumeLayout(False)
        CType(Me.dgvFilter, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ctxFilterEdit.ResumeLayout(False)
        Me.pnlFilterAddRemove.ResumeLayout(False)
        Me.tabResults.ResumeLayout(False)
        CType(Me.dgvResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUsers.ResumeLayout(False)
        Me.tabSort.ResumeLayout(False)
        Me.splOrderBy.Panel1.ResumeLayout(False)
        Me.splOrderBy.Panel2.ResumeLayout(False)
        CType(Me.splOrderBy, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splOrderBy.ResumeLayout(False)
        Me.pnlOrderByAvailable.ResumeLayout(False)
        CType(Me.dgvOrderByAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOrderBySelected.ResumeLayout(False)
        CType(Me.dgvOrderBySelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOrderByAddRemove.ResumeLayout(False)
        Me.pnlOrderByMoveUpDown.ResumeLayout(False)
        Me.tabChart.ResumeLayout(False)
        Me.pnlChart.ResumeLayout(False)
        Me.pnlChart.PerformLayout()
        Me.pnlChartType.ResumeLayout(False)
        Me.pnlChartType.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
