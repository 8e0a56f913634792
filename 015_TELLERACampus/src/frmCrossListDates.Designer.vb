<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCrossListDates
    Inherits TELLERA.Common.BaseObjects.GenericForm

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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCrossListDates))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.gbCrossListDates = New System.Windows.Forms.GroupBox
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button
        Me.btnSelectAll = New TELLERA.Common.Controls.Button
        Me.dgvCrossListDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.gbCrossListDates.SuspendLayout()
        CType(Me.dgvCrossListDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gbCrossListDates
        '
        Me.gbCrossListDates.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.gbCrossListDates.Controls.Add(Me.btnUnselectAll)
        Me.gbCrossListDates.Controls.Add(Me.btnSelectAll)
        Me.gbCrossListDates.Controls.Add(Me.dgvCrossListDates)
        Me.gbCrossListDates.Location = New System.Drawing.Point(3, 12)
        Me.gbCrossListDates.Name = "gbCrossListDates"
        Me.gbCrossListDates.Size = New System.Drawing.Size(763, 355)
        Me.gbCrossListDates.TabIndex = 22
        Me.gbCrossListDates.TabStop = False
        Me.gbCrossListDates.Text = "Apply Changes To Related Course Dates (Checked Items Will Be Changed)"
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(87, 326)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAll.TabIndex = 25
        Me.btnUnselectAll.Text = "&Unselect All"
        Me.btnUnselectAll.UseVisualStyleBackColor = True
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(6, 326)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 24
        Me.btnSelectAll.Text = "&Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'dgvCrossListDates
        '
        Me.dgvCrossListDates.AllowUserToAddRows = False
        Me.dgvCrossListDates.AllowUserToDeleteRows = False
        Me.dgvCrossListDates.AllowUserToOrderColumns = True
        Me.dgvCrossListDates.AllowUserToResizeRows = False
        Me.dgvCrossListDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvCrossListDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCrossListDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCrossListDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCrossListDates.CheckBoxes = True
        Me.dgvCrossListDates.ColorColumnWidth = 0.0!
        Me.dgvCrossListDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[None]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCrossListDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvCrossListDates.ColumnsSaved = False
        Me.dgvCrossListDates.ColumnsVisible = 13
        Me.dgvCrossListDates.DateColumns = CType(resources.GetObject("dgvCrossListDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.DateFormat = Nothing
        Me.dgvCrossListDates.DecimalColumns = CType(resources.GetObject("dgvCrossListDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.DecimalPlaces = 2
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCrossListDates.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvCrossListDates.FrozenColumns = CType(resources.GetObject("dgvCrossListDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.GroupBrowse = False
        Me.dgvCrossListDates.HiddenColumns = CType(resources.GetObject("dgvCrossListDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.IDColumn = 13
        Me.dgvCrossListDates.IgnoreSpecialColumns = False
        Me.dgvCrossListDates.Location = New System.Drawing.Point(6, 19)
        Me.dgvCrossListDates.MoneyColumns = CType(resources.GetObject("dgvCrossListDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.Name = "dgvCrossListDates"
        Me.dgvCrossListDates.Navigator = False
        Me.dgvCrossListDates.NavigatorNode = Nothing
        Me.dgvCrossListDates.Notifications = False
        Me.dgvCrossListDates.PercentColumns = CType(resources.GetObject("dgvCrossListDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.PickerName = Nothing
        Me.dgvCrossListDates.ReadOnly = True
        Me.dgvCrossListDates.RowHeadersVisible = False
        Me.dgvCrossListDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCrossListDates.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCrossListDates.RowTemplate.Height = 19
        Me.dgvCrossListDates.SaveColumns = True
        Me.dgvCrossListDates.SelectFirstRow = False
        Me.dgvCrossListDates.SelectFirstRowValue = -9999
        Me.dgvCrossListDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCrossListDates.Size = New System.Drawing.Size(751, 301)
        Me.dgvCrossListDates.StandardTab = True
        Me.dgvCrossListDates.SubduedColumns = CType(resources.GetObject("dgvCrossListDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.TabIndex = 1
        Me.dgvCrossListDates.TimeColumns = CType(resources.GetObject("dgvCrossListDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCrossListDates.TimeFormat = Nothing
        Me.dgvCrossListDates.WeekdayColumns = CType(resources.GetObject("dgvCrossListDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(691, 373)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 23
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(610, 373)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 24
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmCrossListDates
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(769, 399)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.gbCrossListDates)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(777, 433)
        Me.Name = "frmCrossListDates"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Related Course Dates"
        Me.gbCrossListDates.ResumeLayout(False)
        CType(Me.dgvCrossListDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbCrossListDates As System.Windows.Forms.GroupBox
    Friend WithEvents dgvCrossListDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
End Class
