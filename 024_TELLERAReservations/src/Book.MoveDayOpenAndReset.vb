' Lets the booking grid move a selected booking by whole days or to a date picked from a calendar,
' open a booking or the reservation wizard, build the labels for ticks, rooms and separators,
' rebuild the time header for the daily, weekly or monthly view, and clear highlighted or hidden
' labels. Most routines act on the shared lblBooking label and on mdtDate.DateSelected, intView
' and intDayStartHour, then call FillBook to redraw. GetAutoScrollPosition is called before
' changes, and SetAutoScrollPosition puts the saved ptrAutoScrollPosition back afterwards. The
' moving routines expect lblBooking to be either an event label or a setup/teardown label.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions

Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

#Region " Windows Form Designer generated code "

#End Region

#Region " MoveBookingBackDay Methods "

    ''' <summary>
    ''' Shifts the selected booking and its paired label by intNumberOfDays, moving back when the
    ''' number is negative. Both labels get the same offset, so setup/teardown time stays lined up
    ''' with the event. Afterwards the shown date may change and the book is refilled.
    ''' </summary>
    Private Sub MoveBookingForwardBackDay(ByVal intNumberOfDays As Integer)
        Try
            GetAutoScrollPosition()

            Dim lblEvent As TELLERA.Common.Controls.BookEventLabel
            Dim lblSetupTeardown As TELLERA.Common.Controls.BookSetupTeardownLabel

            If TypeOf Me.lblBooking Is TELLERA.Common.Controls.BookEventLabel Then
                lblEvent = CType(Me.lblBooking, TELLERA.Common.Controls.BookEventLabel)
                lblSetupTeardown = lblEvent.SetupTeardownLabel
                ' DateAdd keeps the time of day. For example, -1 turns 10:00 on the 5th into 10:00
                ' on the 4th.
                lblEvent.StartDateTime = DateAdd(DateInterval.Day, intNumberOfDays, lblEvent.StartDateTime)
                lblEvent.EndDateTime = DateAdd(DateInterval.Day, intNumberOfDays, lblEvent.EndDateTime)
                If Not lblSetupTeardown Is Nothing Then
                    lblSetupTeardown.StartDateTime = DateAdd(DateInterval.Day, intNumberOfDays, lblSetupTeardown.StartDateTime)
                    lblSetupTeardown.EndDateTime = DateAdd(DateInterval.Day, intNumberOfDays, lblSetupTeardown.EndDateTime)
                End If
                lblEvent.BookingChanged = True
                ' When ChangeBooking returns False the method exits before the view moves and
                ' before FillBook runs, even though the label dates have already been shifted.
                If Not lblEvent.ChangeBooking Then Exit Sub
            ElseIf TypeOf Me.lblBooking Is TELLERA.Common.Controls.BookSetupTeardownLabel Then
                lblSetupTeardown = CType(Me.lblBooking, TELLERA.Common.Controls.BookSetupTeardownLabel)
                ' In this branch BookingLabel is used without a Nothing check, unlike
                ' SetupTeardownLabel in the event branch.
                lblEvent = lblSetupTeardown.BookingLabel
                lblSetupTeardown.StartDateTime = DateAdd(DateInterval.Day, intNumberOfDays, lblSetupTeardown.StartDateTime)
                lblSetupTeardown.EndDateTime = DateAdd(DateInterval.Day, intNumberOfDays, lblSetupTeardown.EndDateTime)
                lblEvent.StartDateTime = DateAdd(DateInterval.Day, intNumberOfDays, lblEvent.StartDateTime)
                lblEvent.EndDateTime = DateAdd(DateInterval.Day, intNumberOfDays, lblEvent.EndDateTime)
                lblSetupTeardown.BookingChanged = True
                If Not lblSetupTeardown.ChangeBooking Then Exit Sub
            End If

            ' Keeps the moved booking on screen. The daily view always follows the booking. The
            ' weekly and monthly views move only when the new start date falls outside their
            ' window, which is 7 or 31 days from DateSelected. For example, with DateSelected on
            ' the 1st, a weekly booking moved to the 8th gives 8 >= 1 + 7, so the view jumps to
            ' the 8th.
            Select Case Me.intView
                Case Common.Constants.BookView.Daily
                    Me.mdtDate.DateSelected = Me.lblBooking.StartDateTime

                Case Common.Constants.BookView.Weekly
                    If DateOnly(Me.lblBooking.StartDateTime) >= DateAdd(DateInterval.Day, 7, mdtDate.DateSelected) OrElse DateOnly(Me.lblBooking.StartDateTime) < mdtDate.DateSelected Then
                        Me.mdtDate.DateSelected = Me.lblBooking.StartDateTime
                    End If

                Case Common.Constants.BookView.Monthly
                    If DateOnly(Me.lblBooking.StartDateTime) >= DateAdd(DateInterval.Day, 31, mdtDate.DateSelected) OrElse DateOnly(Me.lblBooking.StartDateTime) < mdtDate.DateSelected Then
                        Me.mdtDate.DateSelected = Me.lblBooking.StartDateTime
                    End If

            End Select

            FillBook()

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows a calendar next to the selected booking and turns the picked date into a day offset
    ''' for MoveBookingForwardBackDay. If no new day is picked, the label's highlight is removed
    ''' again.
    ''' </summary>
    Private Sub MoveBookingSpecificDate()
        Try
            Dim dteCal As New TELLERA.Common.Controls.CalendarDropDown
            Dim intTop As Integer
            Dim intLeft As Integer

            If TypeOf Me.lblBooking Is TELLERA.Common.Controls.BookEventLabel Then
                ' Lines the calendar's bottom edge up with the label's bottom edge. For example, a
                ' label with Top 300 and Height 20 and a calendar with Height 150 give 300 - (150
                ' - 20) = 170, so the calendar ends at 320.
                intTop = Me.lblBooking.Top - (dteCal.Height - Me.lblBooking.Height)
                intLeft = Me.lblBooking.Left
            ElseIf TypeOf Me.lblBooking Is TELLERA.Common.Controls.BookSetupTeardownLabel Then
                ' A setup/teardown label positions the calendar from its event label, not from
                ' itself.
                intTop = CType(Me.lblBooking, TELLERA.Common.Controls.BookSetupTeardownLabel).BookingLabel.Top - (dteCal.Height - CType(Me.lblBooking, TELLERA.Common.Controls.BookSetupTeardownLabel).BookingLabel.Height)
                intLeft = CType(Me.lblBooking, TELLERA.Common.Controls.BookSetupTeardownLabel).BookingLabel.Left
            End If

            Me.lblBooking.HighlightOn()

            dteCal.Visible = False
            ' Puts the calendar's right edge 160 pixels to the right of the label's left edge.
            dteCal.Left = intLeft + (160 - dteCal.Width)
            dteCal.Top = intTop
            dteCal.DateSelected = lblBooking.StartDateTime
            Me.pnlBookingTemp.Controls.Add(dteCal)
            dteCal.ShowCalendar()
            ' DateSelected is read as soon as ShowCalendar returns. The booking moves only when
            ' the value is neither Nothing nor the fixed 1900-01-02 date, and its day differs from
            ' the booking's current start day.
            If Not dteCal.DateSelected = Nothing AndAlso Not dteCal.DateSelected = New Date(1900, 1, 2) AndAlso DateOnly(Me.lblBooking.StartDateTime) <> DateOnly(dteCal.DateSelected) Then
                Dim intNumberOfDays As Integer

                ' Counts the days from the booking's start date to the picked date. For example,
                ' from the 10th to the 13th gives 3, and from the 10th to the 7th gives -3.
                intNumberOfDays = DateDiff(DateInterval.Day, DateOnly(Me.lblBooking.StartDateTime), dteCal.DateSelected)
                MoveBookingForwardBackDay(intNumberOfDays)
            Else
                Me.lblBooking.HighlightOff()
            End If
            ' Each call creates its own calendar, so it is disposed here after use.
            dteCal.Dispose()
            dteCal = Nothing
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try


    End Sub

