Partial Class frmBrowseFilterList
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    ' NOTE: The following procedure is required by the Windows Form Designer
    ' It can be modified using the Windows Form Designer.  
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBrowseFilterList))
        Dim dataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.chkSaveFilter = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.cboParent = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblParent = New TELLERA.Common.Controls.Label
        Me.pnlParent = New System.Windows.Forms.Panel
        Me.pnlSearch = New System.Windows.Forms.Panel
        Me.btnDisplay = New TELLERA.Common.Controls.Button
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.dgvSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button
        Me.btnAddSelected = New TELLERA.Common.Controls.Button
        Me.btnAddAll = New TELLERA.Common.Controls.Button
        Me.pnlList = New System.Windows.Forms.Panel
        Me.cboOperator = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem
        Me.ctxOptions = New System.Windows.Forms.ContextMenu()
        Me.mnuNumber = New System.Windows.Forms.MenuItem
        Me.mnu100 = New System.Windows.Forms.MenuItem
        Me.mnu250 = New System.Windows.Forms.MenuItem
        Me.mnu500 = New System.Windows.Forms.MenuItem
        Me.mnu1000 = New System.Windows.Forms.MenuItem
        Me.mnu2500 = New System.Windows.Forms.MenuItem
        Me.Button1 = New TELLERA.Common.Controls.Button
        Me.Button2 = New TELLERA.Common.Controls.Button
        Me.Button3 = New TELLERA.Common.Controls.Button
        Me.lblYear = New TELLERA.Common.Controls.Label
        Me.numYear = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlFilter = New System.Windows.Forms.Panel
        Me.pnlParent2 = New System.Windows.Forms.Panel
        Me.cboParent2 = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblParent2 = New TELLERA.Common.Controls.Label
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlParent.SuspendLayout()
        Me.pnlSearch.SuspendLayout()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlList.SuspendLayout()
        Me.mnuOptions.SuspendLayout()
        Me.pnlFilter.SuspendLayout()
        Me.pnlParent2.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkSaveFilter
        '
        Me.chkSaveFilter.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left)
        Me.chkSaveFilter.AutoEllipsis = True
        Me.chkSaveFilter.Location = New System.Drawing.Point(8, 338)
        Me.chkSaveFilter.Name = "chkSaveFilter"
        Me.chkSaveFilter.Size = New System.Drawing.Size(116, 24)
        Me.chkSaveFilter.TabIndex = 6
        Me.chkSaveFilter.Text = "Save Values"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(408, 338)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        '
        'btnOK
        '
        Me.btnOK.Anchor = (System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(324, 338)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "&OK"
        '
        'cboParent
        '
        Me.cboParent.DisplayMember = "Description"
        Me.cboParent.InitialValueIsNothing = False
        Me.cboParent.Location = New System.Drawing.Point(80, 4)
        Me.cboParent.Name = "cboParent"
        Me.cboParent.PreventDropDown = False
        Me.cboParent.SelectNothingFlag = True
        Me.cboParent.Size = New System.Drawing.Size(224, 21)
        Me.cboParent.TabIndex = 0
        Me.cboParent.ValueMember = "ID"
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
        Me.dgvAvailable.ColorColumnWidth = 0.0!
        Me.dgvAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1
        Me.dgvAvailable.ColumnsSaved = False
        Me.dgvAvailable.ColumnsVisible = 1
        Me.dgvAvailable.DateColumns = CType(resources.GetObject("dgvAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DateFormat = Nothing
        Me.dgvAvailable.DecimalColumns = CType(resources.GetObject("dgvAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DecimalPlaces = 2
        dataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        dataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        dataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.DefaultCellStyle = dataGridViewCellStyle6
        Me.dgvAvailable.FrozenColumns = CType(resources.GetObject("dgvAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.GroupBrowse = False
        Me.dgvAvailable.HiddenColumns = CType(resources.GetObject("dgvAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.IDColumn = 1
        Me.dgvAvailable.IgnoreSpecialColumns = False
        Me.dgvAvailable.Location = New System.Drawing.Point(4, 4)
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
        dataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAvailable.RowsDefaultCellStyle = dataGridViewCellStyle2
        Me.dgvAvailable.RowTemplate.Height = 19
        Me.dgvAvailable.SaveColumns = True
        Me.dgvAvailable.SelectFirstRow = False
        Me.dgvAvailable.SelectFirstRowValue = -9999
        Me.dgvAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAvailable.Size = New System.Drawing.Size(204, 206)
        Me.dgvAvailable.StandardTab = True
        Me.dgvAvailable.SubduedColumns = CType(resources.GetObject("dgvAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TabIndex = 0
        Me.dgvAvailable.TimeColumns = CType(resources.GetObject("dgvAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TimeFormat = Nothing
        Me.dgvAvailable.WeekdayColumns = CType(resources.GetObject("dgvAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblParent
        '
        Me.lblParent.AutoEllipsis = True
        Me.lblParent.HighlightBorder = False
        Me.lblParent.Location = New System.Drawing.Point(4, 4)
        Me.lblParent.Name = "lblParent"
        Me.lblParent.Size = New System.Drawing.Size(72, 20)
        Me.lblParent.TabIndex = 11
        Me.lblParent.Text = "Parent:"
        Me.lblParent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlParent
        '
        Me.pnlParent.Controls.Add(Me.cboParent)
        Me.pnlParent.Controls.Add(Me.lblParent)
        Me.pnlParent.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlParent.Location = New System.Drawing.Point(0, 28)
        Me.pnlParent.Name = "pnlParent"
        Me.pnlParent.Size = New System.Drawing.Size(484, 28)
        Me.pnlParent.TabIndex = 1
        Me.pnlParent.Visible = False
        '
        'pnlSearch
        '
        Me.pnlSearch.Controls.Add(Me.btnDisplay)
        Me.pnlSearch.Controls.Add(Me.txtSearch)
        Me.pnlSearch.Controls.Add(Me.Label2)
        Me.pnlSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearch.Location = New System.Drawing.Point(0, 0)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(484, 28)
        Me.pnlSearch.TabIndex = 2
        Me.pnlSearch.Visible = False
        '
        'btnDisplay
        '
        Me.btnDisplay.AutoEllipsis = True
        Me.btnDisplay.Location = New System.Drawing.Point(276, 3)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(53, 20)
        Me.btnDisplay.TabIndex = 1
        Me.btnDisplay.Text = "&Display"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(80, 3)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(192, 20)
        Me.txtSearch.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 23)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Search:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.dgvSelected.ColorColumnWidth = 0.0!
        Me.dgvSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle3
        Me.dgvSelected.ColumnsSaved = False
        Me.dgvSelected.ColumnsVisible = 1
        Me.dgvSelected.DateColumns = CType(resources.GetObject("dgvSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DateFormat = Nothing
        Me.dgvSelected.DecimalColumns = CType(resources.GetObject("dgvSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DecimalPlaces = 2
        dataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        dataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        dataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.DefaultCellStyle = dataGridViewCellStyle4
        Me.dgvSelected.FrozenColumns = CType(resources.GetObject("dgvSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.GroupBrowse = False
        Me.dgvSelected.HiddenColumns = CType(resources.GetObject("dgvSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.IDColumn = 1
        Me.dgvSelected.IgnoreSpecialColumns = False
        Me.dgvSelected.Location = New System.Drawing.Point(268, 4)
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
        dataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelected.RowsDefaultCellStyle = dataGridViewCellStyle5
        Me.dgvSelected.RowTemplate.Height = 19
        Me.dgvSelected.SaveColumns = True
        Me.dgvSelected.SelectFirstRow = False
        Me.dgvSelected.SelectFirstRowValue = -9999
        Me.dgvSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelected.Size = New System.Drawing.Size(212, 206)
        Me.dgvSelected.StandardTab = True
        Me.dgvSelected.SubduedColumns = CType(resources.GetObject("dgvSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TabIndex = 5
        Me.dgvSelected.TimeColumns = CType(resources.GetObject("dgvSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TimeFormat = Nothing
        Me.dgvSelected.WeekdayColumns = CType(resources.GetObject("dgvSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnRemoveAll.AutoEllipsis = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(216, 88)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(44, 23)
        Me.btnRemoveAll.TabIndex = 4
        Me.btnRemoveAll.Text = "<<"
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnRemoveSelected.AutoEllipsis = True
        Me.btnRemoveSelected.Location = New System.Drawing.Point(216, 60)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(44, 23)
        Me.btnRemoveSelected.TabIndex = 3
        Me.btnRemoveSelected.Text = "<"
        '
        'btnAddSelected
        '
        Me.btnAddSelected.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnAddSelected.AutoEllipsis = True
        Me.btnAddSelected.Location = New System.Drawing.Point(216, 32)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(44, 23)
        Me.btnAddSelected.TabIndex = 2
        Me.btnAddSelected.Text = ">"
        '
        'btnAddAll
        '
        Me.btnAddAll.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.btnAddAll.AutoEllipsis = True
        Me.btnAddAll.Location = New System.Drawing.Point(216, 4)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(44, 23)
        Me.btnAddAll.TabIndex = 1
        Me.btnAddAll.Text = ">>"
        '
        'pnlList
        '
        Me.pnlList.Controls.Add(Me.dgvAvailable)
        Me.pnlList.Controls.Add(Me.btnAddAll)
        Me.pnlList.Controls.Add(Me.btnRemoveSelected)
        Me.pnlList.Controls.Add(Me.dgvSelected)
        Me.pnlList.Controls.Add(Me.btnRemoveAll)
        Me.pnlList.Controls.Add(Me.btnAddSelected)
        Me.pnlList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlList.Location = New System.Drawing.Point(0, 84)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(484, 214)
        Me.pnlList.TabIndex = 3
        '
        'cboOperator
        '
        Me.cboOperator.DisplayMember = "Description"
        Me.cboOperator.InitialValueIsNothing = False
        Me.cboOperator.Location = New System.Drawing.Point(8, 8)
        Me.cboOperator.Name = "cboOperator"
        Me.cboOperator.PreventDropDown = False
        Me.cboOperator.SelectNothingFlag = False
        Me.cboOperator.Size = New System.Drawing.Size(136, 21)
        Me.cboOperator.TabIndex = 0
        Me.cboOperator.ValueMember = "ID"
        '
        'mnuOptions
        '
        Me.mnuOptions.Anchor = (System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right)
        Me.mnuOptions.ContextMenu = Me.ctxOptions
        Me.mnuOptions.Controls.Add(Me.Button1)
        Me.mnuOptions.Controls.Add(Me.Button2)
        Me.mnuOptions.Controls.Add(Me.Button3)
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(444, 0)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.TopRight
        Me.mnuOptions.MenuText = "&Options"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.Size = New System.Drawing.Size(50, 20)
        Me.mnuOptions.TabIndex = 67
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Visible = False
        '
        'ctxOptions
        '
        Me.ctxOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNumber})
        '
        'mnuNumber
        '
        Me.mnuNumber.Index = 0
        Me.mnuNumber.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu100, Me.mnu250, Me.mnu500, Me.mnu1000, Me.mnu2500})
        Me.mnuNumber.Text = "Number Of Records To Return"
        '
        'mnu100
        '
        Me.mnu100.Index = 0
        Me.mnu100.RadioCheck = True
        Me.mnu100.Text = "100"
        '
        'mnu250
        '
        Me.mnu250.Checked = True
        Me.mnu250.Index = 1
        Me.mnu250.RadioCheck = True
        Me.mnu250.Text = "250"
        '
        'mnu500
        '
        Me.mnu500.Index = 2
        Me.mnu500.RadioCheck = True
        Me.mnu500.Text = "500"
        '
        'mnu1000
        '
        Me.mnu1000.Index = 3
        Me.mnu1000.RadioCheck = True
        Me.mnu1000.Text = "1000"
        '
        'mnu2500
        '
        Me.mnu2500.Index = 4
        Me.mnu2500.RadioCheck = True
        Me.mnu2500.Text = "2500"
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 20)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "&Options"
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = True
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 20)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = False
        Me.Button2.Text = "&Options"
        '
        'Button3
        '
        Me.Button3.AutoEllipsis = True
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(50, 20)
        Me.Button3.TabIndex = 0
        Me.Button3.TabStop = False
        Me.Button3.Text = "&Options"
        '
        'lblYear
        '
        Me.lblYear.AutoEllipsis = True
        Me.lblYear.HighlightBorder = False
        Me.lblYear.Location = New System.Drawing.Point(160, 8)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(44, 20)
        Me.lblYear.TabIndex = 68
        Me.lblYear.Text = "Year:"
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblYear.Visible = False
        '
        'numYear
        '
        Me.numYear.DecimalPlaces = 0
        Me.numYear.DefaultValue = CType(1990, Long)
        Me.numYear.Location = New System.Drawing.Point(204, 8)
        Me.numYear.MaximumValue = CType(5000, Long)
        Me.numYear.MinimumValue = CType(1990, Long)
        Me.numYear.Name = "numYear"
        Me.numYear.Nullable = False
        Me.numYear.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.numYear.Size = New System.Drawing.Size(52, 20)
        Me.numYear.TabIndex = 1
        Me.numYear.Text = "2005"
        Me.numYear.Value = CType(2005, Long)
        Me.numYear.Visible = False
        '
        'pnlFilter
        '
        Me.pnlFilter.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlFilter.Controls.Add(Me.pnlList)
        Me.pnlFilter.Controls.Add(Me.pnlParent2)
        Me.pnlFilter.Controls.Add(Me.pnlParent)
        Me.pnlFilter.Controls.Add(Me.pnlSearch)
        Me.pnlFilter.Location = New System.Drawing.Point(3, 34)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(484, 298)
        Me.pnlFilter.TabIndex = 2
        '
        'pnlParent2
        '
        Me.pnlParent2.Controls.Add(Me.cboParent2)
        Me.pnlParent2.Controls.Add(Me.lblParent2)
        Me.pnlParent2.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlParent2.Location = New System.Drawing.Point(0, 56)
        Me.pnlParent2.Name = "pnlParent2"
        Me.pnlParent2.Size = New System.Drawing.Size(484, 28)
        Me.pnlParent2.TabIndex = 4
        Me.pnlParent2.Visible = False
        '
        'cboParent2
        '
        Me.cboParent2.DisplayMember = "Description"
        Me.cboParent2.InitialValueIsNothing = False
        Me.cboParent2.Location = New System.Drawing.Point(80, 4)
        Me.cboParent2.Name = "cboParent2"
        Me.cboParent2.PreventDropDown = False
        Me.cboParent2.SelectNothingFlag = True
        Me.cboParent2.Size = New System.Drawing.Size(224, 21)
        Me.cboParent2.TabIndex = 0
        Me.cboParent2.ValueMember = "ID"
        '
        'lblParent2
        '
        Me.lblParent2.AutoEllipsis = True
        Me.lblParent2.HighlightBorder = False
        Me.lblParent2.Location = New System.Drawing.Point(4, 4)
        Me.lblParent2.Name = "lblParent2"
        Me.lblParent2.Size = New System.Drawing.Size(72, 20)
        Me.lblParent2.TabIndex = 11
        Me.lblParent2.Text = "Parent:"
        Me.lblParent2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmBrowseFilterList
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(492, 369)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlFilter)
        Me.Controls.Add(Me.numYear)
        Me.Controls.Add(Me.lblYear)
        Me.Controls.Add(Me.mnuOptions)
        Me.Controls.Add(Me.cboOperator)
        Me.Controls.Add(Me.chkSaveFilter)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        hlpHelpProvider.SetHelpKeyword(Me, "")
        hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(508, 408)
        Me.Name = "frmBrowseFilterList"
        hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Filter"
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlParent.ResumeLayout(False)
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlSearch.PerformLayout()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlList.ResumeLayout(False)
        Me.mnuOptions.ResumeLayout(False)
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlParent2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkSaveFilter As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents cboParent As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblParent As TELLERA.Common.Controls.Label
    Friend WithEvents pnlParent As System.Windows.Forms.Panel
    Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlSearch As System.Windows.Forms.Panel
    Friend WithEvents dgvSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddAll As TELLERA.Common.Controls.Button
    Friend WithEvents pnlList As System.Windows.Forms.Panel
    Friend WithEvents cboOperator As TELLERA.Common.Controls.ComboBox
    Friend WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents Button2 As TELLERA.Common.Controls.Button
    Friend WithEvents Button3 As TELLERA.Common.Controls.Button
    Friend WithEvents ctxOptions As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuNumber As System.Windows.Forms.MenuItem
    Friend WithEvents mnu100 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu250 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu500 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu1000 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu2500 As System.Windows.Forms.MenuItem
    Friend WithEvents lblYear As TELLERA.Common.Controls.Label
    Friend WithEvents pnlFilter As System.Windows.Forms.Panel
    Friend WithEvents pnlParent2 As System.Windows.Forms.Panel
    Friend WithEvents cboParent2 As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblParent2 As TELLERA.Common.Controls.Label
    Friend WithEvents numYear As TELLERA.Common.Controls.NumericTextBox
End Class
