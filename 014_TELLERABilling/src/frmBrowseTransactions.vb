' Browses transactions in billing mode on top of the shared frmBrowse form, and turns grid
' selections into invoice reprints or invoice emails. Each filter control's handler looks for its
' own advanced field in BrowseFilter. It adds the field if it is missing, updates it when the
' control holds a value, removes it when the control is cleared, and then calls SetFilterSimple.
' Reprinting makes one pass over the selected grid rows to find each distinct department and void
' pair. A second pass builds one DataSet of invoice numbers per pair and passes them to the MDI
' parent. Emailing collects the selected invoice rows into a table and hands a view of it to the
' email dialog.
Imports TELLERA.Common.Constants


Imports TELLERA.TELLERAStrings
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Reservations
Imports DataDynamics.ActiveReports.Export.Pdf
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraPrintingLinks

Public Class frmBrowseTransactions
    Inherits TELLERA.Reservations.frmBrowse

#Region "Constants and Declarations"
    ''' <summary>
    ''' Grouping key for reprints: selected invoices are batched once per distinct DepartmentID and
    ''' Void combination.
    ''' </summary>
    Private Structure ReprintInvoice
        Dim DepartmentID As Integer
        Dim [Void] As Boolean
    End Structure
#End Region

    Public Sub New()
        InitializeComponent()
        ' Inherited flag, set once at construction, before the Load handler runs.
        BillingMode = True
    End Sub
    Private Sub cboDepartment_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDepartment.SelectionChangeCommitted, cboDepartment.SelectedValueValidated
        Try
            Dim objField As BrowseField

            ' Looking up the existing department field lets repeated selections update one field
            ' instead of adding another.
            objField = BrowseFilter.FindField(BrowseFieldType.Department, True)

            ' A value equal to EMSIDNothing is reset to -1, the value this handler treats as "no
            ' department".
            If cboDepartment.CheckValueSelected = Common.Constants.EMSIDNothing Then cboDepartment.SelectedValue = -1

            ' Any department other than -1 becomes an IsEquivalentTo filter, with the combo text
            ' passed along for display. Choosing -1 only removes a field if one exists.
            If Not cboDepartment.CheckValueSelected = -1 Then
                ' Make changes
                If objField Is Nothing Then
                    objField = BrowseFilter.AddField(New Reservations.BrowseFieldBilling(BrowseFilter, BrowseFieldType.Department, False), False)
                    objField.AdvancedFilter = True
                End If
                objField.SetFilter(BrowseOperator.IsEquivalentTo, cboDepartment.SelectedValue, Nothing, cboDepartment.Text)
            ElseIf Not objField Is Nothing Then
                BrowseFilter.RemoveField(objField)
            End If

            ' Called on every path, including removal, so the simple filter always reflects the
            ' current set of fields.
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboTransactionType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTransactionType.SelectionChangeCommitted, cboTransactionType.SelectedValueValidated
        Try
            Dim objField As BrowseField

            objField = BrowseFilter.FindField(BrowseFieldType.TransactionType, True)

            ' Same pattern as the department combo: EMSIDNothing is normalised to -1, and -1 means
            ' no transaction type filter.
            If cboTransactionType.CheckValueSelected = Common.Constants.EMSIDNothing Then cboTransactionType.SelectedValue = -1

            If Not cboTransactionType.CheckValueSelected = -1 Then
                ' Make changes
                If objField Is Nothing Then
                    objField = BrowseFilter.AddField(New Reservations.BrowseFieldBilling(BrowseFilter, BrowseFieldType.TransactionType, False), False)
                    objField.AdvancedFilter = True
                End If
                objField.SetFilter(BrowseOperator.IsEquivalentTo, cboTransactionType.SelectedValue, Nothing, cboTransactionType.Text)
            ElseIf Not objField Is Nothing Then
                BrowseFilter.RemoveField(objField)
            End If

            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub frmBrowseTransactions_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Cursor.Current = Cursors.WaitCursor

            'Department
            cboDepartment.DataSource = Common.List.Departments(False, True, True, Variables.TELLERAUser.DepartmentID, True)
            ' Administrators and users with AllowDepartmentSelection start on all departments
            ' (-1). Everyone else is fixed to their own department, with the combo and label
            ' disabled.
            If Variables.TELLERAUser.Type = UserType.Administrator OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.[AllowDepartmentSelection]) Then
                cboDepartment.SelectedValue = -1
            Else
                cboDepartment.SelectedValue = Variables.TELLERAUser.DepartmentID
                lblDepartment.Enabled = False
                cboDepartment.Enabled = False
            End If
            'Transaction type
            cboTransactionType.DataSource = Common.List.TransactionTypes(True, True, True)
            ' Starts with no transaction type chosen, so no transaction type field exists yet.
            cboTransactionType.SelectedValue = -1

            'Hide Booking Status filter
            lblBookingStatus.Visible = False
            cboBookingStatus.Visible = False

            ' Lets the Print menu open ctxPrintTransactions, which holds the list print and
            ' reprint entries.
            mnuPrint.ContextMenuStrip = ctxPrintTransactions

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Sets each control back to its "no filter" value (-1, empty text, 0) before
    ''' RemoveFilter(True). SetFilterSimple then runs last so the simple filter matches the cleared
    ''' state.
    ''' </summary>
    Protected Overrides Sub btnFilterReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuickFilterReset.Click, btnFilterReset.Click, btnRemoveAll.Click
        Try
            cboDepartment.SelectedValue = -1
            cboTransactionType.SelectedValue = -1
            txtInvoiceNo.Text = String.Empty
            txtReservationID.Value = 0
            txtAmount.Value = 0
            RemoveFilter(True)
            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtInvoiceNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInvoiceNo.TextChanged
        Try
            Dim objField As BrowseField

            objField = BrowseFilter.FindField(BrowseFieldType.[TransactionInvoiceNo], True)

            ' Runs on every keystroke. Any non-empty text becomes a Contains match, so typing "12"
            ' keeps every invoice number containing "12"; clearing the box removes the field.
            If Not txtInvoiceNo.Text = String.Empty Then
                ' Make changes
                If objField Is Nothing Then
                    objField = BrowseFilter.AddField(New Reservations.BrowseFieldBilling(BrowseFilter, BrowseFieldType.[TransactionInvoiceNo], False), False)
                    objField.AdvancedFilter = True
                End If
                objField.SetFilter(BrowseOperator.Contains, txtInvoiceNo.Text)
            ElseIf Not objField Is Nothing Then
                BrowseFilter.RemoveField(objField)
            End If

            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtReservationID_ValueValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtReservationID.ValueValidated
        Try
            Dim objField As BrowseField

            objField = BrowseFilter.FindField(BrowseFieldType.[ReservationID], True)

            ' Zero means "no filter", so a reservation ID of 0 itself cannot be searched for.
            If Not txtReservationID.Value = 0 Then
                If objField Is Nothing Then
                    objField = BrowseFilter.AddField(New Reservations.BrowseFieldBilling(BrowseFilter, BrowseFieldType.[ReservationID], False), False)
                    objField.AdvancedFilter = True
                End If
                objField.SetFilter(BrowseOperator.IsEquivalentTo, txtReservationID.Value)
            ElseIf Not objField Is Nothing Then
                BrowseFilter.RemoveField(objField)
            End If

            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub txtAmount_ValueValidated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.ValueValidated
        Try
            Dim objField As BrowseField

            objField = BrowseFilter.FindField(BrowseFieldType.TransactionAmount, True)

            ' As with the reservation ID, 0 clears the filter: an amount of 0.00 removes the field
            ' rather than matching zero-value transactions.
            If Not txtAmount.Value = 0 Then
                If objField Is Nothing Then
                    objField = BrowseFilter.AddField(New Reservations.BrowseFieldBilling(BrowseFilter, BrowseFieldType.TransactionAmount, False), False)
                    objField.AdvancedFilter = True
                End If
                objField.SetFilter(BrowseOperator.IsEquivalentTo, txtAmount.Value)
            ElseIf Not objField Is Nothing Then
                BrowseFilter.RemoveField(objField)
            End If

            SetFilterSimple()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListToolStripMenuItem.Click
        ' Prints the current grid, using the text of the browse type selector as the title
        ' argument.
        PrintList(mcbBrowse.Text, gvData)
    End Sub

    Private Sub ReprintInvoicesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReprintInvoicesToolStripMenuItem.Click
        ReprintInvoices()
    End Sub

    Protected Overrides Sub mcbBrowse_Updated()
        MyBase.mcbBrowse_Updated()
        ' Reprinting is offered only while the browse type is Transaction.
        If CInt(mcbBrowse.SelectedValue) = BrowseType.Transaction Then
            ReprintInvoicesToolStripMenuItem.Enabled = True
        Else
            ReprintInvoicesToolStripMenuItem.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Opening an item reprints with blnDoubleClick True. This skips both "select" errors, so a
    ''' selection with no invoice rows quietly does nothing.
    ''' </summary>
    Protected Overrides Sub OpenItem()
        ReprintInvoices(True)
    End Sub

    ''' <summary>
    ''' The inherited email action is routed to invoice emailing.
    ''' </summary>
    Protected Overrides Sub SendEmails()
        EmailInvoices()
    End Sub

    Private Sub ReprintInvoices()
        ReprintInvoices(False)
    End Sub

    ''' <summary>
    ''' Works in two passes over the selected rows. Example: rows A (department 2, not void), B
    ''' (department 2, void), C (department 2, not void) and D (department 5, not void) give lst =
    ''' [(2,F),(2,T),(5,F)]. The second pass then builds three DataSets: {A,C}, {B} and {D}.
    ''' </summary>
    Private Sub ReprintInvoices(ByVal blnDoubleClick As Boolean)
        Dim lst As List(Of ReprintInvoice)
        Dim blnHasInvoice As Boolean
        Dim value As ReprintInvoice
        Dim lstData As List(Of DataSet)
        Dim lstDepartmentIDs As List(Of Integer)
        Dim i As Integer
        Dim intRow As Integer
        Dim objData As DataSet
        Dim tblData As DataTable
        Dim row As DataRow

        Try
            ' These errors carry Variables.TELLERAException as the inner exception and end up in
            ' ErrorHandler in the Catch below.
            If gvData.SelectedRowsCount = 0 AndAlso Not blnDoubleClick Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            lst = New List(Of ReprintInvoice)
            Dim lstIDs As New List(Of Integer)

            Dim intSelectedRows() As Integer
            intSelectedRows = gvData.GetSelectedRows
            For i = 0 To intSelectedRows.Length - 1
                intRow = intSelectedRows(i)

                ' Group rows have no cell data and are skipped by the empty branch.
                If gvData.IsGroupRow(intRow) Then
                ElseIf gvData.GetRowCellDisplayText(intRow, "Type") = "Invoice" Then
                    blnHasInvoice = False
                    For Each value In lst
                        ' The DepartmentID display text is compared with an Integer, which relies
                        ' on implicit conversion.
                        If value.DepartmentID = gvData.GetRowCellDisplayText(intRow, "DepartmentID") Then
                            ' Nz turns a missing Void value into an empty string, so only the
                            ' exact text "Yes" counts as void.
                            If Nz(gvData.GetRowCellDisplayText(intRow, "Void"), String.Empty) = "Yes" Then
                                If value.Void Then blnHasInvoice = True
                            Else
                                If Not value.Void Then blnHasInvoice = True
                            End If
                        End If
                    Next
                    ' A new pair is added only when no existing entry has the same department and
                    ' void state, which keeps lst free of duplicates.
                    If Not blnHasInvoice Then
                        value = New ReprintInvoice
                        With value
                            .DepartmentID = gvData.GetRowCellDisplayText(intRow, "DepartmentID")
                            If Nz(gvData.GetRowCellDisplayText(intRow, "Void"), String.Empty) = "Yes" Then
                                .Void = True
                            End If
                        End With
                        lst.Add(value)
                    End If
                End If
            Next i

            ' No invoice rows among the selection is an error, except when the call comes from
            ' OpenItem.
            If lst.Count = 0 Then
                If Not blnDoubleClick Then
                    Throw New Exception("No Invoices selected.", Variables.TELLERAException)
                End If
            Else
                lstData = New List(Of DataSet)
                lstDepartmentIDs = New List(Of Integer)

                For Each DepartmentIDer As ReprintInvoice In lst
                    objData = New DataSet("Invoices")
                    tblData = objData.Tables.Add("Data")
                    ' Attribute mapping makes InvoiceNo an XML attribute when the DataSet is
                    ' written as XML.
                    objData.Tables("Data").Columns.Add("InvoiceNo", System.Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

                    For Each i In gvData.GetSelectedRows
                        If Not gvData.IsGroupRow(i) Then
                            If gvData.GetRowCellDisplayText(i, "Type") = "Invoice" AndAlso gvData.GetRowCellDisplayText(i, "DepartmentID") = DepartmentIDer.DepartmentID Then
                                ' Uses the same void test as the first pass, so each selected
                                ' invoice lands in exactly one DataSet.
                                If (DepartmentIDer.Void AndAlso Nz(gvData.GetRowCellDisplayText(i, "Void"), String.Empty) = "Yes") OrElse (Not DepartmentIDer.Void AndAlso Nz(gvData.GetRowCellDisplayText(i, "Void"), String.Empty) <> "Yes") Then
                                    row = tblData.NewRow
                                    row("InvoiceNo") = gvData.GetRowCellDisplayText(i, "Invoice Number")
                                    tblData.Rows.Add(row)
                                End If
                            End If
                        End If
                    Next i
                    lstData.Add(objData)
                    ' lstData and lstDepartmentIDs are filled in the same order, so entry i of one
                    ' belongs with entry i of the other.
                    lstDepartmentIDs.Add(DepartmentIDer.DepartmentID)
                    objData.Dispose()
                    objData = Nothing
                    tblData.Dispose()
                    tblData = Nothing
                    row = Nothing
                Next DepartmentIDer
                ' The cast fails unless the MDI parent is a BaseForm; that exception is handled by
                ' ErrorHandler like the others.
                CType(MdiParent, Common.BaseObjects.BaseForm).ReprintInvoices(lstData, lstDepartmentIDs, False, False, InvoiceReprintFormat.Standard)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EmailInvoices()
        Dim tblData As DataTable
        Dim dvData As DataView
        Dim rowNew As DataRow
        Dim formEmail As TELLERA.Reservations.frmEmailReservation
        Dim intRow As Integer

        Try
            ' Unlike reprinting, emailing has no double-click path, so an empty selection is
            ' always an error.
            If gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)

            Cursor.Current = Cursors.WaitCursor

            tblData = New DataTable("Data")
            ' The view wraps tblData, so rows added below are visible through dvData when it
            ' reaches the dialog.
            dvData = New DataView(tblData)

            tblData.Columns.Add("InvoiceNo", System.Type.GetType("System.String"))
            tblData.Columns.Add("EmailAddress", System.Type.GetType("System.String"))
            tblData.Columns.Add("DepartmentID", System.Type.GetType("System.Int32"))
            tblData.Columns.Add("ReservationID", System.Type.GetType("System.Int32"))

            Dim intSelectedRows() As Integer
            intSelectedRows = gvData.GetSelectedRows
            For Each intRow In intSelectedRows
                ' Rows must be non-group and valid row handles. Only rows whose Type reads
                ' "Invoice" are collected.
                If Not gvData.IsGroupRow(intRow) AndAlso gvData.IsValidRowHandle(intRow) Then
                    If gvData.GetRowCellDisplayText(intRow, "Type") = "Invoice" Then
                        rowNew = tblData.NewRow
                        rowNew("InvoiceNo") = gvData.GetRowCellDisplayText(intRow, "Invoice Number")
                        ' The column caption is built from the GroupTitleSingular setting; a
                        ' setting of "Client" reads from "Client Email Address".
                        rowNew("EmailAddress") = gvData.GetRowCellDisplayText(intRow, Variables.TELLERASettings.GroupTitleSingular & " Email Address")
                        rowNew("DepartmentID") = gvData.GetRowCellDisplayText(intRow, "DepartmentID")
                        rowNew("ReservationID") = gvData.GetRowCellDisplayText(intRow, "Reservation ID")

                        tblData.Rows.Add(rowNew)
                    End If
                End If
            Next intRow

            ' A selection containing no invoice rows stops here, before the dialog opens.
            If tblData.Rows.Count = 0 Then Throw New Exception("No Invoices selected.", Variables.TELLERAException)

            formEmail = New frmEmailReservation
            formEmail.EmailInvoices = dvData

            ' The temporary invoice directories the dialog reports are deleted with their
            ' contents, but only when the dialog does not return Cancel.
            If formEmail.ShowDialog(MdiParent) <> Windows.Forms.DialogResult.Cancel Then
                For Each strPath As String In formEmail.TempInvoiceDirectories
                    My.Computer.FileSystem.DeleteDirectory(strPath, FileIO.DeleteDirectoryOption.DeleteAllContents)
                Next strPath
            End If

            formEmail.Dispose()
            formEmail = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Protected Overrides Sub AlignControls()
        MyBase.AlignControls()
        ' Runs after the base layout so the base class cannot overwrite this alignment of
        ' btnFilter with btnGetData.
        btnFilter.Left = btnGetData.Left
    End Sub

End Class