#End Region

#Region " New "

    'New component for the Book... 
    Private Function NewBookIntervalTick() As TELLERA.Common.Controls.BookIntervalTick
        ' Defaults to the full-size tick.
        Return NewBookIntervalTick(False)
    End Function
    ''' <summary>
    ''' Builds a 2-pixel 3D tick below the top of the header line. The line height used is
    ''' pnlBookingsHeader.Height - DaySeparatorLabelTop + 2. A full tick is half that height and
    ''' sits in the lower half. With blnHalfHeight set, the tick is a third of that height less 2
    ''' and sits in the lower third. For example, a value of 60 gives Height 30 and Top 50, or
    ''' Height 18 and Top 62. The division gives a Double that is converted to Integer, so 61 / 2
    ''' becomes 30.
    ''' </summary>
    Private Function NewBookIntervalTick(ByVal blnHalfHeight As Boolean) As TELLERA.Common.Controls.BookIntervalTick
        Dim lblBooked As New TELLERA.Common.Controls.BookIntervalTick

        lblBooked.BorderStyle = Windows.Forms.BorderStyle.Fixed3D
        lblBooked.Width = 2
        If blnHalfHeight = False Then
            lblBooked.Height = ((pnlBookingsHeader.Height - DaySeparatorLabelTop + 2) / 2)
            lblBooked.Top = 20 + ((pnlBookingsHeader.Height - DaySeparatorLabelTop + 2) / 2)
            ' Records the top of the most recent full tick. The other tick size records intTickTop
            ' instead.
            Me.intTickTopMinute = lblBooked.Top
        Else
            lblBooked.Height = ((pnlBookingsHeader.Height - DaySeparatorLabelTop + 2) / 3) - 2
            lblBooked.Top = 20 + (((pnlBookingsHeader.Height - DaySeparatorLabelTop + 2) / 3) * 2) + 2
            Me.intTickTop = lblBooked.Top
        End If

        Return lblBooked
    End Function

    Private Function NewRoomLabel() As TELLERA.Common.Controls.BookRoomLabel
        Return NewRoomLabel(False)
    End Function
    ''' <summary>
    ''' Building entries differ from room entries only in their BuildingLinkColor text colour. The
    ''' width matches pnlRoomsBody, and left/right anchoring lets the label stretch with that panel.
    ''' </summary>
    Private Function NewRoomLabel(ByVal blnIsBuilding As Boolean) As TELLERA.Common.Controls.BookRoomLabel
        Dim lblRoom As New TELLERA.Common.Controls.BookRoomLabel
        If blnIsBuilding Then
            lblRoom.ForeColor = BuildingLinkColor
        End If
        lblRoom.LinkArea = New LinkArea(0, 0)
        lblRoom.TextAlign = ContentAlignment.MiddleLeft
        lblRoom.Width = Me.pnlRoomsBody.Width
        lblRoom.Height = Me.lblRooms.Height
        lblRoom.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
        Return lblRoom
    End Function

    ''' <summary>
    ''' Builds the right-aligned, greyed label that fills the capacity column beside a room. It is
    ''' anchored only to the right and top, so it stays in that column when the panel resizes.
    ''' </summary>
    Private Function NewRoomSetupLabel() As TELLERA.Common.Controls.BookRoomLabel
        Dim lblRoom As New TELLERA.Common.Controls.BookRoomLabel

        lblRoom.LinkArea = New LinkArea(0, 0)
        lblRoom.TextAlign = ContentAlignment.MiddleRight
        lblRoom.Width = lblCapacity.Width
        lblRoom.Height = Me.lblRooms.Height
        lblRoom.Anchor = AnchorStyles.Right Or AnchorStyles.Top
        lblRoom.ForeColor = SystemColors.ControlDarkDark
        lblRoom.InitialForeColor = SystemColors.ControlDarkDark
        Return lblRoom
    End Function

    ''' <summary>
    ''' Builds a 2-pixel 3D line that spans the room panel and stretches with it, to divide room
    ''' rows.
    ''' </summary>
    Private Function NewRoomSeparator() As Label
        Dim lblSep As New Label

        lblSep.Height = 2
        lblSep.BorderStyle = BorderStyle.Fixed3D

        lblSep.Width = Me.pnlRoomsBody.Width
        lblSep.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
        Return lblSep
    End Function
