<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAnalysisColumns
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
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAnalysisColumns))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pnlFields = New System.Windows.Forms.Panel()
        Me.splDisplayFields = New System.Windows.Forms.SplitContainer()
        Me.pnlDisplayFieldsAvailable = New System.Windows.Forms.Panel()
        Me.dgvAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlFieldSearch = New System.Windows.Forms.Panel()
        Me.txtFieldSearch = New System.Windows.Forms.TextBox()
        Me.lblFieldSearch = New TELLERA.Common.Controls.Label()
        Me.pnlDisplayFieldsSelected = New System.Windows.Forms.Panel()
        Me.dgvSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlDisplayFieldsAddRemove = New System.Windows.Forms.Panel()
        Me.btnAddSelected = New TELLERA.Common.Controls.Button()
        Me.btnRemoveSelected = New TELLERA.Common.Controls.Button()
        Me.btnRemoveAll = New TELLERA.Common.Controls.Button()
        Me.pnlDisplayFieldsMoveUpDown = New System.Windows.Forms.Panel()
        Me.btnMoveUp = New TELLERA.Common.Controls.Button()
        Me.btnMoveDown = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.pnlFields.SuspendLayout()
        Me.splDisplayFields.Panel1.SuspendLayout()
        Me.splDisplayFields.Panel2.SuspendLayout()
        Me.splDisplayFields.SuspendLayout()
        Me.pnlDisplayFieldsAvailable.SuspendLayout()
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlFieldSearch.SuspendLayout()
        Me.pnlDisplayFieldsSelected.SuspendLayout()
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlDisplayFieldsAddRemove.SuspendLayout()
        Me.pnlDisplayFieldsMoveUpDown.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFields
        '
        Me.pnlFields.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlFields.Controls.Add(Me.splDisplayFields)
        Me.pnlFields.Location = New System.Drawing.Point(12, 12)
        Me.pnlFields.Name = "pnlFields"
        Me.pnlFields.Size = New System.Drawing.Size(654, 417)
        Me.pnlFields.TabIndex = 0
        '
        'splDisplayFields
        '
        Me.splDisplayFields.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splDisplayFields.Location = New System.Drawing.Point(0, 0)
        Me.splDisplayFields.Name = "splDisplayFields"
        '
        'splDisplayFields.Panel1
        '
        Me.splDisplayFields.Panel1.Controls.Add(Me.pnlDisplayFieldsAvailable)
        '
        'splDisplayFields.Panel2
        '
        Me.splDisplayFields.Panel2.Controls.Add(Me.pnlDisplayFieldsSelected)
        Me.splDisplayFields.Panel2.Controls.Add(Me.pnlDisplayFieldsAddRemove)
        Me.splDisplayFields.Panel2.Controls.Add(Me.pnlDisplayFieldsMoveUpDown)
        Me.splDisplayFields.Size = New System.Drawing.Size(654, 417)
        Me.splDisplayFields.SplitterDistance = 217
        Me.splDisplayFields.TabIndex = 0
        '
        'pnlDisplayFieldsAvailable
        '
        Me.pnlDisplayFieldsAvailable.Controls.Add(Me.dgvAvailable)
        Me.pnlDisplayFieldsAvailable.Controls.Add(Me.pnlFieldSearch)
        Me.pnlDisplayFieldsAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDisplayFieldsAvailable.Location = New System.Drawing.Point(0, 0)
        Me.pnlDisplayFieldsAvailable.Name = "pnlDisplayFieldsAvailable"
        Me.pnlDisplayFieldsAvailable.Size = New System.Drawing.Size(217, 417)
        Me.pnlDisplayFieldsAvailable.TabIndex = 11
        '
        'dgvAvailable
        '
        Me.dgvAvailable.AllowUserToAddRows = False
        Me.dgvAvailable.AllowUserToDeleteRows = False
        Me.dgvAvailable.AllowUserToOrderColumns = True
        Me.dgvAvailable.AllowUserToResizeRows = False
        Me.dgvAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvAvailable.CheckBoxes = False
        Me.dgvAvailable.ColorColumnWidth = 0.0!
        Me.dgvAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvAvailable.ColumnsSaved = False
        Me.dgvAvailable.ColumnsVisible = 2
        Me.dgvAvailable.DateColumns = CType(resources.GetObject("dgvAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DateFormat = Nothing
        Me.dgvAvailable.DecimalColumns = CType(resources.GetObject("dgvAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.DecimalPlaces = 2
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvAvailable.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvAvailable.FrozenColumns = CType(resources.GetObject("dgvAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.GroupBrowse = False
        Me.dgvAvailable.HiddenColumns = CType(resources.GetObject("dgvAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.IDColumn = 2
        Me.dgvAvailable.IgnoreSpecialColumns = False
        Me.dgvAvailable.Location = New System.Drawing.Point(0, 26)
        Me.dgvAvailable.MoneyColumns = CType(resources.GetObject("dgvAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.Name = "dgvAvailable"
        Me.dgvAvailable.Navigator = False
        Me.dgvAvailable.NavigatorNode = Nothing
        Me.dgvAvailable.Notifications = False
        Me.dgvAvailable.PercentColumns = CType(resources.GetObject("dgvAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.PickerName = Nothing
        Me.dgvAvailable.ReadOnly = True
        Me.dgvAvailable.RowHeadersVisible = False
        Me.dgvAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvAvailable.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvAvailable.RowTemplate.Height = 19
        Me.dgvAvailable.SaveColumns = True
        Me.dgvAvailable.SelectFirstRow = False
        Me.dgvAvailable.SelectFirstRowValue = -9999
        Me.dgvAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvAvailable.Size = New System.Drawing.Size(217, 391)
        Me.dgvAvailable.StandardTab = True
        Me.dgvAvailable.SubduedColumns = CType(resources.GetObject("dgvAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TabIndex = 0
        Me.dgvAvailable.Tag = "DisplayFields"
        Me.dgvAvailable.TimeColumns = CType(resources.GetObject("dgvAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvAvailable.TimeFormat = Nothing
        Me.dgvAvailable.WeekdayColumns = CType(resources.GetObject("dgvAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlFieldSearch
        '
        Me.pnlFieldSearch.Controls.Add(Me.txtFieldSearch)
        Me.pnlFieldSearch.Controls.Add(Me.lblFieldSearch)
        Me.pnlFieldSearch.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlFieldSearch.Location = New System.Drawing.Point(0, 0)
        Me.pnlFieldSearch.Name = "pnlFieldSearch"
        Me.pnlFieldSearch.Size = New System.Drawing.Size(217, 26)
        Me.pnlFieldSearch.TabIndex = 1
        '
        'txtFieldSearch
        '
        Me.txtFieldSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtFieldSearch.Location = New System.Drawing.Point(82, 3)
        Me.txtFieldSearch.Name = "txtFieldSearch"
        Me.txtFieldSearch.Size = New System.Drawing.Size(132, 20)
        Me.txtFieldSearch.TabIndex = 3
        '
        'lblFieldSearch
        '
        Me.lblFieldSearch.AutoEllipsis = True
        Me.lblFieldSearch.AutoSize = True
        Me.lblFieldSearch.HighlightBorder = False
        Me.lblFieldSearch.Location = New System.Drawing.Point(7, 7)
        Me.lblFieldSearch.Name = "lblFieldSearch"
        Me.lblFieldSearch.Size = New System.Drawing.Size(69, 13)
        Me.lblFieldSearch.TabIndex = 4
        Me.lblFieldSearch.Text = "Field Search:"
        Me.lblFieldSearch.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlDisplayFieldsSelected
        '
        Me.pnlDisplayFieldsSelected.Controls.Add(Me.dgvSelected)
        Me.pnlDisplayFieldsSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlDisplayFieldsSelected.Location = New System.Drawing.Point(67, 0)
        Me.pnlDisplayFieldsSelected.Name = "pnlDisplayFieldsSelected"
        Me.pnlDisplayFieldsSelected.Size = New System.Drawing.Size(270, 417)
        Me.pnlDisplayFieldsSelected.TabIndex = 9
        '
        'dgvSelected
        '
        Me.dgvSelected.AllowUserToAddRows = False
        Me.dgvSelected.AllowUserToDeleteRows = False
        Me.dgvSelected.AllowUserToOrderColumns = True
        Me.dgvSelected.AllowUserToResizeRows = False
        Me.dgvSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSelected.CheckBoxes = False
        Me.dgvSelected.ColorColumnWidth = 0.0!
        Me.dgvSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgvSelected.ColumnsSaved = False
        Me.dgvSelected.ColumnsVisible = 2
        Me.dgvSelected.DateColumns = CType(resources.GetObject("dgvSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DateFormat = Nothing
        Me.dgvSelected.DecimalColumns = CType(resources.GetObject("dgvSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.DecimalPlaces = 2
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelected.DefaultCellStyle = DataGridViewCellStyle12
        Me.dgvSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSelected.FrozenColumns = CType(resources.GetObject("dgvSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.GroupBrowse = False
        Me.dgvSelected.HiddenColumns = CType(resources.GetObject("dgvSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.IDColumn = 2
        Me.dgvSelected.IgnoreSpecialColumns = False
        Me.dgvSelected.Location = New System.Drawing.Point(0, 0)
        Me.dgvSelected.MoneyColumns = CType(resources.GetObject("dgvSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.Name = "dgvSelected"
        Me.dgvSelected.Navigator = False
        Me.dgvSelected.NavigatorNode = Nothing
        Me.dgvSelected.Notifications = False
        Me.dgvSelected.PercentColumns = CType(resources.GetObject("dgvSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.PickerName = Nothing
        Me.dgvSelected.ReadOnly = True
        Me.dgvSelected.RowHeadersVisible = False
        Me.dgvSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelected.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvSelected.RowTemplate.Height = 19
        Me.dgvSelected.SaveColumns = True
        Me.dgvSelected.SelectFirstRow = False
        Me.dgvSelected.SelectFirstRowValue = -9999
        Me.dgvSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelected.Size = New System.Drawing.Size(270, 417)
        Me.dgvSelected.StandardTab = True
        Me.dgvSelected.SubduedColumns = CType(resources.GetObject("dgvSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TabIndex = 0
        Me.dgvSelected.TimeColumns = CType(resources.GetObject("dgvSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelected.TimeFormat = Nothing
        Me.dgvSelected.WeekdayColumns = CType(resources.GetObject("dgvSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlDisplayFieldsAddRemove
        '
        Me.pnlDisplayFieldsAddRemove.Controls.Add(Me.btnAddSelected)
        Me.pnlDisplayFieldsAddRemove.Controls.Add(Me.btnRemoveSelected)
        Me.pnlDisplayFieldsAddRemove.Controls.Add(Me.btnRemoveAll)
        Me.pnlDisplayFieldsAddRemove.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlDisplayFieldsAddRemove.Location = New System.Drawing.Point(0, 0)
        Me.pnlDisplayFieldsAddRemove.Name = "pnlDisplayFieldsAddRemove"
        Me.pnlDisplayFieldsAddRemove.Size = New System.Drawing.Size(67, 417)
        Me.pnlDisplayFieldsAddRemove.TabIndex = 0
        '
        'btnAddSelected
        '
        Me.btnAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAddSelected.AutoEllipsis = True
        Me.btnAddSelected.Location = New System.Drawing.Point(12, 3)
        Me.btnAddSelected.Name = "btnAddSelected"
        Me.btnAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnAddSelected.TabIndex = 0
        Me.btnAddSelected.Text = ">"
        '
        'btnRemoveSelected
        '
        Me.btnRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveSelected.AutoEllipsis = True
        Me.btnRemoveSelected.Location = New System.Drawing.Point(12, 31)
        Me.btnRemoveSelected.Name = "btnRemoveSelected"
        Me.btnRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveSelected.TabIndex = 1
        Me.btnRemoveSelected.Text = "<"
        '
        'btnRemoveAll
        '
        Me.btnRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemoveAll.AutoEllipsis = True
        Me.btnRemoveAll.Location = New System.Drawing.Point(12, 59)
        Me.btnRemoveAll.Name = "btnRemoveAll"
        Me.btnRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnRemoveAll.TabIndex = 2
        Me.btnRemoveAll.Text = "<<"
        '
        'pnlDisplayFieldsMoveUpDown
        '
        Me.pnlDisplayFieldsMoveUpDown.Controls.Add(Me.btnMoveUp)
        Me.pnlDisplayFieldsMoveUpDown.Controls.Add(Me.btnMoveDown)
        Me.pnlDisplayFieldsMoveUpDown.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDisplayFieldsMoveUpDown.Location = New System.Drawing.Point(337, 0)
        Me.pnlDisplayFieldsMoveUpDown.Name = "pnlDisplayFieldsMoveUpDown"
        Me.pnlDisplayFieldsMoveUpDown.Size = New System.Drawing.Size(96, 417)
        Me.pnlDisplayFieldsMoveUpDown.TabIndex = 1
        '
        'btnMoveUp
        '
        Me.btnMoveUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMoveUp.AutoEllipsis = True
        Me.btnMoveUp.Enabled = False
        Me.btnMoveUp.Location = New System.Drawing.Point(11, 3)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.Size = New System.Drawing.Size(77, 23)
        Me.btnMoveUp.TabIndex = 0
        Me.btnMoveUp.Text = "Move Up"
        '
        'btnMoveDown
        '
        Me.btnMoveDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMoveDown.AutoEllipsis = True
        Me.btnMoveDown.Enabled = False
        Me.btnMoveDown.Location = New System.Drawing.Point(11, 31)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.Size = New System.Drawing.Size(77, 23)
        Me.btnMoveDown.TabIndex = 1
        Me.btnMoveDown.Text = "Move Down"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(591, 449)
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
        Me.btnOK.Location = New System.Drawing.Point(510, 449)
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
        Me.Label1.Location = New System.Drawing.Point(4, 442)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(671, 2)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmAnalysisColumns
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(678, 484)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.pnlFields)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(694, 522)
        Me.Name = "frmAnalysisColumns"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Analysis Detail Columns"
        Me.pnlFields.ResumeLayout(False)
        Me.splDisplayFields.Panel1.ResumeLayout(False)
        Me.splDisplayFields.Panel2.ResumeLayout(False)
        Me.splDisplayFields.ResumeLayout(False)
        Me.pnlDisplayFieldsAvailable.ResumeLayout(False)
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlFieldSearch.ResumeLayout(False)
        Me.pnlFieldSearch.PerformLayout()
        Me.pnlDisplayFieldsSelected.ResumeLayout(False)
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlDisplayFieldsAddRemove.ResumeLayout(False)
        Me.pnlDisplayFieldsMoveUpDown.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlFields As System.Windows.Forms.Panel
    Friend WithEvents splDisplayFields As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlDisplayFieldsAvailable As System.Windows.Forms.Panel
    Friend WithEvents dgvAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlFieldSearch As System.Windows.Forms.Panel
    Friend WithEvents txtFieldSearch As System.Windows.Forms.TextBox
    Friend WithEvents lblFieldSearch As TELLERA.Common.Controls.Label
    Friend WithEvents pnlDisplayFieldsSelected As System.Windows.Forms.Panel
    Friend WithEvents dgvSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents pnlDisplayFieldsAddRemove As System.Windows.Forms.Panel
    Friend WithEvents btnAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents pnlDisplayFieldsMoveUpDown As System.Windows.Forms.Panel
    Friend WithEvents btnMoveUp As TELLERA.Common.Controls.Button
    Friend WithEvents btnMoveDown As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
End Class
