Partial Class frmWebRequestProcessDetails
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnProcess As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvCategories As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlServiceOrder As System.Windows.Forms.Panel
    Friend WithEvents pnlBase As System.Windows.Forms.Panel
    Friend WithEvents Splitter1 As System.Windows.Forms.Splitter
    Friend WithEvents pnlBookings As System.Windows.Forms.Panel
    Friend WithEvents dgvBookings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents btnSelectAllResources As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnselectAllResources As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnselectAllBookings As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAllBookings As TELLERA.Common.Controls.Button
    Friend WithEvents lblMessage As TELLERA.Common.Controls.Label
    Friend WithEvents dgvResources As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlResources As System.Windows.Forms.Panel
    Friend WithEvents lblResourceNotes As TELLERA.Common.Controls.Label
    Friend WithEvents txtResourceNotes As System.Windows.Forms.TextBox
    Friend WithEvents tmrSetMessage As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWebRequestProcessDetails))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvCategories = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnProcess = New TELLERA.Common.Controls.Button
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.pnlServiceOrder = New System.Windows.Forms.Panel
        Me.dgvResources = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblMessage = New TELLERA.Common.Controls.Label
        Me.btnUnselectAllResources = New TELLERA.Common.Controls.Button
        Me.btnSelectAllResources = New TELLERA.Common.Controls.Button
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.pnlBase = New System.Windows.Forms.Panel
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.pnlBookings = New System.Windows.Forms.Panel
        Me.btnUnselectAllBookings = New TELLERA.Common.Controls.Button
        Me.btnSelectAllBookings = New TELLERA.Common.Controls.Button
        Me.dgvBookings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tmrSetMessage = New System.Windows.Forms.Timer(Me.components)
        Me.pnlResources = New System.Windows.Forms.Panel
        Me.lblResourceNotes = New TELLERA.Common.Controls.Label
        Me.txtResourceNotes = New System.Windows.Forms.TextBox
        CType(Me.dgvCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlServiceOrder.SuspendLayout()
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBase.SuspendLayout()
        Me.pnlBookings.SuspendLayout()
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlResources.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvCategories
        '
        Me.dgvCategories.AllowUserToAddRows = False
        Me.dgvCategories.AllowUserToDeleteRows = False
        Me.dgvCategories.AllowUserToOrderColumns = True
        Me.dgvCategories.AllowUserToResizeRows = False
        Me.dgvCategories.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvCategories.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCategories.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCategories.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCategories.CheckBoxes = False
        Me.dgvCategories.ColorColumnWidth = 0.0!
        Me.dgvCategories.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCategories.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCategories.ColumnsSaved = False
        Me.dgvCategories.ColumnsVisible = CType(2, Short)
        Me.dgvCategories.DateColumns = CType(resources.GetObject("dgvCategories.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.DateFormat = Nothing
        Me.dgvCategories.DecimalColumns = CType(resources.GetObject("dgvCategories.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.DecimalPlaces = CType(2, Short)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCategories.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCategories.FrozenColumns = CType(resources.GetObject("dgvCategories.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.GroupBrowse = False
        Me.dgvCategories.HiddenColumns = CType(resources.GetObject("dgvCategories.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.IDColumn = CType(2, Short)
        Me.dgvCategories.IgnoreSpecialColumns = False
        Me.dgvCategories.Location = New System.Drawing.Point(4, 4)
        Me.dgvCategories.MoneyColumns = CType(resources.GetObject("dgvCategories.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.MultiSelect = False
        Me.dgvCategories.Name = "dgvCategories"
        Me.dgvCategories.Navigator = False
        Me.dgvCategories.NavigatorNode = Nothing
        Me.dgvCategories.Notifications = False
        Me.dgvCategories.PercentColumns = CType(resources.GetObject("dgvCategories.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.PickerName = Nothing
        Me.dgvCategories.ReadOnly = True
        Me.dgvCategories.RowHeadersVisible = False
        Me.dgvCategories.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCategories.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCategories.RowTemplate.Height = 19
        Me.dgvCategories.SaveColumns = True
        Me.dgvCategories.SelectFirstRow = False
        Me.dgvCategories.SelectFirstRowValue = CType(-9999, Short)
        Me.dgvCategories.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCategories.Size = New System.Drawing.Size(324, 220)
        Me.dgvCategories.StandardTab = True
        Me.dgvCategories.SubduedColumns = CType(resources.GetObject("dgvCategories.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.TabIndex = 0
        Me.dgvCategories.TimeColumns = CType(resources.GetObject("dgvCategories.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.TimeFormat = Nothing
        Me.dgvCategories.WeekdayColumns = CType(resources.GetObject("dgvCategories.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(8, 452)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        '
        'btnProcess
        '
        Me.btnProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnProcess.AutoEllipsis = True
        Me.btnProcess.Location = New System.Drawing.Point(592, 452)
        Me.btnProcess.Name = "btnProcess"
        Me.btnProcess.Size = New System.Drawing.Size(75, 23)
        Me.btnProcess.TabIndex = 2
        Me.btnProcess.Text = "&Process"
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 444)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(660, 2)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlServiceOrder
        '
        Me.pnlServiceOrder.Controls.Add(Me.pnlResources)
        Me.pnlServiceOrder.Controls.Add(Me.lblMessage)
        Me.pnlServiceOrder.Controls.Add(Me.btnUnselectAllResources)
        Me.pnlServiceOrder.Controls.Add(Me.btnSelectAllResources)
        Me.pnlServiceOrder.Controls.Add(Me.txtNotes)
        Me.pnlServiceOrder.Controls.Add(Me.dgvCategories)
        Me.pnlServiceOrder.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlServiceOrder.Location = New System.Drawing.Point(0, 0)
        Me.pnlServiceOrder.Name = "pnlServiceOrder"
        Me.pnlServiceOrder.Size = New System.Drawing.Size(668, 255)
        Me.pnlServiceOrder.TabIndex = 5
        '
        'dgvResources
        '
        Me.dgvResources.AllowUserToAddRows = False
        Me.dgvResources.AllowUserToDeleteRows = False
        Me.dgvResources.AllowUserToOrderColumns = True
        Me.dgvResources.AllowUserToResizeRows = False
        Me.dgvResources.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvResources.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvResources.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvResources.CheckBoxes = False
        Me.dgvResources.ColorColumnWidth = 0.0!
        Me.dgvResources.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvResources.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvResources.ColumnsSaved = False
        Me.dgvResources.ColumnsVisible = CType(3, Short)
        Me.dgvResources.DateColumns = CType(resources.GetObject("dgvResources.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DateFormat = Nothing
        Me.dgvResources.DecimalColumns = CType(resources.GetObject("dgvResources.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DecimalPlaces = CType(2, Short)
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvResources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResources.FrozenColumns = CType(resources.GetObject("dgvResources.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.GroupBrowse = False
        Me.dgvResources.HiddenColumns = CType(resources.GetObject("dgvResources.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.IDColumn = CType(3, Short)
        Me.dgvResources.IgnoreSpecialColumns = False
        Me.dgvResources.Location = New System.Drawing.Point(0, 0)
        Me.dgvResources.MoneyColumns = CType(resources.GetObject("dgvResources.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.Name = "dgvResources"
        Me.dgvResources.Navigator = False
        Me.dgvResources.NavigatorNode = Nothing
        Me.dgvResources.Notifications = False
        Me.dgvResources.PercentColumns = CType(resources.GetObject("dgvResources.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.PickerName = Nothing
        Me.dgvResources.ReadOnly = True
        Me.dgvResources.RowHeadersVisible = False
        Me.dgvResources.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvResources.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvResources.RowTemplate.Height = 19
        Me.dgvResources.SaveColumns = True
        Me.dgvResources.SelectFirstRow = False
        Me.dgvResources.SelectFirstRowValue = CType(-9999, Short)
        Me.dgvResources.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvResources.Size = New System.Drawing.Size(320, 117)
        Me.dgvResources.StandardTab = True
        Me.dgvResources.SubduedColumns = CType(resources.GetObject("dgvResources.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.TabIndex = 10
        Me.dgvResources.TimeColumns = CType(resources.GetObject("dgvResources.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.TimeFormat = Nothing
        Me.dgvResources.WeekdayColumns = CType(resources.GetObject("dgvResources.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblMessage
        '
        Me.lblMessage.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblMessage.AutoEllipsis = True
        Me.lblMessage.ForeColor = System.Drawing.Color.OrangeRed
        Me.lblMessage.HighlightBorder = False
        Me.lblMessage.Location = New System.Drawing.Point(4, 228)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(324, 28)
        Me.lblMessage.TabIndex = 9
        Me.lblMessage.Text = "ALL Services are selected to be added to ALL Bookings"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUnselectAllResources
        '
        Me.btnUnselectAllResources.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAllResources.AutoEllipsis = True
        Me.btnUnselectAllResources.Location = New System.Drawing.Point(420, 228)
        Me.btnUnselectAllResources.Name = "btnUnselectAllResources"
        Me.btnUnselectAllResources.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAllResources.TabIndex = 7
        Me.btnUnselectAllResources.Text = "&Unselect All"
        Me.btnUnselectAllResources.Visible = False
        '
        'btnSelectAllResources
        '
        Me.btnSelectAllResources.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAllResources.AutoEllipsis = True
        Me.btnSelectAllResources.Location = New System.Drawing.Point(340, 228)
        Me.btnSelectAllResources.Name = "btnSelectAllResources"
        Me.btnSelectAllResources.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAllResources.TabIndex = 6
        Me.btnSelectAllResources.Text = "&Select All"
        Me.btnSelectAllResources.Visible = False
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(340, 4)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ReadOnly = True
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(320, 220)
        Me.txtNotes.TabIndex = 5
        Me.txtNotes.Visible = False
        '
        'pnlBase
        '
        Me.pnlBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBase.Controls.Add(Me.pnlServiceOrder)
        Me.pnlBase.Controls.Add(Me.Splitter1)
        Me.pnlBase.Controls.Add(Me.pnlBookings)
        Me.pnlBase.Location = New System.Drawing.Point(4, 4)
        Me.pnlBase.Name = "pnlBase"
        Me.pnlBase.Size = New System.Drawing.Size(668, 436)
        Me.pnlBase.TabIndex = 6
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Splitter1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Splitter1.Location = New System.Drawing.Point(0, 255)
        Me.Splitter1.MinExtra = 100
        Me.Splitter1.MinSize = 100
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(668, 5)
        Me.Splitter1.TabIndex = 7
        Me.Splitter1.TabStop = False
        '
        'pnlBookings
        '
        Me.pnlBookings.Controls.Add(Me.btnUnselectAllBookings)
        Me.pnlBookings.Controls.Add(Me.btnSelectAllBookings)
        Me.pnlBookings.Controls.Add(Me.dgvBookings)
        Me.pnlBookings.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBookings.Location = New System.Drawing.Point(0, 260)
        Me.pnlBookings.Name = "pnlBookings"
        Me.pnlBookings.Size = New System.Drawing.Size(668, 176)
        Me.pnlBookings.TabIndex = 8
        '
        'btnUnselectAllBookings
        '
        Me.btnUnselectAllBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAllBookings.AutoEllipsis = True
        Me.btnUnselectAllBookings.Location = New System.Drawing.Point(88, 148)
        Me.btnUnselectAllBookings.Name = "btnUnselectAllBookings"
        Me.btnUnselectAllBookings.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAllBookings.TabIndex = 9
        Me.btnUnselectAllBookings.Text = "U&nselect All"
        '
        'btnSelectAllBookings
        '
        Me.btnSelectAllBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAllBookings.AutoEllipsis = True
        Me.btnSelectAllBookings.Location = New System.Drawing.Point(8, 148)
        Me.btnSelectAllBookings.Name = "btnSelectAllBookings"
        Me.btnSelectAllBookings.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAllBookings.TabIndex = 8
        Me.btnSelectAllBookings.Text = "S&elect All"
        '
        'dgvBookings
        '
        Me.dgvBookings.AllowUserToAddRows = False
        Me.dgvBookings.AllowUserToDeleteRows = False
        Me.dgvBookings.AllowUserToOrderColumns = True
        Me.dgvBookings.AllowUserToResizeRows = False
        Me.dgvBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBookings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBookings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookings.CheckBoxes = True
        Me.dgvBookings.ColorColumnWidth = 0.0!
        Me.dgvBookings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvBookings.ColumnsSaved = False
        Me.dgvBookings.ColumnsVisible = CType(8, Short)
        Me.dgvBookings.DateColumns = CType(resources.GetObject("dgvBookings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DateFormat = Nothing
        Me.dgvBookings.DecimalColumns = CType(resources.GetObject("dgvBookings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DecimalPlaces = CType(2, Short)
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvBookings.FrozenColumns = CType(resources.GetObject("dgvBookings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.GroupBrowse = False
        Me.dgvBookings.HiddenColumns = CType(resources.GetObject("dgvBookings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.IDColumn = CType(8, Short)
        Me.dgvBookings.IgnoreSpecialColumns = False
        Me.dgvBookings.Location = New System.Drawing.Point(4, 8)
        Me.dgvBookings.MoneyColumns = CType(resources.GetObject("dgvBookings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.Name = "dgvBookings"
        Me.dgvBookings.Navigator = False
        Me.dgvBookings.NavigatorNode = Nothing
        Me.dgvBookings.Notifications = False
        Me.dgvBookings.PercentColumns = CType(resources.GetObject("dgvBookings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.PickerName = Nothing
        Me.dgvBookings.ReadOnly = True
        Me.dgvBookings.RowHeadersVisible = False
        Me.dgvBookings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBookings.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvBookings.RowTemplate.Height = 19
        Me.dgvBookings.SaveColumns = True
        Me.dgvBookings.SelectFirstRow = False
        Me.dgvBookings.SelectFirstRowValue = CType(-9999, Short)
        Me.dgvBookings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookings.Size = New System.Drawing.Size(660, 136)
        Me.dgvBookings.StandardTab = True
        Me.dgvBookings.SubduedColumns = CType(resources.GetObject("dgvBookings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TabIndex = 7
        Me.dgvBookings.TimeColumns = CType(resources.GetObject("dgvBookings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TimeFormat = Nothing
        Me.dgvBookings.WeekdayColumns = CType(resources.GetObject("dgvBookings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tmrSetMessage
        '
        Me.tmrSetMessage.Interval = 1
        '
        'pnlResources
        '
        Me.pnlResources.Controls.Add(Me.dgvResources)
        Me.pnlResources.Controls.Add(Me.lblResourceNotes)
        Me.pnlResources.Controls.Add(Me.txtResourceNotes)
        Me.pnlResources.Location = New System.Drawing.Point(340, 4)
        Me.pnlResources.Name = "pnlResources"
        Me.pnlResources.Size = New System.Drawing.Size(320, 220)
        Me.pnlResources.TabIndex = 11
        '
        'lblResourceNotes
        '
        Me.lblResourceNotes.AutoEllipsis = True
        Me.lblResourceNotes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblResourceNotes.HighlightBorder = False
        Me.lblResourceNotes.Location = New System.Drawing.Point(0, 117)
        Me.lblResourceNotes.Name = "lblResourceNotes"
        Me.lblResourceNotes.Size = New System.Drawing.Size(320, 23)
        Me.lblResourceNotes.TabIndex = 8
        Me.lblResourceNotes.Text = "Notes:"
        Me.lblResourceNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblResourceNotes.Visible = False
        '
        'txtResourceNotes
        '
        Me.txtResourceNotes.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.txtResourceNotes.Location = New System.Drawing.Point(0, 140)
        Me.txtResourceNotes.Multiline = True
        Me.txtResourceNotes.Name = "txtResourceNotes"
        Me.txtResourceNotes.ReadOnly = True
        Me.txtResourceNotes.Size = New System.Drawing.Size(320, 80)
        Me.txtResourceNotes.TabIndex = 7
        Me.txtResourceNotes.Visible = False
        '
        'frmWebRequestProcessDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(676, 482)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBase)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnProcess)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(684, 516)
        Me.Name = "frmWebRequestProcessDetails"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Process Web Request Details"
        CType(Me.dgvCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlServiceOrder.ResumeLayout(False)
        Me.pnlServiceOrder.PerformLayout()
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBase.ResumeLayout(False)
        Me.pnlBookings.ResumeLayout(False)
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlResources.ResumeLayout(False)
        Me.pnlResources.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
