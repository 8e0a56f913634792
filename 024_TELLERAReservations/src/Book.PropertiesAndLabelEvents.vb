' Exposes the book's date range, booking count, selected building, date and view, and handles
' mouse events on its header, room and booking labels. Header and room labels change colour on
' hover. Clicking a header label either opens holidays or switches to the day view. Clicking a
' room label opens that room. Pressing a booking label makes it the current lblBooking, highlights
' it and shows only the context-menu items its access rules allow, or completes a swap. The
' BeforeChange and AfterChange events on that label bracket an edit: the scroll position is saved,
' then restored, PAM is updated and the change flags are cleared.
Imports TELLERA.Common.BaseObjects
Imports System.ComponentModel
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals
Imports TELLERA.Common.EventArguments
Imports System.Web

Partial Public Class Book
Inherits UserControl

#Region "Properties"

    ''' <summary>
    ''' Holds the most recently pressed booking label. Because it is declared WithEvents, each
    ''' assignment in MouseDown moves the BeforeChange/AfterChange handlers below onto the newly
    ''' pressed label.
    ''' </summary>
    Private WithEvents lblBooking As BookLabel
    Private WithEvents pnlBookingTemp As Panel
    ''' <summary>
    ''' Set while ViewRoom runs so that a second press on a room label is ignored until the first
    ''' one finishes.
    ''' </summary>
    Private blnViewingRoom As Boolean

    Public Property StartDate() As Date
        Get
            Return dteStartDate
        End Get
        Set(value As Date)
            dteStartDate = value
        End Set
    End Property

    Public Property EndDate() As Date
        Get
            Return dteEndDate
        End Get
        Set(value As Date)
            dteEndDate = value
        End Set
    End Property

    Public ReadOnly Property NumberOfBookings() As Integer
        Get
            Return intBookingCount
        End Get
    End Property

    Public ReadOnly Property Building() As String
        Get
            Return Me.mcbBuilding.Text
        End Get
    End Property

    Public ReadOnly Property DisplayDate() As Date
        Get
            Return Me.mdtDate.DateSelected
        End Get
    End Property

    Public ReadOnly Property DisplayView() As String
        Get
            Return Me.mcbView.Text
        End Get
    End Property

    Public WriteOnly Property GoToBookingNode() As BookingNode
        Set(objValue As BookingNode)
            treGoToBookingNode = objValue
        End Set
    End Property

#End Region

#Region "Book Header Label"

    Private Sub lblHeader_MouseUp(sender As Object, e As MouseEventArgs)
        Try
            ' When the form is an MDI child, the click is ignored unless that form is the active
            ' child, so a book in a background window does not react.
            If Not ParentForm.MdiParent Is Nothing Then
                If Not Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild Then
                    Exit Sub
                End If
            End If
            Dim lbl As BookHeaderLabel = sender
            ' A right-click on a holiday header opens the holidays for that date. The building ID
            ' is the selected building only when the combo is in Building view type; otherwise -1
            ' is passed.
            If lbl.Holiday AndAlso e.Button = MouseButtons.Right Then
                Dim intBuildingID As Integer
                Select Case mcbBuilding.BuildingViewType
                    Case BuildingViewType.Building
                        intBuildingID = mcbBuilding.SelectedValue
                    Case Else
                        intBuildingID = -1
                End Select
                ViewHolidays(lbl.DateTime, intBuildingID)
            Else
                ' Any other click selects the header's date, switches to Day view and calls
                ' mcbView_Updated so that the new view is applied.
                Me.mdtDate.DateSelected = lbl.DateTime
                Me.mcbView.SelectedValue = BookView.Day
                Me.mcbView_Updated()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Book Room Label"

    Private Sub lblRoom_MouseMove(sender As Object, e As MouseEventArgs)
        ' Same active-MDI-child guard as the header labels.
        If Not Me.ParentForm.MdiParent Is Nothing Then
            If Not Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild Then
                Exit Sub
            End If
        End If

        Dim lbl As BookRoomLabel = sender
        lbl.ForeColor = SystemColors.HighlightText
        lbl.BackColor = SystemColors.Highlight

        ' The associated labels copy the room label's highlight colours, so the whole row or
        ' column lights up together.
        For Each objLabel As Control In lbl.AssociatedLabels
            objLabel.ForeColor = lbl.ForeColor
            objLabel.BackColor = lbl.BackColor
        Next
    End Sub

    ''' <summary>
    ''' Has no MDI guard, so leaving always restores the colours. Each associated label goes back to
    ''' its own initial fore colour, not the room label's.
    ''' </summary>
    Private Sub lblRoom_MouseLeave(sender As Object, e As EventArgs)
        Dim lbl As BookRoomLabel = sender
        lbl.ForeColor = lbl.InitialForeColor
        lbl.BackColor = SystemColors.Control
        For Each objLabel As BookRoomLabel In lbl.AssociatedLabels
            objLabel.ForeColor = objLabel.InitialForeColor
            objLabel.BackColor = lbl.BackColor
        Next
    End Sub

    Private Sub lblRoom_MouseDown(sender As Object, e As MouseEventArgs)
        ' The second argument to ViewRoom is True for a right-button press. Nothing is opened
        ' while blnFillingBook is set.
        If blnViewingRoom Then Exit Sub
        blnViewingRoom = True
        If Not blnFillingBook Then
            Dim lbl As BookRoomLabel = sender
            ViewRoom(lbl.RoomID, e.Button = MouseButtons.Right)
        End If
        blnViewingRoom = False
    End Sub

#End Region

#Region "Book Header Label"

    Private Sub lblHeader_MouseMove(sender As Object, e As MouseEventArgs)
        If Not ParentForm.MdiParent Is Nothing Then
            If Not Me.ParentForm Is Me.ParentForm.MdiParent.ActiveMdiChild Then
                Exit Sub
            End If
        End If

        Dim lbl As BookHeaderLabel = sender

        ' Each label takes its colours from its own Holiday flag. Holiday labels hover as White on
        ' DarkGreen, while other labels use the system highlight colours.
        If Not lbl.AssociatedLabel Is Nothing Then
            If lbl.AssociatedLabel.Holiday Then
                lbl.AssociatedLabel.ForeColor = Color.White
                lbl.AssociatedLabel.BackColor = Color.DarkGreen
            Else
                lbl.AssociatedLabel.ForeColor = SystemColors.HighlightText
                lbl.AssociatedLabel.BackColor = SystemColors.Highlight
            End If
        End If
        If lbl.Holiday Then
            lbl.ForeColor = Color.White
            lbl.BackColor = Color.DarkGreen
        Else
            lbl.ForeColor = SystemColors.HighlightText
            lbl.BackColor = SystemColors.Highlight
        End If
    End Sub

    Private Sub lblHeader_MouseLeave(sender As Object, e As EventArgs)
        Dim lbl As BookHeaderLabel = sender
        ' Restores the resting colours: White on Green for holidays, and ControlText on Control
        ' for other labels.
        If Not lbl.AssociatedLabel Is Nothing Then
            If lbl.AssociatedLabel.Holiday Then
                lbl.AssociatedLabel.ForeColor = Color.White
                lbl.AssociatedLabel.BackColor = Color.Green
            Else
                lbl.AssociatedLabel.ForeColor = SystemColors.ControlText
                lbl.AssociatedLabel.BackColor = SystemColors.Control
            End If
        End If
        If lbl.Holiday Then
            lbl.ForeColor = Color.White
            lbl.BackColor = Color.Green
        Else
            lbl.ForeColor = SystemColors.ControlText
            lbl.BackColor = SystemColors.Control
        End If
    End Sub

#End Region

#Region "Book Label"

    Private Sub lblBooking_MouseDown(sender As Object, e As MouseEventArgs)
        ' The scroll position is saved first, then earlier highlights are cleared before the new
        ' label is taken and highlighted.
        GetAutoScrollPosition()

        ResetHighlightedBookings()

        lblBooking = sender
        lblBooking.HighlightOn(blnSwapping)

        SetSelectedBookingShadow()

        objToolTip.HideToolTip()

        ' In swap mode this press picks the swap target, so SwapBookings runs and the menu setup
        ' below is skipped.
        If blnSwapping Then
            SwapBookings()
            Exit Sub
        End If

        SetLabelOffset()

        Dim blnEnabled As Boolean
        ' Items that change the booking need all of the following: WebReservations access, status
        ' and room access, an unlocked start date, not invoiced, not a room component, not a
        ' cross-listed child (ParentCrossListBookingID = 0), and not MultiLocationPAMNoAccess.
        blnEnabled = TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations]) AndAlso lblBooking.StatusAccess AndAlso lblBooking.RoomAccess AndAlso
            Not DateIsLocked(lblBooking.StartDateTime) AndAlso Not lblBooking.Invoiced AndAlso
            Not lblBooking.RoomComponent AndAlso lblBooking.ParentCrossListBookingID = 0 AndAlso
            Not lblBooking.MultiLocationPAMNoAccess
        mnuForward.Visible = blnEnabled
        mnuBackward.Visible = blnEnabled
        Me.mnuMoveToSpecificDate.Visible = blnEnabled
        Me.mnuChangeStatus.Visible = blnEnabled
        Me.mnuCopyBooking.Visible = TELLERAUser.SecurityAccess(SecurityProcess.HRCopy)
        ' Swap uses the same test, except that it excludes every MultiLocationPAM booking rather
        ' than only those without access.
        mnuSwap.Visible = TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations]) AndAlso lblBooking.StatusAccess AndAlso lblBooking.RoomAccess AndAlso
            Not DateIsLocked(lblBooking.StartDateTime) AndAlso Not lblBooking.Invoiced AndAlso
            Not lblBooking.RoomComponent AndAlso lblBooking.ParentCrossListBookingID = 0 AndAlso
            Not lblBooking.MultiLocationPAM


        Me.mnuBookingSplitter1.Visible = blnEnabled
        ' Swap-course also needs the Courses licence, a course link, dates inside the course
        ' range, start and end times equal to the course times, a weekday in the course pattern,
        ' and Pending status. For example, a 09:00–10:30 booking against a 09:00–10:00 course
        ' fails the end-time test.
        Me.mnuSwapCourse.Visible = TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.Courses) AndAlso TELLERAUser.SecurityAccess(SecurityProcess.[WebReservations]) AndAlso
            lblBooking.StatusAccess AndAlso lblBooking.RoomAccess AndAlso Not DateIsLocked(lblBooking.StartDateTime) AndAlso
            Not lblBooking.Invoiced AndAlso Not lblBooking.RoomComponent AndAlso lblBooking.ParentCrossListBookingID = 0 AndAlso
            Not lblBooking.MultiLocationPAM AndAlso lblBooking.CourseDatesID <> 0 AndAlso
            TELLERA.Common.Functions.DateOnly(lblBooking.StartDateTime) >= lblBooking.CourseStartDate AndAlso
            TELLERA.Common.Functions.DateOnly(lblBooking.EndDateTime) <= lblBooking.CourseEndDate AndAlso
            TimeOnly(lblBooking.StartDateTime) = lblBooking.CourseStartTime AndAlso
            TimeOnly(lblBooking.EndDateTime) = lblBooking.CourseEndTime AndAlso
            lblBooking.CourseDayPattern.Contains(lblBooking.DayOfWeek) AndAlso
            lblBooking.StatusTypeID = TELLERA.Common.Constants.StatusType.Pending

        ' Copy stays visible according to HRCopy access alone, but it is disabled for PAM-linked
        ' bookings when the Mpvo licence is present.
        If Not String.IsNullOrEmpty(lblBooking.PAMID) AndAlso TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.Mpvo) Then
            Me.mnuCopyBooking.Enabled = False
        Else
            Me.mnuCopyBooking.Enabled = True
        End If


        ' dateNowGMT holds UTC rather than Now's local time, because the event times it is
        ' compared with are GMT.
        Dim dateNowGMT As DateTime
        dateNowGMT = DateTime.UtcNow
        ' End Now is offered only while the event is in progress (strictly between its GMT start
        ' and end), only for event labels without a setup/teardown label, and only when blnEnabled
        ' is set.
        If dateNowGMT < lblBooking.TimeEventEndGMT AndAlso dateNowGMT > lblBooking.TimeEventStartGMT AndAlso TypeOf lblBooking Is BookEventLabel AndAlso
            DirectCast(lblBooking, BookEventLabel).SetupTeardownLabel Is Nothing Then
            mnuEndNow.Visible = blnEnabled
        Else
            mnuEndNow.Visible = False
        End If

        ' Check In is offered only for bookings that require check-in, are not checked in and have
        ' not yet ended.
        If lblBooking.RequiresCheckIn AndAlso Not lblBooking.CheckedIn AndAlso lblBooking.TimeEventEndGMT > dateNowGMT Then
            mnuCheckIn.Visible = blnEnabled
        Else
            mnuCheckIn.Visible = False
        End If
    End Sub

    Private Sub lblBooking_MouseUp(sender As Object, e As MouseEventArgs)
        Try
            If Not lblBooking Is Nothing Then
                ' Room components and bookings on locked dates fail the MouseDown edit checks, so
                ' their highlight is dropped on release.
                If lblBooking.RoomComponent OrElse DateIsLocked(lblBooking.StartDateTime) Then
                    lblBooking.HighlightOff()
                End If
            End If

            ' Both shadow labels are disposed and cleared, so the next MouseDown starts without
            ' leftovers.
            If Not lblSelectedBookingShadow Is Nothing Then
                lblSelectedBookingShadow.Dispose()
                lblSelectedBookingShadow = Nothing
            End If

            If Not lblSelectedBookingShadowPrevious Is Nothing Then
                lblSelectedBookingShadowPrevious.Dispose()
                lblSelectedBookingShadowPrevious = Nothing
            End If

            FocusOnBook()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub lblBooking_BeforeChange() Handles lblBooking.BeforeChange
        ' Focus is moved to mnuRefresh, and the scroll position is recorded so that AfterChange
        ' can restore it through SetAutoScrollPosition.
        ActiveControl = mnuRefresh
        GetAutoScrollPosition()
    End Sub

    Private Sub lblBooking_AfterChange() Handles lblBooking.AfterChange
        Try
            ResetComponentBookings()
            Me.SetAutoScrollPosition()
            ' Check-in bookings are marked as not having their properties set after any change.
            If lblBooking.RequiresCheckIn Then
                lblBooking.PropertiesSet = False
            End If

            If lblBooking.BookingChanged AndAlso TELLERASettings.CheckResourceInventory Then
                PrintResourceInventoryConflicts(Me.Parent, lblBooking.ReservationID, lblBooking.BookingID, True)
            End If

            ' For a changed booking linked to PAM, a PAMUpdate is sent using the email of the web
            ' user loaded from WebUserID. Multi-location bookings report "Multiple Locations" as
            ' the room.
            If lblBooking.BookingChanged AndAlso lblBooking.PAMID <> String.Empty Then

                Dim uWebUser As TELLERA.Configuration.WebUser
                uWebUser = New TELLERA.Configuration.WebUser
                uWebUser.Load(lblBooking.WebUserID)

                Dim PAMUpdates As New PAMUpdate
                With PAMUpdates
                    .EmailAddress = uWebUser.EmailAddress
                    .PAMID = lblBooking.PAMID
                    .CalendarUID = lblBooking.CalendarUID
                    .ReservationID = lblBooking.ReservationID
                    If lblBooking.MultiLocationPAM Then
                        .Room = "Multiple Locations"
                    Else
                        .Room = PAMRoom(lblBooking.RoomLabel.BuildingDescription, lblBooking.RoomLabel.BuildingCode, lblBooking.RoomLabel.RoomCode, lblBooking.RoomLabel.RoomDescription)
                    End If

                    ' A setup/teardown label reports the actual times of the booking label it
                    ' belongs to, not the setup window.
                    If TypeOf lblBooking Is BookSetupTeardownLabel Then
                        .StartDateTime = DirectCast(lblBooking, BookSetupTeardownLabel).BookingLabel.ActualStartDateTime
                        .EndDateTime = DirectCast(lblBooking, BookSetupTeardownLabel).BookingLabel.ActualEndDateTime
                    Else
                        .StartDateTime = lblBooking.ActualStartDateTime
                        .EndDateTime = lblBooking.ActualEndDateTime
                    End If

                    .GMTStartDateTime = lblBooking.TimeEventStartGMT
                    .GMTEndDateTime = lblBooking.TimeEventEndGMT
                    ' Holds the GMT start recorded after the previous change, so the update
                    ' carries both the old and the new start.
                    .OriginalGMTStartDateTime = lblBooking.PAMInitialStartDateTime ' PAM Change TIME
                    .Update(False, lblBooking.BookingRoomChanged, lblBooking.BookingTimeChanged, False, "")
                    ' For multi-location bookings the whole book is refreshed and the method
                    ' returns, which skips the baseline reset and flag clearing below.
                    If lblBooking.MultiLocationPAM Then
                        RefreshBook()
                        Exit Sub
                    End If

                End With

            End If

            ' The current GMT start becomes the baseline for the next change, on both the label
            ' and, for setup/teardown, its parent booking label.
            lblBooking.PAMInitialStartDateTime = lblBooking.TimeEventStartGMT
            If TypeOf lblBooking Is BookSetupTeardownLabel Then
                DirectCast(lblBooking, BookSetupTeardownLabel).BookingLabel.PAMInitialStartDateTime = lblBooking.TimeEventStartGMT
            End If

            ' A time-zone change rebuilds the book through FillBook. Otherwise BookingChanged is
            ' cleared on the label and on its paired setup/teardown or booking label, so the next
            ' AfterChange does not resend the update.
            If lblBooking.TimeZoneChanged Then
                FillBook()
            Else
                lblBooking.BookingChanged = False
                If TypeOf lblBooking Is BookSetupTeardownLabel Then
                    DirectCast(lblBooking, BookSetupTeardownLabel).BookingLabel.BookingChanged = False
                Else
                    If Not DirectCast(lblBooking, BookEventLabel).SetupTeardownLabel Is Nothing Then
                        DirectCast(lblBooking, BookEventLabel).SetupTeardownLabel.BookingChanged = False
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
