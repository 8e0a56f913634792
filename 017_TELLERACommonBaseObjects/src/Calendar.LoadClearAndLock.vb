' Holds the Calendar control's setup, clearing, deselection, data-loading and locking logic, all
' working on shared fields: the selected-date list adteDatesSelected, the shown intMonth and
' intYear, intBuildingID, the holiday and closure lists, and the weekend label list. LoadCalendar
' builds the weekend list before it sets today's month and year and calls SetCalendar, so later
' recolouring such as DeselectDate can tell weekend cells apart. Selected dates are passed through
' Globals.Functions.SetHolidayBuildingClosures, and the rows it returns replace the selection. The
' month and year pickers share one context menu, ctxMonthYear, which is rebuilt each time. Header
' and navigation labels can be locked by removing their handlers or disabling them.
#Region " Imports "

Imports System.Math
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports TELLERA.Common
Imports TELLERA.Common.Globals.Variables

#End Region

Partial Public Class Calendar
    Inherits UserControl

#Region " Private Methods "

    ''' <summary>
    ''' Rebuilds the shared context menu as a month picker: a "This Month" entry, a separator, then
    ''' the twelve month names in calendar order.
    ''' </summary>
    Private Sub AddMonthsToMenu()

        Dim strMonthName As String
        ' The base date only needs to fall in January, so adding 0 to 11 months walks through the
        ' months in order. Day and month are both 1, so the string converts to the same date in
        ' day-first and month-first cultures.
        Dim datTemp As Date = "1/1/2002"
        Dim intLoop As Integer

        ctxMonthYear.MenuItems.Clear()

        AddMonthMenuItem("This Month", False)
        AddMonthMenuItem("-")

        For intLoop = 0 To 11

            ' MonthName with False gives the full name, so the check below only matches when
            ' lblMonth shows the full month name.
            strMonthName = MonthName(Month(DateAdd(DateInterval.Month, intLoop, datTemp)), False)

            ' Exactly one month entry is checked, the one whose name equals the month label's
            ' text. If nothing matches, no entry is checked.
            AddMonthMenuItem(strMonthName, strMonthName = lblMonth.Text)

        Next

    End Sub

    ''' <summary>
    ''' Adds one entry to the shared menu. A "-" entry is a plain separator; every other entry is a
    ''' radio item wired to mnuYear_Click.
    ''' </summary>
    Private Sub AddYearMenuItem(ByVal strYear As String, Optional ByVal blnChecked As Boolean = False)

        ' MenuItems.Add(String) returns the new MenuItem, so the With block configures the item
        ' that was just added.
        With ctxMonthYear.MenuItems.Add(strYear)

            If Not strYear = "-" Then
                .RadioCheck = True
                .Checked = blnChecked
                AddHandler .Click, AddressOf mnuYear_Click
            End If

        End With

    End Sub

    ''' <summary>
    ''' Rebuilds the same context menu the month picker uses, so showing the year picker replaces
    ''' any month entries.
    ''' </summary>
    Private Sub AddYearsToMenu()

        Dim strYear As String
        Dim intLoop As Integer

        ctxMonthYear.MenuItems.Clear()

        AddYearMenuItem("Last Year")
        AddYearMenuItem("This Year")
        AddYearMenuItem("Next Year")
        AddYearMenuItem("-")

        For intLoop = 0 To 5

            ' The list runs forward six years from intYear, with the integer sum converted to a
            ' string. If intYear is N, the entries are N through N+5, and N itself is checked when
            ' lblYear shows N.
            strYear = (intYear + intLoop)

            AddYearMenuItem(strYear, strYear = lblYear.Text)

        Next

    End Sub

    ''' <summary>
    ''' Checks to see if any holiday/BuildingClosure dates have been created for a selected Period.Building combination.
    ''' </summary>
    ''' <returns>True/False</returns>
    ''' <remarks>Dates which are found are not included in selected date list.</remarks>
    Private Function CheckSelectedDatesBuildingClosures() As Boolean

        ' The count is taken before the list is replaced, because the comparison at the end needs
        ' the size of the original selection.
        Dim intTotalDatesSelected As Integer = adteDatesSelected.Count

        Dim dvwHolidaysBuildingClosures As DataView = Globals.Functions.SetHolidayBuildingClosures(intBuildingID, adteDatesSelected)
        ' The selection is emptied and rebuilt from the returned view's "Date" column, so it ends
        ' up holding only the dates the call gave back.
        adteDatesSelected.Clear()
        Dim drvHolidayBuildingClosure As DataRowView
        For Each drvHolidayBuildingClosure In dvwHolidaysBuildingClosures
            adteDatesSelected.Add(drvHolidayBuildingClosure("Date"))
        Next
        ' Only the dates are kept, so the view can be released here, unlike GetSelectedDates,
        ' which hands its view to the caller.
        dvwHolidaysBuildingClosures.Dispose()
        dvwHolidaysBuildingClosures = Nothing
        drvHolidayBuildingClosure = Nothing

        ' Returns True when the call gave back fewer dates than were selected. For example, 5
        ' selected and 3 returned gives True; 5 and 5 gives False.
        If intTotalDatesSelected > adteDatesSelected.Count Then Return True

        Return False

    End Function

    ''' <summary>
    ''' This overload keeps the per-day text labels and clears only the selection.
    ''' </summary>
    Public Sub ClearAllDates()

        ClearAllDates(False)

    End Sub

    Public Sub ClearAllDates(ByVal blnClearDayText As Boolean)

        '******************************************************************************************
        ' ClearAllDates - Clears the selected dates and, if requested, the day text labels.
        '******************************************************************************************

        SetMonth(True, True, True)
        ' The selection is emptied after SetMonth runs, so the list is empty whatever SetMonth
        ' leaves in it.
        adteDatesSelected.Clear()

        Dim intLoop As Integer

        If blnClearDayText Then
            ' Each stored label control is disposed, which also takes it off its parent control,
            ' before both tracking lists are emptied. Emptying the lists alone would leave the
            ' labels on screen.
            For intLoop = astcDayTextLabels.Count - 1 To 0 Step -1
                CType(astcDayTextLabels(intLoop), stcDayTextLabel).TextLabel.Dispose()
            Next
            astcDayTextLabels.Clear()
            alblDayTextLabels.Clear()
        End If

        ' Listeners are told about the change in both cases, unlike ClearAllDatesWithoutEvent.
        RaiseEvent Updated()

    End Sub

    ''' <summary>
    ''' Empties only the date list. No label colours are reset and Updated is not raised, so the
    ''' grid can still show the old selection until it is redrawn.
    ''' </summary>
    Public Sub ClearAllDatesWithoutEvent()

        adteDatesSelected.Clear()

    End Sub

    Public Sub ClearMonth()

        SetMonth(True, True)

    End Sub

    ''' <summary>
    ''' Turns a clicked day label back to its unselected look and removes its date from the
    ''' selection. The label's Tag must hold its month number and its text must start with the day
    ''' number.
    ''' </summary>
    Private Sub DeselectDate(ByRef lbl As Label)

        '******************************************************************************************
        ' DeselectDate - Deselects the passed Label.
        '******************************************************************************************

        Dim datDate As Date

        ' Build the date that needs to be changed.
        datDate = DateSerial(intYear, CType(lbl.Tag, Integer), CType(Mid(lbl.Text, 1, 2), Integer))
        If intMonth = 1 AndAlso Month(datDate) = 12 Then datDate = DateAdd(DateInterval.Year, -1, datDate)
        If intMonth = 12 AndAlso Month(datDate) = 1 Then datDate = DateAdd(DateInterval.Year, 1, datDate)

        ' Change the label.
        lbl.BackColor = SystemColors.Control
        ' Colours are compared by their string form. Holiday and closure colours fall into empty
        ' cases, so those labels keep their special foreground and only the back colour is reset.
        Select Case lbl.ForeColor.ToString
            Case BuildingClosedColor.ToString
            Case BuildingClosedColorLight.ToString
            Case HolidayColor.ToString
            Case HolidayColorLight.ToString
            Case Else
                'Controlling the greying out of the numerals of adjacent months at calendar edges
                If Not lbl.Tag = intMonth Then
                    lbl.ForeColor = SystemColors.GrayText
                Else
                    If alblWeekendLabels.Contains(lbl) Then
                        lbl.ForeColor = SystemColors.Highlight
                    Else
                        lbl.ForeColor = SystemColors.ControlText
                    End If
                End If
        End Select
        ' Removing a date that is not in the list leaves the list unchanged, so deselecting an
        ' unselected cell is harmless.
        adteDatesSelected.Remove(datDate)

    End Sub

    ''' <summary>
    ''' Only the month and year of the argument are kept; the day is ignored before SetCalendar is
    ''' called.
    ''' </summary>
    Public Sub GoToDate(ByVal dteDate As Date)

        '******************************************************************************************
        ' GoToDate - Moves the calendar to the month and year of the passed date.
        '******************************************************************************************

        intMonth = Month(dteDate)
        intYear = Year(dteDate)
        SetCalendar()

    End Sub

    ''' <summary>
    ''' Refills adteHolidays and adteClosed for the given range. A building ID of -1 still fetches
    ''' holidays, but it skips closures and does not keep the connection open.
    ''' </summary>
    Private Sub GetHolidaysBuildingClosures(ByVal dteStartDate As Date, ByVal dteEndDate As Date)

        '******************************************************************************************
        ' GetHolidaysBuildingClosures - Gets the permanent holidays and the Building Closures for the entire year being shown.
        '******************************************************************************************

        Dim dvwHolidaysBuildingClosures As DataView
        Dim drvHolidayBuildingClosure As DataRowView

        'dteStartDate is now declared by the calling Property

        ' Leave the connection open so we don't have to go back and forth for 50,000 people.
        If intBuildingID <> -1 Then DataAccessComponent.PersistConnection = True

        ' Get the dates.
        dvwHolidaysBuildingClosures = List.Holidays(intBuildingID, dteStartDate, dteEndDate)
        '03/08/12 - Holiday Form now retrieves holidays depending on a specific range of day-month-year of the holiday and operates for multiple years.
        adteHolidays.Clear()
        ' Both lists are cleared up front, so with no building (-1) the closure list ends empty
        ' rather than keeping the last building's dates.
        adteClosed.Clear()
        For Each drvHolidayBuildingClosure In dvwHolidaysBuildingClosures
            adteHolidays.Add(drvHolidayBuildingClosure("Date"))
        Next

        ' Closures are fetched only for a real building. The same variable then points at the
        ' closure view for the loop and the disposal below.
        If intBuildingID <> -1 Then
            dvwHolidaysBuildingClosures = List.BuildingClosures(intBuildingID, dteStartDate, dteEndDate)
            ' Get the dates.
            '03/08/12 - Holiday Form now retrieves holidays depending on a specific range of day-month-year of the holiday and operates for multiple years.
            For Each drvHolidayBuildingClosure In dvwHolidaysBuildingClosures
                adteClosed.Add(drvHolidayBuildingClosure("Date"))
            Next
        End If

        dvwHolidaysBuildingClosures.Dispose()
        dvwHolidaysBuildingClosures = Nothing
        drvHolidayBuildingClosure = Nothing
        ' Close our connection.
        DataAccessComponent.PersistConnection = False

    End Sub

    ''' <summary>
    ''' Searches only one level deep: direct children of pnlCalendar whose name contains
    ''' "pnlWeekDay", then their own children by exact name. The first match wins.
    ''' </summary>
    Private Function GetLabel(ByVal strLabelName As String) As LinkLabel

        '******************************************************************************************
        ' GetLabel - Gets a LinkLabel control that the user clicked on.
        '******************************************************************************************

        Dim ctlControl As Control
        Dim starControls As IEnumerator
        Dim pnlWeekDay As Panel
        Dim starWeekDays As IEnumerator
        Dim ctlTemp As Control

        Try

            ' Look through each panel holding a week day.
            starControls = pnlCalendar.Controls.GetEnumerator
            While starControls.MoveNext

                ' Get the panel holding the day.
                ctlControl = CType(starControls.Current, Control)
                ' InStr returns 0 when the text is absent, so any panel whose name contains the
                ' text at any position is searched.
                If InStr(ctlControl.Name, "pnlWeekDay") <> 0 Then

                    ' Get the name of the labels.
                    pnlWeekDay = CType(ctlControl, Panel)
                    starWeekDays = pnlWeekDay.Controls.GetEnumerator
                    While starWeekDays.MoveNext
                        ctlTemp = CType(starWeekDays.Current, Control)
                        If ctlTemp.Name = strLabelName Then Return CType(ctlTemp, LinkLabel)
                    End While

                End If
            End While

            ' Returns Nothing when no control has that name. The Catch also returns Nothing,
            ' including when the found control is not a LinkLabel and the cast fails.
            Return Nothing

        Catch

            Return Nothing

        End Try

    End Function

    ''' <summary>
    ''' Gets the dates selected.
    ''' </summary>
    ''' <returns>
    ''' A DataView containing a list of all dates selected for the Month/Year combination that are not found to be either a holiday or Building closure for the selected Building - passed.
    ''' </returns>
    ''' <remarks>Those which are found are not included in selected date list.</remarks>
    Public Function GetSelectedDates() As DataView

        '******************************************************************************************
        ' GetSelectedDates - Returns a DataView of dates selected.
        '******************************************************************************************

        Me.Cursor = Cursors.WaitCursor

        ' Same filtering as CheckSelectedDatesBuildingClosures: the selection is replaced by the
        ' dates in the returned view's "Date" column.
        Dim dvwHolidaysBuildingClosures As DataView = Globals.Functions.SetHolidayBuildingClosures(intBuildingID, adteDatesSelected)
        adteDatesSelected.Clear()
        Dim drvHolidayBuildingClosure As DataRowView
        For Each drvHolidayBuildingClosure In dvwHolidaysBuildingClosures
            adteDatesSelected.Add(drvHolidayBuildingClosure("Date"))
        Next
        drvHolidayBuildingClosure = Nothing

        Me.Cursor = Cursors.Default

        ' The view is returned without being disposed, so the caller owns it. The wait cursor is
        ' set back to the default before the return.
        Return dvwHolidaysBuildingClosures

    End Function

    ''' <summary>
    ''' Initializes the calendar to the current month and year.
    ''' </summary>
    ''' <remarks>
    ''' Initializes the building ID to -1 (wildcard) for initial date retrieval.
    ''' </remarks>
    Private Sub LoadCalendar()
        '******************************************************************************************
        ' LoadCalendar - Sets the calendar to the current month and year.
        '******************************************************************************************

        LoadWeekendLabels()
        ' LoadWeekendLabels runs first because recolouring code such as DeselectDate checks
        ' alblWeekendLabels. The month and year come from GetTodayOffSet, not the raw system
        ' clock.
        intMonth = Month(Common.Functions.GetTodayOffSet)
        intYear = Year(Common.Functions.GetTodayOffSet)
        ' -1 stands for no building: GetHolidaysBuildingClosures then loads holidays only and does
        ' not keep the connection open.
        intBuildingID = -1
        SetCalendar()

    End Sub

    ''' <summary>
    ''' Detaches (True) or attaches (False) hover, click and double-click handlers on the seven
    ''' day-name headers, the six week labels and lblSelectMonth.
    ''' </summary>
    Private Sub LockHeaders(ByVal blnLock As Boolean)

        If blnLock Then

            RemoveHandler lblDayName1.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblDayName2.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblDayName3.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblDayName4.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblDayName5.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblDayName6.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblDayName7.MouseEnter, AddressOf Label_MouseEnter

            RemoveHandler lblDayName1.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblDayName2.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblDayName3.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblDayName4.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblDayName5.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblDayName6.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblDayName7.MouseLeave, AddressOf Label_MouseLeave

            RemoveHandler lblDayName1.Click, AddressOf DayName_Click
            RemoveHandler lblDayName2.Click, AddressOf DayName_Click
            RemoveHandler lblDayName3.Click, AddressOf DayName_Click
            RemoveHandler lblDayName4.Click, AddressOf DayName_Click
            RemoveHandler lblDayName5.Click, AddressOf DayName_Click
            RemoveHandler lblDayName6.Click, AddressOf DayName_Click
            RemoveHandler lblDayName7.Click, AddressOf DayName_Click

            RemoveHandler lblDayName1.DoubleClick, AddressOf lblDayName_DoubleClick
            RemoveHandler lblDayName2.DoubleClick, AddressOf lblDayName_DoubleClick
            RemoveHandler lblDayName3.DoubleClick, AddressOf lblDayName_DoubleClick
            RemoveHandler lblDayName4.DoubleClick, AddressOf lblDayName_DoubleClick
            RemoveHandler lblDayName5.DoubleClick, AddressOf lblDayName_DoubleClick
            RemoveHandler lblDayName6.DoubleClick, AddressOf lblDayName_DoubleClick
            RemoveHandler lblDayName7.DoubleClick, AddressOf lblDayName_DoubleClick

            RemoveHandler lblWeek1.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblWeek2.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblWeek3.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblWeek4.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblWeek5.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblWeek6.MouseEnter, AddressOf Label_MouseEnter

            RemoveHandler lblWeek1.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblWeek2.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblWeek3.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblWeek4.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblWeek5.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblWeek6.MouseLeave, AddressOf Label_MouseLeave

            RemoveHandler lblWeek1.Click, AddressOf lblWeek_Click
            RemoveHandler lblWeek2.Click, AddressOf lblWeek_Click
            RemoveHandler lblWeek3.Click, AddressOf lblWeek_Click
            RemoveHandler lblWeek4.Click, AddressOf lblWeek_Click
            RemoveHandler lblWeek5.Click, AddressOf lblWeek_Click
            RemoveHandler lblWeek6.Click, AddressOf lblWeek_Click

            RemoveHandler lblWeek1.DoubleClick, AddressOf lblWeek_DoubleClick
            RemoveHandler lblWeek2.DoubleClick, AddressOf lblWeek_DoubleClick
            RemoveHandler lblWeek3.DoubleClick, AddressOf lblWeek_DoubleClick
            RemoveHandler lblWeek4.DoubleClick, AddressOf lblWeek_DoubleClick
            RemoveHandler lblWeek5.DoubleClick, AddressOf lblWeek_DoubleClick
            RemoveHandler lblWeek6.DoubleClick, AddressOf lblWeek_DoubleClick

            RemoveHandler lblSelectMonth.MouseEnter, AddressOf Label_MouseEnter
            RemoveHandler lblSelectMonth.MouseLeave, AddressOf Label_MouseLeave
            RemoveHandler lblSelectMonth.Click, AddressOf lblSelectMonth_Click
            RemoveHandler lblSelectMonth.DoubleClick, AddressOf lblSelectMonth_DoubleClick

            ' RemoveHandler on a handler that is not attached does nothing, so locking twice is
            ' harmless; the flag records that the handlers are now off.
            blnEventHandlersSet = False

        Else

            ' The flag guards against adding the handlers a second time, which would make each
            ' click or hover run its handler twice.
            If Not blnEventHandlersSet Then

                AddHandler lblDayName1.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblDayName2.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblDayName3.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblDayName4.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblDayName5.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblDayName6.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblDayName7.MouseEnter, AddressOf Label_MouseEnter

                AddHandler lblDayName1.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblDayName2.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblDayName3.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblDayName4.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblDayName5.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblDayName6.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblDayName7.MouseLeave, AddressOf Label_MouseLeave

                AddHandler lblDayName1.Click, AddressOf DayName_Click
                AddHandler lblDayName2.Click, AddressOf DayName_Click
                AddHandler lblDayName3.Click, AddressOf DayName_Click
                AddHandler lblDayName4.Click, AddressOf DayName_Click
                AddHandler lblDayName5.Click, AddressOf DayName_Click
                AddHandler lblDayName6.Click, AddressOf DayName_Click
                AddHandler lblDayName7.Click, AddressOf DayName_Click

                AddHandler lblDayName1.DoubleClick, AddressOf lblDayName_DoubleClick
                AddHandler lblDayName2.DoubleClick, AddressOf lblDayName_DoubleClick
                AddHandler lblDayName3.DoubleClick, AddressOf lblDayName_DoubleClick
                AddHandler lblDayName4.DoubleClick, AddressOf lblDayName_DoubleClick
                AddHandler lblDayName5.DoubleClick, AddressOf lblDayName_DoubleClick
                AddHandler lblDayName6.DoubleClick, AddressOf lblDayName_DoubleClick
                AddHandler lblDayName7.DoubleClick, AddressOf lblDayName_DoubleClick

                AddHandler lblWeek1.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblWeek2.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblWeek3.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblWeek4.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblWeek5.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblWeek6.MouseEnter, AddressOf Label_MouseEnter

                AddHandler lblWeek1.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblWeek2.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblWeek3.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblWeek4.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblWeek5.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblWeek6.MouseLeave, AddressOf Label_MouseLeave

                AddHandler lblWeek1.Click, AddressOf lblWeek_Click
                AddHandler lblWeek2.Click, AddressOf lblWeek_Click
                AddHandler lblWeek3.Click, AddressOf lblWeek_Click
                AddHandler lblWeek4.Click, AddressOf lblWeek_Click
                AddHandler lblWeek5.Click, AddressOf lblWeek_Click
                AddHandler lblWeek6.Click, AddressOf lblWeek_Click

                AddHandler lblWeek1.DoubleClick, AddressOf lblWeek_DoubleClick
                AddHandler lblWeek2.DoubleClick, AddressOf lblWeek_DoubleClick
                AddHandler lblWeek3.DoubleClick, AddressOf lblWeek_DoubleClick
                AddHandler lblWeek4.DoubleClick, AddressOf lblWeek_DoubleClick
                AddHandler lblWeek5.DoubleClick, AddressOf lblWeek_DoubleClick
                AddHandler lblWeek6.DoubleClick, AddressOf lblWeek_DoubleClick

                AddHandler lblSelectMonth.MouseEnter, AddressOf Label_MouseEnter
                AddHandler lblSelectMonth.MouseLeave, AddressOf Label_MouseLeave
                AddHandler lblSelectMonth.Click, AddressOf lblSelectMonth_Click
                AddHandler lblSelectMonth.DoubleClick, AddressOf lblSelectMonth_DoubleClick

                blnEventHandlersSet = True

            End If

        End If

    End Sub

    ''' <summary>
    ''' Builds the list of weekend cells from the system's first day of the week. Cells lbl01 to
    ''' lbl42 run row by row in a 6 by 7 grid, so cell number = (row - 1) * 7 + column.
    ''' </summary>
    Private Sub LoadWeekendLabels()
        Try
            alblWeekendLabels = New ArrayList

            ' 1/1/1900 is a Monday.
            blnFirstDayIsMonday = (Weekday(#1/1/1900#, FirstDayOfWeek.System) = 1)
            blnFirstDayIsThursday = (Weekday(#1/1/1900#, FirstDayOfWeek.System) = 5)
            If blnFirstDayIsMonday Then
                ' Monday-first: Saturday and Sunday are columns 6 and 7, so cells 6, 13, ... 41
                ' and 7, 14, ... 42 are listed, and those two header columns get Highlight.
                alblWeekendLabels.Add(lbl06)
                alblWeekendLabels.Add(lbl13)
                alblWeekendLabels.Add(lbl20)
                alblWeekendLabels.Add(lbl27)
                alblWeekendLabels.Add(lbl34)
                alblWeekendLabels.Add(lbl41)

                alblWeekendLabels.Add(lbl07)
                alblWeekendLabels.Add(lbl14)
                alblWeekendLabels.Add(lbl21)
                alblWeekendLabels.Add(lbl28)
                alblWeekendLabels.Add(lbl35)
                alblWeekendLabels.Add(lbl42)

                lblDayName1.ForeColor = SystemColors.ControlText
                lblDayName6.ForeColor = SystemColors.Highlight
                lblDayName7.ForeColor = SystemColors.Highlight
            ElseIf blnFirstDayIsThursday Then
                ' Thursday-first: Saturday and Sunday are columns 3 and 4 (cells 3, 10, ... 38 and
                ' 4, 11, ... 39), and headers 3 and 4 get Highlight.
                alblWeekendLabels.Add(lbl03)
                alblWeekendLabels.Add(lbl10)
                alblWeekendLabels.Add(lbl17)
                alblWeekendLabels.Add(lbl24)
                alblWeekendLabels.Add(lbl31)
                alblWeekendLabels.Add(lbl38)

                alblWeekendLabels.Add(lbl04)
                alblWeekendLabels.Add(lbl11)
                alblWeekendLabels.Add(lbl18)
                alblWeekendLabels.Add(lbl25)
                alblWeekendLabels.Add(lbl32)
                alblWeekendLabels.Add(lbl39)

                lblDayName1.ForeColor = SystemColors.ControlText
                lblDayName7.ForeColor = SystemColors.ControlText
                lblDayName3.ForeColor = SystemColors.Highlight
                lblDayName4.ForeColor = SystemColors.Highlight
            Else
                ' Any other system setting is treated as Sunday-first, with columns 1 and 7 as the
                ' weekend. Header colours are left as they are in this branch.
                alblWeekendLabels.Add(lbl01)
                alblWeekendLabels.Add(lbl08)
                alblWeekendLabels.Add(lbl15)
                alblWeekendLabels.Add(lbl22)
                alblWeekendLabels.Add(lbl29)
                alblWeekendLabels.Add(lbl36)

                alblWeekendLabels.Add(lbl07)
                alblWeekendLabels.Add(lbl14)
                alblWeekendLabels.Add(lbl21)
                alblWeekendLabels.Add(lbl28)
                alblWeekendLabels.Add(lbl35)
                alblWeekendLabels.Add(lbl42)
            End If

        Catch Ex As Exception
            Globals.Functions.ErrorHandler(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only locks the navigation; unlocking goes through LockNavigationLabels(False).
    ''' </summary>
    Public Sub LockNavigation()

        LockNavigationLabels(True)

    End Sub

    Private Sub LockNavigationLabels(ByVal blnLocked As Boolean)
        '******************************************************************************************
        ' LockNavigationLabels - Enables/disables the navigation labels.
        '******************************************************************************************

        lblForwardMonth.Enabled = Not blnLocked
        lblForwardYear.Enabled = Not blnLocked
        lblBackMonth.Enabled = Not blnLocked
        lblBackYear.Enabled = Not blnLocked
        lblMonth.Enabled = Not blnLocked
        lblYear.Enabled = Not blnLocked

        ' Processes pending window messages so the disabled look is painted before the caller
        ' carries on.
        Application.DoEvents()

    End Sub

    ''' <summary>
    ''' Desc:       Moves to the month shown on the calendar and chooses the appropriate request type.
    ''' Parms:      Timer status.
    ''' Returns:    None.
    ''' </summary>
    Private Sub NavigateToMonth(ByVal blnTimerEnabled As Boolean)

        ' The timer's state follows the argument. Passing False stops repeated navigation and
        ' changes nothing else.
        tmrNavigate.Enabled = blnTimerEnabled

        If blnTimerEnabled Then

            ' Moves by intMonthIncrement on each call. The sum is not wrapped into 1 to 12 here
            ' but passed straight to SetCalendar.
            intMonth += intMonthIncrement

            SetCalendar()
            ' Refresh and DoEvents repaint the new month at once, so each timer step is visible
            ' while the timer keeps firing.
            Me.Refresh()
            Application.DoEvents()

        End If

    End Sub

#End Region

End Class
