<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmResourcePicker
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboGrouping As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvResources As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelect As TELLERA.Common.Controls.Button
    Friend WithEvents pnlResources As System.Windows.Forms.Panel
    Friend WithEvents pnlTempResourceDescription As System.Windows.Forms.Panel
    Friend WithEvents txtTempResourceDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents tabSelector As System.Windows.Forms.TabControl
    Friend WithEvents tabResources As System.Windows.Forms.TabPage
    Friend WithEvents tabPackages As System.Windows.Forms.TabPage
    Friend WithEvents dgvPackages As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlPackageQuantity As System.Windows.Forms.Panel
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents numPackageQuantity As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents numQuantity As TELLERA.Common.Controls.NumericTextBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmResourcePicker))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboGrouping = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.dgvResources = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnSelect = New TELLERA.Common.Controls.Button()
        Me.numQuantity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlResources = New System.Windows.Forms.Panel()
        Me.pnlTempResourceDescription = New System.Windows.Forms.Panel()
        Me.txtTempResourceDescription = New System.Windows.Forms.TextBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.tabSelector = New System.Windows.Forms.TabControl()
        Me.tabResources = New System.Windows.Forms.TabPage()
        Me.tabPackages = New System.Windows.Forms.TabPage()
        Me.dgvPackages = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlPackageQuantity = New System.Windows.Forms.Panel()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.numPackageQuantity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlResources.SuspendLayout()
        Me.pnlTempResourceDescription.SuspendLayout()
        Me.tabSelector.SuspendLayout()
        Me.tabResources.SuspendLayout()
        Me.tabPackages.SuspendLayout()
        CType(Me.dgvPackages, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlPackageQuantity.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(3, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "Quantity:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGrouping
        '
        Me.cboGrouping.DisplayMember = "Description"
        Me.cboGrouping.InitialValueIsNothing = False
        Me.cboGrouping.Location = New System.Drawing.Point(103, 3)
        Me.cboGrouping.Name = "cboGrouping"
        Me.cboGrouping.PreventDropDown = False
        Me.cboGrouping.SelectNothingFlag = False
        Me.cboGrouping.Size = New System.Drawing.Size(211, 21)
        Me.cboGrouping.TabIndex = 0
        Me.cboGrouping.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 3)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 20)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Grouping:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvResources.ColumnsSaved = False
        Me.dgvResources.ColumnsVisible = 3
        Me.dgvResources.DateColumns = CType(resources.GetObject("dgvResources.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DateFormat = Nothing
        Me.dgvResources.DecimalColumns = CType(resources.GetObject("dgvResources.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvResources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResources.FrozenColumns = CType(resources.GetObject("dgvResources.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.GroupBrowse = False
        Me.dgvResources.HiddenColumns = CType(resources.GetObject("dgvResources.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.IDColumn = 3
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
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvResources.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvResources.RowTemplate.Height = 19
        Me.dgvResources.SaveColumns = True
        Me.dgvResources.SelectFirstRow = False
        Me.dgvResources.SelectFirstRowValue = -9999
        Me.dgvResources.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvResources.Size = New System.Drawing.Size(308, 236)
        Me.dgvResources.StandardTab = True
        Me.dgvResources.SubduedColumns = CType(resources.GetObject("dgvResources.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.TabIndex = 0
        Me.dgvResources.TimeColumns = CType(resources.GetObject("dgvResources.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.TimeFormat = Nothing
        Me.dgvResources.WeekdayColumns = CType(resources.GetObject("dgvResources.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(250, 386)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.AutoEllipsis = True
        Me.btnSelect.Location = New System.Drawing.Point(166, 386)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "&Select"
        '
        'numQuantity
        '
        Me.numQuantity.DecimalPlaces = 2
        Me.numQuantity.DefaultValue = 1.0R
        Me.numQuantity.Location = New System.Drawing.Point(103, 30)
        Me.numQuantity.MaximumValue = 999999.0R
        Me.numQuantity.MinimumValue = -999999.0R
        Me.numQuantity.Name = "numQuantity"
        Me.numQuantity.Nullable = False
        Me.numQuantity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.ValueType
        Me.numQuantity.Size = New System.Drawing.Size(64, 20)
        Me.numQuantity.TabIndex = 1
        Me.numQuantity.Text = "1"
        Me.numQuantity.Value = 1.0R
        '
        'pnlResources
        '
        Me.pnlResources.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlResources.Controls.Add(Me.dgvResources)
        Me.pnlResources.Controls.Add(Me.pnlTempResourceDescription)
        Me.pnlResources.Location = New System.Drawing.Point(6, 83)
        Me.pnlResources.Name = "pnlResources"
        Me.pnlResources.Size = New System.Drawing.Size(308, 261)
        Me.pnlResources.TabIndex = 3
        '
        'pnlTempResourceDescription
        '
        Me.pnlTempResourceDescription.Controls.Add(Me.txtTempResourceDescription)
        Me.pnlTempResourceDescription.Controls.Add(Me.Label3)
        Me.pnlTempResourceDescription.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlTempResourceDescription.Location = New System.Drawing.Point(0, 236)
        Me.pnlTempResourceDescription.Name = "pnlTempResourceDescription"
        Me.pnlTempResourceDescription.Size = New System.Drawing.Size(308, 25)
        Me.pnlTempResourceDescription.TabIndex = 1
        Me.pnlTempResourceDescription.Visible = False
        '
        'txtTempResourceDescription
        '
        Me.txtTempResourceDescription.Location = New System.Drawing.Point(73, 2)
        Me.txtTempResourceDescription.Name = "txtTempResourceDescription"
        Me.txtTempResourceDescription.Size = New System.Drawing.Size(232, 20)
        Me.txtTempResourceDescription.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(4, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Description:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(103, 57)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(211, 20)
        Me.txtSearch.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(3, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Filter:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabSelector
        '
        Me.tabSelector.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabSelector.Controls.Add(Me.tabResources)
        Me.tabSelector.Controls.Add(Me.tabPackages)
        Me.tabSelector.Location = New System.Drawing.Point(2, 4)
        Me.tabSelector.Name = "tabSelector"
        Me.tabSelector.SelectedIndex = 0
        Me.tabSelector.Size = New System.Drawing.Size(329, 376)
        Me.tabSelector.TabIndex = 0
        '
        'tabResources
        '
        Me.tabResources.Controls.Add(Me.Label1)
        Me.tabResources.Controls.Add(Me.txtSearch)
        Me.tabResources.Controls.Add(Me.cboGrouping)
        Me.tabResources.Controls.Add(Me.Label4)
        Me.tabResources.Controls.Add(Me.Label2)
        Me.tabResources.Controls.Add(Me.pnlResources)
        Me.tabResources.Controls.Add(Me.numQuantity)
        Me.tabResources.Location = New System.Drawing.Point(4, 22)
        Me.tabResources.Name = "tabResources"
        Me.tabResources.Padding = New System.Windows.Forms.Padding(3)
        Me.tabResources.Size = New System.Drawing.Size(321, 350)
        Me.tabResources.TabIndex = 0
        Me.tabResources.Text = "Resources"
        Me.tabResources.UseVisualStyleBackColor = True
        '
        'tabPackages
        '
        Me.tabPackages.Controls.Add(Me.dgvPackages)
        Me.tabPackages.Controls.Add(Me.pnlPackageQuantity)
        Me.tabPackages.Location = New System.Drawing.Point(4, 22)
        Me.tabPackages.Name = "tabPackages"
        Me.tabPackages.Padding = New System.Windows.Forms.Padding(3)
        Me.tabPackages.Size = New System.Drawing.Size(321, 350)
        Me.tabPackages.TabIndex = 1
        Me.tabPackages.Text = "Packages"
        Me.tabPackages.UseVisualStyleBackColor = True
        '
        'dgvPackages
        '
        Me.dgvPackages.AllowUserToAddRows = False
        Me.dgvPackages.AllowUserToDeleteRows = False
        Me.dgvPackages.AllowUserToOrderColumns = True
        Me.dgvPackages.AllowUserToResizeRows = False
        Me.dgvPackages.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPackages.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPackages.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPackages.CheckBoxes = False
        Me.dgvPackages.ColorColumnWidth = 0.0!
        Me.dgvPackages.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPackages.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvPackages.ColumnsSaved = False
        Me.dgvPackages.ColumnsVisible = 1
        Me.dgvPackages.DateColumns = CType(resources.GetObject("dgvPackages.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackages.DateFormat = Nothing
        Me.dgvPackages.DecimalColumns = CType(resources.GetObject("dgvPackages.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackages.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPackages.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvPackages.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPackages.FrozenColumns = CType(resources.GetObject("dgvPackages.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackages.GroupBrowse = False
        Me.dgvPackages.HiddenColumns = CType(resources.GetObject("dgvPackages.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackages.IDColumn = 2
        Me.dgvPackages.IgnoreSpecialColumns = False
        Me.dgvPackages.Location = New System.Drawing.Point(3, 33)
        Me.dgvPackages.MoneyColumns = CType(resources.GetObject("dgvPackages.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackages.Name = "dgvPackages"
        Me.dgvPackages.Navigator = False
        Me.dgvPackages.NavigatorNode = Nothing
        Me.dgvPackages.Notifications = False
        Me.dgvPackages.PercentColumns = CType(resources.GetObject("dgvPackages.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackages.PickerName = Nothing
        Me.dgvPackages.ReadOnly = True
        Me.dgvPackages.RowHeadersVisible = False
        Me.dgvPackages.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPackages.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvPackages.RowTemplate.Height = 19
        Me.dgvPackages.SaveColumns = True
        Me.dgvPackages.SelectFirstRow = False
        Me.dgvPackages.SelectFirstRowValue = -9999
        Me.dgvPackages.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPackages.Size = New System.Drawing.Size(315, 314)
        Me.dgvPackages.StandardTab = True
        Me.dgvPackages.SubduedColumns = CType(resources.GetObject("dgvPackages.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackages.TabIndex = 1
        Me.dgvPackages.TimeColumns = CType(resources.GetObject("dgvPackages.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPackages.TimeFormat = Nothing
        Me.dgvPackages.WeekdayColumns = CType(resources.GetObject("dgvPackages.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlPackageQuantity
        '
        Me.pnlPackageQuantity.Controls.Add(Me.Label5)
        Me.pnlPackageQuantity.Controls.Add(Me.numPackageQuantity)
        Me.pnlPackageQuantity.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlPackageQuantity.Location = New System.Drawing.Point(3, 3)
        Me.pnlPackageQuantity.Name = "pnlPackageQuantity"
        Me.pnlPackageQuantity.Size = New System.Drawing.Size(315, 30)
        Me.pnlPackageQuantity.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(3, 4)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 20)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Quantity:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numPackageQuantity
        '
        Me.numPackageQuantity.DecimalPlaces = 0
        Me.numPackageQuantity.DefaultValue = 1.0R
        Me.numPackageQuantity.Location = New System.Drawing.Point(103, 4)
        Me.numPackageQuantity.MaximumValue = 999999.0R
        Me.numPackageQuantity.MinimumValue = -999999.0R
        Me.numPackageQuantity.Name = "numPackageQuantity"
        Me.numPackageQuantity.Nullable = False
        Me.numPackageQuantity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.ValueType
        Me.numPackageQuantity.Size = New System.Drawing.Size(64, 20)
        Me.numPackageQuantity.TabIndex = 0
        Me.numPackageQuantity.Text = "1"
        Me.numPackageQuantity.Value = 1.0R
        '
        'frmResourcePicker
        '
        Me.AcceptButton = Me.btnSelect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(334, 416)
        Me.Controls.Add(Me.tabSelector)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSelect)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(350, 454)
        Me.Name = "frmResourcePicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Resources"
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlResources.ResumeLayout(False)
        Me.pnlTempResourceDescription.ResumeLayout(False)
        Me.pnlTempResourceDescription.PerformLayout()
        Me.tabSelector.ResumeLayout(False)
        Me.tabResources.ResumeLayout(False)
        Me.tabResources.PerformLayout()
        Me.tabPackages.ResumeLayout(False)
        CType(Me.dgvPackages, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlPackageQuantity.ResumeLayout(False)
        Me.pnlPackageQuantity.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
