' Provides an edit dialog for one ResourceGroup, held by the base form as TELLERAObject. FillForm
' copies the group's description, sequence and pick limits into the controls. It also binds an
' editable grid to the group's item DataView, or to a new view from List.ResourceItems. Grid
' handlers mark edited rows, give new rows temporary negative IDs, range-check the numeric column
' and reject duplicate descriptions. SaveAndClose filters out blank-description rows, pulls the
' values back through GetFieldValues and calls Save when OK was clicked and something changed.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects
Imports System.Windows.Forms
Imports TELLERA.Common.List
Imports TELLERA.Common

Public Class frmResourceGroupEdit

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' The caption is built from strResource, so "Room" gives "Room Selection".
    ''' </summary>
    Public Sub New(ByVal objResourceGroup As ResourceGroup, ByVal strResource As String)
        MyBase.New(objResourceGroup)

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call

        Me.Text = strResource & " Selection"

    End Sub

#End Region

#Region " Declarations "

    ''' <summary>
    ''' Holds the item view bound to dgvItems; GetFieldValues assigns this same view, including any
    ''' RowFilter, back to the group.
    ''' </summary>
    Private dvwItems As DataView
    Private blnSkipItemsCheck As Boolean
    ''' <summary>
    ''' Offset for temporary IDs; FillForm sets it to 1, so the first new row gets -10000 and the
    ''' next -10001.
    ''' </summary>
    Private intItemCounter As Integer

    Private blnInitializeItemsTab As Boolean
    ''' <summary>
    ''' Holds the row's description as it was when a cell was entered, so a duplicate edit can be
    ''' reverted to it.
    ''' </summary>
    Private strCurrentItem As String

#End Region

#Region " Form Procedures "

    Private Sub tabItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tabItem.SelectedIndexChanged
        Try
            ' Rows are resized only when the items tab is shown, because column 2 wraps its text.
            If Me.tabItem.SelectedTab Is tabItems Then
                dgvItems.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region " Resource Items Tab "

    Private Sub dgvItems_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvItems.CellEnter
        Try
            ' Runs before any edit, so the value saved here is the description before the change.
            strCurrentItem = Nz(dgvItems.Rows(e.RowIndex).Cells("Description").Value, String.Empty)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Setting cell values inside CellValueChanged raises the event again; this flag makes those
    ''' inner calls do nothing.
    ''' </summary>
    Dim CellChanging As Boolean    'Needed to prevent recursions

    Private Sub dgvItems_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvItems.CellValueChanged
        Try
            ' Events for the header row (index -1) and re-entrant calls are skipped.
            If e.RowIndex >= 0 AndAlso Not CellChanging Then
                CellChanging = True
                DataChanged = True
                ' A row without an ID is new, so it gets a negative ID distinct from stored rows
                ' and from other new rows, with PreExisting set to 0.
                If IsNull(dgvItems.Rows(e.RowIndex).Cells("ID").Value) Then
                    dgvItems.Rows(e.RowIndex).Cells("ID").Value = (-9999 - intItemCounter)
                    dgvItems.Rows(e.RowIndex).Cells("PreExisting").Value = 0
                    intItemCounter += 1
                End If
                dgvItems.Rows(e.RowIndex).Cells("Edited").Value = 1
                ' Column 1 must hold 0 to 999999: an empty value becomes 0, and an out-of-range
                ' value is reset to 0 with a message.
                If e.ColumnIndex = 1 Then   'the item id is not null so this row was edited
                    If IsNull(dgvItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value) Then
                        dgvItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                    ElseIf dgvItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value < 0 OrElse dgvItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value > 999999 Then
                        dgvItems.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = 0
                        MessageBox.Show("Value must be a numeric value between 0 and " & 999999 & ".", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If

                'value must be not null
                For Each dr As System.Data.DataRow In CType(TELLERAObject, ResourceGroup).ItemColumnDefinition.Rows
                    If dr.Item("ColumnName") = "Description" Then
                        ValidateFieldString(Nz(dgvItems.Rows(e.RowIndex).Cells("Description").Value, String.Empty), "Item Description", False, CType(dr.Item("ColumnSize"), Integer))
                        Exit For
                    End If
                Next

                ' Each other non-new row is compared by ID and description. If a match is found,
                ' the edit reverts to strCurrentItem and an error is raised. Two rows with empty
                ' descriptions also count as a match.
                For Each dgrw As DataGridViewRow In dgvItems.Rows
                    If Not dgrw.IsNewRow AndAlso Nz(dgrw.Cells("ID").Value, 0) <> Nz(dgvItems.Rows(e.RowIndex).Cells("ID").Value, 0) AndAlso Nz(dgrw.Cells("Description").Value, String.Empty) = Nz(dgvItems.Rows(e.RowIndex).Cells("Description").Value, String.Empty) Then
                        dgvItems.Rows(e.RowIndex).Cells("Description").Value = strCurrentItem
                        Throw New Exception("'" & dgrw.Cells("Description").Value & "' already exists in the item list.", TELLERAException)
                    End If
                Next

                dgvItems.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
                CellChanging = False

            End If
        Catch ex As Exception
            ' The flag is cleared here as well, or every later edit would be ignored after an
            ' error.
            CellChanging = False
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvItems_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvItems.DataError

        Try
            ' Conversion errors in combo box columns are dropped here. Other FormatExceptions are
            ' passed to ErrorHandler with False and then replaced by the range message. All
            ' remaining errors are rethrown.
            If TypeOf e.Exception Is FormatException OrElse TypeOf e.Exception Is ArgumentException Then
                'ignore data type conversion errors for combo box here since these are handled when the combo box value is updated
                If TypeOf dgvItems.Columns(e.ColumnIndex) Is DataGridViewComboBoxColumn Then
                    Exit Sub
                End If
            End If
            If TypeOf e.Exception Is FormatException Then
                ErrorHandler(e.Exception, False)
                Throw New Exception("Value must be a numeric value between 0 and " & 999999 & ".", TELLERAException)
            Else
                Throw e.Exception
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Try
            If dgvItems.SelectedRows.Count = 0 Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If
            Cursor = Cursors.WaitCursor
            DataChanged = True

            ' The selected rows are copied first, because removing rows while looping over
            ' SelectedRows would change that collection.
            Dim dgrwList As New List(Of DataGridViewRow)

            For Each dgrw As DataGridViewRow In dgvItems.SelectedRows
                If Not dgrw.IsNewRow Then
                    dgrwList.Add(dgrw)
                End If
            Next

            For Each dgrw As DataGridViewRow In dgrwList
                ' A negative ID means the row was never stored, so it is removed outright. A
                ' stored row instead stays, flagged as edited with a blank description, and
                ' SaveAndClose's filter later hides it.
                If dgrw.Cells("ID").Value < 0 Then
                    dgvItems.Rows.Remove(dgrw)
                Else
                    dgrw.Cells("Edited").Value = 1
                    dgrw.Cells("Description").Value = String.Empty
                End If
            Next

            ' Commits the removals on the underlying table so removed rows are not kept there as
            ' pending deletions.
            CType(dvwItems.Table, DataTable).AcceptChanges()

            dgvItems.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region

#Region " Public Procedures "

    Protected Overrides Sub FillForm()
        Try
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()
            dgvItems.ReadOnly = False
            dgvItems.RowHeadersVisible = True
            dgvItems.RowHeadersWidthSizeMode = DataGridViewRowHeadersWidthSizeMode.DisableResizing
            dgvItems.CellBorderStyle = DataGridViewCellBorderStyle.Single
            dgvItems.AllowUserToAddRows = True
            dgvItems.StandardTab = False
            txtDescription.Text = CType(TELLERAObject, ResourceGroup).Description
            numSequence.Value = CType(TELLERAObject, ResourceGroup).SeqNo
            numMinPick.Value = CType(TELLERAObject, ResourceGroup).MinPick
            numMaxPick.Value = CType(TELLERAObject, ResourceGroup).MaxPick
            If CType(TELLERAObject, ResourceGroup).Items Is Nothing Then
                ' With no Items on the group, an empty view is built from the group's item column
                ' definition.
                dvwItems = List.ResourceItems(0, True, CType(TELLERAObject, ResourceGroup).ItemColumnDefinition)
            Else
                dvwItems = CType(TELLERAObject, ResourceGroup).Items
            End If
            dvwItems.AllowDelete = True
            dgvItems.DataSource = dvwItems
            ' Resets the temporary ID offset each time the form is filled.
            intItemCounter = 1
            AddSpellCheckControls(txtDescription)
            ' Column 2 wraps its text; the row resizing in the tab and cell handlers then shows
            ' the full text.
            dgvItems.Columns(2).DefaultCellStyle.WrapMode = DataGridViewTriState.True
            dgvItems.AllowUserToResizeRows = True

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub 'FillForm

    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()
        CType(TELLERAObject, ResourceGroup).Description = txtDescription.Text
        CType(TELLERAObject, ResourceGroup).SeqNo = numSequence.Value
        CType(TELLERAObject, ResourceGroup).MinPick = numMinPick.Value
        CType(TELLERAObject, ResourceGroup).MaxPick = numMaxPick.Value
        CType(TELLERAObject, ResourceGroup).Items = dvwItems
    End Sub 'GetFieldValues

    Protected Overrides Sub SaveAndClose()
        Try
            Cursor = Cursors.WaitCursor

            'when saving from the 'Save and Close' button (or 'Save As'
            'button on the child forms) we have to check if the data
            'has changed and if not do not bother saving just set the
            'dialog result to OK.

            If OKClicked AndAlso DataChanged Then
                btnOK.Focus()
                ' The tab is switched and rows with empty descriptions are filtered out, so
                ' blanked and empty rows are hidden in the view handed to the group.
                If tabItem.SelectedTab Is tabItems Then
                    tabItem.SelectedTab = tabDescription
                    dvwItems.RowFilter = "LEN(Description) <> 0"
                End If
                GetFieldValues()

                ' A failed save that is not marked Invalid keeps the form open and selects the
                ' field named by SelectedFieldName. The filter is reapplied if that field is
                ' Items. Any other outcome sets DialogResult to OK.
                If Not CType(TELLERAObject, ResourceGroup).Save AndAlso Not CType(TELLERAObject, ResourceGroup).Invalid Then

                    Common.BaseObjects.Functions.SelectField(Me, CType(TELLERAObject, ResourceGroup).SelectedFieldName)
                    If CType(TELLERAObject, ResourceGroup).SelectedFieldName = "Items" Then dvwItems.RowFilter = "LEN(Description) <> 0"
                    Exit Sub

                Else
                    DialogResult = DialogResult.OK
                End If
            End If

            ' Reached on success and when nothing needed saving; the early Exit Sub skips it.
            Close()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub 'SaveAndClose

#End Region

End Class
