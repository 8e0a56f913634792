Imports TELLERA.Campus

''' <summary>
''' The academic unit statistics by time block, run through the ActiveReports stand-in on rows made
''' here.
''' </summary>
Public Class rptAcademicUnitStatistics_ByTimeBlockTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub TwoBlocksSharingDaysAndStart_EachFooterTotalsItsOwnBlock()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("UnitDescription", GetType(String))
        dtb.Columns.Add("Days", GetType(String))
        dtb.Columns.Add("StartTime", GetType(Date))
        dtb.Columns.Add("EndTime", GetType(Date))
        dtb.Columns.Add("Courses", GetType(Integer))
        dtb.Rows.Add("Biology", "MWF", #9:00:00 AM#, #9:50:00 AM#, 2)
        dtb.Rows.Add("Biology", "MWF", #9:00:00 AM#, #10:50:00 AM#, 3)
        Dim rpt As New rptAcademicUnitStatistics_ByTimeBlock
        rpt.DataSource = New DataView(dtb)

        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim totals As List(Of String()) = rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines).Select(Function(l) l.Split(CChar(vbTab))).Where(Function(parts) parts.Contains("Total")).ToList()
        ' One footer per block, then the grand total; each block counts only its own sections.
        Assert.Equal({"2", "3", "5"}, totals.Select(Function(parts) parts(Array.IndexOf(parts, "Total") + 1)).ToArray())
    End Sub

End Class
