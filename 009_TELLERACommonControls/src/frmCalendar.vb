' A pop-up month calendar dialog that lets the user pick a date and returns it through
' DateSelected with DialogResult OK. The caller sets DateSelected, the offsets and
' HolidayBuildingID before the form loads. Load copies DateSelected into dteDateCalendar, the
' month being shown, and calls SetCalendar, which rebuilds the header, the weekday initials, the
' holiday list and the 42-label day grid. The back/forward labels (auto-repeating while held), the
' month and year context menus and the Today button all either change dteDateCalendar and call
' SetCalendar again, or close the form. Clicking a day goes to SetDateSelected, which uses the
' label's colour to tell whether the day belongs to the previous or next month.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data

Friend NotInheritable Class frmCalendar

#Region "   Class Property  "
    ''' <summary>
    ''' X coordinate the form's right edge is aligned to on Load; Load subtracts the form width from
    ''' it.
    ''' </summary>
    Private intLeftOffset As Integer
    Private intTopOffset As Integer
    ''' <summary>
    ''' Either +1 or -1, set by Navigate_MouseDown and read by NavigateToMonth on each step,
    ''' including the timer's repeated steps.
    ''' </summary>
    Private intMonthIncrement As Integer
    ''' <summary>
    ''' Passed unchanged to List.Holidays; stays -1 unless the caller sets HolidayBuildingID.
    ''' </summary>
    Private intBuildingID As Integer = -1
    ''' <summary>
    ''' Holds stcHoliday values for the 42 days on the grid; GetHolidays clears and refills it on
    ''' every SetCalendar call, and it must be created before the first call.
    ''' </summary>
    Private adteHolidays As ArrayList
#End Region

#Region "  Form Properties  "

    ''' <summary>
    ''' Load reads this once to choose the month to show, so it must be set before the form is
    ''' shown; SetDateSelected and btnToday write the result back here.
    ''' </summary>
    Public Property DateSelected() As Date
        Get
            Return objDateSelected.DateSelected
        End Get
        Set(ByVal value As Date)
            objDateSelected.DateSelected = value
        End Set
    End Property

    Public Property HolidayBuildingID() As Integer
        Get
            HolidayBuildingID = intBuildingID
        End Get
        Set(ByVal Value As Integer)
            intBuildingID = Value
        End Set
    End Property

    Public WriteOnly Property LeftOffset() As Integer
        Set(ByVal Value As Integer)
            intLeftOffset = Value
        End Set
    End Property

    Public WriteOnly Property TopOffset() As Integer
        Set(ByVal Value As Integer)
            intTopOffset = Value
        End Set
    End Property

    ''' <summary>
    ''' One row from List.Holidays; several entries may share a date, and SetCalendar then joins
    ''' their descriptions in one tooltip.
    ''' </summary>
    Private Structure stcHoliday
        Dim HolidayDate As Date
        Dim Description As String
    End Structure

#End Region

#Region "  Form Events  "
    ''' <summary>
    ''' Picks today's date as given by GetTodayOffSet, whatever month is showing, and closes with
    ''' OK.
    ''' </summary>
    Private Sub btnToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnToday.Click
        Try
            Me.DateSelected = GetTodayOffSet()
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by all 42 day labels; the clicked label itself carries the information
    ''' SetDateSelected needs (its name, text and ForeColor).
    ''' </summary>
    Private Sub Day_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbl01.Click, lbl02.Click, lbl03.Click, lbl04.Click, lbl05.Click, lbl06.Click, lbl07.Click, lbl08.Click, lbl09.Click, lbl10.Click, lbl11.Click, lbl12.Click, lbl13.Click, lbl14.Click, lbl15.Click, lbl16.Click, lbl17.Click, lbl18.Click, lbl19.Click, lbl20.Click, lbl21.Click, lbl22.Click, lbl23.Click, lbl24.Click, lbl25.Click, lbl26.Click, lbl27.Click, lbl28.Click, lbl29.Click, lbl30.Click, lbl31.Click, lbl32.Click, lbl33.Click, lbl34.Click, lbl35.Click, lbl36.Click, lbl37.Click, lbl38.Click, lbl39.Click, lbl40.Click, lbl41.Click, lbl42.Click
        SetDateSelected(CType(sender, System.Windows.Forms.Label))
    End Sub

    ''' <summary>
    ''' Clears any header hover highlight when the pointer moves onto the grid, in case MouseLeave
    ''' did not fire on a header label.
    ''' </summary>
    Private Sub Day_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lbl01.MouseMove, lbl02.MouseMove, lbl03.MouseMove, lbl04.MouseMove, lbl05.MouseMove, lbl06.MouseMove, lbl07.MouseMove, lbl08.MouseMove, lbl09.MouseMove, lbl10.MouseMove, lbl11.MouseMove, lbl12.MouseMove, lbl13.MouseMove, lbl14.MouseMove, lbl15.MouseMove, lbl16.MouseMove, lbl17.MouseMove, lbl18.MouseMove, lbl19.MouseMove, lbl20.MouseMove, lbl21.MouseMove, lbl22.MouseMove, lbl23.MouseMove, lbl24.MouseMove, lbl25.MouseMove, lbl26.MouseMove, lbl27.MouseMove, lbl28.MouseMove, lbl29.MouseMove, lbl30.MouseMove, lbl31.MouseMove, lbl32.MouseMove, lbl33.MouseMove, lbl34.MouseMove, lbl35.MouseMove, lbl36.MouseMove, lbl37.MouseMove, lbl38.MouseMove, lbl39.MouseMove, lbl40.MouseMove, lbl41.MouseMove, lbl42.MouseMove
        ResetCalendarHeader()
    End Sub

    Private Sub frmCalendar_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'Position the form
            Me.Left = intLeftOffset - Me.Width
            ' With Left set to LeftOffset minus the width, the form's right edge lines up with
            ' LeftOffset; the clamp below keeps the left edge on screen when the form is wider
            ' than that offset.
            Me.Top = intTopOffset

            If Me.Left < 0 Then
                Me.Left = 0
            End If

            'If form does not fit onscreen, then reposition the popup above the button
            If (Me.Top + Me.Height) > DataAccessComponent.BaseForm.Height Then
                ' Moves the form up by its own height plus 20 pixels when its bottom would pass
                ' the base form's height.
                Me.Top = Me.Top - (Me.Height + 20)
            End If

            'Set the form defaults
            If Not TELLERASettings Is Nothing Then
                ' At 120 DPI, all day-name labels, all 42 day labels and both buttons share one
                ' 6.5-point font in the same family.
                If TELLERASettings.DPISettings = 120 Then
                    Dim objFont As New Font(lblDayName1.Font.FontFamily, 6.5!, FontStyle.Regular)
                    lblDayName1.Font = objFont
                    lblDayName2.Font = objFont
                    lblDayName3.Font = objFont
                    lblDayName4.Font = objFont
                    lblDayName5.Font = objFont
                    lblDayName6.Font = objFont
                    lblDayName7.Font = objFont

                    lbl01.Font = objFont
                    lbl02.Font = objFont
                    lbl03.Font = objFont
                    lbl04.Font = objFont
                    lbl05.Font = objFont
                    lbl06.Font = objFont
                    lbl07.Font = objFont
                    lbl08.Font = objFont
                    lbl09.Font = objFont
                    lbl10.Font = objFont
                    lbl11.Font = objFont
                    lbl12.Font = objFont
                    lbl13.Font = objFont
                    lbl14.Font = objFont
                    lbl15.Font = objFont
                    lbl16.Font = objFont
                    lbl17.Font = objFont
                    lbl18.Font = objFont
                    lbl19.Font = objFont
                    lbl20.Font = objFont
                    lbl21.Font = objFont
                    lbl22.Font = objFont
                    lbl23.Font = objFont
                    lbl24.Font = objFont
                    lbl25.Font = objFont
                    lbl26.Font = objFont
                    lbl27.Font = objFont
                    lbl28.Font = objFont
                    lbl29.Font = objFont
                    lbl30.Font = objFont
                    lbl31.Font = objFont
                    lbl32.Font = objFont
                    lbl33.Font = objFont
                    lbl34.Font = objFont
                    lbl35.Font = objFont
                    lbl36.Font = objFont
                    lbl37.Font = objFont
                    lbl38.Font = objFont
                    lbl39.Font = objFont
                    lbl40.Font = objFont
                    lbl41.Font = objFont
                    lbl42.Font = objFont

                    btnToday.Font = objFont
                    btnClose.Font = objFont
                End If
            End If

            ' GetHolidays calls Clear on this list, so it must exist before SetCalendar runs; any
            ' exception in Load ends in the empty Catch without a call to ErrorHandler.
            adteHolidays = New ArrayList
            dteDateCalendar = Me.DateSelected
            SetCalendar()

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' ResetCalendarHeader runs first, so at most one of the four header labels looks highlighted
    ''' at a time.
    ''' </summary>
    Private Sub Label_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMonth.MouseEnter, lblYear.MouseEnter, lblBack.MouseEnter, lblForward.MouseEnter
        ResetCalendarHeader()
        ' sender is typed Object, so these property sets are resolved late at run time.
        sender.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        sender.BackColor = System.Drawing.SystemColors.ControlLightLight
    End Sub

    Private Sub Label_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblMonth.MouseLeave, lblYear.MouseLeave, lblBack.MouseLeave, lblForward.MouseLeave
        ResetCalendarHeader()
    End Sub

    ''' <summary>
    ''' ctxMonthYear is one menu shared by month and year, so each press clears and rebuilds its
    ''' items before showing it.
    ''' </summary>
    Private Sub lblMonthYear_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblMonth.MouseDown, lblYear.MouseDown
        Dim p As New System.Drawing.Point
        Try
            ' While these handlers are detached, leaving a header label does not call
            ' ResetCalendarHeader; they are attached again after Show returns.
            RemoveHandler lblMonth.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblYear.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblBack.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblForward.MouseLeave, AddressOf Label_MouseLeave

            ResetCalendarHeader()
            If sender Is lblMonth Then
                p.X = 0
                ' The point is relative to the label, so the menu opens 16 pixels above its top
                ' for months and 50 pixels above for years.
                p.Y = lblMonth.Top - 16
                AddMonthsToMenu()
                Call ctxMonthYear.Show(lblMonth, p)
            ElseIf sender Is lblYear Then
                p.X = 0
                p.Y = lblYear.Top - 50
                AddYearsToMenu()
                Call ctxMonthYear.Show(lblYear, p)
            End If

            AddHandler lblMonth.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lblYear.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lblBack.MouseLeave, AddressOf Label_MouseLeave
            AddHandler lblForward.MouseLeave, AddressOf Label_MouseLeave
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' Handler for every month item added by AddMonthMenuItem; sender.text is the item's caption,
    ''' either "This Month" or a month name.
    ''' </summary>
    Private Sub mnuMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim intIncrement As Integer
            Dim d As Date
            Dim strMonth As String
            strMonth = sender.text

            ' Moves to today's month and year but keeps the day number of the month currently
            ' shown.
            If strMonth = "This Month" Then
                dteDateCalendar = DateSerial(Year(GetTodayOffSet), Month(GetTodayOffSet), DateAndTime.Day(dteDateCalendar))
            Else
                ' Builds a date from the month name and the displayed year, such as "March 2024",
                ' which gives the first of that month.
                d = strMonth & " " & lblYear.Text
                ' All three branches give the signed month distance: with dteDateCalendar at 15
                ' Nov 2023 and March 2023 picked, the same-year branch gives 3 - 11 = -8, and
                ' DateAdd moves to 15 Mar 2023.
                If Year(d) < Year(dteDateCalendar) Then
                    intIncrement = (-1 * DateDiff(DateInterval.Month, d, dteDateCalendar))
                ElseIf Year(d) > Year(dteDateCalendar) Then
                    intIncrement = DateDiff(DateInterval.Month, dteDateCalendar, d)
                Else
                    intIncrement = Month(d) - Month(dteDateCalendar)
                End If

                ' DateAdd keeps the day of month and clamps it when needed, so 31 Jan moved
                ' forward one month becomes the last day of February.
                dteDateCalendar = DateAdd(DateInterval.Month, intIncrement, dteDateCalendar)
            End If
            Call SetCalendar()
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' Handler for every year item; the relative captions are first turned into a year number based
    ''' on GetTodayOffSet.
    ''' </summary>
    Private Sub mnuYear_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Dim strYear As String
            strYear = sender.text

            If strYear = "This Year" Then
                strYear = Year(GetTodayOffSet)
            End If
            If strYear = "Last Year" Then
                strYear = Year(DateAdd(DateInterval.Year, -1, GetTodayOffSet))
            End If
            If strYear = "Next Year" Then
                strYear = Year(DateAdd(DateInterval.Year, 1, GetTodayOffSet))
            End If


            ' Both branches add (picked year - shown year) years: with 10 May 2021 shown and 2024
            ' picked, the offset is +3 and the result is 10 May 2024.
            If CInt(strYear) < Year(dteDateCalendar) Then
                dteDateCalendar = DateAdd(DateInterval.Year, -1 * (Year(dteDateCalendar) - CInt(strYear)), dteDateCalendar)
            Else
                dteDateCalendar = DateAdd(DateInterval.Year, (CInt(strYear) - Year(dteDateCalendar)), dteDateCalendar)
            End If
            Call SetCalendar()
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' One step happens at once, and the timer then repeats the step while the button is held.
    ''' </summary>
    Private Sub Navigate_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblForward.MouseDown, lblBack.MouseDown
        Try
            If sender Is lblForward Then
                intMonthIncrement = 1
            ElseIf sender Is lblBack Then
                intMonthIncrement = -1
            End If
            NavigateToMonth()
            Me.tmrNavigate.Enabled = True
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' Releasing over the same label stops the repeat; tmrNavigate_Tick also stops itself if the
    ''' button is released elsewhere.
    ''' </summary>
    Private Sub Navigate_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblForward.MouseUp, lblBack.MouseUp
        Try
            Me.tmrNavigate.Enabled = False
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    Private Sub tmrNavigate_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrNavigate.Tick
        Try
            ' Reads the current mouse button state, so the repeat continues only while the left
            ' button is still down.
            If MouseButtons = Windows.Forms.MouseButtons.Left Then
                NavigateToMonth()
            Else
                tmrNavigate.Enabled = False
            End If
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' Closes without setting DialogResult, so a caller using ShowDialog receives Cancel, not OK.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
#End Region

    ''' <summary>
    ''' Processes pending messages whenever the form paints.
    ''' </summary>
    Private Sub frmCalendar_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles MyBase.Paint
        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' A "-" caption creates a separator, which gets no check mark and no click handler.
    ''' </summary>
    Private Sub AddMonthMenuItem(ByVal strMonth As String, Optional ByVal blnChecked As Boolean = False)
        Dim mnuItem As System.Windows.Forms.MenuItem
        mnuItem = Me.ctxMonthYear.MenuItems.Add(strMonth)
        If strMonth <> "-" Then
            mnuItem.RadioCheck = True
            mnuItem.Checked = blnChecked
            AddHandler mnuItem.Click, AddressOf mnuMonth_Click
        End If
    End Sub

    ''' <summary>
    ''' Lists "This Month", a separator, then the twelve month names, checking the one equal to the
    ''' header text set by SetCalendar.
    ''' </summary>
    Private Sub AddMonthsToMenu()
        Dim strMonthName As String
        Dim intCount As Integer
        Dim d As Date
        Me.ctxMonthYear.MenuItems.Clear()

        Call AddMonthMenuItem("This Month", False)
        Call AddMonthMenuItem("-", False)

        ' Only the month part is used: adding 0 to 11 months to 1 January gives January to
        ' December in order, and 1/1 reads the same in day-first and month-first formats.
        d = "1/1/2002"
        For intCount = 0 To 11
            strMonthName = MonthName(Month(DateAdd(DateInterval.Month, intCount, d)), False)
            Call AddMonthMenuItem(strMonthName, strMonthName = Me.lblMonth.Text)
        Next
    End Sub

    ''' <summary>
    ''' Same pattern as AddMonthMenuItem, but items are wired to mnuYear_Click.
    ''' </summary>
    Private Sub AddYearMenuItem(ByVal strYear As String, Optional ByVal blnChecked As Boolean = False)
        Dim mnuItem As System.Windows.Forms.MenuItem
        mnuItem = Me.ctxMonthYear.MenuItems.Add(strYear)
        If strYear <> "-" Then
            mnuItem.RadioCheck = True
            mnuItem.Checked = blnChecked
            AddHandler mnuItem.Click, AddressOf mnuYear_Click
        End If
    End Sub

    ''' <summary>
    ''' After three relative entries and a separator, six years are listed, starting with the shown
    ''' year and running five years ahead.
    ''' </summary>
    Private Sub AddYearsToMenu()
        Dim strYear As String
        Dim intCount As Integer
        Me.ctxMonthYear.MenuItems.Clear()
        Call AddYearMenuItem("Last Year", False)
        Call AddYearMenuItem("This Year", False)
        Call AddYearMenuItem("Next Year", False)
        Call AddYearMenuItem("-", False)


        ' The first item matches lblYear after SetCalendar has run, so that item is checked;
        ' earlier years can be reached only through "Last Year".
        For intCount = 0 To 5
            strYear = CStr(Year(DateAdd(DateInterval.Year, intCount, dteDateCalendar)))
            Call AddYearMenuItem(strYear, strYear = lblYear.Text)
        Next
    End Sub

    ''' <summary>
    ''' Loads holidays for the whole visible range, including the days from the neighbouring months,
    ''' so those cells can be coloured too.
    ''' </summary>
    Private Sub GetHolidays(ByVal dteStartDate As Date, ByVal dteEndDate As Date)
        Dim drv As System.Data.DataRowView
        Dim stcHoliday As stcHoliday

        adteHolidays.Clear()
        ' Each row must convert through CDate and CStr; a row that cannot convert raises an
        ' exception that ends SetCalendar through its Catch.
        For Each drv In List.Holidays(Me.intBuildingID, dteStartDate, dteEndDate)
            stcHoliday = New stcHoliday
            stcHoliday.HolidayDate = CDate(drv("Date"))
            stcHoliday.Description = CStr(drv("Description"))
            adteHolidays.Add(stcHoliday)
        Next
    End Sub

    ''' <summary>
    ''' Searches only the direct children of pnlCalendar by exact name and returns Nothing if none
    ''' matches.
    ''' </summary>
    Private Function GetLabel(ByVal strLabelName As String) As System.Windows.Forms.Label
        Dim ctl As System.Windows.Forms.Control
        For Each ctl In Me.pnlCalendar.Controls
            If ctl.Name = strLabelName Then
                GetLabel = CType(ctl, System.Windows.Forms.Label)
                Exit Function
            End If
        Next
        GetLabel = Nothing
    End Function

    ''' <summary>
    ''' Returns all four header labels to their resting look: no border and the Control background.
    ''' </summary>
    Private Sub ResetCalendarHeader()
        Me.lblBack.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblBack.BackColor = System.Drawing.SystemColors.Control
        Me.lblMonth.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMonth.BackColor = System.Drawing.SystemColors.Control
        Me.lblYear.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblYear.BackColor = System.Drawing.SystemColors.Control
        Me.lblForward.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblForward.BackColor = System.Drawing.SystemColors.Control
    End Sub

    ''' <summary>
    ''' Fills lbl01 to lbl42 with 42 consecutive dates, starting on or before the 1st of
    ''' dteDateCalendar's month, and sets each label's colours, border and holiday tooltip.
    ''' </summary>
    Private Sub SetCalendar()

        Dim dteFirstDayOfMonth As Date
        Dim dteOffset As Date
        Dim dteLastDateOfMonth As Date
        Dim dteStartDisplay As Date
        Dim intFirstWeekdayOfMonth As Integer
        Dim dteCurrentDate As Date
        Dim intLabelNum As Integer
        Dim blnFirstWeek As Boolean
        Dim blnIsHoliday As Boolean

        'Build month header
        Try
            ' Clears the tooltips from the previous month first, because the holiday code below
            ' appends to any existing tooltip.
            Me.tipHoliday.RemoveAll()
            Me.lblMonth.Text = MonthName(Month(dteDateCalendar), False)
            Me.lblYear.Text = CStr(Year(dteDateCalendar))

            'Build weekday headers
            dteFirstDayOfMonth = DateSerial(Year(dteDateCalendar), Month(dteDateCalendar), 1)

            ' A value of 1 means the 1st falls on the system's first day of the week.
            intFirstWeekdayOfMonth = Weekday(dteFirstDayOfMonth, FirstDayOfWeek.System)
            ' Moving 1 to 8 makes the grid start a full week early, so the first row always begins
            ' in the previous month.
            If intFirstWeekdayOfMonth = 1 Then intFirstWeekdayOfMonth = 8
            ' With Sunday first, a 1st on Wednesday has weekday 4, so the grid starts 3 days
            ' earlier on Sunday.
            dteStartDisplay = DateAdd(DateInterval.Day, ((intFirstWeekdayOfMonth - 1) * -1), dteFirstDayOfMonth)

            ' Each header shows the first character of the abbreviated day name for its column,
            ' based on the grid's start date.
            lblDayName1.Text = Microsoft.VisualBasic.Left(Format(dteStartDisplay, "ddd"), 1)
            lblDayName2.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 1, dteStartDisplay), "ddd"), 1)
            lblDayName3.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 2, dteStartDisplay), "ddd"), 1)
            lblDayName4.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 3, dteStartDisplay), "ddd"), 1)
            lblDayName5.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 4, dteStartDisplay), "ddd"), 1)
            lblDayName6.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 5, dteStartDisplay), "ddd"), 1)
            lblDayName7.Text = Microsoft.VisualBasic.Left(Format(DateAdd(DateInterval.Day, 6, dteStartDisplay), "ddd"), 1)

            'Find out what the last date of the month will be.
            'Since the last day of the month can be either 28, 29, 30 or 31, keep adding 1
            'to the date until the month doesnt match.
            dteOffset = DateSerial(Year(dteDateCalendar), Month(dteDateCalendar), 28)
            Do While Month(dteOffset) = Month(dteDateCalendar)
                'The date is still in the same month, so it is the last date of the month so far.
                dteLastDateOfMonth = dteOffset
                dteOffset = DateAdd(DateInterval.Day, 1, dteOffset)
            Loop

            'Next find out the end date this calendar should display.  The current
            'month may easily not use up all the rows or spill into another month,
            'so the end date is last date of the month plus the difference between the
            'end of the month and the end of the last week of the month.
            dteLastDateOfMonth = DateAdd(DateInterval.Day, (42 - DateDiff(DateInterval.Day, dteStartDisplay, dteLastDateOfMonth, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)), dteLastDateOfMonth)


            'Now that the start and stop date are determined, set calendar
            Call GetHolidays(dteStartDisplay, dteLastDateOfMonth)
            dteCurrentDate = dteStartDisplay
            intLabelNum = 1
            blnFirstWeek = True

            ' The end date equals the start date plus 42 days, so exactly 42 labels are filled.
            ' For a 31-day month starting 3 days into the grid, DateDiff gives 33, and 31 + 42 -
            ' 33 reaches day 9 of the next month.
            Do Until dteCurrentDate = dteLastDateOfMonth
                'Assign values
                Dim objLabel As LinkLabel
                ' Label names are "lbl" plus a two-digit number, lbl01 to lbl42; each must be a
                ' LinkLabel inside pnlCalendar.
                objLabel = CType(GetLabel("lbl" & Format(intLabelNum, "00")), LinkLabel)

                ' The collection wraps this label, so Clear empties the label's own link
                ' collection before the new day number is set.
                Dim objLinkLabelCollection As New LinkLabel.LinkCollection(objLabel)
                objLinkLabelCollection.Clear()
                objLabel.Text = DateAndTime.Day(dteCurrentDate)

                'If day is equal to 1, then you must be in a different month (previous month or next month)
                'if it's the first row, then this day is in a previous month
                'if it's NOT the first row, then this day is in the next month
                If DateAndTime.Day(dteCurrentDate) = 1 And Month(dteCurrentDate) = Month(dteDateCalendar) Then blnFirstWeek = False
                ' After these two lines, blnFirstWeek is True for every cell outside the shown
                ' month, in the first row and the trailing rows alike, and False inside it.
                If DateAndTime.Day(dteCurrentDate) = 1 And Not Month(dteCurrentDate) = Month(dteDateCalendar) Then blnFirstWeek = True

                'Set Value
                If DateSerial(Year(dteCurrentDate), Month(dteCurrentDate), DateAndTime.Day(dteCurrentDate)) = DateSerial(Year(GetTodayOffSet), Month(GetTodayOffSet), DateAndTime.Day(GetTodayOffSet)) Then
                    ' Today's cell gets a border and, if narrower than 21 pixels, is widened by 2
                    ' and brought to the front so the border is not hidden.
                    objLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
                    If objLabel.Width < 21 Then
                        objLabel.Width += 2
                        objLabel.BringToFront()
                    End If
                Else
                    objLabel.BorderStyle = System.Windows.Forms.BorderStyle.None
                End If

                'Set up holidays
                blnIsHoliday = False
                ' The selected day gets the highlight background. In the shown month it keeps the
                ' holiday colour if it is a holiday; outside it, it takes the out-of-month colour
                ' that SetDateSelected reads.
                If DateSerial(Year(dteCurrentDate), Month(dteCurrentDate), DateAndTime.Day(dteCurrentDate)) = DateSerial(Year(Me.DateSelected), Month(Me.DateSelected), DateAndTime.Day(Me.DateSelected)) Then
                    ' Every holiday on this date is matched, so two holidays on one day give one
                    ' tooltip with both descriptions on separate lines.
                    For Each objHoliday As stcHoliday In adteHolidays
                        If objHoliday.HolidayDate = dteCurrentDate Then
                            blnIsHoliday = True
                            objLabel.LinkColor = HolidayColor
                            objLabel.ForeColor = HolidayColor
                            objLabel.VisitedLinkColor = HolidayColor
                            objLabel.ActiveLinkColor = HolidayColor
                            If tipHoliday.GetToolTip(objLabel) = String.Empty Then
                                tipHoliday.SetToolTip(objLabel, objHoliday.Description)
                            Else
                                tipHoliday.SetToolTip(objLabel, tipHoliday.GetToolTip(objLabel) & vbCrLf & objHoliday.Description)
                            End If
                        End If
                    Next
                    ' This ForeColor is set after the holiday loop, so it overrides the
                    ' HolidayColor set above.
                    If blnFirstWeek Then
                        objLabel.ForeColor = If(blnIsHoliday, HolidayColorLight, System.Drawing.SystemColors.GrayText)
                    ElseIf Not blnIsHoliday Then
                        objLabel.ForeColor = System.Drawing.SystemColors.HighlightText
                    End If
                    objLabel.BackColor = System.Drawing.SystemColors.Highlight
                Else
                    ' The out-of-month cells use the lighter holiday colour; SetDateSelected
                    ' relies on that colour to spot them.
                    For Each objHoliday As stcHoliday In adteHolidays
                        If objHoliday.HolidayDate = dteCurrentDate Then
                            blnIsHoliday = True
                            If blnFirstWeek Then
                                objLabel.LinkColor = HolidayColorLight
                                objLabel.ForeColor = HolidayColorLight
                                objLabel.VisitedLinkColor = HolidayColorLight
                                objLabel.ActiveLinkColor = HolidayColorLight
                            Else
                                objLabel.LinkColor = HolidayColor
                                objLabel.ForeColor = HolidayColor
                                objLabel.VisitedLinkColor = HolidayColor
                                objLabel.ActiveLinkColor = HolidayColor
                            End If
                            If tipHoliday.GetToolTip(objLabel) = String.Empty Then
                                tipHoliday.SetToolTip(objLabel, objHoliday.Description)
                            Else
                                tipHoliday.SetToolTip(objLabel, tipHoliday.GetToolTip(objLabel) & vbCrLf & objHoliday.Description)
                            End If
                        End If
                    Next
                    ' Colours that SetDateSelected reads: GrayText marks a plain out-of-month day,
                    ' ControlText a plain in-month day.
                    If Not blnIsHoliday Then
                        If blnFirstWeek Then
                            objLabel.ForeColor = System.Drawing.SystemColors.GrayText
                        Else
                            objLabel.ForeColor = System.Drawing.SystemColors.ControlText
                        End If
                    End If
                    objLabel.BackColor = System.Drawing.SystemColors.Window
                End If

                'Increment
                dteCurrentDate = DateAdd(DateInterval.Day, 1, dteCurrentDate)
                intLabelNum = intLabelNum + 1
            Loop

        Catch objException As Exception
            ErrorHandler(objException)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the label's colour to decide the month: GrayText or HolidayColorLight means an adjacent
    ''' month, chosen by the grid row.
    ''' </summary>
    Private Sub SetDateSelected(ByVal lblDay As System.Windows.Forms.Label)
        Try
            Select Case lblDay.ForeColor.ToString
                Case System.Drawing.SystemColors.GrayText.ToString, HolidayColorLight.ToString
                    ' Labels 1 to 7 form the first row, which can only hold previous-month days;
                    ' any later grey label belongs to the next month. With March shown, a grey
                    ' "27" on lbl03 gives 27 February, and a grey "5" on lbl40 gives 5 April.
                    If CInt(Microsoft.VisualBasic.Right(lblDay.Name, 2)) <= 7 Then
                        dteDateCalendar = DateAdd(DateInterval.Month, -1, dteDateCalendar)
                    Else
                        dteDateCalendar = DateAdd(DateInterval.Month, 1, dteDateCalendar)
                    End If
            End Select

            ' The day comes from the label text, so the month shift above only has to land in the
            ' right month, whatever day DateAdd leaves.
            Me.DateSelected = DateSerial(Year(dteDateCalendar), Month(dteDateCalendar), CInt(lblDay.Text))

            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

    ''' <summary>
    ''' Shared by the first step on mouse down and every timer tick.
    ''' </summary>
    Private Sub NavigateToMonth()
        Try
            dteDateCalendar = DateAdd(DateInterval.Month, intMonthIncrement, dteDateCalendar)
            Call SetCalendar()
            ' Repaints right away so each month shows while the timer keeps stepping.
            Me.Refresh()
            Application.DoEvents()
        Catch objException As Exception
            ErrorHandler(objException)
        End Try
    End Sub

End Class
