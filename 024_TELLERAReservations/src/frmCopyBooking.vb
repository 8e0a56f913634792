' Copies an existing booking into a new booking, either on a new reservation or on an existing
' one. The user can change the date, times, room, status and event details, and can choose which
' service orders, reminders and comments go along. On load the form fills its combo boxes and
' service order grid from the database and copies the source booking's values into the controls.
' Editing is locked when the date is locked, the booking is invoiced, or the user lacks the
' security rights. Control events keep the next-day labels, holiday label, reconfirm date and
' cancel details in step, and status changes reach SetStatus through a timer. OK validates every
' field, then calls a stored procedure with the values and the selected service order IDs as XML;
' a returned ID of zero is reported as an unavailable room, otherwise the new booking opens in a
' navigator and the form closes with BookingID holding the new ID.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Reports

Public Class frmCopyBooking

#Region " Members "

#Region " Instance Variables - Current Booking "

    ''' <summary>
    ''' The booking being copied. Its values seed the form, and its ID is sent as the copy source
    ''' and used to load its service orders.
    ''' </summary>
    Private objCurrentBooking As Booking

#End Region

#Region " Instance Variables - Fill Form "

    ''' <summary>
    ''' Set by cboStatus TextChanged and cleared after a committed selection or after SetStatus. If
    ''' it is still true when focus leaves the combo, the status timer is started, so typed-in
    ''' status changes are also processed.
    ''' </summary>
    Private blnSetStatus As Boolean
    ''' <summary>
    ''' Becomes true once the date or the building differs from what was loaded. This lets
    ''' calDate_DateValidated refresh the holiday label even when the user returns to the original
    ''' date.
    ''' </summary>
    Private blnBuildingDateChanged As Boolean

#End Region

#Region " Instance Variables - Verification "

    ''' <summary>
    ''' Name of the first field with a validation error in the latest ValidateFields pass. It is
    ''' emptied at the start of each pass, which also resets the static flag in SetSelectedField.
    ''' </summary>
    Private strSelectedField As String

#End Region

#Region " Variables - Fields "

    ''' <summary>
    ''' True once SetTimes has built the full date-times below for the current validation pass.
    ''' ValidateFields clears it first, so the times are reread from the controls on each pass, and
    ''' the event range checks run only while it is true.
    ''' </summary>
    Private blnTimesSet As Boolean
    Private dteBookingDate As Date
    ''' <summary>
    ''' After SetTimes these hold full date-times. The reserved end and both event times are moved
    ''' to the next day when they fall before the reserved start, or at it for the two end times.
    ''' </summary>
    Private dteTimeBookingStart As Date
    Private dteTimeBookingEnd As Date
    Private dteTimeEventStart As Date
    Private dteTimeEventEnd As Date

#End Region

#Region " Variables - Basic Booking "

    ''' <summary>
    ''' Room values start from the source booking and are replaced by SelectRoom. intRoomID is sent
    ''' with the copy and the waitlist check, and intRoomType decides whether a temporary room
    ''' description is required.
    ''' </summary>
    Private intRoomID As Integer
    Private intRoomType As Constants.RoomClassification
    ''' <summary>
    ''' Also given to calDate and used for every holiday lookup, so it must change together with the
    ''' room's building.
    ''' </summary>
    Private intBuildingID As Integer
    Private strBuilding As String
    Private strRoom As String
    Private strRoomCode As String

#End Region

#Region " Variables - Status "

    ''' <summary>
    ''' Status ID and type of the source booking. When the cancel dialog is dismissed, the combo is
    ''' set back to this ID, and cancel details are cleared only if the source was not already
    ''' cancelled.
    ''' </summary>
    Private intStatusID As Integer
    Private intStatusType As Constants.StatusType

#End Region

#Region " Variables - Cancel Booking "

    ''' <summary>
    ''' Cancel details collected from frmBookingCancel, sent as parameters with the copy. They are
    ''' zero or empty when the chosen status is not a cancel; a cancel date left at its default
    ''' value is not sent at all.
    ''' </summary>
    Private intCancelReasonID As Integer
    Private strCancelBy As String
    Private strCancelReason As String
    Private dteCancelDate As Date

#End Region

#Region " Variables - Copy Booking "

    ''' <summary>
    ''' New booking ID returned by the copy stored procedure; stays zero until a copy succeeds.
    ''' </summary>
    Private intBookingID As Integer

#End Region

#End Region

#Region " Constructors "

    ''' <summary>
    ''' Only stores the booking to copy; the controls are filled later by the Load handler.
    ''' </summary>
    Public Sub New(ByVal objBooking As Booking)
        InitializeComponent()
        objCurrentBooking = objBooking
    End Sub

#End Region

