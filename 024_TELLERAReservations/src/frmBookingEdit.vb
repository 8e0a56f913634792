Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

''' <summary>
''' Edit form for one Booking held in TELLERAObject. After DialogResult.OK the caller reads the saved
''' room, building, status and times through the read-only properties below.
''' </summary>
Public Class frmBookingEdit

    ''' <summary>
    ''' Passes the Booking to the base form constructor; the rest of the class reads and writes the
    ''' booking through TELLERAObject cast to Booking.
    ''' </summary>
    Public Sub New(ByVal objBooking As Booking)

        MyBase.New(objBooking)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
#Region " General Code "

#Region " Variables "

    ''' <summary>
    ''' Room and building selection kept outside the controls: FillForm loads these from the
    ''' Booking, SelectRoom replaces them from the room picker, and SaveBooking copies them back
    ''' before saving.
    ''' </summary>
    Private intRoomID As Integer
    Private intBuildingID As Integer
    Private intStatusID As Integer
    ''' <summary>
    ''' Cancellation details held until save. FillForm loads them from the Booking, SetStatus fills
    ''' them from the cancel dialog or clears them, and SaveBooking writes them back on every save,
    ''' whatever the status.
    ''' </summary>
    Private intCancelReasonID As Integer
    ''' <summary>
    ''' Status type as of load or the last successful save, not of the current combo selection.
    ''' SetStatus checks it to decide whether dismissing the cancel dialog should clear the cancel
    ''' details.
    ''' </summary>
    Private intStatusType As StatusType
    Private intRoomType As RoomClassification

    Private strBuilding As String
    Private strBuildingCode As String
    Private strCancelBy As String
    Private strCancelReason As String
    Private strRoom As String
    Private strRoomCode As String

    ''' <summary>
    ''' Set once the date or building differs from the loaded booking. After that, calDate
    ''' validation refreshes the special-date label even when the date is moved back to the original
    ''' one.
    ''' </summary>
    Private blnBuildingDateChanged As Boolean
    ''' <summary>
    ''' Copied to Booking.CriticalInformationChanged on save. FillForm resets it to False after all
    ''' controls are filled; every other assignment in the class sets it to True, so reverting an
    ''' edit does not clear it.
    ''' </summary>
    Private blnCriticalInformationChanged As Boolean
    ''' <summary>
    ''' True while the status combo text has changed without SetStatus having applied it. Leaving
    ''' the combo then starts tmrSetStatus, and SaveAndClose exits without saving or closing while
    ''' it is set.
    ''' </summary>
    Private blnSetStatus As Boolean
    ''' <summary>
    ''' True only while FillForm loads the controls, so EventTime_Updated does not shift reserved
    ''' times in response to the loaded event times.
    ''' </summary>
    Private blnInitialLoad As Boolean

    Private dteCancelDate As Date
    ''' <summary>
    ''' Returned by StartDate; only set after a successful save, to the Booking's TimeBookingStart.
    ''' </summary>
    Private dteStartDate As Date
    ''' <summary>
    ''' Last known reserved and event times as full date-times on calDate's day, rolled to the next
    ''' day as in SetCurrentTimes. EventTime_Updated measures how far the event times moved from
    ''' these to shift the reserved times by the same amount.
    ''' </summary>
    Private dteCurrentTimeEventStart As Date
    Private dteCurrentTimeEventEnd As Date
    Private dteCurrentTimeBookingStart As Date
    Private dteCurrentTimeBookingEnd As Date

#End Region

