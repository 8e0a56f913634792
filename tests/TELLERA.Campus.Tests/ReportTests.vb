Imports TELLERA.Campus

''' <summary>
''' A campus report run through the ActiveReports stand-in on rows made here.
''' </summary>
Public Class ReportTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Units_Run_PrintsTheTitlesAndEachUnitOnce()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("UnitDescription", GetType(String))
        dtb.Rows.Add("Biology")
        dtb.Rows.Add("Biology")
        dtb.Rows.Add("Chemistry")
        Dim rpt As New rptUnits
        rpt.DataSource = New DataView(dtb)

        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim lines As List(Of String) = rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines).ToList()
        Assert.Contains(lines, Function(l) l.Contains("Test College"))
        Assert.Contains(lines, Function(l) l.Contains("Campus Departments"))
        ' A unit repeated on the next row is printed once.
        Assert.Equal(1, lines.Where(Function(l) l.Contains("Biology")).Count())
        Assert.Equal(1, lines.Where(Function(l) l.Contains("Chemistry")).Count())
        Assert.Contains(lines, Function(l) l.Contains("Page 1 of 1"))
    End Sub

End Class
