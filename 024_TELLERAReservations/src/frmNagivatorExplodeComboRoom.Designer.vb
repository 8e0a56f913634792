<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNagivatorExplodeComboRoom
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

    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents btnPrevious As TELLERA.Common.Controls.Button
    Friend WithEvents btnNext As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents pnlBookings As System.Windows.Forms.Panel
    Friend WithEvents lblRoom As TELLERA.Common.Controls.Label
    Friend WithEvents lblStatus As TELLERA.Common.Controls.Label
    Friend WithEvents txtRoom As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents dgvBookingsAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnBookingsRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnBookingsRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnBookingsAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnBookingsAddAll As TELLERA.Common.Controls.Button
    Friend WithEvents dgvBookingsSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmNagivatorExplodeComboRoom))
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
        Me.Label10 = New TELLERA.Common.Controls.Label
        Me.btnPrevious = New TELLERA.Common.Controls.Button
        Me.btnNext = New TELLERA.Common.Controls.Button
        Me.btnCancel = New TELLERA.Common.Controls.Button
        Me.pnlBookings = New System.Windows.Forms.Panel
        Me.dgvBookingsSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.btnBookingsRemoveAll = New TELLERA.Common.Controls.Button
        Me.btnBookingsRemoveSelected = New TELLERA.Common.Controls.Button
        Me.btnBookingsAddSelected = New TELLERA.Common.Controls.Button
        Me.btnBookingsAddAll = New TELLERA.Common.Controls.Button
        Me.dgvBookingsAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.txtRoom = New System.Windows.Forms.TextBox
        Me.lblStatus = New TELLERA.Common.Controls.Label
        Me.lblRoom = New TELLERA.Common.Controls.Label
        Me.pnlRooms = New System.Windows.Forms.Panel
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.dgvRoomsAvailable = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.dgvRoomsSelected = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnRoomsAddAll = New TELLERA.Common.Controls.Button
        Me.btnRoomsAddSelected = New TELLERA.Common.Controls.Button
        Me.btnRoomsRemoveSelected = New TELLERA.Common.Controls.Button
        Me.btnRoomsRemoveAll = New TELLERA.Common.Controls.Button
        Me.chkPriceNewBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calOldBookingReconfirmDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.lblOldBookingReconfirmDate = New TELLERA.Common.Controls.Label
        Me.calNewBookingReconfirmDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.lblNewBookingReconfirmDate = New TELLERA.Common.Controls.Label
        Me.cboOldBookingStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboNewBookingStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.pnlBookings.SuspendLayout()
        CType(Me.dgvBookingsSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvBookingsAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRooms.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvRoomsAvailable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvRoomsSelected, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = "C:\Program Files\Microsoft Visual Studio .NET 2003\Common7\IDE\TELLERA_Enterprise_Hel"
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(4, 324)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(616, 2)
        Me.Label10.TabIndex = 59
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnPrevious
        '
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(464, 332)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(75, 23)
        Me.btnPrevious.TabIndex = 4
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.Visible = False
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Enabled = False
        Me.btnNext.Location = New System.Drawing.Point(544, 332)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(75, 23)
        Me.btnNext.TabIndex = 2
        Me.btnNext.Text = "&Next >"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(4, 332)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "&Cancel"
        '
        'pnlBookings
        '
        Me.pnlBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBookings.Controls.Add(Me.dgvBookingsSelected)
        Me.pnlBookings.Controls.Add(Me.btnBookingsRemoveAll)
        Me.pnlBookings.Controls.Add(Me.btnBookingsRemoveSelected)
        Me.pnlBookings.Controls.Add(Me.btnBookingsAddSelected)
        Me.pnlBookings.Controls.Add(Me.btnBookingsAddAll)
        Me.pnlBookings.Controls.Add(Me.dgvBookingsAvailable)
        Me.pnlBookings.Controls.Add(Me.txtStatus)
        Me.pnlBookings.Controls.Add(Me.txtRoom)
        Me.pnlBookings.Controls.Add(Me.lblStatus)
        Me.pnlBookings.Controls.Add(Me.lblRoom)
        Me.pnlBookings.Location = New System.Drawing.Point(0, 0)
        Me.pnlBookings.Name = "pnlBookings"
        Me.pnlBookings.Size = New System.Drawing.Size(624, 320)
        Me.pnlBookings.TabIndex = 0
        '
        'dgvBookingsSelected
        '
        Me.dgvBookingsSelected.AllowUserToAddRows = False
        Me.dgvBookingsSelected.AllowUserToDeleteRows = False
        Me.dgvBookingsSelected.AllowUserToOrderColumns = True
        Me.dgvBookingsSelected.AllowUserToResizeRows = False
        Me.dgvBookingsSelected.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBookingsSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookingsSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBookingsSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookingsSelected.CheckBoxes = False
        Me.dgvBookingsSelected.ColorColumnWidth = 0.0!
        Me.dgvBookingsSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingsSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvBookingsSelected.ColumnsSaved = False
        Me.dgvBookingsSelected.ColumnsVisible = 3
        Me.dgvBookingsSelected.DateColumns = CType(resources.GetObject("dgvBookingsSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsSelected.DateFormat = Nothing
        Me.dgvBookingsSelected.DecimalColumns = CType(resources.GetObject("dgvBookingsSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsSelected.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingsSelected.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvBookingsSelected.FrozenColumns = CType(resources.GetObject("dgvBookingsSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsSelected.GroupBrowse = False
        Me.dgvBookingsSelected.HiddenColumns = CType(resources.GetObject("dgvBookingsSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsSelected.IDColumn = 3
        Me.dgvBookingsSelected.IgnoreSpecialColumns = False
        Me.dgvBookingsSelected.Location = New System.Drawing.Point(336, 64)
        Me.dgvBookingsSelected.MoneyColumns = CType(resources.GetObject("dgvBookingsSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsSelected.Name = "dgvBookingsSelected"
        Me.dgvBookingsSelected.Navigator = False
        Me.dgvBookingsSelected.NavigatorNode = Nothing
        Me.dgvBookingsSelected.Notifications = False
        Me.dgvBookingsSelected.PercentColumns = CType(resources.GetObject("dgvBookingsSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsSelected.PickerName = Nothing
        Me.dgvBookingsSelected.ReadOnly = True
        Me.dgvBookingsSelected.RowHeadersVisible = False
        Me.dgvBookingsSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBookingsSelected.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvBookingsSelected.SaveColumns = True
        Me.dgvBookingsSelected.SelectFirstRow = False
        Me.dgvBookingsSelected.SelectFirstRowValue = -9999
        Me.dgvBookingsSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookingsSelected.Size = New System.Drawing.Size(280, 252)
        Me.dgvBookingsSelected.StandardTab = True
        Me.dgvBookingsSelected.SubduedColumns = CType(resources.GetObject("dgvBookingsSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsSelected.TabIndex = 7
        Me.dgvBookingsSelected.TimeColumns = CType(resources.GetObject("dgvBookingsSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsSelected.TimeFormat = Nothing
        Me.dgvBookingsSelected.WeekdayColumns = CType(resources.GetObject("dgvBookingsSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'btnBookingsRemoveAll
        '
        Me.btnBookingsRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBookingsRemoveAll.AutoEllipsis = True
        Me.btnBookingsRemoveAll.Location = New System.Drawing.Point(288, 160)
        Me.btnBookingsRemoveAll.Name = "btnBookingsRemoveAll"
        Me.btnBookingsRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnBookingsRemoveAll.TabIndex = 6
        Me.btnBookingsRemoveAll.Text = "<<"
        '
        'btnBookingsRemoveSelected
        '
        Me.btnBookingsRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBookingsRemoveSelected.AutoEllipsis = True
        Me.btnBookingsRemoveSelected.Location = New System.Drawing.Point(288, 128)
        Me.btnBookingsRemoveSelected.Name = "btnBookingsRemoveSelected"
        Me.btnBookingsRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnBookingsRemoveSelected.TabIndex = 5
        Me.btnBookingsRemoveSelected.Text = "<"
        '
        'btnBookingsAddSelected
        '
        Me.btnBookingsAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBookingsAddSelected.AutoEllipsis = True
        Me.btnBookingsAddSelected.Location = New System.Drawing.Point(288, 96)
        Me.btnBookingsAddSelected.Name = "btnBookingsAddSelected"
        Me.btnBookingsAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnBookingsAddSelected.TabIndex = 4
        Me.btnBookingsAddSelected.Text = ">"
        '
        'btnBookingsAddAll
        '
        Me.btnBookingsAddAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnBookingsAddAll.AutoEllipsis = True
        Me.btnBookingsAddAll.Location = New System.Drawing.Point(288, 64)
        Me.btnBookingsAddAll.Name = "btnBookingsAddAll"
        Me.btnBookingsAddAll.Size = New System.Drawing.Size(40, 23)
        Me.btnBookingsAddAll.TabIndex = 3
        Me.btnBookingsAddAll.Text = ">>"
        '
        'dgvBookingsAvailable
        '
        Me.dgvBookingsAvailable.AllowUserToAddRows = False
        Me.dgvBookingsAvailable.AllowUserToDeleteRows = False
        Me.dgvBookingsAvailable.AllowUserToOrderColumns = True
        Me.dgvBookingsAvailable.AllowUserToResizeRows = False
        Me.dgvBookingsAvailable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBookingsAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookingsAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBookingsAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookingsAvailable.CheckBoxes = False
        Me.dgvBookingsAvailable.ColorColumnWidth = 0.0!
        Me.dgvBookingsAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingsAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvBookingsAvailable.ColumnsSaved = False
        Me.dgvBookingsAvailable.ColumnsVisible = 3
        Me.dgvBookingsAvailable.DateColumns = CType(resources.GetObject("dgvBookingsAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsAvailable.DateFormat = Nothing
        Me.dgvBookingsAvailable.DecimalColumns = CType(resources.GetObject("dgvBookingsAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsAvailable.DecimalPlaces = 2
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingsAvailable.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgvBookingsAvailable.FrozenColumns = CType(resources.GetObject("dgvBookingsAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsAvailable.GroupBrowse = False
        Me.dgvBookingsAvailable.HiddenColumns = CType(resources.GetObject("dgvBookingsAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsAvailable.IDColumn = 3
        Me.dgvBookingsAvailable.IgnoreSpecialColumns = False
        Me.dgvBookingsAvailable.Location = New System.Drawing.Point(8, 64)
        Me.dgvBookingsAvailable.MoneyColumns = CType(resources.GetObject("dgvBookingsAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsAvailable.Name = "dgvBookingsAvailable"
        Me.dgvBookingsAvailable.Navigator = False
        Me.dgvBookingsAvailable.NavigatorNode = Nothing
        Me.dgvBookingsAvailable.Notifications = False
        Me.dgvBookingsAvailable.PercentColumns = CType(resources.GetObject("dgvBookingsAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsAvailable.PickerName = Nothing
        Me.dgvBookingsAvailable.ReadOnly = True
        Me.dgvBookingsAvailable.RowHeadersVisible = False
        Me.dgvBookingsAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBookingsAvailable.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgvBookingsAvailable.SaveColumns = True
        Me.dgvBookingsAvailable.SelectFirstRow = False
        Me.dgvBookingsAvailable.SelectFirstRowValue = -9999
        Me.dgvBookingsAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookingsAvailable.Size = New System.Drawing.Size(272, 252)
        Me.dgvBookingsAvailable.StandardTab = True
        Me.dgvBookingsAvailable.SubduedColumns = CType(resources.GetObject("dgvBookingsAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsAvailable.TabIndex = 2
        Me.dgvBookingsAvailable.TimeColumns = CType(resources.GetObject("dgvBookingsAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingsAvailable.TimeFormat = Nothing
        Me.dgvBookingsAvailable.WeekdayColumns = CType(resources.GetObject("dgvBookingsAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(128, 32)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ReadOnly = True
        Me.txtStatus.Size = New System.Drawing.Size(272, 20)
        Me.txtStatus.TabIndex = 1
        '
        'txtRoom
        '
        Me.txtRoom.Location = New System.Drawing.Point(128, 8)
        Me.txtRoom.Name = "txtRoom"
        Me.txtRoom.ReadOnly = True
        Me.txtRoom.Size = New System.Drawing.Size(272, 20)
        Me.txtRoom.TabIndex = 0
        '
        'lblStatus
        '
        Me.lblStatus.AutoEllipsis = True
        Me.lblStatus.HighlightBorder = False
        Me.lblStatus.Location = New System.Drawing.Point(8, 32)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(120, 23)
        Me.lblStatus.TabIndex = 2
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(8, 8)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(120, 23)
        Me.lblRoom.TabIndex = 1
        Me.lblRoom.Text = "Room:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRooms
        '
        Me.pnlRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRooms.Controls.Add(Me.SplitContainer1)
        Me.pnlRooms.Controls.Add(Me.chkPriceNewBookings)
        Me.pnlRooms.Controls.Add(Me.calOldBookingReconfirmDate)
        Me.pnlRooms.Controls.Add(Me.lblOldBookingReconfirmDate)
        Me.pnlRooms.Controls.Add(Me.calNewBookingReconfirmDate)
        Me.pnlRooms.Controls.Add(Me.lblNewBookingReconfirmDate)
        Me.pnlRooms.Controls.Add(Me.cboOldBookingStatus)
        Me.pnlRooms.Controls.Add(Me.cboNewBookingStatus)
        Me.pnlRooms.Controls.Add(Me.Label2)
        Me.pnlRooms.Controls.Add(Me.Label1)
        Me.pnlRooms.Location = New System.Drawing.Point(0, 0)
        Me.pnlRooms.Name = "pnlRooms"
        Me.pnlRooms.Size = New System.Drawing.Size(624, 320)
        Me.pnlRooms.TabIndex = 1
        Me.pnlRooms.Visible = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(8, 86)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvRoomsAvailable)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvRoomsSelected)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(611, 230)
        Me.SplitContainer1.SplitterDistance = 260
        Me.SplitContainer1.TabIndex = 5
        '
        'dgvRoomsAvailable
        '
        Me.dgvRoomsAvailable.AllowUserToAddRows = False
        Me.dgvRoomsAvailable.AllowUserToDeleteRows = False
        Me.dgvRoomsAvailable.AllowUserToOrderColumns = True
        Me.dgvRoomsAvailable.AllowUserToResizeRows = False
        Me.dgvRoomsAvailable.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRoomsAvailable.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRoomsAvailable.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvRoomsAvailable.CheckBoxes = False
        Me.dgvRoomsAvailable.ColorColumnWidth = 0.0!
        Me.dgvRoomsAvailable.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRoomsAvailable.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgvRoomsAvailable.ColumnsSaved = False
        Me.dgvRoomsAvailable.ColumnsVisible = 3
        Me.dgvRoomsAvailable.DateColumns = CType(resources.GetObject("dgvRoomsAvailable.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsAvailable.DateFormat = Nothing
        Me.dgvRoomsAvailable.DecimalColumns = CType(resources.GetObject("dgvRoomsAvailable.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsAvailable.DecimalPlaces = 2
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRoomsAvailable.DefaultCellStyle = DataGridViewCellStyle8
        Me.dgvRoomsAvailable.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRoomsAvailable.FrozenColumns = CType(resources.GetObject("dgvRoomsAvailable.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsAvailable.GroupBrowse = False
        Me.dgvRoomsAvailable.HiddenColumns = CType(resources.GetObject("dgvRoomsAvailable.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsAvailable.IDColumn = 3
        Me.dgvRoomsAvailable.IgnoreSpecialColumns = False
        Me.dgvRoomsAvailable.Location = New System.Drawing.Point(0, 0)
        Me.dgvRoomsAvailable.MoneyColumns = CType(resources.GetObject("dgvRoomsAvailable.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsAvailable.Name = "dgvRoomsAvailable"
        Me.dgvRoomsAvailable.Navigator = False
        Me.dgvRoomsAvailable.NavigatorNode = Nothing
        Me.dgvRoomsAvailable.Notifications = False
        Me.dgvRoomsAvailable.PercentColumns = CType(resources.GetObject("dgvRoomsAvailable.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsAvailable.PickerName = Nothing
        Me.dgvRoomsAvailable.ReadOnly = True
        Me.dgvRoomsAvailable.RowHeadersVisible = False
        Me.dgvRoomsAvailable.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvRoomsAvailable.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.dgvRoomsAvailable.SaveColumns = True
        Me.dgvRoomsAvailable.SelectFirstRow = False
        Me.dgvRoomsAvailable.SelectFirstRowValue = -9999
        Me.dgvRoomsAvailable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRoomsAvailable.Size = New System.Drawing.Size(260, 230)
        Me.dgvRoomsAvailable.StandardTab = True
        Me.dgvRoomsAvailable.SubduedColumns = CType(resources.GetObject("dgvRoomsAvailable.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsAvailable.TabIndex = 5
        Me.dgvRoomsAvailable.TimeColumns = CType(resources.GetObject("dgvRoomsAvailable.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsAvailable.TimeFormat = Nothing
        Me.dgvRoomsAvailable.WeekdayColumns = CType(resources.GetObject("dgvRoomsAvailable.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'dgvRoomsSelected
        '
        Me.dgvRoomsSelected.AllowUserToAddRows = False
        Me.dgvRoomsSelected.AllowUserToDeleteRows = False
        Me.dgvRoomsSelected.AllowUserToOrderColumns = True
        Me.dgvRoomsSelected.AllowUserToResizeRows = False
        Me.dgvRoomsSelected.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvRoomsSelected.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvRoomsSelected.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvRoomsSelected.CheckBoxes = False
        Me.dgvRoomsSelected.ColorColumnWidth = 0.0!
        Me.dgvRoomsSelected.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRoomsSelected.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvRoomsSelected.ColumnsSaved = False
        Me.dgvRoomsSelected.ColumnsVisible = 3
        Me.dgvRoomsSelected.DateColumns = CType(resources.GetObject("dgvRoomsSelected.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsSelected.DateFormat = Nothing
        Me.dgvRoomsSelected.DecimalColumns = CType(resources.GetObject("dgvRoomsSelected.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsSelected.DecimalPlaces = 2
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvRoomsSelected.DefaultCellStyle = DataGridViewCellStyle11
        Me.dgvRoomsSelected.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvRoomsSelected.FrozenColumns = CType(resources.GetObject("dgvRoomsSelected.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsSelected.GroupBrowse = False
        Me.dgvRoomsSelected.HiddenColumns = CType(resources.GetObject("dgvRoomsSelected.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsSelected.IDColumn = 3
        Me.dgvRoomsSelected.IgnoreSpecialColumns = False
        Me.dgvRoomsSelected.Location = New System.Drawing.Point(56, 0)
        Me.dgvRoomsSelected.MoneyColumns = CType(resources.GetObject("dgvRoomsSelected.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsSelected.Name = "dgvRoomsSelected"
        Me.dgvRoomsSelected.Navigator = False
        Me.dgvRoomsSelected.NavigatorNode = Nothing
        Me.dgvRoomsSelected.Notifications = False
        Me.dgvRoomsSelected.PercentColumns = CType(resources.GetObject("dgvRoomsSelected.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsSelected.PickerName = Nothing
        Me.dgvRoomsSelected.ReadOnly = True
        Me.dgvRoomsSelected.RowHeadersVisible = False
        Me.dgvRoomsSelected.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvRoomsSelected.RowsDefaultCellStyle = DataGridViewCellStyle12
        Me.dgvRoomsSelected.SaveColumns = True
        Me.dgvRoomsSelected.SelectFirstRow = False
        Me.dgvRoomsSelected.SelectFirstRowValue = -9999
        Me.dgvRoomsSelected.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvRoomsSelected.Size = New System.Drawing.Size(291, 230)
        Me.dgvRoomsSelected.StandardTab = True
        Me.dgvRoomsSelected.SubduedColumns = CType(resources.GetObject("dgvRoomsSelected.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsSelected.TabIndex = 10
        Me.dgvRoomsSelected.TimeColumns = CType(resources.GetObject("dgvRoomsSelected.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvRoomsSelected.TimeFormat = Nothing
        Me.dgvRoomsSelected.WeekdayColumns = CType(resources.GetObject("dgvRoomsSelected.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnRoomsAddAll)
        Me.Panel1.Controls.Add(Me.btnRoomsAddSelected)
        Me.Panel1.Controls.Add(Me.btnRoomsRemoveSelected)
        Me.Panel1.Controls.Add(Me.btnRoomsRemoveAll)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(56, 230)
        Me.Panel1.TabIndex = 0
        '
        'btnRoomsAddAll
        '
        Me.btnRoomsAddAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoomsAddAll.AutoEllipsis = True
        Me.btnRoomsAddAll.Location = New System.Drawing.Point(8, 0)
        Me.btnRoomsAddAll.Name = "btnRoomsAddAll"
        Me.btnRoomsAddAll.Size = New System.Drawing.Size(40, 23)
        Me.btnRoomsAddAll.TabIndex = 6
        Me.btnRoomsAddAll.Text = ">>"
        '
        'btnRoomsAddSelected
        '
        Me.btnRoomsAddSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoomsAddSelected.AutoEllipsis = True
        Me.btnRoomsAddSelected.Location = New System.Drawing.Point(8, 32)
        Me.btnRoomsAddSelected.Name = "btnRoomsAddSelected"
        Me.btnRoomsAddSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnRoomsAddSelected.TabIndex = 7
        Me.btnRoomsAddSelected.Text = ">"
        '
        'btnRoomsRemoveSelected
        '
        Me.btnRoomsRemoveSelected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoomsRemoveSelected.AutoEllipsis = True
        Me.btnRoomsRemoveSelected.Location = New System.Drawing.Point(8, 64)
        Me.btnRoomsRemoveSelected.Name = "btnRoomsRemoveSelected"
        Me.btnRoomsRemoveSelected.Size = New System.Drawing.Size(40, 23)
        Me.btnRoomsRemoveSelected.TabIndex = 8
        Me.btnRoomsRemoveSelected.Text = "<"
        '
        'btnRoomsRemoveAll
        '
        Me.btnRoomsRemoveAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRoomsRemoveAll.AutoEllipsis = True
        Me.btnRoomsRemoveAll.Location = New System.Drawing.Point(8, 96)
        Me.btnRoomsRemoveAll.Name = "btnRoomsRemoveAll"
        Me.btnRoomsRemoveAll.Size = New System.Drawing.Size(40, 23)
        Me.btnRoomsRemoveAll.TabIndex = 9
        Me.btnRoomsRemoveAll.Text = "<<"
        '
        'chkPriceNewBookings
        '
        Me.chkPriceNewBookings.AutoEllipsis = True
        Me.chkPriceNewBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPriceNewBookings.Location = New System.Drawing.Point(8, 56)
        Me.chkPriceNewBookings.Name = "chkPriceNewBookings"
        Me.chkPriceNewBookings.Size = New System.Drawing.Size(152, 24)
        Me.chkPriceNewBookings.TabIndex = 4
        Me.chkPriceNewBookings.Text = "Price New Bookings:"
        '
        'calOldBookingReconfirmDate
        '
        Me.calOldBookingReconfirmDate.BackColor = System.Drawing.SystemColors.Control
        Me.calOldBookingReconfirmDate.BuildingID = 0
        Me.calOldBookingReconfirmDate.DateFormat = Nothing
        Me.calOldBookingReconfirmDate.DateSelected = New Date(CType(0, Long))
        Me.calOldBookingReconfirmDate.Location = New System.Drawing.Point(452, 32)
        Me.calOldBookingReconfirmDate.Name = "calOldBookingReconfirmDate"
        Me.calOldBookingReconfirmDate.Size = New System.Drawing.Size(104, 20)
        Me.calOldBookingReconfirmDate.TabIndex = 3
        Me.calOldBookingReconfirmDate.Visible = False
        '
        'lblOldBookingReconfirmDate
        '
        Me.lblOldBookingReconfirmDate.AutoEllipsis = True
        Me.lblOldBookingReconfirmDate.HighlightBorder = False
        Me.lblOldBookingReconfirmDate.Location = New System.Drawing.Point(348, 32)
        Me.lblOldBookingReconfirmDate.Name = "lblOldBookingReconfirmDate"
        Me.lblOldBookingReconfirmDate.Size = New System.Drawing.Size(100, 20)
        Me.lblOldBookingReconfirmDate.TabIndex = 20
        Me.lblOldBookingReconfirmDate.Text = "Reconfirm Date:"
        Me.lblOldBookingReconfirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblOldBookingReconfirmDate.Visible = False
        '
        'calNewBookingReconfirmDate
        '
        Me.calNewBookingReconfirmDate.BackColor = System.Drawing.SystemColors.Control
        Me.calNewBookingReconfirmDate.BuildingID = 0
        Me.calNewBookingReconfirmDate.DateFormat = Nothing
        Me.calNewBookingReconfirmDate.DateSelected = New Date(CType(0, Long))
        Me.calNewBookingReconfirmDate.Location = New System.Drawing.Point(452, 8)
        Me.calNewBookingReconfirmDate.Name = "calNewBookingReconfirmDate"
        Me.calNewBookingReconfirmDate.Size = New System.Drawing.Size(104, 20)
        Me.calNewBookingReconfirmDate.TabIndex = 1
        Me.calNewBookingReconfirmDate.Visible = False
        '
        'lblNewBookingReconfirmDate
        '
        Me.lblNewBookingReconfirmDate.AutoEllipsis = True
        Me.lblNewBookingReconfirmDate.HighlightBorder = False
        Me.lblNewBookingReconfirmDate.Location = New System.Drawing.Point(348, 8)
        Me.lblNewBookingReconfirmDate.Name = "lblNewBookingReconfirmDate"
        Me.lblNewBookingReconfirmDate.Size = New System.Drawing.Size(100, 20)
        Me.lblNewBookingReconfirmDate.TabIndex = 18
        Me.lblNewBookingReconfirmDate.Text = "Reconfirm Date:"
        Me.lblNewBookingReconfirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblNewBookingReconfirmDate.Visible = False
        '
        'cboOldBookingStatus
        '
        Me.cboOldBookingStatus.DisplayMember = "Description"
        Me.cboOldBookingStatus.InitialValueIsNothing = True
        Me.cboOldBookingStatus.Location = New System.Drawing.Point(144, 32)
        Me.cboOldBookingStatus.Name = "cboOldBookingStatus"
        Me.cboOldBookingStatus.PreventDropDown = False
        Me.cboOldBookingStatus.SelectNothingFlag = True
        Me.cboOldBookingStatus.Size = New System.Drawing.Size(196, 21)
        Me.cboOldBookingStatus.TabIndex = 2
        Me.cboOldBookingStatus.ValueMember = "ID"
        '
        'cboNewBookingStatus
        '
        Me.cboNewBookingStatus.DisplayMember = "Description"
        Me.cboNewBookingStatus.InitialValueIsNothing = False
        Me.cboNewBookingStatus.Location = New System.Drawing.Point(144, 8)
        Me.cboNewBookingStatus.Name = "cboNewBookingStatus"
        Me.cboNewBookingStatus.PreventDropDown = False
        Me.cboNewBookingStatus.SelectNothingFlag = False
        Me.cboNewBookingStatus.Size = New System.Drawing.Size(196, 21)
        Me.cboNewBookingStatus.TabIndex = 0
        Me.cboNewBookingStatus.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(136, 20)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Status For Old Booking:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(136, 20)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Status For New Bookings:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmNagivatorExplodeComboRoom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(624, 358)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlBookings)
        Me.Controls.Add(Me.pnlRooms)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(640, 394)
        Me.Name = "frmNagivatorExplodeComboRoom"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Explode Combination Booking"
        Me.pnlBookings.ResumeLayout(False)
        Me.pnlBookings.PerformLayout()
        CType(Me.dgvBookingsSelected, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvBookingsAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRooms.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvRoomsAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvRoomsSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboNewBookingStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboOldBookingStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblNewBookingReconfirmDate As TELLERA.Common.Controls.Label
    Friend WithEvents calNewBookingReconfirmDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents calOldBookingReconfirmDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents lblOldBookingReconfirmDate As TELLERA.Common.Controls.Label
    Friend WithEvents chkPriceNewBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents dgvRoomsSelected As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnRoomsRemoveAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnRoomsRemoveSelected As TELLERA.Common.Controls.Button
    Friend WithEvents btnRoomsAddAll As TELLERA.Common.Controls.Button
    Friend WithEvents dgvRoomsAvailable As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnRoomsAddSelected As TELLERA.Common.Controls.Button
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pnlRooms As System.Windows.Forms.Panel

End Class
