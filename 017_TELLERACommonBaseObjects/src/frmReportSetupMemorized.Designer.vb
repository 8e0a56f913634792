<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportSetupMemorized
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents dgvReportSetups As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnDelete As TELLERA.Common.Controls.Button
    Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
    Friend WithEvents pnlBrowse As System.Windows.Forms.Panel
    Friend WithEvents pnlFilter As System.Windows.Forms.Panel
    Friend WithEvents cboReportType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReportSetupMemorized))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlBrowse = New System.Windows.Forms.Panel()
        Me.btnEdit = New TELLERA.Common.Controls.Button()
        Me.dgvReportSetups = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.btnDelete = New TELLERA.Common.Controls.Button()
        Me.pnlFilter = New System.Windows.Forms.Panel()
        Me.cboReportType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.pnlBrowse.SuspendLayout()
        CType(Me.dgvReportSetups, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFilter.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'pnlBrowse
        '
        Me.pnlBrowse.Controls.Add(Me.btnEdit)
        Me.pnlBrowse.Controls.Add(Me.dgvReportSetups)
        Me.pnlBrowse.Controls.Add(Me.btnClose)
        Me.pnlBrowse.Controls.Add(Me.btnDelete)
        Me.pnlBrowse.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBrowse.Location = New System.Drawing.Point(0, 30)
        Me.pnlBrowse.Name = "pnlBrowse"
        Me.pnlBrowse.Size = New System.Drawing.Size(524, 333)
        Me.pnlBrowse.TabIndex = 0
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(444, 3)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "&Edit"
        '
        'dgvReportSetups
        '
        Me.dgvReportSetups.AllowUserToAddRows = False
        Me.dgvReportSetups.AllowUserToDeleteRows = False
        Me.dgvReportSetups.AllowUserToOrderColumns = True
        Me.dgvReportSetups.AllowUserToResizeRows = False
        Me.dgvReportSetups.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvReportSetups.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvReportSetups.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvReportSetups.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvReportSetups.CheckBoxes = False
        Me.dgvReportSetups.ColorColumnWidth = 0.0!
        Me.dgvReportSetups.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReportSetups.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvReportSetups.ColumnsSaved = False
        Me.dgvReportSetups.ColumnsVisible = 3
        Me.dgvReportSetups.DateColumns = CType(resources.GetObject("dgvReportSetups.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReportSetups.DateFormat = Nothing
        Me.dgvReportSetups.DecimalColumns = CType(resources.GetObject("dgvReportSetups.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReportSetups.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvReportSetups.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvReportSetups.FrozenColumns = CType(resources.GetObject("dgvReportSetups.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReportSetups.GroupBrowse = False
        Me.dgvReportSetups.HiddenColumns = CType(resources.GetObject("dgvReportSetups.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReportSetups.IDColumn = 3
        Me.dgvReportSetups.IgnoreSpecialColumns = False
        Me.dgvReportSetups.Location = New System.Drawing.Point(3, 3)
        Me.dgvReportSetups.MoneyColumns = CType(resources.GetObject("dgvReportSetups.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReportSetups.Name = "dgvReportSetups"
        Me.dgvReportSetups.Navigator = False
        Me.dgvReportSetups.NavigatorNode = Nothing
        Me.dgvReportSetups.Notifications = False
        Me.dgvReportSetups.PercentColumns = CType(resources.GetObject("dgvReportSetups.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReportSetups.PickerName = Nothing
        Me.dgvReportSetups.ReadOnly = True
        Me.dgvReportSetups.RowHeadersVisible = False
        Me.dgvReportSetups.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvReportSetups.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvReportSetups.RowTemplate.Height = 19
        Me.dgvReportSetups.SaveColumns = True
        Me.dgvReportSetups.SelectFirstRow = False
        Me.dgvReportSetups.SelectFirstRowValue = -9999
        Me.dgvReportSetups.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvReportSetups.Size = New System.Drawing.Size(435, 327)
        Me.dgvReportSetups.StandardTab = True
        Me.dgvReportSetups.SubduedColumns = CType(resources.GetObject("dgvReportSetups.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReportSetups.TabIndex = 0
        Me.dgvReportSetups.TimeColumns = CType(resources.GetObject("dgvReportSetups.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvReportSetups.TimeFormat = Nothing
        Me.dgvReportSetups.WeekdayColumns = CType(resources.GetObject("dgvReportSetups.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.Location = New System.Drawing.Point(444, 307)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "&Close"
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(444, 28)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "&Delete"
        '
        'pnlFilter
        '
        Me.pnlFilter.Controls.Add(Me.cboReportType)
        Me.pnlFilter.Controls.Add(Me.Label1)
        Me.pnlFilter.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFilter.Location = New System.Drawing.Point(0, 0)
        Me.pnlFilter.Name = "pnlFilter"
        Me.pnlFilter.Size = New System.Drawing.Size(524, 30)
        Me.pnlFilter.TabIndex = 1
        Me.pnlFilter.Visible = False
        '
        'cboReportType
        '
        Me.cboReportType.DisplayMember = "Description"
        Me.cboReportType.FormattingEnabled = True
        Me.cboReportType.InitialValueIsNothing = False
        Me.cboReportType.Location = New System.Drawing.Point(78, 4)
        Me.cboReportType.Name = "cboReportType"
        Me.cboReportType.PreventDropDown = False
        Me.cboReportType.SelectNothingFlag = False
        Me.cboReportType.Size = New System.Drawing.Size(220, 21)
        Me.cboReportType.TabIndex = 0
        Me.cboReportType.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Report Type:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReportSetupMemorized
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(524, 363)
        Me.Controls.Add(Me.pnlBrowse)
        Me.Controls.Add(Me.pnlFilter)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(540, 399)
        Me.Name = "frmReportSetupMemorized"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Saved Report Setups"
        Me.pnlBrowse.ResumeLayout(False)
        CType(Me.dgvReportSetups, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFilter.ResumeLayout(False)
        Me.pnlFilter.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
