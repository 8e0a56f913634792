Partial Class frmDashboard
    Inherits TELLERA.Common.BaseObjects.GenericForm


    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDashboard))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.splNotifications.Panel2.Controls.Add(Me.pnlNotification)
        Me.splNotifications.Size = New System.Drawing.Size(524, 384)
        Me.splNotifications.SplitterDistance = 112
        Me.splNotifications.TabIndex = 1
        Me.dgvNotifications.AllowUserToAddRows = False
        Me.dgvNotifications.AllowUserToDeleteRows = False
        Me.dgvNotifications.AllowUserToOrderColumns = True
        Me.dgvNotifications.AllowUserToResizeRows = False
        Me.dgvNotifications.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvNotifications.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvNotifications.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvNotifications.CheckBoxes = False
        Me.dgvNotifications.ColorColumnWidth = 0.0!
        Me.dgvNotifications.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvNotifications.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvNotifications.ColumnsSaved = False
        Me.dgvNotifications.ColumnsVisible = 1
        Me.dgvNotifications.DateColumns = CType(resources.GetObject("dgvNotifications.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotifications.DateFormat = Nothing
        Me.dgvNotifications.DecimalColumns = CType(resources.GetObject("dgvNotifications.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotifications.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvNotifications.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvNotifications.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvNotifications.FrozenColumns = CType(resources.GetObject("dgvNotifications.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotifications.GroupBrowse = False
        Me.dgvNotifications.HiddenColumns = CType(resources.GetObject("dgvNotifications.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotifications.IDColumn = 1
        Me.dgvNotifications.IgnoreSpecialColumns = False
        Me.dgvNotifications.Location = New System.Drawing.Point(0, 0)
        Me.dgvNotifications.MoneyColumns = CType(resources.GetObject("dgvNotifications.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotifications.Name = "dgvNotifications"
        Me.dgvNotifications.Navigator = False
        Me.dgvNotifications.NavigatorNode = Nothing
        Me.dgvNotifications.Notifications = True
        Me.dgvNotifications.PercentColumns = CType(resources.GetObject("dgvNotifications.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotifications.PickerName = Nothing
        Me.dgvNotifications.ReadOnly = True
        Me.dgvNotifications.RowHeadersVisible = False
        Me.dgvNotifications.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvNotifications.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvNotifications.RowTemplate.Height = 19
        Me.dgvNotifications.SaveColumns = True
        Me.dgvNotifications.SelectFirstRow = False
        Me.dgvNotifications.SelectFirstRowValue = -9999
        Me.dgvNotifications.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvNotifications.Size = New System.Drawing.Size(524, 112)
        Me.dgvNotifications.StandardTab = True
        Me.dgvNotifications.SubduedColumns = CType(resources.GetObject("dgvNotifications.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotifications.TabIndex = 0
        Me.dgvNotifications.TimeColumns = CType(resources.GetObject("dgvNotifications.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotifications.TimeFormat = Nothing
        Me.dgvNotifications.WeekdayColumns = CType(resources.GetObject("dgvNotifications.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'pnlNotification
        '
        Me.pnlNotification.Controls.Add(Me.tabNotification)
        Me.pnlNotification.Controls.Add(Me.lblSplitter)
        Me.pnlNotification.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlNotification.Location = New System.Drawing.Point(0, 0)
        Me.pnlNotification.Name = "pnlNotification"
        Me.pnlNotification.Size = New System.Drawing.Size(524, 268)
        Me.pnlNotification.TabIndex = 10
        '
        'tabNotification
        '
        Me.tabNotification.Controls.Add(Me.tabItems)
        Me.tabNotification.Controls.Add(Me.tabNew)
        Me.tabNotification.Controls.Add(Me.tabHistory)
        Me.tabNotification.Controls.Add(Me.tabDeleted)
        Me.tabNotification.Controls.Add(Me.tabNotified)
        Me.tabNotification.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabNotification.Location = New System.Drawing.Point(0, 3)
        Me.tabNotification.Name = "tabNotification"
        Me.tabNotification.SelectedIndex = 0
        Me.tabNotification.Size = New System.Drawing.Size(524, 265)
        Me.tabNotification.TabIndex = 0
        '
        'tabItems
        '
        Me.tabItems.Controls.Add(Me.dgvItems)
        Me.tabItems.Location = New System.Drawing.Point(4, 22)
        Me.tabItems.Name = "tabItems"
        Me.tabItems.Size = New System.Drawing.Size(516, 239)
        Me.tabItems.TabIndex = 1
        Me.tabItems.Text = "Items"
        '
        'dgvItems
        '
        Me.dgvItems.AllowUserToAddRows = False
        Me.dgvItems.AllowUserToDeleteRows = False
        Me.dgvItems.AllowUserToOrderColumns = True
        Me.dgvItems.AllowUserToResizeRows = False
        Me.dgvItems.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvItems.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvItems.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvItems.CheckBoxes = False
        Me.dgvItems.ColorColumnWidth = 30.0!
        Me.dgvItems.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvItems.ColumnsSaved = False
        Me.dgvItems.ColumnsVisible = 3
        Me.dgvItems.DateColumns = CType(resources.GetObject("dgvItems.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DateFormat = Nothing
        Me.dgvItems.DecimalColumns = CType(resources.GetObject("dgvItems.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvItems.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvItems.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvItems.FrozenColumns = CType(resources.GetObject("dgvItems.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvItems.GroupBrowse = False
        Me.dgvItems.HiddenColumns = CType(resources.GetObject("dgvItems.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvItems.IDColumn = 3
        Me.dgvItems.IgnoreSpecialColumns = False
        Me.dgvItems.Location = New System.Drawing.Point(0, 0)
        Me.dgvItems.MoneyColumns = CType(resources.GetObject("dgvItems.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvItems.MultiSelect = False
        Me.dgvItems.Name = "dgvItems"
        Me.dgvItems.Navigator = True
        Me.dgvItems.NavigatorNode = Nothing
        Me.dgvItems.Notifications = False
        Me.dgvItems.PercentColumns = CType(resources.GetObject("dgvItems.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvItems.PickerName = Nothing
        Me.dgvItems.ReadOnly = True
        Me.dgvItems.RowHeadersVisible = False
        Me.dgvItems.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvItems.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvItems.RowTemplate.Height = 19
        Me.dgvItems.SaveColumns = True
        Me.dgvItems.SelectFirstRow = False
        Me.dgvItems.SelectFirstRowValue = -9999
        Me.dgvItems.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvItems.Size = New System.Drawing.Size(516, 239)
        Me.dgvItems.StandardTab = True
        Me.dgvItems.SubduedColumns = CType(resources.GetObject("dgvItems.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TabIndex = 0
        Me.dgvItems.TimeColumns = CType(resources.GetObject("dgvItems.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvItems.TimeFormat = Nothing
        Me.dgvItems.WeekdayColumns = CType(resources.GetObject("dgvItems.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'tabNew
        '
        Me.tabNew.Controls.Add(Me.dgvNew)
        Me.tabNew.Location = New System.Drawing.Point(4, 22)
        Me.tabNew.Name = "tabNew"
        Me.tabNew.Size = New System.Drawing.Size(516, 239)
        Me.tabNew.TabIndex = 4
        Me.tabNew.Text = "New"
        '
        'dgvNew
        '
        Me.dgvNew.AllowUserToAddRows = False
        Me.dgvNew.AllowUserToDeleteRows = False
        Me.dgvNew.AllowUserToOrderColumns = True
        Me.dgvNew.AllowUserToResizeRows = False
        Me.dgvNew.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvNew.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvNew.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvNew.CheckBoxes = False
        Me.dgvNew.ColorColumnWidth = 0.0!
        Me.dgvNew.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvNew.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvNew.ColumnsSaved = False
        Me.dgvNew.ColumnsVisible = 4
        Me.dgvNew.DateColumns = CType(resources.GetObject("dgvNew.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNew.DateFormat = Nothing
        Me.dgvNew.DecimalColumns = CType(resources.GetObject("dgvNew.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNew.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvNew.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvNew.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvNew.FrozenColumns = CType(resources.GetObject("dgvNew.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNew.GroupBrowse = False
        Me.dgvNew.HiddenColumns = CType(resources.GetObject("dgvNew.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNew.IDColumn = 0
        Me.dgvNew.IgnoreSpecialColumns = False
        Me.dgvNew.Location = New System.Drawing.Point(0, 0)
        Me.dgvNew.MoneyColumns = CType(resources.GetObject("dgvNew.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNew.Name = "dgvNew"
        Me.dgvNew.Navigator = False
        Me.dgvNew.NavigatorNode = Nothing
        Me.dgvNew.Notifications = False
        Me.dgvNew.PercentColumns = CType(resources.GetObject("dgvNew.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNew.PickerName = Nothing
        Me.dgvNew.ReadOnly = True
        Me.dgvNew.RowHeadersVisible = False
        Me.dgvNew.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvNew.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvNew.RowTemplate.Height = 19
        Me.dgvNew.SaveColumns = True
        Me.dgvNew.SelectFirstRow = False
        Me.dgvNew.SelectFirstRowValue = -9999
        Me.dgvNew.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvNew.Size = New System.Drawing.Size(516, 239)
        Me.dgvNew.StandardTab = True
        Me.dgvNew.SubduedColumns = CType(resources.GetObject("dgvNew.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNew.TabIndex = 2
        Me.dgvNew.TimeColumns = CType(resources.GetObject("dgvNew.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNew.TimeFormat = Nothing
        Me.dgvNew.WeekdayColumns = CType(resources.GetObject("dgvNew.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'tabHistory
        '
        Me.tabHistory.Controls.Add(Me.dgvHistory)
        Me.tabHistory.Controls.Add(Me.pnlNotificationChangesControls)
        Me.tabHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Size = New System.Drawing.Size(516, 239)
        Me.tabHistory.TabIndex = 3
        Me.tabHistory.Text = "Changes"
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvHistory.ColumnsSaved = False
        Me.dgvHistory.ColumnsVisible = 6
        Me.dgvHistory.DateColumns = CType(resources.GetObject("dgvHistory.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DateFormat = Nothing
        Me.dgvHistory.DecimalColumns = CType(resources.GetObject("dgvHistory.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DecimalPlaces = 2
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvHistory.FrozenColumns = CType(resources.GetObject("dgvHistory.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.GroupBrowse = False
        Me.dgvHistory.HiddenColumns = CType(resources.GetObject("dgvHistory.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.IDColumn = 0
        Me.dgvHistory.IgnoreSpecialColumns = False
        Me.dgvHistory.Location = New System.Drawing.Point(0, 0)
        Me.dgvHistory.MoneyColumns = CType(resources.GetObject("dgvHistory.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.Name = "dgvHistory"
        Me.dgvHistory.Navigator = False
        Me.dgvHistory.NavigatorNode = Nothing
        Me.dgvHistory.Notifications = False
        Me.dgvHistory.PercentColumns = CType(resources.GetObject("dgvHistory.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.PickerName = Nothing
        Me.dgvHistory.ReadOnly = True
        Me.dgvHistory.RowHeadersVisible = False
        Me.dgvHistory.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvHistory.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvHistory.RowTemplate.Height = 19
        Me.dgvHistory.SaveColumns = True
        Me.dgvHistory.SelectFirstRow = False
        Me.dgvHistory.SelectFirstRowValue = -9999
        Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHistory.Size = New System.Drawing.Size(432, 239)
        Me.dgvHistory.StandardTab = True
        Me.dgvHistory.SubduedColumns = CType(resources.GetObject("dgvHistory.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TabIndex = 1
        Me.dgvHistory.TimeColumns = CType(resources.GetObject("dgvHistory.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TimeFormat = Nothing
        Me.dgvHistory.WeekdayColumns = CType(resources.GetObject("dgvHistory.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'pnlNotificationChangesControls
        '
        Me.pnlNotificationChangesControls.Controls.Add(Me.btnPrintChanges)
        Me.pnlNotificationChangesControls.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlNotificationChangesControls.Location = New System.Drawing.Point(432, 0)
        Me.pnlNotificationChangesControls.Name = "pnlNotificationChangesControls"
        Me.pnlNotificationChangesControls.Size = New System.Drawing.Size(84, 239)
        Me.pnlNotificationChangesControls.TabIndex = 6
        '
        'btnPrintChanges
        '
        Me.btnPrintChanges.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.btnPrintChanges.AutoEllipsis = True
        Me.btnPrintChanges.Location = New System.Drawing.Point(5, 3)
        Me.btnPrintChanges.Name = "btnPrintChanges"
        Me.btnPrintChanges.Size = New System.Drawing.Size(76, 23)
        Me.btnPrintChanges.TabIndex = 5
        Me.btnPrintChanges.Text = "&Print"
        '
        'tabDeleted
        '
        Me.tabDeleted.Controls.Add(Me.dgvDeleted)
        Me.tabDeleted.Location = New System.Drawing.Point(4, 22)
        Me.tabDeleted.Name = "tabDeleted"
        Me.tabDeleted.Size = New System.Drawing.Size(516, 239)
        Me.tabDeleted.TabIndex = 5
        Me.tabDeleted.Text = "Deleted"
        '
        'dgvDeleted
        '
        Me.dgvDeleted.AllowUserToAddRows = False
        Me.dgvDeleted.AllowUserToDeleteRows = False
        Me.dgvDeleted.AllowUserToOrderColumns = True
        Me.dgvDeleted.AllowUserToResizeRows = False
        Me.dgvDeleted.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDeleted.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvDeleted.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvDeleted.CheckBoxes = False
        Me.dgvDeleted.ColorColumnWidth = 0.0!
        Me.dgvDeleted.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDeleted.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.dgvDeleted.ColumnsSaved = False
        Me.dgvDeleted.ColumnsVisible = 4
        Me.dgvDeleted.DateColumns = CType(resources.GetObject("dgvDeleted.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvDeleted.DateFormat = Nothing
        Me.dgvDeleted.DecimalColumns = CType(resources.GetObject("dgvDeleted.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvDeleted.DecimalPlaces = 2
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvDeleted.DefaultCellStyle = DataGridViewCellStyle14
        Me.dgvDeleted.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDeleted.FrozenColumns = CType(resources.GetObject("dgvDeleted.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvDeleted.GroupBrowse = False
        Me.dgvDeleted.HiddenColumns = CType(resources.GetObject("dgvDeleted.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvDeleted.IDColumn = 0
        Me.dgvDeleted.IgnoreSpecialColumns = False
        Me.dgvDeleted.Location = New System.Drawing.Point(0, 0)
        Me.dgvDeleted.MoneyColumns = CType(resources.GetObject("dgvDeleted.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvDeleted.Name = "dgvDeleted"
        Me.dgvDeleted.Navigator = False
        Me.dgvDeleted.NavigatorNode = Nothing
        Me.dgvDeleted.Notifications = False
        Me.dgvDeleted.PercentColumns = CType(resources.GetObject("dgvDeleted.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvDeleted.PickerName = Nothing
        Me.dgvDeleted.ReadOnly = True
        Me.dgvDeleted.RowHeadersVisible = False
        Me.dgvDeleted.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvDeleted.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.dgvDeleted.RowTemplate.Height = 19
        Me.dgvDeleted.SaveColumns = True
        Me.dgvDeleted.SelectFirstRow = False
        Me.dgvDeleted.SelectFirstRowValue = -9999
        Me.dgvDeleted.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvDeleted.Size = New System.Drawing.Size(516, 239)
        Me.dgvDeleted.StandardTab = True
        Me.dgvDeleted.SubduedColumns = CType(resources.GetObject("dgvDeleted.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvDeleted.TabIndex = 2
        Me.dgvDeleted.TimeColumns = CType(resources.GetObject("dgvDeleted.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvDeleted.TimeFormat = Nothing
        Me.dgvDeleted.WeekdayColumns = CType(resources.GetObject("dgvDeleted.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'tabNotified
        '
        Me.tabNotified.Controls.Add(Me.dgvNotified)
        Me.tabNotified.Location = New System.Drawing.Point(4, 22)
        Me.tabNotified.Name = "tabNotified"
        Me.tabNotified.Size = New System.Drawing.Size(516, 239)
        Me.tabNotified.TabIndex = 2
        Me.tabNotified.Text = "Notified Users"
        '
        'dgvNotified
        '
        Me.dgvNotified.AllowUserToAddRows = False
        Me.dgvNotified.AllowUserToDeleteRows = False
        Me.dgvNotified.AllowUserToOrderColumns = True
        Me.dgvNotified.AllowUserToResizeRows = False
        Me.dgvNotified.BackgroundColor = System.Drawing.SystemColors.Control
        Me.dgvNotified.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvNotified.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvNotified.CheckBoxes = False
        Me.dgvNotified.ColorColumnWidth = 0.0!
        Me.dgvNotified.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvNotified.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.dgvNotified.ColumnsSaved = False
        Me.dgvNotified.ColumnsVisible = 3
        Me.dgvNotified.DateColumns = CType(resources.GetObject("dgvNotified.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotified.DateFormat = Nothing
        Me.dgvNotified.DecimalColumns = CType(resources.GetObject("dgvNotified.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotified.DecimalPlaces = 2
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvNotified.DefaultCellStyle = DataGridViewCellStyle17
        Me.dgvNotified.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvNotified.FrozenColumns = CType(resources.GetObject("dgvNotified.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotified.GroupBrowse = False
        Me.dgvNotified.HiddenColumns = CType(resources.GetObject("dgvNotified.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotified.IDColumn = 3
        Me.dgvNotified.IgnoreSpecialColumns = False
        Me.dgvNotified.Location = New System.Drawing.Point(0, 0)
        Me.dgvNotified.MoneyColumns = CType(resources.GetObject("dgvNotified.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotified.Name = "dgvNotified"
        Me.dgvNotified.Navigator = False
        Me.dgvNotified.NavigatorNode = Nothing
        Me.dgvNotified.Notifications = False
        Me.dgvNotified.PercentColumns = CType(resources.GetObject("dgvNotified.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotified.PickerName = Nothing
        Me.dgvNotified.ReadOnly = True
        Me.dgvNotified.RowHeadersVisible = False
        Me.dgvNotified.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvNotified.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.dgvNotified.RowTemplate.Height = 19
        Me.dgvNotified.SaveColumns = True
        Me.dgvNotified.SelectFirstRow = False
        Me.dgvNotified.SelectFirstRowValue = -9999
        Me.dgvNotified.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvNotified.Size = New System.Drawing.Size(516, 239)
        Me.dgvNotified.StandardTab = True
        Me.dgvNotified.SubduedColumns = CType(resources.GetObject("dgvNotified.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotified.TabIndex = 1
        Me.dgvNotified.TimeColumns = CType(resources.GetObject("dgvNotified.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvNotified.TimeFormat = Nothing
        Me.dgvNotified.WeekdayColumns = CType(resources.GetObject("dgvNotified.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'lblSplitter
        '
        Me.lblSplitter.AutoEllipsis = True
        Me.lblSplitter.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSplitter.HighlightBorder = False
        Me.lblSplitter.Location = New System.Drawing.Point(0, 0)
        Me.lblSplitter.Name = "lblSplitter"
        Me.lblSplitter.Size = New System.Drawing.Size(524, 3)
        Me.lblSplitter.TabIndex = 12
        Me.lblSplitter.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlCourseUpdates
        '
        Me.pnlCourseUpdates.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right),System.Windows.Forms.AnchorStyles)
        Me.pnlCourseUpdates.Controls.Add(Me.splCourses)
        Me.pnlCourseUpdates.Location = New System.Drawing.Point(0, 0)
        Me.pnlCourseUpdates.Name = "pnlCourseUpdates"
        Me.pnlCourseUpdates.Size = New System.Drawing.Size(524, 384)
        Me.pnlCourseUpdates.TabIndex = 19
        '
        'splCourses
        '
        Me.splCourses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splCourses.Location = New System.Drawing.Point(0, 0)
        Me.splCourses.Name = "splCourses"
        Me.splCourses.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splCourses.Panel1
        '
        Me.splCourses.Panel1.Controls.Add(Me.tabPostPublishCourses)
        '
        'splCourses.Panel2
        '
        Me.splCourses.Panel2.Controls.Add(Me.tabCourseDatesInfo)
        Me.splCourses.Size = New System.Drawing.Size(524, 384)
        Me.splCourses.SplitterDistance = 278
        Me.splCourses.TabIndex = 2
        '
        'tabPostPublishCourses
        '
        Me.tabPostPublishCourses.Controls.Add(Me.tabCourses)
        Me.tabPostPublishCourses.Controls.Add(Me.tabCrosslistValidation)
        Me.tabPostPublishCourses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabPostPublishCourses.Location = New System.Drawing.Point(0, 0)
        Me.tabPostPublishCourses.Name = "tabPostPublishCourses"
        Me.tabPostPublishCourses.SelectedIndex = 0
        Me.tabPostPublishCourses.Size = New System.Drawing.Size(524, 278)
        Me.tabPostPublishCourses.TabIndex = 1
        '
        'tabCourses
        '
        Me.tabCourses.Controls.Add(Me.dgvCourses)
        Me.tabCourses.Location = New System.Drawing.Point(4, 22)
        Me.tabCourses.Name = "tabCourses"
        Me.tabCourses.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCourses.Size = New System.Drawing.Size(516, 252)
        Me.tabCourses.TabIndex = 0
        Me.tabCourses.Text = "Courses"
        Me.tabCourses.UseVisualStyleBackColor = True
        '
        'dgvCourses
        '
        Me.dgvCourses.AllowUserToAddRows = False
        Me.dgvCourses.AllowUserToDeleteRows = False
        Me.dgvCourses.AllowUserToOrderColumns = True
        Me.dgvCourses.AllowUserToResizeRows = False
        Me.dgvCourses.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCourses.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourses.CheckBoxes = False
        Me.dgvCourses.ColorColumnWidth = 0.0!
        Me.dgvCourses.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourses.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.dgvCourses.ColumnsSaved = False
        Me.dgvCourses.ColumnsVisible = 21
        Me.dgvCourses.DateColumns = CType(resources.GetObject("dgvCourses.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DateFormat = Nothing
        Me.dgvCourses.DecimalColumns = CType(resources.GetObject("dgvCourses.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.DecimalPlaces = 2
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourses.DefaultCellStyle = DataGridViewCellStyle20
        Me.dgvCourses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCourses.FrozenColumns = CType(resources.GetObject("dgvCourses.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.GroupBrowse = False
        Me.dgvCourses.HiddenColumns = CType(resources.GetObject("dgvCourses.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.IDColumn = 19
        Me.dgvCourses.IgnoreSpecialColumns = False
        Me.dgvCourses.Location = New System.Drawing.Point(3, 3)
        Me.dgvCourses.MoneyColumns = CType(resources.GetObject("dgvCourses.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.Name = "dgvCourses"
        Me.dgvCourses.Navigator = False
        Me.dgvCourses.NavigatorNode = Nothing
        Me.dgvCourses.Notifications = False
        Me.dgvCourses.PercentColumns = CType(resources.GetObject("dgvCourses.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.PickerName = Nothing
        Me.dgvCourses.ReadOnly = True
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle21.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle21.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCourses.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.dgvCourses.RowHeadersVisible = False
        Me.dgvCourses.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCourses.RowsDefaultCellStyle = DataGridViewCellStyle22
        Me.dgvCourses.RowTemplate.Height = 19
        Me.dgvCourses.SaveColumns = True
        Me.dgvCourses.SelectFirstRow = False
        Me.dgvCourses.SelectFirstRowValue = -9999
        Me.dgvCourses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCourses.Size = New System.Drawing.Size(510, 246)
        Me.dgvCourses.StandardTab = True
        Me.dgvCourses.SubduedColumns = CType(resources.GetObject("dgvCourses.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.TabIndex = 0
        Me.dgvCourses.TimeColumns = CType(resources.GetObject("dgvCourses.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourses.TimeFormat = Nothing
        Me.dgvCourses.WeekdayColumns = CType(resources.GetObject("dgvCourses.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'tabCrosslistValidation
        '
        Me.tabCrosslistValidation.Controls.Add(Me.dgvCrosslistValidation)
        Me.tabCrosslistValidation.Location = New System.Drawing.Point(4, 22)
        Me.tabCrosslistValidation.Name = "tabCrosslistValidation"
        Me.tabCrosslistValidation.Padding = New System.Windows.Forms.Padding(3)
        Me.tabCrosslistValidation.Size = New System.Drawing.Size(516, 252)
        Me.tabCrosslistValidation.TabIndex = 1
        Me.tabCrosslistValidation.Text = "Crosslist Validation"
        Me.tabCrosslistValidation.UseVisualStyleBackColor = True
        '
        'dgvCrosslistValidation
        '
        Me.dgvCrosslistValidation.AllowUserToAddRows = False
        Me.dgvCrosslistValidation.AllowUserToDeleteRows = False
        Me.dgvCrosslistValidation.AllowUserToOrderColumns = True
        Me.dgvCrosslistValidation.AllowUserToResizeRows = False
        Me.dgvCrosslistValidation.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCrosslistValidation.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCrosslistValidation.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCrosslistValidation.CheckBoxes = False
        Me.dgvCrosslistValidation.ColorColumnWidth = 0.0!
        Me.dgvCrosslistValidation.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCrosslistValidation.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.dgvCrosslistValidation.ColumnsSaved = False
        Me.dgvCrosslistValidation.ColumnsVisible = 16
        Me.dgvCrosslistValidation.DateColumns = CType(resources.GetObject("dgvCrosslistValidation.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.DateFormat = Nothing
        Me.dgvCrosslistValidation.DecimalColumns = CType(resources.GetObject("dgvCrosslistValidation.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.DecimalPlaces = 2
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCrosslistValidation.DefaultCellStyle = DataGridViewCellStyle24
        Me.dgvCrosslistValidation.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCrosslistValidation.FrozenColumns = CType(resources.GetObject("dgvCrosslistValidation.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.GroupBrowse = False
        Me.dgvCrosslistValidation.HiddenColumns = CType(resources.GetObject("dgvCrosslistValidation.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.IDColumn = 16
        Me.dgvCrosslistValidation.IgnoreSpecialColumns = False
        Me.dgvCrosslistValidation.Location = New System.Drawing.Point(3, 3)
        Me.dgvCrosslistValidation.MoneyColumns = CType(resources.GetObject("dgvCrosslistValidation.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.Name = "dgvCrosslistValidation"
        Me.dgvCrosslistValidation.Navigator = False
        Me.dgvCrosslistValidation.NavigatorNode = Nothing
        Me.dgvCrosslistValidation.Notifications = False
        Me.dgvCrosslistValidation.PercentColumns = CType(resources.GetObject("dgvCrosslistValidation.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.PickerName = Nothing
        Me.dgvCrosslistValidation.ReadOnly = True
        DataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle25.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle25.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCrosslistValidation.RowHeadersDefaultCellStyle = DataGridViewCellStyle25
        Me.dgvCrosslistValidation.RowHeadersVisible = False
        Me.dgvCrosslistValidation.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCrosslistValidation.RowsDefaultCellStyle = DataGridViewCellStyle26
        Me.dgvCrosslistValidation.RowTemplate.Height = 19
        Me.dgvCrosslistValidation.SaveColumns = True
        Me.dgvCrosslistValidation.SelectFirstRow = False
        Me.dgvCrosslistValidation.SelectFirstRowValue = -9999
        Me.dgvCrosslistValidation.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCrosslistValidation.Size = New System.Drawing.Size(510, 246)
        Me.dgvCrosslistValidation.StandardTab = True
        Me.dgvCrosslistValidation.SubduedColumns = CType(resources.GetObject("dgvCrosslistValidation.SubduedColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.TabIndex = 2
        Me.dgvCrosslistValidation.TimeColumns = CType(resources.GetObject("dgvCrosslistValidation.TimeColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCrosslistValidation.TimeFormat = Nothing
        Me.dgvCrosslistValidation.WeekdayColumns = CType(resources.GetObject("dgvCrosslistValidation.WeekdayColumns"),System.Collections.Generic.List(Of Integer))
        '
        'tabCourseDatesInfo
        '
        Me.tabCourseDatesInfo.Controls.Add(Me.TabPage1)
        Me.tabCourseDatesInfo.Controls.Add(Me.tabPreferences)
        Me.tabCourseDatesInfo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCourseDatesInfo.Location = New System.Drawing.Point(0, 0)
        Me.tabCourseDatesInfo.Name = "tabCourseDatesInfo"
        Me.tabCourseDatesInfo.SelectedIndex = 0
        Me.tabCourseDatesInfo.Size = New System.Drawing.Size(524, 102)
        Me.tabCourseDatesInfo.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgvCourseDatesHistory)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(516, 76)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "History"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgvCourseDatesHistory
        '
        Me.dgvCourseDatesHistory.AllowUserToAddRows = False
        Me.dgvCourseDatesHistory.AllowUserToDeleteRows = False
        Me.dgvCourseDatesHistory.AllowUserToOrderColumns = True
        Me.dgvCourseDatesHistory.AllowUserToResizeRows = False
        Me.dgvCourseDatesHistory.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCourseDatesHistory.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCourseDatesHistory.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCourseDatesHistory.CheckBoxes = False
        Me.dgvCourseDatesHistory.ColorColumnWidth = 0.0!
        Me.dgvCourseDatesHistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseDatesHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.dgvCourseDatesHistory.ColumnsSaved = False
        Me.dgvCourseDatesHistory.ColumnsVisible = 5
        Me.dgvCourseDatesHistory.DateColumns = CType(resources.GetObject("dgvCourseDatesHistory.DateColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDatesHistory.DateFormat = Nothing
        Me.dgvCourseDatesHistory.DecimalColumns = CType(resources.GetObject("dgvCourseDatesHistory.DecimalColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDatesHistory.DecimalPlaces = 2
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCourseDatesHistory.DefaultCellStyle = DataGridViewCellStyle28
        Me.dgvCourseDatesHistory.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCourseDatesHistory.FrozenColumns = CType(resources.GetObject("dgvCourseDatesHistory.FrozenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDatesHistory.GroupBrowse = False
        Me.dgvCourseDatesHistory.HiddenColumns = CType(resources.GetObject("dgvCourseDatesHistory.HiddenColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDatesHistory.IDColumn = 5
        Me.dgvCourseDatesHistory.IgnoreSpecialColumns = False
        Me.dgvCourseDatesHistory.Location = New System.Drawing.Point(3, 3)
        Me.dgvCourseDatesHistory.MoneyColumns = CType(resources.GetObject("dgvCourseDatesHistory.MoneyColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDatesHistory.Name = "dgvCourseDatesHistory"
        Me.dgvCourseDatesHistory.Navigator = False
        Me.dgvCourseDatesHistory.NavigatorNode = Nothing
        Me.dgvCourseDatesHistory.Notifications = False
        Me.dgvCourseDatesHistory.PercentColumns = CType(resources.GetObject("dgvCourseDatesHistory.PercentColumns"),System.Collections.Generic.List(Of Integer))
        Me.dgvCourseDatesHistory.PickerName = Nothing
        Me.dgvCourseDatesHistory.ReadOnly = True
    End Sub

End Class
