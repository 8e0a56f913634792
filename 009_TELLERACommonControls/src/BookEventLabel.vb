' Shows one event booking as a draggable label on a room schedule, optionally paired with a
' setup/teardown label that marks the wider reserved span around the event. When the paired label
' is dragged or changes room, its handlers move this label by the same amount, and every move or
' time adjustment sets the shared BookingChanged flag. Mouse down takes a snapshot of initial
' values. Mouse up or double-click calls ChangeBooking, which validates the new position, asks the
' user to confirm, runs the update stored procedure and either adopts the saved values as the new
' baseline or reverts both labels. SetSetupTeardownLabel must run before any drag so that the
' horizontal offset between the two labels is known.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Data

Public Class BookEventLabel
    Inherits BookLabel


#Region " Properties "

#Region "Components"
    ''' <summary>
    ''' Paired reserved-span label, which may be Nothing. Its BookingMoved, RoomChanged and Reset
    ''' events drive the handlers below, and every use in this class checks it for Nothing first.
    ''' </summary>
    Private WithEvents lblSetupTeardown As BookSetupTeardownLabel
#End Region 'Components

    ''' <summary>
    ''' Assigning through this property rewires the WithEvents handlers to the new label, but unlike
    ''' SetSetupTeardownLabel it does not recompute intXOffset or call SetBookingLabel.
    ''' </summary>
    Public Property SetupTeardownLabel() As BookSetupTeardownLabel
        Get
            Return lblSetupTeardown
        End Get
        Set(ByVal Value As BookSetupTeardownLabel)
            lblSetupTeardown = Value
        End Set
    End Property

#End Region

