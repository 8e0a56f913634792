' Builds in memory the invoice rows and an empty lines table for rptInvoiceDetail. It then runs
' the report while a MessageWatcher catches any message box, and searches the joined page text.
' The second invoice has no event name, and the test checks that it still prints its own account
' and address.
Imports TELLERA.Billing

''' <summary>
''' The invoice detail report, run through the ActiveReports stand-in on the two result tables
''' tellera_BIL_InvoiceDetail gives, made here.
''' </summary>
Public Class InvoiceDetailTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Run_AnInvoiceWithoutAnEventName_PrintsItsOwnAccountAndAddress()
        ' Most columns are plain text; only the three added after them are typed. The report reads
        ' all of them by name.
        Dim dtbInvoices As New DataTable("Data")
        For Each strColumn As String In {"TransactionID", "Void", "SymbolID", "InvoiceNo", "EventName", "Contact", "GroupName", "Address1", "Phone", "Fax", "BillingReference", "PONumber", "AltContact", "AltPhone", "Address2", "Address3", "Address4", "Symbol"}
            dtbInvoices.Columns.Add(strColumn)
        Next
        dtbInvoices.Columns.Add("MultipleCurrencies", GetType(Boolean))
        dtbInvoices.Columns.Add("TrailingSymbol", GetType(Boolean))
        dtbInvoices.Columns.Add("Amount", GetType(Decimal))
        dtbInvoices.Rows.Add("1", "0", "1", "A1001", "Spring Gala", "Ann Lee", "Drama Club", "1 Stage Road", "", "", "", "", "", "", "", "", "", "$", False, False, 125D)
        ' A DBNull EventName is the case under test.
        dtbInvoices.Rows.Add("2", "0", "1", "A1002", DBNull.Value, "Bo Park", "Chess Society", "9 Rook Lane", "", "", "", "", "", "", "", "", "", "$", False, False, 40D)
        ' The lines table has its key columns but no rows, so the subreport has nothing to print.
        Dim dtbLines As New DataTable("Lines")
        dtbLines.Columns.Add("TransactionID", GetType(Integer))
        dtbLines.Columns.Add("RecordType", GetType(Integer))
        Dim rpt As New rptInvoiceDetail With {.DataSource = New DataView(dtbInvoices), .SubReportData = New DataView(dtbLines)}

        Using watcher As New MessageWatcher()
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        Dim strText As String = String.Join(vbLf, rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines))
        ' Cutting the text at the second invoice number means the account and address must appear
        ' after it, so the first invoice's text cannot satisfy the checks.
        Dim strSecond As String = strText.Substring(strText.IndexOf("A1002"))
        Assert.Contains("Chess Society", strSecond)
        Assert.Contains("9 Rook Lane", strSecond)
    End Sub

End Class
