<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAttendeePicker
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAttendeePicker))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblSearchMethod = New TELLERA.Common.Controls.Label()
        Me.cboSelect = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.lblSearch = New TELLERA.Common.Controls.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.btnDisplay = New TELLERA.Common.Controls.Button()
        Me.btnAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.dgvSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button()
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem()
        Me.ctxOptions = New System.Windows.Forms.ContextMenu()
        Me.mnuNumber = New System.Windows.Forms.MenuItem()
        Me.mnu100 = New System.Windows.Forms.MenuItem()
        Me.mnu250 = New System.Windows.Forms.MenuItem()
        Me.mnu500 = New System.Windows.Forms.MenuItem()
        Me.mnu1000 = New System.Windows.Forms.MenuItem()
        Me.mnuUnlimited = New System.Windows.Forms.MenuItem()
        Me.Button1 = New TELLERA.Common.Controls.Button()
        Me.Button2 = New TELLERA.Common.Controls.Button()
        Me.Button3 = New TELLERA.Common.Controls.Button()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.pnlSearchMethod = New System.Windows.Forms.Panel()
        Me.pnlPicker = New System.Windows.Forms.Panel()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.mnuOptions.SuspendLayout()
        Me.pnlSearchMethod.SuspendLayout()
        Me.pnlPicker.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSearchMethod
        '
        Me.lblSearchMethod.AutoEllipsis = True
        Me.lblSearchMethod.HighlightBorder = False
        Me.lblSearchMethod.Location = New System.Drawing.Point(8, 25)
        Me.lblSearchMethod.Name = "lblSearchMethod"
        Me.lblSearchMethod.Size = New System.Drawing.Size(88, 20)
        Me.lblSearchMethod.TabIndex = 10
        Me.lblSearchMethod.Text = "Search Method:"
        Me.lblSearchMethod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSelect
        '
        Me.cboSelect.DisplayMember = "Description"
        Me.cboSelect.InitialValueIsNothing = False
        Me.cboSelect.Location = New System.Drawing.Point(100, 25)
        Me.cboSelect.Name = "cboSelect"
        Me.cboSelect.PreventDropDown = False
        Me.cboSelect.SelectNothingFlag = False
        Me.cboSelect.Size = New System.Drawing.Size(192, 21)
        Me.cboSelect.TabIndex = 0
        Me.cboSelect.ValueMember = "ID"
        '
        'dgvAvailable
        '
        Me.dgvAvailable.AllowUserToAddRows = False
        Me.dgvAvailable.AllowUserToDeleteRows = False
        Me.dgvAvailable.AllowUserToOrderColumns = True
        Me.dgvAvailable.AllowUserToResizeRows = False
        Me.dgvAvailable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAvailable.CheckBoxes = False
        Me.dgvAvailable.ColorColumnWidth = 0.0!
        Me.dgvAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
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
        Me.dgvAvailable.FrozenColumns = CType(resources.GetObject("dgvAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.GroupBrowse = False
        Me.dgvAvailable.HiddenColumns = CType(resources.GetObject("dgvAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.IDColumn = 2
        Me.dgvAvailable.IgnoreSpecialColumns = False
        Me.dgvAvailable.Location = New System.Drawing.Point(8, 31)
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
        Me.dgvAvailable.Size = New System.Drawing.Size(286, 293)
        Me.dgvAvailable.StandardTab = True
        Me.dgvAvailable.SubduedColumns = CType(resources.GetObject("dgvAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TabIndex = 2
        Me.dgvAvailable.TimeColumns = CType(resources.GetObject("dgvAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TimeFormat = Nothing
        Me.dgvAvailable.WeekdayColumns = CType(resources.GetObject("dgvAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(387, 336)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(467, 336)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "&Cancel"
        '
        'lblSearch
        '
        Me.lblSearch.AutoEllipsis = True
        Me.lblSearch.HighlightBorder = False
        Me.lblSearch.Location = New System.Drawing.Point(8, 3)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(88, 20)
        Me.lblSearch.TabIndex = 11
        Me.lblSearch.Text = "Search:"
        Me.lblSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(100, 3)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(192, 20)
        Me.txtSearch.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(6, 331)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(538, 2)
        Me.Label3.TabIndex = 12
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDisplay
        '
        Me.btnDisplay.AutoEllipsis = True
        Me.btnDisplay.Location = New System.Drawing.Point(296, 3)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(53, 22)
        Me.btnDisplay.TabIndex = 1
        Me.btnDisplay.Text = "&Display"
        '
        'btnAddSelected
        '
        Me.btnAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddSelected.AutoEllipsis = True
        Me.btnAddSelected.Location = New System.Drawing.Point(302, 31)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(44, 23)
        Me.btnAddSelected.TabIndex = 3
        Me.btnAddSelected.Text = ">"
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveSelected.AutoEllipsis = True
        Me.btnRemoveSelected.Location = New System.Drawing.Point(302, 59)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(44, 23)
        Me.btnRemoveSelected.TabIndex = 4
        Me.btnRemoveSelected.Text = "<"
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvSelected.ColumnsSaved = False
        Me.dgvSelected.ColumnsVisible = 1
        Me.dgvSelected.DateColumns = CType(resources.GetObject("dgvSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DateFormat = Nothing
        Me.dgvSelected.DecimalColumns = CType(resources.GetObject("dgvSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvSelected.FrozenColumns = CType(resources.GetObject("dgvSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.GroupBrowse = False
        Me.dgvSelected.HiddenColumns = CType(resources.GetObject("dgvSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.IDColumn = 1
        Me.dgvSelected.IgnoreSpecialColumns = False
        Me.dgvSelected.Location = New System.Drawing.Point(354, 31)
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
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelected.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvSelected.RowTemplate.Height = 19
        Me.dgvSelected.SaveColumns = True
        Me.dgvSelected.SelectFirstRow = False
        Me.dgvSelected.SelectFirstRowValue = -9999
        Me.dgvSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelected.Size = New System.Drawing.Size(188, 293)
        Me.dgvSelected.StandardTab = True
        Me.dgvSelected.SubduedColumns = CType(resources.GetObject("dgvSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TabIndex = 6
        Me.dgvSelected.TimeColumns = CType(resources.GetObject("dgvSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TimeFormat = Nothing
        Me.dgvSelected.WeekdayColumns = CType(resources.GetObject("dgvSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveAll.AutoEllipsis = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(302, 87)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(44, 23)
        Me.btnRemoveAll.TabIndex = 5
        Me.btnRemoveAll.Text = "<<"
        '
        'mnuOptions
        '
        Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuOptions.ContextMenu = Me.ctxOptions
        Me.mnuOptions.Controls.Add(Me.Button1)
        Me.mnuOptions.Controls.Add(Me.Button2)
        Me.mnuOptions.Controls.Add(Me.Button3)
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(498, 0)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Left
        Me.mnuOptions.MenuText = "&Options"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.Size = New System.Drawing.Size(50, 20)
        Me.mnuOptions.TabIndex = 67
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ctxOptions
        '
        Me.ctxOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNumber})
        '
        'mnuNumber
        '
        Me.mnuNumber.Index = 0
        Me.mnuNumber.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu100, Me.mnu250, Me.mnu500, Me.mnu1000, Me.mnuUnlimited})
        Me.mnuNumber.Text = "Number Of Records To Return"
        '
        'mnu100
        '
        Me.mnu100.Checked = True
        Me.mnu100.Index = 0
        Me.mnu100.RadioCheck = True
        Me.mnu100.Text = "100"
        '
        'mnu250
        '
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
        'mnuUnlimited
        '
        Me.mnuUnlimited.Index = 4
        Me.mnuUnlimited.RadioCheck = True
        Me.mnuUnlimited.Text = "Unlimited"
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
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(4, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(542, 2)
        Me.Label4.TabIndex = 68
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSearchMethod
        '
        Me.pnlSearchMethod.Controls.Add(Me.mnuOptions)
        Me.pnlSearchMethod.Controls.Add(Me.Label4)
        Me.pnlSearchMethod.Controls.Add(Me.lblSearchMethod)
        Me.pnlSearchMethod.Controls.Add(Me.cboSelect)
        Me.pnlSearchMethod.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSearchMethod.Location = New System.Drawing.Point(0, 0)
        Me.pnlSearchMethod.Name = "pnlSearchMethod"
        Me.pnlSearchMethod.Size = New System.Drawing.Size(548, 49)
        Me.pnlSearchMethod.TabIndex = 1
        '
        'pnlPicker
        '
        Me.pnlPicker.Controls.Add(Me.lblSearch)
        Me.pnlPicker.Controls.Add(Me.dgvAvailable)
        Me.pnlPicker.Controls.Add(Me.Label3)
        Me.pnlPicker.Controls.Add(Me.btnRemoveAll)
        Me.pnlPicker.Controls.Add(Me.btnCancel)
        Me.pnlPicker.Controls.Add(Me.btnOK)
        Me.pnlPicker.Controls.Add(Me.txtSearch)
        Me.pnlPicker.Controls.Add(Me.dgvSelected)
        Me.pnlPicker.Controls.Add(Me.btnDisplay)
        Me.pnlPicker.Controls.Add(Me.btnRemoveSelected)
        Me.pnlPicker.Controls.Add(Me.btnAddSelected)
        Me.pnlPicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPicker.Location = New System.Drawing.Point(0, 49)
        Me.pnlPicker.Name = "pnlPicker"
        Me.pnlPicker.Size = New System.Drawing.Size(548, 365)
        Me.pnlPicker.TabIndex = 0
        '
        'frmAttendeePicker
        '
        Me.AcceptButton = Me.btnDisplay
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(548, 414)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlPicker)
        Me.Controls.Add(Me.pnlSearchMethod)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(556, 448)
        Me.Name = "frmAttendeePicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Select Names"
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.mnuOptions.ResumeLayout(False)
        Me.pnlSearchMethod.ResumeLayout(False)
        Me.pnlPicker.ResumeLayout(False)
        Me.pnlPicker.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboSelect As TELLERA.Common.Controls.ComboBox
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents dgvAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents dgvSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents Button2 As TELLERA.Common.Controls.Button
    Friend WithEvents Button3 As TELLERA.Common.Controls.Button
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents ctxOptions As System.Windows.Forms.ContextMenu
    Friend WithEvents mnuNumber As System.Windows.Forms.MenuItem
    Friend WithEvents mnu100 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu250 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu500 As System.Windows.Forms.MenuItem
    Friend WithEvents mnu1000 As System.Windows.Forms.MenuItem
    Friend WithEvents mnuUnlimited As System.Windows.Forms.MenuItem
    Friend WithEvents lblSearchMethod As TELLERA.Common.Controls.Label
    Friend WithEvents pnlSearchMethod As System.Windows.Forms.Panel
    Friend WithEvents pnlPicker As System.Windows.Forms.Panel
    Friend WithEvents lblSearch As TELLERA.Common.Controls.Label
End Class
