Imports TELLERA.Campus

''' <summary>
''' The room statistics report, run through the ActiveReports stand-in on rows made here.
''' </summary>
Public Class rptRoomStatisticsTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub ARoom_ShowsItsUtilizationAndSeatFillAsPercents()
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("BuildingDescription", GetType(String))
        dtb.Columns.Add("RoomDescription", GetType(String))
        dtb.Columns.Add("TotalAvailableHours", GetType(Integer))
        dtb.Columns.Add("UseActualCount", GetType(Boolean))
        dtb.Columns.Add("Utilization", GetType(Double))
        dtb.Columns.Add("SeatFill", GetType(Double))
        dtb.Rows.Add("Hall", "Room 1", 40, True, 0.75, 0.5)
        Dim rpt As New rptRoomStatistics
        rpt.DataSource = New DataView(dtb)

        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim room As String() = rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines).First(Function(l) l.StartsWith("Room 1")).Split(CChar(vbTab))
        Assert.Contains("75%", room)
        Assert.Contains("50%", room)
    End Sub

End Class
