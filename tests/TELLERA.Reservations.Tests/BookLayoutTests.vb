Imports System.Reflection
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Reservations

''' <summary>
''' The book lays a room's bookings over its time ticks: the daily view of the user's defaults
''' (from 07:00, 15-minute intervals, so an hour is 48 pixels wide and the day starts 10 pixels in).
''' The rooms and bookings come from the server in FillBook; here they are handed to the book as
''' the server would, and the book draws its ticks and the room's booking labels itself. A room
''' filter that narrowed the rooms the server sent is undone by asking for them again.
''' </summary>
Public Class BookLayoutTests
    Implements IDisposable

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public
    Private ReadOnly dteDay As New Date(2026, 3, 10)
    Private ReadOnly bk As Book
    Private ReadOnly lblRoom As BookRoomLabel
    Private ReadOnly watcher As New MessageWatcher()
    Private ReadOnly frm As New Form()

    Public Sub New()
        TestGlobals.SetUp()
        bk = New Book()
        ' The book's pickers bind their lists through the form that holds the book.
        frm.Controls.Add(bk)
        ' What InitializeBook and SetupBook set before the book is drawn.
        Dim mcbView As MenuComboBox = CType([Get]("mcbView"), MenuComboBox)
        mcbView.DataSource = Invoke("BookIntervals")
        mcbView.DisplayMember = "Description"
        mcbView.ValueMember = "ID"
        mcbView.SelectedValue = BookView.Daily
        [Set]("intView", BookView.Daily)
        Invoke("InitializeBookVariables")
        [Set]("dteStartDate", dteDay)
        [Set]("dteEndDate", dteDay.AddDays(1))
        Invoke("ResetBook")

        lblRoom = CType(Invoke("NewRoomLabel"), BookRoomLabel)
        lblRoom.RoomID = 5
        lblRoom.Top = 40
        lblRoom.Text = "Room 101"
    End Sub

    <Fact>
    Public Sub BookingSitsOnItsStartTickAndSpansItsLength()
        AddBookings(New Date(2026, 3, 10, 9, 0, 0), New Date(2026, 3, 10, 10, 30, 0), StatusType.InfoOnly)

        Invoke("FillBookings", lblRoom)

        Assert.Empty(watcher.Messages)
        Dim lbl As BookEventLabel = BookingLabel()
        ' The 09:00 tick is two hours (96) past the day's start at 10, less the body's 2.
        Assert.Equal(10 + 2 * 48 - 2, lbl.Left)
        ' An hour and a half.
        Assert.Equal(72, lbl.Width)
        ' An info-only booking rides a sixth of the room's row below the booked-space lane.
        Assert.Equal(lblRoom.Top - 2 + CInt(lblRoom.Height / 6), lbl.Top)
        Assert.False(lbl.Disabled)
        Assert.Equal(1, CInt([Get]("intBookingCount")))
    End Sub

    <Fact>
    Public Sub BookingStartingBeforeTheDayIsCutAtTheFirstTickAndLocked()
        ' 06:00 lies before the book's 07:00 start, so no tick of the day is its own.
        AddBookings(New Date(2026, 3, 10, 6, 0, 0), New Date(2026, 3, 10, 8, 30, 0), StatusType.BookedSpace)

        Invoke("FillBookings", lblRoom)

        Assert.Empty(watcher.Messages)
        Dim lbl As BookEventLabel = BookingLabel()
        Assert.Equal(10 - 2, lbl.Left)
        ' Only the part from 07:00 to 08:30 is drawn.
        Assert.Equal(72, lbl.Width)
        Assert.True(lbl.Disabled)
        Assert.True(lbl.EndTimeExtendable)
        Assert.Equal(BorderStyle.Fixed3D, lbl.BorderStyle)
    End Sub

    ''' <summary>
    ''' A room's row has a lane for each status type the book lays out: booked space on top,
    ''' info-only a sixth lower, the wait list two sixths lower.
    ''' </summary>
    <Theory>
    <InlineData(StatusType.BookedSpace, 0)>
    <InlineData(StatusType.Wait, 2)>
    Public Sub BookingLandsInItsStatusTypesLane(ByVal intStatus As StatusType, ByVal intSixths As Integer)
        AddBookings(New Date(2026, 3, 10, 9, 0, 0), New Date(2026, 3, 10, 10, 0, 0), intStatus)

        Invoke("FillBookings", lblRoom)

        Assert.Empty(watcher.Messages)
        Assert.Equal(CInt(lblRoom.Top - 2 + (lblRoom.Height / 6) * intSixths), BookingLabel().Top)
    End Sub

    ''' <summary>
    ''' Rooms loaded for the available-only filter hold only the rooms free in range; resetting the
    ''' filter, with specific rooms chosen as well, asks the server for the building's rooms again.
    ''' </summary>
    <Fact>
    Public Sub ResettingSpecificAndAvailableRooms_ReloadsTheRooms()
        Using host As New AppFacadeHost(Function(r) AppFacadeHost.Table({"BuildingID:System.Int32", "Date:System.DateTime", "StatusTypeID:System.Int32", "BuildingCode:System.String", "BuildingDescription:System.String", "SeqNo:System.Int32", "Room:System.String", "Description:System.String"}))
            Dim tblRooms As New DataTable("Data")
            tblRooms.Columns.Add("Selected", GetType(Integer))
            tblRooms.Rows.Add(1)
            [Set]("dvwRooms", New DataView(tblRooms))
            ' The building shown is the one in the list, so only the reset can ask for the rooms again.
            Dim tblBuildings As New DataTable("Data")
            tblBuildings.Columns.Add("ID", GetType(Integer))
            tblBuildings.Rows.Add(5)
            Dim mcbBuilding As MenuComboBox = CType([Get]("mcbBuilding"), MenuComboBox)
            mcbBuilding.DataSource = New DataView(tblBuildings)
            [Set]("intBuildingID", CInt(mcbBuilding.SelectedValue))
            [Set]("blnRoomsFiltered", True)
            [Set]("blnRoomsFilteredSpecific", True)
            [Set]("blnAvailableOnly", True)

            Invoke("ResetRoomFilter")

            Assert.Contains(host.Requests, Function(r) r.Contains("tellera_RES_Book_Rooms"))
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

    ''' <summary>
    ''' Cancelling several bookings of a reservation from the book cancels each one's calendar
    ''' occurrence: another booking's request carries its own start from its result row, not the
    ''' selected booking's.
    ''' </summary>
    <Fact>
    Public Sub CancellingAnotherBookingWithTheSelected_CancelsThatBookingsOccurrence()
        Using host As New AppFacadeHost(Function(r) Nothing)
            TELLERA.Common.Globals.Variables.TELLERASettings.PAMWebServiceURL = TELLERA.Common.DataAccessComponent.AppFacadeUrl & "/pam"
            ' The service client starts from the part's own address setting, which a deployment names.
            Dim objSettings As Object = GetType(Book).Assembly.GetType("TELLERA.Reservations.My.MySettings").GetProperty("Default").GetValue(Nothing)
            objSettings("TELLERA_Reservations_dev_mike_Service") = TELLERA.Common.Globals.Variables.TELLERASettings.PAMWebServiceURL
            GetType(Book).GetProperty("lblBooking", Flags).SetValue(bk, New BookEventLabel With {.BookingID = 77, .TimeEventStartGMT = New Date(2026, 3, 10, 14, 0, 0), .TimeEventEndGMT = New Date(2026, 3, 10, 15, 0, 0)})
            Dim tbl As New DataTable("Data")
            For Each strColumn As String In {"ID", "ReservationID", "PAMID", "CalendarUID", "Building", "BuildingCode", "RoomCode", "RoomDescription", "TimeEventStart", "TimeEventEnd", "TimeEventStartGMT", "TimeEventEndGMT"}
                tbl.Columns.Add(strColumn, GetType(Object))
            Next
            tbl.Rows.Add(78, 12, "P1", "C1", "Hall", "H", "101", "Room 101", New Date(2026, 3, 17, 9, 0, 0), New Date(2026, 3, 17, 10, 0, 0), New Date(2026, 3, 17, 14, 0, 0), New Date(2026, 3, 17, 15, 0, 0))

            ' The web user's constructor asks the server for its groups; the test needs none.
            Invoke("UpdatePAM", System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(TELLERA.Configuration.WebUser)), tbl.DefaultView(0))

            Dim dteWait As Date = Date.Now.AddSeconds(10)
            Do While Date.Now < dteWait AndAlso Not host.Requests.ToArray().Any(Function(r) r.StartsWith("/pam "))
                Threading.Thread.Sleep(50)
            Loop
            Assert.Contains(host.Requests.ToArray(), Function(r) r.StartsWith("/pam ") AndAlso r.Contains("CancelCalendarItem") AndAlso r.Contains("2026-03-17T14:00:00"))
        End Using
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        watcher.Dispose()
        frm.Dispose()
    End Sub

    Private Sub AddBookings(ByVal dteStart As Date, ByVal dteEnd As Date, ByVal intStatus As StatusType)
        Dim tbl As New DataTable("Data")
        For Each strColumn As String In {"DisplayText"}
            tbl.Columns.Add(strColumn, GetType(String))
        Next
        For Each strColumn As String In {"ID", "ReservationID", "RoomID", "AssociatedRoomID", "StatusTypeID", "TimeZoneID", "EventColor", "ReservationColor", "RoomAccess", "RoomViewable"}
            tbl.Columns.Add(strColumn, GetType(Integer))
        Next
        For Each strColumn As String In {"TimeEventStart", "TimeEventEnd", "TimeBookingStart", "TimeBookingEnd", "DisplayTimeEventStart", "DisplayTimeEventEnd", "DisplayTimeBookingStart", "DisplayTimeBookingEnd"}
            tbl.Columns.Add(strColumn, GetType(Date))
        Next
        Dim row As DataRow = tbl.NewRow()
        row("DisplayText") = "Board Meeting"
        row("ID") = 77
        row("ReservationID") = 12
        row("RoomID") = 5
        row("AssociatedRoomID") = 5
        row("StatusTypeID") = intStatus
        row("TimeZoneID") = 1
        row("EventColor") = Color.LightBlue.ToArgb()
        row("ReservationColor") = Color.LightGray.ToArgb()
        row("RoomAccess") = 1
        row("RoomViewable") = 1
        For Each strPrefix As String In {"", "Display"}
            row(strPrefix & "TimeEventStart") = dteStart
            row(strPrefix & "TimeEventEnd") = dteEnd
            row(strPrefix & "TimeBookingStart") = dteStart
            row(strPrefix & "TimeBookingEnd") = dteEnd
        Next
        tbl.Rows.Add(row)
        [Set]("dvwBookings", New DataView(tbl))
    End Sub

    Private Function BookingLabel() As BookEventLabel
        Dim pnl As Panel = CType([Get]("pnlBookingTemp"), Panel)
        Return pnl.Controls.OfType(Of BookEventLabel)().Single(Function(lbl) lbl.Name = "lblBooking77")
    End Function

    Private Function [Get](ByVal strName As String) As Object
        Dim fld As FieldInfo = GetType(Book).GetField(strName, Flags)
        If fld IsNot Nothing Then Return fld.GetValue(bk)
        Return GetType(Book).GetProperty(strName, Flags).GetValue(bk)
    End Function

    Private Sub [Set](ByVal strName As String, ByVal value As Object)
        GetType(Book).GetField(strName, Flags).SetValue(bk, value)
    End Sub

    Private Function Invoke(ByVal strName As String, ByVal ParamArray args() As Object) As Object
        Dim mth As MethodInfo = GetType(Book).GetMethods(Flags).Single(Function(m) m.Name = strName AndAlso m.GetParameters().Length = args.Length)
        Return mth.Invoke(bk, args)
    End Function

End Class