#Region " Properties "

    Public ReadOnly Property StartDate() As Date
        Get
            Return dteStartDate
        End Get
    End Property
    ''' <summary>
    ''' The time properties read the pickers directly, so they return whatever the controls hold at
    ''' the time of the call rather than the Booking's saved values.
    ''' </summary>
    Public ReadOnly Property TimeBookingStart() As Date
        Get
            Return timTimeBookingStart.TimeSelected
        End Get
    End Property
    Public ReadOnly Property TimeBookingEnd() As Date
        Get
            Return timTimeBookingEnd.TimeSelected
        End Get
    End Property
    Public ReadOnly Property TimeEventStart() As Date
        Get
            Return timEventStart.TimeSelected
        End Get
    End Property
    Public ReadOnly Property TimeEventEnd() As Date
        Get
            Return timEventEnd.TimeSelected
        End Get
    End Property
    ''' <summary>
    ''' After a successful save Room and RoomCode hold the Booking's values; for a virtual room both
    ''' become the temporary room description.
    ''' </summary>
    Public ReadOnly Property Room() As String
        Get
            Return strRoom
        End Get
    End Property
    Public ReadOnly Property RoomCode() As String
        Get
            Return strRoomCode
        End Get
    End Property
    Public ReadOnly Property Building() As String
        Get
            Return strBuilding
        End Get
    End Property
    Public ReadOnly Property BuildingCode() As String
        Get
            Return strBuildingCode
        End Get
    End Property
    Public ReadOnly Property RoomID() As Integer
        Get
            Return intRoomID
        End Get
    End Property
    Public ReadOnly Property BuildingID() As Integer
        Get
            Return intBuildingID
        End Get
    End Property
    Public ReadOnly Property Status() As String
        Get
            Return cboStatus.Text
        End Get
    End Property
    ''' <summary>
    ''' CInt of an empty selection yields 0, so with no status selected this returns 0.
    ''' </summary>
    Public ReadOnly Property StatusID() As Integer
        Get
            Return CInt(cboStatus.SelectedValue)
        End Get
    End Property
    Public ReadOnly Property EventName() As String
        Get
            Return txtEventName.Text
        End Get
    End Property
    ''' <summary>
    ''' Refreshed only after a successful save; before that it holds the loaded booking's status
    ''' type.
    ''' </summary>
    Public ReadOnly Property StatusType() As StatusType
        Get
            Return intStatusType
        End Get
    End Property
    Public ReadOnly Property UpdateReservationStatus() As Boolean
        Get
            Return chkUpdateReservationStatus.Checked
        End Get
    End Property
    Public ReadOnly Property SetupCount() As Integer
        Get
            Return CInt(txtSetupCount.Value)
        End Get
    End Property
    Public ReadOnly Property SetupType() As String
        Get
            Return cboSetupType.Text
        End Get
    End Property
    Public ReadOnly Property EventType() As String
        Get
            Return cboEventType.Text
        End Get
    End Property
    ''' <summary>
    ''' Needs a selected status; the value comes from the CommitInventory column of the DataRowView
    ''' rows bound to cboStatus in SetFieldDataSources.
    ''' </summary>
    Public ReadOnly Property CommitsInventory() As Boolean
        Get
            Return CBool(CType(cboStatus.SelectedItem, System.Data.DataRowView)("CommitInventory"))
        End Get
    End Property
    Public ReadOnly Property RoomType() As RoomClassification
        Get
            Return intRoomType
        End Get
    End Property

#End Region

#Region " Subroutines and Functions "

#Region " Event Procedures "

    Private Sub lblHoliday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblHoliday.LinkClicked
        ViewHolidays()
    End Sub
    Private Sub btnSearchRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchRoom.Click
        SelectRoom()
    End Sub
    ''' <summary>
    ''' Compares against the date part of the stored BookingDate. A different date clears the
    ''' building-hours and wait-status labels that FillForm filled for the loaded day, resets the
    ''' time pickers' background colour, and looks up special dates for the new day.
    ''' </summary>
    Private Sub calDate_DateValidated() Handles calDate.DateValidated
        Try
            'if the date has been changed set holiday and building hours information and crit fields changed
            If calDate.DateSelected <> DateOnly(CType(Me.TELLERAObject, Booking).BookingDate) Then
                lblHoliday.Text = String.Empty
                lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ": " & strBuilding
                lblBuildingInfoDayOne.Text = String.Empty
                lblBuildingInfoDayTwo.Text = String.Empty
                lblWaitStatus.Text = String.Empty
                timTimeBookingStart.BackColor = SystemColors.Window
                timEventStart.BackColor = SystemColors.Window
                timTimeBookingEnd.BackColor = SystemColors.Window
                timEventEnd.BackColor = SystemColors.Window

                blnBuildingDateChanged = True
                blnCriticalInformationChanged = True
                SetHoliday()
            Else
                'else just set holiday
                If blnBuildingDateChanged Then
                    SetHoliday()
                End If
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' This handler and ReservedTimeUpdated handle the same two picker events; this one refreshes
    ''' the next-day labels and the stored current times.
    ''' </summary>
    Private Sub ReservedTime_Updated() Handles timTimeBookingStart.Updated, timTimeBookingEnd.Updated
        SetTimeFields()
    End Sub
    ''' <summary>
    ''' When the user may change critical information and has auto-adjust on, moving the event start
    ''' or end drags the reserved start or end by the same number of minutes. Example: reserved
    ''' 09:30, event start moved from 10:00 to 10:30 gives a 30-minute shift, so reserved start
    ''' becomes 10:00.
    ''' </summary>
    Private Sub EventTime_Updated() Handles timEventStart.Updated, timEventEnd.Updated
        Try

            If Not blnInitialLoad Then
                If TELLERAUser.SecurityAccess(SecurityProcess.[ModifyCriticalBookingInformation]) Then
                    If TELLERAUser.NavigatorBookingEditAutoAdjustReservedTime Then
                        Dim dteTimeBookingStart As Date
                        Dim dteTimeBookingEnd As Date
                        Dim dteTimeEventStart As Date
                        Dim dteTimeEventEnd As Date

                        'set up the original times
                        dteTimeBookingStart = CombineDateTime(calDate.DateSelected, timTimeBookingStart.TimeSelected)
                        dteTimeBookingEnd = CombineDateTime(calDate.DateSelected, timTimeBookingEnd.TimeSelected)
                        dteTimeEventStart = CombineDateTime(calDate.DateSelected, timEventStart.TimeSelected)
                        dteTimeEventEnd = CombineDateTime(calDate.DateSelected, timEventEnd.TimeSelected)

                        'adjust to next day time if needed
                        If dteTimeBookingEnd <= dteTimeBookingStart Then
                            dteTimeBookingEnd = DateAdd(DateInterval.Minute, 1440, dteTimeBookingEnd)
                        End If
                        If dteTimeEventStart < dteTimeBookingStart Then
                            dteTimeEventStart = DateAdd(DateInterval.Minute, 1440, dteTimeEventStart)
                        End If
                        If dteTimeEventEnd <= dteTimeBookingStart Then
                            dteTimeEventEnd = DateAdd(DateInterval.Minute, 1440, dteTimeEventEnd)
                        End If

                        'Adjust reserved times based on changes to event times
                        dteTimeBookingStart = dteTimeBookingStart.AddMinutes(DateDiff(DateInterval.Minute, dteCurrentTimeEventStart, dteTimeEventStart))
                        dteTimeBookingEnd = dteTimeBookingEnd.AddMinutes(DateDiff(DateInterval.Minute, dteCurrentTimeEventEnd, dteTimeEventEnd))

                        timTimeBookingStart.TimeSelected = TimeOnly(dteTimeBookingStart)
                        timTimeBookingEnd.TimeSelected = TimeOnly(dteTimeBookingEnd)

                    End If
                End If
            End If

            ' Runs on every event-time change, including while FillForm loads, to refresh the
            ' next-day labels and store the new times as the baseline for the next shift.
            SetTimeFields()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Compares time of day only against the Booking's stored times; changing a picker and changing
    ''' it back leaves the flag set.
    ''' </summary>
    Private Sub ReservedTimeUpdated() Handles timTimeBookingStart.Updated, timTimeBookingEnd.Updated

        If timTimeBookingStart.TimeSelected <> TimeOnly(CType(Me.TELLERAObject, Booking).TimeBookingStart) OrElse _
        timTimeBookingEnd.TimeSelected <> TimeOnly(CType(Me.TELLERAObject, Booking).TimeBookingEnd) Then

            blnCriticalInformationChanged = True

        End If

    End Sub
    ''' <summary>
    ''' A committed pick starts the timer and clears blnSetStatus so Leave does not start it a
    ''' second time; SetStatus then runs on the next tick.
    ''' </summary>
    Private Sub cboStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.SelectionChangeCommitted
        tmrSetStatus.Enabled = True
        blnSetStatus = False
    End Sub
    ''' <summary>
    ''' Any text change, typed or not, marks a status change that SetStatus has not yet applied;
    ''' SetStatus clears the flag at its end.
    ''' </summary>
    Private Sub cboStatus_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.TextChanged
        blnSetStatus = True
    End Sub
    ''' <summary>
    ''' Applies a typed status when focus leaves the combo box.
    ''' </summary>
    Private Sub cboStatus_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.Leave
        If blnSetStatus Then
            tmrSetStatus.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Compared with the Booking's stored description. SetTemporaryRoomDescription clearing the box
    ''' for a non-virtual room also raises this event and can set the flag.
    ''' </summary>
    Private Sub txtTempRoomDescription_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTempRoomDescription.TextChanged
        Try
            If txtTempRoomDescription.Text <> CType(Me.TELLERAObject, Booking).TempRoomDescription Then
                blnCriticalInformationChanged = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Any toggle counts as a critical change, including toggling back to the loaded state.
    ''' </summary>
    Private Sub chkUpdateReservationStatus_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUpdateReservationStatus.CheckedChanged
        blnCriticalInformationChanged = True
    End Sub
    ''' <summary>
    ''' Compares the full selected date with the Booking's StatusDate; a match leaves the flag as it
    ''' was.
    ''' </summary>
    Private Sub calReconfirmDate_DateValidated() Handles calReconfirmDate.DateValidated
        Dim dteReservedReconfirmDate As Date

        Try
            dteReservedReconfirmDate = calReconfirmDate.DateSelected

            'flag crit info changed when the reconfirm date differs
            If dteReservedReconfirmDate <> CType(Me.TELLERAObject, Booking).StatusDate Then
                blnCriticalInformationChanged = True
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Disabled first so each start gives one tick; SetStatus can open a modal dialog, and the
    ''' timer would keep ticking while it is shown.
    ''' </summary>
    Private Sub tmrSetStatus_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSetStatus.Tick
        tmrSetStatus.Enabled = False
        SetStatus()
    End Sub

