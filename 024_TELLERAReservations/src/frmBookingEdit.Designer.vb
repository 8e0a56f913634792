Partial Class frmBookingEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    Private components As System.ComponentModel.IContainer

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBookingEdit))
        Me.tabDescription = New System.Windows.Forms.TabPage
        Me.lblBuilding = New TELLERA.Common.Controls.Label
        Me.lblBuildingInfoDayTwo = New TELLERA.Common.Controls.Label
        Me.lblBuildingInfoDayOne = New TELLERA.Common.Controls.Label
        Me.pnlBookingNonCritical = New System.Windows.Forms.Panel
        Me.Label1 = New TELLERA.Common.Controls.Label
        Me.txtRegistrationURL = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtAttendance = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblEventStartNextDay = New TELLERA.Common.Controls.Label
        Me.lblEventEndNextDay = New TELLERA.Common.Controls.Label
        Me.Label19 = New TELLERA.Common.Controls.Label
        Me.timEventStart = New TELLERA.Common.Controls.TimeDropDown
        Me.lblAttendance = New TELLERA.Common.Controls.Label
        Me.lblEvent = New TELLERA.Common.Controls.Label
        Me.Label4 = New TELLERA.Common.Controls.Label
        Me.Label43 = New TELLERA.Common.Controls.Label
        Me.Label7 = New TELLERA.Common.Controls.Label
        Me.Label42 = New TELLERA.Common.Controls.Label
        Me.cboSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label8 = New TELLERA.Common.Controls.Label
        Me.Label32 = New TELLERA.Common.Controls.Label
        Me.Label9 = New TELLERA.Common.Controls.Label
        Me.lblEventTime = New TELLERA.Common.Controls.Label
        Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.timEventEnd = New TELLERA.Common.Controls.TimeDropDown
        Me.txtEventName = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.txtSetupCount = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.pnlBookingCritical = New System.Windows.Forms.Panel
        Me.lblStatus = New TELLERA.Common.Controls.Label
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblReservedNextDay = New TELLERA.Common.Controls.Label
        Me.Label26 = New TELLERA.Common.Controls.Label
        Me.Label27 = New TELLERA.Common.Controls.Label
        Me.chkUpdateReservationStatus = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calReconfirmDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.timTimeBookingStart = New TELLERA.Common.Controls.TimeDropDown
        Me.lblReconfirmDate = New TELLERA.Common.Controls.Label
        Me.Label3 = New TELLERA.Common.Controls.Label
        Me.lblWaitStatus = New TELLERA.Common.Controls.Label
        Me.pnlRoom = New System.Windows.Forms.Panel
        Me.chkHost = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtRoomDescription = New System.Windows.Forms.TextBox
        Me.lblTempRoomDescription = New TELLERA.Common.Controls.Label
        Me.lblRoom = New TELLERA.Common.Controls.Label
        Me.txtTempRoomDescription = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.btnSearchRoom = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.timTimeBookingEnd = New TELLERA.Common.Controls.TimeDropDown
        Me.lblDate = New TELLERA.Common.Controls.Label
        Me.lblReservedTime = New TELLERA.Common.Controls.Label
        Me.lblHoliday = New System.Windows.Forms.LinkLabel
        Me.calDate = New TELLERA.Common.Controls.CalendarDropDown
        Me.lblServiceOrders = New TELLERA.Common.Controls.Label
        Me.pnlCanceled = New System.Windows.Forms.Panel
        Me.lblCancelReason = New TELLERA.Common.Controls.Label
        Me.Label14 = New TELLERA.Common.Controls.Label
        Me.lblDateCanceled = New TELLERA.Common.Controls.Label
        Me.Label13 = New TELLERA.Common.Controls.Label
        Me.lblCanceledBy = New TELLERA.Common.Controls.Label
        Me.Label10 = New TELLERA.Common.Controls.Label
        Me.lblBookingNumber = New TELLERA.Common.Controls.Label
        Me.tmrSetStatus = New System.Windows.Forms.Timer(Me.components)
        Me.tipHoliday = New System.Windows.Forms.ToolTip(Me.components)
        Me.tabItem.SuspendLayout()
        Me.tabAudit.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.pnlBookingNonCritical.SuspendLayout()
        Me.pnlBookingCritical.SuspendLayout()
        Me.pnlRoom.SuspendLayout()
        Me.pnlCanceled.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.ItemSize = New System.Drawing.Size(42, 18)
        Me.tabItem.Size = New System.Drawing.Size(717, 333)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(650, 349)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(567, 349)
        '
        'tabAudit
        '
        Me.tabAudit.Controls.Add(Me.pnlCanceled)
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        Me.tabAudit.Size = New System.Drawing.Size(632, 263)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 349)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(495, 349)
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.lblBuilding)
        Me.tabDescription.Controls.Add(Me.lblBuildingInfoDayTwo)
        Me.tabDescription.Controls.Add(Me.lblBuildingInfoDayOne)
        Me.tabDescription.Controls.Add(Me.pnlBookingNonCritical)
        Me.tabDescription.Controls.Add(Me.pnlBookingCritical)
        Me.tabDescription.Controls.Add(Me.lblServiceOrders)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(709, 307)
        Me.tabDescription.TabIndex = 2
        Me.tabDescription.Text = "Booking"
        '
        'lblBuilding
        '
        Me.lblBuilding.AutoEllipsis = True
        Me.lblBuilding.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblBuilding.HighlightBorder = False
        Me.lblBuilding.Location = New System.Drawing.Point(192, 4)
        Me.lblBuilding.Name = "lblBuilding"
        Me.lblBuilding.Size = New System.Drawing.Size(244, 13)
        Me.lblBuilding.TabIndex = 125
        Me.lblBuilding.Text = "Building"
        Me.lblBuilding.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblBuildingInfoDayTwo
        '
        Me.lblBuildingInfoDayTwo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBuildingInfoDayTwo.AutoEllipsis = True
        Me.lblBuildingInfoDayTwo.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblBuildingInfoDayTwo.HighlightBorder = False
        Me.lblBuildingInfoDayTwo.Location = New System.Drawing.Point(436, 20)
        Me.lblBuildingInfoDayTwo.Name = "lblBuildingInfoDayTwo"
        Me.lblBuildingInfoDayTwo.Size = New System.Drawing.Size(269, 13)
        Me.lblBuildingInfoDayTwo.TabIndex = 124
        Me.lblBuildingInfoDayTwo.Text = "Day Two Info"
        Me.lblBuildingInfoDayTwo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBuildingInfoDayOne
        '
        Me.lblBuildingInfoDayOne.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblBuildingInfoDayOne.AutoEllipsis = True
        Me.lblBuildingInfoDayOne.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblBuildingInfoDayOne.HighlightBorder = False
        Me.lblBuildingInfoDayOne.Location = New System.Drawing.Point(436, 4)
        Me.lblBuildingInfoDayOne.Name = "lblBuildingInfoDayOne"
        Me.lblBuildingInfoDayOne.Size = New System.Drawing.Size(269, 13)
        Me.lblBuildingInfoDayOne.TabIndex = 123
        Me.lblBuildingInfoDayOne.Text = "Day One Info"
        Me.lblBuildingInfoDayOne.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlBookingNonCritical
        '
        Me.pnlBookingNonCritical.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBookingNonCritical.Controls.Add(Me.Label1)
        Me.pnlBookingNonCritical.Controls.Add(Me.txtRegistrationURL)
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
        Me.pnlBookingNonCritical.Location = New System.Drawing.Point(4, 164)
        Me.pnlBookingNonCritical.Name = "pnlBookingNonCritical"
        Me.pnlBookingNonCritical.Size = New System.Drawing.Size(701, 137)
        Me.pnlBookingNonCritical.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(4, 111)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 20)
        Me.Label1.TabIndex = 132
        Me.Label1.Text = "TELLERA Regics® URL:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtRegistrationURL
        '
        Me.txtRegistrationURL.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRegistrationURL.Location = New System.Drawing.Point(110, 111)
        Me.txtRegistrationURL.Name = "txtRegistrationURL"
        Me.txtRegistrationURL.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtRegistrationURL.Size = New System.Drawing.Size(276, 20)
        Me.txtRegistrationURL.TabIndex = 4
        Me.txtRegistrationURL.Tag = "RegistrationURL"
        '
        'txtAttendance
        '
        Me.txtAttendance.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAttendance.DecimalPlaces = 0
        Me.txtAttendance.DefaultValue = 0
        Me.txtAttendance.Location = New System.Drawing.Point(557, 68)
        Me.txtAttendance.MaximumValue = 999999
        Me.txtAttendance.MinimumValue = 0
        Me.txtAttendance.Name = "txtAttendance"
        Me.txtAttendance.Nullable = False
        Me.txtAttendance.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtAttendance.Size = New System.Drawing.Size(72, 20)
        Me.txtAttendance.TabIndex = 7
        Me.txtAttendance.Tag = "ActualAttendance"
        Me.txtAttendance.Text = "0"
        Me.txtAttendance.Value = 0
        '
        'lblEventStartNextDay
        '
        Me.lblEventStartNextDay.AutoEllipsis = True
        Me.lblEventStartNextDay.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblEventStartNextDay.HighlightBorder = False
        Me.lblEventStartNextDay.Location = New System.Drawing.Point(147, 41)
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
        Me.lblEventEndNextDay.Location = New System.Drawing.Point(275, 41)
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
        Me.timEventStart.Location = New System.Drawing.Point(110, 21)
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
        Me.lblAttendance.Location = New System.Drawing.Point(412, 68)
        Me.lblAttendance.Name = "lblAttendance"
        Me.lblAttendance.Size = New System.Drawing.Size(145, 20)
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
        Me.Label4.Location = New System.Drawing.Point(210, 25)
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
        Me.Label43.Location = New System.Drawing.Point(412, 44)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(145, 20)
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
        Me.Label7.Size = New System.Drawing.Size(393, 2)
        Me.Label7.TabIndex = 101
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label42
        '
        Me.Label42.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label42.AutoEllipsis = True
        Me.Label42.HighlightBorder = False
        Me.Label42.Location = New System.Drawing.Point(412, 20)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(145, 20)
        Me.Label42.TabIndex = 116
        Me.Label42.Text = "Type:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboSetupType
        '
        Me.cboSetupType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboSetupType.DisplayMember = "Description"
        Me.cboSetupType.InitialValueIsNothing = False
        Me.cboSetupType.Location = New System.Drawing.Point(557, 20)
        Me.cboSetupType.Name = "cboSetupType"
        Me.cboSetupType.PreventDropDown = False
        Me.cboSetupType.SelectNothingFlag = False
        Me.cboSetupType.Size = New System.Drawing.Size(140, 21)
        Me.cboSetupType.TabIndex = 5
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
        Me.Label8.Location = New System.Drawing.Point(429, 0)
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
        Me.Label9.Location = New System.Drawing.Point(412, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(281, 2)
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
        Me.cboEventType.Location = New System.Drawing.Point(110, 85)
        Me.cboEventType.Name = "cboEventType"
        Me.cboEventType.PreventDropDown = False
        Me.cboEventType.SelectNothingFlag = False
        Me.cboEventType.Size = New System.Drawing.Size(220, 21)
        Me.cboEventType.TabIndex = 3
        Me.cboEventType.Tag = "EventTypeID"
        Me.cboEventType.ValueMember = "ID"
        '
        'timEventEnd
        '
        Me.timEventEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timEventEnd.DefaultTime = New Date(CType(0, Long))
        Me.timEventEnd.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timEventEnd.Location = New System.Drawing.Point(238, 21)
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
        Me.txtEventName.Location = New System.Drawing.Point(110, 61)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtEventName.Size = New System.Drawing.Size(276, 20)
        Me.txtEventName.TabIndex = 2
        Me.txtEventName.Tag = "EventName"
        '
        'txtSetupCount
        '
        Me.txtSetupCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSetupCount.DecimalPlaces = 0
        Me.txtSetupCount.DefaultValue = 0
        Me.txtSetupCount.Location = New System.Drawing.Point(557, 44)
        Me.txtSetupCount.MaximumValue = 999999
        Me.txtSetupCount.MinimumValue = 0
        Me.txtSetupCount.Name = "txtSetupCount"
        Me.txtSetupCount.Nullable = False
        Me.txtSetupCount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.txtSetupCount.Size = New System.Drawing.Size(72, 20)
        Me.txtSetupCount.TabIndex = 6
        Me.txtSetupCount.Tag = "SetupCount"
        Me.txtSetupCount.Text = "0"
        Me.txtSetupCount.Value = 0
        '
        'pnlBookingCritical
        '
        Me.pnlBookingCritical.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlBookingCritical.Controls.Add(Me.lblStatus)
        Me.pnlBookingCritical.Controls.Add(Me.cboStatus)
        Me.pnlBookingCritical.Controls.Add(Me.lblReservedNextDay)
        Me.pnlBookingCritical.Controls.Add(Me.Label26)
        Me.pnlBookingCritical.Controls.Add(Me.Label27)
        Me.pnlBookingCritical.Controls.Add(Me.chkUpdateReservationStatus)
        Me.pnlBookingCritical.Controls.Add(Me.calReconfirmDate)
        Me.pnlBookingCritical.Controls.Add(Me.timTimeBookingStart)
        Me.pnlBookingCritical.Controls.Add(Me.lblReconfirmDate)
        Me.pnlBookingCritical.Controls.Add(Me.Label3)
        Me.pnlBookingCritical.Controls.Add(Me.lblWaitStatus)
        Me.pnlBookingCritical.Controls.Add(Me.pnlRoom)
        Me.pnlBookingCritical.Controls.Add(Me.timTimeBookingEnd)
        Me.pnlBookingCritical.Controls.Add(Me.lblDate)
        Me.pnlBookingCritical.Controls.Add(Me.lblReservedTime)
        Me.pnlBookingCritical.Controls.Add(Me.lblHoliday)
        Me.pnlBookingCritical.Controls.Add(Me.calDate)
        Me.pnlBookingCritical.Location = New System.Drawing.Point(4, 32)
        Me.pnlBookingCritical.Name = "pnlBookingCritical"
        Me.pnlBookingCritical.Size = New System.Drawing.Size(701, 140)
        Me.pnlBookingCritical.TabIndex = 0
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.AutoEllipsis = True
        Me.lblStatus.HighlightBorder = False
        Me.lblStatus.Location = New System.Drawing.Point(412, 24)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(145, 20)
        Me.lblStatus.TabIndex = 105
        Me.lblStatus.Text = "Status:"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStatus
        '
        Me.cboStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(557, 24)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(140, 21)
        Me.cboStatus.TabIndex = 5
        Me.cboStatus.Tag = "StatusID"
        Me.cboStatus.ValueMember = "ID"
        '
        'lblReservedNextDay
        '
        Me.lblReservedNextDay.AutoEllipsis = True
        Me.lblReservedNextDay.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblReservedNextDay.HighlightBorder = False
        Me.lblReservedNextDay.Location = New System.Drawing.Point(275, 64)
        Me.lblReservedNextDay.Name = "lblReservedNextDay"
        Me.lblReservedNextDay.Size = New System.Drawing.Size(51, 13)
        Me.lblReservedNextDay.TabIndex = 128
        Me.lblReservedNextDay.Text = "Next Day"
        Me.lblReservedNextDay.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblReservedNextDay.Visible = False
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
        'Label27
        '
        Me.Label27.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label27.AutoEllipsis = True
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.HighlightBorder = False
        Me.Label27.Location = New System.Drawing.Point(4, 8)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(689, 2)
        Me.Label27.TabIndex = 126
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUpdateReservationStatus
        '
        Me.chkUpdateReservationStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkUpdateReservationStatus.AutoEllipsis = True
        Me.chkUpdateReservationStatus.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUpdateReservationStatus.Location = New System.Drawing.Point(412, 68)
        Me.chkUpdateReservationStatus.Name = "chkUpdateReservationStatus"
        Me.chkUpdateReservationStatus.Size = New System.Drawing.Size(159, 24)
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
        Me.calReconfirmDate.Location = New System.Drawing.Point(557, 48)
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
        Me.timTimeBookingStart.Location = New System.Drawing.Point(110, 44)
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
        Me.lblReconfirmDate.Location = New System.Drawing.Point(412, 48)
        Me.lblReconfirmDate.Name = "lblReconfirmDate"
        Me.lblReconfirmDate.Size = New System.Drawing.Size(145, 20)
        Me.lblReconfirmDate.TabIndex = 106
        Me.lblReconfirmDate.Text = "Reconfirm:"
        Me.lblReconfirmDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(210, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(16, 20)
        Me.Label3.TabIndex = 96
        Me.Label3.Text = "to"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWaitStatus
        '
        Me.lblWaitStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblWaitStatus.AutoEllipsis = True
        Me.lblWaitStatus.AutoSize = True
        Me.lblWaitStatus.ForeColor = System.Drawing.Color.Green
        Me.lblWaitStatus.HighlightBorder = False
        Me.lblWaitStatus.Location = New System.Drawing.Point(412, 100)
        Me.lblWaitStatus.Name = "lblWaitStatus"
        Me.lblWaitStatus.Size = New System.Drawing.Size(140, 13)
        Me.lblWaitStatus.TabIndex = 124
        Me.lblWaitStatus.Text = "This Room Is Now Available"
        Me.lblWaitStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlRoom
        '
        Me.pnlRoom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlRoom.Controls.Add(Me.chkHost)
        Me.pnlRoom.Controls.Add(Me.txtRoomDescription)
        Me.pnlRoom.Controls.Add(Me.lblTempRoomDescription)
        Me.pnlRoom.Controls.Add(Me.lblRoom)
        Me.pnlRoom.Controls.Add(Me.txtTempRoomDescription)
        Me.pnlRoom.Controls.Add(Me.btnSearchRoom)
        Me.pnlRoom.Location = New System.Drawing.Point(3, 84)
        Me.pnlRoom.Name = "pnlRoom"
        Me.pnlRoom.Size = New System.Drawing.Size(404, 48)
        Me.pnlRoom.TabIndex = 4
        '
        'chkHost
        '
        Me.chkHost.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkHost.AutoEllipsis = True
        Me.chkHost.Location = New System.Drawing.Point(333, 23)
        Me.chkHost.Name = "chkHost"
        Me.chkHost.Size = New System.Drawing.Size(70, 24)
        Me.chkHost.TabIndex = 3
        Me.chkHost.Text = "VC Host"
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRoomDescription.Location = New System.Drawing.Point(107, 0)
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.ReadOnly = True
        Me.txtRoomDescription.Size = New System.Drawing.Size(220, 20)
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
        Me.txtTempRoomDescription.Location = New System.Drawing.Point(107, 24)
        Me.txtTempRoomDescription.Name = "txtTempRoomDescription"
        Me.txtTempRoomDescription.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtTempRoomDescription.Size = New System.Drawing.Size(220, 20)
        Me.txtTempRoomDescription.TabIndex = 2
        Me.txtTempRoomDescription.Tag = "TempRoomDescription"
        '
        'btnSearchRoom
        '
        Me.btnSearchRoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchRoom.ForeColor = System.Drawing.SystemColors.Control
        Me.btnSearchRoom.Image = CType(resources.GetObject("btnSearchRoom.Image"), System.Drawing.Image)
        Me.btnSearchRoom.Location = New System.Drawing.Point(333, 0)
        Me.btnSearchRoom.Name = "btnSearchRoom"
        Me.btnSearchRoom.Size = New System.Drawing.Size(24, 22)
        Me.btnSearchRoom.TabIndex = 1
        '
        'timTimeBookingEnd
        '
        Me.timTimeBookingEnd.BackColor = System.Drawing.SystemColors.Control
        Me.timTimeBookingEnd.DefaultTime = New Date(CType(0, Long))
        Me.timTimeBookingEnd.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timTimeBookingEnd.Location = New System.Drawing.Point(238, 44)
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
        Me.lblHoliday.Location = New System.Drawing.Point(230, 24)
        Me.lblHoliday.Name = "lblHoliday"
        Me.lblHoliday.Size = New System.Drawing.Size(130, 16)
        Me.lblHoliday.TabIndex = 1
        Me.lblHoliday.Text = "(Multiple Special Dates)"
        Me.lblHoliday.VisitedLinkColor = System.Drawing.Color.Green
        '
        'calDate
        '
        Me.calDate.BackColor = System.Drawing.SystemColors.Control
        Me.calDate.BuildingID = 0
        Me.calDate.DateFormat = Nothing
        Me.calDate.DateSelected = New Date(CType(0, Long))
        Me.calDate.Location = New System.Drawing.Point(110, 20)
        Me.calDate.Name = "calDate"
        Me.calDate.Size = New System.Drawing.Size(116, 20)
        Me.calDate.TabIndex = 0
        Me.calDate.Tag = "BookingDate"
        '
        'lblServiceOrders
        '
        Me.lblServiceOrders.AutoEllipsis = True
        Me.lblServiceOrders.AutoSize = True
        Me.lblServiceOrders.ForeColor = System.Drawing.Color.Red
        Me.lblServiceOrders.HighlightBorder = False
        Me.lblServiceOrders.Location = New System.Drawing.Point(4, 4)
        Me.lblServiceOrders.Name = "lblServiceOrders"
        Me.lblServiceOrders.Size = New System.Drawing.Size(162, 13)
        Me.lblServiceOrders.TabIndex = 122
        Me.lblServiceOrders.Text = "This Booking has Service Orders"
        Me.lblServiceOrders.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblServiceOrders.Visible = False
        '
        'pnlCanceled
        '
        Me.pnlCanceled.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCanceled.Controls.Add(Me.lblCancelReason)
        Me.pnlCanceled.Controls.Add(Me.Label14)
        Me.pnlCanceled.Controls.Add(Me.lblDateCanceled)
        Me.pnlCanceled.Controls.Add(Me.Label13)
        Me.pnlCanceled.Controls.Add(Me.lblCanceledBy)
        Me.pnlCanceled.Controls.Add(Me.Label10)
        Me.pnlCanceled.Location = New System.Drawing.Point(16, 144)
        Me.pnlCanceled.Name = "pnlCanceled"
        Me.pnlCanceled.Size = New System.Drawing.Size(608, 112)
        Me.pnlCanceled.TabIndex = 10
        Me.pnlCanceled.Visible = False
        '
        'lblCancelReason
        '
        Me.lblCancelReason.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCancelReason.AutoEllipsis = True
        Me.lblCancelReason.HighlightBorder = False
        Me.lblCancelReason.Location = New System.Drawing.Point(104, 48)
        Me.lblCancelReason.Name = "lblCancelReason"
        Me.lblCancelReason.Size = New System.Drawing.Size(496, 56)
        Me.lblCancelReason.TabIndex = 16
        Me.lblCancelReason.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(0, 48)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 20)
        Me.Label14.TabIndex = 15
        Me.Label14.Text = "Reason:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateCanceled
        '
        Me.lblDateCanceled.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblDateCanceled.AutoEllipsis = True
        Me.lblDateCanceled.HighlightBorder = False
        Me.lblDateCanceled.Location = New System.Drawing.Point(104, 0)
        Me.lblDateCanceled.Name = "lblDateCanceled"
        Me.lblDateCanceled.Size = New System.Drawing.Size(496, 23)
        Me.lblDateCanceled.TabIndex = 14
        Me.lblDateCanceled.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(0, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 20)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Date Cancelled:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCanceledBy
        '
        Me.lblCanceledBy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblCanceledBy.AutoEllipsis = True
        Me.lblCanceledBy.HighlightBorder = False
        Me.lblCanceledBy.Location = New System.Drawing.Point(104, 24)
        Me.lblCanceledBy.Name = "lblCanceledBy"
        Me.lblCanceledBy.Size = New System.Drawing.Size(496, 23)
        Me.lblCanceledBy.TabIndex = 12
        Me.lblCanceledBy.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(0, 24)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(100, 20)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "Cancelled By:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBookingNumber
        '
        Me.lblBookingNumber.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblBookingNumber.AutoEllipsis = True
        Me.lblBookingNumber.AutoSize = True
        Me.lblBookingNumber.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.lblBookingNumber.HighlightBorder = False
        Me.lblBookingNumber.Location = New System.Drawing.Point(8, 345)
        Me.lblBookingNumber.Name = "lblBookingNumber"
        Me.lblBookingNumber.Size = New System.Drawing.Size(66, 13)
        Me.lblBookingNumber.TabIndex = 4
        Me.lblBookingNumber.Text = "Booking No."
        Me.lblBookingNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrSetStatus
        '
        Me.tmrSetStatus.Interval = 1
        '
        'frmBookingEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(733, 375)
        Me.Controls.Add(Me.lblBookingNumber)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(749, 413)
        Me.Name = "frmBookingEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Booking"
        Me.Controls.SetChildIndex(Me.mnuCheckSpelling, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.tabItem, 0)
        Me.Controls.SetChildIndex(Me.chkInactive, 0)
        Me.Controls.SetChildIndex(Me.lblBookingNumber, 0)
        Me.tabItem.ResumeLayout(False)
        Me.tabAudit.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.pnlBookingNonCritical.ResumeLayout(False)
        Me.pnlBookingNonCritical.PerformLayout()
        Me.pnlBookingCritical.ResumeLayout(False)
        Me.pnlBookingCritical.PerformLayout()
        Me.pnlRoom.ResumeLayout(False)
        Me.pnlRoom.PerformLayout()
        Me.pnlCanceled.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents pnlRoom As System.Windows.Forms.Panel
    Friend WithEvents txtRoomDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblTempRoomDescription As TELLERA.Common.Controls.Label
    Friend WithEvents lblRoom As TELLERA.Common.Controls.Label
    Friend WithEvents txtTempRoomDescription As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents btnSearchRoom As TELLERA.Common.Controls.SearchButton
    Friend WithEvents calDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents timTimeBookingStart As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timTimeBookingEnd As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents calReconfirmDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents lblReconfirmDate As TELLERA.Common.Controls.Label
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtEventName As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents Label32 As TELLERA.Common.Controls.Label
    Friend WithEvents cboEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label43 As TELLERA.Common.Controls.Label
    Friend WithEvents Label42 As TELLERA.Common.Controls.Label
    Friend WithEvents lblHoliday As System.Windows.Forms.LinkLabel
    Friend WithEvents lblServiceOrders As TELLERA.Common.Controls.Label
    Friend WithEvents lblWaitStatus As TELLERA.Common.Controls.Label
    Friend WithEvents lblEvent As TELLERA.Common.Controls.Label
    Friend WithEvents pnlBookingCritical As System.Windows.Forms.Panel
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlBookingNonCritical As System.Windows.Forms.Panel
    Friend WithEvents chkUpdateReservationStatus As TELLERA.Common.Controls.CheckBox
    Friend WithEvents timEventStart As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timEventEnd As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents cboSetupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlCanceled As System.Windows.Forms.Panel
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents lblCanceledBy As TELLERA.Common.Controls.Label
    Friend WithEvents lblDateCanceled As TELLERA.Common.Controls.Label
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents lblCancelReason As TELLERA.Common.Controls.Label
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents Label26 As TELLERA.Common.Controls.Label
    Friend WithEvents Label27 As TELLERA.Common.Controls.Label
    Friend WithEvents lblReservedNextDay As TELLERA.Common.Controls.Label
    Friend WithEvents lblBookingNumber As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventEndNextDay As TELLERA.Common.Controls.Label
    Friend WithEvents lblEventStartNextDay As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuildingInfoDayOne As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuildingInfoDayTwo As TELLERA.Common.Controls.Label
    Friend WithEvents lblBuilding As TELLERA.Common.Controls.Label
    Friend WithEvents txtSetupCount As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents txtAttendance As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents tmrSetStatus As System.Windows.Forms.Timer
    Friend WithEvents lblAttendance As TELLERA.Common.Controls.Label
    Friend WithEvents lblStatus As TELLERA.Common.Controls.Label
    Friend WithEvents lblDate As TELLERA.Common.Controls.Label
    Friend WithEvents tipHoliday As System.Windows.Forms.ToolTip
    Friend WithEvents lblEventTime As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtRegistrationURL As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents chkHost As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblReservedTime As TELLERA.Common.Controls.Label

End Class
