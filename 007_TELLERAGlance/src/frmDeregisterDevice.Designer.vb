<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeregisterDevice
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(disposing As Boolean)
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDeregisterDevice))
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.cboProfile = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSetting = New TELLERA.Common.Controls.Label()
        Me.dgvRooms = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnDeregister = New TELLERA.Common.Controls.Button()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboProfile
        '
        Me.cboProfile.DisplayMember = "Description"
        Me.cboProfile.FormattingEnabled = True
        Me.cboProfile.InitialValueIsNothing = False
        Me.cboProfile.Location = New System.Drawing.Point(67, 12)
        Me.cboProfile.Name = "cboProfile"
        Me.cboProfile.PreventDropDown = False
        Me.cboProfile.SelectNothingFlag = False
        Me.cboProfile.Size = New System.Drawing.Size(223, 21)
        Me.cboProfile.TabIndex = 1
        Me.cboProfile.ValueMember = "ID"
        '
        'lblSetting
        '
        Me.lblSetting.AutoEllipsis = True
        Me.lblSetting.AutoSize = True
        Me.lblSetting.HighlightBorder = False
        Me.lblSetting.Location = New System.Drawing.Point(12, 15)
        Me.lblSetting.Name = "lblSetting"
        Me.lblSetting.Size = New System.Drawing.Size(39, 13)
        Me.lblSetting.TabIndex = 2
        Me.lblSetting.Text = "Profile:"
        Me.lblSetting.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvRooms
        '
        Me.dgvRooms.AllowUserToAddRows = False
        Me.dgvRooms.AllowUserToDeleteRows = False
        Me.dgvRooms.AllowUserToOrderColumns = True
        Me.dgvRooms.AllowUserToResizeRows = False
        Me.dgvRooms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvRooms.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRooms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRooms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvRooms.CheckBoxes = False
        Me.dgvRooms.ColorColumnWidth = 0!
        Me.dgvRooms.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvRooms.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvRooms.ColumnsSaved = False
        Me.dgvRooms.ColumnsVisible = 4
        Me.dgvRooms.DateColumns = CType(resources.GetObject("dgvRooms.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DateFormat = Nothing
        Me.dgvRooms.DecimalColumns = CType(resources.GetObject("dgvRooms.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DecimalPlaces = 2
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.DefaultCellStyle = DataGridViewCellStyle19
        Me.dgvRooms.FrozenColumns = CType(resources.GetObject("dgvRooms.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.GroupBrowse = False
        Me.dgvRooms.HiddenColumns = CType(resources.GetObject("dgvRooms.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.IDColumn = 3
        Me.dgvRooms.IgnoreSpecialColumns = False
        Me.dgvRooms.Location = New System.Drawing.Point(12, 39)
        Me.dgvRooms.MoneyColumns = CType(resources.GetObject("dgvRooms.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.MultiSelect = False
        Me.dgvRooms.Name = "dgvRooms"
        Me.dgvRooms.Navigator = False
        Me.dgvRooms.NavigatorNode = Nothing
        Me.dgvRooms.Notifications = False
        Me.dgvRooms.PercentColumns = CType(resources.GetObject("dgvRooms.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.PickerName = Nothing
        Me.dgvRooms.ReadOnly = True
        Me.dgvRooms.RowHeadersVisible = False
        Me.dgvRooms.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvRooms.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.dgvRooms.RowTemplate.Height = 19
        Me.dgvRooms.SaveColumns = True
        Me.dgvRooms.SelectFirstRow = False
        Me.dgvRooms.SelectFirstRowValue = -9999
        Me.dgvRooms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRooms.Size = New System.Drawing.Size(387, 351)
        Me.dgvRooms.StandardTab = True
        Me.dgvRooms.SubduedColumns = CType(resources.GetObject("dgvRooms.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TabIndex = 3
        Me.dgvRooms.TimeColumns = CType(resources.GetObject("dgvRooms.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TimeFormat = Nothing
        Me.dgvRooms.WeekdayColumns = CType(resources.GetObject("dgvRooms.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnDeregister
        '
        Me.btnDeregister.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDeregister.AutoEllipsis = True
        Me.btnDeregister.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnDeregister.Location = New System.Drawing.Point(408, 39)
        Me.btnDeregister.Name = "btnDeregister"
        Me.btnDeregister.Size = New System.Drawing.Size(75, 23)
        Me.btnDeregister.TabIndex = 6
        Me.btnDeregister.Text = "&Deregister"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.btnClose.Location = New System.Drawing.Point(408, 367)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 7
        Me.btnClose.Text = "&Close"
        '
        'frmDeregisterDevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(495, 402)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnDeregister)
        Me.Controls.Add(Me.dgvRooms)
        Me.Controls.Add(Me.lblSetting)
        Me.Controls.Add(Me.cboProfile)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmDeregisterDevice"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Deregister Device"
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboProfile As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblSetting As TELLERA.Common.Controls.Label
    Friend WithEvents dgvRooms As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnDeregister As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
End Class
