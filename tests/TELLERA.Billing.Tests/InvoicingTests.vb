Imports TELLERA.Billing

''' <summary>
''' Invoicing builds invoices or, as the billing worksheet, worksheets; the mode decides the
''' formats, the title and the report type.
''' </summary>
Public Class InvoicingTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Formats_InvoicesOfferOnlyByReservation_TheWorksheetAlsoFirstBookingAndSummary()
        Using watcher As New MessageWatcher()
            Dim objInvoicing As New Invoicing()
            Dim objWorksheet As New BillingWorksheet()

            Assert.Equal({"By Reservation=1"}, TestGlobals.FormatList(objInvoicing))
            Assert.False(objInvoicing.BillingWorksheet)
            Assert.Equal("Invoicing", objInvoicing.Title)
            Assert.Equal({"By Reservation=1", "By First Booking=2", "Summary=3"}, TestGlobals.FormatList(objWorksheet))
            Assert.True(objWorksheet.BillingWorksheet)
            Assert.Equal("Billing Worksheet", objWorksheet.Title)
        End Using
    End Sub

End Class
