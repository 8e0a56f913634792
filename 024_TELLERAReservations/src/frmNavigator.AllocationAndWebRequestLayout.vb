Imports TELLERA.Common.Controls
Imports System.ComponentModel
Partial Public Class frmNavigator
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As ComponentResourceManager = New ComponentResourceManager(GetType(frmNavigator))
        Dim DataGridViewCellStyle283 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle284 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle285 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle286 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle287 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle288 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle289 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle290 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle291 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle292 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle293 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle294 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle295 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle296 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle297 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle298 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle299 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle300 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle301 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle302 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle303 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'tabBillingReferenceAllocation
        '
        Me.tabBillingReferenceAllocation.Text = "Billing Reference Allocation"
        Me.tabBillingReferenceAllocation.UseVisualStyleBackColor = True
        '
        'dgvBillingReferenceAllocation
        '
        Me.dgvBillingReferenceAllocation.AllowUserToAddRows = False
        Me.dgvBillingReferenceAllocation.AllowUserToDeleteRows = False
        Me.dgvBillingReferenceAllocation.AllowUserToOrderColumns = True
        Me.dgvBillingReferenceAllocation.AllowUserToResizeRows = False
        Me.dgvBillingReferenceAllocation.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBillingReferenceAllocation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBillingReferenceAllocation.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBillingReferenceAllocation.CheckBoxes = False
        Me.dgvBillingReferenceAllocation.ColorColumnWidth = 0.0!
        Me.dgvBillingReferenceAllocation.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle283.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle283.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle283.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle283.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle283.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle283.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle283.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBillingReferenceAllocation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle283
        Me.dgvBillingReferenceAllocation.ColumnsSaved = False
        Me.dgvBillingReferenceAllocation.ColumnsVisible = 4
        Me.dgvBillingReferenceAllocation.DateColumns = CType(resources.GetObject("dgvBillingReferenceAllocation.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferenceAllocation.DateFormat = Nothing
        Me.dgvBillingReferenceAllocation.DecimalColumns = CType(resources.GetObject("dgvBillingReferenceAllocation.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferenceAllocation.DecimalPlaces = 2
        DataGridViewCellStyle284.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle284.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle284.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle284.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle284.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle284.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle284.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBillingReferenceAllocation.DefaultCellStyle = DataGridViewCellStyle284
        Me.dgvBillingReferenceAllocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBillingReferenceAllocation.FrozenColumns = CType(resources.GetObject("dgvBillingReferenceAllocation.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferenceAllocation.GroupBrowse = False
        Me.dgvBillingReferenceAllocation.HiddenColumns = CType(resources.GetObject("dgvBillingReferenceAllocation.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferenceAllocation.IDColumn = 4
        Me.dgvBillingReferenceAllocation.IgnoreSpecialColumns = False
        Me.dgvBillingReferenceAllocation.Location = New System.Drawing.Point(0, 0)
        Me.dgvBillingReferenceAllocation.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvBillingReferenceAllocation.MoneyColumns = CType(resources.GetObject("dgvBillingReferenceAllocation.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferenceAllocation.Name = "dgvBillingReferenceAllocation"
        Me.dgvBillingReferenceAllocation.Navigator = True
        Me.dgvBillingReferenceAllocation.NavigatorNode = Nothing
        Me.dgvBillingReferenceAllocation.Notifications = False
        Me.dgvBillingReferenceAllocation.PercentColumns = CType(resources.GetObject("dgvBillingReferenceAllocation.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferenceAllocation.PickerName = Nothing
        Me.dgvBillingReferenceAllocation.ReadOnly = True
        Me.dgvBillingReferenceAllocation.RowHeadersVisible = False
        Me.dgvBillingReferenceAllocation.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle285.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBillingReferenceAllocation.RowsDefaultCellStyle = DataGridViewCellStyle285
        Me.dgvBillingReferenceAllocation.RowTemplate.Height = 19
        Me.dgvBillingReferenceAllocation.SaveColumns = True
        Me.dgvBillingReferenceAllocation.SelectFirstRow = False
        Me.dgvBillingReferenceAllocation.SelectFirstRowValue = -9999
        Me.dgvBillingReferenceAllocation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBillingReferenceAllocation.Size = New System.Drawing.Size(615, 136)
        Me.dgvBillingReferenceAllocation.StandardTab = True
        Me.dgvBillingReferenceAllocation.SubduedColumns = CType(resources.GetObject("dgvBillingReferenceAllocation.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferenceAllocation.TabIndex = 13
        Me.dgvBillingReferenceAllocation.TimeColumns = CType(resources.GetObject("dgvBillingReferenceAllocation.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBillingReferenceAllocation.TimeFormat = Nothing
        Me.dgvBillingReferenceAllocation.WeekdayColumns = CType(resources.GetObject("dgvBillingReferenceAllocation.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblBRAllocationLevel
        '
        Me.lblBRAllocationLevel.AutoEllipsis = True
        Me.lblBRAllocationLevel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblBRAllocationLevel.HighlighColor = System.Drawing.Color.Empty
        Me.lblBRAllocationLevel.HighlightBorder = False
        Me.lblBRAllocationLevel.Location = New System.Drawing.Point(0, 136)
        Me.lblBRAllocationLevel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblBRAllocationLevel.Name = "lblBRAllocationLevel"
        Me.lblBRAllocationLevel.Size = New System.Drawing.Size(615, 25)
        Me.lblBRAllocationLevel.TabIndex = 14
        Me.lblBRAllocationLevel.Text = "Allocation Level:"
        Me.lblBRAllocationLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.btnBRAReset)
        Me.Panel8.Controls.Add(Me.btnBillingReferenceAllocationEdit)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel8.Location = New System.Drawing.Point(615, 0)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(115, 161)
        Me.Panel8.TabIndex = 12
        '
        'btnBRAReset
        '
        Me.btnBRAReset.AutoEllipsis = True
        Me.btnBRAReset.Location = New System.Drawing.Point(5, 36)
        Me.btnBRAReset.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBRAReset.Name = "btnBRAReset"
        Me.btnBRAReset.Size = New System.Drawing.Size(108, 29)
        Me.btnBRAReset.TabIndex = 2
        Me.btnBRAReset.Text = "&Reset"
        '
        'btnBillingReferenceAllocationEdit
        '
        Me.btnBillingReferenceAllocationEdit.AutoEllipsis = True
        Me.btnBillingReferenceAllocationEdit.Location = New System.Drawing.Point(5, 5)
        Me.btnBillingReferenceAllocationEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnBillingReferenceAllocationEdit.Name = "btnBillingReferenceAllocationEdit"
        Me.btnBillingReferenceAllocationEdit.Size = New System.Drawing.Size(108, 29)
        Me.btnBillingReferenceAllocationEdit.TabIndex = 1
        Me.btnBillingReferenceAllocationEdit.Text = "&Edit"
        '
        'tabPONumberAllocation
        '
        Me.tabPONumberAllocation.Controls.Add(Me.dgvPONumberAllocation)
        Me.tabPONumberAllocation.Controls.Add(Me.lblPOAllocationLevel)
        Me.tabPONumberAllocation.Controls.Add(Me.Panel9)
        Me.tabPONumberAllocation.ImageIndex = 33
        Me.tabPONumberAllocation.Location = New System.Drawing.Point(4, 67)
        Me.tabPONumberAllocation.Margin = New System.Windows.Forms.Padding(4)
        Me.tabPONumberAllocation.Name = "tabPONumberAllocation"
        Me.tabPONumberAllocation.Size = New System.Drawing.Size(730, 161)
        Me.tabPONumberAllocation.TabIndex = 15
        Me.tabPONumberAllocation.Text = "PO Number Allocation"
        Me.tabPONumberAllocation.UseVisualStyleBackColor = True
        '
        'dgvPONumberAllocation
        '
        Me.dgvPONumberAllocation.AllowUserToAddRows = False
        Me.dgvPONumberAllocation.AllowUserToDeleteRows = False
        Me.dgvPONumberAllocation.AllowUserToOrderColumns = True
        Me.dgvPONumberAllocation.AllowUserToResizeRows = False
        Me.dgvPONumberAllocation.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvPONumberAllocation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvPONumberAllocation.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvPONumberAllocation.CheckBoxes = False
        Me.dgvPONumberAllocation.ColorColumnWidth = 0.0!
        Me.dgvPONumberAllocation.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle286.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle286.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle286.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle286.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle286.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle286.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle286.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPONumberAllocation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle286
        Me.dgvPONumberAllocation.ColumnsSaved = False
        Me.dgvPONumberAllocation.ColumnsVisible = 4
        Me.dgvPONumberAllocation.DateColumns = CType(resources.GetObject("dgvPONumberAllocation.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumberAllocation.DateFormat = Nothing
        Me.dgvPONumberAllocation.DecimalColumns = CType(resources.GetObject("dgvPONumberAllocation.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumberAllocation.DecimalPlaces = 2
        DataGridViewCellStyle287.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle287.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle287.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle287.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle287.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle287.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle287.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvPONumberAllocation.DefaultCellStyle = DataGridViewCellStyle287
        Me.dgvPONumberAllocation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvPONumberAllocation.FrozenColumns = CType(resources.GetObject("dgvPONumberAllocation.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumberAllocation.GroupBrowse = False
        Me.dgvPONumberAllocation.HiddenColumns = CType(resources.GetObject("dgvPONumberAllocation.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumberAllocation.IDColumn = 4
        Me.dgvPONumberAllocation.IgnoreSpecialColumns = False
        Me.dgvPONumberAllocation.Location = New System.Drawing.Point(0, 0)
        Me.dgvPONumberAllocation.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvPONumberAllocation.MoneyColumns = CType(resources.GetObject("dgvPONumberAllocation.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumberAllocation.Name = "dgvPONumberAllocation"
        Me.dgvPONumberAllocation.Navigator = True
        Me.dgvPONumberAllocation.NavigatorNode = Nothing
        Me.dgvPONumberAllocation.Notifications = False
        Me.dgvPONumberAllocation.PercentColumns = CType(resources.GetObject("dgvPONumberAllocation.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumberAllocation.PickerName = Nothing
        Me.dgvPONumberAllocation.ReadOnly = True
        Me.dgvPONumberAllocation.RowHeadersVisible = False
        Me.dgvPONumberAllocation.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle288.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvPONumberAllocation.RowsDefaultCellStyle = DataGridViewCellStyle288
        Me.dgvPONumberAllocation.RowTemplate.Height = 19
        Me.dgvPONumberAllocation.SaveColumns = True
        Me.dgvPONumberAllocation.SelectFirstRow = False
        Me.dgvPONumberAllocation.SelectFirstRowValue = -9999
        Me.dgvPONumberAllocation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvPONumberAllocation.Size = New System.Drawing.Size(615, 136)
        Me.dgvPONumberAllocation.StandardTab = True
        Me.dgvPONumberAllocation.SubduedColumns = CType(resources.GetObject("dgvPONumberAllocation.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumberAllocation.TabIndex = 15
        Me.dgvPONumberAllocation.TimeColumns = CType(resources.GetObject("dgvPONumberAllocation.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvPONumberAllocation.TimeFormat = Nothing
        Me.dgvPONumberAllocation.WeekdayColumns = CType(resources.GetObject("dgvPONumberAllocation.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblPOAllocationLevel
        '
        Me.lblPOAllocationLevel.AutoEllipsis = True
        Me.lblPOAllocationLevel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.lblPOAllocationLevel.HighlighColor = System.Drawing.Color.Empty
        Me.lblPOAllocationLevel.HighlightBorder = False
        Me.lblPOAllocationLevel.Location = New System.Drawing.Point(0, 136)
        Me.lblPOAllocationLevel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPOAllocationLevel.Name = "lblPOAllocationLevel"
        Me.lblPOAllocationLevel.Size = New System.Drawing.Size(615, 25)
        Me.lblPOAllocationLevel.TabIndex = 16
        Me.lblPOAllocationLevel.Text = "Allocation Level:"
        Me.lblPOAllocationLevel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.btnPOAReset)
        Me.Panel9.Controls.Add(Me.btnPONumberAllocationEdit)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel9.Location = New System.Drawing.Point(615, 0)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(115, 161)
        Me.Panel9.TabIndex = 14
        '
        'btnPOAReset
        '
        Me.btnPOAReset.AutoEllipsis = True
        Me.btnPOAReset.Location = New System.Drawing.Point(5, 36)
        Me.btnPOAReset.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPOAReset.Name = "btnPOAReset"
        Me.btnPOAReset.Size = New System.Drawing.Size(108, 29)
        Me.btnPOAReset.TabIndex = 3
        Me.btnPOAReset.Text = "&Reset"
        '
        'btnPONumberAllocationEdit
        '
        Me.btnPONumberAllocationEdit.AutoEllipsis = True
        Me.btnPONumberAllocationEdit.Location = New System.Drawing.Point(5, 5)
        Me.btnPONumberAllocationEdit.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPONumberAllocationEdit.Name = "btnPONumberAllocationEdit"
        Me.btnPONumberAllocationEdit.Size = New System.Drawing.Size(108, 29)
        Me.btnPONumberAllocationEdit.TabIndex = 1
        Me.btnPONumberAllocationEdit.Text = "&Edit"
        '
        'tabWebRequestDetails
        '
        Me.tabWebRequestDetails.Controls.Add(Me.tabWebRequest)
        Me.tabWebRequestDetails.ImageIndex = 34
        Me.tabWebRequestDetails.Location = New System.Drawing.Point(4, 67)
        Me.tabWebRequestDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.tabWebRequestDetails.Name = "tabWebRequestDetails"
        Me.tabWebRequestDetails.Size = New System.Drawing.Size(730, 161)
        Me.tabWebRequestDetails.TabIndex = 16
        Me.tabWebRequestDetails.Text = "Guest Request Details"
        Me.tabWebRequestDetails.UseVisualStyleBackColor = True
        '
        'tabWebRequest
        '
        Me.tabWebRequest.Controls.Add(Me.tabWebRequestDetail)
        Me.tabWebRequest.Controls.Add(Me.tabWebRequestServices)
        Me.tabWebRequest.Controls.Add(Me.tabWebRequestWebQuestions)
        Me.tabWebRequest.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabWebRequest.Location = New System.Drawing.Point(0, 0)
        Me.tabWebRequest.Margin = New System.Windows.Forms.Padding(4)
        Me.tabWebRequest.Name = "tabWebRequest"
        Me.tabWebRequest.SelectedIndex = 0
        Me.tabWebRequest.Size = New System.Drawing.Size(730, 161)
        Me.tabWebRequest.TabIndex = 65
        '
        'tabWebRequestDetail
        '
        Me.tabWebRequestDetail.Controls.Add(Me.dgvWebRequestDetails)
        Me.tabWebRequestDetail.Controls.Add(Me.pnlWebRequestDates)
        Me.tabWebRequestDetail.Location = New System.Drawing.Point(4, 25)
        Me.tabWebRequestDetail.Margin = New System.Windows.Forms.Padding(4)
        Me.tabWebRequestDetail.Name = "tabWebRequestDetail"
        Me.tabWebRequestDetail.Padding = New System.Windows.Forms.Padding(4)
        Me.tabWebRequestDetail.Size = New System.Drawing.Size(722, 132)
        Me.tabWebRequestDetail.TabIndex = 0
        Me.tabWebRequestDetail.Text = "Details"
        Me.tabWebRequestDetail.UseVisualStyleBackColor = True
        '
        'dgvWebRequestDetails
        '
        Me.dgvWebRequestDetails.AllowUserToAddRows = False
        Me.dgvWebRequestDetails.AllowUserToDeleteRows = False
        Me.dgvWebRequestDetails.AllowUserToOrderColumns = True
        Me.dgvWebRequestDetails.AllowUserToResizeRows = False
        Me.dgvWebRequestDetails.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvWebRequestDetails.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvWebRequestDetails.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvWebRequestDetails.CheckBoxes = False
        Me.dgvWebRequestDetails.ColorColumnWidth = 0.0!
        Me.dgvWebRequestDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle289.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle289.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle289.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle289.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle289.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle289.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle289.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequestDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle289
        Me.dgvWebRequestDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvWebRequestDetails.ColumnsSaved = False
        Me.dgvWebRequestDetails.ColumnsVisible = 2
        Me.dgvWebRequestDetails.DateColumns = CType(resources.GetObject("dgvWebRequestDetails.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDetails.DateFormat = Nothing
        Me.dgvWebRequestDetails.DecimalColumns = CType(resources.GetObject("dgvWebRequestDetails.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDetails.DecimalPlaces = 2
        DataGridViewCellStyle290.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle290.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle290.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle290.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle290.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle290.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle290.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequestDetails.DefaultCellStyle = DataGridViewCellStyle290
        Me.dgvWebRequestDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWebRequestDetails.FrozenColumns = CType(resources.GetObject("dgvWebRequestDetails.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDetails.GroupBrowse = False
        Me.dgvWebRequestDetails.HiddenColumns = CType(resources.GetObject("dgvWebRequestDetails.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDetails.IDColumn = 2
        Me.dgvWebRequestDetails.IgnoreSpecialColumns = False
        Me.dgvWebRequestDetails.Location = New System.Drawing.Point(4, 4)
        Me.dgvWebRequestDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvWebRequestDetails.MoneyColumns = CType(resources.GetObject("dgvWebRequestDetails.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDetails.MultiSelect = False
        Me.dgvWebRequestDetails.Name = "dgvWebRequestDetails"
        Me.dgvWebRequestDetails.Navigator = False
        Me.dgvWebRequestDetails.NavigatorNode = Nothing
        Me.dgvWebRequestDetails.Notifications = False
        Me.dgvWebRequestDetails.PercentColumns = CType(resources.GetObject("dgvWebRequestDetails.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDetails.PickerName = Nothing
        Me.dgvWebRequestDetails.ReadOnly = True
        Me.dgvWebRequestDetails.RowHeadersVisible = False
        Me.dgvWebRequestDetails.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle291.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvWebRequestDetails.RowsDefaultCellStyle = DataGridViewCellStyle291
        Me.dgvWebRequestDetails.RowTemplate.Height = 19
        Me.dgvWebRequestDetails.SaveColumns = True
        Me.dgvWebRequestDetails.SelectFirstRow = False
        Me.dgvWebRequestDetails.SelectFirstRowValue = -9999
        Me.dgvWebRequestDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvWebRequestDetails.Size = New System.Drawing.Size(464, 124)
        Me.dgvWebRequestDetails.StandardTab = True
        Me.dgvWebRequestDetails.SubduedColumns = CType(resources.GetObject("dgvWebRequestDetails.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDetails.TabIndex = 64
        Me.dgvWebRequestDetails.TimeColumns = CType(resources.GetObject("dgvWebRequestDetails.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDetails.TimeFormat = Nothing
        Me.dgvWebRequestDetails.WeekdayColumns = CType(resources.GetObject("dgvWebRequestDetails.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlWebRequestDates
        '
        Me.pnlWebRequestDates.Controls.Add(Me.dgvWebRequestDates)
        Me.pnlWebRequestDates.Controls.Add(Me.Label3)
        Me.pnlWebRequestDates.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlWebRequestDates.Location = New System.Drawing.Point(468, 4)
        Me.pnlWebRequestDates.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlWebRequestDates.Name = "pnlWebRequestDates"
        Me.pnlWebRequestDates.Size = New System.Drawing.Size(250, 124)
        Me.pnlWebRequestDates.TabIndex = 67
        '
        'dgvWebRequestDates
        '
        Me.dgvWebRequestDates.AllowUserToAddRows = False
        Me.dgvWebRequestDates.AllowUserToDeleteRows = False
        Me.dgvWebRequestDates.AllowUserToOrderColumns = True
        Me.dgvWebRequestDates.AllowUserToResizeRows = False
        Me.dgvWebRequestDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvWebRequestDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvWebRequestDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvWebRequestDates.CheckBoxes = False
        Me.dgvWebRequestDates.ColorColumnWidth = 0.0!
        Me.dgvWebRequestDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle292.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle292.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle292.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle292.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle292.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle292.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle292.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequestDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle292
        Me.dgvWebRequestDates.ColumnsSaved = False
        Me.dgvWebRequestDates.ColumnsVisible = 1
        Me.dgvWebRequestDates.DateColumns = CType(resources.GetObject("dgvWebRequestDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDates.DateFormat = Nothing
        Me.dgvWebRequestDates.DecimalColumns = CType(resources.GetObject("dgvWebRequestDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDates.DecimalPlaces = 2
        DataGridViewCellStyle293.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle293.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle293.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle293.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle293.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle293.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle293.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequestDates.DefaultCellStyle = DataGridViewCellStyle293
        Me.dgvWebRequestDates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWebRequestDates.FrozenColumns = CType(resources.GetObject("dgvWebRequestDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDates.GroupBrowse = False
        Me.dgvWebRequestDates.HiddenColumns = CType(resources.GetObject("dgvWebRequestDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDates.IDColumn = 1
        Me.dgvWebRequestDates.IgnoreSpecialColumns = False
        Me.dgvWebRequestDates.Location = New System.Drawing.Point(0, 29)
        Me.dgvWebRequestDates.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvWebRequestDates.MoneyColumns = CType(resources.GetObject("dgvWebRequestDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDates.Name = "dgvWebRequestDates"
        Me.dgvWebRequestDates.Navigator = False
        Me.dgvWebRequestDates.NavigatorNode = Nothing
        Me.dgvWebRequestDates.Notifications = False
        Me.dgvWebRequestDates.PercentColumns = CType(resources.GetObject("dgvWebRequestDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDates.PickerName = Nothing
        Me.dgvWebRequestDates.ReadOnly = True
        Me.dgvWebRequestDates.RowHeadersVisible = False
        Me.dgvWebRequestDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle294.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvWebRequestDates.RowsDefaultCellStyle = DataGridViewCellStyle294
        Me.dgvWebRequestDates.RowTemplate.Height = 19
        Me.dgvWebRequestDates.SaveColumns = True
        Me.dgvWebRequestDates.SelectFirstRow = False
        Me.dgvWebRequestDates.SelectFirstRowValue = -9999
        Me.dgvWebRequestDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvWebRequestDates.Size = New System.Drawing.Size(250, 95)
        Me.dgvWebRequestDates.StandardTab = True
        Me.dgvWebRequestDates.SubduedColumns = CType(resources.GetObject("dgvWebRequestDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDates.TabIndex = 65
        Me.dgvWebRequestDates.TimeColumns = CType(resources.GetObject("dgvWebRequestDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestDates.TimeFormat = Nothing
        Me.dgvWebRequestDates.WeekdayColumns = CType(resources.GetObject("dgvWebRequestDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.HighlighColor = System.Drawing.Color.Empty
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(0, 0)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(250, 29)
        Me.Label3.TabIndex = 66
        Me.Label3.Text = "Dates"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabWebRequestServices
        '
        Me.tabWebRequestServices.Controls.Add(Me.dgvWebRequestCategories)
        Me.tabWebRequestServices.Controls.Add(Me.Panel10)
        Me.tabWebRequestServices.Location = New System.Drawing.Point(4, 25)
        Me.tabWebRequestServices.Margin = New System.Windows.Forms.Padding(4)
        Me.tabWebRequestServices.Name = "tabWebRequestServices"
        Me.tabWebRequestServices.Padding = New System.Windows.Forms.Padding(4)
        Me.tabWebRequestServices.Size = New System.Drawing.Size(722, 132)
        Me.tabWebRequestServices.TabIndex = 1
        Me.tabWebRequestServices.Text = "Services"
        Me.tabWebRequestServices.UseVisualStyleBackColor = True
        '
        'dgvWebRequestCategories
        '
        Me.dgvWebRequestCategories.AllowUserToAddRows = False
        Me.dgvWebRequestCategories.AllowUserToDeleteRows = False
        Me.dgvWebRequestCategories.AllowUserToOrderColumns = True
        Me.dgvWebRequestCategories.AllowUserToResizeRows = False
        Me.dgvWebRequestCategories.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvWebRequestCategories.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvWebRequestCategories.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvWebRequestCategories.CheckBoxes = False
        Me.dgvWebRequestCategories.ColorColumnWidth = 0.0!
        Me.dgvWebRequestCategories.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle295.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle295.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle295.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle295.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle295.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle295.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle295.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequestCategories.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle295
        Me.dgvWebRequestCategories.ColumnsSaved = False
        Me.dgvWebRequestCategories.ColumnsVisible = 3
        Me.dgvWebRequestCategories.DateColumns = CType(resources.GetObject("dgvWebRequestCategories.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestCategories.DateFormat = Nothing
        Me.dgvWebRequestCategories.DecimalColumns = CType(resources.GetObject("dgvWebRequestCategories.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestCategories.DecimalPlaces = 2
        DataGridViewCellStyle296.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle296.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle296.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle296.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle296.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle296.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle296.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequestCategories.DefaultCellStyle = DataGridViewCellStyle296
        Me.dgvWebRequestCategories.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWebRequestCategories.FrozenColumns = CType(resources.GetObject("dgvWebRequestCategories.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestCategories.GroupBrowse = False
        Me.dgvWebRequestCategories.HiddenColumns = CType(resources.GetObject("dgvWebRequestCategories.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestCategories.IDColumn = 3
        Me.dgvWebRequestCategories.IgnoreSpecialColumns = False
        Me.dgvWebRequestCategories.Location = New System.Drawing.Point(4, 4)
        Me.dgvWebRequestCategories.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvWebRequestCategories.MoneyColumns = CType(resources.GetObject("dgvWebRequestCategories.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestCategories.MultiSelect = False
        Me.dgvWebRequestCategories.Name = "dgvWebRequestCategories"
        Me.dgvWebRequestCategories.Navigator = False
        Me.dgvWebRequestCategories.NavigatorNode = Nothing
        Me.dgvWebRequestCategories.Notifications = False
        Me.dgvWebRequestCategories.PercentColumns = CType(resources.GetObject("dgvWebRequestCategories.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestCategories.PickerName = Nothing
        Me.dgvWebRequestCategories.ReadOnly = True
        Me.dgvWebRequestCategories.RowHeadersVisible = False
        Me.dgvWebRequestCategories.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle297.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvWebRequestCategories.RowsDefaultCellStyle = DataGridViewCellStyle297
        Me.dgvWebRequestCategories.RowTemplate.Height = 19
        Me.dgvWebRequestCategories.SaveColumns = True
        Me.dgvWebRequestCategories.SelectFirstRow = False
        Me.dgvWebRequestCategories.SelectFirstRowValue = -9999
        Me.dgvWebRequestCategories.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvWebRequestCategories.Size = New System.Drawing.Size(464, 124)
        Me.dgvWebRequestCategories.StandardTab = True
        Me.dgvWebRequestCategories.SubduedColumns = CType(resources.GetObject("dgvWebRequestCategories.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestCategories.TabIndex = 3
        Me.dgvWebRequestCategories.TimeColumns = CType(resources.GetObject("dgvWebRequestCategories.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestCategories.TimeFormat = Nothing
        Me.dgvWebRequestCategories.WeekdayColumns = CType(resources.GetObject("dgvWebRequestCategories.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.dgvWebRequestResources)
        Me.Panel10.Controls.Add(Me.txtWebRequestSODNotes)
        Me.Panel10.Controls.Add(Me.Label4)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel10.Location = New System.Drawing.Point(468, 4)
        Me.Panel10.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(250, 124)
        Me.Panel10.TabIndex = 5
        '
        'dgvWebRequestResources
        '
        Me.dgvWebRequestResources.AllowUserToAddRows = False
        Me.dgvWebRequestResources.AllowUserToDeleteRows = False
        Me.dgvWebRequestResources.AllowUserToOrderColumns = True
        Me.dgvWebRequestResources.AllowUserToResizeRows = False
        Me.dgvWebRequestResources.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvWebRequestResources.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvWebRequestResources.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvWebRequestResources.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvWebRequestResources.CheckBoxes = False
        Me.dgvWebRequestResources.ColorColumnWidth = 0.0!
        Me.dgvWebRequestResources.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle298.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle298.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle298.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle298.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle298.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle298.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle298.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequestResources.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle298
        Me.dgvWebRequestResources.ColumnsSaved = False
        Me.dgvWebRequestResources.ColumnsVisible = 2
        Me.dgvWebRequestResources.DateColumns = CType(resources.GetObject("dgvWebRequestResources.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestResources.DateFormat = Nothing
        Me.dgvWebRequestResources.DecimalColumns = CType(resources.GetObject("dgvWebRequestResources.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestResources.DecimalPlaces = 2
        DataGridViewCellStyle299.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle299.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle299.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle299.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle299.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle299.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle299.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequestResources.DefaultCellStyle = DataGridViewCellStyle299
        Me.dgvWebRequestResources.FrozenColumns = CType(resources.GetObject("dgvWebRequestResources.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestResources.GroupBrowse = False
        Me.dgvWebRequestResources.HiddenColumns = CType(resources.GetObject("dgvWebRequestResources.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestResources.IDColumn = 2
        Me.dgvWebRequestResources.IgnoreSpecialColumns = False
        Me.dgvWebRequestResources.Location = New System.Drawing.Point(4, 32)
        Me.dgvWebRequestResources.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvWebRequestResources.MoneyColumns = CType(resources.GetObject("dgvWebRequestResources.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestResources.Name = "dgvWebRequestResources"
        Me.dgvWebRequestResources.Navigator = False
        Me.dgvWebRequestResources.NavigatorNode = Nothing
        Me.dgvWebRequestResources.Notifications = False
        Me.dgvWebRequestResources.PercentColumns = CType(resources.GetObject("dgvWebRequestResources.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestResources.PickerName = Nothing
        Me.dgvWebRequestResources.ReadOnly = True
        Me.dgvWebRequestResources.RowHeadersVisible = False
        Me.dgvWebRequestResources.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle300.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvWebRequestResources.RowsDefaultCellStyle = DataGridViewCellStyle300
        Me.dgvWebRequestResources.RowTemplate.Height = 19
        Me.dgvWebRequestResources.SaveColumns = True
        Me.dgvWebRequestResources.SelectFirstRow = False
        Me.dgvWebRequestResources.SelectFirstRowValue = -9999
        Me.dgvWebRequestResources.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvWebRequestResources.Size = New System.Drawing.Size(250, 91)
        Me.dgvWebRequestResources.StandardTab = True
        Me.dgvWebRequestResources.SubduedColumns = CType(resources.GetObject("dgvWebRequestResources.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestResources.TabIndex = 6
        Me.dgvWebRequestResources.TimeColumns = CType(resources.GetObject("dgvWebRequestResources.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestResources.TimeFormat = Nothing
        Me.dgvWebRequestResources.WeekdayColumns = CType(resources.GetObject("dgvWebRequestResources.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'txtWebRequestSODNotes
        '
        Me.txtWebRequestSODNotes.BackColor = System.Drawing.SystemColors.Window
        Me.txtWebRequestSODNotes.Location = New System.Drawing.Point(4, 32)
        Me.txtWebRequestSODNotes.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWebRequestSODNotes.Multiline = True
        Me.txtWebRequestSODNotes.Name = "txtWebRequestSODNotes"
        Me.txtWebRequestSODNotes.ReadOnly = True
        Me.txtWebRequestSODNotes.Size = New System.Drawing.Size(249, 78)
        Me.txtWebRequestSODNotes.TabIndex = 4
        Me.txtWebRequestSODNotes.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label4.HighlighColor = System.Drawing.Color.Empty
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(250, 29)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Items/Notes"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabWebRequestWebQuestions
        '
        Me.tabWebRequestWebQuestions.Controls.Add(Me.dgvWebRequestUDFs)
        Me.tabWebRequestWebQuestions.Location = New System.Drawing.Point(4, 25)
        Me.tabWebRequestWebQuestions.Margin = New System.Windows.Forms.Padding(4)
        Me.tabWebRequestWebQuestions.Name = "tabWebRequestWebQuestions"
        Me.tabWebRequestWebQuestions.Padding = New System.Windows.Forms.Padding(4)
        Me.tabWebRequestWebQuestions.Size = New System.Drawing.Size(722, 132)
        Me.tabWebRequestWebQuestions.TabIndex = 2
        Me.tabWebRequestWebQuestions.Text = "Web Questions"
        Me.tabWebRequestWebQuestions.UseVisualStyleBackColor = True
        '
        'dgvWebRequestUDFs
        '
        Me.dgvWebRequestUDFs.AllowUserToAddRows = False
        Me.dgvWebRequestUDFs.AllowUserToDeleteRows = False
        Me.dgvWebRequestUDFs.AllowUserToOrderColumns = True
        Me.dgvWebRequestUDFs.AllowUserToResizeRows = False
        Me.dgvWebRequestUDFs.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvWebRequestUDFs.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvWebRequestUDFs.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvWebRequestUDFs.CheckBoxes = False
        Me.dgvWebRequestUDFs.ColorColumnWidth = 0.0!
        Me.dgvWebRequestUDFs.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle301.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle301.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle301.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle301.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle301.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle301.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle301.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequestUDFs.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle301
        Me.dgvWebRequestUDFs.ColumnsSaved = False
        Me.dgvWebRequestUDFs.ColumnsVisible = 3
        Me.dgvWebRequestUDFs.DateColumns = CType(resources.GetObject("dgvWebRequestUDFs.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestUDFs.DateFormat = Nothing
        Me.dgvWebRequestUDFs.DecimalColumns = CType(resources.GetObject("dgvWebRequestUDFs.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestUDFs.DecimalPlaces = 2
        DataGridViewCellStyle302.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle302.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle302.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle302.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle302.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle302.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle302.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvWebRequestUDFs.DefaultCellStyle = DataGridViewCellStyle302
        Me.dgvWebRequestUDFs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvWebRequestUDFs.FrozenColumns = CType(resources.GetObject("dgvWebRequestUDFs.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestUDFs.GroupBrowse = False
        Me.dgvWebRequestUDFs.HiddenColumns = CType(resources.GetObject("dgvWebRequestUDFs.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestUDFs.IDColumn = 2
        Me.dgvWebRequestUDFs.IgnoreSpecialColumns = False
        Me.dgvWebRequestUDFs.Location = New System.Drawing.Point(4, 4)
        Me.dgvWebRequestUDFs.Margin = New System.Windows.Forms.Padding(4)
        Me.dgvWebRequestUDFs.MoneyColumns = CType(resources.GetObject("dgvWebRequestUDFs.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestUDFs.MultiSelect = False
        Me.dgvWebRequestUDFs.Name = "dgvWebRequestUDFs"
        Me.dgvWebRequestUDFs.Navigator = False
        Me.dgvWebRequestUDFs.NavigatorNode = Nothing
        Me.dgvWebRequestUDFs.Notifications = False
        Me.dgvWebRequestUDFs.PercentColumns = CType(resources.GetObject("dgvWebRequestUDFs.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestUDFs.PickerName = Nothing
        Me.dgvWebRequestUDFs.ReadOnly = True
        Me.dgvWebRequestUDFs.RowHeadersVisible = False
        Me.dgvWebRequestUDFs.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle303.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvWebRequestUDFs.RowsDefaultCellStyle = DataGridViewCellStyle303
        Me.dgvWebRequestUDFs.RowTemplate.Height = 19
        Me.dgvWebRequestUDFs.SaveColumns = True
        Me.dgvWebRequestUDFs.SelectFirstRow = False
        Me.dgvWebRequestUDFs.SelectFirstRowValue = -9999
        Me.dgvWebRequestUDFs.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvWebRequestUDFs.Size = New System.Drawing.Size(714, 124)
        Me.dgvWebRequestUDFs.StandardTab = True
        Me.dgvWebRequestUDFs.SubduedColumns = CType(resources.GetObject("dgvWebRequestUDFs.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestUDFs.TabIndex = 1
        Me.dgvWebRequestUDFs.TimeColumns = CType(resources.GetObject("dgvWebRequestUDFs.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvWebRequestUDFs.TimeFormat = Nothing
        Me.dgvWebRequestUDFs.WeekdayColumns = CType(resources.GetObject("dgvWebRequestUDFs.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'ctxTools
        '
        Me.ctxTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuToolsWizards, Me.mnuChangeBookingDateTimeWizard, Me.mnuChangeBookingStatusWizard, Me.mnuChangeRoomWizard, Me.mnuChangeBookingMiscellaneousWizard, Me.mnuMoveBookingsWizard, Me.mnuCopyReservation, Me.mnuCopyBookingsWizard, Me.mnuToolsSplitter1, Me.mnuCopyBookingDetailsWizard, Me.mnuAddBookingDetailsWizard, Me.mnuAddItemWizard, Me.mnuDeleteBookingDetails, Me.mnuDeleteItemWizard, Me.mnuToolsSplitter2, Me.mnuResourceInventoryConflicts, Me.mnuEditCharges, Me.mnuEditCounts, Me.mnuApplyReservationDiscount})
        '
        'mnuToolsWizards
        '
        Me.mnuToolsWizards.Index = 0
        Me.mnuToolsWizards.Text = "Wizards..."
        '
        'mnuChangeBookingDateTimeWizard
        '
        Me.mnuChangeBookingDateTimeWizard.Index = 1
        Me.mnuChangeBookingDateTimeWizard.Text = "Change Booking Date/Time Wizard"
        '
        'mnuChangeBookingStatusWizard
        '
        Me.mnuChangeBookingStatusWizard.Index = 2
        Me.mnuChangeBookingStatusWizard.Text = "Change Booking Status Wizard"
        '
        'mnuChangeRoomWizard
        '
        Me.mnuChangeRoomWizard.Index = 3
        Me.mnuChangeRoomWizard.Text = "Change Room Wizard"
        '
        'mnuChangeBookingMiscellaneousWizard
        '
        Me.mnuChangeBookingMiscellaneousWizard.Index = 4
        Me.mnuChangeBookingMiscellaneousWizard.Text = "Change Miscellaneous Booking Information Wizard"
        '
        'mnuMoveBookingsWizard
        '
        Me.mnuMoveBookingsWizard.Index = 5
        Me.mnuMoveBookingsWizard.Text = "Move Bookings Wizard"
        '
        'mnuCopyReservation
        '
        Me.mnuCopyReservation.Index = 6
        Me.mnuCopyReservation.Text = "Copy Reservation Wizard"
        '
        'mnuCopyBookingsWizard
        '
        Me.mnuCopyBookingsWizard.Index = 7
        Me.mnuCopyBookingsWizard.Text = "Copy Bookings Wizard"
        '
        'mnuToolsSplitter1
        '
        Me.mnuToolsSplitter1.Index = 8
        Me.mnuToolsSplitter1.Text = "-"
        '
        'mnuCopyBookingDetailsWizard
        '
        Me.mnuCopyBookingDetailsWizard.Index = 9
        Me.mnuCopyBookingDetailsWizard.Text = "Copy Booking Details Wizard"
        '
        'mnuAddBookingDetailsWizard
        '
        Me.mnuAddBookingDetailsWizard.Index = 10
        Me.mnuAddBookingDetailsWizard.Text = "Add Booking Details Wizard"
        '
        'mnuAddItemWizard
        '
        Me.mnuAddItemWizard.Index = 11
        Me.mnuAddItemWizard.Text = "Add Item Wizard"
        '
        'mnuDeleteBookingDetails
        '
        Me.mnuDeleteBookingDetails.Index = 12
        Me.mnuDeleteBookingDetails.Text = "Delete Booking Details Wizard"
        '
        'mnuDeleteItemWizard
        '
        Me.mnuDeleteItemWizard.Index = 13
        Me.mnuDeleteItemWizard.Text = "Delete Item Wizard"
        '
        'mnuToolsSplitter2
        '
        Me.mnuToolsSplitter2.Index = 14
        Me.mnuToolsSplitter2.Text = "-"
        '
        'mnuResourceInventoryConflicts
        '
        Me.mnuResourceInventoryConflicts.Index = 15
        Me.mnuResourceInventoryConflicts.Text = "Resource Inventory Conflicts"
        '
        'mnuEditCharges
        '
        Me.mnuEditCharges.Index = 16
        Me.mnuEditCharges.Text = "Edit Charges"
        '
        'mnuEditCounts
        '
        Me.mnuEditCounts.Index = 17

    End Sub

End Class
