<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutomatedReportEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAutomatedReportEdit))
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.AutomatedReportTab = New System.Windows.Forms.TabPage()
        Me.gbQuery = New System.Windows.Forms.GroupBox()
        Me.cboQuery = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblQueryRpt = New System.Windows.Forms.Label()
        Me.cbQueryType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblQueryType = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbQuery = New System.Windows.Forms.RadioButton()
        Me.rbSavedReport = New System.Windows.Forms.RadioButton()
        Me.gbSavedReports = New System.Windows.Forms.GroupBox()
        Me.Label3 = New TELLERA.Common.Controls.Label()
        Me.cboReportType = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboMemorizedReport = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label4 = New TELLERA.Common.Controls.Label()
        Me.cboReportSection = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.pnlReportingPeriodSpecialSelections = New System.Windows.Forms.Panel()
        Me.numReportingPeriodDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkIncludeReportDate = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.lblReportingPeriodDays = New TELLERA.Common.Controls.Label()
        Me.cboReportingPeriod = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblReportingPeriod = New TELLERA.Common.Controls.Label()
        Me.pnlEmail = New System.Windows.Forms.Panel()
        Me.Label7 = New TELLERA.Common.Controls.Label()
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.gbLegend = New System.Windows.Forms.GroupBox()
        Me.lblLegend = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.txtEmailFrom = New System.Windows.Forms.TextBox()
        Me.Label6 = New TELLERA.Common.Controls.Label()
        Me.txtEmailSubjectLine = New System.Windows.Forms.TextBox()
        Me.lblEmailSubject = New TELLERA.Common.Controls.Label()
        Me.dgvEmailAddresses = New TELLERA.Common.Controls.DataGridView(Me.components)
        Me.Label18 = New TELLERA.Common.Controls.Label()
        Me.lblEmailAddress = New TELLERA.Common.Controls.Label()
        Me.Label19 = New TELLERA.Common.Controls.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.btnRemove = New TELLERA.Common.Controls.Button()
        Me.btnAddEmailAddress = New TELLERA.Common.Controls.Button()
        Me.cboTimeZone = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.lblTimeZone = New TELLERA.Common.Controls.Label()
        Me.timExecutionTime = New TELLERA.Common.Controls.TimeDropDown()
        Me.lblEmailReportAt = New TELLERA.Common.Controls.Label()
        Me.gbFrequency = New System.Windows.Forms.GroupBox()
        Me.lblOneDayOfWeek = New TELLERA.Common.Controls.Label()
        Me.pnlWeekly = New System.Windows.Forms.Panel()
        Me.chkSunday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkSaturday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkFriday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkThursday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkWednesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkTuesday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.numWeeks = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.chkMonday = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlDaily = New System.Windows.Forms.Panel()
        Me.chkWeekdaysOnly = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.pnlMonthly = New System.Windows.Forms.Panel()
        Me.rdoSpecificDay = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoLastDayMonth = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.numSpecificDay = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.lblLastExecution = New TELLERA.Common.Controls.Label()
        Me.rdoMonthly = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoDaily = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoWeekly = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.tabItem.SuspendLayout()
        Me.AutomatedReportTab.SuspendLayout()
        Me.gbQuery.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.gbSavedReports.SuspendLayout()
        Me.pnlReportingPeriodSpecialSelections.SuspendLayout()
        Me.pnlEmail.SuspendLayout()
        Me.gbLegend.SuspendLayout()
        CType(Me.dgvEmailAddresses, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbFrequency.SuspendLayout()
        Me.pnlWeekly.SuspendLayout()
        Me.pnlDaily.SuspendLayout()
        Me.pnlMonthly.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabItem
        '
        Me.tabItem.Controls.Add(Me.AutomatedReportTab)
        Me.tabItem.Size = New System.Drawing.Size(797, 574)
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(730, 590)
        Me.btnCancel.TabIndex = 35
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(647, 590)
        Me.btnOK.TabIndex = 34
        '
        'tabAudit
        '
        Me.hlpHelpProvider.SetHelpNavigator(Me.tabAudit, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetShowHelp(Me.tabAudit, True)
        '
        'chkInactive
        '
        Me.chkInactive.Location = New System.Drawing.Point(8, 590)
        Me.chkInactive.TabIndex = 33
        '
        'mnuCheckSpelling
        '
        Me.mnuCheckSpelling.Location = New System.Drawing.Point(575, 590)
        '
        'AutomatedReportTab
        '
        Me.AutomatedReportTab.Controls.Add(Me.gbQuery)
        Me.AutomatedReportTab.Controls.Add(Me.GroupBox1)
        Me.AutomatedReportTab.Controls.Add(Me.gbSavedReports)
        Me.AutomatedReportTab.Controls.Add(Me.pnlReportingPeriodSpecialSelections)
        Me.AutomatedReportTab.Controls.Add(Me.cboReportingPeriod)
        Me.AutomatedReportTab.Controls.Add(Me.lblReportingPeriod)
        Me.AutomatedReportTab.Controls.Add(Me.pnlEmail)
        Me.AutomatedReportTab.Controls.Add(Me.cboTimeZone)
        Me.AutomatedReportTab.Controls.Add(Me.lblTimeZone)
        Me.AutomatedReportTab.Controls.Add(Me.timExecutionTime)
        Me.AutomatedReportTab.Controls.Add(Me.lblEmailReportAt)
        Me.AutomatedReportTab.Controls.Add(Me.gbFrequency)
        Me.AutomatedReportTab.Controls.Add(Me.Label1)
        Me.AutomatedReportTab.Controls.Add(Me.txtDescription)
        Me.AutomatedReportTab.Location = New System.Drawing.Point(4, 22)
        Me.AutomatedReportTab.Name = "AutomatedReportTab"
        Me.AutomatedReportTab.Padding = New System.Windows.Forms.Padding(3)
        Me.AutomatedReportTab.Size = New System.Drawing.Size(789, 548)
        Me.AutomatedReportTab.TabIndex = 0
        Me.AutomatedReportTab.Text = "Automated Report"
        Me.AutomatedReportTab.UseVisualStyleBackColor = True
        '
        'gbQuery
        '
        Me.gbQuery.Controls.Add(Me.cboQuery)
        Me.gbQuery.Controls.Add(Me.lblQueryRpt)
        Me.gbQuery.Controls.Add(Me.cbQueryType)
        Me.gbQuery.Controls.Add(Me.lblQueryType)
        Me.gbQuery.Location = New System.Drawing.Point(288, 39)
        Me.gbQuery.Name = "gbQuery"
        Me.gbQuery.Size = New System.Drawing.Size(408, 82)
        Me.gbQuery.TabIndex = 4
        Me.gbQuery.TabStop = False
        Me.gbQuery.Text = "Query"
        '
        'cboQuery
        '
        Me.cboQuery.DisplayMember = "Description"
        Me.cboQuery.FormattingEnabled = True
        Me.cboQuery.InitialValueIsNothing = False
        Me.cboQuery.Location = New System.Drawing.Point(88, 48)
        Me.cboQuery.Name = "cboQuery"
        Me.cboQuery.PreventDropDown = False
        Me.cboQuery.SelectNothingFlag = False
        Me.cboQuery.Size = New System.Drawing.Size(195, 21)
        Me.cboQuery.TabIndex = 3
        Me.cboQuery.ValueMember = "ID"
        '
        'lblQueryRpt
        '
        Me.lblQueryRpt.AutoSize = True
        Me.lblQueryRpt.Location = New System.Drawing.Point(7, 51)
        Me.lblQueryRpt.Name = "lblQueryRpt"
        Me.lblQueryRpt.Size = New System.Drawing.Size(38, 13)
        Me.lblQueryRpt.TabIndex = 2
        Me.lblQueryRpt.Text = "Query:"
        '
        'cbQueryType
        '
        Me.cbQueryType.DisplayMember = "filterType"
        Me.cbQueryType.FormattingEnabled = True
        Me.cbQueryType.InitialValueIsNothing = False
        Me.cbQueryType.Location = New System.Drawing.Point(88, 15)
        Me.cbQueryType.Name = "cbQueryType"
        Me.cbQueryType.PreventDropDown = False
        Me.cbQueryType.SelectNothingFlag = False
        Me.cbQueryType.Size = New System.Drawing.Size(195, 21)
        Me.cbQueryType.TabIndex = 1
        Me.cbQueryType.ValueMember = "ID"
        '
        'lblQueryType
        '
        Me.lblQueryType.AutoSize = True
        Me.lblQueryType.Location = New System.Drawing.Point(7, 17)
        Me.lblQueryType.Name = "lblQueryType"
        Me.lblQueryType.Size = New System.Drawing.Size(65, 13)
        Me.lblQueryType.TabIndex = 0
        Me.lblQueryType.Text = "Query Type:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbQuery)
        Me.GroupBox1.Controls.Add(Me.rbSavedReport)
        Me.GroupBox1.Location = New System.Drawing.Point(20, 45)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 76)
        Me.GroupBox1.TabIndex = 104
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Automated Report Type"
        '
        'rbQuery
        '
        Me.rbQuery.AutoSize = True
        Me.rbQuery.Location = New System.Drawing.Point(23, 18)
        Me.rbQuery.Name = "rbQuery"
        Me.rbQuery.Size = New System.Drawing.Size(53, 17)
        Me.rbQuery.TabIndex = 103
        Me.rbQuery.TabStop = True
        Me.rbQuery.Text = "Query"
        Me.rbQuery.UseVisualStyleBackColor = True
        '
        'rbSavedReport
        '
        Me.rbSavedReport.AutoSize = True
        Me.rbSavedReport.Location = New System.Drawing.Point(23, 41)
        Me.rbSavedReport.Name = "rbSavedReport"
        Me.rbSavedReport.Size = New System.Drawing.Size(91, 17)
        Me.rbSavedReport.TabIndex = 102
        Me.rbSavedReport.TabStop = True
        Me.rbSavedReport.Text = "Saved Report"
        Me.rbSavedReport.UseVisualStyleBackColor = True
        '
        'gbSavedReports
        '
        Me.gbSavedReports.Controls.Add(Me.Label3)
        Me.gbSavedReports.Controls.Add(Me.cboReportType)
        Me.gbSavedReports.Controls.Add(Me.cboMemorizedReport)
        Me.gbSavedReports.Controls.Add(Me.Label4)
        Me.gbSavedReports.Controls.Add(Me.cboReportSection)
        Me.gbSavedReports.Controls.Add(Me.Label2)
        Me.gbSavedReports.Location = New System.Drawing.Point(288, 39)
        Me.gbSavedReports.Name = "gbSavedReports"
        Me.gbSavedReports.Size = New System.Drawing.Size(408, 82)
        Me.gbSavedReports.TabIndex = 100
        Me.gbSavedReports.TabStop = False
        Me.gbSavedReports.Text = "Saved Report"
        '
        'Label3
        '
        Me.Label3.AutoEllipsis = True
        Me.Label3.AutoSize = True
        Me.Label3.HighlightBorder = False
        Me.Label3.Location = New System.Drawing.Point(6, 39)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "ReportType:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReportType
        '
        Me.cboReportType.DisplayMember = "Description"
        Me.cboReportType.FormattingEnabled = True
        Me.cboReportType.InitialValueIsNothing = False
        Me.cboReportType.Location = New System.Drawing.Point(98, 34)
        Me.cboReportType.Name = "cboReportType"
        Me.cboReportType.PreventDropDown = False
        Me.cboReportType.SelectNothingFlag = False
        Me.cboReportType.Size = New System.Drawing.Size(214, 21)
        Me.cboReportType.TabIndex = 2
        Me.cboReportType.ValueMember = "ID"
        '
        'cboMemorizedReport
        '
        Me.cboMemorizedReport.DisplayMember = "Description"
        Me.cboMemorizedReport.FormattingEnabled = True
        Me.cboMemorizedReport.InitialValueIsNothing = False
        Me.cboMemorizedReport.Location = New System.Drawing.Point(98, 59)
        Me.cboMemorizedReport.Name = "cboMemorizedReport"
        Me.cboMemorizedReport.PreventDropDown = False
        Me.cboMemorizedReport.SelectNothingFlag = False
        Me.cboMemorizedReport.Size = New System.Drawing.Size(214, 21)
        Me.cboMemorizedReport.TabIndex = 3
        Me.cboMemorizedReport.ValueMember = "ID"
        '
        'Label4
        '
        Me.Label4.AutoEllipsis = True
        Me.Label4.AutoSize = True
        Me.Label4.HighlightBorder = False
        Me.Label4.Location = New System.Drawing.Point(6, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Saved Report:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReportSection
        '
        Me.cboReportSection.DisplayMember = "Description"
        Me.cboReportSection.FormattingEnabled = True
        Me.cboReportSection.InitialValueIsNothing = False
        Me.cboReportSection.Location = New System.Drawing.Point(98, 10)
        Me.cboReportSection.Name = "cboReportSection"
        Me.cboReportSection.PreventDropDown = False
        Me.cboReportSection.SelectNothingFlag = False
        Me.cboReportSection.Size = New System.Drawing.Size(123, 21)
        Me.cboReportSection.TabIndex = 1
        Me.cboReportSection.ValueMember = "ID"
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.AutoSize = True
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(6, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(81, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Report Section:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlReportingPeriodSpecialSelections
        '
        Me.pnlReportingPeriodSpecialSelections.Controls.Add(Me.numReportingPeriodDays)
        Me.pnlReportingPeriodSpecialSelections.Controls.Add(Me.chkIncludeReportDate)
        Me.pnlReportingPeriodSpecialSelections.Controls.Add(Me.lblReportingPeriodDays)
        Me.pnlReportingPeriodSpecialSelections.Location = New System.Drawing.Point(337, 236)
        Me.pnlReportingPeriodSpecialSelections.Name = "pnlReportingPeriodSpecialSelections"
        Me.pnlReportingPeriodSpecialSelections.Size = New System.Drawing.Size(252, 23)
        Me.pnlReportingPeriodSpecialSelections.TabIndex = 25
        Me.pnlReportingPeriodSpecialSelections.Visible = False
        '
        'numReportingPeriodDays
        '
        Me.numReportingPeriodDays.DecimalPlaces = 0
        Me.numReportingPeriodDays.DefaultValue = 1.0R
        Me.numReportingPeriodDays.Location = New System.Drawing.Point(3, 3)
        Me.numReportingPeriodDays.MaximumValue = 365.0R
        Me.numReportingPeriodDays.MinimumSize = New System.Drawing.Size(50, 20)
        Me.numReportingPeriodDays.MinimumValue = 1.0R
        Me.numReportingPeriodDays.Name = "numReportingPeriodDays"
        Me.numReportingPeriodDays.Nullable = False
        Me.numReportingPeriodDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numReportingPeriodDays.Size = New System.Drawing.Size(50, 20)
        Me.numReportingPeriodDays.TabIndex = 25
        Me.numReportingPeriodDays.Text = "1"
        Me.numReportingPeriodDays.Value = 1.0R
        '
        'chkIncludeReportDate
        '
        Me.chkIncludeReportDate.AutoSize = True
        Me.chkIncludeReportDate.Location = New System.Drawing.Point(103, 5)
        Me.chkIncludeReportDate.Name = "chkIncludeReportDate"
        Me.chkIncludeReportDate.Size = New System.Drawing.Size(94, 17)
        Me.chkIncludeReportDate.TabIndex = 26
        Me.chkIncludeReportDate.Text = "Include Today"
        Me.chkIncludeReportDate.UseVisualStyleBackColor = True
        '
        'lblReportingPeriodDays
        '
        Me.lblReportingPeriodDays.AutoEllipsis = True
        Me.lblReportingPeriodDays.AutoSize = True
        Me.lblReportingPeriodDays.HighlightBorder = False
        Me.lblReportingPeriodDays.Location = New System.Drawing.Point(59, 6)
        Me.lblReportingPeriodDays.Name = "lblReportingPeriodDays"
        Me.lblReportingPeriodDays.Size = New System.Drawing.Size(37, 13)
        Me.lblReportingPeriodDays.TabIndex = 17
        Me.lblReportingPeriodDays.Text = "Day(s)"
        Me.lblReportingPeriodDays.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboReportingPeriod
        '
        Me.cboReportingPeriod.DisplayMember = "Description"
        Me.cboReportingPeriod.FormattingEnabled = True
        Me.cboReportingPeriod.InitialValueIsNothing = False
        Me.cboReportingPeriod.Location = New System.Drawing.Point(117, 238)
        Me.cboReportingPeriod.Name = "cboReportingPeriod"
        Me.cboReportingPeriod.PreventDropDown = False
        Me.cboReportingPeriod.SelectNothingFlag = False
        Me.cboReportingPeriod.Size = New System.Drawing.Size(214, 21)
        Me.cboReportingPeriod.TabIndex = 24
        Me.cboReportingPeriod.ValueMember = "ID"
        '
        'lblReportingPeriod
        '
        Me.lblReportingPeriod.AutoEllipsis = True
        Me.lblReportingPeriod.AutoSize = True
        Me.lblReportingPeriod.HighlightBorder = False
        Me.lblReportingPeriod.Location = New System.Drawing.Point(15, 242)
        Me.lblReportingPeriod.Name = "lblReportingPeriod"
        Me.lblReportingPeriod.Size = New System.Drawing.Size(89, 13)
        Me.lblReportingPeriod.TabIndex = 14
        Me.lblReportingPeriod.Text = "Reporting Period:"
        Me.lblReportingPeriod.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlEmail
        '
        Me.pnlEmail.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlEmail.Controls.Add(Me.Label7)
        Me.pnlEmail.Controls.Add(Me.Label9)
        Me.pnlEmail.Controls.Add(Me.gbLegend)
        Me.pnlEmail.Controls.Add(Me.Label11)
        Me.pnlEmail.Controls.Add(Me.txtEmailFrom)
        Me.pnlEmail.Controls.Add(Me.Label6)
        Me.pnlEmail.Controls.Add(Me.txtEmailSubjectLine)
        Me.pnlEmail.Controls.Add(Me.lblEmailSubject)
        Me.pnlEmail.Controls.Add(Me.dgvEmailAddresses)
        Me.pnlEmail.Controls.Add(Me.Label18)
        Me.pnlEmail.Controls.Add(Me.lblEmailAddress)
        Me.pnlEmail.Controls.Add(Me.Label19)
        Me.pnlEmail.Controls.Add(Me.txtEmailAddress)
        Me.pnlEmail.Controls.Add(Me.btnRemove)
        Me.pnlEmail.Controls.Add(Me.btnAddEmailAddress)
        Me.pnlEmail.Location = New System.Drawing.Point(3, 265)
        Me.pnlEmail.Name = "pnlEmail"
        Me.pnlEmail.Size = New System.Drawing.Size(778, 288)
        Me.pnlEmail.TabIndex = 99
        '
        'Label7
        '
        Me.Label7.AutoEllipsis = True
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.HighlightBorder = False
        Me.Label7.Location = New System.Drawing.Point(20, 94)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 13)
        Me.Label7.TabIndex = 116
        Me.Label7.Text = "Email Recipients"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoEllipsis = True
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(4, 102)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(767, 2)
        Me.Label9.TabIndex = 115
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbLegend
        '
        Me.gbLegend.Controls.Add(Me.lblLegend)
        Me.gbLegend.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbLegend.Location = New System.Drawing.Point(621, 51)
        Me.gbLegend.Name = "gbLegend"
        Me.gbLegend.Size = New System.Drawing.Size(147, 44)
        Me.gbLegend.TabIndex = 114
        Me.gbLegend.TabStop = False
        Me.gbLegend.Text = "Subject Legend"
        '
        'lblLegend
        '
        Me.lblLegend.AutoEllipsis = True
        Me.lblLegend.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblLegend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLegend.HighlightBorder = False
        Me.lblLegend.Location = New System.Drawing.Point(3, 16)
        Me.lblLegend.Name = "lblLegend"
        Me.lblLegend.Size = New System.Drawing.Size(141, 25)
        Me.lblLegend.TabIndex = 1
        Me.lblLegend.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(397, 28)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(260, 20)
        Me.Label11.TabIndex = 113
        Me.Label11.Text = "*Leave Email From blank to use global setting"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailFrom
        '
        Me.txtEmailFrom.Location = New System.Drawing.Point(114, 28)
        Me.txtEmailFrom.Name = "txtEmailFrom"
        Me.txtEmailFrom.Size = New System.Drawing.Size(277, 20)
        Me.txtEmailFrom.TabIndex = 27
        Me.txtEmailFrom.Tag = "EmailFrom"
        '
        'Label6
        '
        Me.Label6.AutoEllipsis = True
        Me.Label6.HighlightBorder = False
        Me.Label6.Location = New System.Drawing.Point(12, 27)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 20)
        Me.Label6.TabIndex = 112
        Me.Label6.Text = "Email From:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailSubjectLine
        '
        Me.txtEmailSubjectLine.Location = New System.Drawing.Point(114, 58)
        Me.txtEmailSubjectLine.Name = "txtEmailSubjectLine"
        Me.txtEmailSubjectLine.Size = New System.Drawing.Size(501, 20)
        Me.txtEmailSubjectLine.TabIndex = 28
        Me.txtEmailSubjectLine.Tag = "EmailSubjectLine"
        '
        'lblEmailSubject
        '
        Me.lblEmailSubject.AutoEllipsis = True
        Me.lblEmailSubject.HighlightBorder = False
        Me.lblEmailSubject.Location = New System.Drawing.Point(12, 57)
        Me.lblEmailSubject.Name = "lblEmailSubject"
        Me.lblEmailSubject.Size = New System.Drawing.Size(96, 20)
        Me.lblEmailSubject.TabIndex = 111
        Me.lblEmailSubject.Text = "Email Subject:"
        Me.lblEmailSubject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgvEmailAddresses
        '
        Me.dgvEmailAddresses.AllowUserToAddRows = False
        Me.dgvEmailAddresses.AllowUserToDeleteRows = False
        Me.dgvEmailAddresses.AllowUserToOrderColumns = True
        Me.dgvEmailAddresses.AllowUserToResizeRows = False
        Me.dgvEmailAddresses.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.dgvEmailAddresses.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvEmailAddresses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.dgvEmailAddresses.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.dgvEmailAddresses.CheckBoxes = False
        Me.dgvEmailAddresses.ColorColumnWidth = 0!
        Me.dgvEmailAddresses.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEmailAddresses.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvEmailAddresses.ColumnsSaved = False
        Me.dgvEmailAddresses.ColumnsVisible = 1
        Me.dgvEmailAddresses.DateColumns = CType(resources.GetObject("dgvEmailAddresses.DateColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.DateFormat = Nothing
        Me.dgvEmailAddresses.DecimalColumns = CType(resources.GetObject("dgvEmailAddresses.DecimalColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.DecimalPlaces = 2
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvEmailAddresses.DefaultCellStyle = DataGridViewCellStyle2
        Me.dgvEmailAddresses.FrozenColumns = CType(resources.GetObject("dgvEmailAddresses.FrozenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.GroupBrowse = False
        Me.dgvEmailAddresses.HiddenColumns = CType(resources.GetObject("dgvEmailAddresses.HiddenColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.IDColumn = 1
        Me.dgvEmailAddresses.IgnoreSpecialColumns = False
        Me.dgvEmailAddresses.Location = New System.Drawing.Point(9, 148)
        Me.dgvEmailAddresses.MoneyColumns = CType(resources.GetObject("dgvEmailAddresses.MoneyColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.Name = "dgvEmailAddresses"
        Me.dgvEmailAddresses.Navigator = False
        Me.dgvEmailAddresses.NavigatorNode = Nothing
        Me.dgvEmailAddresses.Notifications = False
        Me.dgvEmailAddresses.PercentColumns = CType(resources.GetObject("dgvEmailAddresses.PercentColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.PickerName = Nothing
        Me.dgvEmailAddresses.ReadOnly = True
        Me.dgvEmailAddresses.RowHeadersVisible = False
        Me.dgvEmailAddresses.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.dgvEmailAddresses.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvEmailAddresses.RowTemplate.Height = 19
        Me.dgvEmailAddresses.SaveColumns = True
        Me.dgvEmailAddresses.SelectFirstRow = False
        Me.dgvEmailAddresses.SelectFirstRowValue = -9999
        Me.dgvEmailAddresses.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvEmailAddresses.Size = New System.Drawing.Size(606, 129)
        Me.dgvEmailAddresses.StandardTab = True
        Me.dgvEmailAddresses.SubduedColumns = CType(resources.GetObject("dgvEmailAddresses.SubduedColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.TabIndex = 31
        Me.dgvEmailAddresses.TimeColumns = CType(resources.GetObject("dgvEmailAddresses.TimeColumns"), System.Collections.Generic.List(Of Integer))
        Me.dgvEmailAddresses.TimeFormat = Nothing
        Me.dgvEmailAddresses.WeekdayColumns = CType(resources.GetObject("dgvEmailAddresses.WeekdayColumns"), System.Collections.Generic.List(Of Integer))
        '
        'Label18
        '
        Me.Label18.AutoEllipsis = True
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label18.HighlightBorder = False
        Me.Label18.Location = New System.Drawing.Point(20, 4)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(73, 13)
        Me.Label18.TabIndex = 24
        Me.Label18.Text = "Email Settings"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblEmailAddress
        '
        Me.lblEmailAddress.AutoEllipsis = True
        Me.lblEmailAddress.HighlightBorder = False
        Me.lblEmailAddress.Location = New System.Drawing.Point(12, 119)
        Me.lblEmailAddress.Name = "lblEmailAddress"
        Me.lblEmailAddress.Size = New System.Drawing.Size(77, 20)
        Me.lblEmailAddress.TabIndex = 11
        Me.lblEmailAddress.Text = "Email Address:"
        Me.lblEmailAddress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label19.AutoEllipsis = True
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label19.HighlightBorder = False
        Me.Label19.Location = New System.Drawing.Point(4, 12)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(767, 2)
        Me.Label19.TabIndex = 23
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(114, 120)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(501, 20)
        Me.txtEmailAddress.TabIndex = 29
        '
        'btnRemove
        '
        Me.btnRemove.AutoEllipsis = True
        Me.btnRemove.Location = New System.Drawing.Point(621, 148)
        Me.btnRemove.Name = "btnRemove"
        Me.btnRemove.Size = New System.Drawing.Size(72, 23)
        Me.btnRemove.TabIndex = 32
        Me.btnRemove.Text = "&Remove"
        '
        'btnAddEmailAddress
        '
        Me.btnAddEmailAddress.AutoEllipsis = True
        Me.btnAddEmailAddress.Location = New System.Drawing.Point(621, 119)
        Me.btnAddEmailAddress.Name = "btnAddEmailAddress"
        Me.btnAddEmailAddress.Size = New System.Drawing.Size(72, 23)
        Me.btnAddEmailAddress.TabIndex = 30
        Me.btnAddEmailAddress.Text = "&Add"
        '
        'cboTimeZone
        '
        Me.cboTimeZone.DisplayMember = "Description"
        Me.cboTimeZone.FormattingEnabled = True
        Me.cboTimeZone.InitialValueIsNothing = False
        Me.cboTimeZone.Location = New System.Drawing.Point(340, 211)
        Me.cboTimeZone.Name = "cboTimeZone"
        Me.cboTimeZone.PreventDropDown = False
        Me.cboTimeZone.SelectNothingFlag = False
        Me.cboTimeZone.Size = New System.Drawing.Size(398, 21)
        Me.cboTimeZone.TabIndex = 23
        Me.cboTimeZone.ValueMember = "ID"
        '
        'lblTimeZone
        '
        Me.lblTimeZone.AutoEllipsis = True
        Me.lblTimeZone.AutoSize = True
        Me.lblTimeZone.HighlightBorder = False
        Me.lblTimeZone.Location = New System.Drawing.Point(238, 214)
        Me.lblTimeZone.Name = "lblTimeZone"
        Me.lblTimeZone.Size = New System.Drawing.Size(61, 13)
        Me.lblTimeZone.TabIndex = 11
        Me.lblTimeZone.Text = "Time Zone:"
        Me.lblTimeZone.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'timExecutionTime
        '
        Me.timExecutionTime.BackColor = System.Drawing.SystemColors.Control
        Me.timExecutionTime.DefaultTime = New Date(CType(0, Long))
        Me.timExecutionTime.DefaultType = TELLERA.Common.Controls.TimeDropDown.DefaultTimeType.None
        Me.timExecutionTime.Location = New System.Drawing.Point(117, 212)
        Me.timExecutionTime.LockTimeSelection = False
        Me.timExecutionTime.Name = "timExecutionTime"
        Me.timExecutionTime.Size = New System.Drawing.Size(103, 20)
        Me.timExecutionTime.TabIndex = 22
        Me.timExecutionTime.TimeFormat = "h:mm tt"
        Me.timExecutionTime.TimeInterval = TELLERA.Common.Constants.IntervalMinutes.ThirtyMinute
        Me.timExecutionTime.TimeSelected = New Date(CType(0, Long))
        '
        'lblEmailReportAt
        '
        Me.lblEmailReportAt.AutoEllipsis = True
        Me.lblEmailReportAt.AutoSize = True
        Me.lblEmailReportAt.HighlightBorder = False
        Me.lblEmailReportAt.Location = New System.Drawing.Point(15, 215)
        Me.lblEmailReportAt.Name = "lblEmailReportAt"
        Me.lblEmailReportAt.Size = New System.Drawing.Size(83, 13)
        Me.lblEmailReportAt.TabIndex = 9
        Me.lblEmailReportAt.Text = "Send Report At:"
        Me.lblEmailReportAt.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'gbFrequency
        '
        Me.gbFrequency.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.gbFrequency.Controls.Add(Me.lblOneDayOfWeek)
        Me.gbFrequency.Controls.Add(Me.pnlWeekly)
        Me.gbFrequency.Controls.Add(Me.pnlDaily)
        Me.gbFrequency.Controls.Add(Me.pnlMonthly)
        Me.gbFrequency.Controls.Add(Me.lblLastExecution)
        Me.gbFrequency.Controls.Add(Me.rdoMonthly)
        Me.gbFrequency.Controls.Add(Me.rdoDaily)
        Me.gbFrequency.Controls.Add(Me.rdoWeekly)
        Me.gbFrequency.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.gbFrequency.Location = New System.Drawing.Point(7, 123)
        Me.gbFrequency.Name = "gbFrequency"
        Me.gbFrequency.Size = New System.Drawing.Size(767, 83)
        Me.gbFrequency.TabIndex = 4
        Me.gbFrequency.TabStop = False
        Me.gbFrequency.Text = "Frequency"
        '
        'lblOneDayOfWeek
        '
        Me.lblOneDayOfWeek.AutoEllipsis = True
        Me.lblOneDayOfWeek.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblOneDayOfWeek.HighlightBorder = False
        Me.lblOneDayOfWeek.Location = New System.Drawing.Point(198, 18)
        Me.lblOneDayOfWeek.Name = "lblOneDayOfWeek"
        Me.lblOneDayOfWeek.Size = New System.Drawing.Size(260, 20)
        Me.lblOneDayOfWeek.TabIndex = 114
        Me.lblOneDayOfWeek.Text = "*Select one day of the week only"
        Me.lblOneDayOfWeek.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlWeekly
        '
        Me.pnlWeekly.Controls.Add(Me.chkSunday)
        Me.pnlWeekly.Controls.Add(Me.chkSaturday)
        Me.pnlWeekly.Controls.Add(Me.chkFriday)
        Me.pnlWeekly.Controls.Add(Me.chkThursday)
        Me.pnlWeekly.Controls.Add(Me.chkWednesday)
        Me.pnlWeekly.Controls.Add(Me.chkTuesday)
        Me.pnlWeekly.Controls.Add(Me.Label10)
        Me.pnlWeekly.Controls.Add(Me.Label8)
        Me.pnlWeekly.Controls.Add(Me.numWeeks)
        Me.pnlWeekly.Controls.Add(Me.chkMonday)
        Me.pnlWeekly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlWeekly.Location = New System.Drawing.Point(6, 44)
        Me.pnlWeekly.Name = "pnlWeekly"
        Me.pnlWeekly.Size = New System.Drawing.Size(761, 38)
        Me.pnlWeekly.TabIndex = 99
        '
        'chkSunday
        '
        Me.chkSunday.AutoEllipsis = True
        Me.chkSunday.Location = New System.Drawing.Point(665, 5)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(93, 24)
        Me.chkSunday.TabIndex = 17
        Me.chkSunday.Text = "Sunday"
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoEllipsis = True
        Me.chkSaturday.Location = New System.Drawing.Point(582, 5)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(77, 24)
        Me.chkSaturday.TabIndex = 16
        Me.chkSaturday.Text = "Saturday"
        '
        'chkFriday
        '
        Me.chkFriday.AutoEllipsis = True
        Me.chkFriday.Location = New System.Drawing.Point(510, 5)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(66, 24)
        Me.chkFriday.TabIndex = 15
        Me.chkFriday.Text = "Friday"
        '
        'chkThursday
        '
        Me.chkThursday.AutoEllipsis = True
        Me.chkThursday.Location = New System.Drawing.Point(426, 5)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(78, 24)
        Me.chkThursday.TabIndex = 14
        Me.chkThursday.Text = "Thursday"
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoEllipsis = True
        Me.chkWednesday.Location = New System.Drawing.Point(327, 5)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(93, 24)
        Me.chkWednesday.TabIndex = 13
        Me.chkWednesday.Text = "Wednesday"
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoEllipsis = True
        Me.chkTuesday.Location = New System.Drawing.Point(249, 5)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(72, 24)
        Me.chkTuesday.TabIndex = 12
        Me.chkTuesday.Text = "Tuesday"
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(98, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 16)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "week(s) on:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(2, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(40, 16)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Every"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numWeeks
        '
        Me.numWeeks.DecimalPlaces = 0
        Me.numWeeks.DefaultValue = 1.0R
        Me.numWeeks.Location = New System.Drawing.Point(48, 6)
        Me.numWeeks.MaximumValue = 4.0R
        Me.numWeeks.MinimumValue = 1.0R
        Me.numWeeks.Name = "numWeeks"
        Me.numWeeks.Nullable = False
        Me.numWeeks.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numWeeks.Size = New System.Drawing.Size(40, 20)
        Me.numWeeks.TabIndex = 10
        Me.numWeeks.Text = "1"
        Me.numWeeks.Value = 1.0R
        '
        'chkMonday
        '
        Me.chkMonday.AutoEllipsis = True
        Me.chkMonday.Location = New System.Drawing.Point(170, 5)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(73, 24)
        Me.chkMonday.TabIndex = 11
        Me.chkMonday.Text = "Monday"
        '
        'pnlDaily
        '
        Me.pnlDaily.Controls.Add(Me.chkWeekdaysOnly)
        Me.pnlDaily.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlDaily.Location = New System.Drawing.Point(6, 43)
        Me.pnlDaily.Name = "pnlDaily"
        Me.pnlDaily.Size = New System.Drawing.Size(398, 39)
        Me.pnlDaily.TabIndex = 6
        '
        'chkWeekdaysOnly
        '
        Me.chkWeekdaysOnly.AutoSize = True
        Me.chkWeekdaysOnly.Location = New System.Drawing.Point(12, 9)
        Me.chkWeekdaysOnly.Name = "chkWeekdaysOnly"
        Me.chkWeekdaysOnly.Size = New System.Drawing.Size(101, 17)
        Me.chkWeekdaysOnly.TabIndex = 9
        Me.chkWeekdaysOnly.Text = "Weekdays Only"
        Me.chkWeekdaysOnly.UseVisualStyleBackColor = True
        '
        'pnlMonthly
        '
        Me.pnlMonthly.Controls.Add(Me.rdoSpecificDay)
        Me.pnlMonthly.Controls.Add(Me.rdoLastDayMonth)
        Me.pnlMonthly.Controls.Add(Me.Label5)
        Me.pnlMonthly.Controls.Add(Me.numSpecificDay)
        Me.pnlMonthly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.pnlMonthly.Location = New System.Drawing.Point(6, 43)
        Me.pnlMonthly.Name = "pnlMonthly"
        Me.pnlMonthly.Size = New System.Drawing.Size(443, 39)
        Me.pnlMonthly.TabIndex = 107
        '
        'rdoSpecificDay
        '
        Me.rdoSpecificDay.AutoSize = True
        Me.rdoSpecificDay.Location = New System.Drawing.Point(218, 8)
        Me.rdoSpecificDay.Name = "rdoSpecificDay"
        Me.rdoSpecificDay.Size = New System.Drawing.Size(85, 17)
        Me.rdoSpecificDay.TabIndex = 20
        Me.rdoSpecificDay.Text = "Specific Day"
        Me.rdoSpecificDay.UseVisualStyleBackColor = True
        '
        'rdoLastDayMonth
        '
        Me.rdoLastDayMonth.AutoSize = True
        Me.rdoLastDayMonth.Checked = True
        Me.rdoLastDayMonth.Location = New System.Drawing.Point(100, 8)
        Me.rdoLastDayMonth.Name = "rdoLastDayMonth"
        Me.rdoLastDayMonth.Size = New System.Drawing.Size(112, 17)
        Me.rdoLastDayMonth.TabIndex = 19
        Me.rdoLastDayMonth.TabStop = True
        Me.rdoLastDayMonth.Text = "Last Day of Month"
        Me.rdoLastDayMonth.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoEllipsis = True
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(3, 6)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 20)
        Me.Label5.TabIndex = 95
        Me.Label5.Text = "Send Report on:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numSpecificDay
        '
        Me.numSpecificDay.DecimalPlaces = 0
        Me.numSpecificDay.DefaultValue = 1.0R
        Me.numSpecificDay.Location = New System.Drawing.Point(328, 7)
        Me.numSpecificDay.MaximumValue = 28.0R
        Me.numSpecificDay.MinimumValue = 1.0R
        Me.numSpecificDay.Name = "numSpecificDay"
        Me.numSpecificDay.Nullable = False
        Me.numSpecificDay.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.Number
        Me.numSpecificDay.Size = New System.Drawing.Size(50, 20)
        Me.numSpecificDay.TabIndex = 21
        Me.numSpecificDay.Text = "1"
        Me.numSpecificDay.Value = 1.0R
        '
        'lblLastExecution
        '
        Me.lblLastExecution.AutoEllipsis = True
        Me.lblLastExecution.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblLastExecution.HighlightBorder = False
        Me.lblLastExecution.Location = New System.Drawing.Point(391, 16)
        Me.lblLastExecution.Name = "lblLastExecution"
        Me.lblLastExecution.Size = New System.Drawing.Size(283, 20)
        Me.lblLastExecution.TabIndex = 108
        Me.lblLastExecution.Text = "Last Executed: 11/15/2005 8:00 AM "
        Me.lblLastExecution.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdoMonthly
        '
        Me.rdoMonthly.AutoSize = True
        Me.rdoMonthly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoMonthly.Location = New System.Drawing.Point(130, 20)
        Me.rdoMonthly.Name = "rdoMonthly"
        Me.rdoMonthly.Size = New System.Drawing.Size(62, 17)
        Me.rdoMonthly.TabIndex = 7
        Me.rdoMonthly.Text = "Monthly"
        Me.rdoMonthly.UseVisualStyleBackColor = True
        '
        'rdoDaily
        '
        Me.rdoDaily.AutoSize = True
        Me.rdoDaily.Checked = True
        Me.rdoDaily.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoDaily.Location = New System.Drawing.Point(7, 20)
        Me.rdoDaily.Name = "rdoDaily"
        Me.rdoDaily.Size = New System.Drawing.Size(48, 17)
        Me.rdoDaily.TabIndex = 5
        Me.rdoDaily.TabStop = True
        Me.rdoDaily.Text = "Daily"
        Me.rdoDaily.UseVisualStyleBackColor = True
        '
        'rdoWeekly
        '
        Me.rdoWeekly.AutoSize = True
        Me.rdoWeekly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.rdoWeekly.Location = New System.Drawing.Point(62, 20)
        Me.rdoWeekly.Name = "rdoWeekly"
        Me.rdoWeekly.Size = New System.Drawing.Size(61, 17)
        Me.rdoWeekly.TabIndex = 6
        Me.rdoWeekly.Text = "Weekly"
        Me.rdoWeekly.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.AutoSize = True
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(15, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(117, 13)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(501, 20)
        Me.txtDescription.TabIndex = 0
        Me.txtDescription.Tag = ""
        '
        'frmAutomatedReportEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(813, 616)
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.MinimumSize = New System.Drawing.Size(829, 655)
        Me.Name = "frmAutomatedReportEdit"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.ShowInActiveCheckBox = True
        Me.Text = "Automated Report"
        Me.tabItem.ResumeLayout(False)
        Me.AutomatedReportTab.ResumeLayout(False)
        Me.AutomatedReportTab.PerformLayout()
        Me.gbQuery.ResumeLayout(False)
        Me.gbQuery.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.gbSavedReports.ResumeLayout(False)
        Me.gbSavedReports.PerformLayout()
        Me.pnlReportingPeriodSpecialSelections.ResumeLayout(False)
        Me.pnlReportingPeriodSpecialSelections.PerformLayout()
        Me.pnlEmail.ResumeLayout(False)
        Me.pnlEmail.PerformLayout()
        Me.gbLegend.ResumeLayout(False)
        CType(Me.dgvEmailAddresses, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbFrequency.ResumeLayout(False)
        Me.gbFrequency.PerformLayout()
        Me.pnlWeekly.ResumeLayout(False)
        Me.pnlWeekly.PerformLayout()
        Me.pnlDaily.ResumeLayout(False)
        Me.pnlDaily.PerformLayout()
        Me.pnlMonthly.ResumeLayout(False)
        Me.pnlMonthly.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents AutomatedReportTab As System.Windows.Forms.TabPage
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As TELLERA.Common.Controls.Label
    Friend WithEvents cboReportType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents cboReportSection As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label4 As TELLERA.Common.Controls.Label
    Friend WithEvents cboMemorizedReport As TELLERA.Common.Controls.ComboBox
    Friend WithEvents gbFrequency As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDaily As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoMonthly As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoWeekly As TELLERA.Common.Controls.RadioButton
    Friend WithEvents lblEmailReportAt As TELLERA.Common.Controls.Label
    Friend WithEvents timExecutionTime As TELLERA.Common.Controls.TimeDropDown
    Friend WithEvents lblTimeZone As TELLERA.Common.Controls.Label
    Friend WithEvents cboTimeZone As TELLERA.Common.Controls.ComboBox
    Friend WithEvents pnlDaily As System.Windows.Forms.Panel
    Friend WithEvents chkWeekdaysOnly As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlWeekly As System.Windows.Forms.Panel
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents numWeeks As TELLERA.Common.Controls.NumericTextBox
    Public WithEvents chkMonday As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkFriday As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkTuesday As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkSaturday As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkWednesday As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkSunday As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkThursday As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlMonthly As System.Windows.Forms.Panel
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents numSpecificDay As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents rdoSpecificDay As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoLastDayMonth As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlEmail As System.Windows.Forms.Panel
    Friend WithEvents dgvEmailAddresses As TELLERA.Common.Controls.DataGridView
    Friend WithEvents Label18 As TELLERA.Common.Controls.Label
    Friend WithEvents lblEmailAddress As TELLERA.Common.Controls.Label
    Friend WithEvents Label19 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailAddress As System.Windows.Forms.TextBox
    Friend WithEvents btnRemove As TELLERA.Common.Controls.Button
    Friend WithEvents btnAddEmailAddress As TELLERA.Common.Controls.Button
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailFrom As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As TELLERA.Common.Controls.Label
    Friend WithEvents txtEmailSubjectLine As System.Windows.Forms.TextBox
    Friend WithEvents lblEmailSubject As TELLERA.Common.Controls.Label
    Friend WithEvents gbLegend As System.Windows.Forms.GroupBox
    Friend WithEvents lblLegend As TELLERA.Common.Controls.Label
    Friend WithEvents cboReportingPeriod As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblReportingPeriod As TELLERA.Common.Controls.Label
    Friend WithEvents lblReportingPeriodDays As TELLERA.Common.Controls.Label
    Friend WithEvents numReportingPeriodDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents chkIncludeReportDate As TELLERA.Common.Controls.CheckBox
    Friend WithEvents pnlReportingPeriodSpecialSelections As System.Windows.Forms.Panel
    Friend WithEvents lblLastExecution As TELLERA.Common.Controls.Label
    Friend WithEvents Label7 As TELLERA.Common.Controls.Label
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents lblOneDayOfWeek As TELLERA.Common.Controls.Label
    Friend WithEvents gbSavedReports As System.Windows.Forms.GroupBox
    Friend WithEvents rbQuery As System.Windows.Forms.RadioButton
    Friend WithEvents rbSavedReport As System.Windows.Forms.RadioButton
    Friend WithEvents gbQuery As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cboQuery As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblQueryRpt As System.Windows.Forms.Label
    Friend WithEvents cbQueryType As TELLERA.Common.Controls.ComboBox
    Friend WithEvents lblQueryType As System.Windows.Forms.Label
End Class
