Imports TELLERA.Configuration

''' <summary>
''' A configuration list report run through the ActiveReports stand-in on rows made here.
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
        dtb.Rows.Add("Weather", False)
        dtb.Rows.Add("Speaker unavailable", True)

        Dim rpt As New rptCancelReasons
        rpt.DataSource = New DataView(dtb)

        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim lines As List(Of String) = rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines).ToList()
        Assert.Contains(lines, Function(l) l.Contains("Cancel Reasons"))
        Assert.Contains(lines, Function(l) l.Contains("Test College"))
        Assert.Contains(lines, Function(l) l.Contains("Weather"))
        Assert.Contains(lines, Function(l) l.Contains("Speaker unavailable") AndAlso l.Contains("True"))
        Assert.Contains(lines, Function(l) l.Contains("Page 1 of 1"))
        Assert.Equal("Cancel Reasons", rpt.ReportName)
    End Sub

    <Fact>
    Public Sub ColumnList_TitledWithItsCategory_PrintsEachColumnOfItsDataButTheIDs()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("ID", GetType(Integer))
        dtb.Columns.Add("Description", GetType(String))
        dtb.Columns.Add("CategoryID", GetType(Integer))
        dtb.Columns.Add("Active", GetType(Boolean))
        dtb.Rows.Add(7, "Kitchen", 3, True)

        ' As the production area browse prints it.
        Dim rpt As New rptProductionAreas
        rpt.Category = "Catering"
        rpt.DataSource = New DataView(dtb)
        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim lines As List(Of String) = rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines).ToList()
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
        dtb.Rows.Add("Audio Visual", "Projector", "av-projector@college.test", 1)
        dtb.Rows.Add("Lending", "Projector", "lending-projector@college.test", 2)

        Dim rpt As New rptResourceExchangeMailboxes
        rpt.Category = "Resources"
        rpt.DataSource = New DataView(dtb)
        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim lines As List(Of String) = rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines).ToList()
        Assert.Contains(lines, Function(l) l.Contains("Projector") AndAlso l.Contains("lending-projector@college.test"))
    End Sub

End Class
