Partial Public Class frmReservationWizard
    Inherits TELLERA.Common.BaseObjects.GenericForm

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservationWizard))
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(135, 25)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Event Name:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(5, 610)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 29)
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "&Cancel"
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNext.AutoEllipsis = True
        Me.btnNext.Location = New System.Drawing.Point(855, 610)
        Me.btnNext.Margin = New System.Windows.Forms.Padding(4)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(94, 29)
        Me.btnNext.TabIndex = 0
        Me.btnNext.Text = "&Next >"
        Me.btnPrevious.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnPrevious.AutoEllipsis = True
        Me.btnPrevious.Location = New System.Drawing.Point(755, 610)
        Me.btnPrevious.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPrevious.Name = "btnPrevious"
        Me.btnPrevious.Size = New System.Drawing.Size(94, 29)
        Me.btnPrevious.TabIndex = 4
        Me.btnPrevious.Text = "< &Previous"
        Me.btnPrevious.Visible = False
        Me.btnReset.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnReset.AutoEllipsis = True
        Me.btnReset.Location = New System.Drawing.Point(105, 610)
        Me.btnReset.Margin = New System.Windows.Forms.Padding(4)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(94, 29)
        Me.btnReset.TabIndex = 2
        Me.btnReset.Text = "&Reset"
        Me.Label22.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label22.AutoEllipsis = True
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.HighlighColor = System.Drawing.Color.Empty
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(5, 601)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(945, 2)
        Me.Label22.TabIndex = 9
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlWizard3AddBookings
        '
        Me.pnlWizard3AddBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizard3AddBookings.Controls.Add(Me.pnlVCHost)
        Me.pnlWizard3AddBookings.Controls.Add(Me.picAddBookingsSetupCount)
        Me.pnlWizard3AddBookings.Controls.Add(Me.picAddBookingsSetupType)
        Me.pnlWizard3AddBookings.Controls.Add(Me.picAddBookingsEventType)
        Me.pnlWizard3AddBookings.Controls.Add(Me.picAddBookingsEventName)
        Me.pnlWizard3AddBookings.Controls.Add(Me.lblAddBookingsSetupNotes)
        Me.pnlWizard3AddBookings.Controls.Add(Me.txtAddBookingsSetupNotes)
        Me.pnlWizard3AddBookings.Controls.Add(Me.txtAddBookingsSetupCount)
        Me.pnlWizard3AddBookings.Controls.Add(Me.lblAddBookingsRoomSetup)
        Me.pnlWizard3AddBookings.Controls.Add(Me.Label53)
        Me.pnlWizard3AddBookings.Controls.Add(Me.Label34)
        Me.pnlWizard3AddBookings.Controls.Add(Me.Label41)
        Me.pnlWizard3AddBookings.Controls.Add(Me.cboAddBookingsSetupType)
        Me.pnlWizard3AddBookings.Controls.Add(Me.Label48)
        Me.pnlWizard3AddBookings.Controls.Add(Me.cboAddBookingsEventType)
        Me.pnlWizard3AddBookings.Controls.Add(Me.Label49)
        Me.pnlWizard3AddBookings.Controls.Add(Me.Label50)
        Me.pnlWizard3AddBookings.Controls.Add(Me.txtAddBookingsEventName)
        Me.pnlWizard3AddBookings.Controls.Add(Me.Label51)
        Me.pnlWizard3AddBookings.Location = New System.Drawing.Point(0, 0)
        Me.pnlWizard3AddBookings.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlWizard3AddBookings.Name = "pnlWizard3AddBookings"
        Me.pnlWizard3AddBookings.Size = New System.Drawing.Size(955, 571)
        Me.pnlWizard3AddBookings.TabIndex = 10
        Me.pnlWizard3AddBookings.Visible = False
        '
        'pnlVCHost
        '
        Me.pnlVCHost.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlVCHost.Controls.Add(Me.Label18)
        Me.pnlVCHost.Controls.Add(Me.picAddBookingVCHost)
        Me.pnlVCHost.Controls.Add(Me.cboAddBookingsVCHost)
        Me.pnlVCHost.Location = New System.Drawing.Point(5, 192)
        Me.pnlVCHost.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlVCHost.Name = "pnlVCHost"
        Me.pnlVCHost.Size = New System.Drawing.Size(936, 32)
        Me.pnlVCHost.TabIndex = 4
        Me.pnlVCHost.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.HighlighColor = System.Drawing.Color.Empty
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(5, 2)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(135, 25)
        Me.Label18.TabIndex = 138
        Me.Label18.Text = "Host Location:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'picAddBookingVCHost
        '
        Me.picAddBookingVCHost.Image = CType(resources.GetObject("picAddBookingVCHost.Image"), System.Drawing.Image)
        Me.picAddBookingVCHost.Location = New System.Drawing.Point(400, 8)
        Me.picAddBookingVCHost.Margin = New System.Windows.Forms.Padding(4)
        Me.picAddBookingVCHost.Name = "picAddBookingVCHost"
        Me.picAddBookingVCHost.Size = New System.Drawing.Size(12, 12)
        Me.picAddBookingVCHost.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAddBookingVCHost.TabIndex = 139
        Me.picAddBookingVCHost.TabStop = False
        '
        'cboAddBookingsVCHost
        '
        Me.cboAddBookingsVCHost.DisplayMember = "Description"
        Me.cboAddBookingsVCHost.InitialValueIsNothing = False
        Me.cboAddBookingsVCHost.Location = New System.Drawing.Point(145, 2)
        Me.cboAddBookingsVCHost.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAddBookingsVCHost.Name = "cboAddBookingsVCHost"
        Me.cboAddBookingsVCHost.PreventDropDown = False
        Me.cboAddBookingsVCHost.SelectNothingFlag = False
        Me.cboAddBookingsVCHost.Size = New System.Drawing.Size(254, 24)
        Me.cboAddBookingsVCHost.TabIndex = 0
        Me.cboAddBookingsVCHost.Tag = "VideoConference"
        Me.cboAddBookingsVCHost.ValueMember = "ID"
        '
        'picAddBookingsSetupCount
        '
        Me.picAddBookingsSetupCount.Image = CType(resources.GetObject("picAddBookingsSetupCount.Image"), System.Drawing.Image)
        Me.picAddBookingsSetupCount.Location = New System.Drawing.Point(242, 168)
        Me.picAddBookingsSetupCount.Margin = New System.Windows.Forms.Padding(4)
        Me.picAddBookingsSetupCount.Name = "picAddBookingsSetupCount"
        Me.picAddBookingsSetupCount.Size = New System.Drawing.Size(12, 12)
        Me.picAddBookingsSetupCount.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAddBookingsSetupCount.TabIndex = 136
        Me.picAddBookingsSetupCount.TabStop = False
        '
        'picAddBookingsSetupType
        '
        Me.picAddBookingsSetupType.Image = CType(resources.GetObject("picAddBookingsSetupType.Image"), System.Drawing.Image)
        Me.picAddBookingsSetupType.Location = New System.Drawing.Point(408, 132)
        Me.picAddBookingsSetupType.Margin = New System.Windows.Forms.Padding(4)
        Me.picAddBookingsSetupType.Name = "picAddBookingsSetupType"
        Me.picAddBookingsSetupType.Size = New System.Drawing.Size(12, 12)
        Me.picAddBookingsSetupType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAddBookingsSetupType.TabIndex = 135
        Me.picAddBookingsSetupType.TabStop = False
        '
        'picAddBookingsEventType
        '
        Me.picAddBookingsEventType.Image = CType(resources.GetObject("picAddBookingsEventType.Image"), System.Drawing.Image)
        Me.picAddBookingsEventType.Location = New System.Drawing.Point(408, 74)
        Me.picAddBookingsEventType.Margin = New System.Windows.Forms.Padding(4)
        Me.picAddBookingsEventType.Name = "picAddBookingsEventType"
        Me.picAddBookingsEventType.Size = New System.Drawing.Size(12, 12)
        Me.picAddBookingsEventType.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAddBookingsEventType.TabIndex = 134
        Me.picAddBookingsEventType.TabStop = False
        '
        'picAddBookingsEventName
        '
        Me.picAddBookingsEventName.Image = CType(resources.GetObject("picAddBookingsEventName.Image"), System.Drawing.Image)
        Me.picAddBookingsEventName.Location = New System.Drawing.Point(408, 38)
        Me.picAddBookingsEventName.Margin = New System.Windows.Forms.Padding(4)
        Me.picAddBookingsEventName.Name = "picAddBookingsEventName"
        Me.picAddBookingsEventName.Size = New System.Drawing.Size(12, 12)
        Me.picAddBookingsEventName.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picAddBookingsEventName.TabIndex = 133
        Me.picAddBookingsEventName.TabStop = False
        '
        'lblAddBookingsSetupNotes
        '
        Me.lblAddBookingsSetupNotes.AutoEllipsis = True
        Me.lblAddBookingsSetupNotes.HighlighColor = System.Drawing.Color.Empty
        Me.lblAddBookingsSetupNotes.HighlightBorder = False
        Me.lblAddBookingsSetupNotes.Location = New System.Drawing.Point(10, 240)
        Me.lblAddBookingsSetupNotes.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAddBookingsSetupNotes.Name = "lblAddBookingsSetupNotes"
        Me.lblAddBookingsSetupNotes.Size = New System.Drawing.Size(135, 25)
        Me.lblAddBookingsSetupNotes.TabIndex = 83
        Me.lblAddBookingsSetupNotes.Text = "Notes:"
        Me.lblAddBookingsSetupNotes.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAddBookingsSetupNotes.Visible = False
        '
        'txtAddBookingsSetupNotes
        '
        Me.txtAddBookingsSetupNotes.AcceptsReturn = True
        Me.txtAddBookingsSetupNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAddBookingsSetupNotes.Location = New System.Drawing.Point(150, 235)
        Me.txtAddBookingsSetupNotes.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddBookingsSetupNotes.Multiline = True
        Me.txtAddBookingsSetupNotes.Name = "txtAddBookingsSetupNotes"
        Me.txtAddBookingsSetupNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtAddBookingsSetupNotes.Size = New System.Drawing.Size(769, 155)
        Me.txtAddBookingsSetupNotes.TabIndex = 5
        Me.txtAddBookingsSetupNotes.Tag = "SetupNotes"
        Me.txtAddBookingsSetupNotes.Visible = False
        '
        'txtAddBookingsSetupCount
        '
        Me.txtAddBookingsSetupCount.DecimalPlaces = 0
        Me.txtAddBookingsSetupCount.DefaultValue = 0.0R
        Me.txtAddBookingsSetupCount.Location = New System.Drawing.Point(150, 160)
        Me.txtAddBookingsSetupCount.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddBookingsSetupCount.MaximumValue = 999999.0R
        Me.txtAddBookingsSetupCount.MinimumValue = 0.0R
        Me.txtAddBookingsSetupCount.Name = "txtAddBookingsSetupCount"
        Me.txtAddBookingsSetupCount.Nullable = False
        Me.txtAddBookingsSetupCount.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Integer
        Me.txtAddBookingsSetupCount.Size = New System.Drawing.Size(89, 22)
        Me.txtAddBookingsSetupCount.TabIndex = 3
        Me.txtAddBookingsSetupCount.Tag = "SetupCount"
        Me.txtAddBookingsSetupCount.Text = "0"
        Me.txtAddBookingsSetupCount.Value = 0.0R
        '
        'lblAddBookingsRoomSetup
        '
        Me.lblAddBookingsRoomSetup.AutoEllipsis = True
        Me.lblAddBookingsRoomSetup.AutoSize = True
        Me.lblAddBookingsRoomSetup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAddBookingsRoomSetup.HighlighColor = System.Drawing.Color.Empty
        Me.lblAddBookingsRoomSetup.HighlightBorder = False
        Me.lblAddBookingsRoomSetup.Location = New System.Drawing.Point(30, 101)
        Me.lblAddBookingsRoomSetup.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAddBookingsRoomSetup.Name = "lblAddBookingsRoomSetup"
        Me.lblAddBookingsRoomSetup.Size = New System.Drawing.Size(86, 17)
        Me.lblAddBookingsRoomSetup.TabIndex = 81
        Me.lblAddBookingsRoomSetup.Text = "Room Setup"
        Me.lblAddBookingsRoomSetup.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label53.AutoEllipsis = True
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label53.HighlighColor = System.Drawing.Color.Empty
        Me.Label53.HighlightBorder = False
        Me.Label53.Location = New System.Drawing.Point(5, 110)
        Me.Label53.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(935, 2)
        Me.Label53.TabIndex = 80
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label34
        '
        Me.Label34.AutoEllipsis = True
        Me.Label34.HighlighColor = System.Drawing.Color.Empty
        Me.Label34.HighlightBorder = False
        Me.Label34.Location = New System.Drawing.Point(10, 160)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(135, 25)
        Me.Label34.TabIndex = 79
        Me.Label34.Text = "Setup Count:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label41
        '
        Me.Label41.AutoEllipsis = True
        Me.Label41.HighlighColor = System.Drawing.Color.Empty
        Me.Label41.HighlightBorder = False
        Me.Label41.Location = New System.Drawing.Point(10, 125)
        Me.Label41.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(135, 25)
        Me.Label41.TabIndex = 78
        Me.Label41.Text = "Setup Type:"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAddBookingsSetupType
        '
        Me.cboAddBookingsSetupType.DisplayMember = "Description"
        Me.cboAddBookingsSetupType.InitialValueIsNothing = False
        Me.cboAddBookingsSetupType.Location = New System.Drawing.Point(150, 125)
        Me.cboAddBookingsSetupType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAddBookingsSetupType.Name = "cboAddBookingsSetupType"
        Me.cboAddBookingsSetupType.PreventDropDown = False
        Me.cboAddBookingsSetupType.SelectNothingFlag = False
        Me.cboAddBookingsSetupType.Size = New System.Drawing.Size(254, 24)
        Me.cboAddBookingsSetupType.TabIndex = 2
        Me.cboAddBookingsSetupType.Tag = "SetupTypeID"
        Me.cboAddBookingsSetupType.ValueMember = "ID"
        '
        'Label48
        '
        Me.Label48.AutoEllipsis = True
        Me.Label48.HighlighColor = System.Drawing.Color.Empty
        Me.Label48.HighlightBorder = False
        Me.Label48.Location = New System.Drawing.Point(10, 65)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(135, 25)
        Me.Label48.TabIndex = 77
        Me.Label48.Text = "Event Type:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboAddBookingsEventType
        '
        Me.cboAddBookingsEventType.DisplayMember = "Description"
        Me.cboAddBookingsEventType.InitialValueIsNothing = False
        Me.cboAddBookingsEventType.Location = New System.Drawing.Point(150, 65)
        Me.cboAddBookingsEventType.Margin = New System.Windows.Forms.Padding(4)
        Me.cboAddBookingsEventType.Name = "cboAddBookingsEventType"
        Me.cboAddBookingsEventType.PreventDropDown = False
        Me.cboAddBookingsEventType.SelectNothingFlag = False
        Me.cboAddBookingsEventType.Size = New System.Drawing.Size(254, 24)
        Me.cboAddBookingsEventType.TabIndex = 1
        Me.cboAddBookingsEventType.Tag = "EventTypeID"
        Me.cboAddBookingsEventType.ValueMember = "ID"
        '
        'Label49
        '
        Me.Label49.AutoEllipsis = True
        Me.Label49.AutoSize = True
        Me.Label49.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label49.HighlighColor = System.Drawing.Color.Empty
        Me.Label49.HighlightBorder = False
        Me.Label49.Location = New System.Drawing.Point(30, 6)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(44, 17)
        Me.Label49.TabIndex = 76
        Me.Label49.Text = "Event"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label50.AutoEllipsis = True
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label50.HighlighColor = System.Drawing.Color.Empty
        Me.Label50.HighlightBorder = False
        Me.Label50.Location = New System.Drawing.Point(5, 15)
        Me.Label50.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(935, 2)
        Me.Label50.TabIndex = 75
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddBookingsEventName
        '
        Me.txtAddBookingsEventName.Location = New System.Drawing.Point(150, 30)
        Me.txtAddBookingsEventName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtAddBookingsEventName.Name = "txtAddBookingsEventName"
        Me.txtAddBookingsEventName.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtAddBookingsEventName.Size = New System.Drawing.Size(254, 22)
        Me.txtAddBookingsEventName.TabIndex = 0
        Me.txtAddBookingsEventName.Tag = "EventName"
        '
        'Label51
        '
        Me.Label51.AutoEllipsis = True
        Me.Label51.HighlighColor = System.Drawing.Color.Empty
        Me.Label51.HighlightBorder = False
        Me.Label51.Location = New System.Drawing.Point(10, 30)
        Me.Label51.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(135, 25)
        Me.Label51.TabIndex = 71
        Me.Label51.Text = "Event Name:"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlWizardBase
        '
        Me.pnlWizardBase.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlWizardBase.Controls.Add(Me.pnlWizard1)
        Me.pnlWizardBase.Controls.Add(Me.pnlWizard3)
        Me.pnlWizardBase.Controls.Add(Me.pnlWizard3AddBookings)
        Me.pnlWizardBase.Controls.Add(Me.pnlWizard2)
        Me.pnlWizardBase.Location = New System.Drawing.Point(0, 29)
        Me.pnlWizardBase.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlWizardBase.Name = "pnlWizardBase"
        Me.pnlWizardBase.Size = New System.Drawing.Size(955, 571)
        Me.pnlWizardBase.TabIndex = 0
        '
        'ctxOptions
        '
        Me.ctxOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptionsStandardSearch, Me.mnuNumberOfRooms, Me.mnuSortRoomsBySequence})
        '
        'mnuOptionsStandardSearch
        '
        Me.mnuOptionsStandardSearch.Index = 0
        Me.mnuOptionsStandardSearch.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuShowAvailableAllDay})
        Me.mnuOptionsStandardSearch.Text = "Standard Search"
        '
        'mnuShowAvailableAllDay
        '
        Me.mnuShowAvailableAllDay.Index = 0
        Me.mnuShowAvailableAllDay.Text = "Show 'Available All Day' Indicator"
        '
        'mnuNumberOfRooms
        '
        Me.mnuNumberOfRooms.Index = 1
        Me.mnuNumberOfRooms.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnu1000, Me.mnu2500, Me.mnu5000, Me.mnuUnlimited})
        Me.mnuNumberOfRooms.Text = "Max. Number Of Rooms To Search"
        '
        'mnu1000
        '
        Me.mnu1000.Index = 0
        Me.mnu1000.Text = "1000"
        '
        'mnu2500
        '
        Me.mnu2500.Index = 1
        Me.mnu2500.Text = "2500"
        '
        'mnu5000
        '
        Me.mnu5000.Index = 2
        Me.mnu5000.Text = "5000"
        '
        'mnuUnlimited
        '
        Me.mnuUnlimited.Index = 3
        Me.mnuUnlimited.Text = "Unlimited"
        '
        'mnuSortRoomsBySequence
        '
        Me.mnuSortRoomsBySequence.Index = 2
        Me.mnuSortRoomsBySequence.Text = "Sort Rooms By Book Sequence"
        '
        'btnGroupInfo
        '
        Me.btnGroupInfo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnGroupInfo.AutoEllipsis = True
        Me.btnGroupInfo.Enabled = False
        Me.btnGroupInfo.Location = New System.Drawing.Point(234, 610)
        Me.btnGroupInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGroupInfo.Name = "btnGroupInfo"
        Me.btnGroupInfo.Size = New System.Drawing.Size(130, 29)
        Me.btnGroupInfo.TabIndex = 3
        Me.btnGroupInfo.Text = "Group &Info"
        Me.btnGroupInfo.UseVisualStyleBackColor = True
        '
        'pnlToolbar
        '
        Me.pnlToolbar.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlToolbar.Controls.Add(Me.Panel3)
        Me.pnlToolbar.Controls.Add(Me.Label14)
        Me.pnlToolbar.Controls.Add(Me.mcbWizardTemplate)
        Me.pnlToolbar.Controls.Add(Me.lblWizardTemplate)
        Me.pnlToolbar.Controls.Add(Me.mnuOptions)
        Me.pnlToolbar.Location = New System.Drawing.Point(0, 0)
        Me.pnlToolbar.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlToolbar.Name = "pnlToolbar"
        Me.pnlToolbar.Size = New System.Drawing.Size(951, 29)
        Me.pnlToolbar.TabIndex = 11
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(0, 29)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(949, 61)
        Me.Panel3.TabIndex = 135
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label14.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label14.HighlighColor = System.Drawing.Color.Empty
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(0, 27)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(951, 2)
        Me.Label14.TabIndex = 49
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'mcbWizardTemplate
        '
        Me.mcbWizardTemplate.BuildingComboBox = False
        Me.mcbWizardTemplate.BuildingViewType = TELLERA.Common.Constants.BuildingViewType.All
        Me.mcbWizardTemplate.ComboBoxBackColor = System.Drawing.SystemColors.Window
        Me.mcbWizardTemplate.DataSource = Nothing
        Me.mcbWizardTemplate.DisplayMember = "Description"
        Me.mcbWizardTemplate.DroppedDown = False
        Me.mcbWizardTemplate.LabelText = ""
        Me.mcbWizardTemplate.Location = New System.Drawing.Point(131, 1)
        Me.mcbWizardTemplate.Margin = New System.Windows.Forms.Padding(4)
        Me.mcbWizardTemplate.Name = "mcbWizardTemplate"
        Me.mcbWizardTemplate.SelectedBuildings = CType(resources.GetObject("mcbWizardTemplate.SelectedBuildings"), System.Collections.Generic.List(Of Integer))
        Me.mcbWizardTemplate.SelectedIndex = -1
        Me.mcbWizardTemplate.SelectedItem = Nothing
        Me.mcbWizardTemplate.SelectedValue = -9999
        Me.mcbWizardTemplate.Size = New System.Drawing.Size(249, 25)
        Me.mcbWizardTemplate.TabIndex = 48
        Me.mcbWizardTemplate.ValueMember = "ID"
        '
        'lblWizardTemplate
        '
        Me.lblWizardTemplate.AutoEllipsis = True
        Me.lblWizardTemplate.AutoSize = True
        Me.lblWizardTemplate.HighlighColor = System.Drawing.Color.Empty
        Me.lblWizardTemplate.HighlightBorder = False
        Me.lblWizardTemplate.Location = New System.Drawing.Point(4, 5)
        Me.lblWizardTemplate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWizardTemplate.Name = "lblWizardTemplate"
        Me.lblWizardTemplate.Size = New System.Drawing.Size(119, 17)
        Me.lblWizardTemplate.TabIndex = 47
        Me.lblWizardTemplate.Text = "Wizard Template:"
        Me.lblWizardTemplate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmReservationWizard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(951, 643)
        Me.Controls.Add(Me.pnlToolbar)
        Me.Controls.Add(Me.btnGroupInfo)
        Me.Controls.Add(Me.pnlWizardBase)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.btnReset)
        Me.Controls.Add(Me.btnPrevious)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.lblProximityCode)
        Me.Controls.Add(Me.txtProximityCode)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MinimumSize = New System.Drawing.Size(967, 617)
        Me.Name = "frmReservationWizard"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Reservation Wizard"
        Me.pnlWizard1.ResumeLayout(False)
        Me.pnlWizard1.PerformLayout()
        Me.pnlCalendaring.ResumeLayout(False)
        Me.pnlCalendaring.PerformLayout()
        CType(Me.picReconfirmDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTimeZone, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEndTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picStartTime, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabRooms.ResumeLayout(False)
        Me.tabLocation.ResumeLayout(False)
        Me.tabLocation.PerformLayout()
        Me.pnlRoom.ResumeLayout(False)
        Me.pnlRoom.PerformLayout()
        CType(Me.picSpecificRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picTempRoomDescription, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlBuilding.ResumeLayout(False)
        Me.pnlRoomSpecifications.ResumeLayout(False)
        Me.pnlRoomSpecifications.PerformLayout()
        CType(Me.picFloor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoomType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSetup.ResumeLayout(False)
        Me.pnlSetup.PerformLayout()
        CType(Me.picSetupTypeSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabFeatures.ResumeLayout(False)
        CType(Me.dgvFeatures, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabDates.ResumeLayout(False)
        Me.tabCalendar.ResumeLayout(False)
        CType(Me.picDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlCalendarButtons.ResumeLayout(False)
        Me.tabSelectedDates.ResumeLayout(False)
        CType(Me.dgvSelectedDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSetupTeardown.ResumeLayout(False)
        Me.pnlSetupTeardown.PerformLayout()
        Me.tabRoomsAvailable.ResumeLayout(False)
        Me.tabAvailable.ResumeLayout(False)
        Me.splPanel2.Panel1.ResumeLayout(False)
        Me.splPanel2.Panel2.ResumeLayout(False)
        CType(Me.splPanel2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.splPanel2.ResumeLayout(False)
        CType(Me.dgvAvailable, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgvSelected, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabConflict.ResumeLayout(False)
        Me.tabConflict.PerformLayout()
        CType(Me.dgvConflictDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvConflict, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWizard2.ResumeLayout(False)
        Me.pnlWizard3.ResumeLayout(False)
        Me.pnlWizard3.PerformLayout()
        CType(Me.picSecondContactTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSecondContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFirstContactTemp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFirstContact, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picReservationSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEventName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPanel3.ResumeLayout(False)
        Me.tabSetup.ResumeLayout(False)
        Me.tabSetup.PerformLayout()
        CType(Me.picSetupCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSetupType, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabBilling.ResumeLayout(False)
        Me.tabBilling.PerformLayout()
        CType(Me.picSalesPerson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPONumber, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPaymentType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picSalesCategory, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picBillingReference, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRatePlan, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabComment.ResumeLayout(False)
        Me.tabComment.PerformLayout()
        Me.tabOther.ResumeLayout(False)
        Me.tabOther.PerformLayout()
        CType(Me.picURL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCalendarStyle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEstimatedCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picEventCoordinator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabVirtual.ResumeLayout(False)
        Me.tabVirtual.PerformLayout()
        CType(Me.picLoadingTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWebTemplate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picWebUser, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabUDFs.ResumeLayout(False)
        CType(Me.dgvUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlUDFControls.ResumeLayout(False)
        CType(Me.picUDFs, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabVideoConference.ResumeLayout(False)
        CType(Me.picHostLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSecondContactInfo.ResumeLayout(False)
        Me.pnlSecondContactInfo.PerformLayout()
        Me.pnlFirstContactInfo.ResumeLayout(False)
        Me.pnlFirstContactInfo.PerformLayout()
        CType(Me.picFirstContactEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFirstContactFax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picFirstContactPhone, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWizard3AddBookings.ResumeLayout(False)
        Me.pnlWizard3AddBookings.PerformLayout()
        Me.pnlVCHost.ResumeLayout(False)
        CType(Me.picAddBookingVCHost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAddBookingsSetupCount, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAddBookingsSetupType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAddBookingsEventType, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picAddBookingsEventName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlWizardBase.ResumeLayout(False)
        Me.pnlToolbar.ResumeLayout(False)
        Me.pnlToolbar.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
