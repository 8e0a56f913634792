<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDatePattern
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
        Me.Label5 = New TELLERA.Common.Controls.Label()
        Me.btnOK = New TELLERA.Common.Controls.Button()
        Me.btnCancel = New TELLERA.Common.Controls.Button()
        Me.Label1 = New TELLERA.Common.Controls.Label()
        Me.Label2 = New TELLERA.Common.Controls.Label()
        Me.calDateStart = New TELLERA.Common.Controls.CalendarDropDown()
        Me.calDateEnd = New TELLERA.Common.Controls.CalendarDropDown()
        Me.chkDayName1 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDayName2 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDayName3 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDayName4 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDayName5 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDayName6 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.chkDayName7 = New TELLERA.Common.Controls.CheckBox(Me.components)
        Me.rdoDaily = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoWeekly = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoMonthly = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.numDays = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.numWeeks = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.numMonths = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.numDayOfMonth = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.Label9 = New TELLERA.Common.Controls.Label()
        Me.rdoDailyEvery = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.rdoDailyEveryWeekday = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.pnlDaily = New System.Windows.Forms.Panel()
        Me.pnlWeekly = New System.Windows.Forms.Panel()
        Me.Label10 = New TELLERA.Common.Controls.Label()
        Me.Label8 = New TELLERA.Common.Controls.Label()
        Me.pnlMonthly = New System.Windows.Forms.Panel()
        Me.cboMonthDay = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.cboMonthDayNumber = New TELLERA.Common.Controls.ComboBox(Me.components)
        Me.Label13 = New TELLERA.Common.Controls.Label()
        Me.Label14 = New TELLERA.Common.Controls.Label()
        Me.numMonthsDay = New TELLERA.Common.Controls.NumericTextBox(Me.components)
        Me.rdoMonthDayNumber = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label12 = New TELLERA.Common.Controls.Label()
        Me.Label11 = New TELLERA.Common.Controls.Label()
        Me.rdoMonthDay = New TELLERA.Common.Controls.RadioButton(Me.components)
        Me.Label15 = New TELLERA.Common.Controls.Label()
        Me.pnlDaily.SuspendLayout()
        Me.pnlWeekly.SuspendLayout()
        Me.pnlMonthly.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoEllipsis = True
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label5.HighlighColor = System.Drawing.Color.Empty
        Me.Label5.HighlightBorder = False
        Me.Label5.Location = New System.Drawing.Point(10, 160)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(712, 2)
        Me.Label5.TabIndex = 32
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.AutoEllipsis = True
        Me.btnOK.Location = New System.Drawing.Point(530, 170)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(94, 29)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "&OK"
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.AutoEllipsis = True
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.Location = New System.Drawing.Point(630, 170)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(94, 29)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "&Cancel"
        '
        'Label1
        '
        Me.Label1.AutoEllipsis = True
        Me.Label1.HighlighColor = System.Drawing.Color.Empty
        Me.Label1.HighlightBorder = False
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 25)
        Me.Label1.TabIndex = 35
        Me.Label1.Text = "Start Date:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.AutoEllipsis = True
        Me.Label2.HighlighColor = System.Drawing.Color.Empty
        Me.Label2.HighlightBorder = False
        Me.Label2.Location = New System.Drawing.Point(230, 10)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 25)
        Me.Label2.TabIndex = 36
        Me.Label2.Text = "End Date:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'calDateStart
        '
        Me.calDateStart.BackColor = System.Drawing.SystemColors.Control
        Me.calDateStart.BuildingID = 0
        Me.calDateStart.DateFormat = Nothing
        Me.calDateStart.DateSelected = New Date(CType(0, Long))
        Me.calDateStart.Location = New System.Drawing.Point(90, 10)
        Me.calDateStart.Margin = New System.Windows.Forms.Padding(4)
        Me.calDateStart.Name = "calDateStart"
        Me.calDateStart.Size = New System.Drawing.Size(120, 25)
        Me.calDateStart.TabIndex = 0
        '
        'calDateEnd
        '
        Me.calDateEnd.BackColor = System.Drawing.SystemColors.Control
        Me.calDateEnd.BuildingID = 0
        Me.calDateEnd.DateFormat = Nothing
        Me.calDateEnd.DateSelected = New Date(CType(0, Long))
        Me.calDateEnd.Location = New System.Drawing.Point(310, 10)
        Me.calDateEnd.Margin = New System.Windows.Forms.Padding(4)
        Me.calDateEnd.Name = "calDateEnd"
        Me.calDateEnd.Size = New System.Drawing.Size(120, 25)
        Me.calDateEnd.TabIndex = 1
        '
        'chkDayName1
        '
        Me.chkDayName1.AutoEllipsis = True
        Me.chkDayName1.Location = New System.Drawing.Point(15, 40)
        Me.chkDayName1.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDayName1.Name = "chkDayName1"
        Me.chkDayName1.Size = New System.Drawing.Size(140, 30)
        Me.chkDayName1.TabIndex = 1
        Me.chkDayName1.Text = "Sunday"
        '
        'chkDayName2
        '
        Me.chkDayName2.AutoEllipsis = True
        Me.chkDayName2.Location = New System.Drawing.Point(160, 40)
        Me.chkDayName2.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDayName2.Name = "chkDayName2"
        Me.chkDayName2.Size = New System.Drawing.Size(140, 30)
        Me.chkDayName2.TabIndex = 2
        Me.chkDayName2.Text = "Monday"
        '
        'chkDayName3
        '
        Me.chkDayName3.AutoEllipsis = True
        Me.chkDayName3.Location = New System.Drawing.Point(305, 40)
        Me.chkDayName3.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDayName3.Name = "chkDayName3"
        Me.chkDayName3.Size = New System.Drawing.Size(140, 30)
        Me.chkDayName3.TabIndex = 3
        Me.chkDayName3.Text = "Tuesday"
        '
        'chkDayName4
        '
        Me.chkDayName4.AutoEllipsis = True
        Me.chkDayName4.Location = New System.Drawing.Point(450, 40)
        Me.chkDayName4.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDayName4.Name = "chkDayName4"
        Me.chkDayName4.Size = New System.Drawing.Size(140, 30)
        Me.chkDayName4.TabIndex = 4
        Me.chkDayName4.Text = "Wednesday"
        '
        'chkDayName5
        '
        Me.chkDayName5.AutoEllipsis = True
        Me.chkDayName5.Location = New System.Drawing.Point(15, 75)
        Me.chkDayName5.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDayName5.Name = "chkDayName5"
        Me.chkDayName5.Size = New System.Drawing.Size(140, 30)
        Me.chkDayName5.TabIndex = 5
        Me.chkDayName5.Text = "Thursday"
        '
        'chkDayName6
        '
        Me.chkDayName6.AutoEllipsis = True
        Me.chkDayName6.Location = New System.Drawing.Point(160, 75)
        Me.chkDayName6.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDayName6.Name = "chkDayName6"
        Me.chkDayName6.Size = New System.Drawing.Size(140, 30)
        Me.chkDayName6.TabIndex = 6
        Me.chkDayName6.Text = "Friday"
        '
        'chkDayName7
        '
        Me.chkDayName7.AutoEllipsis = True
        Me.chkDayName7.Location = New System.Drawing.Point(305, 75)
        Me.chkDayName7.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDayName7.Name = "chkDayName7"
        Me.chkDayName7.Size = New System.Drawing.Size(140, 30)
        Me.chkDayName7.TabIndex = 7
        Me.chkDayName7.Text = "Saturday"
        '
        'rdoDaily
        '
        Me.rdoDaily.Location = New System.Drawing.Point(10, 50)
        Me.rdoDaily.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoDaily.Name = "rdoDaily"
        Me.rdoDaily.Size = New System.Drawing.Size(105, 30)
        Me.rdoDaily.TabIndex = 4
        Me.rdoDaily.Text = "Daily"
        '
        'rdoWeekly
        '
        Me.rdoWeekly.Checked = True
        Me.rdoWeekly.Location = New System.Drawing.Point(10, 80)
        Me.rdoWeekly.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoWeekly.Name = "rdoWeekly"
        Me.rdoWeekly.Size = New System.Drawing.Size(105, 30)
        Me.rdoWeekly.TabIndex = 2
        Me.rdoWeekly.TabStop = True
        Me.rdoWeekly.Text = "Weekly"
        '
        'rdoMonthly
        '
        Me.rdoMonthly.Location = New System.Drawing.Point(10, 110)
        Me.rdoMonthly.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoMonthly.Name = "rdoMonthly"
        Me.rdoMonthly.Size = New System.Drawing.Size(105, 30)
        Me.rdoMonthly.TabIndex = 3
        Me.rdoMonthly.Text = "Monthly"
        '
        'numDays
        '
        Me.numDays.DecimalPlaces = 0
        Me.numDays.DefaultValue = 1.0R
        Me.numDays.Location = New System.Drawing.Point(80, 0)
        Me.numDays.Margin = New System.Windows.Forms.Padding(4)
        Me.numDays.MaximumValue = 365.0R
        Me.numDays.MinimumValue = 1.0R
        Me.numDays.Name = "numDays"
        Me.numDays.Nullable = False
        Me.numDays.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.numDays.Size = New System.Drawing.Size(49, 22)
        Me.numDays.TabIndex = 1
        Me.numDays.Text = "1"
        Me.numDays.Value = 1.0R
        '
        'numWeeks
        '
        Me.numWeeks.DecimalPlaces = 0
        Me.numWeeks.DefaultValue = 1.0R
        Me.numWeeks.Location = New System.Drawing.Point(65, 5)
        Me.numWeeks.Margin = New System.Windows.Forms.Padding(4)
        Me.numWeeks.MaximumValue = 52.0R
        Me.numWeeks.MinimumValue = 1.0R
        Me.numWeeks.Name = "numWeeks"
        Me.numWeeks.Nullable = False
        Me.numWeeks.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.numWeeks.Size = New System.Drawing.Size(49, 22)
        Me.numWeeks.TabIndex = 0
        Me.numWeeks.Text = "1"
        Me.numWeeks.Value = 1.0R
        '
        'numMonths
        '
        Me.numMonths.DecimalPlaces = 0
        Me.numMonths.DefaultValue = 1.0R
        Me.numMonths.Location = New System.Drawing.Point(180, 0)
        Me.numMonths.Margin = New System.Windows.Forms.Padding(4)
        Me.numMonths.MaximumValue = 99.0R
        Me.numMonths.MinimumValue = 1.0R
        Me.numMonths.Name = "numMonths"
        Me.numMonths.Nullable = False
        Me.numMonths.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.numMonths.Size = New System.Drawing.Size(49, 22)
        Me.numMonths.TabIndex = 2
        Me.numMonths.Text = "1"
        Me.numMonths.Value = 1.0R
        '
        'numDayOfMonth
        '
        Me.numDayOfMonth.DecimalPlaces = 0
        Me.numDayOfMonth.DefaultValue = 1.0R
        Me.numDayOfMonth.Location = New System.Drawing.Point(65, 0)
        Me.numDayOfMonth.Margin = New System.Windows.Forms.Padding(4)
        Me.numDayOfMonth.MaximumValue = 31.0R
        Me.numDayOfMonth.MinimumValue = 1.0R
        Me.numDayOfMonth.Name = "numDayOfMonth"
        Me.numDayOfMonth.Nullable = False
        Me.numDayOfMonth.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.numDayOfMonth.Size = New System.Drawing.Size(49, 22)
        Me.numDayOfMonth.TabIndex = 1
        Me.numDayOfMonth.Text = "1"
        Me.numDayOfMonth.Value = 1.0R
        '
        'Label9
        '
        Me.Label9.AutoEllipsis = True
        Me.Label9.HighlighColor = System.Drawing.Color.Empty
        Me.Label9.HighlightBorder = False
        Me.Label9.Location = New System.Drawing.Point(135, 5)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 20)
        Me.Label9.TabIndex = 51
        Me.Label9.Text = "day(s)"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoDailyEvery
        '
        Me.rdoDailyEvery.Checked = True
        Me.rdoDailyEvery.Location = New System.Drawing.Point(0, 0)
        Me.rdoDailyEvery.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoDailyEvery.Name = "rdoDailyEvery"
        Me.rdoDailyEvery.Size = New System.Drawing.Size(80, 30)
        Me.rdoDailyEvery.TabIndex = 0
        Me.rdoDailyEvery.TabStop = True
        Me.rdoDailyEvery.Text = "Every"
        '
        'rdoDailyEveryWeekday
        '
        Me.rdoDailyEveryWeekday.Location = New System.Drawing.Point(0, 30)
        Me.rdoDailyEveryWeekday.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoDailyEveryWeekday.Name = "rdoDailyEveryWeekday"
        Me.rdoDailyEveryWeekday.Size = New System.Drawing.Size(130, 30)
        Me.rdoDailyEveryWeekday.TabIndex = 2
        Me.rdoDailyEveryWeekday.Text = "Every weekday"
        '
        'pnlDaily
        '
        Me.pnlDaily.Controls.Add(Me.rdoDailyEvery)
        Me.pnlDaily.Controls.Add(Me.Label9)
        Me.pnlDaily.Controls.Add(Me.rdoDailyEveryWeekday)
        Me.pnlDaily.Controls.Add(Me.numDays)
        Me.pnlDaily.Location = New System.Drawing.Point(130, 50)
        Me.pnlDaily.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlDaily.Name = "pnlDaily"
        Me.pnlDaily.Size = New System.Drawing.Size(595, 105)
        Me.pnlDaily.TabIndex = 5
        Me.pnlDaily.Visible = False
        '
        'pnlWeekly
        '
        Me.pnlWeekly.Controls.Add(Me.Label10)
        Me.pnlWeekly.Controls.Add(Me.Label8)
        Me.pnlWeekly.Controls.Add(Me.numWeeks)
        Me.pnlWeekly.Controls.Add(Me.chkDayName2)
        Me.pnlWeekly.Controls.Add(Me.chkDayName6)
        Me.pnlWeekly.Controls.Add(Me.chkDayName3)
        Me.pnlWeekly.Controls.Add(Me.chkDayName7)
        Me.pnlWeekly.Controls.Add(Me.chkDayName4)
        Me.pnlWeekly.Controls.Add(Me.chkDayName1)
        Me.pnlWeekly.Controls.Add(Me.chkDayName5)
        Me.pnlWeekly.Location = New System.Drawing.Point(130, 50)
        Me.pnlWeekly.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlWeekly.Name = "pnlWeekly"
        Me.pnlWeekly.Size = New System.Drawing.Size(595, 105)
        Me.pnlWeekly.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.HighlighColor = System.Drawing.Color.Empty
        Me.Label10.HighlightBorder = False
        Me.Label10.Location = New System.Drawing.Point(120, 10)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 20)
        Me.Label10.TabIndex = 53
        Me.Label10.Text = "week(s) on:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.AutoEllipsis = True
        Me.Label8.HighlighColor = System.Drawing.Color.Empty
        Me.Label8.HighlightBorder = False
        Me.Label8.Location = New System.Drawing.Point(10, 10)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(50, 20)
        Me.Label8.TabIndex = 52
        Me.Label8.Text = "Every"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnlMonthly
        '
        Me.pnlMonthly.Controls.Add(Me.numDayOfMonth)
        Me.pnlMonthly.Controls.Add(Me.cboMonthDay)
        Me.pnlMonthly.Controls.Add(Me.cboMonthDayNumber)
        Me.pnlMonthly.Controls.Add(Me.Label13)
        Me.pnlMonthly.Controls.Add(Me.Label14)
        Me.pnlMonthly.Controls.Add(Me.numMonthsDay)
        Me.pnlMonthly.Controls.Add(Me.Label12)
        Me.pnlMonthly.Controls.Add(Me.Label11)
        Me.pnlMonthly.Controls.Add(Me.rdoMonthDay)
        Me.pnlMonthly.Controls.Add(Me.numMonths)
        Me.pnlMonthly.Controls.Add(Me.rdoMonthDayNumber)
        Me.pnlMonthly.Location = New System.Drawing.Point(130, 50)
        Me.pnlMonthly.Margin = New System.Windows.Forms.Padding(4)
        Me.pnlMonthly.Name = "pnlMonthly"
        Me.pnlMonthly.Size = New System.Drawing.Size(595, 105)
        Me.pnlMonthly.TabIndex = 7
        Me.pnlMonthly.Visible = False
        '
        'cboMonthDay
        '
        Me.cboMonthDay.DisplayMember = "Description"
        Me.cboMonthDay.InitialValueIsNothing = False
        Me.cboMonthDay.Location = New System.Drawing.Point(155, 35)
        Me.cboMonthDay.Margin = New System.Windows.Forms.Padding(4)
        Me.cboMonthDay.Name = "cboMonthDay"
        Me.cboMonthDay.PreventDropDown = False
        Me.cboMonthDay.SelectNothingFlag = False
        Me.cboMonthDay.Size = New System.Drawing.Size(169, 24)
        Me.cboMonthDay.TabIndex = 5
        Me.cboMonthDay.ValueMember = "ID"
        '
        'cboMonthDayNumber
        '
        Me.cboMonthDayNumber.DisplayMember = "Description"
        Me.cboMonthDayNumber.InitialValueIsNothing = False
        Me.cboMonthDayNumber.Items.AddRange(New Object() {"first", "second", "third", "fourth", "last"})
        Me.cboMonthDayNumber.Location = New System.Drawing.Point(65, 35)
        Me.cboMonthDayNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.cboMonthDayNumber.Name = "cboMonthDayNumber"
        Me.cboMonthDayNumber.PreventDropDown = False
        Me.cboMonthDayNumber.SelectNothingFlag = False
        Me.cboMonthDayNumber.Size = New System.Drawing.Size(84, 24)
        Me.cboMonthDayNumber.TabIndex = 4
        Me.cboMonthDayNumber.Text = "first"
        Me.cboMonthDayNumber.ValueMember = "ID"
        '
        'Label13
        '
        Me.Label13.AutoEllipsis = True
        Me.Label13.HighlighColor = System.Drawing.Color.Empty
        Me.Label13.HighlightBorder = False
        Me.Label13.Location = New System.Drawing.Point(445, 35)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(70, 25)
        Me.Label13.TabIndex = 67
        Me.Label13.Text = "month(s)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.AutoEllipsis = True
        Me.Label14.HighlighColor = System.Drawing.Color.Empty
        Me.Label14.HighlightBorder = False
        Me.Label14.Location = New System.Drawing.Point(330, 35)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 25)
        Me.Label14.TabIndex = 66
        Me.Label14.Text = "of every"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'numMonthsDay
        '
        Me.numMonthsDay.DecimalPlaces = 0
        Me.numMonthsDay.DefaultValue = 1.0R
        Me.numMonthsDay.Location = New System.Drawing.Point(390, 35)
        Me.numMonthsDay.Margin = New System.Windows.Forms.Padding(4)
        Me.numMonthsDay.MaximumValue = 99.0R
        Me.numMonthsDay.MinimumValue = 1.0R
        Me.numMonthsDay.Name = "numMonthsDay"
        Me.numMonthsDay.Nullable = False
        Me.numMonthsDay.NumberType = TELLERA.Common.Controls.NumericTextBox.NumericType.[Integer]
        Me.numMonthsDay.Size = New System.Drawing.Size(49, 22)
        Me.numMonthsDay.TabIndex = 6
        Me.numMonthsDay.Text = "1"
        Me.numMonthsDay.Value = 1.0R
        '
        'rdoMonthDayNumber
        '
        Me.rdoMonthDayNumber.Location = New System.Drawing.Point(0, 35)
        Me.rdoMonthDayNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoMonthDayNumber.Name = "rdoMonthDayNumber"
        Me.rdoMonthDayNumber.Size = New System.Drawing.Size(60, 30)
        Me.rdoMonthDayNumber.TabIndex = 3
        Me.rdoMonthDayNumber.Text = "The"
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.HighlighColor = System.Drawing.Color.Empty
        Me.Label12.HighlightBorder = False
        Me.Label12.Location = New System.Drawing.Point(235, 0)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(75, 25)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "month(s)"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.AutoEllipsis = True
        Me.Label11.HighlighColor = System.Drawing.Color.Empty
        Me.Label11.HighlightBorder = False
        Me.Label11.Location = New System.Drawing.Point(120, 0)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 25)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "of every"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoMonthDay
        '
        Me.rdoMonthDay.Checked = True
        Me.rdoMonthDay.Location = New System.Drawing.Point(0, 0)
        Me.rdoMonthDay.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoMonthDay.Name = "rdoMonthDay"
        Me.rdoMonthDay.Size = New System.Drawing.Size(60, 30)
        Me.rdoMonthDay.TabIndex = 0
        Me.rdoMonthDay.TabStop = True
        Me.rdoMonthDay.Text = "Day"
        '
        'Label15
        '
        Me.Label15.AutoEllipsis = True
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label15.HighlighColor = System.Drawing.Color.Empty
        Me.Label15.HighlightBorder = False
        Me.Label15.Location = New System.Drawing.Point(120, 50)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(2, 100)
        Me.Label15.TabIndex = 43
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmDatePattern
        '
        Me.AcceptButton = Me.btnOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.CancelButton = Me.btnCancel
        Me.ClientSize = New System.Drawing.Size(730, 208)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.rdoMonthly)
        Me.Controls.Add(Me.rdoWeekly)
        Me.Controls.Add(Me.rdoDaily)
        Me.Controls.Add(Me.calDateEnd)
        Me.Controls.Add(Me.calDateStart)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.pnlDaily)
        Me.Controls.Add(Me.pnlMonthly)
        Me.Controls.Add(Me.pnlWeekly)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.hlpHelpProvider.SetHelpKeyword(Me, "")
        Me.hlpHelpProvider.SetHelpNavigator(Me, System.Windows.Forms.HelpNavigator.Topic)
        Me.hlpHelpProvider.SetHelpString(Me, "")
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.MinimumSize = New System.Drawing.Size(736, 238)
        Me.Name = "frmDatePattern"
        Me.hlpHelpProvider.SetShowHelp(Me, True)
        Me.Text = "Date Pattern"
        Me.pnlDaily.ResumeLayout(False)
        Me.pnlDaily.PerformLayout()
        Me.pnlWeekly.ResumeLayout(False)
        Me.pnlWeekly.PerformLayout()
        Me.pnlMonthly.ResumeLayout(False)
        Me.pnlMonthly.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnOK As TELLERA.Common.Controls.Button
    Friend WithEvents btnCancel As TELLERA.Common.Controls.Button
    Friend WithEvents Label1 As TELLERA.Common.Controls.Label
    Friend WithEvents Label2 As TELLERA.Common.Controls.Label
    Friend WithEvents Label5 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoDaily As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoWeekly As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoMonthly As TELLERA.Common.Controls.RadioButton
    Friend WithEvents numDays As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents numWeeks As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents numMonths As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents numDayOfMonth As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents Label9 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoDailyEvery As TELLERA.Common.Controls.RadioButton
    Friend WithEvents rdoDailyEveryWeekday As TELLERA.Common.Controls.RadioButton
    Friend WithEvents pnlDaily As System.Windows.Forms.Panel
    Friend WithEvents pnlWeekly As System.Windows.Forms.Panel
    Friend WithEvents Label8 As TELLERA.Common.Controls.Label
    Friend WithEvents Label10 As TELLERA.Common.Controls.Label
    Friend WithEvents pnlMonthly As System.Windows.Forms.Panel
    Friend WithEvents rdoMonthDay As TELLERA.Common.Controls.RadioButton
    Friend WithEvents Label11 As TELLERA.Common.Controls.Label
    Friend WithEvents Label12 As TELLERA.Common.Controls.Label
    Friend WithEvents rdoMonthDayNumber As TELLERA.Common.Controls.RadioButton
    Friend WithEvents Label13 As TELLERA.Common.Controls.Label
    Friend WithEvents Label14 As TELLERA.Common.Controls.Label
    Friend WithEvents numMonthsDay As TELLERA.Common.Controls.NumericTextBox
    Friend WithEvents cboMonthDayNumber As TELLERA.Common.Controls.ComboBox
    Friend WithEvents cboMonthDay As TELLERA.Common.Controls.ComboBox
    Friend WithEvents Label15 As TELLERA.Common.Controls.Label
    Public WithEvents chkDayName1 As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkDayName2 As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkDayName3 As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkDayName4 As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkDayName5 As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkDayName6 As TELLERA.Common.Controls.CheckBox
    Public WithEvents chkDayName7 As TELLERA.Common.Controls.CheckBox
    Public WithEvents calDateStart As TELLERA.Common.Controls.CalendarDropDown
    Public WithEvents calDateEnd As TELLERA.Common.Controls.CalendarDropDown
End Class
