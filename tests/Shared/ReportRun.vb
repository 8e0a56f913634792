''' <summary>
''' Runs a report through the ActiveReports stand-in for the report tests.
''' </summary>
Friend Module ReportRun

    ''' <summary>Runs the report, which must show no message, and gives the lines of its pages.</summary>
    Public Function Run(ByVal rpt As DataDynamics.ActiveReports.ActiveReport) As List(Of String)
        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using
        Return rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines).ToList()
    End Function

End Module
