<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCategoryPicker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCategoryPicker))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvCategories = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnOK = New TELLERA.Common.Controls.Button()
        CType(Me.dgvCategories, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvCategories
        '
        Me.dgvCategories.AllowUserToAddRows = False
        Me.dgvCategories.AllowUserToDeleteRows = False
        Me.dgvCategories.AllowUserToOrderColumns = True
        Me.dgvCategories.AllowUserToResizeRows = False
        Me.dgvCategories.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.dgvCategories.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCategories.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCategories.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCategories.CheckBoxes = True
        Me.dgvCategories.ColorColumnWidth = 0.0!
        Me.dgvCategories.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCategories.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCategories.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCategories.ColumnsSaved = False
        Me.dgvCategories.ColumnsVisible = 2
        Me.dgvCategories.DateColumns = CType(resources.GetObject("dgvCategories.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.DateFormat = Nothing
        Me.dgvCategories.DecimalColumns = CType(resources.GetObject("dgvCategories.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCategories.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCategories.FrozenColumns = CType(resources.GetObject("dgvCategories.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.GroupBrowse = False
        Me.dgvCategories.HiddenColumns = CType(resources.GetObject("dgvCategories.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.IDColumn = 2
        Me.dgvCategories.IgnoreSpecialColumns = False
        Me.dgvCategories.Location = New System.Drawing.Point(2, 2)
        Me.dgvCategories.MoneyColumns = CType(resources.GetObject("dgvCategories.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.Name = "dgvCategories"
        Me.dgvCategories.Navigator = False
        Me.dgvCategories.NavigatorNode = Nothing
        Me.dgvCategories.Notifications = False
        Me.dgvCategories.PercentColumns = CType(resources.GetObject("dgvCategories.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.PickerName = Nothing
        Me.dgvCategories.ReadOnly = True
        Me.dgvCategories.RowHeadersVisible = False
        Me.dgvCategories.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCategories.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCategories.RowTemplate.Height = 19
        Me.dgvCategories.SaveColumns = True
        Me.dgvCategories.SelectFirstRow = False
        Me.dgvCategories.SelectFirstRowValue = -9999
        Me.dgvCategories.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCategories.Size = New System.Drawing.Size(298, 422)
        Me.dgvCategories.StandardTab = True
        Me.dgvCategories.SubduedColumns = CType(resources.GetObject("dgvCategories.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.TabIndex = 0
        Me.dgvCategories.TimeColumns = CType(resources.GetObject("dgvCategories.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCategories.TimeFormat = Nothing
        Me.dgvCategories.WeekdayColumns = CType(resources.GetObject("dgvCategories.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnOK.Location = New System.Drawing.Point(225, 430)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'frmCategoryPicker
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(303, 456)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.dgvCategories)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(309, 484)
        Me.Name = "frmCategoryPicker"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Categories Selected"
        CType(Me.dgvCategories, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvCategories As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
End Class
