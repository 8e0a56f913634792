<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCopyBooking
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCopyBooking))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.pnlWizard1 = New System.Windows.Forms.Panel()
        Me.chkCopyComments = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkCopyReminders = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblCopyReservationBookingDetails = New TELLERA.Common.Controls.Label()
        Me.btnUnselectAll = New TELLERA.Common.Controls.Button()
        Me.btnSelectAll = New TELLERA.Common.Controls.Button()
        Me.dgvBookingDetails = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.pnlBookingNonCritical = New System.Windows.Forms.Panel()
        Me.txtAttendance = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblEventStartNextDay = New TELLERA.Common.Controls.Label()
        Me.lblEventEndNextDay = New TELLERA.Common.Controls.Label()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.timEventStart = New TELLERA.Common.Controls.TimeDropDown()
        Me.lblAttendance = New TELLERA.Common.Controls.Label()
        Me.lblEvent = New TELLERA.Common.Controls.Label()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label43 = New TELLERA.Common.Controls.Label()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.Label42 = New TELLERA.Common.Controls.Label()
        Me.cboSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.Label32 = New TELLERA.Common.Controls.Label()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.lblEventTime = New TELLERA.Common.Controls.Label()
        Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.timEventEnd = New TELLERA.Common.Controls.TimeDropDown()
        Me.txtEventName = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtSetupCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlBookingCritical = New System.Windows.Forms.Panel()
        Me.lblStatus = New TELLERA.Common.Controls.Label()
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label26 = New TELLERA.Common.Controls.Label()
        Me.lblReservedNextDay = New TELLERA.Common.Controls.Label()
        Me.Label27 = New TELLERA.Common.Controls.Label()
        Me.chkUpdateReservationStatus = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calReconfirmDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.timTimeBookingStart = New TELLERA.Common.Controls.TimeDropDown()
        Me.lblReconfirmDate = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.pnlRoom = New System.Windows.Forms.Panel()
        Me.txtRoomDescription = New System.Windows.Forms.TextBox()
        Me.lblTempRoomDescription = New TELLERA.Common.Controls.Label()
        Me.lblRoom = New TELLERA.Common.Controls.Label()
        Me.txtTempRoomDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.btnSearchRoom = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.timTimeBookingEnd = New TELLERA.Common.Controls.TimeDropDown()
        Me.lblDate = New TELLERA.Common.Controls.Label()
        Me.lblReservedTime = New TELLERA.Common.Controls.Label()
        Me.lblHoliday = New System.Windows.Forms.LinkLabel()
        Me.calDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.txtExistingReservation = New System.Windows.Forms.TextBox()
        Me.rdoExistingReservation = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoNewReservation = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.tmrSetStatus = New System.Windows.Forms.Timer(Me.components)
        Me.tipHoliday = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlWizard1.SuspendLayout()
        CType(Me.dgvBookingDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlBookingNonCritical.SuspendLayout()
        Me.pnlBookingCritical.SuspendLayout()
        Me.pnlRoom.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label10
        '
        Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoEllipsis = True
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(4, 464)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(640, 2)
        Me.Label10.TabIndex = 58
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(488, 472)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(568, 472)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "&Cancel"
        '
        'pnlWizard1
        '
        Me.pnlWizard1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard1.Controls.Add(Me.chkCopyComments)
        Me.pnlWizard1.Controls.Add(Me.chkCopyReminders)
        Me.pnlWizard1.Controls.Add(Me.lblCopyReservationBookingDetails)
        Me.pnlWizard1.Controls.Add(Me.btnUnselectAll)
        Me.pnlWizard1.Controls.Add(Me.btnSelectAll)
        Me.pnlWizard1.Controls.Add(Me.dgvBookingDetails)
        Me.pnlWizard1.Controls.Add(Me.pnlBookingNonCritical)
        Me.pnlWizard1.Controls.Add(Me.pnlBookingCritical)
        Me.pnlWizard1.Controls.Add(Me.Label11)
        Me.pnlWizard1.Controls.Add(Me.txtExistingReservation)
        Me.pnlWizard1.Controls.Add(Me.rdoExistingReservation)
        Me.pnlWizard1.Controls.Add(Me.rdoNewReservation)
        Me.pnlWizard1.Controls.Add(Me.Label5)
        Me.pnlWizard1.Location = New System.Drawing.Point(0, 0)
        Me.pnlWizard1.Name = "pnlWizard1"
        Me.pnlWizard1.Size = New System.Drawing.Size(648, 460)
        Me.pnlWizard1.TabIndex = 0
        '
        'chkCopyComments
        '
        Me.chkCopyComments.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCopyComments.AutoEllipsis = True
        Me.chkCopyComments.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyComments.Checked = True
        Me.chkCopyComments.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCopyComments.Location = New System.Drawing.Point(4, 428)
        Me.chkCopyComments.Name = "chkCopyComments"
        Me.chkCopyComments.Size = New System.Drawing.Size(136, 24)
        Me.chkCopyComments.TabIndex = 145
        Me.chkCopyComments.Text = "Copy Comments:"
        '
        'chkCopyReminders
        '
        Me.chkCopyReminders.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkCopyReminders.AutoEllipsis = True
        Me.chkCopyReminders.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkCopyReminders.Checked = True
        Me.chkCopyReminders.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCopyReminders.Location = New System.Drawing.Point(4, 404)
        Me.chkCopyReminders.Name = "chkCopyReminders"
        Me.chkCopyReminders.Size = New System.Drawing.Size(136, 24)
        Me.chkCopyReminders.TabIndex = 144
        Me.chkCopyReminders.Text = "Copy Reminders:"
        '
        'lblCopyReservationBookingDetails
        '
        Me.lblCopyReservationBookingDetails.AutoEllipsis = True
        Me.lblCopyReservationBookingDetails.HighlightBorder = False
        Me.lblCopyReservationBookingDetails.Location = New System.Drawing.Point(4, 288)
        Me.lblCopyReservationBookingDetails.Name = "lblCopyReservationBookingDetails"
        Me.lblCopyReservationBookingDetails.Size = New System.Drawing.Size(116, 20)
        Me.lblCopyReservationBookingDetails.TabIndex = 143
        Me.lblCopyReservationBookingDetails.Text = "Copy Booking Details:"
        Me.lblCopyReservationBookingDetails.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnUnselectAll
        '
        Me.btnUnselectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnUnselectAll.AutoEllipsis = True
        Me.btnUnselectAll.Location = New System.Drawing.Point(204, 372)
        Me.btnUnselectAll.Name = "btnUnselectAll"
        Me.btnUnselectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnUnselectAll.TabIndex = 5
        Me.btnUnselectAll.Text = "&Unselect All"
        '
        'btnSelectAll
        '
        Me.btnSelectAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSelectAll.AutoEllipsis = True
        Me.btnSelectAll.Location = New System.Drawing.Point(124, 372)
        Me.btnSelectAll.Name = "btnSelectAll"
        Me.btnSelectAll.Size = New System.Drawing.Size(75, 23)
        Me.btnSelectAll.TabIndex = 4
        Me.btnSelectAll.Text = "&Select All"
        '
        'dgvBookingDetails
        '
        Me.dgvBookingDetails.AllowUserToAddRows = False
        Me.dgvBookingDetails.AllowUserToDeleteRows = False
        Me.dgvBookingDetails.AllowUserToOrderColumns = True
        Me.dgvBookingDetails.AllowUserToResizeRows = False
        Me.dgvBookingDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvBookingDetails.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvBookingDetails.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvBookingDetails.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvBookingDetails.CheckBoxes = False
        Me.dgvBookingDetails.ColorColumnWidth = 0.0!
        Me.dgvBookingDetails.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvBookingDetails.ColumnsSaved = False
        Me.dgvBookingDetails.ColumnsVisible = 5
        Me.dgvBookingDetails.DateColumns = CType(resources.GetObject("dgvBookingDetails.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.DateFormat = Nothing
        Me.dgvBookingDetails.DecimalColumns = CType(resources.GetObject("dgvBookingDetails.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvBookingDetails.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvBookingDetails.FrozenColumns = CType(resources.GetObject("dgvBookingDetails.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.GroupBrowse = False
        Me.dgvBookingDetails.HiddenColumns = CType(resources.GetObject("dgvBookingDetails.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.IDColumn = 5
        Me.dgvBookingDetails.IgnoreSpecialColumns = False
        Me.dgvBookingDetails.Location = New System.Drawing.Point(124, 284)
        Me.dgvBookingDetails.MoneyColumns = CType(resources.GetObject("dgvBookingDetails.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.Name = "dgvBookingDetails"
        Me.dgvBookingDetails.Navigator = False
        Me.dgvBookingDetails.NavigatorNode = Nothing
        Me.dgvBookingDetails.Notifications = False
        Me.dgvBookingDetails.PercentColumns = CType(resources.GetObject("dgvBookingDetails.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.PickerName = Nothing
        Me.dgvBookingDetails.ReadOnly = True
        Me.dgvBookingDetails.RowHeadersVisible = False
        Me.dgvBookingDetails.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvBookingDetails.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvBookingDetails.RowTemplate.Height = 19
        Me.dgvBookingDetails.SaveColumns = True
        Me.dgvBookingDetails.SelectFirstRow = False
        Me.dgvBookingDetails.SelectFirstRowValue = -9999
        Me.dgvBookingDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvBookingDetails.Size = New System.Drawing.Size(516, 84)
        Me.dgvBookingDetails.StandardTab = True
        Me.dgvBookingDetails.SubduedColumns = CType(resources.GetObject("dgvBookingDetails.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.TabIndex = 3
        Me.dgvBookingDetails.TimeColumns = CType(resources.GetObject("dgvBookingDetails.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvBookingDetails.TimeFormat = Nothing
        Me.dgvBookingDetails.WeekdayColumns = CType(resources.GetObject("dgvBookingDetails.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'pnlBookingNonCritical
        '
        Me.pnlBookingNonCritical.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBookingNonCritical.Controls.Add(Me.txtAttendance)
        Me.pnlBookingNonCritical.Controls.Add(Me.lblEventStartNextDay)
        Me.pnlBookingNonCritical.Controls.Add(Me.lblEventEndNextDay)
        Me.pnlBookingNonCritical.Controls.Add(Me.Label19)
        Me.pnlBookingNonCritical.Controls.Add(Me.timEventStart)
        Me.pnlBookingNonCritical.Controls.Add(Me.lblAttendance)
        Me.pnlBookingNonCritical.Controls.Add(Me.lblEvent)
        Me.pnlBookingNonCritical.Controls.Add(Me.Label4)
        Me.pnlBookingNonCritical.Controls.Add(Me.Label43)
        Me.pnlBookingNonCritical.Controls.Add(Me.Label7)
        Me.pnlBookingNonCritical.Controls.Add(Me.Label42)
        Me.pnlBookingNonCritical.Controls.Add(Me.cboSetupType)
        Me.pnlBookingNonCritical.Controls.Add(Me.Label8)
        Me.pnlBookingNonCritical.Controls.Add(Me.Label32)
        Me.pnlBookingNonCritical.Controls.Add(Me.Label9)
        Me.pnlBookingNonCritical.Controls.Add(Me.lblEventTime)
        Me.pnlBookingNonCritical.Controls.Add(Me.cboEventType)
        Me.pnlBookingNonCritical.Controls.Add(Me.timEventEnd)
        Me.pnlBookingNonCritical.Controls.Add(Me.txtEventName)
        Me.pnlBookingNonCritical.Controls.Add(Me.txtSetupCount)
        Me.pnlBookingNonCritical.Location = New System.Drawing.Point(4, 172)
        Me.pnlBookingNonCritical.Name = "pnlBookingNonCritical"
        Me.pnlBookingNonCritical.Size = New System.Drawing.Size(640, 112)
        Me.pnlBookingNonCritical.TabIndex = 2
        '
        'txtAttendance
        '
        Me.txtAttendance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAttendance.DecimalPlaces = 0
        Me.txtAttendance.DefaultValue = 0R
        Me.txtAttendance.Location = New System.Drawing.Point(496, 68)
        Me.txtAttendance.MaximumValue = 999999.0R
        Me.txtAttendance.MinimumValue = 0R
        Me.txtAttendance.Name = "txtAttendance"
        Me.txtAttendance.Nullable = False
        Me.txtAttendance.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtAttendance.Size = New System.Drawing.Size(72, 20)
        Me.txtAttendance.TabIndex = 6
        Me.txtAttendance.Tag = "ActualAttendance"
        Me.txtAttendance.Text = "0"
        Me.txtAttendance.Value = 0R
        '
        'lblEventStartNextDay
        '
        Me.lblEventStartNextDay.AutoEllipsis = True
        Me.lblEventStartNextDay.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblEventStartNextDay.HighlightBorder = False
        Me.lblEventStartNextDay.Location = New System.Drawing.Point(156, 40)
        Me.lblEventStartNextDay.Name = "lblEventStartNextDay"
        Me.lblEventStartNextDay.Size = New System.Drawing.Size(51, 13)
        Me.lblEventStartNextDay.TabIndex = 130
        Me.lblEventStartNextDay.Text = "Next Day"
        Me.lblEventStartNextDay.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblEventStartNextDay.Visible = False
        '
        'lblEventEndNextDay
        '
        Me.lblEventEndNextDay.AutoEllipsis = True
        Me.lblEventEndNextDay.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblEventEndNextDay.HighlightBorder = False
        Me.lblEventEndNextDay.Location = New System.Drawing.Point(284, 40)
        Me.lblEventEndNextDay.Name = "lblEventEndNextDay"
        Me.lblEventEndNextDay.Size = New System.Drawing.Size(51, 13)
        Me.lblEventEndNextDay.TabIndex = 129
        Me.lblEventEndNextDay.Text = "Next Day"
        Me.lblEventEndNextDay.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblEventEndNextDay.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(4, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(100, 20)
        Me.Label19.TabIndex = 109
        Me.Label19.Text = "Name:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timEventStart
        '
        Me.timEventStart.BackColor = System.Drawing.SystemColors.Control
        Me.timEventStart.DefaultTime = New Date(CType(0, Long))
        Me.timEventStart.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timEventStart.Location = New System.Drawing.Point(120, 20)
        Me.timEventStart.LockTimeSelection = False
        Me.timEventStart.Name = "timEventStart"
        Me.timEventStart.Size = New System.Drawing.Size(88, 20)
        Me.timEventStart.TabIndex = 0
        Me.timEventStart.Tag = "TimeEventStart"
        Me.timEventStart.TimeFormat = Nothing
        Me.timEventStart.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timEventStart.TimeSelected = New Date(CType(0, Long))
        '
        'lblAttendance
        '
        Me.lblAttendance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAttendance.AutoEllipsis = True
        Me.lblAttendance.HighlightBorder = False
        Me.lblAttendance.Location = New System.Drawing.Point(348, 68)
        Me.lblAttendance.Name = "lblAttendance"
        Me.lblAttendance.Size = New System.Drawing.Size(148, 20)
        Me.lblAttendance.TabIndex = 119
        Me.lblAttendance.Text = "Attendance:"
        Me.lblAttendance.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEvent
        '
        Me.lblEvent.AutoEllipsis = True
        Me.lblEvent.AutoSize = True
        Me.lblEvent.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEvent.HighlightBorder = False
        Me.lblEvent.Location = New System.Drawing.Point(24, 1)
        Me.lblEvent.Name = "lblEvent"
        Me.lblEvent.Size = New System.Drawing.Size(35, 13)
        Me.lblEvent.TabIndex = 102
        Me.lblEvent.Text = "Event"
        Me.lblEvent.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(220, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 13)
        Me.Label4.TabIndex = 100
        Me.Label4.Text = "to"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label43
        '
        Me.Label43.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label43.AutoEllipsis = True
        Me.Label43.HighlightBorder = False
        Me.Label43.Location = New System.Drawing.Point(348, 44)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(148, 20)
        Me.Label43.TabIndex = 117
        Me.Label43.Text = "Count:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoEllipsis = True
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(4, 8)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(332, 2)
        Me.Label7.TabIndex = 101
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoEllipsis = True
        Me.Label42.HighlightBorder = False
        Me.Label42.Location = New System.Drawing.Point(348, 20)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(148, 20)
        Me.Label42.TabIndex = 116
        Me.Label42.Text = "Type:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSetupType
        '
        Me.cboSetupType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSetupType.DisplayMember = "Description"
        Me.cboSetupType.InitialValueIsNothing = False
        Me.cboSetupType.Location = New System.Drawing.Point(496, 20)
        Me.cboSetupType.Name = "cboSetupType"
        Me.cboSetupType.PreventDropDown = False
        Me.cboSetupType.SelectNothingFlag = False
        Me.cboSetupType.Size = New System.Drawing.Size(140, 21)
        Me.cboSetupType.TabIndex = 4
        Me.cboSetupType.Tag = "SetupTypeID"
        Me.cboSetupType.ValueMember = "ID"
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoEllipsis = True
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(368, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 127
        Me.Label8.Text = "Setup"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label32
        '
        Me.Label32.AutoEllipsis = True
        Me.Label32.HighlightBorder = False
        Me.Label32.Location = New System.Drawing.Point(4, 84)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(100, 20)
        Me.Label32.TabIndex = 113
        Me.Label32.Text = "Type:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoEllipsis = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(348, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(284, 2)
        Me.Label9.TabIndex = 126
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblEventTime
        '
        Me.lblEventTime.AutoEllipsis = True
        Me.lblEventTime.HighlightBorder = False
        Me.lblEventTime.Location = New System.Drawing.Point(4, 20)
        Me.lblEventTime.Name = "lblEventTime"
        Me.lblEventTime.Size = New System.Drawing.Size(100, 20)
        Me.lblEventTime.TabIndex = 98
        Me.lblEventTime.Text = "Time:"
        Me.lblEventTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboEventType
        '
        Me.cboEventType.DisplayMember = "Description"
        Me.cboEventType.InitialValueIsNothing = False
        Me.cboEventType.Location = New System.Drawing.Point(120, 84)
        Me.cboEventType.Name = "cboEventType"
        Me.cboEventType.PreventDropDown = False
        Me.cboEventType.SelectNothingFlag = False
        Me.cboEventType.Size = New System.Drawing.Size(188, 21)
        Me.cboEventType.TabIndex = 3
        Me.cboEventType.Tag = "EventTypeID"
        Me.cboEventType.ValueMember = "ID"
        '
        'timEventEnd
        '
        Me.timEventEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timEventEnd.DefaultTime = New Date(CType(0, Long))
        Me.timEventEnd.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timEventEnd.Location = New System.Drawing.Point(248, 20)
        Me.timEventEnd.LockTimeSelection = False
        Me.timEventEnd.Name = "timEventEnd"
        Me.timEventEnd.Size = New System.Drawing.Size(88, 20)
        Me.timEventEnd.TabIndex = 1
        Me.timEventEnd.Tag = "TimeEventEnd"
        Me.timEventEnd.TimeFormat = Nothing
        Me.timEventEnd.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timEventEnd.TimeSelected = New Date(CType(0, Long))
        '
        'txtEventName
        '
        Me.txtEventName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEventName.Location = New System.Drawing.Point(120, 60)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtEventName.Size = New System.Drawing.Size(216, 20)
        Me.txtEventName.TabIndex = 2
        Me.txtEventName.Tag = "EventName"
        '
        'txtSetupCount
        '
        Me.txtSetupCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSetupCount.DecimalPlaces = 0
        Me.txtSetupCount.DefaultValue = 0R
        Me.txtSetupCount.Location = New System.Drawing.Point(496, 44)
        Me.txtSetupCount.MaximumValue = 999999.0R
        Me.txtSetupCount.MinimumValue = 0R
        Me.txtSetupCount.Name = "txtSetupCount"
        Me.txtSetupCount.Nullable = False
        Me.txtSetupCount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtSetupCount.Size = New System.Drawing.Size(72, 20)
        Me.txtSetupCount.TabIndex = 5
        Me.txtSetupCount.Tag = "SetupCount"
        Me.txtSetupCount.Text = "0"
        Me.txtSetupCount.Value = 0R
        '
        'pnlBookingCritical
        '
        Me.pnlBookingCritical.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBookingCritical.Controls.Add(Me.lblStatus)
        Me.pnlBookingCritical.Controls.Add(Me.cboStatus)
        Me.pnlBookingCritical.Controls.Add(Me.Label26)
        Me.pnlBookingCritical.Controls.Add(Me.lblReservedNextDay)
        Me.pnlBookingCritical.Controls.Add(Me.Label27)
        Me.pnlBookingCritical.Controls.Add(Me.chkUpdateReservationStatus)
        Me.pnlBookingCritical.Controls.Add(Me.calReconfirmDate)
        Me.pnlBookingCritical.Controls.Add(Me.timTimeBookingStart)
        Me.pnlBookingCritical.Controls.Add(Me.lblReconfirmDate)
        Me.pnlBookingCritical.Controls.Add(Me.Label3)
        Me.pnlBookingCritical.Controls.Add(Me.pnlRoom)
        Me.pnlBookingCritical.Controls.Add(Me.timTimeBookingEnd)
        Me.pnlBookingCritical.Controls.Add(Me.lblDate)
        Me.pnlBookingCritical.Controls.Add(Me.lblReservedTime)
        Me.pnlBookingCritical.Controls.Add(Me.lblHoliday)
        Me.pnlBookingCritical.Controls.Add(Me.calDate)
        Me.pnlBookingCritical.Location = New System.Drawing.Point(4, 36)
        Me.pnlBookingCritical.Name = "pnlBookingCritical"
        Me.pnlBookingCritical.Size = New System.Drawing.Size(640, 136)
        Me.pnlBookingCritical.TabIndex = 1
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoEllipsis = True
        Me.lblStatus.HighlightBorder = False
        Me.lblStatus.Location = New System.Drawing.Point(348, 24)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(148, 20)
        Me.lblStatus.TabIndex = 105
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStatus
        '
        Me.cboStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(496, 24)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(140, 21)
        Me.cboStatus.TabIndex = 5
        Me.cboStatus.Tag = "StatusID"
        Me.cboStatus.ValueMember = "ID"
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.AutoSize = True
        Me.Label26.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label26.HighlightBorder = False
        Me.Label26.Location = New System.Drawing.Point(24, 1)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 13)
        Me.Label26.TabIndex = 127
        Me.Label26.Text = "Booking"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReservedNextDay
        '
        Me.lblReservedNextDay.AutoEllipsis = True
        Me.lblReservedNextDay.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblReservedNextDay.HighlightBorder = False
        Me.lblReservedNextDay.Location = New System.Drawing.Point(284, 64)
        Me.lblReservedNextDay.Name = "lblReservedNextDay"
        Me.lblReservedNextDay.Size = New System.Drawing.Size(51, 13)
        Me.lblReservedNextDay.TabIndex = 128
        Me.lblReservedNextDay.Text = "Next Day"
        Me.lblReservedNextDay.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblReservedNextDay.Visible = False
        '
        'Label27
        '
        Me.Label27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoEllipsis = True
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.HighlightBorder = False
        Me.Label27.Location = New System.Drawing.Point(4, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(628, 2)
        Me.Label27.TabIndex = 126
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUpdateReservationStatus
        '
        Me.chkUpdateReservationStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUpdateReservationStatus.AutoEllipsis = True
        Me.chkUpdateReservationStatus.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUpdateReservationStatus.Location = New System.Drawing.Point(348, 68)
        Me.chkUpdateReservationStatus.Name = "chkUpdateReservationStatus"
        Me.chkUpdateReservationStatus.Size = New System.Drawing.Size(162, 24)
        Me.chkUpdateReservationStatus.TabIndex = 7
        Me.chkUpdateReservationStatus.Text = "Update Reservation Status:"
        '
        'calReconfirmDate
        '
        Me.calReconfirmDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.calReconfirmDate.BackColor = System.Drawing.SystemColors.Control
        Me.calReconfirmDate.BuildingID = 0
        Me.calReconfirmDate.DateFormat = Nothing
        Me.calReconfirmDate.DateSelected = New Date(CType(0, Long))
        Me.calReconfirmDate.Location = New System.Drawing.Point(496, 48)
        Me.calReconfirmDate.Name = "calReconfirmDate"
        Me.calReconfirmDate.Size = New System.Drawing.Size(116, 20)
        Me.calReconfirmDate.TabIndex = 6
        Me.calReconfirmDate.Tag = "StatusDate"
        '
        'timTimeBookingStart
        '
        Me.timTimeBookingStart.BackColor = System.Drawing.SystemColors.Control
        Me.timTimeBookingStart.DefaultTime = New Date(CType(0, Long))
        Me.timTimeBookingStart.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timTimeBookingStart.Location = New System.Drawing.Point(120, 44)
        Me.timTimeBookingStart.LockTimeSelection = False
        Me.timTimeBookingStart.Name = "timTimeBookingStart"
        Me.timTimeBookingStart.Size = New System.Drawing.Size(88, 20)
        Me.timTimeBookingStart.TabIndex = 2
        Me.timTimeBookingStart.Tag = "TimeBookingStart"
        Me.timTimeBookingStart.TimeFormat = Nothing
        Me.timTimeBookingStart.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timTimeBookingStart.TimeSelected = New Date(CType(0, Long))
        '
        'lblReconfirmDate
        '
        Me.lblReconfirmDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblReconfirmDate.AutoEllipsis = True
        Me.lblReconfirmDate.HighlightBorder = False
        Me.lblReconfirmDate.Location = New System.Drawing.Point(348, 48)
        Me.lblReconfirmDate.Name = "lblReconfirmDate"
        Me.lblReconfirmDate.Size = New System.Drawing.Size(148, 20)
        Me.lblReconfirmDate.TabIndex = 106
        Me.lblReconfirmDate.Text = "Reconfirm:"
        Me.lblReconfirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(220, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(22, 20)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "to"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoom
        '
        Me.pnlRoom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRoom.Controls.Add(Me.txtRoomDescription)
        Me.pnlRoom.Controls.Add(Me.lblTempRoomDescription)
        Me.pnlRoom.Controls.Add(Me.lblRoom)
        Me.pnlRoom.Controls.Add(Me.txtTempRoomDescription)
        Me.pnlRoom.Controls.Add(Me.btnSearchRoom)
        Me.pnlRoom.Location = New System.Drawing.Point(0, 84)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(340, 48)
        Me.pnlRoom.TabIndex = 4
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRoomDescription.Location = New System.Drawing.Point(120, 0)
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.ReadOnly = True
        Me.txtRoomDescription.Size = New System.Drawing.Size(184, 20)
        Me.txtRoomDescription.TabIndex = 0
        '
        'lblTempRoomDescription
        '
        Me.lblTempRoomDescription.AutoEllipsis = True
        Me.lblTempRoomDescription.Enabled = False
        Me.lblTempRoomDescription.HighlightBorder = False
        Me.lblTempRoomDescription.Location = New System.Drawing.Point(4, 24)
        Me.lblTempRoomDescription.Name = "lblTempRoomDescription"
        Me.lblTempRoomDescription.Size = New System.Drawing.Size(100, 20)
        Me.lblTempRoomDescription.TabIndex = 22
        Me.lblTempRoomDescription.Text = "Location:"
        Me.lblTempRoomDescription.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(4, 0)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(100, 20)
        Me.lblRoom.TabIndex = 14
        Me.lblRoom.Text = "Room:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTempRoomDescription
        '
        Me.txtTempRoomDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTempRoomDescription.Enabled = False
        Me.txtTempRoomDescription.Location = New System.Drawing.Point(120, 24)
        Me.txtTempRoomDescription.Name = "txtTempRoomDescription"
        Me.txtTempRoomDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtTempRoomDescription.Size = New System.Drawing.Size(184, 20)
        Me.txtTempRoomDescription.TabIndex = 2
        Me.txtTempRoomDescription.Tag = "TempRoomDescription"
        '
        'btnSearchRoom
        '
        Me.btnSearchRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchRoom.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearchRoom.Image = CType(resources.GetObject("btnSearchRoom.Image"), System.Drawing.Image)
        Me.btnSearchRoom.Location = New System.Drawing.Point(312, 0)
        Me.btnSearchRoom.Name = "btnSearchRoom"
        Me.btnSearchRoom.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchRoom.TabIndex = 1
        '
        'timTimeBookingEnd
        '
        Me.timTimeBookingEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timTimeBookingEnd.DefaultTime = New Date(CType(0, Long))
        Me.timTimeBookingEnd.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timTimeBookingEnd.Location = New System.Drawing.Point(248, 44)
        Me.timTimeBookingEnd.LockTimeSelection = False
        Me.timTimeBookingEnd.Name = "timTimeBookingEnd"
        Me.timTimeBookingEnd.Size = New System.Drawing.Size(88, 20)
        Me.timTimeBookingEnd.TabIndex = 3
        Me.timTimeBookingEnd.Tag = "TimeBookingEnd"
        Me.timTimeBookingEnd.TimeFormat = Nothing
        Me.timTimeBookingEnd.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timTimeBookingEnd.TimeSelected = New Date(CType(0, Long))
        '
        'lblDate
        '
        Me.lblDate.AutoEllipsis = True
        Me.lblDate.HighlightBorder = False
        Me.lblDate.Location = New System.Drawing.Point(4, 20)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(100, 20)
        Me.lblDate.TabIndex = 92
        Me.lblDate.Text = "Date:"
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblReservedTime
        '
        Me.lblReservedTime.AutoEllipsis = True
        Me.lblReservedTime.HighlightBorder = False
        Me.lblReservedTime.Location = New System.Drawing.Point(4, 44)
        Me.lblReservedTime.Name = "lblReservedTime"
        Me.lblReservedTime.Size = New System.Drawing.Size(100, 20)
        Me.lblReservedTime.TabIndex = 94
        Me.lblReservedTime.Text = "Reserved:"
        Me.lblReservedTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblHoliday
        '
        Me.lblHoliday.ActiveLinkColor = System.Drawing.Color.Blue
        Me.lblHoliday.ForeColor = System.Drawing.Color.Green
        Me.lblHoliday.LinkArea = New System.Windows.Forms.LinkArea(0, 0)
        Me.lblHoliday.LinkColor = System.Drawing.Color.Green
        Me.lblHoliday.Location = New System.Drawing.Point(240, 24)
        Me.lblHoliday.Name = "lblHoliday"
        Me.lblHoliday.Size = New System.Drawing.Size(100, 16)
        Me.lblHoliday.TabIndex = 1
        Me.lblHoliday.Text = "(Multiple Holidays)"
        Me.lblHoliday.VisitedLinkColor = System.Drawing.Color.Green
        '
        'calDate
        '
        Me.calDate.BackColor = System.Drawing.SystemColors.Control
        Me.calDate.BuildingID = 0
        Me.calDate.DateFormat = Nothing
        Me.calDate.DateSelected = New Date(CType(0, Long))
        Me.calDate.Location = New System.Drawing.Point(120, 20)
        Me.calDate.Name = "calDate"
        Me.calDate.Size = New System.Drawing.Size(116, 20)
        Me.calDate.TabIndex = 0
        Me.calDate.Tag = "BookingDate"
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.Highlight
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(8, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 20)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = "Copy Booking to:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExistingReservation
        '
        Me.txtExistingReservation.Location = New System.Drawing.Point(392, 8)
        Me.txtExistingReservation.Name = "txtExistingReservation"
        Me.txtExistingReservation.Size = New System.Drawing.Size(112, 20)
        Me.txtExistingReservation.TabIndex = 0
        '
        'rdoExistingReservation
        '
        Me.rdoExistingReservation.Checked = True
        Me.rdoExistingReservation.Location = New System.Drawing.Point(252, 8)
        Me.rdoExistingReservation.Name = "rdoExistingReservation"
        Me.rdoExistingReservation.Size = New System.Drawing.Size(136, 24)
        Me.rdoExistingReservation.TabIndex = 133
        Me.rdoExistingReservation.TabStop = True
        Me.rdoExistingReservation.Text = "Existing Reservation"
        '
        'rdoNewReservation
        '
        Me.rdoNewReservation.Location = New System.Drawing.Point(112, 8)
        Me.rdoNewReservation.Name = "rdoNewReservation"
        Me.rdoNewReservation.Size = New System.Drawing.Size(136, 24)
        Me.rdoNewReservation.TabIndex = 132
        Me.rdoNewReservation.Text = "New Reservation"
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoEllipsis = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(4, 32)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(640, 2)
        Me.Label5.TabIndex = 135
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrSetStatus
        '
        Me.tmrSetStatus.Interval = 1
        '
        'frmCopyBooking
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(648, 498)
        Me.Controls.Add(Me.pnlWizard1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label10)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(656, 528)
        Me.Name = "frmCopyBooking"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Copy Booking"
        Me.pnlWizard1.ResumeLayout(False)
        Me.pnlWizard1.PerformLayout()
        CType(Me.dgvBookingDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBookingNonCritical.ResumeLayout(False)
        Me.pnlBookingNonCritical.PerformLayout()
        Me.pnlBookingCritical.ResumeLayout(False)
        Me.pnlBookingCritical.PerformLayout()
        Me.pnlRoom.ResumeLayout(False)
        Me.pnlRoom.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents pnlWizard1 As System.Windows.Forms.Panel
    Friend WithEvents pnlBookingNonCritical As System.Windows.Forms.Panel
    Friend WithEvents txtAttendance As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents lblEventStartNextDay As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventEndNextDay As TELLERA.Common.Controls.Label
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents timEventStart As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents lblAttendance As TELLERA.Common.Controls.Label
    Friend WithEvents lblEvent As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label43 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label42 As TELLERA.Common.Controls.Label
    Friend WithEvents cboSetupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Label32 As TELLERA.Common.Controls.Label
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventTime As TELLERA.Common.Controls.Label
    Friend WithEvents cboEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents timEventEnd As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents txtEventName As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtSetupCount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents pnlBookingCritical As System.Windows.Forms.Panel
    Friend WithEvents lblStatus As TELLERA.Common.Controls.Label
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label26 As TELLERA.Common.Controls.Label
    Friend WithEvents lblReservedNextDay As TELLERA.Common.Controls.Label
    Friend WithEvents Label27 As TELLERA.Common.Controls.Label
    Friend WithEvents chkUpdateReservationStatus As TELLERA.Common.Controls.CheckBox
    Friend WithEvents calReconfirmDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents timTimeBookingStart As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents lblReconfirmDate As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlRoom As System.Windows.Forms.Panel
    Friend WithEvents txtRoomDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblTempRoomDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoom As TELLERA.Common.Controls.Label
    Friend WithEvents txtTempRoomDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents btnSearchRoom As TELLERA.Common.Controls.SearchButton
    Friend WithEvents timTimeBookingEnd As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents lblDate As TELLERA.Common.Controls.Label
    Friend WithEvents lblReservedTime As TELLERA.Common.Controls.Label
    Friend WithEvents lblHoliday As System.Windows.Forms.LinkLabel
    Friend WithEvents calDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoExistingReservation As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoNewReservation As TELLERA.Common.Controls.RadioButton
    Friend WithEvents lblCopyReservationBookingDetails As TELLERA.Common.Controls.Label
    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents txtExistingReservation As System.Windows.Forms.TextBox
    Friend WithEvents tmrSetStatus As System.Windows.Forms.Timer
    Friend WithEvents tipHoliday As System.Windows.Forms.ToolTip
    Friend WithEvents dgvBookingDetails As TELLERA.Common.Controls.DataGridView
    Friend WithEvents btnUnselectAll As TELLERA.Common.Controls.Button
    Friend WithEvents btnSelectAll As TELLERA.Common.Controls.Button
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents chkCopyReminders As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkCopyComments As TELLERA.Common.Controls.CheckBox
End Class
