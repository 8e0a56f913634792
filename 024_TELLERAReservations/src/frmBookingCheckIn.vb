''' <summary>
''' Lets the user choose a building, area or view plus floor, room, group type, room type, event
''' type and a date range, then loads the matching bookings from a stored procedure into a grid
''' where they can be checked in, ended early, opened, printed or exported to Excel. On load the
''' filter combos are filled from the user's saved check-in defaults, and on closing the chosen
''' building, view type, floor, group type and room type are written back to the same user settings
''' so they come back the next time. Changing the building runs through SetBuildingLabel, SetFloors
''' and SetRooms in turn. Check In and End Now act on every selected grid row, then call
''' FillBookings to requery and reselect the affected bookings by ID, so the refresh only happens if
''' FillBookings' filter checks still pass. Button availability is worked out again from the
''' highlighted row each time the grid selection changes.
''' </summary>
Public Class frmBookingCheckIn
#Region "Event Methods"
#Region "Close Button"
    ''' <summary>
    ''' Closing raises FormClosing, which saves the current filter choices as the user's check-in
    ''' defaults.
    ''' </summary>
    Private Sub btnCloseBookings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCloseBookings.Click
        Me.Close()
    End Sub
#End Region
#Region "Display Button"
    ''' <summary>
    ''' Requeries the grid with the current filters; FillBookings does its own validation and
    ''' reports problems through the error handler.
    ''' </summary>
    Private Sub btnDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay.Click
        FillBookings()
    End Sub
#End Region
#Region "Form"
    ''' <summary>
    ''' Set on the first activation so that focus is moved to the start date only once, not each
    ''' time the form is reactivated.
    ''' </summary>
    Private _activated As Boolean
    Private Sub frmBookingCheckIn_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If Not _activated Then
                _activated = True
                calStartDate.Focus()

            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub frmBookingCheckIn_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        Try
            ' The building and its view type are always saved, while floor, group type and room
            ' type are saved only when a real value is chosen, so an unchosen combo keeps the
            ' previously stored default.
            Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusBuildingID = CInt(cboBuilding.SelectedValue)
			Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusBuildingViewType = cboBuilding.BuildingViewType
            If cboFloor.CheckValueSelected <> Common.Constants.EMSIDNothing Then Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusFloorID = CInt(cboFloor.SelectedValue)
            If cboGroupType.CheckValueSelected <> Common.Constants.EMSIDNothing Then Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusGroupTypeID = CInt(cboGroupType.SelectedValue)
            If cboRoomType.CheckValueSelected <> Common.Constants.EMSIDNothing Then Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusRoomTypeID = CInt(cboRoomType.SelectedValue)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' All combo lists, saved defaults, date formats and labels are set up before the form is
    ''' shown.
    ''' </summary>
    Private Sub frmBookingCheckIn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub
#End Region
#Region "Check In Button"
    Private Sub btnCheckIn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCheckIn.Click
        CheckIn()
    End Sub
#End Region
#Region "End Now Button"
    Private Sub btnEndNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEndNow.Click
        EndNow()
    End Sub
#End Region
#Region "Building Combo Box"
    ''' <summary>
    ''' The label goes first because it depends only on the view type; floors and rooms are then
    ''' reloaded for the newly selected building value.
    ''' </summary>
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        SetBuildingLabel()
        SetFloors()
        SetRooms()
    End Sub
