' Tests PaymentEntry's checks without Load. NewEntry supplies a schema table of column names,
' sizes and nullability, then fills the entry so that only the rule under test can fail. Validated
' returns False, shows one message box, which the MessageWatcher records and closes, and fills
' ErrorList. An entry that passes goes on through Save to the data layer.
Imports TELLERA.Billing
Imports TELLERA.Common.Constants

''' <summary>
''' The checks a payment entry makes before it goes to the database, over a column schema made
''' here in place of the one Load reads.
''' </summary>
Public Class PaymentEntryTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>
    ''' The type is given as both TransactionType and TransactionBaseType. Date, department and the
    ''' text fields are set, while ReservationID and Amount are left unset.
    ''' </summary>
    Private Shared Function NewEntry(ByVal intBaseType As TransactionType) As PaymentEntry
        Dim dtbColumns As New DataTable
        dtbColumns.Columns.Add("ColumnName", GetType(String))
        dtbColumns.Columns.Add("ColumnSize", GetType(Integer))
        dtbColumns.Columns.Add("AllowDBNull", GetType(Boolean))
        ' ColumnSize is the length limit the checks use; InvoiceNo's 10 is the limit quoted in the
        ' message checked below.
        dtbColumns.Rows.Add("ReservationID", 4, False)
        dtbColumns.Rows.Add("Date", 8, False)
        dtbColumns.Rows.Add("DepartmentID", 4, False)
        dtbColumns.Rows.Add("InvoiceNo", 10, True)
        dtbColumns.Rows.Add("CheckNo", 20, True)
        dtbColumns.Rows.Add("Notes", 200, True)
        dtbColumns.Rows.Add("VoidComment", 50, True)

        Dim objEntry As New PaymentEntry()
        objEntry.Columns = dtbColumns
        objEntry.TransactionType = intBaseType
        objEntry.TransactionBaseType = intBaseType
        objEntry.TransactionDate = #3/2/2026#
        objEntry.DepartmentID = 1
        objEntry.InvoiceNumber = String.Empty
        objEntry.CheckNumber = String.Empty
        objEntry.Notes = String.Empty
        objEntry.VoidComment = String.Empty
        Return objEntry
    End Function

    <Fact>
    Public Sub Validated_AChargeWithoutAReservation_IsRefusedAndTheErrorIsShown()
        Dim objEntry As PaymentEntry = NewEntry(TransactionType.Charge)

        Using watcher As New MessageWatcher()
            Assert.False(objEntry.Validated())
            ' One failed rule gives exactly one message box.
            Assert.Single(watcher.Messages)
            Assert.Contains("Reservation number is not valid.", watcher.Messages(0))
        End Using
        ' SelectedFieldName gives the schema's ColumnName of the field that failed.
        Assert.Equal("ReservationID", objEntry.SelectedFieldName)
    End Sub

    <Fact>
    Public Sub Validated_OnlyChargesPaymentsAndRefundsNeedAReservation()
        ' Payment and refund entries fail on the missing reservation alone, while an adjustment
        ' with the same fields passes without a message, so this check depends on the type.
        For Each intType As TransactionType In {TransactionType.PaymentEntry, TransactionType.Refund}
            Dim objEntry As PaymentEntry = NewEntry(intType)
            Using watcher As New MessageWatcher()
                Assert.False(objEntry.Validated())
            End Using
        Next

        Dim objAdjustment As PaymentEntry = NewEntry(TransactionType.Adjustment)
        Using watcher As New MessageWatcher()
            Assert.True(objAdjustment.Validated())
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Validated_InvoicesNeedAnInvoiceNumberThatFitsTheColumn()
        Dim objInvoice As PaymentEntry = NewEntry(TransactionType.Invoice)
        Using watcher As New MessageWatcher()
            Assert.False(objInvoice.Validated())
            Assert.Contains("Invoice Number is required.", objInvoice.ErrorList.ToString())
        End Using

        ' "INV-0000000042" has 14 characters, over the column's 10; "INV-42" has 6 and passes.
        objInvoice.InvoiceNumber = "INV-0000000042"
        Using watcher As New MessageWatcher()
            Assert.False(objInvoice.Validated())
            Assert.Contains("Invoice Number must be 10 characters long or less.", objInvoice.ErrorList.ToString())
        End Using

        objInvoice.InvoiceNumber = "INV-42"
        Using watcher As New MessageWatcher()
            Assert.True(objInvoice.Validated())
        End Using
    End Sub

    <Fact>
    Public Sub Validated_AVoidedEntryNeedsAVoidComment()
        Dim objEntry As PaymentEntry = NewEntry(TransactionType.Adjustment)
        ' Void makes VoidComment required, even for an adjustment that would otherwise pass.
        objEntry.Void = True

        Using watcher As New MessageWatcher()
            Assert.False(objEntry.Validated())
            Assert.Contains("Void Comment is required.", objEntry.ErrorList.ToString())
        End Using

        objEntry.VoidComment = "Entered twice"
        Using watcher As New MessageWatcher()
            Assert.True(objEntry.Validated())
        End Using
    End Sub

    <Fact>
    Public Sub Save_AValidEntry_GoesToTheDatabaseThroughTheDataLayer()
        Dim objEntry As PaymentEntry = NewEntry(TransactionType.PaymentEntry)
        objEntry.ReservationID = 501
        objEntry.Amount = 25

        ' No server answers here, so the data layer's connection error comes back from Save.
        Using watcher As New MessageWatcher()
            ' With a reservation and an amount set, the entry passes the checks and the connection
            ' failure comes out of Save. ThrowsAny also accepts subclasses of the exception type.
            ' The empty watcher shows that Save lets the exception out instead of showing a box.
            Assert.ThrowsAny(Of System.Data.SqlClient.SqlException)(Function() objEntry.Save())
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

End Class
