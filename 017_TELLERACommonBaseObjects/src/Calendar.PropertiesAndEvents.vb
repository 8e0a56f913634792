' Implements the public surface and event wiring of a month-grid calendar control: read-only state
' properties, option flags, and handlers for the 42 day labels, their paired text labels, the
' weekday and week headers, and the navigation and month/year menu labels. A day's selection state
' is read from its BackColor, where SystemColors.Control means unselected, and each day label has
' a paired text label that copies its colours. User clicks go through SelectDate, DeselectDate,
' SelectWeek, SelectDaysOfWeek or SelectMonth, then raise ManuallyUpdated and Updated. Navigation
' handlers change intMonth, intYear or intMonthIncrement before SetCalendar or NavigateToMonth
' redraws the grid.
Imports TELLERA.Common.Globals

Partial Public Class Calendar
    Inherits System.Windows.Forms.UserControl

#Region " Controls "
#End Region

#Region " Private Fields "
#End Region
#Region " Routed Events "
    ''' <summary>
    ''' Shadows hides any inherited member with the same name, so listeners must subscribe through a
    ''' Calendar reference to get these events.
    ''' </summary>
    Public Shadows Event Updated As UpdatedEventHandler
    Public Shadows Event ManuallyUpdated As ManuallyUpdatedEventHandler
#End Region
#Region " Public Variables "

