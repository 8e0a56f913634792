Imports TELLERA.Configuration

''' <summary>
''' The group notification rules report run through the ActiveReports stand-in on two rules made
''' here: each rule lists only its own rooms and statuses.
''' </summary>
Public Class NotificationRuleReportTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub GroupRules_ARuleWithoutRoomsOrStatusesAfterOneWithThem_PrintsNoListsOfItsOwn()
        Dim dtbRules As New DataTable("Data")
        dtbRules.Columns.Add("ID", GetType(Integer))
        For Each strColumn As String In {"Description", "Abbreviation", "HeaderMessage", "FooterMessage", "EmailGroup", "EmailContact", "EmailAltContact", "DaySensitivity"}
            dtbRules.Columns.Add(strColumn, GetType(String))
        Next
        dtbRules.Columns.Add("ExecutionTime", GetType(DateTime))
        dtbRules.Columns.Add("LastExecution", GetType(DateTime))
        dtbRules.Rows.Add(1, "Weekly reminder", "", "", "", "True", "True", "False", "7", #8:00:00 AM#, #1/5/2026#)
        dtbRules.Rows.Add(2, "Daily digest", "", "", "", "True", "True", "False", "1", #9:00:00 AM#, #1/6/2026#)

        Dim dtbRooms As New DataTable("Data")
        dtbRooms.Columns.Add("GroupNotificationRuleID", GetType(Integer))
        dtbRooms.Columns.Add("Building", GetType(String))
        dtbRooms.Columns.Add("Description", GetType(String))
        dtbRooms.Rows.Add(1, "Main Hall", "Room 101")
        Dim dtbStatuses As New DataTable("Data")
        dtbStatuses.Columns.Add("GroupNotificationRuleID", GetType(Integer))
        dtbStatuses.Columns.Add("Description", GetType(String))
        dtbStatuses.Rows.Add(1, "Confirmed")

        Dim rpt As New rptGroupNotificationRules
        rpt.Rooms = New DataView(dtbRooms)
        rpt.Statuses = New DataView(dtbStatuses)
        rpt.DataSource = New DataView(dtbRules)
        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim lines As List(Of String) = rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines).ToList()
        Dim intDigest As Integer = lines.FindIndex(Function(l) l.Contains("Daily digest"))
        Assert.True(intDigest >= 0)
        Assert.Equal(1, lines.Where(Function(l) l.Contains("Rooms")).Count())
        Assert.Equal(1, lines.Where(Function(l) l.Contains("Statuses")).Count())
        Assert.DoesNotContain(lines.Skip(intDigest), Function(l) l.Contains("Rooms") OrElse l.Contains("Statuses"))
    End Sub

End Class
