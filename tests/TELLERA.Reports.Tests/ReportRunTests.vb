' Runs report classes of the Reports assembly against tables built inside each test and checks the
' text their pages produce. TestGlobals.SetUp prepares the shared globals the reports read before
' each test. Each Run is wrapped in a MessageWatcher so an error dialog is closed and counted.
' TestGlobals.Lines, or a page's Lines, gives the printed text line by line. The assertions cover
' computed percentages and totals, grouping and page breaks, per-page footers, and values that
' must not carry from one detail row to the next.
Imports TELLERA.Reports

''' <summary>
''' Reports of the part run through the ActiveReports stand-in on tables made here; the values and
''' totals are read from the pages.
''' </summary>
Public Class ReportRunTests

    Public Sub New()
        ' xUnit makes a new instance for each test, so this setup runs again before every test.
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub CheckInStatisticsByRoomType_PrintsEachRoomTypeAndTakesTheTotalPercentFromTheTotals()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("RoomType", GetType(String))
        dtb.Columns.Add("BookingCount", GetType(Integer))
        dtb.Columns.Add("CheckInActivity", GetType(Integer))
        dtb.Rows.Add("Lecture Hall", 12, 3)
        dtb.Rows.Add("Laboratory", 4, 4)
        ' Studio has no bookings, which is the zero-denominator row; its percent must print as 0.
        dtb.Rows.Add("Studio", 0, 0)

        Dim rpt As New rptCheckInStatisticsByRoomType
        rpt.DataSource = New DataView(dtb)
        rpt.ReportComment = "Reporting Period: 3/1/2026 thru 3/31/2026"
        Using watcher As New MessageWatcher()
            rpt.Run()
            ' An empty list means the report raised no error dialog while it ran.
            Assert.Empty(watcher.Messages)
        End Using

        Dim lines As List(Of String) = TestGlobals.Lines(rpt)
        Assert.Contains(lines, Function(l) l.Contains("Test College"))
        Assert.Contains(lines, Function(l) l.Contains("Space Type"))
        Assert.Contains(lines, Function(l) l.Contains("Reporting Period: 3/1/2026 thru 3/31/2026"))
        ' 3 of 12 bookings checked in is 25 percent; 4 of 4 is 100; no bookings gives 0.
        Assert.Matches("Lecture Hall\s+12\s+3\s+25\b", lines.Single(Function(l) l.Contains("Lecture Hall")))
        Assert.Matches("Laboratory\s+4\s+4\s+100\b", lines.Single(Function(l) l.Contains("Laboratory")))
        Assert.Matches("Studio\s+0\s+0\s+0\b", lines.Single(Function(l) l.Contains("Studio")))
        ' The total percent is 7 of 16 check-ins, not the sum or mean of the row percents.
        Assert.Matches("Grand Total\s+16\s+7\s+43\.75", lines.Single(Function(l) l.Contains("Grand Total")))
        ' Three rows fit on one page, and the footer counts it as 1 of 1.
        Assert.Contains(lines, Function(l) l.Contains("Page 1 of 1"))
    End Sub

    <Fact>
    Public Sub NoShowReport_GroupsTheBookingsByDateAndPrintsEachBooking()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("BookingDate", GetType(Date))
        dtb.Columns.Add("TimeEventStart", GetType(Date))
        dtb.Columns.Add("TimeEventEnd", GetType(Date))
        dtb.Columns.Add("GroupName", GetType(String))
        dtb.Columns.Add("EventName", GetType(String))
        dtb.Columns.Add("RoomDescription", GetType(String))
        dtb.Rows.Add(#3/2/2026#, #3/2/2026 9:00:00 AM#, #3/2/2026 10:30:00 AM#, "Chess Society", "Chess Open", "Room 101")
        dtb.Rows.Add(#3/2/2026#, #3/2/2026 1:00:00 PM#, #3/2/2026 2:00:00 PM#, "Drama Club", "Rehearsal", "Theatre")
        ' Two bookings share March 2 and one falls on March 4, so two date groups form and the
        ' first holds two bookings.
        dtb.Rows.Add(#3/4/2026#, #3/4/2026 6:00:00 PM#, #3/4/2026 9:00:00 PM#, "Drama Club", "Spring Gala", "Ballroom")

        Dim rpt As New rptNoShowReport
        rpt.DataSource = New DataView(dtb)
        rpt.ReportComment = "Reporting Period: 3/1/2026 thru 3/31/2026"
        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim lines As List(Of String) = TestGlobals.Lines(rpt)
        Assert.Contains(lines, Function(l) l.Contains("No Show"))
        ' The group column takes the configured group title.
        Assert.Contains(lines, Function(l) l.Contains("Club") AndAlso Not l.Contains("Drama"))
        ' One date heading per booking date, each before its bookings.
        Dim intFirstDate As Integer = lines.FindIndex(Function(l) l.Contains("March 2, 2026"))
        Dim intSecondDate As Integer = lines.FindIndex(Function(l) l.Contains("March 4, 2026"))
        Assert.True(intFirstDate >= 0 AndAlso intSecondDate > intFirstDate)
        Dim intChess As Integer = lines.FindIndex(Function(l) l.Contains("Chess Open"))
        Dim intGala As Integer = lines.FindIndex(Function(l) l.Contains("Spring Gala"))
        ' Chess Open must sit strictly between the two headings, which places it in the first date
        ' group.
        Assert.InRange(intChess, intFirstDate + 1, intSecondDate - 1)
        Assert.True(intGala > intSecondDate)
        Dim strChess As String = lines(intChess)
        ' The start and end print as 12-hour times taken from the Date columns. The date part is
        ' left to the group heading.
        Assert.Contains("9:00 AM", strChess)
        Assert.Contains("10:30 AM", strChess)
        Assert.Contains("Chess Society", strChess)
        Assert.Contains("Room 101", strChess)
    End Sub

    <Fact>
    Public Sub ResourceUtilizationByHour_PutsEachCategoryOnItsPage_LabelsTheHoursFromTheTimeframeStart_AndTotalsTheMinutes()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("Category", GetType(String))
        dtb.Columns.Add("Resource", GetType(String))
        ' Hours 0 to 14 give fifteen column pairs, each pairing a usage value with a minutes
        ' value. StartHour 8 to EndHour 22 is also fifteen hours.
        For intColumn As Integer = 0 To 14
            dtb.Columns.Add("Column" & intColumn, GetType(Decimal))
            dtb.Columns.Add("MinutesColumn" & intColumn, GetType(Decimal))
        Next
        dtb.Columns.Add("Total", GetType(Decimal))
        dtb.Columns.Add("Days", GetType(Integer))
        dtb.Columns.Add("ResultsCount", GetType(Integer))
        ' Two rows share Audio Visual and one is Furniture. Each category gets its own page, so
        ' two pages are expected.
        For Each objRow As Object() In {New Object() {"Audio Visual", "Projector", 50D, 30D}, New Object() {"Audio Visual", "Screen", 25D, 15D}, New Object() {"Furniture", "Chairs", 100D, 60D}}
            Dim dtr As DataRow = dtb.NewRow()
            dtr("Category") = objRow(0)
            dtr("Resource") = objRow(1)
            For intColumn As Integer = 0 To 14
                dtr("Column" & intColumn) = objRow(2)
                dtr("MinutesColumn" & intColumn) = objRow(3)
            Next
            dtr("Total") = objRow(2)
            dtr("Days") = 5
            dtr("ResultsCount") = 3
            dtb.Rows.Add(dtr)
        Next

        Dim rpt As New rptResourceUtilizationByHour
        rpt.DataSource = New DataView(dtb)
        rpt.ReportComment = "Reporting Period: 3/2/2026 thru 3/6/2026"
        rpt.StartHour = 8
        rpt.EndHour = 22
        ' A timeframe start of 8 labels Column0 as 8a. The header then runs 8a, 9a and through 12p
        ' to 10p, which is hour 22, the fifteenth column.
        rpt.TimeframeStartHour = 8
        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Assert.Equal(2, rpt.Document.Pages.Count)
        Dim lstFirst As List(Of String) = rpt.Document.Pages(0).Lines
        Dim lstSecond As List(Of String) = rpt.Document.Pages(1).Lines
        ' The day count of the first row ends the comment.
        Assert.Contains("Reporting Period: 3/2/2026 thru 3/6/2026 (5 days)", lstFirst)
        Assert.Contains("Audio Visual", lstFirst)
        Assert.Contains("Furniture", lstSecond)
        Assert.Contains(lstFirst, Function(l) l.StartsWith("Resource" & vbTab & "8a" & vbTab & "9a") AndAlso l.Contains("12p") AndAlso l.EndsWith("10p"))
        ' Projector's first hour cell prints its Column value of 50, not its minutes value of 30.
        Assert.Contains(lstFirst, Function(l) l.StartsWith("Projector" & vbTab & "50"))
        Assert.DoesNotContain(lstFirst, Function(l) l.StartsWith("Chairs"))
        ' The report totals add the minutes of every row, with one decimal.
        Dim strTotal As String = lstSecond.Single(Function(l) l.StartsWith("Total"))
        ' Each hour column of the total adds MinutesColumn over all three rows: 30 + 15 + 60 =
        ' 105.0.
        Assert.StartsWith("Total" & vbTab & "105.0" & vbTab & "105.0", strTotal)
        ' The last cell sums the Total column: 50 + 25 + 100 = 175.0.
        Assert.EndsWith(vbTab & "175.0", strTotal)
    End Sub

    <Fact>
    Public Sub EventCalendar_LaysOutTheWeeksOfItsMonth_EachEventUnderItsWeek_AndAnotherMonthPrintsOnlyItsOwn()
        ' One view of every month's events and holidays, as Calendar's query gives it to each page.
        Dim dtb As New DataTable("Data")
        For Each strColumn As String In {"Year", "Month", "RoomID", "Holiday", "StatusTypeID", "FontSize"}
            dtb.Columns.Add(strColumn, GetType(Integer))
        Next
        dtb.Columns.Add("EventDate", GetType(Date))
        For Each strColumn As String In {"DisplayText", "FontName", "ForeColor"}
            dtb.Columns.Add(strColumn, GetType(String))
        Next
        For Each strColumn As String In {"Bold", "Italic", "Underline", "Strikeout"}
            dtb.Columns.Add(strColumn, GetType(Boolean))
        Next
        For Each objRow As Object() In {New Object() {#3/10/2026#, "9:00 AM Chess Open"}, New Object() {#3/18/2026#, "7:00 PM Spring Gala"}, New Object() {#4/15/2026#, "10:00 AM April Fair"}}
            Dim dte As Date = CDate(objRow(0))
            ' Every row gets the same room, holiday flag, status, font size and plain black Arial,
            ' so only the date and the text differ.
            dtb.Rows.Add(dte.Year, dte.Month, 5, 0, 1, 8, dte, objRow(1), "Arial", "Black", False, False, False, False)
        Next
        ' The sort puts the shared view in calendar order. Both month reports read this same view,
        ' so each must pick out its own month.
        Dim dvw As New DataView(dtb) With {.Sort = "Year, Month, EventDate"}

        Dim lstPages As New List(Of List(Of String))
        For Each intMonth As Integer In {3, 4}
            ' The same DataView is the source for both months, so March's run sees April's row. It
            ' is the report itself that must leave that row out.
            Dim rpt As New rptEventCalendar With {.CalendarMonth = intMonth, .CalendarYear = 2026, .UseEventDate = True, .Description = "Public Events"}
            rpt.ReportComment = "Main campus"
            rpt.DataSource = dvw
            Using watcher As New MessageWatcher()
                rpt.Run()
                Assert.Empty(watcher.Messages)
            End Using
            Assert.Equal(1, rpt.Document.Pages.Count)
            lstPages.Add(TestGlobals.Lines(rpt))
        Next

        Dim lstMarch As List(Of String) = lstPages(0)
        Assert.Contains("March 2026", lstMarch)
        Assert.Contains("Public Events" & vbTab & "Main campus", lstMarch)
        ' March 2026 starts on a Sunday: five weeks, each a row of day numbers over its events.
        Dim intWeek2 As Integer = lstMarch.IndexOf(String.Join(vbTab, {"8", "9", "10", "11", "12", "13", "14"}))
        Dim intWeek3 As Integer = lstMarch.IndexOf(String.Join(vbTab, {"15", "16", "17", "18", "19", "20", "21"}))
        Dim intWeek4 As Integer = lstMarch.IndexOf(String.Join(vbTab, {"22", "23", "24", "25", "26", "27", "28"}))
        Assert.True(intWeek2 > 0 AndAlso intWeek3 > intWeek2 AndAlso intWeek4 > intWeek3)
        ' The 10th falls in the week of 8 to 14 and the 18th in 15 to 21. Each event must
        ' therefore lie between its own week row and the next one.
        Assert.InRange(lstMarch.IndexOf("9:00 AM Chess Open"), intWeek2 + 1, intWeek3 - 1)
        Assert.InRange(lstMarch.IndexOf("7:00 PM Spring Gala"), intWeek3 + 1, intWeek4 - 1)
        Assert.DoesNotContain("10:00 AM April Fair", lstMarch)

        Dim lstApril As List(Of String) = lstPages(1)
        Assert.Contains("April 2026", lstApril)
        Assert.Contains("10:00 AM April Fair", lstApril)
        Assert.DoesNotContain(lstApril, Function(l) l.Contains("Chess Open") OrElse l.Contains("Spring Gala"))
    End Sub

    ''' <summary>
    ''' The legend of the day markers prints in the footer of each page that shows a marked booking,
    ''' and of no other page: a marked booking that opens a page has it on that page, not the one before.
    ''' </summary>
    <Fact>
    Public Sub SetupWorksheet_PrintsTheDayMarkerLegendOnlyOnPagesWithAMarkedBooking()
        Dim dtb As New DataTable("Data")
        For Each strColumn As String In {"EventName", "GroupName", "RoomDescription", "StartTimeDisplay", "EndTimeDisplay"}
            dtb.Columns.Add(strColumn, GetType(String))
        Next
        For Each strColumn As String In {"BookingID", "ReservationID", "Highlight"}
            dtb.Columns.Add(strColumn, GetType(Integer))
        Next
        dtb.Columns.Add("BookingDate", GetType(Date))
        dtb.Columns.Add("TimeEventStart", GetType(Date))
        dtb.Columns.Add("TimeEventEnd", GetType(Date))
        ' Four bookings fill a page: the first is marked, and so is the ninth, which opens page 3.
        For intRow As Integer = 1 To 15
            Dim blnMarked As Boolean = (intRow = 1 OrElse intRow = 9)
            ' The marker goes into StartTimeDisplay as "*" for rows 1 and 9. The other rows get
            ' Nothing there.
            dtb.Rows.Add(If(blnMarked, "Marked " & intRow, "Event " & intRow), "Chess Society", "Room 101", If(blnMarked, "*", Nothing), Nothing, intRow, 100 + intRow, 0, #3/2/2026#, #3/2/2026 9:00:00 AM#, #3/2/2026 10:00:00 AM#)
        Next
        ' The subreport gets a view with a BookingID column but no rows.
        Dim dtbDetails As New DataTable("Data")
        dtbDetails.Columns.Add("BookingID", GetType(Integer))

        Dim rpt As New rptSetupWorksheet
        rpt.DataSource = New DataView(dtb)
        rpt.SubReportData = New DataView(dtbDetails)
        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Assert.Equal(4, rpt.Document.Pages.Count)
        Assert.Contains(rpt.Document.Pages(2).Lines, Function(l) l.StartsWith("Marked 9"))
        For Each objPage As DataDynamics.ActiveReports.Document.Page In rpt.Document.Pages
            Dim blnMarkedRow As Boolean = objPage.Lines.Any(Function(l) l.Contains("Marked "))
            Dim blnLegend As Boolean = objPage.Lines.Any(Function(l) l.Contains("Indicates event starts on previous day"))
            ' The marked row and the legend must agree page by page, both present or both absent.
            ' The page text goes into the failure message so a wrong page can be seen.
            Assert.True(blnMarkedRow = blnLegend, String.Join(" | ", objPage.Lines))
        Next
    End Sub

    ''' <summary>
    ''' A room type without available hours (a null from the query) prints 0 percent; the report
    ''' still runs and its totals take the other rows.
    ''' </summary>
    <Fact>
    Public Sub RoomUtilizationByRoomType_PrintsZeroPercentForARoomTypeWithoutAvailableHours()
        Dim dtb As New DataTable("Data")
        For Each strColumn As String In {"RoomType", "BuildingDescription", "LevelDescription", "CurrencyDescription", "Symbol"}
            dtb.Columns.Add(strColumn, GetType(String))
        Next
        For Each strColumn As String In {"NumberOfRooms", "BookingCount", "Level", "SymbolID"}
            dtb.Columns.Add(strColumn, GetType(Integer))
        Next
        For Each strColumn As String In {"HoursUsed", "HoursAvailable"}
            dtb.Columns.Add(strColumn, GetType(Decimal))
        Next
        dtb.Columns.Add("TrailingSymbol", GetType(Boolean))
        dtb.Rows.Add("Lecture Hall", "Main Hall", "Ground", "US Dollar", "$", 2, 6, 1, 1, 30D, 40D, False)
        ' Lecture Hall uses 30 of 40 hours, which is 75.00 percent. Storage has DBNull for
        ' HoursAvailable, as the query gives for a room type without available hours.
        dtb.Rows.Add("Storage", "Main Hall", "Ground", "US Dollar", "$", 1, 0, 1, 1, 0D, DBNull.Value, False)

        Dim rpt As New rptRoomUtilizationByRoomType
        rpt.DataSource = New DataView(dtb)
        rpt.ReportComment = "Reporting Period: 3/1/2026 thru 3/31/2026"
        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim lines As List(Of String) = TestGlobals.Lines(rpt)
        Assert.Matches("Lecture Hall\s+2\s+6\s+30\s+40\s+75\.00\b", lines.Single(Function(l) l.StartsWith("Lecture Hall")))
        ' The empty hours box is skipped in the line: 1 room, 0 bookings, 0 hours used, 0 percent.
        Assert.Matches("^Storage\s+1\s+0\s+0\s+0\s+UtilizationCategory$", lines.Single(Function(l) l.StartsWith("Storage")))
        ' The grand total stays 30 of 40, or 75.00, because Storage adds 0 used hours and no
        ' available hours, and its bookings add 0 to the 6.
        Assert.Matches("Grand Total\s+6\s+30\s+40\s+75\.00", lines.Single(Function(l) l.Contains("Grand Total")))
    End Sub

    ''' <summary>
    ''' Each card's QR code is made for its own room: a room whose code cannot be made (no floor)
    ''' gets none rather than the card before it.
    ''' </summary>
    <Fact>
    Public Sub RoomCardQRCode_ACardWhoseCodeCannotBeMade_ShowsNoOtherRoomsCode()
        Dim dtb As New DataTable("Data")
        For Each strColumn As String In {"Room", "RoomDescription", "BuildingDescription"}
            dtb.Columns.Add(strColumn, GetType(String))
        Next
        dtb.Columns.Add("ID", GetType(Integer))
        dtb.Columns.Add("FloorID", GetType(Integer))
        dtb.Rows.Add("101", "Room 101", "Main Hall", 12, 3)
        ' Room 102's FloorID is DBNull, so no code can be made for its card, and the report shows
        ' one message for it.
        dtb.Rows.Add("102", "Room 102", "Main Hall", 13, DBNull.Value)

        Dim rpt As New rptRoomCardQRCode
        rpt.DataSource = New DataView(dtb)
        Dim sec As DataDynamics.ActiveReports.Section = rpt.Sections("Detail")
        Dim pic As DataDynamics.ActiveReports.Picture = sec.Controls.OfType(Of DataDynamics.ActiveReports.Picture)().Single(Function(p) p.Name = "picQRCode")
        Dim lstImages As New List(Of Image)
        ' The detail section prints once per card. The handler captures the picture's image as
        ' each card prints, so a code left over from card one would show up at index 1.
        AddHandler sec.BeforePrint, Sub(sender As Object, e As EventArgs) lstImages.Add(pic.Image)
        Using watcher As New MessageWatcher()
            rpt.Run()
            ' The null floor is reported.
            Assert.Single(watcher.Messages)
        End Using

        Assert.Equal(2, lstImages.Count)
        Assert.NotNull(lstImages(0))
        ' The second card's image must be Nothing, not the first card's code carried over.
        Assert.Null(lstImages(1))
    End Sub

    ''' <summary>
    ''' Each currency group names the category of its first row, even when the group before it ended
    ''' in the same category.
    ''' </summary>
    <Fact>
    Public Sub SalesByResource_ANewCurrencyGroupNamesItsFirstCategory()
        Dim dtb As New DataTable("Data")
        For Each strColumn As String In {"CurrencyDescription", "Symbol", "CategoryDescription", "ResourceDescription"}
            dtb.Columns.Add(strColumn, GetType(String))
        Next
        dtb.Columns.Add("SymbolID", GetType(Integer))
        dtb.Columns.Add("TrailingSymbol", GetType(Boolean))
        dtb.Columns.Add("Amount", GetType(Decimal))
        dtb.Columns.Add("QuantityUsed", GetType(Integer))
        dtb.Rows.Add("US Dollar", "$", "Catering", "Coffee", 1, False, 40D, 20)
        dtb.Rows.Add("US Dollar", "$", "Catering", "Lunch", 1, False, 300D, 30)
        ' The Euro group's first row has the same Catering category as the last dollar row. This
        ' is the case where a check for a repeated value could drop the name.
        dtb.Rows.Add("Euro", "EUR ", "Catering", "Coffee", 2, False, 25D, 10)

        Dim rpt As New rptSalesByResource
        rpt.DataSource = New DataView(dtb)
        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim lines As List(Of String) = TestGlobals.Lines(rpt)
        Dim intEuro As Integer = lines.IndexOf("Euro")
        Assert.True(intEuro > 0)
        ' The line after the Euro heading must start with Catering again, followed by Coffee and
        ' the quantity 10.
        Assert.StartsWith("Catering" & vbTab & "Coffee" & vbTab & "10", lines(intEuro + 1))
        ' Within a group the category prints once.
        Assert.StartsWith("Lunch", lines.Single(Function(l) l.Contains("Lunch")))
    End Sub

    ''' <summary>
    ''' The first column prints the attendee over the company: its caption names both, and the page
    ''' header keeps the firm name.
    ''' </summary>
    <Fact>
    Public Sub AttendeeVisitorReport_CaptionsTheAttendeeColumnWithTheCompanyToo_AndKeepsTheFirmName()
        ' The attendee and company captions are set on the shared settings before the report is
        ' built. The column caption joins them with a slash.
        Common.Globals.Variables.TELLERASettings.SODAttendeeName = "Guest"
        Common.Globals.Variables.TELLERASettings.SODAttendeeCompanyName = "Firm"
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("BookingDate", GetType(Date))
        For Each strColumn As String In {"Attendee", "CompanyName", "GroupName", "EventName"}
            dtb.Columns.Add(strColumn, GetType(String))
        Next
        dtb.Rows.Add(#3/2/2026#, "Ann Lee", "Acme Ltd", "Drama Club", "Rehearsal")

        Dim rpt As New rptAttendeeVisitorReport
        rpt.DataSource = New DataView(dtb)
        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim lines As List(Of String) = TestGlobals.Lines(rpt)
        Assert.Contains(lines, Function(l) l.Contains("Guest/Firm"))
        Assert.Contains(lines, Function(l) l.Contains("Test College"))
    End Sub

End Class
