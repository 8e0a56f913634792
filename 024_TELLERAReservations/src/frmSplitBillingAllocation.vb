' Lets the user split billing for one parent record across several billing references or PO
' numbers, each with a percentage. The constructor copies the caller's allocation table into a
' private view, so the add, edit and delete dialogs change only that copy. Each of those changes
' rebinds the grid through RefreshList. CellParsing and DataError work as a pair so that a value
' typed with a "%" sign can still land in a percent cell. OK checks the percentages, serialises
' the rows to XML and passes them to a stored procedure chosen by the mode.
Imports System.Data.SqlClient

Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Controls

Public Class frmSplitBillingAllocation
    Inherits GenericForm

    ''' <summary>
    ''' Passed to frmSplitBillingAdd when a value is added or edited.
    ''' </summary>
    Private intGroupID As Integer
    Private intParentID As Integer
    Private intParentTypeID As Constants.ParentType
    ''' <summary>
    ''' Decides throughout whether rows are keyed by the "BillingReference" or the "PONumber"
    ''' column, and which titles and procedure are used.
    ''' </summary>
    Private intSplitBillingMode As Constants.SplitBillingMode
    ''' <summary>
    ''' Private copy of the caller's rows, bound to the grid. Add, edit and delete modify its table
    ''' directly.
    ''' </summary>
    Private dvwAllocations As DataView
    ''' <summary>
    ''' Holds the numeric part of a "%" entry between CellParsing and the DataError that follows it.
    ''' The flag marks it as pending.
    ''' </summary>
    Private sngPercent As Single
    Private blnUsePercent As Boolean

    '********************************************************************************************
    '* Form and Controls
    '********************************************************************************************

#Region " Events "

    Private Sub frmSplitBillingAllocation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        FillForm()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click

        SaveSplitBilling()

    End Sub

    Private Sub dgvAllocation_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvAllocation.DataError

        Try
            ' A pending "%" value makes the grid's own parse fail. The flag is cleared before the
            ' cell is written, so a later error on the same column is not absorbed.
            If dgvAllocation.PercentColumns.Contains(e.ColumnIndex) AndAlso blnUsePercent Then
                blnUsePercent = False
                dgvAllocation.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = sngPercent
                e.Cancel = False
            Else
                ' A FormatException is passed to ErrorHandler with False and then replaced by a
                ' readable range message. Any other exception is rethrown, and both are handled by
                ' the Catch below.
                If TypeOf e.Exception Is FormatException Then
                    ErrorHandler(e.Exception, False)
                    Throw New Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERAException)
                Else
                    Throw e.Exception
                End If
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub dgvAllocation_CellParsing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles dgvAllocation.CellParsing

        Try
            ' Only percent columns are handled, and only when the text contains "%" and the rest
            ' is numeric. For example, "25%" stores 25 and sets the flag, while "abc%" is left to
            ' the grid.
            If dgvAllocation.PercentColumns.Contains(e.ColumnIndex) AndAlso e.Value.ToString.Contains("%") AndAlso IsNumeric(e.Value.ToString.Replace("%", String.Empty)) Then
                sngPercent = e.Value.ToString.Replace("%", String.Empty)
                blnUsePercent = True
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        DeleteValue()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click

        EditValue()

    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click

        AddValue()

    End Sub

#End Region


    '********************************************************************************************
    '* Procedures
    '********************************************************************************************

#Region " Procedures "

    ''' <summary>
    ''' Copying the table lets Cancel simply close without touching the caller's data. The sort is
    ''' carried over so rows keep the caller's order.
    ''' </summary>
    Public Sub New(ByVal intGroup As Integer, ByVal intParent As Integer, ByVal intParentType As Constants.ParentType, ByVal intMode As Constants.SplitBillingMode, ByVal dvw As DataView, ByVal strHeader As String)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        intGroupID = intGroup
        intParentID = intParent
        intParentTypeID = intParentType
        intSplitBillingMode = intMode

        dvwAllocations = New DataView(dvw.Table.Copy)
        dvwAllocations.Sort = dvw.Sort

        lblAppliesTo.Text = strHeader

    End Sub

    ''' <summary>
    ''' Runs on Load, after the constructor has set the mode, so the title and grid setup can depend
    ''' on it.
    ''' </summary>
    Private Sub FillForm()

        Try
            If intSplitBillingMode = Constants.SplitBillingMode.BillingReference Then
                Text = Variables.TELLERASettings.BillingReferenceTitleSingular & " Allocation"
            Else
                Text = Variables.TELLERASettings.PONumberTitle & " Allocation"
            End If

            KeyPreview = True

            dgvAllocation.ReadOnly = False
            dgvAllocation.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvAllocation.StandardTab = False

            lblAppliesTo.TextAlign = ContentAlignment.TopLeft
            lblAppliesToLabel.TextAlign = ContentAlignment.TopLeft

            RefreshList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Validation runs first, so nothing is sent when any percent is zero or the total is off. New
    ''' rows start at zero, so each one must be given a percentage before saving. The Decimal total
    ''' is exact, so 60 + 40 passes and 60 + 30 fails.
    ''' </summary>
    Private Sub SaveSplitBilling()

        Try
            Dim decTotalPercent As Decimal

            For Each dvr As DataRowView In dvwAllocations
                If dvr("Percent") = 0 Then
                    Throw New Exception("Each percentage must be greater than zero.", TELLERAException)
                End If
                decTotalPercent += CDec(dvr("Percent"))
            Next
            If decTotalPercent <> 100 Then
                Throw New Exception("Percentages must equal 100%.", TELLERAException)
            End If

            Dim dts As New DataSet("Data")
            Dim dtt As DataTable = dts.Tables.Add("SplitBilling")
            Dim dtr As DataRow
            Dim strColumnName As String
            Dim dac As New DataAccessComponent
            Dim prc As SqlParameterCollection = dac.ParameterCollection

            If intSplitBillingMode = Constants.SplitBillingMode.BillingReference Then
                strColumnName = "BillingReference"
            Else
                strColumnName = "PONumber"
            End If
            ' Mapping both columns as attributes makes GetXml produce one element per row, such as
            ' <SplitBilling PONumber="X" Percent="0.25" />, inside <Data>.
            dtt.Columns.Add(strColumnName).ColumnMapping = MappingType.Attribute
            dtt.Columns.Add("Percent").ColumnMapping = MappingType.Attribute

            For Each dvr As DataRowView In dvwAllocations
                dtr = dtt.NewRow
                dtr(strColumnName) = dvr(strColumnName)
                ' The percent is stored as a fraction with a dot decimal, whatever the culture.
                ' For example, 25 becomes "0.25", and a comma-decimal "0,25" is rewritten to
                ' "0.25".
                dtr("Percent") = (CStr(dvr("Percent") / 100)).Replace(",", ".")
                dtt.Rows.Add(dtr)
            Next

            prc.Add("@EditType", SqlDbType.Int).Value = Constants.EditType.UpdateChildRecords
            prc.Add("@Type", SqlDbType.Int).Value = intParentTypeID
            prc.Add("@ID", SqlDbType.Int).Value = intParentID
            ' The whole allocation travels as one XML parameter, together with the edit type and
            ' the parent's type and ID.
            prc.Add("@Allocation", SqlDbType.Xml).Value = dts.GetXml
            If intSplitBillingMode = Constants.SplitBillingMode.BillingReference Then
                dac.Execute("tellera_RES_BillingReferenceAllocation", prc)
            Else
                dac.Execute("tellera_RES_PONumberAllocation", prc)
            End If
            dac.Dispose()
            dac = Nothing
            prc = Nothing
            dtt.Dispose()
            dtt = Nothing
            dts.Dispose()
            dts = Nothing

            ' DialogResult OK is set only after the procedure has run. An error leaves the form
            ' open with no result.
            DialogResult = DialogResult.OK
            Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Also called after each add, edit and delete. The filter those methods use to find rows is
    ''' cleared first, so every row shows again.
    ''' </summary>
    Private Sub RefreshList()

        Try
            dvwAllocations.RowFilter = String.Empty

            ' The column at index 1 is hidden, and only column 2 stays editable. Column widths are
            ' auto-sized only when the grid has no saved layout.
            If Not dgvAllocation.HiddenColumns.Contains(1) Then
                dgvAllocation.HiddenColumns.Add(1)
            End If

            dgvAllocation.DataSource = dvwAllocations
            If intSplitBillingMode = Constants.SplitBillingMode.BillingReference Then
                dgvAllocation.Columns(0).HeaderText = Variables.TELLERASettings.BillingReferenceTitleSingular
            Else
                dgvAllocation.Columns(0).HeaderText = Variables.TELLERASettings.PONumberTitle
            End If

            If Not dgvAllocation.ColumnsSaved Then
                dgvAllocation.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
            dgvAllocation.Columns(0).ReadOnly = True
            dgvAllocation.Columns(1).ReadOnly = True
            dgvAllocation.Columns(2).ReadOnly = False
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' The duplicate check filters the bound view on the chosen value. Single quotes are doubled
    ''' for the filter syntax, so O'Brien becomes 'O''Brien'. The filter is cleared before throwing,
    ''' so the grid does not stay narrowed.
    ''' </summary>
    Private Sub AddValue()

        Try
            Dim f As New frmSplitBillingAdd(intGroupID, intSplitBillingMode)
            Dim strColumnName As String

            If intSplitBillingMode = Constants.SplitBillingMode.BillingReference Then
                strColumnName = "BillingReference"
            Else
                strColumnName = "PONumber"
            End If

            If f.ShowDialog(Me) = DialogResult.OK Then
                dvwAllocations.RowFilter = strColumnName & " = '" & f.SplitBillingValue.Replace("'", "''") & "'"
                If dvwAllocations.Count > 0 Then
                    dvwAllocations.RowFilter = String.Empty
                    If intSplitBillingMode = Constants.SplitBillingMode.BillingReference Then
                        Throw New Exception(Variables.TELLERASettings.BillingReferenceTitleSingular & " already selected.", TELLERAException)
                    Else
                        Throw New Exception(Variables.TELLERASettings.PONumberTitle & " already selected.", TELLERAException)
                    End If
                End If

                ' A new row starts with Percent 0 and Sequence 999999. AcceptChanges keeps the
                ' table free of pending row states.
                Dim dtr As DataRow = dvwAllocations.Table.NewRow
                dtr(strColumnName) = f.SplitBillingValue
                dtr("Description") = f.SplitBillingDescription
                dtr("Percent") = 0
                dtr("Sequence") = 999999
                dvwAllocations.Table.Rows.Add(dtr)
                dvwAllocations.Table.AcceptChanges()

                RefreshList()
            End If
            f.Dispose()
            f = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub EditValue()

        Try
            If dgvAllocation.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim f As New frmSplitBillingAdd(intGroupID, intSplitBillingMode)
            Dim dgr As DataGridViewRow = dgvAllocation.RowSelected
            Dim strColumnName As String

            If intSplitBillingMode = Constants.SplitBillingMode.BillingReference Then
                strColumnName = "BillingReference"
            Else
                strColumnName = "PONumber"
            End If
            ' Pre-fills the dialog with the selected row's current value, or an empty string when
            ' the cell is null.
            f.SplitBillingValue = Nz(dgr.Cells(strColumnName).Value, String.Empty)

            If f.ShowDialog(Me) = DialogResult.OK Then
                ' The search uses a separate view over the same table, so the bound view's filter
                ' and the grid's display are not affected.
                Dim dvw As New DataView(dvwAllocations.Table)
                dvw.RowFilter = strColumnName & " = '" & f.SplitBillingValue.Replace("'", "''") & "'"
                If dvw.Count > 0 Then
                    dvw.RowFilter = String.Empty
                    If intSplitBillingMode = Constants.SplitBillingMode.BillingReference Then
                        Throw New Exception(Variables.TELLERASettings.BillingReferenceTitleSingular & " already selected.", TELLERAException)
                    Else
                        Throw New Exception(Variables.TELLERASettings.PONumberTitle & " already selected.", TELLERAException)
                    End If
                End If

                ' Writes through the grid cells into the bound row of the copied table.
                dgr.Cells(strColumnName).Value = f.SplitBillingValue
                dgr.Cells("Description").Value = f.SplitBillingDescription
                dvwAllocations.Table.AcceptChanges()
                RefreshList()
            End If
            f.Dispose()
            f = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub DeleteValue()

        Try
            If dgvAllocation.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            Dim dgr As DataGridViewRow = dgvAllocation.RowSelected
            Dim strColumnName As String
            Dim strCaption As String
            If intSplitBillingMode = Constants.SplitBillingMode.BillingReference Then
                strColumnName = "BillingReference"
                strCaption = Variables.TELLERASettings.BillingReferenceTitleSingular
            Else
                strColumnName = "PONumber"
                strCaption = Variables.TELLERASettings.PONumberTitle
            End If

            ' Refuses to delete the last remaining row.
            If dgvAllocation.Rows.Count = 1 Then
                Throw New Exception("At least one " & strCaption & " is required.", TELLERAException)
            End If
            ' No is the default button, so pressing Enter does not delete.
            If MessageBox.Show("Are you sure you want to delete the selected " & strCaption & "?", "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Exit Sub
            End If

            ' The row is found by its key value rather than by grid position. AllowDelete is
            ' switched on only around the delete, and nothing is removed when no row matches.
            ' AcceptChanges then drops the deleted row from the table.
            dvwAllocations.RowFilter = strColumnName & " = '" & dgr.Cells(strColumnName).Value.ToString.Replace("'", "''") & "'"
            dvwAllocations.AllowDelete = True
            If dvwAllocations.Count > 0 Then
                dvwAllocations(0).Delete()
            End If
            dvwAllocations.Table.AcceptChanges()
            dvwAllocations.AllowDelete = False

            RefreshList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
