Imports TELLERA.Billing

''' <summary>
''' The ageing report by account, run through the ActiveReports stand-in on rows made here.
''' </summary>
Public Class AgeingReportTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub ByGroup_AnAccountOverTwoPages_TotalsAllItsInvoices()
        Dim dtb As New DataTable("Data")
        For Each strColumn As String In {"GroupID", "GroupName", "BillingReference", "ReservationID", "InvoiceNo"}
            dtb.Columns.Add(strColumn)
        Next
        dtb.Columns.Add("Date", GetType(Date))
        For Each strColumn As String In {"Balance", "CurrentPeriod", "31To60", "61To90", "91To120", "Over120"}
            dtb.Columns.Add(strColumn, GetType(Decimal))
        Next
        For intInvoice As Integer = 1 To 80
            dtb.Rows.Add("7", "Drama Club", "", "501", "INV-" & intInvoice, #3/2/2026#, 10D, 10D, 0D, 0D, 0D, 0D)
        Next
        Dim rpt As New rptAgeingReportByGroup With {.DataSource = New DataView(dtb), .CurrencySymbol = "$"}

        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Assert.True(rpt.Document.Pages.Count > 1)
        Dim lines As List(Of String) = rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines).ToList()
        ' The account's footer adds every invoice of the account, not only those on its last page.
        Assert.Contains("$800.00", lines.Single(Function(l) l.Contains("Aged Total")))
    End Sub

End Class
