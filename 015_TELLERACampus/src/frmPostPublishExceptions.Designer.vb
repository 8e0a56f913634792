<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPostPublishExceptions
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPostPublishExceptions))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgvCourseDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.btnClose = New TELLERA.Common.Controls.Button()
        Me.btnUpdate = New TELLERA.Common.Controls.Button()
        Me.btnUpdateAll = New TELLERA.Common.Controls.Button()
        Me.splCourses = New System.Windows.Forms.SplitContainer()
        Me.dgvHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        CType(Me.dgvCourseDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.splCourses.Panel1.SuspendLayout()
        Me.splCourses.Panel2.SuspendLayout()
        Me.splCourses.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvCourseDates
        '
        Me.dgvCourseDates.AllowUserToAddRows = False
        Me.dgvCourseDates.AllowUserToDeleteRows = False
        Me.dgvCourseDates.AllowUserToOrderColumns = True
        Me.dgvCourseDates.AllowUserToResizeRows = False
        Me.dgvCourseDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourseDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCourseDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourseDates.CheckBoxes = False
        Me.dgvCourseDates.ColorColumnWidth = 0.0!
        Me.dgvCourseDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCourseDates.ColumnsSaved = False
        Me.dgvCourseDates.ColumnsVisible = 12
        Me.dgvCourseDates.DateColumns = CType(resources.GetObject("dgvCourseDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.DateFormat = Nothing
        Me.dgvCourseDates.DecimalColumns = CType(resources.GetObject("dgvCourseDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseDates.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCourseDates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCourseDates.FrozenColumns = CType(resources.GetObject("dgvCourseDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.GroupBrowse = False
        Me.dgvCourseDates.HiddenColumns = CType(resources.GetObject("dgvCourseDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.IDColumn = 12
        Me.dgvCourseDates.IgnoreSpecialColumns = False
        Me.dgvCourseDates.Location = New System.Drawing.Point(0, 0)
        Me.dgvCourseDates.MoneyColumns = CType(resources.GetObject("dgvCourseDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.Name = "dgvCourseDates"
        Me.dgvCourseDates.Navigator = False
        Me.dgvCourseDates.NavigatorNode = Nothing
        Me.dgvCourseDates.Notifications = False
        Me.dgvCourseDates.PercentColumns = CType(resources.GetObject("dgvCourseDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.PickerName = Nothing
        Me.dgvCourseDates.ReadOnly = True
        Me.dgvCourseDates.RowHeadersVisible = False
        Me.dgvCourseDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCourseDates.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCourseDates.RowTemplate.Height = 19
        Me.dgvCourseDates.SaveColumns = True
        Me.dgvCourseDates.SelectFirstRow = False
        Me.dgvCourseDates.SelectFirstRowValue = -9999
        Me.dgvCourseDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourseDates.Size = New System.Drawing.Size(702, 225)
        Me.dgvCourseDates.StandardTab = True
        Me.dgvCourseDates.SubduedColumns = CType(resources.GetObject("dgvCourseDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.TabIndex = 0
        Me.dgvCourseDates.TimeColumns = CType(resources.GetObject("dgvCourseDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDates.TimeFormat = Nothing
        Me.dgvCourseDates.WeekdayColumns = CType(resources.GetObject("dgvCourseDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 355)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(702, 2)
        Me.Label1.TabIndex = 4
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(3, 360)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 3
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        Me.btnUpdate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdate.AutoEllipsis = True
        Me.btnUpdate.Location = New System.Drawing.Point(549, 329)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdate.TabIndex = 1
        Me.btnUpdate.Text = "&Update"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'btnUpdateAll
        '
        Me.btnUpdateAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUpdateAll.AutoEllipsis = True
        Me.btnUpdateAll.Location = New System.Drawing.Point(630, 329)
        Me.btnUpdateAll.Name = "btnUpdateAll"
        Me.btnUpdateAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUpdateAll.TabIndex = 2
        Me.btnUpdateAll.Text = "Update &All"
        Me.btnUpdateAll.UseVisualStyleBackColor = True
        '
        'splCourses
        '
        Me.splCourses.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.splCourses.Location = New System.Drawing.Point(3, 3)
        Me.splCourses.Name = "splCourses"
        Me.splCourses.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splCourses.Panel1
        '
        Me.splCourses.Panel1.Controls.Add(Me.dgvCourseDates)
        '
        'splCourses.Panel2
        '
        Me.splCourses.Panel2.Controls.Add(Me.dgvHistory)
        Me.splCourses.Panel2.Controls.Add(Me.Label2)
        Me.splCourses.Size = New System.Drawing.Size(702, 320)
        Me.splCourses.SplitterDistance = 225
        Me.splCourses.TabIndex = 0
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvHistory.ColumnsSaved = False
        Me.dgvHistory.ColumnsVisible = 5
        Me.dgvHistory.DateColumns = CType(resources.GetObject("dgvHistory.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DateFormat = Nothing
        Me.dgvHistory.DecimalColumns = CType(resources.GetObject("dgvHistory.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DecimalPlaces = 2
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.DefaultCellStyle = DataGridViewCellStyle7
        Me.dgvHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvHistory.FrozenColumns = CType(resources.GetObject("dgvHistory.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.GroupBrowse = False
        Me.dgvHistory.HiddenColumns = CType(resources.GetObject("dgvHistory.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.IDColumn = 5
        Me.dgvHistory.IgnoreSpecialColumns = False
        Me.dgvHistory.Location = New System.Drawing.Point(0, 20)
        Me.dgvHistory.MoneyColumns = CType(resources.GetObject("dgvHistory.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.Name = "dgvHistory"
        Me.dgvHistory.Navigator = False
        Me.dgvHistory.NavigatorNode = Nothing
        Me.dgvHistory.Notifications = False
        Me.dgvHistory.PercentColumns = CType(resources.GetObject("dgvHistory.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.PickerName = Nothing
        Me.dgvHistory.ReadOnly = True
        Me.dgvHistory.RowHeadersVisible = False
        Me.dgvHistory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvHistory.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvHistory.RowTemplate.Height = 19
        Me.dgvHistory.SaveColumns = True
        Me.dgvHistory.SelectFirstRow = False
        Me.dgvHistory.SelectFirstRowValue = -9999
        Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHistory.Size = New System.Drawing.Size(702, 71)
        Me.dgvHistory.StandardTab = True
        Me.dgvHistory.SubduedColumns = CType(resources.GetObject("dgvHistory.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TabIndex = 1
        Me.dgvHistory.TimeColumns = CType(resources.GetObject("dgvHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TimeFormat = Nothing
        Me.dgvHistory.WeekdayColumns = CType(resources.GetObject("dgvHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(0, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(702, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "History:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmPostPublishExceptions
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(708, 386)
        Me.Controls.Add(Me.splCourses)
        Me.Controls.Add(Me.btnUpdateAll)
        Me.Controls.Add(Me.btnUpdate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnClose)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Name = "frmPostPublishExceptions"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Courses Not Updated In ERP/SIS"
        CType(Me.dgvCourseDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splCourses.Panel1.ResumeLayout(False)
        Me.splCourses.Panel2.ResumeLayout(False)
        Me.splCourses.ResumeLayout(False)
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvCourseDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button
    Friend WithEvents btnUpdate As TELLERA.Common.Controls.Button
    Friend WithEvents btnUpdateAll As TELLERA.Common.Controls.Button
    Friend WithEvents splCourses As System.Windows.Forms.SplitContainer
    Friend WithEvents dgvHistory As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
End Class
