<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupBookings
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportSetupBookings))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvBookings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnGoTo = New TELLERA.Common.Controls.Button()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.btnChangeStatus = New TELLERA.Common.Controls.Button()
        Me.btnEmail = New TELLERA.Common.Controls.Button()
        Me.btnSelectAll = New TELLERA.Common.Controls.Button()
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button()
        Me.btnRefresh = New TELLERA.Common.Controls.Button()
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvBookings
        '
        Me.dgvBookings.AllowUserToAddRows = False
        Me.dgvBookings.AllowUserToDeleteRows = False
        Me.dgvBookings.AllowUserToOrderColumns = True
        Me.dgvBookings.AllowUserToResizeRows = False
        Me.dgvBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBookings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBookings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookings.CheckBoxes = False
        Me.dgvBookings.ColorColumnWidth = 0.0!
        Me.dgvBookings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvBookings.ColumnsSaved = False
        Me.dgvBookings.ColumnsVisible = 11
        Me.dgvBookings.DateColumns = CType(resources.GetObject("dgvBookings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DateFormat = Nothing
        Me.dgvBookings.DecimalColumns = CType(resources.GetObject("dgvBookings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvBookings.FrozenColumns = CType(resources.GetObject("dgvBookings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.GroupBrowse = False
        Me.dgvBookings.HiddenColumns = CType(resources.GetObject("dgvBookings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.IDColumn = 11
        Me.dgvBookings.IgnoreSpecialColumns = False
        Me.dgvBookings.Location = New System.Drawing.Point(8, 8)
        Me.dgvBookings.MoneyColumns = CType(resources.GetObject("dgvBookings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.Name = "dgvBookings"
        Me.dgvBookings.Navigator = False
        Me.dgvBookings.NavigatorNode = Nothing
        Me.dgvBookings.Notifications = False
        Me.dgvBookings.PercentColumns = CType(resources.GetObject("dgvBookings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.PickerName = Nothing
        Me.dgvBookings.ReadOnly = True
        Me.dgvBookings.RowHeadersVisible = False
        Me.dgvBookings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBookings.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvBookings.RowTemplate.Height = 19
        Me.dgvBookings.SaveColumns = True
        Me.dgvBookings.SelectFirstRow = False
        Me.dgvBookings.SelectFirstRowValue = -9999
        Me.dgvBookings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookings.Size = New System.Drawing.Size(636, 407)
        Me.dgvBookings.StandardTab = True
        Me.dgvBookings.SubduedColumns = CType(resources.GetObject("dgvBookings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TabIndex = 0
        Me.dgvBookings.TimeColumns = CType(resources.GetObject("dgvBookings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TimeFormat = Nothing
        Me.dgvBookings.WeekdayColumns = CType(resources.GetObject("dgvBookings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnGoTo
        '
        Me.btnGoTo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoTo.AutoEllipsis = True
        Me.btnGoTo.Location = New System.Drawing.Point(650, 8)
        Me.btnGoTo.Name = "btnGoTo"
        Me.btnGoTo.Size = New System.Drawing.Size(88, 23)
        Me.btnGoTo.TabIndex = 1
        Me.btnGoTo.Text = "&Go To"
        Me.btnGoTo.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(650, 392)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(88, 23)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnChangeStatus
        '
        Me.btnChangeStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnChangeStatus.AutoEllipsis = True
        Me.btnChangeStatus.Location = New System.Drawing.Point(650, 33)
        Me.btnChangeStatus.Name = "btnChangeStatus"
        Me.btnChangeStatus.Size = New System.Drawing.Size(88, 23)
        Me.btnChangeStatus.TabIndex = 2
        Me.btnChangeStatus.Text = "Change &Status"
        Me.btnChangeStatus.UseVisualStyleBackColor = True
        '
        'btnEmail
        '
        Me.btnEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmail.AutoEllipsis = True
        Me.btnEmail.Location = New System.Drawing.Point(650, 58)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(88, 23)
        Me.btnEmail.TabIndex = 3
        Me.btnEmail.Text = "&Email"
        Me.btnEmail.UseVisualStyleBackColor = True
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(650, 87)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(88, 23)
        Me.btnSelectAll.TabIndex = 4
        Me.btnSelectAll.Text = "Select &All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(650, 112)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(88, 23)
        Me.btnUnselectAll.TabIndex = 5
        Me.btnUnselectAll.Text = "&Unselect All"
        Me.btnUnselectAll.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRefresh.AutoEllipsis = True
        Me.btnRefresh.Location = New System.Drawing.Point(650, 141)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(88, 23)
        Me.btnRefresh.TabIndex = 6
        Me.btnRefresh.Text = "&Refresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'frmReportSetupBookings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(741, 423)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnUnselectAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.btnEmail)
        Me.Controls.Add(Me.btnChangeStatus)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnGoTo)
        Me.Controls.Add(Me.dgvBookings)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(757, 459)
        Me.Name = "frmReportSetupBookings"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Bookings"
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvBookings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnGoTo As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents btnChangeStatus As TELLERA.Common.Controls.Button
    Friend WithEvents btnEmail As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnRefresh As TELLERA.Common.Controls.Button
End Class
