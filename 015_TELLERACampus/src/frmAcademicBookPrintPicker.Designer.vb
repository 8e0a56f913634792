<CompilerServices.DesignerGenerated()> _
Partial Class frmAcademicBookPrintPicker
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAcademicBookPrintPicker))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvPicker = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.btnSelectAll = New TELLERA.Common.Controls.Button
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button
        Me.lblStartTime = New TELLERA.Common.Controls.Label
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown
        Me.timEndTime = New TELLERA.Common.Controls.TimeDropDown
        Me.Label1 = New TELLERA.Common.Controls.Label
        CType(Me.dgvPicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvPicker
        '
        Me.dgvPicker.AllowUserToAddRows = False
        Me.dgvPicker.AllowUserToDeleteRows = False
        Me.dgvPicker.AllowUserToOrderColumns = True
        Me.dgvPicker.AllowUserToResizeRows = False
        Me.dgvPicker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvPicker.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPicker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPicker.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPicker.CheckBoxes = True
        Me.dgvPicker.ColorColumnWidth = 0.0!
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
        Me.dgvPicker.FrozenColumns = CType(resources.GetObject("dgvPicker.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.GroupBrowse = False
        Me.dgvPicker.HiddenColumns = CType(resources.GetObject("dgvPicker.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.IDColumn = -9999
        Me.dgvPicker.IgnoreSpecialColumns = False
        Me.dgvPicker.Location = New System.Drawing.Point(3, 31)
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
        Me.dgvPicker.Size = New System.Drawing.Size(424, 239)
        Me.dgvPicker.StandardTab = True
        Me.dgvPicker.SubduedColumns = CType(resources.GetObject("dgvPicker.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.TabIndex = 0
        Me.dgvPicker.TimeColumns = CType(resources.GetObject("dgvPicker.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.TimeFormat = Nothing
        Me.dgvPicker.WeekdayColumns = CType(resources.GetObject("dgvPicker.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(352, 276)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(271, 276)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(3, 276)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 3
        Me.btnSelectAll.Text = "&Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(84, 276)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAll.TabIndex = 4
        Me.btnUnselectAll.Text = "&Unselect All"
        Me.btnUnselectAll.UseVisualStyleBackColor = True
        '
        'lblStartTime
        '
        Me.lblStartTime.AutoEllipsis = True
        Me.lblStartTime.AutoSize = True
        Me.lblStartTime.HighlightBorder = False
        Me.lblStartTime.Location = New System.Drawing.Point(8, 9)
        Me.lblStartTime.Name = "lblStartTime"
        Me.lblStartTime.Size = New System.Drawing.Size(58, 13)
        Me.lblStartTime.TabIndex = 5
        Me.lblStartTime.Text = "Start Time:"
        Me.lblStartTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timStartTime
        '
        Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.StartTime
        Me.timStartTime.Location = New System.Drawing.Point(72, 6)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(99, 20)
        Me.timStartTime.TabIndex = 6
        Me.timStartTime.TimeFormat = "h:mm tt"
        Me.timStartTime.TimeInterval = Nothing
        Me.timStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'timEndTime
        '
        Me.timEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.EndTime
        Me.timEndTime.Location = New System.Drawing.Point(247, 6)
        Me.timEndTime.LockTimeSelection = False
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New System.Drawing.Size(99, 20)
        Me.timEndTime.TabIndex = 8
        Me.timEndTime.TimeFormat = "h:mm tt"
        Me.timEndTime.TimeInterval = Nothing
        Me.timEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(183, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "End Time:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAcademicBookPrintPicker
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(430, 301)
        Me.Controls.Add(Me.timEndTime)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.timStartTime)
        Me.Controls.Add(Me.lblStartTime)
        Me.Controls.Add(Me.btnUnselectAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dgvPicker)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmAcademicBookPrintPicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Rooms"
        CType(Me.dgvPicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgvPicker As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents lblStartTime As TELLERA.Common.Controls.Label
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
End Class
