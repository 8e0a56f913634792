<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmItemLimitExceeded
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents lblLicensedCount As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuildingCount As TELLERA.Common.Controls.Label
    Friend WithEvents lblMessage As TELLERA.Common.Controls.Label
    Friend WithEvents lblTitle As TELLERA.Common.Controls.Label
    Friend WithEvents dgvItems As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnDeregister As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnChangeDatabase As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmItemLimitExceeded))
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblLicensedCount = New TELLERA.Common.Controls.Label()
        Me.lblBuildingCount = New TELLERA.Common.Controls.Label()
        Me.lblMessage = New TELLERA.Common.Controls.Label()
        Me.lblTitle = New TELLERA.Common.Controls.Label()
        Me.dgvItems = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnDeregister = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.btnChangeDatabase = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblLicensedCount
        '
        Me.lblLicensedCount.AutoEllipsis = True
        Me.lblLicensedCount.HighlightBorder = False
        Me.lblLicensedCount.Location = New System.Drawing.Point(8, 8)
        Me.lblLicensedCount.Name = "lblLicensedCount"
        Me.lblLicensedCount.Size = New System.Drawing.Size(280, 23)
        Me.lblLicensedCount.TabIndex = 0
        Me.lblLicensedCount.Text = "Total Number of Buildings Licensed: 2"
        Me.lblLicensedCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuildingCount
        '
        Me.lblBuildingCount.AutoEllipsis = True
        Me.lblBuildingCount.HighlightBorder = False
        Me.lblBuildingCount.Location = New System.Drawing.Point(8, 32)
        Me.lblBuildingCount.Name = "lblBuildingCount"
        Me.lblBuildingCount.Size = New System.Drawing.Size(280, 23)
        Me.lblBuildingCount.TabIndex = 1
        Me.lblBuildingCount.Text = "Total Number of Buildings in 'TELLERA Database': 2"
        Me.lblBuildingCount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMessage
        '
        Me.lblMessage.AutoEllipsis = True
        Me.lblMessage.ForeColor = System.Drawing.Color.Red
        Me.lblMessage.HighlightBorder = False
        Me.lblMessage.Location = New System.Drawing.Point(8, 56)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(280, 72)
        Me.lblMessage.TabIndex = 2
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTitle
        '
        Me.lblTitle.AutoEllipsis = True
        Me.lblTitle.HighlightBorder = False
        Me.lblTitle.Location = New System.Drawing.Point(8, 128)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(280, 20)
        Me.lblTitle.TabIndex = 3
        Me.lblTitle.Text = "Registered Buildings:"
        Me.lblTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvItems
        '
        Me.dgvItems.AllowUserToAddRows = False
        Me.dgvItems.AllowUserToDeleteRows = False
        Me.dgvItems.AllowUserToOrderColumns = True
        Me.dgvItems.AllowUserToResizeRows = False
        Me.dgvItems.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvItems.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvItems.CheckBoxes = False
        Me.dgvItems.ColorColumnWidth = 0.0!
        Me.dgvItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle94.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle94.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle94.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle94.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle94.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle94.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle94
        Me.dgvItems.ColumnsSaved = False
        Me.dgvItems.ColumnsVisible = 2
        Me.dgvItems.DateColumns = CType(resources.GetObject("dgvItems.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DateFormat = Nothing
        Me.dgvItems.DecimalColumns = CType(resources.GetObject("dgvItems.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DecimalPlaces = 2
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle95.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle95.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle95.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle95.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle95.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.DefaultCellStyle = DataGridViewCellStyle95
        Me.dgvItems.FrozenColumns = CType(resources.GetObject("dgvItems.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.GroupBrowse = False
        Me.dgvItems.HiddenColumns = CType(resources.GetObject("dgvItems.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.IDColumn = 2
        Me.dgvItems.IgnoreSpecialColumns = False
        Me.dgvItems.Location = New System.Drawing.Point(8, 152)
        Me.dgvItems.MoneyColumns = CType(resources.GetObject("dgvItems.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.Name = "dgvItems"
        Me.dgvItems.Navigator = False
        Me.dgvItems.NavigatorNode = Nothing
        Me.dgvItems.Notifications = False
        Me.dgvItems.PercentColumns = CType(resources.GetObject("dgvItems.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.PickerName = Nothing
        Me.dgvItems.ReadOnly = True
        Me.dgvItems.RowHeadersVisible = False
        Me.dgvItems.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvItems.RowsDefaultCellStyle = DataGridViewCellStyle96
        Me.dgvItems.RowTemplate.Height = 19
        Me.dgvItems.SaveColumns = False
        Me.dgvItems.SelectFirstRow = False
        Me.dgvItems.SelectFirstRowValue = -9999
        Me.dgvItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvItems.Size = New System.Drawing.Size(280, 248)
        Me.dgvItems.StandardTab = True
        Me.dgvItems.TabIndex = 4
        Me.dgvItems.TimeColumns = CType(resources.GetObject("dgvItems.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TimeFormat = Nothing
        Me.dgvItems.WeekdayColumns = CType(resources.GetObject("dgvItems.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnDeregister
        '
        Me.btnDeregister.AutoEllipsis = True
        Me.btnDeregister.Enabled = False
        Me.btnDeregister.Location = New System.Drawing.Point(296, 152)
        Me.btnDeregister.Name = "btnDeregister"
        Me.btnDeregister.Size = New System.Drawing.Size(75, 23)
        Me.btnDeregister.TabIndex = 5
        Me.btnDeregister.Text = "&Deregister"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 408)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(360, 2)
        Me.Label1.TabIndex = 6
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnChangeDatabase
        '
        Me.btnChangeDatabase.AutoEllipsis = True
        Me.btnChangeDatabase.Location = New System.Drawing.Point(8, 416)
        Me.btnChangeDatabase.Name = "btnChangeDatabase"
        Me.btnChangeDatabase.Size = New System.Drawing.Size(112, 23)
        Me.btnChangeDatabase.TabIndex = 7
        Me.btnChangeDatabase.Text = "&Change Database"
        '
        'btnOK
        '
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(296, 416)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "&OK"
        '
        'frmBuildingLimitExceeded
        '
        Me.ClientSize = New System.Drawing.Size(376, 445)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnChangeDatabase)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnDeregister)
        Me.Controls.Add(Me.dgvItems)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblMessage)
        Me.Controls.Add(Me.lblBuildingCount)
        Me.Controls.Add(Me.lblLicensedCount)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmBuildingLimitExceeded"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Building Limit Exceeded"
        CType(Me.dgvItems, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
