' Runs the navigator tool actions: moving selected bookings to other rooms, copying booking
' details and reservations, and deleting booking details or their items. Each action packs grid
' selections into small XML documents of ID attributes, passes them with form settings to a stored
' procedure through one DataAccessComponent, and reuses that parameter collection by clearing it
' between calls. ChangeRooms also pushes room changes to the campus web service and sends
' PAMUpdate calls, and it adds its results to the shared dvwResults view across calls.
' CopyReservation replaces intReservationID with the reservation it produced and sets
' intCopyReservationBuildingClosuresCount.
Imports System.Windows.Forms
Imports DevExpress.Utils
Imports System.Drawing
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.TELLERACampusWebService
Imports System.Web.Services.Protocols

Partial Public Class frmNavigatorTools
    Inherits Common.BaseObjects.GenericForm

#Region "Variables"

    'Added for task 71315
    'End Added for task 71315

#End Region

#Region "Private Subs"
    ''' <summary>
    ''' Sends the room change for the bookings selected in dgvChangeRoomBookings in a fixed order.
    ''' First the change-rooms procedure runs. Next come the add/remove-occurrences procedure and
    ''' then the campus course-date sync, each only when enabled. Last, PAMUpdate calls go out for
    ''' changed bookings. A step that completes is not undone if a later one fails.
    ''' </summary>
    Private Sub ChangeRooms()
        Try
            Cursor = Cursors.WaitCursor

            Dim Cmd As DataAccessComponent = New DataAccessComponent
            Dim Parameters As SqlClient.SqlParameterCollection = Cmd.ParameterCollection
            Dim Bookings As DataSet = New DataSet("Bookings")
            Dim Row As DataRow
            Dim TelleraCampusService As TelleraCampusService = Nothing
            Dim strPublicToken As String = String.Empty
            Dim blnWebServiceError As Boolean = False
            Dim dsBookingRooms As DataSet = Nothing
            ' Occurrence rows are gathered only when blnPAMID is set, ExchangeRoomSyncLimit is
            ' positive and PatchNumber is at least the threshold shown. If any of these fails,
            ' dsBookingRooms stays Nothing and the later procedure is skipped.
            Dim blnAddERSOccurrences As Boolean = blnPAMID AndAlso TELLERASettings.ExchangeRoomSyncLimit > 0 AndAlso DataAccessComponent.PatchNumber >= 201706011

            Bookings.Tables.Add("Data")
            ' Attribute mapping makes GetXml write each row as an attribute element. For example,
            ' selected IDs 12 and 15 give <Bookings><Data ID="12" /><Data ID="15" /></Bookings>.
            Bookings.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            ' Table 0 of the returned set must have BookingID and OriginalRoomID columns, because
            ' the loop below fills them.
            If blnAddERSOccurrences Then dsBookingRooms = GetBookingRoomsDataSet()

            ' Each selected row adds its ID to the booking list. When occurrences are enabled, it
            ' also records the booking ID with the RoomID shown in the grid, which is the room the
            ' booking had before this change.
            For Each BookingRow As DataGridViewRow In dgvChangeRoomBookings.SelectedRows
                Row = Bookings.Tables("Data").NewRow
                Row("ID") = BookingRow.Cells("ID").Value
                Bookings.Tables("Data").Rows.Add(Row)
                If blnAddERSOccurrences Then
                    Row = dsBookingRooms.Tables(0).NewRow
                    Row("BookingID") = BookingRow.Cells("ID").Value
                    Row("OriginalRoomID") = BookingRow.Cells("RoomID").Value
                    dsBookingRooms.Tables(0).Rows.Add(Row)
                End If
            Next

            ' The shared dsRoomDates is changed in place. Each Date value is passed through the
            ' M/d/yyyy format, so there are no leading zeros on month or day, before the table is
            ' serialised.
            For Each Row In dsRoomDates.Tables(0).Rows
                Row("Date") = Format(CType(Row("Date"), Date), "M/d/yyyy")
            Next
            ' Room is dropped so it is not written into @RoomDateList. The column stays removed
            ' from dsRoomDates after this call.
            dsRoomDates.Tables(0).Columns.Remove("Room")

            Parameters.Add("@BookingList", SqlDbType.NVarChar).Value = Bookings.GetXml
            Parameters.Add("@RoomDateList", SqlDbType.NVarChar).Value = dsRoomDates.GetXml
            Parameters.Add("@StatusID", SqlDbType.Int).Value = cboStatus.SelectedValue

            ' The reconfirm date is sent only while its calendar is enabled. Otherwise the
            ' parameter is left out of the call.
            If calReconfirmDate.Enabled Then
                Parameters.Add("@ReconfirmDate", SqlDbType.DateTime).Value = calReconfirmDate.DateSelected
            End If

            ' CInt of a checked box is -1. The Bit parameter sends any nonzero value as 1, so
            ' checked means 1 and unchecked means 0.
            Parameters.Add("@UpdateBookingsSetupType", SqlDbType.Bit).Value = CInt(chkUpdateBookingsSetupType.Checked)
            Parameters.Add("@UpdateBookingsSetupCount", SqlDbType.Bit).Value = CInt(chkUpdateBookingsSetupCount.Checked)

            Parameters.Add("@SetupTypeID", SqlDbType.Int).Value = cboSetupType.SelectedValue
            Parameters.Add("@SetupCount", SqlDbType.Int).Value = txtCapacity.Value
            Parameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            Parameters.Add("@UpdateReservationStatus", SqlDbType.Bit).Value = CInt(chkUpdateReservationStatus.Checked)
            Parameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

            'ITA - 5833
            Parameters.Add("@Source", SqlDbType.Int).Value = Constants.NotificationSource.GL
            ' The campus sync needs the CAM license key, automatic publishing (CampusManualPublish
            ' off) and a campus course. Authentication uses the network ID when IALoggedIn is set,
            ' and the user name with the decrypted password otherwise. The public token is then
            ' taken from the result.
            If TELLERASettings.LicenseKeys.Contains(LicenseKey.CAM) AndAlso Not TELLERASettings.CampusManualPublish AndAlso blnCampusCourse Then
                Try
                    TelleraCampusService = New TelleraCampusService
                    TelleraCampusService.Url = TELLERASettings.CampusWebServiceURL
                    If TELLERAUser.IALoggedIn Then
                        strPublicToken = Functions.GetPublicToken(TelleraCampusService.AuthenticateNetworkUser(TELLERAUser.NetworkID))
                    Else
                        strPublicToken = Functions.GetPublicToken(TelleraCampusService.AuthenticateUser(TELLERAUser.UserName, Decrypt(TELLERAUser.Password)))
                    End If
                Catch ex As Exception
                    ' A connection failure is reported, and then the user chooses. No leaves
                    ' before any database change, and the Finally still restores the cursor. Yes
                    ' continues, but sets blnWebServiceError so the later campus update is
                    ' skipped.
                    Functions.ErrorHandler(ex, False)
                    If MessageBox.Show("Error connecting to " & TELLERASettings.SISTitle & " Web Service. See Event Log for details. Do you wish to continue updating TELLERA?", "Web Service Error", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
                        Exit Sub
                    Else
                        blnWebServiceError = True
                    End If
                End Try
            End If

            ' The first call stores the sorted result view itself. Later calls copy each returned
            ' row into the existing table column by column, so results build up across calls.
            ' Every column of dvwResults must also exist in the new result.
            If dvwResults Is Nothing Then
                dvwResults = Cmd.Retrieve("tellera_RES_NavigatorTools_ChangeRooms", "Date, Start, Room", Parameters)
            Else
                Dim View As DataView = Cmd.Retrieve("tellera_RES_NavigatorTools_ChangeRooms", "Date, Start, Room", Parameters)
                For Each ViewRow As DataRowView In View
                    Row = dvwResults.Table.NewRow
                    For Each Column As DataColumn In dvwResults.Table.Columns
                        Row(Column.ColumnName) = ViewRow(Column.ColumnName)
                    Next
                    dvwResults.Table.Rows.Add(Row)
                Next
            End If

            ' Call Proc to Add/Remove Reservation Occurrences if this is an Outlook Mapping
            If blnAddERSOccurrences AndAlso dsBookingRooms IsNot Nothing Then
                ' The collection still holds the change-rooms parameters, so it is cleared before
                ' the occurrence procedure gets its own three.
                Parameters.Clear()
                Parameters.Add("@BookingRooms", SqlDbType.Xml).Value = dsBookingRooms.GetXml
                Parameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
                Parameters.Add("@Source", SqlDbType.Int).Value = Constants.NotificationSource.GL
                Cmd.Execute("tellera_RES_ServiceOrders_AddRemoveERS", Parameters)
            End If

            ' This repeats the earlier campus condition and adds that authentication succeeded.
            ' That guarantees TelleraCampusService and strPublicToken are set here. The procedure
            ' returns the campus course dates among the selected bookings.
            If Not blnWebServiceError AndAlso TELLERASettings.LicenseKeys.Contains(LicenseKey.CAM) AndAlso Not TELLERASettings.CampusManualPublish AndAlso blnCampusCourse Then
                Parameters.Clear()
                'ITA - 5833
                Parameters.Add("@BookingList", SqlDbType.Xml).Value = Bookings.GetXml
                Dim viwCampusBooking As DataView = Cmd.Retrieve("tellera_RES_NavigatorTools_CampusAllBookingsSelected", Parameters)
                Dim blnCampusError As Boolean = False
                ' For each course date, its cross-listed dates are read first. Then the web
                ' service is updated, and only after that the local room. If the web service call
                ' throws, that date's local update and all of its cross-listed dates are skipped.
                For Each drwView As DataRowView In viwCampusBooking
                    Try
                        Parameters.Clear()
                        Parameters.Add("@CourseDatesID", SqlDbType.Int).Value = drwView("ID")
                        Dim View As DataView = Cmd.Retrieve("tellera_CAM_CrossListedCourseDates", Parameters)
                        TelleraCampusService.UpdateCourseDate(strPublicToken, CType(drwView("ID"), Integer), CType(drwView("RoomID"), Integer))
                        ' @CourseDatesID from the cross-listed lookup is still in the collection.
                        ' Adding @RoomID completes the pair the update procedure takes, so no
                        ' Clear happens here.
                        Parameters.Add("@RoomID", SqlDbType.Int).Value = drwView("RoomID")
                        Cmd.Execute("tellera_CAM_UpdateCourseDatesRoom", Parameters)

                        ' Cross-listed dates get the parent's RoomID. Each is wrapped in its own
                        ' Try, so one failure does not stop the rest.
                        For Each drwCrossListed As DataRowView In View
                            Try
                                TelleraCampusService.UpdateCourseDate(strPublicToken, CType(drwCrossListed("ID"), Integer), CType(drwView("RoomID"), Integer))
                                Parameters.Clear()
                                Parameters.Add("@CourseDatesID", SqlDbType.Int).Value = drwCrossListed("ID")
                                Parameters.Add("@RoomID", SqlDbType.Int).Value = drwView("RoomID")
                                Cmd.Execute("tellera_CAM_UpdateCourseDatesRoom", Parameters)
                            Catch ex As Exception
                                ' Only the first campus failure goes to ErrorHandler. Every
                                ' failure is still logged per course date through
                                ' LogWebServiceError.
                                If Not blnCampusError Then Functions.ErrorHandler(ex, False)
                                LogWebServiceError(CType(drwCrossListed("ID"), Integer), False, ex.Message)
                                blnCampusError = True
                            End Try
                        Next

                    Catch ex As Exception
                        If Not blnCampusError Then Functions.ErrorHandler(ex, False)
                        LogWebServiceError(CType(drwView("ID"), Integer), False, ex.Message)
                        blnCampusError = True
                    End Try
                Next
                ' A single message after the loop tells the user the local change was kept even
                ' though some campus updates failed.
                If blnCampusError Then
                    MessageBox.Show("Bookings were updated in TELLERA. However an error occurred while attempting to update the " & TELLERASettings.SISTitle & ". See Event Log for details.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
            'End ITA - 5833-

            If Bookings IsNot Nothing Then
                Bookings.Dispose()
            End If

            ' The database work ends here. The PAMUpdate loop below uses only dvwResults and
            ' WebUser, not Cmd.
            Cmd.Dispose()
            Cmd = Nothing
            Parameters = Nothing

            If TelleraCampusService IsNot Nothing Then
                TelleraCampusService.Dispose()
            End If

            ' Update ERS Webservice
            If blnPAMID Then
                ' Call Web Service
                Dim objWU As Configuration.WebUser = Nothing
                ' For each selected booking, the filter looks in dvwResults for the value in cell
                ' index 3 as ID, with Changed nonzero and StatusTypeID other than -12. Only the
                ' first match is sent. The filter is still set on dvwResults after this method
                ' returns.
                For Each BookingRow As DataGridViewRow In dgvChangeRoomBookings.SelectedRows
                    dvwResults.RowFilter = "ID = " & BookingRow.Cells(3).Value & " AND Changed <> 0 AND StatusTypeID <> -12"
                    If dvwResults.Count <> 0 Then
                        Dim ResultRow As DataRowView = dvwResults.Item(0)
                        ' The WebUser is loaded once, from the first matching row's WebUserID. It
                        ' supplies the email address and custom path for every later booking in
                        ' this call.
                        If objWU Is Nothing Then
                            objWU = New Configuration.WebUser
                            objWU.Load(CType(ResultRow("WebUserID"), Integer))
                        End If
                        Dim Update As New PAMUpdate
                        Update.EmailAddress = objWU.EmailAddress
                        Update.CustomPAMPath = objWU.CustomPAMPath
                        Update.PAMID = CType(ResultRow("PAMID"), String)
                        Update.CalendarUID = CType(ResultRow("CalendarUID"), String)
                        Update.ReservationID = CType(ResultRow("ReservationID"), Integer)
                        Update.Room = PAMRoom(CType(ResultRow("Building"), String), CType(ResultRow("BuildingCode"), String), CType(ResultRow("RoomCode"), String), CType(ResultRow("RoomDescription"), String))
                        Update.StartDateTime = CType(ResultRow("TimeEventStart"), Date)
                        Update.EndDateTime = CType(ResultRow("TimeEventEnd"), Date)
                        ' The original and current GMT start are both set from the same
                        ' TimeEventStartGMT value.
                        Update.OriginalGMTStartDateTime = CType(ResultRow("TimeEventStartGMT"), Date)
                        Update.GMTStartDateTime = CType(ResultRow("TimeEventStartGMT"), Date)
                        Update.GMTEndDateTime = CType(ResultRow("TimeEventEndGMT"), Date)
                        Update.Update()
                    End If
                Next
            End If
        Catch Ex As Exception
            ' Any failure outside the inner handlers ends here. Whatever already ran against the
            ' database or the web services is not undone.
            ErrorHandler(Ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Returns True only after the copy runs. It returns False if the user refuses the
    ''' resource-exclusion check, and it also returns False when an exception is handled, because a
    ''' Function that falls through returns its default value. After a successful copy,
    ''' ItemsAddedUpdateERS runs.
    ''' </summary>
    Private Function CopyBookingDetails() As Boolean
        Try
            Dim Cmd As DataAccessComponent = New DataAccessComponent
            Dim Parameters As SqlClient.SqlParameterCollection = Cmd.ParameterCollection
            ' The service-order XML is built again below, because Parameters.Clear removes this
            ' first copy.
            Parameters.Add("@ServiceOrderList", SqlDbType.NVarChar).Value = GetCopyBookingDetailsServiceOrders()
            'Check all destination resources not excluded
            Dim ResourceIDs As New List(Of Integer)
            ' The resources under the selected service orders are collected so they can be checked
            ' for exclusions before anything is copied.
            Dim Reader As DataTableReader = Cmd.ExecuteReader("tellera_RES_ServiceOrderResources", Parameters)
            While Reader.Read()
                ResourceIDs.Add(CType(Reader("ResourceID"), Integer))
            End While
            Reader.Close()
            Reader = Nothing
            ' With no resources found, the exclusion prompt is skipped and the copy goes ahead.
            If ResourceIDs.Count > 0 Then
                If Not AllowResourceExclusions(False, GetCopyBookingDetailsResources(ResourceIDs)) Then
                    Return False
                End If
            End If
            Parameters.Clear()
            Parameters.Add("@BookingList", SqlDbType.NVarChar).Value = GetItems(ItemType.Bookings)
            Parameters.Add("@ServiceOrderList", SqlDbType.NVarChar).Value = GetCopyBookingDetailsServiceOrders()
            ' Here the Boolean is passed directly to the Bit parameter, with no CInt.
            Parameters.Add("@CopyInactive", SqlDbType.Bit).Value = chkCopyBookingDetailsCopyInactive.Checked
            Parameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            Cmd.Execute("tellera_RES_NavigatorTools_CopyBookingDetails", Parameters)
            ItemsAddedUpdateERS()
            'Added copy to all bookings code above
            Return True
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Function

    ''' <summary>
    ''' Builds &lt;ServiceOrders&gt; XML with one ID attribute per selected row of
    ''' dgvCopyBookingDetails. Each ID is read from the cell whose index is the grid's
    ''' ColumnsVisible value.
    ''' </summary>
    Private Function GetCopyBookingDetailsServiceOrders() As String
        Dim Data As New DataSet("ServiceOrders")
        Dim Row As DataRow

        Data.Tables.Add("Data")
        Data.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        For Each DetailRow As DataGridViewRow In dgvCopyBookingDetails.SelectedRows
            Row = Data.Tables("Data").NewRow
            Row("ID") = DetailRow.Cells(dgvCopyBookingDetails.ColumnsVisible).Value
            Data.Tables("Data").Rows.Add(Row)
        Next

        Return Data.GetXml

    End Function
    ''' <summary>
    ''' Writes every integer in the list as a ResourceID attribute, keeping its order and any
    ''' duplicates. For example, {4, 9} gives &lt;Resources&gt;&lt;Data ResourceID="4" /&gt;&lt;Data
    ''' ResourceID="9" /&gt;&lt;/Resources&gt;.
    ''' </summary>
    Private Function GetCopyBookingDetailsResources(ByVal gintResources As List(Of Integer)) As String
        Dim Data As New DataSet("Resources")
        Dim Row As DataRow

        Data.Tables.Add("Data")
        Data.Tables("Data").Columns.Add("ResourceID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        For Each intResource As Integer In gintResources
            Row = Data.Tables("Data").NewRow
            Row("ResourceID") = intResource
            Data.Tables("Data").Rows.Add(Row)
        Next

        Return Data.GetXml

    End Function
    ''' <summary>
    ''' Copies the selected bookings either into a new reservation or, in CopyBookings mode with
    ''' rdoCopyToReservationID checked, into an existing one. It then compares the expected and
    ''' actual booking counts in the resulting reservation.
    ''' </summary>
    Private Sub CopyReservation()
        Try
            Dim Cmd As DataAccessComponent = New DataAccessComponent
            Dim Parameters As SqlClient.SqlParameterCollection = Cmd.ParameterCollection
            Dim Reader As DataTableReader
            'Added for task 71315
            Dim intDestinationReservationBookingCount As Integer
            'End Added for task 71315

            If intToolMode = Tool.CopyBookings AndAlso rdoCopyToReservationID.Checked Then
                'Added for task 71315
                Reader = Cmd.ExecuteReader("SELECT COUNT(tblBooking.ID) AS BookingCount FROM tblBooking WHERE tblBooking.ReservationID = " & numCopyToReservationID.Value)

                ' The destination's booking count is taken before the copy, so the bookings added
                ' by the copy can be told apart from the ones already there.
                If Reader.Read Then
                    intDestinationReservationBookingCount = CType(Reader("BookingCount"), Integer)
                End If
                Reader.Close()
                'End Added for task 71315
            End If

            Parameters.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
            Parameters.Add("@Bookings", SqlDbType.NVarChar).Value = GetItems(ItemType.Bookings)
            Parameters.Add("@StartDate", SqlDbType.DateTime).Value = calCopyReservationDate.DateSelected
            Parameters.Add("@StatusID", SqlDbType.Int).Value = cboCopyReservationNewStatus.SelectedValue

            If calCopyReservationNewStatusReconfirmDate.Enabled Then
                Parameters.Add("@StatusDate", SqlDbType.DateTime).Value = calCopyReservationNewStatusReconfirmDate.DateSelected
            End If

            ' When the conflict status combo is disabled, conflicting bookings get the same status
            ' as the new bookings.
            If cboCopyReservationConflictStatus.Enabled Then
                Parameters.Add("@ConflictStatusID", SqlDbType.Int).Value = cboCopyReservationConflictStatus.SelectedValue
            Else
                Parameters.Add("@ConflictStatusID", SqlDbType.Int).Value = cboCopyReservationNewStatus.SelectedValue
            End If

            If calCopyReservationConflictStatusReconfirmDate.Enabled Then
                Parameters.Add("@ConflictStatusDate", SqlDbType.DateTime).Value = calCopyReservationConflictStatusReconfirmDate.DateSelected
            End If

            Parameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

            Parameters.Add("@BookingDetails", SqlDbType.NVarChar).Value = GetCopyReservationBookingDetails()
            Parameters.Add("@CopyReminders", SqlDbType.Bit).Value = chkCopyReminders.Checked
            Parameters.Add("@CopyComments", SqlDbType.Bit).Value = chkCopyComments.Checked
            Parameters.Add("@CopyUDFs", SqlDbType.Bit).Value = chkCopyUDFs.Checked
            Parameters.Add("@CopyAttachments", SqlDbType.Bit).Value = chkCopyAttachments.Checked
            Parameters.Add("@CopyDrawings", SqlDbType.Bit).Value = chkCopyDrawings.Checked
            Parameters.Add("@CopyInactive", SqlDbType.Bit).Value = chkCopyInactive.Checked
            Parameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID

            ' The destination ID is sent only in the copy-into-existing case. This matches the
            ' condition used for the earlier count.
            If intToolMode = Tool.CopyBookings AndAlso rdoCopyToReservationID.Checked Then
                Parameters.Add("@CopyToReservationID", SqlDbType.Int).Value = numCopyToReservationID.Value
            End If

            ' The output parameter is passed to Execute, so its Value can be read after the
            ' procedure returns.
            Dim NewReservationID As SqlClient.SqlParameter = Parameters.Add("@NewReservationID", SqlDbType.Int)
            NewReservationID.Direction = ParameterDirection.Output

            Cmd.Execute("tellera_RES_NavigatorTools_CopyReservation", Parameters, NewReservationID)
            ' intReservationID is replaced by the procedure's result, so the form's current
            ' reservation becomes that reservation from here on.
            intReservationID = CType(NewReservationID.Value, Integer)


            Reader = Cmd.ExecuteReader("SELECT COUNT(tblBooking.ID) AS BookingCount FROM tblBooking WHERE tblBooking.ReservationID = " & intReservationID)
            If Reader.Read Then
                'Added for task 71315
                If intToolMode = Tool.CopyBookings AndAlso rdoCopyToReservationID.Checked Then
                    ' The count is expected bookings minus actual bookings. For example, a
                    ' destination with 5 bookings, 3 selected rows and 7 bookings after the copy
                    ' gives 5 + 3 - 7 = 1 selected booking not created. In the new-reservation
                    ' case, 4 selected and 4 found gives 0.
                    intCopyReservationBuildingClosuresCount = CInt(intDestinationReservationBookingCount + dgvItems.SelectedRows.Count - Reader("BookingCount"))
                Else
                    intCopyReservationBuildingClosuresCount = CInt(dgvItems.SelectedRows.Count - Reader("BookingCount"))
                End If
                'End Added for task 71315
            End If
            Reader.Close()
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a fixed four-row lookup of date-change choices and returns a view that allows no new
    ''' or deleted rows. Because the sort is by Description, "(no changes)" comes first, since "("
    ''' sorts before letters. It is followed by "Earlier", "Later" and "To Specific Date".
    ''' </summary>
    Private Function DateChangeTypes() As DataView
        Dim Data As New DataTable("Data")
        Dim View As New DataView
        Dim Row As DataRow

        Data.Columns.Add("Description", Type.GetType("System.String"))
        Data.Columns.Add("ID", Type.GetType("System.Int32"))

        ' Row(0) and Row(1) follow the column order above: Description first, then ID.
        Row = Data.NewRow
        Row(0) = "(no changes)"
        Row(1) = DateChangeType.NoChange
        Data.Rows.Add(Row)

        Row = Data.NewRow
        Row(0) = "Reschedule Booking Later"
        Row(1) = DateChangeType.MoveForward
        Data.Rows.Add(Row)

        Row = Data.NewRow
        Row(0) = "Reschedule Booking Earlier"
        Row(1) = DateChangeType.MoveBackward
        Data.Rows.Add(Row)

        Row = Data.NewRow
        Row(0) = "Reschedule Booking To Specific Date"
        Row(1) = DateChangeType.MoveSpecific
        Data.Rows.Add(Row)

        View.Table = Data
        View.Sort = "Description"
        View.AllowNew = False
        View.AllowDelete = False

        Return View

    End Function

    ''' <summary>
    ''' Deletes the details of the selected service orders. ItemsDeletedUpdateERS runs only if the
    ''' procedure did not throw.
    ''' </summary>
    Private Sub DeleteBookingDetails()
        Try
            Dim Cmd As DataAccessComponent = New DataAccessComponent
            Dim Parameters As SqlClient.SqlParameterCollection = Cmd.ParameterCollection

            Parameters.Add("@ServiceOrderList", SqlDbType.NVarChar).Value = GetItems(ItemType.ServiceOrders)
            Parameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            Parameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            Parameters.Add("@Source", SqlDbType.Int).Value = Constants.NotificationSource.GL
            Cmd.Execute("tellera_RES_NavigatorTools_DeleteBookingDetails", Parameters)
            ItemsDeletedUpdateERS()
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the selected service-order detail items. DeleteEmptyCategories is sent as CInt of
    ''' the check box, which reaches SQL as 1 when checked. ItemsDeletedUpdateERS runs only after
    ''' the procedure succeeds.
    ''' </summary>
    Private Sub DeleteItems()
        Try
            Dim Cmd As DataAccessComponent = New DataAccessComponent
            Dim Parameters As SqlClient.SqlParameterCollection = Cmd.ParameterCollection

            Parameters.Add("@ServiceOrderDetailList", SqlDbType.NVarChar).Value = GetItems(ItemType.ServiceOrderDetails)
            Parameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            Parameters.Add("@DeleteEmptyCategories", SqlDbType.Bit).Value = CInt(chkDeleteItemDeleteEmptyCategories.Checked)
            Parameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
            Parameters.Add("@Source", SqlDbType.Int).Value = Constants.NotificationSource.GL
            Cmd.Execute("tellera_RES_NavigatorTools_DeleteBookingDetailItems", Parameters)
            ItemsDeletedUpdateERS()
        Catch Ex As Exception
            ErrorHandler(Ex)
        End Try
    End Sub


#End Region

End Class
