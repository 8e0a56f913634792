Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmScenarioEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmScenarioEdit))
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.chkBoostRequirementWeights = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlNewWeights = New System.Windows.Forms.Panel()
        Me.dgvPreferenceWeights = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.dgvStandardWeights = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.pnlOldWeights = New System.Windows.Forms.Panel()
        Me.dgvOldWeights = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblPreferences = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.numBackToBackGapMinutes = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblBackToBackGapMinutes = New TELLERA.Common.Controls.Label()
        Me.chkLocked = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.chkElevateSISRoomMatchesRoomRequired = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkIgnoreInstructorWeight = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabResults = New System.Windows.Forms.TabPage()
        Me.txtResults = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.tabExcludedRooms = New System.Windows.Forms.TabPage()
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker()
        Me.chkIncludeEventBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlNewWeights.SuspendLayout()
        CType(Me.dgvPreferenceWeights, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvStandardWeights, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.pnlOldWeights.SuspendLayout()
        CType(Me.dgvOldWeights, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tabResults.SuspendLayout()
        Me.tabExcludedRooms.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabExcludedRooms)
        Me.tabItem.Controls.Add(Me.tabResults)
        Me.tabItem.Size = New System.Drawing.Size(754, 529)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(687, 545)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(604, 545)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 545)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(532, 545)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkIncludeEventBookings)
        Me.tabDescription.Controls.Add(Me.chkBoostRequirementWeights)
        Me.tabDescription.Controls.Add(Me.pnlNewWeights)
        Me.tabDescription.Controls.Add(Me.pnlOldWeights)
        Me.tabDescription.Controls.Add(Me.numBackToBackGapMinutes)
        Me.tabDescription.Controls.Add(Me.lblBackToBackGapMinutes)
        Me.tabDescription.Controls.Add(Me.chkLocked)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(746, 503)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Scenario"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'chkBoostRequirementWeights
        '
        Me.chkBoostRequirementWeights.AutoEllipsis = True
        Me.chkBoostRequirementWeights.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkBoostRequirementWeights.Location = New System.Drawing.Point(12, 89)
        Me.chkBoostRequirementWeights.Name = "chkBoostRequirementWeights"
        Me.chkBoostRequirementWeights.Size = New System.Drawing.Size(258, 24)
        Me.chkBoostRequirementWeights.TabIndex = 3
        Me.chkBoostRequirementWeights.Text = "Boost Requirement Weights:"
        Me.chkBoostRequirementWeights.UseVisualStyleBackColor = True
        '
        'pnlNewWeights
        '
        Me.pnlNewWeights.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNewWeights.Controls.Add(Me.dgvPreferenceWeights)
        Me.pnlNewWeights.Controls.Add(Me.Panel3)
        Me.pnlNewWeights.Controls.Add(Me.dgvStandardWeights)
        Me.pnlNewWeights.Controls.Add(Me.Panel2)
        Me.pnlNewWeights.Location = New System.Drawing.Point(12, 147)
        Me.pnlNewWeights.Name = "pnlNewWeights"
        Me.pnlNewWeights.Size = New System.Drawing.Size(723, 340)
        Me.pnlNewWeights.TabIndex = 5
        Me.pnlNewWeights.Visible = False
        '
        'dgvPreferenceWeights
        '
        Me.dgvPreferenceWeights.AllowUserToAddRows = False
        Me.dgvPreferenceWeights.AllowUserToDeleteRows = False
        Me.dgvPreferenceWeights.AllowUserToOrderColumns = True
        Me.dgvPreferenceWeights.AllowUserToResizeRows = False
        Me.dgvPreferenceWeights.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPreferenceWeights.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPreferenceWeights.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPreferenceWeights.CheckBoxes = False
        Me.dgvPreferenceWeights.ColorColumnWidth = 0!
        Me.dgvPreferenceWeights.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreferenceWeights.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPreferenceWeights.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPreferenceWeights.ColumnsSaved = False
        Me.dgvPreferenceWeights.ColumnsVisible = 1
        Me.dgvPreferenceWeights.DateColumns = CType(resources.GetObject("dgvPreferenceWeights.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferenceWeights.DateFormat = Nothing
        Me.dgvPreferenceWeights.DecimalColumns = CType(resources.GetObject("dgvPreferenceWeights.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferenceWeights.DecimalPlaces = 2
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPreferenceWeights.DefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPreferenceWeights.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPreferenceWeights.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvPreferenceWeights.FrozenColumns = CType(resources.GetObject("dgvPreferenceWeights.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferenceWeights.GroupBrowse = False
        Me.dgvPreferenceWeights.HiddenColumns = CType(resources.GetObject("dgvPreferenceWeights.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferenceWeights.IDColumn = -9999
        Me.dgvPreferenceWeights.IgnoreSpecialColumns = False
        Me.dgvPreferenceWeights.Location = New System.Drawing.Point(0, 148)
        Me.dgvPreferenceWeights.MoneyColumns = CType(resources.GetObject("dgvPreferenceWeights.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferenceWeights.MultiSelect = False
        Me.dgvPreferenceWeights.Name = "dgvPreferenceWeights"
        Me.dgvPreferenceWeights.Navigator = False
        Me.dgvPreferenceWeights.NavigatorNode = Nothing
        Me.dgvPreferenceWeights.Notifications = False
        Me.dgvPreferenceWeights.PercentColumns = CType(resources.GetObject("dgvPreferenceWeights.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferenceWeights.PickerName = Nothing
        Me.dgvPreferenceWeights.ReadOnly = True
        Me.dgvPreferenceWeights.RowHeadersVisible = False
        Me.dgvPreferenceWeights.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPreferenceWeights.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvPreferenceWeights.RowTemplate.Height = 19
        Me.dgvPreferenceWeights.SaveColumns = True
        Me.dgvPreferenceWeights.SelectFirstRow = False
        Me.dgvPreferenceWeights.SelectFirstRowValue = -9999
        Me.dgvPreferenceWeights.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPreferenceWeights.Size = New System.Drawing.Size(723, 192)
        Me.dgvPreferenceWeights.StandardTab = True
        Me.dgvPreferenceWeights.SubduedColumns = CType(resources.GetObject("dgvPreferenceWeights.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferenceWeights.TabIndex = 5
        Me.dgvPreferenceWeights.TimeColumns = CType(resources.GetObject("dgvPreferenceWeights.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPreferenceWeights.TimeFormat = Nothing
        Me.dgvPreferenceWeights.WeekdayColumns = CType(resources.GetObject("dgvPreferenceWeights.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label5)
        Me.Panel3.Controls.Add(Me.Label6)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 122)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(723, 26)
        Me.Panel3.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(22, 7)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(101, 13)
        Me.Label5.TabIndex = 118
        Me.Label5.Text = "Preference Weights"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(2, 14)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(715, 2)
        Me.Label6.TabIndex = 117
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvStandardWeights
        '
        Me.dgvStandardWeights.AllowUserToAddRows = False
        Me.dgvStandardWeights.AllowUserToDeleteRows = False
        Me.dgvStandardWeights.AllowUserToOrderColumns = True
        Me.dgvStandardWeights.AllowUserToResizeRows = False
        Me.dgvStandardWeights.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvStandardWeights.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvStandardWeights.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvStandardWeights.CheckBoxes = False
        Me.dgvStandardWeights.ColorColumnWidth = 0!
        Me.dgvStandardWeights.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStandardWeights.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvStandardWeights.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStandardWeights.ColumnsSaved = False
        Me.dgvStandardWeights.ColumnsVisible = 1
        Me.dgvStandardWeights.DateColumns = CType(resources.GetObject("dgvStandardWeights.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStandardWeights.DateFormat = Nothing
        Me.dgvStandardWeights.DecimalColumns = CType(resources.GetObject("dgvStandardWeights.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStandardWeights.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStandardWeights.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvStandardWeights.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvStandardWeights.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvStandardWeights.FrozenColumns = CType(resources.GetObject("dgvStandardWeights.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStandardWeights.GroupBrowse = False
        Me.dgvStandardWeights.HiddenColumns = CType(resources.GetObject("dgvStandardWeights.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStandardWeights.IDColumn = -9999
        Me.dgvStandardWeights.IgnoreSpecialColumns = False
        Me.dgvStandardWeights.Location = New System.Drawing.Point(0, 22)
        Me.dgvStandardWeights.MoneyColumns = CType(resources.GetObject("dgvStandardWeights.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStandardWeights.MultiSelect = False
        Me.dgvStandardWeights.Name = "dgvStandardWeights"
        Me.dgvStandardWeights.Navigator = False
        Me.dgvStandardWeights.NavigatorNode = Nothing
        Me.dgvStandardWeights.Notifications = False
        Me.dgvStandardWeights.PercentColumns = CType(resources.GetObject("dgvStandardWeights.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStandardWeights.PickerName = Nothing
        Me.dgvStandardWeights.ReadOnly = True
        Me.dgvStandardWeights.RowHeadersVisible = False
        Me.dgvStandardWeights.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvStandardWeights.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvStandardWeights.RowTemplate.Height = 19
        Me.dgvStandardWeights.SaveColumns = True
        Me.dgvStandardWeights.SelectFirstRow = False
        Me.dgvStandardWeights.SelectFirstRowValue = -9999
        Me.dgvStandardWeights.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvStandardWeights.Size = New System.Drawing.Size(723, 100)
        Me.dgvStandardWeights.StandardTab = True
        Me.dgvStandardWeights.SubduedColumns = CType(resources.GetObject("dgvStandardWeights.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStandardWeights.TabIndex = 3
        Me.dgvStandardWeights.TimeColumns = CType(resources.GetObject("dgvStandardWeights.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStandardWeights.TimeFormat = Nothing
        Me.dgvStandardWeights.WeekdayColumns = CType(resources.GetObject("dgvStandardWeights.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(723, 22)
        Me.Panel2.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(22, 3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Standard Weights"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(2, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(715, 2)
        Me.Label4.TabIndex = 117
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlOldWeights
        '
        Me.pnlOldWeights.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlOldWeights.Controls.Add(Me.dgvOldWeights)
        Me.pnlOldWeights.Controls.Add(Me.Panel1)
        Me.pnlOldWeights.Location = New System.Drawing.Point(12, 147)
        Me.pnlOldWeights.Name = "pnlOldWeights"
        Me.pnlOldWeights.Size = New System.Drawing.Size(723, 340)
        Me.pnlOldWeights.TabIndex = 4
        '
        'dgvOldWeights
        '
        Me.dgvOldWeights.AllowUserToAddRows = False
        Me.dgvOldWeights.AllowUserToDeleteRows = False
        Me.dgvOldWeights.AllowUserToOrderColumns = True
        Me.dgvOldWeights.AllowUserToResizeRows = False
        Me.dgvOldWeights.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvOldWeights.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvOldWeights.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvOldWeights.CheckBoxes = False
        Me.dgvOldWeights.ColorColumnWidth = 0!
        Me.dgvOldWeights.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOldWeights.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvOldWeights.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOldWeights.ColumnsSaved = False
        Me.dgvOldWeights.ColumnsVisible = 1
        Me.dgvOldWeights.DateColumns = CType(resources.GetObject("dgvOldWeights.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOldWeights.DateFormat = Nothing
        Me.dgvOldWeights.DecimalColumns = CType(resources.GetObject("dgvOldWeights.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOldWeights.DecimalPlaces = 2
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOldWeights.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvOldWeights.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvOldWeights.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvOldWeights.FrozenColumns = CType(resources.GetObject("dgvOldWeights.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOldWeights.GroupBrowse = False
        Me.dgvOldWeights.HiddenColumns = CType(resources.GetObject("dgvOldWeights.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOldWeights.IDColumn = -9999
        Me.dgvOldWeights.IgnoreSpecialColumns = False
        Me.dgvOldWeights.Location = New System.Drawing.Point(0, 22)
        Me.dgvOldWeights.MoneyColumns = CType(resources.GetObject("dgvOldWeights.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOldWeights.MultiSelect = False
        Me.dgvOldWeights.Name = "dgvOldWeights"
        Me.dgvOldWeights.Navigator = False
        Me.dgvOldWeights.NavigatorNode = Nothing
        Me.dgvOldWeights.Notifications = False
        Me.dgvOldWeights.PercentColumns = CType(resources.GetObject("dgvOldWeights.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOldWeights.PickerName = Nothing
        Me.dgvOldWeights.ReadOnly = True
        Me.dgvOldWeights.RowHeadersVisible = False
        Me.dgvOldWeights.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvOldWeights.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvOldWeights.RowTemplate.Height = 19
        Me.dgvOldWeights.SaveColumns = True
        Me.dgvOldWeights.SelectFirstRow = False
        Me.dgvOldWeights.SelectFirstRowValue = -9999
        Me.dgvOldWeights.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOldWeights.Size = New System.Drawing.Size(723, 318)
        Me.dgvOldWeights.StandardTab = True
        Me.dgvOldWeights.SubduedColumns = CType(resources.GetObject("dgvOldWeights.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOldWeights.TabIndex = 0
        Me.dgvOldWeights.TimeColumns = CType(resources.GetObject("dgvOldWeights.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOldWeights.TimeFormat = Nothing
        Me.dgvOldWeights.WeekdayColumns = CType(resources.GetObject("dgvOldWeights.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblPreferences)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(723, 22)
        Me.Panel1.TabIndex = 1
        '
        'lblPreferences
        '
        Me.lblPreferences.AutoEllipsis = True
        Me.lblPreferences.AutoSize = True
        Me.lblPreferences.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPreferences.HighlightBorder = False
        Me.lblPreferences.Location = New System.Drawing.Point(22, 3)
        Me.lblPreferences.Name = "lblPreferences"
        Me.lblPreferences.Size = New System.Drawing.Size(64, 13)
        Me.lblPreferences.TabIndex = 118
        Me.lblPreferences.Text = "Preferences"
        Me.lblPreferences.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(2, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(715, 2)
        Me.Label3.TabIndex = 117
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numBackToBackGapMinutes
        '
        Me.numBackToBackGapMinutes.DecimalPlaces = 0
        Me.numBackToBackGapMinutes.DefaultValue = 0R
        Me.numBackToBackGapMinutes.Location = New System.Drawing.Point(255, 63)
        Me.numBackToBackGapMinutes.MaximumValue = 60.0R
        Me.numBackToBackGapMinutes.MinimumValue = 0R
        Me.numBackToBackGapMinutes.Name = "numBackToBackGapMinutes"
        Me.numBackToBackGapMinutes.Nullable = False
        Me.numBackToBackGapMinutes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Int
        Me.numBackToBackGapMinutes.Size = New System.Drawing.Size(68, 20)
        Me.numBackToBackGapMinutes.TabIndex = 2
        Me.numBackToBackGapMinutes.Tag = "BackToBackGapMinutes"
        Me.numBackToBackGapMinutes.Text = "0"
        Me.numBackToBackGapMinutes.Value = 0R
        '
        'lblBackToBackGapMinutes
        '
        Me.lblBackToBackGapMinutes.AutoEllipsis = True
        Me.lblBackToBackGapMinutes.AutoSize = True
        Me.lblBackToBackGapMinutes.HighlightBorder = False
        Me.lblBackToBackGapMinutes.Location = New System.Drawing.Point(13, 66)
        Me.lblBackToBackGapMinutes.Name = "lblBackToBackGapMinutes"
        Me.lblBackToBackGapMinutes.Size = New System.Drawing.Size(142, 13)
        Me.lblBackToBackGapMinutes.TabIndex = 119
        Me.lblBackToBackGapMinutes.Text = "Back To Back Gap Minutes:"
        Me.lblBackToBackGapMinutes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkLocked
        '
        Me.chkLocked.AutoEllipsis = True
        Me.chkLocked.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkLocked.Location = New System.Drawing.Point(12, 35)
        Me.chkLocked.Name = "chkLocked"
        Me.chkLocked.Size = New System.Drawing.Size(258, 24)
        Me.chkLocked.TabIndex = 1
        Me.chkLocked.Text = "Locked:"
        Me.chkLocked.UseVisualStyleBackColor = True
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(255, 10)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtDescription.Size = New System.Drawing.Size(478, 20)
        Me.txtDescription.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(13, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkElevateSISRoomMatchesRoomRequired
        '
        Me.chkElevateSISRoomMatchesRoomRequired.AutoSize = True
        Me.chkElevateSISRoomMatchesRoomRequired.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkElevateSISRoomMatchesRoomRequired.Location = New System.Drawing.Point(8, 413)
        Me.chkElevateSISRoomMatchesRoomRequired.Name = "chkElevateSISRoomMatchesRoomRequired"
        Me.chkElevateSISRoomMatchesRoomRequired.Size = New System.Drawing.Size(242, 17)
        Me.chkElevateSISRoomMatchesRoomRequired.TabIndex = 2
        Me.chkElevateSISRoomMatchesRoomRequired.TabStop = False
        Me.chkElevateSISRoomMatchesRoomRequired.Text = "Elevate Matching SIS Room/Room Required:"
        Me.chkElevateSISRoomMatchesRoomRequired.UseVisualStyleBackColor = True
        Me.chkElevateSISRoomMatchesRoomRequired.Visible = False
        '
        'chkIgnoreInstructorWeight
        '
        Me.chkIgnoreInstructorWeight.AutoSize = True
        Me.chkIgnoreInstructorWeight.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIgnoreInstructorWeight.Location = New System.Drawing.Point(8, 401)
        Me.chkIgnoreInstructorWeight.Name = "chkIgnoreInstructorWeight"
        Me.chkIgnoreInstructorWeight.Size = New System.Drawing.Size(162, 17)
        Me.chkIgnoreInstructorWeight.TabIndex = 1
        Me.chkIgnoreInstructorWeight.Text = "Ignore Instructor Importance:"
        Me.chkIgnoreInstructorWeight.UseVisualStyleBackColor = True
        Me.chkIgnoreInstructorWeight.Visible = False
        '
        'tabResults
        '
        Me.tabResults.Controls.Add(Me.txtResults)
        Me.tabResults.Location = New System.Drawing.Point(4, 22)
        Me.tabResults.Name = "tabResults"
        Me.tabResults.Size = New System.Drawing.Size(746, 475)
        Me.tabResults.TabIndex = 1
        Me.tabResults.Text = "Results"
        Me.tabResults.UseVisualStyleBackColor = True
        '
        'txtResults
        '
        Me.txtResults.AcceptsReturn = True
        Me.txtResults.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtResults.Location = New System.Drawing.Point(0, 0)
        Me.txtResults.Multiline = True
        Me.txtResults.Name = "txtResults"
        Me.txtResults.ReadOnly = True
        Me.txtResults.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtResults.Size = New System.Drawing.Size(746, 475)
        Me.txtResults.TabIndex = 0
        '
        'tabExcludedRooms
        '
        Me.tabExcludedRooms.Controls.Add(Me.rpRooms)
        Me.tabExcludedRooms.Location = New System.Drawing.Point(4, 22)
        Me.tabExcludedRooms.Name = "tabExcludedRooms"
        Me.tabExcludedRooms.Size = New System.Drawing.Size(746, 475)
        Me.tabExcludedRooms.TabIndex = 2
        Me.tabExcludedRooms.Text = "Excluded Rooms"
        Me.tabExcludedRooms.UseVisualStyleBackColor = True
        '
        'rpRooms
        '
        Me.rpRooms.DisplaySecondary = False
        Me.rpRooms.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rpRooms.DomainID = 0
        Me.rpRooms.HideOverrideDescriptionRooms = False
        Me.rpRooms.IgnoreOverrideDescriptionCheck = False
        Me.rpRooms.Location = New System.Drawing.Point(0, 0)
        Me.rpRooms.LockSelection = False
        Me.rpRooms.Name = "rpRooms"
        Me.rpRooms.ParentID = 0
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.Scenario
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = False
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = False
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(746, 475)
        Me.rpRooms.TabIndex = 0
        '
        'chkIncludeEventBookings
        '
        Me.chkIncludeEventBookings.AutoEllipsis = True
        Me.chkIncludeEventBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeEventBookings.Location = New System.Drawing.Point(12, 117)
        Me.chkIncludeEventBookings.Name = "chkIncludeEventBookings"
        Me.chkIncludeEventBookings.Size = New System.Drawing.Size(258, 24)
        Me.chkIncludeEventBookings.TabIndex = 4
        Me.chkIncludeEventBookings.Text = "Optimize Around Non-Course Bookings:"
        Me.chkIncludeEventBookings.UseVisualStyleBackColor = True
        '
        'frmScenarioEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(770, 571)
        Me.Controls.Add(Me.chkIgnoreInstructorWeight)
        Me.Controls.Add(Me.chkElevateSISRoomMatchesRoomRequired)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(786, 610)
        Me.Name = "frmScenarioEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Scenario"
        Me.Controls.SetChildIndex(Me.chkElevateSISRoomMatchesRoomRequired, 0)
        Me.Controls.SetChildIndex(Me.chkIgnoreInstructorWeight, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.tabItem, 0)
        Me.Controls.SetChildIndex(Me.chkInactive, 0)
        Me.Controls.SetChildIndex(Me.mnuCheckSpelling, 0)
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.pnlNewWeights.ResumeLayout(False)
        CType(Me.dgvPreferenceWeights, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgvStandardWeights, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.pnlOldWeights.ResumeLayout(False)
        CType(Me.dgvOldWeights, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tabResults.ResumeLayout(False)
        Me.tabResults.PerformLayout()
        Me.tabExcludedRooms.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents dgvOldWeights As Common.Controls.DataGridView
    Friend WithEvents lblPreferences As Common.Controls.Label
    Friend WithEvents Label3 As Common.Controls.Label
    Friend WithEvents tabResults As System.Windows.Forms.TabPage
    Friend WithEvents txtResults As Common.Controls.RichTextBox
    Friend WithEvents chkIgnoreInstructorWeight As Common.Controls.CheckBox
    Friend WithEvents chkElevateSISRoomMatchesRoomRequired As Common.Controls.CheckBox
    Friend WithEvents tabExcludedRooms As System.Windows.Forms.TabPage
    Friend WithEvents rpRooms As RoomPicker
    Friend WithEvents chkLocked As Common.Controls.CheckBox
    Friend WithEvents pnlOldWeights As System.Windows.Forms.Panel
    Friend WithEvents lblBackToBackGapMinutes As Common.Controls.Label
    Friend WithEvents numBackToBackGapMinutes As Common.Controls.NumericTextBox
    Friend WithEvents pnlNewWeights As System.Windows.Forms.Panel
    Friend WithEvents dgvPreferenceWeights As Common.Controls.DataGridView
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label5 As Common.Controls.Label
    Friend WithEvents Label6 As Common.Controls.Label
    Friend WithEvents dgvStandardWeights As Common.Controls.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As Common.Controls.Label
    Friend WithEvents Label4 As Common.Controls.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkBoostRequirementWeights As Common.Controls.CheckBox
    Friend WithEvents chkIncludeEventBookings As Common.Controls.CheckBox
End Class
