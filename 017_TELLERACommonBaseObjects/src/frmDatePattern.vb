''' <summary>
''' Dialog that turns a recurrence pattern (daily, weekly or monthly) and a start/end date range
''' into a concrete list of dates. On load, FillForm labels the seven weekday check boxes and the
''' weekday combo starting from the system's first day of the week, and every later day-name
''' comparison relies on that order. When OK is pressed, SelectDates validates the fields and
''' refills adteDates by walking from the start date to the end date under the chosen pattern. It
''' then flags whether any building holiday falls on a chosen date and closes with DialogResult.OK.
''' The caller afterwards reads DatesSelected, HolidaysSelected and the pattern properties, which
''' read the radio buttons and inputs at the time they are called. The CheckedChanged handlers keep
''' each group of radio buttons exclusive.
''' </summary>
Public Class frmDatePattern

#Region " Member Variables "

  ''' <summary>
  ''' Control that ValidateFields blames for the last failed check; SelectDates' handler focuses it
  ''' before showing the error.
  ''' </summary>
  Private ctlSelected As Control
  ''' <summary>
  ''' Boxed Date values built by SelectDates, in generation order, exposed through DatesSelected.
  ''' </summary>
  Private adteDates As ArrayList
  ''' <summary>
  ''' Day name of the last check box that Evaluate matched.
  ''' </summary>
  Private strEvaluateDayName As String
  ''' <summary>
  ''' Building used for the holiday lookup in SelectDates; it stays 0 when the parameterless
  ''' constructor is used.
  ''' </summary>
  Private intBuildingID As Integer
  ''' <summary>
  ''' Set True by SelectDates when a holiday of the building falls on one of the generated dates.
  ''' </summary>
  Private blnHolidaysSelected As Boolean

#End Region