#End Region
#Region " Public Properties "
    Public ReadOnly Property BuildingID(
        ) As Integer
        Get
            Return intBuildingID
        End Get
    End Property
    ''' <summary>
    ''' Returns only the first entry of the selection list. With nothing selected, Nothing converts
    ''' to the default Date value rather than a null.
    ''' </summary>
    Public ReadOnly Property DateSelected(
        ) As Date
        Get
            If adteDatesSelected.Count = 0 Then
                Return Nothing
            Else
                Return adteDatesSelected(0)
            End If
        End Get
    End Property
    ''' <summary>
    ''' Returns the field itself, so callers get the same list instance that AddDates and the click
    ''' handlers change.
    ''' </summary>
    Public ReadOnly Property DatesSelected(
        ) As ArrayList
        Get
            Return adteDatesSelected
        End Get
    End Property
    ''' <summary>
    ''' While True, the day click handlers and the header hover highlighting do nothing.
    ''' </summary>
    Public Property LockDateSelectors(
        ) As Boolean
        Get
            Return blnLockDateSelectors
        End Get
        Set(
                ByVal Value As Boolean
            )
            blnLockDateSelectors = Value
        End Set
    End Property
    Public ReadOnly Property StartDate(
        ) As Date
        Get
            Return dteStartDate
        End Get
    End Property
    Public ReadOnly Property EndDate(
        ) As Date
        Get
            Return dteEndDate
        End Get
    End Property
    Public Property SelectSingleDay(
        ) As Boolean
        Get
            Return blnSingleSelect
        End Get
        Set(
                ByVal Value As Boolean
            )
            blnSingleSelect = Value
        End Set
    End Property
    ''' <summary>
    ''' The setter stores the flag first and then passes it to LockHeaders, so the stored value and
    ''' the header state change together.
    ''' </summary>
    Public Property LockHeaderSelectors(
        ) As Boolean
        Get
            Return blnLockHeaderSelectors
        End Get
        Set(
                ByVal Value As Boolean
            )
            blnLockHeaderSelectors = Value

            LockHeaders(blnLockHeaderSelectors)
        End Set
    End Property
    Public ReadOnly Property CalendarMonth(
        ) As Integer
        Get
            Return intMonth
        End Get
    End Property
    Public ReadOnly Property CalendarYear(
        ) As Integer
        Get
            Return intYear
        End Get
    End Property
    ''' <summary>
    ''' Write-only. When set, every navigation handler below calls LockNavigationLabels(True) before
    ''' it moves the calendar.
    ''' </summary>
    Public WriteOnly Property NavigationWait(
        ) As Boolean
        Set(
                ByVal Value As Boolean
            )
            blnNavigationWait = Value
        End Set
    End Property
    Public Property CheckBookingLockDate(
        ) As Boolean
        Get
            Return blnCheckBookingLockDate
        End Get
        Set(
                ByVal Value As Boolean
            )
            blnCheckBookingLockDate = Value
        End Set
    End Property
    Public Property AllowBuildingClosedSelection(
        ) As Boolean
        Get
            Return blnAllowBuildingClosedSelection
        End Get
        Set(
                ByVal Value As Boolean
            )
            blnAllowBuildingClosedSelection = Value
        End Set
    End Property
    Public Property OverrideInitialSetup(
        ) As Boolean
        Get
            Return blnOverrideInitialSetup
        End Get
        Set(
                ByVal value As Boolean
            )
            blnOverrideInitialSetup = value
        End Set
    End Property
#End Region
#Region " DayLabel Events "
    ''' <summary>
    ''' Toggles one day. An unselected day (Control BackColor) is passed to SelectDate; any other
    ''' colour is deselected. The paired text label then takes on the day label's colours. Both
    ''' events are raised even when the selection fails.
    ''' </summary>
    Private Sub Day_Click(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles _
        lbl01.Click, lbl02.Click, lbl03.Click, lbl04.Click, lbl05.Click, lbl06.Click, lbl07.Click, _
        lbl08.Click, lbl09.Click, lbl10.Click, lbl11.Click, lbl12.Click, lbl13.Click, lbl14.Click, _
        lbl15.Click, lbl16.Click, lbl17.Click, lbl18.Click, lbl19.Click, lbl20.Click, lbl21.Click, _
        lbl22.Click, lbl23.Click, lbl24.Click, lbl25.Click, lbl26.Click, lbl27.Click, lbl28.Click, _
        lbl29.Click, lbl30.Click, lbl31.Click, lbl32.Click, lbl33.Click, lbl34.Click, lbl35.Click, _
        lbl36.Click, lbl37.Click, lbl38.Click, lbl39.Click, lbl40.Click, lbl41.Click, lbl42.Click

        Dim stcDayTextLabel As stcDayTextLabel

        ' blnViewHolidays is set by MouseDown when the hand cursor shows over a link. Because
        ' MouseDown fires before Click, a link click skips the toggle here. The flag is cleared at
        ' the end of every click.
        If Not blnLockDateSelectors And Not blnViewHolidays Then
            ' Colours are compared by their ToString text. A label whose BackColor is any other
            ' Control-like colour counts as selected.
            Select Case sender.BackColor.ToString
                Case SystemColors.Control.ToString
                    Try
                        ' A False result means the day was refused. The text label is reset to the
                        ' unselected look, and an exception explains why: closure is checked
                        ' first, otherwise the date is treated as locked.
                        If Not SelectDate(sender) Then
                            For Each stcDayTextLabel In astcDayTextLabels
                                If stcDayTextLabel.DayLabel Is sender Then
                                    stcDayTextLabel.TextLabel.ForeColor =
                                        CalendarDayTextLabelColor
                                    stcDayTextLabel.TextLabel.BackColor = sender.BackColor
                                    Exit For
                                End If
                            Next
                            If BuildingIsClosed(sender) Then
                                ' Thrown inside the Try so that the local Catch passes it to
                                ' ErrorHandler, which is how the message reaches the user.
                                ' Execution then continues to the RaiseEvent calls.
                                Throw New _
                                    Exception(Messages.BuildingClosedMessage, _
                                    Variables.TELLERAException)
                            Else
                                Throw New _
                                    Exception(Messages.DateLockedMessage(), _
                                    Variables.TELLERAException)
                            End If
                        Else
                            For Each stcDayTextLabel In astcDayTextLabels
                                If stcDayTextLabel.DayLabel Is sender Then
                                    stcDayTextLabel.TextLabel.ForeColor = _
                                        sender.ForeColor
                                    stcDayTextLabel.TextLabel.BackColor = _
                                        sender.BackColor
                                    Exit For
                                End If
                            Next
                        End If
                    Catch err As Exception
                        ErrorHandler(err)
                    End Try
                Case Else
                    DeselectDate(sender)
                    For Each stcDayTextLabel In astcDayTextLabels
                        If stcDayTextLabel.DayLabel Is sender Then
                            stcDayTextLabel.TextLabel.ForeColor = _
                                CalendarDayTextLabelColor
                            stcDayTextLabel.TextLabel.BackColor = sender.BackColor
                            Exit For
                        End If
                    Next
                End Select

            RaiseEvent ManuallyUpdated(
            )
            RaiseEvent Updated(
            )
        End If

        ' Reset unconditionally, so one hand-cursor press suppresses exactly one click.
        blnViewHolidays = False
    End Sub
    Private Sub lbl01_MouseDown(
        ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs
    ) Handles _
        lbl01.MouseDown, lbl02.MouseDown, lbl03.MouseDown, lbl04.MouseDown, lbl05.MouseDown, lbl06.MouseDown, lbl07.MouseDown, _
        lbl08.MouseDown, lbl09.MouseDown, lbl10.MouseDown, lbl11.MouseDown, lbl12.MouseDown, lbl13.MouseDown, lbl14.MouseDown, _
        lbl15.MouseDown, lbl16.MouseDown, lbl17.MouseDown, lbl18.MouseDown, lbl19.MouseDown, lbl20.MouseDown, lbl21.MouseDown, _
        lbl22.MouseDown, lbl23.MouseDown, lbl24.MouseDown, lbl25.MouseDown, lbl26.MouseDown, lbl27.MouseDown, lbl28.MouseDown, _
        lbl29.MouseDown, lbl30.MouseDown, lbl31.MouseDown, lbl32.MouseDown, lbl33.MouseDown, lbl34.MouseDown, lbl35.MouseDown, _
        lbl36.MouseDown, lbl37.MouseDown, lbl38.MouseDown, lbl39.MouseDown, lbl40.MouseDown, lbl41.MouseDown, lbl42.MouseDown

        ' Cursor.Current is the hand cursor when the press lands on a LinkLabel link area, so the
        ' following Click is treated as a holiday view and not as a selection.
        If Cursor.Current = Cursors.Hand Then blnViewHolidays = True

    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only on text labels that were attached with AddHandler. It
    ''' maps the clicked text label back to its day label through astcDayTextLabels and applies the
    ''' same select/deselect rules as Day_Click.
    ''' </summary>
    Private Sub DayText_Click(
        ByVal sender As Object, ByVal e As System.EventArgs
    )
        Dim stcDayTextLabel As stcDayTextLabel
        Dim colBackColor As Color

        If Not blnLockDateSelectors Then
            For Each stcDayTextLabel In astcDayTextLabels
                ' The text label's own colour is ignored. The day label's BackColor decides
                ' whether this is a select or a deselect.
                If stcDayTextLabel.TextLabel Is sender Then
                    colBackColor = stcDayTextLabel.DayLabel.BackColor
                    Select Case colBackColor.ToString
                        Case SystemColors.Control.ToString
                            Try
                                If Not SelectDate(stcDayTextLabel.DayLabel) Then
                                    sender.BackColor = stcDayTextLabel.DayLabel.BackColor
                                    sender.ForeColor = CalendarDayTextLabelColor
                                    If BuildingIsClosed(stcDayTextLabel.DayLabel) Then
                                        Throw New _
                                            Exception(Messages.BuildingClosedMessage, _
                                            Variables.TELLERAException)
                                    Else
                                        Throw New _
                                            Exception(Messages.DateLockedMessage(), _
                                            Variables.TELLERAException)
                                    End If
                                Else
                                    sender.BackColor = stcDayTextLabel.DayLabel.BackColor
                                    sender.ForeColor = stcDayTextLabel.DayLabel.ForeColor
                                End If
                            Catch err As Exception
                                ErrorHandler(err)
                            End Try
                        Case Else
                            DeselectDate(stcDayTextLabel.DayLabel)
                            sender.BackColor = stcDayTextLabel.DayLabel.BackColor
                            sender.ForeColor = CalendarDayTextLabelColor
                    End Select

                    ' Only one pair can match the sender, so the search stops at the first hit.
                    Exit For
                End If
            Next

            ' Raised here in the opposite order to Day_Click: Updated first, then ManuallyUpdated.
            RaiseEvent Updated(
            )
            RaiseEvent ManuallyUpdated(
            )
        End If
    End Sub
    ''' <summary>
    ''' A click on a day's link area opens the holiday view for that day. Day_Click skips the toggle
    ''' because MouseDown has already set blnViewHolidays.
    ''' </summary>
    Private Sub Day_LinkClicked(
        ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs
    ) Handles _
        lbl01.LinkClicked, lbl02.LinkClicked, lbl03.LinkClicked, lbl04.LinkClicked, lbl05.LinkClicked, lbl06.LinkClicked, lbl07.LinkClicked, _
        lbl08.LinkClicked, lbl09.LinkClicked, lbl10.LinkClicked, lbl11.LinkClicked, lbl12.LinkClicked, lbl13.LinkClicked, lbl14.LinkClicked, _
        lbl15.LinkClicked, lbl16.LinkClicked, lbl17.LinkClicked, lbl18.LinkClicked, lbl19.LinkClicked, lbl20.LinkClicked, lbl21.LinkClicked, _
        lbl22.LinkClicked, lbl23.LinkClicked, lbl24.LinkClicked, lbl25.LinkClicked, lbl26.LinkClicked, lbl27.LinkClicked, lbl28.LinkClicked, _
        lbl29.LinkClicked, lbl30.LinkClicked, lbl31.LinkClicked, lbl32.LinkClicked, lbl33.LinkClicked, lbl34.LinkClicked, lbl35.LinkClicked, _
        lbl36.LinkClicked, lbl37.LinkClicked, lbl38.LinkClicked, lbl39.LinkClicked, lbl40.LinkClicked, lbl41.LinkClicked, lbl42.LinkClicked

        ViewHolidays(sender)

    End Sub
    Private Sub Day_MouseMove(
        ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs
    ) Handles _
        lbl01.MouseMove, lbl02.MouseMove, lbl03.MouseMove, lbl04.MouseMove, lbl05.MouseMove, lbl06.MouseMove, lbl07.MouseMove, _
        lbl08.MouseMove, lbl09.MouseMove, lbl10.MouseMove, lbl11.MouseMove, lbl12.MouseMove, lbl13.MouseMove, lbl14.MouseMove, _
        lbl15.MouseMove, lbl16.MouseMove, lbl17.MouseMove, lbl18.MouseMove, lbl19.MouseMove, lbl20.MouseMove, lbl21.MouseMove, _
        lbl22.MouseMove, lbl23.MouseMove, lbl24.MouseMove, lbl25.MouseMove, lbl26.MouseMove, lbl27.MouseMove, lbl28.MouseMove, _
        lbl29.MouseMove, lbl30.MouseMove, lbl31.MouseMove, lbl32.MouseMove, lbl33.MouseMove, lbl34.MouseMove, lbl35.MouseMove, _
        lbl36.MouseMove, lbl37.MouseMove, lbl38.MouseMove, lbl39.MouseMove, lbl40.MouseMove, lbl41.MouseMove, lbl42.MouseMove

        ' Clears any hover highlight left on the header labels once the pointer is over the day
        ' grid.
        ResetCalendarHeader()

    End Sub
#End Region
#Region " Calendar Events "
    Private Sub Label_MouseEnter(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles _
        lblYear.MouseEnter, lblMonth.MouseEnter, lblSelectMonth.MouseEnter, _
        lblDayName1.MouseEnter, lblDayName2.MouseEnter, lblDayName3.MouseEnter, lblDayName4.MouseEnter, lblDayName5.MouseEnter, lblDayName6.MouseEnter, lblDayName7.MouseEnter, _
        lblWeek1.MouseEnter, lblWeek2.MouseEnter, lblWeek3.MouseEnter, lblWeek4.MouseEnter, lblWeek5.MouseEnter, lblWeek6.MouseEnter, _
        lblBackYear.MouseEnter, lblBackMonth.MouseEnter, lblForwardMonth.MouseEnter, lblForwardYear.MouseEnter

        ' When the control sits on an MDI child that is not the active child, hover highlighting
        ' is skipped. Otherwise an inactive window would react to the mouse.
        If Me.ParentForm IsNot Nothing AndAlso Me.ParentForm.MdiParent IsNot Nothing AndAlso Me.ParentForm IsNot Me.ParentForm.MdiParent.ActiveMdiChild Then
            Exit Sub
        End If

        If Not blnLockDateSelectors Then
            ResetCalendarHeader()
            ' ResetCalendarHeader runs first to clear the previously highlighted label, so only
            ' the label under the pointer is boxed and lightened.
            sender.BorderStyle = BorderStyle.FixedSingle
            sender.BackColor = SystemColors.ControlLightLight
        End If

    End Sub
    Private Sub Label_MouseLeave(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles _
        lblYear.MouseLeave, lblMonth.MouseLeave, lblSelectMonth.MouseLeave, Me.Leave, _
        lblDayName1.MouseLeave, lblDayName2.MouseLeave, lblDayName3.MouseLeave, lblDayName4.MouseLeave, lblDayName5.MouseLeave, lblDayName6.MouseLeave, lblDayName7.MouseLeave, _
        lblWeek1.MouseLeave, lblWeek2.MouseLeave, lblWeek3.MouseLeave, lblWeek4.MouseLeave, lblWeek5.MouseLeave, lblWeek6.MouseLeave, _
        lblBackYear.MouseLeave, lblBackMonth.MouseLeave, lblForwardMonth.MouseLeave, lblForwardYear.MouseLeave

        If Not blnLockDateSelectors Then
            ResetCalendarHeader()
        End If

    End Sub
    ''' <summary>
    ''' Spreads each column panel's height over six rows, one per calendar week. Example: Height 126
    ''' gives (126 - 6) / 6 = 20. The Double is converted to Integer when assigned, so 130 gives
    ''' 20.67, which becomes 21.
    ''' </summary>
    Private Sub pnlControls_Resize(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles _
        pnlWeekButtons.Resize, pnlWeekDay1.Resize, pnlWeekDay2.Resize, pnlWeekDay3.Resize, pnlWeekDay4.Resize, pnlWeekDay5.Resize, pnlWeekDay6.Resize, pnlWeekDay7.Resize
        Dim dblHeight As Double
        Dim ctlControl As Control

        dblHeight = (sender.Height - 6) / 6

        For Each ctlControl In sender.Controls
            ' Controls whose name contains "Line" and the day text labels keep their own heights.
            ' Only the row labels are stretched.
            If InStr(ctlControl.Name, "Line") = 0 Then
                If Not alblDayTextLabels.Contains(ctlControl) Then
                    ctlControl.Height = dblHeight
                End If
            End If
        Next

    End Sub
    ''' <summary>
    ''' Spreads the width over the seven weekday columns, after subtracting the fixed left column
    ''' and 8 pixels. Example: pnlDayNames width 300 with lblSelectMonth width 20 gives (300 - 28) /
    ''' 7 = 38.86, which becomes 39.
    ''' </summary>
    Private Sub pnlCalendar_Resize(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles _
        pnlDayNames.Resize, pnlCalendar.Resize
        Dim dblWidth As Double
        Dim ctlControl As Control

        If sender Is pnlDayNames Then
            dblWidth = ((pnlDayNames.Width - (lblSelectMonth.Width + 8)) / 7)
        Else
            dblWidth = ((pnlCalendar.Width - pnlWeekButtons.Width - 8) / 7)
        End If

        For Each ctlControl In sender.Controls
            ' The week-button panel and the select-month label form the fixed left column, so they
            ' keep their width.
            If ctlControl IsNot pnlWeekButtons AndAlso ctlControl IsNot lblSelectMonth Then
                If InStr(ctlControl.Name, "Line") = 0 Then
                    If Not alblDayTextLabels.Contains(ctlControl) Then
                        ctlControl.Width = dblWidth
                    End If
                End If
            End If
        Next

    End Sub
#End Region
#Region " DayName Label Events "
    ''' <summary>
    ''' A single click on a weekday header goes to SelectDaysOfWeek with its default second
    ''' argument. The double-click handler below passes True. Only ManuallyUpdated is raised here.
    ''' </summary>
    Private Sub DayName_Click(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles _
        lblDayName1.Click, lblDayName2.Click, lblDayName3.Click, lblDayName4.Click, lblDayName5.Click, lblDayName6.Click, lblDayName7.Click
        SelectDaysOfWeek(sender)
        RaiseEvent ManuallyUpdated(
        )
    End Sub
    Private Sub lblDayName_DoubleClick(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles _
        lblDayName1.DoubleClick, lblDayName2.DoubleClick, lblDayName3.DoubleClick, lblDayName4.DoubleClick, lblDayName5.DoubleClick, lblDayName6.DoubleClick, lblDayName7.DoubleClick
        SelectDaysOfWeek(sender, True)
        RaiseEvent ManuallyUpdated(
        )
    End Sub
#End Region
#Region " lblSelectMonth Label Events "
    Private Sub lblSelectMonth_Click(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles lblSelectMonth.Click
        SelectMonth()
        RaiseEvent ManuallyUpdated(
        )
    End Sub
#End Region
#Region " Week Label Events "
    ''' <summary>
    ''' Same pattern as the weekday headers: a single click uses SelectWeek's default, and a
    ''' double-click passes True.
    ''' </summary>
    Private Sub lblWeek_Click(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles _
        lblWeek1.Click, lblWeek2.Click, lblWeek3.Click, lblWeek4.Click, lblWeek5.Click, lblWeek6.Click
        SelectWeek(sender)
        RaiseEvent ManuallyUpdated(
        )
    End Sub
    Private Sub lblWeek_DoubleClick(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles _
        lblWeek1.DoubleClick, lblWeek2.DoubleClick, lblWeek3.DoubleClick, lblWeek4.DoubleClick, lblWeek5.DoubleClick, lblWeek6.DoubleClick
        SelectWeek(sender, True)
        RaiseEvent ManuallyUpdated(
        )
    End Sub
#End Region
#Region " lblBackYear Label Events "
    Private Sub lblBackYear_MouseDown(
        ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs
    ) Handles lblBackYear.MouseDown
        ' Locking comes before the change to intYear, so the labels are already locked while
        ' SetCalendar rebuilds the grid.
        If blnNavigationWait Then
            LockNavigationLabels(True)
        End If

        ' Only the year changes. The displayed month stays the same, and SetCalendar redraws from
        ' the updated intYear.
        intYear -= 1

        SetCalendar()
    End Sub
#End Region
#Region " lblForwardYear Label Events "
    Private Sub lblForwardYear_MouseDown(
        ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs
    ) Handles lblForwardYear.MouseDown
        If blnNavigationWait Then
            LockNavigationLabels(True)
        End If

        intYear += 1

        SetCalendar()
    End Sub
#End Region
#Region " Centre Label Events "
    Private Sub lblSelectMonth_DoubleClick(
       ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles lblSelectMonth.DoubleClick
        SelectMonth(True)
    End Sub
#End Region
#Region " tmrNavigate Timer Events "
    Private Sub tmrNavigate_Tick(
        ByVal sender As System.Object, ByVal e As System.EventArgs
    ) Handles tmrNavigate.Tick
        ' Passes whether the left button is still held. This lets NavigateToMonth tell a held
        ' navigation arrow from a released one on each tick.
        NavigateToMonth(MouseButtons = Windows.Forms.MouseButtons.Left)
    End Sub
#End Region
#Region " lblBackMonth Label Events "
    Private Sub lblBackMonth_MouseDown(
        ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs
    ) Handles lblBackMonth.MouseDown
        If blnNavigationWait Then
            LockNavigationLabels(True)
        End If

        ' NavigateToMonth moves by intMonthIncrement, so the increment must be set before the
        ' call. Here it is one month back.
        intMonthIncrement = -1
        NavigateToMonth(True)
    End Sub
#End Region
#Region " lblForwardMonth Label Events "
    Private Sub lblForwardMonth_MouseDown(
        ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs
    ) Handles lblForwardMonth.MouseDown
        If blnNavigationWait Then
            LockNavigationLabels(True)
        End If

        intMonthIncrement = 1
        NavigateToMonth(True)
    End Sub
#End Region
#Region " MonthYear Menu Events "
    ''' <summary>
    ''' Has no Handles clause. AddMonthMenuItem attaches it to each non-separator month item.
    ''' </summary>
    Private Sub mnuMonth_Click(
        ByVal sender As Object, ByVal e As System.EventArgs
    )
        Dim dteDate As Date
        Dim strData As String

        If blnNavigationWait Then
            LockNavigationLabels(True)
        End If

        strData = sender.text

        ' "This Month" jumps to both the month and the year of GetTodayOffSet. Other items change
        ' only the month.
        If strData = "This Month" Then
            intMonth = Month(GetTodayOffSet)
            intYear = Year(GetTodayOffSet)
        Else
            ' The menu text is joined with the year label text and parsed. For example, the item
            ' "March" plus the year label parses to the first of March, giving month 3. The parsed
            ' year is not used.
            dteDate = CDate(strData & " " & lblYear.Text)
            intMonth = Month(dteDate)
        End If

        SetCalendar()

    End Sub
    ''' <summary>
    ''' Has no Handles clause, so it runs only on menu items attached with AddHandler.
    ''' </summary>
    Private Sub mnuYear_Click(
        ByVal sender As Object, ByVal e As System.EventArgs
    )
        Dim strYear As String

        If blnNavigationWait Then
            LockNavigationLabels(True)
        End If

        strYear = sender.text

        ' The three relative captions are replaced by numeric year text from GetTodayOffSet, so
        ' the CInt below always receives a number for them. Any other caption is parsed as it
        ' stands.
        If strYear = "This Year" Then
            strYear = Year(GetTodayOffSet)
        End If
        If strYear = "Last Year" Then
            strYear = Year(DateAdd(DateInterval.Year, -1, GetTodayOffSet))
        End If
        If strYear = "Next Year" Then
            strYear = Year(DateAdd(DateInterval.Year, 1, GetTodayOffSet))
        End If

        intYear = CInt(strYear)

        SetCalendar()

    End Sub
    ''' <summary>
    ''' Opens the month or year popup menu under the label that was pressed. The menu is refilled on
    ''' each press, by AddMonthsToMenu or AddYearsToMenu.
    ''' </summary>
    Private Sub lblMonthYear_MouseDown(
        ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs
    ) Handles lblMonth.MouseDown, lblYear.MouseDown
        Dim p As System.Drawing.Point
        p = New System.Drawing.Point

        ' The MouseLeave handlers on the month, year and arrow labels are detached, so
        ' ResetCalendarHeader is not triggered by the pointer moving onto the menu. They are
        ' reattached once Show returns.
        RemoveHandler lblMonth.MouseLeave, AddressOf Label_MouseLeave
        RemoveHandler lblYear.MouseLeave, AddressOf Label_MouseLeave
        RemoveHandler lblBackMonth.MouseLeave, AddressOf Label_MouseLeave
        RemoveHandler lblForwardMonth.MouseLeave, AddressOf Label_MouseLeave
        RemoveHandler lblBackYear.MouseLeave, AddressOf Label_MouseLeave
        RemoveHandler lblForwardYear.MouseLeave, AddressOf Label_MouseLeave

        ResetCalendarHeader()

        If sender Is lblMonth Then
            p.X = 0
            ' The popup's position is relative to the label, offset upward by a fixed number of
            ' pixels: 13 for the month menu and 47 for the year menu.
            p.Y = lblMonth.Top - 13
            AddMonthsToMenu()
            ctxMonthYear.Show(lblMonth, p)
        Else
            If sender Is lblYear Then
                p.X = 0
                p.Y = lblYear.Top - 47
                AddYearsToMenu()
                ctxMonthYear.Show(lblYear, p)
            End If
        End If

        AddHandler lblMonth.MouseLeave, AddressOf Label_MouseLeave
        AddHandler lblYear.MouseLeave, AddressOf Label_MouseLeave
        AddHandler lblBackMonth.MouseLeave, AddressOf Label_MouseLeave
        AddHandler lblForwardMonth.MouseLeave, AddressOf Label_MouseLeave
        AddHandler lblBackYear.MouseLeave, AddressOf Label_MouseLeave
        AddHandler lblForwardYear.MouseLeave, AddressOf Label_MouseLeave

    End Sub
#End Region
#Region " Control Events "

    Private Sub Calendar_Load(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) _
        Handles MyBase.Load
        ' All grid setup is left to LoadCalendar, so nothing is drawn until the control is loaded.
        LoadCalendar()
    End Sub
    Private Sub Calendar_FontChanged(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles Me.FontChanged
        ' Passes the control itself to SetFont, which runs whenever the control's font changes.
        SetFont(Me)
    End Sub
    Private Sub Calendar_Resize(
        ByVal sender As Object, ByVal e As System.EventArgs
    ) Handles Me.Resize
        ' The day text labels are repositioned on every resize, since the panel resize handlers
        ' above skip them.
        SetDayTextLabels()
    End Sub
#End Region
#Region " Private Functions "
    ''' <summary>
    ''' Removes the time part with DateOnly, then goes through AddDates so one date follows the same
    ''' lock, closure and refresh rules as a batch.
    ''' </summary>
    Public Sub AddDate(
        ByVal dteDate As Date
    )
        Try
            Dim adteDates As ArrayList

            adteDates = New ArrayList

            adteDates.Add(DateOnly(dteDate))

            AddDates(adteDates)
        Catch err As Exception
            ErrorHandler(err)
        End Try
    End Sub
    ''' <summary>
    ''' Adds each date that is not already selected, not in adteClosed and not locked by
    ''' DateIsLocked. Refused dates only set a flag, so one bad date does not stop the others.
    ''' ArrayList.Contains compares exact Date values, so a date carrying a time of day does not
    ''' match a stored date-only value.
    ''' </summary>
    Public Sub AddDates(
        ByVal adteDates As ArrayList
    )
        Dim dteDate As Date
        Dim blnLockDateSelected As Boolean
        Dim blnBuildingClosedSelected As Boolean

        Try
            Cursor = Cursors.WaitCursor

            For Each dteDate In adteDates
                If Not adteDatesSelected.Contains(dteDate) Then
                    If Not adteClosed.Contains(dteDate) Then
                        If DateIsLocked(dteDate) Then
                            blnLockDateSelected = True
                        Else
                            adteDatesSelected.Add(dteDate)
                        End If
                    Else
                        blnBuildingClosedSelected = True
                    End If
                End If
            Next

            ' An increment of zero makes NavigateToMonth redraw the current month without moving,
            ' so the new selections appear.
            intMonthIncrement = 0

            NavigateToMonth(True)

            ' CheckSelectedDatesBuildingClosures runs only when no closed date has been found yet.
            ' Its result can only raise the flag, never clear it.
            If Not blnBuildingClosedSelected Then
                If CheckSelectedDatesBuildingClosures() Then blnBuildingClosedSelected = True
            End If

            ' Raised before any exception, so listeners see the dates that were accepted even when
            ' some were refused.
            RaiseEvent Updated(
            )

            ' When both kinds of refusal occur, only the locked-date message is shown.
            If blnLockDateSelected Then
                Throw New _
                    Exception(Messages.DateLockedMessageMultiple(), _
                    Variables.TELLERAException)
            ElseIf blnBuildingClosedSelected Then
                Throw New _
                    Exception(Messages.BuildingClosedMessageMultiple, _
                    Variables.TELLERAException)
            End If
        Catch err As Exception
            ErrorHandler(err)
        End Try

        ' Placed after the Try block, so the wait cursor is restored whether or not ErrorHandler
        ' reported a refusal.
        Cursor = Cursors.Default
    End Sub
#End Region
#Region " Private Sub "
    ''' <summary>
    ''' Adds one item to the shared month/year context menu. The text "-" makes a WinForms
    ''' separator, which gets no radio mark and no click handler.
    ''' </summary>
    Private Sub AddMonthMenuItem(
        ByVal strMonth As String, Optional ByVal blnChecked As Boolean = False
    )
        Dim mnuMonth As MenuItem

        mnuMonth = ctxMonthYear.MenuItems.Add(strMonth)

        If strMonth <> "-" Then
            ' RadioCheck draws the check as a radio dot, marking the single current month among
            ' the items.
            mnuMonth.RadioCheck = True
            mnuMonth.Checked = blnChecked
            AddHandler mnuMonth.Click, AddressOf mnuMonth_Click
        End If
    End Sub
#End Region

End Class
