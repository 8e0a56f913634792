' Global settings supply the titles the page prints. The test then sets the report name, format,
' date range and three filter lists on an rptReportCriteria, runs it, and searches the text of
' every page. A filter list that is never handed in must leave no section behind.
Imports System.Globalization
Imports System.Threading
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals

''' <summary>
''' The report criteria page lists the report, format, date range and one section per filter
''' that was handed to it.
''' </summary>
Public Class ReportCriteriaTests

    Public Sub New()
        Thread.CurrentThread.CurrentCulture = New CultureInfo("en-US")
        ' Buildings are headed with BuildingTitlePlural, so the page must show "Halls" and not a
        ' fixed word.
        Variables.TELLERASettings = New Settings With {.CompanyName = "Test Company", .BuildingTitlePlural = "Halls", .RoomTitleSingular = "Room", .GroupTitleSingular = "Group"}
        Variables.TELLERAUser = New User
    End Sub

    ''' <summary>
    ''' Builds a one-column view whose Description values are the entries the page lists for a
    ''' filter.
    ''' </summary>
    Private Shared Function Items(ParamArray astrDescriptions() As String) As DataView
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("Description", GetType(String))
        For Each strDescription As String In astrDescriptions
            dtb.Rows.Add(strDescription)
        Next
        Return New DataView(dtb)
    End Function

    <Fact>
    Public Sub CriteriaPageListsReportFormatAndSelectedFilters()
        Dim rpt As New rptReportCriteria
        rpt.Report = "Daily Events"
        rpt.Format = "By Room"
        rpt.StartDate = #3/2/2026#
        rpt.EndDate = #3/6/2026#
        rpt.Buildings = Items("North Hall", "South Hall")
        rpt.Statuses = Items("Confirmed")
        rpt.Floors = Items("Second Floor")
        rpt.Run()

        ' The pages are joined first, so each check passes whichever page holds the text.
        Dim strText As String = String.Join(vbLf, rpt.Document.Pages.Select(Function(pg) pg.Text))
        Assert.Contains("Daily Events", strText)
        Assert.Contains("By Room", strText)
        Assert.Contains("Halls", strText)
        Assert.Contains("North Hall", strText)
        Assert.Contains("South Hall", strText)
        Assert.Contains("Statuses", strText)
        Assert.Contains("Confirmed", strText)
        Assert.Contains("Second Floor", strText)
        ' Event types were never set, so their section must not appear at all.
        Assert.DoesNotContain("Event Types", strText)
    End Sub

End Class
