Partial Class frmRegistryBrowse
    Inherits GenericForm

    Friend WithEvents dgvRegistry As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents cboArea As TELLERA.Common.Controls.ComboBox
    Friend WithEvents tabParameters As System.Windows.Forms.TabControl
    Friend WithEvents tabTELLERA As System.Windows.Forms.TabPage
    Friend WithEvents tabVirtual As System.Windows.Forms.TabPage
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents tabAllApplications As System.Windows.Forms.TabPage
    Friend WithEvents tabKiosk As System.Windows.Forms.TabPage

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistryBrowse))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvRegistry = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnEdit = New TELLERA.Common.Controls.Button
        Me.btnPrint = New TELLERA.Common.Controls.Button
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.cboArea = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.tabParameters = New System.Windows.Forms.TabControl
        Me.tabTELLERA = New System.Windows.Forms.TabPage
        Me.tabVirtual = New System.Windows.Forms.TabPage
        Me.tabKiosk = New System.Windows.Forms.TabPage
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.tabAllApplications = New System.Windows.Forms.TabPage
        CType(Me.dgvRegistry, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabParameters.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'dgvRegistry
        '
        Me.dgvRegistry.AllowUserToAddRows = False
        Me.dgvRegistry.AllowUserToDeleteRows = False
        Me.dgvRegistry.AllowUserToOrderColumns = True
        Me.dgvRegistry.AllowUserToResizeRows = False
        Me.dgvRegistry.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRegistry.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRegistry.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRegistry.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvRegistry.CheckBoxes = False
        Me.dgvRegistry.ColorColumnWidth = 0.0!
        Me.dgvRegistry.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRegistry.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvRegistry.ColumnsSaved = False
        Me.dgvRegistry.ColumnsVisible = 3
        Me.dgvRegistry.DateColumns = CType(resources.GetObject("dgvRegistry.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRegistry.DateFormat = Nothing
        Me.dgvRegistry.DecimalColumns = CType(resources.GetObject("dgvRegistry.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRegistry.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRegistry.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvRegistry.FrozenColumns = CType(resources.GetObject("dgvRegistry.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRegistry.GroupBrowse = False
        Me.dgvRegistry.HiddenColumns = CType(resources.GetObject("dgvRegistry.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRegistry.IDColumn = 3
        Me.dgvRegistry.IgnoreSpecialColumns = False
        Me.dgvRegistry.Location = New System.Drawing.Point(20, 56)
        Me.dgvRegistry.MoneyColumns = CType(resources.GetObject("dgvRegistry.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRegistry.MultiSelect = False
        Me.dgvRegistry.Name = "dgvRegistry"
        Me.dgvRegistry.Navigator = False
        Me.dgvRegistry.NavigatorNode = Nothing
        Me.dgvRegistry.Notifications = False
        Me.dgvRegistry.PercentColumns = CType(resources.GetObject("dgvRegistry.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRegistry.PickerName = Nothing
        Me.dgvRegistry.ReadOnly = True
        Me.dgvRegistry.RowHeadersVisible = False
        Me.dgvRegistry.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvRegistry.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvRegistry.RowTemplate.Height = 19
        Me.dgvRegistry.SaveColumns = True
        Me.dgvRegistry.SelectFirstRow = False
        Me.dgvRegistry.SelectFirstRowValue = -9999
        Me.dgvRegistry.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRegistry.Size = New System.Drawing.Size(536, 232)
        Me.dgvRegistry.StandardTab = True
        Me.dgvRegistry.SubduedColumns = CType(resources.GetObject("dgvRegistry.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRegistry.TabIndex = 0
        Me.dgvRegistry.TimeColumns = CType(resources.GetObject("dgvRegistry.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRegistry.TimeFormat = Nothing
        Me.dgvRegistry.WeekdayColumns = CType(resources.GetObject("dgvRegistry.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(564, 56)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "&Edit"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.Location = New System.Drawing.Point(564, 80)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 24)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "&Print"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(564, 265)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "&Close"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(20, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 20)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Area:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboArea
        '
        Me.cboArea.DisplayMember = "Description"
        Me.cboArea.InitialValueIsNothing = False
        Me.cboArea.Location = New System.Drawing.Point(60, 32)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.PreventDropDown = False
        Me.cboArea.SelectNothingFlag = False
        Me.cboArea.Size = New System.Drawing.Size(168, 21)
        Me.cboArea.TabIndex = 5
        Me.cboArea.ValueMember = "ID"
        '
        'tabParameters
        '
        Me.tabParameters.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabParameters.Controls.Add(Me.tabAllApplications)
        Me.tabParameters.Controls.Add(Me.tabTELLERA)
        Me.tabParameters.Controls.Add(Me.tabVirtual)
        Me.tabParameters.Controls.Add(Me.tabKiosk)
        Me.tabParameters.Location = New System.Drawing.Point(8, 4)
        Me.tabParameters.Name = "tabParameters"
        Me.tabParameters.SelectedIndex = 0
        Me.tabParameters.Size = New System.Drawing.Size(640, 292)
        Me.tabParameters.TabIndex = 6
        '
        'tabTELLERA
        '
        Me.tabTELLERA.Location = New System.Drawing.Point(4, 22)
        Me.tabTELLERA.Name = "tabTELLERA"
        Me.tabTELLERA.Size = New System.Drawing.Size(632, 266)
        Me.tabTELLERA.TabIndex = 0
        Me.tabTELLERA.Text = "Desktop Client"
        '
        'tabVirtual
        '
        Me.tabVirtual.Location = New System.Drawing.Point(4, 22)
        Me.tabVirtual.Name = "tabVirtual"
        Me.tabVirtual.Size = New System.Drawing.Size(632, 266)
        Me.tabVirtual.TabIndex = 1
        Me.tabVirtual.Text = "Everyday User Applications"
        '
        'tabKiosk
        '
        Me.tabKiosk.Location = New System.Drawing.Point(4, 22)
        Me.tabKiosk.Name = "tabKiosk"
        Me.tabKiosk.Size = New System.Drawing.Size(632, 266)
        Me.tabKiosk.TabIndex = 2
        Me.tabKiosk.Text = "Kiosk"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(248, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 20)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "Filter:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(286, 32)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(187, 20)
        Me.txtSearch.TabIndex = 6
        '
        'tabAllApplications
        '
        Me.tabAllApplications.BackColor = System.Drawing.SystemColors.Control
        Me.tabAllApplications.Location = New System.Drawing.Point(4, 22)
        Me.tabAllApplications.Name = "tabAllApplications"
        Me.tabAllApplications.Padding = New System.Windows.Forms.Padding(3)
        Me.tabAllApplications.Size = New System.Drawing.Size(632, 266)
        Me.tabAllApplications.TabIndex = 3
        Me.tabAllApplications.Text = "All Applications"
        '
        'frmRegistryBrowse
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(652, 302)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboArea)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.dgvRegistry)
        Me.Controls.Add(Me.tabParameters)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(660, 324)
        Me.Name = "frmRegistryBrowse"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Parameters"
        CType(Me.dgvRegistry, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabParameters.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
