Imports TELLERA.Campus

''' <summary>
''' The academic time block utilization report, run through the ActiveReports stand-in on rows
''' made here.
''' </summary>
Public Class rptAcademicTimeBlockUtilizationTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub ARoomInTheNextBuilding_IsNamedEvenWithTheLastRoomsDescription()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("BuildingDescription", GetType(String))
        dtb.Columns.Add("Room", GetType(String))
        dtb.Columns.Add("RoomDescription", GetType(String))
        dtb.Columns.Add("BookedTimeBlocks", GetType(Integer))
        dtb.Columns.Add("TotalTimeBlocks", GetType(Integer))
        dtb.Rows.Add("North Hall", "N101", "Lecture", 3, 4)
        dtb.Rows.Add("South Hall", "S101", "Lecture", 1, 4)
        Dim rpt As New rptAcademicTimeBlockUtilization
        rpt.DataSource = New DataView(dtb)

        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim lines As List(Of String) = rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines).ToList()
        Assert.Contains(lines, Function(l) l.StartsWith("S101" & vbTab & "Lecture" & vbTab))
    End Sub

End Class