#End Region

    ''' <summary>
    ''' Loads the Booking into the controls and fields after the base FillForm. The status combo is
    ''' set before SetReconfirmDate and the ReconfirmDate check, and SetCurrentTimes runs only after
    ''' all four pickers and the date hold loaded values.
    ''' </summary>
    Protected Overrides Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor

            MyBase.FillForm()

            ' Keeps EventTime_Updated from auto-shifting reserved times while the event pickers
            ' are filled below.
            blnInitialLoad = True

            AddSpellCheckControls(txtEventName)

            ' A booking whose start date is locked, or that is invoiced, gets both panels disabled
            ' regardless of the user's security rights.
            If DateIsLocked(CType(TELLERAObject, Booking).TimeBookingStart) OrElse CType(TELLERAObject, Booking).Invoiced Then
                pnlBookingCritical.Enabled = False
                pnlBookingNonCritical.Enabled = False
            Else
                pnlBookingCritical.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[ModifyCriticalBookingInformation])
                pnlBookingNonCritical.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.[ModifyNonCriticalBookingInformation])
            End If
            chkUpdateReservationStatus.Enabled = TELLERAUser.SecurityAccess(SecurityProcess.PostCancelBooking)
            intRoomID = CType(TELLERAObject, Booking).RoomID
            intRoomType = CType(TELLERAObject, Booking).RoomType
            intBuildingID = CType(TELLERAObject, Booking).BuildingID
            calDate.BuildingID = intBuildingID
            strBuilding = CType(TELLERAObject, Booking).Building
            strBuildingCode = CType(TELLERAObject, Booking).BuildingCode
            intStatusType = CType(TELLERAObject, Booking).StatusTypeID
            intCancelReasonID = CType(TELLERAObject, Booking).CancelReasonID
            strCancelBy = CType(TELLERAObject, Booking).CancelBy
            strCancelReason = CType(TELLERAObject, Booking).CancelReason
            dteCancelDate = CType(TELLERAObject, Booking).CancelDate

            calDate.DateFormat = TELLERAUser.FormatDateShortPlusDay
            timTimeBookingStart.TimeFormat = TELLERAUser.FormatTime
            timTimeBookingEnd.TimeFormat = TELLERAUser.FormatTime
            timEventStart.TimeFormat = TELLERAUser.FormatTime
            timEventEnd.TimeFormat = TELLERAUser.FormatTime
            calReconfirmDate.DateFormat = TELLERAUser.FormatDateShortPlusDay
            ' Setting these controls can raise their change handlers; blnInitialLoad and the later
            ' reset of blnCriticalInformationChanged keep those from counting as edits.
            calDate.DateSelected = CType(TELLERAObject, Booking).BookingDate
            timTimeBookingStart.TimeSelected = CType(TELLERAObject, Booking).TimeBookingStart
            timTimeBookingEnd.TimeSelected = CType(TELLERAObject, Booking).TimeBookingEnd
            ' The room box shows the name or the code according to the RoomDisplay setting, while
            ' strRoom and strRoomCode keep both.
            If TELLERASettings.RoomDisplay = RoomDisplay.Name Then
                txtRoomDescription.Text = CType(TELLERAObject, Booking).Room
            Else
                txtRoomDescription.Text = CType(TELLERAObject, Booking).RoomCode
            End If
            strRoom = CType(TELLERAObject, Booking).Room
            strRoomCode = CType(TELLERAObject, Booking).RoomCode
            txtTempRoomDescription.Text = CType(TELLERAObject, Booking).TempRoomDescription
            cboStatus.SelectedValue = CType(TELLERAObject, Booking).StatusID
            ' intStatusID keeps the loaded status so SetStatus can put the combo back when the
            ' cancel dialog is dismissed.
            intStatusID = CType(TELLERAObject, Booking).StatusID
            SetTemporaryRoomDescription()
            ' SetReconfirmDate clears the reconfirm picker and enables it only for statuses whose
            ' ReconfirmDate column is not 0, so the stored StatusDate is put back afterwards and
            ' only for such statuses.
            SetReconfirmDate()
            If Not CType(cboStatus.SelectedItem, System.Data.DataRowView).Item("ReconfirmDate") = 0 Then
                calReconfirmDate.DateSelected = CType(TELLERAObject, Booking).StatusDate
            End If
            timEventStart.TimeSelected = CType(TELLERAObject, Booking).TimeEventStart
            timEventEnd.TimeSelected = CType(TELLERAObject, Booking).TimeEventEnd
            txtEventName.Text = CType(TELLERAObject, Booking).EventName
            cboEventType.SelectedValue = CType(TELLERAObject, Booking).EventTypeID
            cboSetupType.SelectedValue = CType(TELLERAObject, Booking).SetupTypeID
            txtSetupCount.Value = CType(TELLERAObject, Booking).SetupCount
            txtAttendance.Value = CType(TELLERAObject, Booking).ActualAttendance
            txtRegistrationURL.Text = CType(TELLERAObject, Booking).RegistrationURL
            ' The host box appears only with the video-conference license key on a
            ' video-conference booking, and when loaded as checked it is disabled, so it cannot be
            ' cleared here.
            chkHost.Visible = TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.vcHost) AndAlso CType(TELLERAObject, Booking).VideoConference
            chkHost.Checked = CType(TELLERAObject, Booking).Host
            chkHost.Enabled = Not chkHost.Checked
            ' Stores the loaded times as the baseline that EventTime_Updated shifts from.
            SetCurrentTimes()
            ' Cleared after all controls are filled, so change handlers raised by loading don't
            ' mark the booking as critically changed.
            blnCriticalInformationChanged = False
            blnSetStatus = False
            ' With the booking's MultiLocationPAMNoAccess flag set, the date and event-time
            ' controls are disabled on top of the panel rules above.
            If CType(TELLERAObject, Booking).MultiLocationPAMNoAccess Then
                lblDate.Enabled = False
                calDate.Enabled = False
                lblEventTime.Enabled = False
                timEventStart.Enabled = False
                timEventEnd.Enabled = False
            End If
            lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ": " & strBuilding
            lblBuildingInfoDayOne.Text = String.Empty
            lblBuildingInfoDayTwo.Text = String.Empty
            ' The booking spans days when the stored reserved start and end fall on different
            ' dates; each label then gets its date as a prefix and the second label describes the
            ' end date. Day one shows closed if closed, else explicit hours if they exist, else
            ' open all day. Example: reserved 22:00 to 02:00 fills both labels.
            Dim blnBookingSpansDays As Boolean = DateOnly(CType(TELLERAObject, Booking).TimeBookingStart) <> DateOnly(CType(TELLERAObject, Booking).TimeBookingEnd)
            If CType(TELLERAObject, Booking).BuildingClosedDayOne Then
                If blnBookingSpansDays Then
                    lblBuildingInfoDayOne.Text = Format(CType(TELLERAObject, Booking).TimeBookingStart, TELLERAUser.FormatDateShort) & " - Closed All Day"
                Else
                    lblBuildingInfoDayOne.Text = "Closed All Day"
                End If
            ElseIf CType(TELLERAObject, Booking).BuildingHoursExistDayOne Then
                If blnBookingSpansDays Then
                    lblBuildingInfoDayOne.Text = Format(CType(TELLERAObject, Booking).TimeBookingStart, TELLERAUser.FormatDateShort) & " - Open " & Format(CType(TELLERAObject, Booking).BuildingOpenTimeDayOne, TELLERAUser.FormatTime) & " to " & Format(CType(TELLERAObject, Booking).BuildingCloseTimeDayOne, TELLERAUser.FormatTime)
                Else
                    lblBuildingInfoDayOne.Text = "Open " & Format(CType(TELLERAObject, Booking).BuildingOpenTimeDayOne, TELLERAUser.FormatTime) & " to " & Format(CType(TELLERAObject, Booking).BuildingCloseTimeDayOne, TELLERAUser.FormatTime)
                End If
            Else
                If blnBookingSpansDays Then
                    lblBuildingInfoDayOne.Text = Format(CType(TELLERAObject, Booking).TimeBookingStart, TELLERAUser.FormatDateShort) & " - Open All Day"
                Else
                    lblBuildingInfoDayOne.Text = "Open All Day"
                End If
            End If
            If blnBookingSpansDays Then
                If CType(TELLERAObject, Booking).BuildingClosedDayTwo Then
                    lblBuildingInfoDayTwo.Text = Format(CType(TELLERAObject, Booking).TimeBookingEnd, TELLERAUser.FormatDateShort) & " - Closed All Day"
                ElseIf CType(TELLERAObject, Booking).BuildingHoursExistDayTwo Then
                    lblBuildingInfoDayTwo.Text = Format(CType(TELLERAObject, Booking).TimeBookingEnd, TELLERAUser.FormatDateShort) & " - Open " & Format(CType(TELLERAObject, Booking).BuildingOpenTimeDayTwo, TELLERAUser.FormatTime) & " to " & Format(CType(TELLERAObject, Booking).BuildingCloseTimeDayTwo, TELLERAUser.FormatTime)
                Else
                    lblBuildingInfoDayTwo.Text = Format(CType(TELLERAObject, Booking).TimeBookingEnd, TELLERAUser.FormatDateShort) & " - Open All Day"
                End If
            End If
            blnInitialLoad = False
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Turns the four clock times into date-times on calDate's day. Reserved end not after reserved
    ''' start, event start before reserved start, and event end not after reserved start each move
    ''' one day ahead. Example: reserved 20:00 to 01:00 with event 21:00 to 00:30 puts the end at
    ''' 01:00 and the event end at 00:30 on the next day, while the event start stays at 21:00.
    ''' </summary>
    Private Sub SetCurrentTimes()
        dteCurrentTimeBookingStart = CombineDateTime(calDate.DateSelected, timTimeBookingStart.TimeSelected)
        dteCurrentTimeBookingEnd = CombineDateTime(calDate.DateSelected, timTimeBookingEnd.TimeSelected)
        dteCurrentTimeEventStart = CombineDateTime(calDate.DateSelected, timEventStart.TimeSelected)
        dteCurrentTimeEventEnd = CombineDateTime(calDate.DateSelected, timEventEnd.TimeSelected)
        If dteCurrentTimeBookingEnd <= dteCurrentTimeBookingStart Then
            dteCurrentTimeBookingEnd = DateAdd(DateInterval.Minute, 1440, dteCurrentTimeBookingEnd)
        End If
        If dteCurrentTimeEventStart < dteCurrentTimeBookingStart Then
            dteCurrentTimeEventStart = DateAdd(DateInterval.Minute, 1440, dteCurrentTimeEventStart)
        End If
        If dteCurrentTimeEventEnd <= dteCurrentTimeBookingStart Then
            dteCurrentTimeEventEnd = DateAdd(DateInterval.Minute, 1440, dteCurrentTimeEventEnd)
        End If
    End Sub
    ''' <summary>
    ''' Copies controls and fields onto the Booking, then calls Booking.Save. An empty date or time
    ''' is written as #1/2/1900#, the value CheckTimes treats as unset. On success the fields behind
    ''' the Room, RoomCode, StartDate and StatusType properties are refreshed and the form closes
    ''' with OK; on failure the form stays open.
    ''' </summary>
    Private Sub SaveBooking()
        Try
            If calDate.DateSelected = Nothing Then
                CType(TELLERAObject, Booking).BookingDate = #1/2/1900#
            Else
                CType(TELLERAObject, Booking).BookingDate = calDate.DateSelected
            End If
            If timTimeBookingStart.TimeSelected = Nothing Then
                CType(TELLERAObject, Booking).TimeBookingStart = #1/2/1900#
            Else
                CType(TELLERAObject, Booking).TimeBookingStart = timTimeBookingStart.TimeSelected
            End If
            If timTimeBookingEnd.TimeSelected = Nothing Then
                CType(TELLERAObject, Booking).TimeBookingEnd = #1/2/1900#
            Else
                CType(TELLERAObject, Booking).TimeBookingEnd = timTimeBookingEnd.TimeSelected
            End If
            CType(TELLERAObject, Booking).RoomID = intRoomID
            CType(TELLERAObject, Booking).Room = strRoom
            CType(TELLERAObject, Booking).Building = strBuilding
            CType(TELLERAObject, Booking).BuildingCode = strBuildingCode
            CType(TELLERAObject, Booking).RoomCode = strRoomCode
            CType(TELLERAObject, Booking).TempRoomDescription = txtTempRoomDescription.Text
            CType(TELLERAObject, Booking).RoomType = intRoomType
            ' Only virtual rooms set OverrideDescriptionRoom; nothing here sets it back to False
            ' for other room types.
            If intRoomType = RoomClassification.VirtualRoom Then
                CType(TELLERAObject, Booking).OverrideDescriptionRoom = True
            End If
            If timEventStart.TimeSelected = Nothing Then
                CType(TELLERAObject, Booking).TimeEventStart = #1/2/1900#
            Else
                CType(TELLERAObject, Booking).TimeEventStart = timEventStart.TimeSelected
            End If
            If timEventEnd.TimeSelected = Nothing Then
                CType(TELLERAObject, Booking).TimeEventEnd = #1/2/1900#
            Else
                CType(TELLERAObject, Booking).TimeEventEnd = timEventEnd.TimeSelected
            End If
            CType(TELLERAObject, Booking).EventName = txtEventName.Text
            CType(TELLERAObject, Booking).EventTypeID = CInt(cboEventType.CheckValueSelected)
            CType(TELLERAObject, Booking).StatusID = CInt(cboStatus.CheckValueSelected)

            ' Reconfirm requirement and status type come from the selected status row; with no
            ' selection the Booking keeps its previous StatusDateRequired and StatusTypeID.
            Dim drwStatus As System.Data.DataRowView = CType(cboStatus.SelectedItem, System.Data.DataRowView)
            If Not drwStatus Is Nothing Then
                If Not drwStatus("ReconfirmDate") = 0 Then
                    CType(TELLERAObject, Booking).StatusDateRequired = True
                Else
                    CType(TELLERAObject, Booking).StatusDateRequired = False
                End If
                CType(TELLERAObject, Booking).StatusTypeID = CType(drwStatus("StatusTypeID"), StatusType)
            End If
            drwStatus = Nothing
            If calReconfirmDate.DateSelected = Nothing Then
                CType(TELLERAObject, Booking).StatusDate = #1/2/1900#
            Else
                CType(TELLERAObject, Booking).StatusDate = calReconfirmDate.DateSelected
            End If
            CType(TELLERAObject, Booking).SetupTypeID = CInt(cboSetupType.CheckValueSelected)
            CType(TELLERAObject, Booking).SetupCount = txtSetupCount.Value
            CType(TELLERAObject, Booking).ActualAttendance = txtAttendance.Value
            CType(TELLERAObject, Booking).RegistrationURL = txtRegistrationURL.Text
            CType(TELLERAObject, Booking).Host = chkHost.Checked
            ' The flag collected by the change handlers since FillForm is handed to the Booking
            ' here.
            CType(TELLERAObject, Booking).CriticalInformationChanged = blnCriticalInformationChanged
            CType(TELLERAObject, Booking).UpdateReservationStatus = chkUpdateReservationStatus.Checked
            CType(TELLERAObject, Booking).CancelDate = dteCancelDate
            CType(TELLERAObject, Booking).CancelBy = strCancelBy
            CType(TELLERAObject, Booking).CancelReason = strCancelReason
            CType(TELLERAObject, Booking).CancelReasonID = intCancelReasonID
            ' After Save, StartDate takes the Booking's own TimeBookingStart, and the room values
            ' are read back so the caller sees what was stored.
            If CType(TELLERAObject, Booking).Save Then
                dteStartDate = CType(TELLERAObject, Booking).TimeBookingStart
                If intRoomType = RoomClassification.VirtualRoom Then
                    strRoomCode = CType(TELLERAObject, Booking).TempRoomDescription
                    strRoom = CType(TELLERAObject, Booking).TempRoomDescription
                Else
                    strRoom = CType(TELLERAObject, Booking).Room
                    strRoomCode = CType(TELLERAObject, Booking).RoomCode
                End If
                intStatusType = CType(TELLERAObject, Booking).StatusTypeID
                DialogResult = DialogResult.OK
                Me.Close()
            Else
                ' A failed Save that is not flagged Invalid moves focus to the field the Booking
                ' names in SelectedFieldName, and refreshes the labels when FieldsValidated is
                ' set.
                If Not CType(TELLERAObject, Booking).Invalid Then
                    TELLERA.Common.BaseObjects.Functions.SelectField(Me, CType(TELLERAObject, Booking).SelectedFieldName)
                    If CType(TELLERAObject, Booking).FieldsValidated Then
                        SetLabels()
                    End If
                End If
                Exit Sub
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Builds the current reserved window, shifts it by the minute offset between the stored local
    ''' and GMT times, and opens the room picker for that window. Example: stored start 09:00 with
    ''' GMTStartTime 14:00 and a new start of 10:00 on the same day is 60 minutes later, so the
    ''' picker gets 15:00.
    ''' </summary>
    Private Sub SelectRoom()

        Dim dteStartTime As Date
        Dim dteEndTime As Date

        Try

            dteStartTime = CombineDateTime(calDate.DateSelected, timTimeBookingStart.TimeSelected)
            dteEndTime = CombineDateTime(calDate.DateSelected, timTimeBookingEnd.TimeSelected)

            ' A reserved end not after the start rolls to the next day, as in SetCurrentTimes.
            If dteEndTime <= dteStartTime Then
                dteEndTime = DateAdd(DateInterval.Minute, 1440, dteEndTime)
            End If
            dteStartTime = DateAdd(DateInterval.Minute, DateDiff(DateInterval.Minute, CType(TELLERAObject, Booking).TimeBookingStart, dteStartTime), CType(TELLERAObject, Booking).GMTStartTime)
            dteEndTime = DateAdd(DateInterval.Minute, DateDiff(DateInterval.Minute, CType(TELLERAObject, Booking).TimeBookingEnd, dteEndTime), CType(TELLERAObject, Booking).GMTEndTime)

            Dim RoomPicker As New frmRoomPicker(BuildingViewType.Booking, intBuildingID, CType(TELLERAObject, Booking).ID, dteStartTime, dteEndTime)
            RoomPicker.BookableRoomsOnly = True
            ' Any result other than Cancel is taken as a room choice.
            If RoomPicker.ShowDialog(Me) <> Windows.Forms.DialogResult.Cancel Then
                intRoomID = RoomPicker.RoomID
                intRoomType = RoomPicker.RoomTypeID
                txtRoomDescription.Text = RoomPicker.RoomName
                If RoomPicker.Alert <> String.Empty Then
                    MessageBox.Show(RoomPicker.Alert, TELLERASettings.RoomTitleSingular & " Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                strRoom = RoomPicker.RoomDescription
                strRoomCode = RoomPicker.RoomCode
                ' A room in another building replaces the building, clears the building-hours and
                ' wait labels as a date change does, and sets blnBuildingDateChanged for calDate
                ' validation.
                If intBuildingID <> RoomPicker.BuildingID Then
                    intBuildingID = RoomPicker.BuildingID
                    calDate.BuildingID = intBuildingID
                    strBuilding = RoomPicker.BuildingName
                    strBuildingCode = RoomPicker.BuildingCode
                    lblBuilding.Text = TELLERASettings.BuildingTitleSingular & ": " & strBuilding
                    lblBuildingInfoDayOne.Text = String.Empty
                    lblBuildingInfoDayTwo.Text = String.Empty
                    lblWaitStatus.Text = String.Empty
                    timTimeBookingStart.BackColor = SystemColors.Window
                    timEventStart.BackColor = SystemColors.Window
                    timTimeBookingEnd.BackColor = SystemColors.Window
                    timEventEnd.BackColor = SystemColors.Window
                    blnBuildingDateChanged = True
                End If
                ' Enables or clears the temporary description for the new room type; clearing
                ' raises txtTempRoomDescription_TextChanged.
                SetTemporaryRoomDescription()
                If intRoomID <> CType(TELLERAObject, Booking).RoomID Then
                    blnCriticalInformationChanged = True
                End If
                ' Special dates are looked up for the current building, which may have just
                ' changed.
                SetHoliday()
            End If
            RoomPicker.Dispose()
            RoomPicker = Nothing

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' PersistConnection is on only for the three list calls, and each call is passed the booking's
    ''' current status, event type or setup type ID.
    ''' </summary>
    Protected Overrides Sub SetFieldDataSources()
        MyBase.SetFieldDataSources()

        DataAccessComponent.PersistConnection = True

        cboStatus.DataSource = List.Statuses(False, CType(TELLERAObject, Booking).StatusID, TELLERAUser.ID)
        cboEventType.DataSource = List.EventTypes(True, CType(TELLERAObject, Booking).EventTypeID)
        cboSetupType.DataSource = List.SetupTypes(True, False, False, CType(TELLERAObject, Booking).SetupTypeID)

        DataAccessComponent.PersistConnection = False
    End Sub
    ''' <summary>
    ''' Looks up special dates for the current building over a one-day range and sets the link
    ''' label: none clears the text and link area, one shows Special Date, several show the
    ''' multiple-dates text. Does nothing when no date is selected, leaving the label as it was.
    ''' </summary>
    Private Sub SetHoliday()

        Dim dtvHolidays As System.Data.DataView
        Dim dteHolidayCheck As Date

        Try

            If calDate.DateSelected = Nothing Then
                Exit Sub
            End If
            dteHolidayCheck = calDate.DateSelected
            tipHoliday.SetToolTip(lblHoliday, String.Empty)

            dtvHolidays = List.Holidays(intBuildingID, dteHolidayCheck, dteHolidayCheck)
            If dtvHolidays.Count = 0 Then
                lblHoliday.Text = String.Empty
                lblHoliday.LinkArea = New System.Windows.Forms.LinkArea(0, 0)
            ElseIf dtvHolidays.Count = 1 Then
                lblHoliday.Text = "Special Date"
                lblHoliday.LinkArea = New System.Windows.Forms.LinkArea(0, lblHoliday.Text.Length)
            Else
                lblHoliday.Text = "(Multiple Special Dates)"
                lblHoliday.LinkArea = New System.Windows.Forms.LinkArea(0, lblHoliday.Text.Length)
            End If
            dtvHolidays.Dispose()
            dtvHolidays = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Refreshes labels from the Booking's own values rather than the controls; SaveBooking also
    ''' calls it after a failed save whose fields validated.
    ''' </summary>
    Protected Overrides Sub SetLabels()
        lblRoom.Text = TELLERASettings.RoomTitleSingular & ":"
        lblServiceOrders.Visible = CType(TELLERAObject, Booking).ServiceOrdersExist

        'set holiday info
        If CType(TELLERAObject, Booking).Holiday = "(Multiple Special Dates)" Then
            lblHoliday.Text = CType(TELLERAObject, Booking).Holiday
            lblHoliday.LinkArea = New System.Windows.Forms.LinkArea(0, lblHoliday.Text.Length)
        ElseIf CType(TELLERAObject, Booking).Holiday <> String.Empty Then
            lblHoliday.Text = "Special Date"
            lblHoliday.LinkArea = New System.Windows.Forms.LinkArea(0, lblHoliday.Text.Length)
            ' Only a single special date gets its name as a tooltip. SetHoliday clears the tooltip.
            tipHoliday.SetToolTip(lblHoliday, CType(TELLERAObject, Booking).Holiday)
        ElseIf CType(TELLERAObject, Booking).Holiday = String.Empty Then
            lblHoliday.Text = String.Empty
            lblHoliday.LinkArea = New System.Windows.Forms.LinkArea(0, 0)
        End If

        ' Room availability is shown only when the stored status type is WaitList.
        If CType(TELLERAObject, Booking).StatusTypeID = StatusType.WaitList Then
            If CType(TELLERAObject, Booking).RoomIsAvailable Then
                lblWaitStatus.Text = "This " & TELLERASettings.RoomTitleSingular & " Is Available"
                lblWaitStatus.ForeColor = System.Drawing.Color.Green
            Else
                lblWaitStatus.Text = "This " & TELLERASettings.RoomTitleSingular & " Is Not Available"
                lblWaitStatus.ForeColor = System.Drawing.Color.OrangeRed
            End If
        Else
            lblWaitStatus.Text = String.Empty
        End If

        ' The reason description is placed above the free text only when a CancelReasonID is set;
        ' with 0 just the free text is shown. The cancel date passes through ConvertAuditDate
        ' before formatting.
        If CType(TELLERAObject, Booking).StatusTypeID = StatusType.Canceled Then
            pnlCanceled.Visible = True
            lblCanceledBy.Text = CType(TELLERAObject, Booking).CancelBy
            lblDateCanceled.Text = Format(ConvertAuditDate(CType(TELLERAObject, Booking).CancelDate), TELLERAUser.FormatDateTimeShort)
            If CType(TELLERAObject, Booking).CancelReasonID = 0 Then
                lblCancelReason.Text = CType(TELLERAObject, Booking).CancelReason
            Else
                lblCancelReason.Text = CType(TELLERAObject, Booking).CancelReasonDescription & vbCrLf & vbCrLf & CType(TELLERAObject, Booking).CancelReason
            End If
        Else
            pnlCanceled.Visible = False
        End If
        lblBookingNumber.Text = "Booking No. " & CType(TELLERAObject, Booking).ID
        Me.Text = "Booking No. " & CType(TELLERAObject, Booking).ID
    End Sub
    ''' <summary>
    ''' Always clears the reconfirm date, then enables the picker only when the selected status row
    ''' has a non-zero ReconfirmDate; callers that keep a date must set it afterwards, as FillForm
    ''' does.
    ''' </summary>
    Private Sub SetReconfirmDate()

        Dim drwStatus As System.Data.DataRowView

        drwStatus = CType(cboStatus.SelectedItem, System.Data.DataRowView)
        calReconfirmDate.DateSelected = Nothing
        If drwStatus Is Nothing OrElse drwStatus("ReconfirmDate") = 0 Then
            calReconfirmDate.Enabled = False
            lblReconfirmDate.Enabled = False
        Else
            calReconfirmDate.Enabled = True
            lblReconfirmDate.Enabled = True
        End If

        drwStatus = Nothing

    End Sub
    ''' <summary>
    ''' Picking a cancelled-type status opens frmBookingCancel: dismissing it restores the loaded
    ''' status and clears cancel details unless intStatusType is Canceled; confirming records
    ''' reason, user and time and checks the wait list. Any other status clears the cancel details.
    ''' </summary>
    Private Sub SetStatus()

        Dim drwStatus As System.Data.DataRowView
        Dim frmCancel As frmBookingCancel
        Dim prmParam As System.Data.SqlClient.SqlParameterCollection
        Dim dtrBooking As System.Data.DataTableReader
        Dim dacBookings As DataAccessComponent
        Dim blnWaitList As Boolean

        Try

            drwStatus = CType(cboStatus.SelectedItem, System.Data.DataRowView)
            If Not drwStatus Is Nothing Then
                If drwStatus("StatusTypeID") = StatusType.Canceled Then
                    ActiveControl = chkUpdateReservationStatus

                    frmCancel = New frmBookingCancel
                    If frmCancel.ShowDialog(Me) = DialogResult.Cancel Then
                        ' SelectionChangeCommitted is not raised when SelectedValue is set from
                        ' code, so restoring the status here does not start the timer again.
                        cboStatus.SelectedValue = intStatusID
                        If intStatusType <> StatusType.Canceled Then
                            intCancelReasonID = 0
                            strCancelBy = String.Empty
                            strCancelReason = String.Empty
                            dteCancelDate = Nothing
                            pnlCanceled.Visible = False
                        End If
                    Else

                        intCancelReasonID = frmCancel.CancelReasonID
                        strCancelBy = frmCancel.CancelBy
                        strCancelReason = frmCancel.CancelReason
                        lblCanceledBy.Text = strCancelBy

                        lblCancelReason.Text = frmCancel.CancelReasonDescription & vbCrLf & vbCrLf & strCancelReason

                        ' The cancel time comes from GetNowOffSet, both for the stored value and
                        ' the label.
                        dteCancelDate = GetNowOffSet()
                        lblDateCanceled.Text = Format(GetNowOffSet, TELLERAUser.FormatDateTimeShort)

                        pnlCanceled.Visible = True
                        dacBookings = New DataAccessComponent
                        prmParam = dacBookings.ParameterCollection

                        ' The wait-list check uses the date and room currently on the form; a
                        ' first row whose Bookings count is above 0 shows the notice.
                        prmParam.Add("@Date", SqlDbType.DateTime).Value = calDate.DateSelected
                        prmParam.Add("@RoomID", SqlDbType.Int).Value = intRoomID

                        dtrBooking = dacBookings.ExecuteReader("tellera_RES_Booking_CheckWaitList", prmParam)

                        If dtrBooking.Read Then
                            If dtrBooking.Item("Bookings") > 0 Then
                                blnWaitList = True
                            End If
                        End If

                        dtrBooking.Close()

                        If blnWaitList Then
                            MessageBox.Show("There is at least one Booking 'Wait Listed' for this " & TELLERASettings.RoomTitleSingular & " on this date.", "Wait List", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                    frmCancel.Dispose()
                    frmCancel = Nothing
                Else

                    intCancelReasonID = 0
                    strCancelBy = String.Empty
                    strCancelReason = String.Empty
                    dteCancelDate = Nothing
                    pnlCanceled.Visible = False
                End If
            End If

            drwStatus = Nothing

            ' Resets the reconfirm picker for the new status, clearing any previous reconfirm date
            ' so the user enters it again in the focused picker.
            SetReconfirmDate()

            If calReconfirmDate.Enabled Then
                calReconfirmDate.Focus()
            End If

            lblWaitStatus.Text = String.Empty

            ' Compared with the Booking's stored status, so restoring the original status after a
            ' dismissed dialog adds no flag.
            If cboStatus.CheckValueSelected <> CType(TELLERAObject, Booking).StatusID Then
                blnCriticalInformationChanged = True
            End If

            blnSetStatus = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Only virtual rooms use the temporary description; for other rooms it is cleared and
    ''' disabled, and when enabled focus moves into it.
    ''' </summary>
    Private Sub SetTemporaryRoomDescription()
        If intRoomType = RoomClassification.VirtualRoom Then
            txtTempRoomDescription.Enabled = True
            lblTempRoomDescription.Enabled = True
            txtTempRoomDescription.Focus()
        Else
            txtTempRoomDescription.Enabled = False
            lblTempRoomDescription.Enabled = False
            txtTempRoomDescription.Text = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' Reserved end is marked next day when both times are set and the end is not after the start.
    ''' Event labels use the same rolling rules as SetCurrentTimes, but only when CheckTimes passes;
    ''' otherwise both are hidden.
    ''' </summary>
    Private Sub SetTimeFields()
        Try
            If timTimeBookingStart.TimeSelected <> #1/2/1900# AndAlso timTimeBookingEnd.TimeSelected <> #1/2/1900# AndAlso timTimeBookingEnd.TimeSelected <= timTimeBookingStart.TimeSelected Then
                lblReservedNextDay.Visible = True
            Else
                lblReservedNextDay.Visible = False
            End If
            If CheckTimes() Then
                If timEventEnd.TimeSelected <= timTimeBookingStart.TimeSelected Then
                    lblEventEndNextDay.Visible = True
                Else
                    lblEventEndNextDay.Visible = False
                End If
                If timEventStart.TimeSelected < timTimeBookingStart.TimeSelected Then
                    lblEventStartNextDay.Visible = True
                Else
                    lblEventStartNextDay.Visible = False
                End If
            Else
                lblEventEndNextDay.Visible = False
                lblEventStartNextDay.Visible = False
            End If

            'Set current reserved times
            SetCurrentTimes()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' False when the date or any of the four times is unset (Nothing or #1/2/1900#). After
    ''' next-day rolling the event must lie within the reserved window. Example: reserved 09:00 to
    ''' 12:00 with event end 08:00 rolls the event end to 08:00 next day, past the reserved end, so
    ''' the result is False.
    ''' </summary>
    Private Function CheckTimes() As Boolean

        Dim dteTimeBookingStart As Date
        Dim dteTimeBookingEnd As Date
        Dim dteTimeEventStart As Date
        Dim dteTimeEventEnd As Date

        If calDate.DateSelected = Nothing OrElse calDate.DateSelected = #1/2/1900# OrElse timTimeBookingStart.TimeSelected = #1/2/1900# OrElse timTimeBookingEnd.TimeSelected = #1/2/1900# OrElse timEventStart.TimeSelected = #1/2/1900# OrElse timEventEnd.TimeSelected = #1/2/1900# Then
            Return False
        End If

        'set up the original times
        dteTimeBookingStart = CombineDateTime(calDate.DateSelected, timTimeBookingStart.TimeSelected)
        dteTimeBookingEnd = CombineDateTime(calDate.DateSelected, timTimeBookingEnd.TimeSelected)
        dteTimeEventStart = CombineDateTime(calDate.DateSelected, timEventStart.TimeSelected)
        dteTimeEventEnd = CombineDateTime(calDate.DateSelected, timEventEnd.TimeSelected)

        'adjust to next day time if needed
        If dteTimeBookingEnd <= dteTimeBookingStart Then
            dteTimeBookingEnd = DateAdd(DateInterval.Minute, 1440, dteTimeBookingEnd)
        End If
        If dteTimeEventStart < dteTimeBookingStart Then
            dteTimeEventStart = DateAdd(DateInterval.Minute, 1440, dteTimeEventStart)
        End If
        If dteTimeEventEnd <= dteTimeBookingStart Then
            dteTimeEventEnd = DateAdd(DateInterval.Minute, 1440, dteTimeEventEnd)
        End If

        'check times
        If dteTimeBookingEnd < dteTimeBookingStart Then
            Return False
        ElseIf dteTimeEventStart < dteTimeBookingStart Then
            Return False
        ElseIf dteTimeEventEnd < dteTimeEventStart Then
            Return False
        ElseIf dteTimeBookingEnd < dteTimeEventEnd Then
            Return False
        Else
            Return True
        End If

    End Function
    ''' <summary>
    ''' Opens the special-date list for the selected date and the current building.
    ''' </summary>
    Private Sub ViewHolidays()

        Dim HolidaysView As TELLERA.Common.BaseObjects.frmHolidays

        Try

            HolidaysView = New TELLERA.Common.BaseObjects.frmHolidays(calDate.DateSelected, intBuildingID)
            HolidaysView.ShowDialog(Me)
            HolidaysView.Dispose()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Exits without saving or closing while a status change is still pending. Saves only when OK
    ''' was clicked and the base reports changed data; otherwise the form just closes. Focusing OK
    ''' first moves focus off the field being edited, so its Leave handlers run before the values
    ''' are read.
    ''' </summary>
    Protected Overrides Sub SaveAndClose()
        Try
            If blnSetStatus Then Exit Sub
            If OKClicked AndAlso DataChanged Then
                btnOK.Focus()
                SaveBooking()
            Else
                Me.Close()
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Keeps the booking-number label level with the OK button after the base layout; the null
    ''' check lets this run when the label does not exist yet.
    ''' </summary>
    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        If Not lblBookingNumber Is Nothing Then
            lblBookingNumber.Top = btnOK.Top
        End If
    End Sub
#End Region

#End Region

End Class
