Imports TELLERA.Reservations

Public Class ReportTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub RemindersReportPrintsEachReminder()
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Columns.Add("DateDue", GetType(Date))
        tbl.Columns.Add("BookingDate", GetType(Date))
        tbl.Columns.Add("EventName", GetType(String))
        tbl.Columns.Add("RoomDescription", GetType(String))
        tbl.Columns.Add("UserName", GetType(String))
        tbl.Columns.Add("Description", GetType(String))
        tbl.Columns.Add("GroupName", GetType(String))
        tbl.Columns.Add("ParentType", GetType(String))
        tbl.Rows.Add(1, #3/2/2026#, #3/9/2026#, "Spring Gala", "Great Hall", "jsmith", "Order flowers", "Drama Club", "Booking")

        Dim rpt As New rptReminders
        rpt.DataSource = New DataView(tbl)
        rpt.Run()

        Dim strText As String = String.Join(vbLf, rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines))
        Assert.Contains("Test College", strText)
        Assert.Contains("Spring Gala", strText)
        Assert.Contains("Order flowers", strText)
    End Sub

End Class
