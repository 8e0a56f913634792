<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHolidayWizard
    Inherits Common.BaseObjects.GenericForm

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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHolidayWizard))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvHolidays = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnImport = New TELLERA.Common.Controls.Button()
        Me.pnlWizard1 = New System.Windows.Forms.Panel()
        Me.btnRemove = New TELLERA.Common.Controls.Button()
        Me.btnAdd = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.btnNext = New TELLERA.Common.Controls.Button()
        Me.btnPrevious = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.pnlWizard2 = New System.Windows.Forms.Panel()
        Me.dgvBuildings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.opnHolidays = New System.Windows.Forms.OpenFileDialog()
        CType(Me.dgvHolidays, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWizard1.SuspendLayout()
        Me.pnlWizard2.SuspendLayout()
        CType(Me.dgvBuildings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvHolidays
        '
        Me.dgvHolidays.AllowUserToAddRows = False
        Me.dgvHolidays.AllowUserToDeleteRows = False
        Me.dgvHolidays.AllowUserToOrderColumns = True
        Me.dgvHolidays.AllowUserToResizeRows = False
        Me.dgvHolidays.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvHolidays.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHolidays.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvHolidays.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvHolidays.CheckBoxes = False
        Me.dgvHolidays.ColorColumnWidth = 0!
        Me.dgvHolidays.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHolidays.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvHolidays.ColumnsSaved = False
        Me.dgvHolidays.ColumnsVisible = 4
        Me.dgvHolidays.DateColumns = CType(resources.GetObject("dgvHolidays.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.DateFormat = Nothing
        Me.dgvHolidays.DecimalColumns = CType(resources.GetObject("dgvHolidays.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHolidays.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvHolidays.FrozenColumns = CType(resources.GetObject("dgvHolidays.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.GroupBrowse = False
        Me.dgvHolidays.HiddenColumns = CType(resources.GetObject("dgvHolidays.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.IDColumn = 4
        Me.dgvHolidays.IgnoreSpecialColumns = False
        Me.dgvHolidays.Location = New System.Drawing.Point(3, 3)
        Me.dgvHolidays.MoneyColumns = CType(resources.GetObject("dgvHolidays.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.Name = "dgvHolidays"
        Me.dgvHolidays.Navigator = False
        Me.dgvHolidays.NavigatorNode = Nothing
        Me.dgvHolidays.Notifications = False
        Me.dgvHolidays.PercentColumns = CType(resources.GetObject("dgvHolidays.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.PickerName = Nothing
        Me.dgvHolidays.ReadOnly = True
        Me.dgvHolidays.RowHeadersVisible = False
        Me.dgvHolidays.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvHolidays.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvHolidays.SaveColumns = True
        Me.dgvHolidays.SelectFirstRow = False
        Me.dgvHolidays.SelectFirstRowValue = -9999
        Me.dgvHolidays.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHolidays.Size = New System.Drawing.Size(407, 368)
        Me.dgvHolidays.StandardTab = True
        Me.dgvHolidays.SubduedColumns = CType(resources.GetObject("dgvHolidays.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.TabIndex = 0
        Me.dgvHolidays.TimeColumns = CType(resources.GetObject("dgvHolidays.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHolidays.TimeFormat = Nothing
        Me.dgvHolidays.WeekdayColumns = CType(resources.GetObject("dgvHolidays.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnImport
        '
        Me.btnImport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnImport.AutoEllipsis = True
        Me.btnImport.Location = New System.Drawing.Point(416, 70)
        Me.btnImport.Name = "btnImport"
        Me.btnImport.Size = New System.Drawing.Size(75, 23)
        Me.btnImport.TabIndex = 1
        Me.btnImport.Text = "&Import"
        Me.btnImport.UseVisualStyleBackColor = True
        '
        'pnlWizard1
        '
        Me.pnlWizard1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard1.Controls.Add(Me.btnRemove)
        Me.pnlWizard1.Controls.Add(Me.btnAdd)
        Me.pnlWizard1.Controls.Add(Me.dgvHolidays)
        Me.pnlWizard1.Controls.Add(Me.btnImport)
        Me.pnlWizard1.Location = New System.Drawing.Point(3, 1)
        Me.pnlWizard1.Name = "pnlWizard1"
        Me.pnlWizard1.Size = New System.Drawing.Size(497, 374)
        Me.pnlWizard1.TabIndex = 2
        '
        'btnRemove
        '
        Me.btnRemove.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRemove.AutoEllipsis = True
        Me.btnRemove.Location = New System.Drawing.Point(416, 32)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(75, 23)
        Me.btnRemove.TabIndex = 4
        Me.btnRemove.Text = "&Remove"
        Me.btnRemove.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdd.AutoEllipsis = True
        Me.btnAdd.Location = New System.Drawing.Point(416, 3)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnAdd.TabIndex = 2
        Me.btnAdd.Text = "&Add"
        Me.btnAdd.UseVisualStyleBackColor = True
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
        Me.Label1.Size = New System.Drawing.Size(497, 2)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Location = New System.Drawing.Point(419, 384)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 4
        Me.btnNext.Text = "&Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(338, 384)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 5
        Me.btnPrevious.Text = "< &Previous "
        Me.btnPrevious.UseVisualStyleBackColor = True
        Me.btnPrevious.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.Location = New System.Drawing.Point(6, 384)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'pnlWizard2
        '
        Me.pnlWizard2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard2.Controls.Add(Me.dgvBuildings)
        Me.pnlWizard2.Location = New System.Drawing.Point(3, 1)
        Me.pnlWizard2.Name = "pnlWizard2"
        Me.pnlWizard2.Size = New System.Drawing.Size(497, 374)
        Me.pnlWizard2.TabIndex = 7
        Me.pnlWizard2.Visible = False
        '
        'dgvBuildings
        '
        Me.dgvBuildings.AllowUserToAddRows = False
        Me.dgvBuildings.AllowUserToDeleteRows = False
        Me.dgvBuildings.AllowUserToOrderColumns = True
        Me.dgvBuildings.AllowUserToResizeRows = False
        Me.dgvBuildings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBuildings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBuildings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBuildings.CheckBoxes = False
        Me.dgvBuildings.ColorColumnWidth = 0!
        Me.dgvBuildings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBuildings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvBuildings.ColumnsSaved = False
        Me.dgvBuildings.ColumnsVisible = 1
        Me.dgvBuildings.DateColumns = CType(resources.GetObject("dgvBuildings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.DateFormat = Nothing
        Me.dgvBuildings.DecimalColumns = CType(resources.GetObject("dgvBuildings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBuildings.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvBuildings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBuildings.FrozenColumns = CType(resources.GetObject("dgvBuildings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.GroupBrowse = False
        Me.dgvBuildings.HiddenColumns = CType(resources.GetObject("dgvBuildings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.IDColumn = 1
        Me.dgvBuildings.IgnoreSpecialColumns = False
        Me.dgvBuildings.Location = New System.Drawing.Point(0, 0)
        Me.dgvBuildings.MoneyColumns = CType(resources.GetObject("dgvBuildings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.Name = "dgvBuildings"
        Me.dgvBuildings.Navigator = False
        Me.dgvBuildings.NavigatorNode = Nothing
        Me.dgvBuildings.Notifications = False
        Me.dgvBuildings.PercentColumns = CType(resources.GetObject("dgvBuildings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.PickerName = Nothing
        Me.dgvBuildings.ReadOnly = True
        Me.dgvBuildings.RowHeadersVisible = False
        Me.dgvBuildings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBuildings.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvBuildings.SaveColumns = True
        Me.dgvBuildings.SelectFirstRow = False
        Me.dgvBuildings.SelectFirstRowValue = -9999
        Me.dgvBuildings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBuildings.Size = New System.Drawing.Size(497, 374)
        Me.dgvBuildings.StandardTab = True
        Me.dgvBuildings.SubduedColumns = CType(resources.GetObject("dgvBuildings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.TabIndex = 0
        Me.dgvBuildings.TimeColumns = CType(resources.GetObject("dgvBuildings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBuildings.TimeFormat = Nothing
        Me.dgvBuildings.WeekdayColumns = CType(resources.GetObject("dgvBuildings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'opnHolidays
        '
        Me.opnHolidays.Filter = "Text Files|*.txt"
        Me.opnHolidays.Title = "Open File"
        '
        'frmHolidayWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(502, 415)
        Me.Controls.Add(Me.pnlWizard1)
        Me.Controls.Add(Me.pnlWizard2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.Label1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(518, 451)
        Me.Name = "frmHolidayWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Special Date Wizard"
        CType(Me.dgvHolidays, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWizard1.ResumeLayout(False)
        Me.pnlWizard2.ResumeLayout(False)
        CType(Me.dgvBuildings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvHolidays As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnImport As TELLERA.Common.Controls.Button
    Friend WithEvents pnlWizard1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As Common.Controls.Label
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents pnlWizard2 As System.Windows.Forms.Panel
    Friend WithEvents dgvBuildings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnRemove As TELLERA.Common.Controls.Button
    Friend WithEvents btnAdd As TELLERA.Common.Controls.Button
    Friend WithEvents opnHolidays As System.Windows.Forms.OpenFileDialog

End Class
