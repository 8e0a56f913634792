<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetUDFValue
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetUDFValue))
        Dim dgvPickerDefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dgvPickerRowsDefaultCellStyle As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnOK = New TELLERA.Common.Controls.Button
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.calValue = New TELLERA.Common.Controls.CalendarDropDown
        Me.cboValue = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtValue = New System.Windows.Forms.TextBox
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.numValue = New System.Windows.Forms.TextBox
        Me.txtMultiLineValue = New System.Windows.Forms.TextBox
        Me.pnlMultiSelect = New System.Windows.Forms.Panel
        Me.dgvPicker = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlBase = New System.Windows.Forms.Panel
        Me.pnlList = New System.Windows.Forms.Panel
        Me.pnlItem = New System.Windows.Forms.Panel
        Me.pnlNonList = New System.Windows.Forms.Panel
        Me.pnlMultiSelect.SuspendLayout()
        CType(Me.dgvPicker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBase.SuspendLayout()
        Me.pnlList.SuspendLayout()
        Me.pnlItem.SuspendLayout()
        Me.pnlNonList.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(326, 284)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(245, 284)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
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
        Me.Label1.Location = New System.Drawing.Point(4, 279)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(397, 2)
        Me.Label1.TabIndex = 2
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calValue
        '
        Me.calValue.BackColor = System.Drawing.SystemColors.Control
        Me.calValue.BuildingID = 0
        Me.calValue.DateFormat = Nothing
        Me.calValue.DateSelected = New Date(CType(0, Long))
        Me.calValue.Location = New System.Drawing.Point(0, 0)
        Me.calValue.Name = "calValue"
        Me.calValue.Size = New System.Drawing.Size(116, 20)
        Me.calValue.TabIndex = 0
        Me.calValue.Visible = False
        '
        'cboValue
        '
        Me.cboValue.DisplayMember = "Description"
        Me.cboValue.InitialValueIsNothing = False
        Me.cboValue.Location = New System.Drawing.Point(0, 0)
        Me.cboValue.Name = "cboValue"
        Me.cboValue.PreventDropDown = False
        Me.cboValue.SelectNothingFlag = False
        Me.cboValue.Size = New System.Drawing.Size(200, 21)
        Me.cboValue.TabIndex = 0
        Me.cboValue.Tag = "DefaultValue"
        Me.cboValue.ValueMember = "ID"
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(0, 0)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(200, 20)
        Me.txtValue.TabIndex = 0
        Me.txtValue.Tag = "DefaultValue"
        Me.txtValue.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(12, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Value:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numValue
        '
        Me.numValue.Location = New System.Drawing.Point(0, 0)
        Me.numValue.Name = "numValue"
        Me.numValue.Size = New System.Drawing.Size(68, 20)
        Me.numValue.TabIndex = 0
        Me.numValue.Tag = "DefaultValue"
        Me.numValue.Visible = False
        '
        'txtMultiLineValue
        '
        Me.txtMultiLineValue.AcceptsReturn = True
        Me.txtMultiLineValue.Location = New System.Drawing.Point(0, 0)
        Me.txtMultiLineValue.Multiline = True
        Me.txtMultiLineValue.Name = "txtMultiLineValue"
        Me.txtMultiLineValue.Size = New System.Drawing.Size(200, 68)
        Me.txtMultiLineValue.TabIndex = 0
        Me.txtMultiLineValue.Tag = "DefaultValue"
        Me.txtMultiLineValue.Visible = False
        '
        'pnlMultiSelect
        '
        Me.pnlMultiSelect.Controls.Add(Me.dgvPicker)
        Me.pnlMultiSelect.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlMultiSelect.Location = New System.Drawing.Point(0, 0)
        Me.pnlMultiSelect.Name = "pnlMultiSelect"
        Me.pnlMultiSelect.Padding = New System.Windows.Forms.Padding(0, 0, 4, 0)
        Me.pnlMultiSelect.Size = New System.Drawing.Size(275, 253)
        Me.pnlMultiSelect.TabIndex = 10
        Me.pnlMultiSelect.Visible = False
        '
        'dgvPicker
        '
        Me.dgvPicker.AllowUserToAddRows = False
        Me.dgvPicker.AllowUserToDeleteRows = False
        Me.dgvPicker.AllowUserToOrderColumns = True
        Me.dgvPicker.AllowUserToResizeRows = False
        Me.dgvPicker.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPicker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPicker.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPicker.CheckBoxes = True
        Me.dgvPicker.ColorColumnWidth = 0.0!
        Me.dgvPicker.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPicker.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvPicker.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPicker.ColumnsSaved = False
        Me.dgvPicker.ColumnsVisible = 1
        Me.dgvPicker.DateColumns = CType(resources.GetObject("dgvPicker.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.DateFormat = Nothing
        Me.dgvPicker.DecimalColumns = CType(resources.GetObject("dgvPicker.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.DecimalPlaces = 2
        dgvPickerDefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        dgvPickerDefaultCellStyle.BackColor = System.Drawing.SystemColors.Window
        dgvPickerDefaultCellStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dgvPickerDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        dgvPickerDefaultCellStyle.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dgvPickerDefaultCellStyle.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dgvPickerDefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPicker.DefaultCellStyle = dgvPickerDefaultCellStyle
        Me.dgvPicker.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPicker.FrozenColumns = CType(resources.GetObject("dgvPicker.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.GroupBrowse = False
        Me.dgvPicker.HiddenColumns = CType(resources.GetObject("dgvPicker.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.IDColumn = -9999
        Me.dgvPicker.IgnoreSpecialColumns = False
        Me.dgvPicker.Location = New System.Drawing.Point(0, 0)
        Me.dgvPicker.MoneyColumns = CType(resources.GetObject("dgvPicker.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.Name = "dgvPicker"
        Me.dgvPicker.Navigator = False
        Me.dgvPicker.NavigatorNode = Nothing
        Me.dgvPicker.Notifications = False
        Me.dgvPicker.PercentColumns = CType(resources.GetObject("dgvPicker.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.PickerName = Nothing
        Me.dgvPicker.ReadOnly = True
        Me.dgvPicker.RowHeadersVisible = False
        Me.dgvPicker.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        dgvPickerRowsDefaultCellStyle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPicker.RowsDefaultCellStyle = dgvPickerRowsDefaultCellStyle
        Me.dgvPicker.RowTemplate.Height = 19
        Me.dgvPicker.SaveColumns = True
        Me.dgvPicker.SelectFirstRow = False
        Me.dgvPicker.SelectFirstRowValue = -9999
        Me.dgvPicker.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPicker.Size = New System.Drawing.Size(271, 253)
        Me.dgvPicker.StandardTab = True
        Me.dgvPicker.SubduedColumns = CType(resources.GetObject("dgvPicker.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.TabIndex = 1
        Me.dgvPicker.TimeColumns = CType(resources.GetObject("dgvPicker.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPicker.TimeFormat = Nothing
        Me.dgvPicker.WeekdayColumns = CType(resources.GetObject("dgvPicker.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlBase
        '
        Me.pnlBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBase.Controls.Add(Me.pnlList)
        Me.pnlBase.Controls.Add(Me.pnlNonList)
        Me.pnlBase.Location = New System.Drawing.Point(117, 12)
        Me.pnlBase.Name = "pnlBase"
        Me.pnlBase.Size = New System.Drawing.Size(275, 253)
        Me.pnlBase.TabIndex = 11
        '
        'pnlList
        '
        Me.pnlList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlList.AutoScroll = True
        Me.pnlList.Controls.Add(Me.pnlItem)
        Me.pnlList.Controls.Add(Me.pnlMultiSelect)
        Me.pnlList.Location = New System.Drawing.Point(0, 0)
        Me.pnlList.Name = "pnlList"
        Me.pnlList.Size = New System.Drawing.Size(275, 253)
        Me.pnlList.TabIndex = 12
        '
        'pnlItem
        '
        Me.pnlItem.Controls.Add(Me.cboValue)
        Me.pnlItem.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlItem.Location = New System.Drawing.Point(0, 0)
        Me.pnlItem.Name = "pnlItem"
        Me.pnlItem.Size = New System.Drawing.Size(275, 29)
        Me.pnlItem.TabIndex = 12
        Me.pnlItem.Visible = False
        '
        'pnlNonList
        '
        Me.pnlNonList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNonList.Controls.Add(Me.txtMultiLineValue)
        Me.pnlNonList.Controls.Add(Me.txtValue)
        Me.pnlNonList.Controls.Add(Me.calValue)
        Me.pnlNonList.Controls.Add(Me.numValue)
        Me.pnlNonList.Location = New System.Drawing.Point(0, 0)
        Me.pnlNonList.Name = "pnlNonList"
        Me.pnlNonList.Size = New System.Drawing.Size(275, 253)
        Me.pnlNonList.TabIndex = 12
        '
        'frmSetUDFValue
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(404, 310)
        Me.Controls.Add(Me.pnlBase)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(420, 349)
        Me.Name = "frmSetUDFValue"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "User Defined Field"
        Me.pnlMultiSelect.ResumeLayout(False)
        CType(Me.dgvPicker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBase.ResumeLayout(False)
        Me.pnlList.ResumeLayout(False)
        Me.pnlItem.ResumeLayout(False)
        Me.pnlNonList.ResumeLayout(False)
        Me.pnlNonList.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents calValue As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents cboValue As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents numValue As System.Windows.Forms.TextBox
    Friend WithEvents txtMultiLineValue As System.Windows.Forms.TextBox
    Friend WithEvents pnlMultiSelect As System.Windows.Forms.Panel
    Friend WithEvents dgvPicker As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlBase As System.Windows.Forms.Panel
    Friend WithEvents pnlList As System.Windows.Forms.Panel
    Friend WithEvents pnlNonList As System.Windows.Forms.Panel
    Friend WithEvents pnlItem As System.Windows.Forms.Panel
End Class