#End Region

    ''' <summary>
    ''' Users without MaintainReserve access get no response. blnOpeningBooking is True only while
    ''' the navigator is being opened.
    ''' </summary>
    Private Sub OpenBooking()
        Dim frmNav As frmNavigator

        Try
            If Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.MaintainReserve) = True Then
                blnOpeningBooking = True
                Me.objToolTip.HideToolTip()
                GetAutoScrollPosition()
                Me.Cursor = Cursors.WaitCursor
                ' A booking with no CourseDatesID opens the navigator at that booking. Otherwise
                ' only the reservation is passed.
                If Me.lblBooking.CourseDatesID = 0 Then
                    frmNav = New frmNavigator(Me.lblBooking.ReservationID, Me.lblBooking.BookingID)
                Else
                    frmNav = New frmNavigator(Me.lblBooking.ReservationID)
                End If
                ' Makes the navigator a child of the same MDI parent as the form that hosts this
                ' control.
                frmNav.MdiParent = Me.ParentForm.MdiParent
                frmNav.Show()
                frmNav.SetFocus()
                Me.lblBooking.HighlightOff()
                SetAutoScrollPosition()
                blnOpeningBooking = False
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            ' The wait cursor is cleared here, so it is reset even when opening fails.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Opens the reservation wizard as a modal dialog for a new event label. On Cancel the
    ''' temporary label is removed from pnlBookingTemp and disposed. Otherwise the view moves to
    ''' show the booking and the book is refilled.
    ''' </summary>
    Private Sub OpenResevationWizard()
        Dim frmReservationWizard As frmReservationWizard
        Dim intBuilding As Integer
        Dim intRoom As Integer

        Try
            Me.objToolTip.HideToolTip()
            GetAutoScrollPosition()
            Me.Cursor = Cursors.WaitCursor
            frmReservationWizard = New frmReservationWizard(CType(Me.lblBooking, TELLERA.Common.Controls.BookEventLabel))
            If frmReservationWizard.ShowDialog(Me.ParentForm) = System.Windows.Forms.DialogResult.Cancel Then
                Me.pnlBookingTemp.Controls.Remove(Me.lblBooking)
                Me.lblBooking.Dispose()
                Me.lblBooking = Nothing
            Else
                Dim dtReserve As DateTime

                dtReserve = frmReservationWizard.BookingDate

                ' The first branch leaves the view alone when the booking starts within the shown
                ' day (from the day start hour to 24 hours later) and the wizard date is already
                ' the selected date. For example, with intDayStartHour 6, a booking at 03:00 on
                ' the 10th is earlier than 06:00 on the 10th, so the 9th is shown. One starting
                ' after 06:00 on the 11th shows the 11th.
                If (Me.lblBooking.StartDateTime >= dtReserve.AddHours(intDayStartHour) AndAlso
                    Me.lblBooking.StartDateTime <= dtReserve.AddHours(intDayStartHour).AddHours(24) AndAlso
                    dtReserve = Me.mdtDate.DateSelected) Then
                ElseIf (Me.lblBooking.StartDateTime < DateOnly(frmReservationWizard.BookingDate).AddHours(intDayStartHour)) Then

                    Me.mdtDate.DateSelected = frmReservationWizard.BookingDate.AddDays(-1)
                ElseIf (Me.lblBooking.StartDateTime > DateOnly(frmReservationWizard.BookingDate).AddHours(intDayStartHour).AddHours(24)) Then

                    Me.mdtDate.DateSelected = DateOnly(frmReservationWizard.BookingDate).AddDays(1)
                Else
                    Me.mdtDate.DateSelected = DateOnly(frmReservationWizard.BookingDate)
                End If

                intRoom = frmReservationWizard.RoomID
                intBuilding = Me.lblBooking.RoomID

                ' The reference to the temporary label is dropped before FillBook rebuilds the
                ' labels.
                Me.lblBooking = Nothing
                FillBook()
                ' If the wizard opened a navigator, focus goes back to it after the book is
                ' redrawn.
                If Not frmReservationWizard.NavigatorForm Is Nothing Then frmReservationWizard.NavigatorForm.SetFocus()
            End If
            frmReservationWizard.Dispose()
            frmReservationWizard = Nothing
            SetAutoScrollPosition()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#Region " Private Routines "

    ''' <summary>
    ''' Rebuilds the header time scale for the view chosen in mcbView. It clears the old header
    ''' labels, draws a left margin, the hour columns for each day and a right margin, adds the
    ''' border lines, and then sizes the header and body panels. The panels stay hidden while this
    ''' runs.
    ''' </summary>
    Private Sub ResetBook()
        Try
            Dim obiLabel As System.Windows.Forms.Control

            Me.SuspendLayout()
            System.Windows.Forms.Application.DoEvents()
            Me.Cursor = Cursors.WaitCursor
            'Prevent screen flicker
            SendMessage(Me.Handle, WM_SETREDRAW, 0, 0)

            'Some colors
            Dim clrFore As System.Drawing.Color
            Dim clrBkGnd As System.Drawing.Color
            Dim clrSwapBkGnd As System.Drawing.Color

            clrFore = System.Drawing.SystemColors.ControlText
            clrBkGnd = Color.LightGray
            clrSwapBkGnd = Color.Blue

            Dim alblRemove As New ArrayList

            Me.pnlBookingsHeader.Visible = False
            Me.pnlBookingsBody.Visible = False

            'clear the Room Panel first,
            'so the RoomPanelBody height is known for the BookingPanelBody height.
            InitializeTempBookingPanel()
            ' Controls are copied into a list first, because disposing a control removes it from
            ' its parent's Controls collection and that would change the collection during the
            ' loop.
            For Each obiLabel In Me.pnlBookingsHeader.Controls
                alblRemove.Add(obiLabel)
            Next
            For Each obiLabel In alblRemove
                obiLabel.Dispose()
            Next
            alblRemove.Clear()

            ' The body is collapsed and scrolling is turned off so the old layout does not affect
            ' the new size.
            Me.pnlBookingsBody.Height = 0
            Me.pnlBookingsBodyBase.AutoScroll = False

            Me.alblHours.Clear()
            Me.alblHeaderLabels.Clear()
            Me.alblSubHeaderLabels.Clear()

            'clear the Day Width from the Static Globals...the data is recalculated on Print
            'when ReportItem DesignTime Requires it
            TELLERA.Common.Controls.Globals.BookDayWidth = 0

            'Determine the view type for the book,
            'add the header labels needed for that view type and draw the time components on the book
            Me.intView = CType(Me.mcbView.SelectedValue, Common.Constants.BookView)

            Dim dtDay As DateTime
            Dim lblLine As System.Windows.Forms.Label
            Dim lblSideBorder As System.Windows.Forms.Label
            Dim lblTopBorder As System.Windows.Forms.Label
            Dim sngLeft As Integer
            Dim intDay As Integer

            'Clear all of room controls then re-add below...
            If Me.blnRedrawRooms OrElse
                Not intBuildingID = Me.mcbBuilding.SelectedValue OrElse
                Not Me.mcbBuilding.DataSource Is Nothing AndAlso Me.mcbBuilding.DataSource.Count = 0 Then

                ' Room labels are cleared only when blnRedrawRooms is set, the building selection
                ' differs from intBuildingID, or the building list is empty. Otherwise they are
                ' kept.
                InitializeTempRoomPanel()
                Me.pnlRoomsBody.Height = 0
            End If

            ' dtDay starts at dteStartDate and moves forward one day per drawn column group.
            ' sngLeft is the running x position, starting after the left margin.
            dtDay = dteStartDate

            lblLine = New System.Windows.Forms.Label
            lblLine.Height = pnlBookingsHeader.Height - DaySeparatorLabelTop + 2
            lblLine.Top = 20
            lblLine.Width = BookLeftRightMarginWidth
            pnlBookingsHeader.Controls.Add(lblLine)
            sngLeft = sngLeft + BookLeftRightMarginWidth

            SetForwardBackDates()

            ' The daily view draws one day from the user's BookStartHour. The weekly view draws 7
            ' days and the monthly view 31 days, each from hour 0. DrawBookHours returns the next
            ' left position.
            Select Case Me.intView

                Case Common.Constants.BookView.Daily

                    Me.intDayStartHour = Variables.TELLERAUser.BookStartHour
                    sngLeft = DrawBookHours(dtDay, 1, sngLeft)

                Case Common.Constants.BookView.Weekly

                    For intDay = 0 To 6
                        Me.intDayStartHour = 0
                        sngLeft = DrawBookHours(dtDay, 6, sngLeft, intDay, 1)
                        dtDay = DateAdd(DateInterval.Day, 1, dtDay)
                    Next

                Case Common.Constants.BookView.Monthly

                    For intDay = 0 To 30
                        Me.intDayStartHour = 0
                        sngLeft = DrawBookHours(dtDay, 12, sngLeft, intDay, 6)
                        dtDay = DateAdd(DateInterval.Day, 1, dtDay)
                    Next

            End Select

            Me.blnResetBook = False

            ' The right margin line is placed at the position reached after the last day.
            lblLine = New System.Windows.Forms.Label
            lblLine.Height = Me.pnlBookingsHeader.Height - DaySeparatorLabelTop + 2
            lblLine.Top = 20
            lblLine.Width = BookLeftRightMarginWidth
            lblLine.Left = sngLeft
            pnlBookingsHeader.Controls.Add(lblLine)
            sngLeft = sngLeft + BookLeftRightMarginWidth

            'This is a line that seems to be a border on the right edge of the Book
            lblSideBorder = New System.Windows.Forms.Label
            ' Puts a 3D line down the right end of the book, above the day separator, and brings
            ' it to the front.
            lblSideBorder.Height = DaySeparatorLabelTop
            lblSideBorder.Width = 2
            lblSideBorder.BorderStyle = BorderStyle.Fixed3D
            lblSideBorder.Left = sngLeft
            pnlBookingsHeader.Controls.Add(lblSideBorder)
            lblSideBorder.BringToFront()

            sngLeft = sngLeft + 2

            'This is a border at the bottom of the top row of labels,
            'i.e AM and PM.  It closes out the aboved added border.
            lblTopBorder = New System.Windows.Forms.Label
            lblTopBorder.BorderStyle = BorderStyle.Fixed3D
            lblTopBorder.Top = DaySeparatorLabelTop
            lblTopBorder.Height = 2
            lblTopBorder.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
            ' Width is taken before the header is resized below, and the Right anchor lets the
            ' border stretch with the header.
            lblTopBorder.Width = Me.pnlBookingsHeader.Width
            Me.pnlBookingsHeader.Controls.Add(lblTopBorder)
            lblTopBorder.BringToFront()

            ' The header takes the final running width. For example, if the hours end at 1000 with
            ' a margin of 10, the header is 1000 + 10 + 2 = 1012 wide and the body 1010.
            Me.pnlBookingsHeader.Width = sngLeft
            Me.pnlBookingsBody.Width = Me.pnlBookingsHeader.Width - 2

            intBookingsHeaderWidth = pnlBookingsHeader.Width

            Me.pnlBookingsHeader.Visible = True
            Me.pnlBookingsBody.Visible = True

        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        Finally
            ' ResumeLayout is in Finally so layout is resumed even if the rebuild fails.
            Me.ResumeLayout()
        End Try
    End Sub

    ''' <summary>
    ''' Removes the highlight from every related booking and empties the list, so the next set of
    ''' related labels starts fresh.
    ''' </summary>
    Private Sub ResetHighlightedBookings()
        Try
            Dim lblHighlight As TELLERA.Common.Controls.BookLabel

            For Each lblHighlight In Me.alblRelatedBookings
                lblHighlight.HighlightOff()
            Next
            Me.alblRelatedBookings.Clear()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Acts only when the selected booking's current or initial room is a combo room component, or
    ''' cross-listed bookings exist. A changed booking refills the whole book. An unchanged one
    ''' shows again the component labels with the same BookingID and the cross-list labels whose
    ''' parent is this booking. Focus returns to pnlBookingTemp in every case.
    ''' </summary>
    Private Sub ResetComponentBookings()
        Dim lblBook As TELLERA.Common.Controls.BookLabel

        Try
            If Me.lblBooking.RoomLabel.ComboRoomComponent OrElse Me.lblBooking.InitialRoomLabel.ComboRoomComponent OrElse Me.alblCrossListBookings.Count > 0 Then
                If Me.lblBooking.BookingChanged Then
                    FillBook()
                Else
                    'display all combo room booking labels associated with the current room label allocation
                    'and make them visible again...
                    For Each lblBook In Me.alblComboRoomComponents
                        If lblBook.BookingID = Me.lblBooking.BookingID Then
                            lblBook.Visible = True
                        End If
                    Next

                    'display all Cross Listing booking labels associated with the current rooms allocation
                    'and make them visible again...
                    For Each lblBook In Me.alblCrossListBookings
                        If lblBook.ParentCrossListBookingID = Me.lblBooking.BookingID Then
                            lblBook.Visible = True
                        End If
                    Next
                End If
            End If
            Me.pnlBookingTemp.Focus()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#Region " Component Collections "

#End Region

    ''' <summary>
    ''' Turns off the highlight on both swap labels and on each label's paired event or
    ''' setup/teardown label. Both labels are then refreshed and the swap target is cleared, while
    ''' lblBooking stays selected. There is no Try here, so errors reach the caller, and both labels
    ''' must be set.
    ''' </summary>
    Private Sub ResetSwapBookings()
        'Reset the two labels highlighted for a swap...
        Me.lblBooking.HighlightOff()
        If TypeOf Me.lblBooking Is TELLERA.Common.Controls.BookEventLabel AndAlso Not CType(Me.lblBooking, TELLERA.Common.Controls.BookEventLabel).SetupTeardownLabel Is Nothing Then
            CType(CType(Me.lblBooking, TELLERA.Common.Controls.BookEventLabel).SetupTeardownLabel, TELLERA.Common.Controls.BookLabel).HighlightOff()
        End If
        If TypeOf Me.lblBooking Is TELLERA.Common.Controls.BookSetupTeardownLabel Then
            CType(CType(Me.lblBooking, TELLERA.Common.Controls.BookSetupTeardownLabel).BookingLabel, TELLERA.Common.Controls.BookLabel).HighlightOff()
        End If

        Me.lblSwapBooking.HighlightOff()
        If TypeOf Me.lblSwapBooking Is TELLERA.Common.Controls.BookEventLabel AndAlso Not CType(Me.lblSwapBooking, TELLERA.Common.Controls.BookEventLabel).SetupTeardownLabel Is Nothing Then
            CType(CType(Me.lblSwapBooking, TELLERA.Common.Controls.BookEventLabel).SetupTeardownLabel, TELLERA.Common.Controls.BookLabel).HighlightOff()
        End If
        If TypeOf Me.lblSwapBooking Is TELLERA.Common.Controls.BookSetupTeardownLabel Then
            CType(CType(Me.lblSwapBooking, TELLERA.Common.Controls.BookSetupTeardownLabel).BookingLabel, TELLERA.Common.Controls.BookLabel).HighlightOff()
        End If

        Me.lblBooking.Refresh()
        Me.lblSwapBooking.Refresh()
        Me.lblSwapBooking = Nothing
    End Sub

    'Declare a private variable to hold the current view

    Private Sub SetAutoScrollPosition()
        ' AutoScrollPosition reads back as negative offsets but must be set with positive ones, so
        ' Math.Abs turns the saved values back into settable coordinates.
        pnlBookingsBodyBase.AutoScrollPosition = New Point(Math.Abs(ptrAutoScrollPosition.X), Math.Abs(ptrAutoScrollPosition.Y))
    End Sub

#End Region

End Class
