<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNavigatorPrintServiceOrders
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label51 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents cboCategory As TELLERA.Common.Controls.ComboBox
    Friend WithEvents dgvServiceOrders As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
    
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigatorPrintServiceOrders))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.cboCategory = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label51 = New TELLERA.Common.Controls.Label
        Me.dgvServiceOrders = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnPrint = New TELLERA.Common.Controls.Button
        CType(Me.dgvServiceOrders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'cboCategory
        '
        Me.cboCategory.DisplayMember = "Description"
        Me.cboCategory.InitialValueIsNothing = False
        Me.cboCategory.Location = New System.Drawing.Point(80, 8)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.PreventDropDown = False
        Me.cboCategory.SelectNothingFlag = False
        Me.cboCategory.Size = New System.Drawing.Size(184, 21)
        Me.cboCategory.TabIndex = 0
        Me.cboCategory.ValueMember = "ID"
        '
        'Label51
        '
        Me.Label51.AutoEllipsis = True
        Me.Label51.HighlightBorder = False
        Me.Label51.Location = New System.Drawing.Point(8, 8)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(68, 20)
        Me.Label51.TabIndex = 12
        Me.Label51.Text = "Category:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvServiceOrders
        '
        Me.dgvServiceOrders.AllowUserToAddRows = False
        Me.dgvServiceOrders.AllowUserToDeleteRows = False
        Me.dgvServiceOrders.AllowUserToOrderColumns = True
        Me.dgvServiceOrders.AllowUserToResizeRows = False
        Me.dgvServiceOrders.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvServiceOrders.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvServiceOrders.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvServiceOrders.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvServiceOrders.CheckBoxes = False
        Me.dgvServiceOrders.ColorColumnWidth = 0!
        Me.dgvServiceOrders.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvServiceOrders.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvServiceOrders.ColumnsSaved = False
        Me.dgvServiceOrders.ColumnsVisible = 8
        Me.dgvServiceOrders.DateColumns = CType(resources.GetObject("dgvServiceOrders.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvServiceOrders.DateFormat = Nothing
        Me.dgvServiceOrders.DecimalColumns = CType(resources.GetObject("dgvServiceOrders.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvServiceOrders.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvServiceOrders.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvServiceOrders.FrozenColumns = CType(resources.GetObject("dgvServiceOrders.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvServiceOrders.GroupBrowse = False
        Me.dgvServiceOrders.HiddenColumns = CType(resources.GetObject("dgvServiceOrders.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvServiceOrders.IDColumn = 8
        Me.dgvServiceOrders.IgnoreSpecialColumns = False
        Me.dgvServiceOrders.Location = New System.Drawing.Point(8, 36)
        Me.dgvServiceOrders.MoneyColumns = CType(resources.GetObject("dgvServiceOrders.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvServiceOrders.Name = "dgvServiceOrders"
        Me.dgvServiceOrders.Navigator = False
        Me.dgvServiceOrders.NavigatorNode = Nothing
        Me.dgvServiceOrders.Notifications = False
        Me.dgvServiceOrders.PercentColumns = CType(resources.GetObject("dgvServiceOrders.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvServiceOrders.PickerName = Nothing
        Me.dgvServiceOrders.ReadOnly = True
        Me.dgvServiceOrders.RowHeadersVisible = False
        Me.dgvServiceOrders.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvServiceOrders.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvServiceOrders.RowTemplate.Height = 19
        Me.dgvServiceOrders.SaveColumns = True
        Me.dgvServiceOrders.SelectFirstRow = False
        Me.dgvServiceOrders.SelectFirstRowValue = -9999
        Me.dgvServiceOrders.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvServiceOrders.Size = New System.Drawing.Size(480, 200)
        Me.dgvServiceOrders.StandardTab = True
        Me.dgvServiceOrders.TabIndex = 13
        Me.dgvServiceOrders.TimeColumns = CType(resources.GetObject("dgvServiceOrders.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvServiceOrders.TimeFormat = Nothing
        Me.dgvServiceOrders.WeekdayColumns = CType(resources.GetObject("dgvServiceOrders.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(8, 244)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.Location = New System.Drawing.Point(412, 244)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "&Print"
        '
        'frmNavigatorPrintServiceOrders
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(496, 274)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.dgvServiceOrders)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(504, 308)
        Me.Name = "frmNavigatorPrintServiceOrders"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Print Service Orders"
        CType(Me.dgvServiceOrders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