#Region " Properties "

    ''' <summary>
    ''' Read by the caller after the dialog closes with OK, to find the booking that was created.
    ''' </summary>
    Public ReadOnly Property BookingID() As Integer
        Get
            Return intBookingID
        End Get
    End Property

#End Region

#Region " Event Handlers "

#Region " Form Events "

    Private Sub frmCopyBooking_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

#End Region

#Region " Button Events "

    ''' <summary>
    ''' Any error from validation, the database call or the unavailable-room exception is shown
    ''' through ErrorHandler, and the dialog stays open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        Try
            CopyBooking()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Radio Button Events "

    ''' <summary>
    ''' One handler serves both radio buttons, and sender tells which one changed. Choosing an
    ''' existing reservation enables and focuses the number box. Choosing a new reservation disables
    ''' and empties it, and CopyBooking then sends reservation ID 0.
    ''' </summary>
    Private Sub rdoExistingReservation_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoExistingReservation.CheckedChanged, rdoNewReservation.CheckedChanged
        Try
            If sender Is rdoExistingReservation Then
                rdoNewReservation.Checked = False
                txtExistingReservation.Enabled = True
                txtExistingReservation.Focus()
            Else
                rdoExistingReservation.Checked = False
                txtExistingReservation.Enabled = False
                txtExistingReservation.Text = String.Empty
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Link Label Events "

    Private Sub lblHoliday_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles lblHoliday.LinkClicked
        ViewHolidays()
    End Sub

#End Region

#Region " Search Button Events "

    Private Sub btnSearchRoom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSearchRoom.Click
        SelectRoom()
    End Sub

#End Region

#Region " Calendar Drop Down Events "

    ''' <summary>
    ''' Compares the chosen date with the date part of the source booking. A different date clears
    ''' the holiday label and the time boxes' back colours, sets the changed flag and reloads
    ''' holidays. Returning to the original date reloads holidays only if the date or building
    ''' changed earlier, since the label may still show another date's holidays.
    ''' </summary>
    Private Sub calDate_DateValidated() Handles calDate.DateValidated
        Try
            If calDate.DateSelected <> DateOnly(objCurrentBooking.BookingDate) Then
                lblHoliday.Text = String.Empty
                timTimeBookingStart.BackColor = SystemColors.Window
                timEventStart.BackColor = SystemColors.Window
                timTimeBookingEnd.BackColor = SystemColors.Window
                timEventEnd.BackColor = SystemColors.Window
                blnBuildingDateChanged = True
                SetHoliday()
            Else
                If blnBuildingDateChanged Then SetHoliday()
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Time Events "

    ''' <summary>
    ''' Any of the four time boxes changing refreshes the next-day labels through SetTimeFields.
    ''' </summary>
    Private Sub Time_Updated() Handles timTimeBookingStart.Updated, timTimeBookingEnd.Updated, timEventStart.Updated, timEventEnd.Updated
        SetTimeFields()
    End Sub

#End Region

