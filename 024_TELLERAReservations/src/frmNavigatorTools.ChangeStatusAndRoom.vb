' These routines apply bulk edits to the bookings selected in dgvItems: a status change, a set of
' miscellaneous field changes, and a room change. Each one fills a DataAccessComponent parameter
' collection from the form's controls and passes the booking list from GetItems(ItemType.Bookings)
' to a stored procedure. The status and room changes keep the procedure's rows in the form-level
' dvwResults. When blnPAMID is set, that view is filtered once per selected grid row to build
' PAMUpdate calls, so the procedure must run before the PAM loop. ChangeRoomsSpecific also pushes
' room changes to the campus web service and can log each booking's original room.
#Region " Imports "

Imports System.Data.SqlClient

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Controls
Imports TELLERA.Common.TELLERACampusWebService
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Configuration
Imports TELLERA.Outlook

#End Region

Partial Public Class frmNavigatorTools
    Inherits GenericForm

#Region " Private Member Variables "


#End Region

#Region " Private Subs & Functions "

#Region " Change Booking "

    ''' <summary>
    ''' Sets the status picked in cboChangeBookingStatus on every selected booking, adding
    ''' cancellation details when the status is a cancelled type. For cancellations with blnPAMID
    ''' set, it then sends PAMUpdate calls built from the rows the procedure returns.
    ''' </summary>
    Private Sub ChangeBookingStatus()

        Dim objData As Common.DataAccessComponent = Nothing
        Try
            objData = New Common.DataAccessComponent
            Dim sprmParamCollection As SqlParameterCollection = objData.ParameterCollection

            ' The row behind the selected status supplies the ReconfirmDate flag and the
            ' StatusTypeID, and both decide which optional parameters are sent.
            Dim drvStatus As DataRowView = CType(cboChangeBookingStatus.SelectedItem, DataRowView)
            sprmParamCollection.Add("@BookingList", SqlDbType.NVarChar).Value = GetItems(ItemType.Bookings)
            sprmParamCollection.Add("@StatusID", SqlDbType.Int).Value = cboChangeBookingStatus.SelectedValue
            ' @ReconfirmDate is added only when the status row's ReconfirmDate is nonzero.
            ' Otherwise the parameter is left out of the call entirely.
            If Not drvStatus("ReconfirmDate") = 0 Then
                sprmParamCollection.Add("@ReconfirmDate", SqlDbType.DateTime).Value = calChangeBookingReconfirmDate.DateSelected
            End If
            If drvStatus("StatusTypeID") = Common.Constants.StatusType.Cancelled Then
                ' Both texts are cut to fit. A 60-character name is sent as its first 50
                ' characters, and a 300-character reason is sent as its first 255.
                If txtCanceledBy.Text.Length > 50 Then
                    sprmParamCollection.Add("@CancelBy", SqlDbType.NVarChar).Value = txtCanceledBy.Text.Substring(0, 50)
                Else
                    sprmParamCollection.Add("@CancelBy", SqlDbType.NVarChar).Value = txtCanceledBy.Text
                End If
                If txtCancelReason.Text.Length > 255 Then
                    sprmParamCollection.Add("@CancelReason", SqlDbType.NVarChar).Value = txtCancelReason.Text.Substring(0, 255)
                Else
                    sprmParamCollection.Add("@CancelReason", SqlDbType.NVarChar).Value = txtCancelReason.Text
                End If
                ' The cancel date comes from GetNowOffSet rather than the local clock.
                sprmParamCollection.Add("@CancelDate", SqlDbType.DateTime).Value = Common.Functions.GetNowOffSet()
                sprmParamCollection.Add("@CancelReasonID", SqlDbType.Int).Value = cboCancelReason.SelectedValue
            End If
            ' CInt(True) is -1 in Visual Basic, which a bit parameter takes as set. False gives 0.
            sprmParamCollection.Add("@UpdateReservationStatus", SqlDbType.Bit).Value = CInt(chkChangeBookingUpdateReservationStatus.Checked)
            sprmParamCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            sprmParamCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

            ' Results are sorted by Date, Start, Room and kept in dvwResults. The PAM loop below
            ' filters this view.
            dvwResults = objData.Retrieve("tellera_RES_NavigatorTools_ChangeBooking_Status", "Date, Start, Room", sprmParamCollection)

            ' AllCancelled is read from the first row before any RowFilter is applied, so it
            ' reflects the unfiltered result.
            If blnPAMID AndAlso drvStatus("StatusTypeID") = Common.Constants.StatusType.Cancelled Then
                'update PAM
                Dim blnAllCancelled As Boolean = dvwResults.Item(0)("AllCancelled")
                ' The web user is loaded once, from the first changed booking's WebUserID, and
                ' reused for every later row.
                Dim thisUser As WebUser = Nothing
                ' Holds the GMT start times already sent. Two selected bookings with the same
                ' start therefore produce one update.
                Dim lstUpdatedBookings As New List(Of Date)
                For Each dgvrItem As DataGridViewRow In dgvItems.SelectedRows
                    ' Each grid row has its own Try, so a failure for one booking is reported and
                    ' the loop goes on to the next.
                    Try
                        ' Cell 9 holds the booking ID. Rows the procedure did not mark as Changed
                        ' are filtered out and skipped.
                        dvwResults.RowFilter = "ID = " & dgvrItem.Cells(9).Value & " AND Changed <> 0"
                        If dvwResults.Count <> 0 Then
                            Dim drvBooking As DataRowView = dvwResults.Item(0)
                            If thisUser Is Nothing Then
                                thisUser = New WebUser
                                thisUser.Load(drvBooking("WebUserID"))
                            End If
                            Dim objPAMUpdate As New PAMUpdate
                            objPAMUpdate.EmailAddress = thisUser.EmailAddress
                            objPAMUpdate.CustomPAMPath = thisUser.CustomPAMPath
                            objPAMUpdate.PAMID = drvBooking("PAMID")
                            objPAMUpdate.CalendarUID = drvBooking("CalendarUID")
                            objPAMUpdate.ReservationID = drvBooking("ReservationID")
                            ' For a multi-location PAM, a booking with
                            ' MultiLocationPAMLastBookingID of 0 builds its room from all the
                            ' PAM's locations. Any other booking takes its room from the booking
                            ' that field points to.
                            If drvBooking("MultiLocationPAM") <> 0 Then
                                'this is a multi-location PAM
                                If drvBooking("MultiLocationPAMLastBookingID") = 0 Then
                                    'this is the booking we are going to use to build the PAM request
                                    objPAMUpdate.Room = Functions.GetPAMLocations(drvBooking("ID"))
                                Else
                                    'this is not the last booking so just use it to get the start/end time
                                    Dim objLastBooking As New Booking
                                    ' A nonempty temp room description on the loaded booking is
                                    ' passed as both the room code and the room name. Otherwise
                                    ' its RoomCode and Room are used.
                                    objLastBooking.Load(drvBooking("MultiLocationPAMLastBookingID"))
                                    If objLastBooking.TempRoomDescription <> String.Empty Then
                                        objPAMUpdate.Room = Common.Globals.Functions.PAMRoom(objLastBooking.Building, objLastBooking.BuildingCode, objLastBooking.TempRoomDescription, objLastBooking.TempRoomDescription)
                                    Else
                                        objPAMUpdate.Room = Common.Globals.Functions.PAMRoom(objLastBooking.Building, objLastBooking.BuildingCode, objLastBooking.RoomCode, objLastBooking.Room)
                                    End If
                                End If
                            Else
                                objPAMUpdate.Room = Common.Globals.Functions.PAMRoom(drvBooking("Building"), drvBooking("BuildingCode"), drvBooking("RoomCode"), drvBooking("RoomDescription"))
                            End If
                            ' Local times are always set, and the original GMT start defaults to
                            ' the booking's current GMT start.
                            objPAMUpdate.StartDateTime = drvBooking("TimeEventStart")
                            objPAMUpdate.EndDateTime = drvBooking("TimeEventEnd")
                            objPAMUpdate.OriginalGMTStartDateTime = drvBooking("TimeEventStartGMT")
#If CONFIG <> "Debug" Then
                            ' The GMT start and end are assigned only in builds where CONFIG is
                            ' not "Debug".
                            objPAMUpdate.GMTStartDateTime = drvBooking("TimeEventStartGMT")
                            objPAMUpdate.GMTEndDateTime = drvBooking("TimeEventEndGMT")
#End If
                            ' Bookings flagged PostChangeMultiLocationPAM get Update(False, True),
                            ' which is a different argument pair from the cancellation path below.
                            If drvBooking("PostChangeMultiLocationPAM") <> 0 Then
                                'this is a PostChangeMultiLocationPAM pam so we need to delete the whole thing in one shot
                                objPAMUpdate.Update(False, True)
                            Else
                                ' When the procedure reports AllCancelled, the original GMT start
                                ' is cleared and a single Update(True, False) is sent. The loop
                                ' then ends after this first matching row.
                                If blnAllCancelled Then
                                    objPAMUpdate.OriginalGMTStartDateTime = Nothing
                                    objPAMUpdate.Update(True, False)
                                    Exit For
                                Else
                                    ' When not all bookings are cancelled, Update(True, False) is
                                    ' sent once per distinct GMT start time, tracked in
                                    ' lstUpdatedBookings.
                                    If Not lstUpdatedBookings.Contains(drvBooking("TimeEventStartGMT")) Then
                                        'the booking is not setup to default included in dated pams, so we must cancel it only at this time
                                        objPAMUpdate.Update(True, False)
                                        lstUpdatedBookings.Add(drvBooking("TimeEventStartGMT"))
                                    End If
                                End If
                            End If
                        End If
                    Catch ex As Exception
                        ' A PAM error is passed to ErrorHandler without stopping the status
                        ' change, which has already been saved.
                        Common.Globals.Functions.ErrorHandler(ex)
                    End Try
                Next
            End If
            sprmParamCollection = Nothing
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            ' The data component is disposed whether or not an exception occurred.
            If objData IsNot Nothing Then objData.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Applies optional field changes to every selected booking. Each checkbox sends a Change flag,
    ''' and the matching value is sent only when that box is checked.
    ''' </summary>
    Private Sub ChangeMiscellaneousBookingInformation()

        Dim objData As Common.DataAccessComponent = Nothing
        Try
            objData = New Common.DataAccessComponent
            Dim sprmParamCollection As SqlParameterCollection = objData.ParameterCollection

            sprmParamCollection.Add("@BookingList", SqlDbType.NVarChar).Value = GetItems(ItemType.Bookings)
            sprmParamCollection.Add("@ChangeEventName", SqlDbType.Bit).Value = CInt(chkChangeBookingEventName.Checked)
            sprmParamCollection.Add("@ChangeEventType", SqlDbType.Bit).Value = CInt(chkChangeBookingEventType.Checked)
            sprmParamCollection.Add("@ChangeSetupType", SqlDbType.Bit).Value = CInt(chkChangeBookingSetupType.Checked)
            sprmParamCollection.Add("@ChangeSetupCount", SqlDbType.Bit).Value = CInt(chkChangeBookingSetupCount.Checked)
            sprmParamCollection.Add("@ChangeAttendance", SqlDbType.Bit).Value = CInt(chkChangeBookingAttendance.Checked)
            If chkChangeBookingEventName.Checked Then
                ' The event name is cut to MaxEventNameLength with the 1-based Mid. With a limit
                ' of 100, a 120-character name is sent as characters 1 to 100.
                If txtChangeBookingEventName.Text.Length > Variables.TELLERASettings.MaxEventNameLength Then
                    sprmParamCollection.Add("@EventName", SqlDbType.NVarChar).Value = Mid(txtChangeBookingEventName.Text, 1, Variables.TELLERASettings.MaxEventNameLength)
                Else
                    sprmParamCollection.Add("@EventName", SqlDbType.NVarChar).Value = txtChangeBookingEventName.Text
                End If
            End If
            If chkChangeBookingEventType.Checked Then sprmParamCollection.Add("@EventTypeID", SqlDbType.Int).Value = cboChangeBookingEventType.SelectedValue
            If chkChangeBookingSetupType.Checked Then sprmParamCollection.Add("@SetupTypeID", SqlDbType.Int).Value = cboChangeBookingSetupType.SelectedValue
            If chkChangeBookingSetupCount.Checked Then sprmParamCollection.Add("@SetupCount", SqlDbType.Int).Value = txtChangeBookingSetupCount.Value
            If chkChangeBookingAttendance.Checked Then sprmParamCollection.Add("@Attendance", SqlDbType.Int).Value = txtChangeBookingAttendance.Value
            sprmParamCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            sprmParamCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            ' @Source is passed as 0, the same value ChangeRoomsSpecific sends.
            sprmParamCollection.Add("@Source", SqlDbType.Int).Value = 0

            ' Executed without reading results, so dvwResults is not touched here.
            objData.Execute("tellera_RES_NavigatorTools_ChangeBooking_Miscellaneous", sprmParamCollection)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            If objData IsNot Nothing Then objData.Dispose()
        End Try

    End Sub

#End Region

#Region " Change Room "

    ''' <summary>
    ''' Returns the bookings of reservation intReservationID that match the time row selected in
    ''' dgvChangeRoomTimes. Cells 0 and 1 supply the start and end times, and cell 5 supplies the
    ''' room. There is no Try block, so errors from the call reach the caller.
    ''' </summary>
    Private Function ChangeRoomBookings() As DataView

        Dim objData As New Common.DataAccessComponent
        Dim sprmParamCollection As SqlParameterCollection = objData.ParameterCollection

        Dim drwRow As DataGridViewRow = dgvChangeRoomTimes.RowSelected

        sprmParamCollection.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
        ' Only the time part of each cell is passed, through TimeOnly with True as its second
        ' argument.
        sprmParamCollection.Add("@StartTime", SqlDbType.DateTime).Value = Common.Globals.Functions.TimeOnly(drwRow.Cells(0).Value, True)
        sprmParamCollection.Add("@EndTime", SqlDbType.DateTime).Value = Common.Globals.Functions.TimeOnly(drwRow.Cells(1).Value, True)
        sprmParamCollection.Add("@RoomID", SqlDbType.Int).Value = drwRow.Cells(5).Value
        sprmParamCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
        sprmParamCollection.Add("@HideCanceledBookings", SqlDbType.Bit).Value = chkHideCanceledBookings.Checked
        sprmParamCollection.Add("@HideOldBookings", SqlDbType.Bit).Value = chkHideOldBookings.Checked

        Dim dvwRooms As DataView = objData.Retrieve("tellera_RES_NavigatorTools_ChangeRoom_Bookings", sprmParamCollection)
        ' The bracketed column name is needed because "Event Name" contains a space.
        dvwRooms.Sort = "Date, [Event Name], Status"
        objData.Dispose()
        Return dvwRooms

    End Function

    ''' <summary>
    ''' Moves the selected bookings to intRoomID, optionally with a temp room description. It can
    ''' authenticate to the campus web service first, records original rooms when manual publish
    ''' logging applies, syncs course dates, and then sends PAM updates.
    ''' </summary>
    Private Sub ChangeRoomsSpecific()

        Try
            ' The wait cursor is reset to the default in Finally on every exit path, including the
            ' early Exit Sub.
            Me.Cursor = Cursors.WaitCursor
            Dim objData As New Common.DataAccessComponent
            Dim sprmParamCollection As SqlParameterCollection = objData.ParameterCollection
            Dim service As TelleraCampusService = Nothing
            Dim strAuthToken As String = String.Empty
            Dim blnWebServiceError As Boolean
            Dim dstBookingRooms As DataSet = Nothing
            ' Logging needs all three: blnPAMID, a positive ExchangeRoomSyncLimit, and a database
            ' PatchNumber at or above the given threshold.
            Dim blnManualPublishLogging As Boolean = blnPAMID AndAlso Variables.TELLERASettings.ExchangeRoomSyncLimit > 0 AndAlso DataAccessComponent.PatchNumber >= 201706011
            If blnManualPublishLogging Then
                dstBookingRooms = GetBookingRoomsDataSet()
                ' Original room IDs are captured from the grid before the procedure changes them.
                ' After the change, the grid's RoomID would no longer be the old room.
                For Each drwItem As DataGridViewRow In dgvItems.SelectedRows
                    If blnManualPublishLogging Then
                        Dim rowBookingRoom As DataRow = dstBookingRooms.Tables(0).NewRow
                        rowBookingRoom("BookingID") = drwItem.Cells("ID").Value
                        rowBookingRoom("OriginalRoomID") = drwItem.Cells("RoomID").Value
                        dstBookingRooms.Tables(0).Rows.Add(rowBookingRoom)
                    End If
                Next
            End If

            sprmParamCollection.Add("@BookingList", SqlDbType.NVarChar).Value = GetItems(ItemType.Bookings)
            sprmParamCollection.Add("@RoomID", SqlDbType.Int).Value = intRoomID
            sprmParamCollection.Add("@TempRoomDescription", SqlDbType.NVarChar).Value = txtTempRoomDescription.Text
            sprmParamCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            sprmParamCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            sprmParamCollection.Add("@Source", SqlDbType.Int).Value = 0

            ' Authentication happens before any database change. If the connection fails, the user
            ' can still cancel while nothing has been modified.
            If Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.Publish) AndAlso Not Variables.TELLERASettings.CampusManualPublish AndAlso blnCampusCourse Then
                'campus web service stuff
                Try
                    service = New TelleraCampusService
                    service.Url = Variables.TELLERASettings.CampusWebServiceURL

                    ' Users logged in with IALoggedIn authenticate by network ID. All others send
                    ' their user name and their decrypted stored password.
                    If Variables.TELLERAUser.IALoggedIn Then
                        strAuthToken = Common.Globals.Functions.GetPublicToken(service.AuthenticateNetworkUser(Variables.TELLERAUser.NetworkID))
                    Else
                        strAuthToken = Common.Globals.Functions.GetPublicToken(service.AuthenticateUser(Variables.TELLERAUser.UserName, Common.Functions.Decrypt(Variables.TELLERAUser.Password)))
                    End If
                Catch ex As Exception
                    Common.Globals.Functions.ErrorHandler(ex, False)
                    ' Answering No disposes the component and the service and exits with no
                    ' bookings changed. Answering Yes sets blnWebServiceError, so bookings are
                    ' updated but the web service sync below is skipped.
                    If MessageBox.Show("Error connecting to " & Variables.TELLERASettings.SISTitle & " Web Service. See Event Log for details. Do you wish to continue updating TELLERA?", "Web Service Error", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then
                        objData.Dispose()
                        If service IsNot Nothing Then service.Dispose()
                        Exit Sub
                    Else
                        blnWebServiceError = True
                    End If
                End Try
            End If
            dvwResults = objData.Retrieve("tellera_RES_NavigatorTools_ChangeRoom_Specific", sprmParamCollection)
            ' The original rooms go to the service orders procedure as XML of the form
            ' <Data><BookingRooms BookingID="…" OriginalRoomID="…"/></Data>, because both columns
            ' are mapped as attributes.
            If blnManualPublishLogging AndAlso dstBookingRooms IsNot Nothing Then
                ' The parameter collection is shared, so it is cleared before each new procedure
                ' call reuses it.
                sprmParamCollection.Clear()
                sprmParamCollection.Add("@BookingRooms", SqlDbType.Xml).Value = dstBookingRooms.GetXml
                sprmParamCollection.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                sprmParamCollection.Add("@Source", SqlDbType.Int).Value = 0
                objData.Execute("tellera_RES_ServiceOrders_AddRemoveERS", sprmParamCollection)
            End If
            If Not blnWebServiceError AndAlso Variables.TELLERASettings.LicenseKeys.Contains(LicenseKey.Publish) AndAlso Not Variables.TELLERASettings.CampusManualPublish AndAlso blnCampusCourse Then
                'campus web service stuff
                sprmParamCollection.Clear()
                ' The booking list goes in as an Xml parameter here, while the other calls send it
                ' as NVarChar.
                sprmParamCollection.Add("@BookingList", SqlDbType.Xml).Value = GetItems(ItemType.Bookings)
                Dim dvCrossListedCourseDates As DataView = objData.Retrieve("tellera_RES_NavigatorTools_CampusAllBookingsSelected", sprmParamCollection)
                Dim blnErrorDisplayed As Boolean
                ' For each course date, its cross-listed dates are fetched first. The date is then
                ' updated in the web service and in the database, and each cross-listed date gets
                ' the same room.
                For Each drv As DataRowView In dvCrossListedCourseDates
                    Try
                        sprmParamCollection.Clear()
                        sprmParamCollection.Add("@CourseDatesID", SqlDbType.Int).Value = drv("ID")
                        Dim dvCLCDResults As DataView = objData.Retrieve("tellera_CAM_CrossListedCourseDates", sprmParamCollection)
                        service.UpdateCourseDate(strAuthToken, drv("ID"), drv("RoomID"))
                        ' The collection still holds @CourseDatesID from the lookup, so adding
                        ' @RoomID completes the parameters for the update.
                        sprmParamCollection.Add("@RoomID", SqlDbType.Int).Value = drv("RoomID")
                        objData.Execute("tellera_CAM_UpdateCourseDatesRoom", sprmParamCollection)
                        For Each drvCLCD As DataRowView In dvCLCDResults
                            Try
                                service.UpdateCourseDate(strAuthToken, drvCLCD("ID"), drv("RoomID"))
                                sprmParamCollection.Clear()
                                sprmParamCollection.Add("@CourseDatesID", SqlDbType.Int).Value = drvCLCD("ID")
                                sprmParamCollection.Add("@RoomID", SqlDbType.Int).Value = drv("RoomID")
                                objData.Execute("tellera_CAM_UpdateCourseDatesRoom", sprmParamCollection)
                            Catch ex As Exception
                                ' Only the first failure is shown through ErrorHandler. Every
                                ' failure is logged against its course date ID, and the loop keeps
                                ' going.
                                If Not blnErrorDisplayed Then Common.Globals.Functions.ErrorHandler(ex, False)
                                Common.Globals.Functions.LogWebServiceError(drvCLCD("ID"), False, ex.Message)
                                blnErrorDisplayed = True
                            End Try
                        Next
                    Catch ex As Exception
                        If Not blnErrorDisplayed Then Common.Globals.Functions.ErrorHandler(ex, False)
                        Common.Globals.Functions.LogWebServiceError(drv("ID"), False, ex.Message)
                        blnErrorDisplayed = True
                    End Try
                Next
                ' This message follows the loop because TELLERA bookings have already been changed
                ' regardless of web service failures.
                If blnErrorDisplayed Then
                    MessageBox.Show("Bookings were updated in TELLERA. However an error occurred while attempting to update the " & Variables.TELLERASettings.SISTitle & ". See Event Log for details.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            ' Sends a plain Update() for each selected booking the procedure changed, skipping
            ' rows whose StatusTypeID marks them as cancelled. The PAM room is always taken from
            ' the booking's own building and room columns.
            If blnPAMID Then
                Dim thisUser As WebUser = Nothing
                For Each dgvrItem As DataGridViewRow In dgvItems.SelectedRows
                    ' Cell 9 is the booking ID, the same column the status PAM loop uses.
                    dvwResults.RowFilter = "ID = " & dgvrItem.Cells(9).Value & " AND Changed <> 0 AND StatusTypeID <> -12" ' Common.Constants.StatusType.Cancelled
                    If dvwResults.Count <> 0 Then
                        Dim drvBooking As DataRowView = dvwResults.Item(0)
                        If thisUser Is Nothing Then
                            thisUser = New WebUser
                            thisUser.Load(drvBooking("WebUserID"))
                        End If
                        Dim objPAMUpdate As New PAMUpdate
                        objPAMUpdate.EmailAddress = thisUser.EmailAddress
                        objPAMUpdate.CustomPAMPath = thisUser.CustomPAMPath
                        objPAMUpdate.PAMID = drvBooking("PAMID")
                        objPAMUpdate.CalendarUID = drvBooking("CalendarUID")
                        objPAMUpdate.ReservationID = drvBooking("ReservationID")
                        objPAMUpdate.Room = Common.Globals.Functions.PAMRoom(drvBooking("Building"), drvBooking("BuildingCode"), drvBooking("RoomCode"), drvBooking("RoomDescription"))
                        objPAMUpdate.StartDateTime = drvBooking("TimeEventStart")
                        objPAMUpdate.EndDateTime = drvBooking("TimeEventEnd")
                        objPAMUpdate.OriginalGMTStartDateTime = drvBooking("TimeEventStartGMT")
#If CONFIG <> "Debug" Then
                        objPAMUpdate.GMTStartDateTime = drvBooking("TimeEventStartGMT")
                        objPAMUpdate.GMTEndDateTime = drvBooking("TimeEventEndGMT")
#End If
                        objPAMUpdate.Update()
                    End If
                Next
            End If

            ' This cleanup runs only on the success path. If an exception occurs, ErrorHandler
            ' reports it and Finally only restores the cursor.
            objData.Dispose()
            objData = Nothing
            sprmParamCollection = Nothing
            If service IsNot Nothing Then
                service.Dispose()
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Builds an empty DataSet named "Data" with one "BookingRooms" table of two Int32 columns.
    ''' Both columns are mapped as attributes, which gives the XML shape that
    ''' tellera_RES_ServiceOrders_AddRemoveERS receives.
    ''' </summary>
    Private Function GetBookingRoomsDataSet() As DataSet
        Dim dstBookingRooms As New DataSet("Data")
        dstBookingRooms.Tables.Add("BookingRooms")
        dstBookingRooms.Tables(0).Columns.Add("BookingID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
        dstBookingRooms.Tables(0).Columns.Add("OriginalRoomID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
        Return dstBookingRooms
    End Function

#End Region

#End Region

End Class
