' Draws a six-week month grid into the day labels lbl01–lbl42. Each cell is coloured for
' selection, month overflow, holidays and building closures, and a text overlay can be placed on
' any day. SetCalendar is the entry point: it normalises the month and year, works out the 42-day
' range, fetches holiday and closure dates for that range, restyles every cell, then raises
' MonthChanged. The lists astcDayTextLabels and alblDayTextLabels tie overlays to their cells.
' SetCalendar disposes all overlays, so callers must call SetDayText again after each redraw.
' ViewHolidays rebuilds a cell's full date from its month Tag and its text.
Imports TELLERA.Common.Globals

Partial Public Class Calendar
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Stored in the Tag of the week, day-name and select-month header labels; every redraw resets
    ''' them all to NoDaysSelected.
    ''' </summary>
    Private Enum HeaderLabelState
        NoDaysSelected = 0
        WeekdaysOnlySelected = 1
        AllDaysSelected = 2
    End Enum

    Public Delegate Sub ManuallyUpdatedEventHandler()
    Public Delegate Sub MonthChangedEventHandler()
    Public Delegate Sub UpdatedEventHandler()

    ''' <summary>
    ''' Pairs a grid day label with the overlay label that SetDayText places over it, so the overlay
    ''' can be recoloured, repositioned or disposed together with its cell.
    ''' </summary>
    Private Structure stcDayTextLabel
        Public DayLabel As Label
        Public TextLabel As Label
    End Structure

    ''' <summary>
    ''' Rebuilds the whole grid from intMonth and intYear. Any exception goes to ErrorHandler, and
    ''' the Finally block always restores the default cursor.
    ''' </summary>
    Public Sub SetCalendar()
        Dim dteStartDate As Date
        Dim dteLastDate As Date
        Dim dteCurrentDate As Date
        Dim intDayOffset As Integer
        Dim lbl As LinkLabel
        Dim blnPreviousMonth As Boolean

        Me.Cursor = Cursors.WaitCursor

        Try
            ' Lets navigation step one past either end of the year: month 0 becomes December of
            ' the previous year and month 13 becomes January of the next.
            If Me.intMonth = 0 Then
                Me.intMonth = 12
                Me.intYear -= 1
            End If

            If Me.intMonth = 13 Then
                Me.intMonth = 1
                Me.intYear += 1
            End If

            Me.lblWeek1.Tag = HeaderLabelState.NoDaysSelected
            Me.lblWeek2.Tag = HeaderLabelState.NoDaysSelected
            Me.lblWeek3.Tag = HeaderLabelState.NoDaysSelected
            Me.lblWeek4.Tag = HeaderLabelState.NoDaysSelected
            Me.lblWeek5.Tag = HeaderLabelState.NoDaysSelected
            Me.lblWeek6.Tag = HeaderLabelState.NoDaysSelected
            Me.lblSelectMonth.Tag = HeaderLabelState.NoDaysSelected
            Me.lblDayName1.Tag = HeaderLabelState.NoDaysSelected
            Me.lblDayName2.Tag = HeaderLabelState.NoDaysSelected
            Me.lblDayName3.Tag = HeaderLabelState.NoDaysSelected
            Me.lblDayName4.Tag = HeaderLabelState.NoDaysSelected
            Me.lblDayName5.Tag = HeaderLabelState.NoDaysSelected
            Me.lblDayName6.Tag = HeaderLabelState.NoDaysSelected
            Me.lblDayName7.Tag = HeaderLabelState.NoDaysSelected

            Me.tipHoliday.RemoveAll()

            ' Overlays belong to the previous layout, so each one is disposed and both lists are
            ' emptied before the cells are restyled.
            For intCounter = Me.astcDayTextLabels.Count - 1 To 0 Step -1
                CType(Me.astcDayTextLabels(intCounter), stcDayTextLabel).TextLabel.Dispose()
            Next

            Me.astcDayTextLabels.Clear()
            Me.alblDayTextLabels.Clear()

            Me.lblMonth.Text = MonthName(Me.intMonth)
            Me.lblYear.Text = Me.intYear

            dteStartDate = DateSerial(Me.intYear, Me.intMonth, 1)
            ' Weekday counts from the system's first day of the week, giving 1 to 7. A value of 1
            ' means the month starts on the first column, and it is changed to 8 so the grid
            ' begins a full week earlier; the grid therefore always opens with at least one day of
            ' the previous month.
            intDayOffset = Weekday(dteStartDate, FirstDayOfWeek.System)

            If intDayOffset = FirstDayOfWeek.Sunday Then
                intDayOffset = 8
            End If

            ' Steps back intDayOffset - 1 days. With Sunday as the first day, a month starting on
            ' Wednesday (offset 4) gives a grid start 3 days before the 1st.
            Me.dteStartDate = DateAdd(DateInterval.Day, (intDayOffset - 1) * -1, dteStartDate)
            ' Each header shows the first letter of the abbreviated day name for its column, so
            ' the headers follow whatever first day of the week the system uses.
            Me.lblDayName1.Text = Strings.Left(Format(Me.dteStartDate, "ddd"), 1)
            Me.lblDayName2.Text = Strings.Left(Format(DateAdd(DateInterval.Day, 1, Me.dteStartDate), "ddd"), 1)
            Me.lblDayName3.Text = Strings.Left(Format(DateAdd(DateInterval.Day, 2, Me.dteStartDate), "ddd"), 1)
            Me.lblDayName4.Text = Strings.Left(Format(DateAdd(DateInterval.Day, 3, Me.dteStartDate), "ddd"), 1)
            Me.lblDayName5.Text = Strings.Left(Format(DateAdd(DateInterval.Day, 4, Me.dteStartDate), "ddd"), 1)
            Me.lblDayName6.Text = Strings.Left(Format(DateAdd(DateInterval.Day, 5, Me.dteStartDate), "ddd"), 1)
            Me.lblDayName7.Text = Strings.Left(Format(DateAdd(DateInterval.Day, 6, Me.dteStartDate), "ddd"), 1)

            ' Starts at the 28th, which is in every month, and walks forward until the month
            ' changes; dteEndDate is left on the month's last day.
            dteLastDate = DateSerial(Me.intYear, Me.intMonth, 28)

            Do While Month(dteLastDate) = Me.intMonth
                Me.dteEndDate = dteLastDate
                DateAndTime.Day(Me.dteEndDate)
                dteLastDate = DateAdd(DateInterval.Day, 1, dteLastDate)
            Loop

            ' Moves the end to exactly 42 days after the grid start, which is one day past the
            ' last cell. Example: start 3 days before the 1st and a 30-day month give a difference
            ' of 32, so 10 days are added.
            Me.dteEndDate = DateAdd(DateInterval.Day, 42 - DateDiff(DateInterval.Day, Me.dteStartDate, Me.dteEndDate), Me.dteEndDate)

            ' Holiday and closure dates are loaded for the grid's range, except in the designer or
            ' when blnOverrideInitialSetup is set. That flag is cleared straight after, so it
            ' suppresses the load for one redraw only.
            If Not Me.DesignMode AndAlso Not blnOverrideInitialSetup Then
                GetHolidaysBuildingClosures(Me.dteStartDate, Me.dteEndDate)
            End If

            blnOverrideInitialSetup = False

            ' dteEndDate is exclusive here, so the loop fills cells 1 to 42. blnPreviousMonth
            ' starts True because the first cells belong to the previous month.
            dteCurrentDate = Me.dteStartDate
            intDayOffset = 1
            blnPreviousMonth = True

            Do Until dteCurrentDate = Me.dteEndDate
                Application.DoEvents()

                If intDayOffset > 42 Then
                    'Something is wrong and needs some assistance;
                    SetCalendar()
                    Exit Do
                End If

                lbl = GetLabel("lbl" & Format(intDayOffset, "00"))

                ' Clears any link areas left on this label by an earlier month, so that only the
                ' holiday dates of the current grid become links below.
                Dim lnkLabels As New LinkLabel.LinkCollection(lbl)
                lnkLabels.Clear()

                ' The cell's month is kept in Tag; SetDayText, ViewHolidays and the selection
                ' colouring use it to tell overflow days from days of the displayed month.
                lbl.Tag = Month(dteCurrentDate)
                lbl.Text = DateAndTime.Day(dteCurrentDate)

                ' Reaching the 1st of the displayed month turns the grey style off. The 1st of the
                ' following month turns it back on, so the trailing overflow days are greyed as
                ' well.
                If DateAndTime.Day(dteCurrentDate) = 1 And Month(dteCurrentDate) = Me.intMonth Then
                    blnPreviousMonth = False
                End If

                If DateAndTime.Day(dteCurrentDate) = 1 And Not Month(dteCurrentDate) = Me.intMonth Then
                    blnPreviousMonth = True
                End If

                ' Compares date parts only, so any time component of GetTodayOffSet does not stop
                ' today's cell getting its border.
                If DateSerial(Year(dteCurrentDate), Month(dteCurrentDate), DateAndTime.Day(dteCurrentDate)) = DateSerial(Year(GetTodayOffSet), Month(GetTodayOffSet), DateAndTime.Day(GetTodayOffSet)) Then
                    lbl.BorderStyle = BorderStyle.FixedSingle
                Else
                    lbl.BorderStyle = BorderStyle.None
                End If

                ' A selected day in the displayed month gets the active caption colours; a
                ' selected overflow day gets the inactive ones.
                If Me.adteDatesSelected.Contains(dteCurrentDate) Then
                    If lbl.Tag = Me.intMonth Then
                        lbl.BackColor = SystemColors.ActiveCaption
                        lbl.ForeColor = SystemColors.ActiveCaptionText
                    Else
                        lbl.BackColor = SystemColors.InactiveCaption
                        lbl.ForeColor = SystemColors.InactiveCaptionText
                    End If
                Else
                    If blnPreviousMonth Then
                        lbl.ForeColor = SystemColors.GrayText
                    ElseIf Me.alblWeekendLabels.Contains(lbl) Then
                        lbl.ForeColor = SystemColors.Highlight
                    Else
                        lbl.ForeColor = SystemColors.ControlText
                    End If

                    lbl.BackColor = SystemColors.Control
                End If

                ' A holiday becomes a link over its whole text, and ViewHolidays later opens that
                ' day's entries.
                If Me.adteHolidays.Contains(dteCurrentDate) Then
                    lbl.LinkArea = New LinkArea(0, lbl.Text.Length)

                    ' Colours are compared by their ToString text. The light holiday colour is
                    ' used unless the cell is actively selected or shows a normal in-month colour;
                    ' so grey overflow days and inactive selections get the light colour.
                    If Not lbl.BackColor.ToString = SystemColors.ActiveCaption.ToString AndAlso Not lbl.ForeColor.ToString = SystemColors.ControlText.ToString AndAlso Not lbl.ForeColor.ToString = SystemColors.Highlight.ToString Then
                        lbl.LinkColor = Variables.HolidayColorLight
                        lbl.ForeColor = Variables.HolidayColorLight
                        lbl.VisitedLinkColor = Variables.HolidayColorLight
                        lbl.ActiveLinkColor = Variables.HolidayColorLight
                    Else
                        lbl.LinkColor = Variables.HolidayColor
                        lbl.ForeColor = Variables.HolidayColor
                        lbl.VisitedLinkColor = Variables.HolidayColor
                        lbl.ActiveLinkColor = Variables.HolidayColor
                    End If

                    Me.tipHoliday.SetToolTip(lbl, "Click link to view Special Date(s)")
                End If

                ' An ID of -1 skips all closure handling.
                If Me.intBuildingID <> -1 Then
                    If Me.adteClosed.Contains(dteCurrentDate) Then
                        ' A selected closed date is deselected, its overlay is recoloured to
                        ' match, and Updated is raised so listeners see the change to the
                        ' selection.
                        If lbl.BackColor.ToString = SystemColors.ActiveCaption.ToString OrElse lbl.BackColor.ToString = SystemColors.InactiveCaption.ToString Then
                            DeselectDate(CType(lbl, Label))

                            For Each stcDayTextLabel As stcDayTextLabel In Me.astcDayTextLabels
                                If stcDayTextLabel.DayLabel Is lbl Then
                                    stcDayTextLabel.TextLabel.ForeColor = Me.CalendarDayTextLabelColor
                                    stcDayTextLabel.TextLabel.BackColor = lbl.BackColor
                                    Exit For
                                End If
                            Next

                            RaiseEvent Updated()
                        End If

                        ' Unlike the holiday test, an in-month holiday colour also counts as dark
                        ' here, so only overflow or previously light cells get the light closed
                        ' colour.
                        If Not lbl.ForeColor.ToString = SystemColors.ControlText.ToString AndAlso Not lbl.ForeColor.ToString = SystemColors.Highlight.ToString AndAlso Not lbl.ForeColor.ToString = Variables.HolidayColor.ToString Then
                            lbl.LinkColor = Variables.BuildingClosedColorLight
                            lbl.ForeColor = Variables.BuildingClosedColorLight
                            lbl.VisitedLinkColor = Variables.BuildingClosedColorLight
                            lbl.ActiveLinkColor = Variables.BuildingClosedColorLight
                        Else
                            lbl.LinkColor = Variables.BuildingClosedColor
                            lbl.ForeColor = Variables.BuildingClosedColor
                            lbl.VisitedLinkColor = Variables.BuildingClosedColor
                            lbl.ActiveLinkColor = Variables.BuildingClosedColor
                        End If

                        ' When a day is both closed and a holiday, the tooltip set above is
                        ' replaced with one that mentions both.
                        If Me.adteHolidays.Contains(dteCurrentDate) Then
                            Me.tipHoliday.SetToolTip(lbl, Variables.TELLERASettings.BuildingTitleSingular & " is closed" & vbCrLf & _
                                                          "Click link to view Special Date(s)")
                        Else
                            Me.tipHoliday.SetToolTip(lbl, Variables.TELLERASettings.BuildingTitleSingular & " is closed")
                        End If
                    End If
                End If

                dteCurrentDate = DateAdd(DateInterval.Day, 1, dteCurrentDate)
                intDayOffset += 1
            Loop

            ' Raised only after all 42 cells are drawn, so handlers can add overlays with
            ' SetDayText.
            RaiseEvent MonthChanged()

        Catch ex As Exception
            ErrorHandler(ex, False)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Sets the month and year, then redraws. A month of 0 or 13 is accepted because the redraw
    ''' normalises it.
    ''' </summary>
    Public Sub SetCalendar(intMonthToDisplay As Integer, intYearToDisplay As Integer)
        Me.intMonth = intMonthToDisplay
        Me.intYear = intYearToDisplay

        SetCalendar()
    End Sub
    ''' <summary>
    ''' Adds an overlay label with strText to the grid cell whose year, month Tag and day number
    ''' match dteDate. If no cell matches, nothing is added.
    ''' </summary>
    Public Sub SetDayText(dteDate As Date, strText As String)
        Try
            Dim lblDayText As Label
            Dim stcDayTextLabel As New stcDayTextLabel

            For Each ctlCalendarControl As Control In Me.pnlCalendar.Controls
                ' InStr returns the match position, so any non-zero position counts as True;
                ' controls whose names contain "Line" are skipped.
                If InStr(ctlCalendarControl.Name, "pnlWeekDay") Then
                    For Each ctlWeekDayControl As Control In CType(ctlCalendarControl, Panel).Controls
                        If InStr(ctlWeekDayControl.Name, "Line") = 0 Then
                            ' Day-text labels share these panels, so they are skipped. LabelYear
                            ' gives the year of the cell's month.
                            If Not Me.alblDayTextLabels.Contains(ctlWeekDayControl) AndAlso _
                               (LabelYear(ctlWeekDayControl) = Year(dteDate) AndAlso _
                                (Month(dteDate) = ctlWeekDayControl.Tag AndAlso DateAndTime.Day(dteDate) = CInt(Mid(ctlWeekDayControl.Text, 1, 2)))) Then
                                ' The overlay fills the lower half of the cell, inset by 2 pixels.
                                ' Example: a 40-pixel cell at Top 100 gives an overlay at Top 120
                                ' that is 18 pixels high.
                                lblDayText = New Label
                                lblDayText.Top = ctlWeekDayControl.Top + (ctlWeekDayControl.Height / 2)
                                lblDayText.Left = ctlWeekDayControl.Left + 2
                                lblDayText.Width = ctlWeekDayControl.Width - 4
                                lblDayText.Height = (ctlWeekDayControl.Height / 2) - 2
                                ' Uses a font 3 points smaller than the cell's; a cell font of 3
                                ' points or less would throw here and end in ErrorHandler.
                                lblDayText.Font = New Font(ctlWeekDayControl.Font.Name, ctlWeekDayControl.Font.Size - 3)
                                ' On a selected cell the overlay takes the cell's text colour, so
                                ' it stays readable on the caption background; otherwise it uses
                                ' CalendarDayTextLabelColor.
                                If ctlWeekDayControl.BackColor.ToString = SystemColors.ActiveCaption.ToString OrElse _
                                   ctlWeekDayControl.BackColor.ToString = SystemColors.InactiveCaption.ToString Then
                                    lblDayText.ForeColor = ctlWeekDayControl.ForeColor
                                Else
                                    lblDayText.ForeColor = Me.CalendarDayTextLabelColor
                                End If
                                lblDayText.BackColor = ctlWeekDayControl.BackColor
                                lblDayText.TextAlign = ContentAlignment.BottomLeft
                                lblDayText.Text = strText
                                AddHandler lblDayText.MouseMove, AddressOf Day_MouseMove
                                AddHandler lblDayText.Click, AddressOf DayText_Click
                                ' Added to the cell's own panel and brought in front. It is also
                                ' recorded in both lists, so SetCalendar can dispose it and
                                ' SetDayTextLabels can reposition it.
                                ctlWeekDayControl.Parent.Controls.Add(lblDayText)
                                lblDayText.BringToFront()
                                stcDayTextLabel.DayLabel = CType(ctlWeekDayControl, Label)
                                stcDayTextLabel.TextLabel = lblDayText
                                Me.astcDayTextLabels.Add(stcDayTextLabel)
                                Me.alblDayTextLabels.Add(lblDayText)
                                Exit For
                            End If
                        End If
                    Next
                End If
            Next

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reapplies the same half-cell geometry as SetDayText to every overlay, for use after the day
    ''' labels have moved or been resized.
    ''' </summary>
    Private Sub SetDayTextLabels()
        Try
            If Me.astcDayTextLabels IsNot Nothing Then
                For Each stcDayTextLabel As stcDayTextLabel In Me.astcDayTextLabels
                    stcDayTextLabel.TextLabel.Top = stcDayTextLabel.DayLabel.Top + (stcDayTextLabel.DayLabel.Height / 2)
                    stcDayTextLabel.TextLabel.Left = stcDayTextLabel.DayLabel.Left + 2
                    stcDayTextLabel.TextLabel.Width = stcDayTextLabel.DayLabel.Width - 4
                    stcDayTextLabel.TextLabel.Height = (stcDayTextLabel.DayLabel.Height / 2) - 2
                Next
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Walks every descendant of ctlBase recursively. The month and year labels get a bold copy of
    ''' the control's font; all other controls get the font itself.
    ''' </summary>
    Private Sub SetFont(ByVal ctlBase As Control)
        Try
            For Each ctlControl As Control In ctlBase.Controls
                If ctlControl Is Me.lblMonth OrElse ctlControl Is Me.lblYear Then
                    ctlControl.Font = New Font(Me.Font, FontStyle.Bold)
                Else
                    ctlControl.Font = Me.Font
                End If

                SetFont(ctlControl)
            Next

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Passes False to LockNavigationLabels.
    ''' </summary>
    Public Sub UnlockNavigation()
        LockNavigationLabels(False)
    End Sub
    ''' <summary>
    ''' Opens the special-dates dialog, owned by DataAccessComponent.BaseForm, for the clicked cell
    ''' and disposes it once closed.
    ''' </summary>
    Private Sub ViewHolidays(lbl As Label)
        Dim dteSelectedDate As Date
        Dim frmHolidays As frmHolidays

        Try
            ' The year is taken from the displayed month, while the month comes from the cell's
            ' Tag and the day from its text.
            dteSelectedDate = DateSerial(Me.intYear, CInt(lbl.Tag), CInt(Mid(lbl.Text, 1, 2)))

            ' Overflow cells across a year boundary need a year correction. With January of year Y
            ' shown, a cell tagged 12 is built as December Y and moved back to December Y-1; the
            ' next check does the reverse for December.
            If Me.intMonth = 1 AndAlso Month(dteSelectedDate) = 12 Then
                dteSelectedDate = DateAdd(DateInterval.Year, -1, dteSelectedDate)
            End If

            If Me.intMonth = 12 AndAlso Month(dteSelectedDate) = 1 Then
                dteSelectedDate = DateAdd(DateInterval.Year, 1, dteSelectedDate)
            End If

            frmHolidays = New frmHolidays(dteSelectedDate, Me.intBuildingID)
            frmHolidays.ShowDialog(DataAccessComponent.BaseForm)
            frmHolidays.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
End Class
