<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActiveUsers
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents btnLogout As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents dgvUsers As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnEmail As TELLERA.Common.Controls.Button
    Friend WithEvents pnlUserLimit As System.Windows.Forms.Panel
    Friend WithEvents lblUsersRemainingCount As TELLERA.Common.Controls.Label
    Friend WithEvents lblUsersRemaining As TELLERA.Common.Controls.Label
    Friend WithEvents lblUserCountLimit As TELLERA.Common.Controls.Label
    Friend WithEvents lblUserLimit As TELLERA.Common.Controls.Label
    Protected WithEvents hlpHelpProvider As System.Windows.Forms.HelpProvider

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmActiveUsers))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnLogout = New TELLERA.Common.Controls.Button()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.dgvUsers = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.hlpHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.btnEmail = New TELLERA.Common.Controls.Button()
        Me.pnlUserLimit = New System.Windows.Forms.Panel()
        Me.lblUserCountLimit = New TELLERA.Common.Controls.Label()
        Me.lblUserLimit = New TELLERA.Common.Controls.Label()
        Me.lblUsersRemaining = New TELLERA.Common.Controls.Label()
        Me.lblUsersRemainingCount = New TELLERA.Common.Controls.Label()
        CType(Me.dgvUsers, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlUserLimit.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnLogout
        '
        Me.btnLogout.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLogout.AutoEllipsis = True
        Me.btnLogout.Location = New System.Drawing.Point(272, 58)
        Me.btnLogout.Name = "btnLogout"
        Me.btnLogout.Size = New System.Drawing.Size(75, 23)
        Me.btnLogout.TabIndex = 1
        Me.btnLogout.Text = "&Logout"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(272, 317)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "&Close"
        '
        'dgvUsers
        '
        Me.dgvUsers.AllowUserToAddRows = False
        Me.dgvUsers.AllowUserToDeleteRows = False
        Me.dgvUsers.AllowUserToOrderColumns = True
        Me.dgvUsers.AllowUserToResizeRows = False
        Me.dgvUsers.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvUsers.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvUsers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvUsers.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvUsers.CheckBoxes = False
        Me.dgvUsers.ColorColumnWidth = 0.0!
        Me.dgvUsers.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUsers.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvUsers.ColumnsSaved = False
        Me.dgvUsers.ColumnsVisible = 1
        Me.dgvUsers.DateColumns = CType(resources.GetObject("dgvUsers.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.DateFormat = Nothing
        Me.dgvUsers.DecimalColumns = CType(resources.GetObject("dgvUsers.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvUsers.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvUsers.FrozenColumns = CType(resources.GetObject("dgvUsers.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.GroupBrowse = False
        Me.dgvUsers.HiddenColumns = CType(resources.GetObject("dgvUsers.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.IDColumn = 1
        Me.dgvUsers.IgnoreSpecialColumns = False
        Me.dgvUsers.Location = New System.Drawing.Point(8, 58)
        Me.dgvUsers.MoneyColumns = CType(resources.GetObject("dgvUsers.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.Name = "dgvUsers"
        Me.dgvUsers.Navigator = False
        Me.dgvUsers.NavigatorNode = Nothing
        Me.dgvUsers.Notifications = False
        Me.dgvUsers.PercentColumns = CType(resources.GetObject("dgvUsers.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.PickerName = Nothing
        Me.dgvUsers.ReadOnly = True
        Me.dgvUsers.RowHeadersVisible = False
        Me.dgvUsers.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvUsers.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvUsers.RowTemplate.Height = 19
        Me.dgvUsers.SaveColumns = False
        Me.dgvUsers.SelectFirstRow = False
        Me.dgvUsers.SelectFirstRowValue = -9999
        Me.dgvUsers.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvUsers.Size = New System.Drawing.Size(256, 283)
        Me.dgvUsers.StandardTab = True
        Me.dgvUsers.SubduedColumns = CType(resources.GetObject("dgvUsers.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.TabIndex = 0
        Me.dgvUsers.TimeColumns = CType(resources.GetObject("dgvUsers.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvUsers.TimeFormat = Nothing
        Me.dgvUsers.WeekdayColumns = CType(resources.GetObject("dgvUsers.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'btnEmail
        '
        Me.btnEmail.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmail.AutoEllipsis = True
        Me.btnEmail.Location = New System.Drawing.Point(272, 83)
        Me.btnEmail.Name = "btnEmail"
        Me.btnEmail.Size = New System.Drawing.Size(75, 23)
        Me.btnEmail.TabIndex = 2
        Me.btnEmail.Text = "&Email"
        '
        'pnlUserLimit
        '
        Me.pnlUserLimit.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlUserLimit.Controls.Add(Me.lblUsersRemainingCount)
        Me.pnlUserLimit.Controls.Add(Me.lblUsersRemaining)
        Me.pnlUserLimit.Controls.Add(Me.lblUserCountLimit)
        Me.pnlUserLimit.Controls.Add(Me.lblUserLimit)
        Me.pnlUserLimit.Location = New System.Drawing.Point(8, 0)
        Me.pnlUserLimit.Name = "pnlUserLimit"
        Me.pnlUserLimit.Size = New System.Drawing.Size(256, 52)
        Me.pnlUserLimit.TabIndex = 11
        '
        'lblUserCountLimit
        '
        Me.lblUserCountLimit.AutoEllipsis = True
        Me.lblUserCountLimit.AutoSize = True
        Me.lblUserCountLimit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblUserCountLimit.HighlightBorder = False
        Me.lblUserCountLimit.Location = New System.Drawing.Point(98, 5)
        Me.lblUserCountLimit.Name = "lblUserCountLimit"
        Me.lblUserCountLimit.Size = New System.Drawing.Size(43, 13)
        Me.lblUserCountLimit.TabIndex = 73
        Me.lblUserCountLimit.Text = "0 Users"
        Me.lblUserCountLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserLimit
        '
        Me.lblUserLimit.AutoEllipsis = True
        Me.lblUserLimit.AutoSize = True
        Me.lblUserLimit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblUserLimit.HighlightBorder = False
        Me.lblUserLimit.Location = New System.Drawing.Point(0, 5)
        Me.lblUserLimit.Name = "lblUserLimit"
        Me.lblUserLimit.Size = New System.Drawing.Size(96, 13)
        Me.lblUserLimit.TabIndex = 8
        Me.lblUserLimit.Text = "User License Limit:"
        Me.lblUserLimit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUsersRemaining
        '
        Me.lblUsersRemaining.AutoEllipsis = True
        Me.lblUsersRemaining.AutoSize = True
        Me.lblUsersRemaining.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblUsersRemaining.HighlightBorder = False
        Me.lblUsersRemaining.Location = New System.Drawing.Point(0, 29)
        Me.lblUsersRemaining.Name = "lblUsersRemaining"
        Me.lblUsersRemaining.Size = New System.Drawing.Size(90, 13)
        Me.lblUsersRemaining.TabIndex = 74
        Me.lblUsersRemaining.Text = "Users Remaining:"
        Me.lblUsersRemaining.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUsersRemainingCount
        '
        Me.lblUsersRemainingCount.AutoEllipsis = True
        Me.lblUsersRemainingCount.AutoSize = True
        Me.lblUsersRemainingCount.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblUsersRemainingCount.HighlightBorder = False
        Me.lblUsersRemainingCount.Location = New System.Drawing.Point(98, 29)
        Me.lblUsersRemainingCount.Name = "lblUsersRemainingCount"
        Me.lblUsersRemainingCount.Size = New System.Drawing.Size(43, 13)
        Me.lblUsersRemainingCount.TabIndex = 75
        Me.lblUsersRemainingCount.Text = "0 Users"
        Me.lblUsersRemainingCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmActiveUsers
        '
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(352, 350)
        Me.Controls.Add(Me.pnlUserLimit)
        Me.Controls.Add(Me.btnEmail)
        Me.Controls.Add(Me.dgvUsers)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnLogout)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(360, 384)
        Me.Name = "frmActiveUsers"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Active Users"
        CType(Me.dgvUsers, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUserLimit.ResumeLayout(False)
        Me.pnlUserLimit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
