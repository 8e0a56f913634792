Imports System.Reflection
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' The transactions browse builds its filter with its own methods: the Billing browse type's
''' columns, then the department, transaction type, invoice number, reservation ID and amount
''' boxes. The SQL that filter gives names a caption for each column and opens every table it
''' names.
''' </summary>
Public Class TransactionBrowseSqlTests

    Public Sub New()
        TestGlobals.SetUp()
        Variables.TELLERAWindowSettings = CType(System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(WindowSettings)), WindowSettings)
    End Sub

    ''' <summary>A list as the form's combo boxes hold it, with one item selected.</summary>
    Private Shared Sub Choose(ByVal frm As Form, ByVal strCombo As String, ByVal intID As Integer, ByVal strDescription As String)
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("Description", GetType(String))
        tbl.Columns.Add("ID", GetType(Integer))
        tbl.Rows.Add(strDescription, intID)
        Dim cbo As TELLERA.Common.Controls.ComboBox = CType(Member(frm, strCombo).GetValue(frm), TELLERA.Common.Controls.ComboBox)
        cbo.DataSource = New DataView(tbl)
        cbo.DisplayMember = "Description"
        cbo.ValueMember = "ID"
        cbo.SelectNothingFlag = False
        cbo.SelectedValue = intID
    End Sub

    <Fact>
    Public Sub TransactionsBrowse_WithEachBoxFilled_NamesOnlyTablesItJoins()
        Using New MessageWatcher()
            Dim frm As New TELLERA.Billing.frmBrowseTransactions()
            frm.BindingContext = New BindingContext()
            ' The filter that FillForm makes in billing mode (FillForm also reads its lists from
            ' the server).
            Member(frm, "objFilter").SetValue(frm, New BrowseFilter(BrowseMode.Billing))
            ' The browse-type combo holds the form's own rows (the server, here the loopback host,
            ' adds no saved query); billing mode offers one.
            Dim mcb As TELLERA.Common.Controls.MenuComboBox = CType(Member(frm, "_mcbBrowse").GetValue(frm), TELLERA.Common.Controls.MenuComboBox)
            Using New AppFacadeHost(Function(r) AppFacadeHost.Table({"Description:System.String", "ID:System.Int32", "Active:System.Int32", "DisplayInBrowser:System.Int32", "FilterType:System.Int32"}))
                mcb.DataSource = frm.BrowseTypes()
            End Using
            mcb.ValueMember = "ID"
            mcb.SelectedIndex = 0
            Invoke(frm, "InitializeFilter")

            Choose(frm, "_cboDepartment", 2, "Conference Services")
            Invoke(frm, "cboDepartment_SelectionChangeCommitted", frm, EventArgs.Empty)
            Choose(frm, "_cboTransactionType", -85, "Invoice")
            Invoke(frm, "cboTransactionType_SelectionChangeCommitted", frm, EventArgs.Empty)
            CType(Member(frm, "_txtInvoiceNo").GetValue(frm), TextBox).Text = "A12"
            CType(Member(frm, "_txtReservationID").GetValue(frm), TELLERA.Common.Controls.NumericTextBox).Value = 1234
            Invoke(frm, "txtReservationID_ValueValidated", frm, EventArgs.Empty)
            CType(Member(frm, "_txtAmount").GetValue(frm), TELLERA.Common.Controls.NumericTextBox).Value = 25
            Invoke(frm, "txtAmount_ValueValidated", frm, EventArgs.Empty)

            Dim objFilter As BrowseFilter = CType(Member(frm, "objFilter").GetValue(frm), BrowseFilter)
            Dim strSQL As String = BrowseSqlCheck.CheckedSQL(objFilter)
            Assert.Contains(" FROM tblTransaction ", strSQL)
            Assert.Contains("tblDepartment.ID", strSQL)
            Assert.Contains("tblTransaction.InvoiceNo", strSQL)
        End Using
    End Sub

End Class
