' Opens the billing screens on the test thread and fills their combo boxes and data views with
' tables made here. Each test then presses the form's buttons and checks the message boxes a
' MessageWatcher records. With no database, a save ends in the data layer's connection error;
' ConnectionError gets that error's first line by opening a connection itself. One test puts an
' AppFacadeHost in front of the requests so that a post succeeds. Each test closes its forms
' before the watcher is disposed.
Imports TELLERA.Billing
Imports TELLERA.Common

''' <summary>
''' The payment entry and invoicing screens under Xvfb: each opens, and its save goes through the
''' program's data layer to the database, which does not answer here. The lists the screens would
''' read from the server are given to their combo boxes and views.
''' </summary>
Public Class ScreenTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>
    ''' The first line of the data layer's connection error on this machine: the first attempt of
    ''' a run gives fewer repeated lines than the later ones.
    ''' </summary>
    Private Shared Function ConnectionError() As String
        ' Uses the program's own connection string, so the error matches the one the screens get.
        Try
            Using cnn As New System.Data.SqlClient.SqlConnection(DataAccessComponent.ConnectionString)
                cnn.Open()
            End Using
        Catch ex As Exception
            ' Only the first line is compared, because the later lines differ between attempts;
            ' splitting on line feeds turns "A" + vbLf + "B" into "A".
            Return ex.Message.Split(CChar(vbLf))(0)
        End Try
        ' If the database did answer, this text is returned, and it is not found in any message,
        ' so the checks fail.
        Return "(the database answered)"
    End Function

    Private Shared Function Find(Of T As Control)(ByVal frm As Form, ByVal strName As String) As T
        ' Passing True searches nested containers as well; if no control has the name, index 0
        ' throws.
        Return CType(frm.Controls.Find(strName, True)(0), T)
    End Function

    ''' <summary>
    ''' Fills a combo box with a one-row table. Description and Symbol columns are String,
    ''' TrailingSymbol is Boolean and every other column is Integer, so the row's values must match
    ''' those types. The row is then selected by its first value, which is the ID in each call here.
    ''' </summary>
    Private Shared Sub Choose(ByVal frm As Form, ByVal strCombo As String, ByVal astrColumns() As String, ByVal ParamArray aobjRow() As Object)
        Dim dtb As New DataTable("Data")
        For Each strColumn As String In astrColumns
            dtb.Columns.Add(strColumn, If(strColumn = "Description" OrElse strColumn = "Symbol", GetType(String), If(strColumn = "TrailingSymbol", GetType(Boolean), GetType(Integer))))
        Next
        dtb.Rows.Add(aobjRow)
        Dim cbo As TELLERA.Common.Controls.ComboBox = Find(Of TELLERA.Common.Controls.ComboBox)(frm, strCombo)
        cbo.DataSource = New DataView(dtb)
        cbo.SelectNothingFlag = False
        cbo.SelectedValue = aobjRow(0)
    End Sub

    <Fact>
    Public Sub PaymentEntry_OK_SavesThroughTheDataLayer()
        Dim objPayment As New PaymentEntry()
        objPayment.DisableAlerts = True
        objPayment.TransactionDate = #3/2/2026#
        objPayment.DepartmentID = 1

        Using watcher As New MessageWatcher()
            Dim frm As New frmPaymentEntryEdit(objPayment)
            frm.Show()
            Application.DoEvents()
            Assert.True(frm.Visible)

            Choose(frm, "cboTransactionType", {"ID", "Description", "TransactionType"}, -86, "Payment", -86)
            Choose(frm, "cboDepartment", {"ID", "Description", "TransactionLockDays"}, 1, "Conference Services", 0)
            Choose(frm, "cboCurrency", {"ID", "Description", "Symbol", "TrailingSymbol"}, 1, "US Dollar", "$", False)
            Choose(frm, "cboPaymentType", {"ID", "Description"}, 3, "Check")
            ' Marks the form as edited, since the combo boxes were filled by code rather than by a
            ' user.
            frm.DataChanged = True
            ' Drops any boxes that opening the form produced, so the count after OK covers only
            ' the save.
            watcher.Messages.Clear()

            Find(Of Button)(frm, "btnOK").PerformClick()

            ' The save got past the form's checks to PaymentEntry.Save, whose column check asks
            ' the database; the form stays open on the error.
            Assert.Single(watcher.Messages)
            Assert.Contains(ConnectionError(), watcher.Messages(0))
            Assert.True(frm.Visible)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Invoicing_PostingTheSelectedInvoices_GoesThroughTheDataLayer()
        Using watcher As New MessageWatcher()
            ' Invoicing.ShowForm is given an MDI parent and opens the setup form; Single throws
            ' unless exactly one setup form is open.
            Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
            frmBase.Show()
            Dim objInvoicing As New Invoicing()
            objInvoicing.ShowForm(frmBase)
            Application.DoEvents()
            Dim frmSetup As frmReportSetupInvoicing = Application.OpenForms.OfType(Of frmReportSetupInvoicing)().Single()
            Assert.True(frmSetup.Visible)

            ' The invoice list is built over that setup form and made a child of the same parent.
            Dim frmList As New frmInvoicing(frmSetup)
            frmList.MdiParent = frmBase
            frmList.Show()
            Application.DoEvents()

            ' One reservation to invoice, with one line, as tellera_RES_Confirmation gives them.
            Dim dtbHeader As New DataTable("Header")
            For Each strColumn As String In {"ReservationID", "GroupName", "EventName", "FirstBooking", "SubTotal", "Grand Total"}
                dtbHeader.Columns.Add(strColumn)
            Next
            ' The row below has six values for seven columns, so InvoiceNo stays DBNull.
            dtbHeader.Columns.Add("InvoiceNo")
            dtbHeader.Rows.Add("501", "Drama Club", "Spring Gala", "3/2/2026", "125.00", "125.00")
            objInvoicing.HeaderData.Table = dtbHeader
            Dim dtbDetail As New DataTable("Detail")
            For Each strColumn As String In {"BookingID", "Sequence", "ReservationID", "ServiceOrderID", "ServiceOrderDetailID", "RecordType", "DisplayText", "DisplayQuantity", "UnitPrice", "DisplayPrice", "DisplayAmount", "CalcID", "InvoiceDisplayText", "Quantity", "Price", "Amount", "MinimumCharge", "MaxCharge", "FlatAmount", "HalfDayPrice", "FullDayPrice", "MessageHTML"}
                dtbDetail.Columns.Add(strColumn)
            Next
            ' There are 21 values for 22 columns, so MessageHTML stays DBNull.
            dtbDetail.Rows.Add("9001", "1", "501", "0", "0", "100", "Main Hall", "1", "125", "125.00", "125.00", "0", "Main Hall", "1", "125", "125", "0", "0", "0", "0", "0")
            objInvoicing.DetailData.Table = dtbDetail
            Dim dtbDeposits As New DataTable("Deposits")
            dtbDeposits.Columns.Add("ReservationID")
            dtbDeposits.Columns.Add("TransactionID")
            objInvoicing.Deposits.Table = dtbDeposits
            Dim chkHide As CheckBox = Find(Of CheckBox)(frmList, "chkHideZeroBalances")
            ' The check box is flipped from whatever state it had, and the grid must then list
            ' exactly the one reservation given.
            chkHide.Checked = Not chkHide.Checked
            Assert.Equal(1, Find(Of DataGridView)(frmList, "dgvInvoices").Rows.Count)
            Find(Of Button)(frmList, "btnSelectAll").PerformClick()
            watcher.Messages.Clear()
            ' Set after clearing, so the confirmation box is answered Yes and the post goes ahead.
            watcher.AnswerYes = True

            Find(Of Button)(frmList, "btnFinal").PerformClick()

            ' Asked first, then the post went to tellera_BIL_CreateInvoices; the list stays open.
            Assert.Equal(2, watcher.Messages.Count)
            ' The 1 comes from the single selected row.
            Assert.Contains("You are about to post and print 1 Invoices.", watcher.Messages(0))
            Assert.Contains(ConnectionError(), watcher.Messages(1))
            ' A failed post leaves the list open.
            Assert.True(frmList.Visible)
            frmBase.Close()
        End Using
    End Sub

    <Fact>
    Public Sub Invoicing_PostedInvoicesWithNoReport_CloseTheListSoTheyAreNotPostedAgain()
        Using watcher As New MessageWatcher()
            Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
            frmBase.Show()
            Dim objInvoicing As New Invoicing()
            objInvoicing.ShowForm(frmBase)
            Dim frmList As New frmInvoicing(Application.OpenForms.OfType(Of frmReportSetupInvoicing)().Single()) With {.MdiParent = frmBase}
            frmList.Show()
            Application.DoEvents()
            Dim dtbHeader As New DataTable("Header")
            For Each strColumn As String In {"ReservationID", "GroupName", "EventName", "FirstBooking", "SubTotal", "InvoiceNo"}
                dtbHeader.Columns.Add(strColumn)
            Next
            ' Five values for six columns leave InvoiceNo DBNull until the post fills it.
            dtbHeader.Rows.Add("501", "Drama Club", "Spring Gala", "3/2/2026", "125.00")
            objInvoicing.HeaderData.Table = dtbHeader
            ' Clone copies the columns without the rows, so the detail view is empty.
            objInvoicing.DetailData.Table = dtbHeader.Clone()
            objInvoicing.Deposits.Table = New DataTable("Deposits")
            objInvoicing.Deposits.Table.Columns.Add("ReservationID")
            Dim chkHide As CheckBox = Find(Of CheckBox)(frmList, "chkHideZeroBalances")
            chkHide.Checked = Not chkHide.Checked
            Find(Of Button)(frmList, "btnSelectAll").PerformClick()
            watcher.AnswerYes = True

            ' The post succeeds; no currency is chosen on the setup form, so no report is made.
            Using host As New AppFacadeHost(Function(r) If(r.Contains("tellera_BIL_CreateInvoices"), AppFacadeHost.Table({"ReservationID:System.Int32", "InvoiceNo:System.String"}, "{""ReservationID"":501,""InvoiceNo"":""A1001""}"), Nothing))
                Find(Of Button)(frmList, "btnFinal").PerformClick()
            End Using

            ' The invoice number from the reply is written back into the header row of reservation
            ' 501.
            Assert.Equal("A1001", objInvoicing.HeaderData(0)("InvoiceNo"))
            Assert.Contains(watcher.Messages, Function(m) m.Contains("Report does not exist."))
            ' The list is disposed, not merely hidden, so the same selection cannot be posted
            ' again.
            Assert.True(frmList.IsDisposed)
            frmBase.Close()
        End Using
    End Sub

    <Fact>
    Public Sub GeneralLedger_WhenItsDataCannotBeLoaded_GivesNoReport()
        Using watcher As New MessageWatcher()
            Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
            frmBase.Show()
            Dim objLedger As New GeneralLedgerDistribution()
            objLedger.ShowForm(frmBase)
            Application.DoEvents()
            ' The currency is chosen on the ledger's own form before the format is set.
            Choose(objLedger.Form, "cboCurrency", {"ID", "Description", "Symbol", "TrailingSymbol"}, 1, "US Dollar", "$", False)
            objLedger.FormatID = GeneralLedgerDistribution.ReportFormats.ByAccount
            ' Clearing here makes the check below cover only GetReport.
            watcher.Messages.Clear()

            ' The database does not answer, so no report is built over the views' earlier rows.
            Assert.Null(objLedger.GetReport())
            ' Single also requires exactly one box.
            Assert.Contains(ConnectionError(), watcher.Messages.Single())
            frmBase.Close()
        End Using
    End Sub

End Class