#Region " Labels "

    ''' <summary>
    ''' Keeps the event inside the reserved span by shifting it by exactly the minutes the setup
    ''' label moved. Example: the setup label goes from a previous start of 9:00 to 9:30, so the
    ''' interval is 30 and an event of 10:00–11:00 becomes 10:30–11:30.
    ''' </summary>
    Private Sub lblSetupTeardown_BookingMoved() Handles lblSetupTeardown.BookingMoved

        Dim intTimeInterval As Integer

        ' Whole minutes; positive when the setup label moved later, negative when it moved
        ' earlier.
        intTimeInterval = DateDiff(DateInterval.Minute, lblSetupTeardown.PreviousStartDateTime, lblSetupTeardown.StartDateTime)

        StartDateTime = DateAdd(DateInterval.Minute, intTimeInterval, StartDateTime)
        EndDateTime = DateAdd(DateInterval.Minute, intTimeInterval, EndDateTime)

        ' Places this label a quarter of its own height above the setup label, the inverse of the
        ' offset applied in BookEventLabel_RoomChanged. For example, with Height 20 it sits 5
        ' pixels above.
        Top = lblSetupTeardown.Top - (Height / 4)
        ' Restores the horizontal gap captured when the labels were paired, so the event stays at
        ' the same relative position inside the reserved block.
        Left = lblSetupTeardown.Left + intXOffset
        ' The setup label is raised first and this label second, so the event label ends up on top
        ' of the pair.
        lblSetupTeardown.BringToFront()
        BringToFront()

    End Sub

    ''' <summary>
    ''' Takes over the room the setup label was dropped on, then re-runs the vertical layout for
    ''' that room directly.
    ''' </summary>
    Private Sub lblSetupTeardown_RoomChanged() Handles lblSetupTeardown.RoomChanged

        RoomLabel = lblSetupTeardown.RoomLabel
        RoomID = lblSetupTeardown.RoomID

        BookEventLabel_RoomChanged()

    End Sub

    ''' <summary>
    ''' When the paired label reverts, this label reverts too, so the two never show different
    ''' baselines.
    ''' </summary>
    Private Sub lblSetupTeardown_Reset() Handles lblSetupTeardown.Reset

        ResetToInitialValues(False)

    End Sub

#End Region

    ''' <summary>
    ''' Places the label vertically inside the room row according to booking status. The base is 2
    ''' pixels above the room label's top, info-only bookings drop one sixth of the room height, and
    ''' wait-list bookings drop two sixths. Example with RoomLabel.Top 100 and Height 60: booked
    ''' space 98, info only 108, wait list 118. Any other status leaves Top unchanged.
    ''' </summary>
    Private Sub BookEventLabel_RoomChanged() Handles Me.RoomChanged

        Dim intTopDiff As Integer

        intTopDiff = RoomLabel.Top - 2

        Select Case StatusTypeID

            Case Constants.StatusType.InfoOnly
                Top = intTopDiff + (RoomLabel.Height / 6)

            Case Constants.StatusType.WaitList
                Top = intTopDiff + ((RoomLabel.Height / 6) * 2)

            Case Constants.StatusType.BookedSpace
                Top = intTopDiff

        End Select

        If Not lblSetupTeardown Is Nothing Then
            ' The setup label is re-anchored a quarter of this label's height below it, matching
            ' the offset used when the setup label is moved.
            lblSetupTeardown.Top = Top + (Height / 4)
        End If

    End Sub

    ''' <summary>
    ''' Marks a pending change. ChangeBooking returns early without saving unless this flag is set.
    ''' </summary>
    Private Sub BookEventLabel_BookingMoved() Handles Me.BookingMoved, Me.RoomChanged, Me.StartTimeAdjusted, Me.EndTimeAdjusted

        BookingChanged = True

    End Sub

    ''' <summary>
    ''' Builds an empty single-table DataSet whose GetXml output is later sent to the exchange room
    ''' procedure. Attribute mapping makes each row serialize as one BookingRooms element under a
    ''' Data root, with the IDs as attributes.
    ''' </summary>
    Private Function GetBookingRoomsDataSet() As DataSet

        Dim dsBookingRooms As New DataSet("Data")
        dsBookingRooms.Tables.Add("BookingRooms")

        'Add Table Fields
        dsBookingRooms.Tables(0).Columns.Add("BookingID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
        dsBookingRooms.Tables(0).Columns.Add("OriginalRoomID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute

        Return dsBookingRooms

    End Function

#Region " Labels Data Access "

    ''' <summary>
    ''' Commit path for mouse up and double-click. It runs only when the label is editable (not
    ''' disabled, or its end time can still be extended), is not a room component, and its start
    ''' date is not locked. The result of ChangeBooking is ignored here.
    ''' </summary>
    Private Sub ResetLabels()

        If Not Disabled OrElse EndTimeExtendable Then

            If Not RoomComponent AndAlso Not DateIsLocked(StartDateTime) Then
                If Not lblSetupTeardown Is Nothing Then
                    lblSetupTeardown.HighlightOff()
                End If

                ChangeBooking()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Mouse-down counterpart of ResetLabels. It applies only when a setup label is attached, and
    ''' has the setup label record its initial values so that a later revert or interval calculation
    ''' has a baseline.
    ''' </summary>
    Private Sub SetLabels()

        If Not Disabled OrElse EndTimeExtendable Then

            If Not lblSetupTeardown Is Nothing AndAlso Not RoomComponent AndAlso Not DateIsLocked(StartDateTime) Then
                HighlightOn()
                lblSetupTeardown.SetInitialValues()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Convenience overload that pairs the label with the weekly flag off.
    ''' </summary>
    Public Sub SetSetupTeardownLabel(ByRef lbl As System.Windows.Forms.Label)

        SetSetupTeardownLabel(lbl, False)

    End Sub
    ''' <summary>
    ''' The label passed in is stored in a BookSetupTeardownLabel field, so it must be that type at
    ''' run time.
    ''' </summary>
    Public Sub SetSetupTeardownLabel(ByRef lbl As System.Windows.Forms.Label, _
                                        ByVal blnWeeklyBook As Boolean)

        lblSetupTeardown = lbl
        ' Captured from the current positions, so both labels must already be laid out. Example:
        ' this Left 120 and setup Left 100 give an offset of 20.
        intXOffset = Left - lblSetupTeardown.Left
        lblSetupTeardown.SetBookingLabel(Me, blnWeeklyBook)

    End Sub

    ''' <summary>
    ''' Returns True only when the update procedure accepts the change. Otherwise it returns False,
    ''' including when nothing moved, validation fails, the user declines or an exception occurs.
    ''' The order is: pending-change check, then capacity, building-hours and locked-date
    ''' validation, then the confirmation message, then the optional service-order adjustment and
    ''' resource-exclusion prompts, then the update. Each rejection after the pending-change check
    ''' reverts to initial values, turns highlights off and raises the after-change event.
    ''' </summary>
    Public Function ChangeBooking() As Boolean

        Dim blnChangeMade As Boolean
        Dim blnConflict As Boolean
        Dim blnUpdateBookingResources As Boolean
        Dim blnDateTimeChange As Boolean
        Dim dateSetupTeardownStartDateTime As Date
        Dim dateSetupTeardownEndDateTime As Date
        Dim dataAccess As DataAccessComponent = Nothing

        Try


            ' Raised before the pending-change check, so listeners see it even when nothing will
            ' be saved.
            FireBeforeChangeEvent()

            ' When nothing moved, the after-change event is raised only for a disabled label; an
            ' enabled label gets no further event.
            If Not BookingChanged Then
                If Disabled Then FireAfterChangeEvent()
                Return False
            Else
                ' The flag is cleared before validation, so a rejected or cancelled attempt is not
                ' retried unless a new move sets it again.
                BookingChanged = False
                HighlightOn()
            End If

            Dim sngTimeInterval As Single
            Dim strMessage As String = "Are you sure you want to change this booking?"
            Dim strBookingWarning As String = String.Empty
            Dim strBuildingHoursWarning As String = String.Empty

            ''
            '' Check for setup or teardown times
            ''
            If Not SetupTeardownLabel Is Nothing Then
                ' The reserved span comes from the setup label when one is paired; otherwise it
                ' equals the event span.
                dateSetupTeardownStartDateTime = SetupTeardownLabel.StartDateTime
                dateSetupTeardownEndDateTime = SetupTeardownLabel.EndDateTime
            Else
                dateSetupTeardownStartDateTime = StartDateTime
                dateSetupTeardownEndDateTime = EndDateTime
            End If

            Dim dateEventStartDateTime As Date = StartDateTime
            Dim dateEventEndDateTime As Date = EndDateTime

            ''
            '' Check Setup Count
            ''
            If SetupCount < RoomLabel.MinCapacity OrElse (SetupCount > RoomLabel.Capacity AndAlso RoomLabel.Capacity <> 0) Then

                strBuildingHoursWarning = "Setup Count is not within the Capacity of the " & TELLERASettings.RoomTitleSingular & "."

            End If

            ''
            '' Check that Building is open on new day
            ''

            Dim dvListBuildingHoursExceeded As DataView
            Dim drvBuildingHours As DataRowView

            ' The setting decides whether building hours are checked against the event times alone
            ' or against the wider reserved span.
            If TELLERASettings.ValidateBuildingHoursOnEventTime Then

                dvListBuildingHoursExceeded = List.BuildingHoursExceeded(RoomLabel.BuildingID, dateEventStartDateTime, dateEventEndDateTime)

            Else

                dvListBuildingHoursExceeded = List.BuildingHoursExceeded(RoomLabel.BuildingID, dateSetupTeardownStartDateTime, dateSetupTeardownEndDateTime)

            End If

            ' One row per affected day. A closed day shows an error and marks a conflict, but the
            ' loop continues, so several closed days produce several messages. For days that
            ' exceed building hours, each row overwrites strBookingWarning, so only the last such
            ' day appears in the confirmation. Any capacity warning is appended to that note.
            For Each drvBuildingHours In dvListBuildingHoursExceeded

                If CBool(drvBuildingHours("ClosedAllDay")) Then

                    MessageBox.Show(TELLERASettings.BuildingTitleSingular & " is closed on " & Format(drvBuildingHours("Date"), TELLERAUser.FormatDateShortPlusDay) &
                                    ". Booking could not be changed.",
                                    "Error",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                    blnConflict = True

                ElseIf drvBuildingHours("ExceedsBuildingHours") <> 0 Then

                    ''
                    '' Capture Building Closed Message
                    ''
                    If strBuildingHoursWarning = String.Empty Then

                        strBookingWarning = "NOTE: This Booking will exceed " & TELLERASettings.BuildingTitleSingular & " hours. " &
                                            TELLERASettings.BuildingTitleSingular & " opens at " & Format(drvBuildingHours("OpenTime"), TELLERAUser.FormatTime) &
                                            " and closes at " & Format(drvBuildingHours("CloseTime"), TELLERAUser.FormatTime) &
                                            " on " & Format(drvBuildingHours("Date"), TELLERAUser.FormatDateShortPlusDay) & "." & vbCrLf & vbCrLf

                    Else

                        strBookingWarning = "NOTE: This Booking will exceed " & TELLERASettings.BuildingTitleSingular & " hours. " &
                                            TELLERASettings.BuildingTitleSingular & " opens at " & Format(drvBuildingHours("OpenTime"), TELLERAUser.FormatTime) &
                                            " and closes at " & Format(drvBuildingHours("CloseTime"), TELLERAUser.FormatTime) &
                                            " on " & Format(drvBuildingHours("Date"), TELLERAUser.FormatDateShortPlusDay) & "." & vbCrLf &
                                            strBuildingHoursWarning & vbCrLf & vbCrLf

                    End If

                End If

            Next drvBuildingHours

            ''
            '' Check for Locked Dates
            ''
            If strBookingWarning = String.Empty AndAlso strBuildingHoursWarning <> String.Empty Then
                strBookingWarning = "NOTE: " & strBuildingHoursWarning & vbCrLf & vbCrLf
            End If

            ' Checked on the reserved start rather than the event start, because the reserved span
            ' is the earliest part of the booking.
            If DateIsLocked(dateSetupTeardownStartDateTime) Then

                MessageBox.Show("Date cannot be moved to a date prior to " & BookingLockDate() & ".",
                                "Error",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Information)
                blnConflict = True

            End If

            ''
            '' Reset to Initial Values on Error
            ''
            If blnConflict Then
                ResetToInitialValues()
                If Not lblSetupTeardown Is Nothing Then lblSetupTeardown.HighlightOff()
                HighlightOff()
                FireAfterChangeEvent()
                Return False
            End If

            ' Exchange room rows are prepared only for bookings with a PAMID, a positive sync
            ' limit and a database patch number at or above the value shown.
            Dim blnUpdateExchangeBookingRooms As Boolean = (Not String.IsNullOrEmpty(PAMID) AndAlso TELLERASettings.ExchangeRoomSyncLimit > 0 AndAlso DataAccessComponent.PatchNumber >= 201706011)
            Dim dsBookingRooms As DataSet = Nothing

            ''
            '' Check if Room was Changed
            ''
            If RoomID <> InitialRoomID Then

                ' Reported afterwards through BookingRoomChanged, and only if the update succeeds.
                blnUpdateBookingResources = True

                If blnUpdateExchangeBookingRooms Then

                    ' A single row records which room the booking left; it is sent only after a
                    ' successful update.
                    dsBookingRooms = GetBookingRoomsDataSet()
                    Dim drBookingRoom As DataRow = dsBookingRooms.Tables(0).NewRow
                    drBookingRoom("BookingID") = BookingID
                    drBookingRoom("OriginalRoomID") = InitialRoomID
                    dsBookingRooms.Tables(0).Rows.Add(drBookingRoom)

                End If

                ''
                '' Refresh Book Notes if time zone changed with Room change
                ''
                If RoomLabel.TimeZoneID <> TimeZoneID Then
                    TimeZoneChanged = True
                End If

                ''
                '' Display Room Alert
                ''
                If RoomLabel.Alert <> String.Empty Then
                    MessageBox.Show(RoomLabel.Alert, TELLERASettings.RoomTitleSingular & " Alert",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Information)
                End If

                ''
                '' Check if Time is Changed
                ''
                If StartDateTime = InitialStartDateTime Then

                    ''
                    '' Move To new Room, same Time
                    ''
                    strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "'?"

                Else

                    ''
                    '' Move To new Room, different Time
                    ''
                    blnDateTimeChange = True

                    ' Without a setup label, the wording depends on two tests: whether the start
                    ' moved to another day and whether the booking spans midnight. Spanning
                    ' midnight uses full date-times. Example: 10:00–11:00 moved to the next day
                    ' gives "on <date> from 10:00 to 11:00".
                    If lblSetupTeardown Is Nothing Then

                        If DateOnly(InitialStartDateTime) <> DateOnly(StartDateTime) Then

                            If DateOnly(StartDateTime) <> DateOnly(EndDateTime) Then

                                strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "' from " & Format(StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                            Else

                                strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "' on " & Format(StartDateTime, TELLERAUser.FormatDateShort) & " from " & Format(StartDateTime, TELLERAUser.FormatTime) & " to " & Format(EndDateTime, TELLERAUser.FormatTime) & "?"

                            End If

                        Else

                            If DateOnly(StartDateTime) <> DateOnly(EndDateTime) Then

                                strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "' from " & Format(StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                            Else

                                strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "' from " & Format(StartDateTime, TELLERAUser.FormatTime) & " to " & Format(EndDateTime, TELLERAUser.FormatTime) & "?"

                            End If

                        End If

                    Else

                        ' With a setup label, the day tests use the reserved times, and the
                        ' question lists both the Reserved and the Event Time ranges.
                        If DateOnly(lblSetupTeardown.InitialStartDateTime) <> DateOnly(lblSetupTeardown.StartDateTime) Then

                            If DateOnly(lblSetupTeardown.StartDateTime) <> DateOnly(lblSetupTeardown.EndDateTime) Then

                                strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "' with these times: " & vbCrLf & "Reserved: " & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(lblSetupTeardown.EndDateTime, TELLERAUser.FormatDateTimeShort) & vbCrLf & "Event Time: " & Format(StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                            Else

                                strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "' on " & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatDateShort) & "' with these times: " & vbCrLf & "Reserved: " & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatTime) & " to " & Format(lblSetupTeardown.EndDateTime, TELLERAUser.FormatTime) & vbCrLf & "Event Time: " & Format(StartDateTime, TELLERAUser.FormatTime) & " to " & Format(EndDateTime, TELLERAUser.FormatTime) & "?"

                            End If

                        Else

                            If DateOnly(lblSetupTeardown.StartDateTime) <> DateOnly(lblSetupTeardown.EndDateTime) Then

                                strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "' with these times: " & vbCrLf & "Reserved: " & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(lblSetupTeardown.EndDateTime, TELLERAUser.FormatDateTimeShort) & vbCrLf & "Event Time: " & Format(StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                            Else

                                strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "' with these times: " & vbCrLf & "Reserved: " & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatTime) & " to " & Format(lblSetupTeardown.EndDateTime, TELLERAUser.FormatTime) & vbCrLf & "Event Time: " & Format(StartDateTime, TELLERAUser.FormatTime) & " to " & Format(EndDateTime, TELLERAUser.FormatTime) & "?"

                            End If

                        End If

                    End If

                End If

            Else

                ''
                '' Check if Time was changed
                ''
                If StartDateTime <> InitialStartDateTime AndAlso EndDateTime <> InitialEndDateTime Then

                    blnDateTimeChange = True

                    If lblSetupTeardown Is Nothing Then

                        If DateOnly(InitialStartDateTime) <> DateOnly(StartDateTime) Then

                            If DateOnly(StartDateTime) <> DateOnly(EndDateTime) Then

                                strMessage = "Are you sure you want to move this Booking to " & Format(StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                            Else

                                strMessage = "Are you sure you want to move this Booking to " & Format(StartDateTime, TELLERAUser.FormatDateShort) & " from " & Format(StartDateTime, TELLERAUser.FormatTime) & " to " & Format(EndDateTime, TELLERAUser.FormatTime) & "?"

                            End If

                        Else
                            If DateOnly(StartDateTime) <> DateOnly(EndDateTime) Then

                                strMessage = "Are you sure you want to move this Booking to " & Format(StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                            Else

                                strMessage = "Are you sure you want to move this Booking to " & Format(StartDateTime, TELLERAUser.FormatTime) & " to " & Format(EndDateTime, TELLERAUser.FormatTime) & "?"

                            End If

                        End If

                    Else

                        If DateOnly(lblSetupTeardown.InitialStartDateTime) <> DateOnly(lblSetupTeardown.StartDateTime) Then

                            If DateOnly(lblSetupTeardown.StartDateTime) <> DateOnly(lblSetupTeardown.EndDateTime) Then

                                strMessage = "Are you sure you want to move this Booking to these times: " & vbCrLf & "Reserved: " & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(lblSetupTeardown.EndDateTime, TELLERAUser.FormatDateTimeShort) & vbCrLf & "Event Time: " & Format(StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                            Else

                                strMessage = "Are you sure you want to move this Booking to '" & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatDateShort) & "' with these times: " & vbCrLf & "Reserved: " & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatTime) & " to " & Format(lblSetupTeardown.EndDateTime, TELLERAUser.FormatTime) & vbCrLf & "Event Time: " & Format(StartDateTime, TELLERAUser.FormatTime) & " to " & Format(EndDateTime, TELLERAUser.FormatTime) & "?"

                            End If

                        Else

                            If DateOnly(lblSetupTeardown.StartDateTime) <> DateOnly(lblSetupTeardown.EndDateTime) Then

                                strMessage = "Are you sure you want to move this Booking to these times: " & vbCrLf & "Reserved: " & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(lblSetupTeardown.EndDateTime, TELLERAUser.FormatDateTimeShort) & vbCrLf & "Event Time: " & Format(StartDateTime, TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                            Else

                                strMessage = "Are you sure you want to move this Booking to these times: " & vbCrLf & "Reserved: " & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatTime) & " to " & Format(lblSetupTeardown.EndDateTime, TELLERAUser.FormatTime) & vbCrLf & "Event Time: " & Format(StartDateTime, TELLERAUser.FormatTime) & " to " & Format(EndDateTime, TELLERAUser.FormatTime) & "?"

                            End If

                        End If

                    End If

                ElseIf StartDateTime <> InitialStartDateTime Then

                    ' Only the start moved. The date is included only when the booking spans more
                    ' than one day.
                    blnDateTimeChange = True

                    If lblSetupTeardown Is Nothing Then

                        If DateOnly(StartDateTime) <> DateOnly(EndDateTime) Then

                            strMessage = "Are you sure you want to move the start time of this Booking to " & Format(StartDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                        Else

                            strMessage = "Are you sure you want to move the start time of this Booking to " & Format(StartDateTime, TELLERAUser.FormatTime) & "?"

                        End If

                    Else

                        If DateOnly(lblSetupTeardown.StartDateTime) <> DateOnly(lblSetupTeardown.EndDateTime) Then

                            strMessage = "Are you sure you want to move the start time of this Booking to these times: " & vbCrLf & "Reserved Start: " & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatDateTimeShort) & vbCrLf & "Event Start Time: " & Format(StartDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                        Else

                            strMessage = "Are you sure you want to move the start time of this Booking to these times: " & vbCrLf & "Reserved Start: " & Format(lblSetupTeardown.StartDateTime, TELLERAUser.FormatTime) & vbCrLf & "Event Start Time: " & Format(StartDateTime, TELLERAUser.FormatTime) & "?"

                        End If

                    End If

                ElseIf EndDateTime <> InitialEndDateTime Then

                    ' Only the end moved. In the setup-label wording the event end is listed
                    ' before the reserved end.
                    blnDateTimeChange = True

                    If lblSetupTeardown Is Nothing Then

                        If DateOnly(StartDateTime) <> DateOnly(EndDateTime) Then

                            strMessage = "Are you sure you want to move the end time of this Booking to " & Format(EndDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                        Else

                            strMessage = "Are you sure you want to move the end time of this Booking to " & Format(EndDateTime, TELLERAUser.FormatTime) & "?"

                        End If

                    Else

                        If DateOnly(lblSetupTeardown.StartDateTime) <> DateOnly(lblSetupTeardown.EndDateTime) Then

                            strMessage = "Are you sure you want to move the end time of this Booking to these times: " & vbCrLf & "Event End Time: " & Format(EndDateTime, TELLERAUser.FormatDateTimeShort) & vbCrLf & "Reserved End: " & Format(lblSetupTeardown.EndDateTime, TELLERAUser.FormatDateTimeShort) & "?"

                        Else

                            strMessage = "Are you sure you want to move the end time of this Booking to these times: " & vbCrLf & "Event End Time: " & Format(EndDateTime, TELLERAUser.FormatTime) & vbCrLf & "Reserved End: " & Format(lblSetupTeardown.EndDateTime, TELLERAUser.FormatTime) & "?"

                        End If

                    End If

                Else

                    ' The flag was set but the times and room match the baseline, so the label
                    ' reverts and reports no change.
                    ResetToInitialValues()
                    If Not lblSetupTeardown Is Nothing Then lblSetupTeardown.HighlightOff()
                    HighlightOff()
                    FireAfterChangeEvent()
                    Return False

                End If

            End If

            ' Any note is placed above the question. The default button is No, so pressing Enter
            ' cancels.
            If MessageBox.Show(strBookingWarning & strMessage, "Confirm Changes",
                                MessageBoxButtons.YesNo,
                                MessageBoxIcon.Question,
                                MessageBoxDefaultButton.Button2) = DialogResult.No Then

                ResetToInitialValues()
                If Not lblSetupTeardown Is Nothing Then lblSetupTeardown.HighlightOff()
                HighlightOff()
                FireAfterChangeEvent()
                Return False

            End If

            ' Owned by this method and disposed on every exit after this point, including the
            ' Catch block.
            dataAccess = New DataAccessComponent
            Dim sqlParameters As SqlParameterCollection = dataAccess.ParameterCollection
            Dim dsAdjustableServiceOrders As DataSet
            Dim dvChangeBooking As DataView
            Dim drvChangeBooking As DataRowView

            sqlParameters.Add("@ID", SqlDbType.Int).Value = BookingID

            ' Actual times move by the same minute delta as the displayed times, which preserves
            ' any gap between them. Example: actual start 9:05, displayed start moved from 9:00 to
            ' 9:30, so the delta is 30 and the actual start becomes 9:35.
            sngTimeInterval = DateDiff(DateInterval.Minute, InitialStartDateTime, StartDateTime)
            ActualStartDateTime = DateAdd(DateInterval.Minute, sngTimeInterval, ActualStartDateTime)

            sngTimeInterval = DateDiff(DateInterval.Minute, InitialEndDateTime, EndDateTime)
            ActualEndDateTime = DateAdd(DateInterval.Minute, sngTimeInterval, ActualEndDateTime)

            Dim datSetupStartDateTime As Date
            Dim datSetupEndDateTime As Date
            ' Without a setup label, the reserved span sent to the database equals the event span.
            If lblSetupTeardown Is Nothing Then
                datSetupStartDateTime = ActualStartDateTime
                datSetupEndDateTime = ActualEndDateTime
            Else
                ' The setup label's actual times are shifted by its own deltas, and it is
                ' re-linked to this label before its values are read.
                sngTimeInterval = DateDiff(DateInterval.Minute, lblSetupTeardown.InitialStartDateTime, lblSetupTeardown.StartDateTime)
                lblSetupTeardown.ActualStartDateTime = DateAdd(DateInterval.Minute, sngTimeInterval, lblSetupTeardown.ActualStartDateTime)

                sngTimeInterval = DateDiff(DateInterval.Minute, lblSetupTeardown.InitialEndDateTime, lblSetupTeardown.EndDateTime)
                lblSetupTeardown.ActualEndDateTime = DateAdd(DateInterval.Minute, sngTimeInterval, lblSetupTeardown.ActualEndDateTime)

                lblSetupTeardown.SetBookingLabel(Me)

                datSetupStartDateTime = lblSetupTeardown.ActualStartDateTime
                datSetupEndDateTime = lblSetupTeardown.ActualEndDateTime
            End If

            ' Booking parameters carry the reserved span and event parameters carry the event
            ' span.
            sqlParameters.Add("@TimeBookingStart", SqlDbType.DateTime).Value = datSetupStartDateTime
            sqlParameters.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = datSetupEndDateTime
            sqlParameters.Add("@TimeEventStart", SqlDbType.DateTime).Value = ActualStartDateTime
            sqlParameters.Add("@TimeEventEnd", SqlDbType.DateTime).Value = ActualEndDateTime
            sqlParameters.Add("@RoomID", SqlDbType.Int).Value = RoomID
            sqlParameters.Add("@StatusID", SqlDbType.Int).Value = StatusID
            sqlParameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            ' The counter sent here is compared with the one returned by the update; success
            ' requires them to differ.
            sqlParameters.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
            sqlParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            sqlParameters.Add("@Source", SqlDbType.Int).Value = NotificationSource.ProgramUser

            ''
            '' Resize Service Time(s)
            ''
            If TELLERASettings.AutoAdjustServiceOrderTimes Then

                If TimeOnly(StartDateTime) <> TimeOnly(InitialStartDateTime) OrElse
                    TimeOnly(EndDateTime) <> TimeOnly(InitialEndDateTime) Then

                    Dim sqlParametersAdjustableServiceOrders As SqlParameterCollection = dataAccess.ParameterCollection

                    sqlParametersAdjustableServiceOrders.Add("@BookingID", SqlDbType.Int).Value = BookingID
                    sqlParametersAdjustableServiceOrders.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

                    dsAdjustableServiceOrders = dataAccess.RetrieveDataset("tellera_RES_AdjustableServiceOrders", sqlParametersAdjustableServiceOrders)

                    ' The user is asked only when there are adjustable orders, and here the
                    ' default answer is Yes.
                    If dsAdjustableServiceOrders.Tables(0).Rows.Count > 0 Then

                        If MessageBox.Show("Event Time has changed and this Booking has " & dsAdjustableServiceOrders.Tables(0).Rows.Count & " Service Order(s). Do you want Service Time(s) automatically adjusted?", "Adjust Service Order Time(s)", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = System.Windows.Forms.DialogResult.Yes Then

                            sqlParameters.Add("@AutoAdjustServiceOrderTimes", SqlDbType.Bit).Value = 1

                            ' Renaming the DataSet and mapping columns to attributes makes GetXml
                            ' yield a ServiceOrders root with one attribute-only element per
                            ' order. If the user declines, neither parameter is added.
                            dsAdjustableServiceOrders.DataSetName = "ServiceOrders"

                            Dim col As DataColumn
                            For Each col In dsAdjustableServiceOrders.Tables(0).Columns
                                col.ColumnMapping = MappingType.Attribute
                            Next

                            sqlParameters.Add("@ServiceOrderList", SqlDbType.NVarChar).Value = dsAdjustableServiceOrders.GetXml

                        End If

                    End If

                End If

            End If

            ''
            '' Check for Resource Exclusions
            '' 
            Dim dataAccessResourceExclusions As New DataAccessComponent
            Dim sqlParametersResourceExclusions As SqlParameterCollection = dataAccessResourceExclusions.ParameterCollection
            Dim drBookingResourceExclusions As DataTableReader
            Dim blnResourceExclusions As Boolean

            sqlParametersResourceExclusions.Add("@BookingID", SqlDbType.Int).Value = BookingID
            sqlParametersResourceExclusions.Add("@RoomID", SqlDbType.Int).Value = RoomID

            drBookingResourceExclusions = dataAccessResourceExclusions.ExecuteReader("tellera_RES_Booking_CheckResourceExclusions", sqlParametersResourceExclusions)

            If drBookingResourceExclusions.Read Then

                blnResourceExclusions = CBool(drBookingResourceExclusions("ResourceExclusions"))

            End If

            drBookingResourceExclusions.Close()

            ' The user is prompted only when exclusions exist. Answering No reverts the change and
            ' disposes both data access objects before returning.
            If blnResourceExclusions AndAlso
                MessageBox.Show("Booking Detail Resources exist that are not compatible with '" & Trim(RoomLabel.Text) & "'. Is it OK to continue?", "Resource Exclusions", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then

                ResetToInitialValues()
                If Not lblSetupTeardown Is Nothing Then lblSetupTeardown.HighlightOff()
                HighlightOff()
                FireAfterChangeEvent()
                dataAccessResourceExclusions.Dispose()
                dataAccessResourceExclusions = Nothing
                sqlParametersResourceExclusions = Nothing
                drBookingResourceExclusions = Nothing
                dataAccess.Dispose()
                dataAccess = Nothing
                Return False

            End If

            dataAccessResourceExclusions.Dispose()
            dataAccessResourceExclusions = Nothing
            sqlParametersResourceExclusions = Nothing
            drBookingResourceExclusions = Nothing

            ' Only the first returned row is used to decide success or failure.
            dvChangeBooking = dataAccess.Retrieve("tellera_RES_Book_UpdateBooking", sqlParameters)
            drvChangeBooking = dvChangeBooking(0)

            If Not drvChangeBooking Is Nothing Then
                ' Success needs three conditions: a new change counter, no conflict on a related
                ' booking, and no related-date limit exceeded.
                If drvChangeBooking("ChangeCounter") <> ChangeCounter AndAlso
                    drvChangeBooking("PAMBookingConflict") = 0 AndAlso
                    drvChangeBooking("ExceedsPAMDate") = 0 Then

                    ' The stored values come from the database row: the new counter and the GMT
                    ' event times it computed.
                    ChangeCounter = CInt(drvChangeBooking("ChangeCounter"))
                    TimeEventStartGMT = CDate(drvChangeBooking("TimeEventStartGMT"))
                    TimeEventEndGMT = CDate(drvChangeBooking("TimeEventEndGMT"))

                    If Not lblSetupTeardown Is Nothing Then
                        lblSetupTeardown.ChangeCounter = CInt(drvChangeBooking("ChangeCounter"))
                    End If

                    ' Set again after a successful save. The room and time flags report what this
                    ' save changed.
                    BookingChanged = True
                    blnChangeMade = True

                    BookingRoomChanged = blnUpdateBookingResources
                    BookingTimeChanged = blnDateTimeChange

                    ' The saved position becomes the new baseline, so the next drag is compared
                    ' against it.
                    InitialStartDateTime = StartDateTime
                    InitialEndDateTime = EndDateTime
                    PreviousStartDateTime = StartDateTime
                    PreviousEndDateTime = EndDateTime

                    ''
                    '' Add Room to Booking Details
                    ''
                    If blnUpdateExchangeBookingRooms AndAlso Not dsBookingRooms Is Nothing Then

                        sqlParameters.Clear()
                        sqlParameters.Add("@BookingRooms", SqlDbType.Xml).Value = dsBookingRooms.GetXml
                        sqlParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                        sqlParameters.Add("@Source", SqlDbType.Int).Value = NotificationSource.ProgramUser

                        dataAccess.Execute("tellera_RES_ServiceOrders_AddRemoveERS", sqlParameters)

                    End If

                Else
                    ' Failure messages are chosen in priority order: related date limit, related
                    ' booking conflict, related building closure, then a generic conflict. For the
                    ' date limit, the text depends on which of the previous and next dates are
                    ' present; when both are null, no message is shown.
                    If drvChangeBooking("ExceedsPAMDate") <> 0 Then
                        If Not Nz(drvChangeBooking("PAMPreviousDate"), Nothing) = Nothing AndAlso
                            Not Nz(drvChangeBooking("PAMNextDate"), Nothing) = Nothing Then

                            MessageBox.Show("Date must be later than " & Format(drvChangeBooking("PAMPreviousDate"), TELLERAUser.FormatDateShort) & " and prior to " & Format(drvChangeBooking("PAMNextDate"), TELLERAUser.FormatDateShort) & ".",
                                            "Error",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Information)

                        ElseIf Nz(drvChangeBooking("PAMPreviousDate"), Nothing) = Nothing AndAlso
                                Not Nz(drvChangeBooking("PAMNextDate"), Nothing) = Nothing Then

                            MessageBox.Show("Date must be prior to " & Format(drvChangeBooking("PAMNextDate"), TELLERAUser.FormatDateShort) & ".",
                                            "Error",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Information)

                        ElseIf Not Nz(drvChangeBooking("PAMPreviousDate"), Nothing) = Nothing AndAlso
                                Nz(drvChangeBooking("PAMNextDate"), Nothing) = Nothing Then

                            MessageBox.Show("Date must be later than " & Format(drvChangeBooking("PAMPreviousDate"), TELLERAUser.FormatDateShort) & ".",
                                            "Error",
                                            MessageBoxButtons.OK,
                                            MessageBoxIcon.Information)

                        End If
                    ElseIf drvChangeBooking("PAMBookingConflict") <> 0 Then
                        MessageBox.Show("Booking could not be changed due to a conflict on a related Booking.",
                                        "Error",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                    ElseIf drvChangeBooking("PAMBookingBuildingClosure") <> 0 Then
                        MessageBox.Show("Booking could not be changed due to a " & TELLERASettings.BuildingTitleSingular & " closure on a related Booking.",
                                        "Error",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                    Else
                        MessageBox.Show("Booking could not be changed due to a conflict.",
                                        "Error",
                                        MessageBoxButtons.OK,
                                        MessageBoxIcon.Information)
                    End If
                    ' Both failure and success fall through to the shared cleanup below; only the
                    ' success path has set blnChangeMade.
                    ResetToInitialValues()
                End If
            End If

            dataAccess.Dispose()
            dataAccess = Nothing
            sqlParameters = Nothing
            dvChangeBooking.Dispose()
            dvChangeBooking = Nothing
            drvChangeBooking = Nothing

            ' Highlights are turned off and the after-change event is raised whatever the result.
            HighlightOff()
            If Not lblSetupTeardown Is Nothing Then lblSetupTeardown.HighlightOff()
            FireAfterChangeEvent()

            Return blnChangeMade

        Catch ex As Exception
            ' The function returns its default of False here. The highlights and the after-change
            ' event are not touched on this path.
            ErrorHandler(ex)
            If dataAccess IsNot Nothing Then
                dataAccess.Dispose()
                dataAccess = Nothing
            End If
        End Try

    End Function

#End Region

    ''' <summary>
    ''' Horizontal distance from the setup label to this label, set by SetSetupTeardownLabel and
    ''' reapplied whenever the setup label moves.
    ''' </summary>
    Private intXOffset As Integer

    ''' <summary>
    ''' Double-click commits any pending change, the same as mouse up.
    ''' </summary>
    Private Sub BookEventLabel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick

        ResetLabels()

    End Sub

    ''' <summary>
    ''' Mouse down records the starting position before a drag.
    ''' </summary>
    Private Sub BookLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown

        SetLabels()

    End Sub

    ''' <summary>
    ''' Mouse up ends a drag and tries to save the new position.
    ''' </summary>
    Private Sub BookLabel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp

        ResetLabels()

    End Sub

End Class
