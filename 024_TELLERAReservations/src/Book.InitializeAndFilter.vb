' Builds the room, booking and building-hour data behind the booking grid, applies the user's room
' filters, maps times onto interval ticks and rebuilds the temporary booking and room panels.
' GetBookData is the central load: it calls Bookings, collects the booked room IDs into gintRooms
' when an available-only or booked-only filter is on, and calls Rooms again only when the building
' changed or blnRefreshRoomData is set. FilterRooms and ResetRoomFilter change the shared filter
' fields (blnRoomsFiltered, intFloorID, blnCapacity and the rest), decide whether rooms must be
' reloaded, and then call FillBook. InitializeBook sets the view and its sizes through
' InitializeBookVariables before choosing date and building, then leaves the first load to
' tmrInitialLoad.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Helpers

Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

#Region " Declarations "

    'Room Filter variables

#End Region

#Region " Functions "
    ''' <summary>
    ''' Sends the building, user, display and filter settings to the tellera_RES_Book_Rooms
    ''' procedure and returns its rows as a view. GetBookData keeps that view's RowFilter as the
    ''' base room filter.
    ''' </summary>
    Private Function Rooms() As DataView
        Dim dacRooms As New DataAccessComponent
        Dim cmdParameters As SqlParameterCollection = dacRooms.ParameterCollection

        ' With no buildings loaded, SelectedValue cannot be used, so building 0 is sent.
        If mcbBuilding.DataSource.Count = 0 Then
            cmdParameters.Add("@BuildingID", SqlDbType.Int).Value = 0
        Else
            cmdParameters.Add("@BuildingID", SqlDbType.Int).Value = mcbBuilding.SelectedValue
        End If
        cmdParameters.Add("@UserID", SqlDbType.Int).Value = TELLERAUser.ID
        cmdParameters.Add("@NumberOfRecords", SqlDbType.Int).Value = TELLERAUser.BookMaxRooms
        cmdParameters.Add("@BookRoomDisplay", SqlDbType.Int).Value = TELLERAUser.BookRoomDisplay
        cmdParameters.Add("@AcademicOnly", SqlDbType.Bit).Value = blnAcademicOnly
        cmdParameters.Add("@GroupingID", SqlDbType.Int).Value = intRoomTypeID
        cmdParameters.Add("@FloorID", SqlDbType.Int).Value = intFloorID

        ' gintRooms must already hold the booked room IDs, which GetBookData collects just before
        ' it calls this. The same list is sent for both filters; @Exclude is 1 for available-only
        ' and 0 when only booked-only is set.
        If blnAvailableOnly OrElse blnBookedOnly Then
            cmdParameters.Add("@RoomsList", SqlDbType.Xml).Value = GetIDsXML(gintRooms, "Rooms")
            cmdParameters.Add("@Exclude", SqlDbType.Bit).Value = blnAvailableOnly
        End If

        Return dacRooms.Retrieve("tellera_RES_Book_Rooms", cmdParameters)
    End Function

    Private Sub GetBookData()
        ' Keeps one connection open across the Bookings, Rooms and BuildingHours calls below. It
        ' is cleared at the end.
        DataAccessComponent.PersistConnection = True

        dvwBookings = Bookings()

        If blnRoomsFiltered Then
            If blnAvailableOnly OrElse blnBookedOnly Then
                ' The list is rebuilt on each load, so rooms booked under an earlier date range
                ' drop out.
                gintRooms.Clear()

                ' Daily view cuts off at the end date plus the day start hour; other views use the
                ' whole end day. Example: end date at midnight and intDayStartHour 7 keeps
                ' bookings that start before 07:00 on the end date.
                If intView = BookView.Daily Then
                    dvwBookings.RowFilter = "DisplayTimeBookingStart < '" & dteEndDate.AddHours(intDayStartHour) & "'"
                Else
                    dvwBookings.RowFilter = "DisplayTimeBookingStart < '" & dteEndDate.AddHours(24) & "'"
                End If

                ' Adds each AssociatedRoomID once, however many bookings the room has.
                For Each drvBooking As DataRowView In dvwBookings
                    If Not gintRooms.Contains(CInt(drvBooking("AssociatedRoomID"))) Then
                        gintRooms.Add(CInt(drvBooking("AssociatedRoomID")))
                    End If
                Next
            End If
        End If

        ' Rooms are queried only when the combo's building differs from intBuildingID or a filter
        ' change asked for a refresh. Otherwise the loaded view is reused with only its filter
        ' rebuilt.
        If Not intBuildingID = mcbBuilding.SelectedValue OrElse blnRefreshRoomData Then
            blnRefreshRoomData = False
            dvwRooms = Rooms()
            ' The filter returned with the query becomes the base that every later call restores.
            strRoomFilter = dvwRooms.RowFilter

            ' Sorts by building code or description, then SeqNo, then room number or description,
            ' following the user's display settings.
            If TELLERAUser.BookRoomDisplay = RoomDisplay.RoomNumber Then
                If TELLERAUser.BookBuildingDisplay = BuildingDisplay.BuildingCode Then
                    dvwRooms.Sort = "BuildingCode, SeqNo, Room"
                Else
                    dvwRooms.Sort = "BuildingDescription, SeqNo, Room"
                End If
            Else
                If TELLERAUser.BookBuildingDisplay = BuildingDisplay.BuildingCode Then
                    dvwRooms.Sort = "BuildingCode, SeqNo, Description"
                Else
                    dvwRooms.Sort = "BuildingDescription, SeqNo, Description"
                End If
            End If
        End If

        ' Restoring the base filter first stops repeated calls from stacking the same AND clauses.
        dvwRooms.RowFilter = strRoomFilter

        If blnRoomsFiltered Then
            ' Specific-room selection wins: the capacity clause is added only when no rooms were
            ' picked by hand.
            If blnRoomsFilteredSpecific Then
                If dvwRooms.RowFilter = String.Empty Then
                    dvwRooms.RowFilter = "Selected <> 0"
                Else
                    dvwRooms.RowFilter &= " AND Selected <> 0"
                End If
            ElseIf blnCapacity Then
                If dvwRooms.RowFilter = String.Empty Then
                    ' Example: intCapacityValue 30 keeps rooms whose MinCapacity is at most 30 and
                    ' whose Capacity is at least 30.
                    dvwRooms.RowFilter = "MinCapacity <= " & intCapacityValue & " AND Capacity >= " & intCapacityValue
                Else
                    dvwRooms.RowFilter &= " AND MinCapacity <= " & intCapacityValue & " AND Capacity >= " & intCapacityValue
                End If
            End If
        End If

        ' Building hours are reloaded on every call, whether or not rooms were reloaded.
        dvwBuildingHours = BuildingHours()

        blnRefreshBookingsRequired = False
        DataAccessComponent.PersistConnection = False
    End Sub

    ''' <summary>
    ''' Opens the room filter dialog with the current rooms, base filter and settings. On OK it
    ''' copies the choices back, works out the refresh and filter flags, and redraws the grid.
    ''' </summary>
    Private Sub FilterRooms()
        Try
            Dim frmBookRoomFilter As New frmBookRoomFilter(dvwRooms, strRoomFilter)
            frmBookRoomFilter.BuildingID = mcbBuilding.SelectedValue
            frmBookRoomFilter.ViewType = mcbBuilding.BuildingViewType
            frmBookRoomFilter.FloorID = intFloorID
            frmBookRoomFilter.RoomTypeID = intRoomTypeID
            frmBookRoomFilter.FilterSpecificRoom = blnRoomsFilteredSpecific
            frmBookRoomFilter.AvailableOnly = blnAvailableOnly
            frmBookRoomFilter.BookedOnly = blnBookedOnly
            frmBookRoomFilter.AcademicOnly = blnAcademicOnly
            frmBookRoomFilter.Capacity = blnCapacity
            frmBookRoomFilter.CapacityValue = intCapacityValue

            ' On Cancel nothing changes and the dialog is only disposed.
            If frmBookRoomFilter.ShowDialog(ParentForm.MdiParent) = DialogResult.OK Then
                ' Rebuilds the building list for the chosen view type before selecting the
                ' building, so that the building is in the list.
                SetBuildings(frmBookRoomFilter.ViewType)
                mcbBuilding.BuildingViewType = frmBookRoomFilter.ViewType
                mcbBuilding.SelectedValue = frmBookRoomFilter.BuildingID
                blnRedrawRooms = True
                blnRoomsFilteredSpecific = frmBookRoomFilter.FilterSpecificRoom
                intFloorID = frmBookRoomFilter.FloorID
                intRoomTypeID = frmBookRoomFilter.RoomTypeID
                blnAvailableOnly = frmBookRoomFilter.AvailableOnly
                blnBookedOnly = frmBookRoomFilter.BookedOnly
                blnAcademicOnly = frmBookRoomFilter.AcademicOnly
                blnCapacity = frmBookRoomFilter.Capacity
                intCapacityValue = frmBookRoomFilter.CapacityValue

                ' A specific-room filter works on the Selected column of rows already loaded, so
                ' no reload is needed. Every other filter needs the server query again.
                blnRefreshRoomData = Not frmBookRoomFilter.FilterSpecificRoom

                ' A value of -1 means no floor or room type filter. Any active criterion marks the
                ' rooms as filtered.
                blnRoomsFiltered = frmBookRoomFilter.FilterSpecificRoom OrElse frmBookRoomFilter.AvailableOnly OrElse
                                   frmBookRoomFilter.BookedOnly OrElse frmBookRoomFilter.AcademicOnly OrElse frmBookRoomFilter.FloorID <> -1 OrElse
                                   frmBookRoomFilter.RoomTypeID <> -1 OrElse frmBookRoomFilter.Capacity

                ' Uses the same test as blnRoomsFiltered, so the reset menu shows only while a
                ' filter is active.
                mnuResetRooms.Visible = frmBookRoomFilter.FilterSpecificRoom OrElse frmBookRoomFilter.AvailableOnly OrElse
                                        frmBookRoomFilter.BookedOnly OrElse frmBookRoomFilter.AcademicOnly OrElse frmBookRoomFilter.FloorID <> -1 OrElse
                                        frmBookRoomFilter.RoomTypeID <> -1 OrElse frmBookRoomFilter.Capacity

                SetRoomLabel()
                SetTimeZone()
                FillBook()
            End If

            frmBookRoomFilter.Dispose()
            frmBookRoomFilter = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears every room filter back to its default and redraws the grid.
    ''' </summary>
    Private Sub ResetRoomFilter()
        Try
            If blnRoomsFilteredSpecific Then
                ' Clearing the RowFilter lets the loop reach rows that the specific-room filter
                ' had hidden.
                dvwRooms.RowFilter = String.Empty
                For Each drvRow As DataRowView In dvwRooms
                    drvRow("Selected") = 0
                Next
                ' Accepting the changes keeps the cleared Selected values from staying as pending
                ' edits on the table.
                dvwRooms.Table.AcceptChanges()
            End If

            ' Read before the flags are cleared: rooms loaded for available-only or booked-only
            ' must be reloaded even while specific rooms were chosen.
            blnRefreshRoomData = blnAvailableOnly OrElse blnBookedOnly OrElse Not blnRoomsFilteredSpecific
            ' -1 is the "no filter" value for floor and room type, matching the test in
            ' FilterRooms.
            intFloorID = -1
            intRoomTypeID = -1
            blnAvailableOnly = False
            blnBookedOnly = False
            blnAcademicOnly = False
            blnRedrawRooms = True
            blnRoomsFiltered = False
            blnRoomsFilteredSpecific = False
            blnCapacity = False
            intCapacityValue = 0
            mnuResetRooms.Visible = False
            SetRoomLabel()
            FillBook()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Finds the tick in alblHours that a time falls on and marks it Matched. When nothing matches,
    ''' it falls back to the last or the earliest tick. alblHours needs at least one tick, because
    ''' the fallback reads tickEarliestTime.
    ''' </summary>
    Private Function GetTimeInterval(ByVal dteDate As DateTime) As Controls.BookIntervalTick
        Dim tickTimeInterval As Controls.BookIntervalTick = Nothing
        Dim tickEarliestTime As Controls.BookIntervalTick = Nothing
        Dim intHour As Integer = Hour(dteDate)
        Dim intMinute As Integer = Minute(dteDate)

        ' Minutes above 52 round up to the next hour. In the daily 5-minute view only minute 59
        ' rounds up, because 55 has its own column. Example: 10:55 in the 15-minute daily view is
        ' treated as 11:00.
        If ((intMinute > 52) AndAlso ((intView <> BookView.Daily) OrElse (TELLERAUser.BookDisplayTimeInterval <> 5))) OrElse
           ((intView = BookView.Daily AndAlso TELLERAUser.BookDisplayTimeInterval = 5 AndAlso intMinute = 59)) Then
            intHour += 1
            intMinute = 0
        End If

        ' Rounding 23:53 or later gives hour 24, which becomes 00 on the next day.
        If intHour = 24 Then
            dteDate = DateAdd(DateInterval.Day, 1, DateOnly(dteDate))
            intHour = 0
        End If

        For Each tickTimeInterval In alblHours
            If tickEarliestTime Is Nothing Then tickEarliestTime = tickTimeInterval

            ' Only ticks on the same calendar date are considered; their time of day is compared
            ' below.
            If DateSerial(Year(tickTimeInterval.DateTime), Month(tickTimeInterval.DateTime), DateAndTime.Day(tickTimeInterval.DateTime)) = DateSerial(Year(dteDate), Month(dteDate), DateAndTime.Day(dteDate)) Then
                ' A time in hour 11 may also match the 12:00 tick, in addition to ticks in its own
                ' hour.
                If (Hour(tickTimeInterval.DateTime) = intHour) OrElse
                   ((intHour = 11) AndAlso (Hour(tickTimeInterval.DateTime) = 12) AndAlso (Minute(tickTimeInterval.DateTime) = 0)) Then
                    Select Case intView
                        Case BookView.Daily
                            ' Daily ticks accept minutes within half a column on either side,
                            ' using CInt's round-half-to-even. Example, 15-minute interval: 60/4/2
                            ' = 7.5, so the 10:15 tick takes minutes above CInt(7.5)=8 up to
                            ' CInt(22.5)=22. The middle clause lets any minute of hour 11 match
                            ' the 12:00 tick.
                            If (intMinute > CInt(Minute(tickTimeInterval.DateTime) - (60 / BookColumnDivision / 2)) AndAlso
                                intMinute <= Minute(tickTimeInterval.DateTime)) OrElse
                               ((intHour = 11) AndAlso (Hour(tickTimeInterval.DateTime) = 12) AndAlso (Minute(tickTimeInterval.DateTime) = 0) AndAlso
                                intMinute <= Minute(DateAdd(DateInterval.Minute, -1, tickTimeInterval.DateTime))) OrElse
                               (intMinute <= CInt(Minute(tickTimeInterval.DateTime) + (60 / BookColumnDivision / 2)) AndAlso
                                intMinute >= Minute(tickTimeInterval.DateTime)) Then
                                tickTimeInterval.Matched = True
                                GetTimeInterval = tickTimeInterval
                                Exit Function
                            End If
                        ' Week and month views take the first tick with the same date and hour,
                        ' ignoring minutes.
                        Case BookView.Week
                            tickTimeInterval.Matched = True
                            GetTimeInterval = tickTimeInterval
                            Exit Function
                        Case BookView.Month
                            tickTimeInterval.Matched = True
                            GetTimeInterval = tickTimeInterval
                            Exit Function
                    End Select
                ElseIf (intView = BookView.Month) AndAlso (intHour > Hour(tickTimeInterval.DateTime)) AndAlso (intHour < (Hour(tickTimeInterval.DateTime) + 6)) Then
                    tickTimeInterval.Matched = True
                    tickTimeInterval.MonthlyView = True
                    GetTimeInterval = tickTimeInterval
                    Exit Function
                End If
            End If
        Next

        ' After a complete For Each, tickTimeInterval holds the last tick. Dates after the first
        ' tick's date map to that last tick, and other dates map to the earliest tick, which is
        ' marked unmatched.
        If DateOnly(tickEarliestTime.DateTime) < DateOnly(dteDate) Then
            GetTimeInterval = tickTimeInterval
        Else
            tickEarliestTime.Matched = False
            GetTimeInterval = tickEarliestTime
        End If
    End Function

    ''' <summary>
    ''' Hides the labels tied to lblBooking: combo-room component labels with the same BookingID,
    ''' and cross-listed labels whose parent is this booking. The flag stops repeat passes until
    ''' other code clears it.
    ''' </summary>
    Private Sub HideComponentBookings()
        If blnComponentBookingsHidden Then Exit Sub

        If lblBooking.InitialRoomLabel.ComboRoomComponent Then
            For Each blbl As Controls.BookLabel In alblComboRoomComponents
                If blbl.BookingID = lblBooking.BookingID Then
                    blbl.Visible = False
                End If
            Next

            blnComponentBookingsHidden = True
        End If

        If alblCrossListBookings.Count > 0 Then
            For Each blbl As Controls.BookLabel In alblCrossListBookings
                If blbl.ParentCrossListBookingID = lblBooking.BookingID Then
                    blbl.Visible = False
                End If
            Next

            blnComponentBookingsHidden = True
        End If
    End Sub

    ''' <summary>
    ''' Highlights every booking label in pnlBookingTemp that shares lblBooking's ReservationID and
    ''' adds it to alblRelatedBookings. If lblBooking is in the panel it is included, and the list
    ''' is appended to, not cleared.
    ''' </summary>
    Private Sub HighlightRelatedBookings()
        Try
            For Each cntBooking As Control In pnlBookingTemp.Controls
                If TypeOf cntBooking Is Controls.BookLabel AndAlso DirectCast(cntBooking, Controls.BookLabel).ReservationID = lblBooking.ReservationID Then
                    DirectCast(cntBooking, Controls.BookLabel).HighlightOn()
                    alblRelatedBookings.Add(DirectCast(cntBooking, Controls.BookLabel))
                End If
            Next
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Returns a 2-pixel sunken line as wide as the bookings body, anchored left and right so it
    ''' stretches when the body is resized.
    ''' </summary>
    Private Function HorizontalGridLine() As System.Windows.Forms.Label
        Return New System.Windows.Forms.Label() With {.Width = pnlBookingsBody.Width,
                                 .Height = 2,
                                 .BorderStyle = BorderStyle.Fixed3D,
                                 .Anchor = AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top}
    End Function

    ''' <summary>
    ''' Sets the column and interval sizes for the current intView and the refresh timer period.
    ''' intView must be set before this is called.
    ''' </summary>
    Private Sub InitializeBookVariables()
        Select Case intView
            Case BookView.Daily
                ' The daily division is columns per hour: 5, 10 and 15 minutes give 12, 6 and 4.
                ' Any other interval leaves BookColumnDivision as it was.
                Select Case TELLERAUser.BookDisplayTimeInterval
                    Case 5
                        BookColumnDivision = 12
                    Case 10
                        BookColumnDivision = 6
                    Case 15
                        BookColumnDivision = 4
                End Select
                ' Example, 15-minute interval: base width 40/4 = 10, interval width 12, column
                ' width 4*12 = 48.
                BookIntervalBaseWidth = 40 / BookColumnDivision
            Case BookView.Week
                BookColumnDivision = 1
                BookIntervalBaseWidth = 3 / BookColumnDivision
            Case BookView.Month
                BookColumnDivision = 1
                BookIntervalBaseWidth = 4 / BookColumnDivision
        End Select

        BookIntervalWidth = BookIntervalBaseWidth + 2
        ' Month view divides by 6: base 4 gives interval width 6 and column width 1*(6/6) = 1.
        ' Week view gives interval width 5 and column width 5.
        If intView = BookView.Month Then
            BookColumnWidth = BookColumnDivision * (BookIntervalWidth / 6)
        Else
            BookColumnWidth = BookColumnDivision * BookIntervalWidth
        End If

        intRoomLabelHeight = lblRooms.Height + 2

        BuildingClosedColor = TELLERASettings.BookBuildingClosedColor

        Select Case TELLERAUser.BookRefreshTime
            Case BookRefreshTime.NoRefresh
                ' No refresh still sets a period: 6,000,000 ms, which is 100 minutes.
                tmrRefreshBook.Interval = 6000000
            Case BookRefreshTime.TwoMinutes
                tmrRefreshBook.Interval = 2 * 60 * 1000
            Case BookRefreshTime.FiveMinutes
                tmrRefreshBook.Interval = 5 * 60 * 1000
            Case BookRefreshTime.TenMinutes
                tmrRefreshBook.Interval = 10 * 60 * 1000
            Case Else
                ' Any other setting is read as a number of minutes.
                tmrRefreshBook.Interval = TELLERAUser.BookRefreshTime * 60 * 1000
        End Select
    End Sub

    ''' <summary>
    ''' Prepares the book for a date: it sets menus, view, sizes, date, building and time zone, then
    ''' starts tmrInitialLoad for the first load. The date comes from the go-to booking node first,
    ''' then the user's saved BookDate, then the argument.
    ''' </summary>
    Public Sub InitializeBook(ByVal dteDate As DateTime)
        Try
            DataAccessComponent.PersistConnection = True

            mnuAddAppointment.Visible = TELLERASettings.AllowAddToPersonalCalendar AndAlso TELLERASettings.OutlookVersion <> OutlookVersion.None
            mnuSendInvitation.Visible = TELLERASettings.OutlookVersion <> OutlookVersion.None
            mnuSwapCourse.Visible = TELLERASettings.LicenseKeys.Contains(LicenseKey.Classes)

            If Not treGoToBookingNode Is Nothing Then
                dteDate = DateOnly(treGoToBookingNode.TimeBookingStart)
            ElseIf TELLERAUser.BookDate <> Nothing Then
                dteDate = TELLERAUser.BookDate
            End If

            mcbView.DataSource = BookIntervals()
            mcbView.DisplayMember = "Description"
            mcbView.ValueMember = "ID"
            mcbView.SelectedValue = TELLERAUser.BookView

            ' intView must be set before InitializeBookVariables and SetRoomLabel run.
            intView = TELLERAUser.BookView

            If intView = BookView.Daily OrElse intView = BookView.Week Then
                mnuPrint.Enabled = True
            Else
                mnuPrint.Enabled = False
            End If

            InitializeBookVariables()
            SetRoomLabel()

            mnuSwap.Text = "Swap " & TELLERASettings.RoomTitlePlural & " With Another Booking"
            mnuSwapCourse.Text = "Swap " & TELLERASettings.RoomTitlePlural & " With Another Course"

            ' The date is set before ResetBook runs.
            mdtDate.DateSelected = dteDate
            ResetBook()

            TELLERAUser.BookViewAllBuildings = TELLERAUser.BookViewAllBuildings

            ' Without a go-to booking, the user's saved view type and building are restored.
            ' Otherwise all buildings are listed so the booking's building can be selected.
            If treGoToBookingNode Is Nothing Then
                mcbBuilding.BuildingViewType = TELLERAUser.BookViewType
                SetBuildings(TELLERAUser.BookViewType)
                If Not TELLERAUser.BookBuildingID = 0 Then
                    mcbBuilding.SelectedValue = TELLERAUser.BookBuildingID
                    SetTimeZone()
                End If
            Else
                mcbBuilding.BuildingViewType = BuildingViewType.All
                SetBuildings(BuildingViewType.All)
                mcbBuilding.SelectedValue = treGoToBookingNode.BuildingID
                SetTimeZone()
            End If

            ' With nothing selected, -1 is selected and the time zone is set from it.
            If mcbBuilding.SelectedValue = Nothing Then
                mcbBuilding.SelectedValue = -1
                SetTimeZone()
            End If

            ' The saved time zone applies only when not going to a booking and when it is neither
            ' 0 nor -9999.
            If treGoToBookingNode Is Nothing AndAlso TELLERAUser.BookTimeZone <> 0 AndAlso TELLERAUser.BookTimeZone <> -9999 Then mcbTimeZone.SelectedValue = TELLERAUser.BookTimeZone

            blnResetBook = True

            fntRoomNoBookings = New Font(pnlBookingsBody.Font, FontStyle.Italic)

            ' The connection flag set above is cleared here only in the Catch block, if a step
            ' fails.
            tmrInitialLoad.Enabled = True
        Catch ex As Exception
            DataAccessComponent.PersistConnection = False
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Replaces pnlBookingTemp with an empty panel filling the bookings body. When an earlier panel
    ''' existed, a right border and a bottom line are created for the new one and the old panel is
    ''' disposed.
    ''' </summary>
    Private Sub InitializeTempBookingPanel()
        Try
            Dim lblHorizontalLine As System.Windows.Forms.Label = Nothing
            Dim lblVerticalLine As System.Windows.Forms.Label = Nothing

            If Not pnlBookingTemp Is Nothing Then
                lblVerticalLine = New System.Windows.Forms.Label
                lblVerticalLine.BorderStyle = BorderStyle.Fixed3D
                lblVerticalLine.Dock = DockStyle.Right
                lblVerticalLine.Location = New Point(638, 0)
                lblVerticalLine.Width = 1

                lblHorizontalLine = New System.Windows.Forms.Label
                lblHorizontalLine.BackColor = Color.LightGray
                lblHorizontalLine.Dock = DockStyle.Bottom
                lblHorizontalLine.Location = New Point(0, 349)
                lblHorizontalLine.Height = 2

                pnlBookingTemp.Dispose()
            End If

            pnlBookingTemp = New Panel
            pnlBookingTemp.Dock = DockStyle.Fill
            pnlBookingTemp.BackColor = SystemColors.Window
            pnlBookingTemp.Controls.Add(lblVerticalLine)
            pnlBookingTemp.Controls.Add(lblHorizontalLine)
            pnlBookingTemp.Location = New Point(0, 0)
            pnlBookingsBody.Controls.Add(pnlBookingTemp)

            ' Places the new panel behind the other controls in pnlBookingsBody.
            pnlBookingTemp.SendToBack()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Disposes any earlier temporary room panel and grid, then builds a new panel holding a
    ''' disabled, borderless grid with no headers and one visible column, and adds it to
    ''' pnlRoomsBody.
    ''' </summary>
    Private Sub InitializeTempRoomPanel()
        Try
            If Not pnlRoomsTemp Is Nothing Then pnlRoomsTemp.Dispose()
            If Not grdRoomsTemp Is Nothing Then grdRoomsTemp.Dispose()

            pnlRoomsTemp = New Panel
            pnlRoomsTemp.Dock = DockStyle.Fill
            pnlRoomsTemp.BackColor = SystemColors.Control
            pnlRoomsTemp.Location = New Point(0, 0)

            grdRoomsTemp = New TELLERA.Common.Controls.DataGrid
            grdRoomsTemp.AllowNavigation = False
            grdRoomsTemp.AllowSorting = False
            grdRoomsTemp.AlternatingBackColor = SystemColors.ControlDark
            grdRoomsTemp.AutoSizeGridColumns = False
            grdRoomsTemp.BackColor = SystemColors.ControlDark
            grdRoomsTemp.BackgroundColor = SystemColors.ControlLightLight
            grdRoomsTemp.BorderStyle = BorderStyle.None
            grdRoomsTemp.CaptionVisible = False
            grdRoomsTemp.CheckBoxColumns = Nothing
            grdRoomsTemp.ColumnHeadersVisible = False
            grdRoomsTemp.ColumnsVisible = 1
            grdRoomsTemp.DataMember = ""
            grdRoomsTemp.DateColumns = Nothing
            grdRoomsTemp.DateFormat = Nothing
            grdRoomsTemp.DecimalColumns = Nothing
            grdRoomsTemp.DecimalPlaces = 2
            grdRoomsTemp.Dock = DockStyle.Fill
            grdRoomsTemp.Enabled = False
            grdRoomsTemp.FlatMode = True
            grdRoomsTemp.GridLineColor = SystemColors.ControlLightLight
            grdRoomsTemp.HeaderForeColor = SystemColors.ControlText
            grdRoomsTemp.Location = New Point(0, 0)
            grdRoomsTemp.LockedColumns = Nothing
            grdRoomsTemp.MoneyColumns = Nothing
            grdRoomsTemp.NumberMinimumValue = 0
            grdRoomsTemp.NumberMinimumValueColumns = Nothing
            grdRoomsTemp.ParentRowsVisible = False
            grdRoomsTemp.PercentColumns = Nothing
            grdRoomsTemp.PreferredColumnWidth = 122
            grdRoomsTemp.PreferredRowHeight = 26
            grdRoomsTemp.RowHeadersVisible = False
            grdRoomsTemp.SelectPreviousCell = False
            grdRoomsTemp.TimeColumns = Nothing
            grdRoomsTemp.TimeFormat = Nothing

            pnlRoomsTemp.Controls.Add(grdRoomsTemp)
            pnlRoomsBody.Controls.Add(pnlRoomsTemp)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub
#End Region
End Class
