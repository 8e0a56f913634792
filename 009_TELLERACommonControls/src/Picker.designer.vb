Partial Class Picker
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer


    Friend WithEvents pnlBase As System.Windows.Forms.Panel
    Friend WithEvents SplitContainer2 As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlButtons As System.Windows.Forms.Panel
    Friend WithEvents btnRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddAll As TELLERA.Common.Controls.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgvPreSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlAddRemoveSelected As System.Windows.Forms.Panel
    Friend WithEvents pnlAddAll As System.Windows.Forms.Panel
    Friend WithEvents pnlRemoveAll As System.Windows.Forms.Panel
    Friend WithEvents dgvAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlParent As System.Windows.Forms.Panel
    Friend WithEvents cboParent As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblParent As TELLERA.Common.Controls.Label
    Friend WithEvents pnlPreSelectedButtons As System.Windows.Forms.Panel
    Friend WithEvents pnlPreSelectedRemoveAll As System.Windows.Forms.Panel
    Friend WithEvents btnPreSelectedRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents pnlPreSelectedAddRemoveSelected As System.Windows.Forms.Panel
    Friend WithEvents btnPreSelectedAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnPreSelectedRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents pnlPreSelectedAddAll As System.Windows.Forms.Panel
    Friend WithEvents btnPreSelectedAddAll As TELLERA.Common.Controls.Button
    Friend WithEvents pnlSequence As System.Windows.Forms.Panel
    Friend WithEvents btnMoveDown As TELLERA.Common.Controls.Button
    Friend WithEvents btnMoveUp As TELLERA.Common.Controls.Button
    Friend WithEvents chkShowInactive As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblLeft As TELLERA.Common.Controls.Label
    Friend WithEvents lblRight As TELLERA.Common.Controls.Label
    Friend WithEvents lblTop As TELLERA.Common.Controls.Label
    Friend WithEvents lblBottom As TELLERA.Common.Controls.Label
    Friend WithEvents lblSequenceTextBox As TELLERA.Common.Controls.Label
    Friend WithEvents txtSequenceTextBox As System.Windows.Forms.TextBox
    Friend WithEvents tmrSequence As System.Windows.Forms.Timer

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Picker))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.dgvSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlButtons = New System.Windows.Forms.Panel()
        Me.pnlRemoveAll = New System.Windows.Forms.Panel()
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button()
        Me.pnlAddRemoveSelected = New System.Windows.Forms.Panel()
        Me.btnAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.pnlAddAll = New System.Windows.Forms.Panel()
        Me.btnAddAll = New TELLERA.Common.Controls.Button()
        Me.pnlSequence = New System.Windows.Forms.Panel()
        Me.btnMoveDown = New TELLERA.Common.Controls.Button()
        Me.btnMoveUp = New TELLERA.Common.Controls.Button()
        Me.dgvPreSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.pnlPreSelectedButtons = New System.Windows.Forms.Panel()
        Me.pnlPreSelectedRemoveAll = New System.Windows.Forms.Panel()
        Me.btnPreSelectedRemoveAll = New TELLERA.Common.Controls.Button()
        Me.pnlPreSelectedAddRemoveSelected = New System.Windows.Forms.Panel()
        Me.btnPreSelectedAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnPreSelectedRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.pnlPreSelectedAddAll = New System.Windows.Forms.Panel()
        Me.btnPreSelectedAddAll = New TELLERA.Common.Controls.Button()
        Me.pnlBase = New System.Windows.Forms.Panel()
        Me.pnlParent = New System.Windows.Forms.Panel()
        Me.cboParent = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblParent = New TELLERA.Common.Controls.Label()
        Me.chkShowInactive = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblLeft = New TELLERA.Common.Controls.Label()
        Me.lblRight = New TELLERA.Common.Controls.Label()
        Me.lblTop = New TELLERA.Common.Controls.Label()
        Me.lblBottom = New TELLERA.Common.Controls.Label()
        Me.lblSequenceTextBox = New TELLERA.Common.Controls.Label()
        Me.txtSequenceTextBox = New System.Windows.Forms.TextBox()
        Me.tmrSequence = New System.Windows.Forms.Timer(Me.components)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlButtons.SuspendLayout()
        Me.pnlRemoveAll.SuspendLayout()
        Me.pnlAddRemoveSelected.SuspendLayout()
        Me.pnlAddAll.SuspendLayout()
        Me.pnlSequence.SuspendLayout()
        CType(Me.dgvPreSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.pnlPreSelectedButtons.SuspendLayout()
        Me.pnlPreSelectedRemoveAll.SuspendLayout()
        Me.pnlPreSelectedAddRemoveSelected.SuspendLayout()
        Me.pnlPreSelectedAddAll.SuspendLayout()
        Me.pnlBase.SuspendLayout()
        Me.pnlParent.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(8, 41)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvAvailable)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(600, 387)
        Me.SplitContainer1.SplitterDistance = 247
        Me.SplitContainer1.TabIndex = 0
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
        Me.dgvAvailable.ColumnsVisible = 1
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
        Me.dgvAvailable.IDColumn = 1
        Me.dgvAvailable.IgnoreSpecialColumns = False
        Me.dgvAvailable.Location = New System.Drawing.Point(0, 0)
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
        Me.dgvAvailable.Size = New System.Drawing.Size(247, 387)
        Me.dgvAvailable.StandardTab = True
        Me.dgvAvailable.SubduedColumns = CType(resources.GetObject("dgvAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TabIndex = 15
        Me.dgvAvailable.TimeColumns = CType(resources.GetObject("dgvAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TimeFormat = Nothing
        Me.dgvAvailable.WeekdayColumns = CType(resources.GetObject("dgvAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.dgvSelected)
        Me.SplitContainer2.Panel1.Controls.Add(Me.pnlButtons)
        Me.SplitContainer2.Panel1.Controls.Add(Me.pnlSequence)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.dgvPreSelected)
        Me.SplitContainer2.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer2.Panel2Collapsed = True
        Me.SplitContainer2.Size = New System.Drawing.Size(349, 387)
        Me.SplitContainer2.SplitterDistance = 227
        Me.SplitContainer2.TabIndex = 4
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
        Me.dgvSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSelected.FrozenColumns = CType(resources.GetObject("dgvSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.GroupBrowse = False
        Me.dgvSelected.HiddenColumns = CType(resources.GetObject("dgvSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.IDColumn = 1
        Me.dgvSelected.IgnoreSpecialColumns = False
        Me.dgvSelected.Location = New System.Drawing.Point(56, 0)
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
        Me.dgvSelected.Size = New System.Drawing.Size(205, 387)
        Me.dgvSelected.StandardTab = True
        Me.dgvSelected.SubduedColumns = CType(resources.GetObject("dgvSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TabIndex = 6
        Me.dgvSelected.TimeColumns = CType(resources.GetObject("dgvSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TimeFormat = Nothing
        Me.dgvSelected.WeekdayColumns = CType(resources.GetObject("dgvSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlButtons
        '
        Me.pnlButtons.Controls.Add(Me.pnlRemoveAll)
        Me.pnlButtons.Controls.Add(Me.pnlAddRemoveSelected)
        Me.pnlButtons.Controls.Add(Me.pnlAddAll)
        Me.pnlButtons.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlButtons.Location = New System.Drawing.Point(0, 0)
        Me.pnlButtons.Name = "pnlButtons"
        Me.pnlButtons.Size = New System.Drawing.Size(56, 387)
        Me.pnlButtons.TabIndex = 4
        '
        'pnlRemoveAll
        '
        Me.pnlRemoveAll.Controls.Add(Me.btnRemoveAll)
        Me.pnlRemoveAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlRemoveAll.Location = New System.Drawing.Point(0, 84)
        Me.pnlRemoveAll.Name = "pnlRemoveAll"
        Me.pnlRemoveAll.Size = New System.Drawing.Size(56, 28)
        Me.pnlRemoveAll.TabIndex = 6
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.AutoEllipsis = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(6, 3)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveAll.TabIndex = 3
        Me.btnRemoveAll.Text = "<<"
        '
        'pnlAddRemoveSelected
        '
        Me.pnlAddRemoveSelected.Controls.Add(Me.btnAddSelected)
        Me.pnlAddRemoveSelected.Controls.Add(Me.btnRemoveSelected)
        Me.pnlAddRemoveSelected.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAddRemoveSelected.Location = New System.Drawing.Point(0, 28)
        Me.pnlAddRemoveSelected.Name = "pnlAddRemoveSelected"
        Me.pnlAddRemoveSelected.Size = New System.Drawing.Size(56, 56)
        Me.pnlAddRemoveSelected.TabIndex = 5
        '
        'btnAddSelected
        '
        Me.btnAddSelected.AutoEllipsis = True
        Me.btnAddSelected.Location = New System.Drawing.Point(6, 1)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnAddSelected.TabIndex = 1
        Me.btnAddSelected.Text = ">"
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.AutoEllipsis = True
        Me.btnRemoveSelected.Location = New System.Drawing.Point(6, 30)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveSelected.TabIndex = 2
        Me.btnRemoveSelected.Text = "<"
        '
        'pnlAddAll
        '
        Me.pnlAddAll.Controls.Add(Me.btnAddAll)
        Me.pnlAddAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlAddAll.Location = New System.Drawing.Point(0, 0)
        Me.pnlAddAll.Name = "pnlAddAll"
        Me.pnlAddAll.Size = New System.Drawing.Size(56, 28)
        Me.pnlAddAll.TabIndex = 4
        '
        'btnAddAll
        '
        Me.btnAddAll.AutoEllipsis = True
        Me.btnAddAll.Location = New System.Drawing.Point(6, 0)
        Me.btnAddAll.Name = "btnAddAll"
        Me.btnAddAll.Size = New System.Drawing.Size(40, 23)
        Me.btnAddAll.TabIndex = 0
        Me.btnAddAll.Text = ">>"
        '
        'pnlSequence
        '
        Me.pnlSequence.Controls.Add(Me.lblSequenceTextBox)
        Me.pnlSequence.Controls.Add(Me.txtSequenceTextBox)
        Me.pnlSequence.Controls.Add(Me.btnMoveDown)
        Me.pnlSequence.Controls.Add(Me.btnMoveUp)
        Me.pnlSequence.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSequence.Location = New System.Drawing.Point(261, 0)
        Me.pnlSequence.Name = "pnlSequence"
        Me.pnlSequence.Size = New System.Drawing.Size(88, 387)
        Me.pnlSequence.TabIndex = 7
        Me.pnlSequence.Visible = False
        '
        'btnMoveDown
        '
        Me.btnMoveDown.AutoEllipsis = True
        Me.btnMoveDown.Location = New System.Drawing.Point(6, 28)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(75, 23)
        Me.btnMoveDown.TabIndex = 1
        Me.btnMoveDown.Text = "Move &Down"
        Me.btnMoveDown.UseVisualStyleBackColor = True
        '
        'btnMoveUp
        '
        Me.btnMoveUp.AutoEllipsis = True
        Me.btnMoveUp.Location = New System.Drawing.Point(6, 0)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(75, 23)
        Me.btnMoveUp.TabIndex = 0
        Me.btnMoveUp.Text = "Move &Up"
        Me.btnMoveUp.UseVisualStyleBackColor = True
        '
        'dgvPreSelected
        '
        Me.dgvPreSelected.AllowUserToAddRows = False
        Me.dgvPreSelected.AllowUserToDeleteRows = False
        Me.dgvPreSelected.AllowUserToOrderColumns = True
        Me.dgvPreSelected.AllowUserToResizeRows = False
        Me.dgvPreSelected.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvPreSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPreSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPreSelected.CheckBoxes = False
        Me.dgvPreSelected.ColorColumnWidth = 0.0!
        Me.dgvPreSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvPreSelected.ColumnsSaved = False
        Me.dgvPreSelected.ColumnsVisible = 1
        Me.dgvPreSelected.DateColumns = CType(resources.GetObject("dgvPreSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreSelected.DateFormat = Nothing
        Me.dgvPreSelected.DecimalColumns = CType(resources.GetObject("dgvPreSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreSelected.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreSelected.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvPreSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPreSelected.FrozenColumns = CType(resources.GetObject("dgvPreSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreSelected.GroupBrowse = False
        Me.dgvPreSelected.HiddenColumns = CType(resources.GetObject("dgvPreSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreSelected.IDColumn = 1
        Me.dgvPreSelected.IgnoreSpecialColumns = False
        Me.dgvPreSelected.Location = New System.Drawing.Point(56, 0)
        Me.dgvPreSelected.MoneyColumns = CType(resources.GetObject("dgvPreSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreSelected.Name = "dgvPreSelected"
        Me.dgvPreSelected.Navigator = False
        Me.dgvPreSelected.NavigatorNode = Nothing
        Me.dgvPreSelected.Notifications = False
        Me.dgvPreSelected.PercentColumns = CType(resources.GetObject("dgvPreSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreSelected.PickerName = Nothing
        Me.dgvPreSelected.ReadOnly = True
        Me.dgvPreSelected.RowHeadersVisible = False
        Me.dgvPreSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPreSelected.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvPreSelected.RowTemplate.Height = 19
        Me.dgvPreSelected.SaveColumns = True
        Me.dgvPreSelected.SelectFirstRow = False
        Me.dgvPreSelected.SelectFirstRowValue = -9999
        Me.dgvPreSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPreSelected.Size = New System.Drawing.Size(94, 46)
        Me.dgvPreSelected.StandardTab = True
        Me.dgvPreSelected.SubduedColumns = CType(resources.GetObject("dgvPreSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreSelected.TabIndex = 7
        Me.dgvPreSelected.TimeColumns = CType(resources.GetObject("dgvPreSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreSelected.TimeFormat = Nothing
        Me.dgvPreSelected.WeekdayColumns = CType(resources.GetObject("dgvPreSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.pnlPreSelectedButtons)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(56, 46)
        Me.Panel1.TabIndex = 8
        '
        'pnlPreSelectedButtons
        '
        Me.pnlPreSelectedButtons.Controls.Add(Me.pnlPreSelectedRemoveAll)
        Me.pnlPreSelectedButtons.Controls.Add(Me.pnlPreSelectedAddRemoveSelected)
        Me.pnlPreSelectedButtons.Controls.Add(Me.pnlPreSelectedAddAll)
        Me.pnlPreSelectedButtons.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlPreSelectedButtons.Location = New System.Drawing.Point(0, 0)
        Me.pnlPreSelectedButtons.Name = "pnlPreSelectedButtons"
        Me.pnlPreSelectedButtons.Size = New System.Drawing.Size(56, 46)
        Me.pnlPreSelectedButtons.TabIndex = 5
        Me.pnlPreSelectedButtons.Visible = False
        '
        'pnlPreSelectedRemoveAll
        '
        Me.pnlPreSelectedRemoveAll.Controls.Add(Me.btnPreSelectedRemoveAll)
        Me.pnlPreSelectedRemoveAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPreSelectedRemoveAll.Location = New System.Drawing.Point(0, 84)
        Me.pnlPreSelectedRemoveAll.Name = "pnlPreSelectedRemoveAll"
        Me.pnlPreSelectedRemoveAll.Size = New System.Drawing.Size(56, 28)
        Me.pnlPreSelectedRemoveAll.TabIndex = 6
        '
        'btnPreSelectedRemoveAll
        '
        Me.btnPreSelectedRemoveAll.AutoEllipsis = True
        Me.btnPreSelectedRemoveAll.Location = New System.Drawing.Point(6, 3)
        Me.btnPreSelectedRemoveAll.Name = "btnPreSelectedRemoveAll"
        Me.btnPreSelectedRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnPreSelectedRemoveAll.TabIndex = 3
        Me.btnPreSelectedRemoveAll.Text = "<<"
        '
        'pnlPreSelectedAddRemoveSelected
        '
        Me.pnlPreSelectedAddRemoveSelected.Controls.Add(Me.btnPreSelectedAddSelected)
        Me.pnlPreSelectedAddRemoveSelected.Controls.Add(Me.btnPreSelectedRemoveSelected)
        Me.pnlPreSelectedAddRemoveSelected.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPreSelectedAddRemoveSelected.Location = New System.Drawing.Point(0, 28)
        Me.pnlPreSelectedAddRemoveSelected.Name = "pnlPreSelectedAddRemoveSelected"
        Me.pnlPreSelectedAddRemoveSelected.Size = New System.Drawing.Size(56, 56)
        Me.pnlPreSelectedAddRemoveSelected.TabIndex = 5
        '
        'btnPreSelectedAddSelected
        '
        Me.btnPreSelectedAddSelected.AutoEllipsis = True
        Me.btnPreSelectedAddSelected.Location = New System.Drawing.Point(6, 1)
        Me.btnPreSelectedAddSelected.Name = "btnPreSelectedAddSelected"
        Me.btnPreSelectedAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnPreSelectedAddSelected.TabIndex = 1
        Me.btnPreSelectedAddSelected.Text = ">"
        '
        'btnPreSelectedRemoveSelected
        '
        Me.btnPreSelectedRemoveSelected.AutoEllipsis = True
        Me.btnPreSelectedRemoveSelected.Location = New System.Drawing.Point(6, 30)
        Me.btnPreSelectedRemoveSelected.Name = "btnPreSelectedRemoveSelected"
        Me.btnPreSelectedRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnPreSelectedRemoveSelected.TabIndex = 2
        Me.btnPreSelectedRemoveSelected.Text = "<"
        '
        'pnlPreSelectedAddAll
        '
        Me.pnlPreSelectedAddAll.Controls.Add(Me.btnPreSelectedAddAll)
        Me.pnlPreSelectedAddAll.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPreSelectedAddAll.Location = New System.Drawing.Point(0, 0)
        Me.pnlPreSelectedAddAll.Name = "pnlPreSelectedAddAll"
        Me.pnlPreSelectedAddAll.Size = New System.Drawing.Size(56, 28)
        Me.pnlPreSelectedAddAll.TabIndex = 4
        '
        'btnPreSelectedAddAll
        '
        Me.btnPreSelectedAddAll.AutoEllipsis = True
        Me.btnPreSelectedAddAll.Location = New System.Drawing.Point(6, 0)
        Me.btnPreSelectedAddAll.Name = "btnPreSelectedAddAll"
        Me.btnPreSelectedAddAll.Size = New System.Drawing.Size(40, 23)
        Me.btnPreSelectedAddAll.TabIndex = 0
        Me.btnPreSelectedAddAll.Text = ">>"
        '
        'pnlBase
        '
        Me.pnlBase.Controls.Add(Me.SplitContainer1)
        Me.pnlBase.Controls.Add(Me.pnlParent)
        Me.pnlBase.Controls.Add(Me.chkShowInactive)
        Me.pnlBase.Controls.Add(Me.lblLeft)
        Me.pnlBase.Controls.Add(Me.lblRight)
        Me.pnlBase.Controls.Add(Me.lblTop)
        Me.pnlBase.Controls.Add(Me.lblBottom)
        Me.pnlBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase.Location = New System.Drawing.Point(0, 0)
        Me.pnlBase.Name = "pnlBase"
        Me.pnlBase.Size = New System.Drawing.Size(616, 460)
        Me.pnlBase.TabIndex = 1
        '
        'pnlParent
        '
        Me.pnlParent.Controls.Add(Me.cboParent)
        Me.pnlParent.Controls.Add(Me.lblParent)
        Me.pnlParent.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlParent.Location = New System.Drawing.Point(8, 8)
        Me.pnlParent.Name = "pnlParent"
        Me.pnlParent.Size = New System.Drawing.Size(600, 33)
        Me.pnlParent.TabIndex = 1
        Me.pnlParent.Visible = False
        '
        'cboParent
        '
        Me.cboParent.DisplayMember = "Description"
        Me.cboParent.FormattingEnabled = True
        Me.cboParent.InitialValueIsNothing = False
        Me.cboParent.Location = New System.Drawing.Point(124, 6)
        Me.cboParent.Name = "cboParent"
        Me.cboParent.PreventDropDown = False
        Me.cboParent.SelectNothingFlag = False
        Me.cboParent.Size = New System.Drawing.Size(196, 21)
        Me.cboParent.TabIndex = 1
        Me.cboParent.ValueMember = "ID"
        '
        'lblParent
        '
        Me.lblParent.AutoEllipsis = True
        Me.lblParent.HighlighColor = System.Drawing.Color.Empty
        Me.lblParent.HighlightBorder = False
        Me.lblParent.Location = New System.Drawing.Point(3, 4)
        Me.lblParent.Name = "lblParent"
        Me.lblParent.Size = New System.Drawing.Size(115, 23)
        Me.lblParent.TabIndex = 0
        Me.lblParent.Text = "Parent:"
        Me.lblParent.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkShowInactive
        '
        Me.chkShowInactive.AutoEllipsis = True
        Me.chkShowInactive.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.chkShowInactive.Location = New System.Drawing.Point(8, 428)
        Me.chkShowInactive.Name = "chkShowInactive"
        Me.chkShowInactive.Size = New System.Drawing.Size(600, 24)
        Me.chkShowInactive.TabIndex = 15
        Me.chkShowInactive.Text = "Show Inactive"
        Me.chkShowInactive.UseVisualStyleBackColor = True
        Me.chkShowInactive.Visible = False
        '
        'lblLeft
        '
        Me.lblLeft.AutoEllipsis = True
        Me.lblLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblLeft.HighlighColor = System.Drawing.Color.Empty
        Me.lblLeft.HighlightBorder = False
        Me.lblLeft.Location = New System.Drawing.Point(0, 8)
        Me.lblLeft.Name = "lblLeft"
        Me.lblLeft.Size = New System.Drawing.Size(8, 444)
        Me.lblLeft.TabIndex = 17
        Me.lblLeft.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRight
        '
        Me.lblRight.AutoEllipsis = True
        Me.lblRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblRight.HighlighColor = System.Drawing.Color.Empty
        Me.lblRight.HighlightBorder = False
        Me.lblRight.Location = New System.Drawing.Point(608, 8)
        Me.lblRight.Name = "lblRight"
        Me.lblRight.Size = New System.Drawing.Size(8, 444)
        Me.lblRight.TabIndex = 18
        Me.lblRight.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTop
        '
        Me.lblTop.AutoEllipsis = True
        Me.lblTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblTop.HighlighColor = System.Drawing.Color.Empty
        Me.lblTop.HighlightBorder = False
        Me.lblTop.Location = New System.Drawing.Point(0, 0)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.Size(616, 8)
        Me.lblTop.TabIndex = 19
        Me.lblTop.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBottom
        '
        Me.lblBottom.AutoEllipsis = True
        Me.lblBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBottom.HighlighColor = System.Drawing.Color.Empty
        Me.lblBottom.HighlightBorder = False
        Me.lblBottom.Location = New System.Drawing.Point(0, 452)
        Me.lblBottom.Name = "lblBottom"
        Me.lblBottom.Size = New System.Drawing.Size(616, 8)
        Me.lblBottom.TabIndex = 20
        Me.lblBottom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblSequenceTextBox
        '
        Me.lblSequenceTextBox.AutoEllipsis = True
        Me.lblSequenceTextBox.HighlighColor = System.Drawing.Color.Empty
        Me.lblSequenceTextBox.HighlightBorder = False
        Me.lblSequenceTextBox.Location = New System.Drawing.Point(6, 64)
        Me.lblSequenceTextBox.Name = "lblSequenceTextBox"
        Me.lblSequenceTextBox.Size = New System.Drawing.Size(173, 20)
        Me.lblSequenceTextBox.TabIndex = 31
        Me.lblSequenceTextBox.Text = "Edit Priority:"
        Me.lblSequenceTextBox.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblSequenceTextBox.Enabled = False
        Me.lblSequenceTextBox.Visible = False
        '
        'txtSequenceTextBox
        '
        Me.txtSequenceTextBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSequenceTextBox.Location = New System.Drawing.Point(9, 84)
        Me.txtSequenceTextBox.Name = "txtSequenceTextBox"
        Me.txtSequenceTextBox.Size = New System.Drawing.Size(72, 20)
        Me.txtSequenceTextBox.TabIndex = 30
        Me.txtSequenceTextBox.Tag = "Priority"
        Me.txtSequenceTextBox.Enabled = False
        Me.txtSequenceTextBox.Visible = False
        '
        'Picker
        '
        Me.Controls.Add(Me.pnlBase)
        Me.Name = "Picker"
        Me.Size = New System.Drawing.Size(616, 460)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlButtons.ResumeLayout(False)
        Me.pnlRemoveAll.ResumeLayout(False)
        Me.pnlAddRemoveSelected.ResumeLayout(False)
        Me.pnlAddAll.ResumeLayout(False)
        Me.pnlSequence.ResumeLayout(False)
        Me.pnlSequence.PerformLayout()
        CType(Me.dgvPreSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.pnlPreSelectedButtons.ResumeLayout(False)
        Me.pnlPreSelectedRemoveAll.ResumeLayout(False)
        Me.pnlPreSelectedAddRemoveSelected.ResumeLayout(False)
        Me.pnlPreSelectedAddAll.ResumeLayout(False)
        Me.pnlBase.ResumeLayout(False)
        Me.pnlParent.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
