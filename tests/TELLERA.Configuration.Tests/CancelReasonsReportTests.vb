' Each test builds a DataTable named Data, hands it to a report through a DataView, and runs the
' report with the Run helper. It then searches the printed text lines. The title, company line and
' page footer are checked alongside the detail rows. The last two tests cover a group break and
' the per-rule sublists, both of which depend on the order of the rows.
Imports TELLERA.Configuration

''' <summary>
''' The configuration list reports, run through the ActiveReports stand-in on rows made here.
''' </summary>
Public Class CancelReasonsReportTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Run_OnATable_PrintsTitleCompanyEachReasonAndThePageCount()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("Description", GetType(String))
        dtb.Columns.Add("RequireNotes", GetType(Boolean))
        ' Only the second reason needs notes, so a printed True must share a line with "Speaker
        ' unavailable".
        dtb.Rows.Add("Weather", False)
        dtb.Rows.Add("Speaker unavailable", True)

        Dim rpt As New rptCancelReasons
        rpt.DataSource = New DataView(dtb)

        Dim lines As List(Of String) = Run(rpt)
        Assert.Contains(lines, Function(l) l.Contains("Cancel Reasons"))
        Assert.Contains(lines, Function(l) l.Contains("Test College"))
        Assert.Contains(lines, Function(l) l.Contains("Weather"))
        Assert.Contains(lines, Function(l) l.Contains("Speaker unavailable") AndAlso l.Contains("True"))
        Assert.Contains(lines, Function(l) l.Contains("Page 1 of 1"))
        ' The report's name matches its printed title.
        Assert.Equal("Cancel Reasons", rpt.ReportName)
    End Sub

    <Fact>
    Public Sub ColumnList_TitledWithItsCategory_PrintsEachColumnOfItsDataButTheIDs()
        Dim dtb As New DataTable("Data")
        ' ID and CategoryID must not print, so the header line is just Description and Active
        ' joined by a tab.
        dtb.Columns.Add("ID", GetType(Integer))
        dtb.Columns.Add("Description", GetType(String))
        dtb.Columns.Add("CategoryID", GetType(Integer))
        dtb.Columns.Add("Active", GetType(Boolean))
        dtb.Rows.Add(7, "Kitchen", 3, True)

        ' As the production area browse prints it.
        Dim rpt As New rptProductionAreas
        ' The category goes in front of the title, which gives "Catering Production Areas".
        rpt.Category = "Catering"
        rpt.DataSource = New DataView(dtb)

        Dim lines As List(Of String) = Run(rpt)
        Assert.Contains("Test College", lines)
        Assert.Contains("Catering Production Areas", lines)
        Assert.Contains("Description" & vbTab & "Active", lines)
        Assert.Contains("Kitchen" & vbTab & "True", lines)
        Assert.Contains(lines, Function(l) l.Contains("Page 1 of 1"))
        Assert.Equal("Catering Production Areas", rpt.ReportName)
    End Sub

    <Fact>
    Public Sub ExchangeMailboxes_ANewCategoryGroupStartingWithTheLastRowsResource_PrintsItsDescription()
        Dim dtb As New DataTable("Data")
        For Each strColumn As String In {"CategoryGroupDescription", "ResourceDescription", "ExchangeMailbox"}
            dtb.Columns.Add(strColumn, GetType(String))
        Next
        dtb.Columns.Add("ResourceID", GetType(Integer))
        ' Both rows share the resource description Projector but differ in category group. The
        ' second row therefore starts a new group, and its line must still carry the second
        ' mailbox.
        dtb.Rows.Add("Audio Visual", "Projector", "av-projector@college.test", 1)
        dtb.Rows.Add("Lending", "Projector", "lending-projector@college.test", 2)

        Dim rpt As New rptResourceExchangeMailboxes
        rpt.Category = "Resources"
        rpt.DataSource = New DataView(dtb)

        Dim lines As List(Of String) = Run(rpt)
        Assert.Contains(lines, Function(l) l.Contains("Projector") AndAlso l.Contains("lending-projector@college.test"))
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
        ' Rule 1 has one room and one status, while rule 2 has neither. Each list heading should
        ' therefore print once, above the "Daily digest" line.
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
        ' Both views hold rows only for rule 1, keyed by GroupNotificationRuleID.
        rpt.Rooms = New DataView(dtbRooms)
        rpt.Statuses = New DataView(dtbStatuses)
        rpt.DataSource = New DataView(dtbRules)

        Dim lines As List(Of String) = Run(rpt)
        Dim intDigest As Integer = lines.FindIndex(Function(l) l.Contains("Daily digest"))
        Assert.True(intDigest >= 0)
        Assert.Equal(1, lines.Where(Function(l) l.Contains("Rooms")).Count())
        Assert.Equal(1, lines.Where(Function(l) l.Contains("Statuses")).Count())
        ' Searching every line from the digest onward shows that rule 1's lists were not printed
        ' again under rule 2.
        Assert.DoesNotContain(lines.Skip(intDigest), Function(l) l.Contains("Rooms") OrElse l.Contains("Statuses"))
    End Sub

End Class
