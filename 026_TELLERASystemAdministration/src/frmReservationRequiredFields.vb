' Lets the user move reservation fields between an Available grid and a Selected grid and then
' stores, per field, whether it is required. On first load, the rows come from the
' tellera_ADM_ReservationRequiredFields_Edit procedure into dvwFields. That view is the only state
' the buttons change. FillFields rebuilds both grids from copies of its table. MoveFields flips
' the Selected column on chosen rows and then calls FillFields. SaveFields sends an update only
' for rows whose Selected now differs from OriginalValue, then closes the form.
#Region " Imports "

Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.BaseObjects
Imports System.ComponentModel

#End Region

Public Class frmReservationRequiredFields
    Inherits GenericForm

#Region " Constants "

#End Region

#Region " Class Level Variables "

    ''' <summary>
    ''' Shared row set for the whole form; the grids are bound to copies, so any move must change
    ''' this view and then call FillFields to show it.
    ''' </summary>
    Private dvwFields As DataView
    ''' <summary>
    ''' Row filters that split the same table by its Selected column into the Available list and the
    ''' Selected list.
    ''' </summary>
    Private strFilterAvailable As String = "Selected = " & TELLERA.Common.Constants.ListType.Available
    Private strFilterSelected As String = "Selected = " & TELLERA.Common.Constants.ListType.Selected

#End Region

