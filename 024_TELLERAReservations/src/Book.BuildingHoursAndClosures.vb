' Builds the background layer of the booking grid. For each building row it places labels for
' opening hours, all-day closures and building holidays, then adds holiday bands and weekend bands
' that cover every row. Each BookLabel is placed in time through SetTimeInterval and
' GetTimeInterval, added to pnlBookingTemp, sent to the back and wired to the pnlBookingsBody
' paint and mouse handlers. Labels are also collected in alblBookingLabels and in per-kind lists
' used for sizing. The RowFilter of the shared dvwBuildingHours and dvwHolidays views is rewritten
' as it goes and the last filter stays in place. FillBookings narrows dvwBookings to one room
' before DrawBookingLabels draws it.
#Region "Imports"

Imports TELLERA.Common.Data
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants
Imports TELLERA.Common.BaseObjects

#End Region

Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

#Region " Declarations "

#End Region

#Region " Drawing "

    ''' <summary>
    ''' Runs four passes: hours and closures per building, holidays per building, holidays for all
    ''' buildings, then weekends. Every label is sent to the back when added, so labels added later
    ''' sit behind earlier ones. Weekend bands therefore end up furthest back and per-building hours
    ''' nearest the front.
    ''' </summary>
    Private Sub DrawBuildingHoursAndClosures()

        ' intCount counts the buildings already processed, so zero marks the first building row,
        ' which is inset 4 pixels instead of 2.
        Dim intCount As Integer = 0
        Dim strText As String = String.Empty
        Dim dt As Date

        For Each lbl As BookRoomLabel In alblBuildings

            ' Each building resets the filter, so only that building's hours rows are walked
            ' below.
            dvwBuildingHours.RowFilter = "BuildingID = " & CStr(lbl.BuildingID)

            ' Each row is one opening period, with BuildingHoursOpen and BuildingHoursClose giving
            ' its start and end.
            For Each dvwdrv As DataRowView In dvwBuildingHours

                'filter the holidays so we know whether we need to show the Holiday Name on the label
                dvwHolidays.RowFilter = "(BuildingID = -1 OR BuildingID = " & CStr(lbl.BuildingID) & ") AND Date = '" & DateOnly(
                    CDate(dvwdrv("BuildingHoursOpen"))) & "'"

                ' set up the label
                Dim lblBHLabel As BookLabel = BuildingHoursLabel(CBool(dvwdrv("ClosedAllDay")),
                    IsWeekend(CDate(dvwdrv("BuildingHoursOpen"))),
                    dvwHolidays.Count > 0)

                ' The name prefix tells closed-day labels from opening-hours labels, and the
                ' building count is appended.
                If CBool(dvwdrv("ClosedAllDay")) Then
                    lblBHLabel.Name = "lblBookingBuildingClosedDayOne" & intCount
                Else
                    lblBHLabel.Name = "lblBookingBuildingHoursDayOne" & intCount
                End If

                alblBookingLabels.Add(lblBHLabel)

                ' Height spans the building label plus one row per room. With lbl.Height 20, three
                ' rooms and lblRooms.Height 20: 20 + 2 + 3 * 22 - 4 = 84 for the first building,
                ' and 86 with the -2 used for later ones.
                If intCount = 0 Then
                    lblBHLabel.Top = lbl.Top + 4
                    lblBHLabel.Height = lbl.Height + 2 + ((lbl.RoomCount()) * (Me.lblRooms.Height + 2)) - 4
                Else
                    lblBHLabel.Top = lbl.Top + 2
                    lblBHLabel.Height = lbl.Height + 2 + ((lbl.RoomCount()) * (Me.lblRooms.Height + 2)) - 2
                End If

                lblBHLabel.StartDateTime = CDate(dvwdrv("BuildingHoursOpen"))
                lblBHLabel.EndDateTime = CDate(dvwdrv("BuildingHoursClose"))

                ' The label's horizontal position and width come from the grid interval found for
                ' the opening time.
                lblBHLabel.SetTimeInterval(GetTimeInterval(CDate(dvwdrv("BuildingHoursOpen"))))

                ' In calendar and work views, closed-day labels on any day except the first column
                ' are widened by 2 pixels so adjacent day columns meet.
                Select Case intView
                    Case BookView.VWCal, BookView.VWWork
                        If CBool(dvwdrv("ClosedAllDay")) AndAlso DateOnly(CDate(dvwdrv("BuildingHoursOpen"))) <> dteStartDate Then
                            lblBHLabel.Width += 2
                        End If
                End Select

                ' The label only gets text and goes onto the panel when the interval resolved to
                ' the same calendar day as the opening time. Otherwise it is only recorded in
                ' alblBookingLabels.
                If DateOnly(CDate(dvwdrv("BuildingHoursOpen"))) = DateOnly(lblBHLabel.TimeInterval.DateTime) Then
                    If Not dvwdrv("ClosedAllDay") Then
                        ' Produces text such as "Open 08:00 to 18:00", with both times formatted
                        ' by the user's FormatTime setting.
                        strText = "Open " &
                                Format(TimeOnly(CDate(dvwdrv("BuildingHoursOpen"))),
                                       Variables.TELLERAUser.FormatTime) & " to " & Format(TimeOnly(CDate(dvwdrv("BuildingHoursClose"))),
                                       Variables.TELLERAUser.FormatTime)
                    Else
                        strText = "Closed All Day"

                    End If

                    ' A label whose right edge runs past the body panel's right edge gets no text.
                    ' The tooltip below then carries the text instead.
                    If lblBHLabel.Left + lblBHLabel.Width > pnlBookingsBody.Left + pnlBookingsBody.Width Then
                        lblBHLabel.Text = String.Empty
                    Else
                        lblBHLabel.Text = strText

                        SetLabelTextToSize(lblBHLabel)
                    End If

                    If lblBHLabel.Text = String.Empty Then
                        tipBook.SetToolTip(lblBHLabel, strText)

                    End If

                    ' SendToBack keeps this label behind bookings already on the temporary panel.
                    pnlBookingTemp.Controls.Add(lblBHLabel)
                    lblBHLabel.SendToBack()

                    'if we are also drawing a label for the building hours with the background ,
                    'then we need the building hours heading
                    AddHandler lblBHLabel.Paint, AddressOf pnlBookingsBody_Paint

                    ' Open days get mouse handlers and a whole-day back label. A closed-all-day
                    ' label gets only the paint handler.
                    If Not dvwdrv("ClosedAllDay") Then
                        AddHandler lblBHLabel.MouseDown, AddressOf pnlBookingsBody_MouseDown
                        AddHandler lblBHLabel.MouseUp, AddressOf pnlBookingsBody_MouseUp

                        ' Passing True asks BuildingHoursLabel for the closed styling, so the
                        ' day's hours outside the open period show as closed.
                        Dim lblBHBackLabel As BookLabel = BuildingHoursLabel(True)

                        lblBHBackLabel.Name = "lblBookingBuildingHoursBackLabel" & intCount

                        alblBookingLabels.Add(lblBHBackLabel)

                        If intCount = 0 Then
                            lblBHBackLabel.Top = lbl.Top + 4
                            lblBHBackLabel.Height = lbl.Height + 2 + ((lbl.RoomCount()) * (Me.lblRooms.Height + 2)) - 4
                        Else
                            lblBHBackLabel.Top = lbl.Top + 2
                            lblBHBackLabel.Height = lbl.Height + 2 + ((lbl.RoomCount()) * (Me.lblRooms.Height + 2)) - 2
                        End If

                        lblBHBackLabel.StartDateTime = DateOnly(CDate(dvwdrv("BuildingHoursOpen")))
                        ' 1439 minutes after midnight is 23:59 of the same day, so the back label
                        ' covers the whole day without reaching the next one.
                        lblBHBackLabel.EndDateTime = DateOnly(CDate(dvwdrv("BuildingHoursOpen"))).AddMinutes(1439)

                        lblBHBackLabel.SetTimeInterval(GetTimeInterval(DateOnly(CDate(dvwdrv("BuildingHoursOpen")))))

                        Select Case intView
                            Case BookView.VWCal, BookView.VWWork
                                If DateOnly(CDate(dvwdrv("BuildingHoursOpen"))) = dteStartDate Then
                                Else
                                    lblBHBackLabel.Width += 2
                                End If
                        End Select

                        'blank text, it is behind 
                        lblBHBackLabel.Text = String.Empty

                        pnlBookingTemp.Controls.Add(lblBHBackLabel)
                        ' Sent to the back after the hours label, so it lies behind it and shows
                        ' only where the hours label does not cover.
                        lblBHBackLabel.SendToBack()

                        AddHandler lblBHBackLabel.Paint, AddressOf pnlBookingsBody_Paint

                        AddHandler lblBHBackLabel.MouseDown, AddressOf pnlBookingsBody_MouseDown
                        AddHandler lblBHBackLabel.MouseUp, AddressOf pnlBookingsBody_MouseUp

                        'keep track of it for sizing purposes
                        alblBuildingHours.Add(lblBHBackLabel)

                        'set tool tip
                        If lblBHLabel.Text = String.Empty Then tipBook.SetToolTip(lblBHBackLabel, strText)
                    End If

                    ' The back label, when there is one, is added to alblBuildingHours first and
                    ' this hours label second.
                    alblBuildingHours.Add(lblBHLabel)

                End If

            Next

            ' Second pass for this building: days in the range that have a building-specific
            ' holiday but no hours row.
            dt = dteStartDate

            Do While dt <= dteEndDate
                ' Only this building's own holidays are matched here. Rows with BuildingID -1 are
                ' drawn across all rows in the next pass.
                dvwHolidays.RowFilter = "BuildingID = " & CStr(lbl.BuildingID) & " AND Date = '" & CStr(dt) & "'"
                dvwBuildingHours.RowFilter = "BuildingID = " & CStr(lbl.BuildingID) & " AND Date = '" & CStr(dt) & "'"

                ' A day with hours already shows the holiday through the hours label style, so
                ' only days without an hours row get a holiday label.
                If dvwHolidays.Count > 0 AndAlso dvwBuildingHours.Count = 0 Then
                    strText = String.Empty

                    Dim lblHDLabel As BookLabel = HolidayLabel()

                    lblHDLabel.Name = "lblBuildingHolidayLabel" & intCount

                    alblBookingLabels.Add(lblHDLabel)

                    If intCount = 0 Then
                        lblHDLabel.Top = lbl.Top + 4
                        lblHDLabel.Height = lbl.Height + 2 + ((lbl.RoomCount()) * (Me.lblRooms.Height + 2)) - 4
                    Else
                        lblHDLabel.Top = lbl.Top + 2
                        lblHDLabel.Height = lbl.Height + 2 + ((lbl.RoomCount()) * (Me.lblRooms.Height + 2)) - 2
                    End If

                    lblHDLabel.StartDateTime = dt
                    ' The holiday label runs from midnight to the next midnight, covering the
                    ' whole day column.
                    lblHDLabel.EndDateTime = dt.AddDays(1)

                    lblHDLabel.SetTimeInterval(GetTimeInterval(dt))

                    Select Case intView
                        Case BookView.VWCal, BookView.VWWork
                            If dt = dteStartDate Then
                            Else
                                lblHDLabel.Width += 2
                            End If
                    End Select

                    For Each dvwdrv As DataRowView In dvwHolidays

                        ' Each matching holiday description adds one line. Two holidays on one day
                        ' give two lines in the text or tooltip.
                        strText = strText & dvwdrv("Description") & vbNewLine

                    Next

                    If lblHDLabel.Left + lblHDLabel.Width > pnlBookingsBody.Left + pnlBookingsBody.Width Then
                        lblHDLabel.Text = String.Empty
                    Else
                        lblHDLabel.Text = strText

                        SetLabelTextToSize(lblHDLabel)
                    End If

                    If lblHDLabel.Text = String.Empty Then
                        tipBook.SetToolTip(lblHDLabel, strText)

                    End If

                    pnlBookingTemp.Controls.Add(lblHDLabel)
                    lblHDLabel.SendToBack()

                    AddHandler lblHDLabel.Paint, AddressOf pnlBookingsBody_Paint

                    AddHandler lblHDLabel.MouseDown, AddressOf pnlBookingsBody_MouseDown
                    AddHandler lblHDLabel.MouseUp, AddressOf pnlBookingsBody_MouseUp

                    'keep track of it for sizing purposes
                    alblHolidayLabels.Add(lblHDLabel)

                End If

                dt = dt.AddDays(1)
            Loop
            ' Incremented once per building, after both of that building's passes.
            intCount += 1
        Next

        ' Third pass: holidays with BuildingID -1, drawn once per day across every building and
        ' room row.
        intCount = 0
        dt = dteStartDate

        Do While dt <= dteEndDate

            'This covers the category level 0 which is building independent

            dvwHolidays.RowFilter = "BuildingID = -1 AND Date = '" & CStr(dt) & "'"

            If dvwHolidays.Count > 0 Then
                strText = String.Empty

                Dim lblHDLabel As BookLabel = HolidayLabel()

                lblHDLabel.Name = "lblHolidayLabel" & intCount

                alblBookingLabels.Add(lblHDLabel)

                lblHDLabel.Top = 0

                ' Covers all building and room rows. With lblRooms.Height 20, two buildings and
                ' five rooms: 20 + 2 + 6 * 22 - 2 = 152, which is 7 rows of 22 less 2.
                lblHDLabel.Height = lblRooms.Height + 2 + ((alblBuildings.Count + intRoomsCount - 1) * (lblRooms.Height + 2)) - 2

                lblHDLabel.StartDateTime = dt
                lblHDLabel.EndDateTime = dt.AddDays(1)

                lblHDLabel.SetTimeInterval(GetTimeInterval(dt))

                Select Case intView
                    Case BookView.VWCal, BookView.VWWork
                        If dt = dteStartDate Then
                        Else
                            lblHDLabel.Width += 2
                        End If
                End Select

                For Each dvwdrv As DataRowView In dvwHolidays

                    strText = strText & dvwdrv("Description") & vbNewLine

                Next

                If lblHDLabel.Left + lblHDLabel.Width > pnlBookingsBody.Left + pnlBookingsBody.Width Then
                    lblHDLabel.Text = String.Empty
                Else
                    lblHDLabel.Text = strText

                    SetLabelTextToSize(lblHDLabel)
                End If

                If lblHDLabel.Text = String.Empty Then tipBook.SetToolTip(lblHDLabel, strText)

                pnlBookingTemp.Controls.Add(lblHDLabel)
                lblHDLabel.SendToBack()

                AddHandler lblHDLabel.Paint, AddressOf pnlBookingsBody_Paint

                AddHandler lblHDLabel.MouseDown, AddressOf pnlBookingsBody_MouseDown
                AddHandler lblHDLabel.MouseUp, AddressOf pnlBookingsBody_MouseUp

                'keep track of it for sizing purposes
                alblHolidayLabels.Add(lblHDLabel)

            End If

            dt = dt.AddDays(1)

        Loop

        ' Fourth pass: a full-height band for each weekend day in the range, without text.
        intCount = 0
        dt = dteStartDate

        Do While dt <= dteEndDate

            ' Weekend days are decided by IsWeekend, the same test used to style the hours labels.
            If IsWeekend(dt) Then
                Dim lblWE As BookLabel = WeekendLabel()

                lblWE.Name = "lblWeekendLabel" & intCount

                alblBookingLabels.Add(lblWE)

                lblWE.Top = 0

                lblWE.Height = lblRooms.Height + 2 + ((alblBuildings.Count + intRoomsCount - 1) * (lblRooms.Height + 2)) - 2

                lblWE.StartDateTime = dt
                lblWE.EndDateTime = dt.AddDays(1)

                lblWE.SetTimeInterval(GetTimeInterval(dt))

                Select Case intView
                    Case BookView.VWCal, BookView.VWWork
                        If dt = dteStartDate Then
                        Else
                            lblWE.Width += 2
                        End If
                End Select

                pnlBookingTemp.Controls.Add(lblWE)
                lblWE.SendToBack()

                AddHandler lblWE.Paint, AddressOf pnlBookingsBody_Paint

                AddHandler lblWE.MouseDown, AddressOf pnlBookingsBody_MouseDown
                AddHandler lblWE.MouseUp, AddressOf pnlBookingsBody_MouseUp

                'keep track of it for sizing purposes
                alblWeekendLabels.Add(lblWE)
            End If

            dt = dt.AddDays(1)

        Loop


    End Sub

    ''' <summary>
    ''' Returns True for weekend days. With US fixed at 0 and Israel at False, only the last branch
    ''' runs, so Saturday and Sunday count.
    ''' </summary>
    Private Function IsWeekend(dte As Date) As Boolean

        Dim blnWeekend As Boolean
        Dim US As Integer = 0
        Dim Israel As Boolean = False

        ' The Integer US is converted to Boolean here, and 0 gives False.
        If US Then
            Select Case dte.DayOfWeek
                Case DayOfWeek.Friday,
                    DayOfWeek.Saturday
                    blnWeekend = True
            End Select
        ElseIf Israel Then
            Select Case dte.DayOfWeek
                Case DayOfWeek.Tuesday,
                    DayOfWeek.Wednesday
                    blnWeekend = True
            End Select
        Else
            Select Case dte.DayOfWeek
                Case DayOfWeek.Sunday,
                    DayOfWeek.Saturday
                    blnWeekend = True
            End Select
        End If

        Return blnWeekend
    End Function

