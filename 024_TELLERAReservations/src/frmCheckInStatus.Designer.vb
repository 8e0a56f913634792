Partial Class frmCheckInStatus
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents cboBuilding As TELLERA.Common.Controls.BuildingComboBox
    Friend WithEvents btnDisplay As TELLERA.Common.Controls.Button
    Friend WithEvents dgvCheckInStatus As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnCheckIn As TELLERA.Common.Controls.Button
    Friend WithEvents btnCheckOut As TELLERA.Common.Controls.Button
    Friend WithEvents btnPrint As TELLERA.Common.Controls.Button
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboFloor As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboGroupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblGroupType As TELLERA.Common.Controls.Label
    Friend WithEvents pnlOptions As System.Windows.Forms.Panel
    Friend WithEvents mnuOptions As TELLERA.Common.Controls.MenuItem
    Friend WithEvents Button1 As TELLERA.Common.Controls.Button
    Friend WithEvents Button2 As TELLERA.Common.Controls.Button
    Friend WithEvents Button3 As TELLERA.Common.Controls.Button
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents cboRoomType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblRoomType As TELLERA.Common.Controls.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents splCheckInStatus As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents btnCloseBookings As TELLERA.Common.Controls.Button
    Friend WithEvents btnEndNow As TELLERA.Common.Controls.Button
    Friend WithEvents btnGoToBookings As TELLERA.Common.Controls.Button
    Friend WithEvents dgvBookings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabCheckInStatus As System.Windows.Forms.TabControl
    Friend WithEvents tabWithBookings As System.Windows.Forms.TabPage
    Friend WithEvents tabWithoutBookings As System.Windows.Forms.TabPage
    Friend WithEvents calDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents tabChildren As System.Windows.Forms.TabControl
    Friend WithEvents tabBookings As System.Windows.Forms.TabPage
    Friend WithEvents tabHistory As System.Windows.Forms.TabPage
    Friend WithEvents dgvHistory As TELLERA.Common.Controls.DataGridView
    Friend WithEvents tabOtherBookings As System.Windows.Forms.TabPage
    Friend WithEvents dgvOtherBookings As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents btnCloseOtherBookings As TELLERA.Common.Controls.Button
    Friend WithEvents btnGoToOtherBookings As TELLERA.Common.Controls.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents btnCloseHistory As TELLERA.Common.Controls.Button
    Friend WithEvents btnNoShow As TELLERA.Common.Controls.Button
    Friend WithEvents chkNotCheckedInOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkMultipleBookingsOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkVisitorsOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents btnClose As TELLERA.Common.Controls.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCheckInStatus))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.lblBuilding = New TELLERA.Common.Controls.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.cboBuilding = New TELLERA.Common.Controls.BuildingComboBox
        Me.btnDisplay = New TELLERA.Common.Controls.Button
        Me.dgvCheckInStatus = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnCheckIn = New TELLERA.Common.Controls.Button
        Me.btnCheckOut = New TELLERA.Common.Controls.Button
        Me.btnPrint = New TELLERA.Common.Controls.Button
        Me.btnClose = New TELLERA.Common.Controls.Button
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.cboFloor = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboGroupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblGroupType = New TELLERA.Common.Controls.Label
        Me.pnlOptions = New System.Windows.Forms.Panel
        Me.mnuOptions = New TELLERA.Common.Controls.MenuItem
        Me.Button1 = New TELLERA.Common.Controls.Button
        Me.Button2 = New TELLERA.Common.Controls.Button
        Me.Button3 = New TELLERA.Common.Controls.Button
        Me.Label6 = New TELLERA.Common.Controls.Label
        Me.cboRoomType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblRoomType = New TELLERA.Common.Controls.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.chkMultipleBookingsOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkVisitorsOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkNotCheckedInOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.splCheckInStatus = New System.Windows.Forms.SplitContainer
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnNoShow = New TELLERA.Common.Controls.Button
        Me.tabChildren = New System.Windows.Forms.TabControl
        Me.tabBookings = New System.Windows.Forms.TabPage
        Me.dgvBookings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.btnCloseBookings = New TELLERA.Common.Controls.Button
        Me.btnEndNow = New TELLERA.Common.Controls.Button
        Me.btnGoToBookings = New TELLERA.Common.Controls.Button
        Me.tabOtherBookings = New System.Windows.Forms.TabPage
        Me.dgvOtherBookings = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.btnCloseOtherBookings = New TELLERA.Common.Controls.Button
        Me.btnGoToOtherBookings = New TELLERA.Common.Controls.Button
        Me.tabHistory = New System.Windows.Forms.TabPage
        Me.dgvHistory = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.btnCloseHistory = New TELLERA.Common.Controls.Button
        Me.tabCheckInStatus = New System.Windows.Forms.TabControl
        Me.tabWithBookings = New System.Windows.Forms.TabPage
        Me.tabWithoutBookings = New System.Windows.Forms.TabPage
        CType(Me.dgvCheckInStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlOptions.SuspendLayout()
        Me.mnuOptions.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.splCheckInStatus.Panel1.SuspendLayout()
        Me.splCheckInStatus.Panel2.SuspendLayout()
        Me.splCheckInStatus.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.tabChildren.SuspendLayout()
        Me.tabBookings.SuspendLayout()
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.tabOtherBookings.SuspendLayout()
        CType(Me.dgvOtherBookings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.tabHistory.SuspendLayout()
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel5.SuspendLayout()
        Me.tabCheckInStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(3, 80)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Find Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(3, 0)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(100, 20)
        Me.lblBuilding.TabIndex = 1
        Me.lblBuilding.Text = "Building:"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(107, 81)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(171, 20)
        Me.txtSearch.TabIndex = 3
        '
        'cboBuilding
        '
        Me.cboBuilding.Areas = Nothing
        Me.cboBuilding.Buildings = Nothing
        Me.cboBuilding.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.Building
        Me.cboBuilding.CheckBoxes = False
        Me.cboBuilding.DataSource = Nothing
        Me.cboBuilding.DisplayMember = "Description"
        Me.cboBuilding.DroppedDown = False
        Me.cboBuilding.HideLabels = True
        Me.cboBuilding.Location = New System.Drawing.Point(107, 0)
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
        Me.btnDisplay.Location = New System.Drawing.Point(287, 80)
        Me.btnDisplay.Name = "btnDisplay"
        Me.btnDisplay.Size = New System.Drawing.Size(52, 22)
        Me.btnDisplay.TabIndex = 4
        Me.btnDisplay.Text = "&Display"
        '
        'dgvCheckInStatus
        '
        Me.dgvCheckInStatus.AllowUserToAddRows = False
        Me.dgvCheckInStatus.AllowUserToDeleteRows = False
        Me.dgvCheckInStatus.AllowUserToOrderColumns = True
        Me.dgvCheckInStatus.AllowUserToResizeRows = False
        Me.dgvCheckInStatus.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCheckInStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvCheckInStatus.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvCheckInStatus.CheckBoxes = False
        Me.dgvCheckInStatus.ColorColumnWidth = 0
        Me.dgvCheckInStatus.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCheckInStatus.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCheckInStatus.ColumnsSaved = False
        Me.dgvCheckInStatus.ColumnsVisible = 11
        Me.dgvCheckInStatus.DateColumns = CType(resources.GetObject("dgvCheckInStatus.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCheckInStatus.DateFormat = Nothing
        Me.dgvCheckInStatus.DecimalColumns = CType(resources.GetObject("dgvCheckInStatus.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCheckInStatus.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvCheckInStatus.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvCheckInStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvCheckInStatus.FrozenColumns = CType(resources.GetObject("dgvCheckInStatus.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCheckInStatus.GroupBrowse = False
        Me.dgvCheckInStatus.HiddenColumns = CType(resources.GetObject("dgvCheckInStatus.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCheckInStatus.IDColumn = 11
        Me.dgvCheckInStatus.IgnoreSpecialColumns = False
        Me.dgvCheckInStatus.Location = New System.Drawing.Point(0, 0)
        Me.dgvCheckInStatus.MoneyColumns = CType(resources.GetObject("dgvCheckInStatus.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCheckInStatus.Name = "dgvCheckInStatus"
        Me.dgvCheckInStatus.Navigator = False
        Me.dgvCheckInStatus.NavigatorNode = Nothing
        Me.dgvCheckInStatus.Notifications = False
        Me.dgvCheckInStatus.PercentColumns = CType(resources.GetObject("dgvCheckInStatus.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCheckInStatus.PickerName = Nothing
        Me.dgvCheckInStatus.ReadOnly = True
        Me.dgvCheckInStatus.RowHeadersVisible = False
        Me.dgvCheckInStatus.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvCheckInStatus.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvCheckInStatus.RowTemplate.Height = 19
        Me.dgvCheckInStatus.SaveColumns = True
        Me.dgvCheckInStatus.SelectFirstRow = False
        Me.dgvCheckInStatus.SelectFirstRowValue = -9999
        Me.dgvCheckInStatus.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvCheckInStatus.Size = New System.Drawing.Size(645, 125)
        Me.dgvCheckInStatus.StandardTab = True
        Me.dgvCheckInStatus.SubduedColumns = CType(resources.GetObject("dgvCheckInStatus.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCheckInStatus.TabIndex = 0
        Me.dgvCheckInStatus.TimeColumns = CType(resources.GetObject("dgvCheckInStatus.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvCheckInStatus.TimeFormat = Nothing
        Me.dgvCheckInStatus.WeekdayColumns = CType(resources.GetObject("dgvCheckInStatus.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnCheckIn
        '
        Me.btnCheckIn.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCheckIn.AutoEllipsis = True
        Me.btnCheckIn.Location = New System.Drawing.Point(16, 0)
        Me.btnCheckIn.Name = "btnCheckIn"
        Me.btnCheckIn.Size = New System.Drawing.Size(75, 23)
        Me.btnCheckIn.TabIndex = 0
        Me.btnCheckIn.Text = "Check &In"
        '
        'btnCheckOut
        '
        Me.btnCheckOut.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCheckOut.AutoEllipsis = True
        Me.btnCheckOut.Location = New System.Drawing.Point(16, 25)
        Me.btnCheckOut.Name = "btnCheckOut"
        Me.btnCheckOut.Size = New System.Drawing.Size(75, 23)
        Me.btnCheckOut.TabIndex = 1
        Me.btnCheckOut.Text = "Check &Out"
        '
        'btnPrint
        '
        Me.btnPrint.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrint.AutoEllipsis = True
        Me.btnPrint.Location = New System.Drawing.Point(16, 75)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(75, 23)
        Me.btnPrint.TabIndex = 3
        Me.btnPrint.Text = "&Print"
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.AutoEllipsis = True
        Me.btnClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnClose.Location = New System.Drawing.Point(16, 102)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 4
        Me.btnClose.Text = "&Close"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(284, 0)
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
        Me.cboFloor.Location = New System.Drawing.Point(390, 1)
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
        Me.cboGroupType.Location = New System.Drawing.Point(107, 27)
        Me.cboGroupType.Name = "cboGroupType"
        Me.cboGroupType.PreventDropDown = False
        Me.cboGroupType.SelectNothingFlag = False
        Me.cboGroupType.Size = New System.Drawing.Size(171, 21)
        Me.cboGroupType.TabIndex = 1
        Me.cboGroupType.ValueMember = "ID"
        '
        'lblGroupType
        '
        Me.lblGroupType.AutoEllipsis = True
        Me.lblGroupType.HighlightBorder = False
        Me.lblGroupType.Location = New System.Drawing.Point(3, 26)
        Me.lblGroupType.Name = "lblGroupType"
        Me.lblGroupType.Size = New System.Drawing.Size(100, 20)
        Me.lblGroupType.TabIndex = 11
        Me.lblGroupType.Text = "Group Type:"
        Me.lblGroupType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlOptions
        '
        Me.pnlOptions.Controls.Add(Me.mnuOptions)
        Me.pnlOptions.Controls.Add(Me.Label6)
        Me.pnlOptions.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlOptions.Location = New System.Drawing.Point(0, 0)
        Me.pnlOptions.Name = "pnlOptions"
        Me.pnlOptions.Size = New System.Drawing.Size(761, 24)
        Me.pnlOptions.TabIndex = 12
        '
        'mnuOptions
        '
        Me.mnuOptions.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.mnuOptions.Controls.Add(Me.Button1)
        Me.mnuOptions.Controls.Add(Me.Button2)
        Me.mnuOptions.Controls.Add(Me.Button3)
        Me.mnuOptions.Image = Nothing
        Me.mnuOptions.ImageAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.mnuOptions.Location = New System.Drawing.Point(711, 0)
        Me.mnuOptions.MenuAlignment = TELLERA.Common.Controls.MenuItem.MenuAlign.Right
        Me.mnuOptions.MenuText = "&Options"
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.ShowMenuOnMouseMove = False
        Me.mnuOptions.Size = New System.Drawing.Size(50, 20)
        Me.mnuOptions.TabIndex = 70
        Me.mnuOptions.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Me.Button1.AutoEllipsis = True
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(0, 0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(50, 20)
        Me.Button1.TabIndex = 0
        Me.Button1.TabStop = False
        Me.Button1.Text = "&Options"
        '
        'Button2
        '
        Me.Button2.AutoEllipsis = True
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(0, 0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(50, 20)
        Me.Button2.TabIndex = 0
        Me.Button2.TabStop = False
        Me.Button2.Text = "&Options"
        '
        'Button3
        '
        Me.Button3.AutoEllipsis = True
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(0, 0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(50, 20)
        Me.Button3.TabIndex = 0
        Me.Button3.TabStop = False
        Me.Button3.Text = "&Options"
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoEllipsis = True
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(-1, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(761, 2)
        Me.Label6.TabIndex = 69
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboRoomType
        '
        Me.cboRoomType.DisplayMember = "Description"
        Me.cboRoomType.FormattingEnabled = True
        Me.cboRoomType.InitialValueIsNothing = False
        Me.cboRoomType.Location = New System.Drawing.Point(390, 28)
        Me.cboRoomType.Name = "cboRoomType"
        Me.cboRoomType.PreventDropDown = False
        Me.cboRoomType.SelectNothingFlag = False
        Me.cboRoomType.Size = New System.Drawing.Size(171, 21)
        Me.cboRoomType.TabIndex = 6
        Me.cboRoomType.ValueMember = "ID"
        '
        'lblRoomType
        '
        Me.lblRoomType.AutoEllipsis = True
        Me.lblRoomType.HighlightBorder = False
        Me.lblRoomType.Location = New System.Drawing.Point(284, 27)
        Me.lblRoomType.Name = "lblRoomType"
        Me.lblRoomType.Size = New System.Drawing.Size(100, 20)
        Me.lblRoomType.TabIndex = 15
        Me.lblRoomType.Text = "Room Type:"
        Me.lblRoomType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cboEventType)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.chkMultipleBookingsOnly)
        Me.Panel1.Controls.Add(Me.chkVisitorsOnly)
        Me.Panel1.Controls.Add(Me.chkNotCheckedInOnly)
        Me.Panel1.Controls.Add(Me.calDate)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.lblBuilding)
        Me.Panel1.Controls.Add(Me.lblRoomType)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.cboRoomType)
        Me.Panel1.Controls.Add(Me.txtSearch)
        Me.Panel1.Controls.Add(Me.cboBuilding)
        Me.Panel1.Controls.Add(Me.cboGroupType)
        Me.Panel1.Controls.Add(Me.btnDisplay)
        Me.Panel1.Controls.Add(Me.lblGroupType)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cboFloor)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 24)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(761, 104)
        Me.Panel1.TabIndex = 0
        '
        'cboEventType
        '
        Me.cboEventType.DisplayMember = "Description"
        Me.cboEventType.FormattingEnabled = True
        Me.cboEventType.InitialValueIsNothing = False
        Me.cboEventType.Location = New System.Drawing.Point(107, 55)
        Me.cboEventType.Name = "cboEventType"
        Me.cboEventType.PreventDropDown = False
        Me.cboEventType.SelectNothingFlag = False
        Me.cboEventType.Size = New System.Drawing.Size(171, 21)
        Me.cboEventType.TabIndex = 2
        Me.cboEventType.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(3, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 20)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Event Type:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMultipleBookingsOnly
        '
        Me.chkMultipleBookingsOnly.AutoEllipsis = True
        Me.chkMultipleBookingsOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMultipleBookingsOnly.Location = New System.Drawing.Point(588, 53)
        Me.chkMultipleBookingsOnly.Name = "chkMultipleBookingsOnly"
        Me.chkMultipleBookingsOnly.Size = New System.Drawing.Size(153, 24)
        Me.chkMultipleBookingsOnly.TabIndex = 10
        Me.chkMultipleBookingsOnly.Text = "Multiple Bookings Only:"
        Me.chkMultipleBookingsOnly.UseVisualStyleBackColor = True
        '
        'chkVisitorsOnly
        '
        Me.chkVisitorsOnly.AutoEllipsis = True
        Me.chkVisitorsOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVisitorsOnly.Location = New System.Drawing.Point(588, -1)
        Me.chkVisitorsOnly.Name = "chkVisitorsOnly"
        Me.chkVisitorsOnly.Size = New System.Drawing.Size(153, 24)
        Me.chkVisitorsOnly.TabIndex = 8
        Me.chkVisitorsOnly.Text = "Visitors Only:"
        Me.chkVisitorsOnly.UseVisualStyleBackColor = True
        '
        'chkNotCheckedInOnly
        '
        Me.chkNotCheckedInOnly.AutoEllipsis = True
        Me.chkNotCheckedInOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNotCheckedInOnly.Location = New System.Drawing.Point(588, 25)
        Me.chkNotCheckedInOnly.Name = "chkNotCheckedInOnly"
        Me.chkNotCheckedInOnly.Size = New System.Drawing.Size(153, 24)
        Me.chkNotCheckedInOnly.TabIndex = 9
        Me.chkNotCheckedInOnly.Text = "Not Checked In Only:"
        Me.chkNotCheckedInOnly.UseVisualStyleBackColor = True
        '
        'calDate
        '
        Me.calDate.BackColor = System.Drawing.SystemColors.Control
        Me.calDate.BuildingID = 0
        Me.calDate.DateFormat = Nothing
        Me.calDate.DateSelected = New Date(0)
        Me.calDate.Location = New System.Drawing.Point(451, 80)
        Me.calDate.Name = "calDate"
        Me.calDate.Size = New System.Drawing.Size(110, 20)
        Me.calDate.TabIndex = 7
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(383, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 20)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Date:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'splCheckInStatus
        '
        Me.splCheckInStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.splCheckInStatus.Location = New System.Drawing.Point(5, 152)
        Me.splCheckInStatus.Name = "splCheckInStatus"
        Me.splCheckInStatus.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splCheckInStatus.Panel1
        '
        Me.splCheckInStatus.Panel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.splCheckInStatus.Panel1.Controls.Add(Me.dgvCheckInStatus)
        Me.splCheckInStatus.Panel1.Controls.Add(Me.Panel2)
        '
        'splCheckInStatus.Panel2
        '
        Me.splCheckInStatus.Panel2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.splCheckInStatus.Panel2.Controls.Add(Me.tabChildren)
        Me.splCheckInStatus.Size = New System.Drawing.Size(749, 306)
        Me.splCheckInStatus.SplitterDistance = 125
        Me.splCheckInStatus.TabIndex = 2
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.btnNoShow)
        Me.Panel2.Controls.Add(Me.btnClose)
        Me.Panel2.Controls.Add(Me.btnCheckIn)
        Me.Panel2.Controls.Add(Me.btnCheckOut)
        Me.Panel2.Controls.Add(Me.btnPrint)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel2.Location = New System.Drawing.Point(645, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(104, 125)
        Me.Panel2.TabIndex = 1
        '
        'btnNoShow
        '
        Me.btnNoShow.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNoShow.AutoEllipsis = True
        Me.btnNoShow.Location = New System.Drawing.Point(16, 50)
        Me.btnNoShow.Name = "btnNoShow"
        Me.btnNoShow.Size = New System.Drawing.Size(75, 23)
        Me.btnNoShow.TabIndex = 2
        Me.btnNoShow.Text = "&No Show"
        '
        'tabChildren
        '
        Me.tabChildren.Controls.Add(Me.tabBookings)
        Me.tabChildren.Controls.Add(Me.tabOtherBookings)
        Me.tabChildren.Controls.Add(Me.tabHistory)
        Me.tabChildren.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabChildren.Location = New System.Drawing.Point(0, 0)
        Me.tabChildren.Name = "tabChildren"
        Me.tabChildren.SelectedIndex = 0
        Me.tabChildren.Size = New System.Drawing.Size(749, 177)
        Me.tabChildren.TabIndex = 2
        '
        'tabBookings
        '
        Me.tabBookings.Controls.Add(Me.dgvBookings)
        Me.tabBookings.Controls.Add(Me.Panel3)
        Me.tabBookings.Location = New System.Drawing.Point(4, 22)
        Me.tabBookings.Name = "tabBookings"
        Me.tabBookings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabBookings.Size = New System.Drawing.Size(741, 151)
        Me.tabBookings.TabIndex = 0
        Me.tabBookings.Text = "Bookings"
        Me.tabBookings.UseVisualStyleBackColor = True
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
        Me.dgvBookings.ColorColumnWidth = 0
        Me.dgvBookings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvBookings.ColumnsSaved = False
        Me.dgvBookings.ColumnsVisible = 12
        Me.dgvBookings.DateColumns = CType(resources.GetObject("dgvBookings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DateFormat = Nothing
        Me.dgvBookings.DecimalColumns = CType(resources.GetObject("dgvBookings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookings.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvBookings.FrozenColumns = CType(resources.GetObject("dgvBookings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.GroupBrowse = False
        Me.dgvBookings.HiddenColumns = CType(resources.GetObject("dgvBookings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.IDColumn = 12
        Me.dgvBookings.IgnoreSpecialColumns = False
        Me.dgvBookings.Location = New System.Drawing.Point(3, 3)
        Me.dgvBookings.MoneyColumns = CType(resources.GetObject("dgvBookings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.MultiSelect = False
        Me.dgvBookings.Name = "dgvBookings"
        Me.dgvBookings.Navigator = False
        Me.dgvBookings.NavigatorNode = Nothing
        Me.dgvBookings.Notifications = False
        Me.dgvBookings.PercentColumns = CType(resources.GetObject("dgvBookings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.PickerName = Nothing
        Me.dgvBookings.ReadOnly = True
        Me.dgvBookings.RowHeadersVisible = False
        Me.dgvBookings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBookings.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvBookings.RowTemplate.Height = 19
        Me.dgvBookings.SaveColumns = True
        Me.dgvBookings.SelectFirstRow = False
        Me.dgvBookings.SelectFirstRowValue = -9999
        Me.dgvBookings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookings.Size = New System.Drawing.Size(638, 145)
        Me.dgvBookings.StandardTab = True
        Me.dgvBookings.SubduedColumns = CType(resources.GetObject("dgvBookings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TabIndex = 0
        Me.dgvBookings.TimeColumns = CType(resources.GetObject("dgvBookings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookings.TimeFormat = Nothing
        Me.dgvBookings.WeekdayColumns = CType(resources.GetObject("dgvBookings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.btnCloseBookings)
        Me.Panel3.Controls.Add(Me.btnEndNow)
        Me.Panel3.Controls.Add(Me.btnGoToBookings)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel3.Location = New System.Drawing.Point(641, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(97, 145)
        Me.Panel3.TabIndex = 1
        '
        'btnCloseBookings
        '
        Me.btnCloseBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseBookings.AutoEllipsis = True
        Me.btnCloseBookings.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCloseBookings.Location = New System.Drawing.Point(16, 122)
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
        Me.btnEndNow.Location = New System.Drawing.Point(16, 0)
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
        Me.btnGoToBookings.Location = New System.Drawing.Point(16, 25)
        Me.btnGoToBookings.Name = "btnGoToBookings"
        Me.btnGoToBookings.Size = New System.Drawing.Size(75, 23)
        Me.btnGoToBookings.TabIndex = 1
        Me.btnGoToBookings.Text = "&Go To"
        '
        'tabOtherBookings
        '
        Me.tabOtherBookings.Controls.Add(Me.dgvOtherBookings)
        Me.tabOtherBookings.Controls.Add(Me.Panel4)
        Me.tabOtherBookings.Location = New System.Drawing.Point(4, 22)
        Me.tabOtherBookings.Name = "tabOtherBookings"
        Me.tabOtherBookings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabOtherBookings.Size = New System.Drawing.Size(741, 151)
        Me.tabOtherBookings.TabIndex = 2
        Me.tabOtherBookings.Text = "Other Bookings"
        Me.tabOtherBookings.UseVisualStyleBackColor = True
        '
        'dgvOtherBookings
        '
        Me.dgvOtherBookings.AllowUserToAddRows = False
        Me.dgvOtherBookings.AllowUserToDeleteRows = False
        Me.dgvOtherBookings.AllowUserToOrderColumns = True
        Me.dgvOtherBookings.AllowUserToResizeRows = False
        Me.dgvOtherBookings.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvOtherBookings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvOtherBookings.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvOtherBookings.CheckBoxes = False
        Me.dgvOtherBookings.ColorColumnWidth = 0
        Me.dgvOtherBookings.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOtherBookings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvOtherBookings.ColumnsSaved = False
        Me.dgvOtherBookings.ColumnsVisible = 12
        Me.dgvOtherBookings.DateColumns = CType(resources.GetObject("dgvOtherBookings.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOtherBookings.DateFormat = Nothing
        Me.dgvOtherBookings.DecimalColumns = CType(resources.GetObject("dgvOtherBookings.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOtherBookings.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvOtherBookings.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvOtherBookings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvOtherBookings.FrozenColumns = CType(resources.GetObject("dgvOtherBookings.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOtherBookings.GroupBrowse = False
        Me.dgvOtherBookings.HiddenColumns = CType(resources.GetObject("dgvOtherBookings.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOtherBookings.IDColumn = 12
        Me.dgvOtherBookings.IgnoreSpecialColumns = False
        Me.dgvOtherBookings.Location = New System.Drawing.Point(3, 3)
        Me.dgvOtherBookings.MoneyColumns = CType(resources.GetObject("dgvOtherBookings.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOtherBookings.MultiSelect = False
        Me.dgvOtherBookings.Name = "dgvOtherBookings"
        Me.dgvOtherBookings.Navigator = False
        Me.dgvOtherBookings.NavigatorNode = Nothing
        Me.dgvOtherBookings.Notifications = False
        Me.dgvOtherBookings.PercentColumns = CType(resources.GetObject("dgvOtherBookings.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOtherBookings.PickerName = Nothing
        Me.dgvOtherBookings.ReadOnly = True
        Me.dgvOtherBookings.RowHeadersVisible = False
        Me.dgvOtherBookings.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvOtherBookings.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvOtherBookings.RowTemplate.Height = 19
        Me.dgvOtherBookings.SaveColumns = True
        Me.dgvOtherBookings.SelectFirstRow = False
        Me.dgvOtherBookings.SelectFirstRowValue = -9999
        Me.dgvOtherBookings.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvOtherBookings.Size = New System.Drawing.Size(638, 150)
        Me.dgvOtherBookings.StandardTab = True
        Me.dgvOtherBookings.SubduedColumns = CType(resources.GetObject("dgvOtherBookings.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOtherBookings.TabIndex = 0
        Me.dgvOtherBookings.TimeColumns = CType(resources.GetObject("dgvOtherBookings.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvOtherBookings.TimeFormat = Nothing
        Me.dgvOtherBookings.WeekdayColumns = CType(resources.GetObject("dgvOtherBookings.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.btnCloseOtherBookings)
        Me.Panel4.Controls.Add(Me.btnGoToOtherBookings)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel4.Location = New System.Drawing.Point(641, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(97, 150)
        Me.Panel4.TabIndex = 1
        '
        'btnCloseOtherBookings
        '
        Me.btnCloseOtherBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseOtherBookings.AutoEllipsis = True
        Me.btnCloseOtherBookings.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCloseOtherBookings.Location = New System.Drawing.Point(16, 127)
        Me.btnCloseOtherBookings.Name = "btnCloseOtherBookings"
        Me.btnCloseOtherBookings.Size = New System.Drawing.Size(75, 23)
        Me.btnCloseOtherBookings.TabIndex = 2
        Me.btnCloseOtherBookings.Text = "&Close"
        '
        'btnGoToOtherBookings
        '
        Me.btnGoToOtherBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnGoToOtherBookings.AutoEllipsis = True
        Me.btnGoToOtherBookings.Location = New System.Drawing.Point(16, 0)
        Me.btnGoToOtherBookings.Name = "btnGoToOtherBookings"
        Me.btnGoToOtherBookings.Size = New System.Drawing.Size(75, 23)
        Me.btnGoToOtherBookings.TabIndex = 1
        Me.btnGoToOtherBookings.Text = "&Go To"
        '
        'tabHistory
        '
        Me.tabHistory.Controls.Add(Me.dgvHistory)
        Me.tabHistory.Controls.Add(Me.Panel5)
        Me.tabHistory.Location = New System.Drawing.Point(4, 22)
        Me.tabHistory.Name = "tabHistory"
        Me.tabHistory.Padding = New System.Windows.Forms.Padding(3)
        Me.tabHistory.Size = New System.Drawing.Size(741, 151)
        Me.tabHistory.TabIndex = 1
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
        Me.dgvHistory.ColorColumnWidth = 0
        Me.dgvHistory.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHistory.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvHistory.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHistory.ColumnsSaved = False
        Me.dgvHistory.ColumnsVisible = 4
        Me.dgvHistory.DateColumns = CType(resources.GetObject("dgvHistory.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.DateFormat = Nothing
        Me.dgvHistory.DecimalColumns = CType(resources.GetObject("dgvHistory.DecimalColumns"), System.Collections.Generic.List(Of Integer))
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
        Me.dgvHistory.FrozenColumns = CType(resources.GetObject("dgvHistory.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.GroupBrowse = False
        Me.dgvHistory.HiddenColumns = CType(resources.GetObject("dgvHistory.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.IDColumn = 4
        Me.dgvHistory.IgnoreSpecialColumns = False
        Me.dgvHistory.Location = New System.Drawing.Point(3, 3)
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
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvHistory.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvHistory.RowTemplate.Height = 19
        Me.dgvHistory.SaveColumns = True
        Me.dgvHistory.SelectFirstRow = False
        Me.dgvHistory.SelectFirstRowValue = -9999
        Me.dgvHistory.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvHistory.Size = New System.Drawing.Size(638, 150)
        Me.dgvHistory.StandardTab = True
        Me.dgvHistory.SubduedColumns = CType(resources.GetObject("dgvHistory.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TabIndex = 0
        Me.dgvHistory.TimeColumns = CType(resources.GetObject("dgvHistory.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvHistory.TimeFormat = Nothing
        Me.dgvHistory.WeekdayColumns = CType(resources.GetObject("dgvHistory.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.btnCloseHistory)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel5.Location = New System.Drawing.Point(641, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(97, 150)
        Me.Panel5.TabIndex = 2
        '
        'btnCloseHistory
        '
        Me.btnCloseHistory.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCloseHistory.AutoEllipsis = True
        Me.btnCloseHistory.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCloseHistory.Location = New System.Drawing.Point(16, 127)
        Me.btnCloseHistory.Name = "btnCloseHistory"
        Me.btnCloseHistory.Size = New System.Drawing.Size(75, 23)
        Me.btnCloseHistory.TabIndex = 2
        Me.btnCloseHistory.Text = "&Close"
        '
        'tabCheckInStatus
        '
        Me.tabCheckInStatus.Controls.Add(Me.tabWithBookings)
        Me.tabCheckInStatus.Controls.Add(Me.tabWithoutBookings)
        Me.tabCheckInStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabCheckInStatus.Location = New System.Drawing.Point(0, 128)
        Me.tabCheckInStatus.Name = "tabCheckInStatus"
        Me.tabCheckInStatus.SelectedIndex = 0
        Me.tabCheckInStatus.Size = New System.Drawing.Size(761, 337)
        Me.tabCheckInStatus.TabIndex = 1
        '
        'tabWithBookings
        '
        Me.tabWithBookings.Location = New System.Drawing.Point(4, 22)
        Me.tabWithBookings.Name = "tabWithBookings"
        Me.tabWithBookings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabWithBookings.Size = New System.Drawing.Size(753, 311)
        Me.tabWithBookings.TabIndex = 0
        Me.tabWithBookings.Text = "With Bookings"
        Me.tabWithBookings.UseVisualStyleBackColor = True
        '
        'tabWithoutBookings
        '
        Me.tabWithoutBookings.Location = New System.Drawing.Point(4, 22)
        Me.tabWithoutBookings.Name = "tabWithoutBookings"
        Me.tabWithoutBookings.Padding = New System.Windows.Forms.Padding(3)
        Me.tabWithoutBookings.Size = New System.Drawing.Size(753, 311)
        Me.tabWithoutBookings.TabIndex = 1
        Me.tabWithoutBookings.Text = "Without Bookings"
        Me.tabWithoutBookings.UseVisualStyleBackColor = True
        '
        'frmCheckInStatus
        '
        Me.AcceptButton = Me.btnDisplay
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnClose
        Me.ClientSize = New System.Drawing.Size(761, 465)
        Me.Controls.Add(Me.splCheckInStatus)
        Me.Controls.Add(Me.tabCheckInStatus)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlOptions)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "Hoteling/Group_Check_In_Status_Utility.htm")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(777, 488)
        Me.Name = "frmCheckInStatus"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Group Check In Status"
        CType(Me.dgvCheckInStatus, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlOptions.ResumeLayout(False)
        Me.mnuOptions.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.splCheckInStatus.Panel1.ResumeLayout(False)
        Me.splCheckInStatus.Panel2.ResumeLayout(False)
        Me.splCheckInStatus.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.tabChildren.ResumeLayout(False)
        Me.tabBookings.ResumeLayout(False)
        CType(Me.dgvBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.tabOtherBookings.ResumeLayout(False)
        CType(Me.dgvOtherBookings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.tabHistory.ResumeLayout(False)
        CType(Me.dgvHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        Me.tabCheckInStatus.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
