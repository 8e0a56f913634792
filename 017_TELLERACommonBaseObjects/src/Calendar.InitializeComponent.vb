Partial Class Calendar
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.pnlMonth = New System.Windows.Forms.Panel
        Me.lblYear = New TELLERA.Common.Controls.Label
        Me.lblForwardMonth = New TELLERA.Common.Controls.Label
        Me.lblForwardYear = New TELLERA.Common.Controls.Label
        Me.lblMonth = New TELLERA.Common.Controls.Label
        Me.lblBackMonth = New TELLERA.Common.Controls.Label
        Me.lblBackYear = New TELLERA.Common.Controls.Label
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.Label5 = New TELLERA.Common.Controls.Label
        Me.pnlCalendar = New System.Windows.Forms.Panel
        Me.pnlWeekDay7 = New System.Windows.Forms.Panel
        Me.lbl42 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay7Line5 = New TELLERA.Common.Controls.Label
        Me.lbl35 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay7Line4 = New TELLERA.Common.Controls.Label
        Me.lbl28 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay7Line3 = New TELLERA.Common.Controls.Label
        Me.lbl21 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay7Line2 = New TELLERA.Common.Controls.Label
        Me.lbl14 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay7Line1 = New TELLERA.Common.Controls.Label
        Me.lbl07 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay7Line0 = New TELLERA.Common.Controls.Label
        Me.lblWeekDayLine6 = New TELLERA.Common.Controls.Label
        Me.pnlWeekDay6 = New System.Windows.Forms.Panel
        Me.lbl41 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay6Line5 = New TELLERA.Common.Controls.Label
        Me.lbl34 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay6Line4 = New TELLERA.Common.Controls.Label
        Me.lbl27 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay6Line3 = New TELLERA.Common.Controls.Label
        Me.lbl20 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay6Line2 = New TELLERA.Common.Controls.Label
        Me.lbl13 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay6Line1 = New TELLERA.Common.Controls.Label
        Me.lbl06 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay6Line0 = New TELLERA.Common.Controls.Label
        Me.lblWeekDayLine5 = New TELLERA.Common.Controls.Label
        Me.pnlWeekDay5 = New System.Windows.Forms.Panel
        Me.lbl40 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay5Line5 = New TELLERA.Common.Controls.Label
        Me.lbl33 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay5Line4 = New TELLERA.Common.Controls.Label
        Me.lbl26 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay5Line3 = New TELLERA.Common.Controls.Label
        Me.lbl19 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay5Line2 = New TELLERA.Common.Controls.Label
        Me.lbl12 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay5Line1 = New TELLERA.Common.Controls.Label
        Me.lbl05 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay5Line0 = New TELLERA.Common.Controls.Label
        Me.lblWeekDayLine4 = New TELLERA.Common.Controls.Label
        Me.pnlWeekDay4 = New System.Windows.Forms.Panel
        Me.lbl39 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay4Line5 = New TELLERA.Common.Controls.Label
        Me.lbl32 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay4Line4 = New TELLERA.Common.Controls.Label
        Me.lbl25 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay4Line3 = New TELLERA.Common.Controls.Label
        Me.lbl18 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay4Line2 = New TELLERA.Common.Controls.Label
        Me.lbl11 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay4Line1 = New TELLERA.Common.Controls.Label
        Me.lbl04 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay4Line0 = New TELLERA.Common.Controls.Label
        Me.lblWeekDayLine3 = New TELLERA.Common.Controls.Label
        Me.pnlWeekDay3 = New System.Windows.Forms.Panel
        Me.lbl38 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay3Line5 = New TELLERA.Common.Controls.Label
        Me.lbl31 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay3Line4 = New TELLERA.Common.Controls.Label
        Me.lbl24 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay3Line3 = New TELLERA.Common.Controls.Label
        Me.lbl17 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay3Line2 = New TELLERA.Common.Controls.Label
        Me.lbl10 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay3Line1 = New TELLERA.Common.Controls.Label
        Me.lbl03 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay3Line0 = New TELLERA.Common.Controls.Label
        Me.lblWeekDayLine2 = New TELLERA.Common.Controls.Label
        Me.pnlWeekDay2 = New System.Windows.Forms.Panel
        Me.lbl37 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay2Line5 = New TELLERA.Common.Controls.Label
        Me.lbl30 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay2Line4 = New TELLERA.Common.Controls.Label
        Me.lbl23 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay2Line3 = New TELLERA.Common.Controls.Label
        Me.lbl16 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay2Line2 = New TELLERA.Common.Controls.Label
        Me.lbl09 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay2Line1 = New TELLERA.Common.Controls.Label
        Me.lbl02 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay2Line0 = New TELLERA.Common.Controls.Label
        Me.lblWeekDayLine1 = New TELLERA.Common.Controls.Label
        Me.pnlWeekDay1 = New System.Windows.Forms.Panel
        Me.lbl36 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay1Line5 = New TELLERA.Common.Controls.Label
        Me.lbl29 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay1Line4 = New TELLERA.Common.Controls.Label
        Me.lbl22 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay1Line3 = New TELLERA.Common.Controls.Label
        Me.lbl15 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay1Line2 = New TELLERA.Common.Controls.Label
        Me.lbl08 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay1Line1 = New TELLERA.Common.Controls.Label
        Me.lbl01 = New System.Windows.Forms.LinkLabel
        Me.lblWeekDay1Line0 = New TELLERA.Common.Controls.Label
        Me.lblWeekDayLine0 = New TELLERA.Common.Controls.Label
        Me.pnlWeekButtons = New System.Windows.Forms.Panel
        Me.lblWeek6 = New TELLERA.Common.Controls.Label
        Me.lblWeekLine5 = New TELLERA.Common.Controls.Label
        Me.lblWeek5 = New TELLERA.Common.Controls.Label
        Me.lblWeekLine4 = New TELLERA.Common.Controls.Label
        Me.lblWeek4 = New TELLERA.Common.Controls.Label
        Me.lblWeekLine3 = New TELLERA.Common.Controls.Label
        Me.lblWeek3 = New TELLERA.Common.Controls.Label
        Me.lblWeekLine2 = New TELLERA.Common.Controls.Label
        Me.lblWeek2 = New TELLERA.Common.Controls.Label
        Me.lblWeekLine1 = New TELLERA.Common.Controls.Label
        Me.lblWeek1 = New TELLERA.Common.Controls.Label
        Me.lblWeekLine0 = New TELLERA.Common.Controls.Label
        Me.lblWeeksLine = New TELLERA.Common.Controls.Label
        Me.pnlWeekDayHeader = New System.Windows.Forms.Panel
        Me.pnlDayNames = New System.Windows.Forms.Panel
        Me.lblDayName7 = New TELLERA.Common.Controls.Label
        Me.lblDayNameLine6 = New TELLERA.Common.Controls.Label
        Me.lblDayName6 = New TELLERA.Common.Controls.Label
        Me.lblDayNameLine5 = New TELLERA.Common.Controls.Label
        Me.lblDayName5 = New TELLERA.Common.Controls.Label
        Me.lblDayNameLine4 = New TELLERA.Common.Controls.Label
        Me.lblDayName4 = New TELLERA.Common.Controls.Label
        Me.lblDayNameLine3 = New TELLERA.Common.Controls.Label
        Me.lblDayName3 = New TELLERA.Common.Controls.Label
        Me.lblDayNameLine2 = New TELLERA.Common.Controls.Label
        Me.lblDayName2 = New TELLERA.Common.Controls.Label
        Me.lblDayNameLine1 = New TELLERA.Common.Controls.Label
        Me.lblDayName1 = New TELLERA.Common.Controls.Label
        Me.lblDayNameLine0 = New TELLERA.Common.Controls.Label
        Me.lblSelectMonth = New TELLERA.Common.Controls.Label
        Me.lblSelectMonthLine0 = New TELLERA.Common.Controls.Label
        Me.lblWeekDayHeaderLine0 = New TELLERA.Common.Controls.Label
        Me.ctxMonthYear = New System.Windows.Forms.ContextMenu
        Me.tmrNavigate = New System.Windows.Forms.Timer(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.Label8 = New TELLERA.Common.Controls.Label
        Me.pnlBase = New System.Windows.Forms.Panel
        Me.tipHoliday = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlMonth.SuspendLayout()
        Me.pnlCalendar.SuspendLayout()
        Me.pnlWeekDay7.SuspendLayout()
        Me.pnlWeekDay6.SuspendLayout()
        Me.pnlWeekDay5.SuspendLayout()
        Me.pnlWeekDay4.SuspendLayout()
        Me.pnlWeekDay3.SuspendLayout()
        Me.pnlWeekDay2.SuspendLayout()
        Me.pnlWeekDay1.SuspendLayout()
        Me.pnlWeekButtons.SuspendLayout()
        Me.pnlWeekDayHeader.SuspendLayout()
        Me.pnlDayNames.SuspendLayout()
        Me.pnlBase.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label1.Location = New System.Drawing.Point(0, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(368, 2)
        Me.Label1.TabIndex = 120
        '
        'pnlMonth
        '
        Me.pnlMonth.Controls.Add(Me.lblYear)
        Me.pnlMonth.Controls.Add(Me.lblForwardMonth)
        Me.pnlMonth.Controls.Add(Me.lblForwardYear)
        Me.pnlMonth.Controls.Add(Me.lblMonth)
        Me.pnlMonth.Controls.Add(Me.lblBackMonth)
        Me.pnlMonth.Controls.Add(Me.lblBackYear)
        Me.pnlMonth.Controls.Add(Me.Label4)
        Me.pnlMonth.Controls.Add(Me.Label5)
        Me.pnlMonth.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlMonth.Location = New System.Drawing.Point(0, 2)
        Me.pnlMonth.Name = "pnlMonth"
        Me.pnlMonth.Size = New System.Drawing.Size(368, 24)
        Me.pnlMonth.TabIndex = 119
        '
        'lblYear
        '
        Me.lblYear.BackColor = System.Drawing.SystemColors.Control
        Me.lblYear.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblYear.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblYear.Location = New System.Drawing.Point(262, 0)
        Me.lblYear.Name = "lblYear"
        Me.lblYear.Size = New System.Drawing.Size(48, 24)
        Me.lblYear.TabIndex = 64
        Me.lblYear.Text = "2002"
        Me.lblYear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblForwardMonth
        '
        Me.lblForwardMonth.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblForwardMonth.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardMonth.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblForwardMonth.Location = New System.Drawing.Point(310, 0)
        Me.lblForwardMonth.Name = "lblForwardMonth"
        Me.lblForwardMonth.Size = New System.Drawing.Size(24, 24)
        Me.lblForwardMonth.TabIndex = 67
        Me.lblForwardMonth.Text = ">"
        Me.lblForwardMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblForwardYear
        '
        Me.lblForwardYear.Dock = System.Windows.Forms.DockStyle.Right
        Me.lblForwardYear.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForwardYear.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblForwardYear.Location = New System.Drawing.Point(334, 0)
        Me.lblForwardYear.Name = "lblForwardYear"
        Me.lblForwardYear.Size = New System.Drawing.Size(32, 24)
        Me.lblForwardYear.TabIndex = 68
        Me.lblForwardYear.Text = ">>"
        Me.lblForwardYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMonth
        '
        Me.lblMonth.BackColor = System.Drawing.SystemColors.Control
        Me.lblMonth.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblMonth.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMonth.Location = New System.Drawing.Point(58, 0)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(152, 24)
        Me.lblMonth.TabIndex = 61
        Me.lblMonth.Text = "September"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBackMonth
        '
        Me.lblBackMonth.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBackMonth.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackMonth.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBackMonth.Location = New System.Drawing.Point(34, 0)
        Me.lblBackMonth.Name = "lblBackMonth"
        Me.lblBackMonth.Size = New System.Drawing.Size(24, 24)
        Me.lblBackMonth.TabIndex = 65
        Me.lblBackMonth.Text = "<"
        Me.lblBackMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBackYear
        '
        Me.lblBackYear.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblBackYear.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackYear.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBackYear.Location = New System.Drawing.Point(2, 0)
        Me.lblBackYear.Name = "lblBackYear"
        Me.lblBackYear.Size = New System.Drawing.Size(32, 24)
        Me.lblBackYear.TabIndex = 66
        Me.lblBackYear.Text = "<<"
        Me.lblBackYear.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Label4.Location = New System.Drawing.Point(0, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(2, 24)
        Me.Label4.TabIndex = 153
        '
        'Label5
        '
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label5.Location = New System.Drawing.Point(366, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2, 24)
        Me.Label5.TabIndex = 154
        '
        'pnlCalendar
        '
        Me.pnlCalendar.Controls.Add(Me.pnlWeekDay7)
        Me.pnlCalendar.Controls.Add(Me.lblWeekDayLine6)
        Me.pnlCalendar.Controls.Add(Me.pnlWeekDay6)
        Me.pnlCalendar.Controls.Add(Me.lblWeekDayLine5)
        Me.pnlCalendar.Controls.Add(Me.pnlWeekDay5)
        Me.pnlCalendar.Controls.Add(Me.lblWeekDayLine4)
        Me.pnlCalendar.Controls.Add(Me.pnlWeekDay4)
        Me.pnlCalendar.Controls.Add(Me.lblWeekDayLine3)
        Me.pnlCalendar.Controls.Add(Me.pnlWeekDay3)
        Me.pnlCalendar.Controls.Add(Me.lblWeekDayLine2)
        Me.pnlCalendar.Controls.Add(Me.pnlWeekDay2)
        Me.pnlCalendar.Controls.Add(Me.lblWeekDayLine1)
        Me.pnlCalendar.Controls.Add(Me.pnlWeekDay1)
        Me.pnlCalendar.Controls.Add(Me.lblWeekDayLine0)
        Me.pnlCalendar.Controls.Add(Me.pnlWeekButtons)
        Me.pnlCalendar.Controls.Add(Me.lblWeeksLine)
        Me.pnlCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlCalendar.Location = New System.Drawing.Point(0, 24)
        Me.pnlCalendar.Name = "pnlCalendar"
        Me.pnlCalendar.Size = New System.Drawing.Size(367, 299)
        Me.pnlCalendar.TabIndex = 129
        '
        'pnlWeekDay7
        '
        Me.pnlWeekDay7.Controls.Add(Me.lbl42)
        Me.pnlWeekDay7.Controls.Add(Me.lblWeekDay7Line5)
        Me.pnlWeekDay7.Controls.Add(Me.lbl35)
        Me.pnlWeekDay7.Controls.Add(Me.lblWeekDay7Line4)
        Me.pnlWeekDay7.Controls.Add(Me.lbl28)
        Me.pnlWeekDay7.Controls.Add(Me.lblWeekDay7Line3)
        Me.pnlWeekDay7.Controls.Add(Me.lbl21)
        Me.pnlWeekDay7.Controls.Add(Me.lblWeekDay7Line2)
        Me.pnlWeekDay7.Controls.Add(Me.lbl14)
        Me.pnlWeekDay7.Controls.Add(Me.lblWeekDay7Line1)
        Me.pnlWeekDay7.Controls.Add(Me.lbl07)
        Me.pnlWeekDay7.Controls.Add(Me.lblWeekDay7Line0)
        Me.pnlWeekDay7.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlWeekDay7.Location = New System.Drawing.Point(312, 0)
        Me.pnlWeekDay7.Name = "pnlWeekDay7"
        Me.pnlWeekDay7.Size = New System.Drawing.Size(48, 299)
        Me.pnlWeekDay7.TabIndex = 142
        '
        'lbl42
        '
        Me.lbl42.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl42.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl42.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl42.Location = New System.Drawing.Point(0, 246)
        Me.lbl42.Name = "lbl42"
        Me.lbl42.Size = New System.Drawing.Size(48, 48)
        Me.lbl42.TabIndex = 115
        Me.lbl42.TabStop = True
        Me.lbl42.Text = "42"
        Me.lbl42.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay7Line5
        '
        Me.lblWeekDay7Line5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay7Line5.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay7Line5.Location = New System.Drawing.Point(0, 245)
        Me.lblWeekDay7Line5.Name = "lblWeekDay7Line5"
        Me.lblWeekDay7Line5.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay7Line5.TabIndex = 163
        '
        'lbl35
        '
        Me.lbl35.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl35.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl35.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl35.Location = New System.Drawing.Point(0, 197)
        Me.lbl35.Name = "lbl35"
        Me.lbl35.Size = New System.Drawing.Size(48, 48)
        Me.lbl35.TabIndex = 108
        Me.lbl35.TabStop = True
        Me.lbl35.Text = "35"
        Me.lbl35.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay7Line4
        '
        Me.lblWeekDay7Line4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay7Line4.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay7Line4.Location = New System.Drawing.Point(0, 196)
        Me.lblWeekDay7Line4.Name = "lblWeekDay7Line4"
        Me.lblWeekDay7Line4.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay7Line4.TabIndex = 162
        '
        'lbl28
        '
        Me.lbl28.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl28.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl28.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl28.Location = New System.Drawing.Point(0, 148)
        Me.lbl28.Name = "lbl28"
        Me.lbl28.Size = New System.Drawing.Size(48, 48)
        Me.lbl28.TabIndex = 101
        Me.lbl28.TabStop = True
        Me.lbl28.Text = "28"
        Me.lbl28.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay7Line3
        '
        Me.lblWeekDay7Line3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay7Line3.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay7Line3.Location = New System.Drawing.Point(0, 147)
        Me.lblWeekDay7Line3.Name = "lblWeekDay7Line3"
        Me.lblWeekDay7Line3.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay7Line3.TabIndex = 161
        '
        'lbl21
        '
        Me.lbl21.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl21.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl21.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl21.Location = New System.Drawing.Point(0, 99)
        Me.lbl21.Name = "lbl21"
        Me.lbl21.Size = New System.Drawing.Size(48, 48)
        Me.lbl21.TabIndex = 94
        Me.lbl21.TabStop = True
        Me.lbl21.Text = "21"
        Me.lbl21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay7Line2
        '
        Me.lblWeekDay7Line2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay7Line2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay7Line2.Location = New System.Drawing.Point(0, 98)
        Me.lblWeekDay7Line2.Name = "lblWeekDay7Line2"
        Me.lblWeekDay7Line2.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay7Line2.TabIndex = 160
        '
        'lbl14
        '
        Me.lbl14.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl14.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl14.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl14.Location = New System.Drawing.Point(0, 50)
        Me.lbl14.Name = "lbl14"
        Me.lbl14.Size = New System.Drawing.Size(48, 48)
        Me.lbl14.TabIndex = 87
        Me.lbl14.TabStop = True
        Me.lbl14.Text = "14"
        Me.lbl14.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay7Line1
        '
        Me.lblWeekDay7Line1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay7Line1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay7Line1.Location = New System.Drawing.Point(0, 49)
        Me.lblWeekDay7Line1.Name = "lblWeekDay7Line1"
        Me.lblWeekDay7Line1.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay7Line1.TabIndex = 159
        '
        'lbl07
        '
        Me.lbl07.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl07.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl07.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl07.Location = New System.Drawing.Point(0, 1)
        Me.lbl07.Name = "lbl07"
        Me.lbl07.Size = New System.Drawing.Size(48, 48)
        Me.lbl07.TabIndex = 80
        Me.lbl07.TabStop = True
        Me.lbl07.Text = "7"
        Me.lbl07.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay7Line0
        '
        Me.lblWeekDay7Line0.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWeekDay7Line0.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay7Line0.Location = New System.Drawing.Point(0, 0)
        Me.lblWeekDay7Line0.Name = "lblWeekDay7Line0"
        Me.lblWeekDay7Line0.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay7Line0.TabIndex = 158
        '
        'lblWeekDayLine6
        '
        Me.lblWeekDayLine6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDayLine6.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblWeekDayLine6.Location = New System.Drawing.Point(311, 0)
        Me.lblWeekDayLine6.Name = "lblWeekDayLine6"
        Me.lblWeekDayLine6.Size = New System.Drawing.Size(1, 299)
        Me.lblWeekDayLine6.TabIndex = 150
        '
        'pnlWeekDay6
        '
        Me.pnlWeekDay6.Controls.Add(Me.lbl41)
        Me.pnlWeekDay6.Controls.Add(Me.lblWeekDay6Line5)
        Me.pnlWeekDay6.Controls.Add(Me.lbl34)
        Me.pnlWeekDay6.Controls.Add(Me.lblWeekDay6Line4)
        Me.pnlWeekDay6.Controls.Add(Me.lbl27)
        Me.pnlWeekDay6.Controls.Add(Me.lblWeekDay6Line3)
        Me.pnlWeekDay6.Controls.Add(Me.lbl20)
        Me.pnlWeekDay6.Controls.Add(Me.lblWeekDay6Line2)
        Me.pnlWeekDay6.Controls.Add(Me.lbl13)
        Me.pnlWeekDay6.Controls.Add(Me.lblWeekDay6Line1)
        Me.pnlWeekDay6.Controls.Add(Me.lbl06)
        Me.pnlWeekDay6.Controls.Add(Me.lblWeekDay6Line0)
        Me.pnlWeekDay6.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlWeekDay6.Location = New System.Drawing.Point(263, 0)
        Me.pnlWeekDay6.Name = "pnlWeekDay6"
        Me.pnlWeekDay6.Size = New System.Drawing.Size(48, 299)
        Me.pnlWeekDay6.TabIndex = 141
        '
        'lbl41
        '
        Me.lbl41.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl41.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl41.Location = New System.Drawing.Point(0, 246)
        Me.lbl41.Name = "lbl41"
        Me.lbl41.Size = New System.Drawing.Size(48, 48)
        Me.lbl41.TabIndex = 114
        Me.lbl41.TabStop = True
        Me.lbl41.Text = "41"
        Me.lbl41.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay6Line5
        '
        Me.lblWeekDay6Line5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay6Line5.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay6Line5.Location = New System.Drawing.Point(0, 245)
        Me.lblWeekDay6Line5.Name = "lblWeekDay6Line5"
        Me.lblWeekDay6Line5.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay6Line5.TabIndex = 156
        '
        'lbl34
        '
        Me.lbl34.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl34.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl34.Location = New System.Drawing.Point(0, 197)
        Me.lbl34.Name = "lbl34"
        Me.lbl34.Size = New System.Drawing.Size(48, 48)
        Me.lbl34.TabIndex = 107
        Me.lbl34.TabStop = True
        Me.lbl34.Text = "34"
        Me.lbl34.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay6Line4
        '
        Me.lblWeekDay6Line4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay6Line4.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay6Line4.Location = New System.Drawing.Point(0, 196)
        Me.lblWeekDay6Line4.Name = "lblWeekDay6Line4"
        Me.lblWeekDay6Line4.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay6Line4.TabIndex = 155
        '
        'lbl27
        '
        Me.lbl27.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl27.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl27.Location = New System.Drawing.Point(0, 148)
        Me.lbl27.Name = "lbl27"
        Me.lbl27.Size = New System.Drawing.Size(48, 48)
        Me.lbl27.TabIndex = 100
        Me.lbl27.TabStop = True
        Me.lbl27.Text = "27"
        Me.lbl27.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay6Line3
        '
        Me.lblWeekDay6Line3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay6Line3.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay6Line3.Location = New System.Drawing.Point(0, 147)
        Me.lblWeekDay6Line3.Name = "lblWeekDay6Line3"
        Me.lblWeekDay6Line3.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay6Line3.TabIndex = 154
        '
        'lbl20
        '
        Me.lbl20.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl20.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl20.Location = New System.Drawing.Point(0, 99)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(48, 48)
        Me.lbl20.TabIndex = 93
        Me.lbl20.TabStop = True
        Me.lbl20.Text = "20"
        Me.lbl20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay6Line2
        '
        Me.lblWeekDay6Line2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay6Line2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay6Line2.Location = New System.Drawing.Point(0, 98)
        Me.lblWeekDay6Line2.Name = "lblWeekDay6Line2"
        Me.lblWeekDay6Line2.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay6Line2.TabIndex = 153
        '
        'lbl13
        '
        Me.lbl13.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl13.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl13.Location = New System.Drawing.Point(0, 50)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(48, 48)
        Me.lbl13.TabIndex = 86
        Me.lbl13.TabStop = True
        Me.lbl13.Text = "13"
        Me.lbl13.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay6Line1
        '
        Me.lblWeekDay6Line1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay6Line1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay6Line1.Location = New System.Drawing.Point(0, 49)
        Me.lblWeekDay6Line1.Name = "lblWeekDay6Line1"
        Me.lblWeekDay6Line1.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay6Line1.TabIndex = 152
        '
        'lbl06
        '
        Me.lbl06.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl06.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl06.Location = New System.Drawing.Point(0, 1)
        Me.lbl06.Name = "lbl06"
        Me.lbl06.Size = New System.Drawing.Size(48, 48)
        Me.lbl06.TabIndex = 79
        Me.lbl06.TabStop = True
        Me.lbl06.Text = "6"
        Me.lbl06.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay6Line0
        '
        Me.lblWeekDay6Line0.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWeekDay6Line0.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay6Line0.Location = New System.Drawing.Point(0, 0)
        Me.lblWeekDay6Line0.Name = "lblWeekDay6Line0"
        Me.lblWeekDay6Line0.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay6Line0.TabIndex = 151
        '
        'lblWeekDayLine5
        '
        Me.lblWeekDayLine5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDayLine5.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblWeekDayLine5.Location = New System.Drawing.Point(262, 0)
        Me.lblWeekDayLine5.Name = "lblWeekDayLine5"
        Me.lblWeekDayLine5.Size = New System.Drawing.Size(1, 299)
        Me.lblWeekDayLine5.TabIndex = 149
        '
        'pnlWeekDay5
        '
        Me.pnlWeekDay5.Controls.Add(Me.lbl40)
        Me.pnlWeekDay5.Controls.Add(Me.lblWeekDay5Line5)
        Me.pnlWeekDay5.Controls.Add(Me.lbl33)
        Me.pnlWeekDay5.Controls.Add(Me.lblWeekDay5Line4)
        Me.pnlWeekDay5.Controls.Add(Me.lbl26)
        Me.pnlWeekDay5.Controls.Add(Me.lblWeekDay5Line3)
        Me.pnlWeekDay5.Controls.Add(Me.lbl19)
        Me.pnlWeekDay5.Controls.Add(Me.lblWeekDay5Line2)
        Me.pnlWeekDay5.Controls.Add(Me.lbl12)
        Me.pnlWeekDay5.Controls.Add(Me.lblWeekDay5Line1)
        Me.pnlWeekDay5.Controls.Add(Me.lbl05)
        Me.pnlWeekDay5.Controls.Add(Me.lblWeekDay5Line0)
        Me.pnlWeekDay5.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlWeekDay5.Location = New System.Drawing.Point(214, 0)
        Me.pnlWeekDay5.Name = "pnlWeekDay5"
        Me.pnlWeekDay5.Size = New System.Drawing.Size(48, 299)
        Me.pnlWeekDay5.TabIndex = 140
        '
        'lbl40
        '
        Me.lbl40.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl40.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl40.Location = New System.Drawing.Point(0, 246)
        Me.lbl40.Name = "lbl40"
        Me.lbl40.Size = New System.Drawing.Size(48, 48)
        Me.lbl40.TabIndex = 113
        Me.lbl40.TabStop = True
        Me.lbl40.Text = "40"
        Me.lbl40.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay5Line5
        '
        Me.lblWeekDay5Line5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay5Line5.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay5Line5.Location = New System.Drawing.Point(0, 245)
        Me.lblWeekDay5Line5.Name = "lblWeekDay5Line5"
        Me.lblWeekDay5Line5.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay5Line5.TabIndex = 149
        '
        'lbl33
        '
        Me.lbl33.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl33.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl33.Location = New System.Drawing.Point(0, 197)
        Me.lbl33.Name = "lbl33"
        Me.lbl33.Size = New System.Drawing.Size(48, 48)
        Me.lbl33.TabIndex = 106
        Me.lbl33.TabStop = True
        Me.lbl33.Text = "33"
        Me.lbl33.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay5Line4
        '
        Me.lblWeekDay5Line4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay5Line4.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay5Line4.Location = New System.Drawing.Point(0, 196)
        Me.lblWeekDay5Line4.Name = "lblWeekDay5Line4"
        Me.lblWeekDay5Line4.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay5Line4.TabIndex = 148
        '
        'lbl26
        '
        Me.lbl26.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl26.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl26.Location = New System.Drawing.Point(0, 148)
        Me.lbl26.Name = "lbl26"
        Me.lbl26.Size = New System.Drawing.Size(48, 48)
        Me.lbl26.TabIndex = 99
        Me.lbl26.TabStop = True
        Me.lbl26.Text = "26"
        Me.lbl26.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay5Line3
        '
        Me.lblWeekDay5Line3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay5Line3.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay5Line3.Location = New System.Drawing.Point(0, 147)
        Me.lblWeekDay5Line3.Name = "lblWeekDay5Line3"
        Me.lblWeekDay5Line3.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay5Line3.TabIndex = 147
        '
        'lbl19
        '
        Me.lbl19.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl19.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl19.Location = New System.Drawing.Point(0, 99)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(48, 48)
        Me.lbl19.TabIndex = 92
        Me.lbl19.TabStop = True
        Me.lbl19.Text = "19"
        Me.lbl19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay5Line2
        '
        Me.lblWeekDay5Line2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay5Line2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay5Line2.Location = New System.Drawing.Point(0, 98)
        Me.lblWeekDay5Line2.Name = "lblWeekDay5Line2"
        Me.lblWeekDay5Line2.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay5Line2.TabIndex = 146
        '
        'lbl12
        '
        Me.lbl12.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl12.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.Location = New System.Drawing.Point(0, 50)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(48, 48)
        Me.lbl12.TabIndex = 85
        Me.lbl12.TabStop = True
        Me.lbl12.Text = "12"
        Me.lbl12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay5Line1
        '
        Me.lblWeekDay5Line1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay5Line1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay5Line1.Location = New System.Drawing.Point(0, 49)
        Me.lblWeekDay5Line1.Name = "lblWeekDay5Line1"
        Me.lblWeekDay5Line1.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay5Line1.TabIndex = 145
        '
        'lbl05
        '
        Me.lbl05.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl05.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl05.Location = New System.Drawing.Point(0, 1)
        Me.lbl05.Name = "lbl05"
        Me.lbl05.Size = New System.Drawing.Size(48, 48)
        Me.lbl05.TabIndex = 78
        Me.lbl05.TabStop = True
        Me.lbl05.Text = "5"
        Me.lbl05.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay5Line0
        '
        Me.lblWeekDay5Line0.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWeekDay5Line0.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay5Line0.Location = New System.Drawing.Point(0, 0)
        Me.lblWeekDay5Line0.Name = "lblWeekDay5Line0"
        Me.lblWeekDay5Line0.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay5Line0.TabIndex = 144
        '
        'lblWeekDayLine4
        '
        Me.lblWeekDayLine4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDayLine4.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblWeekDayLine4.Location = New System.Drawing.Point(213, 0)
        Me.lblWeekDayLine4.Name = "lblWeekDayLine4"
        Me.lblWeekDayLine4.Size = New System.Drawing.Size(1, 299)
        Me.lblWeekDayLine4.TabIndex = 148
        '
        'pnlWeekDay4
        '
        Me.pnlWeekDay4.Controls.Add(Me.lbl39)
        Me.pnlWeekDay4.Controls.Add(Me.lblWeekDay4Line5)
        Me.pnlWeekDay4.Controls.Add(Me.lbl32)
        Me.pnlWeekDay4.Controls.Add(Me.lblWeekDay4Line4)
        Me.pnlWeekDay4.Controls.Add(Me.lbl25)
        Me.pnlWeekDay4.Controls.Add(Me.lblWeekDay4Line3)
        Me.pnlWeekDay4.Controls.Add(Me.lbl18)
        Me.pnlWeekDay4.Controls.Add(Me.lblWeekDay4Line2)
        Me.pnlWeekDay4.Controls.Add(Me.lbl11)
        Me.pnlWeekDay4.Controls.Add(Me.lblWeekDay4Line1)
        Me.pnlWeekDay4.Controls.Add(Me.lbl04)
        Me.pnlWeekDay4.Controls.Add(Me.lblWeekDay4Line0)
        Me.pnlWeekDay4.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlWeekDay4.Location = New System.Drawing.Point(165, 0)
        Me.pnlWeekDay4.Name = "pnlWeekDay4"
        Me.pnlWeekDay4.Size = New System.Drawing.Size(48, 299)
        Me.pnlWeekDay4.TabIndex = 139
        '
        'lbl39
        '
        Me.lbl39.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl39.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl39.Location = New System.Drawing.Point(0, 246)
        Me.lbl39.Name = "lbl39"
        Me.lbl39.Size = New System.Drawing.Size(48, 48)
        Me.lbl39.TabIndex = 112
        Me.lbl39.TabStop = True
        Me.lbl39.Text = "39"
        Me.lbl39.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay4Line5
        '
        Me.lblWeekDay4Line5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay4Line5.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay4Line5.Location = New System.Drawing.Point(0, 245)
        Me.lblWeekDay4Line5.Name = "lblWeekDay4Line5"
        Me.lblWeekDay4Line5.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay4Line5.TabIndex = 142
        '
        'lbl32
        '
        Me.lbl32.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl32.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl32.Location = New System.Drawing.Point(0, 197)
        Me.lbl32.Name = "lbl32"
        Me.lbl32.Size = New System.Drawing.Size(48, 48)
        Me.lbl32.TabIndex = 105
        Me.lbl32.TabStop = True
        Me.lbl32.Text = "32"
        Me.lbl32.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay4Line4
        '
        Me.lblWeekDay4Line4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay4Line4.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay4Line4.Location = New System.Drawing.Point(0, 196)
        Me.lblWeekDay4Line4.Name = "lblWeekDay4Line4"
        Me.lblWeekDay4Line4.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay4Line4.TabIndex = 141
        '
        'lbl25
        '
        Me.lbl25.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl25.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl25.Location = New System.Drawing.Point(0, 148)
        Me.lbl25.Name = "lbl25"
        Me.lbl25.Size = New System.Drawing.Size(48, 48)
        Me.lbl25.TabIndex = 98
        Me.lbl25.TabStop = True
        Me.lbl25.Text = "25"
        Me.lbl25.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay4Line3
        '
        Me.lblWeekDay4Line3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay4Line3.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay4Line3.Location = New System.Drawing.Point(0, 147)
        Me.lblWeekDay4Line3.Name = "lblWeekDay4Line3"
        Me.lblWeekDay4Line3.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay4Line3.TabIndex = 140
        '
        'lbl18
        '
        Me.lbl18.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl18.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl18.Location = New System.Drawing.Point(0, 99)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(48, 48)
        Me.lbl18.TabIndex = 91
        Me.lbl18.TabStop = True
        Me.lbl18.Text = "18"
        Me.lbl18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay4Line2
        '
        Me.lblWeekDay4Line2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay4Line2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay4Line2.Location = New System.Drawing.Point(0, 98)
        Me.lblWeekDay4Line2.Name = "lblWeekDay4Line2"
        Me.lblWeekDay4Line2.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay4Line2.TabIndex = 139
        '
        'lbl11
        '
        Me.lbl11.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl11.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl11.Location = New System.Drawing.Point(0, 50)
        Me.lbl11.Name = "lbl11"
        Me.lbl11.Size = New System.Drawing.Size(48, 48)
        Me.lbl11.TabIndex = 84
        Me.lbl11.TabStop = True
        Me.lbl11.Text = "11"
        Me.lbl11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay4Line1
        '
        Me.lblWeekDay4Line1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay4Line1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay4Line1.Location = New System.Drawing.Point(0, 49)
        Me.lblWeekDay4Line1.Name = "lblWeekDay4Line1"
        Me.lblWeekDay4Line1.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay4Line1.TabIndex = 138
        '
        'lbl04
        '
        Me.lbl04.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl04.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl04.Location = New System.Drawing.Point(0, 1)
        Me.lbl04.Name = "lbl04"
        Me.lbl04.Size = New System.Drawing.Size(48, 48)
        Me.lbl04.TabIndex = 77
        Me.lbl04.TabStop = True
        Me.lbl04.Text = "4"
        Me.lbl04.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay4Line0
        '
        Me.lblWeekDay4Line0.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWeekDay4Line0.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay4Line0.Location = New System.Drawing.Point(0, 0)
        Me.lblWeekDay4Line0.Name = "lblWeekDay4Line0"
        Me.lblWeekDay4Line0.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay4Line0.TabIndex = 137
        '
        'lblWeekDayLine3
        '
        Me.lblWeekDayLine3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDayLine3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblWeekDayLine3.Location = New System.Drawing.Point(164, 0)
        Me.lblWeekDayLine3.Name = "lblWeekDayLine3"
        Me.lblWeekDayLine3.Size = New System.Drawing.Size(1, 299)
        Me.lblWeekDayLine3.TabIndex = 147
        '
        'pnlWeekDay3
        '
        Me.pnlWeekDay3.Controls.Add(Me.lbl38)
        Me.pnlWeekDay3.Controls.Add(Me.lblWeekDay3Line5)
        Me.pnlWeekDay3.Controls.Add(Me.lbl31)
        Me.pnlWeekDay3.Controls.Add(Me.lblWeekDay3Line4)
        Me.pnlWeekDay3.Controls.Add(Me.lbl24)
        Me.pnlWeekDay3.Controls.Add(Me.lblWeekDay3Line3)
        Me.pnlWeekDay3.Controls.Add(Me.lbl17)
        Me.pnlWeekDay3.Controls.Add(Me.lblWeekDay3Line2)
        Me.pnlWeekDay3.Controls.Add(Me.lbl10)
        Me.pnlWeekDay3.Controls.Add(Me.lblWeekDay3Line1)
        Me.pnlWeekDay3.Controls.Add(Me.lbl03)
        Me.pnlWeekDay3.Controls.Add(Me.lblWeekDay3Line0)
        Me.pnlWeekDay3.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlWeekDay3.Location = New System.Drawing.Point(116, 0)
        Me.pnlWeekDay3.Name = "pnlWeekDay3"
        Me.pnlWeekDay3.Size = New System.Drawing.Size(48, 299)
        Me.pnlWeekDay3.TabIndex = 138
        '
        'lbl38
        '
        Me.lbl38.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl38.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl38.Location = New System.Drawing.Point(0, 246)
        Me.lbl38.Name = "lbl38"
        Me.lbl38.Size = New System.Drawing.Size(48, 48)
        Me.lbl38.TabIndex = 111
        Me.lbl38.TabStop = True
        Me.lbl38.Text = "38"
        Me.lbl38.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay3Line5
        '
        Me.lblWeekDay3Line5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay3Line5.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay3Line5.Location = New System.Drawing.Point(0, 245)
        Me.lblWeekDay3Line5.Name = "lblWeekDay3Line5"
        Me.lblWeekDay3Line5.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay3Line5.TabIndex = 135
        '
        'lbl31
        '
        Me.lbl31.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl31.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl31.Location = New System.Drawing.Point(0, 197)
        Me.lbl31.Name = "lbl31"
        Me.lbl31.Size = New System.Drawing.Size(48, 48)
        Me.lbl31.TabIndex = 104
        Me.lbl31.TabStop = True
        Me.lbl31.Text = "31"
        Me.lbl31.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay3Line4
        '
        Me.lblWeekDay3Line4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay3Line4.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay3Line4.Location = New System.Drawing.Point(0, 196)
        Me.lblWeekDay3Line4.Name = "lblWeekDay3Line4"
        Me.lblWeekDay3Line4.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay3Line4.TabIndex = 134
        '
        'lbl24
        '
        Me.lbl24.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl24.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl24.Location = New System.Drawing.Point(0, 148)
        Me.lbl24.Name = "lbl24"
        Me.lbl24.Size = New System.Drawing.Size(48, 48)
        Me.lbl24.TabIndex = 97
        Me.lbl24.TabStop = True
        Me.lbl24.Text = "24"
        Me.lbl24.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay3Line3
        '
        Me.lblWeekDay3Line3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay3Line3.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay3Line3.Location = New System.Drawing.Point(0, 147)
        Me.lblWeekDay3Line3.Name = "lblWeekDay3Line3"
        Me.lblWeekDay3Line3.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay3Line3.TabIndex = 133
        '
        'lbl17
        '
        Me.lbl17.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl17.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl17.Location = New System.Drawing.Point(0, 99)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(48, 48)
        Me.lbl17.TabIndex = 90
        Me.lbl17.TabStop = True
        Me.lbl17.Text = "17"
        Me.lbl17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay3Line2
        '
        Me.lblWeekDay3Line2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay3Line2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay3Line2.Location = New System.Drawing.Point(0, 98)
        Me.lblWeekDay3Line2.Name = "lblWeekDay3Line2"
        Me.lblWeekDay3Line2.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay3Line2.TabIndex = 132
        '
        'lbl10
        '
        Me.lbl10.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl10.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl10.Location = New System.Drawing.Point(0, 50)
        Me.lbl10.Name = "lbl10"
        Me.lbl10.Size = New System.Drawing.Size(48, 48)
        Me.lbl10.TabIndex = 83
        Me.lbl10.TabStop = True
        Me.lbl10.Text = "10"
        Me.lbl10.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay3Line1
        '
        Me.lblWeekDay3Line1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay3Line1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay3Line1.Location = New System.Drawing.Point(0, 49)
        Me.lblWeekDay3Line1.Name = "lblWeekDay3Line1"
        Me.lblWeekDay3Line1.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay3Line1.TabIndex = 131
        '
        'lbl03
        '
        Me.lbl03.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl03.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl03.Location = New System.Drawing.Point(0, 1)
        Me.lbl03.Name = "lbl03"
        Me.lbl03.Size = New System.Drawing.Size(48, 48)
        Me.lbl03.TabIndex = 76
        Me.lbl03.TabStop = True
        Me.lbl03.Text = "3"
        Me.lbl03.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay3Line0
        '
        Me.lblWeekDay3Line0.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWeekDay3Line0.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay3Line0.Location = New System.Drawing.Point(0, 0)
        Me.lblWeekDay3Line0.Name = "lblWeekDay3Line0"
        Me.lblWeekDay3Line0.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay3Line0.TabIndex = 130
        '
        'lblWeekDayLine2
        '
        Me.lblWeekDayLine2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDayLine2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblWeekDayLine2.Location = New System.Drawing.Point(115, 0)
        Me.lblWeekDayLine2.Name = "lblWeekDayLine2"
        Me.lblWeekDayLine2.Size = New System.Drawing.Size(1, 299)
        Me.lblWeekDayLine2.TabIndex = 146
        '
        'pnlWeekDay2
        '
        Me.pnlWeekDay2.Controls.Add(Me.lbl37)
        Me.pnlWeekDay2.Controls.Add(Me.lblWeekDay2Line5)
        Me.pnlWeekDay2.Controls.Add(Me.lbl30)
        Me.pnlWeekDay2.Controls.Add(Me.lblWeekDay2Line4)
        Me.pnlWeekDay2.Controls.Add(Me.lbl23)
        Me.pnlWeekDay2.Controls.Add(Me.lblWeekDay2Line3)
        Me.pnlWeekDay2.Controls.Add(Me.lbl16)
        Me.pnlWeekDay2.Controls.Add(Me.lblWeekDay2Line2)
        Me.pnlWeekDay2.Controls.Add(Me.lbl09)
        Me.pnlWeekDay2.Controls.Add(Me.lblWeekDay2Line1)
        Me.pnlWeekDay2.Controls.Add(Me.lbl02)
        Me.pnlWeekDay2.Controls.Add(Me.lblWeekDay2Line0)
        Me.pnlWeekDay2.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlWeekDay2.Location = New System.Drawing.Point(67, 0)
        Me.pnlWeekDay2.Name = "pnlWeekDay2"
        Me.pnlWeekDay2.Size = New System.Drawing.Size(48, 299)
        Me.pnlWeekDay2.TabIndex = 137
        '
        'lbl37
        '
        Me.lbl37.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl37.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl37.Location = New System.Drawing.Point(0, 246)
        Me.lbl37.Name = "lbl37"
        Me.lbl37.Size = New System.Drawing.Size(48, 48)
        Me.lbl37.TabIndex = 110
        Me.lbl37.TabStop = True
        Me.lbl37.Text = "37"
        Me.lbl37.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay2Line5
        '
        Me.lblWeekDay2Line5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay2Line5.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay2Line5.Location = New System.Drawing.Point(0, 245)
        Me.lblWeekDay2Line5.Name = "lblWeekDay2Line5"
        Me.lblWeekDay2Line5.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay2Line5.TabIndex = 135
        '
        'lbl30
        '
        Me.lbl30.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl30.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl30.Location = New System.Drawing.Point(0, 197)
        Me.lbl30.Name = "lbl30"
        Me.lbl30.Size = New System.Drawing.Size(48, 48)
        Me.lbl30.TabIndex = 103
        Me.lbl30.TabStop = True
        Me.lbl30.Text = "30"
        Me.lbl30.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay2Line4
        '
        Me.lblWeekDay2Line4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay2Line4.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay2Line4.Location = New System.Drawing.Point(0, 196)
        Me.lblWeekDay2Line4.Name = "lblWeekDay2Line4"
        Me.lblWeekDay2Line4.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay2Line4.TabIndex = 134
        '
        'lbl23
        '
        Me.lbl23.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl23.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl23.Location = New System.Drawing.Point(0, 148)
        Me.lbl23.Name = "lbl23"
        Me.lbl23.Size = New System.Drawing.Size(48, 48)
        Me.lbl23.TabIndex = 96
        Me.lbl23.TabStop = True
        Me.lbl23.Text = "23"
        Me.lbl23.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay2Line3
        '
        Me.lblWeekDay2Line3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay2Line3.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay2Line3.Location = New System.Drawing.Point(0, 147)
        Me.lblWeekDay2Line3.Name = "lblWeekDay2Line3"
        Me.lblWeekDay2Line3.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay2Line3.TabIndex = 133
        '
        'lbl16
        '
        Me.lbl16.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl16.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl16.Location = New System.Drawing.Point(0, 99)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(48, 48)
        Me.lbl16.TabIndex = 89
        Me.lbl16.TabStop = True
        Me.lbl16.Text = "16"
        Me.lbl16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay2Line2
        '
        Me.lblWeekDay2Line2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay2Line2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay2Line2.Location = New System.Drawing.Point(0, 98)
        Me.lblWeekDay2Line2.Name = "lblWeekDay2Line2"
        Me.lblWeekDay2Line2.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay2Line2.TabIndex = 132
        '
        'lbl09
        '
        Me.lbl09.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl09.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl09.Location = New System.Drawing.Point(0, 50)
        Me.lbl09.Name = "lbl09"
        Me.lbl09.Size = New System.Drawing.Size(48, 48)
        Me.lbl09.TabIndex = 82
        Me.lbl09.TabStop = True
        Me.lbl09.Text = "9"
        Me.lbl09.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay2Line1
        '
        Me.lblWeekDay2Line1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay2Line1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay2Line1.Location = New System.Drawing.Point(0, 49)
        Me.lblWeekDay2Line1.Name = "lblWeekDay2Line1"
        Me.lblWeekDay2Line1.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay2Line1.TabIndex = 131
        '
        'lbl02
        '
        Me.lbl02.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl02.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl02.Location = New System.Drawing.Point(0, 1)
        Me.lbl02.Name = "lbl02"
        Me.lbl02.Size = New System.Drawing.Size(48, 48)
        Me.lbl02.TabIndex = 75
        Me.lbl02.TabStop = True
        Me.lbl02.Text = "2"
        Me.lbl02.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay2Line0
        '
        Me.lblWeekDay2Line0.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWeekDay2Line0.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay2Line0.Location = New System.Drawing.Point(0, 0)
        Me.lblWeekDay2Line0.Name = "lblWeekDay2Line0"
        Me.lblWeekDay2Line0.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay2Line0.TabIndex = 130
        '
        'lblWeekDayLine1
        '
        Me.lblWeekDayLine1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDayLine1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblWeekDayLine1.Location = New System.Drawing.Point(66, 0)
        Me.lblWeekDayLine1.Name = "lblWeekDayLine1"
        Me.lblWeekDayLine1.Size = New System.Drawing.Size(1, 299)
        Me.lblWeekDayLine1.TabIndex = 145
        '
        'pnlWeekDay1
        '
        Me.pnlWeekDay1.Controls.Add(Me.lbl36)
        Me.pnlWeekDay1.Controls.Add(Me.lblWeekDay1Line5)
        Me.pnlWeekDay1.Controls.Add(Me.lbl29)
        Me.pnlWeekDay1.Controls.Add(Me.lblWeekDay1Line4)
        Me.pnlWeekDay1.Controls.Add(Me.lbl22)
        Me.pnlWeekDay1.Controls.Add(Me.lblWeekDay1Line3)
        Me.pnlWeekDay1.Controls.Add(Me.lbl15)
        Me.pnlWeekDay1.Controls.Add(Me.lblWeekDay1Line2)
        Me.pnlWeekDay1.Controls.Add(Me.lbl08)
        Me.pnlWeekDay1.Controls.Add(Me.lblWeekDay1Line1)
        Me.pnlWeekDay1.Controls.Add(Me.lbl01)
        Me.pnlWeekDay1.Controls.Add(Me.lblWeekDay1Line0)
        Me.pnlWeekDay1.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlWeekDay1.Location = New System.Drawing.Point(18, 0)
        Me.pnlWeekDay1.Name = "pnlWeekDay1"
        Me.pnlWeekDay1.Size = New System.Drawing.Size(48, 299)
        Me.pnlWeekDay1.TabIndex = 136
        '
        'lbl36
        '
        Me.lbl36.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl36.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl36.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl36.Location = New System.Drawing.Point(0, 246)
        Me.lbl36.Name = "lbl36"
        Me.lbl36.Size = New System.Drawing.Size(48, 48)
        Me.lbl36.TabIndex = 109
        Me.lbl36.TabStop = True
        Me.lbl36.Text = "36"
        Me.lbl36.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay1Line5
        '
        Me.lblWeekDay1Line5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay1Line5.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay1Line5.Location = New System.Drawing.Point(0, 245)
        Me.lblWeekDay1Line5.Name = "lblWeekDay1Line5"
        Me.lblWeekDay1Line5.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay1Line5.TabIndex = 128
        '
        'lbl29
        '
        Me.lbl29.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl29.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl29.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl29.Location = New System.Drawing.Point(0, 197)
        Me.lbl29.Name = "lbl29"
        Me.lbl29.Size = New System.Drawing.Size(48, 48)
        Me.lbl29.TabIndex = 102
        Me.lbl29.TabStop = True
        Me.lbl29.Text = "29"
        Me.lbl29.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay1Line4
        '
        Me.lblWeekDay1Line4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay1Line4.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay1Line4.Location = New System.Drawing.Point(0, 196)
        Me.lblWeekDay1Line4.Name = "lblWeekDay1Line4"
        Me.lblWeekDay1Line4.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay1Line4.TabIndex = 127
        '
        'lbl22
        '
        Me.lbl22.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl22.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl22.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl22.Location = New System.Drawing.Point(0, 148)
        Me.lbl22.Name = "lbl22"
        Me.lbl22.Size = New System.Drawing.Size(48, 48)
        Me.lbl22.TabIndex = 95
        Me.lbl22.TabStop = True
        Me.lbl22.Text = "22"
        Me.lbl22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay1Line3
        '
        Me.lblWeekDay1Line3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay1Line3.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay1Line3.Location = New System.Drawing.Point(0, 147)
        Me.lblWeekDay1Line3.Name = "lblWeekDay1Line3"
        Me.lblWeekDay1Line3.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay1Line3.TabIndex = 126
        '
        'lbl15
        '
        Me.lbl15.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl15.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl15.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl15.Location = New System.Drawing.Point(0, 99)
        Me.lbl15.Name = "lbl15"
        Me.lbl15.Size = New System.Drawing.Size(48, 48)
        Me.lbl15.TabIndex = 88
        Me.lbl15.TabStop = True
        Me.lbl15.Text = "15"
        Me.lbl15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay1Line2
        '
        Me.lblWeekDay1Line2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay1Line2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay1Line2.Location = New System.Drawing.Point(0, 98)
        Me.lblWeekDay1Line2.Name = "lblWeekDay1Line2"
        Me.lblWeekDay1Line2.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay1Line2.TabIndex = 125
        '
        'lbl08
        '
        Me.lbl08.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl08.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl08.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl08.Location = New System.Drawing.Point(0, 50)
        Me.lbl08.Name = "lbl08"
        Me.lbl08.Size = New System.Drawing.Size(48, 48)
        Me.lbl08.TabIndex = 81
        Me.lbl08.TabStop = True
        Me.lbl08.Text = "8"
        Me.lbl08.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay1Line1
        '
        Me.lblWeekDay1Line1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDay1Line1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay1Line1.Location = New System.Drawing.Point(0, 49)
        Me.lblWeekDay1Line1.Name = "lblWeekDay1Line1"
        Me.lblWeekDay1Line1.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay1Line1.TabIndex = 124
        '
        'lbl01
        '
        Me.lbl01.Dock = System.Windows.Forms.DockStyle.Top
        Me.lbl01.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl01.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lbl01.Location = New System.Drawing.Point(0, 1)
        Me.lbl01.Name = "lbl01"
        Me.lbl01.Size = New System.Drawing.Size(48, 48)
        Me.lbl01.TabIndex = 74
        Me.lbl01.TabStop = True
        Me.lbl01.Text = "1"
        Me.lbl01.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekDay1Line0
        '
        Me.lblWeekDay1Line0.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWeekDay1Line0.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDay1Line0.Location = New System.Drawing.Point(0, 0)
        Me.lblWeekDay1Line0.Name = "lblWeekDay1Line0"
        Me.lblWeekDay1Line0.Size = New System.Drawing.Size(48, 1)
        Me.lblWeekDay1Line0.TabIndex = 123
        '
        'lblWeekDayLine0
        '
        Me.lblWeekDayLine0.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblWeekDayLine0.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblWeekDayLine0.Location = New System.Drawing.Point(17, 0)
        Me.lblWeekDayLine0.Name = "lblWeekDayLine0"
        Me.lblWeekDayLine0.Size = New System.Drawing.Size(1, 299)
        Me.lblWeekDayLine0.TabIndex = 144
        '
        'pnlWeekButtons
        '
        Me.pnlWeekButtons.Controls.Add(Me.lblWeek6)
        Me.pnlWeekButtons.Controls.Add(Me.lblWeekLine5)
        Me.pnlWeekButtons.Controls.Add(Me.lblWeek5)
        Me.pnlWeekButtons.Controls.Add(Me.lblWeekLine4)
        Me.pnlWeekButtons.Controls.Add(Me.lblWeek4)
        Me.pnlWeekButtons.Controls.Add(Me.lblWeekLine3)
        Me.pnlWeekButtons.Controls.Add(Me.lblWeek3)
        Me.pnlWeekButtons.Controls.Add(Me.lblWeekLine2)
        Me.pnlWeekButtons.Controls.Add(Me.lblWeek2)
        Me.pnlWeekButtons.Controls.Add(Me.lblWeekLine1)
        Me.pnlWeekButtons.Controls.Add(Me.lblWeek1)
        Me.pnlWeekButtons.Controls.Add(Me.lblWeekLine0)
        Me.pnlWeekButtons.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlWeekButtons.Location = New System.Drawing.Point(1, 0)
        Me.pnlWeekButtons.Name = "pnlWeekButtons"
        Me.pnlWeekButtons.Size = New System.Drawing.Size(16, 299)
        Me.pnlWeekButtons.TabIndex = 143
        '
        'lblWeek6
        '
        Me.lblWeek6.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeek6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeek6.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblWeek6.Location = New System.Drawing.Point(0, 246)
        Me.lblWeek6.Name = "lblWeek6"
        Me.lblWeek6.Size = New System.Drawing.Size(16, 48)
        Me.lblWeek6.TabIndex = 115
        Me.lblWeek6.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekLine5
        '
        Me.lblWeekLine5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblWeekLine5.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekLine5.Location = New System.Drawing.Point(0, 245)
        Me.lblWeekLine5.Name = "lblWeekLine5"
        Me.lblWeekLine5.Size = New System.Drawing.Size(16, 1)
        Me.lblWeekLine5.TabIndex = 121
        '
        'lblWeek5
        '
        Me.lblWeek5.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeek5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeek5.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblWeek5.Location = New System.Drawing.Point(0, 197)
        Me.lblWeek5.Name = "lblWeek5"
        Me.lblWeek5.Size = New System.Drawing.Size(16, 48)
        Me.lblWeek5.TabIndex = 114
        Me.lblWeek5.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekLine4
        '
        Me.lblWeekLine4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblWeekLine4.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekLine4.Location = New System.Drawing.Point(0, 196)
        Me.lblWeekLine4.Name = "lblWeekLine4"
        Me.lblWeekLine4.Size = New System.Drawing.Size(16, 1)
        Me.lblWeekLine4.TabIndex = 120
        '
        'lblWeek4
        '
        Me.lblWeek4.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeek4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeek4.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblWeek4.Location = New System.Drawing.Point(0, 148)
        Me.lblWeek4.Name = "lblWeek4"
        Me.lblWeek4.Size = New System.Drawing.Size(16, 48)
        Me.lblWeek4.TabIndex = 113
        Me.lblWeek4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekLine3
        '
        Me.lblWeekLine3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblWeekLine3.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekLine3.Location = New System.Drawing.Point(0, 147)
        Me.lblWeekLine3.Name = "lblWeekLine3"
        Me.lblWeekLine3.Size = New System.Drawing.Size(16, 1)
        Me.lblWeekLine3.TabIndex = 119
        '
        'lblWeek3
        '
        Me.lblWeek3.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeek3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeek3.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblWeek3.Location = New System.Drawing.Point(0, 99)
        Me.lblWeek3.Name = "lblWeek3"
        Me.lblWeek3.Size = New System.Drawing.Size(16, 48)
        Me.lblWeek3.TabIndex = 112
        Me.lblWeek3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekLine2
        '
        Me.lblWeekLine2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblWeekLine2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekLine2.Location = New System.Drawing.Point(0, 98)
        Me.lblWeekLine2.Name = "lblWeekLine2"
        Me.lblWeekLine2.Size = New System.Drawing.Size(16, 1)
        Me.lblWeekLine2.TabIndex = 118
        '
        'lblWeek2
        '
        Me.lblWeek2.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeek2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeek2.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblWeek2.Location = New System.Drawing.Point(0, 50)
        Me.lblWeek2.Name = "lblWeek2"
        Me.lblWeek2.Size = New System.Drawing.Size(16, 48)
        Me.lblWeek2.TabIndex = 111
        Me.lblWeek2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekLine1
        '
        Me.lblWeekLine1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblWeekLine1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekLine1.Location = New System.Drawing.Point(0, 49)
        Me.lblWeekLine1.Name = "lblWeekLine1"
        Me.lblWeekLine1.Size = New System.Drawing.Size(16, 1)
        Me.lblWeekLine1.TabIndex = 117
        '
        'lblWeek1
        '
        Me.lblWeek1.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeek1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWeek1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblWeek1.Location = New System.Drawing.Point(0, 1)
        Me.lblWeek1.Name = "lblWeek1"
        Me.lblWeek1.Size = New System.Drawing.Size(16, 48)
        Me.lblWeek1.TabIndex = 110
        Me.lblWeek1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblWeekLine0
        '
        Me.lblWeekLine0.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblWeekLine0.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekLine0.Location = New System.Drawing.Point(0, 0)
        Me.lblWeekLine0.Name = "lblWeekLine0"
        Me.lblWeekLine0.Size = New System.Drawing.Size(16, 1)
        Me.lblWeekLine0.TabIndex = 116
        '
        'lblWeeksLine
        '
        Me.lblWeeksLine.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeeksLine.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblWeeksLine.Location = New System.Drawing.Point(0, 0)
        Me.lblWeeksLine.Name = "lblWeeksLine"
        Me.lblWeeksLine.Size = New System.Drawing.Size(1, 299)
        Me.lblWeeksLine.TabIndex = 152
        '
        'pnlWeekDayHeader
        '
        Me.pnlWeekDayHeader.Controls.Add(Me.pnlDayNames)
        Me.pnlWeekDayHeader.Controls.Add(Me.lblWeekDayHeaderLine0)
        Me.pnlWeekDayHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlWeekDayHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlWeekDayHeader.Name = "pnlWeekDayHeader"
        Me.pnlWeekDayHeader.Size = New System.Drawing.Size(367, 24)
        Me.pnlWeekDayHeader.TabIndex = 144
        '
        'pnlDayNames
        '
        Me.pnlDayNames.Controls.Add(Me.lblDayName7)
        Me.pnlDayNames.Controls.Add(Me.lblDayNameLine6)
        Me.pnlDayNames.Controls.Add(Me.lblDayName6)
        Me.pnlDayNames.Controls.Add(Me.lblDayNameLine5)
        Me.pnlDayNames.Controls.Add(Me.lblDayName5)
        Me.pnlDayNames.Controls.Add(Me.lblDayNameLine4)
        Me.pnlDayNames.Controls.Add(Me.lblDayName4)
        Me.pnlDayNames.Controls.Add(Me.lblDayNameLine3)
        Me.pnlDayNames.Controls.Add(Me.lblDayName3)
        Me.pnlDayNames.Controls.Add(Me.lblDayNameLine2)
        Me.pnlDayNames.Controls.Add(Me.lblDayName2)
        Me.pnlDayNames.Controls.Add(Me.lblDayNameLine1)
        Me.pnlDayNames.Controls.Add(Me.lblDayName1)
        Me.pnlDayNames.Controls.Add(Me.lblDayNameLine0)
        Me.pnlDayNames.Controls.Add(Me.lblSelectMonth)
        Me.pnlDayNames.Controls.Add(Me.lblSelectMonthLine0)
        Me.pnlDayNames.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlDayNames.Location = New System.Drawing.Point(0, 1)
        Me.pnlDayNames.Name = "pnlDayNames"
        Me.pnlDayNames.Size = New System.Drawing.Size(367, 24)
        Me.pnlDayNames.TabIndex = 144
        '
        'lblDayName7
        '
        Me.lblDayName7.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayName7.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName7.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblDayName7.Location = New System.Drawing.Point(312, 0)
        Me.lblDayName7.Name = "lblDayName7"
        Me.lblDayName7.Size = New System.Drawing.Size(48, 24)
        Me.lblDayName7.TabIndex = 79
        Me.lblDayName7.Text = "Sat"
        Me.lblDayName7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDayNameLine6
        '
        Me.lblDayNameLine6.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblDayNameLine6.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayNameLine6.Location = New System.Drawing.Point(311, 0)
        Me.lblDayNameLine6.Name = "lblDayNameLine6"
        Me.lblDayNameLine6.Size = New System.Drawing.Size(1, 24)
        Me.lblDayNameLine6.TabIndex = 135
        '
        'lblDayName6
        '
        Me.lblDayName6.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayName6.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName6.Location = New System.Drawing.Point(263, 0)
        Me.lblDayName6.Name = "lblDayName6"
        Me.lblDayName6.Size = New System.Drawing.Size(48, 24)
        Me.lblDayName6.TabIndex = 78
        Me.lblDayName6.Text = "Fri"
        Me.lblDayName6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDayNameLine5
        '
        Me.lblDayNameLine5.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblDayNameLine5.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayNameLine5.Location = New System.Drawing.Point(262, 0)
        Me.lblDayNameLine5.Name = "lblDayNameLine5"
        Me.lblDayNameLine5.Size = New System.Drawing.Size(1, 24)
        Me.lblDayNameLine5.TabIndex = 134
        '
        'lblDayName5
        '
        Me.lblDayName5.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayName5.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName5.Location = New System.Drawing.Point(214, 0)
        Me.lblDayName5.Name = "lblDayName5"
        Me.lblDayName5.Size = New System.Drawing.Size(48, 24)
        Me.lblDayName5.TabIndex = 77
        Me.lblDayName5.Text = "Thu"
        Me.lblDayName5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDayNameLine4
        '
        Me.lblDayNameLine4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblDayNameLine4.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayNameLine4.Location = New System.Drawing.Point(213, 0)
        Me.lblDayNameLine4.Name = "lblDayNameLine4"
        Me.lblDayNameLine4.Size = New System.Drawing.Size(1, 24)
        Me.lblDayNameLine4.TabIndex = 133
        '
        'lblDayName4
        '
        Me.lblDayName4.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayName4.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName4.Location = New System.Drawing.Point(165, 0)
        Me.lblDayName4.Name = "lblDayName4"
        Me.lblDayName4.Size = New System.Drawing.Size(48, 24)
        Me.lblDayName4.TabIndex = 76
        Me.lblDayName4.Text = "Wed"
        Me.lblDayName4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDayNameLine3
        '
        Me.lblDayNameLine3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblDayNameLine3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayNameLine3.Location = New System.Drawing.Point(164, 0)
        Me.lblDayNameLine3.Name = "lblDayNameLine3"
        Me.lblDayNameLine3.Size = New System.Drawing.Size(1, 24)
        Me.lblDayNameLine3.TabIndex = 132
        '
        'lblDayName3
        '
        Me.lblDayName3.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayName3.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName3.Location = New System.Drawing.Point(116, 0)
        Me.lblDayName3.Name = "lblDayName3"
        Me.lblDayName3.Size = New System.Drawing.Size(48, 24)
        Me.lblDayName3.TabIndex = 75
        Me.lblDayName3.Text = "Tue"
        Me.lblDayName3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDayNameLine2
        '
        Me.lblDayNameLine2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblDayNameLine2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayNameLine2.Location = New System.Drawing.Point(115, 0)
        Me.lblDayNameLine2.Name = "lblDayNameLine2"
        Me.lblDayNameLine2.Size = New System.Drawing.Size(1, 24)
        Me.lblDayNameLine2.TabIndex = 139
        '
        'lblDayName2
        '
        Me.lblDayName2.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayName2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName2.Location = New System.Drawing.Point(67, 0)
        Me.lblDayName2.Name = "lblDayName2"
        Me.lblDayName2.Size = New System.Drawing.Size(48, 24)
        Me.lblDayName2.TabIndex = 74
        Me.lblDayName2.Text = "Mon"
        Me.lblDayName2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDayNameLine1
        '
        Me.lblDayNameLine1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblDayNameLine1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayNameLine1.Location = New System.Drawing.Point(66, 0)
        Me.lblDayNameLine1.Name = "lblDayNameLine1"
        Me.lblDayNameLine1.Size = New System.Drawing.Size(1, 24)
        Me.lblDayNameLine1.TabIndex = 138
        '
        'lblDayName1
        '
        Me.lblDayName1.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayName1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDayName1.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblDayName1.Location = New System.Drawing.Point(18, 0)
        Me.lblDayName1.Name = "lblDayName1"
        Me.lblDayName1.Size = New System.Drawing.Size(48, 24)
        Me.lblDayName1.TabIndex = 73
        Me.lblDayName1.Text = "Sun"
        Me.lblDayName1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDayNameLine0
        '
        Me.lblDayNameLine0.BackColor = System.Drawing.SystemColors.ControlDark
        Me.lblDayNameLine0.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblDayNameLine0.Location = New System.Drawing.Point(17, 0)
        Me.lblDayNameLine0.Name = "lblDayNameLine0"
        Me.lblDayNameLine0.Size = New System.Drawing.Size(1, 24)
        Me.lblDayNameLine0.TabIndex = 137
        '
        'lblSelectMonth
        '
        Me.lblSelectMonth.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSelectMonth.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectMonth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSelectMonth.Location = New System.Drawing.Point(1, 0)
        Me.lblSelectMonth.Name = "lblSelectMonth"
        Me.lblSelectMonth.Size = New System.Drawing.Size(16, 24)
        Me.lblSelectMonth.TabIndex = 140
        Me.lblSelectMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSelectMonthLine0
        '
        Me.lblSelectMonthLine0.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblSelectMonthLine0.Dock = System.Windows.Forms.DockStyle.Left
        Me.lblSelectMonthLine0.Location = New System.Drawing.Point(0, 0)
        Me.lblSelectMonthLine0.Name = "lblSelectMonthLine0"
        Me.lblSelectMonthLine0.Size = New System.Drawing.Size(1, 24)
        Me.lblSelectMonthLine0.TabIndex = 141
        '
        'lblWeekDayHeaderLine0
        '
        Me.lblWeekDayHeaderLine0.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.lblWeekDayHeaderLine0.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblWeekDayHeaderLine0.Location = New System.Drawing.Point(0, 0)
        Me.lblWeekDayHeaderLine0.Name = "lblWeekDayHeaderLine0"
        Me.lblWeekDayHeaderLine0.Size = New System.Drawing.Size(367, 1)
        Me.lblWeekDayHeaderLine0.TabIndex = 145
        '
        'ctxMonthYear
        '
        '
        'tmrNavigate
        '
        Me.tmrNavigate.Interval = 300
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label3.Location = New System.Drawing.Point(0, 26)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(368, 2)
        Me.Label3.TabIndex = 145
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Label7.Location = New System.Drawing.Point(367, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(1, 324)
        Me.Label7.TabIndex = 154
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label8.Location = New System.Drawing.Point(0, 351)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(367, 1)
        Me.Label8.TabIndex = 155
        '
        'pnlBase
        '
        Me.pnlBase.Controls.Add(Me.pnlCalendar)
        Me.pnlBase.Controls.Add(Me.pnlWeekDayHeader)
        Me.pnlBase.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlBase.Location = New System.Drawing.Point(0, 28)
        Me.pnlBase.Name = "pnlBase"
        Me.pnlBase.Size = New System.Drawing.Size(367, 323)
        Me.pnlBase.TabIndex = 156
        '
        'Calendar
        '
        Me.Controls.Add(Me.pnlBase)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.pnlMonth)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "Calendar"
        Me.Size = New System.Drawing.Size(368, 352)
        Me.pnlMonth.ResumeLayout(False)
        Me.pnlCalendar.ResumeLayout(False)
        Me.pnlWeekDay7.ResumeLayout(False)
        Me.pnlWeekDay6.ResumeLayout(False)
        Me.pnlWeekDay5.ResumeLayout(False)
        Me.pnlWeekDay4.ResumeLayout(False)
        Me.pnlWeekDay3.ResumeLayout(False)
        Me.pnlWeekDay2.ResumeLayout(False)
        Me.pnlWeekDay1.ResumeLayout(False)
        Me.pnlWeekButtons.ResumeLayout(False)
        Me.pnlWeekDayHeader.ResumeLayout(False)
        Me.pnlDayNames.ResumeLayout(False)
        Me.pnlBase.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
