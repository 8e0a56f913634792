' Reorders the selected output fields and locks the filter type once fields or filters exist. Each
' move method reads the selected grid rows and shifts their Sequence values by one in the
' dvwFields view. The neighbouring field that is displaced takes the freed position, then the
' table is committed and the grid redisplayed. Selection is restored by field ID, and move
' buttons, column reset and the changed flag are refreshed.
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls
Imports TELLERA.Reports

Partial Public Class frmDataExtractionEdit
    Inherits EditForm


#Region " Selected Fields "

    Private Sub MoveFieldsUp()

        Try
            Dim rows As New List(Of DataGridViewRow)
            Dim IDs As New List(Of Integer)
            Dim intMaxSeq As Integer
            Dim intMinSeq As Integer
            Dim intMSPID As Integer

            ' Despite the names, intMaxSeq ends as the lowest selected Sequence plus one, and
            ' intMinSeq as the highest selected Sequence.
            intMaxSeq = dgvSelected.Rows.Count

            For Each row As DataGridViewRow In dgvSelected.SelectedRows
                rows.Add(row)
                IDs.Add(CType(row.Cells("ID").Value, Integer))
                If row.Cells("Sequence").Value < intMaxSeq Then
                    intMaxSeq = row.Cells("Sequence").Value + 1
                End If

                If row.Cells("Sequence").Value > intMinSeq Then
                    intMinSeq = row.Cells("Sequence").Value
                End If
            Next
            ' Index intMaxSeq - 2 is one before the lowest selected Sequence, which is the row
            ' just above the selection when grid index matches Sequence. Example: selecting
            ' Sequences 3 and 4 gives intMaxSeq 4 and the neighbour at index 2. It is read before
            ' any edit, so a selection at the top throws here and changes nothing.
            intMSPID = dgvSelected.Rows(intMaxSeq - 2).Cells("ID").Value

            For Each row As DataGridViewRow In rows
                dvwFields.RowFilter = "ID = " & row.Cells("ID").Value
                ' Only an ID matching exactly one view row is updated; zero or duplicate matches
                ' are skipped.
                If dvwFields.Count = 1 Then
                    With dvwFields(0)
                        .Item("Sequence") = .Item("Sequence") - 1
                    End With
                End If
            Next

            For Each row As DataGridViewRow In dgvSelected.Rows
                ' The displaced neighbour takes the highest old selected Sequence, e.g. 4, while
                ' the selection becomes 2 and 3.
                If row.Cells("ID").Value = intMSPID Then
                    dvwFields.RowFilter = "ID = " & row.Cells("ID").Value
                    If dvwFields.Count = 1 Then
                        dvwFields(0).Item("Sequence") = intMinSeq
                    End If
                End If
            Next

            ' Commits the sequence edits so the table holds no pending changes before the grid is
            ' redisplayed.
            dvwFields.Table.AcceptChanges()
            SetDisplayFields()

            ' SetDisplayFields runs first, so rows are reselected by the IDs saved before any edit
            ' rather than by the old row objects.
            dgvSelected.ClearSelection()

            For Each id As Integer In IDs
                dgvSelected.SelectItem(id)
            Next

            SetMoveButtons()
            blnResetColumns = True
            DataChanged = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub MoveFieldsDown()

        Try
            Dim rows As New List(Of DataGridViewRow)
            Dim IDs As New List(Of Integer)
            Dim intMinSeq As Integer
            Dim intMaxSeq As Integer
            Dim intMSPID As Integer

            intMaxSeq = -1
            intMinSeq = dgvSelected.Rows.Count

            For Each row As DataGridViewRow In dgvSelected.SelectedRows
                rows.Add(row)
                IDs.Add(CType(row.Cells("ID").Value, Integer))
                If row.Cells("Sequence").Value < intMinSeq Then
                    intMinSeq = row.Cells("Sequence").Value
                End If

                If row.Cells("Sequence").Value > intMaxSeq Then
                    intMaxSeq = row.Cells("Sequence").Value
                End If
            Next
            ' The neighbour is the row just after the highest selected Sequence. With Sequences 3
            ' and 4 selected it is index 5, which moves to 3 while the selection becomes 4 and 5.
            intMSPID = dgvSelected.Rows(intMaxSeq + 1).Cells("ID").Value

            For Each row As DataGridViewRow In rows
                dvwFields.RowFilter = "ID = " & row.Cells("ID").Value
                If dvwFields.Count = 1 Then
                    With dvwFields(0)
                        .Item("Sequence") = .Item("Sequence") + 1
                    End With
                End If
            Next

            For Each row As DataGridViewRow In dgvSelected.Rows
                If row.Cells("ID").Value = intMSPID Then
                    dvwFields.RowFilter = "ID = " & row.Cells("ID").Value
                    If dvwFields.Count = 1 Then
                        dvwFields(0).Item("Sequence") = intMinSeq
                    End If
                End If
            Next

            dvwFields.Table.AcceptChanges()
            SetDisplayFields()

            dgvSelected.ClearSelection()

            For Each id As Integer In IDs
                dgvSelected.SelectItem(id)
            Next

            SetMoveButtons()
            blnResetColumns = True
            DataChanged = True
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

#Region " Filters "

    Private Sub SetFilterType()

        Try
            ' The filter type can change only while no fields are selected and no filters exist.
            cboFilterType.Enabled = (dgvSelected.Rows.Count = 0) AndAlso (dgvFilter.Rows.Count = 0)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
