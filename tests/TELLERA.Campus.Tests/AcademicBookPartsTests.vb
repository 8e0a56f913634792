' Drives private parts of an AcademicBook: each test sets fields and menu lists by reflection,
' calls one private method, and reads the resulting date, labels or panel controls back by name.
' Term picking sets the week's start date. SetBuildingHours turns a building-hours view into
' positioned labels. FillBookings turns the server's booking rows into event labels on the
' bookings panel. Members are looked up by string, so renaming one in the book breaks these tests
' at run time rather than at compile time.
Imports TELLERA.Campus
Imports TELLERA.Common.Constants

''' <summary>
''' The Academic Book's week, its building-hours labels and its bookings, driven through its own
''' methods on a book that is built but not shown. The server is a loopback App Facade host.
''' </summary>
Public Class AcademicBookPartsTests

    Public Sub New()
        ' SetUp builds a new Settings object, so the Monday week start set in one test does not
        ' carry into the next.
        TestGlobals.SetUp()
    End Sub

    ''' <summary>Binds one of the book's menu lists to the rows given and picks the first.</summary>
    Private Shared Sub Bind(ByVal book As AcademicBook, ByVal strName As String, ByVal tbl As DataTable)
        Dim mcb As TELLERA.Common.Controls.MenuComboBox = CType(FormReflection.Member(book, strName).GetValue(book), TELLERA.Common.Controls.MenuComboBox)
        mcb.DataSource = New DataView(tbl)
        ' Index 0 makes the first row the list's current choice.
        mcb.SelectedIndex = 0
    End Sub

    ''' <summary>With a Monday campus week, a term that starts on a Sunday opens on the Monday after it.</summary>
    <Fact>
    Public Sub PickingATermThatStartsOnSunday_OpensTheWeekOnMonday()
        TELLERA.Common.Globals.Variables.TELLERASettings.CampusFirstDayOfWeek = CInt(CampusFirstDayOfWeek.Monday)
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("DomainTermID", GetType(Integer))
        tbl.Columns.Add("Description", GetType(String))
        tbl.Columns.Add("Start Date", GetType(Date))
        tbl.Columns.Add("EndDate", GetType(Date))
        ' 5 January 2025 is a Sunday; with weeks starting Monday, the book opens on 6 January, the
        ' date the assertion expects.
        tbl.Rows.Add(1, "Spring", #1/5/2025#, #5/2/2025#)
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) Nothing)
            Using book As New AcademicBook
                Bind(book, "_mcbTerm", tbl)
                ' Called directly in place of the user's pick, so the handler runs without the
                ' book being shown.
                FormReflection.Invoke(book, "mcbTerm_Updated")
                Assert.Equal(#1/6/2025#, CType(FormReflection.Member(book, "_mdtDate").GetValue(book), TELLERA.Common.Controls.MenuCalendarDropDown).DateSelected)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A building open from 7:30 to 8:00 with a 7:00 day start is drawn half an hour (two
    ''' quarter ticks) down and half an hour tall, and each day's label has its own name.
    ''' </summary>
    <Fact>
    Public Sub BuildingHoursShorterThanAnHour_AreDrawnAtTheirOffset()
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("BuildingID", GetType(Integer))
        tbl.Columns.Add("ClosedAllDay", GetType(Boolean))
        tbl.Columns.Add("BuildingHoursOpen", GetType(Date))
        tbl.Columns.Add("BuildingHoursClose", GetType(Date))
        ' 1/12/2026 is the Monday set as dteStartDate below. It is the short 7:30 to 8:00 day, and
        ' 1/13 is a full 7:00 AM to 6:00 PM day.
        tbl.Rows.Add(3, False, #1/12/2026 7:30:00 AM#, #1/12/2026 8:00:00 AM#)
        tbl.Rows.Add(3, False, #1/13/2026 7:00:00 AM#, #1/13/2026 6:00:00 PM#)
        Using watcher As New MessageWatcher()
            Using book As New AcademicBook
                ' The day start is the zero point of the grid, and the rows' times are measured
                ' from it.
                FormReflection.Member(book, "intDayStartHour").SetValue(book, 7)
                FormReflection.Member(book, "dteStartDate").SetValue(book, #1/12/2026#)
                FormReflection.Member(book, "dvwBuildingHours").SetValue(book, New DataView(tbl))
                FormReflection.Invoke(book, "SetBuildingHours", New TELLERA.Common.Controls.BookRoomLabel With {.BuildingID = 3})

                Dim labels As List(Of TELLERA.Common.Controls.BookLabel) = CType(FormReflection.Member(book, "alblBuildingHours").GetValue(book), List(Of TELLERA.Common.Controls.BookLabel))
                ' Tick 0's top less 2 is taken as the 7:00 line. The expected 24 pixels for 30
                ' minutes means 12 pixels per quarter tick, so the label sits at intTop + 24 and
                ' is 24 tall.
                Dim intTop As Integer = CType(FormReflection.Member(book, "_lblTick0").GetValue(book), Control).Top - 2
                Assert.Empty(watcher.Messages)
                ' One label per building-hours row, since both rows are for building 3.
                Assert.Equal(2, labels.Count)
                Assert.Equal({intTop + 24, 24}, {labels(0).Top, labels(0).Height})
                Assert.NotEqual(labels(0).Name, labels(1).Name)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' A published term's booking whose room is null (sorted first) is drawn, and so is the
    ''' booking after it.
    ''' </summary>
    <Fact>
    Public Sub ABookingWithNoRoom_IsDrawnWithTheRestOfTheWeek()
        ' Each entry is "Name:Type", from which AppFacadeHost.Table builds the table the host
        ' returns.
        Dim astrColumns() As String = {"ID:System.Int32", "ReservationID:System.Int32", "StatusTypeID:System.Int32", "RoomID:System.Int32", "AssociatedRoomID:System.Int32",
            "RoomAccess:System.Int32", "RoomViewable:System.Int32", "TimeZoneID:System.Int32", "EventColor:System.Int32", "DisplayText:System.String", "Building:System.String",
            "Room:System.String", "TimeEventStart:System.DateTime", "TimeEventEnd:System.DateTime", "TimeBookingStart:System.DateTime", "TimeBookingEnd:System.DateTime",
            "DisplayTimeEventStart:System.DateTime", "DisplayTimeEventEnd:System.DateTime", "DisplayTimeBookingStart:System.DateTime"}
        ' Both rows are in room 41 from 9:00 to 9:50. The room argument is inserted raw, so
        ' callers pass a quoted name or the JSON literal null.
        Dim fnRow As Func(Of Integer, String, String, String) = Function(id, room, day) "{""ID"":" & id & ",""ReservationID"":" & id & ",""StatusTypeID"":" & id & ",""RoomID"":41,""AssociatedRoomID"":41,""RoomAccess"":1,""RoomViewable"":1,""TimeZoneID"":1,""EventColor"":-1,""DisplayText"":""Biology"",""Building"":""North Hall"",""Room"":" & room &
            ",""TimeEventStart"":""" & day & "T09:00:00"",""TimeEventEnd"":""" & day & "T09:50:00"",""TimeBookingStart"":""" & day & "T09:00:00"",""TimeBookingEnd"":""" & day & "T09:50:00"",""DisplayTimeEventStart"":""" & day & "T09:00:00"",""DisplayTimeEventEnd"":""" & day & "T09:50:00"",""DisplayTimeBookingStart"":""" & day & "T09:00:00""}"
        ' Monday's booking has room "N-1"; Tuesday's has a null Room.
        Dim strBookings As String = AppFacadeHost.Table(astrColumns, fnRow(1, """N-1""", "2026-01-12"), fnRow(2, "null", "2026-01-13"))
        ' Only the bookings request gets rows; every other request gets an empty Date and
        ' Description table.
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) If(r.Contains("Book_Bookings"), strBookings, AppFacadeHost.Table({"Date:System.DateTime", "Description:System.String"})))
            Using book As New AcademicBook
                Dim tblTerm As New DataTable("Data")
                tblTerm.Columns.Add("DomainTermID", GetType(Integer))
                tblTerm.Columns.Add("Description", GetType(String))
                tblTerm.Columns.Add("Published", GetType(Integer))
                tblTerm.Rows.Add(1, "Spring", 1)
                Dim tblTimeZone As New DataTable("Data")
                tblTimeZone.Columns.Add("ID", GetType(Integer))
                tblTimeZone.Columns.Add("Description", GetType(String))
                tblTimeZone.Rows.Add(1, "Eastern")
                Bind(book, "_mcbTerm", tblTerm)
                Bind(book, "_mcbTimeZone", tblTimeZone)
                Dim tblHours As New DataTable("Data")
                tblHours.Columns.Add("BuildingID", GetType(Integer))
                ' The hours view is empty, so building 3 has no hours rows here.
                FormReflection.Member(book, "dvwBuildingHours").SetValue(book, New DataView(tblHours))
                FormReflection.Member(book, "intDayStartHour").SetValue(book, 7)
                FormReflection.Member(book, "dteStartDate").SetValue(book, #1/12/2026#)

                ' RoomID 41 matches both booking rows.
                FormReflection.Invoke(book, "FillBookings", New TELLERA.Common.Controls.BookRoomLabel With {.RoomID = 41, .BuildingID = 3})

                Dim pnl As Panel = CType(FormReflection.Member(book, "_pnlBookingsBody").GetValue(book), Panel)
                Assert.Empty(watcher.Messages)
                ' Two event labels show that the null-room booking did not stop the other from
                ' being drawn.
                Assert.Equal(2, pnl.Controls.OfType(Of TELLERA.Common.Controls.BookEventLabel)().Count())
            End Using
        End Using
    End Sub

End Class
