<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBumpUtility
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBumpUtility))
        Me.calDateEnd = New TELLERA.Common.Controls.CalendarDropDown()
        Me.calDateStart = New TELLERA.Common.Controls.CalendarDropDown()
        Me.lblEndingDate = New TELLERA.Common.Controls.Label()
        Me.lblStartingDate = New TELLERA.Common.Controls.Label()
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.cboOverrideConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label22 = New TELLERA.Common.Controls.Label()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtEventName = New System.Windows.Forms.TextBox()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.btnFinish = New TELLERA.Common.Controls.Button()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.btnViewBookings = New TELLERA.Common.Controls.Button()
        Me.gbGroup = New System.Windows.Forms.GroupBox()
        Me.pnlSecondContactInfo = New System.Windows.Forms.Panel()
        Me.lcbAltFaxLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.lcbAltPhoneLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.txtSecondContactEmail = New System.Windows.Forms.TextBox()
        Me.Label38 = New TELLERA.Common.Controls.Label()
        Me.txtSecondContactFax = New System.Windows.Forms.TextBox()
        Me.txtSecondContactPhone = New System.Windows.Forms.TextBox()
        Me.pnlFirstContactInfo = New System.Windows.Forms.Panel()
        Me.lcbFaxLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.lcbPhoneLabel = New TELLERA.Common.Controls.LabelComboBox()
        Me.txtFirstContactEmail = New System.Windows.Forms.TextBox()
        Me.Label37 = New TELLERA.Common.Controls.Label()
        Me.txtFirstContactFax = New System.Windows.Forms.TextBox()
        Me.txtFirstContactPhone = New System.Windows.Forms.TextBox()
        Me.lblFirstContact = New TELLERA.Common.Controls.Label()
        Me.cboFirstContact = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblSecondContact = New TELLERA.Common.Controls.Label()
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.txtSecondContactTemp = New System.Windows.Forms.TextBox()
        Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
        Me.lblSecondContactTemp = New TELLERA.Common.Controls.Label()
        Me.cboGroup = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboSecondContact = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.txtFirstContactTemp = New System.Windows.Forms.TextBox()
        Me.lblFirstContactTemp = New TELLERA.Common.Controls.Label()
        Me.chkUpdateReservationStatus = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tmrSetStatus = New System.Windows.Forms.Timer(Me.components)
        Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.pikRooms = New TELLERA.Common.Controls.RoomPicker()
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.timStartTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.timEndTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.gbGroup.SuspendLayout()
        Me.pnlSecondContactInfo.SuspendLayout()
        Me.pnlFirstContactInfo.SuspendLayout()
        Me.SuspendLayout()
        '
        'calDateEnd
        '
        Me.calDateEnd.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.calDateEnd.BackColor = System.Drawing.SystemColors.Control
        Me.calDateEnd.BuildingID = 0
        Me.calDateEnd.DateFormat = Nothing
        Me.calDateEnd.DateSelected = New Date(CType(0, Long))
        Me.calDateEnd.Location = New System.Drawing.Point(121, 253)
        Me.calDateEnd.Name = "calDateEnd"
        Me.calDateEnd.Size = New System.Drawing.Size(100, 20)
        Me.calDateEnd.TabIndex = 2
        '
        'calDateStart
        '
        Me.calDateStart.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.calDateStart.BackColor = System.Drawing.SystemColors.Control
        Me.calDateStart.BuildingID = 0
        Me.calDateStart.DateFormat = Nothing
        Me.calDateStart.DateSelected = New Date(CType(0, Long))
        Me.calDateStart.Location = New System.Drawing.Point(121, 227)
        Me.calDateStart.Name = "calDateStart"
        Me.calDateStart.Size = New System.Drawing.Size(100, 20)
        Me.calDateStart.TabIndex = 1
        '
        'lblEndingDate
        '
        Me.lblEndingDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblEndingDate.AutoEllipsis = True
        Me.lblEndingDate.HighlightBorder = False
        Me.lblEndingDate.Location = New System.Drawing.Point(7, 253)
        Me.lblEndingDate.Name = "lblEndingDate"
        Me.lblEndingDate.Size = New System.Drawing.Size(61, 20)
        Me.lblEndingDate.TabIndex = 5
        Me.lblEndingDate.Text = "End Date:"
        Me.lblEndingDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblStartingDate
        '
        Me.lblStartingDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblStartingDate.AutoEllipsis = True
        Me.lblStartingDate.HighlightBorder = False
        Me.lblStartingDate.Location = New System.Drawing.Point(7, 227)
        Me.lblStartingDate.Name = "lblStartingDate"
        Me.lblStartingDate.Size = New System.Drawing.Size(69, 20)
        Me.lblStartingDate.TabIndex = 2
        Me.lblStartingDate.Text = "Start Date:"
        Me.lblStartingDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label20.AutoEllipsis = True
        Me.Label20.AutoSize = True
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(344, 256)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(207, 13)
        Me.Label20.TabIndex = 143
        Me.Label20.Text = "Override Existing Bookings Conflict Status:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboOverrideConflictStatus
        '
        Me.cboOverrideConflictStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboOverrideConflictStatus.DisplayMember = "Description"
        Me.cboOverrideConflictStatus.InitialValueIsNothing = True
        Me.cboOverrideConflictStatus.Location = New System.Drawing.Point(564, 253)
        Me.cboOverrideConflictStatus.Name = "cboOverrideConflictStatus"
        Me.cboOverrideConflictStatus.PreventDropDown = False
        Me.cboOverrideConflictStatus.SelectNothingFlag = True
        Me.cboOverrideConflictStatus.Size = New System.Drawing.Size(152, 21)
        Me.cboOverrideConflictStatus.TabIndex = 8
        Me.cboOverrideConflictStatus.Tag = "OverrideConflictStatusID"
        Me.cboOverrideConflictStatus.ValueMember = "ID"
        '
        'cboStatus
        '
        Me.cboStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboStatus.DisplayMember = "Description"
        Me.cboStatus.InitialValueIsNothing = True
        Me.cboStatus.Location = New System.Drawing.Point(564, 226)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.PreventDropDown = False
        Me.cboStatus.SelectNothingFlag = True
        Me.cboStatus.Size = New System.Drawing.Size(152, 21)
        Me.cboStatus.TabIndex = 7
        Me.cboStatus.Tag = "StatusID"
        Me.cboStatus.ValueMember = "ID"
        '
        'Label22
        '
        Me.Label22.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoEllipsis = True
        Me.Label22.AutoSize = True
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(344, 231)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 13)
        Me.Label22.TabIndex = 142
        Me.Label22.Text = "Status:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(7, 359)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 13)
        Me.Label1.TabIndex = 147
        Me.Label1.Text = "Event Name:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEventName
        '
        Me.txtEventName.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtEventName.Location = New System.Drawing.Point(121, 356)
        Me.txtEventName.Name = "txtEventName"
        Me.txtEventName.Size = New System.Drawing.Size(397, 20)
        Me.txtEventName.TabIndex = 6
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(3, 569)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 11
        Me.btnCancel.Text = "&Cancel"
        '
        'btnFinish
        '
        Me.btnFinish.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFinish.AutoEllipsis = True
        Me.btnFinish.Location = New System.Drawing.Point(683, 569)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(75, 23)
        Me.btnFinish.TabIndex = 10
        Me.btnFinish.Text = "&Finish"
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoEllipsis = True
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(3, 564)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(755, 2)
        Me.Label2.TabIndex = 151
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnViewBookings
        '
        Me.btnViewBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnViewBookings.AutoEllipsis = True
        Me.btnViewBookings.Location = New System.Drawing.Point(619, 277)
        Me.btnViewBookings.Name = "btnViewBookings"
        Me.btnViewBookings.Size = New System.Drawing.Size(95, 23)
        Me.btnViewBookings.TabIndex = 10
        Me.btnViewBookings.Text = "&View Bookings"
        Me.btnViewBookings.UseVisualStyleBackColor = True
        '
        'gbGroup
        '
        Me.gbGroup.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbGroup.Controls.Add(Me.pnlSecondContactInfo)
        Me.gbGroup.Controls.Add(Me.pnlFirstContactInfo)
        Me.gbGroup.Controls.Add(Me.lblFirstContact)
        Me.gbGroup.Controls.Add(Me.cboFirstContact)
        Me.gbGroup.Controls.Add(Me.lblSecondContact)
        Me.gbGroup.Controls.Add(Me.lblGroup)
        Me.gbGroup.Controls.Add(Me.txtGroup)
        Me.gbGroup.Controls.Add(Me.txtSecondContactTemp)
        Me.gbGroup.Controls.Add(Me.btnGroupSearch)
        Me.gbGroup.Controls.Add(Me.lblSecondContactTemp)
        Me.gbGroup.Controls.Add(Me.cboGroup)
        Me.gbGroup.Controls.Add(Me.cboSecondContact)
        Me.gbGroup.Controls.Add(Me.txtFirstContactTemp)
        Me.gbGroup.Controls.Add(Me.lblFirstContactTemp)
        Me.gbGroup.ForeColor = System.Drawing.SystemColors.Highlight
        Me.gbGroup.Location = New System.Drawing.Point(3, 382)
        Me.gbGroup.Name = "gbGroup"
        Me.gbGroup.Size = New System.Drawing.Size(755, 169)
        Me.gbGroup.TabIndex = 11
        Me.gbGroup.TabStop = False
        Me.gbGroup.Text = "Group/Contact"
        '
        'pnlSecondContactInfo
        '
        Me.pnlSecondContactInfo.Controls.Add(Me.lcbAltFaxLabel)
        Me.pnlSecondContactInfo.Controls.Add(Me.lcbAltPhoneLabel)
        Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactEmail)
        Me.pnlSecondContactInfo.Controls.Add(Me.Label38)
        Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactFax)
        Me.pnlSecondContactInfo.Controls.Add(Me.txtSecondContactPhone)
        Me.pnlSecondContactInfo.Enabled = False
        Me.pnlSecondContactInfo.Location = New System.Drawing.Point(326, 102)
        Me.pnlSecondContactInfo.Name = "pnlSecondContactInfo"
        Me.pnlSecondContactInfo.Size = New System.Drawing.Size(396, 52)
        Me.pnlSecondContactInfo.TabIndex = 8
        '
        'lcbAltFaxLabel
        '
        Me.lcbAltFaxLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbAltFaxLabel.DataSource = Nothing
        Me.lcbAltFaxLabel.DisplayMember = "Description"
        Me.lcbAltFaxLabel.DroppedDown = False
        Me.lcbAltFaxLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lcbAltFaxLabel.LabelText = ""
        Me.lcbAltFaxLabel.Location = New System.Drawing.Point(200, 3)
        Me.lcbAltFaxLabel.Name = "lcbAltFaxLabel"
        Me.lcbAltFaxLabel.SelectedIndex = -1
        Me.lcbAltFaxLabel.SelectedItem = CType(Nothing, Object)
        Me.lcbAltFaxLabel.SelectedValue = CType(-9999, Object)
        Me.lcbAltFaxLabel.Size = New System.Drawing.Size(84, 20)
        Me.lcbAltFaxLabel.TabIndex = 77
        Me.lcbAltFaxLabel.ValueMember = "ID"
        '
        'lcbAltPhoneLabel
        '
        Me.lcbAltPhoneLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbAltPhoneLabel.DataSource = Nothing
        Me.lcbAltPhoneLabel.DisplayMember = "Description"
        Me.lcbAltPhoneLabel.DroppedDown = False
        Me.lcbAltPhoneLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lcbAltPhoneLabel.LabelText = ""
        Me.lcbAltPhoneLabel.Location = New System.Drawing.Point(3, 3)
        Me.lcbAltPhoneLabel.Name = "lcbAltPhoneLabel"
        Me.lcbAltPhoneLabel.SelectedIndex = -1
        Me.lcbAltPhoneLabel.SelectedItem = CType(Nothing, Object)
        Me.lcbAltPhoneLabel.SelectedValue = CType(-9999, Object)
        Me.lcbAltPhoneLabel.Size = New System.Drawing.Size(84, 20)
        Me.lcbAltPhoneLabel.TabIndex = 76
        Me.lcbAltPhoneLabel.ValueMember = "ID"
        '
        'txtSecondContactEmail
        '
        Me.txtSecondContactEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSecondContactEmail.Location = New System.Drawing.Point(93, 26)
        Me.txtSecondContactEmail.Name = "txtSecondContactEmail"
        Me.txtSecondContactEmail.Size = New System.Drawing.Size(293, 20)
        Me.txtSecondContactEmail.TabIndex = 2
        Me.txtSecondContactEmail.Tag = "AltEmailAddress"
        '
        'Label38
        '
        Me.Label38.AutoEllipsis = True
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.HighlightBorder = False
        Me.Label38.Location = New System.Drawing.Point(2, 27)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(88, 20)
        Me.Label38.TabIndex = 75
        Me.Label38.Text = "Email Address:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSecondContactFax
        '
        Me.txtSecondContactFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSecondContactFax.Location = New System.Drawing.Point(290, 3)
        Me.txtSecondContactFax.Name = "txtSecondContactFax"
        Me.txtSecondContactFax.Size = New System.Drawing.Size(96, 20)
        Me.txtSecondContactFax.TabIndex = 1
        Me.txtSecondContactFax.Tag = "AltFax"
        '
        'txtSecondContactPhone
        '
        Me.txtSecondContactPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSecondContactPhone.Location = New System.Drawing.Point(93, 3)
        Me.txtSecondContactPhone.Name = "txtSecondContactPhone"
        Me.txtSecondContactPhone.Size = New System.Drawing.Size(96, 20)
        Me.txtSecondContactPhone.TabIndex = 0
        Me.txtSecondContactPhone.Tag = "AltPhone"
        '
        'pnlFirstContactInfo
        '
        Me.pnlFirstContactInfo.Controls.Add(Me.lcbFaxLabel)
        Me.pnlFirstContactInfo.Controls.Add(Me.lcbPhoneLabel)
        Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactEmail)
        Me.pnlFirstContactInfo.Controls.Add(Me.Label37)
        Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactFax)
        Me.pnlFirstContactInfo.Controls.Add(Me.txtFirstContactPhone)
        Me.pnlFirstContactInfo.Enabled = False
        Me.pnlFirstContactInfo.Location = New System.Drawing.Point(326, 46)
        Me.pnlFirstContactInfo.Name = "pnlFirstContactInfo"
        Me.pnlFirstContactInfo.Size = New System.Drawing.Size(396, 52)
        Me.pnlFirstContactInfo.TabIndex = 5
        '
        'lcbFaxLabel
        '
        Me.lcbFaxLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbFaxLabel.DataSource = Nothing
        Me.lcbFaxLabel.DisplayMember = "Description"
        Me.lcbFaxLabel.DroppedDown = False
        Me.lcbFaxLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lcbFaxLabel.LabelText = ""
        Me.lcbFaxLabel.Location = New System.Drawing.Point(200, 3)
        Me.lcbFaxLabel.Name = "lcbFaxLabel"
        Me.lcbFaxLabel.SelectedIndex = -1
        Me.lcbFaxLabel.SelectedItem = CType(Nothing, Object)
        Me.lcbFaxLabel.SelectedValue = CType(-9999, Object)
        Me.lcbFaxLabel.Size = New System.Drawing.Size(84, 20)
        Me.lcbFaxLabel.TabIndex = 66
        Me.lcbFaxLabel.ValueMember = "ID"
        '
        'lcbPhoneLabel
        '
        Me.lcbPhoneLabel.ComboBoxBackColor = System.Drawing.Color.Transparent
        Me.lcbPhoneLabel.DataSource = Nothing
        Me.lcbPhoneLabel.DisplayMember = "Description"
        Me.lcbPhoneLabel.DroppedDown = False
        Me.lcbPhoneLabel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lcbPhoneLabel.LabelText = ""
        Me.lcbPhoneLabel.Location = New System.Drawing.Point(3, 3)
        Me.lcbPhoneLabel.Name = "lcbPhoneLabel"
        Me.lcbPhoneLabel.SelectedIndex = -1
        Me.lcbPhoneLabel.SelectedItem = CType(Nothing, Object)
        Me.lcbPhoneLabel.SelectedValue = CType(-9999, Object)
        Me.lcbPhoneLabel.Size = New System.Drawing.Size(84, 20)
        Me.lcbPhoneLabel.TabIndex = 65
        Me.lcbPhoneLabel.ValueMember = "ID"
        '
        'txtFirstContactEmail
        '
        Me.txtFirstContactEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtFirstContactEmail.Location = New System.Drawing.Point(93, 27)
        Me.txtFirstContactEmail.Name = "txtFirstContactEmail"
        Me.txtFirstContactEmail.Size = New System.Drawing.Size(293, 20)
        Me.txtFirstContactEmail.TabIndex = 2
        Me.txtFirstContactEmail.Tag = "EmailAddress"
        '
        'Label37
        '
        Me.Label37.AutoEllipsis = True
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.HighlightBorder = False
        Me.Label37.Location = New System.Drawing.Point(2, 27)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(88, 20)
        Me.Label37.TabIndex = 64
        Me.Label37.Text = "Email Address:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtFirstContactFax
        '
        Me.txtFirstContactFax.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtFirstContactFax.Location = New System.Drawing.Point(290, 3)
        Me.txtFirstContactFax.Name = "txtFirstContactFax"
        Me.txtFirstContactFax.Size = New System.Drawing.Size(96, 20)
        Me.txtFirstContactFax.TabIndex = 1
        Me.txtFirstContactFax.Tag = "Fax"
        '
        'txtFirstContactPhone
        '
        Me.txtFirstContactPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtFirstContactPhone.Location = New System.Drawing.Point(93, 3)
        Me.txtFirstContactPhone.Name = "txtFirstContactPhone"
        Me.txtFirstContactPhone.Size = New System.Drawing.Size(96, 20)
        Me.txtFirstContactPhone.TabIndex = 0
        Me.txtFirstContactPhone.Tag = "Phone"
        '
        'lblFirstContact
        '
        Me.lblFirstContact.AutoEllipsis = True
        Me.lblFirstContact.Enabled = False
        Me.lblFirstContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirstContact.HighlightBorder = False
        Me.lblFirstContact.Location = New System.Drawing.Point(6, 48)
        Me.lblFirstContact.Name = "lblFirstContact"
        Me.lblFirstContact.Size = New System.Drawing.Size(108, 20)
        Me.lblFirstContact.TabIndex = 115
        Me.lblFirstContact.Text = "1st Contact:"
        Me.lblFirstContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboFirstContact
        '
        Me.cboFirstContact.DisplayMember = "Description"
        Me.cboFirstContact.Enabled = False
        Me.cboFirstContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboFirstContact.InitialValueIsNothing = False
        Me.cboFirstContact.Location = New System.Drawing.Point(118, 48)
        Me.cboFirstContact.Name = "cboFirstContact"
        Me.cboFirstContact.PreventDropDown = False
        Me.cboFirstContact.SelectNothingFlag = False
        Me.cboFirstContact.Size = New System.Drawing.Size(196, 21)
        Me.cboFirstContact.TabIndex = 3
        Me.cboFirstContact.Tag = "ContactID"
        Me.cboFirstContact.ValueMember = "ID"
        '
        'lblSecondContact
        '
        Me.lblSecondContact.AutoEllipsis = True
        Me.lblSecondContact.Enabled = False
        Me.lblSecondContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSecondContact.HighlightBorder = False
        Me.lblSecondContact.Location = New System.Drawing.Point(6, 104)
        Me.lblSecondContact.Name = "lblSecondContact"
        Me.lblSecondContact.Size = New System.Drawing.Size(108, 20)
        Me.lblSecondContact.TabIndex = 117
        Me.lblSecondContact.Text = "2nd Contact:"
        Me.lblSecondContact.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(6, 16)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(108, 20)
        Me.lblGroup.TabIndex = 114
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroup
        '
        Me.txtGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtGroup.Location = New System.Drawing.Point(118, 16)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(196, 20)
        Me.txtGroup.TabIndex = 0
        '
        'txtSecondContactTemp
        '
        Me.txtSecondContactTemp.Enabled = False
        Me.txtSecondContactTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtSecondContactTemp.Location = New System.Drawing.Point(118, 128)
        Me.txtSecondContactTemp.Name = "txtSecondContactTemp"
        Me.txtSecondContactTemp.Size = New System.Drawing.Size(196, 20)
        Me.txtSecondContactTemp.TabIndex = 7
        Me.txtSecondContactTemp.Tag = "AltTempContact"
        '
        'btnGroupSearch
        '
        Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
        Me.btnGroupSearch.Location = New System.Drawing.Point(318, 16)
        Me.btnGroupSearch.Name = "btnGroupSearch"
        Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
        Me.btnGroupSearch.TabIndex = 2
        '
        'lblSecondContactTemp
        '
        Me.lblSecondContactTemp.AutoEllipsis = True
        Me.lblSecondContactTemp.Enabled = False
        Me.lblSecondContactTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSecondContactTemp.HighlightBorder = False
        Me.lblSecondContactTemp.Location = New System.Drawing.Point(6, 128)
        Me.lblSecondContactTemp.Name = "lblSecondContactTemp"
        Me.lblSecondContactTemp.Size = New System.Drawing.Size(108, 20)
        Me.lblSecondContactTemp.TabIndex = 118
        Me.lblSecondContactTemp.Text = "Temp Contact:"
        Me.lblSecondContactTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboGroup
        '
        Me.cboGroup.DisplayMember = "Description"
        Me.cboGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboGroup.InitialValueIsNothing = True
        Me.cboGroup.Location = New System.Drawing.Point(118, 16)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.PreventDropDown = False
        Me.cboGroup.SelectNothingFlag = True
        Me.cboGroup.Size = New System.Drawing.Size(196, 21)
        Me.cboGroup.TabIndex = 1
        Me.cboGroup.Tag = "GroupID"
        Me.cboGroup.ValueMember = "ID"
        '
        'cboSecondContact
        '
        Me.cboSecondContact.DisplayMember = "Description"
        Me.cboSecondContact.Enabled = False
        Me.cboSecondContact.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboSecondContact.InitialValueIsNothing = False
        Me.cboSecondContact.Location = New System.Drawing.Point(118, 104)
        Me.cboSecondContact.Name = "cboSecondContact"
        Me.cboSecondContact.PreventDropDown = False
        Me.cboSecondContact.SelectNothingFlag = False
        Me.cboSecondContact.Size = New System.Drawing.Size(196, 21)
        Me.cboSecondContact.TabIndex = 6
        Me.cboSecondContact.Tag = "AltContactID"
        Me.cboSecondContact.ValueMember = "ID"
        '
        'txtFirstContactTemp
        '
        Me.txtFirstContactTemp.Enabled = False
        Me.txtFirstContactTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtFirstContactTemp.Location = New System.Drawing.Point(118, 72)
        Me.txtFirstContactTemp.Name = "txtFirstContactTemp"
        Me.txtFirstContactTemp.Size = New System.Drawing.Size(196, 20)
        Me.txtFirstContactTemp.TabIndex = 4
        Me.txtFirstContactTemp.Tag = "TempContact"
        '
        'lblFirstContactTemp
        '
        Me.lblFirstContactTemp.AutoEllipsis = True
        Me.lblFirstContactTemp.Enabled = False
        Me.lblFirstContactTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirstContactTemp.HighlightBorder = False
        Me.lblFirstContactTemp.Location = New System.Drawing.Point(6, 72)
        Me.lblFirstContactTemp.Name = "lblFirstContactTemp"
        Me.lblFirstContactTemp.Size = New System.Drawing.Size(108, 20)
        Me.lblFirstContactTemp.TabIndex = 116
        Me.lblFirstContactTemp.Text = "Temp Contact:"
        Me.lblFirstContactTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkUpdateReservationStatus
        '
        Me.chkUpdateReservationStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkUpdateReservationStatus.AutoEllipsis = True
        Me.chkUpdateReservationStatus.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUpdateReservationStatus.Checked = True
        Me.chkUpdateReservationStatus.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdateReservationStatus.Location = New System.Drawing.Point(343, 277)
        Me.chkUpdateReservationStatus.Name = "chkUpdateReservationStatus"
        Me.chkUpdateReservationStatus.Size = New System.Drawing.Size(235, 24)
        Me.chkUpdateReservationStatus.TabIndex = 9
        Me.chkUpdateReservationStatus.Text = "Update Reservation Status:"
        '
        'tmrSetStatus
        '
        Me.tmrSetStatus.Interval = 1
        '
        'cboEventType
        '
        Me.cboEventType.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboEventType.DisplayMember = "Description"
        Me.cboEventType.InitialValueIsNothing = True
        Me.cboEventType.Location = New System.Drawing.Point(121, 329)
        Me.cboEventType.Name = "cboEventType"
        Me.cboEventType.PreventDropDown = False
        Me.cboEventType.SelectNothingFlag = True
        Me.cboEventType.Size = New System.Drawing.Size(152, 21)
        Me.cboEventType.TabIndex = 5
        Me.cboEventType.Tag = "StatusID"
        Me.cboEventType.ValueMember = "ID"
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(7, 332)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 156
        Me.Label3.Text = "Event Type:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pikRooms
        '
        Me.pikRooms.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pikRooms.DisplaySecondary = False
        Me.pikRooms.DomainID = 0
        Me.pikRooms.HideOverrideDescriptionRooms = False
        Me.pikRooms.IgnoreOverrideDescriptionCheck = False
        Me.pikRooms.Location = New System.Drawing.Point(3, 3)
        Me.pikRooms.LockSelection = False
        Me.pikRooms.Name = "pikRooms"
        Me.pikRooms.ParentID = 0
        Me.pikRooms.ParentType = TELLERA.Common.Constants.RoomParentType.Rooms
        Me.pikRooms.Rooms = Nothing
        Me.pikRooms.SelectedText = "Selected"
        Me.pikRooms.SelectedText2 = "Selected2"
        Me.pikRooms.ShowBuildingAll = False
        Me.pikRooms.ShowBuildingOther = False
        Me.pikRooms.ShowInactiveCheckBox = False
        Me.pikRooms.ShowOverrideDescriptionLabel = False
        Me.pikRooms.Size = New System.Drawing.Size(755, 218)
        Me.pikRooms.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoEllipsis = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(7, 303)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(61, 20)
        Me.Label4.TabIndex = 158
        Me.Label4.Text = "End Time:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(7, 279)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 20)
        Me.Label5.TabIndex = 157
        Me.Label5.Text = "Start Time:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timStartTime
        '
        Me.timStartTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.timStartTime.BackColor = System.Drawing.SystemColors.Control
        Me.timStartTime.DefaultTime = New Date(CType(0, Long))
        Me.timStartTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Blank
        Me.timStartTime.Location = New System.Drawing.Point(121, 279)
        Me.timStartTime.LockTimeSelection = False
        Me.timStartTime.Name = "timStartTime"
        Me.timStartTime.Size = New System.Drawing.Size(100, 20)
        Me.timStartTime.TabIndex = 3
        Me.timStartTime.TimeFormat = "h:mm tt"
        Me.timStartTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timStartTime.TimeSelected = New Date(CType(0, Long))
        '
        'timEndTime
        '
        Me.timEndTime.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.timEndTime.BackColor = System.Drawing.SystemColors.Control
        Me.timEndTime.DefaultTime = New Date(CType(0, Long))
        Me.timEndTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.Blank
        Me.timEndTime.Location = New System.Drawing.Point(121, 303)
        Me.timEndTime.LockTimeSelection = False
        Me.timEndTime.Name = "timEndTime"
        Me.timEndTime.Size = New System.Drawing.Size(100, 20)
        Me.timEndTime.TabIndex = 4
        Me.timEndTime.TimeFormat = "h:mm tt"
        Me.timEndTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Thirty
        Me.timEndTime.TimeSelected = New Date(CType(0, Long))
        '
        'frmBumpUtility
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(760, 594)
        Me.Controls.Add(Me.timEndTime)
        Me.Controls.Add(Me.timStartTime)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.pikRooms)
        Me.Controls.Add(Me.cboEventType)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.chkUpdateReservationStatus)
        Me.Controls.Add(Me.gbGroup)
        Me.Controls.Add(Me.btnViewBookings)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnFinish)
        Me.Controls.Add(Me.txtEventName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cboOverrideConflictStatus)
        Me.Controls.Add(Me.cboStatus)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.calDateEnd)
        Me.Controls.Add(Me.calDateStart)
        Me.Controls.Add(Me.lblEndingDate)
        Me.Controls.Add(Me.lblStartingDate)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(776, 580)
        Me.Name = "frmBumpUtility"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Override Existing Bookings Utility"
        Me.gbGroup.ResumeLayout(False)
        Me.gbGroup.PerformLayout()
        Me.pnlSecondContactInfo.ResumeLayout(False)
        Me.pnlSecondContactInfo.PerformLayout()
        Me.pnlFirstContactInfo.ResumeLayout(False)
        Me.pnlFirstContactInfo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents calDateEnd As TELLERA.Common.Controls.CalendarDropDown
    Protected Friend WithEvents calDateStart As TELLERA.Common.Controls.CalendarDropDown
    Public WithEvents lblEndingDate As TELLERA.Common.Controls.Label
    Public WithEvents lblStartingDate As TELLERA.Common.Controls.Label
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents cboOverrideConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label22 As TELLERA.Common.Controls.Label
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEventName As System.Windows.Forms.TextBox
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents btnFinish As TELLERA.Common.Controls.Button
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents btnViewBookings As TELLERA.Common.Controls.Button
    Friend WithEvents gbGroup As System.Windows.Forms.GroupBox
    Friend WithEvents lblFirstContact As TELLERA.Common.Controls.Label
    Friend WithEvents cboFirstContact As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblSecondContact As TELLERA.Common.Controls.Label
    Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents txtSecondContactTemp As System.Windows.Forms.TextBox
    Friend WithEvents btnGroupSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents lblSecondContactTemp As TELLERA.Common.Controls.Label
    Friend WithEvents cboGroup As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboSecondContact As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtFirstContactTemp As System.Windows.Forms.TextBox
    Friend WithEvents lblFirstContactTemp As TELLERA.Common.Controls.Label
    Friend WithEvents pnlFirstContactInfo As System.Windows.Forms.Panel
    Friend WithEvents pnlSecondContactInfo As System.Windows.Forms.Panel
    Friend WithEvents txtFirstContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As TELLERA.Common.Controls.Label
    Friend WithEvents txtFirstContactFax As System.Windows.Forms.TextBox
    Friend WithEvents txtFirstContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtSecondContactEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSecondContactFax As System.Windows.Forms.TextBox
    Friend WithEvents txtSecondContactPhone As System.Windows.Forms.TextBox
    Friend WithEvents lcbPhoneLabel As TELLERA.Common.Controls.LabelComboBox
    Friend WithEvents lcbAltFaxLabel As TELLERA.Common.Controls.LabelComboBox
    Friend WithEvents lcbAltPhoneLabel As TELLERA.Common.Controls.LabelComboBox
    Friend WithEvents lcbFaxLabel As TELLERA.Common.Controls.LabelComboBox
    Friend WithEvents chkUpdateReservationStatus As TELLERA.Common.Controls.CheckBox
    Friend WithEvents tmrSetStatus As System.Windows.Forms.Timer
    Friend WithEvents cboEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents pikRooms As TELLERA.Common.Controls.RoomPicker
    Public WithEvents Label4 As TELLERA.Common.Controls.Label
    Public WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents timStartTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents timEndTime As TELLERA.Common.Controls.TimeDropDown
End Class
