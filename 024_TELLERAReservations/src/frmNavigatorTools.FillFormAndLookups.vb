' Prepares the navigator tools form and runs several of its actions. FillForm applies the user's
' date and time formats and the configured building, room and group titles. It then enables each
' tool's radio button and label from security access, licence keys, the booking lock setting and
' the blnPAMID and blnVCKeepTogether flags. The helper methods turn selected grid rows into XML ID
' lists for stored procedure parameters, open modal pickers and info dialogs, load availability
' conflicts and move bookings. They share form fields such as dvwItems, intToolMode, dsRoomDates,
' dsDates and intReservationID.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls

Partial Class frmNavigatorTools
    Inherits GenericForm

#Region " Private Methods "

    ''' <summary>
    ''' Sets up grids, pickers, captions and tool availability before any tool is chosen, and for
    ''' PAMID reservations loads the service order detail IDs used for room sync. Any exception is
    ''' passed to the shared error handler, and the cursor is reset in Finally so it never stays on
    ''' the wait cursor.
    ''' </summary>
    Private Sub FillForm()

        Try

            Cursor = Cursors.WaitCursor

            ' The attendee grid is editable and shows a new-row placeholder. Setting StandardTab
            ' to False makes Tab move between cells instead of leaving the grid.
            dgvAttendees.ReadOnly = False
            dgvAttendees.RowHeadersVisible = True
            dgvAttendees.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            dgvAttendees.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvAttendees.AllowUserToAddRows = True
            dgvAttendees.StandardTab = False

            ' Both attendee import buttons appear only when the licence keys include Attendees.
            btnImportAttendees.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Attendees)
            btnPrintImportFormat.Visible = Variables.TELLERASettings.LicenseKeys.Contains(LicenseEnums.LicenseKey.Attendees)

            ' The combo is loaded from the time zone list. A user TimeZoneID of -1 leaves the
            ' combo on its default selection.
            cboTimeZone.DataSource = List.TimeZones(-1)
            If Variables.TELLERAUser.TimeZoneID <> -1 Then
                cboTimeZone.SelectedValue = Variables.TELLERAUser.TimeZoneID
            End If

            ' Grids that list individual bookings use the short-plus-day date format, while the
            ' single-date pickers and dgvSelected use the plain short format.
            dgvCopyBookingDetails.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvCopyBookingDetails.TimeFormat = Variables.TELLERAUser.FormatTime

            dgvItems.TimeFormat = Variables.TELLERAUser.FormatTime
            timAddBookingDetailStartTime.TimeFormat = Variables.TELLERAUser.FormatTime
            timAddBookingDetailEndTime.TimeFormat = Variables.TELLERAUser.FormatTime

            calChangeBookingReconfirmDate.DateFormat = Variables.TELLERAUser.FormatDateShort
            calCopyReservationDate.DateFormat = Variables.TELLERAUser.FormatDateShort
            calCopyReservationNewStatusReconfirmDate.DateFormat = Variables.TELLERAUser.FormatDateShort
            calCopyReservationConflictStatusReconfirmDate.DateFormat = Variables.TELLERAUser.FormatDateShort

            dgvChangeRoomTimes.TimeFormat = Variables.TELLERAUser.FormatTime
            dgvChangeRoomBookings.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvSelected.DateFormat = Variables.TELLERAUser.FormatDateShort
            lblLegend.ForeColor = Variables.ExceedsBuildingHoursColor

            dgvConflictDetails.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            dgvConflictDetails.TimeFormat = Variables.TELLERAUser.FormatTime

            ' Captions are built from the configured singular and plural titles, so renaming
            ' buildings, groups or rooms in settings changes this text.
            lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"
            lblCopyBookingDetailsGroupLabel.Text = Variables.TELLERASettings.GroupTitleSingular & ":"
            chkCopyInactive.Text = "Copy Inactive Resources/" & Variables.TELLERASettings.RoomTitlePlural & ":"
            chkCopyBookingDetailsCopyInactive.Text = "Copy Inactive Resources/" & Variables.TELLERASettings.RoomTitlePlural & ":"

            ' dvwItems is tested right after this call, so the count reflects whatever
            ' SetItems(Tool.None) leaves in it.
            SetItems(Tool.None)

            ' With no items, the delete booking detail, add item and delete item tools are always
            ' disabled. If the current mode is one of those tools, blnNoBookingDetails is set. In
            ' None or CopyBookingDetails mode, copy is still evaluated. AddBookingDetails mode
            ' changes nothing here.
            If dvwItems.Count = 0 Then
                Select Case intToolMode
                    Case Tool.DeleteBookingDetails, Tool.AddItem, Tool.DeleteItem
                        blnNoBookingDetails = True
                    Case Tool.None, Tool.CopyBookingDetails
                        ' The same rule applies to every booking detail and item tool: the user
                        ' needs ModifyBookingDetails access and, when CascadeBookingLock is on,
                        ' NavigatorFullAccess as well.
                        rdoCopyBookingDetails.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails]) AndAlso (Not Variables.TELLERASettings.CascadeBookingLock OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.NavigatorFullAccess))
                        lblCopyBookingDetails.Enabled = rdoCopyBookingDetails.Enabled
                    Case Tool.AddBookingDetails
                End Select
                rdoDeleteBookingDetails.Enabled = False
                lblDeleteBookingDetails.Enabled = False
                rdoAddItem.Enabled = False
                lblAddItem.Enabled = False
                rdoDeleteItem.Enabled = False
                lblDeleteItem.Enabled = False
            Else
                ' Example of the shared rule: a user with ModifyBookingDetails but without
                ' NavigatorFullAccess gets these four tools only while CascadeBookingLock is off.
                rdoAddItem.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails]) AndAlso (Not Variables.TELLERASettings.CascadeBookingLock OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.NavigatorFullAccess))
                lblAddItem.Enabled = rdoAddItem.Enabled
                rdoDeleteBookingDetails.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails]) AndAlso (Not Variables.TELLERASettings.CascadeBookingLock OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.NavigatorFullAccess))
                lblDeleteBookingDetails.Enabled = rdoDeleteBookingDetails.Enabled
                rdoDeleteItem.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails]) AndAlso (Not Variables.TELLERASettings.CascadeBookingLock OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.NavigatorFullAccess))
                lblDeleteItem.Enabled = rdoDeleteItem.Enabled
                rdoCopyBookingDetails.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails]) AndAlso (Not Variables.TELLERASettings.CascadeBookingLock OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.NavigatorFullAccess))
                lblCopyBookingDetails.Enabled = rdoCopyBookingDetails.Enabled
            End If

            ' Each label's Enabled mirrors its radio button. Copy bookings and move bookings are
            ' also blocked whenever blnPAMID or blnVCKeepTogether is set.
            rdoCopyReservation.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.CopyReservation)
            lblCopyReservation.Enabled = rdoCopyReservation.Enabled
            rdoCopyBookings.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.CopyReservation) AndAlso Not blnPAMID AndAlso Not blnVCKeepTogether
            lblCopyBookings.Enabled = rdoCopyBookings.Enabled
            rdoChangeBookingDateTime.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.NavigatorFullAccess)
            lblChangeBookingDateTime.Enabled = rdoChangeBookingDateTime.Enabled
            rdoChangeBookingStatus.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.NavigatorFullAccess)
            lblChangeBookingStatus.Enabled = rdoChangeBookingStatus.Enabled
            rdoChangeBookingRooms.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.NavigatorFullAccess)
            lblChangeBookingRooms.Enabled = rdoChangeBookingRooms.Enabled
            rdoChangeBookingMiscelleous.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.ChangeBookingMiscelleous)
            lblChangeBookingMiscellaneous.Enabled = rdoChangeBookingMiscelleous.Enabled
            rdoMoveBookings.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.NavigatorFullAccess) AndAlso Not blnPAMID AndAlso Not blnVCKeepTogether
            lblMoveBookings.Enabled = rdoMoveBookings.Enabled
            rdoAddBookingDetails.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ModifyBookingDetails]) AndAlso (Not Variables.TELLERASettings.CascadeBookingLock OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.NavigatorFullAccess))
            lblAddBookingDetails.Enabled = rdoAddBookingDetails.Enabled

            ' This runs after the access-based settings above, so it overrides them for PAMID
            ' reservations. Only the two radio buttons are changed here, and their labels keep the
            ' state set above.
            If blnPAMID Then ' No rights to copy reservations with PAMIDs
                rdoCopyReservation.Enabled = False
                rdoChangeBookingDateTime.Enabled = False ' No right to change date/times for PAMIDs
            End If

            ' Without SubmitMainStatusChanges the update-reservation-status box is forced
            ' unchecked and locked. Otherwise it starts from the user's
            ' NavigatorChangeStatusUpdateReservation preference.
            If Not Variables.TELLERAUser.SecurityAccess(SecurityProcess.SubmitMainStatusChanges) Then
                chkChangeBookingUpdateReservationStatus.Checked = False
                chkChangeBookingUpdateReservationStatus.Enabled = False
            Else
                chkChangeBookingUpdateReservationStatus.Checked = Variables.TELLERAUser.NavigatorChangeStatusUpdateReservation
            End If

            ' This must come after the count checks above, which still read dvwItems.
            dvwItems = Nothing ' Clear the local variable so it has to be newly requeried everytime...

            rdoRoomSearch.Text = "Search For " & Variables.TELLERASettings.RoomTitlePlural
            rdoSpecificRoom.Text = "Specific " & Variables.TELLERASettings.RoomTitleSingular
            rdoChangeBookingRooms.Text = "Change " & Variables.TELLERASettings.RoomTitlePlural
            lblChangeBookingRooms.Text = "Change " & Variables.TELLERASettings.RoomTitlePlural & " on Bookings."
            lblRoom.Text = Variables.TELLERASettings.RoomTitleSingular & ":"

            ' The hide-old-bookings checkbox shares the handler of the hide-cancelled checkbox, so
            ' changing either one runs the same code.
            AddHandler chkItemsHideOldBookings.CheckedChanged, AddressOf chkItemsHideCancelledBookings_CheckedChanged

            ' This runs only for PAMID reservations, when ExchangeRoomSyncLimit is positive and
            ' the database patch number is at least 201705231. The first result table must contain
            ' a row with LastSODID, or the read throws and the error handler reports it. Every
            ' ServiceOrderDetailID in the second table is appended to ersSODIDs.
            If blnPAMID AndAlso Variables.TELLERASettings.ExchangeRoomSyncLimit > 0 AndAlso DataAccessComponent.PatchNumber >= 201705231 Then
                Dim dac = New DataAccessComponent()
                Dim parameters = dac.ParameterCollection()
                parameters.Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                Dim data = dac.RetrieveDataset("tellera_RES_Reservation_ServiceOrderDetails_ERS", parameters)
                lastSODID = CInt(data.Tables(0).Rows(0)("LastSODID"))
                For Each row As DataRow In data.Tables(1).Rows
                    ersSODIDs.Add(CInt(row("ServiceOrderDetailID")))
                Next
                data.Dispose()
                data = Nothing
                dac.Dispose()
                dac = Nothing
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Fills dsRoomDates with one row per selected booking in dgvChangeRoomBookings. The date comes
    ''' from cell 4 in the user's short format, Room is the placeholder "( )" and RoomID stays null.
    ''' An existing dataset is cleared rather than rebuilt, so repeated calls do not pile up rows.
    ''' The attribute mapping makes GetXml emit each row as a Data element whose values are
    ''' attributes.
    ''' </summary>
    Private Sub GetBestFitDates()

        If dsRoomDates Is Nothing Then
            dsRoomDates = New DataSet("RoomDates")
            dsRoomDates.Tables.Add("Data")
            dsRoomDates.Tables("Data").Columns.Add("Date", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            dsRoomDates.Tables("Data").Columns.Add("Room", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            dsRoomDates.Tables("Data").Columns.Add("RoomID", Type.GetType("System.Int32")).ColumnMapping = MappingType.Attribute
        Else
            dsRoomDates.Clear()
        End If

        Dim datDate As Date
        Dim rowNew As DataRow

        For Each row As DataGridViewRow In dgvChangeRoomBookings.SelectedRows
            datDate = CDate(row.Cells(4).Value)
            rowNew = dsRoomDates.Tables("Data").NewRow
            rowNew("Date") = Format(datDate, Variables.TELLERAUser.FormatDateShort)
            rowNew("Room") = "( )"
            dsRoomDates.Tables("Data").Rows.Add(rowNew)
        Next

    End Sub

    ''' <summary>
    ''' The building ID comes from cell 6 of the selected available-room row, and the dates come
    ''' from cell 4 of each selected booking. If no available row is selected the read fails and the
    ''' error handler reports it. The dialog is modal and is disposed once it closes.
    ''' </summary>
    Private Sub GetBuildingHours()

        Try
            Dim alDates As New ArrayList
            Dim intBuildingID As Integer = CInt(dgvAvailable.RowSelected.Cells(6).Value)
            Dim frmBuildingHours As New frmBuildingHours

            For Each row As DataGridViewRow In dgvChangeRoomBookings.SelectedRows
                alDates.Add(CDate(row.Cells(4).Value))
            Next

            frmBuildingHours.BuildingID = intBuildingID
            frmBuildingHours.Dates = alDates
            frmBuildingHours.ShowDialog(Me)
            frmBuildingHours.Dispose()
            frmBuildingHours = Nothing

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the conflicts for the room selected in dgvConflict across the dates held in dsDates,
    ''' sorted by Date, Start and Room, into dgvConflictDetails.
    ''' </summary>
    Private Sub GetConflictDetails()

        Try

            Dim row As DataGridViewRow = dgvConflict.RowSelected

            Dim dac As New DataAccessComponent
            Dim parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

            ' Both times come from the selected row of dgvChangeRoomTimes and pass through
            ' Functions.TimeOnly. They are sent only when the patch number is at least 201712110.
            Dim startDateTime As DateTime = Functions.TimeOnly(CDate(dgvChangeRoomTimes.RowSelected.Cells(0).Value), True)
            Dim endDateTime As DateTime = Functions.TimeOnly(CDate(dgvChangeRoomTimes.RowSelected.Cells(1).Value), True)

            parameters.Add("@SearchMode", SqlDbType.Int).Value = SearchMethod.ByCriteria
            parameters.Add("@DateList", SqlDbType.NVarChar).Value = dsDates.GetXml

            ' When no conflict row is selected, -9999 is sent as the room ID instead of a cell
            ' value.
            If row Is Nothing Then
                parameters.Add("@RoomID", SqlDbType.Int).Value = -9999
            Else
                parameters.Add("@RoomID", SqlDbType.Int).Value = row.Cells("ID").Value
            End If

            parameters.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID

            If DataAccessComponent.PatchNumber >= 201712110 Then
                parameters.Add("@StartTime", SqlDbType.DateTime).Value = startDateTime
                parameters.Add("@EndTime", SqlDbType.DateTime).Value = endDateTime
            End If

            Dim dvwConflictDetails As DataView = dac.Retrieve("tellera_RES_Availability_Conflicts", "Date, Start, Room", parameters)
            dac.Dispose()
            parameters = Nothing

            dgvConflictDetails.DataSource = dvwConflictDetails

            ' Label the grids title
            dgvConflictDetails.Columns(0).HeaderText = "Date (" & dgvConflictDetails.Rows.Count & ")"
            ' The date column's header carries the grid's row count, so 12 rows gives "Date (12)".
            ' Columns 3, 4 and 6 take the configured building, room and group titles.
            dgvConflictDetails.Columns(3).HeaderText = Variables.TELLERASettings.BuildingTitleSingular
            dgvConflictDetails.Columns(4).HeaderText = Variables.TELLERASettings.RoomTitleSingular
            dgvConflictDetails.Columns(6).HeaderText = Variables.TELLERASettings.GroupTitleSingular

            ' Columns are auto-sized only while ColumnsSaved is false, so a saved layout keeps its
            ' widths.
            If Not dgvConflictDetails.ColumnsSaved Then
                dgvConflictDetails.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvConflictDetails.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvConflictDetails.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvConflictDetails.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The picker is limited to reservations. On OK the chosen ID is written to the text box before
    ''' both Set methods run, in that order. On Cancel the text box keeps its previous value.
    ''' </summary>
    Private Sub GetCopyBookingDetailsReservation()

        Try

            Dim frmReservationOpen As New frmReservationOpen()

            frmReservationOpen.ReservationOnly = True
            If frmReservationOpen.ShowDialog(Me) = DialogResult.OK Then
                txtCopyBookingDetailsReservationID.Text = CStr(frmReservationOpen.ID)
                SetCopyBookingDetailsReservation()
                SetCopyBookingDetailsReservationBookingDetails()
            End If

            frmReservationOpen.Dispose()
            frmReservationOpen = Nothing

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Uses the same reservation-only picker as above, but puts the chosen ID into the numeric box.
    ''' Cancel leaves the box's value unchanged.
    ''' </summary>
    Private Sub GetCopyToReservationID()

        Try

            Dim frmReservationOpen As New frmReservationOpen

            frmReservationOpen.ReservationOnly = True
            If frmReservationOpen.ShowDialog(Me) = DialogResult.OK Then
                numCopyToReservationID.Value = CDbl(frmReservationOpen.ID)
            End If

            frmReservationOpen.Dispose()
            frmReservationOpen = Nothing

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds XML from cell 1 of each selected booking detail row. For example, IDs 5 and 8 produce
    ''' a BookingDetails root with two Data elements whose ID attributes are 5 and 8. If anything
    ''' fails, the error is reported and an empty string is returned.
    ''' </summary>
    Private Function GetCopyReservationBookingDetails() As String

        Try

            Dim row As DataRow
            Dim dsBookingDetails As New DataSet("BookingDetails")

            dsBookingDetails.Tables.Add("Data")
            dsBookingDetails.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            For Each rowSelected As DataGridViewRow In dgvCopyReservationBookingDetails.SelectedRows
                row = dsBookingDetails.Tables("Data").NewRow()
                row("ID") = rowSelected.Cells(1).Value
                dsBookingDetails.Tables("Data").Rows.Add(row)
            Next

            Return dsBookingDetails.GetXml()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
            Return String.Empty
        End Try

    End Function

    ''' <summary>
    ''' The item type chooses both the dataset name, which becomes the XML root, and the grid column
    ''' read for each ID. Bookings read column 9, while service orders and service order details
    ''' read column 8. An unlisted type leaves the ID column at 0. Because there is no Try here,
    ''' exceptions reach the caller, such as the handler in MoveBookings.
    ''' </summary>
    Private Function GetItems(ByVal intType As ItemType) As String

        Dim strCaption As String = String.Empty
        Dim row As DataRow
        Dim intIDColumn As Integer = Nothing

        Select Case intType
            Case ItemType.Bookings
                strCaption = ItemType.Bookings.ToString
                intIDColumn = 9
            Case ItemType.ServiceOrderDetails
                strCaption = ItemType.ServiceOrderDetails.ToString
                intIDColumn = 8
            Case ItemType.ServiceOrders
                strCaption = ItemType.ServiceOrders.ToString
                intIDColumn = 8
        End Select

        Dim dsItems As New DataSet(strCaption)

        dsItems.Tables.Add("Data")
        dsItems.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

        For Each rowSelected As DataGridViewRow In dgvItems.SelectedRows
            row = dsItems.Tables("Data").NewRow()
            row("ID") = rowSelected.Cells(intIDColumn).Value
            dsItems.Tables("Data").Rows.Add(row)
        Next

        Return dsItems.GetXml()

    End Function

    ''' <summary>
    ''' The room ID is read from the ID column of the selected available-room row, then the room
    ''' info dialog opens modally and is disposed when it closes.
    ''' </summary>
    Private Sub GetRoomInfo()

        Try

            Dim intRoomID As Integer = CInt(dgvAvailable.RowSelected.Cells("ID").Value)

            Dim frmRoomInfo As New frmRoomInfo(intRoomID)
            frmRoomInfo.ShowDialog(Me)
            frmRoomInfo.Dispose()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Sub MoveBookings()

        Dim dac As DataAccessComponent = Nothing

        Try

            dac = New DataAccessComponent
            Dim parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim reservationID As SqlClient.SqlParameter = Nothing

            parameters.Add("@Bookings", SqlDbType.NVarChar).Value = GetItems(ItemType.Bookings)
            parameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            ' The reservation ID parameter is both input and output. When the existing-reservation
            ' option is checked it sends the ID from the text box, for example 1234, and otherwise
            ' it sends 0. The value left in the parameter after execution is what intReservationID
            ' receives.
            reservationID = parameters.Add("@NewReservationID", SqlDbType.Int)
            If rdoMoveBookingsExistingReservation.Checked Then
                ' The raw text is assigned and converted to an integer only when the command runs.
                ' Non-numeric text raises an exception there, which the Catch below reports, and
                ' intReservationID is left unchanged.
                reservationID.Value = txtMoveBookingExistingReservation.Text
            Else
                reservationID.Value = 0
            End If
            reservationID.Direction = ParameterDirection.InputOutput
            dac.Execute("tellera_RES_NavigatorTools_MoveBookings", parameters, reservationID)

            intReservationID = CInt(reservationID.Value)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            If dac IsNot Nothing Then
                dac.Dispose()
            End If
        End Try

    End Sub

#End Region

End Class
