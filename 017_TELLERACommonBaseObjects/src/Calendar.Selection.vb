' Handles selecting and deselecting days in the calendar control's grid of day cells. Each cell is
' a label inside a "pnlWeekDay" panel of pnlCalendar: its Tag holds its month number and the first
' two characters of its Text hold its day. SelectDate is the single path that validates a cell,
' adds its date to adteDatesSelected and recolours it and its companion text label in
' astcDayTextLabels. The bulk selectors (week row, weekday column, whole month) call SelectDate on
' each cell in scope and record each failure as a lock or a closure. They then raise Updated once
' and throw a single exception, which their Catch passes to Functions.ErrorHandler. RemoveDates
' does the reverse for a list of dates, and SetBuildingDates rebuilds the grid for another
' building and compares the selection count before and after.
Imports TELLERA.Common.Globals

Partial Public Class Calendar
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

#End Region

#Region " Private members "

    'click data

    'labels that are normally grey but turned to TELLERA red

#End Region

#Region " Methods "

    ''' <summary>
    ''' For each date, scans every weekday panel for the day cell whose month, year and day all
    ''' match. It deselects that cell, resets its companion text label and drops the date from
    ''' adteDatesSelected. Updated is raised once, after all dates are handled, even if nothing
    ''' matched.
    ''' </summary>
    Public Sub RemoveDates(ByVal adteDates As ArrayList)

        For Each dteNext As Date In adteDates
            For Each ctlNext As Control In Me.pnlCalendar.Controls
                ' InStr returns a position, so any nonzero result counts as True; the third
                ' argument 0 asks for a binary, case-sensitive comparison.
                If InStr(ctlNext.Name, "pnlWeekDay", 0) Then
                    Dim pnlNext As Panel = CType(ctlNext, Panel)
                    For Each ctlNext2 As Control In pnlNext.Controls
                        ' Line controls and the companion text labels share the panels with the
                        ' day cells, so both are skipped here.
                        If InStr(ctlNext2.Name, "Line") = 0 AndAlso alblDayTextLabels.Contains(ctlNext2) = False Then
                            ' The year comes from LabelYear, so a December cell shown beside
                            ' January matches a date in the year before intYear.
                            If Month(dteNext) = ctlNext2.Tag AndAlso DateAndTime.Year(dteNext) = LabelYear(ctlNext2) Then
                                ' The day is read from the first two characters of the cell's
                                ' text, so a cell whose text begins "14" matches the 14th.
                                If DateAndTime.Day(dteNext) = CInt(Mid(ctlNext2.Text, 1, 2)) Then
                                    DeselectDate(ctlNext2)
                                    For Each stcNext As stcDayTextLabel In astcDayTextLabels
                                        If stcNext.DayLabel Is ctlNext2 Then
                                            stcNext.TextLabel.ForeColor = Me.CalendarDayTextLabelColor
                                            stcNext.TextLabel.BackColor = stcNext.DayLabel.BackColor
                                            Exit For
                                        End If
                                    Next
                                    ' Leaves only this panel's control loop; the remaining weekday
                                    ' panels are still scanned for the same date.
                                    Exit For
                                End If
                            End If
                        End If
                    Next

                    ' Runs once per weekday panel for the same date. The Contains check makes
                    ' every pass after the first do nothing. Because matching is by Date equality,
                    ' a date that carries a time of day will not match the midnight dates
                    ' SelectDate stores.
                    With adteDatesSelected
                        If .Contains(dteNext) Then .Remove(dteNext)
                    End With

                End If
            Next
        Next

        RaiseEvent Updated()

    End Sub

    ''' <summary>
    ''' The year of a day cell's month. The grid also shows days of the months before and after, so
    ''' a December cell beside January is in the year before, and a January cell beside December in
    ''' the year after.
    ''' </summary>
    Private Function LabelYear(ByVal ctl As Control) As Integer
        ' When the grid shows January, a cell tagged 12 belongs to intYear - 1.
        If Me.intMonth = 1 AndAlso CInt(ctl.Tag) = 12 Then Return intYear - 1
        ' When the grid shows December, a cell tagged 1 belongs to intYear + 1.
        If Me.intMonth = 12 AndAlso CInt(ctl.Tag) = 1 Then Return intYear + 1
        Return intYear
    End Function

    ''' <summary>
    ''' Puts every month and year navigation label, week-row label, the select-month label and all
    ''' seven day-name labels back to no border and the standard control background, undoing any
    ''' highlight set on them.
    ''' </summary>
    Private Sub ResetCalendarHeader()

        With lblBackMonth
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblBackYear
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblMonth
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblYear
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblForwardMonth
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblForwardYear
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblWeek1
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblWeek2
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblWeek3
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblWeek4
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblWeek5
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblWeek6
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblSelectMonth
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblDayName1
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblDayName2
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblDayName3
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblDayName4
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblDayName5
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblDayName6
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

        With lblDayName7
            .BorderStyle = BorderStyle.None
            .BackColor = SystemColors.Control
        End With

    End Sub

    ''' <summary>
    ''' Selects the specified date.
    ''' </summary>
    ''' <param name="lbl">Calendar day label</param>
    ''' <returns>Returns true if successful. Returns false if the specified date is invalid, such as a day in which the building is closed or booking deadline date has passed.</returns>
    ''' <remarks>New feature: Single date selection will de-select previously selected date. In older versions of this control, previously selected dates are maintained until the deselect or deselect-all function is activated.</remarks>
    Private Function SelectDate(ByRef lbl As Label) As Boolean

        ' Passes False for the header flag; the bulk selectors call the two-argument form with
        ' True.
        Return SelectDate(lbl, False)

    End Function

    ''' <summary>
    ''' In single-select mode, first clears the previously selected cell and its text label. It then
    ''' records lbl as the new single selection before the date is validated, so lblSingleSelect
    ''' points at lbl even when this call returns False. It returns False and changes nothing
    ''' further for a closed day (unless closed days are allowed) or for a locked date.
    ''' </summary>
    Private Function SelectDate(ByRef lbl As Label, ByVal blnHeaderClicked As Boolean) As Boolean

        If blnSingleSelect = True Then
            'single date selection was made
            If Not (lblSingleSelect Is Nothing) Then
                'unselect previous date
                DeselectDate(lblSingleSelect)
                For Each stcNext As stcDayTextLabel In astcDayTextLabels
                    If stcNext.DayLabel Is lblSingleSelect Then
                        stcNext.TextLabel.ForeColor = Me.CalendarDayTextLabelColor
                        stcNext.TextLabel.BackColor = stcNext.DayLabel.BackColor
                        Exit For
                    End If
                Next
            End If
            'set the latest selection ready for the next time a selection is made
            lblSingleSelect = lbl
        End If

        ' The year is always intYear at first and is corrected below for adjacent-month cells. For
        ' example, while showing January, a cell tagged 12 with text "30" becomes 30 December of
        ' intYear, then moves back one year.
        Dim dteThisDay As DateTime = DateSerial(intYear, lbl.Tag, CInt(Mid(lbl.Text, 1, 2)))
        ' A closed day is recognised only by its text colour matching either closure colour,
        ' compared as colour strings. blnAllowBuildingClosedSelection bypasses this check
        ' entirely.
        If Me.blnAllowBuildingClosedSelection OrElse (lbl.ForeColor.ToString <> Variables.BuildingClosedColor.ToString AndAlso lbl.ForeColor.ToString <> Variables.BuildingClosedColorLight.ToString) Then
            If Me.intMonth = 1 AndAlso Month(dteThisDay) = 12 Then
                dteThisDay = DateAdd(DateInterval.Year, -1, dteThisDay)
            End If
            If Me.intMonth = 12 AndAlso Month(dteThisDay) = 1 Then
                dteThisDay = DateAdd(DateInterval.Year, 1, dteThisDay)
            End If
            'select date normally, unless the date selected is after the deadline
            If Me.blnCheckBookingLockDate AndAlso Functions.DateIsLocked(dteThisDay) Then
                ' Reached only when blnCheckBookingLockDate is set; the list and the colours are
                ' left unchanged.
                Return False
            Else
                ' The Contains check keeps the list free of duplicates when the same cell is
                ' selected twice.
                If Not adteDatesSelected.Contains(dteThisDay) Then adteDatesSelected.Add(dteThisDay)
                ' Cells of the shown month use the active caption colours and adjacent-month cells
                ' the inactive ones, so the two stay distinguishable once selected.
                If lbl.Tag = intMonth Then
                    lbl.BackColor = SystemColors.ActiveCaption
                    lbl.ForeColor = SystemColors.ActiveCaptionText
                Else
                    lbl.BackColor = SystemColors.InactiveCaption
                    lbl.ForeColor = SystemColors.InactiveCaptionText
                End If

                ' No Exit For here, so every entry that pairs with this cell gets the cell's new
                ' colours.
                If Me.astcDayTextLabels.Count > 0 Then
                    For Each stcNext As stcDayTextLabel In Me.astcDayTextLabels
                        If stcNext.DayLabel Is lbl Then
                            stcNext.TextLabel.ForeColor = lbl.ForeColor
                            stcNext.TextLabel.BackColor = lbl.BackColor
                        End If
                    Next
                End If

                Return True
            End If
        Else
            ' A closed cell is left untouched: nothing is added and no colours change.
            Return False
        End If

    End Function

    ''' <summary>
    ''' Selects only cells of the shown month in the column.
    ''' </summary>
    Private Sub SelectDaysOfWeek(ByRef lbl As Label)
        SelectDaysOfWeek(lbl, False)
    End Sub

    ''' <summary>
    ''' Selects the column of cells in panel pnlWeekDay n, where n is the last character of the
    ''' clicked label's name. If no panel has that name, pnlNext stays Nothing and the loop at the
    ''' For Each throws; the Catch passes that to Functions.ErrorHandler.
    ''' </summary>
    Private Sub SelectDaysOfWeek(ByRef lbl As Label, ByVal blnSelectAdjacentMonths As Boolean)

        Try
            ' Mid from the last position yields one character, so only single-digit panel numbers
            ' can be addressed; a name ending in 3 selects pnlWeekDay3.
            Dim intRow As Integer = CInt(Mid(lbl.Name, lbl.Name.Length))
            Dim blnLockedErrorOccurred As Boolean
            Dim blnClosureErrorOccurred As Boolean
            Dim pnlNext As Panel = Nothing

            For Each ctlNext As Control In Me.pnlCalendar.Controls
                If ctlNext.Name = "pnlWeekDay" & intRow Then
                    pnlNext = CType(ctlNext, Panel) : Exit For
                End If
            Next

            For Each ctlNext2 As Control In pnlNext.Controls

                If InStr(ctlNext2.Name, "Line") = 0 AndAlso alblDayTextLabels.Contains(ctlNext2) = False Then

                    ' Adjacent-month cells are included only when blnSelectAdjacentMonths is True.
                    If ctlNext2.Tag = Me.intMonth OrElse blnSelectAdjacentMonths Then
                        If Not SelectDate(ctlNext2, True) Then

                            ' A failure is counted as a closure when the cell shows a closure
                            ' colour and as a lock otherwise. When closed days are allowed, closed
                            ' cells do not fail at all.
                            If BuildingIsClosed(ctlNext2) Then
                                blnClosureErrorOccurred = True
                            Else
                                blnLockedErrorOccurred = True
                            End If

                        End If
                    End If
                End If
            Next

            ' Raised before any exception, so listeners see the dates that were selected even when
            ' some failed.
            RaiseEvent Updated()

            ' Only one exception is thrown per call, and a lock failure takes precedence over a
            ' closure failure in the message.
            If blnLockedErrorOccurred Then
                Throw New Exception(Messages.DateLockedMessageMultiple, Variables.TELLERAException)
            ElseIf blnClosureErrorOccurred Then
                Throw New Exception(Messages.BuildingClosedMessageMultiple, Variables.TELLERAException)
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Function BuildingIsClosed(ByVal lbl As System.Windows.Forms.Label) As Boolean

        ' With no match the function reaches End Function and returns the default False.
        If lbl.ForeColor.ToString = Variables.BuildingClosedColor.ToString OrElse lbl.ForeColor.ToString = Variables.BuildingClosedColorLight.ToString Then Return True

    End Function

    Private Sub SelectMonth(ByVal blnIncludeWeekends As Boolean)
        ' Selects the shown month's cells and skips weekend cells unless blnIncludeWeekends is
        ' True.
        SetMonth(False, blnIncludeWeekends)
    End Sub

    Private Sub SelectMonth()
        SetMonth(False, False)
    End Sub

    Private Sub SetMonth(ByVal blnDeselect As Boolean, ByVal blnIncludeWeekends As Boolean)
        SetMonth(blnDeselect, blnIncludeWeekends, False)
    End Sub

    ''' <summary>
    ''' Walks every day cell in every weekday panel. Deselect mode clears each cell in scope and
    ''' resets its text label, ignoring the weekend flag. Select mode passes each eligible cell to
    ''' SelectDate and collects failures as in SelectDaysOfWeek.
    ''' </summary>
    Private Sub SetMonth(ByVal blnDeselect As Boolean, ByVal blnIncludeWeekends As Boolean, ByVal blnIncludeAdjacentMonths As Boolean)
        'deselect/select all current month (only selectable dates) in current calendar
        Try
            Dim blnLockedErrorOccurred As Boolean
            Dim blnClosureErrorOccurred As Boolean

            For Each pnlNext As Control In Me.pnlCalendar.Controls
                If InStr(pnlNext.Name, "pnlWeekDay") Then
                    For Each ctlNext As Control In CType(pnlNext, Panel).Controls
                        If InStr(ctlNext.Name, "Line") = 0 AndAlso alblDayTextLabels.Contains(ctlNext) = False Then
                            ' With blnIncludeAdjacentMonths every cell in the grid is in scope,
                            ' whatever its month tag.
                            If ctlNext.Tag = Me.intMonth OrElse blnIncludeAdjacentMonths Then
                                If blnDeselect Then
                                    DeselectDate(ctlNext)
                                    For Each stcNext As stcDayTextLabel In astcDayTextLabels
                                        If stcNext.DayLabel Is ctlNext Then
                                            stcNext.TextLabel.ForeColor = Me.CalendarDayTextLabelColor
                                            stcNext.TextLabel.BackColor = stcNext.DayLabel.BackColor
                                            Exit For
                                        End If
                                    Next
                                Else
                                    ' Weekend cells are skipped only when both flags are False;
                                    ' for example, weekends False with adjacent months True still
                                    ' selects the weekend cells.
                                    If blnIncludeWeekends OrElse blnIncludeAdjacentMonths OrElse (blnIncludeWeekends = False AndAlso Not alblWeekendLabels.Contains(ctlNext)) Then
                                        If Not SelectDate(CType(ctlNext, Windows.Forms.Label), True) Then
                                            If BuildingIsClosed(ctlNext) Then
                                                blnClosureErrorOccurred = True
                                            Else
                                                blnLockedErrorOccurred = True
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next

            ' Raised before the error is thrown, so the successful part of the selection is
            ' reported.
            RaiseEvent Updated()

            If blnLockedErrorOccurred Then
                Throw New Exception(Messages.DateLockedMessageMultiple, Variables.TELLERAException)
            ElseIf blnClosureErrorOccurred Then
                Throw New Exception(Messages.BuildingClosedMessageMultiple, Variables.TELLERAException)
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SelectWeek(ByRef lbl As Label)

        ' Selects only the weekdays of the row.
        SelectWeek(lbl, False)

    End Sub

    ''' <summary>
    ''' Selects a row of the grid. The clicked label's last character picks row r, whose cells are
    ''' numbered (r-1)*7+1 to r*7 out of 42. The first-day setting decides which two of the seven
    ''' positions count as weekend. Cells whose number is in the list are selected, with no month
    ''' check, so a row crossing a month boundary also selects the adjacent-month days.
    ''' </summary>
    Private Sub SelectWeek(ByRef lbl As Label, ByVal blnSelectWeekends As Boolean)

        Try
            Dim alngDayOfWeek As New ArrayList() ' may be adjusted for different country calendar settings (start Monday, etc)
            Dim pnlNext As Panel
            ' Any last character other than 1 to 6 leaves the list empty, so nothing is selected,
            ' but Updated is still raised.
            Dim strText As String = Mid(lbl.Name, lbl.Name.Length)
            Dim blnLockedError As Boolean
            Dim blnClosureError As Boolean

            If strText = CStr(1) Then
                ' Monday first: positions 1 to 5 are weekdays and 6 and 7 the weekend. Row 1 gives
                ' cells 1 to 5, plus 6 and 7 with weekends.
                If Me.blnFirstDayIsMonday Then
                    alngDayOfWeek.Add(1)
                    alngDayOfWeek.Add(2)
                    alngDayOfWeek.Add(3)
                    alngDayOfWeek.Add(4)
                    alngDayOfWeek.Add(5)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(6)
                        alngDayOfWeek.Add(7)
                    End If
                ElseIf Me.blnFirstDayIsThursday Then
                    alngDayOfWeek.Add(1)
                    alngDayOfWeek.Add(2)
                    alngDayOfWeek.Add(5)
                    alngDayOfWeek.Add(6)
                    alngDayOfWeek.Add(7)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(3)
                        alngDayOfWeek.Add(4)
                    End If
                Else
                    alngDayOfWeek.Add(2)
                    alngDayOfWeek.Add(3)
                    alngDayOfWeek.Add(4)
                    alngDayOfWeek.Add(5)
                    alngDayOfWeek.Add(6)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(1)
                        alngDayOfWeek.Add(7)
                    End If
                End If
            ElseIf strText = CStr(2) Then
                ' Same pattern offset by 7: row 2, Monday first, gives cells 8 to 12, plus 13 and
                ' 14 with weekends.
                If Me.blnFirstDayIsMonday Then
                    alngDayOfWeek.Add(8)
                    alngDayOfWeek.Add(9)
                    alngDayOfWeek.Add(10)
                    alngDayOfWeek.Add(11)
                    alngDayOfWeek.Add(12)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(13)
                        alngDayOfWeek.Add(14)
                    End If
                ElseIf Me.blnFirstDayIsThursday Then
                    alngDayOfWeek.Add(8)
                    alngDayOfWeek.Add(9)
                    alngDayOfWeek.Add(12)
                    alngDayOfWeek.Add(13)
                    alngDayOfWeek.Add(14)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(10)
                        alngDayOfWeek.Add(11)
                    End If
                Else
                    alngDayOfWeek.Add(9)
                    alngDayOfWeek.Add(10)
                    alngDayOfWeek.Add(11)
                    alngDayOfWeek.Add(12)
                    alngDayOfWeek.Add(13)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(8)
                        alngDayOfWeek.Add(14)
                    End If
                End If
            ElseIf strText = CStr(3) Then
                If Me.blnFirstDayIsMonday Then
                    alngDayOfWeek.Add(15)
                    alngDayOfWeek.Add(16)
                    alngDayOfWeek.Add(17)
                    alngDayOfWeek.Add(18)
                    alngDayOfWeek.Add(19)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(20)
                        alngDayOfWeek.Add(21)
                    End If
                ElseIf Me.blnFirstDayIsThursday Then
                    alngDayOfWeek.Add(15)
                    alngDayOfWeek.Add(16)
                    alngDayOfWeek.Add(19)
                    alngDayOfWeek.Add(20)
                    alngDayOfWeek.Add(21)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(17)
                        alngDayOfWeek.Add(18)
                    End If
                Else
                    alngDayOfWeek.Add(16)
                    alngDayOfWeek.Add(17)
                    alngDayOfWeek.Add(18)
                    alngDayOfWeek.Add(19)
                    alngDayOfWeek.Add(20)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(15)
                        alngDayOfWeek.Add(21)
                    End If
                End If
            ElseIf strText = CStr(4) Then
                If Me.blnFirstDayIsMonday Then
                    alngDayOfWeek.Add(22)
                    alngDayOfWeek.Add(23)
                    alngDayOfWeek.Add(24)
                    alngDayOfWeek.Add(25)
                    alngDayOfWeek.Add(26)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(27)
                        alngDayOfWeek.Add(28)
                    End If
                ElseIf Me.blnFirstDayIsThursday Then
                    alngDayOfWeek.Add(22)
                    alngDayOfWeek.Add(23)
                    alngDayOfWeek.Add(26)
                    alngDayOfWeek.Add(27)
                    alngDayOfWeek.Add(28)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(24)
                        alngDayOfWeek.Add(25)
                    End If
                Else
                    alngDayOfWeek.Add(23)
                    alngDayOfWeek.Add(24)
                    alngDayOfWeek.Add(25)
                    alngDayOfWeek.Add(26)
                    alngDayOfWeek.Add(27)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(22)
                        alngDayOfWeek.Add(28)
                    End If
                End If
            ElseIf strText = CStr(5) Then
                If Me.blnFirstDayIsMonday Then
                    alngDayOfWeek.Add(29)
                    alngDayOfWeek.Add(30)
                    alngDayOfWeek.Add(31)
                    alngDayOfWeek.Add(32)
                    alngDayOfWeek.Add(33)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(34)
                        alngDayOfWeek.Add(35)
                    End If
                ElseIf Me.blnFirstDayIsThursday Then
                    alngDayOfWeek.Add(29)
                    alngDayOfWeek.Add(30)
                    alngDayOfWeek.Add(33)
                    alngDayOfWeek.Add(34)
                    alngDayOfWeek.Add(35)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(31)
                        alngDayOfWeek.Add(32)
                    End If
                Else
                    alngDayOfWeek.Add(30)
                    alngDayOfWeek.Add(31)
                    alngDayOfWeek.Add(32)
                    alngDayOfWeek.Add(33)
                    alngDayOfWeek.Add(34)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(29)
                        alngDayOfWeek.Add(35)
                    End If
                End If
            ElseIf strText = CStr(6) Then
                If Me.blnFirstDayIsMonday Then
                    alngDayOfWeek.Add(36)
                    alngDayOfWeek.Add(37)
                    alngDayOfWeek.Add(38)
                    alngDayOfWeek.Add(39)
                    alngDayOfWeek.Add(40)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(41)
                        alngDayOfWeek.Add(42)
                    End If
                ElseIf Me.blnFirstDayIsThursday Then
                    alngDayOfWeek.Add(36)
                    alngDayOfWeek.Add(37)
                    alngDayOfWeek.Add(40)
                    alngDayOfWeek.Add(41)
                    alngDayOfWeek.Add(42)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(38)
                        alngDayOfWeek.Add(39)
                    End If
                Else
                    alngDayOfWeek.Add(37)
                    alngDayOfWeek.Add(38)
                    alngDayOfWeek.Add(39)
                    alngDayOfWeek.Add(40)
                    alngDayOfWeek.Add(41)
                    If blnSelectWeekends Then
                        alngDayOfWeek.Add(36)
                        alngDayOfWeek.Add(42)
                    End If
                End If
            End If

            For Each ctlNext As Control In Me.pnlCalendar.Controls
                If InStr(ctlNext.Name, "pnlWeekDay") Then
                    pnlNext = CType(ctlNext, Panel)
                    For Each ctlNext2 As Control In pnlNext.Controls
                        If InStr(ctlNext2.Name, "Line") = 0 AndAlso alblDayTextLabels.Contains(ctlNext2) = False Then
                            ' The last two characters of each day cell's name must be its cell
                            ' number in a form CInt can read; otherwise CInt throws and the Catch
                            ' passes it to Functions.ErrorHandler.
                            Dim intNext As Integer = CInt(Mid(ctlNext2.Name, ctlNext2.Name.Length - 1))
                            If alngDayOfWeek.Contains(intNext) Then
                                ' A failed cell does not stop the loop; the remaining cells in the
                                ' row are still tried.
                                If Not SelectDate(ctlNext2, True) Then
                                    'lock OR closure occured
                                    If BuildingIsClosed(CType(ctlNext2, Label)) Then
                                        blnClosureError = True
                                    Else
                                        blnLockedError = True
                                    End If
                                End If
                            End If
                        End If
                    Next
                End If
            Next

            ' Raised before any exception, as in the other bulk selectors.
            RaiseEvent Updated()

            ' Lock failures take precedence over closure failures, and one message covers the
            ' whole row.
            If blnLockedError Then
                Throw New Exception(Messages.DateLockedMessageMultiple, Variables.TELLERAException)
            ElseIf blnClosureError Then
                Throw New Exception(Messages.BuildingClosedMessageMultiple, Variables.TELLERAException)
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Stores the new building and rebuilds the grid through SetCalendar, counting the selected
    ''' dates before and after.
    ''' </summary>
    Sub SetBuildingDates(ByVal intBuilding As Integer)

        Dim intSize As Integer = adteDatesSelected.Count

        intBuildingID = intBuilding
        SetCalendar()

        ' Only the count is compared, so the message appears only when the list is shorter after
        ' SetCalendar. Dates removed and added in equal numbers would not show it.
        If intSize > adteDatesSelected.Count Then MessageBox.Show("Some or all dates were unselected due to " & Variables.TELLERASettings.BuildingTitleSingular & " closures.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        ' Repaints the control so the rebuilt grid shows at once.
        Me.Refresh()

    End Sub

#End Region

End Class
