<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmGroupInfo
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGroupInfo))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.tabGroup = New System.Windows.Forms.TabControl()
        Me.tabProperties = New System.Windows.Forms.TabPage()
        Me.dgvProperties = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabUDFs = New System.Windows.Forms.TabPage()
        Me.dgvUDFs = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabComments = New System.Windows.Forms.TabPage()
        Me.dgvComments = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.tabGroup.SuspendLayout()
        Me.tabProperties.SuspendLayout()
        CType(Me.dgvProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabUDFs.SuspendLayout()
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabComments.SuspendLayout()
        CType(Me.dgvComments, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.Location = New System.Drawing.Point(437, 384)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'tabGroup
        '
        Me.tabGroup.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tabGroup.Controls.Add(Me.tabProperties)
        Me.tabGroup.Controls.Add(Me.tabUDFs)
        Me.tabGroup.Controls.Add(Me.tabComments)
        Me.tabGroup.Location = New System.Drawing.Point(4, 4)
        Me.tabGroup.Name = "tabGroup"
        Me.tabGroup.SelectedIndex = 0
        Me.tabGroup.Size = New System.Drawing.Size(508, 374)
        Me.tabGroup.TabIndex = 1
        '
        'tabProperties
        '
        Me.tabProperties.Controls.Add(Me.dgvProperties)
        Me.tabProperties.Location = New System.Drawing.Point(4, 22)
        Me.tabProperties.Name = "tabProperties"
        Me.tabProperties.Padding = New System.Windows.Forms.Padding(3)
        Me.tabProperties.Size = New System.Drawing.Size(500, 348)
        Me.tabProperties.TabIndex = 0
        Me.tabProperties.Text = "Properties"
        Me.tabProperties.UseVisualStyleBackColor = True
        '
        'dgvProperties
        '
        Me.dgvProperties.AllowUserToAddRows = False
        Me.dgvProperties.AllowUserToDeleteRows = False
        Me.dgvProperties.AllowUserToOrderColumns = True
        Me.dgvProperties.AllowUserToResizeRows = False
        Me.dgvProperties.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvProperties.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvProperties.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvProperties.CheckBoxes = False
        Me.dgvProperties.ColorColumnWidth = 0.0!
        Me.dgvProperties.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProperties.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvProperties.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvProperties.ColumnsSaved = False
        Me.dgvProperties.ColumnsVisible = 2
        Me.dgvProperties.DateColumns = CType(resources.GetObject("dgvProperties.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.DateFormat = Nothing
        Me.dgvProperties.DecimalColumns = CType(resources.GetObject("dgvProperties.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvProperties.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvProperties.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvProperties.FrozenColumns = CType(resources.GetObject("dgvProperties.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.GroupBrowse = False
        Me.dgvProperties.HiddenColumns = CType(resources.GetObject("dgvProperties.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.IDColumn = 2
        Me.dgvProperties.IgnoreSpecialColumns = False
        Me.dgvProperties.Location = New System.Drawing.Point(3, 3)
        Me.dgvProperties.MoneyColumns = CType(resources.GetObject("dgvProperties.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.Name = "dgvProperties"
        Me.dgvProperties.Navigator = False
        Me.dgvProperties.NavigatorNode = Nothing
        Me.dgvProperties.Notifications = False
        Me.dgvProperties.PercentColumns = CType(resources.GetObject("dgvProperties.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.PickerName = Nothing
        Me.dgvProperties.ReadOnly = True
        Me.dgvProperties.RowHeadersVisible = False
        Me.dgvProperties.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvProperties.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvProperties.RowTemplate.Height = 19
        Me.dgvProperties.SaveColumns = True
        Me.dgvProperties.SelectFirstRow = False
        Me.dgvProperties.SelectFirstRowValue = -9999
        Me.dgvProperties.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvProperties.Size = New System.Drawing.Size(494, 342)
        Me.dgvProperties.StandardTab = True
        Me.dgvProperties.SubduedColumns = CType(resources.GetObject("dgvProperties.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.TabIndex = 0
        Me.dgvProperties.TimeColumns = CType(resources.GetObject("dgvProperties.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvProperties.TimeFormat = Nothing
        Me.dgvProperties.WeekdayColumns = CType(resources.GetObject("dgvProperties.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabUDFs
        '
        Me.tabUDFs.Controls.Add(Me.dgvUDFs)
        Me.tabUDFs.Location = New System.Drawing.Point(4, 22)
        Me.tabUDFs.Name = "tabUDFs"
        Me.tabUDFs.Padding = New System.Windows.Forms.Padding(3)
        Me.tabUDFs.Size = New System.Drawing.Size(500, 348)
        Me.tabUDFs.TabIndex = 1
        Me.tabUDFs.Text = "User Defined Fields"
        Me.tabUDFs.UseVisualStyleBackColor = True
        '
        'dgvUDFs
        '
        Me.dgvUDFs.AllowUserToAddRows = False
        Me.dgvUDFs.AllowUserToDeleteRows = False
        Me.dgvUDFs.AllowUserToOrderColumns = True
        Me.dgvUDFs.AllowUserToResizeRows = False
        Me.dgvUDFs.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvUDFs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvUDFs.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvUDFs.CheckBoxes = False
        Me.dgvUDFs.ColorColumnWidth = 0.0!
        Me.dgvUDFs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvUDFs.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUDFs.ColumnsSaved = False
        Me.dgvUDFs.ColumnsVisible = 3
        Me.dgvUDFs.DateColumns = CType(resources.GetObject("dgvUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DateFormat = Nothing
        Me.dgvUDFs.DecimalColumns = CType(resources.GetObject("dgvUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUDFs.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvUDFs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvUDFs.FrozenColumns = CType(resources.GetObject("dgvUDFs.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.GroupBrowse = False
        Me.dgvUDFs.HiddenColumns = CType(resources.GetObject("dgvUDFs.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.IDColumn = 3
        Me.dgvUDFs.IgnoreSpecialColumns = False
        Me.dgvUDFs.Location = New System.Drawing.Point(3, 3)
        Me.dgvUDFs.MoneyColumns = CType(resources.GetObject("dgvUDFs.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.Name = "dgvUDFs"
        Me.dgvUDFs.Navigator = False
        Me.dgvUDFs.NavigatorNode = Nothing
        Me.dgvUDFs.Notifications = False
        Me.dgvUDFs.PercentColumns = CType(resources.GetObject("dgvUDFs.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.PickerName = Nothing
        Me.dgvUDFs.ReadOnly = True
        Me.dgvUDFs.RowHeadersVisible = False
        Me.dgvUDFs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvUDFs.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvUDFs.RowTemplate.Height = 19
        Me.dgvUDFs.SaveColumns = True
        Me.dgvUDFs.SelectFirstRow = False
        Me.dgvUDFs.SelectFirstRowValue = -9999
        Me.dgvUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUDFs.Size = New System.Drawing.Size(494, 342)
        Me.dgvUDFs.StandardTab = True
        Me.dgvUDFs.SubduedColumns = CType(resources.GetObject("dgvUDFs.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TabIndex = 0
        Me.dgvUDFs.TimeColumns = CType(resources.GetObject("dgvUDFs.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUDFs.TimeFormat = Nothing
        Me.dgvUDFs.WeekdayColumns = CType(resources.GetObject("dgvUDFs.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'tabComments
        '
        Me.tabComments.Controls.Add(Me.dgvComments)
        Me.tabComments.Location = New System.Drawing.Point(4, 22)
        Me.tabComments.Name = "tabComments"
        Me.tabComments.Padding = New System.Windows.Forms.Padding(3)
        Me.tabComments.Size = New System.Drawing.Size(500, 348)
        Me.tabComments.TabIndex = 2
        Me.tabComments.Text = "Comments"
        Me.tabComments.UseVisualStyleBackColor = True
        '
        'dgvComments
        '
        Me.dgvComments.AllowUserToAddRows = False
        Me.dgvComments.AllowUserToDeleteRows = False
        Me.dgvComments.AllowUserToOrderColumns = True
        Me.dgvComments.AllowUserToResizeRows = False
        Me.dgvComments.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvComments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvComments.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvComments.CheckBoxes = False
        Me.dgvComments.ColorColumnWidth = 0.0!
        Me.dgvComments.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvComments.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvComments.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvComments.ColumnsSaved = False
        Me.dgvComments.ColumnsVisible = 4
        Me.dgvComments.DateColumns = CType(resources.GetObject("dgvComments.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.DateFormat = Nothing
        Me.dgvComments.DecimalColumns = CType(resources.GetObject("dgvComments.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvComments.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvComments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvComments.FrozenColumns = CType(resources.GetObject("dgvComments.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.GroupBrowse = False
        Me.dgvComments.HiddenColumns = CType(resources.GetObject("dgvComments.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.IDColumn = 4
        Me.dgvComments.IgnoreSpecialColumns = False
        Me.dgvComments.Location = New System.Drawing.Point(3, 3)
        Me.dgvComments.MoneyColumns = CType(resources.GetObject("dgvComments.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.Name = "dgvComments"
        Me.dgvComments.Navigator = False
        Me.dgvComments.NavigatorNode = Nothing
        Me.dgvComments.Notifications = False
        Me.dgvComments.PercentColumns = CType(resources.GetObject("dgvComments.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.PickerName = Nothing
        Me.dgvComments.ReadOnly = True
        Me.dgvComments.RowHeadersVisible = False
        Me.dgvComments.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvComments.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvComments.RowTemplate.Height = 19
        Me.dgvComments.SaveColumns = True
        Me.dgvComments.SelectFirstRow = False
        Me.dgvComments.SelectFirstRowValue = -9999
        Me.dgvComments.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvComments.Size = New System.Drawing.Size(494, 342)
        Me.dgvComments.StandardTab = True
        Me.dgvComments.SubduedColumns = CType(resources.GetObject("dgvComments.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.TabIndex = 0
        Me.dgvComments.TimeColumns = CType(resources.GetObject("dgvComments.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvComments.TimeFormat = Nothing
        Me.dgvComments.WeekdayColumns = CType(resources.GetObject("dgvComments.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmGroupInfo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(515, 410)
        Me.Controls.Add(Me.tabGroup)
        Me.Controls.Add(Me.btnClose)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(531, 446)
        Me.Name = "frmGroupInfo"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Group"
        Me.tabGroup.ResumeLayout(False)
        Me.tabProperties.ResumeLayout(False)
        CType(Me.dgvProperties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUDFs.ResumeLayout(False)
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabComments.ResumeLayout(False)
        CType(Me.dgvComments, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents tabGroup As System.Windows.Forms.TabControl
    Friend WithEvents tabProperties As System.Windows.Forms.TabPage
    Friend WithEvents tabUDFs As System.Windows.Forms.TabPage
    Friend WithEvents tabComments As System.Windows.Forms.TabPage
    Friend WithEvents dgvProperties As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvUDFs As TELLERA.Common.Controls.DataGridView
    Friend WithEvents dgvComments As TELLERA.Common.Controls.DataGridView
End Class