#Region " Status Events "

    ''' <summary>
    ''' A committed pick runs SetStatus on the timer's next tick rather than inside this event. The
    ''' typed-text flag is cleared so that leaving the combo does not start the timer a second time.
    ''' </summary>
    Private Sub cboStatus_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboStatus.SelectionChangeCommitted
        tmrSetStatus.Enabled = True
        blnSetStatus = False
    End Sub

    Private Sub cboStatus_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cboStatus.TextChanged
        blnSetStatus = True
    End Sub

    ''' <summary>
    ''' Text typed without a committed selection is processed once focus leaves the combo.
    ''' </summary>
    Private Sub cboStatus_Leave(ByVal sender As Object, ByVal e As EventArgs) Handles cboStatus.Leave
        If blnSetStatus Then tmrSetStatus.Enabled = True
    End Sub

#End Region

#Region " Timer Events "

    ''' <summary>
    ''' The timer disables itself first, so each start runs SetStatus only once, even while the
    ''' modal cancel dialog is open.
    ''' </summary>
    Private Sub tmrSetStatus_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles tmrSetStatus.Tick
        tmrSetStatus.Enabled = False
        SetStatus()
    End Sub

#End Region

#Region " Datagrid Events "

    ''' <summary>
    ''' The selected grid rows decide which service orders CopyBooking copies; SelectAll focuses the
    ''' grid so the selection is visible.
    ''' </summary>
    Private Sub btnSelectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSelectAll.Click
        dgvBookingDetails.SelectAll()
        dgvBookingDetails.Focus()
    End Sub

    Private Sub btnUnselectAll_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnselectAll.Click
        dgvBookingDetails.ClearSelection()
    End Sub

#End Region

#End Region

#Region " Methods "

#Region " Fill Form "

    ''' <summary>
    ''' Order matters here: SetData must bind the combo data sources before any SelectedValue is
    ''' set. The typed-status flag is reset near the end, so text changes caused by filling
    ''' cboStatus do not start SetStatus when focus leaves the combo.
    ''' </summary>
    Private Sub FillForm()
        Try
            Me.Cursor = Cursors.WaitCursor
            dgvBookingDetails.TimeFormat = TELLERAUser.FormatTime
            SetData()
            AddSpellCheckControls(txtEventName)

            ' A locked date or an invoiced source booking disables both edit panels regardless of
            ' the user's rights. Otherwise each panel follows its own security right.
            If DateIsLocked(objCurrentBooking.TimeBookingStart) OrElse objCurrentBooking.Invoiced Then
                pnlBookingCritical.Enabled = False
                pnlBookingNonCritical.Enabled = False
            Else
                pnlBookingCritical.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[ModifyCriticalBookingInformation])
                pnlBookingNonCritical.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.[ModifyNonCriticalBookingInformation])
            End If
            chkUpdateReservationStatus.Enabled = TELLERAUser.SecurityAccess(Constants.SecurityProcess.RES_Waitlist_Status)

            ' Initialize Variables
            intRoomID = objCurrentBooking.RoomID
            intRoomType = objCurrentBooking.RoomType
            intBuildingID = objCurrentBooking.BuildingID
            calDate.BuildingID = intBuildingID
            strBuilding = objCurrentBooking.Building
            intStatusType = objCurrentBooking.StatusTypeID

            ' Set Formats
            calDate.DateFormat = TELLERAUser.FormatDateShortPlusDay
            timTimeBookingStart.TimeFormat = TELLERAUser.FormatTime
            timTimeBookingEnd.TimeFormat = TELLERAUser.FormatTime
            timEventStart.TimeFormat = TELLERAUser.FormatTime
            timEventEnd.TimeFormat = TELLERAUser.FormatTime
            calReconfirmDate.DateFormat = TELLERAUser.FormatDateShortPlusDay

            ' Set Times
            calDate.DateSelected = objCurrentBooking.BookingDate
            timTimeBookingStart.TimeSelected = objCurrentBooking.TimeBookingStart
            timTimeBookingEnd.TimeSelected = objCurrentBooking.TimeBookingEnd
            txtRoomDescription.Text = objCurrentBooking.Room
            strRoom = objCurrentBooking.Room
            strRoomCode = objCurrentBooking.RoomCode
            txtTempRoomDescription.Text = objCurrentBooking.TempRoomDescription

            ' Set Status Values
            cboStatus.SelectedValue = objCurrentBooking.StatusID
            intStatusID = objCurrentBooking.StatusID
            SetTemporaryRoomDescription()
            SetReconfirmDate()

            ' SetReconfirmDate has just cleared the reconfirm date, so the source booking's status
            ' date is put back here. This happens only when a status row is selected and its
            ' ReconfirmDate column is nonzero.
            Dim drvwData As DataRowView = CType(cboStatus.SelectedItem, DataRowView)
            If Not drvwData Is Nothing AndAlso Not drvwData.Item("ReconfirmDate") = 0 Then
                calReconfirmDate.DateSelected = objCurrentBooking.StatusDate
            End If
            drvwData = Nothing

            ' Set Event Values
            timEventStart.TimeSelected = objCurrentBooking.TimeEventStart
            timEventEnd.TimeSelected = objCurrentBooking.TimeEventEnd
            txtEventName.Text = objCurrentBooking.EventName
            cboEventType.SelectedValue = objCurrentBooking.EventTypeID
            cboSetupType.SelectedValue = objCurrentBooking.SetupTypeID
            txtSetupCount.Value = objCurrentBooking.SetupCount
            txtAttendance.Value = objCurrentBooking.ActualAttendance

            ' Set Labels
            SetLabels()

            ' Set Fields
            blnSetStatus = False
            ' Preloads the source reservation number. CopyBooking sends it only while the
            ' existing-reservation option is checked.
            txtExistingReservation.Text = objCurrentBooking.ReservationID

            ' Select grid rows
            dgvBookingDetails.SelectAll()

            Me.Cursor = Cursors.Default
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the three combo lists and the service order grid. PersistConnection is switched on
    ''' before these database calls and off after them.
    ''' </summary>
    Private Sub SetData()
        DataAccessComponent.PersistConnection = True

        ' Set Combobox Data Sources
        cboStatus.DataSource = List.Statuses(False, TELLERAUser.ID)
        cboStatus.DisplayMember = "Description"
        cboStatus.ValueMember = "ID"
        cboEventType.DataSource = List.EventTypes(True, objCurrentBooking.EventTypeID)
        cboEventType.DisplayMember = "Description"
        cboEventType.ValueMember = "ID"
        cboSetupType.DataSource = List.SetupTypes(True, False, False, objCurrentBooking.SetupTypeID)
        cboSetupType.DisplayMember = "Description"
        cboSetupType.ValueMember = "ID"

        ' Get Service Orders
        Dim dtaCopy As New DataAccessComponent
        Dim colParameters As SqlParameterCollection = dtaCopy.ParameterCollection
        With colParameters
            .Add("@BookingID", SqlDbType.Int).Value = objCurrentBooking.ID
            .Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
        End With
        ' Service orders of the source booking for the current user. Retrieve is given the order
        ' text Category, Start and a condition keeping rows with Deleted = 0 whose CategoryType is
        ' not ROM. The grid's ID column is what CopyBooking reads.
        dgvBookingDetails.DataSource = dtaCopy.Retrieve("tellera_RES_Navigator_ServiceOrders", "Category, Start", "Deleted = 0 AND CategoryType <> 'ROM'", colParameters)

        DataAccessComponent.PersistConnection = False
    End Sub

    ''' <summary>
    ''' Temporary rooms need a free-text description, so the box is enabled and focused for them.
    ''' For any other room type it is disabled and emptied, so no leftover description is sent with
    ''' the copy.
    ''' </summary>
    Private Sub SetTemporaryRoomDescription()
        If intRoomType = Constants.RoomClassification.TempRoom Then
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
    ''' Builds the holiday label from the source booking's Holiday text rather than from a lookup.
    ''' The multiple-dates text is shown as it is; any other non-empty text shows as Holiday with
    ''' the full text in the tooltip; empty text gets a zero-length link area, so nothing can be
    ''' clicked.
    ''' </summary>
    Private Sub SetLabels()
        lblRoom.Text = TELLERASettings.RoomTitleSingular & ":"

        ' Other
        If objCurrentBooking.Holiday = "(Multiple Special Dates)" Then
            lblHoliday.Text = objCurrentBooking.Holiday
            lblHoliday.LinkArea = New LinkArea(0, lblHoliday.Text.Length)
        ElseIf objCurrentBooking.Holiday <> String.Empty Then
            lblHoliday.Text = "Holiday"
            lblHoliday.LinkArea = New LinkArea(0, lblHoliday.Text.Length)
            tipHoliday.SetToolTip(lblHoliday, objCurrentBooking.Holiday)
        ElseIf objCurrentBooking.Holiday = String.Empty Then
            lblHoliday.Text = String.Empty
            lblHoliday.LinkArea = New LinkArea(0, 0)
        End If
    End Sub

    Private Sub SetReconfirmDate()
        Dim drvwData As DataRowView

        ' Get recofirm date based on status selected
        drvwData = CType(cboStatus.SelectedItem, DataRowView)
        calReconfirmDate.DateSelected = Nothing
        If drvwData Is Nothing OrElse drvwData.Item("ReconfirmDate") = 0 Then
            calReconfirmDate.Enabled = False
            lblReconfirmDate.Enabled = False
        Else
            calReconfirmDate.Enabled = True
            lblReconfirmDate.Enabled = True
        End If
        drvwData = Nothing
    End Sub

    Private Sub SetStatus()
        Try
            Dim drvwData As DataRowView = CType(cboStatus.SelectedItem, DataRowView)

            ' If Cancel is selected open up popup, otherwise, clear cancel values
            If Not drvwData Is Nothing Then
                ' A status of cancel type opens frmBookingCancel. Focus is moved to the
                ' reservation status check box before the dialog opens.
                If drvwData.Item("StatusTypeID") = Constants.StatusType.Cancel Then
                    ActiveControl = chkUpdateReservationStatus

                    Dim blnWaitList As Boolean
                    Dim objCancel As New frmBookingCancel
                    ' Dismissing the dialog restores the source status. For a source that was
                    ' already cancelled, the existing cancel values are kept.
                    If objCancel.ShowDialog(Me) = DialogResult.Cancel Then
                        cboStatus.SelectedValue = intStatusID
                        If intStatusType <> Constants.StatusType.Cancel Then
                            intCancelReasonID = 0
                            strCancelBy = String.Empty
                            strCancelReason = String.Empty
                            dteCancelDate = Nothing
                        End If
                    Else
                        ' Get values
                        intCancelReasonID = objCancel.CancelReasonID
                        strCancelBy = objCancel.CancelBy
                        strCancelReason = objCancel.CancelReason
                        dteCancelDate = GetNowOffSet()

                        ' Check for waitlisted bookings
                        Dim dtaAccess As New DataAccessComponent
                        Dim colParameters As SqlParameterCollection = dtaAccess.ParameterCollection
                        With colParameters
                            .Add("@Date", SqlDbType.DateTime).Value = calDate.DateSelected
                            .Add("@RoomID", SqlDbType.Int).Value = intRoomID
                        End With
                        Dim drdReader As DataTableReader = dtaAccess.ExecuteReader("tellera_RES_Booking_CheckWaitList", colParameters)
                        If drdReader.Read Then
                            If drdReader("Bookings") > 0 Then
                                blnWaitList = True
                            End If
                        End If
                        drdReader.Close()

                        If blnWaitList Then
                            MessageBox.Show("There is at least one Booking 'Wait Listed' for this " & TELLERASettings.RoomTitleSingular & " on this date.", "Wait List", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If

                    objCancel.Dispose()
                    objCancel = Nothing
                Else
                    ' Any status that is not a cancel clears the cancel details, so they are not
                    ' sent with the copy.
                    intCancelReasonID = 0
                    strCancelBy = String.Empty
                    strCancelReason = String.Empty
                    dteCancelDate = Nothing
                End If
            End If
            drvwData = Nothing

            ' Set Status
            SetReconfirmDate()
            ' Once the status is settled, the reconfirm box is re-evaluated and focused when it
            ' applies, and the typed-text flag is cleared.
            If calReconfirmDate.Enabled Then calReconfirmDate.Focus()
            blnSetStatus = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Looks up the building's holidays for the selected day only. No rows clear the label and its
    ''' link, one row shows Holiday, and more rows show the multiple text. The tooltip is emptied
    ''' first, and a blank date exits without changing anything.
    ''' </summary>
    Private Sub SetHoliday()
        Try
            If calDate.DateSelected = Nothing Then Exit Sub
            Dim dteDate As Date = calDate.DateSelected
            tipHoliday.SetToolTip(lblHoliday, String.Empty)
            Dim dvwData As DataView = List.Holidays(intBuildingID, dteDate, dteDate)
            If dvwData.Count = 0 Then
                lblHoliday.Text = String.Empty
                lblHoliday.LinkArea = New LinkArea(0, 0)
            ElseIf dvwData.Count = 1 Then
                lblHoliday.Text = "Holiday"
                lblHoliday.LinkArea = New LinkArea(0, lblHoliday.Text.Length)
            Else
                lblHoliday.Text = "(Multiple Holidays)"
                lblHoliday.LinkArea = New LinkArea(0, lblHoliday.Text.Length)
            End If
            dvwData.Dispose()
            dvwData = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The reserved next-day label shows when the end is at or before the start. For example, a
    ''' reservation of 22:00 to 02:00 shows it. With an event of 23:00 to 01:00, the event end label
    ''' also shows (01:00 is at or before 22:00) but the event start label does not. The event
    ''' labels appear only when CheckTimes passes.
    ''' </summary>
    Private Sub SetTimeFields()
        Try
            If timTimeBookingStart.TimeSelected <> #1/2/1900# AndAlso timTimeBookingEnd.TimeSelected <> #1/2/1900# Then
                If timTimeBookingEnd.TimeSelected <= timTimeBookingStart.TimeSelected Then
                    lblReservedNextDay.Visible = True
                Else
                    lblReservedNextDay.Visible = False
                End If
            Else
                lblReservedNextDay.Visible = False
            End If

            If CheckTimes() Then
                ' Set Next Day - End Event
                If timEventEnd.TimeSelected <= timTimeBookingStart.TimeSelected Then
                    lblEventEndNextDay.Visible = True
                Else
                    lblEventEndNextDay.Visible = False
                End If

                ' Set Next Day - Start Event
                If timEventStart.TimeSelected < timTimeBookingStart.TimeSelected Then
                    lblEventStartNextDay.Visible = True
                Else
                    lblEventStartNextDay.Visible = False
                End If
            Else
                lblEventEndNextDay.Visible = False
                lblEventStartNextDay.Visible = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the date or any of the four times is unset, which is marked by the
    ''' 1/2/1900 value. Otherwise each time is combined with the booking date and shifted a day as
    ''' described. The event must then start no earlier than the reservation, start no later than it
    ''' ends, and end no later than the reservation. For example, on date D with a reservation of
    ''' 08:00 to 10:00 and an event of 09:00 to 11:00, the event end of 11:00 is after 10:00, so the
    ''' result is False.
    ''' </summary>
    Private Function CheckTimes() As Boolean
        If calDate.DateSelected = Nothing _
            OrElse calDate.DateSelected = #1/2/1900# _
            OrElse timTimeBookingStart.TimeSelected = #1/2/1900# _
            OrElse timTimeBookingEnd.TimeSelected = #1/2/1900# _
            OrElse timEventStart.TimeSelected = #1/2/1900# _
            OrElse timEventEnd.TimeSelected = #1/2/1900# Then
            Return False
        Else
            Dim dteStartDate As Date = CombineDateTime(calDate.DateSelected, timTimeBookingStart.TimeSelected)
            Dim dteEndDate As Date = CombineDateTime(calDate.DateSelected, timTimeBookingEnd.TimeSelected)
            Dim dteStartEvent As Date = CombineDateTime(calDate.DateSelected, timEventStart.TimeSelected)
            Dim dteEndEvent As Date = CombineDateTime(calDate.DateSelected, timEventEnd.TimeSelected)

            ' Handle next day scenarios
            If dteEndDate <= dteStartDate Then dteEndDate = DateAdd(DateInterval.Minute, 1440, dteEndDate)
            If dteStartEvent < dteStartDate Then dteStartEvent = DateAdd(DateInterval.Minute, 1440, dteStartEvent)
            If dteEndEvent <= dteStartDate Then dteEndEvent = DateAdd(DateInterval.Minute, 1440, dteEndEvent)

            If dteEndDate < dteStartDate Then
                Return False
            ElseIf dteStartEvent < dteStartDate Then
                Return False
            ElseIf dteEndEvent < dteStartEvent Then
                Return False
            ElseIf dteEndDate < dteEndEvent Then
                Return False
            End If
            Return True
        End If
    End Function

#End Region

#Region " Verification "

    ''' <summary>
    ''' Opens the room picker on the current building, limited to bookable rooms. Cancelling leaves
    ''' every room value as it was. Any room alert from the picker is shown before the values are
    ''' stored.
    ''' </summary>
    Private Sub SelectRoom()
        Try
            Dim frmSearch As New frmRoomPicker(Constants.BuildingViewType.None, intBuildingID)
            frmSearch.BookableRoomsOnly = True
            If Not frmSearch.ShowDialog(Me) = DialogResult.Cancel Then
                intRoomID = frmSearch.RoomID
                intRoomType = frmSearch.RoomTypeID
                txtRoomDescription.Text = frmSearch.RoomName
                If Not frmSearch.Alert = String.Empty Then MessageBox.Show(frmSearch.Alert, TELLERASettings.RoomTitleSingular & " Alert", MessageBoxButtons.OK, MessageBoxIcon.Information)
                strRoom = frmSearch.RoomName
                strRoomCode = frmSearch.RoomCode
                ' Switching building points the calendar at the new building, resets the time box
                ' colours and sets the changed flag, so later date checks refresh holidays for the
                ' new building.
                If intBuildingID <> frmSearch.BuildingID Then
                    intBuildingID = frmSearch.BuildingID
                    calDate.BuildingID = intBuildingID
                    strBuilding = frmSearch.BuildingName
                    timTimeBookingStart.BackColor = SystemColors.Window
                    timEventStart.BackColor = SystemColors.Window
                    timTimeBookingEnd.BackColor = SystemColors.Window
                    timEventEnd.BackColor = SystemColors.Window
                    blnBuildingDateChanged = True
                End If
                ' Both calls run for every accepted pick: the description box follows the new room
                ' type, and holidays are reloaded for the possibly new building.
                SetTemporaryRoomDescription()
                SetHoliday()
            End If
            frmSearch.Dispose()
            frmSearch = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the holidays for the selected date and current building in a modal dialog.
    ''' </summary>
    Private Sub ViewHolidays()
        Try
            Dim objHolidays As New frmHolidays(calDate.DateSelected, intBuildingID)
            objHolidays.ShowDialog(Me)
            objHolidays.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only when the box holds a number and a reservation row with that ID exists.
    ''' Empty or non-numeric text returns False without a query. An exception is reported, and the
    ''' function then returns its default, False. The data access object is disposed in every case.
    ''' </summary>
    Private Function VerifyReservation() As Boolean
        Dim objDataAccess As New DataAccessComponent
        objDataAccess.ParameterCollection()
        Dim drReader As DataTableReader
        Dim blnReservation As Boolean

        Try
            If txtExistingReservation.Text = String.Empty OrElse Not IsNumeric(txtExistingReservation.Text) Then
                Return False
            Else
                ' The text is parsed as a Double and written back in invariant culture, so "1234"
                ' is queried as 1234 whatever the user's locale.
                drReader = objDataAccess.ExecuteReader("SELECT ID FROM tblReservation WHERE ID = " & CDbl(txtExistingReservation.Text).ToString(System.Globalization.CultureInfo.InvariantCulture))
                blnReservation = drReader.Read()
                drReader.Close()
                Return blnReservation
            End If

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            objDataAccess.Dispose()
            objDataAccess = Nothing
        End Try

    End Function

#End Region

#Region " Copy Booking "

    ''' <summary>
    ''' Validates first and stops quietly on failure, since ValidateFields has already shown the
    ''' errors. It then collects the selected service order IDs, builds the parameters, runs the
    ''' copy procedure and reads back the new ID.
    ''' </summary>
    Private Sub CopyBooking()
        Try
            If Not ValidateFields() Then Exit Sub

            ' Store the service orders that will be copied over
            Dim dtsOrders As New DataSet("ServiceOrders")
            Dim dtbOrders As DataTable = dtsOrders.Tables.Add("Data")
            dtbOrders.Columns.Add("ID").ColumnMapping = MappingType.Attribute
            For Each dvrDataRow As DataGridViewRow In dgvBookingDetails.SelectedRows
                Dim dtrOrders As DataRow = dtbOrders.NewRow
                dtrOrders("ID") = dvrDataRow.Cells("ID").Value
                dtbOrders.Rows.Add(dtrOrders)
            Next

            ' Build Data Access Parameters
            Dim dtaAccess As New DataAccessComponent
            Dim colParameters As SqlParameterCollection = dtaAccess.ParameterCollection
            Dim parBookingID As SqlParameter
            With colParameters
                .Add("@BookingID", SqlDbType.Int).Value = objCurrentBooking.ID
                ' An existing reservation sends the typed number, which VerifyReservation has
                ' already checked. A new reservation sends 0.
                If rdoExistingReservation.Checked Then
                    .Add("@ReservationID", SqlDbType.Int).Value = txtExistingReservation.Text
                Else
                    .Add("@ReservationID", SqlDbType.Int).Value = 0
                End If

                ' Handle Times properly
                Dim dteStartDate As Date = CombineDateTime(calDate.DateSelected, timTimeBookingStart.TimeSelected)
                Dim dteEndDate As Date = CombineDateTime(calDate.DateSelected, timTimeBookingEnd.TimeSelected)
                Dim dteStartEvent As Date = CombineDateTime(calDate.DateSelected, timEventStart.TimeSelected)
                Dim dteEndEvent As Date = CombineDateTime(calDate.DateSelected, timEventEnd.TimeSelected)

                ' Handle next day scenarios
                If dteEndDate <= dteStartDate Then dteEndDate = DateAdd(DateInterval.Minute, 1440, dteEndDate)
                If dteStartEvent < dteStartDate Then dteStartEvent = DateAdd(DateInterval.Minute, 1440, dteStartEvent)
                If dteEndEvent <= dteStartDate Then dteEndEvent = DateAdd(DateInterval.Minute, 1440, dteEndEvent)

                .Add("@TimeBookingStart", SqlDbType.DateTime).Value = dteStartDate
                .Add("@TimeBookingEnd", SqlDbType.DateTime).Value = dteEndDate
                .Add("@TimeEventStart", SqlDbType.DateTime).Value = dteStartEvent
                .Add("@TimeEventEnd", SqlDbType.DateTime).Value = dteEndEvent

                .Add("@RoomID", SqlDbType.Int).Value = intRoomID
                .Add("@TempRoomDescription", SqlDbType.NVarChar).Value = txtTempRoomDescription.Text

                .Add("@StatusID", SqlDbType.Int).Value = cboStatus.SelectedValue
                ' @StatusDate is added only when a reconfirm date applies, and @CancelDate only
                ' when a cancel date was stamped. Otherwise both are omitted from the call.
                If calReconfirmDate.Enabled Then
                    .Add("@StatusDate", SqlDbType.DateTime).Value = calReconfirmDate.DateSelected
                End If

                .Add("@EventName", SqlDbType.NVarChar).Value = txtEventName.Text
                .Add("@EventTypeID", SqlDbType.Int).Value = cboEventType.SelectedValue
                .Add("@SetupTypeID", SqlDbType.Int).Value = cboSetupType.SelectedValue
                .Add("@SetupCount", SqlDbType.Int).Value = txtSetupCount.Value
                .Add("@ActualAttendance", SqlDbType.Int).Value = txtAttendance.Value

                .Add("@CancelBy", SqlDbType.NVarChar).Value = strCancelBy
                .Add("@CancelReason", SqlDbType.NVarChar).Value = strCancelReason
                .Add("@CancelReasonID", SqlDbType.Int).Value = intCancelReasonID
                If dteCancelDate <> Nothing Then .Add("@CancelDate", SqlDbType.DateTime).Value = dteCancelDate

                .Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
                .Add("@UpdateReservationStatus", SqlDbType.Bit).Value = CInt(chkUpdateReservationStatus.Checked)
                .Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                .Add("@Source", SqlDbType.Int).Value = Constants.NotificationSource.None
                .Add("@ServiceOrderList", SqlDbType.NVarChar).Value = dtsOrders.GetXml
                .Add("@CopyReminders", SqlDbType.Bit).Value = chkCopyReminders.Checked
                .Add("@CopyComments", SqlDbType.Bit).Value = chkCopyComments.Checked
                ' Output parameter passed to Execute so that the new booking ID can be read back
                ' after the procedure runs.
                parBookingID = .Add("@NewBookingID", SqlDbType.Int)
                parBookingID.Direction = ParameterDirection.Output
            End With

            ' Execute sql stored procedure to update record
            dtaAccess.Execute("tellera_RES_Book_CopyBooking", colParameters, parBookingID)
            intBookingID = parBookingID.Value

            ' Throw an error if the room is not available
            If intBookingID = 0 Then
                ' A zero new ID means the room was not free. The throw lands in this method's
                ' Catch and is shown by ErrorHandler, leaving the dialog open for changes.
                Throw New Exception(TELLERASettings.RoomTitleSingular & " is not available for the date and times specified.", TELLERAException)
            Else
                ' On success the new booking is loaded to learn its reservation ID, and
                ' DialogResult is set to OK before Close. A navigator is opened on that
                ' reservation and booking through the application's base form.
                Dim objBooking As New Booking
                objBooking.Load(intBookingID)
                DialogResult = DialogResult.OK
                CType(DataAccessComponent.BaseForm, BaseForm).NewNavigator(objBooking.ReservationID, intBookingID)
                Close()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Collects every error before showing any: each failed check adds a message and records its
    ''' field through SetSelectedField. Returns True only when no errors exist. When errors are
    ''' shown, Exit Function returns the default False; an exception also yields False after
    ''' ErrorHandler.
    ''' </summary>
    Private Function ValidateFields() As Boolean

        Try
            ' Build error string
            Dim objErrorList As New ErrorList
            strSelectedField = String.Empty
            objErrorList.ErrorType = ErrorList.Type.NoPrefix
            ' The date-time fields are built only when all four times are set. Otherwise
            ' blnTimesSet stays False, the event range checks below are skipped, and only the
            ' required-time messages appear.
            blnTimesSet = False

            ' Set times so we can use them
            ' Check to see if they need to be set
            If Not timTimeBookingStart.TimeSelected = #1/2/1900# _
                AndAlso Not timTimeBookingEnd.TimeSelected = #1/2/1900# _
                AndAlso Not timEventStart.TimeSelected = #1/2/1900# _
                AndAlso Not timEventEnd.TimeSelected = #1/2/1900# Then SetTimes()

            ' ----- Basic Booking Info -----
            ' Reservation Number
            If rdoExistingReservation.Checked AndAlso Not VerifyReservation() Then
                objErrorList.Add("Reservation number is not valid.")
                SetSelectedField(objErrorList, "ReservationID")
            End If
            ' Date
            If calDate.DateSelected = Nothing Then
                objErrorList.Add("Date is required.")
                SetSelectedField(objErrorList, "BookingDate")
            End If
            ' BookingLockDate supplies the earliest allowed date shown in the message.
            If DateIsLocked(calDate.DateSelected) Then
                objErrorList.Add("Date cannot be prior to " & BookingLockDate() & ".")
                SetSelectedField(objErrorList, "BookingDate")
            End If
            ' Reserved Start Time
            If timTimeBookingStart.TimeSelected = #1/2/1900# Then
                objErrorList.Add("Reserved Start Time is required.")
                SetSelectedField(objErrorList, "TimeBookingStart")
            End If
            ' Reserved End Time
            If timTimeBookingEnd.TimeSelected = #1/2/1900# Then
                objErrorList.Add("Reserved End Time is required.")
                SetSelectedField(objErrorList, "TimeBookingEnd")
            End If
            ' Room Description
            If intRoomType = Constants.RoomClassification.TempRoom AndAlso txtTempRoomDescription.Text = String.Empty Then
                objErrorList.Add(TELLERASettings.RoomTitleSingular & " is required.")
                SetSelectedField(objErrorList, "TempRoomDescription")
            ElseIf intRoomType = Constants.RoomClassification.TempRoom AndAlso Not txtTempRoomDescription.Text = String.Empty Then
                If txtTempRoomDescription.Text.Length > 50 Then
                    objErrorList.Add(TELLERASettings.RoomTitleSingular & " must be 50 characters or less.")
                    SetSelectedField(objErrorList, "TempRoomDescription")
                End If
            End If

            ' ----- Status -----
            ' Status
            If cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
                objErrorList.Add("Status is required.")
                SetSelectedField(objErrorList, "Status")
            End If
            ' Reconfirm Date
            If calReconfirmDate.Enabled AndAlso calReconfirmDate.DateSelected = Nothing Then
                objErrorList.Add("Reconfirm Date is required.")
                SetSelectedField(objErrorList, "StatusDate")
            End If

            ' ----- Event -----
            ' Event Start Time
            If timEventStart.TimeSelected = #1/2/1900# Then
                objErrorList.Add("Event Start Time is required.")
                SetSelectedField(objErrorList, "TimeEventStart")
            ElseIf blnTimesSet Then
                ' Compares the shifted values from SetTimes. For example, with a reservation of D
                ' 22:00 to D+1 02:00, an event start of 01:00 becomes D+1 01:00, which lies inside
                ' the reservation and passes.
                If dteTimeEventStart < dteTimeBookingStart OrElse dteTimeEventStart > dteTimeEventEnd OrElse dteTimeEventStart > dteTimeBookingEnd Then
                    objErrorList.Add("Event Start Time must be within Reserved Start and End Times and must be before Event End Time.")
                    SetSelectedField(objErrorList, "TimeEventStart")
                End If
            End If
            ' Event End Time
            If timEventEnd.TimeSelected = #1/2/1900# Then
                objErrorList.Add("Event End Time is required.")
                SetSelectedField(objErrorList, "TimeEventEnd")
            ElseIf blnTimesSet Then
                If dteTimeEventEnd < dteTimeBookingStart OrElse dteTimeEventEnd < dteTimeEventStart OrElse dteTimeEventEnd > dteTimeBookingEnd Then
                    objErrorList.Add("Event End Time must be within Reserved Start and End Times and must be after Event Start Time.")
                    SetSelectedField(objErrorList, "TimeEventEnd")
                End If
            End If
            ' Event Name
            If txtEventName.Text = String.Empty Then
                objErrorList.Add("Event Name is required.")
                SetSelectedField(objErrorList, "EventName")
            ElseIf txtEventName.Text.Length > 255 Then
                objErrorList.Add("Event Name must be 255 characters or less.")
                SetSelectedField(objErrorList, "EventName")
            End If
            ' Event Type
            If cboEventType.CheckValueSelected = Constants.EMSIDNothing Then
                objErrorList.Add("Event Type is required.")
                SetSelectedField(objErrorList, "EventTypeID")
            End If
            ' Setup Type
            If cboSetupType.CheckValueSelected = Constants.EMSIDNothing Then
                objErrorList.Add("Setup Type is required.")
                SetSelectedField(objErrorList, "SetupTypeID")
            End If

            ' Show errors
            If objErrorList.ErrorsExist Then
                ' Showing the list and leaving returns False, so CopyBooking stops without calling
                ' the database.
                objErrorList.Show()
                Exit Function
            Else
                ' Nothing to do now
                objErrorList = Nothing
            End If

            Return True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Function

    ''' <summary>
    ''' Records only the first failing field of a pass. The static flag survives between calls and
    ''' is reset whenever strSelectedField is empty, which ValidateFields ensures at its start.
    ''' Because each call follows an Add, ErrorsExist is true and the first call wins: a missing
    ''' date plus a missing event name records BookingDate.
    ''' </summary>
    Private Sub SetSelectedField(ByRef objErrorList As ErrorList, ByVal strFieldName As String)
        Static blnSetField As Boolean
        If strSelectedField = String.Empty Then blnSetField = False
        If Not blnSetField AndAlso objErrorList.ErrorsExist Then
            strSelectedField = strFieldName ' Set the field with focus
            blnSetField = True ' Set the flag to true so other fields with errors won't get focus
        End If
    End Sub

    ''' <summary>
    ''' Within one validation pass it returns without rereading the controls once blnTimesSet is
    ''' True. It combines each time with the booking date, then applies the same next-day shifts as
    ''' CheckTimes, so the checks and the copy agree.
    ''' </summary>
    Public Sub SetTimes()
        If Not blnTimesSet Then
            ' Get report times from form
            dteBookingDate = calDate.DateSelected
            dteTimeBookingStart = timTimeBookingStart.TimeSelected
            dteTimeBookingEnd = timTimeBookingEnd.TimeSelected
            dteTimeEventStart = timEventStart.TimeSelected
            dteTimeEventEnd = timEventEnd.TimeSelected

            ' Get report times with dates
            dteTimeBookingStart = CombineDateTime(dteBookingDate, dteTimeBookingStart)
            dteTimeBookingEnd = CombineDateTime(dteBookingDate, dteTimeBookingEnd)
            dteTimeEventStart = CombineDateTime(dteBookingDate, dteTimeEventStart)
            dteTimeEventEnd = CombineDateTime(dteBookingDate, dteTimeEventEnd)

            ' Handle Next Day Scenarios
            If dteTimeBookingEnd <= dteTimeBookingStart Then dteTimeBookingEnd = DateAdd(DateInterval.Minute, 1440, dteTimeBookingEnd)
            If dteTimeEventStart < dteTimeBookingStart Then dteTimeEventStart = DateAdd(DateInterval.Minute, 1440, dteTimeEventStart)
            If dteTimeEventEnd <= dteTimeBookingStart Then dteTimeEventEnd = DateAdd(DateInterval.Minute, 1440, dteTimeEventEnd)
            blnTimesSet = True
        End If
    End Sub

#End Region

#End Region

End Class
