Partial Class frmUserDefinedFieldEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboField As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlDate As System.Windows.Forms.Panel
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents calFieldValue As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents pnlText As System.Windows.Forms.Panel
    Friend WithEvents txtFieldValue As System.Windows.Forms.TextBox
    Friend WithEvents pnlComboBox As System.Windows.Forms.Panel
    Friend WithEvents cboFieldValue As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlNumber As System.Windows.Forms.Panel
    Friend WithEvents tabHistory As System.Windows.Forms.TabPage
    Friend WithEvents btnView As TELLERA.Common.Controls.Button
    Friend WithEvents dgvHistory As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlMultiSelect As System.Windows.Forms.Panel
    Friend WithEvents dgvPicker As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlList As System.Windows.Forms.Panel
    Friend WithEvents pnlBase As System.Windows.Forms.Panel
    Friend WithEvents pnlNonList As System.Windows.Forms.Panel
    Friend WithEvents txtFieldValueNumeric As TELLERA.Common.Controls.NumericTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserDefinedFieldEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.pnlBase = New System.Windows.Forms.Panel
        Me.pnlList = New System.Windows.Forms.Panel
        Me.pnlComboBox = New System.Windows.Forms.Panel
        Me.cboFieldValue = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.pnlMultiSelect = New System.Windows.Forms.Panel
        Me.dgvPicker = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlNonList = New System.Windows.Forms.Panel
        Me.pnlDate = New System.Windows.Forms.Panel
        Me.calFieldValue = New TELLERA.Common.Controls.CalendarDropDown
        Me.pnlText = New System.Windows.Forms.Panel
        Me.txtFieldValue = New System.Windows.Forms.TextBox
        Me.pnlNumber = New System.Windows.Forms.Panel
        Me.txtFieldValueNumeric = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.cboField = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.tabHistory = New System.Windows.Forms.TabPage
        Me.btnView = New TELLERA.Common.Controls.Button
        Me.dgvHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlBase.SuspendLayout()
        Me.pnlList.SuspendLayout()
        Me.pnlComboBox.SuspendLayout()
        Me.pnlMultiSelect.SuspendLayout()
        CType(Me.dgvPicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlNonList.SuspendLayout()
        Me.pnlDate.SuspendLayout()
        Me.pnlText.SuspendLayout()
        Me.pnlNumber.SuspendLayout()
        Me.tabHistory.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabHistory)
        Me.tabItem.Size = New System.Drawing.Size(560, 361)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(493, 377)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(410, 377)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 377)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(338, 377)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.pnlBase)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.cboField)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(552, 335)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "User Defined Field"
        '
        'pnlBase
        '
        Me.pnlBase.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlBase.Controls.Add(Me.pnlList)
        Me.pnlBase.Controls.Add(Me.pnlNonList)
        Me.pnlBase.Location = New System.Drawing.Point(104, 36)
        Me.pnlBase.Name = "pnlBase"
        Me.pnlBase.Size = New System.Drawing.Size(433, 284)
        Me.pnlBase.TabIndex = 8
        '
        'pnlList
        '
        Me.pnlList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlList.AutoScroll = True
        Me.pnlList.Controls.Add(Me.pnlComboBox)
        Me.pnlList.Controls.Add(Me.pnlMultiSelect)
        Me.pnlList.Location = New System.Drawing.Point(0, 0)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(433, 284)
        Me.pnlList.TabIndex = 9
        Me.pnlList.Visible = False
        '
        'pnlComboBox
        '
        Me.pnlComboBox.Controls.Add(Me.cboFieldValue)
        Me.pnlComboBox.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlComboBox.Location = New System.Drawing.Point(0, 0)
        Me.pnlComboBox.Name = "pnlComboBox"
        Me.pnlComboBox.Size = New System.Drawing.Size(433, 29)
        Me.pnlComboBox.TabIndex = 5
        Me.pnlComboBox.Visible = False
        '
        'cboFieldValue
        '
        Me.cboFieldValue.DisplayMember = "Description"
        Me.cboFieldValue.InitialValueIsNothing = False
        Me.cboFieldValue.Location = New System.Drawing.Point(0, 0)
        Me.cboFieldValue.Name = "cboFieldValue"
        Me.cboFieldValue.PreventDropDown = False
        Me.cboFieldValue.SelectNothingFlag = False
        Me.cboFieldValue.Size = New System.Drawing.Size(220, 21)
        Me.cboFieldValue.TabIndex = 0
        Me.cboFieldValue.Tag = "FieldValue"
        Me.cboFieldValue.ValueMember = "ID"
        '
        'pnlMultiSelect
        '
        Me.pnlMultiSelect.Controls.Add(Me.dgvPicker)
        Me.pnlMultiSelect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMultiSelect.Location = New System.Drawing.Point(0, 0)
        Me.pnlMultiSelect.Name = "pnlMultiSelect"
        Me.pnlMultiSelect.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.pnlMultiSelect.Size = New System.Drawing.Size(433, 284)
        Me.pnlMultiSelect.TabIndex = 7
        Me.pnlMultiSelect.Visible = False
        '
        'dgvPicker
        '
        Me.dgvPicker.AllowUserToAddRows = False
        Me.dgvPicker.AllowUserToDeleteRows = False
        Me.dgvPicker.AllowUserToOrderColumns = True
        Me.dgvPicker.AllowUserToResizeRows = False
        Me.dgvPicker.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPicker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPicker.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPicker.CheckBoxes = True
        Me.dgvPicker.ColorColumnWidth = 0
        Me.dgvPicker.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPicker.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPicker.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPicker.ColumnsSaved = False
        Me.dgvPicker.ColumnsVisible = 1
        Me.dgvPicker.DateColumns = CType(resources.GetObject("dgvPicker.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.DateFormat = Nothing
        Me.dgvPicker.DecimalColumns = CType(resources.GetObject("dgvPicker.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPicker.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPicker.FrozenColumns = CType(resources.GetObject("dgvPicker.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.GroupBrowse = False
        Me.dgvPicker.HiddenColumns = CType(resources.GetObject("dgvPicker.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.IDColumn = -9999
        Me.dgvPicker.IgnoreSpecialColumns = False
        Me.dgvPicker.Location = New System.Drawing.Point(0, 0)
        Me.dgvPicker.MoneyColumns = CType(resources.GetObject("dgvPicker.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.Name = "dgvPicker"
        Me.dgvPicker.Navigator = False
        Me.dgvPicker.NavigatorNode = Nothing
        Me.dgvPicker.Notifications = False
        Me.dgvPicker.PercentColumns = CType(resources.GetObject("dgvPicker.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.PickerName = Nothing
        Me.dgvPicker.ReadOnly = True
        Me.dgvPicker.RowHeadersVisible = False
        Me.dgvPicker.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPicker.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPicker.RowTemplate.Height = 19
        Me.dgvPicker.SaveColumns = True
        Me.dgvPicker.SelectFirstRow = False
        Me.dgvPicker.SelectFirstRowValue = -9999
        Me.dgvPicker.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPicker.Size = New System.Drawing.Size(429, 284)
        Me.dgvPicker.StandardTab = True
        Me.dgvPicker.SubduedColumns = CType(resources.GetObject("dgvPicker.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.TabIndex = 1
        Me.dgvPicker.TimeColumns = CType(resources.GetObject("dgvPicker.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.TimeFormat = Nothing
        Me.dgvPicker.WeekdayColumns = CType(resources.GetObject("dgvPicker.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlNonList
        '
        Me.pnlNonList.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlNonList.Controls.Add(Me.pnlDate)
        Me.pnlNonList.Controls.Add(Me.pnlText)
        Me.pnlNonList.Controls.Add(Me.pnlNumber)
        Me.pnlNonList.Location = New System.Drawing.Point(0, 0)
        Me.pnlNonList.Name = "pnlNonList"
        Me.pnlNonList.Size = New System.Drawing.Size(433, 284)
        Me.pnlNonList.TabIndex = 10
        '
        'pnlDate
        '
        Me.pnlDate.Controls.Add(Me.calFieldValue)
        Me.pnlDate.Location = New System.Drawing.Point(0, 0)
        Me.pnlDate.Name = "pnlDate"
        Me.pnlDate.Size = New System.Drawing.Size(220, 24)
        Me.pnlDate.TabIndex = 2
        Me.pnlDate.Visible = False
        '
        'calFieldValue
        '
        Me.calFieldValue.BackColor = System.Drawing.SystemColors.Control
        Me.calFieldValue.BuildingID = 0
        Me.calFieldValue.DateFormat = Nothing
        Me.calFieldValue.DateSelected = New Date(CType(0, Long))
        Me.calFieldValue.Location = New System.Drawing.Point(0, 0)
        Me.calFieldValue.Name = "calFieldValue"
        Me.calFieldValue.Size = New System.Drawing.Size(104, 20)
        Me.calFieldValue.TabIndex = 0
        Me.calFieldValue.Tag = "FieldValue"
        '
        'pnlText
        '
        Me.pnlText.Controls.Add(Me.txtFieldValue)
        Me.pnlText.Location = New System.Drawing.Point(0, 0)
        Me.pnlText.Name = "pnlText"
        Me.pnlText.Size = New System.Drawing.Size(220, 24)
        Me.pnlText.TabIndex = 4
        Me.pnlText.Visible = False
        '
        'txtFieldValue
        '
        Me.txtFieldValue.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtFieldValue.Location = New System.Drawing.Point(0, 0)
        Me.txtFieldValue.Multiline = True
        Me.txtFieldValue.Name = "txtFieldValue"
        Me.txtFieldValue.Size = New System.Drawing.Size(220, 24)
        Me.txtFieldValue.TabIndex = 0
        Me.txtFieldValue.Tag = "FieldValue"
        '
        'pnlNumber
        '
        Me.pnlNumber.Controls.Add(Me.txtFieldValueNumeric)
        Me.pnlNumber.Location = New System.Drawing.Point(0, 0)
        Me.pnlNumber.Name = "pnlNumber"
        Me.pnlNumber.Size = New System.Drawing.Size(220, 24)
        Me.pnlNumber.TabIndex = 6
        Me.pnlNumber.Visible = False
        '
        'txtFieldValueNumeric
        '
        Me.txtFieldValueNumeric.DecimalPlaces = 6
        Me.txtFieldValueNumeric.DefaultValue = 0
        Me.txtFieldValueNumeric.Location = New System.Drawing.Point(0, 0)
        Me.txtFieldValueNumeric.MaximumValue = 999999999999
        Me.txtFieldValueNumeric.MinimumValue = -999999999999
        Me.txtFieldValueNumeric.Name = "txtFieldValueNumeric"
        Me.txtFieldValueNumeric.Nullable = True
        Me.txtFieldValueNumeric.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Decimal
        Me.txtFieldValueNumeric.Size = New System.Drawing.Size(72, 20)
        Me.txtFieldValueNumeric.TabIndex = 0
        Me.txtFieldValueNumeric.Text = "0"
        Me.txtFieldValueNumeric.Value = 0
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(4, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Value:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField
        '
        Me.cboField.DisplayMember = "Description"
        Me.cboField.InitialValueIsNothing = True
        Me.cboField.Location = New System.Drawing.Point(104, 8)
        Me.cboField.Name = "cboField"
        Me.cboField.PreventDropDown = False
        Me.cboField.SelectNothingFlag = True
        Me.cboField.Size = New System.Drawing.Size(220, 21)
        Me.cboField.TabIndex = 1
        Me.cboField.Tag = "UDFTypeID"
        Me.cboField.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Field:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabHistory
        '
        Me.tabHistory.Controls.Add(Me.btnView)
        Me.tabHistory.Controls.Add(Me.dgvHistory)
        Me.tabHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Size = New System.Drawing.Size(552, 335)
        Me.tabHistory.TabIndex = 3
        Me.tabHistory.Text = "History"
        '
        'btnView
        '
        Me.btnView.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnView.AutoEllipsis = True
        Me.btnView.Location = New System.Drawing.Point(470, 8)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 1
        Me.btnView.Text = "&View"
        '
        'dgvHistory
        '
        Me.dgvHistory.AllowUserToAddRows = False
        Me.dgvHistory.AllowUserToDeleteRows = False
        Me.dgvHistory.AllowUserToOrderColumns = True
        Me.dgvHistory.AllowUserToResizeRows = False
        Me.dgvHistory.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvHistory.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHistory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvHistory.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvHistory.CheckBoxes = False
        Me.dgvHistory.ColorColumnWidth = 0
        Me.dgvHistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvHistory.ColumnsSaved = False
        Me.dgvHistory.ColumnsVisible = 5
        Me.dgvHistory.DateColumns = CType(resources.GetObject("dgvHistory.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DateFormat = Nothing
        Me.dgvHistory.DecimalColumns = CType(resources.GetObject("dgvHistory.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvHistory.FrozenColumns = CType(resources.GetObject("dgvHistory.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.GroupBrowse = False
        Me.dgvHistory.HiddenColumns = CType(resources.GetObject("dgvHistory.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.IDColumn = 5
        Me.dgvHistory.IgnoreSpecialColumns = False
        Me.dgvHistory.Location = New System.Drawing.Point(8, 8)
        Me.dgvHistory.MoneyColumns = CType(resources.GetObject("dgvHistory.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.Name = "dgvHistory"
        Me.dgvHistory.Navigator = False
        Me.dgvHistory.NavigatorNode = Nothing
        Me.dgvHistory.Notifications = False
        Me.dgvHistory.PercentColumns = CType(resources.GetObject("dgvHistory.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.PickerName = Nothing
        Me.dgvHistory.ReadOnly = True
        Me.dgvHistory.RowHeadersVisible = False
        Me.dgvHistory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvHistory.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvHistory.RowTemplate.Height = 19
        Me.dgvHistory.SaveColumns = True
        Me.dgvHistory.SelectFirstRow = False
        Me.dgvHistory.SelectFirstRowValue = -9999
        Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHistory.Size = New System.Drawing.Size(456, 312)
        Me.dgvHistory.StandardTab = True
        Me.dgvHistory.SubduedColumns = CType(resources.GetObject("dgvHistory.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TabIndex = 0
        Me.dgvHistory.TimeColumns = CType(resources.GetObject("dgvHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TimeFormat = Nothing
        Me.dgvHistory.WeekdayColumns = CType(resources.GetObject("dgvHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmUserDefinedFieldEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96, 96)
        Me.ClientSize = New System.Drawing.Size(576, 403)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(412, 442)
        Me.Name = "frmUserDefinedFieldEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "User Defined Field"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.pnlBase.ResumeLayout(False)
        Me.pnlList.ResumeLayout(False)
        Me.pnlComboBox.ResumeLayout(False)
        Me.pnlMultiSelect.ResumeLayout(False)
        CType(Me.dgvPicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlNonList.ResumeLayout(False)
        Me.pnlDate.ResumeLayout(False)
        Me.pnlText.ResumeLayout(False)
        Me.pnlText.PerformLayout()
        Me.pnlNumber.ResumeLayout(False)
        Me.pnlNumber.PerformLayout()
        Me.tabHistory.ResumeLayout(False)
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
