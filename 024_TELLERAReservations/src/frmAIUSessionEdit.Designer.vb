Partial Class frmAIUSessionEdit

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtSessionCode As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents cboEventType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboSetupType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents calStartDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents calEndDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents cboStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents btnGroupSearch As TELLERA.Common.Controls.SearchButton
    Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
    Friend WithEvents cboGroup As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblConflictStatus As TELLERA.Common.Controls.Label
    Friend WithEvents cboReservationSource As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblCrossListConflictStatus As TELLERA.Common.Controls.Label
    Friend WithEvents cboCrossListConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblOverrideConflictStatus As TELLERA.Common.Controls.Label
    Friend WithEvents cboOverrideConflictStatus As TELLERA.Common.Controls.ComboBox
    Friend WithEvents chkOverrideExistingBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkUseCrossListStatus As TELLERA.Common.Controls.CheckBox
    Friend WithEvents lblReservationSource As TELLERA.Common.Controls.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmAIUSessionEdit))
		Me.tabDescription = New System.Windows.Forms.TabPage()
		Me.chkUseCrossListStatus = New TELLERA.Common.Controls.CheckBox()
		Me.chkOverrideExistingBookings = New TELLERA.Common.Controls.CheckBox()
		Me.lblOverrideConflictStatus = New TELLERA.Common.Controls.Label()
		Me.cboOverrideConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.lblCrossListConflictStatus = New TELLERA.Common.Controls.Label()
		Me.cboCrossListConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.cboReservationSource = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.lblReservationSource = New TELLERA.Common.Controls.Label()
		Me.txtGroup = New System.Windows.Forms.TextBox()
		Me.btnGroupSearch = New TELLERA.Common.Controls.SearchButton(Me.components)
		Me.lblGroup = New TELLERA.Common.Controls.Label()
		Me.cboGroup = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.lblConflictStatus = New TELLERA.Common.Controls.Label()
		Me.cboStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.cboConflictStatus = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.calEndDate = New TELLERA.Common.Controls.CalendarDropDown()
		Me.calStartDate = New TELLERA.Common.Controls.CalendarDropDown()
		Me.cboSetupType = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.cboEventType = New TELLERA.Common.Controls.ComboBox(Me.components)
		Me.Label7 = New TELLERA.Common.Controls.Label()
		Me.Label6 = New TELLERA.Common.Controls.Label()
		Me.Label5 = New TELLERA.Common.Controls.Label()
		Me.Label4 = New TELLERA.Common.Controls.Label()
		Me.Label3 = New TELLERA.Common.Controls.Label()
		Me.txtDescription = New System.Windows.Forms.TextBox()
		Me.txtSessionCode = New System.Windows.Forms.TextBox()
		Me.Label2 = New TELLERA.Common.Controls.Label()
		Me.Label1 = New TELLERA.Common.Controls.Label()
		Me.tabItem.SuspendLayout()
		Me.tabDescription.SuspendLayout()
		Me.SuspendLayout()
		'
		'chkInactive
		'
		Me.chkInactive.Location = New System.Drawing.Point(8, 409)
		Me.chkInactive.Name = "chkInactive"
		'
		'btnCancel
		'
		Me.btnCancel.Location = New System.Drawing.Point(485, 409)
		Me.btnCancel.Name = "btnCancel"
		'
		'btnOK
		'
		Me.btnOK.Location = New System.Drawing.Point(402, 409)
		Me.btnOK.Name = "btnOK"
		'
		'hlpHelpProvider
		'
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		'
		'tabAudit
		'
		Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
		Me.tabAudit.Name = "tabAudit"
		Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
		'
		'mnuCheckSpelling
		'
		Me.mnuCheckSpelling.Location = New System.Drawing.Point(330, 409)
		Me.mnuCheckSpelling.Name = "mnuCheckSpelling"
		'
		'tabItem
		'
		Me.tabItem.Controls.Add(Me.tabDescription)
		Me.tabItem.Name = "tabItem"
		Me.tabItem.Size = New System.Drawing.Size(552, 393)
		'
		'hlpHelpProvider
		'
		Me.hlpHelpProvider.HelpNamespace = ""
		'
		'tabDescription
		'
		Me.tabDescription.Controls.Add(Me.chkUseCrossListStatus)
		Me.tabDescription.Controls.Add(Me.chkOverrideExistingBookings)
		Me.tabDescription.Controls.Add(Me.lblOverrideConflictStatus)
		Me.tabDescription.Controls.Add(Me.cboOverrideConflictStatus)
		Me.tabDescription.Controls.Add(Me.lblCrossListConflictStatus)
		Me.tabDescription.Controls.Add(Me.cboCrossListConflictStatus)
		Me.tabDescription.Controls.Add(Me.cboReservationSource)
		Me.tabDescription.Controls.Add(Me.lblReservationSource)
		Me.tabDescription.Controls.Add(Me.txtGroup)
		Me.tabDescription.Controls.Add(Me.btnGroupSearch)
		Me.tabDescription.Controls.Add(Me.lblGroup)
		Me.tabDescription.Controls.Add(Me.cboGroup)
		Me.tabDescription.Controls.Add(Me.lblConflictStatus)
		Me.tabDescription.Controls.Add(Me.cboStatus)
		Me.tabDescription.Controls.Add(Me.cboConflictStatus)
		Me.tabDescription.Controls.Add(Me.calEndDate)
		Me.tabDescription.Controls.Add(Me.calStartDate)
		Me.tabDescription.Controls.Add(Me.cboSetupType)
		Me.tabDescription.Controls.Add(Me.cboEventType)
		Me.tabDescription.Controls.Add(Me.Label7)
		Me.tabDescription.Controls.Add(Me.Label6)
		Me.tabDescription.Controls.Add(Me.Label5)
		Me.tabDescription.Controls.Add(Me.Label4)
		Me.tabDescription.Controls.Add(Me.Label3)
		Me.tabDescription.Controls.Add(Me.txtDescription)
		Me.tabDescription.Controls.Add(Me.txtSessionCode)
		Me.tabDescription.Controls.Add(Me.Label2)
		Me.tabDescription.Controls.Add(Me.Label1)
		Me.tabDescription.Location = New System.Drawing.Point(4, 22)
		Me.tabDescription.Name = "tabDescription"
		Me.tabDescription.Size = New System.Drawing.Size(544, 367)
		Me.tabDescription.TabIndex = 0
		Me.tabDescription.Text = "Session"
		'
		'chkUseCrossListStatus
		'
		Me.chkUseCrossListStatus.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkUseCrossListStatus.Text = "Use Cross List Status:"
		Me.chkUseCrossListStatus.Checked = False
		Me.chkUseCrossListStatus.CheckState = System.Windows.Forms.CheckState.Unchecked
		Me.chkUseCrossListStatus.Location = New System.Drawing.Point(4, 232)
		Me.chkUseCrossListStatus.Name = "chkUseCrossListStatus"
		Me.chkUseCrossListStatus.Size = New System.Drawing.Size(164, 24)
		Me.chkUseCrossListStatus.TabIndex = 10
		Me.chkUseCrossListStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.chkUseCrossListStatus.ThreeState = False
		'
		'chkOverrideExistingBookings
		'
		Me.chkOverrideExistingBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkOverrideExistingBookings.Text = "Override Existing Bookings:"
		Me.chkOverrideExistingBookings.Checked = False
		Me.chkOverrideExistingBookings.CheckState = System.Windows.Forms.CheckState.Unchecked
		Me.chkOverrideExistingBookings.Location = New System.Drawing.Point(4, 284)
		Me.chkOverrideExistingBookings.Name = "chkOverrideExistingBookings"
		Me.chkOverrideExistingBookings.Size = New System.Drawing.Size(164, 24)
		Me.chkOverrideExistingBookings.TabIndex = 12
		Me.chkOverrideExistingBookings.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		Me.chkOverrideExistingBookings.ThreeState = False
		'
		'lblOverrideConflictStatus
		'
		Me.lblOverrideConflictStatus.Location = New System.Drawing.Point(4, 308)
		Me.lblOverrideConflictStatus.Name = "lblOverrideConflictStatus"
		Me.lblOverrideConflictStatus.Size = New System.Drawing.Size(144, 20)
		Me.lblOverrideConflictStatus.TabIndex = 111
		Me.lblOverrideConflictStatus.Text = "Override Conflict Status:"
		Me.lblOverrideConflictStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboOverrideConflictStatus
		'
		Me.cboOverrideConflictStatus.InitialValueIsNothing = False
		Me.cboOverrideConflictStatus.Location = New System.Drawing.Point(152, 308)
		Me.cboOverrideConflictStatus.Name = "cboOverrideConflictStatus"
		Me.cboOverrideConflictStatus.PreventDropDown = False
		Me.cboOverrideConflictStatus.SelectNothingFlag = False
		Me.cboOverrideConflictStatus.Size = New System.Drawing.Size(172, 21)
		Me.cboOverrideConflictStatus.TabIndex = 13
		Me.cboOverrideConflictStatus.Tag = "OverrideConflictStatusID"
		'
		'lblCrossListConflictStatus
		'
		Me.lblCrossListConflictStatus.Location = New System.Drawing.Point(4, 256)
		Me.lblCrossListConflictStatus.Name = "lblCrossListConflictStatus"
		Me.lblCrossListConflictStatus.Size = New System.Drawing.Size(144, 20)
		Me.lblCrossListConflictStatus.TabIndex = 109
		Me.lblCrossListConflictStatus.Text = "Cross List Conflict Status:"
		Me.lblCrossListConflictStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboCrossListConflictStatus
		'
		Me.cboCrossListConflictStatus.InitialValueIsNothing = False
		Me.cboCrossListConflictStatus.Location = New System.Drawing.Point(152, 256)
		Me.cboCrossListConflictStatus.Name = "cboCrossListConflictStatus"
		Me.cboCrossListConflictStatus.PreventDropDown = False
		Me.cboCrossListConflictStatus.SelectNothingFlag = False
		Me.cboCrossListConflictStatus.Size = New System.Drawing.Size(172, 21)
		Me.cboCrossListConflictStatus.TabIndex = 11
		Me.cboCrossListConflictStatus.Tag = "CrossListStatusID"
		'
		'cboReservationSource
		'
		Me.cboReservationSource.InitialValueIsNothing = False
		Me.cboReservationSource.Location = New System.Drawing.Point(152, 336)
		Me.cboReservationSource.Name = "cboReservationSource"
		Me.cboReservationSource.PreventDropDown = False
		Me.cboReservationSource.SelectNothingFlag = False
		Me.cboReservationSource.Size = New System.Drawing.Size(172, 21)
		Me.cboReservationSource.TabIndex = 14
		Me.cboReservationSource.Tag = "ReservationSourceID"
		'
		'lblReservationSource
		'
		Me.lblReservationSource.Location = New System.Drawing.Point(4, 336)
		Me.lblReservationSource.Name = "lblReservationSource"
		Me.lblReservationSource.Size = New System.Drawing.Size(144, 20)
		Me.lblReservationSource.TabIndex = 107
		Me.lblReservationSource.Text = "Reservation Source:"
		Me.lblReservationSource.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtGroup
		'
		Me.txtGroup.Location = New System.Drawing.Point(152, 104)
		Me.txtGroup.Name = "txtGroup"
		Me.txtGroup.ReadOnly = True
		Me.txtGroup.Size = New System.Drawing.Size(196, 20)
		Me.txtGroup.TabIndex = 4
		Me.txtGroup.Tag = "GroupID"
		Me.txtGroup.Text = ""
		'
		'btnGroupSearch
		'
		Me.btnGroupSearch.FlatStyle = System.Windows.Forms.FlatStyle.Standard
		Me.btnGroupSearch.ForeColor = System.Drawing.SystemColors.Control
		Me.btnGroupSearch.Image = CType(resources.GetObject("btnGroupSearch.Image"), System.Drawing.Image)
		Me.btnGroupSearch.Location = New System.Drawing.Point(352, 104)
		Me.btnGroupSearch.Name = "btnGroupSearch"
		Me.btnGroupSearch.Size = New System.Drawing.Size(24, 22)
		Me.btnGroupSearch.TabIndex = 5
		'
		'lblGroup
		'
		Me.lblGroup.Location = New System.Drawing.Point(4, 104)
		Me.lblGroup.Name = "lblGroup"
		Me.lblGroup.Size = New System.Drawing.Size(144, 20)
		Me.lblGroup.TabIndex = 106
		Me.lblGroup.Text = "Group:"
		Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboGroup
		'
		Me.cboGroup.InitialValueIsNothing = False
		Me.cboGroup.Location = New System.Drawing.Point(152, 104)
		Me.cboGroup.Name = "cboGroup"
		Me.cboGroup.PreventDropDown = False
		Me.cboGroup.SelectNothingFlag = True
		Me.cboGroup.Size = New System.Drawing.Size(196, 21)
		Me.cboGroup.TabIndex = 4
		Me.cboGroup.Tag = "GroupID"
		'
		'lblConflictStatus
		'
		Me.lblConflictStatus.Location = New System.Drawing.Point(4, 204)
		Me.lblConflictStatus.Name = "lblConflictStatus"
		Me.lblConflictStatus.Size = New System.Drawing.Size(144, 20)
		Me.lblConflictStatus.TabIndex = 16
		Me.lblConflictStatus.Text = "Conflict Status:"
		Me.lblConflictStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'cboStatus
		'
		Me.cboStatus.InitialValueIsNothing = False
		Me.cboStatus.Location = New System.Drawing.Point(152, 180)
		Me.cboStatus.Name = "cboStatus"
		Me.cboStatus.PreventDropDown = False
		Me.cboStatus.SelectNothingFlag = False
		Me.cboStatus.Size = New System.Drawing.Size(172, 21)
		Me.cboStatus.TabIndex = 8
		Me.cboStatus.Tag = "StatusID"
		'
		'cboConflictStatus
		'
		Me.cboConflictStatus.InitialValueIsNothing = False
		Me.cboConflictStatus.Location = New System.Drawing.Point(152, 204)
		Me.cboConflictStatus.Name = "cboConflictStatus"
		Me.cboConflictStatus.PreventDropDown = False
		Me.cboConflictStatus.SelectNothingFlag = False
		Me.cboConflictStatus.Size = New System.Drawing.Size(172, 21)
		Me.cboConflictStatus.TabIndex = 9
		Me.cboConflictStatus.Tag = "ConflictStatusID"
		'
		'calEndDate
		'
		Me.calEndDate.BuildingID = 0
		Me.calEndDate.DateFormat = Nothing
		Me.calEndDate.DateSelected = New Date(CType(0, Long))
		Me.calEndDate.Location = New System.Drawing.Point(152, 76)
		Me.calEndDate.Name = "calEndDate"
		Me.calEndDate.Size = New System.Drawing.Size(100, 20)
		Me.calEndDate.TabIndex = 3
		Me.calEndDate.Tag = "EndDate"
		'
		'calStartDate
		'
		Me.calStartDate.BuildingID = 0
		Me.calStartDate.DateFormat = Nothing
		Me.calStartDate.DateSelected = New Date(CType(0, Long))
		Me.calStartDate.Location = New System.Drawing.Point(152, 52)
		Me.calStartDate.Name = "calStartDate"
		Me.calStartDate.Size = New System.Drawing.Size(100, 20)
		Me.calStartDate.TabIndex = 2
		Me.calStartDate.Tag = "StartDate"
		'
		'cboSetupType
		'
		Me.cboSetupType.InitialValueIsNothing = False
		Me.cboSetupType.Location = New System.Drawing.Point(152, 156)
		Me.cboSetupType.Name = "cboSetupType"
		Me.cboSetupType.PreventDropDown = False
		Me.cboSetupType.SelectNothingFlag = False
		Me.cboSetupType.Size = New System.Drawing.Size(172, 21)
		Me.cboSetupType.TabIndex = 7
		Me.cboSetupType.Tag = "SetupTypeID"
		'
		'cboEventType
		'
		Me.cboEventType.InitialValueIsNothing = False
		Me.cboEventType.Location = New System.Drawing.Point(152, 132)
		Me.cboEventType.Name = "cboEventType"
		Me.cboEventType.PreventDropDown = False
		Me.cboEventType.SelectNothingFlag = False
		Me.cboEventType.Size = New System.Drawing.Size(172, 21)
		Me.cboEventType.TabIndex = 6
		Me.cboEventType.Tag = "EventTypeID"
		'
		'Label7
		'
		Me.Label7.Location = New System.Drawing.Point(4, 180)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(144, 20)
		Me.Label7.TabIndex = 8
		Me.Label7.Text = "Status:"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label6
		'
		Me.Label6.Location = New System.Drawing.Point(4, 156)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(144, 20)
		Me.Label6.TabIndex = 7
		Me.Label6.Text = "Setup Type:"
		Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label5
		'
		Me.Label5.Location = New System.Drawing.Point(4, 132)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(144, 20)
		Me.Label5.TabIndex = 6
		Me.Label5.Text = "Event Type:"
		Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label4
		'
		Me.Label4.Location = New System.Drawing.Point(4, 76)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(144, 20)
		Me.Label4.TabIndex = 5
		Me.Label4.Text = "End Date:"
		Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label3
		'
		Me.Label3.Location = New System.Drawing.Point(4, 52)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(144, 20)
		Me.Label3.TabIndex = 4
		Me.Label3.Text = "Start Date:"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'txtDescription
		'
		Me.txtDescription.Location = New System.Drawing.Point(152, 28)
		Me.txtDescription.Name = "txtDescription"
		Me.txtDescription.Size = New System.Drawing.Size(240, 20)
		Me.txtDescription.TabIndex = 1
		Me.txtDescription.Tag = "Description"
		Me.txtDescription.Text = ""
		'
		'txtSessionCode
		'
		Me.txtSessionCode.Location = New System.Drawing.Point(152, 4)
		Me.txtSessionCode.Name = "txtSessionCode"
		Me.txtSessionCode.TabIndex = 0
		Me.txtSessionCode.Tag = "SessionCode"
		Me.txtSessionCode.Text = ""
		'
		'Label2
		'
		Me.Label2.Location = New System.Drawing.Point(4, 28)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(144, 20)
		Me.Label2.TabIndex = 1
		Me.Label2.Text = "Description:"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'Label1
		'
		Me.Label1.Location = New System.Drawing.Point(4, 4)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(144, 20)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Session Code:"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
		'
		'frmAIUSessionEdit
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
		Me.ClientSize = New System.Drawing.Size(568, 438)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.hlpHelpProvider.SetHelpKeyword(Me, "")
		Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
		Me.hlpHelpProvider.SetHelpString(Me, "")
		Me.MinimumSize = New System.Drawing.Size(576, 472)
		Me.Name = "frmAIUSessionEdit"
		Me.hlpHelpProvider.SetShowHelp(Me, True)
		Me.Text = "Session"
		Me.tabItem.ResumeLayout(False)
		Me.tabDescription.ResumeLayout(False)
		Me.ResumeLayout(False)

    End Sub

End Class
