<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmNoShowNotificationRuleEdit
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
        Me.gbEmail = New System.Windows.Forms.GroupBox()
        Me.chkSendEmail = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkEmailGroup = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkEmailContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkEmailAltContact = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkEmailWebUser = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkIncludeVirtualLink = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkIncludeCancelLink = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboFooterMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtEmailSubjectLine = New System.Windows.Forms.TextBox()
        Me.cboHeaderMessage = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblLegend = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.chkIncludeCheckInLink = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtEmailFrom = New System.Windows.Forms.TextBox()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.gbStatus = New System.Windows.Forms.GroupBox()
        Me.chkChangeStatus = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboCancelReason = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.cboPriorToAfter = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label71 = New TELLERA.Common.Controls.Label()
        Me.numMinutes = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label21 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabRooms = New System.Windows.Forms.TabPage()
        Me.rpRooms = New TELLERA.Common.Controls.RoomPicker()
        Me.tabStatuses = New System.Windows.Forms.TabPage()
        Me.pikStatuses = New TELLERA.Common.Controls.Picker()
        Me.tabEventTypes = New System.Windows.Forms.TabPage()
        Me.pikEventTypes = New TELLERA.Common.Controls.Picker()
        Me.tabGroupTypes = New System.Windows.Forms.TabPage()
        Me.pikGroupTypes = New TELLERA.Common.Controls.Picker()
        Me.pnlStatus = New System.Windows.Forms.Panel()
        Me.pnlEmail = New System.Windows.Forms.Panel()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbEmail.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbStatus.SuspendLayout()
        Me.tabRooms.SuspendLayout()
        Me.tabStatuses.SuspendLayout()
        Me.tabEventTypes.SuspendLayout()
        Me.tabGroupTypes.SuspendLayout()
        Me.pnlStatus.SuspendLayout()
        Me.pnlEmail.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabRooms)
        Me.tabItem.Controls.Add(Me.tabStatuses)
        Me.tabItem.Controls.Add(Me.tabEventTypes)
        Me.tabItem.Controls.Add(Me.tabGroupTypes)
        Me.tabItem.Size = New System.Drawing.Size(754, 655)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(687, 671)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(604, 671)
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 671)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(532, 671)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.HelpNamespace = ""
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.pnlStatus)
        Me.tabDescription.Controls.Add(Me.gbEmail)
        Me.tabDescription.Controls.Add(Me.gbStatus)
        Me.tabDescription.Controls.Add(Me.Label9)
        Me.tabDescription.Controls.Add(Me.cboPriorToAfter)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Controls.Add(Me.Label71)
        Me.tabDescription.Controls.Add(Me.numMinutes)
        Me.tabDescription.Controls.Add(Me.Label21)
        Me.tabDescription.Controls.Add(Me.txtDescription)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(746, 629)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Check-in Notification Rule"
        '
        'gbEmail
        '
        Me.gbEmail.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.gbEmail.Controls.Add(Me.pnlEmail)
        Me.gbEmail.Controls.Add(Me.chkSendEmail)
        Me.gbEmail.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbEmail.Location = New System.Drawing.Point(3, 178)
        Me.gbEmail.Name = "gbEmail"
        Me.gbEmail.Size = New System.Drawing.Size(739, 448)
        Me.gbEmail.TabIndex = 4
        Me.gbEmail.TabStop = False
        Me.gbEmail.Text = "Email"
        '
        'chkSendEmail
        '
        Me.chkSendEmail.AutoEllipsis = True
        Me.chkSendEmail.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSendEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkSendEmail.Location = New System.Drawing.Point(6, 19)
        Me.chkSendEmail.Name = "chkSendEmail"
        Me.chkSendEmail.Size = New System.Drawing.Size(152, 24)
        Me.chkSendEmail.TabIndex = 0
        Me.chkSendEmail.Tag = ""
        Me.chkSendEmail.Text = "Send Email:"
        '
        'chkEmailGroup
        '
        Me.chkEmailGroup.AutoEllipsis = True
        Me.chkEmailGroup.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmailGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEmailGroup.Location = New System.Drawing.Point(6, 146)
        Me.chkEmailGroup.Name = "chkEmailGroup"
        Me.chkEmailGroup.Size = New System.Drawing.Size(152, 24)
        Me.chkEmailGroup.TabIndex = 6
        Me.chkEmailGroup.Tag = ""
        Me.chkEmailGroup.Text = "Email Group:"
        '
        'chkEmailContact
        '
        Me.chkEmailContact.AutoEllipsis = True
        Me.chkEmailContact.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmailContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEmailContact.Location = New System.Drawing.Point(6, 174)
        Me.chkEmailContact.Name = "chkEmailContact"
        Me.chkEmailContact.Size = New System.Drawing.Size(152, 24)
        Me.chkEmailContact.TabIndex = 7
        Me.chkEmailContact.Tag = ""
        Me.chkEmailContact.Text = "Email Contact:"
        '
        'chkEmailAltContact
        '
        Me.chkEmailAltContact.AutoEllipsis = True
        Me.chkEmailAltContact.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmailAltContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEmailAltContact.Location = New System.Drawing.Point(6, 202)
        Me.chkEmailAltContact.Name = "chkEmailAltContact"
        Me.chkEmailAltContact.Size = New System.Drawing.Size(152, 24)
        Me.chkEmailAltContact.TabIndex = 8
        Me.chkEmailAltContact.Tag = ""
        Me.chkEmailAltContact.Text = "Email Alt Contact:"
        '
        'chkEmailWebUser
        '
        Me.chkEmailWebUser.AutoEllipsis = True
        Me.chkEmailWebUser.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkEmailWebUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkEmailWebUser.Location = New System.Drawing.Point(6, 232)
        Me.chkEmailWebUser.Name = "chkEmailWebUser"
        Me.chkEmailWebUser.Size = New System.Drawing.Size(152, 24)
        Me.chkEmailWebUser.TabIndex = 9
        Me.chkEmailWebUser.Tag = ""
        Me.chkEmailWebUser.Text = "Email Everyday User:"
        '
        'chkIncludeVirtualLink
        '
        Me.chkIncludeVirtualLink.AutoEllipsis = True
        Me.chkIncludeVirtualLink.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeVirtualLink.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIncludeVirtualLink.Location = New System.Drawing.Point(6, 61)
        Me.chkIncludeVirtualLink.Name = "chkIncludeVirtualLink"
        Me.chkIncludeVirtualLink.Size = New System.Drawing.Size(152, 24)
        Me.chkIncludeVirtualLink.TabIndex = 3
        Me.chkIncludeVirtualLink.Tag = ""
        Me.chkIncludeVirtualLink.Text = "Include Web App Link:"
        '
        'chkIncludeCancelLink
        '
        Me.chkIncludeCancelLink.AutoEllipsis = True
        Me.chkIncludeCancelLink.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeCancelLink.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIncludeCancelLink.Location = New System.Drawing.Point(6, 89)
        Me.chkIncludeCancelLink.Name = "chkIncludeCancelLink"
        Me.chkIncludeCancelLink.Size = New System.Drawing.Size(152, 24)
        Me.chkIncludeCancelLink.TabIndex = 4
        Me.chkIncludeCancelLink.Tag = ""
        Me.chkIncludeCancelLink.Text = "Include Cancel Link:"
        '
        'cboFooterMessage
        '
        Me.cboFooterMessage.DisplayMember = "Description"
        Me.cboFooterMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboFooterMessage.InitialValueIsNothing = False
        Me.cboFooterMessage.Location = New System.Drawing.Point(143, 32)
        Me.cboFooterMessage.Name = "cboFooterMessage"
        Me.cboFooterMessage.PreventDropDown = False
        Me.cboFooterMessage.SelectNothingFlag = False
        Me.cboFooterMessage.Size = New System.Drawing.Size(312, 21)
        Me.cboFooterMessage.TabIndex = 2
        Me.cboFooterMessage.Tag = "FooterID"
        Me.cboFooterMessage.ValueMember = "ID"
        '
        'txtEmailSubjectLine
        '
        Me.txtEmailSubjectLine.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtEmailSubjectLine.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtEmailSubjectLine.Location = New System.Drawing.Point(143, 288)
        Me.txtEmailSubjectLine.Name = "txtEmailSubjectLine"
        Me.txtEmailSubjectLine.Size = New System.Drawing.Size(411, 20)
        Me.txtEmailSubjectLine.TabIndex = 11
        Me.txtEmailSubjectLine.Tag = "EmailSubjectLine"
        '
        'cboHeaderMessage
        '
        Me.cboHeaderMessage.DisplayMember = "Description"
        Me.cboHeaderMessage.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboHeaderMessage.InitialValueIsNothing = False
        Me.cboHeaderMessage.Location = New System.Drawing.Point(143, 4)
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
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(5, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(128, 20)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "Header Message:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(7, 287)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.TabIndex = 103
        Me.Label3.Text = "Email Subject Line:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(5, 31)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(128, 20)
        Me.Label6.TabIndex = 97
        Me.Label6.Text = "Footer Message:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.GroupBox1.Controls.Add(Me.lblLegend)
        Me.GroupBox1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.GroupBox1.Location = New System.Drawing.Point(560, 284)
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
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right
        Me.Label11.AutoEllipsis = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(471, 261)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(264, 20)
        Me.Label11.TabIndex = 108
        Me.Label11.Text = "*Leave Email From blank to use global setting"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIncludeCheckInLink
        '
        Me.chkIncludeCheckInLink.AutoEllipsis = True
        Me.chkIncludeCheckInLink.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeCheckInLink.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkIncludeCheckInLink.Location = New System.Drawing.Point(6, 116)
        Me.chkIncludeCheckInLink.Name = "chkIncludeCheckInLink"
        Me.chkIncludeCheckInLink.Size = New System.Drawing.Size(152, 24)
        Me.chkIncludeCheckInLink.TabIndex = 5
        Me.chkIncludeCheckInLink.Tag = ""
        Me.chkIncludeCheckInLink.Text = "Include Check In Link:"
        '
        'txtEmailFrom
        '
        Me.txtEmailFrom.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtEmailFrom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtEmailFrom.Location = New System.Drawing.Point(143, 262)
        Me.txtEmailFrom.Name = "txtEmailFrom"
        Me.txtEmailFrom.Size = New System.Drawing.Size(322, 20)
        Me.txtEmailFrom.TabIndex = 10
        Me.txtEmailFrom.Tag = "EmailFrom"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(7, 261)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 20)
        Me.Label10.TabIndex = 107
        Me.Label10.Text = "Email From:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbStatus
        '
        Me.gbStatus.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.gbStatus.Controls.Add(Me.chkChangeStatus)
        Me.gbStatus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbStatus.Location = New System.Drawing.Point(3, 65)
        Me.gbStatus.Name = "gbStatus"
        Me.gbStatus.Size = New System.Drawing.Size(739, 107)
        Me.gbStatus.TabIndex = 3
        Me.gbStatus.TabStop = False
        Me.gbStatus.Text = "Status"
        '
        'chkChangeStatus
        '
        Me.chkChangeStatus.AutoEllipsis = True
        Me.chkChangeStatus.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkChangeStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkChangeStatus.Location = New System.Drawing.Point(6, 19)
        Me.chkChangeStatus.Name = "chkChangeStatus"
        Me.chkChangeStatus.Size = New System.Drawing.Size(152, 24)
        Me.chkChangeStatus.TabIndex = 0
        Me.chkChangeStatus.Tag = ""
        Me.chkChangeStatus.Text = "Change Status:"
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(5, 29)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(128, 20)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "Cancel Reason:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboStatus
        '
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboStatus.InitialValueIsNothing = False
        Me.cboStatus.Location = New System.Drawing.Point(143, 3)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = False
        Me.cboStatus.Size = New System.Drawing.Size(180, 21)
        Me.cboStatus.TabIndex = 1
        Me.cboStatus.Tag = "NoShowNewStatusID"
        Me.cboStatus.ValueMember = "ID"
        '
        'cboCancelReason
        '
        Me.cboCancelReason.DisplayMember = "Description"
        Me.cboCancelReason.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboCancelReason.InitialValueIsNothing = False
        Me.cboCancelReason.Location = New System.Drawing.Point(143, 30)
        Me.cboCancelReason.Name = "cboCancelReason"
        Me.cboCancelReason.PreventDropDown = False
        Me.cboCancelReason.SelectNothingFlag = False
        Me.cboCancelReason.Size = New System.Drawing.Size(180, 21)
        Me.cboCancelReason.TabIndex = 2
        Me.cboCancelReason.Tag = "CancelReasonID"
        Me.cboCancelReason.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(5, 2)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(128, 20)
        Me.Label2.TabIndex = 106
        Me.Label2.Text = "No Show Status:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.AutoSize = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(313, 41)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(128, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Booking Event Start Time"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPriorToAfter
        '
        Me.cboPriorToAfter.DisplayMember = "Description"
        Me.cboPriorToAfter.FormattingEnabled = True
        Me.cboPriorToAfter.InitialValueIsNothing = False
        Me.cboPriorToAfter.Items.AddRange(New Object() {"Prior To", "After"})
        Me.cboPriorToAfter.Location = New System.Drawing.Point(245, 38)
        Me.cboPriorToAfter.Name = "cboPriorToAfter"
        Me.cboPriorToAfter.PreventDropDown = False
        Me.cboPriorToAfter.SelectNothingFlag = False
        Me.cboPriorToAfter.Size = New System.Drawing.Size(62, 21)
        Me.cboPriorToAfter.TabIndex = 2
        Me.cboPriorToAfter.Tag = "PriorToAfter"
        Me.cboPriorToAfter.Text = "Prior To"
        Me.cboPriorToAfter.ValueMember = "ID"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(8, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 20)
        Me.Label1.TabIndex = 95
        Me.Label1.Text = "Apply Rule:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label71
        '
        Me.Label71.AutoEllipsis = True
        Me.Label71.HighlightBorder = False
        Me.Label71.Location = New System.Drawing.Point(199, 37)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(51, 20)
        Me.Label71.TabIndex = 94
        Me.Label71.Text = "Minutes"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numMinutes
        '
        Me.numMinutes.DecimalPlaces = 0
        Me.numMinutes.DefaultValue = 0.0R
        Me.numMinutes.Location = New System.Drawing.Point(144, 38)
        Me.numMinutes.MaximumValue = 32000.0R
        Me.numMinutes.MinimumValue = 0.0R
        Me.numMinutes.Name = "numMinutes"
        Me.numMinutes.Nullable = False
        Me.numMinutes.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numMinutes.Size = New System.Drawing.Size(50, 20)
        Me.numMinutes.TabIndex = 1
        Me.numMinutes.Text = "0"
        Me.numMinutes.Value = 0.0R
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
        Me.txtDescription.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.txtDescription.Location = New System.Drawing.Point(144, 12)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(594, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = "Description"
        '
        'tabRooms
        '
        Me.tabRooms.Controls.Add(Me.rpRooms)
        Me.tabRooms.Location = New System.Drawing.Point(4, 22)
        Me.tabRooms.Name = "tabRooms"
        Me.tabRooms.Size = New System.Drawing.Size(746, 629)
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
        Me.rpRooms.ParentType = TELLERA.Common.Constants.RoomParentType.NoShowNotification
        Me.rpRooms.Rooms = Nothing
        Me.rpRooms.SelectedText = "Selected"
        Me.rpRooms.SelectedText2 = "Selected2"
        Me.rpRooms.ShowBuildingAll = True
        Me.rpRooms.ShowBuildingOther = False
        Me.rpRooms.ShowInactiveCheckBox = False
        Me.rpRooms.ShowOverrideDescriptionLabel = False
        Me.rpRooms.Size = New System.Drawing.Size(746, 629)
        Me.rpRooms.TabIndex = 0
        '
        'tabStatuses
        '
        Me.tabStatuses.Controls.Add(Me.pikStatuses)
        Me.tabStatuses.Location = New System.Drawing.Point(4, 22)
        Me.tabStatuses.Name = "tabStatuses"
        Me.tabStatuses.Size = New System.Drawing.Size(746, 629)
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
        Me.pikStatuses.Size = New System.Drawing.Size(746, 629)
        Me.pikStatuses.TabIndex = 0
        '
        'tabEventTypes
        '
        Me.tabEventTypes.Controls.Add(Me.pikEventTypes)
        Me.tabEventTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabEventTypes.Name = "tabEventTypes"
        Me.tabEventTypes.Size = New System.Drawing.Size(746, 629)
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
        Me.pikEventTypes.Size = New System.Drawing.Size(746, 629)
        Me.pikEventTypes.TabIndex = 1
        '
        'tabGroupTypes
        '
        Me.tabGroupTypes.Controls.Add(Me.pikGroupTypes)
        Me.tabGroupTypes.Location = New System.Drawing.Point(4, 22)
        Me.tabGroupTypes.Name = "tabGroupTypes"
        Me.tabGroupTypes.Size = New System.Drawing.Size(746, 629)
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
        Me.pikGroupTypes.Size = New System.Drawing.Size(746, 629)
        Me.pikGroupTypes.TabIndex = 1
        '
        'pnlStatus
        '
        Me.pnlStatus.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlStatus.Controls.Add(Me.cboStatus)
        Me.pnlStatus.Controls.Add(Me.Label2)
        Me.pnlStatus.Controls.Add(Me.Label14)
        Me.pnlStatus.Controls.Add(Me.cboCancelReason)
        Me.pnlStatus.Location = New System.Drawing.Point(3, 107)
        Me.pnlStatus.Name = "pnlStatus"
        Me.pnlStatus.Size = New System.Drawing.Size(735, 59)
        Me.pnlStatus.TabIndex = 114
        '
        'pnlEmail
        '
        Me.pnlEmail.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pnlEmail.Controls.Add(Me.Label7)
        Me.pnlEmail.Controls.Add(Me.chkIncludeCheckInLink)
        Me.pnlEmail.Controls.Add(Me.txtEmailSubjectLine)
        Me.pnlEmail.Controls.Add(Me.chkEmailGroup)
        Me.pnlEmail.Controls.Add(Me.Label3)
        Me.pnlEmail.Controls.Add(Me.Label6)
        Me.pnlEmail.Controls.Add(Me.GroupBox1)
        Me.pnlEmail.Controls.Add(Me.chkEmailContact)
        Me.pnlEmail.Controls.Add(Me.Label11)
        Me.pnlEmail.Controls.Add(Me.cboHeaderMessage)
        Me.pnlEmail.Controls.Add(Me.txtEmailFrom)
        Me.pnlEmail.Controls.Add(Me.Label10)
        Me.pnlEmail.Controls.Add(Me.chkEmailAltContact)
        Me.pnlEmail.Controls.Add(Me.cboFooterMessage)
        Me.pnlEmail.Controls.Add(Me.chkEmailWebUser)
        Me.pnlEmail.Controls.Add(Me.chkIncludeCancelLink)
        Me.pnlEmail.Controls.Add(Me.chkIncludeVirtualLink)
        Me.pnlEmail.Location = New System.Drawing.Point(0, 42)
        Me.pnlEmail.Name = "pnlEmail"
        Me.pnlEmail.Size = New System.Drawing.Size(739, 406)
        Me.pnlEmail.TabIndex = 109
        '
        'frmNoShowNotificationRuleEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(770, 697)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(786, 736)
        Me.Name = "frmNoShowNotificationRuleEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Check-in Notification Rule"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbEmail.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.gbStatus.ResumeLayout(False)
        Me.tabRooms.ResumeLayout(False)
        Me.tabStatuses.ResumeLayout(False)
        Me.tabEventTypes.ResumeLayout(False)
        Me.tabGroupTypes.ResumeLayout(False)
        Me.pnlStatus.ResumeLayout(False)
        Me.pnlEmail.ResumeLayout(False)
        Me.pnlEmail.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents tabRooms As System.Windows.Forms.TabPage
    Friend WithEvents tabStatuses As System.Windows.Forms.TabPage
    Friend WithEvents Label21 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents numMinutes As TELLERA.Common.Controls.NumericTextBox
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
    Friend WithEvents pikStatuses As TELLERA.Common.Controls.Picker
    Friend WithEvents pikEventTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents pikGroupTypes As TELLERA.Common.Controls.Picker
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblLegend As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailSubjectLine As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents chkEmailWebUser As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents chkIncludeVirtualLink As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkSendEmail As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkChangeStatus As TELLERA.Common.Controls.CheckBox
    Friend WithEvents cboPriorToAfter As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkIncludeCheckInLink As TELLERA.Common.Controls.CheckBox
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents cboCancelReason As TELLERA.Common.Controls.ComboBox
    Friend WithEvents gbEmail As System.Windows.Forms.GroupBox
    Friend WithEvents gbStatus As System.Windows.Forms.GroupBox
    Friend WithEvents pnlStatus As System.Windows.Forms.Panel
    Friend WithEvents pnlEmail As System.Windows.Forms.Panel
    Friend WithEvents chkIncludeCancelLink As TELLERA.Common.Controls.CheckBox
End Class
