<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimeBlockTemplateEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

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
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimeBlockTemplateEdit))
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.tabDayPatterns = New System.Windows.Forms.TabPage
        Me.dgvDays = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlControls = New System.Windows.Forms.Panel
        Me.btnSetPrimeTime = New TELLERA.Common.Controls.Button
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button
        Me.btnSelectAll = New TELLERA.Common.Controls.Button
        Me.btnImport = New TELLERA.Common.Controls.Button
        Me.btnDelete = New TELLERA.Common.Controls.Button
        Me.btnEdit = New TELLERA.Common.Controls.Button
        Me.btnNew = New TELLERA.Common.Controls.Button
        Me.opnImport = New System.Windows.Forms.OpenFileDialog
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabDayPatterns.SuspendLayout()
        CType(Me.dgvDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabDayPatterns)
        Me.tabItem.Size = New System.Drawing.Size(632, 296)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(565, 312)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(482, 312)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 312)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(410, 312)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(624, 270)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Time Block Template"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(13, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 20)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDescription.Location = New System.Drawing.Point(107, 12)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(505, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'tabDayPatterns
        '
        Me.tabDayPatterns.Controls.Add(Me.dgvDays)
        Me.tabDayPatterns.Controls.Add(Me.pnlControls)
        Me.tabDayPatterns.Location = New System.Drawing.Point(4, 22)
        Me.tabDayPatterns.Name = "tabDayPatterns"
        Me.tabDayPatterns.Size = New System.Drawing.Size(624, 270)
        Me.tabDayPatterns.TabIndex = 1
        Me.tabDayPatterns.Text = "Day Patterns"
        Me.tabDayPatterns.UseVisualStyleBackColor = True
        '
        'dgvDays
        '
        Me.dgvDays.AllowUserToAddRows = False
        Me.dgvDays.AllowUserToDeleteRows = False
        Me.dgvDays.AllowUserToOrderColumns = True
        Me.dgvDays.AllowUserToResizeRows = False
        Me.dgvDays.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDays.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDays.CheckBoxes = False
        Me.dgvDays.ColorColumnWidth = 0.0!
        Me.dgvDays.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDays.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle1
        Me.dgvDays.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDays.ColumnsSaved = False
        Me.dgvDays.ColumnsVisible = 4
        Me.dgvDays.DateColumns = CType(resources.GetObject("dgvDays.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.DateFormat = Nothing
        Me.dgvDays.DecimalColumns = CType(resources.GetObject("dgvDays.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.DecimalPlaces = 2
        dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        dataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        dataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        dataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDays.DefaultCellStyle = dataGridViewCellStyle2
        Me.dgvDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDays.FrozenColumns = CType(resources.GetObject("dgvDays.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.GroupBrowse = False
        Me.dgvDays.HiddenColumns = CType(resources.GetObject("dgvDays.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.IDColumn = 4
        Me.dgvDays.IgnoreSpecialColumns = False
        Me.dgvDays.Location = New System.Drawing.Point(0, 0)
        Me.dgvDays.MoneyColumns = CType(resources.GetObject("dgvDays.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.Name = "dgvDays"
        Me.dgvDays.Navigator = False
        Me.dgvDays.NavigatorNode = Nothing
        Me.dgvDays.Notifications = False
        Me.dgvDays.PercentColumns = CType(resources.GetObject("dgvDays.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.PickerName = Nothing
        Me.dgvDays.ReadOnly = True
        Me.dgvDays.RowHeadersVisible = False
        Me.dgvDays.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        dataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDays.RowsDefaultCellStyle = dataGridViewCellStyle3
        Me.dgvDays.RowTemplate.Height = 19
        Me.dgvDays.SaveColumns = True
        Me.dgvDays.SelectFirstRow = False
        Me.dgvDays.SelectFirstRowValue = -9999
        Me.dgvDays.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDays.Size = New System.Drawing.Size(527, 270)
        Me.dgvDays.StandardTab = True
        Me.dgvDays.SubduedColumns = CType(resources.GetObject("dgvDays.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.TabIndex = 0
        Me.dgvDays.TimeColumns = CType(resources.GetObject("dgvDays.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.TimeFormat = Nothing
        Me.dgvDays.WeekdayColumns = CType(resources.GetObject("dgvDays.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.btnSetPrimeTime)
        Me.pnlControls.Controls.Add(Me.btnUnselectAll)
        Me.pnlControls.Controls.Add(Me.btnSelectAll)
        Me.pnlControls.Controls.Add(Me.btnImport)
        Me.pnlControls.Controls.Add(Me.btnDelete)
        Me.pnlControls.Controls.Add(Me.btnEdit)
        Me.pnlControls.Controls.Add(Me.btnNew)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlControls.Location = New System.Drawing.Point(527, 0)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(97, 270)
        Me.pnlControls.TabIndex = 1
        '
        'btnSetPrimeTime
        '
        Me.btnSetPrimeTime.AutoEllipsis = True
        Me.btnSetPrimeTime.Location = New System.Drawing.Point(6, 79)
        Me.btnSetPrimeTime.Name = "btnSetPrimeTime"
        Me.btnSetPrimeTime.Size = New System.Drawing.Size(87, 23)
        Me.btnSetPrimeTime.TabIndex = 3
        Me.btnSetPrimeTime.Text = "&Set Prime Time"
        Me.btnSetPrimeTime.UseVisualStyleBackColor = True
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(6, 162)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(87, 23)
        Me.btnUnselectAll.TabIndex = 6
        Me.btnUnselectAll.Text = "&Unselect All"
        Me.btnUnselectAll.UseVisualStyleBackColor = True
        '
        'btnSelectAll
        '
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(6, 137)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(87, 23)
        Me.btnSelectAll.TabIndex = 5
        Me.btnSelectAll.Text = "Select &All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.AutoEllipsis = True
        Me.btnImport.Location = New System.Drawing.Point(6, 108)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(87, 23)
        Me.btnImport.TabIndex = 4
        Me.btnImport.Text = "&Import"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(6, 53)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(87, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(6, 28)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(87, 23)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "&Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.AutoEllipsis = True
        Me.btnNew.Location = New System.Drawing.Point(6, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(87, 23)
        Me.btnNew.TabIndex = 0
        Me.btnNew.Text = "&New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'opnImport
        '
        Me.opnImport.Filter = "Text Files|*.txt"
        Me.opnImport.Title = "Open File"
        '
        'frmTimeBlockTemplateEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(648, 339)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(664, 375)
        Me.Name = "frmTimeBlockTemplateEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Time Block Template"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabDayPatterns.ResumeLayout(False)
        CType(Me.dgvDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents tabDayPatterns As System.Windows.Forms.TabPage
    Friend WithEvents dgvDays As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnNew As TELLERA.Common.Controls.Button
    Friend WithEvents btnDelete As TELLERA.Common.Controls.Button
    Friend WithEvents btnImport As TELLERA.Common.Controls.Button
    Friend WithEvents opnImport As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnSetPrimeTime As TELLERA.Common.Controls.Button
End Class
