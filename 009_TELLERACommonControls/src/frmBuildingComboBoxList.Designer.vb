<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBuildingComboBoxList
    Inherits System.Windows.Forms.Form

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

    Friend WithEvents tabComboBox As System.Windows.Forms.TabControl
    Friend WithEvents tabBuildings As System.Windows.Forms.TabPage
    Friend WithEvents tabViews As System.Windows.Forms.TabPage
    Friend WithEvents tabAreas As System.Windows.Forms.TabPage
    Friend WithEvents dgvComboBoxList As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents pnlDone As System.Windows.Forms.Panel
    Friend WithEvents btnDone As TELLERA.Common.Controls.Button
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBuildingComboBoxList))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tabComboBox = New System.Windows.Forms.TabControl
        Me.tabBuildings = New System.Windows.Forms.TabPage
        Me.tabAreas = New System.Windows.Forms.TabPage
        Me.tabViews = New System.Windows.Forms.TabPage
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.pnlDone = New System.Windows.Forms.Panel
        Me.btnDone = New TELLERA.Common.Controls.Button
        Me.dgvComboBoxList = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Button1 = New TELLERA.Common.Controls.Button
        Me.tabComboBox.SuspendLayout()
        Me.pnlDone.SuspendLayout()
        CType(Me.dgvComboBoxList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tabComboBox
        '
        Me.tabComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabComboBox.Controls.Add(Me.tabBuildings)
        Me.tabComboBox.Controls.Add(Me.tabAreas)
        Me.tabComboBox.Controls.Add(Me.tabViews)
        Me.tabComboBox.Location = New System.Drawing.Point(2, 2)
        Me.tabComboBox.Name = "tabComboBox"
        Me.tabComboBox.SelectedIndex = 0
        Me.tabComboBox.Size = New System.Drawing.Size(200, 21)
        Me.tabComboBox.TabIndex = 1
        '
        'tabBuildings
        '
        Me.tabBuildings.BackColor = System.Drawing.SystemColors.Control
        Me.tabBuildings.Location = New System.Drawing.Point(4, 22)
        Me.tabBuildings.Name = "tabBuildings"
        Me.tabBuildings.Size = New System.Drawing.Size(192, 0)
        Me.tabBuildings.TabIndex = 0
        Me.tabBuildings.Text = "Buildings"
        '
        'tabAreas
        '
        Me.tabAreas.BackColor = System.Drawing.SystemColors.Control
        Me.tabAreas.Location = New System.Drawing.Point(4, 22)
        Me.tabAreas.Name = "tabAreas"
        Me.tabAreas.Size = New System.Drawing.Size(192, 0)
        Me.tabAreas.TabIndex = 2
        Me.tabAreas.Text = "Areas"
        '
        'tabViews
        '
        Me.tabViews.BackColor = System.Drawing.SystemColors.Control
        Me.tabViews.Location = New System.Drawing.Point(4, 22)
        Me.tabViews.Name = "tabViews"
        Me.tabViews.Size = New System.Drawing.Size(192, 0)
        Me.tabViews.TabIndex = 1
        Me.tabViews.Text = "Views"
        '
        'pnlDone
        '
        Me.pnlDone.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlDone.BackColor = System.Drawing.SystemColors.Control
        Me.pnlDone.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlDone.Controls.Add(Me.btnDone)
        Me.pnlDone.Location = New System.Drawing.Point(0, 349)
        Me.pnlDone.Name = "pnlDone"
        Me.pnlDone.Size = New System.Drawing.Size(204, 27)
        Me.pnlDone.TabIndex = 59
        Me.pnlDone.Visible = False
        '
        'btnDone
        '
        Me.btnDone.AutoEllipsis = True
        Me.btnDone.Location = New System.Drawing.Point(2, 1)
        Me.btnDone.Name = "btnDone"
        Me.btnDone.Size = New System.Drawing.Size(68, 23)
        Me.btnDone.TabIndex = 0
        Me.btnDone.Text = "&Done"
        Me.btnDone.UseVisualStyleBackColor = True
        '
        'dgvComboBoxList
        '
        Me.dgvComboBoxList.AllowUserToAddRows = False
        Me.dgvComboBoxList.AllowUserToDeleteRows = False
        Me.dgvComboBoxList.AllowUserToOrderColumns = True
        Me.dgvComboBoxList.AllowUserToResizeRows = False
        Me.dgvComboBoxList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvComboBoxList.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvComboBoxList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvComboBoxList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvComboBoxList.CheckBoxes = False
        Me.dgvComboBoxList.ColorColumnWidth = 0.0!
        Me.dgvComboBoxList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvComboBoxList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvComboBoxList.ColumnHeadersVisible = False
        Me.dgvComboBoxList.ColumnsSaved = False
        Me.dgvComboBoxList.ColumnsVisible = 1
        Me.dgvComboBoxList.DateColumns = CType(resources.GetObject("dgvComboBoxList.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComboBoxList.DateFormat = Nothing
        Me.dgvComboBoxList.DecimalColumns = CType(resources.GetObject("dgvComboBoxList.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComboBoxList.DecimalPlaces = 2
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvComboBoxList.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvComboBoxList.FrozenColumns = CType(resources.GetObject("dgvComboBoxList.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComboBoxList.GroupBrowse = False
        Me.dgvComboBoxList.HiddenColumns = CType(resources.GetObject("dgvComboBoxList.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComboBoxList.IDColumn = 1
        Me.dgvComboBoxList.IgnoreSpecialColumns = False
        Me.dgvComboBoxList.Location = New System.Drawing.Point(0, 22)
        Me.dgvComboBoxList.MoneyColumns = CType(resources.GetObject("dgvComboBoxList.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComboBoxList.MultiSelect = False
        Me.dgvComboBoxList.Name = "dgvComboBoxList"
        Me.dgvComboBoxList.Navigator = False
        Me.dgvComboBoxList.NavigatorNode = Nothing
        Me.dgvComboBoxList.Notifications = False
        Me.dgvComboBoxList.PercentColumns = CType(resources.GetObject("dgvComboBoxList.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComboBoxList.PickerName = Nothing
        Me.dgvComboBoxList.ReadOnly = True
        Me.dgvComboBoxList.RowHeadersVisible = False
        Me.dgvComboBoxList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvComboBoxList.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvComboBoxList.RowTemplate.Height = 19
        Me.dgvComboBoxList.SaveColumns = True
        Me.dgvComboBoxList.SelectFirstRow = False
        Me.dgvComboBoxList.SelectFirstRowValue = -9999
        Me.dgvComboBoxList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvComboBoxList.Size = New System.Drawing.Size(204, 354)
        Me.dgvComboBoxList.StandardTab = True
        Me.dgvComboBoxList.SubduedColumns = CType(resources.GetObject("dgvComboBoxList.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComboBoxList.TabIndex = 0
        Me.dgvComboBoxList.TimeColumns = CType(resources.GetObject("dgvComboBoxList.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComboBoxList.TimeFormat = Nothing
        Me.dgvComboBoxList.WeekdayColumns = CType(resources.GetObject("dgvComboBoxList.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Enabled = False
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(204, 376)
        Me.Button1.TabIndex = 58
        Me.Button1.UseVisualStyleBackColor = False
        '
        'frmBuildingComboBoxList
        '
        Me.AcceptButton = Me.btnDone
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(204, 376)
        Me.Controls.Add(Me.pnlDone)
        Me.Controls.Add(Me.dgvComboBoxList)
        Me.Controls.Add(Me.tabComboBox)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBuildingComboBoxList"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "frmBuildingComboBoxList"
        Me.TopMost = True
        Me.tabComboBox.ResumeLayout(False)
        Me.pnlDone.ResumeLayout(False)
        CType(Me.dgvComboBoxList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
