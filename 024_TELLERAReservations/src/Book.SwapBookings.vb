' Swaps the rooms of two bookings chosen on the booking grid, and opens a room-information window
' for the current view. SwapBookings works on two labels: lblBooking is the drop target and
' lblSwapBooking is the booking being moved. It runs its checks, asks the user to confirm, calls
' one of two stored procedures, then passes the room changes on to the campus web service,
' resource-inventory checks and PAM calendar updates. It reads and clears the form-level flags
' blnSwapping and blnSwappingCourse, and always disposes the shadow labels at the end. ViewRoom
' works out a date window from the view selector and date picker, then opens a fresh frmRoomInfo
' for one room.
Imports DevExpress.XtraGrid
Imports ActiveReports
Imports TELLERA.Common

Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

    Private Sub SwapBookings()

        Try
            ' Saves the grid's scroll position so SetAutoScrollPosition can put it back after
            ' FillBook redraws the grid.
            GetAutoScrollPosition()
            ' The course flag is copied before both flags are cleared below. Swap mode is
            ' therefore switched off on every exit path, and the rest of the method uses this
            ' local copy.
            Dim blnInCourse As Boolean = blnSwappingCourse

            Dim dtTemp As DataAccessComponent = New DataAccessComponent
            Dim dpcTemp As SqlClient.SqlParameterCollection

            blnSwapping = False
            blnSwappingCourse = False

            ' Dropping a booking on itself exits quietly. The flags are already cleared, so
            ' ResetSwapBookings is not needed here.
            If lblBooking Is lblSwapBooking Then Exit Sub

            If lblBooking.RoomComponent Then
                MessageBox.Show("Cannot swap to a Booking that is for display only.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ResetSwapBookings()
                Exit Sub
            End If

            ' Swapping rooms only makes sense between two different rooms, so matching RoomIDs are
            ' rejected.
            If lblBooking.RoomID = lblSwapBooking.RoomID Then
                MessageBox.Show("Cannot swap Bookings in the same " & Common.Globals.Variables.TELLERASettings.RoomTitleSingular & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ResetSwapBookings()
                Exit Sub
            End If

            ' On an override room target, no lock, course or capacity checks and no confirmation
            ' are run. The user is asked for a free-text location instead, and the swap then goes
            ' ahead.
            If lblBooking.RoomLabel.RoomType = TELLERA.Common.Constants.RoomClassification.Override Then
                Dim f As New Common.BaseObjects.frmSetUDFValue(0, "Set Location for Override Room:", TELLERA.Common.Constants.UDFFieldType.username, String.Empty, False)
                If f.ShowDialog(Me) <> DialogResult.OK Then
                    ResetSwapBookings()
                    Exit Sub
                End If

                If Not String.IsNullOrWhiteSpace(f.UDFValue) Then
                    ' Single quotes in the entered text are doubled so the value fits inside the
                    ' quoted SQL literal. The description is written to the moved booking, not to
                    ' the target.
                    Dim strSQL As String = String.Format("update tblbooking set temproomdescription = '{0}' where id = {1}", f.UDFValue.ToString().Replace("'", "''"), lblSwapBooking.BookingID.ToString())
                    dtTemp.Execute(strSQL)
                End If
            Else
                ' The target is refused when any one of these holds: the user lacks the
                ' edit-other-status right, the label denies status or room access, the start date
                ' is locked, it is invoiced, it is a cross-list child (non-zero parent ID), or it
                ' is a multi-location PAM booking.
                If Not (Common.Globals.Variables.TELLERAUser.SecurityAccess(TELLERA.Common.Constants.SecurityProcess.EditOtherStatusBookings) AndAlso lblBooking.StatusAccess AndAlso lblBooking.RoomAccess) OrElse Common.Globals.Functions.DateIsLocked(lblBooking.StartDateTime) OrElse lblBooking.Invoiced OrElse lblBooking.ParentCrossListBookingID <> 0 OrElse lblBooking.MultiLocationPAM Then
                    MessageBox.Show("Cannot swap to a Booking that is locked.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ResetSwapBookings()
                    Exit Sub
                End If

                If blnInCourse Then
                    If lblSwapBooking.CourseDatesID = 0 Then
                        MessageBox.Show("Cannot swap to a Booking that is not tied to a Course.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ResetSwapBookings()
                        Exit Sub
                    End If

                    ' Only status ID -14 is accepted here. The message calls this the 'Booked
                    ' Space' status.
                    If lblSwapBooking.StatusTypeID <> -14 Then
                        MessageBox.Show("Cannot swap to a Booking that is not in a 'Booked Space' Status.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ResetSwapBookings()
                        Exit Sub
                    End If

                    If lblBooking.TimeZoneID <> lblSwapBooking.TimeZoneID Then
                        MessageBox.Show("Cannot swap to a Booking that is in a different Time Zone.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ResetSwapBookings()
                        Exit Sub
                    End If

                    ' The moved booking must fit its own course pattern. Its dates must lie inside
                    ' the course date range, its start and end times must equal the course times
                    ' exactly, and its weekday must appear in CourseDayPattern.
                    If DateOnly(lblSwapBooking.StartDateTime) < lblSwapBooking.CourseStartDate OrElse DateOnly(lblSwapBooking.EndDateTime) > lblSwapBooking.CourseEndDate OrElse Common.Globals.Functions.TimeOnly(lblSwapBooking.StartDateTime) <> lblSwapBooking.CourseStartTime OrElse Common.Globals.Functions.TimeOnly(lblSwapBooking.EndDateTime) <> lblSwapBooking.CourseEndTime OrElse Not lblSwapBooking.CourseDayPattern.Contains(lblSwapBooking.DayOfWeek) Then
                        MessageBox.Show("Cannot swap to a Course that does not match the Course Dates pattern that it is assigned to.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ResetSwapBookings()
                        Exit Sub
                    End If
                    ' Both bookings must belong to course dates with the same range, times and day
                    ' pattern, so each course keeps a valid pattern after the rooms are exchanged.
                    If lblBooking.CourseStartDate <> lblSwapBooking.CourseStartDate OrElse lblBooking.CourseEndDate <> lblSwapBooking.CourseEndDate OrElse lblBooking.CourseStartTime <> lblSwapBooking.CourseStartTime OrElse lblBooking.CourseEndTime <> lblSwapBooking.CourseEndTime OrElse lblBooking.CourseDayPattern <> lblSwapBooking.CourseDayPattern Then
                        MessageBox.Show("Cannot swap to a Course that does not match on Start Date, End Date, Start Time, End Time, and Date Pattern.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ResetSwapBookings()
                        Exit Sub
                    End If

                    ' Confirm swap
                    Dim strMessage As String = "Are you sure you want to swap the " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural & " on these two Courses?"
                    ' This only warns and does not block. Each booking's setup count is checked
                    ' against the other room's range, and a capacity of 0 means no upper limit.
                    ' Example: a setup count of 30 in a room with min 10 and capacity 25 gets the
                    ' warning, because 30 > 25 and 25 ≠ 0; with capacity 0 only the minimum is
                    ' tested.
                    If lblBooking.SetupCount < lblSwapBooking.RoomLabel.MinCapacity OrElse (lblBooking.SetupCount > lblSwapBooking.RoomLabel.Capacity AndAlso lblSwapBooking.RoomLabel.Capacity <> 0) OrElse (lblSwapBooking.SetupCount < lblBooking.RoomLabel.MinCapacity OrElse (lblSwapBooking.SetupCount > lblBooking.RoomLabel.Capacity AndAlso lblBooking.RoomLabel.Capacity <> 0)) Then
                        strMessage = "Setup Count is not within the Capacity of one or both of the " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural & "." & vbCrLf & strMessage
                    End If
                    ' The default button is No, so pressing Enter cancels the swap.
                    If MessageBox.Show(strMessage, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        ResetSwapBookings()
                        Exit Sub
                    End If
                Else
                    ' Confirm swap
                    Dim strMessage As String = "Are you sure you want to swap the " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural & " on these two Bookings?"
                    ' Same capacity warning as in the course branch, with wording about Bookings.
                    If lblBooking.SetupCount < lblSwapBooking.RoomLabel.MinCapacity OrElse (lblBooking.SetupCount > lblSwapBooking.RoomLabel.Capacity AndAlso lblSwapBooking.RoomLabel.Capacity <> 0) OrElse (lblSwapBooking.SetupCount < lblBooking.RoomLabel.MinCapacity OrElse (lblSwapBooking.SetupCount > lblBooking.RoomLabel.Capacity AndAlso lblBooking.RoomLabel.Capacity <> 0)) Then
                        strMessage = "Setup Count is not within the Capacity of one or both of the " & Common.Globals.Variables.TELLERASettings.RoomTitlePlural & "." & vbCrLf & strMessage
                    End If
                    If MessageBox.Show(strMessage, "Confirm", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                        ResetSwapBookings()
                        Exit Sub
                    End If
                End If
            End If

            ' This parameter collection is shared. The course branch later clears it and refills
            ' it for each course-dates update.
            dpcTemp = dtTemp.ParameterCollection
            dpcTemp.Add("@BookingID", SqlDbType.Int).Value = lblBooking.BookingID
            dpcTemp.Add("@SwapBookingID", SqlDbType.Int).Value = lblSwapBooking.BookingID
            dpcTemp.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            dpcTemp.Add("@UserID", SqlDbType.Int).Value = Common.Globals.Variables.TELLERAUser.ID

            If blnInCourse Then
                ' The database swap is done before the web service is contacted. Every later
                ' failure leaves this swap in place.
                dtTemp.Execute("tellera_RES_Book_SwapCourses", dpcTemp)

                Dim rPAM As TELLERACampusWebService.TelleraCampusService = Nothing
                Dim strUserToken As String = String.Empty

                Dim blnExceptionError As Boolean = False

                Try
                    rPAM = New TELLERACampusWebService.TelleraCampusService
                    rPAM.Url = Common.Globals.Variables.TELLERASettings.CampusWebServiceURL

                    ' A network-logged-in user is authenticated by network ID. Otherwise the
                    ' stored user name and the decrypted password are used. Either result is
                    ' turned into the token sent with each update.
                    If Common.Globals.Variables.TELLERAUser.IALoggedIn Then
                        strUserToken = Common.Globals.Functions.GetPublicToken(rPAM.AuthenticateNetworkUser(Common.Globals.Variables.TELLERAUser.NetworkID))
                    Else
                        strUserToken = Common.Globals.Functions.GetPublicToken(rPAM.AuthenticateUser(Common.Globals.Variables.TELLERAUser.UserName, Decrypt(Common.Globals.Variables.TELLERAUser.Password)))
                    End If
                Catch ex As Exception
                    Common.Globals.Functions.ErrorHandler(ex, False)
                    If Not rPAM Is Nothing Then
                        rPAM.Dispose()
                    End If
                    ' Answering No leaves at once. FillBook, the inventory checks and the PAM
                    ' updates are skipped, although the Finally block still runs. Answering Yes
                    ' skips only the campus updates.
                    If MessageBox.Show("Error connecting to " & Common.Globals.Variables.TELLERASettings.SISTitle & " Web Service. See Event Log for details. Do you wish to continue updating TELLERA?", "Web Service Error", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        dtTemp.Dispose()
                        Exit Sub
                    End If
                    blnExceptionError = True
                End Try

                ' The two course-date updates sit in separate Try blocks, so a failure on the
                ' first still lets the second run. blnError makes ErrorHandler report only the
                ' first exception, while LogWebServiceError records each failed course date.
                If Not blnExceptionError Then
                    Dim blnError As Boolean = False
                    Try
                        ' The rooms cross over: the target booking's course date gets the moved
                        ' booking's room, and the local course-dates room is updated only after
                        ' the web service call succeeds.
                        rPAM.UpdateCourseDate(strUserToken, lblBooking.CourseDatesID, lblSwapBooking.RoomID)

                        dpcTemp.Clear()
                        dpcTemp.Add("@CourseDatesID", SqlDbType.Int).Value = lblBooking.CourseDatesID
                        dpcTemp.Add("@RoomID", SqlDbType.Int).Value = lblSwapBooking.RoomID
                        dtTemp.Execute("tellera_CAM_UpdateCourseDatesRoom", dpcTemp)
                    Catch ex As Exception
                        If Not blnError Then Common.Globals.Functions.ErrorHandler(ex, False)
                        Common.Globals.Functions.LogWebServiceError(lblBooking.CourseDatesID, False, ex.Message)
                        blnError = True
                    End Try

                    Try
                        ' This is the mirror update: the moved booking's course date gets the
                        ' target's original room.
                        rPAM.UpdateCourseDate(strUserToken, lblSwapBooking.CourseDatesID, lblBooking.RoomID)

                        dpcTemp.Clear()
                        dpcTemp.Add("@CourseDatesID", SqlDbType.Int).Value = lblSwapBooking.CourseDatesID
                        dpcTemp.Add("@RoomID", SqlDbType.Int).Value = lblBooking.RoomID
                        dtTemp.Execute("tellera_CAM_UpdateCourseDatesRoom", dpcTemp)
                    Catch ex As Exception
                        If Not blnError Then Common.Globals.Functions.ErrorHandler(ex, False)
                        Common.Globals.Functions.LogWebServiceError(lblSwapBooking.CourseDatesID, False, ex.Message)
                        blnError = True
                    End Try

                    If blnError Then MessageBox.Show("Bookings were updated in TELLERA. However an error occurred while attempting to update the " & Common.Globals.Variables.TELLERASettings.SISTitle & ". See Event Log for details.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    If Not rPAM Is Nothing Then
                        rPAM.Dispose()
                    End If
                End If

                FillBook()
            Else
                ' The procedure returns one row. A Success value of 0 means a conflict. Otherwise
                ' the row carries the new GMT event times for both bookings.
                Dim rTemp As DataTableReader = dtTemp.ExecuteReader("tellera_RES_Book_SwapBookings", dpcTemp)

                If rTemp.Read Then
                    If rTemp("Success") = 0 Then
                        rTemp.Close()
                        MessageBox.Show("Cannot swap due to a Booking conflict.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        ' On a conflict only the highlights are removed. lblSwapBooking is not
                        ' cleared and the grid is not refilled.
                        lblBooking.HighlightOff()
                        lblSwapBooking.HighlightOff()
                        dtTemp.Dispose()
                        Exit Sub
                    Else
                        ' A setup/teardown label has its own GMT time properties, so it is cast to
                        ' set them. Other labels are set through the base type.
                        If TypeOf lblBooking Is Common.Controls.BookSetupTeardownLabel Then
                            CType(lblBooking, Common.Controls.BookSetupTeardownLabel).TimeEventStartGMT = rTemp("TimeEventStartGMT")
                            CType(lblBooking, Common.Controls.BookSetupTeardownLabel).TimeEventEndGMT = rTemp("TimeEventEndGMT")
                        Else
                            lblBooking.TimeEventStartGMT = rTemp("TimeEventStartGMT")
                            lblBooking.TimeEventEndGMT = rTemp("TimeEventEndGMT")
                        End If

                        If TypeOf lblSwapBooking Is Common.Controls.BookSetupTeardownLabel Then
                            CType(lblSwapBooking, Common.Controls.BookSetupTeardownLabel).TimeEventStartGMT = rTemp("SwapTimeEventStartGMT")
                            CType(lblSwapBooking, Common.Controls.BookSetupTeardownLabel).TimeEventEndGMT = rTemp("SwapTimeEventEndGMT")
                        Else
                            lblSwapBooking.TimeEventStartGMT = rTemp("SwapTimeEventStartGMT")
                            lblSwapBooking.TimeEventEndGMT = rTemp("SwapTimeEventEndGMT")
                        End If

                        rTemp.Close()

                        ' The grid is redrawn only after a successful swap. If no row comes back,
                        ' nothing is updated and the code falls through to the later steps.
                        FillBook()
                    End If
                End If

                rTemp = Nothing
            End If

            ' The times may have moved, so inventory conflicts are checked even when the room has
            ' not changed. When both bookings share a reservation, one check by reservation covers
            ' both.
            If Common.Globals.Variables.TELLERASettings.CheckResourceInventory Then
                ' Even if room is not moving, time may have changed
                If lblSwapBooking.ReservationID = lblBooking.ReservationID Then
                    PrintResourceInventoryConflicts(Me.Parent, lblBooking.ReservationID, True)
                Else
                    PrintResourceInventoryConflicts(Me.Parent, lblBooking.ReservationID, lblBooking.BookingID, True)
                End If
            End If
            ' When the reservations differ, the moved booking's reservation is checked separately
            ' as well.
            If Common.Globals.Variables.TELLERASettings.CheckResourceInventory AndAlso lblSwapBooking.ReservationID <> lblBooking.ReservationID Then PrintResourceInventoryConflicts(Me.Parent, lblSwapBooking.ReservationID, lblSwapBooking.BookingID, True)

            ' PAM updates have their own handler, so a failure here is reported without skipping
            ' the cleanup below. A booking is sent only when its PAMID is not empty.
            Try
                If lblBooking.PAMID <> String.Empty Then
                    Dim wuTemp As New TELLERA.Configuration.WebUser
                    wuTemp.Load(lblBooking.WebUserID)

                    Dim rPAM As New PAMUpdate

                    rPAM.EmailAddress = wuTemp.EmailAddress
                    rPAM.PAMID = lblBooking.PAMID
                    rPAM.CalendarUID = lblBooking.CalendarUID
                    rPAM.ReservationID = lblBooking.ReservationID
                    ' Each booking is sent the other label's room, because the rooms have been
                    ' exchanged.
                    rPAM.Room = Common.Globals.Functions.PAMRoom(lblSwapBooking.RoomLabel.BuildingDescription, lblSwapBooking.RoomLabel.BuildingCode, lblSwapBooking.RoomLabel.RoomCode, lblSwapBooking.RoomLabel.RoomDescription)

                    If TypeOf lblBooking Is Common.Controls.BookSetupTeardownLabel Then
                        ' For a setup/teardown label, the times come from its underlying
                        ' BookingLabel so that PAM gets the event times rather than the setup or
                        ' teardown times. Original and new GMT start are set to the same value,
                        ' since only the room has changed.
                        rPAM.OriginalGMTStartDateTime = CType(CType(lblBooking, Common.Controls.BookSetupTeardownLabel).BookingLabel, Common.Controls.BookLabel).TimeEventStartGMT
                        rPAM.GMTStartDateTime = CType(CType(lblBooking, Common.Controls.BookSetupTeardownLabel).BookingLabel, Common.Controls.BookLabel).TimeEventStartGMT
                        rPAM.GMTEndDateTime = CType(CType(lblBooking, Common.Controls.BookSetupTeardownLabel).BookingLabel, Common.Controls.BookLabel).TimeEventEndGMT

                        rPAM.StartDateTime = CType(CType(lblBooking, Common.Controls.BookSetupTeardownLabel).BookingLabel, Common.Controls.BookLabel).ActualStartDateTime
                        rPAM.EndDateTime = CType(CType(lblBooking, Common.Controls.BookSetupTeardownLabel).BookingLabel, Common.Controls.BookLabel).ActualEndDateTime
                    Else
                        rPAM.OriginalGMTStartDateTime = lblBooking.TimeEventStartGMT
                        rPAM.GMTStartDateTime = lblBooking.TimeEventStartGMT
                        rPAM.GMTEndDateTime = lblBooking.TimeEventEndGMT

                        rPAM.StartDateTime = lblBooking.ActualStartDateTime
                        rPAM.EndDateTime = lblBooking.ActualEndDateTime
                    End If

                    rPAM.Update()
                End If

                If lblSwapBooking.PAMID <> String.Empty Then
                    Dim wuTemp As New TELLERA.Configuration.WebUser
                    wuTemp.Load(lblSwapBooking.WebUserID)

                    Dim rPAM As New PAMUpdate

                    rPAM.EmailAddress = wuTemp.EmailAddress
                    rPAM.PAMID = lblSwapBooking.PAMID
                    rPAM.CalendarUID = lblSwapBooking.CalendarUID
                    rPAM.ReservationID = lblSwapBooking.ReservationID
                    ' This is the mirror of the block above: the moved booking gets the target
                    ' label's room details.
                    rPAM.Room = Common.Globals.Functions.PAMRoom(lblBooking.RoomLabel.BuildingDescription, lblBooking.RoomLabel.BuildingCode, lblBooking.RoomLabel.RoomCode, lblBooking.RoomLabel.RoomDescription)

                    If TypeOf lblSwapBooking Is Common.Controls.BookSetupTeardownLabel Then
                        rPAM.OriginalGMTStartDateTime = CType(CType(lblSwapBooking, Common.Controls.BookSetupTeardownLabel).BookingLabel, Common.Controls.BookLabel).TimeEventStartGMT
                        rPAM.GMTStartDateTime = CType(CType(lblSwapBooking, Common.Controls.BookSetupTeardownLabel).BookingLabel, Common.Controls.BookLabel).TimeEventStartGMT
                        rPAM.GMTEndDateTime = CType(CType(lblSwapBooking, Common.Controls.BookSetupTeardownLabel).BookingLabel, Common.Controls.BookLabel).TimeEventEndGMT

                        rPAM.StartDateTime = CType(CType(lblSwapBooking, Common.Controls.BookSetupTeardownLabel).BookingLabel, Common.Controls.BookLabel).ActualStartDateTime
                        rPAM.EndDateTime = CType(CType(lblSwapBooking, Common.Controls.BookSetupTeardownLabel).BookingLabel, Common.Controls.BookLabel).ActualEndDateTime
                    Else
                        rPAM.OriginalGMTStartDateTime = lblSwapBooking.TimeEventStartGMT
                        rPAM.GMTStartDateTime = lblSwapBooking.TimeEventStartGMT
                        rPAM.GMTEndDateTime = lblSwapBooking.TimeEventEndGMT

                        rPAM.StartDateTime = lblSwapBooking.ActualStartDateTime
                        rPAM.EndDateTime = lblSwapBooking.ActualEndDateTime
                    End If

                    rPAM.Update()
                End If
            Catch ex As Exception
                Common.Globals.Functions.ErrorHandler(ex)
            End Try

            dtTemp.Dispose()
            dtTemp = Nothing
            dpcTemp = Nothing

            ' Clearing the moved label ends the swap, so a later call cannot reuse it.
            lblSwapBooking = Nothing

            SetAutoScrollPosition()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            ' The drag shadow labels are disposed on every path, including early exits and errors,
            ' so none stay on screen.
            If Not lblSelectedBookingShadow Is Nothing Then
                lblSelectedBookingShadow.Dispose()
                lblSelectedBookingShadow = Nothing
            End If
            If Not lblSelectedBookingShadowPrevious Is Nothing Then
                lblSelectedBookingShadowPrevious.Dispose()
                lblSelectedBookingShadowPrevious = Nothing
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Fetches one room's bookings for the date window shown in the grid and shows them in a new
    ''' room-information form inside the same MDI parent.
    ''' </summary>
    Private Sub ViewRoom(ByVal intRoomID As Integer, ByVal blnRoomInfo As Boolean)
        Dim dtTemp As DataAccessComponent = Nothing
        Try
            Me.Cursor = Cursors.WaitCursor

            dtTemp = New DataAccessComponent
            Dim dpcTemp As SqlClient.SqlParameterCollection = dtTemp.ParameterCollection

            Dim dtmStartDate As Date
            Dim dtmEndDate As Date
            Dim dvBookings As DataView

            Select Case CType(mcbView.SelectedValue, Common.Controls.Globals.BookDisplayInterval)
                Case Common.Controls.Globals.BookDisplayInterval.Day
                    ' The day view starts at intDayStartHour and ends 23 hours later. For example,
                    ' with a start hour of 7 the window runs from 07:00 on the selected date to
                    ' 06:00 the next day. If the selector holds none of these three values, both
                    ' dates keep their default.
                    dtmStartDate = DateAdd(DateInterval.Hour, intDayStartHour, mdtDate.DateSelected)
                    dtmEndDate = DateAdd(DateInterval.Hour, intDayStartHour + 23, mdtDate.DateSelected)
                Case Common.Controls.Globals.BookDisplayInterval.Week
                    dtmStartDate = mdtDate.DateSelected
                    ' The week view ends at 23:59 on the sixth day after the selected date: 6 days
                    ' plus 1439 minutes.
                    dtmEndDate = DateAdd(DateInterval.Day, 6, mdtDate.DateSelected).AddMinutes(1439)
                Case Common.Controls.Globals.BookDisplayInterval.Month
                    dtmStartDate = mdtDate.DateSelected
                    ' The month view ends at midnight 31 days after the selected date.
                    dtmEndDate = DateAdd(DateInterval.Day, 31, mdtDate.DateSelected)
            End Select
            dpcTemp.Add("@RoomID", SqlDbType.Int).Value = intRoomID
            dpcTemp.Add("@StartDate", SqlDbType.DateTime).Value = dtmStartDate
            dpcTemp.Add("@EndDate", SqlDbType.DateTime).Value = dtmEndDate
            dvBookings = dtTemp.Retrieve("tellera_RES_RoomInfo_Bookings", "Date", dpcTemp)

            ' If GetForm returns an open frmRoomInfo, it is closed, so only one room-information
            ' window shows at a time.
            Dim frmTemp As frmRoomInfo = CType(ParentForm.MdiParent, Common.BaseObjects.BaseForm).GetForm(New frmRoomInfo)
            If Not frmTemp Is Nothing Then
                frmTemp.Close()
            End If

            frmTemp = New frmRoomInfo(intRoomID, dvBookings, blnRoomInfo)
            frmTemp.MdiParent = ParentForm.MdiParent
            frmTemp.Show()

            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The cursor is restored in both the success path and the error path. The data
            ' component is disposed in Finally.
            Me.Cursor = Cursors.Default
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            If Not dtTemp Is Nothing Then
                dtTemp.Dispose()
            End If
        End Try
    End Sub

End Class
