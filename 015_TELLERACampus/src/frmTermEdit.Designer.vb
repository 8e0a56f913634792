<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTermEdit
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTermEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tabDescription = New System.Windows.Forms.TabPage()
        Me.chkPostPublishOverrideExistingBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.cboTimeBlockTemplate = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.txtDateLastSynchronized = New System.Windows.Forms.TextBox()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.cboPostPublishEnrollment = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.txtEndDate = New System.Windows.Forms.TextBox()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.gbMode = New System.Windows.Forms.GroupBox()
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.rdoBoth = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoReadOnly = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoSetPreferences = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoDefineEditCourses = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.cboScenario = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblActiveScenario = New TELLERA.Common.Controls.Label()
        Me.txtNotes = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.chkAvailableToUnits = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.txtTermDescription = New System.Windows.Forms.TextBox()
        Me.txtStatus = New TELLERA.Common.Controls.RichTextBox(Me.components)
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.txtTermCode = New System.Windows.Forms.TextBox()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.tabSecurityProcesses = New System.Windows.Forms.TabPage()
        Me.pikProcesses = New TELLERA.Common.Controls.Picker()
        Me.tabExcludedDates = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.calCalendar = New TELLERA.Common.BaseObjects.Calendar()
        Me.dgvSelectedDates = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRemove = New TELLERA.Common.Controls.Button()
        Me.btnHolidays = New TELLERA.Common.Controls.Button()
        Me.tabAutoSync = New System.Windows.Forms.TabPage()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.timAutoSyncExecutionTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.chkAutoSyncOncePerDay = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.calLastAutoSyncDate = New TELLERA.Common.Controls.CalendarDropDown()
        Me.lblLastAutoSyncDate = New TELLERA.Common.Controls.Label()
        Me.chkAutoProcess = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkAutoSync = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.tabPublishSettings = New System.Windows.Forms.TabPage()
        Me.pnlPublishSettings = New System.Windows.Forms.Panel()
        Me.txtOverrideConflictStatus = New System.Windows.Forms.TextBox()
        Me.txtCrossListStatus = New System.Windows.Forms.TextBox()
        Me.txtConflictStatus = New System.Windows.Forms.TextBox()
        Me.txtPublishStatus = New System.Windows.Forms.TextBox()
        Me.lblDomain = New TELLERA.Common.Controls.Label()
        Me.chkOverrideExistingBookings = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.txtTerm = New System.Windows.Forms.TextBox()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.txtDomain = New System.Windows.Forms.TextBox()
        Me.txtActiveScenario = New System.Windows.Forms.TextBox()
        Me.gbDomain = New System.Windows.Forms.GroupBox()
        Me.txtReservationSource = New System.Windows.Forms.TextBox()
        Me.txtRoomDescription = New System.Windows.Forms.TextBox()
        Me.txtEventType = New System.Windows.Forms.TextBox()
        Me.lblRoom = New TELLERA.Common.Controls.Label()
        Me.lblGroup = New TELLERA.Common.Controls.Label()
        Me.txtGroup = New System.Windows.Forms.TextBox()
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.Label17 = New TELLERA.Common.Controls.Label()
        Me.Label22 = New TELLERA.Common.Controls.Label()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.Label20 = New TELLERA.Common.Controls.Label()
        Me.Label21 = New TELLERA.Common.Controls.Label()
        Me.tabItem.SuspendLayout()
        Me.tabDescription.SuspendLayout()
        Me.gbMode.SuspendLayout()
        Me.tabSecurityProcesses.SuspendLayout()
        Me.tabExcludedDates.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvSelectedDates, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.tabAutoSync.SuspendLayout()
        Me.tabPublishSettings.SuspendLayout()
        Me.pnlPublishSettings.SuspendLayout()
        Me.gbDomain.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.tabDescription)
        Me.tabItem.Controls.Add(Me.tabSecurityProcesses)
        Me.tabItem.Controls.Add(Me.tabExcludedDates)
        Me.tabItem.Controls.Add(Me.tabAutoSync)
        Me.tabItem.Controls.Add(Me.tabPublishSettings)
        Me.tabItem.Size = New System.Drawing.Size(652, 464)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(585, 480)
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(502, 480)
        '
        'hlpHelpProvider
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 480)
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(430, 480)
        '
        'tabDescription
        '
        Me.tabDescription.Controls.Add(Me.chkPostPublishOverrideExistingBookings)
        Me.tabDescription.Controls.Add(Me.cboTimeBlockTemplate)
        Me.tabDescription.Controls.Add(Me.Label12)
        Me.tabDescription.Controls.Add(Me.txtDateLastSynchronized)
        Me.tabDescription.Controls.Add(Me.Label8)
        Me.tabDescription.Controls.Add(Me.cboPostPublishEnrollment)
        Me.tabDescription.Controls.Add(Me.Label7)
        Me.tabDescription.Controls.Add(Me.txtEndDate)
        Me.tabDescription.Controls.Add(Me.Label6)
        Me.tabDescription.Controls.Add(Me.txtStartDate)
        Me.tabDescription.Controls.Add(Me.Label5)
        Me.tabDescription.Controls.Add(Me.gbMode)
        Me.tabDescription.Controls.Add(Me.cboScenario)
        Me.tabDescription.Controls.Add(Me.lblActiveScenario)
        Me.tabDescription.Controls.Add(Me.txtNotes)
        Me.tabDescription.Controls.Add(Me.Label4)
        Me.tabDescription.Controls.Add(Me.chkAvailableToUnits)
        Me.tabDescription.Controls.Add(Me.txtTermDescription)
        Me.tabDescription.Controls.Add(Me.txtStatus)
        Me.tabDescription.Controls.Add(Me.Label3)
        Me.tabDescription.Controls.Add(Me.Label2)
        Me.tabDescription.Controls.Add(Me.txtTermCode)
        Me.tabDescription.Controls.Add(Me.Label1)
        Me.tabDescription.Location = New System.Drawing.Point(4, 22)
        Me.tabDescription.Name = "tabDescription"
        Me.tabDescription.Size = New System.Drawing.Size(644, 438)
        Me.tabDescription.TabIndex = 0
        Me.tabDescription.Text = "Term"
        Me.tabDescription.UseVisualStyleBackColor = True
        '
        'chkPostPublishOverrideExistingBookings
        '
        Me.chkPostPublishOverrideExistingBookings.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkPostPublishOverrideExistingBookings.AutoEllipsis = True
        Me.chkPostPublishOverrideExistingBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkPostPublishOverrideExistingBookings.Location = New System.Drawing.Point(16, 270)
        Me.chkPostPublishOverrideExistingBookings.Name = "chkPostPublishOverrideExistingBookings"
        Me.chkPostPublishOverrideExistingBookings.Size = New System.Drawing.Size(220, 24)
        Me.chkPostPublishOverrideExistingBookings.TabIndex = 8
        Me.chkPostPublishOverrideExistingBookings.Text = "Post Publish Override Existing Bookings:"
        Me.chkPostPublishOverrideExistingBookings.UseVisualStyleBackColor = True
        '
        'cboTimeBlockTemplate
        '
        Me.cboTimeBlockTemplate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboTimeBlockTemplate.DisplayMember = "Description"
        Me.cboTimeBlockTemplate.FormattingEnabled = True
        Me.cboTimeBlockTemplate.InitialValueIsNothing = False
        Me.cboTimeBlockTemplate.Location = New System.Drawing.Point(221, 300)
        Me.cboTimeBlockTemplate.Name = "cboTimeBlockTemplate"
        Me.cboTimeBlockTemplate.PreventDropDown = False
        Me.cboTimeBlockTemplate.SelectNothingFlag = False
        Me.cboTimeBlockTemplate.Size = New System.Drawing.Size(212, 21)
        Me.cboTimeBlockTemplate.TabIndex = 9
        Me.cboTimeBlockTemplate.Tag = "TimeBlockTemplateID"
        Me.cboTimeBlockTemplate.ValueMember = "ID"
        '
        'Label12
        '
        Me.Label12.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label12.AutoEllipsis = True
        Me.Label12.AutoSize = True
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(15, 303)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(110, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Time Block Template:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDateLastSynchronized
        '
        Me.txtDateLastSynchronized.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtDateLastSynchronized.Location = New System.Drawing.Point(221, 120)
        Me.txtDateLastSynchronized.Name = "txtDateLastSynchronized"
        Me.txtDateLastSynchronized.ReadOnly = True
        Me.txtDateLastSynchronized.Size = New System.Drawing.Size(169, 20)
        Me.txtDateLastSynchronized.TabIndex = 4
        Me.txtDateLastSynchronized.Tag = "DateLastSynchronized"
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.AutoSize = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(13, 123)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(108, 13)
        Me.Label8.TabIndex = 15
        Me.Label8.Text = "Last Synchronization:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboPostPublishEnrollment
        '
        Me.cboPostPublishEnrollment.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboPostPublishEnrollment.DisplayMember = "Description"
        Me.cboPostPublishEnrollment.FormattingEnabled = True
        Me.cboPostPublishEnrollment.InitialValueIsNothing = False
        Me.cboPostPublishEnrollment.Items.AddRange(New Object() {"Actual", "Estimated"})
        Me.cboPostPublishEnrollment.Location = New System.Drawing.Point(221, 354)
        Me.cboPostPublishEnrollment.Name = "cboPostPublishEnrollment"
        Me.cboPostPublishEnrollment.PreventDropDown = False
        Me.cboPostPublishEnrollment.SelectNothingFlag = False
        Me.cboPostPublishEnrollment.Size = New System.Drawing.Size(212, 21)
        Me.cboPostPublishEnrollment.TabIndex = 11
        Me.cboPostPublishEnrollment.Text = "Estimated"
        Me.cboPostPublishEnrollment.ValueMember = "ID"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoEllipsis = True
        Me.Label7.AutoSize = True
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(15, 357)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(109, 13)
        Me.Label7.TabIndex = 13
        Me.Label7.Text = "Enrollment Based On:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEndDate
        '
        Me.txtEndDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEndDate.Location = New System.Drawing.Point(221, 94)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.ReadOnly = True
        Me.txtEndDate.Size = New System.Drawing.Size(169, 20)
        Me.txtEndDate.TabIndex = 3
        Me.txtEndDate.Tag = "EndDate"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.AutoSize = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(13, 97)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "End Date:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtStartDate
        '
        Me.txtStartDate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStartDate.Location = New System.Drawing.Point(221, 68)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.ReadOnly = True
        Me.txtStartDate.Size = New System.Drawing.Size(169, 20)
        Me.txtStartDate.TabIndex = 2
        Me.txtStartDate.Tag = "StartDate"
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.AutoSize = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(13, 71)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Start Date:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbMode
        '
        Me.gbMode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbMode.Controls.Add(Me.Label13)
        Me.gbMode.Controls.Add(Me.rdoBoth)
        Me.gbMode.Controls.Add(Me.rdoReadOnly)
        Me.gbMode.Controls.Add(Me.rdoSetPreferences)
        Me.gbMode.Controls.Add(Me.rdoDefineEditCourses)
        Me.gbMode.Location = New System.Drawing.Point(3, 381)
        Me.gbMode.Name = "gbMode"
        Me.gbMode.Size = New System.Drawing.Size(638, 51)
        Me.gbMode.TabIndex = 12
        Me.gbMode.TabStop = False
        Me.gbMode.Text = "Mode"
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(350, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(2, 34)
        Me.Label13.TabIndex = 10
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoBoth
        '
        Me.rdoBoth.AutoSize = True
        Me.rdoBoth.Location = New System.Drawing.Point(288, 19)
        Me.rdoBoth.Name = "rdoBoth"
        Me.rdoBoth.Size = New System.Drawing.Size(47, 17)
        Me.rdoBoth.TabIndex = 3
        Me.rdoBoth.Text = "Dual"
        Me.rdoBoth.UseVisualStyleBackColor = True
        '
        'rdoReadOnly
        '
        Me.rdoReadOnly.AutoSize = True
        Me.rdoReadOnly.Location = New System.Drawing.Point(371, 19)
        Me.rdoReadOnly.Name = "rdoReadOnly"
        Me.rdoReadOnly.Size = New System.Drawing.Size(75, 17)
        Me.rdoReadOnly.TabIndex = 0
        Me.rdoReadOnly.Text = "Read Only"
        Me.rdoReadOnly.UseVisualStyleBackColor = True
        '
        'rdoSetPreferences
        '
        Me.rdoSetPreferences.AutoSize = True
        Me.rdoSetPreferences.Location = New System.Drawing.Point(163, 19)
        Me.rdoSetPreferences.Name = "rdoSetPreferences"
        Me.rdoSetPreferences.Size = New System.Drawing.Size(101, 17)
        Me.rdoSetPreferences.TabIndex = 2
        Me.rdoSetPreferences.Text = "Set Preferences"
        Me.rdoSetPreferences.UseVisualStyleBackColor = True
        '
        'rdoDefineEditCourses
        '
        Me.rdoDefineEditCourses.AutoSize = True
        Me.rdoDefineEditCourses.Location = New System.Drawing.Point(15, 19)
        Me.rdoDefineEditCourses.Name = "rdoDefineEditCourses"
        Me.rdoDefineEditCourses.Size = New System.Drawing.Size(127, 17)
        Me.rdoDefineEditCourses.TabIndex = 1
        Me.rdoDefineEditCourses.Text = "Define && Edit Courses"
        Me.rdoDefineEditCourses.UseVisualStyleBackColor = True
        '
        'cboScenario
        '
        Me.cboScenario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cboScenario.DisplayMember = "Description"
        Me.cboScenario.FormattingEnabled = True
        Me.cboScenario.InitialValueIsNothing = False
        Me.cboScenario.Location = New System.Drawing.Point(221, 327)
        Me.cboScenario.Name = "cboScenario"
        Me.cboScenario.PreventDropDown = False
        Me.cboScenario.SelectNothingFlag = False
        Me.cboScenario.Size = New System.Drawing.Size(212, 21)
        Me.cboScenario.TabIndex = 10
        Me.cboScenario.Tag = "ScenarioID"
        Me.cboScenario.ValueMember = "ID"
        '
        'lblActiveScenario
        '
        Me.lblActiveScenario.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblActiveScenario.AutoEllipsis = True
        Me.lblActiveScenario.AutoSize = True
        Me.lblActiveScenario.HighlightBorder = False
        Me.lblActiveScenario.Location = New System.Drawing.Point(15, 330)
        Me.lblActiveScenario.Name = "lblActiveScenario"
        Me.lblActiveScenario.Size = New System.Drawing.Size(85, 13)
        Me.lblActiveScenario.TabIndex = 7
        Me.lblActiveScenario.Text = "Active Scenario:"
        Me.lblActiveScenario.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsReturn = True
        Me.txtNotes.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNotes.Location = New System.Drawing.Point(221, 173)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(412, 66)
        Me.txtNotes.TabIndex = 6
        Me.txtNotes.Tag = "Notes"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(15, 176)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Notes:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAvailableToUnits
        '
        Me.chkAvailableToUnits.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.chkAvailableToUnits.AutoEllipsis = True
        Me.chkAvailableToUnits.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAvailableToUnits.Location = New System.Drawing.Point(16, 245)
        Me.chkAvailableToUnits.Name = "chkAvailableToUnits"
        Me.chkAvailableToUnits.Size = New System.Drawing.Size(220, 24)
        Me.chkAvailableToUnits.TabIndex = 7
        Me.chkAvailableToUnits.Text = "Available To Units:"
        Me.chkAvailableToUnits.UseVisualStyleBackColor = True
        '
        'txtTermDescription
        '
        Me.txtTermDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTermDescription.Location = New System.Drawing.Point(221, 42)
        Me.txtTermDescription.Name = "txtTermDescription"
        Me.txtTermDescription.ReadOnly = True
        Me.txtTermDescription.Size = New System.Drawing.Size(412, 20)
        Me.txtTermDescription.TabIndex = 1
        Me.txtTermDescription.Tag = "TermDescription"
        '
        'txtStatus
        '
        Me.txtStatus.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtStatus.Location = New System.Drawing.Point(221, 146)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Both
        Me.txtStatus.Size = New System.Drawing.Size(412, 20)
        Me.txtStatus.TabIndex = 5
        Me.txtStatus.Tag = "Status"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(15, 149)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Phase:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(13, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(63, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Description:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTermCode
        '
        Me.txtTermCode.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTermCode.Location = New System.Drawing.Point(221, 16)
        Me.txtTermCode.Name = "txtTermCode"
        Me.txtTermCode.ReadOnly = True
        Me.txtTermCode.Size = New System.Drawing.Size(412, 20)
        Me.txtTermCode.TabIndex = 0
        Me.txtTermCode.Tag = "TermCode"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(13, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Term Code:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabSecurityProcesses
        '
        Me.tabSecurityProcesses.Controls.Add(Me.pikProcesses)
        Me.tabSecurityProcesses.Location = New System.Drawing.Point(4, 22)
        Me.tabSecurityProcesses.Name = "tabSecurityProcesses"
        Me.tabSecurityProcesses.Size = New System.Drawing.Size(644, 438)
        Me.tabSecurityProcesses.TabIndex = 7
        Me.tabSecurityProcesses.Text = "Processes"
        Me.tabSecurityProcesses.UseVisualStyleBackColor = True
        '
        'pikProcesses
        '
        Me.pikProcesses.AllowAddAll = True
        Me.pikProcesses.AllowRemoveAll = True
        Me.pikProcesses.AvailableColumnsVisible = CType(1, Byte)
        Me.pikProcesses.AvailableIDColumn = -9999
        Me.pikProcesses.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pikProcesses.FilterAddAll = "Selected <> 2"
        Me.pikProcesses.FilterAvailable = "Selected = 0"
        Me.pikProcesses.FilterPreselected = "Selected = 2"
        Me.pikProcesses.FilterRemoveAll = "Selected <> 2"
        Me.pikProcesses.FilterSelected = "Selected = 1"
        Me.pikProcesses.ItemParentType = TELLERA.Common.Controls.Picker.ParentType.Campus
        Me.pikProcesses.Items = Nothing
        Me.pikProcesses.Location = New System.Drawing.Point(0, 0)
        Me.pikProcesses.LockSelection = False
        Me.pikProcesses.Name = "pikProcesses"
        Me.pikProcesses.NonNumericIDColumn = False
        Me.pikProcesses.PreSelectedHeaderText = Nothing
        Me.pikProcesses.PreSelectedItemsSelectable = False
        Me.pikProcesses.PreSelectedItemsUnselectableOnly = False
        Me.pikProcesses.RoomFeatures = False
        Me.pikProcesses.SelectedColumnsVisible = CType(1, Byte)
        Me.pikProcesses.SelectedHeaderText = "Selected"
        Me.pikProcesses.SelectedIDColumn = -9999
        Me.pikProcesses.SequenceSelectedItems = False
        Me.pikProcesses.ShowInactive = False
        Me.pikProcesses.Size = New System.Drawing.Size(644, 438)
        Me.pikProcesses.TabIndex = 0
        '
        'tabExcludedDates
        '
        Me.tabExcludedDates.Controls.Add(Me.SplitContainer1)
        Me.tabExcludedDates.Location = New System.Drawing.Point(4, 22)
        Me.tabExcludedDates.Name = "tabExcludedDates"
        Me.tabExcludedDates.Padding = New System.Windows.Forms.Padding(3)
        Me.tabExcludedDates.Size = New System.Drawing.Size(644, 438)
        Me.tabExcludedDates.TabIndex = 8
        Me.tabExcludedDates.Text = "Excluded Dates"
        Me.tabExcludedDates.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(3, 3)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.calCalendar)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvSelectedDates)
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel1)
        Me.SplitContainer1.Size = New System.Drawing.Size(638, 432)
        Me.SplitContainer1.SplitterDistance = 358
        Me.SplitContainer1.TabIndex = 7
        '
        'calCalendar
        '
        Me.calCalendar.AllowBuildingClosedSelection = False
        Me.calCalendar.BackColor = System.Drawing.SystemColors.Control
        Me.calCalendar.CalendarDayTextLabelColor = System.Drawing.Color.OrangeRed
        Me.calCalendar.CheckBookingLockDate = True
        Me.calCalendar.Cursor = System.Windows.Forms.Cursors.Default
        Me.calCalendar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.calCalendar.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.calCalendar.Location = New System.Drawing.Point(0, 0)
        Me.calCalendar.LockDateSelectors = False
        Me.calCalendar.LockHeaderSelectors = False
        Me.calCalendar.Name = "calCalendar"
        Me.calCalendar.OverrideInitialSetup = False
        Me.calCalendar.SelectSingleDay = False
        Me.calCalendar.Size = New System.Drawing.Size(358, 432)
        Me.calCalendar.TabIndex = 1
        Me.calCalendar.TabStop = False
        '
        'dgvSelectedDates
        '
        Me.dgvSelectedDates.AllowUserToAddRows = False
        Me.dgvSelectedDates.AllowUserToDeleteRows = False
        Me.dgvSelectedDates.AllowUserToOrderColumns = True
        Me.dgvSelectedDates.AllowUserToResizeRows = False
        Me.dgvSelectedDates.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvSelectedDates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvSelectedDates.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvSelectedDates.CheckBoxes = False
        Me.dgvSelectedDates.ColorColumnWidth = 0!
        Me.dgvSelectedDates.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelectedDates.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvSelectedDates.ColumnsSaved = False
        Me.dgvSelectedDates.ColumnsVisible = CType(2, Short)
        Me.dgvSelectedDates.DateColumns = CType(resources.GetObject("dgvSelectedDates.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.DateFormat = Nothing
        Me.dgvSelectedDates.DecimalColumns = CType(resources.GetObject("dgvSelectedDates.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvSelectedDates.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvSelectedDates.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvSelectedDates.FrozenColumns = CType(resources.GetObject("dgvSelectedDates.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.GroupBrowse = False
        Me.dgvSelectedDates.HiddenColumns = CType(resources.GetObject("dgvSelectedDates.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.IDColumn = CType(2, Short)
        Me.dgvSelectedDates.IgnoreSpecialColumns = False
        Me.dgvSelectedDates.Location = New System.Drawing.Point(0, 0)
        Me.dgvSelectedDates.MoneyColumns = CType(resources.GetObject("dgvSelectedDates.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.Name = "dgvSelectedDates"
        Me.dgvSelectedDates.Navigator = False
        Me.dgvSelectedDates.NavigatorNode = Nothing
        Me.dgvSelectedDates.Notifications = False
        Me.dgvSelectedDates.PercentColumns = CType(resources.GetObject("dgvSelectedDates.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.PickerName = Nothing
        Me.dgvSelectedDates.ReadOnly = True
        Me.dgvSelectedDates.RowHeadersVisible = False
        Me.dgvSelectedDates.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvSelectedDates.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvSelectedDates.RowTemplate.Height = 19
        Me.dgvSelectedDates.SaveColumns = True
        Me.dgvSelectedDates.SelectFirstRow = False
        Me.dgvSelectedDates.SelectFirstRowValue = -9999
        Me.dgvSelectedDates.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvSelectedDates.Size = New System.Drawing.Size(175, 432)
        Me.dgvSelectedDates.StandardTab = True
        Me.dgvSelectedDates.SubduedColumns = CType(resources.GetObject("dgvSelectedDates.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.TabIndex = 4
        Me.dgvSelectedDates.TimeColumns = CType(resources.GetObject("dgvSelectedDates.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvSelectedDates.TimeFormat = Nothing
        Me.dgvSelectedDates.WeekdayColumns = CType(resources.GetObject("dgvSelectedDates.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnRemove)
        Me.Panel1.Controls.Add(Me.btnHolidays)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel1.Location = New System.Drawing.Point(175, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(101, 432)
        Me.Panel1.TabIndex = 0
        '
        'btnRemove
        '
        Me.btnRemove.AutoEllipsis = True
        Me.btnRemove.Location = New System.Drawing.Point(8, 3)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(85, 23)
        Me.btnRemove.TabIndex = 5
        Me.btnRemove.Text = "&Remove"
        '
        'btnHolidays
        '
        Me.btnHolidays.AutoEllipsis = True
        Me.btnHolidays.Enabled = False
        Me.btnHolidays.Location = New System.Drawing.Point(8, 28)
        Me.btnHolidays.Name = "btnHolidays"
        Me.btnHolidays.Size = New System.Drawing.Size(85, 23)
        Me.btnHolidays.TabIndex = 6
        Me.btnHolidays.Text = "&Special Dates"
        '
        'tabAutoSync
        '
        Me.tabAutoSync.Controls.Add(Me.Label11)
        Me.tabAutoSync.Controls.Add(Me.timAutoSyncExecutionTime)
        Me.tabAutoSync.Controls.Add(Me.chkAutoSyncOncePerDay)
        Me.tabAutoSync.Controls.Add(Me.calLastAutoSyncDate)
        Me.tabAutoSync.Controls.Add(Me.lblLastAutoSyncDate)
        Me.tabAutoSync.Controls.Add(Me.chkAutoProcess)
        Me.tabAutoSync.Controls.Add(Me.chkAutoSync)
        Me.tabAutoSync.Location = New System.Drawing.Point(4, 22)
        Me.tabAutoSync.Name = "tabAutoSync"
        Me.tabAutoSync.Size = New System.Drawing.Size(644, 438)
        Me.tabAutoSync.TabIndex = 9
        Me.tabAutoSync.Text = "Auto Sync Settings"
        Me.tabAutoSync.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.AutoSize = True
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(236, 78)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(17, 13)
        Me.Label11.TabIndex = 13
        Me.Label11.Text = "At"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timAutoSyncExecutionTime
        '
        Me.timAutoSyncExecutionTime.BackColor = System.Drawing.SystemColors.Control
        Me.timAutoSyncExecutionTime.DefaultTime = New Date(CType(0, Long))
        Me.timAutoSyncExecutionTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timAutoSyncExecutionTime.Enabled = False
        Me.timAutoSyncExecutionTime.Location = New System.Drawing.Point(258, 74)
        Me.timAutoSyncExecutionTime.LockTimeSelection = False
        Me.timAutoSyncExecutionTime.Name = "timAutoSyncExecutionTime"
        Me.timAutoSyncExecutionTime.Size = New System.Drawing.Size(100, 20)
        Me.timAutoSyncExecutionTime.TabIndex = 3
        Me.timAutoSyncExecutionTime.TimeFormat = "h:mm tt"
        Me.timAutoSyncExecutionTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.Minutes30
        Me.timAutoSyncExecutionTime.TimeSelected = New Date(CType(0, Long))
        '
        'chkAutoSyncOncePerDay
        '
        Me.chkAutoSyncOncePerDay.AutoEllipsis = True
        Me.chkAutoSyncOncePerDay.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAutoSyncOncePerDay.Enabled = False
        Me.chkAutoSyncOncePerDay.Location = New System.Drawing.Point(12, 73)
        Me.chkAutoSyncOncePerDay.Name = "chkAutoSyncOncePerDay"
        Me.chkAutoSyncOncePerDay.Size = New System.Drawing.Size(218, 24)
        Me.chkAutoSyncOncePerDay.TabIndex = 2
        Me.chkAutoSyncOncePerDay.Text = "Auto Sync Only Once Per Day:"
        Me.chkAutoSyncOncePerDay.UseVisualStyleBackColor = True
        '
        'calLastAutoSyncDate
        '
        Me.calLastAutoSyncDate.BackColor = System.Drawing.SystemColors.Control
        Me.calLastAutoSyncDate.BuildingID = 0
        Me.calLastAutoSyncDate.DateFormat = Nothing
        Me.calLastAutoSyncDate.DateSelected = New Date(CType(0, Long))
        Me.calLastAutoSyncDate.Enabled = False
        Me.calLastAutoSyncDate.Location = New System.Drawing.Point(215, 103)
        Me.calLastAutoSyncDate.Name = "calLastAutoSyncDate"
        Me.calLastAutoSyncDate.Size = New System.Drawing.Size(103, 20)
        Me.calLastAutoSyncDate.TabIndex = 4
        Me.calLastAutoSyncDate.Tag = "LastAutoSyncDate"
        '
        'lblLastAutoSyncDate
        '
        Me.lblLastAutoSyncDate.AutoEllipsis = True
        Me.lblLastAutoSyncDate.AutoSize = True
        Me.lblLastAutoSyncDate.Enabled = False
        Me.lblLastAutoSyncDate.HighlightBorder = False
        Me.lblLastAutoSyncDate.Location = New System.Drawing.Point(13, 108)
        Me.lblLastAutoSyncDate.Name = "lblLastAutoSyncDate"
        Me.lblLastAutoSyncDate.Size = New System.Drawing.Size(120, 13)
        Me.lblLastAutoSyncDate.TabIndex = 10
        Me.lblLastAutoSyncDate.Text = "Last Date of Auto Sync:"
        Me.lblLastAutoSyncDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAutoProcess
        '
        Me.chkAutoProcess.AutoEllipsis = True
        Me.chkAutoProcess.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAutoProcess.Enabled = False
        Me.chkAutoProcess.Location = New System.Drawing.Point(12, 43)
        Me.chkAutoProcess.Name = "chkAutoProcess"
        Me.chkAutoProcess.Size = New System.Drawing.Size(218, 24)
        Me.chkAutoProcess.TabIndex = 1
        Me.chkAutoProcess.Text = "Automatically Process Course Updates:"
        Me.chkAutoProcess.UseVisualStyleBackColor = True
        '
        'chkAutoSync
        '
        Me.chkAutoSync.AutoEllipsis = True
        Me.chkAutoSync.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkAutoSync.Location = New System.Drawing.Point(12, 13)
        Me.chkAutoSync.Name = "chkAutoSync"
        Me.chkAutoSync.Size = New System.Drawing.Size(218, 24)
        Me.chkAutoSync.TabIndex = 0
        Me.chkAutoSync.Text = "Automatically Sync Courses:"
        Me.chkAutoSync.UseVisualStyleBackColor = True
        '
        'tabPublishSettings
        '
        Me.tabPublishSettings.Controls.Add(Me.pnlPublishSettings)
        Me.tabPublishSettings.Location = New System.Drawing.Point(4, 22)
        Me.tabPublishSettings.Name = "tabPublishSettings"
        Me.tabPublishSettings.Size = New System.Drawing.Size(644, 438)
        Me.tabPublishSettings.TabIndex = 10
        Me.tabPublishSettings.Text = "Publish Settings"
        Me.tabPublishSettings.UseVisualStyleBackColor = True
        '
        'pnlPublishSettings
        '
        Me.pnlPublishSettings.Controls.Add(Me.txtOverrideConflictStatus)
        Me.pnlPublishSettings.Controls.Add(Me.txtCrossListStatus)
        Me.pnlPublishSettings.Controls.Add(Me.txtConflictStatus)
        Me.pnlPublishSettings.Controls.Add(Me.txtPublishStatus)
        Me.pnlPublishSettings.Controls.Add(Me.lblDomain)
        Me.pnlPublishSettings.Controls.Add(Me.chkOverrideExistingBookings)
        Me.pnlPublishSettings.Controls.Add(Me.Label10)
        Me.pnlPublishSettings.Controls.Add(Me.txtTerm)
        Me.pnlPublishSettings.Controls.Add(Me.Label9)
        Me.pnlPublishSettings.Controls.Add(Me.txtDomain)
        Me.pnlPublishSettings.Controls.Add(Me.txtActiveScenario)
        Me.pnlPublishSettings.Controls.Add(Me.gbDomain)
        Me.pnlPublishSettings.Controls.Add(Me.Label22)
        Me.pnlPublishSettings.Controls.Add(Me.Label19)
        Me.pnlPublishSettings.Controls.Add(Me.Label20)
        Me.pnlPublishSettings.Controls.Add(Me.Label21)
        Me.pnlPublishSettings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPublishSettings.Location = New System.Drawing.Point(0, 0)
        Me.pnlPublishSettings.Name = "pnlPublishSettings"
        Me.pnlPublishSettings.Size = New System.Drawing.Size(644, 438)
        Me.pnlPublishSettings.TabIndex = 157
        '
        'txtOverrideConflictStatus
        '
        Me.txtOverrideConflictStatus.Location = New System.Drawing.Point(232, 200)
        Me.txtOverrideConflictStatus.Name = "txtOverrideConflictStatus"
        Me.txtOverrideConflictStatus.ReadOnly = True
        Me.txtOverrideConflictStatus.Size = New System.Drawing.Size(196, 20)
        Me.txtOverrideConflictStatus.TabIndex = 160
        '
        'txtCrossListStatus
        '
        Me.txtCrossListStatus.Location = New System.Drawing.Point(232, 143)
        Me.txtCrossListStatus.Name = "txtCrossListStatus"
        Me.txtCrossListStatus.ReadOnly = True
        Me.txtCrossListStatus.Size = New System.Drawing.Size(196, 20)
        Me.txtCrossListStatus.TabIndex = 159
        '
        'txtConflictStatus
        '
        Me.txtConflictStatus.Location = New System.Drawing.Point(232, 116)
        Me.txtConflictStatus.Name = "txtConflictStatus"
        Me.txtConflictStatus.ReadOnly = True
        Me.txtConflictStatus.Size = New System.Drawing.Size(196, 20)
        Me.txtConflictStatus.TabIndex = 158
        '
        'txtPublishStatus
        '
        Me.txtPublishStatus.Location = New System.Drawing.Point(232, 89)
        Me.txtPublishStatus.Name = "txtPublishStatus"
        Me.txtPublishStatus.ReadOnly = True
        Me.txtPublishStatus.Size = New System.Drawing.Size(196, 20)
        Me.txtPublishStatus.TabIndex = 157
        '
        'lblDomain
        '
        Me.lblDomain.AutoEllipsis = True
        Me.lblDomain.HighlightBorder = False
        Me.lblDomain.Location = New System.Drawing.Point(12, 9)
        Me.lblDomain.Name = "lblDomain"
        Me.lblDomain.Size = New System.Drawing.Size(207, 18)
        Me.lblDomain.TabIndex = 150
        Me.lblDomain.Text = "Domain:"
        Me.lblDomain.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkOverrideExistingBookings
        '
        Me.chkOverrideExistingBookings.AutoEllipsis = True
        Me.chkOverrideExistingBookings.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkOverrideExistingBookings.Enabled = False
        Me.chkOverrideExistingBookings.Location = New System.Drawing.Point(10, 167)
        Me.chkOverrideExistingBookings.Name = "chkOverrideExistingBookings"
        Me.chkOverrideExistingBookings.Size = New System.Drawing.Size(238, 24)
        Me.chkOverrideExistingBookings.TabIndex = 147
        Me.chkOverrideExistingBookings.Text = "Override Existing Bookings:"
        Me.chkOverrideExistingBookings.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.AutoSize = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(12, 38)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(34, 13)
        Me.Label10.TabIndex = 151
        Me.Label10.Text = "Term:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtTerm
        '
        Me.txtTerm.Location = New System.Drawing.Point(232, 35)
        Me.txtTerm.Name = "txtTerm"
        Me.txtTerm.ReadOnly = True
        Me.txtTerm.Size = New System.Drawing.Size(196, 20)
        Me.txtTerm.TabIndex = 142
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.AutoSize = True
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(12, 63)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 152
        Me.Label9.Text = "Scenario:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDomain
        '
        Me.txtDomain.Location = New System.Drawing.Point(232, 9)
        Me.txtDomain.Name = "txtDomain"
        Me.txtDomain.ReadOnly = True
        Me.txtDomain.Size = New System.Drawing.Size(196, 20)
        Me.txtDomain.TabIndex = 141
        '
        'txtActiveScenario
        '
        Me.txtActiveScenario.Location = New System.Drawing.Point(232, 60)
        Me.txtActiveScenario.Name = "txtActiveScenario"
        Me.txtActiveScenario.ReadOnly = True
        Me.txtActiveScenario.Size = New System.Drawing.Size(196, 20)
        Me.txtActiveScenario.TabIndex = 143
        '
        'gbDomain
        '
        Me.gbDomain.Controls.Add(Me.txtReservationSource)
        Me.gbDomain.Controls.Add(Me.txtRoomDescription)
        Me.gbDomain.Controls.Add(Me.txtEventType)
        Me.gbDomain.Controls.Add(Me.lblRoom)
        Me.gbDomain.Controls.Add(Me.lblGroup)
        Me.gbDomain.Controls.Add(Me.txtGroup)
        Me.gbDomain.Controls.Add(Me.Label18)
        Me.gbDomain.Controls.Add(Me.Label17)
        Me.gbDomain.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbDomain.Location = New System.Drawing.Point(8, 224)
        Me.gbDomain.Name = "gbDomain"
        Me.gbDomain.Size = New System.Drawing.Size(458, 131)
        Me.gbDomain.TabIndex = 149
        Me.gbDomain.TabStop = False
        Me.gbDomain.Text = "Domain Settings"
        '
        'txtReservationSource
        '
        Me.txtReservationSource.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtReservationSource.Location = New System.Drawing.Point(226, 72)
        Me.txtReservationSource.Name = "txtReservationSource"
        Me.txtReservationSource.ReadOnly = True
        Me.txtReservationSource.Size = New System.Drawing.Size(196, 20)
        Me.txtReservationSource.TabIndex = 151
        '
        'txtRoomDescription
        '
        Me.txtRoomDescription.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtRoomDescription.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtRoomDescription.Location = New System.Drawing.Point(226, 99)
        Me.txtRoomDescription.Name = "txtRoomDescription"
        Me.txtRoomDescription.ReadOnly = True
        Me.txtRoomDescription.Size = New System.Drawing.Size(196, 20)
        Me.txtRoomDescription.TabIndex = 5
        '
        'txtEventType
        '
        Me.txtEventType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtEventType.Location = New System.Drawing.Point(226, 45)
        Me.txtEventType.Name = "txtEventType"
        Me.txtEventType.ReadOnly = True
        Me.txtEventType.Size = New System.Drawing.Size(196, 20)
        Me.txtEventType.TabIndex = 150
        '
        'lblRoom
        '
        Me.lblRoom.AutoEllipsis = True
        Me.lblRoom.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRoom.HighlightBorder = False
        Me.lblRoom.Location = New System.Drawing.Point(6, 98)
        Me.lblRoom.Name = "lblRoom"
        Me.lblRoom.Size = New System.Drawing.Size(207, 20)
        Me.lblRoom.TabIndex = 149
        Me.lblRoom.Text = "Room for Unassigned Courses:"
        Me.lblRoom.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGroup
        '
        Me.lblGroup.AutoEllipsis = True
        Me.lblGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGroup.HighlightBorder = False
        Me.lblGroup.Location = New System.Drawing.Point(6, 20)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(207, 20)
        Me.lblGroup.TabIndex = 0
        Me.lblGroup.Text = "Group:"
        Me.lblGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroup
        '
        Me.txtGroup.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtGroup.Location = New System.Drawing.Point(226, 19)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.ReadOnly = True
        Me.txtGroup.Size = New System.Drawing.Size(196, 20)
        Me.txtGroup.TabIndex = 0
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(6, 48)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(65, 13)
        Me.Label18.TabIndex = 141
        Me.Label18.Text = "Event Type:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label17
        '
        Me.Label17.AutoEllipsis = True
        Me.Label17.AutoSize = True
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.HighlightBorder = False
        Me.Label17.Location = New System.Drawing.Point(6, 75)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(104, 13)
        Me.Label17.TabIndex = 142
        Me.Label17.Text = "Reservation Source:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.AutoSize = True
        Me.Label22.HighlightBorder = False
        Me.Label22.Location = New System.Drawing.Point(12, 89)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(40, 13)
        Me.Label22.TabIndex = 153
        Me.Label22.Text = "Status:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.AutoEllipsis = True
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(12, 112)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(144, 20)
        Me.Label19.TabIndex = 156
        Me.Label19.Text = "Conflict Status:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoEllipsis = True
        Me.Label20.AutoSize = True
        Me.Label20.HighlightBorder = False
        Me.Label20.Location = New System.Drawing.Point(12, 200)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(121, 13)
        Me.Label20.TabIndex = 155
        Me.Label20.Text = "Override Conflict Status:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoEllipsis = True
        Me.Label21.AutoSize = True
        Me.Label21.HighlightBorder = False
        Me.Label21.Location = New System.Drawing.Point(12, 143)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(88, 13)
        Me.Label21.TabIndex = 154
        Me.Label21.Text = "Cross List Status:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTermEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.ClientSize = New System.Drawing.Size(668, 506)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(684, 545)
        Me.Name = "frmTermEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Term"
        Me.tabItem.ResumeLayout(False)
        Me.tabDescription.ResumeLayout(False)
        Me.tabDescription.PerformLayout()
        Me.gbMode.ResumeLayout(False)
        Me.gbMode.PerformLayout()
        Me.tabSecurityProcesses.ResumeLayout(False)
        Me.tabExcludedDates.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvSelectedDates, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.tabAutoSync.ResumeLayout(False)
        Me.tabAutoSync.PerformLayout()
        Me.tabPublishSettings.ResumeLayout(False)
        Me.pnlPublishSettings.ResumeLayout(False)
        Me.pnlPublishSettings.PerformLayout()
        Me.gbDomain.ResumeLayout(False)
        Me.gbDomain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDescription As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents txtTermCode As System.Windows.Forms.TextBox
    Public Sub New(ByVal objTerm As Term)
        MyBase.New(objTerm)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Friend WithEvents txtStatus As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents txtTermDescription As System.Windows.Forms.TextBox
    Friend WithEvents tabSecurityProcesses As System.Windows.Forms.TabPage
    Friend WithEvents chkAvailableToUnits As TELLERA.Common.Controls.CheckBox
    Friend WithEvents txtNotes As TELLERA.Common.Controls.RichTextBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboScenario As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblActiveScenario As TELLERA.Common.Controls.Label
    Friend WithEvents gbMode As System.Windows.Forms.GroupBox
    Friend WithEvents rdoSetPreferences As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoDefineEditCourses As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoReadOnly As TELLERA.Common.Controls.RadioButton
    Friend WithEvents txtEndDate As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents txtStartDate As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents tabExcludedDates As System.Windows.Forms.TabPage
    Friend WithEvents calCalendar As TELLERA.Common.BaseObjects.Calendar
    Friend WithEvents btnHolidays As TELLERA.Common.Controls.Button
    Friend WithEvents btnRemove As TELLERA.Common.Controls.Button
    Friend WithEvents dgvSelectedDates As TELLERA.Common.Controls.DataGridView
    Friend WithEvents cboPostPublishEnrollment As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents pikProcesses As TELLERA.Common.Controls.Picker
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtDateLastSynchronized As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents tabAutoSync As System.Windows.Forms.TabPage
    Friend WithEvents calLastAutoSyncDate As TELLERA.Common.Controls.CalendarDropDown
    Friend WithEvents lblLastAutoSyncDate As TELLERA.Common.Controls.Label
    Friend WithEvents chkAutoProcess As TELLERA.Common.Controls.CheckBox
    Friend WithEvents chkAutoSync As TELLERA.Common.Controls.CheckBox
    Friend WithEvents tabPublishSettings As System.Windows.Forms.TabPage
    Friend WithEvents chkOverrideExistingBookings As TELLERA.Common.Controls.CheckBox
    Friend WithEvents txtTerm As System.Windows.Forms.TextBox
    Friend WithEvents txtDomain As System.Windows.Forms.TextBox
    Friend WithEvents gbDomain As System.Windows.Forms.GroupBox
    Friend WithEvents txtRoomDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblRoom As TELLERA.Common.Controls.Label
    Friend WithEvents lblGroup As TELLERA.Common.Controls.Label
    Friend WithEvents txtGroup As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As TELLERA.Common.Controls.Label
    Friend WithEvents Label17 As TELLERA.Common.Controls.Label
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents Label20 As TELLERA.Common.Controls.Label
    Friend WithEvents Label21 As TELLERA.Common.Controls.Label
    Friend WithEvents Label22 As TELLERA.Common.Controls.Label
    Friend WithEvents txtActiveScenario As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents lblDomain As TELLERA.Common.Controls.Label
    Friend WithEvents pnlPublishSettings As System.Windows.Forms.Panel
    Friend WithEvents txtOverrideConflictStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtCrossListStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtConflictStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtPublishStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtReservationSource As System.Windows.Forms.TextBox
    Friend WithEvents txtEventType As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents timAutoSyncExecutionTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents chkAutoSyncOncePerDay As TELLERA.Common.Controls.CheckBox
    Friend WithEvents rdoBoth As TELLERA.Common.Controls.RadioButton
    Friend WithEvents cboTimeBlockTemplate As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents chkPostPublishOverrideExistingBookings As TELLERA.Common.Controls.CheckBox
End Class
