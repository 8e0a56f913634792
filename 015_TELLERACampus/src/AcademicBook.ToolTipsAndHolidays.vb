' Builds the academic book's hover tooltip for a booking label, opens the matching navigator form
' when a booking is chosen, and sets the text shown on event labels. It also marks the week's
' seven day headers with holidays and draws building-hours labels behind the bookings on the body
' panel. The shared flag blnOpeningBooking ties OpenBooking to SetBookingToolTip so no tooltip
' appears while a form is opening. Positioning relies on dteStartDate as day one of the week and
' lblDay1 to lblDay7 as the column headers.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Types

Partial Public Class AcademicBook
    Inherits UserControl

#Region "Private Variables"

#End Region

#Region "Controls"

#End Region

#Region "Private Event Handlers"

    ''' <summary>
    ''' Replaces the single shared tooltip with a new one filled from the hovered label. It hides
    ''' the tooltip and stops when a booking is opening, when this form is an MDI child that is not
    ''' the active child, when the label is highlighted, or when the tooltip was clicked.
    ''' </summary>
    Private Sub SetBookingToolTip(ByVal lbl As BookLabel, ByVal e As System.Windows.Forms.MouseEventArgs)
        If blnOpeningBooking OrElse (Not (ParentForm.MdiParent Is Nothing) AndAlso ParentForm IsNot ParentForm.MdiParent.ActiveMdiChild) OrElse lbl.Highlighted OrElse objToolTip.Clicked Then
            objToolTip.Visible = False
            Exit Sub
        End If
        ' A visible tooltip is kept as is unless it asks to be redrawn, so moving over the same
        ' tip does not rebuild it.
        If objToolTip.Visible Then
            If objToolTip.ReDraw Then
                objToolTip.HideToolTip()
            Else
                Exit Sub
            End If
        End If
        ' When the time zone selector's value is -1, times below come from the label's Actual
        ' times tagged with the label's own abbreviation; otherwise they come from the shown
        ' times, and local times are added only when the label's zone differs.
        Dim tz As Boolean = (mcbTimeZone.SelectedValue = -1)
        If Not objToolTip Is Nothing Then
            objToolTip.Dispose()
        End If
        ' The tooltip only gets its local-time layout when the label's zone differs and a specific
        ' zone is selected.
        objToolTip = New Reservations.BookToolTip(lbl.TimeZoneIsDifferent AndAlso Not tz)
        ' A nonzero CourseDatesID marks a course booking, which also changes the setup text
        ' further down.
        objToolTip.AcademicBook = lbl.CourseDatesID <> 0
        Dim term As DataRowView = mcbTerm.SelectedItem
        If Not term Is Nothing Then
            objToolTip.TermPublished = CBool(term.Item("Published"))
        End If
        Dim lblReservation As BookEventLabel = Nothing
        Dim lblSetupTeardown As BookSetupTeardownLabel = Nothing
        Dim strTimeZone As String = Nz(CType(mcbTimeZone.SelectedItem, DataRowView).Item("Abbreviation"), String.Empty)
        If TypeOf lbl Is BookEventLabel Then
            lblReservation = CType(lbl, BookEventLabel)
        ElseIf TypeOf lbl Is BookSetupTeardownLabel Then
            lblSetupTeardown = CType(lbl, BookSetupTeardownLabel)
        End If
        ' For an event label that has a setup/teardown label, the date comes from that label,
        ' matching the reserved times taken from it below.
        If Not lblReservation Is Nothing AndAlso lblReservation.SetupTeardownLabel IsNot Nothing Then
            objToolTip.BookingDate = Format(CType(lblReservation.SetupTeardownLabel, BookLabel).StartDateTime, Variables.TELLERAUser.FormatDateShortPlusDay)
        Else
            objToolTip.BookingDate = Format(lbl.StartDateTime, Variables.TELLERAUser.FormatDateShortPlusDay)
        End If
        objToolTip.Building = lbl.Building
        objToolTip.Room = lbl.Room
        objToolTip.Group = lbl.GroupName
        objToolTip.EventName = lbl.EventName
        objToolTip.ContactName = lbl.ContactName
        objToolTip.ContactPhone = lbl.ContactPhone
        objToolTip.ContactFax = lbl.ContactFax
        objToolTip.ContactEmailAddress = lbl.ContactEmailAddress
        objToolTip.BillingReference = lbl.BillingReference
        objToolTip.ServiceOrdersExist = lbl.ServiceOrdersExist
        objToolTip.OutlookAppointment = lbl.OutlookAppointment
        objToolTip.EventType = lbl.EventType
        objToolTip.EventCoordinator = lbl.EventCoordinator
        objToolTip.Salesperson = lbl.Salesperson
        objToolTip.PhoneLabel = lbl.PhoneLabel
        objToolTip.FaxLabel = lbl.FaxLabel
        'Room Reserved Times/Local Room Reserved Times
        If Not lblReservation Is Nothing AndAlso Not lblReservation.SetupTeardownLabel Is Nothing Then
            If Not tz Then
                ' The selected zone's abbreviation is appended only when it is not empty and
                ' multiple time zones are enabled.
                If strTimeZone = String.Empty OrElse (Not Variables.TELLERASettings.MultipleTimeZones) Then
                    objToolTip.Reserved = Format(CType(lblReservation.SetupTeardownLabel, BookLabel).StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(CType(lblReservation.SetupTeardownLabel, BookLabel).EndDateTime, Variables.TELLERAUser.FormatTime)
                Else
                    objToolTip.Reserved = Format(CType(lblReservation.SetupTeardownLabel, BookLabel).StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(CType(lblReservation.SetupTeardownLabel, BookLabel).EndDateTime, Variables.TELLERAUser.FormatTime) & " (" & strTimeZone & ")"
                End If
                If lbl.TimeZoneIsDifferent Then
                    objToolTip.LocalReserved = Format(CType(lblReservation.SetupTeardownLabel, BookLabel).ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(CType(lblReservation.SetupTeardownLabel, BookLabel).ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lblReservation.TimeZoneAbbreviation & ")"
                End If
            Else
                objToolTip.Reserved = Format(CType(lblReservation.SetupTeardownLabel, BookLabel).ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(CType(lblReservation.SetupTeardownLabel, BookLabel).ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lblReservation.TimeZoneAbbreviation & ")"
            End If
        Else
            If Not tz Then
                If strTimeZone = String.Empty OrElse (Not Variables.TELLERASettings.MultipleTimeZones) Then
                    objToolTip.Reserved = Format(lbl.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.EndDateTime, Variables.TELLERAUser.FormatTime)
                Else
                    objToolTip.Reserved = Format(lbl.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.EndDateTime, Variables.TELLERAUser.FormatTime) & " (" & strTimeZone & ")"
                End If
                If lbl.TimeZoneIsDifferent Then
                    objToolTip.LocalReserved = Format(lbl.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lbl.TimeZoneAbbreviation & ")"
                End If
            Else
                objToolTip.Reserved = Format(lbl.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lbl.TimeZoneAbbreviation & ")"
            End If
        End If
        'Event Times/Local Event Times
        If Not lblSetupTeardown Is Nothing Then
            If Not tz Then
                If strTimeZone = String.Empty OrElse (Not Variables.TELLERASettings.MultipleTimeZones) Then
                    objToolTip.EventTime = Format(CType(lblSetupTeardown.BookingLabel, BookLabel).StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(CType(lblSetupTeardown.BookingLabel, BookLabel).EndDateTime, Variables.TELLERAUser.FormatTime)
                Else
                    objToolTip.EventTime = Format(CType(lblSetupTeardown.BookingLabel, BookLabel).StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(CType(lblSetupTeardown.BookingLabel, BookLabel).EndDateTime, Variables.TELLERAUser.FormatTime) & " (" & strTimeZone & ")"
                End If
                If lbl.TimeZoneIsDifferent Then
                    objToolTip.LocalEventTime = Format(CType(lblSetupTeardown.BookingLabel, BookLabel).ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(CType(lblSetupTeardown.BookingLabel, BookLabel).ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lblSetupTeardown.TimeZoneAbbreviation & ")"
                End If
            Else
                objToolTip.EventTime = Format(CType(lblSetupTeardown.BookingLabel, BookLabel).ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(CType(lblSetupTeardown.BookingLabel, BookLabel).ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lblSetupTeardown.TimeZoneAbbreviation & ")"
            End If
        Else
            If Not tz Then
                If strTimeZone = String.Empty OrElse (Not Variables.TELLERASettings.MultipleTimeZones) Then
                    objToolTip.EventTime = Format(lbl.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.EndDateTime, Variables.TELLERAUser.FormatTime)
                Else
                    objToolTip.EventTime = Format(lbl.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.EndDateTime, Variables.TELLERAUser.FormatTime) & " (" & strTimeZone & ")"
                End If
                If lbl.TimeZoneIsDifferent Then
                    objToolTip.LocalEventTime = Format(lbl.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lbl.TimeZoneAbbreviation & ")"
                End If
            Else
                objToolTip.EventTime = Format(lbl.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lbl.TimeZoneAbbreviation & ")"
            End If
        End If
        ' Non-course bookings show type and count, for example "Theatre (40)"; course bookings
        ' show only the count.
        If lbl.CourseDatesID = 0 Then
            objToolTip.SetupType = lbl.SetupType & " (" & lbl.SetupCount & ")"
        Else
            objToolTip.SetupType = lbl.SetupCount
        End If
        objToolTip.Status = lbl.Status
        objToolTip.ReservationID = lbl.ReservationID
        objToolTip.BookingID = lbl.BookingID
        objToolTip.FirstBooking = lbl.FirstBooking
        objToolTip.LastBooking = lbl.LastBooking
        objToolTip.TotalBookings = lbl.TotalBookings
        objToolTip.CheckedIn = lbl.CheckedIn
        objToolTip.SetLabels(lbl)
        ' The cursor position is shifted up by the header height before the tooltip is placed.
        Dim pntLocation As New Point(MousePosition.X, MousePosition.Y - pnlBookingsHeader.Height)
        Dim frmHost As Form = If(ParentForm.MdiParent, ParentForm)
        ' X is made relative to the host's left edge plus 8. The tip goes 16 pixels right of and
        ' below the cursor when it fits within a 48-pixel margin on both axes; otherwise each axis
        ' that overflows flips. Example: host width 1000, tip width 300, relative X 750 gives 1050
        ' > 952, so LeftOffset = 750 - 300 - 16 = 434.
        Dim intPositionX As Integer = pntLocation.X - frmHost.Left + 8
        If (intPositionX + objToolTip.Width <= frmHost.Width - 48) AndAlso (pntLocation.Y + Cursor.Size.Height + objToolTip.Height <= frmHost.Height - 48) Then
            objToolTip.LeftOffset = intPositionX + 16
            objToolTip.TopOffset = pntLocation.Y + Cursor.Size.Height + 16
        Else
            If intPositionX + objToolTip.Width > frmHost.Width - 48 Then
                objToolTip.LeftOffset = intPositionX - objToolTip.Width - 16
            Else
                objToolTip.LeftOffset = intPositionX + 16
            End If
            If pntLocation.Y + Cursor.Size.Height + objToolTip.Height > frmHost.Height - 48 Then
                objToolTip.TopOffset = pntLocation.Y - objToolTip.Height
            Else
                objToolTip.TopOffset = pntLocation.Y + Cursor.Size.Height + 16
            End If
        End If
        objToolTip.ShowToolTip(frmHost)
    End Sub

    ''' <summary>
    ''' Opens the booking held in lblBooking: an unpublished term (Published = 0) opens the course
    ''' navigator for the current scenario, while a published term opens the reservations navigator
    ''' only for users with booking-reservation access, and otherwise nothing happens.
    ''' </summary>
    Private Sub OpenBooking()
        Try
            Dim newCourseRow As DataRowView
            newCourseRow = CType(mcbTerm.SelectedItem, DataRowView)
            If Not newCourseRow Is Nothing Then
                If newCourseRow.Item("Published") = 0 Then
                    ' Setting the flag first keeps SetBookingToolTip from showing a tip while the
                    ' new form appears.
                    blnOpeningBooking = True
                    objToolTip.HideToolTip()
                    ' The scroll position is saved before and restored after the form opens so the
                    ' book does not jump.
                    Me.GetAutoScrollPosition()
                    Cursor = Cursors.WaitCursor
                    Dim frmNew As New frmCourseNavigator(lblBooking.ReservationID, lblBooking.BookingID, intScenarioID, strScenario) With {.MdiParent = ParentForm.MdiParent}
                    frmNew.Show()
                    lblBooking.HighlightOff()
                    Me.SetAutoScrollPosition()
                    blnOpeningBooking = False
                ElseIf Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookingReservations) Then
                    blnOpeningBooking = True
                    objToolTip.HideToolTip()
                    Me.GetAutoScrollPosition()
                    Cursor = Cursors.WaitCursor
                    Dim frmNew As New Reservations.frmNavigator(lblBooking.ReservationID) With {.MdiParent = ParentForm.MdiParent}
                    frmNew.Show()
                    lblBooking.HighlightOff()
                    Me.SetAutoScrollPosition()
                    blnOpeningBooking = False
                End If
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
            blnOpeningBooking = False
        End Try
    End Sub

    ''' <summary>
    ''' Sets each event label's text from strDisplayText; setup/teardown and other controls are
    ''' skipped, and a value matching none of the three cases leaves the text unchanged.
    ''' </summary>
    Private Sub SetDisplayText()
        Try
            For Each obj As Control In pnlBookingsBody.Controls
                If TypeOf obj Is BookEventLabel Then
                    Dim lblBooking As BookLabel = CType(obj, BookLabel)
                    Select Case strDisplayText
                        Case "Event Name/Course"
                            lblBooking.Text = lblBooking.EventName
                        ' This case text depends on the configured singular group title, so it
                        ' must match how strDisplayText was built.
                        Case Variables.TELLERASettings.GroupTitleSingular & "/Instructor"
                            lblBooking.Text = lblBooking.GroupName
                        Case "Setup Type"
                            lblBooking.Text = lblBooking.SetupType & " (" & CType(lblBooking.SetupCount, String) & ")"
                    End Select
                End If
            Next
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Public Methods"

    Public Sub RefreshBook()
        Try
            'We need to know where they are scrolled to before we refresh.
            Me.GetAutoScrollPosition()
            mnuRefresh.Focus()
            ' With a room highlighted only that room's bookings are reloaded; otherwise the room
            ' list is rebuilt.
            If lblHighlightedRoom IsNot Nothing Then
                FillBookings(lblHighlightedRoom)
            Else
                FillRooms()
            End If
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Private Methods"

    ''' <summary>
    ''' Colours the seven day headers for the week starting at dteStartDate and sets their tooltips
    ''' from the holiday list.
    ''' </summary>
    Private Sub SetHolidays()
        Try
            Dim dv As DataView = Nothing
            Dim lbl As System.Windows.Forms.Label = Nothing
            ' Holidays come from the highlighted room's building, the single selected building,
            ' or, for any other building view, -1 with the extra flag set.
            If lblHighlightedRoom IsNot Nothing Then
                dv = Common.List.Holidays(lblHighlightedRoom.BuildingID, dteStartDate, dteStartDate.AddDays(7))
            Else
                Select Case mcbBuilding.BuildingViewType
                    Case BuildingViewType.Single : dv = Common.List.Holidays(CInt(mcbBuilding.SelectedValue), dteStartDate, dteStartDate.AddDays(7))
                    Case Else : dv = Common.List.Holidays(-1, dteStartDate, dteStartDate.AddDays(7), True)
                End Select
            End If
            For i As Integer = 0 To 6
                Select Case i
                    Case 0 : lbl = lblDay1
                    Case 1 : lbl = lblDay2
                    Case 2 : lbl = lblDay3
                    Case 3 : lbl = lblDay4
                    Case 4 : lbl = lblDay5
                    Case 5 : lbl = lblDay6
                    Case 6 : lbl = lblDay7
                End Select
                ' The filter compares the Date column with the day converted to a string, so it
                ' depends on that string form matching the view's dates.
                dv.RowFilter = "[Date] = '" & dteStartDate.AddDays(i) & "'"
                ' One holiday shows its description; several show a prompt to click for the list,
                ' which ViewHolidays serves.
                If dv.Count = 1 Then
                    lbl.BackColor = Color.Green
                    lbl.ForeColor = Color.White
                    tipBook.SetToolTip(lbl, dv.Item(0).Item("Description"))
                ElseIf dv.Count > 1 Then
                    lbl.BackColor = Color.Green
                    lbl.ForeColor = Color.White
                    tipBook.SetToolTip(lbl, "Click to view Special Dates")
                Else
                    lbl.BackColor = SystemColors.Control
                    lbl.ForeColor = SystemColors.ControlText
                    tipBook.SetToolTip(lbl, String.Empty)
                End If
            Next
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the special-dates dialog for a day, using the highlighted room's building or else the
    ''' building selector's value.
    ''' </summary>
    Private Sub ViewHolidays(ByVal dte As Date)
        Try
            Dim intBuildingID As Integer
            If lblHighlightedRoom IsNot Nothing Then intBuildingID = lblHighlightedRoom.BuildingID Else intBuildingID = CInt(mcbBuilding.SelectedValue)
            Dim objHoliday As New BaseObjects.frmHolidays(dte, intBuildingID)
            ' A form shown with ShowDialog is not disposed on close, so it is disposed explicitly
            ' after it returns.
            objHoliday.ShowDialog(ParentForm.MdiParent)
            objHoliday.Dispose()
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Makes one building-hours label one pixel column wider than a day header, coloured as closed
    ''' or open.
    ''' </summary>
    Private Function BuildingHoursLabel(ByVal blnClosed As Boolean) As BookLabel
        Dim lblBuildingHourLabel As New BookLabel With {.BuildingHoursLabel = True, .BuildingClosed = blnClosed}
        With lblBuildingHourLabel
            .BorderStyle = BorderStyle.None
            .TextAlign = ContentAlignment.TopCenter
            .Width = Me.lblDay1.Width + 2
            If blnClosed Then
                .ForeColor = SystemColors.Window
                .BackColor = BuildingClosedColor
            Else
                .ForeColor = SystemColors.ControlDarkDark
                .BackColor = BuildingHoursOpenColor
            End If
        End With
        Return lblBuildingHourLabel
    End Function

    ''' <summary>
    ''' Adds one label per building-hours row for the room's building, positioned by day column and
    ''' time of day, and records it in both alblBookingLabels and alblBuildingHours.
    ''' </summary>
    Private Sub SetBuildingHours(ByVal lbl As BookRoomLabel)
        Try
            Dim intCount As Integer
            dvwBuildingHours.RowFilter = "BuildingID = " & lbl.BuildingID
            For Each lblSiteRow As DataRowView In dvwBuildingHours
                Dim lblSite As BookLabel = BuildingHoursLabel(lblSiteRow.Item("ClosedAllDay"))
                If lblSiteRow.Item("ClosedAllDay") Then
                    ' The counter keeps names unique across rows.
                    lblSite.Name = "lblBookingBuildingClosedDayOne" & CStr(intCount)
                Else
                    lblSite.Name = "lblBookingBuildingHoursDayOne" & CStr(intCount)
                End If
                Me.alblBookingLabels.Add(lblSite)
                lblSite.StartDateTime = lblSiteRow.Item("BuildingHoursOpen")
                lblSite.EndDateTime = lblSiteRow.Item("BuildingHoursClose")
                Dim strText As String
                Dim intDateLocationX As Integer
                Dim intPositionY As Integer
                Dim intHeight As Integer
                Dim dteStart As Date = Common.Functions.DateOnly(lblSite.StartDateTime)
                ' The day offset from dteStartDate picks the column; an offset outside 0 to 6
                ' leaves the X position at zero before the 4-pixel shift.
                Dim intDayDiff As Long = DateDiff(DateInterval.Day, dteStartDate, dteStart)
                Select Case intDayDiff
                    Case 0 : intDateLocationX = Me.lblDay1.Left
                    Case 1 : intDateLocationX = Me.lblDay2.Left
                    Case 2 : intDateLocationX = Me.lblDay3.Left
                    Case 3 : intDateLocationX = Me.lblDay4.Left
                    Case 4 : intDateLocationX = Me.lblDay5.Left
                    Case 5 : intDateLocationX = Me.lblDay6.Left
                    Case 6 : intDateLocationX = Me.lblDay7.Left
                End Select
                intDateLocationX -= 4
                ' Hours opening before intDayStartHour are pinned to the top of the grid.
                If lblSite.StartDateTime.Hour < intDayStartHour Then
                    intPositionY = 0
                Else
                    ' Otherwise the offset is the minutes from the day start hour to the open
                    ' time, converted to whole hours of 48 pixels plus quarter-hour ticks.
                    Dim intMinute As Integer = DateDiff(DateInterval.Minute, Common.Functions.DateOnly(lblSite.StartDateTime).AddHours(intDayStartHour), lblSite.StartDateTime)
                    If intMinute = 0 Then
                        intPositionY = 0
                    Else
                        Dim intHour As Integer = Decimal.ToInt32((intMinute / 60))
                        ' Offsets under one hour take this branch and are counted in quarter hours
                        ' only.
                        If intHour = 0 Then
                            intMinute = intMinute / 15
                        Else
                            ' Example: 90 minutes gives intHour 1 and remainder 0.5, and 0.5 / 25
                            ' * 100 = 2 quarter hours, so Y = 48 + 2 * BookFifteenMinuteTicks.
                            intMinute = (Decimal.Remainder(intMinute / 60, intHour)) / 25 * 100
                        End If
                        intPositionY = (intHour * 48) + (intMinute * BookFifteenMinuteTicks)
                    End If
                End If
                ' The offset is measured from the first tick label, less 2 pixels.
                intPositionY += (Me.lblTick0.Top - 2)
                ' When opening is before the day start, height runs from the day start to closing,
                ' so the part before the grid is not drawn.
                If lblSite.StartDateTime.Hour < intDayStartHour Then
                    Dim intMinute As Integer = DateDiff(DateInterval.Minute, Common.Functions.DateOnly(lblSite.StartDateTime).AddHours(intDayStartHour), lblSite.EndDateTime)
                    Dim intHour As Integer = Decimal.ToInt32((intMinute / 60))
                    ' The fractional hour becomes quarter hours: 8.5 hours gives 8 * 48 plus 2
                    ' ticks; results are rounded on assignment to Integer.
                    intMinute = (Decimal.Remainder(intMinute / 60, 1)) / 25 * 100
                    intHeight = (intHour * 48) + (intMinute * BookFifteenMinuteTicks)
                Else
                    Dim intMinute As Integer = DateDiff(DateInterval.Minute, lblSite.StartDateTime, lblSite.EndDateTime)
                    Dim intHour As Integer = Decimal.ToInt32((intMinute / 60))
                    intMinute = (Decimal.Remainder(intMinute / 60, 1)) / 25 * 100
                    intHeight = (intHour * 48) + (intMinute * BookFifteenMinuteTicks)
                End If
                lblSite.Top = intPositionY
                lblSite.Height = intHeight
                lblSite.Left = intDateLocationX
                If Not lblSiteRow.Item("ClosedAllDay") Then strText = "Open " & Format(Common.Globals.Functions.TimeOnly(lblSiteRow.Item("BuildingHoursOpen")), Variables.TELLERAUser.FormatTime) & " to " & Format(Common.Globals.Functions.TimeOnly(lblSiteRow.Item("BuildingHoursClose")), Variables.TELLERAUser.FormatTime) Else strText = "Closed All Day"
                lblSite.Text = strText
                Me.tipBook.SetToolTip(lblSite, strText)
                ' SendToBack keeps the hours label beneath the booking labels on the panel.
                Me.pnlBookingsBody.Controls.Add(lblSite)
                lblSite.SendToBack()
                ' Painting goes through the panel's handler so grid drawing covers the label too.
                AddHandler lblSite.Paint, AddressOf pnlBookingsBody_Paint
                ' Only open-hours labels pass mouse down and up to the panel handlers;
                ' closed-all-day labels get no mouse handlers.
                If Not lblSiteRow.Item("ClosedAllDay") Then
                    AddHandler lblSite.MouseDown, AddressOf pnlBookingsBody_MouseDown
                    AddHandler lblSite.MouseUp, AddressOf pnlBookingsBody_MouseUp
                End If
                Me.alblBuildingHours.Add(lblSite)
                intCount += 1
            Next
        Catch ex As Exception
            Call ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