#End Region
#Region "Reservation Grid"
    ''' <summary>
    ''' Keeps Go To, End Now and Check In in step with the highlighted row.
    ''' </summary>
    Private Sub dgvBookings_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBookings.SelectionChanged
        SetBookingButtons()
    End Sub
    ''' <summary>
    ''' Also wired to double-clicking the grid, so a double-click opens the booking just like the
    ''' button does.
    ''' </summary>
    Private Sub btnGoToBookings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGoToBookings.Click, dgvBookings.DoubleClick
        GoToBooking()
    End Sub
#End Region
#Region "Print Button"
    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        PrintList("Booking Check In", dgvBookings)
    End Sub
#End Region
#Region "Export Button"
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportList()
    End Sub
#End Region
#End Region
#Region "Methods"
    Private Sub CheckIn()
        'Procedure to CheckIn Bookings

        Try
            ' The buttons stay enabled when nothing is highlighted, so this check is what reports
            ' an empty selection.
            If dgvBookings.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Global.TELLERA.Common.Globals.Variables.TELLERAException)

            Cursor.Current = Cursors.WaitCursor

            Dim dac As New TELLERA.Common.DataAccessComponent
            Dim sp As SqlClient.SqlParameterCollection = dac.ParameterCollection()
            Dim bookingIDs As New List(Of Integer)

            ' Each selected row is checked in by its own stored procedure call, reusing one
            ' parameter collection cleared on each pass; if a call fails, the rows already done
            ' stay checked in and the grid is not refreshed.
            For Each itemRow As DataGridViewRow In dgvBookings.SelectedRows
                bookingIDs.Add(CInt(itemRow.Cells("Booking ID").Value))
                sp.Clear()
                sp.Add("@BookingID", SqlDbType.Int).Value = itemRow.Cells("Booking ID").Value
                sp.Add("@User", SqlDbType.NVarChar).Value = Global.TELLERA.Common.Globals.Variables.TELLERAUser.UserName
                dac.Execute("tellera_RES_Booking_CheckIn", sp)
            Next

            ' Requerying rebuilds the grid and loses the selection, so the saved IDs are used
            ' afterwards to highlight the same bookings again.
            FillBookings()

            For Each i As Integer In bookingIDs
                dgvBookings.SelectItem(i)
            Next

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub FillForm()
        'Procedure to populate form controls

        Try
            Dim dvLoad As DataView

            ' Keeps one connection open across the several list loads below; it is switched off
            ' again after the lists are loaded, and in the Catch block if any load fails.
            TELLERA.Common.DataAccessComponent.PersistConnection = True

            'Set Room List
            SetRooms()

            'get bound lists
            Dim dvBuildings As DataView = Common.List.Buildings(False, False, Global.TELLERA.Common.Globals.Variables.TELLERAUser.ID)
            Dim dvAreas As DataView = Common.List.Areas(Global.TELLERA.Common.Globals.Variables.TELLERAUser.ID, True)
            Dim dvViews As DataView = Common.List.Views(False, Global.TELLERA.Common.Globals.Variables.TELLERAUser.ID, False, True)

            ' The list that matches the saved view type is copied into a new DataView with the
            ' same filter and sort, so the combo's DataSource is a separate view from the three
            ' lists handed to the combo for switching view types.
            Select Case Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusBuildingViewType
                Case Common.Constants.BuildingViewType.Areas
                    dvLoad = New DataView(dvAreas.Table)
                    dvLoad.RowFilter = dvAreas.RowFilter
                    dvLoad.Sort = dvAreas.Sort
                    Exit Select
                Case Common.Constants.BuildingViewType.Buildings
                    dvLoad = New DataView(dvBuildings.Table)
                    dvLoad.RowFilter = dvBuildings.RowFilter
                    dvLoad.Sort = dvBuildings.Sort
                    Exit Select
                Case Common.Constants.BuildingViewType.Views
                    dvLoad = New DataView(dvViews.Table)
                    dvLoad.RowFilter = dvViews.RowFilter
                    dvLoad.Sort = dvViews.Sort
                    Exit Select
            End Select

            cboBuilding.DataSource = dvLoad
			cboBuilding.Buildings = dvBuildings
			cboBuilding.Areas = dvAreas
			cboBuilding.Views = dvViews

			' Set after the three lists are assigned, so the combo already holds the data for
			' every view type.
			cboBuilding.BuildingViewType = Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusBuildingViewType
            'check for a selected building or view
            If Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusBuildingID <> 0 Then 'a previous default buildings/views is set
                ' Restores the building, area or view the user last left the form on.
                cboBuilding.SelectedValue = Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusBuildingID
            Else
                ' With no saved choice (ID 0) the list is opened to prompt the user to choose one
                ' first.
                cboBuilding.DroppedDown = True
            End If
            SetBuildingLabel()
            ' Floors are loaded for whichever building ended up selected just above.
            cboFloor.DataSource = Common.List.Floors(True, True, CInt(cboBuilding.SelectedValue))

            cboGroupType.DataSource = Common.List.GroupTypes(True, True)
            cboRoomType.DataSource = Common.List.RoomTypes(True, True)
            cboEventType.DataSource = Common.List.EventTypes(True, True, True, False)

            ' Connection persistence ends once all list loads are done; only selections and
            ' formatting follow.
            TELLERA.Common.DataAccessComponent.PersistConnection = False

            'Set combo box defaults
            cboFloor.SelectedValue = Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusFloorID
            ' These defaults are the values saved by FormClosing, applied now that each combo has
            ' its list.
            cboGroupType.SelectedValue = Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusGroupTypeID
            cboRoomType.SelectedValue = Global.TELLERA.Common.Globals.Variables.TELLERAUser.CheckInStatusRoomTypeID

            'Set dates
            calStartDate.DateFormat = Global.TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            calEndDate.DateFormat = Global.TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            ' Both dates start on the same day, so the first query covers a single day.
            calStartDate.DateSelected = Common.Functions.GetTodayOffSet
            calEndDate.DateSelected = Common.Functions.GetTodayOffSet

            'Set Labels
            lblGroupType.Text = Global.TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type:"
            lblRoomType.Text = Global.TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type:"
            lblRoom.Text = Global.TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & ":"

            dgvBookings.DateFormat = Global.TELLERA.Common.Globals.Variables.TELLERAUser.FormatDateShortPlusDay
            dgvBookings.TimeFormat = Global.TELLERA.Common.Globals.Variables.TELLERAUser.FormatTime
            ' The ID column is taken to be the last visible column.
            dgvBookings.IDColumn = dgvBookings.ColumnsVisible - 1

            ' Column 5 is hidden unless the system is configured for multiple time zones.
            If Not Global.TELLERA.Common.Globals.Variables.TELLERASettings.MultipleTimeZones Then dgvBookings.HiddenColumns.Add(5)

        Catch ex As Exception
            TELLERA.Common.DataAccessComponent.PersistConnection = False
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub FillBookings()

        Try
            ' Checks run in a fixed order (floor, room, group type, event type, room type, dates);
            ' the first failure focuses its control and throws, so only one message is shown at a
            ' time and nothing is queried.
            If cboFloor.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboFloor.Focus()
                Throw New Exception("Floor is required.", Global.TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            If cboRoom.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboRoom.Focus()
                Throw New Exception(Global.TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " is required.", Global.TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            If cboGroupType.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboGroupType.Focus()
                Throw New Exception(Global.TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type is required.", Global.TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            If cboEventType.CheckValueSelected() = Common.Constants.EMSIDNothing Then
                cboEventType.Focus()
                Throw New Exception("Event Type is required.", Global.TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            If cboRoomType.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboRoomType.Focus()
                Throw New Exception(Global.TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular & " Type is required.", Global.TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            ' An end date before the start date is moved up to it, e.g. start 10 March and end 8
            ' March becomes 10 March to 10 March, rather than being reported as an error.
            If calEndDate.DateSelected < calStartDate.DateSelected Then calEndDate.DateSelected = calStartDate.DateSelected

            ' This runs after the clamp, so a missing start date is still caught even though the
            ' end date may have been changed.
            If calStartDate.DateSelected = Date.MinValue Then
                calStartDate.Focus()
                Throw New Exception("Start Date is required.", Global.TELLERA.Common.Globals.Variables.TELLERAException)
            End If

            Cursor.Current = Cursors.WaitCursor

            Dim dac As New TELLERA.Common.DataAccessComponent
            Dim sp As SqlClient.SqlParameterCollection = dac.ParameterCollection()
            ' An empty where clause is passed to Retrieve, so the filtering comes from the stored
            ' procedure parameters and the RowFilter below.
            Dim where As String = String.Empty

            sp.Add("@BuildingID", SqlDbType.Int).Value = cboBuilding.SelectedValue
            sp.Add("@FloorID", SqlDbType.Int).Value = cboFloor.SelectedValue
            sp.Add("@GroupTypeID", SqlDbType.Int).Value = cboGroupType.SelectedValue
            sp.Add("@RoomTypeID", SqlDbType.Int).Value = cboRoomType.SelectedValue
            sp.Add("@EventTypeID", SqlDbType.Int).Value = cboEventType.SelectedValue
            sp.Add("@UserID", SqlDbType.Int).Value = Global.TELLERA.Common.Globals.Variables.TELLERAUser.ID
            sp.Add("@StartDate", SqlDbType.DateTime).Value = calStartDate.DateSelected
            sp.Add("@EndDate", SqlDbType.DateTime).Value = calEndDate.DateSelected
            'If room is not set to ALL
            If cboRoom.SelectedValue <> -1 Then
                ' When the room is -1, @RoomID is not added at all, so the procedure gets no room
                ' parameter.
                sp.Add("@RoomID", SqlDbType.Int).Value = cboRoom.SelectedValue
            End If
            If txtGroupName.Text <> String.Empty Then
                ' User asterisks become SQL wildcards, the text is trimmed and a trailing % is
                ' added, so " Jo*n " becomes "Jo%n%"; text made only of spaces passes the empty
                ' check and becomes "%".
                sp.Add("@GroupName", SqlDbType.NVarChar).Value = txtGroupName.Text.Replace("*", "%").Trim() & "%"
            End If

            ' Results are sorted by date, reservation start, reservation end, then room.
            Dim dv As DataView = dac.Retrieve("tellera_RES_CheckInBookings", "[Date], [Res Start], [Res End], Room", where, sp)
            ' Rows the user cannot view are always filtered out; the not-checked-in option adds to
            ' this filter and does not replace it.
            dv.RowFilter = "RoomViewable <> 0"
            If chkNotCheckedInOnly.Checked Then
                dv.RowFilter += " AND CheckedIn = 0"
            End If

            dgvBookings.DataSource = dv
            ' The headers use column positions 6, 7 and 9, so they rely on the column order
            ' returned by the procedure.
            dgvBookings.Columns(6).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular
            dgvBookings.Columns(7).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.RoomTitleSingular
            dgvBookings.Columns(9).HeaderText = TELLERA.Common.Globals.Variables.TELLERASettings.GroupTitleSingular

            ' Widths are auto-sized only when the grid has no saved column layout, so a saved
            ' layout is not overwritten.
            If Not dgvBookings.ColumnsSaved Then
                dgvBookings.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBookings.AutoResizeColumn(9, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If


        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub SetBuildingLabel()
        'Procedure to set the building label
        Try
            ' Any view type other than these three leaves the label unchanged.
            Select Case cboBuilding.BuildingViewType
                Case Common.Constants.BuildingViewType.Areas
                    lblBuilding.Text = Global.TELLERA.Common.Globals.Variables.TELLERASettings.AreaTitleSingular & ":"
                Case Common.Constants.BuildingViewType.Buildings
                    lblBuilding.Text = Global.TELLERA.Common.Globals.Variables.TELLERASettings.BuildingTitleSingular & ":"
                Case Common.Constants.BuildingViewType.Views
                    lblBuilding.Text = "View:"
            End Select
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub SetFloors()
        'Procedure to set the Floor Combo Box
        Dim floorID As Integer
        Try
            ' The current floor is read before the list is reloaded so it can be kept if the new
            ' building still has it; otherwise the selection falls back to -1.
            floorID = cboFloor.SelectedValue
            cboFloor.DataSource = Common.List.Floors(False, True, CInt(cboBuilding.SelectedValue))
            cboFloor.SelectedValue = floorID
            If cboFloor.CheckValueSelected = Common.Constants.EMSIDNothing Then
                cboFloor.SelectedValue = -1
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
	Private Sub SetRooms()
		'Procedure to set the Room Combo Box
		Try
            ' Rooms always reset to -1 after a building change, unlike floors, which try to keep
            ' the prior selection.
            cboRoom.DataSource = Common.List.Rooms(cboBuilding.SelectedValue, True, False, True)
			cboRoom.SelectedValue = -1
		Catch ex As Exception
			Common.Globals.Functions.ErrorHandler(ex)
		End Try
	End Sub
    Private Sub SetBookingButtons()
        'Procedure to set the End Now and Go To buttons
        Try
            ' With nothing highlighted all three buttons are enabled, and each action then reports
            ' that a row must be selected.
            If dgvBookings.RowSelected Is Nothing Then
                btnGoToBookings.Enabled = True  'Go to bookings
                btnEndNow.Enabled = True    'End Now button
                btnCheckIn.Enabled = True   'Check In button
            Else
                With dgvBookings.RowSelected
                    ' Check In and End Now share this test: the date must not be locked, the user
                    ' needs check-in permission, the booking must not be invoiced, room and status
                    ' access must be non-zero, and it must not be cross-listed under a parent
                    ' booking. Only the highlighted row is tested, although the actions apply to
                    ' every selected row.
                    Dim securityAccess As Boolean = (Not Common.Globals.Functions.DateIsLocked(CDate(.Cells("Date").Value)) _
                    AndAlso Global.TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.[CheckInBooking]) _
                    AndAlso .Cells("Invoiced").Value = Convert.ToInt32(False) _
                    AndAlso .Cells("RoomAccess").Value <> 0 _
                    AndAlso .Cells("StatusAccess").Value <> 0 _
                    AndAlso .Cells("ParentCrossListBookingID").Value = 0) ' if this is a crosslisted booking, do not allow the check in button to be activated
                    ' Go To depends only on the user's bookings permission, not on the row's own
                    ' state.
                    btnGoToBookings.Enabled = Global.TELLERA.Common.Globals.Variables.TELLERAUser.SecurityAccess(Common.Constants.SecurityProcess.AccessBookings) 'Go to bookings
                    ' End Now also needs the booking to have started, to end more than one minute
                    ' from now in UTC, and to have its event end equal to its booking end time.
                    btnEndNow.Enabled = (securityAccess _
                    AndAlso .Cells("GMTStartTime").Value < Date.UtcNow _
                    AndAlso .Cells("GMTEndTime").Value > Date.UtcNow.AddMinutes(1) _
                    AndAlso .Cells("GMTEventEnd").Value = .Cells("GMTEndTime").Value) 'End Now button
                    ' Check In is also blocked once the row is already checked in.
                    btnCheckIn.Enabled = (securityAccess AndAlso Not .Cells("CheckedIn").Value) 'Check In button
                End With
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub EndNow()
        'Procedure to End Bookings

        Try
            If dgvBookings.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Global.TELLERA.Common.Globals.Variables.TELLERAException)

            ' Every selected booking is loaded and checked before the confirmation prompt, so one
            ' booking that has not started or has already ended cancels the whole action before
            ' anything is saved.
            Dim items As New List(Of Booking)
            Dim bookingItem As Booking
            Dim dtNow As DateTime = DateTime.Now
            Dim utcNow As DateTime = dtNow.ToUniversalTime()

            'Load booking objects
            For Each itemRow As DataGridViewRow In dgvBookings.SelectedRows
                bookingItem = New Booking
                bookingItem.Load(CInt(itemRow.Cells("Booking ID").Value))
                If bookingItem.GMTStartTime() >= utcNow Then Throw New Exception("One or more selected Bookings have not started yet.", Global.TELLERA.Common.Globals.Variables.TELLERAException)
                If bookingItem.GMTEndTime() <= utcNow Then Throw New Exception("One or more selected Bookings have already ended.", Global.TELLERA.Common.Globals.Variables.TELLERAException)
                items.Add(bookingItem)
            Next

            ' No is the default button, so pressing Enter does not end the bookings.
            If MessageBox.Show("The selected Bookings will end immediately. Is it OK to continue?", "End Now", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub

            Cursor.Current = Cursors.WaitCursor

            Dim gmtEndTime As Date
            Dim timeBookingEnd As Date
            Dim timeEventEnd As Date
            Dim recurrenceEnd As Date
            Dim minutesOver As Integer
            Dim bookingLenth As Integer
            For Each bookingItem In items
                gmtEndTime = bookingItem.GMTEndTime
                timeBookingEnd = bookingItem.TimeBookingEnd
                timeEventEnd = bookingItem.TimeEventEnd
                ' bookingLenth is the number of minutes from event end to booking end, and
                ' recurrenceEnd is the GMT end minus that time, meaning the event end in GMT.
                ' Example: event 10:00-12:00, booking end 12:30, GMT end 17:30 gives 30 minutes
                ' and 17:00.
                recurrenceEnd = gmtEndTime.AddMinutes((-1 * DateDiff(DateInterval.Minute, timeEventEnd, timeBookingEnd)))
                ' Negative while the event end is still ahead: with recurrenceEnd 17:00 and UTC
                ' now 16:15, minutesOver is -45.
                minutesOver = DateDiff(DateInterval.Minute, recurrenceEnd, utcNow)
                bookingLenth = DateDiff(DateInterval.Minute, timeEventEnd, timeBookingEnd)
                ' This left side equals recurrenceEnd, so the event end is only changed when it is
                ' still in the future; a booking in its trailing time after the event is saved
                ' with its times unchanged.
                If (gmtEndTime.AddMinutes(DateDiff(DateInterval.Minute, timeBookingEnd, timeEventEnd))) > utcNow Then
                    ' Moving the end back would put it at or before the event start when the
                    ' booking started early, e.g. booking from 09:30, event from 10:00, now 09:45
                    ' local; the event is then cut to one minute and ends at 10:01.
                    If timeEventEnd.AddMinutes(minutesOver) <= bookingItem.TimeEventStart Then
                        dtNow = bookingItem.TimeEventStart
                        timeEventEnd = dtNow.AddMinutes(1)
                    Else
                        ' In the main example the event end moves from 12:00 to 11:15, the local
                        ' time that matches UTC now.
                        timeEventEnd = timeEventEnd.AddMinutes(minutesOver)
                    End If

                End If
                If bookingLenth = 0 Then
                    ' With no trailing time the booking end moves together with the event end;
                    ' otherwise the booking end (12:30 in the example) stays as it was.
                    bookingItem.TimeBookingEnd = timeEventEnd
                End If

                bookingItem.TimeEventEnd = timeEventEnd
                bookingItem.Save(True)
            Next

            ' Same refresh and reselect pattern as CheckIn, using the IDs of the saved Booking
            ' objects.
            FillBookings()
            For Each book As Booking In items
                dgvBookings.SelectItem(book.ID)
            Next

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub
    Private Sub GoToBooking()
        'Procedure to Go to selected booking

        Try
            If dgvBookings.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Global.TELLERA.Common.Globals.Variables.TELLERAException)

            With dgvBookings.RowSelected
                ' Uses only the highlighted row and assumes the MDI parent is a BaseForm, which
                ' opens a navigator on that reservation and booking.
                DirectCast(MdiParent, Common.BaseObjects.BaseForm).NewNavigator(CInt(.Cells("ReservationID").Value), CInt(.Cells("Booking ID").Value))
            End With

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub ExportList()

        Try
            ' Exports the grid as it currently appears, under the same title used when printing.
            Common.BaseObjects.Functions.OutputToExcel(dgvBookings, "Booking Check In")

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
#End Region
End Class