#Region " Event Handlers "

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        MyBase.Close()

    End Sub

    Private Sub frmReservationRequiredFields_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

    ''' <summary>
    ''' A double-click on the Available grid does the same as the Add Selected button.
    ''' </summary>
    Private Sub btnStatussAddSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAddSelected.Click, _
                                                                                                         dgvAvailable.DoubleClick
        MoveFields(ListAction.AddSelected)

    End Sub

    Private Sub btnStatussRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click, _
                                                                                                            dgvSelected.DoubleClick
        MoveFields(ListAction.RemoveSelected)

    End Sub

    Private Sub btnAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll.Click

        MoveFields(ListAction.AddAll)

    End Sub

    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click

        MoveFields(ListAction.RemoveAll)

    End Sub

    ''' <summary>
    ''' Both grids share this handler, so each selection change re-evaluates both single-move
    ''' buttons.
    ''' </summary>
    Private Sub dgvAvailable_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAvailable.SelectionChanged, _
                                                                                                           dgvSelected.SelectionChanged
        ButtonControlFields()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        SaveFields()

    End Sub

#End Region

#Region " Functions "

    Private Sub FillForm()

        FillFields()

    End Sub

    Private Sub ButtonControlFields()

        Try

            btnAddSelected.Enabled = (dgvAvailable.SelectedRows.Count > 0)
            btnRemoveSelected.Enabled = (dgvSelected.SelectedRows.Count > 0)

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub FillFields()

        Dim dvwAvailable As DataView
        Dim dvwSelected As DataView

        Try

            Me.Cursor = Cursors.WaitCursor

            ' The database is read only the first time; later refreshes reuse the in-memory table,
            ' so unsaved moves are kept.
            If dvwFields Is Nothing Then

                Dim objDA As New DataAccessComponent
                Dim objParams As SqlClient.SqlParameterCollection = objDA.ParameterCollection

                objParams.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Retrieve
                dvwFields = objDA.Retrieve("tellera_ADM_ReservationRequiredFields_Edit", "Description", objParams)
                objDA.Dispose()

            End If

            ' Each grid gets its own copy, so its RowFilter cannot disturb the filter that
            ' MoveFields and SaveFields set on dvwFields.
            dvwAvailable = New DataView(dvwFields.Table.Copy)
            dvwSelected = New DataView(dvwFields.Table.Copy)
            dvwAvailable.Sort = dvwFields.Sort
            dvwSelected.Sort = dvwFields.Sort

            dvwAvailable.RowFilter = strFilterAvailable
            dgvAvailable.DataSource = dvwAvailable
            ' The count is read after binding, so it reflects the filtered rows; with three
            ' available fields the header reads "Available (3)".
            dgvAvailable.Columns(0).HeaderText = "Available (" & dgvAvailable.Rows.Count & ")"
            If Not dgvAvailable.ColumnsSaved Then dgvAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            dvwSelected.RowFilter = strFilterSelected
            dgvSelected.DataSource = dvwSelected
            dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"
            If Not dgvSelected.ColumnsSaved Then dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ButtonControlFields()

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub MoveFields(ByVal intAction As TELLERA.Common.Constants.ListAction)

        Dim strFilter As String
        Dim drwField As DataRowView

        Try
            Me.Cursor = Cursors.WaitCursor
            strFilter = String.Empty
            Select Case intAction
                Case ListAction.AddAll
                    dvwFields.RowFilter = String.Empty
                    ' The filter is empty here, so every row is visited and changing Selected does
                    ' not drop rows from the view during the loop.
                    For Each drwField In dvwFields
                        drwField.BeginEdit()

                        drwField("Selected") = TELLERA.Common.Constants.ListType.Selected
                    Next
                Case ListAction.AddSelected
                    Dim drwSelected As DataGridViewRow

                    For Each drwSelected In dgvAvailable.SelectedRows
                        ' Cells(1) holds the field ID, which is turned into a list filter;
                        ' selected IDs 4 and 7 give "4,7,", are trimmed to "4,7", and become "ID
                        ' In (4,7)".
                        strFilter += drwSelected.Cells(1).Value & ","
                    Next
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"
                    dvwFields.RowFilter = strFilter

                    ' Because the filter is on ID rather than Selected, rows stay in the view
                    ' while their Selected value changes.
                    For Each drwField In dvwFields
                        drwField.BeginEdit()

                        drwField("Selected") = TELLERA.Common.Constants.ListType.Selected
                    Next
                Case ListAction.RemoveAll
                    dvwFields.RowFilter = String.Empty

                    For Each drwField In dvwFields
                        drwField.BeginEdit()

                        drwField("Selected") = TELLERA.Common.Constants.ListType.Available
                    Next
                Case ListAction.RemoveSelected
                    Dim drwSelected As DataGridViewRow

                    For Each drwSelected In dgvSelected.SelectedRows
                        ' Builds the same ID list as the add case, but from the rows chosen in the
                        ' Selected grid.
                        strFilter += drwSelected.Cells(1).Value & ","
                    Next
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"
                    dvwFields.RowFilter = strFilter

                    For Each drwField In dvwFields
                        drwField.BeginEdit()

                        drwField("Selected") = TELLERA.Common.Constants.ListType.Available
                    Next
            End Select
            ' Commits the pending row edits, so the table copies made in FillFields carry the new
            ' Selected values.
            dvwFields.Table.AcceptChanges()
            FillFields()

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally

            Me.Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub SaveFields()

        Dim objDA As DataAccessComponent = Nothing
        Dim sqlParams As SqlClient.SqlParameterCollection
        Dim drwField As DataRowView

        Try

            objDA = New DataAccessComponent
            sqlParams = objDA.ParameterCollection

            ' Only rows whose Selected differs from OriginalValue are written. A field moved to
            ' Selected and back again matches its original value and is skipped.
            dvwFields.RowFilter = "OriginalValue <> Selected"
            For Each drwField In dvwFields
                sqlParams.Clear()
                ' The parameters are cleared for each row, so every call carries only the current
                ' row's ID and state.
                sqlParams.Add("@EditType", SqlDbType.Int).Value = TELLERA.Common.Constants.EditType.Update
                sqlParams.Add("@ID", SqlDbType.Int).Value = drwField("ID")
                ' The Selected value is sent as the field's required flag.
                sqlParams.Add("@Required", SqlDbType.Int).Value = drwField("Selected")
                objDA.Execute("tellera_ADM_ReservationRequiredFields_Edit", sqlParams)
            Next

            sqlParams = Nothing
            drwField = Nothing

            ' The form closes only after every update has run; if one fails, the error handler
            ' runs, the form stays open, and updates already executed are not undone here.
            Me.Close()

        Catch ex As Exception

            TELLERA.Common.Globals.Functions.ErrorHandler(ex)

        Finally

            ' Disposing in Finally releases the data access object whether or not the updates
            ' succeeded.
            If objDA IsNot Nothing Then objDA.Dispose()

        End Try

    End Sub

#End Region

End Class
