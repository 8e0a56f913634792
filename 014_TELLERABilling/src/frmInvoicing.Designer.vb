<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInvoicing
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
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
    Friend WithEvents dgvInvoices As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents btnPreview As TELLERA.Common.Controls.Button
    Friend WithEvents btnFinal As TELLERA.Common.Controls.Button
    Friend WithEvents btnFilter As TELLERA.Common.Controls.Button
    Friend WithEvents chkHideZeroBalances As TELLERA.Common.Controls.CheckBox

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInvoicing))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvInvoices = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnSelectAll = New TELLERA.Common.Controls.Button()
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.btnPreview = New TELLERA.Common.Controls.Button()
        Me.btnFinal = New TELLERA.Common.Controls.Button()
        Me.chkHideZeroBalances = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.btnFilter = New TELLERA.Common.Controls.Button()
        CType(Me.dgvInvoices, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'dgvInvoices
        '
        Me.dgvInvoices.AllowUserToAddRows = False
        Me.dgvInvoices.AllowUserToDeleteRows = False
        Me.dgvInvoices.AllowUserToOrderColumns = True
        Me.dgvInvoices.AllowUserToResizeRows = False
        Me.dgvInvoices.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvInvoices.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvInvoices.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvInvoices.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvInvoices.CheckBoxes = False
        Me.dgvInvoices.ColorColumnWidth = 0.0!
        Me.dgvInvoices.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvInvoices.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvInvoices.ColumnsSaved = False
        Me.dgvInvoices.ColumnsVisible = 4
        Me.dgvInvoices.DateColumns = CType(resources.GetObject("dgvInvoices.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInvoices.DateFormat = Nothing
        Me.dgvInvoices.DecimalColumns = CType(resources.GetObject("dgvInvoices.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInvoices.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvInvoices.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvInvoices.FrozenColumns = CType(resources.GetObject("dgvInvoices.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInvoices.GroupBrowse = False
        Me.dgvInvoices.HiddenColumns = CType(resources.GetObject("dgvInvoices.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInvoices.IDColumn = 4
        Me.dgvInvoices.IgnoreSpecialColumns = False
        Me.dgvInvoices.Location = New System.Drawing.Point(8, 8)
        Me.dgvInvoices.MoneyColumns = CType(resources.GetObject("dgvInvoices.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInvoices.Name = "dgvInvoices"
        Me.dgvInvoices.Navigator = False
        Me.dgvInvoices.NavigatorNode = Nothing
        Me.dgvInvoices.Notifications = False
        Me.dgvInvoices.PercentColumns = CType(resources.GetObject("dgvInvoices.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInvoices.PickerName = Nothing
        Me.dgvInvoices.ReadOnly = True
        Me.dgvInvoices.RowHeadersVisible = False
        Me.dgvInvoices.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvInvoices.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvInvoices.RowTemplate.Height = 19
        Me.dgvInvoices.SaveColumns = True
        Me.dgvInvoices.SelectFirstRow = False
        Me.dgvInvoices.SelectFirstRowValue = -9999
        Me.dgvInvoices.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvInvoices.Size = New System.Drawing.Size(396, 280)
        Me.dgvInvoices.StandardTab = True
        Me.dgvInvoices.SubduedColumns = CType(resources.GetObject("dgvInvoices.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInvoices.TabIndex = 0
        Me.dgvInvoices.TimeColumns = CType(resources.GetObject("dgvInvoices.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvInvoices.TimeFormat = Nothing
        Me.dgvInvoices.WeekdayColumns = CType(resources.GetObject("dgvInvoices.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(412, 8)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 1
        Me.btnSelectAll.Text = "&Select All"
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(412, 32)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAll.TabIndex = 2
        Me.btnUnselectAll.Text = "&Unselect All"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.Location = New System.Drawing.Point(412, 292)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 6
        Me.btnClose.Text = "&Close"
        '
        'btnPreview
        '
        Me.btnPreview.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPreview.AutoEllipsis = True
        Me.btnPreview.Location = New System.Drawing.Point(412, 68)
        Me.btnPreview.Name = "btnPreview"
        Me.btnPreview.Size = New System.Drawing.Size(75, 23)
        Me.btnPreview.TabIndex = 3
        Me.btnPreview.Text = "&Preview"
        '
        'btnFinal
        '
        Me.btnFinal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFinal.AutoEllipsis = True
        Me.btnFinal.Location = New System.Drawing.Point(412, 92)
        Me.btnFinal.Name = "btnFinal"
        Me.btnFinal.Size = New System.Drawing.Size(75, 23)
        Me.btnFinal.TabIndex = 4
        Me.btnFinal.Text = "&Final"
        '
        'chkHideZeroBalances
        '
        Me.chkHideZeroBalances.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkHideZeroBalances.AutoEllipsis = True
        Me.chkHideZeroBalances.Checked = True
        Me.chkHideZeroBalances.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkHideZeroBalances.Location = New System.Drawing.Point(8, 292)
        Me.chkHideZeroBalances.Name = "chkHideZeroBalances"
        Me.chkHideZeroBalances.Size = New System.Drawing.Size(140, 24)
        Me.chkHideZeroBalances.TabIndex = 7
        Me.chkHideZeroBalances.Text = "Hide Zero Balances"
        '
        'btnFilter
        '
        Me.btnFilter.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFilter.AutoEllipsis = True
        Me.btnFilter.Location = New System.Drawing.Point(412, 121)
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(75, 23)
        Me.btnFilter.TabIndex = 5
        Me.btnFilter.Text = "F&ilter"
        '
        'frmInvoicing
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(496, 322)
        Me.Controls.Add(Me.btnFilter)
        Me.Controls.Add(Me.chkHideZeroBalances)
        Me.Controls.Add(Me.btnFinal)
        Me.Controls.Add(Me.btnPreview)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnUnselectAll)
        Me.Controls.Add(Me.btnSelectAll)
        Me.Controls.Add(Me.dgvInvoices)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(504, 356)
        Me.Name = "frmInvoicing"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Invoicing"
        CType(Me.dgvInvoices, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
