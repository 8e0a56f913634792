<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookingCheckIn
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBookingCheckIn))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lblBuilding = New TELLERA.Common.Controls.Label()
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox()
        Me.btnDisplay = New TELLERA.Common.Controls.Button()
        Me.btnCheckIn = New TELLERA.Common.Controls.Button()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.cboFloor = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboGroupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblGroupType = New TELLERA.Common.Controls.Label()
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoomType = New TELLERA.Common.Controls.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cboRoom = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoom = New TELLERA.Common.Controls.Label()
        Me.txtGroupName = New System.Windows.Forms.TextBox()
        Me.lblGroupName = New TELLERA.Common.Controls.Label()
        Me.chkNotCheckedInOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calEndDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.calStartDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.btnCloseBookings = New TELLERA.Common.Controls.Button()
        Me.btnEndNow = New TELLERA.Common.Controls.Button()
        Me.btnGoToBookings = New TELLERA.Common.Controls.Button()
        Me.dgvBookings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnExport = New TELLERA.Common.Controls.Button()
        Me.btnPrint = New TELLERA.Common.Controls.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(7, 8)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(100, 20)
        Me.lblBuilding.TabIndex = 1
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Buildings
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = True
        Me.cboBuilding.Location = New System.Drawing.Point(111, 8)
        Me.cboBuilding.Name = "cboBuilding"
        Me.cboBuilding.SelectedBuildings = CType(resources.GetObject("cboBuilding.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.cboBuilding.SelectedIndex = -1
        Me.cboBuilding.SelectedItem = Nothing
        Me.cboBuilding.SelectedValue = -9999
        Me.cboBuilding.Size = New System.Drawing.Size(171, 21)
        Me.cboBuilding.TabIndex = 0
        Me.cboBuilding.ValueMember = "ID"
        Me.cboBuilding.Views = Nothing
        '
        'btnDisplay
        '
        Me.btnDisplay.AutoEllipsis = True
        Me.btnDisplay.Location = New System.Drawing.Point(585, 88)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(52, 22)
        Me.btnDisplay.TabIndex = 10
        Me.btnDisplay.Text = "&Display"
        '
        'btnCheckIn
        '
        Me.btnCheckIn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCheckIn.AutoEllipsis = True
        Me.btnCheckIn.Location = New System.Drawing.Point(15, 3)
        Me.btnCheckIn.Name = "btnCheckIn"
        Me.btnCheckIn.Size = New System.Drawing.Size(75, 23)
        Me.btnCheckIn.TabIndex = 0
        Me.btnCheckIn.Text = "Check &In"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(286, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 20)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Floor:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFloor
        '
        Me.cboFloor.DisplayMember = "Description"
        Me.cboFloor.FormattingEnabled = True
        Me.cboFloor.InitialValueIsNothing = False
        Me.cboFloor.Location = New System.Drawing.Point(392, 36)
        Me.cboFloor.Name = "cboFloor"
        Me.cboFloor.PreventDropDown = False
        Me.cboFloor.SelectNothingFlag = False
        Me.cboFloor.Size = New System.Drawing.Size(171, 21)
        Me.cboFloor.TabIndex = 5
        Me.cboFloor.ValueMember = "ID"
        '
        'cboGroupType
        '
        Me.cboGroupType.DisplayMember = "Description"
        Me.cboGroupType.FormattingEnabled = True
        Me.cboGroupType.InitialValueIsNothing = False
        Me.cboGroupType.Location = New System.Drawing.Point(392, 63)
        Me.cboGroupType.Name = "cboGroupType"
        Me.cboGroupType.PreventDropDown = False
        Me.cboGroupType.SelectNothingFlag = False
        Me.cboGroupType.Size = New System.Drawing.Size(171, 21)
        Me.cboGroupType.TabIndex = 6
        Me.cboGroupType.ValueMember = "ID"
        '
        'lblGroupType
        '
        Me.lblGroupType.AutoEllipsis = True
        Me.lblGroupType.HighlightBorder = False
        Me.lblGroupType.Location = New System.Drawing.Point(286, 62)
        Me.lblGroupType.Name = "lblGroupType"
        Me.lblGroupType.Size = New System.Drawing.Size(100, 20)
        Me.lblGroupType.TabIndex = 11
        Me.lblGroupType.Text = "Group Type:"
        Me.lblGroupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.FormattingEnabled = True
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(392, 9)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(171, 21)
        Me.cboRoomType.TabIndex = 4
        Me.cboRoomType.ValueMember = "ID"
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.HighlightBorder = False
        Me.lblRoomType.Location = New System.Drawing.Point(286, 8)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(100, 20)
        Me.lblRoomType.TabIndex = 15
        Me.lblRoomType.Text = "Room Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.cboRoom)
        Me.Panel1.Controls.Add(Me.lblRoom)
        Me.Panel1.Controls.Add(Me.txtGroupName)
        Me.Panel1.Controls.Add(Me.lblGroupName)
        Me.Panel1.Controls.Add(Me.chkNotCheckedInOnly)
        Me.Panel1.Controls.Add(Me.calEndDate)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cboEventType)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.calStartDate)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblBuilding)
        Me.Panel1.Controls.Add(Me.lblRoomType)
        Me.Panel1.Controls.Add(Me.cboRoomType)
        Me.Panel1.Controls.Add(Me.cboBuilding)
        Me.Panel1.Controls.Add(Me.cboGroupType)
        Me.Panel1.Controls.Add(Me.btnDisplay)
        Me.Panel1.Controls.Add(Me.lblGroupType)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cboFloor)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(871, 119)
        Me.Panel1.TabIndex = 0
        '
        'cboRoom
        '
        Me.cboRoom.DisplayMember = "Description"
        Me.cboRoom.FormattingEnabled = True
        Me.cboRoom.InitialValueIsNothing = False
        Me.cboRoom.Location = New System.Drawing.Point(111, 34)
        Me.cboRoom.Name = "cboRoom"
        Me.cboRoom.PreventDropDown = False
        Me.cboRoom.SelectNothingFlag = False
        Me.cboRoom.Size = New System.Drawing.Size(171, 21)
        Me.cboRoom.TabIndex = 1
        Me.cboRoom.ValueMember = "ID"
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(7, 33)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(100, 20)
        Me.lblRoom.TabIndex = 24
        Me.lblRoom.Text = "Room:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroupName
        '
        Me.txtGroupName.Location = New System.Drawing.Point(392, 90)
        Me.txtGroupName.Name = "txtGroupName"
        Me.txtGroupName.Size = New System.Drawing.Size(171, 20)
        Me.txtGroupName.TabIndex = 7
        '
        'lblGroupName
        '
        Me.lblGroupName.AutoEllipsis = True
        Me.lblGroupName.HighlightBorder = False
        Me.lblGroupName.Location = New System.Drawing.Point(286, 89)
        Me.lblGroupName.Name = "lblGroupName"
        Me.lblGroupName.Size = New System.Drawing.Size(100, 20)
        Me.lblGroupName.TabIndex = 22
        Me.lblGroupName.Text = "Group Name:"
        Me.lblGroupName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkNotCheckedInOnly
        '
        Me.chkNotCheckedInOnly.AutoEllipsis = True
        Me.chkNotCheckedInOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNotCheckedInOnly.Location = New System.Drawing.Point(706, 86)
        Me.chkNotCheckedInOnly.Name = "chkNotCheckedInOnly"
        Me.chkNotCheckedInOnly.Size = New System.Drawing.Size(153, 24)
        Me.chkNotCheckedInOnly.TabIndex = 9
        Me.chkNotCheckedInOnly.Text = "Not Checked In Only:"
        Me.chkNotCheckedInOnly.UseVisualStyleBackColor = True
        '
        'calEndDate
        '
        Me.calEndDate.BackColor = System.Drawing.SystemColors.Control
        Me.calEndDate.BuildingID = 0
        Me.calEndDate.DateFormat = Nothing
        Me.calEndDate.DateSelected = New Date(CType(0, Long))
        Me.calEndDate.Location = New System.Drawing.Point(111, 87)
        Me.calEndDate.Name = "calEndDate"
        Me.calEndDate.Size = New System.Drawing.Size(110, 20)
        Me.calEndDate.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(7, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 20)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "End Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEventType
        '
        Me.cboEventType.DisplayMember = "Description"
        Me.cboEventType.FormattingEnabled = True
        Me.cboEventType.InitialValueIsNothing = False
        Me.cboEventType.Location = New System.Drawing.Point(688, 9)
        Me.cboEventType.Name = "cboEventType"
        Me.cboEventType.PreventDropDown = False
        Me.cboEventType.SelectNothingFlag = False
        Me.cboEventType.Size = New System.Drawing.Size(171, 21)
        Me.cboEventType.TabIndex = 8
        Me.cboEventType.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(582, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Event Type:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calStartDate
        '
        Me.calStartDate.BackColor = System.Drawing.SystemColors.Control
        Me.calStartDate.BuildingID = 0
        Me.calStartDate.DateFormat = Nothing
        Me.calStartDate.DateSelected = New Date(CType(0, Long))
        Me.calStartDate.Location = New System.Drawing.Point(111, 61)
        Me.calStartDate.Name = "calStartDate"
        Me.calStartDate.Size = New System.Drawing.Size(110, 20)
        Me.calStartDate.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(7, 59)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 20)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Start Date:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCloseBookings
        '
        Me.btnCloseBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseBookings.AutoEllipsis = True
        Me.btnCloseBookings.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCloseBookings.Location = New System.Drawing.Point(15, 312)
        Me.btnCloseBookings.Name = "btnCloseBookings"
        Me.btnCloseBookings.Size = New System.Drawing.Size(75, 23)
        Me.btnCloseBookings.TabIndex = 3
        Me.btnCloseBookings.Text = "&Close"
        '
        'btnEndNow
        '
        Me.btnEndNow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEndNow.AutoEllipsis = True
        Me.btnEndNow.BackColor = System.Drawing.Color.Transparent
        Me.btnEndNow.Location = New System.Drawing.Point(15, 28)
        Me.btnEndNow.Name = "btnEndNow"
        Me.btnEndNow.Size = New System.Drawing.Size(75, 23)
        Me.btnEndNow.TabIndex = 0
        Me.btnEndNow.Text = "&End Now"
        Me.btnEndNow.UseVisualStyleBackColor = False
        '
        'btnGoToBookings
        '
        Me.btnGoToBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoToBookings.AutoEllipsis = True
        Me.btnGoToBookings.Location = New System.Drawing.Point(15, 53)
        Me.btnGoToBookings.Name = "btnGoToBookings"
        Me.btnGoToBookings.Size = New System.Drawing.Size(75, 23)
        Me.btnGoToBookings.TabIndex = 1
        Me.btnGoToBookings.Text = "&Go To"
        '
        'dgvBookings
        '
        Me.dgvBookings.AllowUserToAddRows = False
        Me.dgvBookings.AllowUserToDeleteRows = False
        Me.dgvBookings.AllowUserToOrderColumns = True
        Me.dgvBookings.AllowUserToResizeRows = False
        Me.dgvBookings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBookings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookings.CheckBoxes = False
        Me.dgvBookings.ColorColumnWidth = 0.0!
        Me.dgvBookings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvBookings.ColumnsSaved = False
        Me.dgvBookings.ColumnsVisible = 13
        Me.dgvBookings.DateColumns = CType(resources.GetObject("dgvBookings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DateFormat = Nothing
        Me.dgvBookings.DecimalColumns = CType(resources.GetObject("dgvBookings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBookings.FrozenColumns = CType(resources.GetObject("dgvBookings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.GroupBrowse = False
        Me.dgvBookings.HiddenColumns = CType(resources.GetObject("dgvBookings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.IDColumn = 13
        Me.dgvBookings.IgnoreSpecialColumns = False
        Me.dgvBookings.Location = New System.Drawing.Point(4, 4)
        Me.dgvBookings.MoneyColumns = CType(resources.GetObject("dgvBookings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.Name = "dgvBookings"
        Me.dgvBookings.Navigator = False
        Me.dgvBookings.NavigatorNode = Nothing
        Me.dgvBookings.Notifications = False
        Me.dgvBookings.PercentColumns = CType(resources.GetObject("dgvBookings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.PickerName = Nothing
        Me.dgvBookings.ReadOnly = True
        Me.dgvBookings.RowHeadersVisible = False
        Me.dgvBookings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBookings.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvBookings.RowTemplate.Height = 19
        Me.dgvBookings.SaveColumns = True
        Me.dgvBookings.SelectFirstRow = False
        Me.dgvBookings.SelectFirstRowValue = -9999
        Me.dgvBookings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookings.Size = New System.Drawing.Size(761, 338)
        Me.dgvBookings.StandardTab = True
        Me.dgvBookings.SubduedColumns = CType(resources.GetObject("dgvBookings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TabIndex = 0
        Me.dgvBookings.TimeColumns = CType(resources.GetObject("dgvBookings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TimeFormat = Nothing
        Me.dgvBookings.WeekdayColumns = CType(resources.GetObject("dgvBookings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.dgvBookings)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 119)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(4)
        Me.Panel2.Size = New System.Drawing.Size(871, 346)
        Me.Panel2.TabIndex = 13
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnExport)
        Me.Panel3.Controls.Add(Me.btnPrint)
        Me.Panel3.Controls.Add(Me.btnCheckIn)
        Me.Panel3.Controls.Add(Me.btnGoToBookings)
        Me.Panel3.Controls.Add(Me.btnCloseBookings)
        Me.Panel3.Controls.Add(Me.btnEndNow)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(765, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(102, 338)
        Me.Panel3.TabIndex = 0
        '
        'btnExport
        '
        Me.btnExport.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnExport.AutoEllipsis = True
        Me.btnExport.Location = New System.Drawing.Point(15, 107)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(75, 23)
        Me.btnExport.TabIndex = 5
        Me.btnExport.Text = "&Export"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.Location = New System.Drawing.Point(15, 82)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "&Print"
        '
        'frmBookingCheckIn
        '
        Me.AcceptButton = Me.btnDisplay
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCloseBookings
        Me.ClientSize = New System.Drawing.Size(871, 465)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "Hoteling/Group_Check_In_Status_Utility.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(777, 488)
        Me.Name = "frmBookingCheckIn"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Booking Check In"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents btnCheckIn As TELLERA.Common.Controls.Button
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboFloor As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboGroupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblGroupType As TELLERA.Common.Controls.Label
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents btnCloseBookings As TELLERA.Common.Controls.Button
    Friend WithEvents btnEndNow As TELLERA.Common.Controls.Button
    Friend WithEvents btnGoToBookings As TELLERA.Common.Controls.Button
    Friend WithEvents calStartDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents calEndDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents dgvBookings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkNotCheckedInOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
    Friend WithEvents btnExport As TELLERA.Common.Controls.Button
    Friend WithEvents lblGroupName As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroupName As System.Windows.Forms.TextBox
    Friend WithEvents cboRoom As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblRoom As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
End Class
