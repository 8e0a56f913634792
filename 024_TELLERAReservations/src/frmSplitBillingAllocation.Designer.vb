<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSplitBillingAllocation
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSplitBillingAllocation))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvAllocation = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnNew = New TELLERA.Common.Controls.Button()
        Me.btnEdit = New TELLERA.Common.Controls.Button()
        Me.btnDelete = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.lblAppliesToLabel = New TELLERA.Common.Controls.Label()
        Me.lblAppliesTo = New TELLERA.Common.Controls.Label()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        CType(Me.dgvAllocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvAllocation
        '
        Me.dgvAllocation.AllowUserToAddRows = False
        Me.dgvAllocation.AllowUserToDeleteRows = False
        Me.dgvAllocation.AllowUserToOrderColumns = True
        Me.dgvAllocation.AllowUserToResizeRows = False
        Me.dgvAllocation.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvAllocation.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAllocation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAllocation.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAllocation.CheckBoxes = False
        Me.dgvAllocation.ColorColumnWidth = 0.0!
        Me.dgvAllocation.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAllocation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvAllocation.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvAllocation.ColumnsSaved = False
        Me.dgvAllocation.ColumnsVisible = 3
        Me.dgvAllocation.DateColumns = CType(resources.GetObject("dgvAllocation.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAllocation.DateFormat = Nothing
        Me.dgvAllocation.DecimalColumns = CType(resources.GetObject("dgvAllocation.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAllocation.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAllocation.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvAllocation.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvAllocation.FrozenColumns = CType(resources.GetObject("dgvAllocation.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAllocation.GroupBrowse = False
        Me.dgvAllocation.HiddenColumns = CType(resources.GetObject("dgvAllocation.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAllocation.IDColumn = 3
        Me.dgvAllocation.IgnoreSpecialColumns = False
        Me.dgvAllocation.Location = New System.Drawing.Point(6, 60)
        Me.dgvAllocation.MoneyColumns = CType(resources.GetObject("dgvAllocation.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAllocation.MultiSelect = False
        Me.dgvAllocation.Name = "dgvAllocation"
        Me.dgvAllocation.Navigator = False
        Me.dgvAllocation.NavigatorNode = Nothing
        Me.dgvAllocation.Notifications = False
        Me.dgvAllocation.PercentColumns = CType(resources.GetObject("dgvAllocation.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAllocation.PickerName = Nothing
        Me.dgvAllocation.ReadOnly = True
        Me.dgvAllocation.RowHeadersVisible = False
        Me.dgvAllocation.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAllocation.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvAllocation.RowTemplate.Height = 19
        Me.dgvAllocation.SaveColumns = True
        Me.dgvAllocation.SelectFirstRow = False
        Me.dgvAllocation.SelectFirstRowValue = -9999
        Me.dgvAllocation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAllocation.Size = New System.Drawing.Size(414, 309)
        Me.dgvAllocation.StandardTab = True
        Me.dgvAllocation.SubduedColumns = CType(resources.GetObject("dgvAllocation.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAllocation.TabIndex = 0
        Me.dgvAllocation.TimeColumns = CType(resources.GetObject("dgvAllocation.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAllocation.TimeFormat = Nothing
        Me.dgvAllocation.WeekdayColumns = CType(resources.GetObject("dgvAllocation.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnNew
        '
        Me.btnNew.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNew.AutoEllipsis = True
        Me.btnNew.Location = New System.Drawing.Point(426, 60)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 1
        Me.btnNew.Text = "&New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(426, 85)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 2
        Me.btnEdit.Text = "&Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(426, 110)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 3
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(426, 385)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblAppliesToLabel
        '
        Me.lblAppliesToLabel.AutoEllipsis = True
        Me.lblAppliesToLabel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAppliesToLabel.HighlightBorder = False
        Me.lblAppliesToLabel.Location = New System.Drawing.Point(3, 9)
        Me.lblAppliesToLabel.Name = "lblAppliesToLabel"
        Me.lblAppliesToLabel.Size = New System.Drawing.Size(69, 40)
        Me.lblAppliesToLabel.TabIndex = 5
        Me.lblAppliesToLabel.Text = "Applies To:"
        Me.lblAppliesToLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAppliesTo
        '
        Me.lblAppliesTo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAppliesTo.AutoEllipsis = True
        Me.lblAppliesTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppliesTo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAppliesTo.HighlightBorder = False
        Me.lblAppliesTo.Location = New System.Drawing.Point(78, 9)
        Me.lblAppliesTo.Name = "lblAppliesTo"
        Me.lblAppliesTo.Size = New System.Drawing.Size(423, 48)
        Me.lblAppliesTo.TabIndex = 6
        Me.lblAppliesTo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(345, 385)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "&OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 378)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(500, 2)
        Me.Label1.TabIndex = 8
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmSplitBillingAllocation
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(509, 416)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblAppliesTo)
        Me.Controls.Add(Me.lblAppliesToLabel)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.dgvAllocation)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(525, 454)
        Me.Name = "frmSplitBillingAllocation"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Split Billing Allocation"
        CType(Me.dgvAllocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvAllocation As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnNew As TELLERA.Common.Controls.Button
    Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnDelete As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents lblAppliesToLabel As TELLERA.Common.Controls.Label
    Friend WithEvents lblAppliesTo As TELLERA.Common.Controls.Label
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
End Class
