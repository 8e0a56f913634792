<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinalExamWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFinalExamWizard))
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnNext = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.dgvPatterns = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnSetDate = New TELLERA.Common.Controls.Button()
        Me.btnPrevious = New TELLERA.Common.Controls.Button()
        Me.pnlWizard1 = New System.Windows.Forms.Panel()
        Me.pnlSetDate = New System.Windows.Forms.Panel()
        Me.btnViewCourses = New TELLERA.Common.Controls.Button()
        Me.btnClear = New TELLERA.Common.Controls.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkIgnoreRoomCapacity = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboTemplate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.pnlWizard2 = New System.Windows.Forms.Panel()
        Me.dgvSpecialExams = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnOpen = New TELLERA.Common.Controls.Button()
        CType(Me.dgvPatterns, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlWizard1.SuspendLayout()
        Me.pnlSetDate.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlWizard2.SuspendLayout()
        CType(Me.dgvSpecialExams, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Location = New System.Drawing.Point(662, 351)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = "&Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(3, 351)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 345)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(734, 2)
        Me.Label1.TabIndex = 3
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvPatterns
        '
        Me.dgvPatterns.AllowUserToAddRows = False
        Me.dgvPatterns.AllowUserToDeleteRows = False
        Me.dgvPatterns.AllowUserToOrderColumns = True
        Me.dgvPatterns.AllowUserToResizeRows = False
        Me.dgvPatterns.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPatterns.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPatterns.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPatterns.CheckBoxes = False
        Me.dgvPatterns.ColorColumnWidth = 0.0!
        Me.dgvPatterns.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPatterns.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvPatterns.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvPatterns.ColumnsSaved = False
        Me.dgvPatterns.ColumnsVisible = 6
        Me.dgvPatterns.DateColumns = CType(resources.GetObject("dgvPatterns.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPatterns.DateFormat = Nothing
        Me.dgvPatterns.DecimalColumns = CType(resources.GetObject("dgvPatterns.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPatterns.DecimalPlaces = 2
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPatterns.DefaultCellStyle = DataGridViewCellStyle13
        Me.dgvPatterns.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPatterns.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvPatterns.FrozenColumns = CType(resources.GetObject("dgvPatterns.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPatterns.GroupBrowse = False
        Me.dgvPatterns.HiddenColumns = CType(resources.GetObject("dgvPatterns.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPatterns.IDColumn = 6
        Me.dgvPatterns.IgnoreSpecialColumns = False
        Me.dgvPatterns.Location = New System.Drawing.Point(0, 59)
        Me.dgvPatterns.MoneyColumns = CType(resources.GetObject("dgvPatterns.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPatterns.MultiSelect = False
        Me.dgvPatterns.Name = "dgvPatterns"
        Me.dgvPatterns.Navigator = False
        Me.dgvPatterns.NavigatorNode = Nothing
        Me.dgvPatterns.Notifications = False
        Me.dgvPatterns.PercentColumns = CType(resources.GetObject("dgvPatterns.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPatterns.PickerName = Nothing
        Me.dgvPatterns.ReadOnly = True
        Me.dgvPatterns.RowHeadersVisible = False
        Me.dgvPatterns.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPatterns.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgvPatterns.RowTemplate.Height = 19
        Me.dgvPatterns.SaveColumns = True
        Me.dgvPatterns.SelectFirstRow = False
        Me.dgvPatterns.SelectFirstRowValue = -9999
        Me.dgvPatterns.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPatterns.Size = New System.Drawing.Size(636, 280)
        Me.dgvPatterns.StandardTab = True
        Me.dgvPatterns.SubduedColumns = CType(resources.GetObject("dgvPatterns.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPatterns.TabIndex = 0
        Me.dgvPatterns.TimeColumns = CType(resources.GetObject("dgvPatterns.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPatterns.TimeFormat = Nothing
        Me.dgvPatterns.WeekdayColumns = CType(resources.GetObject("dgvPatterns.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnSetDate
        '
        Me.btnSetDate.AutoEllipsis = True
        Me.btnSetDate.Location = New System.Drawing.Point(14, 3)
        Me.btnSetDate.Name = "btnSetDate"
        Me.btnSetDate.Size = New System.Drawing.Size(75, 23)
        Me.btnSetDate.TabIndex = 1
        Me.btnSetDate.Text = "&Set Date"
        Me.btnSetDate.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(581, 351)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 4
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        Me.btnPrevious.Visible = False
        '
        'pnlWizard1
        '
        Me.pnlWizard1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard1.Controls.Add(Me.dgvPatterns)
        Me.pnlWizard1.Controls.Add(Me.pnlSetDate)
        Me.pnlWizard1.Controls.Add(Me.Panel1)
        Me.pnlWizard1.Location = New System.Drawing.Point(3, 3)
        Me.pnlWizard1.Name = "pnlWizard1"
        Me.pnlWizard1.Size = New System.Drawing.Size(734, 339)
        Me.pnlWizard1.TabIndex = 5
        '
        'pnlSetDate
        '
        Me.pnlSetDate.Controls.Add(Me.btnViewCourses)
        Me.pnlSetDate.Controls.Add(Me.btnClear)
        Me.pnlSetDate.Controls.Add(Me.btnSetDate)
        Me.pnlSetDate.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlSetDate.Location = New System.Drawing.Point(636, 59)
        Me.pnlSetDate.Name = "pnlSetDate"
        Me.pnlSetDate.Size = New System.Drawing.Size(98, 280)
        Me.pnlSetDate.TabIndex = 0
        '
        'btnViewCourses
        '
        Me.btnViewCourses.AutoEllipsis = True
        Me.btnViewCourses.Location = New System.Drawing.Point(14, 57)
        Me.btnViewCourses.Name = "btnViewCourses"
        Me.btnViewCourses.Size = New System.Drawing.Size(75, 23)
        Me.btnViewCourses.TabIndex = 3
        Me.btnViewCourses.Text = "Co&urses"
        Me.btnViewCourses.UseVisualStyleBackColor = True
        '
        'btnClear
        '
        Me.btnClear.AutoEllipsis = True
        Me.btnClear.Location = New System.Drawing.Point(14, 28)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(75, 23)
        Me.btnClear.TabIndex = 2
        Me.btnClear.Text = "C&lear"
        Me.btnClear.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkIgnoreRoomCapacity)
        Me.Panel1.Controls.Add(Me.cboTemplate)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(734, 59)
        Me.Panel1.TabIndex = 1
        '
        'chkIgnoreRoomCapacity
        '
        Me.chkIgnoreRoomCapacity.AutoEllipsis = True
        Me.chkIgnoreRoomCapacity.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIgnoreRoomCapacity.Location = New System.Drawing.Point(9, 31)
        Me.chkIgnoreRoomCapacity.Name = "chkIgnoreRoomCapacity"
        Me.chkIgnoreRoomCapacity.Size = New System.Drawing.Size(157, 24)
        Me.chkIgnoreRoomCapacity.TabIndex = 1
        Me.chkIgnoreRoomCapacity.Text = "Ignore Room Capacity:"
        Me.chkIgnoreRoomCapacity.UseVisualStyleBackColor = True
        '
        'cboTemplate
        '
        Me.cboTemplate.DisplayMember = "Description"
        Me.cboTemplate.FormattingEnabled = True
        Me.cboTemplate.InitialValueIsNothing = False
        Me.cboTemplate.Location = New System.Drawing.Point(152, 4)
        Me.cboTemplate.Name = "cboTemplate"
        Me.cboTemplate.PreventDropDown = False
        Me.cboTemplate.SelectNothingFlag = False
        Me.cboTemplate.Size = New System.Drawing.Size(170, 21)
        Me.cboTemplate.TabIndex = 0
        Me.cboTemplate.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(9, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Schedule Template:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlWizard2
        '
        Me.pnlWizard2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard2.Controls.Add(Me.dgvSpecialExams)
        Me.pnlWizard2.Controls.Add(Me.Label2)
        Me.pnlWizard2.Controls.Add(Me.Panel2)
        Me.pnlWizard2.Location = New System.Drawing.Point(3, 3)
        Me.pnlWizard2.Name = "pnlWizard2"
        Me.pnlWizard2.Size = New System.Drawing.Size(734, 339)
        Me.pnlWizard2.TabIndex = 6
        '
        'dgvSpecialExams
        '
        Me.dgvSpecialExams.AllowUserToAddRows = False
        Me.dgvSpecialExams.AllowUserToDeleteRows = False
        Me.dgvSpecialExams.AllowUserToOrderColumns = True
        Me.dgvSpecialExams.AllowUserToResizeRows = False
        Me.dgvSpecialExams.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSpecialExams.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSpecialExams.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSpecialExams.CheckBoxes = False
        Me.dgvSpecialExams.ColorColumnWidth = 0.0!
        Me.dgvSpecialExams.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSpecialExams.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvSpecialExams.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSpecialExams.ColumnsSaved = False
        Me.dgvSpecialExams.ColumnsVisible = 11
        Me.dgvSpecialExams.DateColumns = CType(resources.GetObject("dgvSpecialExams.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSpecialExams.DateFormat = Nothing
        Me.dgvSpecialExams.DecimalColumns = CType(resources.GetObject("dgvSpecialExams.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSpecialExams.DecimalPlaces = 2
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSpecialExams.DefaultCellStyle = DataGridViewCellStyle16
        Me.dgvSpecialExams.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSpecialExams.FrozenColumns = CType(resources.GetObject("dgvSpecialExams.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSpecialExams.GroupBrowse = False
        Me.dgvSpecialExams.HiddenColumns = CType(resources.GetObject("dgvSpecialExams.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSpecialExams.IDColumn = 11
        Me.dgvSpecialExams.IgnoreSpecialColumns = False
        Me.dgvSpecialExams.Location = New System.Drawing.Point(0, 20)
        Me.dgvSpecialExams.MoneyColumns = CType(resources.GetObject("dgvSpecialExams.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSpecialExams.MultiSelect = False
        Me.dgvSpecialExams.Name = "dgvSpecialExams"
        Me.dgvSpecialExams.Navigator = False
        Me.dgvSpecialExams.NavigatorNode = Nothing
        Me.dgvSpecialExams.Notifications = False
        Me.dgvSpecialExams.PercentColumns = CType(resources.GetObject("dgvSpecialExams.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSpecialExams.PickerName = Nothing
        Me.dgvSpecialExams.ReadOnly = True
        Me.dgvSpecialExams.RowHeadersVisible = False
        Me.dgvSpecialExams.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSpecialExams.RowsDefaultCellStyle = DataGridViewCellStyle17
        Me.dgvSpecialExams.RowTemplate.Height = 19
        Me.dgvSpecialExams.SaveColumns = True
        Me.dgvSpecialExams.SelectFirstRow = False
        Me.dgvSpecialExams.SelectFirstRowValue = -9999
        Me.dgvSpecialExams.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSpecialExams.Size = New System.Drawing.Size(636, 319)
        Me.dgvSpecialExams.StandardTab = True
        Me.dgvSpecialExams.SubduedColumns = CType(resources.GetObject("dgvSpecialExams.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSpecialExams.TabIndex = 0
        Me.dgvSpecialExams.TimeColumns = CType(resources.GetObject("dgvSpecialExams.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSpecialExams.TimeFormat = Nothing
        Me.dgvSpecialExams.WeekdayColumns = CType(resources.GetObject("dgvSpecialExams.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(636, 20)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Review Special/Common Exams"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.btnOpen)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(636, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(98, 339)
        Me.Panel2.TabIndex = 1
        '
        'btnOpen
        '
        Me.btnOpen.AutoEllipsis = True
        Me.btnOpen.Location = New System.Drawing.Point(11, 20)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 0
        Me.btnOpen.Text = "&Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'frmFinalExamWizard
        '
        Me.AcceptButton = Me.btnNext
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(740, 377)
        Me.Controls.Add(Me.pnlWizard1)
        Me.Controls.Add(Me.pnlWizard2)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnNext)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(756, 413)
        Me.Name = "frmFinalExamWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Publish Final Exam"
        CType(Me.dgvPatterns, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWizard1.ResumeLayout(False)
        Me.pnlSetDate.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlWizard2.ResumeLayout(False)
        CType(Me.dgvSpecialExams, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvPatterns As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnSetDate As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents pnlWizard1 As System.Windows.Forms.Panel
    Friend WithEvents pnlSetDate As System.Windows.Forms.Panel
    Friend WithEvents pnlWizard2 As System.Windows.Forms.Panel
    Friend WithEvents dgvSpecialExams As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboTemplate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents btnClear As TELLERA.Common.Controls.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents btnOpen As TELLERA.Common.Controls.Button
    Friend WithEvents btnViewCourses As TELLERA.Common.Controls.Button
    Friend WithEvents chkIgnoreRoomCapacity As TELLERA.Common.Controls.CheckBox
End Class
