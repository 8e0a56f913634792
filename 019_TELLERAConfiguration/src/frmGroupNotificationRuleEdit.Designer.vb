Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Partial Class frmGroupNotificationRuleEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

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
    Me.tabDescription = New System.Windows.Forms.TabPage()
    Me.Label17 = New TELLERA.Common.Controls.Label()
    Me.cboReconfirmStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.chkIncludeReconfirmLink = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkIncludeCancelLink = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.Label15 = New TELLERA.Common.Controls.Label()
    Me.cboTimeZone = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.chkIncludeVirtualLink = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkMultipleBookingsOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.Label11 = New TELLERA.Common.Controls.Label()
    Me.txtEmailFrom = New System.Windows.Forms.TextBox()
    Me.Label10 = New TELLERA.Common.Controls.Label()
    Me.cboConfirmationEmailFormat = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.lblConfirmationEmailFormat = New TELLERA.Common.Controls.Label()
    Me.chkSendConfirmation = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.gbFrequency = New System.Windows.Forms.GroupBox()
    Me.pnlDaily = New System.Windows.Forms.Panel()
    Me.cboBookingDate = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.cboPriorToAfter = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label1 = New TELLERA.Common.Controls.Label()
    Me.Label71 = New TELLERA.Common.Controls.Label()
    Me.numBookingDaySensitivity = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.pnlMonthly = New System.Windows.Forms.Panel()
    Me.Label9 = New TELLERA.Common.Controls.Label()
    Me.numDaysPriorToMonthEnd = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.Label8 = New TELLERA.Common.Controls.Label()
    Me.pnlWeekly = New System.Windows.Forms.Panel()
    Me.cboDayOfWeekStart = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.cboDayOfWeekSend = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label5 = New TELLERA.Common.Controls.Label()
    Me.Label4 = New TELLERA.Common.Controls.Label()
    Me.rdoDaily = New TELLERA.Common.Controls.RadioButton(Me.components)
    Me.rdoMonthly = New TELLERA.Common.Controls.RadioButton(Me.components)
    Me.rdoWeekly = New TELLERA.Common.Controls.RadioButton(Me.components)
    Me.lblLastExecution = New TELLERA.Common.Controls.Label()
    Me.chkEmailWebUser = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.GroupBox1 = New System.Windows.Forms.GroupBox()
    Me.lblLegend = New TELLERA.Common.Controls.Label()
    Me.lblEmailNotifcationsAt = New TELLERA.Common.Controls.Label()
    Me.timExecutionTime = New TELLERA.Common.Controls.TimeDropDown()
    Me.txtEmailSubjectLine = New System.Windows.Forms.TextBox()
    Me.Label3 = New TELLERA.Common.Controls.Label()
    Me.chkEmailAltContact = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkEmailContact = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkEmailGroup = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.cboFooterMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.cboHeaderMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label7 = New TELLERA.Common.Controls.Label()
    Me.Label6 = New TELLERA.Common.Controls.Label()
    Me.Label21 = New TELLERA.Common.Controls.Label()
    Me.txtDescription = New System.Windows.Forms.TextBox()
    Me.pnlNoShow = New System.Windows.Forms.Panel()
    Me.Label14 = New TELLERA.Common.Controls.Label()
    Me.cboNoShowCancelReason = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.Label13 = New TELLERA.Common.Controls.Label()
    Me.numNoShowGracePeriod = New TELLERA.Common.Controls.NumericTextBox(Me.components)
    Me.Label12 = New TELLERA.Common.Controls.Label()
    Me.Label2 = New TELLERA.Common.Controls.Label()
    Me.cboNoShowNewStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
    Me.chkNoShowChangeStatus = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.chkNoShowEmail = New TELLERA.Common.Controls.CheckBox(Me.components)
    Me.lblLastExecutedNoShow = New TELLERA.Common.Controls.Label()
    Me.tabRooms = New System.Windows.Forms.TabPage()
    Me.rpRooms = New TELLERA.Common.Controls.RoomPicker()
    Me.tabStatuses = New System.Windows.Forms.TabPage()
    Me.pikStatuses = New TELLERA.Common.Controls.Picker()
    Me.tabEventTypes = New System.Windows.Forms.TabPage()
    Me.pikEventTypes = New TELLERA.Common.Controls.Picker()
    Me.tabGroupTypes = New System.Windows.Forms.TabPage()
    Me.pikGroupTypes = New TELLERA.Common.Controls.Picker()
    Me.tabCategories = New System.Windows.Forms.TabPage()
    Me.pikCategories = New TELLERA.Common.Controls.Picker()
    Me.tabItem.SuspendLayout()
    Me.tabDescription.SuspendLayout()
    Me.gbFrequency.SuspendLayout()
    Me.pnlDaily.SuspendLayout()
    Me.pnlMonthly.SuspendLayout()
    Me.pnlWeekly.SuspendLayout()
    Me.GroupBox1.SuspendLayout()
    Me.pnlNoShow.SuspendLayout()
    Me.tabRooms.SuspendLayout()
    Me.tabStatuses.SuspendLayout()
    Me.tabEventTypes.SuspendLayout()
    Me.tabGroupTypes.SuspendLayout()
    Me.tabCategories.SuspendLayout()
    Me.SuspendLayout()
    '
    'tabItem
    '
    Me.tabItem.Controls.Add(Me.tabDescription)
    Me.tabItem.Controls.Add(Me.tabRooms)
    Me.tabItem.Controls.Add(Me.tabStatuses)
    Me.tabItem.Controls.Add(Me.tabEventTypes)
    Me.tabItem.Controls.Add(Me.tabGroupTypes)
    Me.tabItem.Controls.Add(Me.tabCategories)
    Me.tabItem.Size = New System.Drawing.Size(754, 665)
    '
    'btnCancel
    '
    Me.btnCancel.Location = New System.Drawing.Point(687, 681)
    '
    'btnOK
    '
    Me.btnOK.Location = New System.Drawing.Point(604, 681)
    '
    'tabAudit
    '
    Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
    '
    'chkInactive
    '
    Me.chkInactive.Location = New System.Drawing.Point(8, 681)
    '
    'mnuCheckSpelling
    '
    Me.mnuCheckSpelling.Location = New System.Drawing.Point(532, 681)
    '
    'hlpHelpProvider
    '
    Me.hlpHelpProvider.HelpNamespace = ""
    '
    'tabDescription
    '
    Me.tabDescription.Controls.Add(Me.Label17)
    Me.tabDescription.Controls.Add(Me.cboReconfirmStatus)
    Me.tabDescription.Controls.Add(Me.chkIncludeReconfirmLink)
    Me.tabDescription.Controls.Add(Me.chkIncludeCancelLink)
    Me.tabDescription.Controls.Add(Me.Label15)
    Me.tabDescription.Controls.Add(Me.cboTimeZone)
    Me.tabDescription.Controls.Add(Me.chkIncludeVirtualLink)
    Me.tabDescription.Controls.Add(Me.chkMultipleBookingsOnly)
    Me.tabDescription.Controls.Add(Me.Label11)
    Me.tabDescription.Controls.Add(Me.txtEmailFrom)
    Me.tabDescription.Controls.Add(Me.Label10)
    Me.tabDescription.Controls.Add(Me.cboConfirmationEmailFormat)
    Me.tabDescription.Controls.Add(Me.lblConfirmationEmailFormat)
    Me.tabDescription.Controls.Add(Me.chkSendConfirmation)
    Me.tabDescription.Controls.Add(Me.gbFrequency)
    Me.tabDescription.Controls.Add(Me.chkEmailWebUser)
    Me.tabDescription.Controls.Add(Me.GroupBox1)
    Me.tabDescription.Controls.Add(Me.lblEmailNotifcationsAt)
    Me.tabDescription.Controls.Add(Me.timExecutionTime)
    Me.tabDescription.Controls.Add(Me.txtEmailSubjectLine)
    Me.tabDescription.Controls.Add(Me.Label3)
    Me.tabDescription.Controls.Add(Me.chkEmailAltContact)
    Me.tabDescription.Controls.Add(Me.chkEmailContact)
    Me.tabDescription.Controls.Add(Me.chkEmailGroup)
    Me.tabDescription.Controls.Add(Me.cboFooterMessage)
    Me.tabDescription.Controls.Add(Me.cboHeaderMessage)
    Me.tabDescription.Controls.Add(Me.Label7)
    Me.tabDescription.Controls.Add(Me.Label6)
    Me.tabDescription.Controls.Add(Me.Label21)
    Me.tabDescription.Controls.Add(Me.txtDescription)
    Me.tabDescription.Controls.Add(Me.pnlNoShow)
    Me.tabDescription.Location = New System.Drawing.Point(4, 22)
    Me.tabDescription.Name = "tabDescription"
    Me.tabDescription.Size = New System.Drawing.Size(746, 639)
    Me.tabDescription.TabIndex = 0
    Me.tabDescription.Text = "Group Notification Rule"
    '
    'Label17
    '
    Me.Label17.AutoEllipsis = True
    Me.Label17.HighlightBorder = False
    Me.Label17.Location = New System.Drawing.Point(177, 352)
    Me.Label17.Name = "Label17"
    Me.Label17.Size = New System.Drawing.Size(110, 20)
    Me.Label17.TabIndex = 114
    Me.Label17.Text = "Reconfirm Status:"
    Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboReconfirmStatus
    '
    Me.cboReconfirmStatus.DisplayMember = "Description"
    Me.cboReconfirmStatus.Enabled = False
    Me.cboReconfirmStatus.InitialValueIsNothing = False
    Me.cboReconfirmStatus.Location = New System.Drawing.Point(293, 352)
    Me.cboReconfirmStatus.Name = "cboReconfirmStatus"
    Me.cboReconfirmStatus.PreventDropDown = False
    Me.cboReconfirmStatus.SelectNothingFlag = False
    Me.cboReconfirmStatus.Size = New System.Drawing.Size(166, 21)
    Me.cboReconfirmStatus.TabIndex = 14
    Me.cboReconfirmStatus.Tag = "ReconfirmStatusID"
    Me.cboReconfirmStatus.ValueMember = "ID"
    '
    'chkIncludeReconfirmLink
    '
    Me.chkIncludeReconfirmLink.AutoEllipsis = True
    Me.chkIncludeReconfirmLink.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkIncludeReconfirmLink.Location = New System.Drawing.Point(7, 350)
    Me.chkIncludeReconfirmLink.Name = "chkIncludeReconfirmLink"
    Me.chkIncludeReconfirmLink.Size = New System.Drawing.Size(152, 24)
    Me.chkIncludeReconfirmLink.TabIndex = 13
    Me.chkIncludeReconfirmLink.Tag = ""
    Me.chkIncludeReconfirmLink.Text = "Include Reconfirm Link:"
    '
    'chkIncludeCancelLink
    '
    Me.chkIncludeCancelLink.AutoEllipsis = True
    Me.chkIncludeCancelLink.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkIncludeCancelLink.Location = New System.Drawing.Point(7, 323)
    Me.chkIncludeCancelLink.Name = "chkIncludeCancelLink"
    Me.chkIncludeCancelLink.Size = New System.Drawing.Size(152, 24)
    Me.chkIncludeCancelLink.TabIndex = 11
    Me.chkIncludeCancelLink.Tag = ""
    Me.chkIncludeCancelLink.Text = "Include Cancel Link:"
    '
    'Label15
    '
    Me.Label15.AutoEllipsis = True
    Me.Label15.HighlightBorder = False
    Me.Label15.Location = New System.Drawing.Point(253, 268)
    Me.Label15.Name = "Label15"
    Me.Label15.Size = New System.Drawing.Size(81, 20)
    Me.Label15.TabIndex = 110
    Me.Label15.Text = "Time Zone:"
    Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboTimeZone
    '
    Me.cboTimeZone.DisplayMember = "Description"
    Me.cboTimeZone.InitialValueIsNothing = False
    Me.cboTimeZone.Location = New System.Drawing.Point(340, 269)
    Me.cboTimeZone.Name = "cboTimeZone"
    Me.cboTimeZone.PreventDropDown = False
    Me.cboTimeZone.SelectNothingFlag = False
    Me.cboTimeZone.Size = New System.Drawing.Size(253, 21)
    Me.cboTimeZone.TabIndex = 9
    Me.cboTimeZone.Tag = "TimeZoneID"
    Me.cboTimeZone.ValueMember = "ID"
    '
    'chkIncludeVirtualLink
    '
    Me.chkIncludeVirtualLink.AutoEllipsis = True
    Me.chkIncludeVirtualLink.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkIncludeVirtualLink.Location = New System.Drawing.Point(7, 295)
    Me.chkIncludeVirtualLink.Name = "chkIncludeVirtualLink"
    Me.chkIncludeVirtualLink.Size = New System.Drawing.Size(152, 24)
    Me.chkIncludeVirtualLink.TabIndex = 10
    Me.chkIncludeVirtualLink.Tag = ""
    Me.chkIncludeVirtualLink.Text = "Include Web App Link:"
    '
    'chkMultipleBookingsOnly
    '
    Me.chkMultipleBookingsOnly.AutoEllipsis = True
    Me.chkMultipleBookingsOnly.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkMultipleBookingsOnly.Location = New System.Drawing.Point(7, 212)
    Me.chkMultipleBookingsOnly.Name = "chkMultipleBookingsOnly"
    Me.chkMultipleBookingsOnly.Size = New System.Drawing.Size(152, 24)
    Me.chkMultipleBookingsOnly.TabIndex = 5
    Me.chkMultipleBookingsOnly.Tag = ""
    Me.chkMultipleBookingsOnly.Text = "Multiple Bookings Only:"
    '
    'Label11
    '
    Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.Label11.AutoEllipsis = True
    Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.Label11.HighlightBorder = False
    Me.Label11.Location = New System.Drawing.Point(466, 493)
    Me.Label11.Name = "Label11"
    Me.Label11.Size = New System.Drawing.Size(272, 20)
    Me.Label11.TabIndex = 108
    Me.Label11.Text = "*Leave Email From blank to use global setting"
    Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtEmailFrom
    '
    Me.txtEmailFrom.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtEmailFrom.Location = New System.Drawing.Point(144, 494)
    Me.txtEmailFrom.Name = "txtEmailFrom"
    Me.txtEmailFrom.Size = New System.Drawing.Size(316, 20)
    Me.txtEmailFrom.TabIndex = 19
    Me.txtEmailFrom.Tag = "EmailFrom"
    '
    'Label10
    '
    Me.Label10.AutoEllipsis = True
    Me.Label10.HighlightBorder = False
    Me.Label10.Location = New System.Drawing.Point(8, 493)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(110, 20)
    Me.Label10.TabIndex = 107
    Me.Label10.Text = "Email From:"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboConfirmationEmailFormat
    '
    Me.cboConfirmationEmailFormat.DisplayMember = "Description"
    Me.cboConfirmationEmailFormat.FormattingEnabled = True
    Me.cboConfirmationEmailFormat.InitialValueIsNothing = False
    Me.cboConfirmationEmailFormat.Location = New System.Drawing.Point(144, 95)
    Me.cboConfirmationEmailFormat.Name = "cboConfirmationEmailFormat"
    Me.cboConfirmationEmailFormat.PreventDropDown = False
    Me.cboConfirmationEmailFormat.SelectNothingFlag = False
    Me.cboConfirmationEmailFormat.Size = New System.Drawing.Size(121, 21)
    Me.cboConfirmationEmailFormat.TabIndex = 3
    Me.cboConfirmationEmailFormat.Tag = "ConfirmationEmailFormat"
    Me.cboConfirmationEmailFormat.ValueMember = "ID"
    '
    'lblConfirmationEmailFormat
    '
    Me.lblConfirmationEmailFormat.AutoEllipsis = True
    Me.lblConfirmationEmailFormat.AutoSize = True
    Me.lblConfirmationEmailFormat.HighlightBorder = False
    Me.lblConfirmationEmailFormat.Location = New System.Drawing.Point(8, 98)
    Me.lblConfirmationEmailFormat.Name = "lblConfirmationEmailFormat"
    Me.lblConfirmationEmailFormat.Size = New System.Drawing.Size(70, 13)
    Me.lblConfirmationEmailFormat.TabIndex = 105
    Me.lblConfirmationEmailFormat.Text = "Email Format:"
    Me.lblConfirmationEmailFormat.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkSendConfirmation
    '
    Me.chkSendConfirmation.AutoEllipsis = True
    Me.chkSendConfirmation.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkSendConfirmation.Location = New System.Drawing.Point(7, 238)
    Me.chkSendConfirmation.Name = "chkSendConfirmation"
    Me.chkSendConfirmation.Size = New System.Drawing.Size(152, 24)
    Me.chkSendConfirmation.TabIndex = 6
    Me.chkSendConfirmation.Tag = ""
    Me.chkSendConfirmation.Text = "Send Confirmation:"
    '
    'gbFrequency
    '
    Me.gbFrequency.Controls.Add(Me.pnlDaily)
    Me.gbFrequency.Controls.Add(Me.pnlMonthly)
    Me.gbFrequency.Controls.Add(Me.pnlWeekly)
    Me.gbFrequency.Controls.Add(Me.rdoDaily)
    Me.gbFrequency.Controls.Add(Me.rdoMonthly)
    Me.gbFrequency.Controls.Add(Me.rdoWeekly)
    Me.gbFrequency.Controls.Add(Me.lblLastExecution)
    Me.gbFrequency.ForeColor = System.Drawing.SystemColors.ControlText
    Me.gbFrequency.Location = New System.Drawing.Point(3, 122)
    Me.gbFrequency.Name = "gbFrequency"
    Me.gbFrequency.Size = New System.Drawing.Size(622, 76)
    Me.gbFrequency.TabIndex = 4
    Me.gbFrequency.TabStop = False
    Me.gbFrequency.Text = "Frequency"
    '
    'pnlDaily
    '
    Me.pnlDaily.Controls.Add(Me.cboBookingDate)
    Me.pnlDaily.Controls.Add(Me.cboPriorToAfter)
    Me.pnlDaily.Controls.Add(Me.Label1)
    Me.pnlDaily.Controls.Add(Me.Label71)
    Me.pnlDaily.Controls.Add(Me.numBookingDaySensitivity)
    Me.pnlDaily.Location = New System.Drawing.Point(3, 49)
    Me.pnlDaily.Name = "pnlDaily"
    Me.pnlDaily.Size = New System.Drawing.Size(617, 25)
    Me.pnlDaily.TabIndex = 106
    '
    'cboBookingDate
    '
    Me.cboBookingDate.DisplayMember = "Description"
    Me.cboBookingDate.FormattingEnabled = True
    Me.cboBookingDate.InitialValueIsNothing = False
    Me.cboBookingDate.Items.AddRange(New Object() {"Booking Date", "Last Booking Date"})
    Me.cboBookingDate.Location = New System.Drawing.Point(262, 1)
    Me.cboBookingDate.Name = "cboBookingDate"
    Me.cboBookingDate.PreventDropDown = False
    Me.cboBookingDate.SelectNothingFlag = False
    Me.cboBookingDate.Size = New System.Drawing.Size(113, 21)
    Me.cboBookingDate.TabIndex = 5
    Me.cboBookingDate.Tag = "BookingDate"
    Me.cboBookingDate.Text = "Booking Date"
    Me.cboBookingDate.ValueMember = "ID"
    '
    'cboPriorToAfter
    '
    Me.cboPriorToAfter.DisplayMember = "Description"
    Me.cboPriorToAfter.FormattingEnabled = True
    Me.cboPriorToAfter.InitialValueIsNothing = False
    Me.cboPriorToAfter.Items.AddRange(New Object() {"Prior To", "After"})
    Me.cboPriorToAfter.Location = New System.Drawing.Point(194, 1)
    Me.cboPriorToAfter.Name = "cboPriorToAfter"
    Me.cboPriorToAfter.PreventDropDown = False
    Me.cboPriorToAfter.SelectNothingFlag = False
    Me.cboPriorToAfter.Size = New System.Drawing.Size(62, 21)
    Me.cboPriorToAfter.TabIndex = 4
    Me.cboPriorToAfter.Tag = "PriorToAfter"
    Me.cboPriorToAfter.Text = "Prior To"
    Me.cboPriorToAfter.ValueMember = "ID"
    '
    'Label1
    '
    Me.Label1.AutoEllipsis = True
    Me.Label1.HighlightBorder = False
    Me.Label1.Location = New System.Drawing.Point(5, 0)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(94, 20)
    Me.Label1.TabIndex = 95
    Me.Label1.Text = "Send Notification"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label71
    '
    Me.Label71.AutoEllipsis = True
    Me.Label71.HighlightBorder = False
    Me.Label71.Location = New System.Drawing.Point(160, 0)
    Me.Label71.Name = "Label71"
    Me.Label71.Size = New System.Drawing.Size(37, 20)
    Me.Label71.TabIndex = 94
    Me.Label71.Text = "Days"
    Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'numBookingDaySensitivity
    '
    Me.numBookingDaySensitivity.DecimalPlaces = 0
    Me.numBookingDaySensitivity.DefaultValue = 0.0R
    Me.numBookingDaySensitivity.Location = New System.Drawing.Point(105, 1)
    Me.numBookingDaySensitivity.MaximumValue = 999999.0R
    Me.numBookingDaySensitivity.MinimumValue = 0R
    Me.numBookingDaySensitivity.Name = "numBookingDaySensitivity"
    Me.numBookingDaySensitivity.Nullable = False
    Me.numBookingDaySensitivity.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numBookingDaySensitivity.Size = New System.Drawing.Size(50, 20)
    Me.numBookingDaySensitivity.TabIndex = 3
    Me.numBookingDaySensitivity.Text = "0"
    Me.numBookingDaySensitivity.Value = 0.0R
    '
    'pnlMonthly
    '
    Me.pnlMonthly.Controls.Add(Me.Label9)
    Me.pnlMonthly.Controls.Add(Me.numDaysPriorToMonthEnd)
    Me.pnlMonthly.Controls.Add(Me.Label8)
    Me.pnlMonthly.Location = New System.Drawing.Point(2, 49)
    Me.pnlMonthly.Name = "pnlMonthly"
    Me.pnlMonthly.Size = New System.Drawing.Size(617, 25)
    Me.pnlMonthly.TabIndex = 107
    Me.pnlMonthly.Visible = False
    '
    'Label9
    '
    Me.Label9.AutoEllipsis = True
    Me.Label9.AutoSize = True
    Me.Label9.HighlightBorder = False
    Me.Label9.Location = New System.Drawing.Point(181, 4)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(140, 13)
    Me.Label9.TabIndex = 2
    Me.Label9.Text = "Days Prior To End Of Month"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'numDaysPriorToMonthEnd
    '
    Me.numDaysPriorToMonthEnd.DecimalPlaces = 0
    Me.numDaysPriorToMonthEnd.DefaultValue = 0.0R
    Me.numDaysPriorToMonthEnd.Location = New System.Drawing.Point(105, 1)
    Me.numDaysPriorToMonthEnd.MaximumValue = 999999.0R
    Me.numDaysPriorToMonthEnd.MinimumValue = 0R
    Me.numDaysPriorToMonthEnd.Name = "numDaysPriorToMonthEnd"
    Me.numDaysPriorToMonthEnd.Nullable = False
    Me.numDaysPriorToMonthEnd.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numDaysPriorToMonthEnd.Size = New System.Drawing.Size(70, 20)
    Me.numDaysPriorToMonthEnd.TabIndex = 1
    Me.numDaysPriorToMonthEnd.Text = "0"
    Me.numDaysPriorToMonthEnd.Value = 0.0R
    '
    'Label8
    '
    Me.Label8.AutoEllipsis = True
    Me.Label8.AutoSize = True
    Me.Label8.HighlightBorder = False
    Me.Label8.Location = New System.Drawing.Point(5, 4)
    Me.Label8.Name = "Label8"
    Me.Label8.Size = New System.Drawing.Size(93, 13)
    Me.Label8.TabIndex = 0
    Me.Label8.Text = "Send Notifications"
    Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pnlWeekly
    '
    Me.pnlWeekly.Controls.Add(Me.cboDayOfWeekStart)
    Me.pnlWeekly.Controls.Add(Me.cboDayOfWeekSend)
    Me.pnlWeekly.Controls.Add(Me.Label5)
    Me.pnlWeekly.Controls.Add(Me.Label4)
    Me.pnlWeekly.Location = New System.Drawing.Point(2, 49)
    Me.pnlWeekly.Name = "pnlWeekly"
    Me.pnlWeekly.Size = New System.Drawing.Size(617, 25)
    Me.pnlWeekly.TabIndex = 106
    Me.pnlWeekly.Visible = False
    '
    'cboDayOfWeekStart
    '
    Me.cboDayOfWeekStart.DisplayMember = "Description"
    Me.cboDayOfWeekStart.InitialValueIsNothing = False
    Me.cboDayOfWeekStart.Location = New System.Drawing.Point(368, 1)
    Me.cboDayOfWeekStart.Name = "cboDayOfWeekStart"
    Me.cboDayOfWeekStart.PreventDropDown = False
    Me.cboDayOfWeekStart.SelectNothingFlag = False
    Me.cboDayOfWeekStart.Size = New System.Drawing.Size(112, 21)
    Me.cboDayOfWeekStart.TabIndex = 7
    Me.cboDayOfWeekStart.ValueMember = "ID"
    '
    'cboDayOfWeekSend
    '
    Me.cboDayOfWeekSend.DisplayMember = "Description"
    Me.cboDayOfWeekSend.InitialValueIsNothing = False
    Me.cboDayOfWeekSend.Location = New System.Drawing.Point(121, 1)
    Me.cboDayOfWeekSend.Name = "cboDayOfWeekSend"
    Me.cboDayOfWeekSend.PreventDropDown = False
    Me.cboDayOfWeekSend.SelectNothingFlag = False
    Me.cboDayOfWeekSend.Size = New System.Drawing.Size(112, 21)
    Me.cboDayOfWeekSend.TabIndex = 6
    Me.cboDayOfWeekSend.ValueMember = "ID"
    '
    'Label5
    '
    Me.Label5.AutoEllipsis = True
    Me.Label5.AutoSize = True
    Me.Label5.HighlightBorder = False
    Me.Label5.Location = New System.Drawing.Point(237, 4)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(125, 13)
    Me.Label5.TabIndex = 1
    Me.Label5.Text = "For Bookings Starting On"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label4
    '
    Me.Label4.AutoEllipsis = True
    Me.Label4.AutoSize = True
    Me.Label4.HighlightBorder = False
    Me.Label4.Location = New System.Drawing.Point(5, 4)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(110, 13)
    Me.Label4.TabIndex = 0
    Me.Label4.Text = "Send Notifications On"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'rdoDaily
    '
    Me.rdoDaily.AutoSize = True
    Me.rdoDaily.Checked = True
    Me.rdoDaily.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rdoDaily.Location = New System.Drawing.Point(15, 24)
    Me.rdoDaily.Name = "rdoDaily"
    Me.rdoDaily.Size = New System.Drawing.Size(48, 17)
    Me.rdoDaily.TabIndex = 2
    Me.rdoDaily.TabStop = True
    Me.rdoDaily.Text = "Daily"
    Me.rdoDaily.UseVisualStyleBackColor = True
    '
    'rdoMonthly
    '
    Me.rdoMonthly.AutoSize = True
    Me.rdoMonthly.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rdoMonthly.Location = New System.Drawing.Point(136, 24)
    Me.rdoMonthly.Name = "rdoMonthly"
    Me.rdoMonthly.Size = New System.Drawing.Size(62, 17)
    Me.rdoMonthly.TabIndex = 1
    Me.rdoMonthly.Text = "Monthly"
    Me.rdoMonthly.UseVisualStyleBackColor = True
    '
    'rdoWeekly
    '
    Me.rdoWeekly.AutoSize = True
    Me.rdoWeekly.ForeColor = System.Drawing.SystemColors.ControlText
    Me.rdoWeekly.Location = New System.Drawing.Point(69, 24)
    Me.rdoWeekly.Name = "rdoWeekly"
    Me.rdoWeekly.Size = New System.Drawing.Size(61, 17)
    Me.rdoWeekly.TabIndex = 0
    Me.rdoWeekly.Text = "Weekly"
    Me.rdoWeekly.UseVisualStyleBackColor = True
    '
    'lblLastExecution
    '
    Me.lblLastExecution.AutoEllipsis = True
    Me.lblLastExecution.ForeColor = System.Drawing.SystemColors.Highlight
    Me.lblLastExecution.HighlightBorder = False
    Me.lblLastExecution.Location = New System.Drawing.Point(337, 16)
    Me.lblLastExecution.Name = "lblLastExecution"
    Me.lblLastExecution.Size = New System.Drawing.Size(283, 20)
    Me.lblLastExecution.TabIndex = 101
    Me.lblLastExecution.Text = "Last Executed: 11/15/2005 8:00 AM "
    Me.lblLastExecution.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'chkEmailWebUser
    '
    Me.chkEmailWebUser.AutoEllipsis = True
    Me.chkEmailWebUser.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkEmailWebUser.Location = New System.Drawing.Point(7, 464)
    Me.chkEmailWebUser.Name = "chkEmailWebUser"
    Me.chkEmailWebUser.Size = New System.Drawing.Size(152, 24)
    Me.chkEmailWebUser.TabIndex = 18
    Me.chkEmailWebUser.Tag = ""
    Me.chkEmailWebUser.Text = "Email Everyday User:"
    '
    'GroupBox1
    '
    Me.GroupBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.GroupBox1.Controls.Add(Me.lblLegend)
    Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.GroupBox1.Location = New System.Drawing.Point(570, 520)
    Me.GroupBox1.Name = "GroupBox1"
    Me.GroupBox1.Size = New System.Drawing.Size(173, 117)
    Me.GroupBox1.TabIndex = 104
    Me.GroupBox1.TabStop = False
    Me.GroupBox1.Text = "Legend"
    '
    'lblLegend
    '
    Me.lblLegend.AutoEllipsis = True
    Me.lblLegend.Dock = System.Windows.Forms.DockStyle.Fill
    Me.lblLegend.ForeColor = System.Drawing.SystemColors.ControlText
    Me.lblLegend.HighlightBorder = False
    Me.lblLegend.Location = New System.Drawing.Point(3, 16)
    Me.lblLegend.Name = "lblLegend"
    Me.lblLegend.Size = New System.Drawing.Size(167, 98)
    Me.lblLegend.TabIndex = 1
    Me.lblLegend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblEmailNotifcationsAt
    '
    Me.lblEmailNotifcationsAt.AutoEllipsis = True
    Me.lblEmailNotifcationsAt.HighlightBorder = False
    Me.lblEmailNotifcationsAt.Location = New System.Drawing.Point(8, 268)
    Me.lblEmailNotifcationsAt.Name = "lblEmailNotifcationsAt"
    Me.lblEmailNotifcationsAt.Size = New System.Drawing.Size(128, 20)
    Me.lblEmailNotifcationsAt.TabIndex = 100
    Me.lblEmailNotifcationsAt.Text = "Email Notifications At:"
    Me.lblEmailNotifcationsAt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'timExecutionTime
    '
    Me.timExecutionTime.BackColor = System.Drawing.SystemColors.Control
    Me.timExecutionTime.DefaultTime = New Date(CType(0, Long))
    Me.timExecutionTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
    Me.timExecutionTime.Location = New System.Drawing.Point(144, 268)
    Me.timExecutionTime.LockTimeSelection = False
    Me.timExecutionTime.Name = "timExecutionTime"
    Me.timExecutionTime.Size = New System.Drawing.Size(96, 20)
    Me.timExecutionTime.TabIndex = 8
    Me.timExecutionTime.Tag = "ExecutionTime"
    Me.timExecutionTime.TimeFormat = "h:mm tt"
    Me.timExecutionTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Minutes30
    Me.timExecutionTime.TimeSelected = New Date(CType(0, Long))
    '
    'txtEmailSubjectLine
    '
    Me.txtEmailSubjectLine.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtEmailSubjectLine.Location = New System.Drawing.Point(144, 525)
    Me.txtEmailSubjectLine.Name = "txtEmailSubjectLine"
    Me.txtEmailSubjectLine.Size = New System.Drawing.Size(420, 20)
    Me.txtEmailSubjectLine.TabIndex = 20
    Me.txtEmailSubjectLine.Tag = "EmailSubjectLine"
    '
    'Label3
    '
    Me.Label3.AutoEllipsis = True
    Me.Label3.HighlightBorder = False
    Me.Label3.Location = New System.Drawing.Point(8, 524)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(110, 20)
    Me.Label3.TabIndex = 103
    Me.Label3.Text = "Email Subject Line:"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'chkEmailAltContact
    '
    Me.chkEmailAltContact.AutoEllipsis = True
    Me.chkEmailAltContact.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkEmailAltContact.Location = New System.Drawing.Point(7, 434)
    Me.chkEmailAltContact.Name = "chkEmailAltContact"
    Me.chkEmailAltContact.Size = New System.Drawing.Size(152, 24)
    Me.chkEmailAltContact.TabIndex = 17
    Me.chkEmailAltContact.Tag = ""
    Me.chkEmailAltContact.Text = "Email Alt Contact:"
    '
    'chkEmailContact
    '
    Me.chkEmailContact.AutoEllipsis = True
    Me.chkEmailContact.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkEmailContact.Location = New System.Drawing.Point(7, 406)
    Me.chkEmailContact.Name = "chkEmailContact"
    Me.chkEmailContact.Size = New System.Drawing.Size(152, 24)
    Me.chkEmailContact.TabIndex = 16
    Me.chkEmailContact.Tag = ""
    Me.chkEmailContact.Text = "Email Contact:"
    '
    'chkEmailGroup
    '
    Me.chkEmailGroup.AutoEllipsis = True
    Me.chkEmailGroup.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkEmailGroup.Location = New System.Drawing.Point(7, 378)
    Me.chkEmailGroup.Name = "chkEmailGroup"
    Me.chkEmailGroup.Size = New System.Drawing.Size(152, 24)
    Me.chkEmailGroup.TabIndex = 15
    Me.chkEmailGroup.Tag = ""
    Me.chkEmailGroup.Text = "Email Group:"
    '
    'cboFooterMessage
    '
    Me.cboFooterMessage.DisplayMember = "Description"
    Me.cboFooterMessage.InitialValueIsNothing = False
    Me.cboFooterMessage.Location = New System.Drawing.Point(144, 68)
    Me.cboFooterMessage.Name = "cboFooterMessage"
    Me.cboFooterMessage.PreventDropDown = False
    Me.cboFooterMessage.SelectNothingFlag = False
    Me.cboFooterMessage.Size = New System.Drawing.Size(312, 21)
    Me.cboFooterMessage.TabIndex = 2
    Me.cboFooterMessage.Tag = "FooterID"
    Me.cboFooterMessage.ValueMember = "ID"
    '
    'cboHeaderMessage
    '
    Me.cboHeaderMessage.DisplayMember = "Description"
    Me.cboHeaderMessage.InitialValueIsNothing = False
    Me.cboHeaderMessage.Location = New System.Drawing.Point(144, 40)
    Me.cboHeaderMessage.Name = "cboHeaderMessage"
    Me.cboHeaderMessage.PreventDropDown = False
    Me.cboHeaderMessage.SelectNothingFlag = False
    Me.cboHeaderMessage.Size = New System.Drawing.Size(312, 21)
    Me.cboHeaderMessage.TabIndex = 1
    Me.cboHeaderMessage.Tag = "HeaderID"
    Me.cboHeaderMessage.ValueMember = "ID"
    '
    'Label7
    '
    Me.Label7.AutoEllipsis = True
    Me.Label7.HighlightBorder = False
    Me.Label7.Location = New System.Drawing.Point(8, 40)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(128, 20)
    Me.Label7.TabIndex = 99
    Me.Label7.Text = "Header Message:"
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label6
    '
    Me.Label6.AutoEllipsis = True
    Me.Label6.HighlightBorder = False
    Me.Label6.Location = New System.Drawing.Point(8, 68)
    Me.Label6.Name = "Label6"
    Me.Label6.Size = New System.Drawing.Size(128, 20)
    Me.Label6.TabIndex = 97
    Me.Label6.Text = "Footer Message:"
    Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label21
    '
    Me.Label21.AutoEllipsis = True
    Me.Label21.HighlightBorder = False
    Me.Label21.Location = New System.Drawing.Point(8, 12)
    Me.Label21.Name = "Label21"
    Me.Label21.Size = New System.Drawing.Size(128, 20)
    Me.Label21.TabIndex = 89
    Me.Label21.Text = "Description:"
    Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'txtDescription
    '
    Me.txtDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.txtDescription.Location = New System.Drawing.Point(144, 12)
    Me.txtDescription.Name = "txtDescription"
    Me.txtDescription.Size = New System.Drawing.Size(594, 20)
    Me.txtDescription.TabIndex = 0
    Me.txtDescription.Tag = "Description"
    '
    'pnlNoShow
    '
    Me.pnlNoShow.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
    Me.pnlNoShow.Controls.Add(Me.Label14)
    Me.pnlNoShow.Controls.Add(Me.cboNoShowCancelReason)
    Me.pnlNoShow.Controls.Add(Me.Label13)
    Me.pnlNoShow.Controls.Add(Me.numNoShowGracePeriod)
    Me.pnlNoShow.Controls.Add(Me.Label12)
    Me.pnlNoShow.Controls.Add(Me.Label2)
    Me.pnlNoShow.Controls.Add(Me.cboNoShowNewStatus)
    Me.pnlNoShow.Controls.Add(Me.chkNoShowChangeStatus)
    Me.pnlNoShow.Controls.Add(Me.chkNoShowEmail)
    Me.pnlNoShow.Controls.Add(Me.lblLastExecutedNoShow)
    Me.pnlNoShow.Location = New System.Drawing.Point(2, 122)
    Me.pnlNoShow.Name = "pnlNoShow"
    Me.pnlNoShow.Size = New System.Drawing.Size(741, 143)
    Me.pnlNoShow.TabIndex = 4
    Me.pnlNoShow.Visible = False
    '
    'Label14
    '
    Me.Label14.AutoEllipsis = True
    Me.Label14.HighlightBorder = False
    Me.Label14.Location = New System.Drawing.Point(6, 87)
    Me.Label14.Name = "Label14"
    Me.Label14.Size = New System.Drawing.Size(128, 20)
    Me.Label14.TabIndex = 111
    Me.Label14.Text = "Cancel Reason:"
    Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboNoShowCancelReason
    '
    Me.cboNoShowCancelReason.DisplayMember = "Description"
    Me.cboNoShowCancelReason.InitialValueIsNothing = False
    Me.cboNoShowCancelReason.Location = New System.Drawing.Point(142, 88)
    Me.cboNoShowCancelReason.Name = "cboNoShowCancelReason"
    Me.cboNoShowCancelReason.PreventDropDown = False
    Me.cboNoShowCancelReason.SelectNothingFlag = False
    Me.cboNoShowCancelReason.Size = New System.Drawing.Size(180, 21)
    Me.cboNoShowCancelReason.TabIndex = 3
    Me.cboNoShowCancelReason.Tag = "CancelReasonID"
    Me.cboNoShowCancelReason.ValueMember = "ID"
    '
    'Label13
    '
    Me.Label13.AutoEllipsis = True
    Me.Label13.HighlightBorder = False
    Me.Label13.Location = New System.Drawing.Point(211, 114)
    Me.Label13.Name = "Label13"
    Me.Label13.Size = New System.Drawing.Size(51, 20)
    Me.Label13.TabIndex = 109
    Me.Label13.Text = "minutes"
    Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'numNoShowGracePeriod
    '
    Me.numNoShowGracePeriod.DecimalPlaces = 0
    Me.numNoShowGracePeriod.DefaultValue = 0.0R
    Me.numNoShowGracePeriod.Location = New System.Drawing.Point(142, 115)
    Me.numNoShowGracePeriod.MaximumValue = 999999.0R
    Me.numNoShowGracePeriod.MinimumValue = 0R
    Me.numNoShowGracePeriod.Name = "numNoShowGracePeriod"
    Me.numNoShowGracePeriod.Nullable = False
    Me.numNoShowGracePeriod.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
    Me.numNoShowGracePeriod.Size = New System.Drawing.Size(63, 20)
    Me.numNoShowGracePeriod.TabIndex = 4
    Me.numNoShowGracePeriod.Text = "0"
    Me.numNoShowGracePeriod.Value = 0.0R
    '
    'Label12
    '
    Me.Label12.AutoEllipsis = True
    Me.Label12.HighlightBorder = False
    Me.Label12.Location = New System.Drawing.Point(6, 115)
    Me.Label12.Name = "Label12"
    Me.Label12.Size = New System.Drawing.Size(128, 20)
    Me.Label12.TabIndex = 107
    Me.Label12.Text = "Grace Period:"
    Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label2
    '
    Me.Label2.AutoEllipsis = True
    Me.Label2.HighlightBorder = False
    Me.Label2.Location = New System.Drawing.Point(6, 60)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(128, 20)
    Me.Label2.TabIndex = 106
    Me.Label2.Text = "No Show Status:"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'cboNoShowNewStatus
    '
    Me.cboNoShowNewStatus.DisplayMember = "Description"
    Me.cboNoShowNewStatus.InitialValueIsNothing = False
    Me.cboNoShowNewStatus.Location = New System.Drawing.Point(142, 61)
    Me.cboNoShowNewStatus.Name = "cboNoShowNewStatus"
    Me.cboNoShowNewStatus.PreventDropDown = False
    Me.cboNoShowNewStatus.SelectNothingFlag = False
    Me.cboNoShowNewStatus.Size = New System.Drawing.Size(180, 21)
    Me.cboNoShowNewStatus.TabIndex = 2
    Me.cboNoShowNewStatus.Tag = "NoShowNewStatusID"
    Me.cboNoShowNewStatus.ValueMember = "ID"
    '
    'chkNoShowChangeStatus
    '
    Me.chkNoShowChangeStatus.AutoEllipsis = True
    Me.chkNoShowChangeStatus.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkNoShowChangeStatus.Location = New System.Drawing.Point(7, 30)
    Me.chkNoShowChangeStatus.Name = "chkNoShowChangeStatus"
    Me.chkNoShowChangeStatus.Size = New System.Drawing.Size(152, 24)
    Me.chkNoShowChangeStatus.TabIndex = 1
    Me.chkNoShowChangeStatus.Tag = ""
    Me.chkNoShowChangeStatus.Text = "Change Status:"
    '
    'chkNoShowEmail
    '
    Me.chkNoShowEmail.AutoEllipsis = True
    Me.chkNoShowEmail.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
    Me.chkNoShowEmail.Location = New System.Drawing.Point(7, 3)
    Me.chkNoShowEmail.Name = "chkNoShowEmail"
    Me.chkNoShowEmail.Size = New System.Drawing.Size(152, 24)
    Me.chkNoShowEmail.TabIndex = 0
    Me.chkNoShowEmail.Tag = ""
    Me.chkNoShowEmail.Text = "Email No Show:"
    '
    'lblLastExecutedNoShow
    '
    Me.lblLastExecutedNoShow.AutoEllipsis = True
    Me.lblLastExecutedNoShow.ForeColor = System.Drawing.SystemColors.Highlight
    Me.lblLastExecutedNoShow.HighlightBorder = False
    Me.lblLastExecutedNoShow.Location = New System.Drawing.Point(458, 0)
    Me.lblLastExecutedNoShow.Name = "lblLastExecutedNoShow"
    Me.lblLastExecutedNoShow.Size = New System.Drawing.Size(283, 20)
    Me.lblLastExecutedNoShow.TabIndex = 102
    Me.lblLastExecutedNoShow.Text = "Last Executed: 11/15/2005 8:00 AM "
    Me.lblLastExecutedNoShow.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'tabRooms
    '
    Me.tabRooms.Controls.Add(Me.rpRooms)
    Me.tabRooms.Location = New System.Drawing.Point(4, 22)
    Me.tabRooms.Name = "tabRooms"
    Me.tabRooms.Size = New System.Drawing.Size(746, 639)
    Me.tabRooms.TabIndex = 1
    Me.tabRooms.Text = "Rooms"
    '
    'rpRooms
    '
    Me.rpRooms.BackColor = System.Drawing.Color.Transparent
    Me.rpRooms.DisplaySecondary = False
    Me.rpRooms.Dock = System.Windows.Forms.DockStyle.Fill
    Me.rpRooms.DomainID = 0
    Me.rpRooms.HideOverrideDescriptionRooms = False
    Me.rpRooms.IgnoreOverrideDescriptionCheck = False
    Me.rpRooms.Location = New System.Drawing.Point(0, 0)
    Me.rpRooms.LockSelection = False
    Me.rpRooms.Name = "rpRooms"
    Me.rpRooms.ParentID = 0
    Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.GroupNotificationRule
    Me.rpRooms.Rooms = Nothing
    Me.rpRooms.SelectedText = "Selected"
    Me.rpRooms.SelectedText2 = "Selected2"
    Me.rpRooms.ShowBuildingAll = True
    Me.rpRooms.ShowBuildingOther = False
    Me.rpRooms.ShowInactiveCheckBox = False
    Me.rpRooms.ShowOverrideDescriptionLabel = False
    Me.rpRooms.Size = New System.Drawing.Size(746, 639)
    Me.rpRooms.TabIndex = 0
    '
    'tabStatuses
    '
    Me.tabStatuses.Controls.Add(Me.pikStatuses)
    Me.tabStatuses.Location = New System.Drawing.Point(4, 22)
    Me.tabStatuses.Name = "tabStatuses"
    Me.tabStatuses.Size = New System.Drawing.Size(746, 639)
    Me.tabStatuses.TabIndex = 2
    Me.tabStatuses.Text = "Statuses"
    '
    'pikStatuses
    '
    Me.pikStatuses.AllowAddAll = True
    Me.pikStatuses.AllowRemoveAll = True
    Me.pikStatuses.AvailableColumnsVisible = 1
    Me.pikStatuses.AvailableIDColumn = -9999
    Me.pikStatuses.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pikStatuses.FilterAddAll = "Selected <> 2 AND Active <> 0"
    Me.pikStatuses.FilterAvailable = "Selected = 0 AND Active <> 0"
    Me.pikStatuses.FilterPreselected = "Selected = 2 AND Active <> 0"
    Me.pikStatuses.FilterRemoveAll = "Selected <> 2"
    Me.pikStatuses.FilterSelected = "Selected = 1"
    Me.pikStatuses.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
    Me.pikStatuses.Items = Nothing
    Me.pikStatuses.Location = New System.Drawing.Point(0, 0)
    Me.pikStatuses.LockSelection = False
    Me.pikStatuses.Name = "pikStatuses"
    Me.pikStatuses.NonNumericIDColumn = False
    Me.pikStatuses.PreSelectedHeaderText = Nothing
    Me.pikStatuses.PreSelectedItemsSelectable = False
    Me.pikStatuses.PreSelectedItemsUnselectableOnly = False
    Me.pikStatuses.RoomFeatures = False
    Me.pikStatuses.SelectedColumnsVisible = 1
    Me.pikStatuses.SelectedHeaderText = "Selected"
    Me.pikStatuses.SelectedIDColumn = -9999
    Me.pikStatuses.SequenceSelectedItems = False
    Me.pikStatuses.ShowInactive = False
    Me.pikStatuses.Size = New System.Drawing.Size(746, 561)
    Me.pikStatuses.TabIndex = 0
    '
    'tabEventTypes
    '
    Me.tabEventTypes.Controls.Add(Me.pikEventTypes)
    Me.tabEventTypes.Location = New System.Drawing.Point(4, 22)
    Me.tabEventTypes.Name = "tabEventTypes"
    Me.tabEventTypes.Size = New System.Drawing.Size(746, 639)
    Me.tabEventTypes.TabIndex = 3
    Me.tabEventTypes.Text = "Event Types"
    '
    'pikEventTypes
    '
    Me.pikEventTypes.AllowAddAll = True
    Me.pikEventTypes.AllowRemoveAll = True
    Me.pikEventTypes.AvailableColumnsVisible = 1
    Me.pikEventTypes.AvailableIDColumn = -9999
    Me.pikEventTypes.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pikEventTypes.FilterAddAll = "Selected <> 2 AND Active <> 0"
    Me.pikEventTypes.FilterAvailable = "Selected = 0 AND Active <> 0"
    Me.pikEventTypes.FilterPreselected = "Selected = 2 AND Active <> 0"
    Me.pikEventTypes.FilterRemoveAll = "Selected <> 2"
    Me.pikEventTypes.FilterSelected = "Selected = 1"
    Me.pikEventTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
    Me.pikEventTypes.Items = Nothing
    Me.pikEventTypes.Location = New System.Drawing.Point(0, 0)
    Me.pikEventTypes.LockSelection = False
    Me.pikEventTypes.Name = "pikEventTypes"
    Me.pikEventTypes.NonNumericIDColumn = False
    Me.pikEventTypes.PreSelectedHeaderText = Nothing
    Me.pikEventTypes.PreSelectedItemsSelectable = False
    Me.pikEventTypes.PreSelectedItemsUnselectableOnly = False
    Me.pikEventTypes.RoomFeatures = False
    Me.pikEventTypes.SelectedColumnsVisible = 1
    Me.pikEventTypes.SelectedHeaderText = "Selected"
    Me.pikEventTypes.SelectedIDColumn = -9999
    Me.pikEventTypes.SequenceSelectedItems = False
    Me.pikEventTypes.ShowInactive = False
    Me.pikEventTypes.Size = New System.Drawing.Size(746, 561)
    Me.pikEventTypes.TabIndex = 1
    '
    'tabGroupTypes
    '
    Me.tabGroupTypes.Controls.Add(Me.pikGroupTypes)
    Me.tabGroupTypes.Location = New System.Drawing.Point(4, 22)
    Me.tabGroupTypes.Name = "tabGroupTypes"
    Me.tabGroupTypes.Size = New System.Drawing.Size(746, 639)
    Me.tabGroupTypes.TabIndex = 4
    Me.tabGroupTypes.Text = "Group Types"
    '
    'pikGroupTypes
    '
    Me.pikGroupTypes.AllowAddAll = True
    Me.pikGroupTypes.AllowRemoveAll = True
    Me.pikGroupTypes.AvailableColumnsVisible = 1
    Me.pikGroupTypes.AvailableIDColumn = -9999
    Me.pikGroupTypes.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pikGroupTypes.FilterAddAll = "Selected <> 2 AND Active <> 0"
    Me.pikGroupTypes.FilterAvailable = "Selected = 0 AND Active <> 0"
    Me.pikGroupTypes.FilterPreselected = "Selected = 2 AND Active <> 0"
    Me.pikGroupTypes.FilterRemoveAll = "Selected <> 2"
    Me.pikGroupTypes.FilterSelected = "Selected = 1"
    Me.pikGroupTypes.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
    Me.pikGroupTypes.Items = Nothing
    Me.pikGroupTypes.Location = New System.Drawing.Point(0, 0)
    Me.pikGroupTypes.LockSelection = False
    Me.pikGroupTypes.Name = "pikGroupTypes"
    Me.pikGroupTypes.NonNumericIDColumn = False
    Me.pikGroupTypes.PreSelectedHeaderText = Nothing
    Me.pikGroupTypes.PreSelectedItemsSelectable = False
    Me.pikGroupTypes.PreSelectedItemsUnselectableOnly = False
    Me.pikGroupTypes.RoomFeatures = False
    Me.pikGroupTypes.SelectedColumnsVisible = 1
    Me.pikGroupTypes.SelectedHeaderText = "Selected"
    Me.pikGroupTypes.SelectedIDColumn = -9999
    Me.pikGroupTypes.SequenceSelectedItems = False
    Me.pikGroupTypes.ShowInactive = False
    Me.pikGroupTypes.Size = New System.Drawing.Size(746, 561)
    Me.pikGroupTypes.TabIndex = 1
    '
    'tabCategories
    '
    Me.tabCategories.Controls.Add(Me.pikCategories)
    Me.tabCategories.Location = New System.Drawing.Point(4, 22)
    Me.tabCategories.Name = "tabCategories"
    Me.tabCategories.Size = New System.Drawing.Size(746, 639)
    Me.tabCategories.TabIndex = 5
    Me.tabCategories.Text = "Categories"
    '
    'pikCategories
    '
    Me.pikCategories.AllowAddAll = True
    Me.pikCategories.AllowRemoveAll = True
    Me.pikCategories.AvailableColumnsVisible = 1
    Me.pikCategories.AvailableIDColumn = -9999
    Me.pikCategories.Dock = System.Windows.Forms.DockStyle.Fill
    Me.pikCategories.FilterAddAll = "Selected <> 2 AND Active <> 0"
    Me.pikCategories.FilterAvailable = "Selected = 0 AND Active <> 0"
    Me.pikCategories.FilterPreselected = "Selected = 2"
    Me.pikCategories.FilterRemoveAll = "Selected <> 2"
    Me.pikCategories.FilterSelected = "Selected = 1"
    Me.pikCategories.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.None
    Me.pikCategories.Items = Nothing
    Me.pikCategories.Location = New System.Drawing.Point(0, 0)
    Me.pikCategories.LockSelection = False
    Me.pikCategories.Name = "pikCategories"
    Me.pikCategories.NonNumericIDColumn = False
    Me.pikCategories.PreSelectedHeaderText = "Display Only"
    Me.pikCategories.PreSelectedItemsSelectable = False
    Me.pikCategories.PreSelectedItemsUnselectableOnly = False
    Me.pikCategories.RoomFeatures = False
    Me.pikCategories.SelectedColumnsVisible = 1
    Me.pikCategories.SelectedHeaderText = "Selected"
    Me.pikCategories.SelectedIDColumn = -9999
    Me.pikCategories.SequenceSelectedItems = False
    Me.pikCategories.ShowInactive = False
    Me.pikCategories.Size = New System.Drawing.Size(746, 561)
    Me.pikCategories.TabIndex = 1
    '
    'frmGroupNotificationRuleEdit
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
    Me.ClientSize = New System.Drawing.Size(770, 708)
    Me.hlpHelpProvider.SetHelpKeyword(Me, "")
    Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
    Me.hlpHelpProvider.SetHelpString(Me, "")
    Me.MinimumSize = New System.Drawing.Size(786, 746)
    Me.Name = "frmGroupNotificationRuleEdit"
    Me.hlpHelpProvider.SetShowHelp(Me, True)
    Me.ShowInActiveCheckBox = True
    Me.Text = "Group Notification Rule"
    Me.tabItem.ResumeLayout(False)
    Me.tabDescription.ResumeLayout(False)
    Me.tabDescription.PerformLayout()
    Me.gbFrequency.ResumeLayout(False)
    Me.gbFrequency.PerformLayout()
    Me.pnlDaily.ResumeLayout(False)
    Me.pnlDaily.PerformLayout()
    Me.pnlMonthly.ResumeLayout(False)
    Me.pnlMonthly.PerformLayout()
    Me.pnlWeekly.ResumeLayout(False)
    Me.pnlWeekly.PerformLayout()
    Me.GroupBox1.ResumeLayout(False)
    Me.pnlNoShow.ResumeLayout(False)
    Me.pnlNoShow.PerformLayout()
    Me.tabRooms.ResumeLayout(False)
    Me.tabStatuses.ResumeLayout(False)
    Me.tabEventTypes.ResumeLayout(False)
    Me.tabGroupTypes.ResumeLayout(False)
    Me.tabCategories.ResumeLayout(False)
    Me.ResumeLayout(False)