#End Region

#Region " Fill "

    ''' <summary>
    ''' Sets the bookings view to one room's visible bookings that start before the end of the shown
    ''' range, then draws them through DrawBookingLabels.
    ''' </summary>
    Private Sub FillBookings(ByRef lbl As BookRoomLabel)

        ' A booking is kept if the room allows access or viewing and the booking is tied to this
        ' label's room.
        dvwBookings.RowFilter = "(RoomAccess <> 0 OR RoomViewable <> 0)" & " AND AssociatedRoomID = " & CStr(lbl.RoomID)

        ' In the DayLong view the cutoff is dteEndDate plus the day start hour. For example, at
        ' midnight with intDayStartHour 7 it becomes 07:00 that day. Other views cut off 24 hours
        ' after dteEndDate. No lower bound on the start is set here.
        If intView = BookView.DayLong Then
            dvwBookings.RowFilter += " AND DisplayTimeBookingStart < '" & CStr(dteEndDate.AddHours(intDayStartHour)) & "'"
        Else
            dvwBookings.RowFilter += " AND DisplayTimeBookingStart < '" & CStr(dteEndDate.AddHours(24)) & "'"

        End If


        ' DrawBookingLabels works from the filtered dvwBookings, so the filter must be set before
        ' this call.
        DrawBookingLabels(lbl)

    End Sub

#End Region

End Class
