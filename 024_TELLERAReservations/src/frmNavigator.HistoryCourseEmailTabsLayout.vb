Imports TELLERA.Services
Imports TELLERA.Outlook
Imports TELLERA.Common
Imports TELLERA.Common.DataAccess
Imports TELLERA.Kernel
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Utility
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Reports
Imports TELLERA.License.LicenseManager
Imports TELLERA.Common.LocalData
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.QueryRequestDtos

Partial Public Class frmNavigator
    Inherits GenericForm


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNavigator))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnAttachmentDelete.Location = New System.Drawing.Point(5, 65)
        Me.btnAttachmentDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAttachmentDelete.Name = "btnAttachmentDelete"
        Me.btnAttachmentDelete.Size = New System.Drawing.Size(108, 29)
        Me.btnAttachmentDelete.TabIndex = 2
        Me.btnAttachmentDelete.Text = "&Delete"
        Me.btnAttachmentEdit.AutoEllipsis = True
        Me.btnAttachmentEdit.Location = New System.Drawing.Point(5, 35)
        Me.btnAttachmentEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAttachmentEdit.Name = "btnAttachmentEdit"
        Me.btnAttachmentEdit.Size = New System.Drawing.Size(108, 29)
        Me.btnAttachmentEdit.TabIndex = 1
        Me.btnAttachmentEdit.Text = "&Edit"
        Me.btnAttachmentNew.AutoEllipsis = True
        Me.btnAttachmentNew.Location = New System.Drawing.Point(5, 5)
        Me.btnAttachmentNew.Margin = New System.Windows.Forms.Padding(4)
        Me.btnAttachmentNew.Name = "btnAttachmentNew"
        Me.btnAttachmentNew.Size = New System.Drawing.Size(108, 29)
        Me.btnAttachmentNew.TabIndex = 0
        Me.btnAttachmentNew.Text = "&New"
        '
        'tabHistory
        '
        Me.tabHistory.Controls.Add(Me.dgvHistory)
        Me.tabHistory.Controls.Add(Me.Panel7)
        Me.tabHistory.Controls.Add(Me.pnlHistoryOptions)
        Me.tabHistory.ImageIndex = 14
        Me.tabHistory.Location = New System.Drawing.Point(4, 67)
        Me.tabHistory.Margin = New System.Windows.Forms.Padding(4)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Size = New System.Drawing.Size(730, 161)
        Me.tabHistory.TabIndex = 6
        Me.tabHistory.Text = "History"
        Me.tabHistory.UseVisualStyleBackColor = True
        '
        'dgvHistory
        '
        Me.dgvHistory.AllowUserToAddRows = False
        Me.dgvHistory.AllowUserToDeleteRows = False
        Me.dgvHistory.AllowUserToOrderColumns = True
        Me.dgvHistory.AllowUserToResizeRows = False
        Me.dgvHistory.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHistory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvHistory.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvHistory.CheckBoxes = False
        Me.dgvHistory.ColorColumnWidth = 0.0!
        Me.dgvHistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvHistory.ColumnsSaved = False
        Me.dgvHistory.ColumnsVisible = 7
        Me.dgvHistory.DateColumns = CType(resources.GetObject("dgvHistory.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DateFormat = Nothing
        Me.dgvHistory.DecimalColumns = CType(resources.GetObject("dgvHistory.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvHistory.FrozenColumns = CType(resources.GetObject("dgvHistory.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.GroupBrowse = False
        Me.dgvHistory.HiddenColumns = CType(resources.GetObject("dgvHistory.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.IDColumn = 6
        Me.dgvHistory.IgnoreSpecialColumns = False
        Me.dgvHistory.Location = New System.Drawing.Point(0, 30)
        Me.dgvHistory.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvHistory.MoneyColumns = CType(resources.GetObject("dgvHistory.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.Name = "dgvHistory"
        Me.dgvHistory.Navigator = True
        Me.dgvHistory.NavigatorNode = Nothing
        Me.dgvHistory.Notifications = False
        Me.dgvHistory.PercentColumns = CType(resources.GetObject("dgvHistory.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.PickerName = Nothing
        Me.dgvHistory.ReadOnly = True
        Me.dgvHistory.RowHeadersVisible = False
        Me.dgvHistory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvHistory.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvHistory.RowTemplate.Height = 19
        Me.dgvHistory.SaveColumns = True
        Me.dgvHistory.SelectFirstRow = False
        Me.dgvHistory.SelectFirstRowValue = -9999
        Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHistory.Size = New System.Drawing.Size(615, 131)
        Me.dgvHistory.StandardTab = True
        Me.dgvHistory.SubduedColumns = CType(resources.GetObject("dgvHistory.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TabIndex = 63
        Me.dgvHistory.TimeColumns = CType(resources.GetObject("dgvHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TimeFormat = Nothing
        Me.dgvHistory.WeekdayColumns = CType(resources.GetObject("dgvHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.btnPrintHistory)
        Me.Panel7.Controls.Add(Me.btnHistoryView)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.Location = New System.Drawing.Point(615, 30)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(115, 131)
        Me.Panel7.TabIndex = 62
        '
        'btnPrintHistory
        '
        Me.btnPrintHistory.AutoEllipsis = True
        Me.btnPrintHistory.Location = New System.Drawing.Point(5, 36)
        Me.btnPrintHistory.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPrintHistory.Name = "btnPrintHistory"
        Me.btnPrintHistory.Size = New System.Drawing.Size(108, 29)
        Me.btnPrintHistory.TabIndex = 2
        Me.btnPrintHistory.Text = "P&rint"
        '
        'btnHistoryView
        '
        Me.btnHistoryView.AutoEllipsis = True
        Me.btnHistoryView.Location = New System.Drawing.Point(5, 5)
        Me.btnHistoryView.Margin = New System.Windows.Forms.Padding(4)
        Me.btnHistoryView.Name = "btnHistoryView"
        Me.btnHistoryView.Size = New System.Drawing.Size(108, 29)
        Me.btnHistoryView.TabIndex = 1
        Me.btnHistoryView.Text = "&View"
        '
        'pnlHistoryOptions
        '
        Me.pnlHistoryOptions.Controls.Add(Me.rdoHistoryLevelOnly)
        Me.pnlHistoryOptions.Controls.Add(Me.rdoHistoryAll)
        Me.pnlHistoryOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHistoryOptions.Location = New System.Drawing.Point(0, 0)
        Me.pnlHistoryOptions.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlHistoryOptions.Name = "pnlHistoryOptions"
        Me.pnlHistoryOptions.Size = New System.Drawing.Size(730, 30)
        Me.pnlHistoryOptions.TabIndex = 64
        '
        'rdoHistoryLevelOnly
        '
        Me.rdoHistoryLevelOnly.AutoSize = True
        Me.rdoHistoryLevelOnly.Location = New System.Drawing.Point(79, 4)
        Me.rdoHistoryLevelOnly.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoHistoryLevelOnly.Name = "rdoHistoryLevelOnly"
        Me.rdoHistoryLevelOnly.Size = New System.Drawing.Size(113, 21)
        Me.rdoHistoryLevelOnly.TabIndex = 1
        Me.rdoHistoryLevelOnly.Text = "Booking Only"
        Me.rdoHistoryLevelOnly.UseVisualStyleBackColor = True
        '
        'rdoHistoryAll
        '
        Me.rdoHistoryAll.AutoSize = True
        Me.rdoHistoryAll.Checked = True
        Me.rdoHistoryAll.Location = New System.Drawing.Point(4, 4)
        Me.rdoHistoryAll.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoHistoryAll.Name = "rdoHistoryAll"
        Me.rdoHistoryAll.Size = New System.Drawing.Size(44, 21)
        Me.rdoHistoryAll.TabIndex = 0
        Me.rdoHistoryAll.TabStop = True
        Me.rdoHistoryAll.Text = "All"
        Me.rdoHistoryAll.UseVisualStyleBackColor = True
        '
        'tabDrawings
        '
        Me.tabDrawings.Controls.Add(Me.dgvDrawings)
        Me.tabDrawings.Controls.Add(Me.pnlDrawingControls)
        Me.tabDrawings.ImageIndex = 25
        Me.tabDrawings.Location = New System.Drawing.Point(4, 67)
        Me.tabDrawings.Margin = New System.Windows.Forms.Padding(4)
        Me.tabDrawings.Name = "tabDrawings"
        Me.tabDrawings.Size = New System.Drawing.Size(730, 161)
        Me.tabDrawings.TabIndex = 10
        Me.tabDrawings.Text = "Drawings"
        Me.tabDrawings.UseVisualStyleBackColor = True
        '
        'dgvDrawings
        '
        Me.dgvDrawings.AllowUserToAddRows = False
        Me.dgvDrawings.AllowUserToDeleteRows = False
        Me.dgvDrawings.AllowUserToOrderColumns = True
        Me.dgvDrawings.AllowUserToResizeRows = False
        Me.dgvDrawings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDrawings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDrawings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDrawings.CheckBoxes = False
        Me.dgvDrawings.ColorColumnWidth = 0.0!
        Me.dgvDrawings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDrawings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvDrawings.ColumnsSaved = False
        Me.dgvDrawings.ColumnsVisible = 3
        Me.dgvDrawings.DateColumns = CType(resources.GetObject("dgvDrawings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.DateFormat = Nothing
        Me.dgvDrawings.DecimalColumns = CType(resources.GetObject("dgvDrawings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.DecimalPlaces = 2
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDrawings.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvDrawings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDrawings.FrozenColumns = CType(resources.GetObject("dgvDrawings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.GroupBrowse = False
        Me.dgvDrawings.HiddenColumns = CType(resources.GetObject("dgvDrawings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.IDColumn = 3
        Me.dgvDrawings.IgnoreSpecialColumns = False
        Me.dgvDrawings.Location = New System.Drawing.Point(0, 0)
        Me.dgvDrawings.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvDrawings.MoneyColumns = CType(resources.GetObject("dgvDrawings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.Name = "dgvDrawings"
        Me.dgvDrawings.Navigator = True
        Me.dgvDrawings.NavigatorNode = Nothing
        Me.dgvDrawings.Notifications = False
        Me.dgvDrawings.PercentColumns = CType(resources.GetObject("dgvDrawings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.PickerName = Nothing
        Me.dgvDrawings.ReadOnly = True
        Me.dgvDrawings.RowHeadersVisible = False
        Me.dgvDrawings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDrawings.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvDrawings.RowTemplate.Height = 19
        Me.dgvDrawings.SaveColumns = True
        Me.dgvDrawings.SelectFirstRow = False
        Me.dgvDrawings.SelectFirstRowValue = -9999
        Me.dgvDrawings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDrawings.Size = New System.Drawing.Size(615, 161)
        Me.dgvDrawings.StandardTab = True
        Me.dgvDrawings.SubduedColumns = CType(resources.GetObject("dgvDrawings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.TabIndex = 11
        Me.dgvDrawings.TimeColumns = CType(resources.GetObject("dgvDrawings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvDrawings.TimeFormat = Nothing
        Me.dgvDrawings.WeekdayColumns = CType(resources.GetObject("dgvDrawings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlDrawingControls
        '
        Me.pnlDrawingControls.Controls.Add(Me.btnDrawingOpen)
        Me.pnlDrawingControls.Controls.Add(Me.btnDrawingDetach)
        Me.pnlDrawingControls.Controls.Add(Me.btnDrawingEdit)
        Me.pnlDrawingControls.Controls.Add(Me.btnDrawingNew)
        Me.pnlDrawingControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlDrawingControls.Location = New System.Drawing.Point(615, 0)
        Me.pnlDrawingControls.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlDrawingControls.Name = "pnlDrawingControls"
        Me.pnlDrawingControls.Size = New System.Drawing.Size(115, 161)
        Me.pnlDrawingControls.TabIndex = 10
        '
        'btnDrawingOpen
        '
        Me.btnDrawingOpen.AutoEllipsis = True
        Me.btnDrawingOpen.Location = New System.Drawing.Point(5, 95)
        Me.btnDrawingOpen.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDrawingOpen.Name = "btnDrawingOpen"
        Me.btnDrawingOpen.Size = New System.Drawing.Size(108, 29)
        Me.btnDrawingOpen.TabIndex = 3
        Me.btnDrawingOpen.Text = "&Open"
        '
        'btnDrawingDetach
        '
        Me.btnDrawingDetach.AutoEllipsis = True
        Me.btnDrawingDetach.Location = New System.Drawing.Point(5, 35)
        Me.btnDrawingDetach.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDrawingDetach.Name = "btnDrawingDetach"
        Me.btnDrawingDetach.Size = New System.Drawing.Size(108, 29)
        Me.btnDrawingDetach.TabIndex = 1
        Me.btnDrawingDetach.Text = "&Detach"
        '
        'btnDrawingEdit
        '
        Me.btnDrawingEdit.AutoEllipsis = True
        Me.btnDrawingEdit.Location = New System.Drawing.Point(5, 65)
        Me.btnDrawingEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDrawingEdit.Name = "btnDrawingEdit"
        Me.btnDrawingEdit.Size = New System.Drawing.Size(108, 29)
        Me.btnDrawingEdit.TabIndex = 2
        Me.btnDrawingEdit.Text = "&Edit"
        '
        'btnDrawingNew
        '
        Me.btnDrawingNew.AutoEllipsis = True
        Me.btnDrawingNew.Location = New System.Drawing.Point(5, 5)
        Me.btnDrawingNew.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDrawingNew.Name = "btnDrawingNew"
        Me.btnDrawingNew.Size = New System.Drawing.Size(108, 29)
        Me.btnDrawingNew.TabIndex = 0
        Me.btnDrawingNew.Text = "&New"
        '
        'tabCourseInfo
        '
        Me.tabCourseInfo.BackColor = System.Drawing.SystemColors.Window
        Me.tabCourseInfo.Controls.Add(Me.pnlCourseInfo)
        Me.tabCourseInfo.Controls.Add(Me.Label1)
        Me.tabCourseInfo.ImageIndex = 26
        Me.tabCourseInfo.Location = New System.Drawing.Point(4, 67)
        Me.tabCourseInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.tabCourseInfo.Name = "tabCourseInfo"
        Me.tabCourseInfo.Size = New System.Drawing.Size(730, 161)
        Me.tabCourseInfo.TabIndex = 11
        Me.tabCourseInfo.Text = "Course Info"
        Me.tabCourseInfo.UseVisualStyleBackColor = True
        '
        'pnlCourseInfo
        '
        Me.pnlCourseInfo.Controls.Add(Me.btnCourse)
        Me.pnlCourseInfo.Controls.Add(Me.btnUpdateSIS)
        Me.pnlCourseInfo.Controls.Add(Me.lvwCourseDates)
        Me.pnlCourseInfo.Controls.Add(Me.lblEnrollmentValue)
        Me.pnlCourseInfo.Controls.Add(Me.lblEstimatedEnrollment)
        Me.pnlCourseInfo.Controls.Add(Me.lblUnitValue)
        Me.pnlCourseInfo.Controls.Add(Me.lblUnit)
        Me.pnlCourseInfo.Controls.Add(Me.lblCRNValue)
        Me.pnlCourseInfo.Controls.Add(Me.lblCRN)
        Me.pnlCourseInfo.Controls.Add(Me.lblInstructorValue)
        Me.pnlCourseInfo.Controls.Add(Me.lblInstructor)
        Me.pnlCourseInfo.Controls.Add(Me.lblTermValue)
        Me.pnlCourseInfo.Controls.Add(Me.lblTerm)
        Me.pnlCourseInfo.Controls.Add(Me.lblCourseValue)
        Me.pnlCourseInfo.Controls.Add(Me.lblCourse)
        Me.pnlCourseInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCourseInfo.Location = New System.Drawing.Point(0, 5)
        Me.pnlCourseInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlCourseInfo.Name = "pnlCourseInfo"
        Me.pnlCourseInfo.Size = New System.Drawing.Size(730, 156)
        Me.pnlCourseInfo.TabIndex = 58
        '
        'btnCourse
        '
        Me.btnCourse.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCourse.AutoEllipsis = True
        Me.btnCourse.BackColor = System.Drawing.SystemColors.Control
        Me.btnCourse.Location = New System.Drawing.Point(620, 61)
        Me.btnCourse.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCourse.Name = "btnCourse"
        Me.btnCourse.Size = New System.Drawing.Size(108, 29)
        Me.btnCourse.TabIndex = 1
        Me.btnCourse.Text = "&Course"
        Me.btnCourse.UseVisualStyleBackColor = False
        '
        'btnUpdateSIS
        '
        Me.btnUpdateSIS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateSIS.AutoEllipsis = True
        Me.btnUpdateSIS.BackColor = System.Drawing.SystemColors.Control
        Me.btnUpdateSIS.Location = New System.Drawing.Point(620, 92)
        Me.btnUpdateSIS.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUpdateSIS.Name = "btnUpdateSIS"
        Me.btnUpdateSIS.Size = New System.Drawing.Size(108, 29)
        Me.btnUpdateSIS.TabIndex = 2
        Me.btnUpdateSIS.Text = "&Update"
        Me.btnUpdateSIS.UseVisualStyleBackColor = False
        '
        'lvwCourseDates
        '
        Me.lvwCourseDates.AllowUserToAddRows = False
        Me.lvwCourseDates.AllowUserToDeleteRows = False
        Me.lvwCourseDates.AllowUserToOrderColumns = True
        Me.lvwCourseDates.AllowUserToResizeRows = False
        Me.lvwCourseDates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvwCourseDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.lvwCourseDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lvwCourseDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.lvwCourseDates.CheckBoxes = False
        Me.lvwCourseDates.ColorColumnWidth = 0.0!
        Me.lvwCourseDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.lvwCourseDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.lvwCourseDates.ColumnsSaved = False
        Me.lvwCourseDates.ColumnsVisible = 6
        Me.lvwCourseDates.DateColumns = CType(resources.GetObject("lvwCourseDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.lvwCourseDates.DateFormat = Nothing
        Me.lvwCourseDates.DecimalColumns = CType(resources.GetObject("lvwCourseDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.lvwCourseDates.DecimalPlaces = 2
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.lvwCourseDates.DefaultCellStyle = DataGridViewCellStyle14
        Me.lvwCourseDates.FrozenColumns = CType(resources.GetObject("lvwCourseDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.lvwCourseDates.GroupBrowse = False
        Me.lvwCourseDates.HiddenColumns = CType(resources.GetObject("lvwCourseDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.lvwCourseDates.IDColumn = 6
        Me.lvwCourseDates.IgnoreSpecialColumns = False
        Me.lvwCourseDates.Location = New System.Drawing.Point(4, 61)
        Me.lvwCourseDates.Margin = New System.Windows.Forms.Padding(4)
        Me.lvwCourseDates.MoneyColumns = CType(resources.GetObject("lvwCourseDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.lvwCourseDates.MultiSelect = False
        Me.lvwCourseDates.Name = "lvwCourseDates"
        Me.lvwCourseDates.Navigator = False
        Me.lvwCourseDates.NavigatorNode = Nothing
        Me.lvwCourseDates.Notifications = False
        Me.lvwCourseDates.PercentColumns = CType(resources.GetObject("lvwCourseDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.lvwCourseDates.PickerName = Nothing
        Me.lvwCourseDates.ReadOnly = True
        Me.lvwCourseDates.RowHeadersVisible = False
        Me.lvwCourseDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lvwCourseDates.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.lvwCourseDates.RowTemplate.Height = 19
        Me.lvwCourseDates.SaveColumns = True
        Me.lvwCourseDates.SelectFirstRow = False
        Me.lvwCourseDates.SelectFirstRowValue = -9999
        Me.lvwCourseDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.lvwCourseDates.Size = New System.Drawing.Size(613, 115)
        Me.lvwCourseDates.StandardTab = True
        Me.lvwCourseDates.SubduedColumns = CType(resources.GetObject("lvwCourseDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.lvwCourseDates.TabIndex = 0
        Me.lvwCourseDates.TimeColumns = CType(resources.GetObject("lvwCourseDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.lvwCourseDates.TimeFormat = Nothing
        Me.lvwCourseDates.WeekdayColumns = CType(resources.GetObject("lvwCourseDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblEnrollmentValue
        '
        Me.lblEnrollmentValue.AutoEllipsis = True
        Me.lblEnrollmentValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEnrollmentValue.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEnrollmentValue.HighlighColor = System.Drawing.Color.Empty
        Me.lblEnrollmentValue.HighlightBorder = False
        Me.lblEnrollmentValue.Location = New System.Drawing.Point(470, 40)
        Me.lblEnrollmentValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEnrollmentValue.Name = "lblEnrollmentValue"
        Me.lblEnrollmentValue.Size = New System.Drawing.Size(241, 18)
        Me.lblEnrollmentValue.TabIndex = 71
        Me.lblEnrollmentValue.Text = "Enrollment"
        Me.lblEnrollmentValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEstimatedEnrollment
        '
        Me.lblEstimatedEnrollment.AutoEllipsis = True
        Me.lblEstimatedEnrollment.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEstimatedEnrollment.HighlighColor = System.Drawing.Color.Empty
        Me.lblEstimatedEnrollment.HighlightBorder = False
        Me.lblEstimatedEnrollment.Location = New System.Drawing.Point(325, 40)
        Me.lblEstimatedEnrollment.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEstimatedEnrollment.Name = "lblEstimatedEnrollment"
        Me.lblEstimatedEnrollment.Size = New System.Drawing.Size(138, 18)
        Me.lblEstimatedEnrollment.TabIndex = 70
        Me.lblEstimatedEnrollment.Text = "Enrollment:"
        Me.lblEstimatedEnrollment.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnitValue
        '
        Me.lblUnitValue.AutoEllipsis = True
        Me.lblUnitValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnitValue.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblUnitValue.HighlighColor = System.Drawing.Color.Empty
        Me.lblUnitValue.HighlightBorder = False
        Me.lblUnitValue.Location = New System.Drawing.Point(470, 0)
        Me.lblUnitValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUnitValue.Name = "lblUnitValue"
        Me.lblUnitValue.Size = New System.Drawing.Size(241, 18)
        Me.lblUnitValue.TabIndex = 69
        Me.lblUnitValue.Text = "Unit"
        Me.lblUnitValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUnit
        '
        Me.lblUnit.AutoEllipsis = True
        Me.lblUnit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblUnit.HighlighColor = System.Drawing.Color.Empty
        Me.lblUnit.HighlightBorder = False
        Me.lblUnit.Location = New System.Drawing.Point(325, 0)
        Me.lblUnit.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(138, 18)
        Me.lblUnit.TabIndex = 68
        Me.lblUnit.Text = "Academic Unit:"
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCRNValue
        '
        Me.lblCRNValue.AutoEllipsis = True
        Me.lblCRNValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCRNValue.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCRNValue.HighlighColor = System.Drawing.Color.Empty
        Me.lblCRNValue.HighlightBorder = False
        Me.lblCRNValue.Location = New System.Drawing.Point(120, 20)
        Me.lblCRNValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCRNValue.Name = "lblCRNValue"
        Me.lblCRNValue.Size = New System.Drawing.Size(198, 18)
        Me.lblCRNValue.TabIndex = 63
        Me.lblCRNValue.Text = "CRN"
        Me.lblCRNValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCRN
        '
        Me.lblCRN.AutoEllipsis = True
        Me.lblCRN.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCRN.HighlighColor = System.Drawing.Color.Empty
        Me.lblCRN.HighlightBorder = False
        Me.lblCRN.Location = New System.Drawing.Point(5, 20)
        Me.lblCRN.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCRN.Name = "lblCRN"
        Me.lblCRN.Size = New System.Drawing.Size(108, 18)
        Me.lblCRN.TabIndex = 62
        Me.lblCRN.Text = "CRN:"
        Me.lblCRN.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInstructorValue
        '
        Me.lblInstructorValue.AutoEllipsis = True
        Me.lblInstructorValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInstructorValue.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblInstructorValue.HighlighColor = System.Drawing.Color.Empty
        Me.lblInstructorValue.HighlightBorder = False
        Me.lblInstructorValue.Location = New System.Drawing.Point(470, 20)
        Me.lblInstructorValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInstructorValue.Name = "lblInstructorValue"
        Me.lblInstructorValue.Size = New System.Drawing.Size(241, 18)
        Me.lblInstructorValue.TabIndex = 56
        Me.lblInstructorValue.Text = "Instructor"
        Me.lblInstructorValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblInstructor
        '
        Me.lblInstructor.AutoEllipsis = True
        Me.lblInstructor.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblInstructor.HighlighColor = System.Drawing.Color.Empty
        Me.lblInstructor.HighlightBorder = False
        Me.lblInstructor.Location = New System.Drawing.Point(325, 20)
        Me.lblInstructor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblInstructor.Name = "lblInstructor"
        Me.lblInstructor.Size = New System.Drawing.Size(138, 18)
        Me.lblInstructor.TabIndex = 55
        Me.lblInstructor.Text = "Instructor:"
        Me.lblInstructor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTermValue
        '
        Me.lblTermValue.AutoEllipsis = True
        Me.lblTermValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTermValue.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTermValue.HighlighColor = System.Drawing.Color.Empty
        Me.lblTermValue.HighlightBorder = False
        Me.lblTermValue.Location = New System.Drawing.Point(120, 0)
        Me.lblTermValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTermValue.Name = "lblTermValue"
        Me.lblTermValue.Size = New System.Drawing.Size(198, 18)
        Me.lblTermValue.TabIndex = 49
        Me.lblTermValue.Text = "Term"
        Me.lblTermValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTerm
        '
        Me.lblTerm.AutoEllipsis = True
        Me.lblTerm.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTerm.HighlighColor = System.Drawing.Color.Empty
        Me.lblTerm.HighlightBorder = False
        Me.lblTerm.Location = New System.Drawing.Point(5, 0)
        Me.lblTerm.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTerm.Name = "lblTerm"
        Me.lblTerm.Size = New System.Drawing.Size(108, 18)
        Me.lblTerm.TabIndex = 47
        Me.lblTerm.Text = "Term:"
        Me.lblTerm.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCourseValue
        '
        Me.lblCourseValue.AutoEllipsis = True
        Me.lblCourseValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourseValue.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCourseValue.HighlighColor = System.Drawing.Color.Empty
        Me.lblCourseValue.HighlightBorder = False
        Me.lblCourseValue.Location = New System.Drawing.Point(120, 40)
        Me.lblCourseValue.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCourseValue.Name = "lblCourseValue"
        Me.lblCourseValue.Size = New System.Drawing.Size(198, 18)
        Me.lblCourseValue.TabIndex = 46
        Me.lblCourseValue.Text = "Course"
        Me.lblCourseValue.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCourse
        '
        Me.lblCourse.AutoEllipsis = True
        Me.lblCourse.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCourse.HighlighColor = System.Drawing.Color.Empty
        Me.lblCourse.HighlightBorder = False
        Me.lblCourse.Location = New System.Drawing.Point(5, 40)
        Me.lblCourse.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCourse.Name = "lblCourse"
        Me.lblCourse.Size = New System.Drawing.Size(108, 18)
        Me.lblCourse.TabIndex = 44
        Me.lblCourse.Text = "Course:"
        Me.lblCourse.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.HighlighColor = System.Drawing.Color.Empty
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(730, 5)
        Me.Label1.TabIndex = 71
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabEmail
        '
        Me.tabEmail.Controls.Add(Me.dgvEmail)
        Me.tabEmail.Controls.Add(Me.Panel5)
        Me.tabEmail.ImageIndex = 31
        Me.tabEmail.Location = New System.Drawing.Point(4, 67)
        Me.tabEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.tabEmail.Name = "tabEmail"
        Me.tabEmail.Size = New System.Drawing.Size(730, 161)
        Me.tabEmail.TabIndex = 12
        Me.tabEmail.Text = "Email"
        Me.tabEmail.UseVisualStyleBackColor = True
        '
        'dgvEmail
        '
        Me.dgvEmail.AllowUserToAddRows = False
        Me.dgvEmail.AllowUserToDeleteRows = False
        Me.dgvEmail.AllowUserToOrderColumns = True
        Me.dgvEmail.AllowUserToResizeRows = False
        Me.dgvEmail.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvEmail.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvEmail.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvEmail.CheckBoxes = False
        Me.dgvEmail.ColorColumnWidth = 0.0!
        Me.dgvEmail.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEmail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvEmail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvEmail.ColumnsSaved = False
        Me.dgvEmail.ColumnsVisible = 8
        Me.dgvEmail.DateColumns = CType(resources.GetObject("dgvEmail.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmail.DateFormat = Nothing
        Me.dgvEmail.DecimalColumns = CType(resources.GetObject("dgvEmail.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmail.DecimalPlaces = 2
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEmail.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgvEmail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvEmail.FrozenColumns = CType(resources.GetObject("dgvEmail.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmail.GroupBrowse = False
        Me.dgvEmail.HiddenColumns = CType(resources.GetObject("dgvEmail.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmail.IDColumn = 8
        Me.dgvEmail.IgnoreSpecialColumns = False
        Me.dgvEmail.Location = New System.Drawing.Point(0, 0)
        Me.dgvEmail.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvEmail.MoneyColumns = CType(resources.GetObject("dgvEmail.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmail.MultiSelect = False
        Me.dgvEmail.Name = "dgvEmail"
        Me.dgvEmail.Navigator = True
        Me.dgvEmail.NavigatorNode = Nothing
        Me.dgvEmail.Notifications = False
        Me.dgvEmail.PercentColumns = CType(resources.GetObject("dgvEmail.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmail.PickerName = Nothing
        Me.dgvEmail.ReadOnly = True
        Me.dgvEmail.RowHeadersVisible = False
        Me.dgvEmail.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvEmail.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvEmail.RowTemplate.Height = 19
        Me.dgvEmail.SaveColumns = True
        Me.dgvEmail.SelectFirstRow = False
        Me.dgvEmail.SelectFirstRowValue = -9999
        Me.dgvEmail.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEmail.Size = New System.Drawing.Size(615, 161)
        Me.dgvEmail.StandardTab = True
        Me.dgvEmail.SubduedColumns = CType(resources.GetObject("dgvEmail.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmail.TabIndex = 0
        Me.dgvEmail.TimeColumns = CType(resources.GetObject("dgvEmail.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmail.TimeFormat = Nothing
        Me.dgvEmail.WeekdayColumns = CType(resources.GetObject("dgvEmail.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnEmailView)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(615, 0)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(115, 161)
        Me.Panel5.TabIndex = 63
        '
        'btnEmailView
        '
        Me.btnEmailView.AutoEllipsis = True
        Me.btnEmailView.Location = New System.Drawing.Point(5, 5)
        Me.btnEmailView.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEmailView.Name = "btnEmailView"
        Me.btnEmailView.Size = New System.Drawing.Size(108, 29)
        Me.btnEmailView.TabIndex = 1
        Me.btnEmailView.Text = "&View"
        '
        'tabSelections
        '
        Me.tabSelections.Controls.Add(Me.dgvSelections)
        Me.tabSelections.Controls.Add(Me.Panel6)
        Me.tabSelections.ImageIndex = 32
        Me.tabSelections.Location = New System.Drawing.Point(4, 67)
        Me.tabSelections.Margin = New System.Windows.Forms.Padding(4)
        Me.tabSelections.Name = "tabSelections"
        Me.tabSelections.Size = New System.Drawing.Size(730, 161)
        Me.tabSelections.TabIndex = 13
        Me.tabSelections.Text = "Selections"
        Me.tabSelections.UseVisualStyleBackColor = True
        '
        'dgvSelections
        '
        Me.dgvSelections.AllowUserToAddRows = False
        Me.dgvSelections.AllowUserToDeleteRows = False
        Me.dgvSelections.AllowUserToOrderColumns = True
        Me.dgvSelections.AllowUserToResizeRows = False
        Me.dgvSelections.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSelections.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSelections.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSelections.CheckBoxes = False
        Me.dgvSelections.ColorColumnWidth = 0.0!
        Me.dgvSelections.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelections.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvSelections.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvSelections.ColumnsSaved = False
        Me.dgvSelections.ColumnsVisible = 4
        Me.dgvSelections.DateColumns = CType(resources.GetObject("dgvSelections.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelections.DateFormat = Nothing
        Me.dgvSelections.DecimalColumns = CType(resources.GetObject("dgvSelections.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelections.DecimalPlaces = 2
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelections.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgvSelections.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSelections.FrozenColumns = CType(resources.GetObject("dgvSelections.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelections.GroupBrowse = False
        Me.dgvSelections.HiddenColumns = CType(resources.GetObject("dgvSelections.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelections.IDColumn = 4
        Me.dgvSelections.IgnoreSpecialColumns = False
        Me.dgvSelections.Location = New System.Drawing.Point(0, 0)
        Me.dgvSelections.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvSelections.MoneyColumns = CType(resources.GetObject("dgvSelections.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelections.MultiSelect = False
        Me.dgvSelections.Name = "dgvSelections"
        Me.dgvSelections.Navigator = True
        Me.dgvSelections.NavigatorNode = Nothing
        Me.dgvSelections.Notifications = False
        Me.dgvSelections.PercentColumns = CType(resources.GetObject("dgvSelections.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelections.PickerName = Nothing
        Me.dgvSelections.ReadOnly = True
        Me.dgvSelections.RowHeadersVisible = False
        Me.dgvSelections.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelections.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvSelections.RowTemplate.Height = 19
        Me.dgvSelections.SaveColumns = True
        Me.dgvSelections.SelectFirstRow = False
        Me.dgvSelections.SelectFirstRowValue = -9999
        Me.dgvSelections.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelections.Size = New System.Drawing.Size(615, 161)
        Me.dgvSelections.StandardTab = True
        Me.dgvSelections.SubduedColumns = CType(resources.GetObject("dgvSelections.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelections.TabIndex = 64
        Me.dgvSelections.TimeColumns = CType(resources.GetObject("dgvSelections.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelections.TimeFormat = Nothing
        Me.dgvSelections.WeekdayColumns = CType(resources.GetObject("dgvSelections.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.btnSelectionsEdit)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel6.Location = New System.Drawing.Point(615, 0)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(115, 161)
        Me.Panel6.TabIndex = 65
        '
        'btnSelectionsEdit
        '
        Me.btnSelectionsEdit.AutoEllipsis = True
        Me.btnSelectionsEdit.Location = New System.Drawing.Point(5, 5)
        Me.btnSelectionsEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSelectionsEdit.Name = "btnSelectionsEdit"
        Me.btnSelectionsEdit.Size = New System.Drawing.Size(108, 29)
        Me.btnSelectionsEdit.TabIndex = 1
        Me.btnSelectionsEdit.Text = "&Edit"
        '
        'tabBillingReferenceAllocation
        '
        Me.tabBillingReferenceAllocation.Controls.Add(Me.dgvBillingReferenceAllocation)
        Me.tabBillingReferenceAllocation.Controls.Add(Me.lblBRAllocationLevel)
        Me.tabBillingReferenceAllocation.Controls.Add(Me.Panel8)
        Me.tabBillingReferenceAllocation.ImageIndex = 33
        Me.tabBillingReferenceAllocation.Location = New System.Drawing.Point(4, 67)
        Me.tabBillingReferenceAllocation.Margin = New System.Windows.Forms.Padding(4)
        Me.tabBillingReferenceAllocation.Name = "tabBillingReferenceAllocation"
        Me.tabBillingReferenceAllocation.Size = New System.Drawing.Size(730, 161)
        Me.tabBillingReferenceAllocation.TabIndex = 14

    End Sub

End Class
