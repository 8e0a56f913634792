' A label that draws a booking's reserved setup and teardown span beside its linked event label.
' It follows that label's moves, resizes and room changes, and on release asks the user to confirm
' and saves the booking through a stored procedure. SetBookingLabel links the event label and
' copies its identity and geometry, and SetBookingLabelProperties later copies its descriptive
' fields. Mouse-down highlights both labels and snapshots the event label's times; mouse-up or
' double-click runs ChangeBooking. The BookingChanged flag is set by this label's own change
' events and cleared by ChangeBooking, so a save is attempted once per real change.
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports System.Data.SqlClient

Public Class BookSetupTeardownLabel

    ''' <summary>
    ''' Adding the label to the designer's container lets the container dispose it along with its
    ''' other components.
    ''' </summary>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        'Required for Windows.Forms Class Composition Designer support
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Declared WithEvents, so the lblBooking_ handlers below are attached to whichever label is
    ''' assigned here, whether through the property or SetBookingLabel.
    ''' </summary>
    Private WithEvents lblBooking As BookEventLabel
    ''' <summary>
    ''' Horizontal gap between the event label's Left and this label's Left, taken when the labels
    ''' are linked and used to keep that gap after moves. Example: event Left 120 and this Left 100
    ''' give 20; if the event label moves to 200, this label goes to 180.
    ''' </summary>
    Private intXOffset As Integer

    ''' <summary>
    ''' The setter only swaps the linked label; it does not recompute intXOffset or copy any values,
    ''' which SetBookingLabel does.
    ''' </summary>
    Public Property BookingLabel() As BookEventLabel
        Get
            Return lblBooking
        End Get
        Set(ByVal Value As BookEventLabel)
            lblBooking = Value
        End Set
    End Property

    ''' <summary>
    ''' Starts a drag by highlighting and recording the event label's starting values, if the
    ''' booking may be edited.
    ''' </summary>
    Private Sub BookLabel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        SetLabels()
    End Sub

    ''' <summary>
    ''' Double-click and mouse-up both end the interaction through ResetLabels; because
    ''' ChangeBooking clears BookingChanged, a double-click right after a saved mouse-up does not
    ''' prompt again.
    ''' </summary>
    Private Sub BookSetupTeardownLabel_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.DoubleClick
        ResetLabels()
    End Sub

    Private Sub BookLabel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        ResetLabels()
    End Sub

    ''' <summary>
    ''' Runs when the event label is dragged in time; the setup/teardown span moves by the same
    ''' number of minutes.
    ''' </summary>
    Private Sub lblBooking_BookingMoved() Handles lblBooking.BookingMoved
        ' Minutes between the event label's previous and current start. Example: moved from 9:00
        ' to 10:30 gives 90, so a reserved span of 8:30 to 12:00 becomes 10:00 to 13:30 with its
        ' length unchanged.
        Dim intMinutes As Integer = DateDiff(DateInterval.Minute, lblBooking.PreviousStartDateTime, lblBooking.StartDateTime)

        StartDateTime = DateAdd(DateInterval.Minute, intMinutes, StartDateTime)
        EndDateTime = DateAdd(DateInterval.Minute, intMinutes, EndDateTime)
        ' Places this label a quarter of the event label's height below its top, matching the
        ' half-height band set in SetBookingLabel. Example: top 100 and height 40 give 110. The
        ' Double result is converted to the Integer Top.
        Top = lblBooking.Top + lblBooking.Height / 4
        Left = lblBooking.Left - intXOffset

        ' This label is raised first and the event label after it, so the event label stays drawn
        ' on top of the band.
        BringToFront()
        lblBooking.BringToFront()
    End Sub

    ''' <summary>
    ''' The new room is copied from the event label and the band re-centred vertically on the new
    ''' row; Left is unchanged because a room change does not move it in time.
    ''' </summary>
    Private Sub lblBooking_RoomChanged() Handles lblBooking.RoomChanged
        RoomLabel = lblBooking.RoomLabel
        RoomID = lblBooking.RoomID
        Top = lblBooking.Top + lblBooking.Height / 4
    End Sub

    Private Sub lblBooking_StartTimeAdjusted() Handles lblBooking.StartTimeAdjusted
        Dim intMinutes As Integer
        Dim intWidth As Integer

        ' The start edge was dragged: the reserved start shifts by the same minutes and the width
        ' changes by the event label's width change. Example: start 30 minutes earlier and 15
        ' pixels wider gives a reserved start 30 minutes earlier and a width 15 larger. Left is
        ' re-anchored to the event label's new left edge.
        intMinutes = DateDiff(DateInterval.Minute, lblBooking.PreviousStartDateTime, lblBooking.StartDateTime)
        intWidth = lblBooking.Width - lblBooking.PreviousWidth
        StartDateTime = DateAdd(DateInterval.Minute, intMinutes, StartDateTime)
        Width += intWidth
        Left = lblBooking.Left - intXOffset
    End Sub

    Private Sub lblBooking_EndTimeAdjusted() Handles lblBooking.EndTimeAdjusted
        Dim intMinutes As Integer
        Dim intWidth As Integer

        ' The end edge was dragged: only the reserved end and the width change; Left stays because
        ' the left edge did not move.
        intMinutes = DateDiff(DateInterval.Minute, lblBooking.PreviousEndDateTime, lblBooking.EndDateTime)
        intWidth = lblBooking.Width - lblBooking.PreviousWidth
        EndDateTime = DateAdd(DateInterval.Minute, intMinutes, EndDateTime)
        Width += intWidth
    End Sub

    ''' <summary>
    ''' A reset of the event label also puts this label back to its initial values.
    ''' </summary>
    Private Sub lblBooking_Reset() Handles lblBooking.Reset
        ResetToInitialValues(False)
    End Sub

    ''' <summary>
    ''' Any of this label's own move, room, start or end events marks the booking as changed;
    ''' ChangeBooking does nothing unless this flag is set.
    ''' </summary>
    Private Sub BookSetupTeardownLabel_BookingMoved() Handles MyBase.BookingMoved, MyBase.RoomChanged, MyBase.StartTimeAdjusted, MyBase.EndTimeAdjusted
        BookingChanged = True
    End Sub

    Private Sub ResetLabels()
        ' Same gate as SetLabels, so highlighting on mouse-down and the save on release happen
        ' under the same conditions: the booking must not be Disabled unless its end time is
        ' extendable, must not be a room component, and its start must not be on a locked date.
        If Not (Disabled) OrElse EndTimeExtendable Then
            If Not (RoomComponent) AndAlso Not (DateIsLocked(StartDateTime)) Then
                lblBooking.HighlightOff()
                lblBooking.BringToFront()
                ' The True or False result of ChangeBooking is not used here.
                ChangeBooking()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Links the event label in the non-weekly layout.
    ''' </summary>
    Public Sub SetBookingLabel(ByRef lbl As Windows.Forms.Label)
        SetBookingLabel(lbl, False)
    End Sub

    ''' <summary>
    ''' DirectCast raises an InvalidCastException if the passed label is not a BookEventLabel.
    ''' </summary>
    Public Sub SetBookingLabel(ByRef lbl As Windows.Forms.Label, ByVal blnWeeklyBook As Boolean)
        'Set this using the lblBooking's property values   
        lblBooking = DirectCast(lbl, BookEventLabel)
        ' Measured from the current Left, before the weekly branch below changes Left.
        intXOffset = lblBooking.Left - Left
        TimeZoneID = lblBooking.TimeZoneID
        TimeZoneIsDifferent = lblBooking.TimeZoneIsDifferent
        ReservationID = lblBooking.ReservationID
        BookingID = lblBooking.BookingID
        StatusTypeID = lblBooking.StatusTypeID
        RoomAccess = lblBooking.RoomAccess
        RoomID = lblBooking.RoomID 'Set This Before RoomLabel
        RoomLabel = lblBooking.RoomLabel
        ' Weekly view: a band half the event label's width, centred horizontally. Otherwise: a
        ' band half its height, centred vertically. Example: height 40 at top 100 gives height 20
        ' at top 110.
        If blnWeeklyBook Then
            Left = lblBooking.Left + lblBooking.Width / 4
            Width = lblBooking.Width / 2
        Else
            Top = lblBooking.Top + lblBooking.Height / 4
            Height = lblBooking.Height / 2
        End If
        Enabled = lblBooking.Enabled
        ForeColor = lblBooking.ForeColor
        ' A borderless event label still gives this label a single border so the band stays
        ' visible.
        If lblBooking.BorderStyle = Windows.Forms.BorderStyle.None Then
            BorderStyle = Windows.Forms.BorderStyle.FixedSingle
        Else
            BorderStyle = lblBooking.BorderStyle
        End If
        RoomComponent = lblBooking.RoomComponent
        Disabled = lblBooking.Disabled
    End Sub

    ''' <summary>
    ''' Reads from lblBooking, so it must follow SetBookingLabel; with no linked label it raises a
    ''' NullReferenceException.
    ''' </summary>
    Public Sub SetBookingLabelProperties()
        'This is used to set other properties of this class
        'Call after the binding life of the event label
        TimeZoneAbbreviation = lblBooking.TimeZoneAbbreviation
        EventName = lblBooking.EventName
        GroupName = lblBooking.GroupName
        SetupType = lblBooking.SetupType
        SetupCount = lblBooking.SetupCount
        Status = lblBooking.Status
        Room = lblBooking.Room
        StatusID = lblBooking.StatusID
        ContactName = lblBooking.ContactName
        ContactPhone = lblBooking.ContactPhone
        ContactFax = lblBooking.ContactFax
        PhoneLabel = lblBooking.PhoneLabel
        FaxLabel = lblBooking.FaxLabel
        BillingReference = lblBooking.BillingReference
        ServiceOrdersExist = lblBooking.ServiceOrdersExist
        OutlookAppointment = lblBooking.OutlookAppointment
        EventType = lblBooking.EventType
        ' This counter is sent as @ChangeCounter in ChangeBooking, and a different value coming
        ' back from the update is what marks a save as successful.
        ChangeCounter = lblBooking.ChangeCounter
        StatusAccess = lblBooking.StatusAccess
        EventCoordinator = lblBooking.EventCoordinator
        Salesperson = lblBooking.Salesperson
        FirstBooking = lblBooking.FirstBooking
        LastBooking = lblBooking.LastBooking
        TotalBookings = lblBooking.TotalBookings
        PAMID = lblBooking.PAMID
        CalendarUID = lblBooking.CalendarUID
        WebUserID = lblBooking.WebUserID
        Invoiced = lblBooking.Invoiced
        SingleBooking = lblBooking.SingleBooking
        ParentCrossListBookingID = lblBooking.ParentCrossListBookingID
        MultiLocationPAM = lblBooking.MultiLocationPAM
        MultiLocationPAMNoAccess = lblBooking.MultiLocationPAMNoAccess
        PAMInitialStartDateTime = lblBooking.PAMInitialStartDateTime
        CourseDatesID = lblBooking.CourseDatesID
        CourseStartDate = lblBooking.CourseStartDate
        CourseEndDate = lblBooking.CourseEndDate
        CourseStartTime = lblBooking.CourseStartTime
        CourseEndTime = lblBooking.CourseEndTime
        CourseDayPattern = lblBooking.CourseDayPattern
        DayOfWeek = lblBooking.DayOfWeek
        RequiresCheckIn = lblBooking.RequiresCheckIn
        CheckInMinutes = lblBooking.CheckInMinutes
        CheckedIn = lblBooking.CheckedIn
    End Sub

    ''' <summary>
    ''' The event label's initial values recorded here are the base from which ChangeBooking
    ''' measures how far the event times moved when it computes their actual times.
    ''' </summary>
    Private Sub SetLabels()
        If Not (Disabled) OrElse EndTimeExtendable Then
            If Not (RoomComponent) AndAlso Not (DateIsLocked(StartDateTime)) Then
                HighlightOn()
                lblBooking.SetInitialValues()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Confirms and saves a dragged change. It returns True only when the update reports a new
    ''' ChangeCounter with no related-booking conflict and no date out of range. Every other path
    ''' restores the initial values and returns False, including a declined prompt, a blocking check
    ''' or an unchanged booking. Exceptions go to ErrorHandler, and the function then returns its
    ''' default of False.
    ''' </summary>
    Public Function ChangeBooking() As Boolean
        Dim blnReturn As Boolean
        Dim blnChangeSuccessful As Boolean
        Dim strMessage As String
        Dim strWarningMessage As String
        Dim strSetupCountWarning As String = String.Empty
        Dim dtvBuildingHoursExceeded As DataView
        Dim drv As DataRowView
        Dim blnError As Boolean = False
        Dim blnRoomChanged As Boolean = False
        Dim blnTimeChanged As Boolean = False
        Dim objData As DataAccessComponent = Nothing

        Try
            ' The before-change event fires even when nothing changed; the early return below
            ' leaves without firing the after-change event.
            FireBeforeChangeEvent()

            If Not (BookingChanged) Then
                Return False
            End If

            ' The flag is cleared before any dialog, so a second call during or after this one
            ' returns at once.
            BookingChanged = False
            HighlightOn()

            strMessage = "Are you sure you want to change this booking?"

            strWarningMessage = String.Empty
            'Check if setup count is not within the capacity of the room
            If SetupCount < RoomLabel.MinCapacity OrElse SetupCount > RoomLabel.Capacity AndAlso RoomLabel.Capacity <> 0 Then
                strSetupCountWarning = "Setup Count is not within the Capacity of the " & Variables.TELLERASettings.RoomTitleSingular & "."
            End If
            ' The setting chooses whether building hours are checked against the event label's
            ' times or against this label's wider reserved times.
            If Variables.TELLERASettings.ValidateBuildingHoursOnEventTime Then
                dtvBuildingHoursExceeded = List.BuildingHoursExceeded(RoomLabel.BuildingID, BookingLabel.StartDateTime, BookingLabel.EndDateTime)
            Else
                dtvBuildingHoursExceeded = List.BuildingHoursExceeded(RoomLabel.BuildingID, StartDateTime, EndDateTime)
            End If

            ' A day closed all day blocks the change and shows its own message. A day that only
            ' exceeds hours builds a warning that replaces any earlier one, so only the last such
            ' day is reported, with the setup-count warning added when present.
            For Each drv In dtvBuildingHoursExceeded
                If CBool(drv("ClosedAllDay")) Then
                    MessageBox.Show(Variables.TELLERASettings.BuildingTitleSingular & " is closed on " & Format(StartDateTime, Variables.TELLERAUser.FormatDateShortPlusDay) & ". Booking could not be changed.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    blnError = True
                ElseIf drv("ExceedsBuildingHours") <> 0 Then
                    If strSetupCountWarning = String.Empty Then
                        strWarningMessage = "NOTE: This Booking will exceed " & Variables.TELLERASettings.BuildingTitleSingular & " hours. " & Variables.TELLERASettings.BuildingTitleSingular & " opens at " & Format(drv("OpenTime"), Variables.TELLERAUser.FormatTime) & " and closes at " & Format(drv("CloseTime"), Variables.TELLERAUser.FormatTime) & " on " & Format(drv("Date"), Variables.TELLERAUser.FormatDateShortPlusDay) & "." & vbCrLf & vbCrLf
                    Else
                        strWarningMessage = "NOTE: This Booking will exceed " & Variables.TELLERASettings.BuildingTitleSingular & " hours. " & Variables.TELLERASettings.BuildingTitleSingular & " opens at " & Format(drv("OpenTime"), Variables.TELLERAUser.FormatTime) & " and closes at " & Format(drv("CloseTime"), Variables.TELLERAUser.FormatTime) & " on " & Format(drv("Date"), Variables.TELLERAUser.FormatDateShortPlusDay) & "." & vbCrLf & strSetupCountWarning & vbCrLf & vbCrLf
                    End If
                End If
            Next
            ' With no building-hours warning, the setup-count warning is shown on its own.
            If strWarningMessage = String.Empty AndAlso Not strSetupCountWarning = String.Empty Then
                strWarningMessage = "NOTE: " & strSetupCountWarning & vbCrLf & vbCrLf
            End If

            'Check lock date - RoomLockDays 
            If DateIsLocked(StartDateTime) Then
                MessageBox.Show("Date cannot be moved to a date prior to " & BookingLockDate() & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                blnError = True
            End If

            ' Any blocking error puts both labels back, removes both highlights and fires the
            ' after-change event before returning False.
            If blnError Then
                ResetToInitialValues()
                HighlightOff()
                lblBooking.HighlightOff()
                FireAfterChangeEvent()
                Return False
            End If

            ' The confirmation text depends on what changed, tested in order: room; both start and
            ' end; start only; end only. A room change also sets TimeZoneChanged when the new
            ' room's time zone differs and shows the room's alert, if it has one.
            If Not (RoomID = InitialRoomID) Then 'Room Is Changed
                blnRoomChanged = True
                If RoomLabel.TimeZoneID <> TimeZoneID Then
                    TimeZoneChanged = True
                End If
                If Not (RoomLabel.Alert = String.Empty) Then
                    MessageBox.Show(RoomLabel.Alert, Variables.TELLERASettings.RoomTitleSingular & " Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                If StartDateTime = InitialStartDateTime Then 'Start Same
                    strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "'?"
                Else
                    blnTimeChanged = True
                    ' Date formats are chosen from two facts: whether the start date changed and
                    ' whether the span crosses midnight. Both true, or only the crossing, shows
                    ' full date-times. Only a new date shows that date once with plain times.
                    ' Neither shows times only. Example: Mon 9:00 moved to Tue 9:00 ending Tue
                    ' 17:00 uses the second branch.
                    If Not (DateOnly(InitialStartDateTime) = DateOnly(StartDateTime)) AndAlso Not (DateOnly(StartDateTime) = DateOnly(EndDateTime)) Then
                        strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "'" & " with these times: " & vbCrLf & "Reserved: " & Format(StartDateTime, Variables.TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, Variables.TELLERAUser.FormatDateTimeShort) & vbCrLf & "Event Time: " & Format(lblBooking.StartDateTime, Variables.TELLERAUser.FormatDateTimeShort) & " to " & Format(lblBooking.EndDateTime, Variables.TELLERAUser.FormatDateTimeShort) & "?"
                    ElseIf Not (DateOnly(InitialStartDateTime) = DateOnly(StartDateTime)) Then
                        strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "'" & " on " & Format(StartDateTime, Variables.TELLERAUser.FormatDateShort) & "'" & " with these times: " & vbCrLf & "Reserved: " & Format(StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(EndDateTime, Variables.TELLERAUser.FormatTime) & vbCrLf & "Event Time: " & Format(lblBooking.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lblBooking.EndDateTime, Variables.TELLERAUser.FormatTime) & "?"
                    ElseIf Not (DateOnly(StartDateTime) = DateOnly(EndDateTime)) Then
                        strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "'" & " with these times: " & vbCrLf & "Reserved: " & Format(StartDateTime, Variables.TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, Variables.TELLERAUser.FormatDateTimeShort) & vbCrLf & "Event Time: " & Format(lblBooking.StartDateTime, Variables.TELLERAUser.FormatDateTimeShort) & " to " & Format(lblBooking.EndDateTime, Variables.TELLERAUser.FormatDateTimeShort) & "?"
                    Else
                        strMessage = "Are you sure you want to move this Booking to '" & Trim(RoomLabel.Text) & "'" & " with these times: " & vbCrLf & "Reserved: " & Format(StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(EndDateTime, Variables.TELLERAUser.FormatTime) & vbCrLf & "Event Time: " & Format(lblBooking.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lblBooking.EndDateTime, Variables.TELLERAUser.FormatTime) & "?"
                    End If
                End If
            ElseIf Not (StartDateTime = InitialStartDateTime) AndAlso Not (EndDateTime = InitialEndDateTime) Then 'Room Is Same And Start And End Times Are Not Same
                blnTimeChanged = True
                If Not (DateOnly(InitialStartDateTime) = DateOnly(StartDateTime)) AndAlso Not (DateOnly(StartDateTime) = DateOnly(EndDateTime)) Then
                    strMessage = "Are you sure you want to move this Booking to these times: " & vbCrLf & "Reserved: " & Format(StartDateTime, Variables.TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, Variables.TELLERAUser.FormatDateTimeShort) & vbCrLf & "Event Time: " & Format(lblBooking.StartDateTime, Variables.TELLERAUser.FormatDateTimeShort) & " to " & Format(lblBooking.EndDateTime, Variables.TELLERAUser.FormatDateTimeShort) & "?"
                ElseIf Not (DateOnly(InitialStartDateTime) = DateOnly(StartDateTime)) Then
                    strMessage = "Are you sure you want to move this Booking to '" & Format(StartDateTime, Variables.TELLERAUser.FormatDateShort) & "'" & " with these times: " & vbCrLf & "Reserved: " & Format(StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(EndDateTime, Variables.TELLERAUser.FormatTime) & vbCrLf & "Event Time: " & Format(lblBooking.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lblBooking.EndDateTime, Variables.TELLERAUser.FormatTime) & "?"
                ElseIf Not (DateOnly(StartDateTime) = DateOnly(EndDateTime)) Then
                    strMessage = "Are you sure you want to move this Booking to these times: " & vbCrLf & "Reserved: " & Format(StartDateTime, Variables.TELLERAUser.FormatDateTimeShort) & " to " & Format(EndDateTime, Variables.TELLERAUser.FormatDateTimeShort) & vbCrLf & "Event Time: " & Format(lblBooking.StartDateTime, Variables.TELLERAUser.FormatDateTimeShort) & " to " & Format(lblBooking.EndDateTime, Variables.TELLERAUser.FormatDateTimeShort) & "?"
                Else
                    strMessage = "Are you sure you want to move this Booking to these times: " & vbCrLf & "Reserved: " & Format(StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(EndDateTime, Variables.TELLERAUser.FormatTime) & vbCrLf & "Event Time: " & Format(lblBooking.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lblBooking.EndDateTime, Variables.TELLERAUser.FormatTime) & "?"
                End If
            ElseIf Not (StartDateTime = InitialStartDateTime) Then 'Room Is The Same And Only The Start Time Is Changed
                If Not (DateOnly(StartDateTime) = DateOnly(EndDateTime)) Then
                    strMessage = "Are you sure you want to move the Reserved start time of this Booking to " & Format(StartDateTime, Variables.TELLERAUser.FormatDateTimeShort) & "?"
                Else
                    strMessage = "Are you sure you want to move the Reserved start time of this Booking to " & Format(StartDateTime, Variables.TELLERAUser.FormatTime) & "?"
                End If
            ElseIf Not (EndDateTime = InitialEndDateTime) Then 'Room Is The Same And Only The End Time Is Changed
                If Not (DateOnly(StartDateTime) = DateOnly(EndDateTime)) Then
                    strMessage = "Are you sure you want to move the Reserved end time of this Booking to " & Format(EndDateTime, Variables.TELLERAUser.FormatDateTimeShort) & "?"
                Else
                    strMessage = "Are you sure you want to move the Reserved end time of this Booking to " & Format(EndDateTime, Variables.TELLERAUser.FormatTime) & "?"
                End If
            Else
                ' Nothing differs from the initial values, so the change is reverted without a
                ' prompt.
                ResetToInitialValues()
                HighlightOff()
                lblBooking.HighlightOff()
                FireAfterChangeEvent()
                Return False
            End If

            ' Button2 (No) is the default, so pressing Enter cancels. Any building-hours or
            ' capacity warning is shown above the question.
            If MessageBox.Show(strWarningMessage & strMessage, "Confirm Changes", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                ResetToInitialValues()
                HighlightOff()
                lblBooking.HighlightOff()
                FireAfterChangeEvent()
                Return False
            Else
                objData = New DataAccessComponent
                Dim objParams As SqlParameterCollection = objData.ParameterCollection

                'Set Actual times for Setup/Teardown
                ActualStartDateTime = DateAdd(DateInterval.Minute, DateDiff(DateInterval.Minute, InitialStartDateTime, StartDateTime), ActualStartDateTime)
                ActualEndDateTime = DateAdd(DateInterval.Minute, DateDiff(DateInterval.Minute, InitialEndDateTime, EndDateTime), ActualEndDateTime)
                'Set Actual times for Event
                lblBooking.ActualStartDateTime = DateAdd(DateInterval.Minute, DateDiff(DateInterval.Minute, lblBooking.InitialStartDateTime, lblBooking.StartDateTime), lblBooking.ActualStartDateTime)
                lblBooking.ActualEndDateTime = DateAdd(DateInterval.Minute, DateDiff(DateInterval.Minute, lblBooking.InitialEndDateTime, lblBooking.EndDateTime), lblBooking.ActualEndDateTime)
                ' Hands this label's updated state back to the event label before the save.
                lblBooking.SetSetupTeardownLabel(Me)
                ' These parameters feed the booking update below; the service-order step may add
                ' two more.
                objParams.Add("@ID", SqlDbType.Int).Value = BookingID
                objParams.Add("@TimeBookingStart", SqlDbType.DateTime).Value = ActualStartDateTime
                objParams.Add("@TimeBookingEnd", SqlDbType.DateTime).Value = ActualEndDateTime
                objParams.Add("@TimeEventStart", SqlDbType.DateTime).Value = lblBooking.ActualStartDateTime
                objParams.Add("@TimeEventEnd", SqlDbType.DateTime).Value = lblBooking.ActualEndDateTime
                objParams.Add("@RoomID", SqlDbType.Int).Value = RoomID
                objParams.Add("@StatusID", SqlDbType.Int).Value = StatusID
                objParams.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
                objParams.Add("@ChangeCounter", SqlDbType.Int).Value = ChangeCounter
                objParams.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                objParams.Add("@Source", SqlDbType.Int).Value = Constants.NotificationSource.Undefined

                'Check for Service Orders
                If Variables.TELLERASettings.AutoAdjustServiceOrderTimes Then
                    If TimeOnly(StartDateTime) <> TimeOnly(InitialStartDateTime) Then
                        If TimeOnly(EndDateTime) <> TimeOnly(InitialEndDateTime) Then
                            Dim objServiceOrderParams As SqlParameterCollection = objData.ParameterCollection
                            objServiceOrderParams.Add("@BookingID", SqlDbType.Int).Value = BookingID
                            objServiceOrderParams.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                            Dim dstServiceOrders As DataSet
                            dstServiceOrders = objData.RetrieveDataset("tellera_RES_AdjustableServiceOrders", objServiceOrderParams)
                            If dstServiceOrders.Tables(0).Rows.Count > 0 Then
                                If MessageBox.Show("Event Time has changed and this Booking has " & dstServiceOrders.Tables(0).Rows.Count & " Service Order(s). Do you want Service Time(s) automatically adjusted?", "Adjust Service Order Time(s)", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                                    objParams.Add("@AutoAdjustServiceOrderTimes", SqlDbType.Bit).Value = 1
                                    dstServiceOrders.DataSetName = "ServiceOrders"
                                    ' Mapping the columns as attributes makes GetXml write each
                                    ' row as one element with its values as attributes, under a
                                    ' root element named ServiceOrders.
                                    For Each dcl As DataColumn In dstServiceOrders.Tables(0).Columns
                                        dcl.ColumnMapping = MappingType.Attribute
                                    Next
                                    objParams.Add("@ServiceOrderList", SqlDbType.NVarChar).Value = dstServiceOrders.GetXml
                                End If
                            End If
                        End If
                    End If
                End If

                'Validate Resource Exclusions
                Dim objResourceExclusionsData As DataAccessComponent
                Dim objResourceExclusionsParams As SqlParameterCollection
                Dim dtrReader As DataTableReader
                Dim blnResourceExclusions As Boolean = False
                ' A separate data component runs the exclusion check so objData's parameters stay
                ' set for the update.
                objResourceExclusionsData = New DataAccessComponent
                objResourceExclusionsParams = objResourceExclusionsData.ParameterCollection
                objResourceExclusionsParams.Add("@BookingID", SqlDbType.Int).Value = BookingID
                objResourceExclusionsParams.Add("@RoomID", SqlDbType.Int).Value = RoomID

                dtrReader = objResourceExclusionsData.ExecuteReader("tellera_RES_Booking_CheckResourceExclusions", objResourceExclusionsParams)
                ' If no row is returned, the booking is treated as having no resource exclusions.
                If dtrReader.Read Then
                    blnResourceExclusions = CBool(dtrReader("ResourceExclusions"))
                End If
                dtrReader.Close()
                If blnResourceExclusions Then
                    ' Answering No reverts both labels, disposes both data components and returns
                    ' False without saving.
                    If MessageBox.Show("Booking Detail Resources exist that are not compatible with '" & Trim(RoomLabel.Text) & "'. Is it OK to continue?", "Resource Exclusions", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        ResetToInitialValues()
                        HighlightOff()
                        lblBooking.HighlightOff()
                        FireAfterChangeEvent()
                        objResourceExclusionsData.Dispose()
                        objResourceExclusionsData = Nothing
                        objResourceExclusionsParams = Nothing
                        dtrReader = Nothing
                        objData.Dispose()
                        objData = Nothing
                        Return False
                    End If
                End If
                objResourceExclusionsData.Dispose()
                objResourceExclusionsData = Nothing
                objResourceExclusionsParams = Nothing
                dtrReader = Nothing
                'Move the booking
                dtvBuildingHoursExceeded = objData.Retrieve("tellera_RES_Book_UpdateBooking", objParams)
                drv = dtvBuildingHoursExceeded(0)
                If Not (drv Is Nothing) Then
                    ' The update succeeded only if the returned ChangeCounter differs from the one
                    ' sent and both related-booking flags are 0.
                    If (drv("ChangeCounter") <> ChangeCounter) AndAlso (drv("PAMBookingConflict") = 0) AndAlso (drv("ExceedsPAMDate") = 0) Then 'booking successfully moved  ''ChangeCounter will be different to indicate it moved
                        ' The new counter and GMT event times go to both labels, so the next save
                        ' sends the current counter.
                        ChangeCounter = CInt(drv("ChangeCounter"))
                        TimeEventStartGMT = CDate(drv("TimeEventStartGMT"))
                        TimeEventEndGMT = CDate(drv("TimeEventEndGMT"))
                        lblBooking.TimeEventStartGMT = CDate(drv("TimeEventStartGMT"))
                        lblBooking.TimeEventEndGMT = CDate(drv("TimeEventEndGMT"))
                        lblBooking.ChangeCounter = CInt(drv("ChangeCounter"))

                        ' BookingChanged is set again after a save, so it reads True when the
                        ' after-change event fires.
                        BookingChanged = True
                        blnChangeSuccessful = True
                        BookingRoomChanged = blnRoomChanged
                        BookingTimeChanged = blnTimeChanged
                        ' Initial and previous times are reset to the saved times on both labels,
                        ' so the next drag and the next minute difference are measured from the
                        ' saved position.
                        InitialStartDateTime = StartDateTime
                        InitialEndDateTime = EndDateTime
                        PreviousStartDateTime = StartDateTime
                        PreviousEndDateTime = EndDateTime
                        lblBooking.InitialStartDateTime = lblBooking.StartDateTime
                        lblBooking.InitialEndDateTime = lblBooking.EndDateTime
                        lblBooking.PreviousStartDateTime = lblBooking.StartDateTime
                        lblBooking.PreviousEndDateTime = lblBooking.EndDateTime

                    Else
                        ' Failure messages are checked in order: a date outside the related
                        ' bookings' range (naming whichever bounds are present, and nothing if
                        ' neither is), a conflict or a building closure on a related booking, then
                        ' a generic conflict.
                        If (drv("ExceedsPAMDate") <> 0) Then
                            If ((Not (Nz(drv("PAMPreviousDate"), Nothing) = Nothing)) AndAlso (Not (Nz(drv("PAMNextDate"), Nothing) = Nothing))) Then
                                MessageBox.Show("Date must be later than " & Format(drv("PAMPreviousDate"), Variables.TELLERAUser.FormatDateShort) & " and prior to " & Format(drv("PAMNextDate"), Variables.TELLERAUser.FormatDateShort) & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ElseIf ((Nz(drv("PAMPreviousDate"), Nothing) = Nothing) AndAlso (Not (Nz(drv("PAMNextDate"), Nothing) = Nothing))) Then
                                MessageBox.Show("Date must be prior to " & Format(drv("PAMNextDate"), Variables.TELLERAUser.FormatDateShort) & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            ElseIf ((Not (Nz(drv("PAMPreviousDate"), Nothing) = Nothing)) AndAlso (Nz(drv("PAMNextDate"), Nothing) = Nothing)) Then
                                MessageBox.Show("Date must be later than " & Format(drv("PAMPreviousDate"), Variables.TELLERAUser.FormatDateShort) & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            End If
                        ElseIf (drv("PAMBookingConflict") <> 0) Then
                            MessageBox.Show("Booking could not be changed due to a conflict on a related Booking.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ElseIf (drv("PAMBookingBuildingClosure") <> 0) Then
                            MessageBox.Show("Booking could not be changed due to a " & Variables.TELLERASettings.BuildingTitleSingular & " closure on a related Booking.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Else
                            MessageBox.Show("Booking could not be changed due to a conflict.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                        ' Reverts this label and passes the reverted state to the event label.
                        ResetToInitialValues()
                        lblBooking.SetSetupTeardownLabel(Me)
                    End If
                End If
                ' Shared end of the save path: disposes data objects, removes both highlights,
                ' fires the after-change event and returns the result. It is False if the save
                ' failed or no row was read.
                objData.Dispose()
                objData = Nothing
                objParams = Nothing
                dtvBuildingHoursExceeded.Dispose()
                dtvBuildingHoursExceeded = Nothing
                drv = Nothing
                HighlightOff()
                lblBooking.HighlightOff()
                FireAfterChangeEvent()
                Return blnChangeSuccessful
            End If
        Catch ex As Exception
            ' After an exception the highlights stay on and the after-change event is not fired;
            ' only objData is disposed here.
            ErrorHandler(ex)
            If objData IsNot Nothing Then
                objData.Dispose()
                objData = Nothing
            End If
        End Try
    End Function

End Class
