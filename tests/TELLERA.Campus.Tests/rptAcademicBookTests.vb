Imports TELLERA.Campus

''' <summary>
''' The printed Academic Book, run through the ActiveReports stand-in on bookings made here.
''' </summary>
Public Class rptAcademicBookTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub AnHourAndAHalfClass_IsHalfAgainAsTallAsAnHourClass()
        Dim rooms As New DataTable("Data")
        rooms.Columns.Add("RoomDescription", GetType(String))
        rooms.Columns.Add("Description", GetType(String))
        rooms.Rows.Add("N101", "N101")
        Dim bookings As New DataTable("Bookings")
        For Each col As String In {"TimeEventStart", "TimeEventEnd", "TimeBookingStart", "TimeBookingEnd"}
            bookings.Columns.Add(col, GetType(Date))
        Next
        bookings.Columns.Add("StatusTypeID", GetType(Integer))
        bookings.Columns.Add("EventName", GetType(String))
        bookings.Columns.Add("EventColor", GetType(Integer))
        bookings.Columns.Add("EventTypeEventColor", GetType(Integer))
        bookings.Rows.Add(#1/5/2026 9:00:00 AM#, #1/5/2026 10:00:00 AM#, #1/5/2026 9:00:00 AM#, #1/5/2026 10:00:00 AM#, 1, "Hour", 0, 0)
        bookings.Rows.Add(#1/6/2026 9:00:00 AM#, #1/6/2026 10:30:00 AM#, #1/6/2026 9:00:00 AM#, #1/6/2026 10:30:00 AM#, 1, "Hour and a half", 0, 0)
        Dim rpt As New rptAcademicBook
        rpt.DataSource = New DataView(rooms)
        rpt.Bookings = New DataView(bookings)
        rpt.StartDate = #1/5/2026#
        rpt.StartHour = 8
        rpt.Hours = 12
        rpt.DisplayText = "Event Name/Course"

        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim blocks As List(Of DataDynamics.ActiveReports.Label) = rpt.Sections("Detail").Controls.OfType(Of DataDynamics.ActiveReports.Label)().Where(Function(l) l.Visible AndAlso l.Text.StartsWith("Hour")).ToList()
        Dim sngHour As Single = blocks.Single(Function(l) l.Text = "Hour").Height
        Assert.Equal(sngHour * 1.5!, blocks.Single(Function(l) l.Text = "Hour and a half").Height, 3)
    End Sub

End Class
