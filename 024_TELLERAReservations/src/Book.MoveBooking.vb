' Carries out one step of dragging or resizing a booking label on the booking grid, and ends the
' drag once the left mouse button is up. Each call scrolls the bookings panel when the label or
' mouse nears a visible edge. In week view it snaps the label's time to the nearest interval tick
' in the header. When a whole-label move crosses a row, it reassigns the label to a room, and it
' then updates the tooltip. Three Static offsets carry accumulated scrolling and header state from
' one call to the next, while the class fields intXOffSet and intYOffSet record where the label
' was last placed relative to the mouse.
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals


Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

#Region "Class-Level Declarations"

#End Region

#Region "Move_Functions"

    ''' <summary>
    ''' Each call either ends the drag, by disabling tmrMoveBooking and resetting drag state, or
    ''' performs exactly one incremental move or resize step for lblBooking.
    ''' </summary>
    Private Sub MoveBooking()
        ' Static, so it keeps its value between calls: the horizontal scroll accumulated during
        ' this drag, added to the mouse X so that positions stay correct after the panel scrolls.
        ' It is reset to 0 on release.
        Static intScrollXOffSet As Integer
        Static intScrollYOffSet As Integer
        ' Set to 1 when the room search lands on a header row and to 0 otherwise. It is not reset
        ' on release, and it doubles both scroll thresholds on later calls.
        Static intEventBufferYOffSet As Integer

        Try
            ' Periodic refreshing is suspended for the duration of the drag so that rebuilding the
            ' bookings cannot disturb the label being moved. It is re-enabled on release unless
            ' the user has refresh disabled.
            Me.tmrRefreshBook.Enabled = False

            Me.blnRefreshBookingsRequired = True

            ' Any state other than the left button held down ends the drag, which also covers a
            ' release that happened between timer ticks.
            If MouseButtons <> Windows.Forms.MouseButtons.Left Then

                'If variable is False the Mouse Button has been released
                Me.tmrMoveBooking.Enabled = False

                ' Clears the per-drag scroll offsets and sizing flags so that the next drag starts
                ' from zero.
                intScrollXOffSet = 0
                intScrollYOffSet = 0
                Me.blnSizingWEStartTime = False
                Me.blnSizingWEEndTime = False
                Me.blnComponentBookingsHidden = False
                Me.tipBooking.RemoveAll()

                If TELLERAUser.BookRefreshTime <> BookRefreshTime.Disabled Then
                    Me.tmrRefreshBook.Enabled = True
                End If

            Else

                Dim X As Integer
                Dim Y As Integer
                Dim pnt As Point = MousePosition
                Dim NewMousePostion As Point = MousePosition          'Mouse Position when Mouse is Moving

                Dim bkIntTick As BookIntervalTick = Nothing
                Dim bkRLabel As BookRoomLabel

                Dim calculatedBookIntervalWidth As Integer
                Dim movingDirectionScrollTime As Boolean
                Dim movingDirectionUpDownRoom As Boolean
                Dim movingDirectionUp As Boolean
                Dim movingDirectionX As Boolean
                Dim movingDirectionY As Boolean
                Dim movingTimeLeft As Boolean
                Dim movementMargin As Integer
                Dim verticalMovementMargin As Integer

                Dim calculatedDownSizeLabelHeight As Integer
                Dim calculatedScrollUpDownHeight As Integer

                Dim intStartScrollX As Integer
                Dim intStartScrollY As Integer
                Dim intStartLabelRightX As Integer
                Dim intStartLabelLeftX As Integer
                Dim intStartLabelTopY As Integer
                Dim intStartLabelBottomY As Integer
                Dim intBookingLabelLeftX As Integer
                Dim intBookingLabelWidth As Integer
                Dim intOriginalLabelLeftX As Integer
                Dim intNewLabelLeftX As Integer
                Dim intOriginalLabelTopY As Integer
                Dim intBookingCenterY As Integer
                Dim intRoomLabelY As Integer
                Dim intTickX As Integer

                ' Fixed margin in control coordinates, added to positions before they are compared
                ' with the visible edges, so that scrolling starts just before the edge is
                ' reached.
                calculatedBookIntervalWidth = 50
                ' Example: lblRooms.Height 20 gives 20 / 2 * 1 = 10 for the up threshold and 20 *
                ' 4 * 1 = 80 for the down threshold; after a header hit (buffer 1) these become 20
                ' and 160.
                calculatedScrollUpDownHeight = lblRooms.Height / 2 * (intEventBufferYOffSet + 1)
                calculatedDownSizeLabelHeight = lblRooms.Height * 4 * (intEventBufferYOffSet + 1)

                ' Create variables for the Boolean Logic of Determining the Mouse Movements
                intStartScrollX = pnlBookingsBodyBase.AutoScrollPosition.X
                ' AutoScrollPosition reads back negative, so Math.Abs is used wherever an actual
                ' scroll distance is needed.
                intStartScrollY = pnlBookingsBodyBase.AutoScrollPosition.Y

                ' Visible horizontal window in content coordinates. Example: scroll X -300 with
                ' panel width 800 gives a window from 300 to 1100.
                intStartLabelLeftX = Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.X)
                intStartLabelRightX = pnlBookingsBodyBase.Width + Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.X)

                ' The SizeAll cursor marks a whole-label move; any other cursor means an edge is
                ' being resized, and that also decides whether vertical scrolling and room changes
                ' apply further down.
                movingDirectionX = Cursor.Current.ToString = Cursors.SizeAll.ToString

                ' For an event that has a paired setup/teardown label, edge checks use that
                ' label's extent instead of the event label's own.
                If TypeOf Me.lblBooking Is BookEventLabel Then
                    If CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel Is Nothing Then
                        intBookingLabelLeftX = Me.lblBooking.Left
                        intBookingLabelWidth = Me.lblBooking.Width
                    Else
                        intBookingLabelLeftX = CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel.Left
                        intBookingLabelWidth = CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel.Width
                    End If
                ElseIf TypeOf Me.lblBooking Is BookSetupTeardownLabel Then
                    intBookingLabelLeftX = Me.lblBooking.Left
                    intBookingLabelWidth = Me.lblBooking.Width
                End If

                ' For a new booking the tracked mouse X is pinned to the label's right edge, so
                ' scrolling follows the edge as it grows.
                If Me.lblBooking.NewBooking = True Then intBookingMouseX = Me.lblBooking.Left + Me.lblBooking.Width

                ' Rightward scroll while resizing: it triggers when the tracked X plus the margin
                ' passes the right of the window, combined with a condition on
                ' blnMovingEndTimeLeft and the label's right edge.
                movingDirectionScrollTime = (Not movingDirectionX AndAlso (Not Me.blnMovingEndTimeLeft OrElse (Me.blnMovingEndTimeLeft And intBookingLabelLeftX + intBookingLabelWidth + calculatedBookIntervalWidth) > intStartLabelRightX) AndAlso (intBookingMouseX + calculatedBookIntervalWidth) > intStartLabelRightX)

                If movingDirectionScrollTime Then
                    'Right
                    movementMargin = (Me.intBookingMouseX + calculatedBookIntervalWidth) - intStartLabelRightX
                Else

                    ' Rightward scroll during a whole-label move: it triggers if either the
                    ' tracked mouse X or the label's right edge, plus the margin, passes the
                    ' visible right edge.
                    movingDirectionScrollTime = (movingDirectionX AndAlso ((Me.intBookingMouseX + calculatedBookIntervalWidth) > intStartLabelRightX OrElse (intBookingLabelLeftX + intBookingLabelWidth + calculatedBookIntervalWidth > intStartLabelRightX)))

                    If movingDirectionScrollTime Then
                        'Right
                        movementMargin = (Me.lblBooking.Left + intBookingLabelWidth + calculatedBookIntervalWidth) - intStartLabelRightX

                        X = Me.lblBooking.Width
                        intOriginalLabelLeftX = Me.lblBooking.Left
                        ' Candidate new left position: the mouse's screen X plus the scroll
                        ' accumulated this drag, minus intXOffSet, taken relative to where the
                        ' label currently sits.
                        intNewLabelLeftX = intOriginalLabelLeftX + (pnt.X + intScrollXOffSet - Me.intXOffSet)

                        ' Scrolling only goes ahead when the pending move exceeds half an
                        ' interval, which matches the snapping threshold below. With
                        ' BookIntervalWidth 20 and Left 200, the candidate must be above 210.
                        If Not (intNewLabelLeftX > Me.lblBooking.Left + BookIntervalWidth / 2) Then movingDirectionScrollTime = False

                    Else

                        ' movingDirectionUpDownRoom controls the leftward horizontal scroll. For
                        ' resizing it is tested against the left of the visible window using the
                        ' tracked mouse X minus the margin.
                        movingDirectionUpDownRoom = (Not movingDirectionX AndAlso ((Not Me.blnMovingStartTimeRight OrElse Me.blnMovingStartTimeRight And intBookingLabelLeftX < intStartLabelLeftX)) AndAlso (Me.intBookingMouseX - calculatedBookIntervalWidth) < intStartLabelLeftX)

                        ' During a whole-label move, a leftward scroll is also triggered when the
                        ' label's left edge minus the margin falls before the visible left.
                        If Not movingDirectionUpDownRoom Then movingDirectionUpDownRoom = (movingDirectionX AndAlso ((Me.intBookingMouseX - calculatedBookIntervalWidth) < intStartLabelLeftX OrElse (intBookingLabelLeftX - calculatedBookIntervalWidth) < intStartLabelLeftX))

                        If movingDirectionUpDownRoom Then
                            'Left

                            If Me.lblBooking.Left < intStartLabelLeftX Then
                                ' When the label already lies left of the window, the margin grows
                                ' with the distance it overhangs. Otherwise the margin is measured
                                ' from the label's left edge.
                                movementMargin = intStartLabelLeftX + calculatedBookIntervalWidth - intBookingLabelLeftX
                            Else
                                movementMargin = intBookingLabelLeftX + calculatedBookIntervalWidth - intStartLabelLeftX
                            End If

                            X = Me.lblBooking.Width
                            intOriginalLabelLeftX = Me.lblBooking.Left
                            intNewLabelLeftX = intOriginalLabelLeftX + (pnt.X + intScrollXOffSet - Me.intXOffSet)

                            ' As with rightward scrolling, the leftward scroll happens only once
                            ' the pending move is more than half an interval to the left.
                            If Not (intNewLabelLeftX < Me.lblBooking.Left - BookIntervalWidth / 2) Then movingDirectionUpDownRoom = False
                        End If

                    End If
                End If

                ' Vertical scrolling is considered only for whole-label moves; resizing never
                ' scrolls up or down.
                If movingDirectionX = True Then

                    'Create Time Variables to be used in the Boolean Logic

                    intStartLabelTopY = pnlBookingsBodyBase.Top + Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.Y)
                    ' Visible vertical band, offset by the panel's Top so that it is comparable
                    ' with label and mouse Y values.
                    intStartLabelBottomY = pnlBookingsBodyBase.Top + pnlBookingsBodyBase.Height + Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.Y)

                    ' Scrolls down when the label's bottom plus the down threshold would pass the
                    ' visible bottom, or when the mouse has gone far below it.
                    movingDirectionY = Me.lblBooking.Top + Me.lblBooking.Height + calculatedDownSizeLabelHeight > intStartLabelBottomY OrElse NewMousePostion.Y > intStartLabelBottomY + Me.lblRooms.Height + calculatedDownSizeLabelHeight

                    If movingDirectionY Then
                        'Down
                        If Me.lblBooking.Top + Me.lblBooking.Height + calculatedDownSizeLabelHeight > intStartLabelBottomY Then
                            ' Example: Top 500, Height 20 and threshold 80 give 600; against a
                            ' visible bottom of 560, the panel scrolls down by 40.
                            verticalMovementMargin = Me.lblBooking.Top + Me.lblBooking.Height + calculatedDownSizeLabelHeight - intStartLabelBottomY
                        ElseIf NewMousePostion.Y + Me.lblRooms.Height + calculatedDownSizeLabelHeight > intStartLabelBottomY Then
                            verticalMovementMargin = Me.lblBooking.Top + Me.lblRooms.Height + calculatedDownSizeLabelHeight - intStartLabelBottomY
                        End If
                    Else

                        ' Scrolls up when the label or the tracked mouse Y is above the visible
                        ' top, or when the booking is moving up and lies within the up threshold
                        ' of the top.
                        movingDirectionUp = (Me.lblBooking.Top < intStartLabelTopY OrElse intBookingMouseY < intStartLabelTopY OrElse ((Me.blnMovingBookingUp AndAlso (Me.lblBooking.Top - calculatedScrollUpDownHeight) < intStartLabelTopY)))

                        If movingDirectionUp Then
                            'Up
                            If Me.lblBooking.Top < intStartLabelTopY Then
                                verticalMovementMargin = intStartLabelTopY + calculatedScrollUpDownHeight - Me.lblBooking.Top
                            Else
                                verticalMovementMargin = Me.lblBooking.Top + calculatedScrollUpDownHeight - intStartLabelTopY
                            End If
                        End If
                    End If
                End If

                If movingDirectionScrollTime = True Then
                    ' Positive coordinates are assigned here. The offset then adds only the change
                    ' that was actually read back, not movementMargin, because the panel may not
                    ' scroll the full amount.
                    pnlBookingsBodyBase.AutoScrollPosition = New Point(Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.X) + movementMargin, Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.Y))
                    ' Example: starting from -300 with a margin of 30, a read-back of -330 adds 30
                    ' to intScrollXOffSet. A read-back of -320 would add only 20.
                    If pnlBookingsBodyBase.AutoScrollPosition.X <> intStartScrollX Then intScrollXOffSet = intScrollXOffSet + (Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.X) - Math.Abs(intStartScrollX))
                ElseIf movingDirectionUpDownRoom = True Then
                    pnlBookingsBodyBase.AutoScrollPosition = New Point(Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.X) - movementMargin, Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.Y))
                    ' Mirrors the rightward case: the accumulated offset shrinks by the distance
                    ' the panel actually scrolled left.
                    If pnlBookingsBodyBase.AutoScrollPosition.X <> intStartScrollX Then intScrollXOffSet = intScrollXOffSet - (Math.Abs(intStartScrollX) - Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.X))
                End If

                If movingDirectionY = True Then
                    pnlBookingsBodyBase.AutoScrollPosition = New Point(Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.X), Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.Y) + verticalMovementMargin)
                    ' The vertical offset accumulates the actual downward scroll, in the same way
                    ' as the horizontal case.
                    If pnlBookingsBodyBase.AutoScrollPosition.Y <> intStartScrollY Then intScrollYOffSet = intScrollYOffSet + (Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.Y) - Math.Abs(intStartScrollY))
                End If

                If movingDirectionUp = True Then
                    pnlBookingsBodyBase.AutoScrollPosition = New Point(Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.X), Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.Y) - verticalMovementMargin)
                    If pnlBookingsBodyBase.AutoScrollPosition.Y <> intStartScrollY Then intScrollYOffSet = intScrollYOffSet - (Math.Abs(intStartScrollY) - Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.Y))
                End If

                If TypeOf Me.lblBooking Is BookEventLabel Then
                    'BookEventLabel is moving
                    Dim lblBookEventLabel As BookEventLabel = CType(Me.lblBooking, BookEventLabel)

                ElseIf TypeOf Me.lblBooking Is BookSetupTeardownLabel Then
                    'BookSetupTeardownLabel is moving, but not event label that it is paired to.
                    Dim lblBookSetupTeardownLabel As BookSetupTeardownLabel = CType(Me.lblBooking, BookSetupTeardownLabel)
                End If

                Dim bkLbl As BookLabel

                ' Time snapping applies only in week view. It is skipped when an extendable label
                ' is being sized at its start, and for labels marked MultiLocationPAMNoAccess.
                If intView = BookView.Week Then
                    If Me.lblBooking.EndTimeExtendable = False OrElse Me.blnSizingWEStartTime = False Then
                        If Me.lblBooking.MultiLocationPAMNoAccess = False Then

                            X = Me.lblBooking.Width
                            intOriginalLabelLeftX = Me.lblBooking.Left
                            intNewLabelLeftX = intOriginalLabelLeftX + (pnt.X + intScrollXOffSet - Me.intXOffSet)
                            ' Moving left means the candidate lies more than half an interval
                            ' before the current left edge.
                            movingTimeLeft = intNewLabelLeftX < Me.lblBooking.Left - BookIntervalWidth / 2

                            ' The label moves only once the drag passes half an interval either
                            ' way; smaller drags leave the time unchanged.
                            If intNewLabelLeftX > Me.lblBooking.Left + BookIntervalWidth / 2 OrElse movingTimeLeft = True Then
                                ' Component bookings are hidden only when an existing booking is
                                ' moved, not when a new one is being drawn.
                                If Not Me.lblBooking.NewBooking Then
                                    HideComponentBookings()
                                End If

                                If Me.lblBooking.EndTimeExtendable AndAlso Me.lblBooking.StartDateTime < dteBookStartTime Then
                                    ' An extendable label starting before the book start, or a
                                    ' label already at the book start that is moving left, is
                                    ' pinned to the tick X computed from two intervals.
                                    intTickX = (BookIntervalWidth * 2) - 2

                                ElseIf Me.lblBooking.StartDateTime = dteBookStartTime AndAlso movingTimeLeft = True Then
                                    intTickX = (BookIntervalWidth * 2) - 2

                                Else
                                    ' Rounds the candidate to the nearest interval, then steps
                                    ' back one. Example: BookIntervalWidth 20 and candidate 215
                                    ' give CInt(10.75) = 11, so (11 - 1) * 20 = 200, plus the left
                                    ' margin.
                                    intTickX = (CInt(intNewLabelLeftX / BookIntervalWidth) - 1) * BookIntervalWidth + BookLeftRightMarginWidth
                                End If

                                ' Ticks may sit at any of three header rows (intTickTop,
                                ' quarter-hour or minute), so each row is probed in that order
                                ' until a BookIntervalTick is found.
                                If TypeOf Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, intTickTop)) Is BookIntervalTick Then bkIntTick = CType(Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, intTickTop)), BookIntervalTick)

                                If bkIntTick Is Nothing AndAlso TypeOf Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, Me.intTickTopQuarterHour)) Is BookIntervalTick Then
                                    bkIntTick = CType(Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, Me.intTickTopQuarterHour)), BookIntervalTick)
                                End If

                                If bkIntTick Is Nothing AndAlso TypeOf Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, Me.intTickTopMinute)) Is BookIntervalTick Then
                                    bkIntTick = CType(Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, Me.intTickTopMinute)), BookIntervalTick)
                                End If


                                ' Steps one interval at a time until it reaches a tick whose name
                                ' contains "lblInterval". It walks rightward for a negative
                                ' candidate and leftward otherwise, and stops at the header width
                                ' or at 0 so the loop cannot run forever.
                                Do Until Not bkIntTick Is Nothing AndAlso InStr(bkIntTick.Name, "lblInterval") <> 0

                                    If intNewLabelLeftX < 0 Then
                                        If intTickX > Me.pnlBookingsHeader.Width Then Exit Do
                                        intTickX = intTickX + BookIntervalWidth
                                    Else
                                        If intTickX <= 0 Then Exit Do
                                        intTickX = intTickX - BookIntervalWidth
                                    End If

                                    If TypeOf Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, intTickTop)) Is BookIntervalTick Then bkIntTick = CType(Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, intTickTop)), BookIntervalTick)

                                    If bkIntTick Is Nothing AndAlso TypeOf Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, Me.intTickTopQuarterHour)) Is BookIntervalTick Then
                                        bkIntTick = CType(Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, Me.intTickTopQuarterHour)), BookIntervalTick)
                                    End If

                                    If bkIntTick Is Nothing AndAlso TypeOf Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, Me.intTickTopMinute)) Is BookIntervalTick Then
                                        bkIntTick = CType(Me.pnlBookingsHeader.GetChildAtPoint(New Point(intTickX, Me.intTickTopMinute)), BookIntervalTick)
                                    End If
                                Loop

                                ' When no interval tick was found within range, the label is left
                                ' where it is.
                                If Not bkIntTick Is Nothing AndAlso InStr(bkIntTick.Name, "lblInterval") <> 0 Then
                                    ' SetTimeInterval applies the tick to the label, taking into
                                    ' account whether it moves left and whether the start edge is
                                    ' being sized.
                                    Me.lblBooking.SetTimeInterval(bkIntTick, movingTimeLeft, blnSizingWEStartTime)

                                    ' intXOffSet absorbs however far the label actually changed,
                                    ' so the next step measures from the new placement. An
                                    ' unchanged left means only the width changed, so the width
                                    ' delta is used. Example: left 200 to 220 adds 20.
                                    If Me.lblBooking.Left = intOriginalLabelLeftX Then
                                        intXOffSet += (Me.lblBooking.Width - X)
                                    Else
                                        intXOffSet += (Me.lblBooking.Left - intOriginalLabelLeftX)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

                ' Room changes apply to whole-label moves, and also to a new booking that has no
                ' room yet.
                If Cursor.Current.ToString = Cursors.SizeAll.ToString OrElse (Me.lblBooking.NewBooking AndAlso Me.lblBooking.RoomLabel Is Nothing) Then
                    intOriginalLabelTopY = Me.lblBooking.Top
                    Y = intOriginalLabelTopY + (pnt.Y + intScrollYOffSet - Me.intYOffSet)
                    ' The label's vertical centre at the candidate Y decides whether it has left
                    ' its current room row.
                    intBookingCenterY = Y + Me.lblBooking.Height / 2

                    ' A room search is made only when there is no room label, or when the centre
                    ' falls outside the band of the current room label.
                    If Me.lblBooking.RoomLabel Is Nothing OrElse _
                                        intBookingCenterY > Me.lblBooking.RoomLabel.Top + Me.intRoomLabelHeight OrElse _
                                        intBookingCenterY < Me.lblBooking.RoomLabel.Top + Me.lblBooking.RoomLabel.Height - Me.intRoomLabelHeight Then

                        HideComponentBookings()

                        ' Snaps Y to the nearest multiple of the row height. Example: height 20
                        ' and Y 47 give CInt(2.35) = 2, which is 40.
                        intRoomLabelY = CInt(Y / Me.intRoomLabelHeight) * Me.intRoomLabelHeight
                        bkRLabel = CType(Me.pnlRoomsTemp.GetChildAtPoint(New Point(0, intRoomLabelY)), BookRoomLabel)

                        ' Walks row by row until a room label with text is found. It walks down
                        ' for a negative Y and up otherwise, bounded by the body height and 0.
                        ' Headers found during the walk are cleared so that the search skips them.
                        Do While bkRLabel Is Nothing OrElse bkRLabel.Text = String.Empty
                            If Y < 0 Then
                                If intRoomLabelY > Me.pnlBookingsBody.Height Then Exit Do
                                intRoomLabelY = intRoomLabelY + Me.intRoomLabelHeight
                            Else
                                If intRoomLabelY <= 0 Then Exit Do
                                intRoomLabelY = intRoomLabelY - Me.intRoomLabelHeight
                            End If

                            bkRLabel = CType(Me.pnlRoomsTemp.GetChildAtPoint(New Point(0, intRoomLabelY)), BookRoomLabel)

                            If bkRLabel IsNot Nothing AndAlso bkRLabel.HeaderLabel = True Then bkRLabel = Nothing
                        Loop

                        ' The room is changed only for a non-header, accessible room label. An
                        ' event-classified room is accepted only if the booking started in an
                        ' event room.
                        If bkRLabel IsNot Nothing AndAlso bkRLabel.Text <> String.Empty AndAlso bkRLabel.HeaderLabel = False AndAlso bkRLabel.RoomAccess = True Then
                            If bkRLabel.RoomType <> RoomClassification.Event OrElse Me.lblBooking.InitialRoomLabel.RoomType = RoomClassification.Event Then Me.lblBooking.SetRoom(bkRLabel)
                        End If

                        ' A header can survive only when it was hit by the first probe, because
                        ' headers found later in the walk are cleared. That header case is what
                        ' turns on the event buffer for later calls.
                        If bkRLabel IsNot Nothing AndAlso bkRLabel.HeaderLabel = True Then
                            intEventBufferYOffSet = 1
                        Else
                            intEventBufferYOffSet = 0
                        End If

                        ' intYOffSet absorbs the vertical shift that SetRoom actually applied, so
                        ' the next step does not re-trigger the same row change.
                        Me.intYOffSet += (Me.lblBooking.Top - intOriginalLabelTopY)
                    End If
                End If

                ' Tooltip content follows the operation. Moves show start and end times, while
                ' resizes show only the edge being sized. The room name is added when the label
                ' has left its initial room.
                If movingDirectionX = True Then
                    If TypeOf Me.lblBooking Is BookSetupTeardownLabel Then

                        If Me.lblBooking.RoomID = Me.lblBooking.InitialRoomID Then
                            ' A setup/teardown label shows its own reserved time together with its
                            ' paired event's time.
                            Me.tipBooking.SetToolTip(Me.lblBooking, "Reserved Time: " & Format(Me.lblBooking.StartDateTime, TELLERAUser.FormatTime) & " - " & Format(Me.lblBooking.EndDateTime, TELLERAUser.FormatTime) & vbNewLine & _
                                                    "Event Time: " & Format(CType(CType(Me.lblBooking, BookSetupTeardownLabel).BookingLabel, BookLabel).StartDateTime, TELLERAUser.FormatTime) & " - " & Format(CType(CType(Me.lblBooking, BookSetupTeardownLabel).BookingLabel, BookLabel).EndDateTime, TELLERAUser.FormatTime) & vbNewLine)
                        Else
                            Me.tipBooking.SetToolTip(Me.lblBooking, TELLERASettings.RoomTitleSingular & ": " & Me.lblBooking.Room & vbNewLine & _
                                                    "Reserved Time: " & Format(Me.lblBooking.StartDateTime, TELLERAUser.FormatTime) & " - " & Format(Me.lblBooking.EndDateTime, TELLERAUser.FormatTime) & vbNewLine & _
                                                    "Event Time: " & Format(CType(CType(Me.lblBooking, BookSetupTeardownLabel).BookingLabel, BookLabel).StartDateTime, TELLERAUser.FormatTime) & " - " & Format(CType(CType(Me.lblBooking, BookSetupTeardownLabel).BookingLabel, BookLabel).EndDateTime, TELLERAUser.FormatTime) & vbNewLine)
                        End If

                    Else

                        If Me.lblBooking.RoomID = Me.lblBooking.InitialRoomID Then
                            ' For an event label, the paired setup/teardown times are shown as the
                            ' reserved time when they exist.
                            If CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel Is Nothing Then
                                Me.tipBooking.SetToolTip(Me.lblBooking, Format(Me.lblBooking.StartDateTime, TELLERAUser.FormatTime) & " - " & Format(Me.lblBooking.EndDateTime, TELLERAUser.FormatTime))
                            Else
                                Me.tipBooking.SetToolTip(Me.lblBooking, "Reserved Time: " & Format(CType(CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel, BookLabel).StartDateTime, TELLERAUser.FormatTime) & " - " & Format(CType(CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel, BookLabel).EndDateTime, TELLERAUser.FormatTime) & vbNewLine & _
                                                        "Event Time: " & Format(Me.lblBooking.StartDateTime, TELLERAUser.FormatTime) & " - " & Format(Me.lblBooking.EndDateTime, TELLERAUser.FormatTime))
                            End If
                        Else

                            If CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel Is Nothing Then
                                'No Setup/Teardown associated with Event 
                                Me.tipBooking.SetToolTip(Me.lblBooking, TELLERASettings.RoomTitleSingular & ": " & Me.lblBooking.Room & vbNewLine & _
                                                        Format(Me.lblBooking.StartDateTime, TELLERAUser.FormatTime) & " - " & Format(Me.lblBooking.EndDateTime, TELLERAUser.FormatTime))
                            Else
                                Me.tipBooking.SetToolTip(Me.lblBooking, TELLERASettings.RoomTitleSingular & ": " & Me.lblBooking.Room & vbNewLine & _
                                                        "Reserved Time: " & Format(CType(CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel, BookLabel).StartDateTime, TELLERAUser.FormatTime) & " - " & Format(CType(CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel, BookLabel).EndDateTime, TELLERAUser.FormatTime) & vbNewLine & _
                                                        "Event Time: " & Format(Me.lblBooking.StartDateTime, TELLERAUser.FormatTime) & " - " & Format(Me.lblBooking.EndDateTime, TELLERAUser.FormatTime))
                            End If
                        End If
                    End If
                ElseIf Me.blnSizingWEEndTime = True Then
                    ' For end-time sizing, only the end time is shown, plus the reserved end when
                    ' the event has a setup/teardown partner.
                    If TypeOf Me.lblBooking Is BookSetupTeardownLabel OrElse _
                        CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel Is Nothing Then
                        Me.tipBooking.SetToolTip(Me.lblBooking, Format(Me.lblBooking.EndDateTime, TELLERAUser.FormatTime))
                    Else
                        'Event has an associated Setup/Teardown
                        Me.tipBooking.SetToolTip(Me.lblBooking, "Event End: " & Format(Me.lblBooking.EndDateTime, TELLERAUser.FormatTime) & vbNewLine & _
                                                "Reserved End: " & Format(CType(CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel, BookLabel).EndDateTime, TELLERAUser.FormatTime))
                    End If

                ElseIf Me.blnSizingWEStartTime = True Then

                    ' Start-time sizing shows the start time, plus the reserved start when a
                    ' partner label exists.
                    If TypeOf Me.lblBooking Is BookSetupTeardownLabel OrElse _
                        CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel Is Nothing Then
                        Me.tipBooking.SetToolTip(Me.lblBooking, Format(Me.lblBooking.StartDateTime, TELLERAUser.FormatTime))
                    Else
                        Me.tipBooking.SetToolTip(Me.lblBooking, "Reserved Start: " & Format(CType(CType(Me.lblBooking, BookEventLabel).SetupTeardownLabel, BookLabel).StartDateTime, TELLERAUser.FormatTime) & vbNewLine & _
                                                "Event Start: " & Format(Me.lblBooking.StartDateTime, TELLERAUser.FormatTime))
                    End If

                ElseIf Me.lblBooking.NewBooking = True Then

                    ' A new booking gets a tooltip only once it is wider than 2. The tooltip is
                    ' also placed on the building-hours labels so it shows wherever the cursor
                    ' sits over the grid.
                    If Me.lblBooking.Width > 2 Then

                        Me.tipBooking.SetToolTip(Me.pnlBookingTemp, TELLERASettings.RoomTitleSingular & ": " & Me.lblBooking.Room & vbNewLine & Format(Me.lblBooking.StartDateTime, TELLERAUser.FormatTime) & " - " & Format(Me.lblBooking.EndDateTime, TELLERAUser.FormatTime))

                        For Each bkLbl In Me.alblBuildingHours
                            Me.tipBooking.SetToolTip(bkLbl, TELLERASettings.RoomTitleSingular & ": " & Me.lblBooking.Room & vbNewLine & Format(Me.lblBooking.StartDateTime, TELLERAUser.FormatTime) & " - " & _
                                                     Format(Me.lblBooking.EndDateTime, TELLERAUser.FormatTime))
                        Next
                    Else
                        Me.tipBooking.RemoveAll()
                    End If

                End If

                ' Runs after all scrolling and label changes for this step have been applied.
                GetAutoScrollPosition()

                pnt = Nothing

            End If

            ' The selection shadow follows the label's horizontal position and width on every
            ' call, including the call that ends the drag.
            If Not Me.lblSelectedBookingShadow Is Nothing Then
                Me.lblSelectedBookingShadow.Left = Me.lblBooking.Left
                Me.lblSelectedBookingShadow.Width = Me.lblBooking.Width
            End If

        Catch ex As Exception
            ' An exception in one step goes to ErrorHandler rather than leaving this method.
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
