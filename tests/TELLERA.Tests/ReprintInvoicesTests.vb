Imports TELLERA.Common.Globals

''' <summary>
''' Reprinting invoices: the format row chosen on the reprint screen decides the order in which the
''' base screen's ReprintInvoices lays out the invoice headers that tellera_BIL_Invoices_Reprint
''' returns (answered here by the loopback App Facade host).
''' </summary>
Public Class ReprintInvoicesTests

    Public Sub New()
        Variables.TELLERAException = New Exception("TELLERA Error")
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User
    End Sub

    <Fact>
    Public Sub TheChosenFormatOrdersTheInvoiceHeaders()
        ' The procedure's five tables: detail, header, department header, header fields, transactions.
        ' The headers come in the order of neither reservation nor invoice number.
        Dim strRow As String = "{{""ReservationID"":{0},""TransactionID"":{1},""Paid"":false,""InvoicePrefix"":""{2}"",""InvoiceSort"":{3}}}"
        Dim strHeader As String = AppFacadeHost.Table({"ReservationID:System.Int32", "TransactionID:System.Int32", "Paid:System.Boolean", "InvoicePrefix:System.String", "InvoiceSort:System.Int32"},
            String.Format(strRow, 30, 301, "B", 1), String.Format(strRow, 10, 101, "A", 2), String.Format(strRow, 20, 201, "A", 1))
        Dim strReply As String = AppFacadeHost.DataSet(AppFacadeHost.Table({"ReservationID:System.Int32", "Sequence:System.Int32"}), strHeader, AppFacadeHost.Table({"DepartmentID:System.Int32"}), AppFacadeHost.Table({"FieldID:System.Int32"}), AppFacadeHost.Table({"TransactionID:System.Int32"}))

        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) If(r.Contains("tellera_BIL_Invoices_Reprint"), strReply, Nothing))
            Dim frmMain As New TELLERA.frmBase
            Dim frmReprint As New TELLERA.Billing.frmReprintInvoices With {.BindingContext = New BindingContext}
            Invoke(frmReprint, "SetFormatData")
            Dim cboFormat As ComboBox = Find(Of ComboBox)(frmReprint, "cboFormat")
            ' The screen opens on the order of its own invoice list (prefix, then number).
            Assert.Equal("By Invoice", cboFormat.Text)

            For Each objCase In {New With {.Format = "By Reservation", .Order = {101, 201, 301}}, New With {.Format = "By Invoice", .Order = {201, 101, 301}}}
                cboFormat.SelectedIndex = cboFormat.FindStringExact(objCase.Format)
                Invoke(frmReprint, "SetFormat")
                frmMain.ReprintInvoices(New List(Of DataSet) From {New DataSet("Invoices")}, New List(Of Integer) From {1}, False, False, CType(Member(frmReprint, "intInvoiceReprintFormat").GetValue(frmReprint), TELLERA.Common.Constants.InvoiceReprintFormat))
                Dim frmPreview As Form = frmMain.MdiChildren.Last()
                Dim dvwHeader As DataView = CType(CType(Member(frmPreview, "rptCurrentReport").GetValue(frmPreview), Object).DataSource, DataView)
                Assert.Equal(objCase.Order, dvwHeader.Cast(Of DataRowView).Select(Function(drv) CInt(drv("TransactionID"))).ToArray())
                frmPreview.Close()
            Next
        End Using
    End Sub

End Class
