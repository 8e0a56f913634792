Partial Class frmVoidInvoice
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected WithEvents cboDepartment As TELLERA.Common.Controls.ComboBox
    Protected WithEvents lblDepartment As TELLERA.Common.Controls.Label
    Protected WithEvents Label1 As TELLERA.Common.Controls.Label
    Protected WithEvents Label2 As TELLERA.Common.Controls.Label
    Protected WithEvents btnOK As TELLERA.Common.Controls.Button
    Protected WithEvents btnCancel As TELLERA.Common.Controls.Button
    Protected WithEvents calStartDate As TELLERA.Common.Controls.CalendarDropDown
    Protected WithEvents calEndDate As TELLERA.Common.Controls.CalendarDropDown
    Protected WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Protected WithEvents btnRemoveSelected As TELLERA.Common.Controls.Button
    Protected WithEvents btnAddSelected As TELLERA.Common.Controls.Button
    Protected WithEvents btnAddAll As TELLERA.Common.Controls.Button
    Protected WithEvents dgvSelected As TELLERA.Common.Controls.DataGridView
    Protected WithEvents dgvAvailable As TELLERA.Common.Controls.DataGridView
    Protected WithEvents Label4 As TELLERA.Common.Controls.Label
    Protected WithEvents txtInvoiceNo As System.Windows.Forms.TextBox
    Protected WithEvents btnAdd As TELLERA.Common.Controls.Button
    Friend WithEvents chkShowPaidInvoices As TELLERA.Common.Controls.CheckBox
    Protected WithEvents pnlInvoices As System.Windows.Forms.Panel
    Protected WithEvents pnlControls As System.Windows.Forms.Panel
    Protected WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Protected WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Protected WithEvents btnPreview As TELLERA.Common.Controls.Button

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVoidInvoice))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.lblDepartment = New TELLERA.Common.Controls.Label
        Me.cboDepartment = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.calStartDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.calEndDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button
        Me.btnAddSelected = New TELLERA.Common.Controls.Button
        Me.btnAddAll = New TELLERA.Common.Controls.Button
        Me.dgvSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.txtInvoiceNo = New System.Windows.Forms.TextBox
        Me.btnAdd = New TELLERA.Common.Controls.Button
        Me.btnPreview = New TELLERA.Common.Controls.Button
        Me.chkShowPaidInvoices = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlInvoices = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.pnlControls = New System.Windows.Forms.Panel
        Me.Label13 = New TELLERA.Common.Controls.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlInvoices.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.pnlControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 62)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(124, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "First Transaction Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(3, 86)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(124, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Last Transaction Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(426, 8)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(506, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'lblDepartment
        '
        Me.lblDepartment.AutoEllipsis = True
        Me.lblDepartment.HighlightBorder = False
        Me.lblDepartment.Location = New System.Drawing.Point(3, 10)
        Me.lblDepartment.Name = "lblDepartment"
        Me.lblDepartment.Size = New System.Drawing.Size(124, 20)
        Me.lblDepartment.TabIndex = 6
        Me.lblDepartment.Text = "Department:"
        Me.lblDepartment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDepartment
        '
        Me.cboDepartment.DisplayMember = "Description"
        Me.cboDepartment.InitialValueIsNothing = False
        Me.cboDepartment.Location = New System.Drawing.Point(131, 10)
        Me.cboDepartment.Name = "cboDepartment"
        Me.cboDepartment.PreventDropDown = False
        Me.cboDepartment.SelectNothingFlag = False
        Me.cboDepartment.Size = New System.Drawing.Size(224, 21)
        Me.cboDepartment.TabIndex = 0
        Me.cboDepartment.ValueMember = "ID"
        '
        'calStartDate
        '
        Me.calStartDate.BackColor = System.Drawing.SystemColors.Control
        Me.calStartDate.BuildingID = 0
        Me.calStartDate.DateFormat = Nothing
        Me.calStartDate.DateSelected = New Date(CType(0, Long))
        Me.calStartDate.Location = New System.Drawing.Point(131, 62)
        Me.calStartDate.Name = "calStartDate"
        Me.calStartDate.Size = New System.Drawing.Size(104, 20)
        Me.calStartDate.TabIndex = 3
        '
        'calEndDate
        '
        Me.calEndDate.BackColor = System.Drawing.SystemColors.Control
        Me.calEndDate.BuildingID = 0
        Me.calEndDate.DateFormat = Nothing
        Me.calEndDate.DateSelected = New Date(CType(0, Long))
        Me.calEndDate.Location = New System.Drawing.Point(131, 86)
        Me.calEndDate.Name = "calEndDate"
        Me.calEndDate.Size = New System.Drawing.Size(104, 20)
        Me.calEndDate.TabIndex = 4
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.AutoEllipsis = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(13, 96)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveAll.TabIndex = 3
        Me.btnRemoveAll.Text = "<<"
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.AutoEllipsis = True
        Me.btnRemoveSelected.Location = New System.Drawing.Point(13, 64)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveSelected.TabIndex = 2
        Me.btnRemoveSelected.Text = "<"
        '
        'btnAddSelected
        '
        Me.btnAddSelected.AutoEllipsis = True
        Me.btnAddSelected.Location = New System.Drawing.Point(13, 32)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnAddSelected.TabIndex = 1
        Me.btnAddSelected.Text = ">"
        '
        'btnAddAll
        '
        Me.btnAddAll.AutoEllipsis = True
        Me.btnAddAll.Location = New System.Drawing.Point(13, 0)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(40, 23)
        Me.btnAddAll.TabIndex = 0
        Me.btnAddAll.Text = ">>"
        '
        'dgvSelected
        '
        Me.dgvSelected.AllowUserToAddRows = False
        Me.dgvSelected.AllowUserToDeleteRows = False
        Me.dgvSelected.AllowUserToOrderColumns = True
        Me.dgvSelected.AllowUserToResizeRows = False
        Me.dgvSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSelected.CheckBoxes = False
        Me.dgvSelected.ColorColumnWidth = 0!
        Me.dgvSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSelected.ColumnsSaved = False
        Me.dgvSelected.ColumnsVisible = 1
        Me.dgvSelected.DateColumns = CType(resources.GetObject("dgvSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DateFormat = Nothing
        Me.dgvSelected.DecimalColumns = CType(resources.GetObject("dgvSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSelected.FrozenColumns = CType(resources.GetObject("dgvSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.GroupBrowse = False
        Me.dgvSelected.HiddenColumns = CType(resources.GetObject("dgvSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.IDColumn = 1
        Me.dgvSelected.Location = New System.Drawing.Point(74, 0)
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
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelected.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSelected.RowTemplate.Height = 19
        Me.dgvSelected.SaveColumns = True
        Me.dgvSelected.SelectFirstRow = False
        Me.dgvSelected.SelectFirstRowValue = -9999
        Me.dgvSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelected.Size = New System.Drawing.Size(182, 209)
        Me.dgvSelected.StandardTab = True
        Me.dgvSelected.TabIndex = 0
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
        Me.dgvAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAvailable.CheckBoxes = False
        Me.dgvAvailable.ColorColumnWidth = 0!
        Me.dgvAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvAvailable.ColumnsSaved = False
        Me.dgvAvailable.ColumnsVisible = 4
        Me.dgvAvailable.DateColumns = CType(resources.GetObject("dgvAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DateFormat = Nothing
        Me.dgvAvailable.DecimalColumns = CType(resources.GetObject("dgvAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAvailable.FrozenColumns = CType(resources.GetObject("dgvAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.GroupBrowse = False
        Me.dgvAvailable.HiddenColumns = CType(resources.GetObject("dgvAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.IDColumn = 4
        Me.dgvAvailable.Location = New System.Drawing.Point(4, 0)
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
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAvailable.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvAvailable.RowTemplate.Height = 19
        Me.dgvAvailable.SaveColumns = True
        Me.dgvAvailable.SelectFirstRow = False
        Me.dgvAvailable.SelectFirstRowValue = -9999
        Me.dgvAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAvailable.Size = New System.Drawing.Size(316, 185)
        Me.dgvAvailable.StandardTab = True
        Me.dgvAvailable.TabIndex = 0
        Me.dgvAvailable.TimeColumns = CType(resources.GetObject("dgvAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TimeFormat = Nothing
        Me.dgvAvailable.WeekdayColumns = CType(resources.GetObject("dgvAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(3, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 20)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Invoice No.:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtInvoiceNo
        '
        Me.txtInvoiceNo.Location = New System.Drawing.Point(131, 38)
        Me.txtInvoiceNo.Name = "txtInvoiceNo"
        Me.txtInvoiceNo.Size = New System.Drawing.Size(168, 20)
        Me.txtInvoiceNo.TabIndex = 1
        '
        'btnAdd
        '
        Me.btnAdd.AutoEllipsis = True
        Me.btnAdd.Location = New System.Drawing.Point(307, 38)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(44, 20)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "&Add"
        '
        'btnPreview
        '
        Me.btnPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreview.AutoEllipsis = True
        Me.btnPreview.Location = New System.Drawing.Point(346, 8)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(75, 23)
        Me.btnPreview.TabIndex = 0
        Me.btnPreview.Text = "&Preview"
        '
        'chkShowPaidInvoices
        '
        Me.chkShowPaidInvoices.AutoEllipsis = True
        Me.chkShowPaidInvoices.Checked = True
        Me.chkShowPaidInvoices.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkShowPaidInvoices.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.chkShowPaidInvoices.Location = New System.Drawing.Point(4, 185)
        Me.chkShowPaidInvoices.Name = "chkShowPaidInvoices"
        Me.chkShowPaidInvoices.Size = New System.Drawing.Size(316, 24)
        Me.chkShowPaidInvoices.TabIndex = 1
        Me.chkShowPaidInvoices.Tag = "RepeatHeader"
        Me.chkShowPaidInvoices.Text = "Show Paid Invoices"
        '
        'pnlInvoices
        '
        Me.pnlInvoices.Controls.Add(Me.SplitContainer1)
        Me.pnlInvoices.Controls.Add(Me.Panel2)
        Me.pnlInvoices.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlInvoices.Location = New System.Drawing.Point(0, 0)
        Me.pnlInvoices.Name = "pnlInvoices"
        Me.pnlInvoices.Size = New System.Drawing.Size(584, 324)
        Me.pnlInvoices.TabIndex = 0
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 115)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvAvailable)
        Me.SplitContainer1.Panel1.Controls.Add(Me.chkShowPaidInvoices)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvSelected)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer1.Size = New System.Drawing.Size(584, 209)
        Me.SplitContainer1.SplitterDistance = 320
        Me.SplitContainer1.TabIndex = 1
        '
        'Panel3
        '
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(4, 209)
        Me.Panel3.TabIndex = 20
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnAddAll)
        Me.Panel1.Controls.Add(Me.btnAddSelected)
        Me.Panel1.Controls.Add(Me.btnRemoveSelected)
        Me.Panel1.Controls.Add(Me.btnRemoveAll)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(74, 209)
        Me.Panel1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(256, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(4, 209)
        Me.Panel4.TabIndex = 21
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lblDepartment)
        Me.Panel2.Controls.Add(Me.calEndDate)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.calStartDate)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.txtInvoiceNo)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.cboDepartment)
        Me.Panel2.Controls.Add(Me.btnAdd)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(584, 115)
        Me.Panel2.TabIndex = 0
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.Label13)
        Me.pnlControls.Controls.Add(Me.btnCancel)
        Me.pnlControls.Controls.Add(Me.btnOK)
        Me.pnlControls.Controls.Add(Me.btnPreview)
        Me.pnlControls.Controls.Add(Me.Panel5)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlControls.Location = New System.Drawing.Point(0, 324)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(584, 34)
        Me.pnlControls.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(0, 4)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(584, 2)
        Me.Label13.TabIndex = 21
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel5
        '
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.Location = New System.Drawing.Point(0, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(584, 4)
        Me.Panel5.TabIndex = 22
        '
        'frmVoidInvoice
        '
        Me.AcceptButton = Me.btnAdd
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(584, 358)
        Me.Controls.Add(Me.pnlInvoices)
        Me.Controls.Add(Me.pnlControls)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(592, 392)
        Me.Name = "frmVoidInvoice"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Void Invoices"
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlInvoices.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
