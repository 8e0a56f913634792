''' <summary>
''' Keeps one user's saved grid layouts (column width and display order) in an in-memory DataSet and
''' applies them to WinForms DataGridView and DevExpress GridView controls. The constructor loads
''' the Grids and GridColumns tables through ReloadGrids, linked by the Grids relation from ID to
''' UserGridID. Save records a control's current layout in those tables, adding rows with negative
''' IDs when FindGrid finds no match, and SetGrid reads it back onto a control. Both find the grid
''' row through FindGrid by form name, control name, list type and category type. Nothing reaches
''' the database until SaveAll sends the whole DataSet as XML, and ResetGrids replaces the data with
''' a fresh load.
''' </summary>
Public Class GridSettings
    Implements IDisposable

    ''' <summary>
    ''' Holds both tables for the current user; every method except Dispose reads or writes it, so
    ''' none of them may be called after Dispose.
    ''' </summary>
    Private dstGrids As DataSet

    Sub New()

        ' Loading here means Save and SetGrid can use the tables straight after construction.
        ReloadGrids()

    End Sub

    ''' <summary>
    ''' Replaces dstGrids with a fresh result for the current user, discarding any unsaved rows;
    ''' table 0 must have an ID column and table 1 a UserGridID column, or building the relation
    ''' fails.
    ''' </summary>
    Sub ReloadGrids()

        Dim dacData As New DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection

        prmParams = dacData.ParameterCollection()
        prmParams.Add("@UserID", SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID

        dstGrids = dacData.RetrieveDatasetVerified("endpoint_command24", prmParams)

        'Add a parent relation for the grids and their columns
        Dim dcParentColumn As DataColumn = dstGrids.Tables(0).Columns("ID")
        Dim dcChildColumn As DataColumn = dstGrids.Tables(1).Columns("UserGridID")
        ' The relation links each column row to its grid row by UserGridID, so Save adds a grid
        ' row before adding any column rows for it.
        Dim drParent As New DataRelation("Grids", dcParentColumn, dcChildColumn)
        dstGrids.Relations.Add(drParent)

        'Setup XML Mapping
        For Each dc As DataColumn In dstGrids.Tables(0).Columns
            ' Mapping every column as an attribute makes GetXml in SaveAll write each row's values
            ' as attributes rather than child elements.
            dc.ColumnMapping = MappingType.Attribute
        Next

        For Each dc As DataColumn In dstGrids.Tables(1).Columns
            dc.ColumnMapping = MappingType.Attribute
        Next

        ' These names become the root and row element names in the XML that SaveAll sends.
        dstGrids.DataSetName = "GridSettings"
        dstGrids.Tables(0).TableName = "Grids"
        dstGrids.Tables(1).TableName = "GridColumns"

        dacData.Dispose()
        dacData = Nothing

    End Sub

    ''' <summary>
    ''' Asks the server to reset this user's grid layouts, then reloads so the in-memory tables
    ''' match; unsaved changes are lost.
    ''' </summary>
    Sub ResetGrids()

        Dim dacData As New DataAccessComponent
        Dim prmParams As SqlClient.SqlParameterCollection

        prmParams = dacData.ParameterCollection
        prmParams.Add("@UserID", SqlDbType.Int).Value = TELLERA.Common.Globals.Variables.TELLERAUser.ID

        dacData.Execute("tellera_SYS_ResetUserGrids", prmParams)
        dacData.Dispose()
        dacData = Nothing

        ReloadGrids()

    End Sub

    ''' <summary>
    ''' Stores the current layout of a WinForms grid; grids with zero or one column, or no form, are
    ''' ignored. A grid seen for the first time gets a new Grids row and one row per visible column,
    ''' while a known grid only has its existing column rows updated and never gets new ones
    ''' appended.
    ''' </summary>
    Sub Save(ByVal frmForm As Form, _
             ByVal dgvDataGridView As DataGridView, _
             ByVal intListType As Int32, _
             ByVal intCategoryType As Constants.CategoryType)

        Dim strFormName As String
        Dim intGridID As Int32
        Dim drvGrid As DataRowView
        Dim dvwGridColumns As DataView

        If dgvDataGridView.Columns.Count = 0 Then Exit Sub
        If frmForm Is Nothing Then Exit Sub
        If dgvDataGridView.Columns.Count = 1 Then Exit Sub

        ' Drops a leading "frm" so the lookup key is the same with or without it: "frmOrders"
        ' becomes "Orders".
        If frmForm.Name.StartsWith("frm") Then
            strFormName = Mid(frmForm.Name, 4)
        Else
            strFormName = frmForm.Name
        End If

        'Find existing grid or create new grid
        drvGrid = FindGrid(strFormName, dgvDataGridView.PickerName & dgvDataGridView.Name, intListType, intCategoryType)

        If drvGrid Is Nothing Then
            Dim drNewGrid As DataRow

            drNewGrid = dstGrids.Tables(0).NewRow

            ' A new grid gets an ID one below the lowest negative ID in the table: with rows -1
            ' and -3, Compute returns -3 and the new grid gets -4. Compute returns DBNull when no
            ' ID is negative, and that result goes to Nz with a default of 0.
            intGridID = TELLERA.Common.Globals.Functions.Nz(dstGrids.Tables(0).Compute("MIN(ID)", "ID < 0"), 0)
            intGridID -= 1

            drNewGrid.Item("ID") = intGridID
            drNewGrid.Item("UserID") = TELLERA.Common.Globals.Variables.TELLERAUser.ID
            drNewGrid.Item("Form") = strFormName
            drNewGrid.Item("DataGridView") = dgvDataGridView.PickerName & dgvDataGridView.Name
            drNewGrid.Item("ListType") = intListType
            drNewGrid.Item("CategoryType") = intCategoryType
            dstGrids.Tables(0).Rows.Add(drNewGrid)
        Else
            intGridID = drvGrid.Item("ID")
        End If

        'Get/Create grid columns
        dvwGridColumns = New DataView(dstGrids.Tables(1))
        ' Selects the stored column rows for this grid by its integer ID.
        dvwGridColumns.RowFilter = "UserGridID = " & intGridID

        ' More stored column rows than the control has columns means the stored layout cannot
        ' match this grid, so nothing is updated.
        If dgvDataGridView.Columns.Count < dvwGridColumns.Count Then
            'Definitly not current
            Exit Sub
        End If

        ' Only a grid with no stored columns gets column rows; hidden columns are left out, so the
        ' stored ColumnIndex values can skip numbers.
        If dvwGridColumns.Count = 0 Then
            Dim drNewColumn As DataRow
            Dim intGridColumnID As Int32
            Dim dgvColumn As DataGridViewColumn

            ' The ID is computed once, before the loop, from the lowest negative column ID, in the
            ' same way as grid IDs above.
            intGridColumnID = TELLERA.Common.Globals.Functions.Nz(dstGrids.Tables(1).Compute("MIN(ID)", "ID < 0"), 0)
            intGridColumnID -= 1

            For Each dgvColumn In dgvDataGridView.Columns
                If dgvColumn.Visible Then
                    drNewColumn = dstGrids.Tables(1).NewRow
                    drNewColumn.Item("ID") = intGridColumnID
                    drNewColumn.Item("UserGridID") = intGridID
                    drNewColumn.Item("ColumnIndex") = dgvColumn.Index
                    drNewColumn.Item("Width") = dgvColumn.Width
                    drNewColumn.Item("ReorderIndex") = dgvColumn.DisplayIndex

                    dstGrids.Tables(1).Rows.Add(drNewColumn)
                End If
            Next
        Else

            For Each drvGrid In dvwGridColumns
                ' Rows whose ColumnIndex lies beyond the control's column count are left
                ' unchanged.
                If drvGrid.Item("ColumnIndex") < dgvDataGridView.Columns.Count Then
                    With dgvDataGridView.Columns(drvGrid.Item("ColumnIndex"))
                        drvGrid.Item("Width") = .Width
                        drvGrid.Item("ReorderIndex") = .DisplayIndex
                    End With
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Same flow as the DataGridView overload, for a DevExpress GridView keyed on the picker name
    ''' plus the GridControl name. Hidden or zero-width columns are not stored, and a width equal to
    ''' the column's best width is stored as -1, which makes SetGrid leave that column's width
    ''' alone.
    ''' </summary>
    Sub Save(ByVal frmForm As Form, _
             ByVal gvGridView As DevExpress.XtraGrid.Views.Grid.GridView, _
             ByVal strPickerName As String, _
             ByVal intListType As Int32, _
             ByVal intCategoryType As Constants.CategoryType)

        Dim strFormName As String
        Dim intGridID As Int32
        Dim drvGrid As DataRowView
        Dim dvwGridColumns As DataView

        If gvGridView.Columns.Count = 0 Then Exit Sub
        If frmForm Is Nothing Then Exit Sub
        If gvGridView.Columns.Count = 1 Then Exit Sub

        If frmForm.Name.StartsWith("frm") Then
            strFormName = Mid(frmForm.Name, 4)
        Else
            strFormName = frmForm.Name
        End If

        'Find existing grid or create new grid
        drvGrid = FindGrid(strFormName, strPickerName & gvGridView.GridControl.Name, intListType, intCategoryType)

        If drvGrid Is Nothing Then
            Dim drNewGrid As DataRow

            drNewGrid = dstGrids.Tables(0).NewRow

            intGridID = TELLERA.Common.Globals.Functions.Nz(dstGrids.Tables(0).Compute("MIN(ID)", "ID < 0"), 0)
            intGridID -= 1

            drNewGrid.Item("ID") = intGridID
            drNewGrid.Item("UserID") = TELLERA.Common.Globals.Variables.TELLERAUser.ID
            drNewGrid.Item("Form") = strFormName
            drNewGrid.Item("DataGridView") = strPickerName & gvGridView.GridControl.Name
            drNewGrid.Item("ListType") = intListType
            drNewGrid.Item("CategoryType") = intCategoryType
            dstGrids.Tables(0).Rows.Add(drNewGrid)
        Else
            intGridID = drvGrid.Item("ID")
        End If

        'Get/Create grid columns
        dvwGridColumns = New DataView(dstGrids.Tables(1))
        dvwGridColumns.RowFilter = "UserGridID = " & intGridID

        If gvGridView.Columns.Count < dvwGridColumns.Count Then
            'Definitly not current
            Exit Sub
        End If

        If dvwGridColumns.Count = 0 Then
            Dim drNewColumn As DataRow
            Dim intGridColumnID As Int32
            Dim gcColumn As DevExpress.XtraGrid.Columns.GridColumn

            intGridColumnID = TELLERA.Common.Globals.Functions.Nz(dstGrids.Tables(1).Compute("MIN(ID)", "ID < 0"), 0)
            intGridColumnID -= 1

            For Each gcColumn In gvGridView.Columns
                If gcColumn.Visible = True AndAlso gcColumn.Width <> 0 Then
                    drNewColumn = dstGrids.Tables(1).NewRow
                    drNewColumn.Item("ID") = intGridColumnID
                    drNewColumn.Item("UserGridID") = intGridID
                    ' AbsoluteIndex is stored so SetGrid can find the column by position in
                    ' Columns whatever its display order; VisibleIndex is stored as ReorderIndex.
                    drNewColumn.Item("ColumnIndex") = gcColumn.AbsoluteIndex
                    ' Example: a column 80 wide whose best width is 80 stores -1; widened to 120,
                    ' it stores 120.
                    If gcColumn.Width <> gcColumn.GetBestWidth Then
                        drNewColumn.Item("Width") = gcColumn.Width
                    Else
                        drNewColumn.Item("Width") = -1
                    End If
                    drNewColumn.Item("ReorderIndex") = gcColumn.VisibleIndex

                    dstGrids.Tables(1).Rows.Add(drNewColumn)
                End If
            Next
        Else

            For Each drvGrid In dvwGridColumns
                If drvGrid.Item("ColumnIndex") < gvGridView.Columns.Count Then
                    With gvGridView.Columns(drvGrid.Item("ColumnIndex"))
                        ' A column with zero width keeps its stored width and order untouched.
                        If .Width <> 0 Then
                            If .Width <> .GetBestWidth Then
                                drvGrid.Item("Width") = .Width
                            Else
                                drvGrid.Item("Width") = -1
                            End If

                            drvGrid.Item("ReorderIndex") = .VisibleIndex
                        End If
                    End With
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Applies the stored layout to a WinForms grid and returns the summed width of the visible
    ''' columns it set, or 0 when the form is Nothing or the grid has no stored row. An error on one
    ''' column, such as a stored index the grid no longer has, is caught and only that column is
    ''' skipped.
    ''' </summary>
    Function SetGrid(ByRef frmForm As Form, ByRef dgvDataGridView As DataGridView, ByVal intListType As Int32, ByVal intCategoryType As Constants.CategoryType) As Int32

        Dim strFormName As String
        Dim dgvColumn As DataGridViewColumn
        Dim intGridWidth As Int32
        Dim dvwReorderColumns As DataView
        Dim drvGrid As DataRowView

        If frmForm Is Nothing Then Return 0

        If frmForm.Name.StartsWith("frm") Then
            strFormName = Mid(frmForm.Name, 4)
        Else
            strFormName = frmForm.Name
        End If

        dvwReorderColumns = New DataView(dstGrids.Tables(1))

        drvGrid = FindGrid(strFormName, dgvDataGridView.PickerName & dgvDataGridView.Name, intListType, intCategoryType)

        If drvGrid Is Nothing Then Return 0

        dvwReorderColumns.RowFilter = "UserGridID = " & drvGrid.Item("ID") & " AND ColumnIndex <> ReorderIndex"

        If dvwReorderColumns.Count Then

        End If

        'Adjust visible index
        dvwReorderColumns.RowFilter = "UserGridID = " & drvGrid.Item("ID")
        ' Display indexes are assigned from the highest ReorderIndex down to the lowest.
        dvwReorderColumns.Sort = "ReorderIndex DESC"

        For Each drvGrid In dvwReorderColumns

            Try
                dgvColumn = dgvDataGridView.Columns(drvGrid.Item("ColumnIndex"))
                ' Hidden columns are neither changed nor counted in the returned width.
                If dgvColumn.Visible Then

                    'Get the correct size
                    If dgvColumn.Resizable <> DataGridViewTriState.False Then
                        ' Width is restored only on resizable columns; a Fill column takes its
                        ' width from the grid, so it is switched to None first or the stored width
                        ' would not hold.
                        If dgvColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill Then
                            dgvColumn.AutoSizeMode = DataGridViewAutoSizeColumnMode.None
                        End If
                        dgvColumn.Width = drvGrid.Item("Width")
                    End If

                    'Set the current sort
                    dgvColumn.DisplayIndex = drvGrid.Item("ReorderIndex")

                    'calculate the width
                    intGridWidth += dgvColumn.Width
                End If
            Catch ex As Exception

            End Try

        Next

        Return intGridWidth

    End Function

    ''' <summary>
    ''' DevExpress counterpart of SetGrid: a stored width of -1 leaves the column's width as it is,
    ''' and VisibleIndex takes the stored ReorderIndex. The return value sums the widths of visible
    ''' columns after the change, or is 0 when the form is Nothing or no grid row is stored.
    ''' </summary>
    Function SetGrid(ByRef frmForm As Form, ByRef gvGridView As DevExpress.XtraGrid.Views.Grid.GridView, ByVal strPickerName As String, ByVal intListType As Int32, ByVal intCategoryType As Constants.CategoryType) As Int32

        Dim strFormName As String
        Dim drvGrid As DataRowView
        Dim dvwReorderColumns As DataView
        Dim gcColumn As DevExpress.XtraGrid.Columns.GridColumn
        Dim intGridWidth As Int32

        If frmForm Is Nothing Then Return 0

        If frmForm.Name.StartsWith("frm") Then
            strFormName = Mid(frmForm.Name, 4)
        Else
            strFormName = frmForm.Name
        End If

        dvwReorderColumns = New DataView(dstGrids.Tables(1))

        drvGrid = FindGrid(strFormName, strPickerName & gvGridView.GridControl.Name, intListType, intCategoryType)

        If drvGrid Is Nothing Then Return 0

        dvwReorderColumns.RowFilter = "UserGridID = " & drvGrid.Item("ID") & " AND ColumnIndex <> ReorderIndex"

        If dvwReorderColumns.Count Then

        End If

        'Adjust visible index
        dvwReorderColumns.RowFilter = "UserGridID = " & drvGrid.Item("ID")
        dvwReorderColumns.Sort = "ReorderIndex DESC"

        For Each drvGrid In dvwReorderColumns

            Try
                gcColumn = gvGridView.Columns(drvGrid.Item("ColumnIndex"))

                If gcColumn.Visible Then
                    If drvGrid.Item("Width") <> -1 Then gcColumn.Width = drvGrid.Item("Width")
                    gcColumn.VisibleIndex = drvGrid.Item("ReorderIndex")
                    intGridWidth += gcColumn.Width
                End If
            Catch ex As Exception

            End Try

        Next

        Return intGridWidth

    End Function

    ''' <summary>
    ''' Sends every grid and column row, including new rows with negative IDs, as one XML document
    ''' to the save procedure; dstGrids is not reloaded afterwards, so new rows keep their negative
    ''' IDs in memory.
    ''' </summary>
    Sub SaveAll()

        Dim dacData As New DataAccessComponent(True)
        Dim prmParams As SqlClient.SqlParameterCollection

        prmParams = dacData.ParameterCollection
        prmParams.Add("@GridList", SqlDbType.Xml).Value = dstGrids.GetXml

        dacData.Execute("tellera_SYS_SaveUserGrids", prmParams)
        dacData.Dispose()

    End Sub

    ''' <summary>
    ''' Returns the first Grids row that matches the current user, form, control name, list type and
    ''' category type, or Nothing when none matches; the form and control names go inside single
    ''' quotes in the filter.
    ''' </summary>
    Private Function FindGrid(ByVal strFormName As String, _
                              ByVal strDataGridView As String, _
                              ByVal intListType As Int32, _
                              ByVal intCategoryType As Constants.CategoryType) As DataRowView

        Dim dvwGrids As New DataView(dstGrids.Tables(0))
        Dim drvGrid As DataRowView = Nothing

        dvwGrids.RowFilter = "UserID = " & TELLERA.Common.Globals.Variables.TELLERAUser.ID & " AND " & _
                             "Form = '" & strFormName & "' AND " & _
                             "DataGridView = '" & strDataGridView & "' AND " & _
                             "ListType = " & intListType & " AND " & _
                             "CategoryType = " & CInt(intCategoryType)

        ' Count is read as a Boolean here, so any nonzero count returns the first row.
        If dvwGrids.Count Then
            drvGrid = dvwGrids(0)
        End If

        Return drvGrid

    End Function

    ''' <summary>
    ''' Releases the DataSet and sets the field to Nothing, so a second call does nothing.
    ''' </summary>
    Overloads Sub Dispose() Implements IDisposable.Dispose

        If Not dstGrids Is Nothing Then
            Me.dstGrids.Dispose()
            Me.dstGrids = Nothing
        End If

    End Sub

End Class