End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents tabRooms As System.Windows.Forms.TabPage
    Friend WithEvents tabStatuses As System.Windows.Forms.TabPage
    Friend WithEvents Label21 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents numBookingDaySensitivity As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label71 As TELLERA.Common.Controls.Label
    Friend WithEvents rpRooms As TELLERA.Common.Controls.RoomPicker
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents tabEventTypes As System.Windows.Forms.TabPage
    Friend WithEvents tabGroupTypes As System.Windows.Forms.TabPage
    Friend WithEvents chkEmailGroup As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboFooterMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboHeaderMessage As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents chkEmailContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkEmailAltContact As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblEmailNotifcationsAt As TELLERA.Common.Controls.Label
    Friend WithEvents timExecutionTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents pikStatuses As TELLERA.Common.Controls.Picker
    Friend WithEvents pikEventTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents pikGroupTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLegend As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailSubjectLine As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents chkEmailWebUser As TELLERA.Common.Controls.CheckBox
    Friend WithEvents tabCategories As System.Windows.Forms.TabPage
    Friend WithEvents pikCategories As TELLERA.Common.Controls.Picker
    Friend WithEvents gbFrequency As System.Windows.Forms.GroupBox
    Friend WithEvents rdoMonthly As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoWeekly As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoDaily As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlWeekly As System.Windows.Forms.Panel
    Friend WithEvents pnlDaily As System.Windows.Forms.Panel
    Friend WithEvents pnlMonthly As System.Windows.Forms.Panel
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboDayOfWeekStart As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboDayOfWeekSend As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents numDaysPriorToMonthEnd As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents chkSendConfirmation As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboConfirmationEmailFormat As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblConfirmationEmailFormat As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents chkMultipleBookingsOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkIncludeVirtualLink As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlNoShow As System.Windows.Forms.Panel
    Friend WithEvents lblLastExecutedNoShow As TELLERA.Common.Controls.Label
    Friend WithEvents chkNoShowEmail As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents numNoShowGracePeriod As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboNoShowNewStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkNoShowChangeStatus As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents cboNoShowCancelReason As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboBookingDate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboPriorToAfter As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Friend WithEvents cboTimeZone As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkIncludeReconfirmLink As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkIncludeCancelLink As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents cboReconfirmStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblLastExecution As TELLERA.Common.Controls.Label
End Class
