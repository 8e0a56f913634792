<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinalExamScheduleTemplateEdit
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

    'Windows Form Designer requires the following procedure
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFinalExamScheduleTemplateEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabSchedule = New System.Windows.Forms.TabPage()
        Me.dgvDays = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlControls = New System.Windows.Forms.Panel()
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button()
        Me.ctxImport = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.TermToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSelectAll = New TELLERA.Common.Controls.Button()
        Me.btnImport = New TELLERA.Common.Controls.Button()
        Me.btnClear = New TELLERA.Common.Controls.Button()
        Me.btnDelete = New TELLERA.Common.Controls.Button()
        Me.btnEdit = New TELLERA.Common.Controls.Button()
        Me.btnNew = New TELLERA.Common.Controls.Button()
        Me.opnImport = New System.Windows.Forms.OpenFileDialog()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.tabSchedule.SuspendLayout()
        CType(Me.dgvDays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlControls.SuspendLayout()
        Me.ctxImport.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabSchedule)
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
        Me.tabDescription.Text = "Final Exam Schedule Template"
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
        'tabSchedule
        '
        Me.tabSchedule.Controls.Add(Me.dgvDays)
        Me.tabSchedule.Controls.Add(Me.pnlControls)
        Me.tabSchedule.Location = New System.Drawing.Point(4, 22)
        Me.tabSchedule.Name = "tabSchedule"
        Me.tabSchedule.Size = New System.Drawing.Size(624, 270)
        Me.tabSchedule.TabIndex = 1
        Me.tabSchedule.Text = "Schedule"
        Me.tabSchedule.UseVisualStyleBackColor = True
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
        Me.dgvDays.ColumnsVisible = 6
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
        Me.dgvDays.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDays.FrozenColumns = CType(resources.GetObject("dgvDays.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.GroupBrowse = False
        Me.dgvDays.HiddenColumns = CType(resources.GetObject("dgvDays.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.IDColumn = 6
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
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDays.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvDays.RowTemplate.Height = 19
        Me.dgvDays.SaveColumns = True
        Me.dgvDays.SelectFirstRow = False
        Me.dgvDays.SelectFirstRowValue = -9999
        Me.dgvDays.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDays.Size = New System.Drawing.Size(523, 270)
        Me.dgvDays.StandardTab = True
        Me.dgvDays.SubduedColumns = CType(resources.GetObject("dgvDays.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.TabIndex = 0
        Me.dgvDays.TimeColumns = CType(resources.GetObject("dgvDays.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDays.TimeFormat = Nothing
        Me.dgvDays.WeekdayColumns = CType(resources.GetObject("dgvDays.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlControls
        '
        Me.pnlControls.Controls.Add(Me.btnUnselectAll)
        Me.pnlControls.Controls.Add(Me.btnSelectAll)
        Me.pnlControls.Controls.Add(Me.btnImport)
        Me.pnlControls.Controls.Add(Me.btnClear)
        Me.pnlControls.Controls.Add(Me.btnDelete)
        Me.pnlControls.Controls.Add(Me.btnEdit)
        Me.pnlControls.Controls.Add(Me.btnNew)
        Me.pnlControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlControls.Location = New System.Drawing.Point(523, 0)
        Me.pnlControls.Name = "pnlControls"
        Me.pnlControls.Size = New System.Drawing.Size(101, 270)
        Me.pnlControls.TabIndex = 1
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.ContextMenuStrip = Me.ctxImport
        Me.btnUnselectAll.Location = New System.Drawing.Point(13, 161)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAll.TabIndex = 6
        Me.btnUnselectAll.Text = "&Unselect All"
        Me.btnUnselectAll.UseVisualStyleBackColor = True
        '
        'ctxImport
        '
        Me.ctxImport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TermToolStripMenuItem, Me.FileToolStripMenuItem})
        Me.ctxImport.Name = "ctxImport"
        Me.ctxImport.Size = New System.Drawing.Size(103, 48)
        '
        'TermToolStripMenuItem
        '
        Me.TermToolStripMenuItem.Name = "TermToolStripMenuItem"
        Me.TermToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.TermToolStripMenuItem.Text = "Term"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(102, 22)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.ContextMenuStrip = Me.ctxImport
        Me.btnSelectAll.Location = New System.Drawing.Point(13, 136)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 5
        Me.btnSelectAll.Text = "&Select All"
        Me.btnSelectAll.UseVisualStyleBackColor = True
        '
        'btnImport
        '
        Me.btnImport.AutoEllipsis = True
        Me.btnImport.ContextMenuStrip = Me.ctxImport
        Me.btnImport.Location = New System.Drawing.Point(13, 107)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 4
        Me.btnImport.Text = "&Import"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.AutoEllipsis = True
        Me.btnClear.Location = New System.Drawing.Point(13, 82)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 3
        Me.btnClear.Text = "C&lear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.AutoEllipsis = True
        Me.btnDelete.Location = New System.Drawing.Point(13, 53)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnDelete.TabIndex = 2
        Me.btnDelete.Text = "&Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.AutoEllipsis = True
        Me.btnEdit.Location = New System.Drawing.Point(13, 28)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(75, 23)
        Me.btnEdit.TabIndex = 1
        Me.btnEdit.Text = "&Edit"
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.AutoEllipsis = True
        Me.btnNew.Location = New System.Drawing.Point(13, 3)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(75, 23)
        Me.btnNew.TabIndex = 0
        Me.btnNew.Text = "&New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'opnImport
        '
        Me.opnImport.Filter = "Text Files|*.txt"
        Me.opnImport.Title = "Open File"
        '
        'frmFinalExamScheduleTemplateEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(648, 339)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(664, 375)
        Me.Name = "frmFinalExamScheduleTemplateEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Final Exam Schedule Template"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.tabItem, 0)
        Me.Controls.SetChildIndex(Me.chkInactive, 0)
        Me.Controls.SetChildIndex(Me.mnuCheckSpelling, 0)
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.tabSchedule.ResumeLayout(False)
        CType(Me.dgvDays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlControls.ResumeLayout(False)
        Me.ctxImport.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents tabSchedule As System.Windows.Forms.TabPage
    Friend WithEvents dgvDays As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlControls As System.Windows.Forms.Panel
    Friend WithEvents btnEdit As TELLERA.Common.Controls.Button
    Friend WithEvents btnNew As TELLERA.Common.Controls.Button
    Friend WithEvents btnDelete As TELLERA.Common.Controls.Button
    Friend WithEvents btnClear As TELLERA.Common.Controls.Button
    Friend WithEvents btnImport As TELLERA.Common.Controls.Button
    Friend WithEvents opnImport As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ctxImport As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents TermToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
End Class
