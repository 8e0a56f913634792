<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCourseRoomAvailability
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCourseRoomAvailability))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvFeatures = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.lblBuilding = New TELLERA.Common.Controls.Label
        Me.cboTimeZone = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox
        Me.lblRoomType = New TELLERA.Common.Controls.Label
        Me.lblTimeZone = New TELLERA.Common.Controls.Label
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.pnlSearch = New System.Windows.Forms.Panel
        Me.chkIgnoreCapacity = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.btnNext = New TELLERA.Common.Controls.Button
        Me.btnPrevious = New TELLERA.Common.Controls.Button
        Me.pnlRooms = New System.Windows.Forms.Panel
        Me.dgvRooms = New TELLERA.Common.Controls.DataGridView(Me.components)
        CType(Me.dgvFeatures, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSearch.SuspendLayout()
        Me.pnlRooms.SuspendLayout()
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvFeatures
        '
        Me.dgvFeatures.AllowUserToAddRows = False
        Me.dgvFeatures.AllowUserToDeleteRows = False
        Me.dgvFeatures.AllowUserToOrderColumns = True
        Me.dgvFeatures.AllowUserToResizeRows = False
        Me.dgvFeatures.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvFeatures.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvFeatures.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvFeatures.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvFeatures.CheckBoxes = False
        Me.dgvFeatures.ColorColumnWidth = 0.0!
        Me.dgvFeatures.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeatures.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvFeatures.ColumnsSaved = False
        Me.dgvFeatures.ColumnsVisible = 1
        Me.dgvFeatures.DateColumns = CType(resources.GetObject("dgvFeatures.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.DateFormat = Nothing
        Me.dgvFeatures.DecimalColumns = CType(resources.GetObject("dgvFeatures.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvFeatures.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvFeatures.FrozenColumns = CType(resources.GetObject("dgvFeatures.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.GroupBrowse = False
        Me.dgvFeatures.HiddenColumns = CType(resources.GetObject("dgvFeatures.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.IDColumn = 1
        Me.dgvFeatures.IgnoreSpecialColumns = False
        Me.dgvFeatures.Location = New System.Drawing.Point(162, 57)
        Me.dgvFeatures.MoneyColumns = CType(resources.GetObject("dgvFeatures.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.Name = "dgvFeatures"
        Me.dgvFeatures.Navigator = False
        Me.dgvFeatures.NavigatorNode = Nothing
        Me.dgvFeatures.Notifications = False
        Me.dgvFeatures.PercentColumns = CType(resources.GetObject("dgvFeatures.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.PickerName = Nothing
        Me.dgvFeatures.ReadOnly = True
        Me.dgvFeatures.RowHeadersVisible = False
        Me.dgvFeatures.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvFeatures.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvFeatures.RowTemplate.Height = 19
        Me.dgvFeatures.SaveColumns = True
        Me.dgvFeatures.SelectFirstRow = False
        Me.dgvFeatures.SelectFirstRowValue = -9999
        Me.dgvFeatures.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvFeatures.Size = New System.Drawing.Size(280, 172)
        Me.dgvFeatures.StandardTab = True
        Me.dgvFeatures.SubduedColumns = CType(resources.GetObject("dgvFeatures.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.TabIndex = 2
        Me.dgvFeatures.TimeColumns = CType(resources.GetObject("dgvFeatures.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvFeatures.TimeFormat = Nothing
        Me.dgvFeatures.WeekdayColumns = CType(resources.GetObject("dgvFeatures.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(11, 3)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(145, 20)
        Me.lblBuilding.TabIndex = 97
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboTimeZone
        '
        Me.cboTimeZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboTimeZone.DisplayMember = "Description"
        Me.cboTimeZone.InitialValueIsNothing = False
        Me.cboTimeZone.Location = New System.Drawing.Point(162, 265)
        Me.cboTimeZone.Name = "cboTimeZone"
        Me.cboTimeZone.PreventDropDown = False
        Me.cboTimeZone.SelectNothingFlag = False
        Me.cboTimeZone.Size = New System.Drawing.Size(280, 21)
        Me.cboTimeZone.TabIndex = 4
        Me.cboTimeZone.ValueMember = "ID"
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = CType(0, TELLERA.Common.Constants.BuildingViewType)
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = False
        Me.cboBuilding.Location = New System.Drawing.Point(162, 3)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(280, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.HighlightBorder = False
        Me.lblRoomType.Location = New System.Drawing.Point(11, 30)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(145, 20)
        Me.lblRoomType.TabIndex = 93
        Me.lblRoomType.Text = "Room Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTimeZone
        '
        Me.lblTimeZone.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblTimeZone.AutoEllipsis = True
        Me.lblTimeZone.HighlightBorder = False
        Me.lblTimeZone.Location = New System.Drawing.Point(11, 264)
        Me.lblTimeZone.Name = "lblTimeZone"
        Me.lblTimeZone.Size = New System.Drawing.Size(64, 20)
        Me.lblTimeZone.TabIndex = 91
        Me.lblTimeZone.Text = "Time Zone:"
        Me.lblTimeZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(162, 30)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(280, 21)
        Me.cboRoomType.TabIndex = 1
        Me.cboRoomType.ValueMember = "ID"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(11, 57)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 20)
        Me.Label6.TabIndex = 95
        Me.Label6.Text = "Features:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlSearch
        '
        Me.pnlSearch.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSearch.Controls.Add(Me.chkIgnoreCapacity)
        Me.pnlSearch.Controls.Add(Me.cboBuilding)
        Me.pnlSearch.Controls.Add(Me.Label6)
        Me.pnlSearch.Controls.Add(Me.cboRoomType)
        Me.pnlSearch.Controls.Add(Me.dgvFeatures)
        Me.pnlSearch.Controls.Add(Me.lblTimeZone)
        Me.pnlSearch.Controls.Add(Me.lblRoomType)
        Me.pnlSearch.Controls.Add(Me.lblBuilding)
        Me.pnlSearch.Controls.Add(Me.cboTimeZone)
        Me.pnlSearch.Location = New System.Drawing.Point(4, 3)
        Me.pnlSearch.Name = "pnlSearch"
        Me.pnlSearch.Size = New System.Drawing.Size(449, 289)
        Me.pnlSearch.TabIndex = 0
        '
        'chkIgnoreCapacity
        '
        Me.chkIgnoreCapacity.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkIgnoreCapacity.AutoEllipsis = True
        Me.chkIgnoreCapacity.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIgnoreCapacity.Location = New System.Drawing.Point(10, 235)
        Me.chkIgnoreCapacity.Name = "chkIgnoreCapacity"
        Me.chkIgnoreCapacity.Size = New System.Drawing.Size(167, 24)
        Me.chkIgnoreCapacity.TabIndex = 3
        Me.chkIgnoreCapacity.Text = "Ignore Room Capacity:"
        Me.chkIgnoreCapacity.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(3, 295)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(450, 2)
        Me.Label4.TabIndex = 107
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(3, 300)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Location = New System.Drawing.Point(378, 300)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 1
        Me.btnNext.Text = "&Next >"
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(297, 300)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 3
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.UseVisualStyleBackColor = True
        Me.btnPrevious.Visible = False
        '
        'pnlRooms
        '
        Me.pnlRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRooms.Controls.Add(Me.dgvRooms)
        Me.pnlRooms.Location = New System.Drawing.Point(4, 3)
        Me.pnlRooms.Name = "pnlRooms"
        Me.pnlRooms.Size = New System.Drawing.Size(449, 291)
        Me.pnlRooms.TabIndex = 0
        Me.pnlRooms.Visible = False
        '
        'dgvRooms
        '
        Me.dgvRooms.AllowUserToAddRows = False
        Me.dgvRooms.AllowUserToDeleteRows = False
        Me.dgvRooms.AllowUserToOrderColumns = True
        Me.dgvRooms.AllowUserToResizeRows = False
        Me.dgvRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvRooms.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRooms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRooms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvRooms.CheckBoxes = False
        Me.dgvRooms.ColorColumnWidth = 0.0!
        Me.dgvRooms.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvRooms.ColumnsSaved = False
        Me.dgvRooms.ColumnsVisible = 4
        Me.dgvRooms.DateColumns = CType(resources.GetObject("dgvRooms.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DateFormat = Nothing
        Me.dgvRooms.DecimalColumns = CType(resources.GetObject("dgvRooms.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRooms.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvRooms.FrozenColumns = CType(resources.GetObject("dgvRooms.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.GroupBrowse = False
        Me.dgvRooms.HiddenColumns = CType(resources.GetObject("dgvRooms.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.IDColumn = 4
        Me.dgvRooms.IgnoreSpecialColumns = False
        Me.dgvRooms.Location = New System.Drawing.Point(3, 3)
        Me.dgvRooms.MoneyColumns = CType(resources.GetObject("dgvRooms.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.MultiSelect = False
        Me.dgvRooms.Name = "dgvRooms"
        Me.dgvRooms.Navigator = False
        Me.dgvRooms.NavigatorNode = Nothing
        Me.dgvRooms.Notifications = False
        Me.dgvRooms.PercentColumns = CType(resources.GetObject("dgvRooms.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.PickerName = Nothing
        Me.dgvRooms.ReadOnly = True
        Me.dgvRooms.RowHeadersVisible = False
        Me.dgvRooms.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvRooms.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvRooms.RowTemplate.Height = 19
        Me.dgvRooms.SaveColumns = True
        Me.dgvRooms.SelectFirstRow = False
        Me.dgvRooms.SelectFirstRowValue = -9999
        Me.dgvRooms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRooms.Size = New System.Drawing.Size(443, 285)
        Me.dgvRooms.StandardTab = True
        Me.dgvRooms.SubduedColumns = CType(resources.GetObject("dgvRooms.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TabIndex = 0
        Me.dgvRooms.TimeColumns = CType(resources.GetObject("dgvRooms.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRooms.TimeFormat = Nothing
        Me.dgvRooms.WeekdayColumns = CType(resources.GetObject("dgvRooms.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'frmCourseRoomAvailability
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(455, 326)
        Me.Controls.Add(Me.pnlSearch)
        Me.Controls.Add(Me.pnlRooms)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(471, 362)
        Me.Name = "frmCourseRoomAvailability"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Select Room"
        CType(Me.dgvFeatures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSearch.ResumeLayout(False)
        Me.pnlRooms.ResumeLayout(False)
        CType(Me.dgvRooms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvFeatures As TELLERA.Common.Controls.DataGridView
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents cboTimeZone As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents lblTimeZone As TELLERA.Common.Controls.Label
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlSearch As System.Windows.Forms.Panel
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents pnlRooms As System.Windows.Forms.Panel
    Friend WithEvents dgvRooms As TELLERA.Common.Controls.DataGridView
    Friend WithEvents chkIgnoreCapacity As TELLERA.Common.Controls.CheckBox
End Class
