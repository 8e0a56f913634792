' Runs campus reports on DataTables built in each test. Each test then checks either the text
' lines that Run returns or the report's controls after the run. The checks read each line as
' cells split on tabs. Each test sets DataSource, and for the academic book the bookings and the
' grid settings, before calling Run.
Imports TELLERA.Campus

''' <summary>
''' The campus reports, run through the ActiveReports stand-in on rows made here.
''' </summary>
Public Class ReportTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Units_Run_PrintsTheTitlesAndEachUnitOnce()
        ' The two Biology rows come one after the other, which is the case where the report prints
        ' the unit only once.
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("UnitDescription", GetType(String))
        dtb.Rows.Add("Biology")
        dtb.Rows.Add("Biology")
        dtb.Rows.Add("Chemistry")
        Dim rpt As New rptUnits
        rpt.DataSource = New DataView(dtb)

        Dim lines As List(Of String) = Run(rpt)
        ' Both titles have to appear somewhere in the output lines.
        Assert.Contains(lines, Function(l) l.Contains("Test College"))
        Assert.Contains(lines, Function(l) l.Contains("Campus Departments"))
        ' A unit repeated on the next row is printed once.
        Assert.Equal(1, lines.Where(Function(l) l.Contains("Biology")).Count())
        Assert.Equal(1, lines.Where(Function(l) l.Contains("Chemistry")).Count())
        ' Three short rows fit on one page, so the page count is 1 of 1.
        Assert.Contains(lines, Function(l) l.Contains("Page 1 of 1"))
    End Sub

    <Fact>
    Public Sub AcademicBook_AnHourAndAHalfClass_IsHalfAgainAsTallAsAnHourClass()
        ' The rooms table drives the report's detail rows, and the bookings are supplied
        ' separately through the Bookings property.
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
        ' Both bookings start at 9:00 on consecutive days. One lasts 60 minutes and the other 90
        ' minutes.
        bookings.Rows.Add(#1/5/2026 9:00:00 AM#, #1/5/2026 10:00:00 AM#, #1/5/2026 9:00:00 AM#, #1/5/2026 10:00:00 AM#, 1, "Hour", 0, 0)
        bookings.Rows.Add(#1/6/2026 9:00:00 AM#, #1/6/2026 10:30:00 AM#, #1/6/2026 9:00:00 AM#, #1/6/2026 10:30:00 AM#, 1, "Hour and a half", 0, 0)
        Dim rpt As New rptAcademicBook
        rpt.DataSource = New DataView(rooms)
        rpt.Bookings = New DataView(bookings)
        rpt.StartDate = #1/5/2026#
        ' The grid starts at 8:00 and covers 12 hours, so both bookings fall inside it.
        rpt.StartHour = 8
        rpt.Hours = 12
        rpt.DisplayText = "Event Name/Course"

        Run(rpt)

        ' Both event names begin with "Hour", so this filter picks out exactly the two visible
        ' booking labels in the Detail section.
        Dim blocks As List(Of DataDynamics.ActiveReports.Label) = rpt.Sections("Detail").Controls.OfType(Of DataDynamics.ActiveReports.Label)().Where(Function(l) l.Visible AndAlso l.Text.StartsWith("Hour")).ToList()
        Dim sngHour As Single = blocks.Single(Function(l) l.Text = "Hour").Height
        ' A block of 90 minutes is expected to be 1.5 times as tall as one of 60 minutes. Heights
        ' are compared to 3 decimal places to allow for Single rounding.
        Assert.Equal(sngHour * 1.5!, blocks.Single(Function(l) l.Text = "Hour and a half").Height, 3)
    End Sub

    <Fact>
    Public Sub AcademicTimeBlockUtilization_ARoomInTheNextBuilding_IsNamedEvenWithTheLastRoomsDescription()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("BuildingDescription", GetType(String))
        dtb.Columns.Add("Room", GetType(String))
        dtb.Columns.Add("RoomDescription", GetType(String))
        dtb.Columns.Add("BookedTimeBlocks", GetType(Integer))
        dtb.Columns.Add("TotalTimeBlocks", GetType(Integer))
        ' Rooms in two different buildings share the description "Lecture".
        dtb.Rows.Add("North Hall", "N101", "Lecture", 3, 4)
        dtb.Rows.Add("South Hall", "S101", "Lecture", 1, 4)
        Dim rpt As New rptAcademicTimeBlockUtilization
        rpt.DataSource = New DataView(dtb)

        Dim lines As List(Of String) = Run(rpt)
        ' The South Hall row still has to print its room and description, even though its
        ' description matches the row above.
        Assert.Contains(lines, Function(l) l.StartsWith("S101" & vbTab & "Lecture" & vbTab))
    End Sub

    <Fact>
    Public Sub AcademicUnitStatisticsByTimeBlock_TwoBlocksSharingDaysAndStart_EachFooterTotalsItsOwnBlock()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("UnitDescription", GetType(String))
        dtb.Columns.Add("Days", GetType(String))
        dtb.Columns.Add("StartTime", GetType(Date))
        dtb.Columns.Add("EndTime", GetType(Date))
        dtb.Columns.Add("Courses", GetType(Integer))
        ' Both blocks are MWF and start at 9:00; they differ only in their end times, 9:50 and
        ' 10:50.
        dtb.Rows.Add("Biology", "MWF", #9:00:00 AM#, #9:50:00 AM#, 2)
        dtb.Rows.Add("Biology", "MWF", #9:00:00 AM#, #10:50:00 AM#, 3)
        Dim rpt As New rptAcademicUnitStatistics_ByTimeBlock
        rpt.DataSource = New DataView(dtb)

        ' Keeps only lines that have a "Total" cell, and reads the cell just after it as the
        ' total.
        Dim totals As List(Of String()) = Run(rpt).Select(Function(l) l.Split(CChar(vbTab))).Where(Function(parts) parts.Contains("Total")).ToList()
        ' One footer per block, then the grand total; each block counts only its own sections.
        Assert.Equal({"2", "3", "5"}, totals.Select(Function(parts) parts(Array.IndexOf(parts, "Total") + 1)).ToArray())
    End Sub

    <Fact>
    Public Sub RoomStatistics_ARoom_ShowsItsUtilizationAndSeatFillAsPercents()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("BuildingDescription", GetType(String))
        dtb.Columns.Add("RoomDescription", GetType(String))
        dtb.Columns.Add("TotalAvailableHours", GetType(Integer))
        dtb.Columns.Add("UseActualCount", GetType(Boolean))
        dtb.Columns.Add("Utilization", GetType(Double))
        dtb.Columns.Add("SeatFill", GetType(Double))
        ' Utilization 0.75 and seat fill 0.5 are stored as fractions.
        dtb.Rows.Add("Hall", "Room 1", 40, True, 0.75, 0.5)
        Dim rpt As New rptRoomStatistics
        rpt.DataSource = New DataView(dtb)

        ' Finds the line that begins with the room description and splits it into cells.
        Dim room As String() = Run(rpt).First(Function(l) l.StartsWith("Room 1")).Split(CChar(vbTab))
        ' The report is expected to show the fractions as whole percents: 0.75 as 75% and 0.5 as
        ' 50%.
        Assert.Contains("75%", room)
        Assert.Contains("50%", room)
    End Sub

End Class
