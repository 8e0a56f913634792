' Builds a confirmation transactions report from an in-memory table, renders it, and reads the
' first page's text as lines split on line feeds, with the cells on each line separated by tabs.
' Three rows across two departments check one printed row, the per-department totals and the grand
' total.
Imports TELLERA.Reservations

Public Class DXReportTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub TransactionsReportPrintsEachRowAndTotalsCalculatedAmountPerDepartment()
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("InvoiceNo", GetType(Integer))
        tbl.Columns.Add("Department", GetType(String))
        tbl.Columns.Add("Date", GetType(Date))
        tbl.Columns.Add("Type", GetType(String))
        tbl.Columns.Add("CheckNo", GetType(String))
        tbl.Columns.Add("Amount", GetType(Decimal))
        tbl.Columns.Add("VoidDate", GetType(Date))
        tbl.Columns.Add("VoidComment", GetType(String))
        tbl.Columns.Add("IncludeInTotalValue", GetType(String))
        tbl.Columns.Add("Notes", GetType(String))
        tbl.Columns.Add("CalculatedAmount", GetType(Decimal))
        ' The refund row has an Amount of 200 but a CalculatedAmount of 0 and no "*", so Catering
        ' totals 1250.50 + 0 = 1250.50, Rooms totals 300.00, and the grand total is 1550.50.
        tbl.Rows.Add(7, "Catering", #3/2/2026#, "Payment", "1001", 1250.5D, DBNull.Value, "", "*", "Deposit", 1250.5D)
        tbl.Rows.Add(7, "Catering", #3/9/2026#, "Refund", "1002", 200D, DBNull.Value, "", "", "Not counted", 0D)
        tbl.Rows.Add(7, "Rooms", #3/10/2026#, "Payment", "1003", 300D, DBNull.Value, "", "*", "Hall", 300D)

        ' The currency symbol leads the amount, which gives the $1,250.50 form the lines are
        ' checked against.
        Dim rpt As New rptDXConfirmationTransactions With {.DataSource = New DataView(tbl), .CurrencySymbol = "$", .TrailingSymbol = False}
        rpt.CreateDocument()

        ' Only page 0 is read, so all three rows and the totals must fit on the first page.
        Dim lstLines As New List(Of String)(rpt.Pages(0).Text.Split(ControlChars.Lf))
        Assert.Contains("3/2/2026" & vbTab & "Payment" & vbTab & "1001" & vbTab & "$1,250.50" & vbTab & "*", lstLines)
        ' The totals sum CalculatedAmount, so the $200.00 refund stays out of them.
        Assert.Contains("Total:" & vbTab & "$1,250.50", lstLines)
        Assert.Contains("Total:" & vbTab & "$300.00", lstLines)
        Assert.Contains("Grand Total:" & vbTab & "$1,550.50", lstLines)
    End Sub

End Class