#Region " Properties "

  Public ReadOnly Property DatesSelected() As ArrayList
    Get
      Return adteDates
    End Get
  End Property

  Public ReadOnly Property HolidaysSelected() As Boolean
    Get
      Return blnHolidaysSelected
    End Get
  End Property

  ''' <summary>
  ''' Encodes the pattern as 0 = nth weekday of month, 1 = fixed day of month, 2 = weekly, 3 = every
  ''' N days, 4 = every weekday, and -1 when no frequency button is checked.
  ''' </summary>
  Public ReadOnly Property ReccurencyType() As Integer
    Get

      If rdoMonthly.Checked AndAlso rdoMonthDayNumber.Checked Then
        Return 0
      ElseIf rdoMonthly.Checked AndAlso rdoMonthDay.Checked Then
        Return 1
      ElseIf rdoWeekly.Checked Then
        Return 2
      ElseIf rdoDaily.Checked AndAlso rdoDailyEveryWeekday.Checked Then
        Return 4
      ElseIf rdoDaily.Checked AndAlso Not rdoDailyEveryWeekday.Checked Then
        Return 3
      End If

      Return -1

    End Get
  End Property

  ''' <summary>
  ''' Index in the first/second/third/fourth/last combo, valid only in nth-weekday mode; -1
  ''' otherwise.
  ''' </summary>
  Public ReadOnly Property MonthDayNumberSelectedIndex() As Integer
    Get

      If rdoMonthly.Checked AndAlso rdoMonthDayNumber.Checked Then
        Return cboMonthDayNumber.SelectedIndex
      End If

      Return -1

    End Get
  End Property

  ''' <summary>
  ''' The condition tests nth-weekday mode, and the index returned is the weekday combo's position
  ''' in the week order set up by FillForm.
  ''' </summary>
  Public ReadOnly Property MonthDaySelectedIndex() As Integer
    Get

      If rdoMonthly.Checked AndAlso rdoMonthDayNumber.Checked Then
        Return cboMonthDay.SelectedIndex
      End If

      Return -1

    End Get
  End Property

  ''' <summary>
  ''' The fixed day number of the month from numDayOfMonth, or -1 outside day-of-month mode.
  ''' </summary>
  Public ReadOnly Property AbsoluteDayOfMonth() As Integer
    Get

      If rdoMonthly.Checked AndAlso rdoMonthDay.Checked Then
        Return numDayOfMonth.Value
      End If

      Return -1

    End Get
  End Property

  'ReservationSchedule Interval
  'Daily = # of Days
  'Weekly = # of Weeks
  'Monthly NOT By Day = # of months
  Public ReadOnly Property PAMInterval() As Integer
    Get

      ' Daily reads numDays, weekly reads numWeeks, and monthly reads numMonths for day-of-month
      ' mode or numMonthsDay for nth-weekday mode; 0 when no frequency is checked.
      Dim intPAMInterval As Integer = 0

      If rdoDaily.Checked Then
        intPAMInterval = numDays.Value
      ElseIf rdoWeekly.Checked Then
        intPAMInterval = numWeeks.Value
      ElseIf rdoMonthly.Checked Then
        If rdoMonthDay.Checked Then
          intPAMInterval = numMonths.Value
        Else
          intPAMInterval = numMonthsDay.Value
        End If
      ElseIf rdoDaily.Checked AndAlso rdoDailyEveryWeekday.Checked Then
        intPAMInterval = 1
      End If

      Return intPAMInterval

    End Get
  End Property

  Public ReadOnly Property MonthDayNumber() As Integer
    Get

      ' The combo's value is the ID 1 to 7 given by DaysOfWeek, that is, the weekday's position in
      ' the displayed week, not a calendar weekday number.
      Dim intMonthDayNumber As Integer = 0

      Try
        ' Any conversion failure is swallowed and the property reports 0.
        intMonthDayNumber = Convert.ToInt32(cboMonthDay.SelectedValue)
      Catch ex As Exception
      End Try

      Return intMonthDayNumber

    End Get
  End Property

  Public ReadOnly Property PamByDay() As String
    Get

      ' Two-letter uppercase weekday code, e.g. "Monday" gives "MO"; it depends on the culture's
      ' day names and is empty outside nth-weekday mode or on any error.
      Dim strMonthByDay As String = ""

      Try
        If rdoMonthly.Checked AndAlso rdoMonthDayNumber.Checked Then
          strMonthByDay = CType(cboMonthDay.SelectedItem, System.Data.DataRowView).Row("Description").Substring(0, 2).ToUpper
        End If
      Catch ex As Exception
      End Try

      Return strMonthByDay

    End Get
  End Property

  Public ReadOnly Property SelectedWeekDaysForWeekly() As List(Of String)
    Get

      ' Names are added in displayed week order, chkDayName1 first, so the list order follows the
      ' system's first day of the week.
      Dim listDays As New List(Of String)

      If chkDayName1.Checked Then
        listDays.Add(chkDayName1.Text)
      End If
      If chkDayName2.Checked Then
        listDays.Add(chkDayName2.Text)
      End If
      If chkDayName3.Checked Then
        listDays.Add(chkDayName3.Text)
      End If
      If chkDayName4.Checked Then
        listDays.Add(chkDayName4.Text)
      End If
      If chkDayName5.Checked Then
        listDays.Add(chkDayName5.Text)
      End If
      If chkDayName6.Checked Then
        listDays.Add(chkDayName6.Text)
      End If
      If chkDayName7.Checked Then
        listDays.Add(chkDayName7.Text)
      End If

      Return listDays

    End Get
  End Property

#End Region

#Region " General Functions "

  Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

    Me.Close()

  End Sub

  Private Sub frmDatePattern_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

    FillForm()

  End Sub

  Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

    SelectDates()

  End Sub

  ''' <summary>
  ''' Rejecting a locked date clears the calendar and raises an exception only so that ErrorHandler
  ''' shows the locked-date message; the throw never leaves this handler.
  ''' </summary>
  Private Sub calDateStart_DateValidated() Handles calDateStart.DateValidated

    Try
      If TELLERA.Common.Globals.Functions.DateIsLocked(calDateStart.DateSelected) Then
        calDateStart.DateSelected = Date.MinValue
        calDateStart.Focus()
        Throw New Exception(TELLERA.Common.Globals.Messages.DateLockedMessage, Common.Globals.Variables.TELLERAException)
      End If

    Catch ex As Exception
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  Private Sub calDateEnd_DateValidated() Handles calDateEnd.DateValidated

    Try
      If TELLERA.Common.Globals.Functions.DateIsLocked(calDateEnd.DateSelected) Then
        calDateEnd.DateSelected = Date.MinValue
        calDateEnd.Focus()
        Throw New Exception(TELLERA.Common.Globals.Messages.DateLockedMessage, Common.Globals.Variables.TELLERAException)
      End If

    Catch ex As Exception
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

#End Region

#Region " Reservation Schedule Frequency "

  ''' <summary>
  ''' Shared by the three frequency buttons; it checks the sender, clears the other two and shows
  ''' only the matching panel.
  ''' </summary>
  Private Sub rdoDaily_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDaily.CheckedChanged, rdoMonthly.CheckedChanged, rdoWeekly.CheckedChanged
    ' Re-entry guard: setting Checked below raises CheckedChanged again on this same handler, and
    ' while the flag is set those nested calls do nothing.
    Static blnManualClick As Boolean
    Try

      If Not blnManualClick Then
        blnManualClick = True
        ' Whichever button raised the event is forced on, even when the event came from that
        ' button being cleared outside the guard.
        CType(sender, TELLERA.Common.Controls.RadioButton).Checked = True
        If sender Is rdoDaily Then
          rdoWeekly.Checked = False
          rdoMonthly.Checked = False
          pnlWeekly.Visible = False
          pnlMonthly.Visible = False
          pnlDaily.Visible = True
        ElseIf sender Is rdoWeekly Then
          rdoDaily.Checked = False
          rdoMonthly.Checked = False
          pnlDaily.Visible = False
          pnlMonthly.Visible = False
          pnlWeekly.Visible = True
        ElseIf sender Is rdoMonthly Then
          rdoDaily.Checked = False
          rdoWeekly.Checked = False
          pnlDaily.Visible = False
          pnlWeekly.Visible = False
          pnlMonthly.Visible = True
        End If
        blnManualClick = False
      End If

    Catch ex As Exception
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Same guarded pattern as the frequency handler, for the pair of daily options.
  ''' </summary>
  Private Sub rdoDailyEvery_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDailyEvery.CheckedChanged, rdoDailyEveryWeekday.CheckedChanged
    Static blnManualClick As Boolean
    Try

      If Not blnManualClick Then
        blnManualClick = True
        CType(sender, TELLERA.Common.Controls.RadioButton).Checked = True
        If sender Is rdoDailyEvery Then
          rdoDailyEveryWeekday.Checked = False
        ElseIf sender Is rdoDailyEveryWeekday Then
          rdoDailyEvery.Checked = False
        End If
        blnManualClick = False
      End If

    Catch ex As Exception
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Same guarded pattern for the pair of monthly options, fixed day number versus nth weekday.
  ''' </summary>
  Private Sub rdoMonthDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMonthDay.CheckedChanged, rdoMonthDayNumber.CheckedChanged
    Static blnManualClick As Boolean
    Try

      If Not blnManualClick Then
        blnManualClick = True
        CType(sender, TELLERA.Common.Controls.RadioButton).Checked = True
        If sender Is rdoMonthDay Then
          rdoMonthDayNumber.Checked = False
        ElseIf sender Is rdoMonthDayNumber Then
          rdoMonthDay.Checked = False
        End If
        blnManualClick = False
      End If

    Catch ex As Exception
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  'Only here to solve Validation problem when selection empty option
  Private Sub cboMonthDay_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonthDay.Leave

    Try
      ' Falls back to the first weekday in the list.
      If cboMonthDay.CheckValueSelected = Constants.EMSIDNothing Then
        cboMonthDay.SelectedIndex = 0
      End If

    Catch ex As Exception
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  'Only here to solve Validation problem when selection empty option
  Private Sub cboMonthDayNumber_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonthDayNumber.Leave

    Try
      ' Falls back to the first entry of the ordinal list.
      If cboMonthDayNumber.CheckValueSelected = Constants.EMSIDNothing Then
        cboMonthDayNumber.SelectedIndex = 0
      End If

    Catch ex As Exception
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  Private Sub cboMonthDay_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMonthDay.SelectionChangeCommitted, cboMonthDay.SelectedValueValidated, cboMonthDayNumber.SelectionChangeCommitted, cboMonthDayNumber.SelectedValueValidated

    Try
      ' Choosing in either monthly combo switches to nth-weekday mode; the guarded handler then
      ' clears rdoMonthDay.
      rdoMonthDayNumber.Checked = True
    Catch ex As Exception
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

#End Region

#Region " Member Procedures "

  Public Sub New()

    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

  End Sub

  Public Sub New(ByVal intBuilding As Integer)

    MyBase.New()

    'This call is required by the Windows Form Designer.
    InitializeComponent()

    intBuildingID = intBuilding

  End Sub

  ''' <summary>
  ''' True when dteDate's day name matches a checked weekday box, recording that name in
  ''' strEvaluateDayName; with no match the function ends without a Return and yields the Boolean
  ''' default, False.
  ''' </summary>
  Private Function Evaluate(ByVal dteDate As Date) As Boolean

    If chkDayName1.Checked AndAlso Format(dteDate, "dddd") = chkDayName1.Text Then
      strEvaluateDayName = chkDayName1.Text
      Return True
    ElseIf chkDayName2.Checked AndAlso Format(dteDate, "dddd") = chkDayName2.Text Then
      strEvaluateDayName = chkDayName2.Text
      Return True
    ElseIf chkDayName3.Checked AndAlso Format(dteDate, "dddd") = chkDayName3.Text Then
      strEvaluateDayName = chkDayName3.Text
      Return True
    ElseIf chkDayName4.Checked AndAlso Format(dteDate, "dddd") = chkDayName4.Text Then
      strEvaluateDayName = chkDayName4.Text
      Return True
    ElseIf chkDayName5.Checked AndAlso Format(dteDate, "dddd") = chkDayName5.Text Then
      strEvaluateDayName = chkDayName5.Text
      Return True
    ElseIf chkDayName6.Checked AndAlso Format(dteDate, "dddd") = chkDayName6.Text Then
      strEvaluateDayName = chkDayName6.Text
      Return True
    ElseIf chkDayName7.Checked AndAlso Format(dteDate, "dddd") = chkDayName7.Text Then
      strEvaluateDayName = chkDayName7.Text
      Return True
    End If

  End Function

  Private Sub FillForm()

    Dim dteDate As Date
    Dim dteStart As Date
    Dim intWeekDay As Integer

    Try

      ' adteDates is created only here, once per load; SelectDates empties it before each attempt.
      adteDates = New ArrayList

      ' First day of the current month, taken from the offset "today" so the week labels follow
      ' the same clock as the rest of the system.
      dteDate = DateSerial(Year(Common.Functions.GetTodayOffSet), Month(Common.Functions.GetTodayOffSet), 1)
      ' Weekday with FirstDayOfWeek.System gives 1 to 7 counted from the culture's first day of
      ' the week; a value of 1 is changed to 8 so the step back below is a full week.
      intWeekDay = Weekday(dteDate, FirstDayOfWeek.System)
      If intWeekDay = FirstDayOfWeek.Sunday Then intWeekDay = 8

      ' Steps back to the first day of the system week on or before the 1st, or one week earlier
      ' when the 1st is that first day. For example, with weeks starting Sunday and the 1st on a
      ' Wednesday (4), it steps back 3 days to a Sunday.
      dteStart = DateAdd(DateInterval.Day, (intWeekDay - 1) * -1, dteDate)

      chkDayName1.Text = Format(dteStart, "dddd")
      chkDayName2.Text = Format(DateAdd(DateInterval.Day, 1, dteStart), "dddd")
      chkDayName3.Text = Format(DateAdd(DateInterval.Day, 2, dteStart), "dddd")
      chkDayName4.Text = Format(DateAdd(DateInterval.Day, 3, dteStart), "dddd")
      chkDayName5.Text = Format(DateAdd(DateInterval.Day, 4, dteStart), "dddd")
      chkDayName6.Text = Format(DateAdd(DateInterval.Day, 5, dteStart), "dddd")
      chkDayName7.Text = Format(DateAdd(DateInterval.Day, 6, dteStart), "dddd")

      ' The combo rows use the same week order as the check boxes, so combo IDs 1 to 7 line up
      ' with chkDayName1 to chkDayName7.
      cboMonthDay.DataSource = DaysOfWeek(dteStart)
      cboMonthDay.DisplayMember = "Description"
      cboMonthDay.ValueMember = "ID"
      cboMonthDay.SelectedIndex = 0

      cboMonthDayNumber.SelectedIndex = 0

      ' Preset dates that are already locked are cleared on load without a message, unlike the
      ' DateValidated handlers.
      If TELLERA.Common.Globals.Functions.DateIsLocked(calDateStart.DateSelected) Then
        calDateStart.DateSelected = Date.MinValue
      End If

      If TELLERA.Common.Globals.Functions.DateIsLocked(calDateEnd.DateSelected) Then
        calDateEnd.DateSelected = Date.MinValue
      End If

    Catch ex As Exception
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

  End Sub

  ''' <summary>
  ''' Builds seven rows (Description = day name, ID = 1..7) for the seven days from dteDate, sorted
  ''' by ID and closed to adding or deleting rows through the view.
  ''' </summary>
  Private Function DaysOfWeek(ByVal dteDate As Date) As DataView

    Dim dtbData As New DataTable("Data")
    Dim dtvData As New DataView
    Dim drwNew As DataRow

    dtbData.Columns.Add("Description", Type.GetType("System.String"))
    dtbData.Columns.Add("ID", Type.GetType("System.Int32"))
    '-------------------------------------------
    drwNew = dtbData.NewRow
    drwNew("Description") = Format(dteDate, "dddd")
    drwNew("ID") = 1
    dtbData.Rows.Add(drwNew)

    drwNew = dtbData.NewRow
    drwNew("Description") = Format(DateAdd(DateInterval.Day, 1, dteDate), "dddd")
    drwNew("ID") = 2
    dtbData.Rows.Add(drwNew)

    drwNew = dtbData.NewRow
    drwNew("Description") = Format(DateAdd(DateInterval.Day, 2, dteDate), "dddd")
    drwNew("ID") = 3
    dtbData.Rows.Add(drwNew)

    drwNew = dtbData.NewRow
    drwNew("Description") = Format(DateAdd(DateInterval.Day, 3, dteDate), "dddd")
    drwNew("ID") = 4
    dtbData.Rows.Add(drwNew)

    drwNew = dtbData.NewRow
    drwNew("Description") = Format(DateAdd(DateInterval.Day, 4, dteDate), "dddd")
    drwNew("ID") = 5
    dtbData.Rows.Add(drwNew)

    drwNew = dtbData.NewRow
    drwNew("Description") = Format(DateAdd(DateInterval.Day, 5, dteDate), "dddd")
    drwNew("ID") = 6
    dtbData.Rows.Add(drwNew)

    drwNew = dtbData.NewRow
    drwNew("Description") = Format(DateAdd(DateInterval.Day, 6, dteDate), "dddd")
    drwNew("ID") = 7
    dtbData.Rows.Add(drwNew)

    '-------------------------------------------
    dtvData.Table = dtbData
    dtvData.Sort = "ID"
    dtvData.AllowNew = False
    dtvData.AllowDelete = False

    Return dtvData

  End Function

  ''' <summary>
  ''' Entry point for OK: validation errors thrown by ValidateFields skip straight to the Catch, so
  ''' the form stays open and the old dates are kept.
  ''' </summary>
  Private Sub SelectDates()

    Dim intDaysAway As Integer
    Dim dteProcessDate As Date
    Dim dvwHolidays As DataView

    Try

      Cursor = Cursors.WaitCursor

      btnOK.Focus()
      ValidateFields()

      ' Every attempt rebuilds the list from scratch starting at the start date.
      adteDates.Clear()
      dteProcessDate = calDateStart.DateSelected

      If rdoDaily.Checked Then
        If rdoDailyEvery.Checked Then
          Do While dteProcessDate <= calDateEnd.DateSelected
            adteDates.Add(dteProcessDate)
            ' Every N days: e.g. start Mar 1, end Mar 10, numDays 4 gives Mar 1, 5 and 9.
            dteProcessDate = DateAdd(DateInterval.Day, numDays.Value, dteProcessDate)
          Loop
        ElseIf rdoDailyEveryWeekday.Checked Then
          ' 1 Jan 1900 was a Monday, so its system weekday shows where Monday sits in the week: 1
          ' means weeks start on Monday (weekend = boxes 6 and 7), and 5 means weeks start on
          ' Thursday (weekend = boxes 3 and 4). Otherwise the boxes are assumed to run Sunday to
          ' Saturday (weekend = boxes 1 and 7).
          Dim blnSunday As Boolean = (Weekday(#1/1/1900#, FirstDayOfWeek.System) = FirstDayOfWeek.Sunday)
          Dim blnFriday As Boolean = (Weekday(#1/1/1900#, FirstDayOfWeek.System) = FirstDayOfWeek.Thursday)
          Do While dteProcessDate <= calDateEnd.DateSelected
            If blnSunday Then
              If Format(dteProcessDate, "dddd") <> chkDayName6.Text AndAlso Format(dteProcessDate, "dddd") <> chkDayName7.Text Then
                adteDates.Add(dteProcessDate)
              End If
            ElseIf blnFriday Then
              If Format(dteProcessDate, "dddd") <> chkDayName3.Text AndAlso Format(dteProcessDate, "dddd") <> chkDayName4.Text Then
                adteDates.Add(dteProcessDate)
              End If
            ElseIf Format(dteProcessDate, "dddd") <> chkDayName1.Text AndAlso Format(dteProcessDate, "dddd") <> chkDayName7.Text Then
              adteDates.Add(dteProcessDate)
            End If
            dteProcessDate = DateAdd(DateInterval.Day, 1, dteProcessDate)
          Loop
        End If
      ElseIf rdoWeekly.Checked Then
        Do While dteProcessDate <= calDateEnd.DateSelected
          ' intDaysAway is the number of days left in the displayed week from the current date,
          ' e.g. box 1 gives 6 and box 6 gives 1; box 7 leaves the previous value, which on the
          ' first pass is the default 0.
          If Format(dteProcessDate, "dddd") = chkDayName1.Text Then
            intDaysAway = 6
          ElseIf Format(dteProcessDate, "dddd") = chkDayName2.Text Then
            intDaysAway = 5
          ElseIf Format(dteProcessDate, "dddd") = chkDayName3.Text Then
            intDaysAway = 4
          ElseIf Format(dteProcessDate, "dddd") = chkDayName4.Text Then
            intDaysAway = 3
          ElseIf Format(dteProcessDate, "dddd") = chkDayName5.Text Then
            intDaysAway = 2
          ElseIf Format(dteProcessDate, "dddd") = chkDayName6.Text Then
            intDaysAway = 1
          End If
          ' Scans the rest of the current displayed week, keeping the checked weekdays that do not
          ' pass the end date.
          For intDaysCount As Integer = 0 To intDaysAway
            If Evaluate(dteProcessDate.AddDays(intDaysCount)) Then
              'check if still with in the end date
              If dteProcessDate.AddDays(intDaysCount) <= calDateEnd.DateSelected Then
                adteDates.Add(dteProcessDate.AddDays(intDaysCount))
              End If
            End If
          Next
          ' Jumps to box 1 of the week numWeeks later. For example, starting on box 3 (intDaysAway
          ' 4) with numWeeks 2 adds 14 - 2 = 12 days, landing on box 1; after that every pass
          ' starts on box 1 and adds a whole 7 * numWeeks.
          dteProcessDate = dteProcessDate.AddDays((numWeeks.Value * 7) - (6 - intDaysAway))
        Loop
      ElseIf rdoMonthly.Checked Then
        If rdoMonthDay.Checked Then
          ' Cancel aborts without closing; the cursor is reset here because Exit Sub skips the
          ' reset at the end.
          If numDayOfMonth.Value > 28 AndAlso MessageBox.Show("Some months have fewer than " & numDayOfMonth.Value & " days. For these months, the occurrence will fall on the last day of the month.", "Month Days", MessageBoxButtons.OKCancel, MessageBoxIcon.Exclamation) = DialogResult.Cancel Then
            Cursor = Cursors.Default
            Exit Sub
          End If
          ' If the chosen day has already passed in the start month, generation starts next month,
          ' e.g. start Jan 20 with day 15 gives Feb 15 first.
          If dteProcessDate.Day > numDayOfMonth.Value Then
            dteProcessDate = dteProcessDate.AddMonths(1)
          End If
          Do While dteProcessDate <= calDateEnd.DateSelected
            ' For a day beyond the month's length, it probes from the 28th for the last day of the
            ' month, e.g. day 31 in February 2024: the 29th is still February but the 1st after it
            ' is March, so Feb 29 is added.
            If numDayOfMonth.Value > 28 AndAlso numDayOfMonth.Value > Date.DaysInMonth(dteProcessDate.Year, dteProcessDate.Month) Then
              Dim dteDay As New Date(dteProcessDate.Year, dteProcessDate.Month, 28)
              Dim dteNext As Date = dteDay.AddDays(1)
              If dteNext.Month <> dteDay.Month Then
                adteDates.Add(dteDay)
              Else
                dteNext = dteDay.AddDays(2)
                If dteNext.Month <> dteDay.Month Then
                  adteDates.Add(dteDay.AddDays(1))
                Else
                  dteNext = dteDay.AddDays(3)
                  If dteNext.Month <> dteDay.Month Then
                    adteDates.Add(dteDay.AddDays(2))
                  Else
                    dteNext = dteDay.AddDays(4)
                    If dteNext.Month <> dteDay.Month Then
                      adteDates.Add(dteDay.AddDays(3))
                    End If
                  End If
                End If
              End If
            Else
              adteDates.Add(New Date(dteProcessDate.Year, dteProcessDate.Month, CInt(numDayOfMonth.Value)))
            End If
            ' The loop test uses the process date's own day, so the date just added can still pass
            ' the end date, e.g. start Jan 1, end Jan 10, day 15 adds Jan 15 and drops it here.
            If adteDates.Count > 0 AndAlso CDate(adteDates(adteDates.Count - 1)) > calDateEnd.DateSelected Then
              adteDates.RemoveAt(adteDates.Count - 1)
            End If
            ' Only the year and month of dteProcessDate feed the generated dates, so AddMonths
            ' shortening the day at a month end does not move later occurrences.
            dteProcessDate = dteProcessDate.AddMonths(numMonths.Value)
          Loop
        ElseIf rdoMonthDayNumber.Checked Then
          Do While dteProcessDate <= calDateEnd.DateSelected
            Dim blnDateExists As Boolean = False
            ' Walks forward to the next date whose day name equals the chosen weekday text; this
            ' may cross into the following month, which then becomes the month tested.
            Do While Format(dteProcessDate, "dddd") <> cboMonthDay.Text
              dteProcessDate = dteProcessDate.AddDays(1)
            Loop
            ' The nth occurrence of a weekday falls on days 7(n-1)+1 to 7n, so each case adds
            ' weeks until the date is in that band and then checks the band by looking 7, 14, 21
            ' or 28 days back. Any text other than these five literals adds nothing.
            Select Case cboMonthDayNumber.Text
              Case "first"
                If dteProcessDate.AddDays(-7).Month <> dteProcessDate.Month Then
                  blnDateExists = True
                End If
              Case "second"
                ' E.g. a month starting on Wednesday, with Friday and "second" chosen: the walk
                ' finds the 3rd, one week back is the previous month, so it moves to the 10th.
                ' Then 14 days back is the previous month and 7 days back is the same month, so
                ' the 10th is kept.
                If dteProcessDate.AddDays(-7).Month <> dteProcessDate.Month Then
                  dteProcessDate = dteProcessDate.AddDays(7)
                End If
                If dteProcessDate.AddDays(-14).Month <> dteProcessDate.Month Then
                  If dteProcessDate.AddDays(-7).Month = dteProcessDate.Month Then
                    blnDateExists = True
                  End If
                End If
              Case "third"
                ' Days 1 to 14 are pushed up to a week at a time until they reach 15 to 21; a date
                ' already past the third band is not kept.
                If dteProcessDate.AddDays(-14).Month <> dteProcessDate.Month Then
                  dteProcessDate = dteProcessDate.AddDays(7)
                End If
                If dteProcessDate.AddDays(-14).Month <> dteProcessDate.Month Then
                  dteProcessDate = dteProcessDate.AddDays(7)
                End If
                If dteProcessDate.AddDays(-21).Month <> dteProcessDate.Month Then
                  If dteProcessDate.AddDays(-14).Month = dteProcessDate.Month Then
                    blnDateExists = True
                  End If
                End If
              Case "fourth"
                ' Up to three one-week steps bring days 1 to 21 into the 22 to 28 band that the
                ' final check accepts.
                If dteProcessDate.AddDays(-21).Month <> dteProcessDate.Month Then
                  dteProcessDate = dteProcessDate.AddDays(7)
                End If
                If dteProcessDate.AddDays(-21).Month <> dteProcessDate.Month Then
                  dteProcessDate = dteProcessDate.AddDays(7)
                End If
                If dteProcessDate.AddDays(-21).Month <> dteProcessDate.Month Then
                  dteProcessDate = dteProcessDate.AddDays(7)
                End If
                If dteProcessDate.AddDays(-28).Month <> dteProcessDate.Month Then
                  If dteProcessDate.AddDays(-21).Month = dteProcessDate.Month Then
                    blnDateExists = True
                  End If
                End If
              ' Reaches the fourth occurrence like "fourth", then moves on to a fifth occurrence
              ' if one exists in the same month; a start that is already a fifth occurrence is not
              ' kept.
              Case "last"
                If dteProcessDate.AddDays(-21).Month <> dteProcessDate.Month Then
                  dteProcessDate = dteProcessDate.AddDays(7)
                End If
                If dteProcessDate.AddDays(-21).Month <> dteProcessDate.Month Then
                  dteProcessDate = dteProcessDate.AddDays(7)
                End If
                If dteProcessDate.AddDays(-21).Month <> dteProcessDate.Month Then
                  dteProcessDate = dteProcessDate.AddDays(7)
                End If
                If dteProcessDate.AddDays(-28).Month <> dteProcessDate.Month Then
                  If dteProcessDate.AddDays(-21).Month = dteProcessDate.Month Then
                    If dteProcessDate.AddDays(7).Month = dteProcessDate.Month Then
                      dteProcessDate = dteProcessDate.AddDays(7)
                      blnDateExists = True
                    Else
                      blnDateExists = True
                    End If
                  End If
                End If
            End Select
            If blnDateExists AndAlso dteProcessDate <= calDateEnd.DateSelected Then
              adteDates.Add(dteProcessDate)
            End If
            ' Restarts from the 1st of the month numMonthsDay months later, so an occurrence
            ' rejected above makes that month produce no date.
            dteProcessDate = New Date(dteProcessDate.Year, dteProcessDate.Month, 1).AddMonths(numMonthsDay.Value)
          Loop
        End If
      End If

      ' The lookup covers only the selected range and stops at the first holiday found in the
      ' list, whose Contains relies on Date equality including the time part.
      dvwHolidays = List.Holidays(intBuildingID, calDateStart.DateSelected, calDateEnd.DateSelected)
      For Each drwHoliday As DataRowView In dvwHolidays
        If adteDates.Contains(drwHoliday("Date")) Then
          blnHolidaysSelected = True
          Exit For
        End If
      Next
      dvwHolidays.Dispose()
      dvwHolidays = Nothing

      ' Success path only; the caller sees OK, and Cancel closes without setting it here.
      DialogResult = Windows.Forms.DialogResult.OK
      Close()

    Catch ex As Exception
      ' ctlSelected is set only by ValidateFields, so errors thrown elsewhere refocus whichever
      ' control failed validation last, if any.
      If Not ctlSelected Is Nothing Then
        ctlSelected.Focus()
      End If
      TELLERA.Common.Globals.Functions.ErrorHandler(ex)
    End Try

    Cursor = System.Windows.Forms.Cursors.Default

  End Sub

  ''' <summary>
  ''' Checks run in order and the first failure throws, so only one message is shown per OK press.
  ''' </summary>
  Private Sub ValidateFields()

    If calDateStart.CheckValueSelected = Nothing Then
      ctlSelected = calDateStart
      Throw New Exception("Start Date is required.", Common.Globals.Variables.TELLERAException)
    End If
    If calDateEnd.CheckValueSelected = Nothing Then
      ctlSelected = calDateEnd
      Throw New Exception("End Date is required.", Common.Globals.Variables.TELLERAException)
    End If
    ' Equal start and end dates are allowed and produce at most one date.
    If calDateEnd.DateSelected < calDateStart.DateSelected Then
      ctlSelected = calDateEnd
      Throw New Exception("End Date must be equal to or greater than the Start Date.", Common.Globals.Variables.TELLERAException)
    End If
    ' Weekly needs at least one weekday; daily and monthly do not read the check boxes.
    If rdoWeekly.Checked Then
      If Not (chkDayName1.Checked OrElse chkDayName2.Checked OrElse chkDayName3.Checked OrElse chkDayName4.Checked OrElse chkDayName5.Checked OrElse chkDayName6.Checked OrElse chkDayName7.Checked) Then
        ctlSelected = chkDayName1
        Throw New Exception("No days of the week have been selected.", Common.Globals.Variables.TELLERAException)
      End If
    End If

  End Sub

#End Region

End Class
