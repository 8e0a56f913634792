' Builds a three-row transaction view and runs the transaction report layout on it. It then reads
' every page's text lines to check the row fields, the per-type subtotals, the grand total and the
' page count. A second test reads the formats, titles and report type that the plain and voided
' report setups expose. The constructor resets the shared globals, which supply the company name
' and the en-US number and date formats that the assertions expect.
Imports TELLERA.Billing
Imports TELLERA.Common.Globals

''' <summary>
''' The transaction report: its layout run through the ActiveReports stand-in on rows made here,
''' and the formats the plain and the voided report offer.
''' </summary>
Public Class TransactionReportTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared Function Transactions() As DataView
        Dim dtb As New DataTable("Data")
        dtb.Columns.Add("TransactionType", GetType(Integer))
        dtb.Columns.Add("Date", GetType(Date))
        dtb.Columns.Add("EventName", GetType(String))
        dtb.Columns.Add("GroupName", GetType(String))
        dtb.Columns.Add("Amount", GetType(Decimal))
        dtb.Columns.Add("ReservationID", GetType(Integer))
        dtb.Columns.Add("Type", GetType(String))
        dtb.Columns.Add("InvoiceNo", GetType(String))
        dtb.Columns.Add("CheckNo", GetType(String))
        dtb.Columns.Add("BookingID", GetType(Integer))
        dtb.Columns.Add("ActualAmount", GetType(Decimal))
        dtb.Columns.Add("Notes", GetType(String))
        dtb.Columns.Add("PaymentType", GetType(String))
        dtb.Rows.Add(TELLERA.Common.Constants.TransactionType.Invoice, #3/2/2026#, "Spring Gala", "Drama Club", 100D, 501, "Invoice", "INV-7", "", 0, 100D, "", "")
        dtb.Rows.Add(TELLERA.Common.Constants.TransactionType.Payment, #3/5/2026#, "Spring Gala", "Drama Club", 25D, 501, "Payment", "INV-7", "1001", 0, 25D, "first part", "Check")
        dtb.Rows.Add(TELLERA.Common.Constants.TransactionType.Payment, #3/9/2026#, "Chess Open", "Chess Society", 1234.5D, 502, "Payment", "INV-8", "1002", 0, 1234.5D, "", "Check")
        ' Sorting on TransactionType first keeps each type's rows together, so each subtotal
        ' covers one unbroken run: the invoice, then both payments.
        Return New DataView(dtb, String.Empty, "TransactionType, Date, InvoiceNo", DataViewRowState.CurrentRows)
    End Function

    <Fact>
    Public Sub Run_OnATable_PrintsEachTransactionASubtotalPerTypeAndTheGrandTotal()
        Dim rpt As New rptTransactionReport
        rpt.DataSource = Transactions()
        ' With a leading "$" and en-US culture, an amount of 1234.5 prints as "$1,234.50", the
        ' form the assertions look for.
        rpt.CurrencySymbol = "$"
        rpt.TrailingSymbol = False
        rpt.ReportComment = "Reporting Period: 3/1/2026 thru 3/31/2026"

        Using watcher As New MessageWatcher()
            ' The watcher must collect nothing while Run lays out the pages.
            rpt.Run()
            Assert.Empty(watcher.Messages)
        End Using

        ' All pages' lines go into one list, so the checks hold wherever the page breaks fall.
        Dim lines As List(Of String) = rpt.Document.Pages.Cast(Of DataDynamics.ActiveReports.Document.Page).SelectMany(Function(p) p.Lines).ToList()
        Assert.Contains(lines, Function(l) l.Contains("Transaction Report"))
        Assert.Contains(lines, Function(l) l.Contains("Test College"))
        Assert.Contains(lines, Function(l) l.Contains("Reporting Period: 3/1/2026 thru 3/31/2026"))

        ' The INV-7 payment's line carries "Payment", so only the invoice's line matches; Single
        ' fails if no line or several lines do.
        Dim strInvoice As String = lines.Single(Function(l) l.Contains("INV-7") AndAlso l.Contains("Invoice"))
        Assert.Contains("3/2/2026", strInvoice)
        Assert.Contains("$100.00", strInvoice)
        Dim strPayment As String = lines.Single(Function(l) l.Contains("INV-8"))
        Assert.Contains("Chess Society", strPayment)
        Assert.Contains("$1,234.50", strPayment)

        ' Each transaction type closes with its own subtotal: the invoice alone, then both
        ' payments; the grand total adds every transaction.
        Dim lstTotals As List(Of String) = lines.Where(Function(l) l.StartsWith("Total")).ToList()
        ' "Grand Total" does not start with "Total", so only the two type subtotals are counted.
        Assert.Equal(2, lstTotals.Count)
        Assert.Contains("$100.00", lstTotals(0))
        ' Payments: 25 + 1,234.50 = 1,259.50; grand total: 100 + 1,259.50 = 1,359.50.
        Assert.Contains("$1,259.50", lstTotals(1))
        Assert.Contains(lines, Function(l) l.Contains("Grand Total") AndAlso l.Contains("$1,359.50"))
        Assert.Contains(lines, Function(l) l.Contains("Page 1 of 1"))
    End Sub

    <Fact>
    Public Sub Formats_ThePlainReportOffersStandard_TheVoidedReportBothDateOrders()
        Using watcher As New MessageWatcher()
            Dim objPlain As New TransactionReport()
            Dim objVoided As New VoidedTransactionReport()

            Assert.Equal({"Standard=1"}, TestGlobals.FormatList(objPlain))
            Assert.Equal("Transaction Report", objPlain.Title)
            Assert.Equal({"By Transaction Date=1", "By Void Date=2"}, TestGlobals.FormatList(objVoided))
            Assert.Equal("Voided Transaction Report", objVoided.Title)
            Assert.Equal(TELLERA.Common.Constants.ReportType.VoidedTransactionReport, CType(objVoided.ReportType, TELLERA.Common.Constants.ReportType))
        End Using
    End Sub

End Class
