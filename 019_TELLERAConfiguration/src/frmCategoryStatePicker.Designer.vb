<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategoryStatePicker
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCategoryStatePicker))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblFilter = New System.Windows.Forms.Label()
        Me.txtFilter = New System.Windows.Forms.TextBox()
        Me.dgvStates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnOK = New TELLERA.Common.Controls.Button()
        CType(Me.dgvStates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblFilter
        '
        Me.lblFilter.AutoSize = True
        Me.lblFilter.Location = New System.Drawing.Point(13, 13)
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(32, 13)
        Me.lblFilter.TabIndex = 0
        Me.lblFilter.Text = "Filter:"
        '
        'txtFilter
        '
        Me.txtFilter.Location = New System.Drawing.Point(52, 13)
        Me.txtFilter.Name = "txtFilter"
        Me.txtFilter.Size = New System.Drawing.Size(284, 20)
        Me.txtFilter.TabIndex = 1
        '
        'dgvStates
        '
        Me.dgvStates.AllowUserToAddRows = False
        Me.dgvStates.AllowUserToDeleteRows = False
        Me.dgvStates.AllowUserToOrderColumns = True
        Me.dgvStates.AllowUserToResizeColumns = False
        Me.dgvStates.AllowUserToResizeRows = False
        Me.dgvStates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvStates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvStates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvStates.CheckBoxes = True
        Me.dgvStates.ColorColumnWidth = 0.0!
        Me.dgvStates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvStates.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvStates.ColumnsSaved = False
        Me.dgvStates.ColumnsVisible = 2
        Me.dgvStates.DateColumns = CType(resources.GetObject("dgvStates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.DateFormat = Nothing
        Me.dgvStates.DecimalColumns = CType(resources.GetObject("dgvStates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvStates.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvStates.FrozenColumns = CType(resources.GetObject("dgvStates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.GroupBrowse = False
        Me.dgvStates.HiddenColumns = CType(resources.GetObject("dgvStates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.IDColumn = 2
        Me.dgvStates.IgnoreSpecialColumns = False
        Me.dgvStates.Location = New System.Drawing.Point(13, 42)
        Me.dgvStates.MoneyColumns = CType(resources.GetObject("dgvStates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.Name = "dgvStates"
        Me.dgvStates.Navigator = False
        Me.dgvStates.NavigatorNode = Nothing
        Me.dgvStates.Notifications = False
        Me.dgvStates.PercentColumns = CType(resources.GetObject("dgvStates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.PickerName = Nothing
        Me.dgvStates.ReadOnly = True
        Me.dgvStates.RowHeadersVisible = False
        Me.dgvStates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvStates.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvStates.RowTemplate.Height = 19
        Me.dgvStates.SaveColumns = True
        Me.dgvStates.SelectFirstRow = False
        Me.dgvStates.SelectFirstRowValue = -9999
        Me.dgvStates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvStates.Size = New System.Drawing.Size(323, 342)
        Me.dgvStates.StandardTab = True
        Me.dgvStates.SubduedColumns = CType(resources.GetObject("dgvStates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.TabIndex = 4
        Me.dgvStates.TimeColumns = CType(resources.GetObject("dgvStates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvStates.TimeFormat = Nothing
        Me.dgvStates.WeekdayColumns = CType(resources.GetObject("dgvStates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(260, 423)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmCategoryStatePicker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(347, 451)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.dgvStates)
        Me.Controls.Add(Me.txtFilter)
        Me.Controls.Add(Me.lblFilter)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCategoryStatePicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "States Selected"
        CType(Me.dgvStates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblFilter As System.Windows.Forms.Label
    Friend WithEvents txtFilter As System.Windows.Forms.TextBox
    Friend WithEvents dgvStates As Common.Controls.DataGridView
    Friend WithEvents btnOK As Common.Controls.Button
End Class
