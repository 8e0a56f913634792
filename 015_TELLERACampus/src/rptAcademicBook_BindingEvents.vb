Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Imports TELLERA.Common
Imports TELLERA.Common.Enums
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

Imports TELLERA.Common.Constants

Partial Public Class rptAcademicBook
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub SetBookings()
        Try


            Dim intRowCount, intHours, intMinutes, intDay As Integer
            Dim sngTop, sngHeight As Single

            'We'll make as many labels as needed to handle everything
            'We'll put everything into an array
            Dim lblTempMain As DataDynamics.ActiveReports.Label = Nothing
            Dim lblTempSetup As DataDynamics.ActiveReports.Label
            Dim lblNextDayBooking As DataDynamics.ActiveReports.Label

            intRowCount = dvwBookings.Count
            For i = 1 To intRowCount
                'Create setup/teardown label
                lblTempSetup = New DataDynamics.ActiveReports.Label()
                ' Every label starts hidden. Only labels that later get a positive height, or a
                ' continuation, are made visible, so unused setup labels never print.
                lblTempSetup.Visible = False
                lblTempSetup.Font = New Font(lblTempSetup.Font.Name, 6)
                lblTempSetup.MultiLine = False
                lblTempSetup.WordWrap = False
                Detail.Controls.Add(lblTempSetup)
                glblSetupTeardownLabels.Add(lblTempSetup)

                'Create main label
                lblTempMain = New DataDynamics.ActiveReports.Label()
                lblTempMain.Visible = False
                lblTempMain.Font = New Font(lblTempMain.Font.Name, 6)
                lblTempMain.MultiLine = True
                lblTempMain.WordWrap = True
                lblTempMain.VerticalAlignment = VerticalTextAlignment.Top
                Detail.Controls.Add(lblTempMain)
                glblEventLabels.Add(lblTempMain)
            Next

            'Now we have all the labels created
            'set the right ones visible and put text in

            'lblTemp is essentially a pointer to a label in the array.  It is used
            'only to assign properties, it does not actually become the label.
            Dim lblTemp As DataDynamics.ActiveReports.Label = Nothing
            Dim lblTempSetupTeardown As DataDynamics.ActiveReports.Label = Nothing
            ' intRowCount is reused here as the zero-based label index, so it must restart at 0
            ' after serving as the row count.
            intRowCount = 0
            For Each drwBooking As System.Data.DataRowView In Me.dvwBookings
                ' Labels are taken by position, so row N of dvwBookings uses the Nth pair made in
                ' the first loop. This holds only while the view's count and order stay the same
                ' between the loops and both lists were empty before the first loop.
                lblTemp = glblEventLabels(intRowCount)
                lblTemp.Border.Style = DataDynamics.ActiveReports.BorderLineStyle.Solid
                If blnPublished Then
                    lblTemp.Text = CType(drwBooking("DisplayText"), String)
                    lblTemp.BackColor = System.Drawing.Color.FromArgb(CType(drwBooking("EventColor"), Integer))
                Else
                    Select Case TELLERAUser.BookBookingColorsBasedOn
                        Case BookBookingColorsBasedOn.Event
                            lblTemp.BackColor = System.Drawing.Color.FromArgb(CType(drwBooking("EventColor"), Integer))
                        Case BookBookingColorsBasedOn.EventType
                            lblTemp.BackColor = System.Drawing.Color.FromArgb(CType(drwBooking("EventTypeEventColor"), Integer))
                    End Select
                End If
                ' Main blocks are half a day column wide. The status offset further down sets
                ' where in the column they sit.
                lblTemp.Width = lblDay1.Width / 4 * 2

                Dim timeEventStart, timeEventEnd, timeBookingStart, timeBookingEnd As DateTime
                timeEventStart = CType(drwBooking("TimeEventStart"), DateTime)
                timeEventEnd = CType(drwBooking("TimeEventEnd"), DateTime)
                timeBookingStart = CType(drwBooking("TimeBookingStart"), DateTime)
                timeBookingEnd = CType(drwBooking("TimeBookingEnd"), DateTime)


                'OK, we want the date only
                Dim dteBookingDate As DateTime = DateOnly(drwBooking("TimeBookingStart"))

                Dim sngLeftPosition As Single

                'Find the day of the week
                intDay = DateDiff(DateInterval.Day, dteStartDate, dteBookingDate)

                'And put it in the right place
                Select Case intDay
                    Case 0
                        sngLeftPosition = lblDay1.Left
                    Case 1
                        sngLeftPosition = lblDay2.Left
                    Case 2
                        sngLeftPosition = lblDay3.Left
                    Case 3
                        sngLeftPosition = lblDay4.Left
                    Case 4
                        sngLeftPosition = lblDay5.Left
                    Case 5
                        sngLeftPosition = lblDay6.Left
                    Case 6
                        sngLeftPosition = lblDay7.Left
                End Select

                'since we might be on the second day of the next week with something starting before
                'midnight, the above might not put it where we want.
                If DateDiff(DateInterval.Day, dteStartDate, dteBookingDate) < 0 Then
                    sngLeftPosition = lblDay1.Left
                End If


                'So now with the left position figured out.  Now we deal with the height and the top
                'First we need to see if it happens before midnight or start early
                If timeEventStart.Hour < intStartHour OrElse DateDiff(DateInterval.Day, dteStartDate, dteBookingDate) < 0 Then
                    'So basically, the item starts early due to scheduling, 
                    '  or it is on the next day and we simply start it at the top of the first time slot
                    sngTop = 0
                Else
                    ' Minutes from intStartHour on the event's own date to its start. With
                    ' intStartHour 8, a 10:15 start gives 135 minutes.
                    intMinutes = DateDiff(DateInterval.Minute, DateOnly(timeEventStart).AddHours(intStartHour), timeEventStart)

                    If intMinutes = 0 Then
                        sngTop = 0
                    Else
                        'Now we add ticks
                        If intMinutes < 60 Then
                            ' Turns minutes under an hour into quarter-hour ticks.
                            ' minutes/60/25*100 equals minutes/15, rounded to a whole tick, so 30
                            ' minutes gives 2 ticks and 20 minutes gives 1.
                            intMinutes = CType(((intMinutes / 60) / 25) * 100, Integer)
                            intHours = 0
                        Else
                            ' This branch is reached only with 60 or more minutes, so the
                            ' whole-hour count is at least 1 and the remainder below never divides
                            ' by zero. For 135 minutes, 2.25 hours gives 2 hours with a 0.25
                            ' remainder, and that remainder becomes 1 tick.
                            intHours = intMinutes \ 60
                            intMinutes = CType(Decimal.Divide(Decimal.Remainder(intMinutes / 60, intHours), 25) * 100, Integer)
                        End If

                        ' The top is counted in ticks, four to the hour, times
                        ' BookFifteenMinuteTicks. A start 135 minutes after intStartHour puts the
                        ' top 2*4+1 = 9 ticks down.
                        sngTop = intHours * (BookFifteenMinuteTicks * 4) + intMinutes * BookFifteenMinuteTicks

                    End If
                End If

                ' Moves the position from the grid to the section: tick 0 is the first time slot
                ' on the page.
                sngTop += lblTick0.Top

                'Now for the height calculation
                'We've already got the Top, so now we need the height

                'Figure the number of hours & minutes from start to end
                'We'll do it by finding minutes then split it into hours/minutes
                If DateDiff(DateInterval.Day, dteStartDate, dteBookingDate) < 0 Then
                    'This event ends tomorrow so make it just big enough for the appropriate times
                    intMinutes = DateDiff(DateInterval.Minute, dteStartDate.AddHours(intStartHour), timeEventEnd)
                ElseIf timeEventStart.Hour < intStartHour Then
                    'This event starts early today.
                    intMinutes = DateDiff(DateInterval.Minute, DateOnly(timeEventStart).AddHours(intStartHour), timeEventEnd)
                Else
                    intMinutes = DateDiff(DateInterval.Minute, timeEventStart, timeEventEnd)
                End If

                If intMinutes < 60 Then
                    intMinutes = CType(((intMinutes / 60) / 25) * 100, Integer)
                    intHours = 0
                Else
                    intHours = intMinutes \ 60
                    intMinutes = CType(Decimal.Divide(Decimal.Remainder(intMinutes / 60, intHours), 25) * 100, Integer)
                End If

                sngHeight = intHours * (BookFifteenMinuteTicks * 4) + intMinutes * BookFifteenMinuteTicks


                Select Case CType(drwBooking("StatusTypeID"), StatusType)
                    Case StatusType.Tentative
                        ' Each status is shifted by its own fraction of the day column, so blocks
                        ' of different statuses in one slot are staggered. With a column width of
                        ' 1.2, Tentative moves 0.3, OnHold moves 0.2 and Confirmed moves 0.4, and
                        ' every block is 0.6 wide.
                        sngLeftPosition += lblDay1.Width / 4
                    Case StatusType.OnHold 'don't like but janky code is janky
                        sngLeftPosition += lblDay1.Width / 6
                    Case StatusType.Confirmed 'dont hate
                        sngLeftPosition += (lblDay1.Width / 2) - (lblDay1.Width / 6)
                End Select

                lblTemp.Top = sngTop
                lblTemp.Height = sngHeight
                lblTemp.Left = sngLeftPosition

                ' The colour test runs only when the view has a ComboRoomComponent column and the
                ' current report record's value for it is non-zero. Bookings whose RoomID differs
                ' from the record's ID are drawn in silver.
                If Me.dvwBookings.Table.Columns.Contains("ComboRoomComponent") AndAlso Me.Fields("ComboRoomComponent").Value <> 0 Then
                    If drwBooking("RoomID") <> Me.Fields("ID").Value Then
                        'change color when room is a combo room child and the view the collection area of the collection (which is the child room)
                        lblTemp.ForeColor = Drawing.Color.Silver
                    Else
                        lblTemp.ForeColor = Drawing.SystemColors.ControlText
                    End If
                Else
                    lblTemp.ForeColor = Drawing.SystemColors.ControlText
                End If

                'We only do setup/teardown if they're different from the Course itself
                If drwBooking("TimeBookingStart") < drwBooking("TimeEventStart") OrElse drwBooking("TimeBookingEnd") > drwBooking("TimeEventEnd") Then
                    'Actually put the text into the box
                    lblTempSetupTeardown = glblSetupTeardownLabels(intRowCount)

                    lblTempSetupTeardown.Border.Style = DataDynamics.ActiveReports.BorderLineStyle.Solid

                    If blnPublished Then
                        lblTempSetupTeardown.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("ReservationColor")))
                    Else
                        Select Case TELLERAUser.BookBookingColorsBasedOn
                            Case BookBookingColorsBasedOn.Event
                                lblTempSetupTeardown.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("ReservationColor")))
                            Case BookBookingColorsBasedOn.EventType
                                lblTempSetupTeardown.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("EventTypeReservationColor")))
                        End Select
                    End If


                    'OK, we want the date only
                    dteBookingDate = DateOnly(drwBooking("TimeBookingStart"))

                    'FIGURE OUT TOP FOR SETUP TEARDOWN
                    'first dont start early
                    If timeBookingStart.Hour < intStartHour OrElse DateDiff(DateInterval.Day, dteStartDate, dteBookingDate) < 0 Then
                        'The event starts early, so we need to start it at the top of the page
                        'since we can't place it above that.
                        sngTop = 0
                    Else
                        intMinutes = DateDiff(DateInterval.Minute, DateOnly(timeBookingStart).AddHours(intStartHour), timeBookingStart)

                        If intMinutes = 0 Then
                            sngTop = 0
                        Else
                            'Now we add ticks
                            If intMinutes < 60 Then
                                intMinutes = CType(((intMinutes / 60) / 25) * 100, Integer)
                                intHours = 0
                            Else
                                intHours = intMinutes \ 60
                                intMinutes = CType(Decimal.Divide(Decimal.Remainder(intMinutes / 60, intHours), 25) * 100, Integer)
                            End If

                            sngTop = intHours * (BookFifteenMinuteTicks * 4) + intMinutes * BookFifteenMinuteTicks

                        End If
                    End If


                    sngTop += lblTick0.Top

                    'Now for the height calculation
                    'We've already got the Top, so now we need the height

                    'Figure the number of hours & minutes from start to end
                    'We'll do it by finding minutes then split it into hours/minutes
                    'If the booking is going to start before the start of the whole thing, deal with that.
                    If DateDiff(DateInterval.Day, dteStartDate, dteBookingDate) < 0 Then
                        ' Carried-over bookings are measured from intStartHour on dteStartDate to
                        ' the booking end.
                        intMinutes = DateDiff(DateInterval.Minute, dteStartDate.AddHours(intStartHour), timeBookingEnd)
                    ElseIf timeBookingStart.Hour < intStartHour Then
                        intMinutes = DateDiff(DateInterval.Minute, DateOnly(timeBookingStart).AddHours(intStartHour), timeBookingEnd)
                    Else
                        intMinutes = DateDiff(DateInterval.Minute, timeBookingStart, timeBookingEnd)
                    End If

                    If intMinutes < 60 Then
                        intMinutes = CType(((intMinutes / 60) / 25) * 100, Integer)
                        intHours = 0
                    Else
                        intHours = intMinutes \ 60
                        intMinutes = CType(Decimal.Divide(Decimal.Remainder(intMinutes / 60, intHours), 25) * 100, Integer)
                    End If


                    sngHeight = intHours * (BookFifteenMinuteTicks * 4) + intMinutes * BookFifteenMinuteTicks

                    lblTempSetupTeardown.Top = sngTop
                    lblTempSetupTeardown.Height = sngHeight
                    ' Centres the setup/teardown block on the event block at half its width.
                    ' sngLeftPosition here already includes the status offset.
                    lblTempSetupTeardown.Left = sngLeftPosition + (lblTemp.Width / 4)
                    lblTempSetupTeardown.Width = (lblTemp.Width / 2)

                    If lblTempSetupTeardown.Height <= 0 Then
                        lblTempSetupTeardown.Visible = False
                    Else
                        lblTempSetupTeardown.Visible = True
                    End If
                    lblTempSetupTeardown.BringToFront()
                End If

                If Not blnPublished Then
                    Select Case strDisplayText
                        Case "Event Name/Course"
                            lblTemp.Text = drwBooking("EventName")
                        ' This case value is built at run time from the group title setting.
                        ' strDisplayText must match that exact text for the group name to show.
                        Case TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & "/Instructor"
                            lblTemp.Text = drwBooking("GroupName")
                        Case "Setup Type"
                            lblTemp.Text = drwBooking("SetupType") & " (" & drwBooking("SetupCount") & ")"
                    End Select
                End If

                'room booking with instructor option checked
                If blnInstructorBook Then
                    ' Also applies to published bookings, because it runs after DisplayText was
                    ' assigned.
                    If TELLERAUser.AcademicBookInstructorShowBuilding AndAlso TELLERAUser.AcademicBookInstructorShowRoom Then
                        lblTemp.Text &= (" - " & drwBooking("Building") & " " & drwBooking("Room"))
                    ElseIf TELLERAUser.AcademicBookInstructorShowBuilding Then
                        lblTemp.Text &= (" - " & drwBooking("Building"))
                    ElseIf TELLERAUser.AcademicBookInstructorShowRoom Then
                        lblTemp.Text &= (" - " & drwBooking("Room"))
                    End If
                End If

                ' A zero or negative height hides the label. An event that ends before
                ' intStartHour gives a negative height.
                If lblTemp.Height <= 0 Then
                    lblTemp.Visible = False
                Else
                    lblTemp.Visible = True
                End If

                ' The event label is brought to front after its setup/teardown label. It covers
                ' the middle of the longer booking block, so only the setup and teardown ends of
                ' that block stay visible.
                lblTemp.BringToFront()

                'Now we'll do a next day label.  Note that i is not incremented here
                'We want to hit any next day labels after everything else so we can
                'make sure they're in the right spot in the array
                If (timeBookingEnd.Date > timeBookingStart.Date AndAlso (timeBookingEnd.Hour > intStartHour OrElse (timeBookingEnd.Hour = intStartHour AndAlso timeBookingEnd.Minute > 8))) AndAlso DateDiff(DateInterval.Day, dteStartDate, dteBookingDate) >= 0 AndAlso DateDiff(DateInterval.Day, dteStartDate, timeBookingEnd.Date) <= 6 Then
                    lblNextDayBooking = New DataDynamics.ActiveReports.Label
                    lblNextDayBooking.Border.Style = DataDynamics.ActiveReports.BorderLineStyle.Solid
                    lblNextDayBooking.Visible = False
                    ' lblTempMain is the last label made in the first loop. It is never Nothing
                    ' here, because this point is reached only while walking the same rows that
                    ' loop walked.
                    lblNextDayBooking.Font = New Font(lblTempMain.Font.Name, 8)
                    lblNextDayBooking.MultiLine = False
                    lblNextDayBooking.WordWrap = False
                    Me.Detail.Controls.Add(lblNextDayBooking)

                    If blnPublished Then
                        lblNextDayBooking.Text = drwBooking("DisplayText")
                        lblNextDayBooking.BackColor = System.Drawing.Color.FromArgb(CType(drwBooking("EventColor"), Integer))
                    Else
                        Select Case TELLERAUser.BookBookingColorsBasedOn
                            Case BookBookingColorsBasedOn.Event
                                lblNextDayBooking.BackColor = System.Drawing.Color.FromArgb(CType(drwBooking("EventColor"), Integer))
                            Case BookBookingColorsBasedOn.EventType
                                lblNextDayBooking.BackColor = System.Drawing.Color.FromArgb(CType(drwBooking("EventTypeEventColor"), Integer))
                        End Select
                    End If

                    lblNextDayBooking.Width = lblDay1.Width / 4 * 2


                    timeEventStart = CType(drwBooking("TimeEventStart"), DateTime)
                    timeEventEnd = CType(drwBooking("TimeEventEnd"), DateTime)
                    timeBookingStart = CType(drwBooking("TimeBookingStart"), DateTime)
                    timeBookingEnd = CType(drwBooking("TimeBookingEnd"), DateTime)

                    'OK, we want the date only
                    dteBookingDate = DateOnly(drwBooking("TimeBookingEnd"))

                    'Find the day of the week
                    intDay = DateDiff(DateInterval.Day, dteStartDate, dteBookingDate)

                    'And put it in the right place
                    Select Case intDay
                        Case 0
                            sngLeftPosition = lblDay1.Left
                        Case 1
                            sngLeftPosition = lblDay2.Left
                        Case 2
                            sngLeftPosition = lblDay3.Left
                        Case 3
                            sngLeftPosition = lblDay4.Left
                        Case 4
                            sngLeftPosition = lblDay5.Left
                        Case 5
                            sngLeftPosition = lblDay6.Left
                        Case 6
                            sngLeftPosition = lblDay7.Left
                    End Select

                    'since we might be on the second day of the next week with something starting before
                    'midnight, the above might not put it where we want.
                    If DateDiff(DateInterval.Day, dteStartDate, dteBookingDate) < 0 Then
                        sngLeftPosition = lblDay1.Left
                    End If


                    'So now with the left position figured out.  Now we deal with the height and the top
                    sngTop = 0

                    sngTop += lblTick0.Top

                    'Now for the height calculation
                    'We've already got the Top, so now we need the height

                    'Figure the number of hours & minutes from start to end
                    'We'll do it by finding minutes then split it into hours/minutes
                    'The next day one always starts just after midnight, so just roll back to intStartHour
                    'i.e. 8:00 (time of day starts) +00:08 = 8:08
                    intMinutes = DateDiff(DateInterval.Minute, DateOnly(timeEventEnd).AddHours(intStartHour), timeEventEnd)

                    If intMinutes = 0 Then
                        intHours = 0
                        sngHeight = 0
                    Else
                        If intMinutes < 60 Then
                            intMinutes = CType(((intMinutes / 60) / 25) * 100, Integer)
                            intHours = 0
                        Else
                            intHours = intMinutes \ 60
                            intMinutes = CType(Decimal.Divide(Decimal.Remainder(intMinutes / 60, intHours), 25) * 100, Integer)
                        End If

                        sngHeight = intHours * (BookFifteenMinuteTicks * 4) + intMinutes * BookFifteenMinuteTicks
                    End If

                    Select Case CType(drwBooking("StatusTypeID"), StatusType)
                        Case StatusType.Tentative
                            sngLeftPosition += lblDay1.Width / 4
                        Case StatusType.OnHold 'don't like but janky code is janky
                            sngLeftPosition += lblDay1.Width / 6
                        Case StatusType.Confirmed 'dont hate
                            sngLeftPosition += (lblDay1.Width / 2) - (lblDay1.Width / 6)
                    End Select

                    lblNextDayBooking.Top = sngTop
                    lblNextDayBooking.Height = sngHeight
                    lblNextDayBooking.Left = sngLeftPosition

                    If Me.dvwBookings.Table.Columns.Contains("ComboRoomComponent") AndAlso Me.Fields("ComboRoomComponent").Value <> 0 Then
                        If drwBooking("RoomID") <> Me.Fields("ID").Value Then
                            'change color when room is a combo room child and the view the collection area of the collection (which is the child room)
                            lblNextDayBooking.ForeColor = Drawing.Color.Silver
                        Else
                            lblNextDayBooking.ForeColor = Drawing.SystemColors.ControlText
                        End If
                    Else
                        lblNextDayBooking.ForeColor = Drawing.SystemColors.ControlText
                    End If

                    'We only do setup/teardown if they're different from the Course itself
                    If drwBooking("TimeBookingStart") < drwBooking("TimeEventStart") OrElse drwBooking("TimeBookingEnd") > drwBooking("TimeEventEnd") Then
                        'Actually put the text into the box
                        lblTempSetupTeardown = New DataDynamics.ActiveReports.Label
                        lblTempSetupTeardown.Border.Style = DataDynamics.ActiveReports.BorderLineStyle.Solid
                        lblTempSetupTeardown.Visible = False
                        lblTempSetupTeardown.Font = New Font(lblTempMain.Font.Name, 8)
                        lblTempSetupTeardown.MultiLine = False
                        lblTempSetupTeardown.WordWrap = False
                        Me.Detail.Controls.Add(lblTempSetupTeardown)

                        If blnPublished Then
                            lblTempSetupTeardown.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("ReservationColor")))
                        Else
                            Select Case TELLERAUser.BookBookingColorsBasedOn
                                Case BookBookingColorsBasedOn.Event
                                    lblTempSetupTeardown.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("ReservationColor")))
                                Case BookBookingColorsBasedOn.EventType
                                    lblTempSetupTeardown.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("EventTypeReservationColor")))
                            End Select
                        End If

                        'FIGURE OUT TOP FOR SETUP TEARDOWN
                        sngTop = 0

                        sngTop += lblTick0.Top

                        'Now for the height calculation
                        'We've already got the Top, so now we need the height

                        'Figure the number of hours & minutes from start to end
                        'We'll do it by finding minutes then split it into hours/minutes
                        intMinutes = DateDiff(DateInterval.Minute, DateOnly(timeBookingEnd).AddHours(intStartHour), timeBookingEnd)

                        If intMinutes < 60 Then
                            intMinutes = CType(((intMinutes / 60) / 25) * 100, Integer)
                            intHours = 0
                        Else
                            intHours = intMinutes \ 60
                            intMinutes = CType(Decimal.Divide(Decimal.Remainder(intMinutes / 60, intHours), 25) * 100, Integer)
                        End If


                        sngHeight = intHours * (BookFifteenMinuteTicks * 4) + intMinutes * BookFifteenMinuteTicks

                        lblTempSetupTeardown.Top = sngTop
                        lblTempSetupTeardown.Height = sngHeight
                        lblTempSetupTeardown.Left = sngLeftPosition + (lblNextDayBooking.Width / 4)
                        lblTempSetupTeardown.Width = (lblNextDayBooking.Width / 2)

                        lblTempSetupTeardown.Visible = True
                        lblTempSetupTeardown.BringToFront()
                    End If

                    If Not blnPublished Then
                        Select Case strDisplayText
                            Case "Event Name/Course"
                                lblNextDayBooking.Text = drwBooking("EventName")
                            Case TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & "/Instructor"
                                lblNextDayBooking.Text = drwBooking("GroupName")
                            Case "Setup Type"
                                lblNextDayBooking.Text = drwBooking("SetupType") & " (" & drwBooking("SetupCount") & ")"
                        End Select
                    End If

                    'room booking with instructor option checked
                    If blnInstructorBook Then
                        If TELLERAUser.AcademicBookInstructorShowBuilding AndAlso TELLERAUser.AcademicBookInstructorShowRoom Then
                            lblNextDayBooking.Text &= (" - " & drwBooking("Building") & " " & drwBooking("Room"))
                        ElseIf TELLERAUser.AcademicBookInstructorShowBuilding Then
                            lblNextDayBooking.Text &= (" - " & drwBooking("Building"))
                        ElseIf TELLERAUser.AcademicBookInstructorShowRoom Then
                            lblNextDayBooking.Text &= (" - " & drwBooking("Room"))
                        End If
                    End If

                    lblNextDayBooking.Visible = True
                    ' Brought to front after the continued setup/teardown label, so only the part
                    ' past the event end shows, as on the first day.
                    lblNextDayBooking.BringToFront()

                End If

                intRowCount += 1
            Next
        Catch ex As Exception
            ' An exception stops placement of the remaining rows. Labels already added to Detail
            ' stay there.
            ErrorHandler(ex)
        End Try
    End Sub

End Class
