<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQueryPicker
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQueryPicker))
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvQueries = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnOK = New TELLERA.Common.Controls.Button
        CType(Me.dgvQueries, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvQueries
        '
        Me.dgvQueries.AllowUserToAddRows = False
        Me.dgvQueries.AllowUserToDeleteRows = False
        Me.dgvQueries.AllowUserToOrderColumns = True
        Me.dgvQueries.AllowUserToResizeRows = False
        Me.dgvQueries.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvQueries.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvQueries.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvQueries.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvQueries.CheckBoxes = False
        Me.dgvQueries.ColorColumnWidth = 0!
        Me.dgvQueries.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvQueries.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvQueries.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvQueries.ColumnsSaved = False
        Me.dgvQueries.ColumnsVisible = 2
        Me.dgvQueries.DateColumns = CType(resources.GetObject("dgvQueries.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.DateFormat = Nothing
        Me.dgvQueries.DecimalColumns = CType(resources.GetObject("dgvQueries.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.DecimalPlaces = CType(2, Short)
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvQueries.DefaultCellStyle = DataGridViewCellStyle10
        Me.dgvQueries.FrozenColumns = CType(resources.GetObject("dgvQueries.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.GroupBrowse = False
        Me.dgvQueries.HiddenColumns = CType(resources.GetObject("dgvQueries.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.IDColumn = 2
        Me.dgvQueries.IgnoreSpecialColumns = False
        Me.dgvQueries.Location = New System.Drawing.Point(4, 3)
        Me.dgvQueries.MoneyColumns = CType(resources.GetObject("dgvQueries.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.Name = "dgvQueries"
        Me.dgvQueries.Navigator = False
        Me.dgvQueries.NavigatorNode = Nothing
        Me.dgvQueries.Notifications = False
        Me.dgvQueries.PercentColumns = CType(resources.GetObject("dgvQueries.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.PickerName = Nothing
        Me.dgvQueries.ReadOnly = True
        Me.dgvQueries.RowHeadersVisible = False
        Me.dgvQueries.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvQueries.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvQueries.RowTemplate.Height = 19
        Me.dgvQueries.SaveColumns = True
        Me.dgvQueries.SelectFirstRow = False
        Me.dgvQueries.SelectFirstRowValue = CType(-9999, Long)
        Me.dgvQueries.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvQueries.Size = New System.Drawing.Size(385, 444)
        Me.dgvQueries.StandardTab = True
        Me.dgvQueries.SubduedColumns = CType(resources.GetObject("dgvQueries.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.TabIndex = 0
        Me.dgvQueries.TimeColumns = CType(resources.GetObject("dgvQueries.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvQueries.TimeFormat = Nothing
        Me.dgvQueries.WeekdayColumns = CType(resources.GetObject("dgvQueries.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(314, 453)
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
        Me.btnOK.Location = New System.Drawing.Point(233, 453)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmQueryPicker
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(393, 481)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.dgvQueries)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmQueryPicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Queries"
        CType(Me.dgvQueries, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvQueries As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
End Class
