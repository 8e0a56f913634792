<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFeatureResourcePicker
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
    Friend WithEvents cboGrouping As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvResources As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelect As TELLERA.Common.Controls.Button
    Friend WithEvents pnlResources As System.Windows.Forms.Panel
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents cboCategory As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFeatureResourcePicker))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cboGrouping = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.dgvResources = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnSelect = New TELLERA.Common.Controls.Button()
        Me.pnlResources = New System.Windows.Forms.Panel()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.cboCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlResources.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'cboGrouping
        '
        Me.cboGrouping.DisplayMember = "Description"
        Me.cboGrouping.InitialValueIsNothing = False
        Me.cboGrouping.Location = New System.Drawing.Point(108, 35)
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
        Me.Label1.Location = New System.Drawing.Point(8, 35)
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvResources.ColumnsSaved = False
        Me.dgvResources.ColumnsVisible = 1
        Me.dgvResources.DateColumns = CType(resources.GetObject("dgvResources.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DateFormat = Nothing
        Me.dgvResources.DecimalColumns = CType(resources.GetObject("dgvResources.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.DecimalPlaces = 2
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvResources.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvResources.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvResources.FrozenColumns = CType(resources.GetObject("dgvResources.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.GroupBrowse = False
        Me.dgvResources.HiddenColumns = CType(resources.GetObject("dgvResources.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.IDColumn = 1
        Me.dgvResources.IgnoreSpecialColumns = False
        Me.dgvResources.Location = New System.Drawing.Point(0, 0)
        Me.dgvResources.MoneyColumns = CType(resources.GetObject("dgvResources.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.MultiSelect = False
        Me.dgvResources.Name = "dgvResources"
        Me.dgvResources.Navigator = False
        Me.dgvResources.NavigatorNode = Nothing
        Me.dgvResources.Notifications = False
        Me.dgvResources.PercentColumns = CType(resources.GetObject("dgvResources.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvResources.PickerName = Nothing
        Me.dgvResources.ReadOnly = True
        Me.dgvResources.RowHeadersVisible = False
        Me.dgvResources.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvResources.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvResources.RowTemplate.Height = 19
        Me.dgvResources.SaveColumns = True
        Me.dgvResources.SelectFirstRow = False
        Me.dgvResources.SelectFirstRowValue = -9999
        Me.dgvResources.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvResources.Size = New System.Drawing.Size(308, 238)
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
        Me.btnCancel.Location = New System.Drawing.Point(244, 332)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Cancel"
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.AutoEllipsis = True
        Me.btnSelect.Location = New System.Drawing.Point(160, 332)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 4
        Me.btnSelect.Text = "&Select"
        '
        'pnlResources
        '
        Me.pnlResources.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.pnlResources.Controls.Add(Me.dgvResources)
        Me.pnlResources.Location = New System.Drawing.Point(11, 88)
        Me.pnlResources.Name = "pnlResources"
        Me.pnlResources.Size = New System.Drawing.Size(308, 238)
        Me.pnlResources.TabIndex = 3
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(108, 62)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(211, 20)
        Me.txtSearch.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(8, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(32, 13)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Filter:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCategory
        '
        Me.cboCategory.DisplayMember = "Description"
        Me.cboCategory.InitialValueIsNothing = False
        Me.cboCategory.Location = New System.Drawing.Point(108, 8)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.PreventDropDown = False
        Me.cboCategory.SelectNothingFlag = False
        Me.cboCategory.Size = New System.Drawing.Size(211, 21)
        Me.cboCategory.TabIndex = 16
        Me.cboCategory.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 17
        Me.Label2.Text = "Category:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmFeatureResourcePicker
        '
        Me.AcceptButton = Me.btnSelect
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(328, 362)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pnlResources)
        Me.Controls.Add(Me.cboGrouping)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSelect)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(336, 396)
        Me.Name = "frmFeatureResourcePicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Resource Selector"
        CType(Me.dgvResources, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlResources.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
