' Lays out the bookings of one book row as positioned labels on a seven-column day grid inside
' pnlBookingsBody. FillBookings clears the book and sets the hours. It then filters the shared
' dvwBookings view by room or by instructor and makes one event label per row. Each label's
' column, top and height come from minute counts turned into grid units. A row whose booking time
' runs past its event time also gets a setup/teardown label. A row that runs past the start hour
' of a later date in the week gets a continuation label on its end date. All labels go into
' alblBookingLabels, and the Finally block always restores redraw, layout, cursor and the
' blnFillingBook flag.
Option Explicit On

Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls

Partial Public Class AcademicBook
  Inherits System.Windows.Forms.UserControl

#Region " Methods - Private "


#Region " Display Data "

  ''' <summary>
  ''' Rebuilds the whole book for the row label lbl. lbl.RoomID is the room in room mode and the
  ''' instructor in instructor mode. Day columns run from intDayStartHour on one date to
  ''' intDayStartHour on the next, starting at dteStartDate.
  ''' </summary>
  Private Sub FillBookings(ByVal lbl As BookRoomLabel)

    ' The Try/Finally makes sure the header, redraw, layout and cursor are restored even when a
    ' row fails to convert or place.
    Try
      ' CLEAR ALL CONTROLS FROM BOOK
      Me.ClearBook()
      ' SET TIME PARAMETERS
      Me.SetBuildingHours(lbl)
      ' Takes a fresh view of the bookings; its RowFilter is then replaced, so earlier filters
      ' never carry over.
      dvwBookings = Bookings()

      Dim lblBooking As BookEventLabel
      Dim lblBookingComboComponent As BookEventLabel
      Dim lblSetupTeardown As BookSetupTeardownLabel
      Dim lblSetupTeardownCombo As BookSetupTeardownLabel
      Dim blnRoomComponent As Boolean
      Dim intLeft As Integer
      Dim intTop As Integer
      Dim intHeight As Integer
      Dim intTotalMinutes As Integer
      Dim intTotalHours As Integer
      Dim dteTwoTimeDay As Date
      Dim intStartMinutes As Integer
      Dim drwTerm As DataRowView
      Dim blnEventTypeColor As Boolean
      Dim blnExtendToNextDay As Boolean

      If rdoRoom.Checked Then
        ' The cutoff is dteStartDate plus 6 days plus (intDayStartHour + 24) hours. With the start
        ' at midnight and intDayStartHour 8, that is 08:00 on the eighth calendar date, which is
        ' the end of the seventh display day. The date goes into the filter text through its
        ' default string conversion inside quotes. Only rows the user can access or view, and that
        ' are tied to this room, pass.
        dvwBookings.RowFilter = "DisplayTimeBookingStart < '" & dteStartDate.AddDays(6).AddHours(intDayStartHour + 24) & "' AND (RoomAccess <> 0 OR RoomViewable <> 0) AND AssociatedRoomID = " & lbl.RoomID.ToString
      Else
        ' A selected subject value of -1 means no subject filter, so all of the instructor's
        ' bookings are shown.
        If mcbSubjects.SelectedValue <> -1 Then
          ' In instructor mode the row label's RoomID holds the instructor key, so it is matched
          ' against InstructorID.
          dvwBookings.RowFilter = "DisplayTimeBookingStart < '" & dteStartDate.AddDays(6).AddHours(intDayStartHour + 24) & "'" & " AND InstructorID = " & lbl.RoomID.ToString & _
              " AND SubjectID = " & mcbSubjects.SelectedValue
        Else
          dvwBookings.RowFilter = "DisplayTimeBookingStart < '" & dteStartDate.AddDays(6).AddHours(intDayStartHour + 24) & "'" & " AND InstructorID = " & lbl.RoomID.ToString
        End If
      End If

      ' Cleared before the loop and at the start of each row. The next-day test further down reads lblSetupTeardown.
      lblSetupTeardown = Nothing
      lblSetupTeardownCombo = Nothing
      ' The term row from the term combo decides the colour scheme for every label built below.
      drwTerm = CType(mcbTerm.SelectedItem, DataRowView)
      ' A published term (Published nonzero) switches to event-type colours and pre-built
      ' DisplayText. When no term is selected the flag stays False and the user's colour setting
      ' applies.
      If Not drwTerm Is Nothing AndAlso drwTerm("Published") <> 0 Then blnEventTypeColor = True

      ' Each row yields one event label. It can also get a setup/teardown label, a continuation
      ' label on its end date, and a setup/teardown label for that continuation.
      For Each drwBooking As DataRowView In dvwBookings

        blnRoomComponent = False
        blnExtendToNextDay = False
        lblSetupTeardown = Nothing
        ' A new label per row; the room-or-instructor, colour and time data set below are all it
        ' carries into the mouse and open handlers.
        lblBooking = New BookEventLabel
        If blnEventTypeColor Then
          ' Ampersands are doubled so WinForms shows them literally instead of treating them as
          ' mnemonic markers.
          lblBooking.Text = drwBooking("DisplayText").ToString.Replace("&", "&&")
          lblBooking.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("EventColor")))
        Else
          ' When the colour setting matches neither case, the label keeps its default BackColor.
          lblBooking.PropertiesSet = True   'don't want the label to set its own properties
          Select Case TELLERAUser.AcademicBookBookingColorsBasedOn
            Case BookBookingColorsBasedOn.Booking
              lblBooking.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("EventColor")))
            Case BookBookingColorsBasedOn.EventType
              lblBooking.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("EventTypeEventColor")))
          End Select
        End If
        ' The event label takes half a day column. For example, a column 120 wide gives 60, which
        ' leaves room for the status-based offsets applied further down.
        lblBooking.Width = CInt(lblDay1.Width / 4 * 2)

        lblBooking.TimeZoneID = CInt(drwBooking("TimeZoneID"))
        ' True when the row's time zone differs from the one picked in the time-zone combo, so the
        ' label can show it as a foreign time.
        lblBooking.TimeZoneIsDifferent = drwBooking("TimeZoneID") <> mcbTimeZone.SelectedValue
        lblBooking.StartDateTime = CDate(drwBooking("DisplayTimeEventStart"))
        lblBooking.EndDateTime = CDate(drwBooking("DisplayTimeEventEnd"))
        lblBooking.ActualStartDateTime = CDate(drwBooking("TimeEventStart"))
        lblBooking.ActualEndDateTime = CDate(drwBooking("TimeEventEnd"))
        lblBooking.ReservationID = CInt(drwBooking("ReservationID"))
        lblBooking.BookingID = CInt(drwBooking("ID"))
        ' CourseDatesID gets the same row ID as BookingID.
        lblBooking.CourseDatesID = CInt(drwBooking("ID"))
        lblBooking.StatusTypeID = CType(drwBooking("StatusTypeID"), StatusType)
        lblBooking.RoomAccess = CBool(drwBooking("RoomAccess"))

        ' A time-zone value of -1 means show stored times as they are. The display times are
        ' overwritten with the actual ones, so from here on Start/EndDateTime and the Actual
        ' values are equal in that mode.
        If mcbTimeZone.SelectedValue = -1 Then
          lblBooking.StartDateTime = lblBooking.ActualStartDateTime
          lblBooking.EndDateTime = lblBooking.ActualEndDateTime
        End If

        'Additional Variables
        If Not blnEventTypeColor Then
          ' Only these optional columns are passed through Nz. A DBNull in the other columns makes
          ' CStr/CInt/CBool throw, which sends control to the Catch and ends the fill for the rest
          ' of the rows.
          lblBooking.TimeZoneAbbreviation = CStr(Nz(drwBooking("TimeZoneAbbreviation"), String.Empty))
          lblBooking.EventName = CStr(Nz(drwBooking("EventName"), String.Empty))
          lblBooking.GroupName = CStr(drwBooking("GroupName"))
          lblBooking.SetupType = CStr(drwBooking("SetupType"))
          lblBooking.SetupCount = CInt(drwBooking("SetupCount"))
          lblBooking.Status = CStr(drwBooking("Status"))
          lblBooking.ContactName = CStr(Nz(drwBooking("ContactName"), String.Empty))
          lblBooking.ContactPhone = CStr(Nz(drwBooking("ContactPhone"), String.Empty))
          lblBooking.BillingReference = CStr(Nz(drwBooking("BillingReference"), String.Empty))
          lblBooking.ServiceOrdersExist = CBool(drwBooking("ServiceOrdersExist"))
          lblBooking.EventType = CStr(drwBooking("EventType"))
          lblBooking.EventCoordinator = CStr(drwBooking("EventCoordinator"))
          lblBooking.Salesperson = CStr(drwBooking("Salesperson"))
          lblBooking.StatusID = CInt(drwBooking("StatusID"))
          lblBooking.ChangeCounter = CInt(drwBooking("ChangeCounter"))
          lblBooking.StatusAccess = CBool(drwBooking("StatusAccess"))
          lblBooking.Invoiced = CBool(drwBooking("Invoiced"))
          lblBooking.PAMID = CStr(Nz(drwBooking("PAMID"), String.Empty))
          lblBooking.CalendarUID = CStr(Nz(drwBooking("CalendarUID"), String.Empty))
          lblBooking.WebUserID = CInt(drwBooking("WebUserID"))
        End If

        ' The name carries the row ID, and the continuation label built later for the same row
        ' gets the same name.
        lblBooking.Name = "lblBooking" & drwBooking("ID").ToString
        ' alblBookingLabels collects every label this method creates, event and setup/teardown
        ' alike.
        alblBookingLabels.Add(lblBooking)
        ' Binds the label to the row label; its RoomLabel is read back in the combo-room test
        ' below.
        lblBooking.SetRoom(lbl)
        lblBooking.Building = CStr(drwBooking("Building"))
        lblBooking.Room = Nz(drwBooking("Room"), String.Empty).ToString

        ' The column is chosen from the calendar date of the event start, using the actual time
        ' when no time zone is picked and the display time otherwise.
        If mcbTimeZone.SelectedValue = -1 Then
          dteTwoTimeDay = DateOnly(lblBooking.ActualStartDateTime)
        Else
          dteTwoTimeDay = DateOnly(lblBooking.StartDateTime)
        End If

        ' The day difference picks the column, but a start before intDayStartHour belongs to the
        ' previous display day. With intDayStartHour 8, an event at 02:00 on the third date
        ' (difference 2) goes in lblDay2; at 09:00 it goes in lblDay3. A difference of 0 always
        ' uses lblDay1.
        Select Case DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay)
          Case 0
            intLeft = lblDay1.Left
          Case 1
            If mcbTimeZone.SelectedValue = -1 Then
              If lblBooking.ActualStartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay1.Left
              Else
                intLeft = lblDay2.Left
              End If
            Else
              If lblBooking.StartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay1.Left
              Else
                intLeft = lblDay2.Left
              End If
            End If
          Case 2
            If mcbTimeZone.SelectedValue = -1 Then
              If lblBooking.ActualStartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay2.Left
              Else
                intLeft = lblDay3.Left
              End If
            Else
              If lblBooking.StartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay2.Left
              Else
                intLeft = lblDay3.Left
              End If
            End If
          Case 3
            If mcbTimeZone.SelectedValue = -1 Then
              If lblBooking.ActualStartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay3.Left
              Else
                intLeft = lblDay4.Left
              End If
            Else
              If lblBooking.StartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay3.Left
              Else
                intLeft = lblDay4.Left
              End If
            End If
          Case 4
            If mcbTimeZone.SelectedValue = -1 Then
              If lblBooking.ActualStartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay4.Left
              Else
                intLeft = lblDay5.Left
              End If
            Else
              If lblBooking.StartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay4.Left
              Else
                intLeft = lblDay5.Left
              End If
            End If
          Case 5
            If mcbTimeZone.SelectedValue = -1 Then
              If lblBooking.ActualStartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay5.Left
              Else
                intLeft = lblDay6.Left
              End If
            Else
              If lblBooking.StartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay5.Left
              Else
                intLeft = lblDay6.Left
              End If
            End If
          Case 6
            If mcbTimeZone.SelectedValue = -1 Then
              If lblBooking.ActualStartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay6.Left
              Else
                intLeft = lblDay7.Left
              End If
            Else
              If lblBooking.StartDateTime.Hour < intDayStartHour Then
                intLeft = lblDay6.Left
              Else
                intLeft = lblDay7.Left
              End If
            End If
          ' A difference of 7 always maps to lblDay7; the early hours of that date close the
          ' seventh display day.
          Case 7
            intLeft = lblDay7.Left
        End Select

        ' An event that started before the first shown date matches no Case above, so it is pinned
        ' to the first column.
        If DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay) < 0 Then
          intLeft = lblDay1.Left
        End If

        'Width and Height
        If mcbTimeZone.SelectedValue = -1 Then
          ' Top is measured in grid units from the start hour of the event's display day. An event
          ' that begins before the first shown date is clipped to the top.
          If DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay) < 0 Then
            intTop = 0
          Else
            ' An early-hours start on the first date lies before the first display day begins, so
            ' it is also clipped to the top.
            If lblBooking.StartDateTime.Hour < intDayStartHour Then
              If dteTwoTimeDay = dteStartDate Then
                intTop = 0
              Else
                ' Minutes are counted from the start hour of the previous date. With
                ' intDayStartHour 8, a 02:30 start counts from 08:00 the day before: 1110 minutes,
                ' so 18 hours plus a half.
                intTotalMinutes = CInt(DateDiff(DateInterval.Minute, dteTwoTimeDay.AddDays(-1).AddHours(intDayStartHour), lblBooking.ActualStartDateTime))
                intTotalHours = intTotalMinutes \ 60
                ' (fraction of an hour) / 25 * 100 equals the fraction times 4, which is the
                ' number of quarter hours rounded to the nearest. For example, 30 minutes gives 2
                ' and 40 minutes gives 3.
                intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
                ' An hour is 48 units and each quarter hour adds BookFifteenMinuteTicks. The
                ' 1110-minute example gives 18 * 48 + 2 * BookFifteenMinuteTicks.
                intTop = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
              End If
            Else
              ' A start at or after intDayStartHour counts minutes from that same date's start
              ' hour; an exact start-hour start gives top 0.
              intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblBooking.ActualStartDateTime).AddHours(intDayStartHour), lblBooking.ActualStartDateTime))
              If intTotalMinutes = 0 Then
                intTop = 0
              Else
                If intTotalMinutes < 60 Then
                  intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
                  intTotalHours = 0
                Else
                  intTotalHours = intTotalMinutes \ 60
                  intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
                End If
                intTop = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
              End If
            End If
          End If

          ' Moves the position from the day's start into panel coordinates, aligned just above the
          ' first tick label.
          intTop += lblTick0.Top - 2

          ' An event that began before the first shown date is drawn from the first day's start
          ' hour to its end, dropping the earlier part.
          If DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay) < 0 Then
            intTotalMinutes = CInt(DateDiff(DateInterval.Minute, dteStartDate.AddHours(intDayStartHour), lblBooking.ActualEndDateTime))
          Else
            If lblBooking.ActualStartDateTime.Hour < intDayStartHour AndAlso _
                dteTwoTimeDay = dteStartDate Then
              ' The same clipping applies to an early-hours start on the first date: the height
              ' runs from that date's start hour to the end.
              intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblBooking.ActualStartDateTime).AddHours(intDayStartHour), lblBooking.ActualEndDateTime))
            Else
              ' AndAlso binds tighter than OrElse here. The test is true when the event starts in
              ' the early hours and ends after the start hour, or when it ends on a later calendar
              ' date.
              If lblBooking.ActualStartDateTime.Hour < intDayStartHour AndAlso lblBooking.ActualEndDateTime.Hour > intDayStartHour OrElse _
                  DateDiff(DateInterval.Day, lblBooking.ActualStartDateTime.Date, lblBooking.ActualEndDateTime.Date) > 0 Then
                'lblBooking started early and carries over a day to
                'ends on next day at 8:08 am
                If lblBooking.EndDateTime.Hour < intDayStartHour Then
                  ' An end before intDayStartHour still lies inside the same display day, so the
                  ' full duration is drawn.
                  intTotalMinutes = DateDiff(DateInterval.Minute, lblBooking.ActualStartDateTime, lblBooking.ActualEndDateTime)
                Else
                  ' Otherwise the label stops at the start hour of the end date. With
                  ' intDayStartHour 8, 20:00 to 10:00 next day is cut to 720 minutes, and the flag
                  ' below asks for a continuation label for the remaining two hours.
                  intTotalMinutes = DateDiff(DateInterval.Minute, lblBooking.ActualStartDateTime, DateOnly(lblBooking.ActualEndDateTime).AddHours(intDayStartHour))
                  blnExtendToNextDay = True
                End If
              Else
                intTotalMinutes = DateDiff(DateInterval.Minute, lblBooking.ActualStartDateTime, lblBooking.ActualEndDateTime)
              End If
            End If
          End If
          ' The duration goes through the same quarter-hour conversion as the top. For example, 90
          ' minutes gives 1 hour plus 2 quarters, so 48 + 2 * BookFifteenMinuteTicks.
          If intTotalMinutes < 60 Then
            intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
            intTotalHours = 0
          Else
            intTotalHours = intTotalMinutes \ 60
            intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
          End If
          intHeight = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks

        Else 'timezone is different than local

          ' This branch repeats the top and height rules of the branch above, but uses the
          ' converted display times for the selected zone instead of the stored ones.
          If DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay) < 0 Then
            intTop = 0
          Else
            If lblBooking.StartDateTime.Hour < intDayStartHour Then
              If dteTwoTimeDay = dteStartDate Then
                intTop = 0
              Else
                ' Early-hours start on a later date: minutes from the previous date's start hour,
                ' as in the local branch.
                intTotalMinutes = CInt(DateDiff(DateInterval.Minute, dteTwoTimeDay.AddDays(-1).AddHours(intDayStartHour), lblBooking.StartDateTime))
                intTotalHours = intTotalMinutes \ 60
                intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
                intTop = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
              End If
            Else
              ' Minutes from the display date's own start hour; zero means the event begins
              ' exactly at the top of its column.
              intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblBooking.StartDateTime).AddHours(intDayStartHour), lblBooking.StartDateTime))
              If intTotalMinutes = 0 Then
                intTop = 0
              Else
                If intTotalMinutes < 60 Then
                  intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
                  intTotalHours = 0
                Else
                  intTotalHours = intTotalMinutes \ 60
                  intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
                End If
                intTop = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
              End If
            End If
          End If

          intTop += lblTick0.Top - 2

          If DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay) < 0 Then
            ' An event that began before the first shown date is drawn from the first day's start
            ' hour to its display end.
            intTotalMinutes = CInt(DateDiff(DateInterval.Minute, dteStartDate.AddHours(intDayStartHour), lblBooking.EndDateTime))
          Else
            If lblBooking.StartDateTime.Hour < intDayStartHour AndAlso _
                dteTwoTimeDay = dteStartDate Then
              intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblBooking.StartDateTime).AddHours(intDayStartHour), lblBooking.EndDateTime))
            Else
              ' Same crossing test as the local branch, using display times.
              If lblBooking.StartDateTime.Hour < intDayStartHour AndAlso lblBooking.EndDateTime.Hour > intDayStartHour OrElse _
                  DateDiff(DateInterval.Day, lblBooking.StartDateTime.Date, lblBooking.EndDateTime.Date) > 0 Then
                'lblBooking started early and carries over a day to
                'ends on next day at 8:08 am
                'Don't get the 26 hours just get it to the next day btwn. 8:00 am and 8:08 am
                If lblBooking.EndDateTime.Hour < intDayStartHour Then
                  intTotalMinutes = DateDiff(DateInterval.Minute, lblBooking.StartDateTime, lblBooking.EndDateTime)
                Else
                  ' The label stops at the start hour of the display end date instead of spanning
                  ' past it. The blnExtendToNextDay flag hands the rest to the continuation label.
                  intTotalMinutes = DateDiff(DateInterval.Minute, lblBooking.StartDateTime, DateOnly(lblBooking.EndDateTime).AddHours(intDayStartHour))
                  blnExtendToNextDay = True
                End If
              Else
                intTotalMinutes = DateDiff(DateInterval.Minute, lblBooking.StartDateTime, lblBooking.EndDateTime)
              End If
            End If
          End If
          If intTotalMinutes < 60 Then
            intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
            intTotalHours = 0
          Else
            intTotalHours = intTotalMinutes \ 60
            intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
          End If
          intHeight = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
        End If

        ' These statuses shift the label right within its column so that overlapping bookings stay
        ' visible. With a column width of 120 the shifts are 30, 20 and 40.
        Select Case lblBooking.StatusTypeID
          Case StatusType.AlteredWaitlist
            intLeft += lblDay1.Width / 4
          Case StatusType.ProposedCombination
            intLeft += lblDay1.Width / 6
          Case StatusType.TentativeCombination
            intLeft += lblDay1.Width / 2 - lblDay1.Width / 6
        End Select

        ' Position and size are applied only after both time-zone branches and the status shift
        ' are done.
        lblBooking.Top = intTop
        lblBooking.Height = intHeight
        lblBooking.Left = intLeft
        ' Hover handlers are attached to every label this method creates, whichever branch
        ' follows.
        AddHandler lblBooking.MouseMove, AddressOf Me.lblBooking_MouseMove
        AddHandler lblBooking.MouseLeave, AddressOf Me.lblBooking_MouseLeave

        ' A booking shown under a combination room, or under a row that is part of one, is drawn
        ' dimmed with a 3D border when its own RoomID differs from the row's. It is kept in
        ' alblComboRoomComponents and not counted in intBookingCount.
        If (lblBooking.RoomLabel.ComboRoomComponent OrElse lbl.ComboRoomComponent) AndAlso Not lbl.RoomID = drwBooking("RoomID") Then
          lblBooking.ForeColor = Drawing.SystemColors.ControlLight
          lblBooking.BorderStyle = BorderStyle.Fixed3D
          lblBooking.RoomComponent = True
          alblComboRoomComponents.Add(lblBooking)
          blnRoomComponent = True
          AddHandler lblBooking.DoubleClick, AddressOf Me.Open_Click
          AddHandler lblBooking.MouseDown, AddressOf Me.lblBooking_MouseDown
          AddHandler lblBooking.MouseUp, AddressOf Me.lblBooking_MouseUp
        Else
          AddHandler lblBooking.DoubleClick, AddressOf Me.Open_Click
          AddHandler lblBooking.MouseDown, AddressOf Me.lblBooking_MouseDown
          AddHandler lblBooking.MouseUp, AddressOf Me.lblBooking_MouseUp
        End If

        ' The label has to be in the panel before the BringToFront calls below can reorder it.
        Me.pnlBookingsBody.Controls.Add(lblBooking)

        ' A booking that starts earlier or ends later than its event has setup or teardown time. A
        ' second label covering the full booking span is drawn behind the event label.
        If drwBooking("TimeBookingStart") < drwBooking("TimeEventStart") OrElse _
            drwBooking("TimeBookingEnd") > drwBooking("TimeEventEnd") Then

          ' Colours follow the same pattern as the event label but use the reservation colour
          ' columns.
          lblSetupTeardown = New BookSetupTeardownLabel
          If blnEventTypeColor Then
            lblSetupTeardown.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("ReservationColor")))
          Else
            lblSetupTeardown.PropertiesSet = True   'don't want the label to set its own properties
            ' This reads the BookBookingColorsBasedOn user setting, not the
            ' AcademicBookBookingColorsBasedOn setting used for the event label.
            Select Case TELLERAUser.BookBookingColorsBasedOn
              Case BookBookingColorsBasedOn.Booking
                lblSetupTeardown.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("ReservationColor")))
              Case BookBookingColorsBasedOn.EventType
                lblSetupTeardown.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("EventTypeReservationColor")))
            End Select
          End If
          lblSetupTeardown.Name = "lblBookingSetupTeardown" & drwBooking("ID").ToString
          alblBookingLabels.Add(lblSetupTeardown)
          ' SET BASIC BOOKING INFORMATION
          lblSetupTeardown.StartDateTime = CDate(drwBooking("DisplayTimeBookingStart"))
          ' The label carries both display and actual booking times, just as the event label
          ' carries event times.
          lblSetupTeardown.EndDateTime = CDate(drwBooking("DisplayTimeBookingEnd"))
          lblSetupTeardown.ActualStartDateTime = CDate(drwBooking("TimeBookingStart"))
          lblSetupTeardown.ActualEndDateTime = CDate(drwBooking("TimeBookingEnd"))

          ' With no time zone picked, the display times are replaced by the stored ones, as for
          ' the event label.
          If mcbTimeZone.SelectedValue = -1 Then
            lblSetupTeardown.StartDateTime = lblSetupTeardown.ActualStartDateTime
            lblSetupTeardown.EndDateTime = lblSetupTeardown.ActualEndDateTime
          End If

          If mcbTimeZone.SelectedValue = -1 Then
            ' The clipping tests use dteTwoTimeDay, the date taken from the event start, not from
            ' the booking start.
            If DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay) < 0 Then
              intTop = 0
            Else
              ' The top rules match the event label, applied to the booking start.
              If lblSetupTeardown.ActualStartDateTime.Hour < intDayStartHour Then
                If dteTwoTimeDay = dteStartDate Then
                  intTop = 0
                Else
                  intTotalMinutes = CInt(DateDiff(DateInterval.Minute, dteTwoTimeDay.AddDays(-1).AddHours(intDayStartHour), lblSetupTeardown.ActualStartDateTime))
                  intTotalHours = intTotalMinutes \ 60
                  intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
                  intTop = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
                End If
              Else
                intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblSetupTeardown.ActualStartDateTime).AddHours(intDayStartHour), lblSetupTeardown.ActualStartDateTime))
                If intTotalMinutes = 0 Then
                  intTop = 0
                Else
                  If intTotalMinutes < 60 Then
                    intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
                    intTotalHours = 0
                  Else
                    intTotalHours = intTotalMinutes \ 60
                    intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
                  End If
                  intTop = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
                End If
              End If
            End If

            intTop += lblTick0.Top - 2

            If DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay) < 0 Then
              intTotalMinutes = CInt(DateDiff(DateInterval.Minute, dteStartDate.AddHours(intDayStartHour), lblSetupTeardown.ActualEndDateTime))
            Else
              If lblSetupTeardown.ActualStartDateTime.Hour < intDayStartHour AndAlso _
                  dteTwoTimeDay = dteStartDate Then
                intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblSetupTeardown.ActualStartDateTime).AddHours(intDayStartHour), lblSetupTeardown.ActualEndDateTime))
              Else
                ' Unlike the event label, a crossing booking span is always cut at the end date's
                ' start hour, with no check of the end hour.
                If lblSetupTeardown.ActualStartDateTime.Hour < intDayStartHour AndAlso lblSetupTeardown.ActualEndDateTime.Hour > intDayStartHour OrElse _
                    DateDiff(DateInterval.Day, lblSetupTeardown.ActualStartDateTime.Date, lblSetupTeardown.ActualEndDateTime.Date) > 0 Then
                  'lblBooking started early and carries over a day to
                  'ends on next day at 8:08 am
                  intTotalMinutes = DateDiff(DateInterval.Minute, lblSetupTeardown.ActualStartDateTime, DateOnly(lblSetupTeardown.ActualEndDateTime).AddHours(intDayStartHour))
                  ' This flag also becomes True when only the setup/teardown span crosses a day,
                  ' and it is read by the continuation test below.
                  blnExtendToNextDay = True
                Else
                  intTotalMinutes = DateDiff(DateInterval.Minute, lblSetupTeardown.ActualStartDateTime, lblSetupTeardown.ActualEndDateTime)
                End If
              End If
            End If
            If intTotalMinutes < 60 Then
              intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
              intTotalHours = 0
            Else
              intTotalHours = intTotalMinutes \ 60
              intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
            End If
            intHeight = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks

          Else 'timezone is different than local

            ' The display-time version of the same top rules for the setup/teardown span.
            If DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay) < 0 Then
              intTop = 0
            Else
              If lblSetupTeardown.StartDateTime.Hour < intDayStartHour Then
                If dteTwoTimeDay = dteStartDate Then
                  intTop = 0
                Else
                  intTotalMinutes = CInt(DateDiff(DateInterval.Minute, dteTwoTimeDay.AddDays(-1).AddHours(intDayStartHour), lblSetupTeardown.StartDateTime))
                  intTotalHours = intTotalMinutes \ 60
                  intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
                  intTop = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
                End If
              Else
                intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblSetupTeardown.StartDateTime).AddHours(intDayStartHour), lblSetupTeardown.StartDateTime))
                If intTotalMinutes = 0 Then
                  intTop = 0
                Else
                  If intTotalMinutes < 60 Then
                    intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
                    intTotalHours = 0
                  Else
                    intTotalHours = intTotalMinutes \ 60
                    intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
                  End If
                  intTop = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
                End If
              End If
            End If

            intTop += lblTick0.Top - 2

            If DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay) < 0 Then
              intTotalMinutes = CInt(DateDiff(DateInterval.Minute, dteStartDate.AddHours(intDayStartHour), lblSetupTeardown.EndDateTime))
            Else
              If lblSetupTeardown.StartDateTime.Hour < intDayStartHour AndAlso _
                  dteTwoTimeDay = dteStartDate Then
                intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblSetupTeardown.StartDateTime).AddHours(intDayStartHour), lblSetupTeardown.EndDateTime))
              Else
                ' Same crossing test as the local branch; the height again stops at the end date's
                ' start hour.
                If lblSetupTeardown.StartDateTime.Hour < intDayStartHour AndAlso lblSetupTeardown.EndDateTime.Hour > intDayStartHour OrElse _
                    DateDiff(DateInterval.Day, lblSetupTeardown.StartDateTime.Date, lblSetupTeardown.EndDateTime.Date) > 0 Then
                  'lblBooking started early and carries over a day to
                  'ends on next day at 8:08 am
                  'Don't get the 26 hours just get it to the next day btwn. 8:00 am and 8:08 am
                  intTotalMinutes = DateDiff(DateInterval.Minute, lblSetupTeardown.StartDateTime, DateOnly(lblSetupTeardown.EndDateTime).AddHours(intDayStartHour))
                  blnExtendToNextDay = True
                Else
                  intTotalMinutes = DateDiff(DateInterval.Minute, lblSetupTeardown.StartDateTime, lblSetupTeardown.EndDateTime)
                End If
              End If
            End If
            If intTotalMinutes < 60 Then
              intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
              intTotalHours = 0
            Else
              intTotalHours = intTotalMinutes \ 60
              intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
            End If
            intHeight = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
          End If

          ' Only Top and Height are set here. The label is then handed to the event label through
          ' SetSetupTeardownLabel, which pairs the two.
          lblSetupTeardown.Top = intTop
          lblSetupTeardown.Height = intHeight
          ' Pairs this setup/teardown label with the event label.
          lblBooking.SetSetupTeardownLabel(lblSetupTeardown, True)
          AddHandler lblSetupTeardown.MouseMove, AddressOf Me.lblBooking_MouseMove
          AddHandler lblSetupTeardown.MouseLeave, AddressOf Me.lblBooking_MouseLeave
          AddHandler lblSetupTeardown.DoubleClick, AddressOf Me.Open_Click
          AddHandler lblSetupTeardown.MouseDown, AddressOf Me.lblBooking_MouseDown
          AddHandler lblSetupTeardown.MouseUp, AddressOf Me.lblBooking_MouseUp
          Me.pnlBookingsBody.Controls.Add(lblSetupTeardown)
          ' BookingChanged is cleared after all properties are set, so building the label does not
          ' count as a change.
          lblSetupTeardown.BookingChanged = False
          ' Brought forward within the panel before the event label is, so the event label ends up
          ' above it.
          lblSetupTeardown.BringToFront()
        End If

        ' With a published term the text already came from DisplayText; otherwise it follows the
        ' strDisplayText choice.
        If Not blnEventTypeColor Then
          Select Case strDisplayText
            Case "Event Name/Course" : lblBooking.Text = lblBooking.EventName
            ' This Case value is built at run time from the group title setting, so it matches
            ' only while the setting and strDisplayText agree.
            Case Variables.TELLERASettings.GroupTitleSingular & "/Instructor" : lblBooking.Text = lblBooking.GroupName
            ' For example, setup type "Theatre" with count 40 shows as "Theatre (40)".
            Case "Setup Type" : lblBooking.Text = lblBooking.SetupType & " (" & CStr(lblBooking.SetupCount) & ")"
          End Select
        End If

        ' In instructor mode each label also shows where the class meets, as the user's building
        ' and room options decide.
        If Not rdoRoom.Checked Then
          If TELLERAUser.AcademicBookInstructorShowBuilding AndAlso TELLERAUser.AcademicBookInstructorShowRoom Then
            lblBooking.Text &= " - " & drwBooking("Building") & " " & drwBooking("Room")
          ElseIf TELLERAUser.AcademicBookInstructorShowBuilding Then
            lblBooking.Text &= " - " & drwBooking("Building")
          ElseIf TELLERAUser.AcademicBookInstructorShowRoom Then
            lblBooking.Text &= " - " & drwBooking("Room")
          End If
        End If

        ' intBookingCount counts labels that are not combination-room components, so a
        ' continuation label below can add a second count for the same row.
        If Not blnRoomComponent Then
          intBookingCount += 1
        End If

        lblBooking.BookingChanged = False
        ' Puts the event label above its setup/teardown label and the labels placed earlier.
        lblBooking.BringToFront()

        ' A clipped event gets a continuation when its end date falls before dteStartDate plus
        ' seven days. The test compares day-of-month within the same month, or whole dates: an end
        ' on day 10 against day 11 of the same month passes.
        If blnExtendToNextDay Then
          If lblBooking.EndDateTime.Day < dteStartDate.AddDays(7).Day AndAlso _
          lblBooking.EndDateTime.Month = dteStartDate.AddDays(7).Month OrElse _
          lblBooking.EndDateTime.Date < dteStartDate.AddDays(7) Then
            GoTo CreateNewLabel
          End If
        End If

        ' A continuation is also made when the event ends on a later day-of-month within the week
        ' and more than 8 minutes past the start hour. With intDayStartHour 8, an end at 08:05
        ' makes none and 08:09 makes one.
        If lblBooking.EndDateTime.Day > lblBooking.StartDateTime.Day AndAlso _
            lblBooking.EndDateTime.Date < dteStartDate.AddDays(7) AndAlso _
            (lblBooking.EndDateTime.Hour > intDayStartHour OrElse _
            (lblBooking.EndDateTime.Hour = intDayStartHour AndAlso lblBooking.EndDateTime.Minute > 8)) Then
          GoTo CreateNewLabel
        End If

        ' Any other row is finished here unless its setup/teardown span crosses the same way and
        ' the event did not begin before the first shown date. In that case the continuation is
        ' still built so its setup/teardown part can show.
        If lblSetupTeardown Is Nothing OrElse _
            Not (lblSetupTeardown.EndDateTime.Day > lblSetupTeardown.StartDateTime.Day AndAlso _
            lblSetupTeardown.EndDateTime.Date < dteStartDate.AddDays(7) AndAlso _
            (lblSetupTeardown.EndDateTime.Hour > intDayStartHour OrElse _
            (lblSetupTeardown.EndDateTime.Hour = intDayStartHour AndAlso lblSetupTeardown.EndDateTime.Minute > 8)) AndAlso _
            DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay) >= 0) Then
          Continue For
        End If
' Reached only through the GoTo statements above; it builds a second label on the column of the
' end date.
CreateNewLabel:

        ' Reset because the continuation label gets its own combination-room test.
        blnRoomComponent = False

        ' The continuation label copies the event data of the first label, so hover and open
        ' behave the same on either part.
        lblBookingComboComponent = New BookEventLabel
        If blnEventTypeColor Then
          lblBookingComboComponent.Text = drwBooking("DisplayText").ToString.Replace("&", "&&")
          lblBookingComboComponent.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("EventColor")))
        Else
          lblBookingComboComponent.PropertiesSet = True   'don't want the label to set its own properties
          Select Case TELLERAUser.AcademicBookBookingColorsBasedOn
            Case BookBookingColorsBasedOn.Booking
              lblBookingComboComponent.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("EventColor")))
            Case BookBookingColorsBasedOn.EventType
              lblBookingComboComponent.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("EventTypeEventColor")))
          End Select
        End If
        ' Same half-column width as the first label.
        lblBookingComboComponent.Width = CInt(lblDay1.Width / 4 * 2)

        lblBookingComboComponent.TimeZoneID = CInt(drwBooking("TimeZoneID"))
        lblBookingComboComponent.TimeZoneIsDifferent = drwBooking("TimeZoneID") <> mcbTimeZone.SelectedValue
        lblBookingComboComponent.StartDateTime = CDate(drwBooking("DisplayTimeEventStart"))
        lblBookingComboComponent.EndDateTime = CDate(drwBooking("DisplayTimeEventEnd"))
        lblBookingComboComponent.ActualStartDateTime = CDate(drwBooking("TimeEventStart"))
        lblBookingComboComponent.ActualEndDateTime = CDate(drwBooking("TimeEventEnd"))
        lblBookingComboComponent.ReservationID = CInt(drwBooking("ReservationID"))
        lblBookingComboComponent.BookingID = CInt(drwBooking("ID"))
        lblBookingComboComponent.StatusTypeID = CType(drwBooking("StatusTypeID"), StatusType)
        lblBookingComboComponent.RoomAccess = CBool(drwBooking("RoomAccess"))

        If mcbTimeZone.SelectedValue = -1 Then
          lblBookingComboComponent.StartDateTime = lblBookingComboComponent.ActualStartDateTime
          lblBookingComboComponent.EndDateTime = lblBookingComboComponent.ActualEndDateTime
        End If

        'Additional Variables
        If Not blnEventTypeColor Then
          lblBookingComboComponent.TimeZoneAbbreviation = CStr(Nz(drwBooking("TimeZoneAbbreviation"), String.Empty))
          lblBookingComboComponent.EventName = CStr(Nz(drwBooking("EventName"), String.Empty))
          lblBookingComboComponent.GroupName = CStr(drwBooking("GroupName"))
          lblBookingComboComponent.SetupType = CStr(drwBooking("SetupType"))
          lblBookingComboComponent.SetupCount = CInt(drwBooking("SetupCount"))
          lblBookingComboComponent.Status = CStr(drwBooking("Status"))
          lblBookingComboComponent.ContactName = CStr(Nz(drwBooking("ContactName"), String.Empty))
          lblBookingComboComponent.ContactPhone = CStr(Nz(drwBooking("ContactPhone"), String.Empty))
          lblBookingComboComponent.BillingReference = CStr(Nz(drwBooking("BillingReference"), String.Empty))
          lblBookingComboComponent.ServiceOrdersExist = CBool(drwBooking("ServiceOrdersExist"))
          lblBookingComboComponent.EventType = CStr(drwBooking("EventType"))
          lblBookingComboComponent.EventCoordinator = CStr(drwBooking("EventCoordinator"))
          lblBookingComboComponent.Salesperson = CStr(drwBooking("Salesperson"))
          lblBookingComboComponent.StatusID = CInt(drwBooking("StatusID"))
          lblBookingComboComponent.ChangeCounter = CInt(drwBooking("ChangeCounter"))
          lblBookingComboComponent.StatusAccess = CBool(drwBooking("StatusAccess"))
          lblBookingComboComponent.Invoiced = CBool(drwBooking("Invoiced"))
          lblBookingComboComponent.PAMID = CStr(Nz(drwBooking("PAMID"), String.Empty))
          lblBookingComboComponent.CalendarUID = CStr(Nz(drwBooking("CalendarUID"), String.Empty))
          lblBookingComboComponent.WebUserID = CInt(drwBooking("WebUserID"))
        End If

        ' Gets the same Name as the first label of this row.
        lblBookingComboComponent.Name = "lblBooking" & drwBooking("ID").ToString
        alblBookingLabels.Add(lblBookingComboComponent)
        lblBookingComboComponent.SetRoom(lbl)
        ' Unlike the first label, Building and CourseDatesID are not set here, and Room is set
        ' only when the term is not published.
        If Not blnEventTypeColor Then
          lblBookingComboComponent.Room = Nz(drwBooking("Room"), String.Empty).ToString
        End If

        ' The column is taken from the end date this time, because this label shows the part of
        ' the event that closes the booking.
        If mcbTimeZone.SelectedValue = -1 Then
          dteTwoTimeDay = DateOnly(lblBookingComboComponent.ActualEndDateTime)
        Else
          dteTwoTimeDay = DateOnly(lblBookingComboComponent.EndDateTime)
        End If

        ' Unlike the start label, there is no early-hours adjustment here. The end date's
        ' difference maps straight to its column, 0 to 6.
        Select Case DateDiff(DateInterval.Day, dteStartDate, dteTwoTimeDay)
          Case 0
            intLeft = lblDay1.Left
          Case 1
            intLeft = lblDay2.Left
          Case 2
            intLeft = lblDay3.Left
          Case 3
            intLeft = lblDay4.Left
          Case 4
            intLeft = lblDay5.Left
          Case 5
            intLeft = lblDay6.Left
          Case 6
            intLeft = lblDay7.Left
        End Select

        'Width and Height
        If mcbTimeZone.SelectedValue = -1 Then
          ' The continuation always starts at the top of its column, which is the end date's start
          ' hour.
          intTop = 0
          intTop += lblTick0.Top - 2
          ' Its height is the time from the end date's start hour to the end. For example, an end
          ' at 10:00 with intDayStartHour 8 gives 120 minutes, so 2 * 48.
          intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblBookingComboComponent.ActualEndDateTime).AddHours(intDayStartHour), lblBookingComboComponent.ActualEndDateTime))
          If intTotalMinutes < 60 Then
            intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
            intTotalHours = 0
          Else
            intTotalHours = intTotalMinutes \ 60
            intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
          End If
          intHeight = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
        Else 'timezone is different than local
          intTop = 0
          intTop += lblTick0.Top - 2
          intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblBookingComboComponent.EndDateTime).AddHours(intDayStartHour), lblBookingComboComponent.EndDateTime))
          ' An end exactly at the start hour gives a zero-height label in this branch.
          If intTotalMinutes = 0 Then
            intTotalHours = 0
            intHeight = 0
          Else
            If intTotalMinutes < 60 Then
              intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
              intTotalHours = 0
            Else
              intTotalHours = intTotalMinutes \ 60
              intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
            End If
            intHeight = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
          End If
        End If

        ' Same status shifts as the first label, so both parts line up in their columns.
        Select Case lblBookingComboComponent.StatusTypeID
          Case StatusType.AlteredWaitlist
            intLeft += lblDay1.Width / 4
          Case StatusType.ProposedCombination
            intLeft += lblDay1.Width / 6
          Case StatusType.TentativeCombination
            intLeft += lblDay1.Width / 2 - lblDay1.Width / 6
        End Select

        lblBookingComboComponent.Top = intTop
        lblBookingComboComponent.Height = intHeight
        lblBookingComboComponent.Left = intLeft
        AddHandler lblBookingComboComponent.MouseMove, AddressOf Me.lblBooking_MouseMove
        AddHandler lblBookingComboComponent.MouseLeave, AddressOf Me.lblBooking_MouseLeave

        ' Same combination-room rule as the first label, tested again for this label.
        If (lblBookingComboComponent.RoomLabel.ComboRoomComponent OrElse lbl.ComboRoomComponent) AndAlso Not lbl.RoomID = drwBooking("RoomID") Then
          lblBookingComboComponent.ForeColor = Drawing.SystemColors.ControlLight
          lblBookingComboComponent.BorderStyle = BorderStyle.Fixed3D
          lblBookingComboComponent.RoomComponent = True
          alblComboRoomComponents.Add(lblBookingComboComponent)
          blnRoomComponent = True
          AddHandler lblBookingComboComponent.DoubleClick, AddressOf Me.Open_Click
          AddHandler lblBookingComboComponent.MouseDown, AddressOf Me.lblBooking_MouseDown
          AddHandler lblBookingComboComponent.MouseUp, AddressOf Me.lblBooking_MouseUp
        Else
          AddHandler lblBookingComboComponent.DoubleClick, AddressOf Me.Open_Click
          AddHandler lblBookingComboComponent.MouseDown, AddressOf Me.lblBooking_MouseDown
          AddHandler lblBookingComboComponent.MouseUp, AddressOf Me.lblBooking_MouseUp
        End If

        Me.pnlBookingsBody.Controls.Add(lblBookingComboComponent)

        ' The continuation gets its own setup/teardown label when the row's booking time extends
        ' beyond the event time.
        If drwBooking("TimeBookingStart") < drwBooking("TimeEventStart") OrElse _
            drwBooking("TimeBookingEnd") > drwBooking("TimeEventEnd") Then
          lblSetupTeardownCombo = New BookSetupTeardownLabel
          If blnEventTypeColor Then
            lblSetupTeardownCombo.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("ReservationColor")))
          Else
            lblSetupTeardownCombo.PropertiesSet = True   'don't want the label to set its own properties
            Select Case TELLERAUser.BookBookingColorsBasedOn
              Case BookBookingColorsBasedOn.Booking
                lblSetupTeardownCombo.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("ReservationColor")))
              Case BookBookingColorsBasedOn.EventType
                lblSetupTeardownCombo.BackColor = Drawing.Color.FromArgb(CInt(drwBooking("EventTypeReservationColor")))
            End Select
          End If
          lblSetupTeardownCombo.Name = "lblBookingSetupTeardown" & drwBooking("ID").ToString
          alblBookingLabels.Add(lblSetupTeardownCombo)
          lblSetupTeardownCombo.StartDateTime = CDate(drwBooking("DisplayTimeBookingStart"))
          lblSetupTeardownCombo.EndDateTime = CDate(drwBooking("DisplayTimeBookingEnd"))
          lblSetupTeardownCombo.ActualStartDateTime = CDate(drwBooking("TimeBookingStart"))
          lblSetupTeardownCombo.ActualEndDateTime = CDate(drwBooking("TimeBookingEnd"))

          If mcbTimeZone.SelectedValue = -1 Then
            lblSetupTeardownCombo.StartDateTime = lblSetupTeardownCombo.ActualStartDateTime
            lblSetupTeardownCombo.EndDateTime = lblSetupTeardownCombo.ActualEndDateTime
          End If

          ' This setup/teardown part also starts at the top of the column, and its height is the
          ' time from the end date's start hour to the booking end.
          If mcbTimeZone.SelectedValue = -1 Then
            intTop = 0
            intTop += lblTick0.Top - 2
            intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblSetupTeardownCombo.ActualEndDateTime).AddHours(intDayStartHour), lblSetupTeardownCombo.ActualEndDateTime))
            If intTotalMinutes < 60 Then
              intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
              intTotalHours = 0
            Else
              intTotalHours = intTotalMinutes \ 60
              intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
            End If
            intHeight = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
          Else 'timezone is different than local
            intTop = 0
            intTop += lblTick0.Top - 2
            intTotalMinutes = CInt(DateDiff(DateInterval.Minute, DateOnly(lblSetupTeardownCombo.EndDateTime).AddHours(intDayStartHour), lblSetupTeardownCombo.EndDateTime))
            If intTotalMinutes < 60 Then
              intStartMinutes = System.Convert.ToInt32(intTotalMinutes / 60 / 25 * 100)
              intTotalHours = 0
            Else
              intTotalHours = intTotalMinutes \ 60
              intStartMinutes = System.Convert.ToInt32((intTotalMinutes / 60 - intTotalHours) / 25 * 100)
            End If
            intHeight = intTotalHours * 48 + intStartMinutes * BookFifteenMinuteTicks
          End If

          lblSetupTeardownCombo.Top = intTop
          lblSetupTeardownCombo.Height = intHeight
          ' Pairs this setup/teardown label with the continuation label, just as was done for the
          ' first label.
          lblBookingComboComponent.SetSetupTeardownLabel(lblSetupTeardownCombo, True)
          AddHandler lblSetupTeardownCombo.MouseMove, AddressOf Me.lblBooking_MouseMove
          AddHandler lblSetupTeardownCombo.MouseLeave, AddressOf Me.lblBooking_MouseLeave
          AddHandler lblSetupTeardownCombo.DoubleClick, AddressOf Me.Open_Click
          AddHandler lblSetupTeardownCombo.MouseDown, AddressOf Me.lblBooking_MouseDown
          AddHandler lblSetupTeardownCombo.MouseUp, AddressOf Me.lblBooking_MouseUp
          Me.pnlBookingsBody.Controls.Add(lblSetupTeardownCombo)
          lblSetupTeardownCombo.BookingChanged = False
          ' Brought forward before the continuation label, which follows at the end of the row, so
          ' the continuation stays on top.
          lblSetupTeardownCombo.BringToFront()
        End If

        ' The continuation uses the same text rules as the first label, so both parts read alike.
        If Not blnEventTypeColor Then
          Select Case strDisplayText
            Case "Event Name/Course" : lblBookingComboComponent.Text = lblBookingComboComponent.EventName
            Case Variables.TELLERASettings.GroupTitleSingular & "/Instructor" : lblBookingComboComponent.Text = lblBookingComboComponent.GroupName
            Case "Setup Type" : lblBookingComboComponent.Text = lblBookingComboComponent.SetupType & " (" & CStr(lblBookingComboComponent.SetupCount) & ")"
          End Select
        End If

        ' The instructor-mode building and room suffix is appended here too.
        If Not rdoRoom.Checked Then
          If TELLERAUser.AcademicBookInstructorShowBuilding AndAlso TELLERAUser.AcademicBookInstructorShowRoom Then
            lblBookingComboComponent.Text &= " - " & drwBooking("Building") & " " & drwBooking("Room")
          ElseIf TELLERAUser.AcademicBookInstructorShowBuilding Then
            lblBookingComboComponent.Text &= " - " & drwBooking("Building")
          ElseIf TELLERAUser.AcademicBookInstructorShowRoom Then
            lblBookingComboComponent.Text &= " - " & drwBooking("Room")
          End If
        End If

        ' A continuation that is not a combination-room component adds one more to
        ' intBookingCount.
        If Not blnRoomComponent Then
          intBookingCount += 1
        End If

        lblBookingComboComponent.BookingChanged = False
        ' Last step for the row; the loop then moves on to the next booking.
        lblBookingComboComponent.BringToFront()
      Next

      ' Holiday marking runs only after every booking label has been placed, and it is skipped if
      ' a row throws.
      Call Me.SetHolidays()

    Catch ex As Exception
      ' Any failure in filtering or placing stops the fill; labels already added stay on the
      ' panel.
      Call ErrorHandler(ex)
    Finally
      ' Turns the header controls back on and clears the filling flag whether or not the fill
      ' succeeded.
      pnlHeader.Enabled = True
      blnFillingBook = False
      ' Enable redraw
      Call SendMessage(Me.Handle, WM_SETREDRAW, 1, 0)
      ' WM_SETREDRAW 1 turns painting back on. Because the borders were erased while redraw was
      ' off, the whole control and its children are invalidated to repaint them.
      Call Me.Invalidate(True)   'so the borders will be drawn when filtering the book
      '   (they get erased with SendMessage)
      Call Me.ResumeLayout()
      ' Layout resumes before focus is returned to the book and the default cursor is restored.
      Call FocusOnBook()
      Me.Cursor = Cursors.Default
    End Try
  End Sub

#End Region


#End Region

End Class
