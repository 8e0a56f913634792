<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeBlockSelector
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimeBlockSelector))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvDays = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnSelect = New TELLERA.Common.Controls.Button()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        CType(Me.dgvDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvDays
        '
        Me.dgvDays.AllowUserToAddRows = False
        Me.dgvDays.AllowUserToDeleteRows = False
        Me.dgvDays.AllowUserToOrderColumns = True
        Me.dgvDays.AllowUserToResizeRows = False
        Me.dgvDays.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDays.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDays.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDays.CheckBoxes = False
        Me.dgvDays.ColorColumnWidth = 0.0!
        Me.dgvDays.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDays.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDays.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDays.ColumnsSaved = False
        Me.dgvDays.ColumnsVisible = 3
        Me.dgvDays.DateColumns = CType(resources.GetObject("dgvDays.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.DateFormat = Nothing
        Me.dgvDays.DecimalColumns = CType(resources.GetObject("dgvDays.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDays.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvDays.FrozenColumns = CType(resources.GetObject("dgvDays.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.GroupBrowse = False
        Me.dgvDays.HiddenColumns = CType(resources.GetObject("dgvDays.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.IDColumn = 3
        Me.dgvDays.IgnoreSpecialColumns = False
        Me.dgvDays.Location = New System.Drawing.Point(12, 12)
        Me.dgvDays.MoneyColumns = CType(resources.GetObject("dgvDays.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.MultiSelect = False
        Me.dgvDays.Name = "dgvDays"
        Me.dgvDays.Navigator = False
        Me.dgvDays.NavigatorNode = Nothing
        Me.dgvDays.Notifications = False
        Me.dgvDays.PercentColumns = CType(resources.GetObject("dgvDays.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.PickerName = Nothing
        Me.dgvDays.ReadOnly = True
        Me.dgvDays.RowHeadersVisible = False
        Me.dgvDays.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDays.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvDays.RowTemplate.Height = 19
        Me.dgvDays.SaveColumns = True
        Me.dgvDays.SelectFirstRow = False
        Me.dgvDays.SelectFirstRowValue = -9999
        Me.dgvDays.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDays.Size = New System.Drawing.Size(522, 337)
        Me.dgvDays.StandardTab = True
        Me.dgvDays.SubduedColumns = CType(resources.GetObject("dgvDays.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.TabIndex = 0
        Me.dgvDays.TimeColumns = CType(resources.GetObject("dgvDays.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.TimeFormat = Nothing
        Me.dgvDays.WeekdayColumns = CType(resources.GetObject("dgvDays.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnSelect
        '
        Me.btnSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSelect.AutoEllipsis = True
        Me.btnSelect.Location = New System.Drawing.Point(459, 355)
        Me.btnSelect.Name = "btnSelect"
        Me.btnSelect.Size = New System.Drawing.Size(75, 23)
        Me.btnSelect.TabIndex = 1
        Me.btnSelect.Text = "&Select"
        Me.btnSelect.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(12, 355)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmTimeBlockSelector
        '
        Me.AcceptButton = Me.btnClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(546, 390)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSelect)
        Me.Controls.Add(Me.dgvDays)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmTimeBlockSelector"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Time Blocks"
        CType(Me.dgvDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvDays As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnSelect As TELLERA.Common.Controls.Button
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button

End Class
