' Keeps the form's field grids in step with the BrowseFilter being edited and with dvwFields, a
' view over a table whose Selected, Sequence and OrderBySequence columns record which fields are
' displayed and in what order. The display, order-by and filter grids are rebuilt from copies of
' that table or from the BrowseFilter's Fields. The removal routines change both the table and the
' BrowseFilter, then rebuild the grids through SetDisplayFields, which itself calls
' SetOrderByFields, or through SetFilterList. Most routines pass exceptions to ErrorHandler
' instead of raising them.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Functions

Partial Public Class frmDataExtractionEdit
    Inherits TELLERA.Common.BaseObjects.EditForm

#Region "Procedures"

    Private Sub SetFilterFields()
        Try
            'Sets the FilterField DataGridView with all fields to select for an advanced field filter.
            Dim dvwFilterFields As DataView
            ' Building a new view on the table behind the grid's current view drops any earlier
            ' search filter, so each call filters the full field list again.
            dvwFilterFields = New DataView(CType(dgvFields.DataSource, DataView).Table)
            If txtFilterFieldSearch.Text <> String.Empty Then
                dvwFilterFields.RowFilter = LikeFilter("Field", txtFilterFieldSearch.Text)
            End If
            dgvFields.DataSource = dvwFilterFields
            ' The sort modes are set after DataSource is assigned so they apply to the columns of
            ' the new binding.
            dgvFields.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvFields.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetDisplayFields()
        Try
            'Sets the DisplayField DataGridView as well as the available Draggable field list.
            Dim dvwAvailableFields As DataView
            Dim dvwSelectedFields As DataView

            ' Copies of the table are used, so the grids' RowFilter and Sort never touch
            ' dvwFields. The grids show a snapshot, and later changes to dvwFields appear only
            ' after this method runs again.
            dvwAvailableFields = New DataView(dvwFields.Table.Copy)
            dvwSelectedFields = New DataView(dvwFields.Table.Copy)

            If txtFieldSearch.Text = String.Empty Then
                ' Selected = 0 marks a field that is not displayed. With search text, the
                ' LikeFilter result is appended with AND, so only unselected fields matching the
                ' text remain.
                dvwAvailableFields.RowFilter = "Selected = 0"
            Else
                dvwAvailableFields.RowFilter = "Selected = 0 AND " & LikeFilter("Field", txtFieldSearch.Text)
            End If
            dvwAvailableFields.Sort = "Level, SortSequence, Field"

            dvwSelectedFields.RowFilter = "Selected <> 0"
            ' Sequence is the display order. RemoveDisplayFields renumbers it after a partial
            ' removal, so this list stays gap-free.
            dvwSelectedFields.Sort = "Sequence"

            dgvAvailable.DataSource = dvwAvailableFields
            dgvSelected.DataSource = dvwSelectedFields

            dgvSelected.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvSelected.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

            SetFilterType()
            SetMoveButtons()

            'Need to load the orderby datagrids
            SetOrderByFields()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetOrderByFields()
        Try
            Dim dvwAvailableFields As DataView
            Dim dvwSelectedFields As DataView

            dvwAvailableFields = New DataView(dvwFields.Table.Copy)
            dvwSelectedFields = New DataView(dvwFields.Table.Copy)

            ' Only displayed fields can be ordered by. OrderBySequence 0 means the field is not
            ' yet part of the ordering.
            dvwAvailableFields.RowFilter = "Selected <> 0 AND OrderBySequence = 0"
            dvwAvailableFields.Sort = "Level, SortSequence, Field"

            dvwSelectedFields.RowFilter = "Selected <> 0 AND OrderBySequence <> 0"
            dvwSelectedFields.Sort = "OrderBySequence"

            dgvOrderByAvailable.DataSource = dvwAvailableFields
            dgvOrderBySelected.DataSource = dvwSelectedFields

            dgvOrderBySelected.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvOrderBySelected.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable

            SetOrderByMoveButtons()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub SetFilterList()
        'Sets the FilterList with fields currently selected for filtering.
        Dim objBrowseFilter As BrowseFilter
        ' A fresh table is built on each call. Column positions matter: RemoveFilterItem reads
        ' cell 0 as the summary, cell 1 as the field type and cell 2 as the advanced flag.
        Dim tblFields As New DataTable("Data")
        Dim dvwFields As DataView
        Dim rowField As DataRow
        Dim field As BrowseField

        tblFields.Columns.Add(New DataColumn("Filter Summary", System.Type.GetType("System.String")))
        tblFields.Columns.Add(New DataColumn("FieldID", System.Type.GetType("System.Int32")))
        tblFields.Columns.Add(New DataColumn("AdvancedFilter", System.Type.GetType("System.Boolean")))
        tblFields.Columns.Add(New DataColumn("BookingDateEnd", System.Type.GetType("System.Boolean")))

        objBrowseFilter = CType(TELLERAObject, BrowseFilter)
        dgvFilter.DataSource = Nothing

        For Each field In objBrowseFilter.Fields
            ' Fields with an empty FilterDescription carry no filter and are left out of the list.
            If field.FilterDescription <> String.Empty Then

                rowField = tblFields.NewRow
                rowField("Filter Summary") = field.FilterDescription
                rowField("FieldID") = field.Field
                rowField("AdvancedFilter") = field.AdvancedFilter
                rowField("BookingDateEnd") = field.BookingDateEnd
                tblFields.Rows.Add(rowField)
            End If
        Next

        dvwFields = New DataView(tblFields)
        dgvFilter.DataSource = dvwFields
        dgvFilter.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable

        SetFilterType()

    End Sub

    ''' <summary>
    ''' Walks all rows of dgvSelected, or only the selected ones, and collects the matching
    ''' BrowseFields. It clears their Selected, Sequence and OrderBySequence in dvwFields. It then
    ''' removes those fields and their order-by entries from the BrowseFilter and rebuilds the
    ''' grids.
    ''' </summary>
    Private Sub RemoveDisplayFields(ByVal blnRemoveAll As Boolean)
        Try
            Dim alFieldsToRemove As ArrayList = New ArrayList
            Dim field As BrowseField
            Dim lst As New List(Of BrowseField)

            If blnRemoveAll = True Then
                For Each row As DataGridViewRow In dgvSelected.Rows
                    For Each field In CType(TELLERAObject, BrowseFilter).Fields
                        ' Cell 2 holds the field type. A row UDFID of 0 matches any field of that
                        ' type, while a non-zero UDFID must equal the field's own.
                        If field.Show = True AndAlso CInt(field.Field) = CInt(row.Cells(2).Value) AndAlso (row.Cells("UDFID").Value = 0 OrElse row.Cells("UDFID").Value = field.UDFID) Then
                            alFieldsToRemove.Add(field)
                        End If
                    Next
                    dvwFields.RowFilter = "ID = " & row.Cells("ID").Value
                    ' The row is reset only when exactly one table row has that ID.
                    If dvwFields.Count = 1 Then
                        dvwFields(0).Item("Selected") = 0
                        dvwFields(0).Item("Sequence") = 0
                        dvwFields(0).Item("OrderBySequence") = 0
                    End If
                Next
            Else
                For Each row As DataGridViewRow In dgvSelected.SelectedRows
                    For Each field In CType(TELLERAObject, BrowseFilter).Fields
                        If field.Show = True AndAlso CInt(field.Field) = CInt(row.Cells(2).Value) AndAlso (row.Cells("UDFID").Value = 0 OrElse row.Cells("UDFID").Value = field.UDFID) Then
                            alFieldsToRemove.Add(field)
                        End If
                    Next
                    dvwFields.RowFilter = "ID = " & row.Cells("ID").Value
                    If dvwFields.Count = 1 Then
                        dvwFields(0).Item("Selected") = 0
                        dvwFields(0).Item("Sequence") = 0
                        dvwFields(0).Item("OrderBySequence") = 0
                    End If
                Next
                ' Each unselected row drops by the selected rows above it, which relies on the
                ' grid order matching Sequence. Example: with rows 1 and 3 selected, row 2
                ' drops by 1 and row 4 by 2. The rows are walked in order, so a running count of
                ' the selected rows gives that number.
                Dim intRemovedBefore As Integer = 0
                For Each row As DataGridViewRow In dgvSelected.Rows
                    If row.Selected Then
                        intRemovedBefore += 1
                    ElseIf intRemovedBefore > 0 Then
                        dvwFields.RowFilter = "ID = " & row.Cells("ID").Value
                        If dvwFields.Count = 1 Then
                            dvwFields(0).Item("Sequence") -= intRemovedBefore
                        End If
                    End If
                Next
            End If

            ' Commits the edits so the copies taken by SetDisplayFields start with unchanged rows.
            dvwFields.Table.AcceptChanges()

            For Each field In alFieldsToRemove
                CType(TELLERAObject, BrowseFilter).RemoveField(field)
                lst.Clear()
                'Check for Orderby's
                For Each f As BrowseField In CType(TELLERAObject, BrowseFilter).OrderByFields
                    ' User-defined and charge-code types can have several order-by entries of the
                    ' same type that differ only by UDFID, so both must match. For other types the
                    ' Field value alone identifies the entry.
                    Select Case field.Field
                        Case BrowseFieldType.ChargeCode, BrowseFieldType.UDF, BrowseFieldType.BookingDefinedUDF, BrowseFieldType.CCUDF, BrowseFieldType.CCDefinedUDF, BrowseFieldType.ChargeCodeDefinedUDF, BrowseFieldType.ReservationDefinedUDF
                            If field.Field = f.Field AndAlso field.UDFID = f.UDFID Then
                                lst.Add(f)
                            End If
                        Case Else
                            If field.Field = f.Field Then
                                lst.Add(f)
                            End If
                    End Select
                Next
                ' Entries are collected into lst first because removing from OrderByFields while
                ' enumerating it would break the For Each.
                For Each fl As BrowseField In lst
                    CType(TELLERAObject, BrowseFilter).OrderByFields.Remove(fl)
                Next
            Next

            ' Rebuilds the available, selected and order-by grids from the updated table, so the
            ' removed fields reappear as available.
            SetDisplayFields()
            SetOrderByFields()
            alFieldsToRemove = Nothing
            field = Nothing
            blnResetColumns = True
            DataChanged = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub RemoveFilterItem(ByVal r As DataGridViewRow)
        Dim field As BrowseField

        'Get FilterField.
        field = CType(TELLERAObject, BrowseFilter).FindField(CType(r.Cells(1).Value, BrowseFieldType), CBool(r.Cells(2).Value), r.Cells(0).Value.ToString)
        If Not field Is Nothing Then CType(TELLERAObject, BrowseFilter).RemoveField(field)
        DataChanged = True

    End Sub

    Private Sub RemoveFilter()
        RemoveFilter(False)
    End Sub

    ''' <summary>
    ''' Rows of dgvFilter stay in place while the loop runs, because the grid is rebuilt only
    ''' afterwards by SetFilterList.
    ''' </summary>
    Private Sub RemoveFilter(blnRemoveAll As Boolean)
        Try
            ' blnResetingFields stays True while filter fields are removed and is cleared before
            ' the list is rebuilt.
            blnResetingFields = True

            If blnRemoveAll = True Then

                'Remove all fields from filter.
                For Each r As DataGridViewRow In dgvFilter.Rows
                    RemoveFilterItem(r)
                Next
            Else
                For Each r As DataGridViewRow In dgvFilter.SelectedRows
                    RemoveFilterItem(r)
                Next
            End If

            blnResetingFields = False
            SetFilterList()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Advanced Field Filter"

    Private Sub SetAdvancedFieldFilter()
        ' Forwards to the six-argument overload with -9999 in the field and both other numeric
        ' slots, empty text and both flags False.
        SetAdvancedFieldFilter(-9999, -9999, String.Empty, -9999, False, False)
    End Sub

    Private Sub SetAdvancedFieldFilter(ByVal intSelectedField As BrowseFieldType, ByVal blnEditingFilter As Boolean)
        ' Passes the caller's field and editing flag, with the same -9999, empty-text and False
        ' values for the rest as the parameterless overload.
        SetAdvancedFieldFilter(intSelectedField, -9999, String.Empty, -9999, False, blnEditingFilter)
    End Sub

#End Region

End Class
