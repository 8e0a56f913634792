Partial Class frmEditPricing
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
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
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditPricing))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cboCategoryRateSchedule = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboGrouping = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblCategoryRateSchedule = New TELLERA.Common.Controls.Label
        Me.lblGrouping = New TELLERA.Common.Controls.Label
        Me.btnDisplay = New TELLERA.Common.Controls.Button
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.pnlGrouping = New System.Windows.Forms.Panel
        Me.pnlBuilding = New System.Windows.Forms.Panel
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox
        Me.lblBuilding = New TELLERA.Common.Controls.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dgvPricing = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tmrEditNextCell = New System.Windows.Forms.Timer(Me.components)
        Me.btnExport = New TELLERA.Common.Controls.Button
        Me.pnlGrouping.SuspendLayout()
        Me.pnlBuilding.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvPricing, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'cboCategoryRateSchedule
        '
        Me.cboCategoryRateSchedule.DisplayMember = "Description"
        Me.cboCategoryRateSchedule.InitialValueIsNothing = False
        Me.cboCategoryRateSchedule.Location = New System.Drawing.Point(108, 9)
        Me.cboCategoryRateSchedule.Name = "cboCategoryRateSchedule"
        Me.cboCategoryRateSchedule.PreventDropDown = False
        Me.cboCategoryRateSchedule.SelectNothingFlag = False
        Me.cboCategoryRateSchedule.Size = New System.Drawing.Size(200, 21)
        Me.cboCategoryRateSchedule.TabIndex = 0
        Me.cboCategoryRateSchedule.ValueMember = "ID"
        '
        'cboGrouping
        '
        Me.cboGrouping.DisplayMember = "Description"
        Me.cboGrouping.Enabled = False
        Me.cboGrouping.InitialValueIsNothing = False
        Me.cboGrouping.Location = New System.Drawing.Point(104, 0)
        Me.cboGrouping.Name = "cboGrouping"
        Me.cboGrouping.PreventDropDown = False
        Me.cboGrouping.SelectNothingFlag = False
        Me.cboGrouping.Size = New System.Drawing.Size(200, 21)
        Me.cboGrouping.TabIndex = 0
        Me.cboGrouping.ValueMember = "ID"
        '
        'lblCategoryRateSchedule
        '
        Me.lblCategoryRateSchedule.AutoEllipsis = True
        Me.lblCategoryRateSchedule.HighlightBorder = False
        Me.lblCategoryRateSchedule.Location = New System.Drawing.Point(4, 9)
        Me.lblCategoryRateSchedule.Name = "lblCategoryRateSchedule"
        Me.lblCategoryRateSchedule.Size = New System.Drawing.Size(100, 20)
        Me.lblCategoryRateSchedule.TabIndex = 2
        Me.lblCategoryRateSchedule.Text = "Category:"
        Me.lblCategoryRateSchedule.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGrouping
        '
        Me.lblGrouping.AutoEllipsis = True
        Me.lblGrouping.Enabled = False
        Me.lblGrouping.HighlightBorder = False
        Me.lblGrouping.Location = New System.Drawing.Point(0, 0)
        Me.lblGrouping.Name = "lblGrouping"
        Me.lblGrouping.Size = New System.Drawing.Size(100, 20)
        Me.lblGrouping.TabIndex = 3
        Me.lblGrouping.Text = "Grouping:"
        Me.lblGrouping.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnDisplay
        '
        Me.btnDisplay.AutoEllipsis = True
        Me.btnDisplay.Location = New System.Drawing.Point(312, 0)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(56, 21)
        Me.btnDisplay.TabIndex = 1
        Me.btnDisplay.Text = "&Display"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(536, 317)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "&Close"
        '
        'pnlGrouping
        '
        Me.pnlGrouping.Controls.Add(Me.lblGrouping)
        Me.pnlGrouping.Controls.Add(Me.btnDisplay)
        Me.pnlGrouping.Controls.Add(Me.cboGrouping)
        Me.pnlGrouping.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlGrouping.Location = New System.Drawing.Point(0, 26)
        Me.pnlGrouping.Name = "pnlGrouping"
        Me.pnlGrouping.Size = New System.Drawing.Size(607, 28)
        Me.pnlGrouping.TabIndex = 1
        '
        'pnlBuilding
        '
        Me.pnlBuilding.Controls.Add(Me.cboBuilding)
        Me.pnlBuilding.Controls.Add(Me.lblBuilding)
        Me.pnlBuilding.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlBuilding.Location = New System.Drawing.Point(0, 0)
        Me.pnlBuilding.Name = "pnlBuilding"
        Me.pnlBuilding.Size = New System.Drawing.Size(607, 26)
        Me.pnlBuilding.TabIndex = 0
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = CType(0, TELLERA.Common.Constants.BuildingViewType)
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = True
        Me.cboBuilding.Location = New System.Drawing.Point(104, 0)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(200, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(0, 0)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(100, 20)
        Me.lblBuilding.TabIndex = 4
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.Controls.Add(Me.dgvPricing)
        Me.Panel1.Controls.Add(Me.pnlGrouping)
        Me.Panel1.Controls.Add(Me.pnlBuilding)
        Me.Panel1.Location = New System.Drawing.Point(4, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(607, 276)
        Me.Panel1.TabIndex = 1
        '
        'dgvPricing
        '
        Me.dgvPricing.AllowUserToAddRows = False
        Me.dgvPricing.AllowUserToDeleteRows = False
        Me.dgvPricing.AllowUserToOrderColumns = True
        Me.dgvPricing.AllowUserToResizeRows = False
        Me.dgvPricing.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPricing.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPricing.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPricing.CheckBoxes = False
        Me.dgvPricing.ColorColumnWidth = 0.0!
        Me.dgvPricing.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[None]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPricing.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPricing.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPricing.ColumnsSaved = False
        Me.dgvPricing.ColumnsVisible = 10
        Me.dgvPricing.DateColumns = CType(resources.GetObject("dgvPricing.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.DateFormat = Nothing
        Me.dgvPricing.DecimalColumns = CType(resources.GetObject("dgvPricing.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPricing.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvPricing.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPricing.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvPricing.FrozenColumns = CType(resources.GetObject("dgvPricing.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.GroupBrowse = False
        Me.dgvPricing.HiddenColumns = CType(resources.GetObject("dgvPricing.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.IDColumn = 10
        Me.dgvPricing.IgnoreSpecialColumns = False
        Me.dgvPricing.Location = New System.Drawing.Point(0, 54)
        Me.dgvPricing.MoneyColumns = CType(resources.GetObject("dgvPricing.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.MultiSelect = False
        Me.dgvPricing.Name = "dgvPricing"
        Me.dgvPricing.Navigator = False
        Me.dgvPricing.NavigatorNode = Nothing
        Me.dgvPricing.Notifications = False
        Me.dgvPricing.PercentColumns = CType(resources.GetObject("dgvPricing.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.PickerName = Nothing
        Me.dgvPricing.ReadOnly = True
        Me.dgvPricing.RowHeadersVisible = False
        Me.dgvPricing.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPricing.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvPricing.RowTemplate.Height = 19
        Me.dgvPricing.SaveColumns = True
        Me.dgvPricing.SelectFirstRow = False
        Me.dgvPricing.SelectFirstRowValue = -9999
        Me.dgvPricing.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPricing.Size = New System.Drawing.Size(607, 222)
        Me.dgvPricing.StandardTab = True
        Me.dgvPricing.SubduedColumns = CType(resources.GetObject("dgvPricing.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.TabIndex = 3
        Me.dgvPricing.TimeColumns = CType(resources.GetObject("dgvPricing.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPricing.TimeFormat = Nothing
        Me.dgvPricing.WeekdayColumns = CType(resources.GetObject("dgvPricing.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tmrEditNextCell
        '
        Me.tmrEditNextCell.Interval = 1
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnExport.AutoEllipsis = True
        Me.btnExport.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnExport.Location = New System.Drawing.Point(4, 317)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 3
        Me.btnExport.Text = "&Export"
        '
        'frmEditPricing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(616, 343)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cboCategoryRateSchedule)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.lblCategoryRateSchedule)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(624, 376)
        Me.Name = "frmEditPricing"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Edit Pricing"
        Me.pnlGrouping.ResumeLayout(False)
        Me.pnlBuilding.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgvPricing, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cboCategoryRateSchedule As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboGrouping As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblCategoryRateSchedule As TELLERA.Common.Controls.Label
    Friend WithEvents lblGrouping As TELLERA.Common.Controls.Label
    Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents pnlGrouping As System.Windows.Forms.Panel
    Friend WithEvents pnlBuilding As System.Windows.Forms.Panel
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgvPricing As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tmrEditNextCell As System.Windows.Forms.Timer
    Friend WithEvents btnExport As TELLERA.Common.Controls.Button
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
End Class
