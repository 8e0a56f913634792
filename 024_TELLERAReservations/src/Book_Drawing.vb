' Builds the booking bars for one room row of the bookings canvas from the rows of dvwBookings,
' which are assumed to be already filtered to that room. It also styles the room label itself.
' Each row becomes a BookEventLabel, plus a BookSetupTeardownLabel when the booked time runs past
' the event time. Every created label is added to alblBookingLabels and placed on pnlBookingTemp.
' Labels are also added to the cross-list and combo-room lists when those cases apply. The method
' updates intBookingCount and may set lblGoToBooking.
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.DataAccessComponent

Partial Public Class Book
  Inherits System.Windows.Forms.UserControl

  ' This holds the number of bookings that will be shown in the display
  ' Holds the data to be used in the display
  ' Holds the actual labels placed on the bookings canvas

  Private Sub DrawBookingLabels(ByVal lbl As BookRoomLabel)
    ' A separate view over the same table is used, so narrowing the filter here leaves dvwBookings
    ' and the loop below unaffected.
    Dim objDuplicateTable As System.Data.DataView = New DataView(dvwBookings.Table)
    objDuplicateTable.RowFilter = dvwBookings.RowFilter

    If TELLERAUser.BookHighlightEmptyRoomsBookedSpaceOnly Then
      ' With this option on, a room counts as empty when it has no booked-space-only rows, even if
      ' it has other bookings.
      objDuplicateTable.RowFilter = "(" & dvwBookings.RowFilter & ") AND StatusTypeID = " & StatusType.BookedSpaceOnly
    End If

    ' Trimming first keeps the indent at exactly five spaces when the same label is drawn again.
    lbl.Text = Space(5) & lbl.Text.Trim

    ' Empty-room styling applies only when the filtered count is zero and highlighting is enabled;
    ' otherwise the label takes the panel's colours and font.
    If objDuplicateTable.Count = 0 AndAlso TELLERAUser.BookHighlightEmptyRooms Then
      lbl.InitialForeColor = TELLERAUser.BookHighlightEmptyRoomsColor
      lbl.ForeColor = TELLERAUser.BookHighlightEmptyRoomsColor
      lbl.Font = fntRoomNoBookings
    Else
      lbl.InitialForeColor = pnlBookingsBody.ForeColor
      lbl.ForeColor = pnlBookingsBody.ForeColor
      lbl.Font = pnlBookingsBody.Font
    End If
    Dim bComboComponent As Boolean
    Dim lblBook As BookEventLabel
    Dim InitialTimeInterval As BookIntervalTick
    ' Iterates the unnarrowed dvwBookings, so every booking is drawn whatever the empty-room
    ' filter above decided.
    For Each drvwRow As DataRowView In dvwBookings
      bComboComponent = False
      lblBook = New BookEventLabel
      ' Doubling ampersands stops the label from turning them into mnemonic underlines.
      lblBook.Text = drvwRow("DisplayText").ToString.Replace("&", "&&")
      lblBook.BackColor = Color.FromArgb(CInt(drvwRow("EventColor")))
      ' Inner status or event-type colouring is applied only when PatchNumber is at least this
      ' value and the user option is on; any other colour basis leaves the plain border.
      If PatchNumber >= 201801301 Then
        If TELLERAUser.BookBookingShowInnerColor Then
          If TELLERAUser.BookBookingColorsBasedOn = BookBookingColorsBasedOn.Status Then
            lblBook.HighlightBorder = True
            lblBook.HighlighColor = Drawing.Color.FromArgb(drvwRow("StatusEventColor"))
            lblBook.BorderStyle = BorderStyle.None
          ElseIf TELLERAUser.BookBookingColorsBasedOn = BookBookingColorsBasedOn.EventType Then
            lblBook.HighlightBorder = True
            lblBook.HighlighColor = Drawing.Color.FromArgb(drvwRow("EventTypeEventColor"))
            lblBook.BorderStyle = BorderStyle.None
          End If
        End If
      End If
      ' Two thirds of the room label height, e.g. 30 pixels gives 20.
      lblBook.Height = CInt(lbl.Height / 6 * 4)

      lblBook.TimeZoneID = CInt(drvwRow("TimeZoneID"))
      lblBook.TimeZoneIsDifferent = (drvwRow("TimeZoneID") <> mcbTimeZone.SelectedValue)
      lblBook.StartDateTime = CDate(drvwRow("DisplayTimeEventStart"))
      lblBook.EndDateTime = CDate(drvwRow("DisplayTimeEventEnd"))
      lblBook.ActualStartDateTime = CDate(drvwRow("TimeEventStart"))
      lblBook.ActualEndDateTime = CDate(drvwRow("TimeEventEnd"))
      ' A selected time zone of -1 makes the bar use the stored times instead of the converted
      ' display times.
      If (mcbTimeZone.SelectedValue = -1) Then
        lblBook.StartDateTime = lblBook.ActualStartDateTime
        lblBook.EndDateTime = lblBook.ActualEndDateTime
      End If
      lblBook.ReservationID = CInt(drvwRow("ReservationID"))
      lblBook.BookingID = CInt(drvwRow("ID"))
      lblBook.StatusTypeID = CInt(drvwRow("StatusTypeID"))
      lblBook.RoomAccess = CBool(drvwRow("RoomAccess"))
      lblBook.Name = "lblBooking" & drvwRow("ID")
      alblBookingLabels.Add(lblBook)
      lblBook.BookStartTime = dteBookStartTime
      lblBook.SetRoom(lbl)
      If (mcbTimeZone.SelectedValue = -1) Then
        InitialTimeInterval = GetTimeInterval(lblBook.ActualStartDateTime)
      Else
        InitialTimeInterval = GetTimeInterval(lblBook.StartDateTime)
      End If
      lblBook.SetTimeInterval(InitialTimeInterval)
      ' A start time with no matching interval on the time scale leaves the bar sunken, disabled
      ' and end-extendable.
      If Not InitialTimeInterval.Matched Then
        lblBook.BorderStyle = BorderStyle.Fixed3D
        lblBook.Disabled = True
        lblBook.EndTimeExtendable = True
      End If
      AddHandler lblBook.MouseMove, AddressOf lblBooking_MouseMove
      AddHandler lblBook.MouseLeave, AddressOf lblBooking_MouseLeave
      ' Uses the property as a Boolean, so any nonzero value puts the label in the cross-list set.
      If lblBook.ParentCrossListBookingID Then
        alblCrossListBookings.Add(lblBook)
      End If

      ' A booking whose row belongs to a different room than this label is shown greyed as a
      ' combo-room component. Both branches attach the same handlers and context menu.
      If (lblBook.RoomLabel.ComboRoomComponent OrElse lbl.ComboRoomComponent) AndAlso Not lbl.RoomID = drvwRow("RoomID") Then
        lblBook.ForeColor = SystemColors.ControlLight
        lblBook.BorderStyle = BorderStyle.Fixed3D
        lblBook.RoomComponent = True
        alblComboRoomComponents.Add(lblBook)
        bComboComponent = True
        AddHandler lblBook.DoubleClick, AddressOf Open_Click
        lblBook.ContextMenu = ctxBooking
        AddHandler lblBook.MouseDown, AddressOf lblBooking_MouseDown
        AddHandler lblBook.MouseUp, AddressOf lblBooking_MouseUp
      Else
        AddHandler lblBook.DoubleClick, AddressOf Open_Click
        lblBook.ContextMenu = ctxBooking
        AddHandler lblBook.MouseDown, AddressOf lblBooking_MouseDown
        AddHandler lblBook.MouseUp, AddressOf lblBooking_MouseUp
      End If

      pnlBookingTemp.Controls.Add(lblBook)
      ' A setup/teardown bar is made only when the booking starts before or ends after the event.
      If drvwRow("TimeBookingStart") < drvwRow("TimeEventStart") OrElse drvwRow("TimeBookingEnd") > drvwRow("TimeEventEnd") Then
        Dim lblSetupTeardown As New BookSetupTeardownLabel
        lblSetupTeardown.BackColor = Color.FromArgb(CInt(drvwRow("ReservationColor")))
        lblSetupTeardown.Name = "lblBookingSetupTeardown" & drvwRow("ID")

        alblBookingLabels.Add(lblSetupTeardown)

        lblSetupTeardown.StartDateTime = CDate(drvwRow("DisplayTimeBookingStart"))
        lblSetupTeardown.EndDateTime = CDate(drvwRow("DisplayTimeBookingEnd"))
        lblSetupTeardown.ActualStartDateTime = CDate(drvwRow("TimeBookingStart"))
        lblSetupTeardown.ActualEndDateTime = CDate(drvwRow("TimeBookingEnd"))
        If (mcbTimeZone.SelectedValue = -1) Then
          lblSetupTeardown.StartDateTime = lblSetupTeardown.ActualStartDateTime
          lblSetupTeardown.EndDateTime = lblSetupTeardown.ActualEndDateTime
        End If
        lblSetupTeardown.BookStartTime = dteBookStartTime
        If (mcbTimeZone.SelectedValue = -1) Then
          InitialTimeInterval = GetTimeInterval(lblSetupTeardown.ActualStartDateTime)
        Else
          InitialTimeInterval = GetTimeInterval(lblSetupTeardown.StartDateTime)
        End If

        lblSetupTeardown.SetTimeInterval(InitialTimeInterval)
        ' An unmatched setup/teardown start also disables the event bar it belongs to.
        If Not InitialTimeInterval.Matched Then
          lblSetupTeardown.BorderStyle = BorderStyle.Fixed3D
          lblBook.BorderStyle = BorderStyle.Fixed3D
          lblBook.Disabled = True
          lblBook.EndTimeExtendable = True
          lblSetupTeardown.EndTimeExtendable = True
        End If
        lblBook.SetSetupTeardownLabel((lblSetupTeardown))
        AddHandler lblSetupTeardown.MouseMove, AddressOf lblBooking_MouseMove
        AddHandler lblSetupTeardown.MouseLeave, AddressOf lblBooking_MouseLeave
        If lblSetupTeardown.ParentCrossListBookingID Then
          alblCrossListBookings.Add(lblSetupTeardown)
        End If
        If (lblSetupTeardown.RoomLabel.ComboRoomComponent OrElse lbl.ComboRoomComponent) AndAlso Not lbl.RoomID = drvwRow("RoomID") Then
          alblComboRoomComponents.Add(lblSetupTeardown)

          AddHandler lblSetupTeardown.DoubleClick, AddressOf Open_Click
          lblSetupTeardown.ContextMenu = ctxBooking
          AddHandler lblSetupTeardown.MouseDown, AddressOf lblBooking_MouseDown
          AddHandler lblSetupTeardown.MouseUp, AddressOf lblBooking_MouseUp
        Else
          AddHandler lblSetupTeardown.DoubleClick, AddressOf Open_Click
          AddHandler lblSetupTeardown.MouseDown, AddressOf lblBooking_MouseDown
          AddHandler lblSetupTeardown.MouseUp, AddressOf lblBooking_MouseUp
          lblSetupTeardown.ContextMenu = ctxBooking
        End If

        pnlBookingTemp.Controls.Add(lblSetupTeardown)

        ' Cleared after all properties are assigned, so the label starts in an unchanged state.
        lblSetupTeardown.BookingChanged = False
        lblSetupTeardown.BringToFront()
      End If
      ' Combo-room components are left out of the booking count.
      If Not bComboComponent Then intBookingCount += 1
      ' Only the first non-component bar whose BookingID matches the go-to node is kept.
      If treGoToBookingNode IsNot Nothing AndAlso lblGoToBooking Is Nothing Then
        If Not lblBook.RoomComponent AndAlso lblBook.BookingID = treGoToBookingNode.ID Then
          lblGoToBooking = lblBook
        End If
      End If
      lblBook.BookingChanged = False
      ' Brought to front after its setup/teardown bar, so the event bar is drawn on top of it.
      lblBook.BringToFront()
    Next
  End Sub

End Class
