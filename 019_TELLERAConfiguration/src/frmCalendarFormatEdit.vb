' Edits a CalendarFormat in a form derived from EditForm. The form holds a description, two grids
' that move fields between available and selected and order the selected ones, and optional filter
' tabs for buildings, statuses, event types and group types. FillForm loads the object, fills the
' pickers and builds both grids through FillFields, which binds each grid to its own copy of the
' format's field table. MoveFields edits the format's rows and rebuilds the grids, while Move Up
' and Move Down renumber only the selected grid's copy. GetFieldValues then writes the grids'
' contents and order back into the format's rows.
Option Strict Off
Option Explicit On

Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Controls
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.Globals.Variables

Public Class frmCalendarFormatEdit
    Inherits EditForm

#Region " Class Level Variables"

    ''' <summary>
    ''' The CalendarFormat's Fields view, assigned in FillForm. MoveFields and GetFieldValues change
    ''' its rows by setting RowFilter to an ID; the grids never bind to it directly, only to copies
    ''' of its table made in FillFields.
    ''' </summary>
    Dim dvwFields As DataView

    ''' <summary>
    ''' Row filters that split the field table: Selected is 0 for available fields and 1 for chosen
    ''' ones.
    ''' </summary>
    Dim strFilterAvailable As String = "Selected = " & 0
    Dim strFilterSelected As String = "Selected = " & 1

    Dim strStatusRowFilter As String

#End Region

#Region " Form Level Methods "

    ''' <summary>
    ''' The CalendarFormat goes to the EditForm base before the designer controls are created.
    ''' </summary>
    Sub New(objCalendarFormat As CalendarFormat)

        MyBase.New(objCalendarFormat)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Double-clicking the available grid does the same as the Add button.
    ''' </summary>
    Private Sub btnFieldsAddSelected_Click(sender As Object, e As EventArgs) _
        Handles btnFieldsAddSelected.Click, dgvFieldsAvailable.DoubleClick
        MoveFields(ListAction.Add)
    End Sub

    Private Sub btnFieldsRemoveSelected_Click(sender As Object, e As EventArgs) _
        Handles btnFieldsRemoveSelected.Click, dgvFieldsSelected.DoubleClick
        MoveFields(ListAction.Remove)
    End Sub

    ''' <summary>
    ''' A MouseUp on the selected grid also reaches dgvFieldsAvailable_MouseUp, so a click there
    ''' refreshes both the move buttons and the add/remove buttons.
    ''' </summary>
    Private Sub dgvFieldsSelected_MouseUp(sender As Object, e As MouseEventArgs) _
        Handles dgvFieldsSelected.MouseUp
        SetMoveButtons()
    End Sub

    Private Sub dgvFieldsAvailable_MouseUp(sender As Object, e As MouseEventArgs) _
        Handles dgvFieldsAvailable.MouseUp, dgvFieldsSelected.MouseUp
        ButtonControlFields()
    End Sub

    Private Sub btnMoveUp_Click(sender As Object, e As EventArgs) Handles btnMoveUp.Click
        MoveFieldsUp()
    End Sub

    Private Sub btnMoveDown_Click(sender As Object, e As EventArgs) Handles btnMoveDown.Click
        MoveFieldsDown()
    End Sub

    ''' <summary>
    ''' There is no Handles clause: FillForm attaches this handler only after it has set
    ''' chkSetFilter.Checked from the object, so loading the form does not fire it.
    ''' </summary>
    Private Sub chkSetFilter_CheckedChanged(sender As Object, e As EventArgs)
        SetTabs()
    End Sub

    Private Sub txtDescription_TextChanged(sender As Object, e As EventArgs) Handles txtDescription.TextChanged
        Try
            ' The window caption follows the description as it is typed.
            Text = txtDescription.Text
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub ButtonControlFields()

        Try
            ' Add and Remove are usable only while their source grid has a row selected.
            btnFieldsAddSelected.Enabled = (dgvFieldsAvailable.SelectedRows.Count > 0)
            btnFieldsRemoveSelected.Enabled = (dgvFieldsSelected.SelectedRows.Count > 0)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub FillForm()

        Try
            Cursor = Cursors.WaitCursor
            MyBase.FillForm()

            ' A report setup whose ID is 0 is given constraints, saved and reloaded before its
            ' lists are handed to the pickers.
            If DirectCast(TELLERAObject, CalendarFormat).ReportSetup.ReportSetupID = 0 Then
                DirectCast(TELLERAObject, CalendarFormat).ReportSetup.GetConstraints(-9999)
                DirectCast(TELLERAObject, CalendarFormat).ReportSetup.SaveSettings()
                DirectCast(TELLERAObject, CalendarFormat).ReportSetup.GetData()
            End If

            txtDescription.Text = DirectCast(TELLERAObject, CalendarFormat).Description
            dvwFields = DirectCast(TELLERAObject, CalendarFormat).Fields

            ' When statuses are used and carry a row filter, that filter is joined by AND in front
            ' of each of the status picker's own filters, so the available, selected and add-all
            ' lists stay within the same rows. For example, a setup filter F and a picker filter P
            ' become "F AND P".
            If (DirectCast(TELLERAObject, CalendarFormat).ReportSetup.UseStatuses AndAlso
                DirectCast(TELLERAObject, CalendarFormat).ReportSetup.Statuses.RowFilter <> String.Empty) Then

                pikStatuses.FilterAvailable = DirectCast(TELLERAObject, CalendarFormat) _
                    .ReportSetup.Statuses.RowFilter _
                    & " AND " & pikStatuses.FilterAvailable

                pikStatuses.FilterSelected = DirectCast(TELLERAObject, CalendarFormat) _
                    .ReportSetup.Statuses.RowFilter _
                    & " AND " & pikStatuses.FilterSelected

                pikStatuses.FilterAddAll = DirectCast(TELLERAObject, CalendarFormat) _
                    .ReportSetup.Statuses.RowFilter _
                    & " AND " & pikStatuses.FilterAddAll

            End If

            ' FillFields reads dvwFields, so it must run after the assignment above.
            FillFields()

            pikBuildings.Items = DirectCast(TELLERAObject, CalendarFormat).ReportSetup.Buildings
            pikStatuses.Items = DirectCast(TELLERAObject, CalendarFormat).ReportSetup.Statuses
            pikEventTypes.Items = DirectCast(TELLERAObject, CalendarFormat).ReportSetup.EventTypes
            pikGroupTypes.Items = DirectCast(TELLERAObject, CalendarFormat).ReportSetup.GroupTypes

            ' SetTabs runs both before and after Checked is set because the CheckedChanged handler
            ' is not attached yet; the second call shows or hides the filter tabs for the loaded
            ' value.
            SetTabs()

            chkSetFilter.Checked = DirectCast(TELLERAObject, CalendarFormat).ReportSetupRequired

            SetTabs()

            AddHandler chkSetFilter.CheckedChanged, AddressOf chkSetFilter_CheckedChanged

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub FillFields()

        Try
            Cursor = Cursors.WaitCursor

            Dim dvwFieldsAvailable As DataView
            Dim dvwFieldsSelected As DataView

            ' Each grid gets its own copy of the table, so one view's filter and sort cannot
            ' affect the other, and reordering in the selected grid leaves dvwFields alone until
            ' GetFieldValues runs.
            dvwFieldsAvailable = New DataView(dvwFields.Table.Copy)
            dvwFieldsSelected = New DataView(dvwFields.Table.Copy)

            dvwFieldsAvailable.Sort = "Description"
            ' Available fields are listed alphabetically and selected ones in their stored order.
            dvwFieldsSelected.Sort = "Sequence"

            dvwFieldsAvailable.RowFilter = strFilterAvailable
            dgvFieldsAvailable.DataSource = dvwFieldsAvailable

            dvwFieldsSelected.RowFilter = strFilterSelected
            dgvFieldsSelected.DataSource = dvwFieldsSelected

            ' The headers show row counts, for example "Available (12)".
            dgvFieldsAvailable.Columns(0).HeaderText = "Available (" & dgvFieldsAvailable.Rows.Count & ")"
            dgvFieldsSelected.Columns(0).HeaderText = "Selected (" & dgvFieldsSelected.Rows.Count & ")"

            ' Column widths are fitted to the content only when the grid has no saved layout.
            If (Not dgvFieldsAvailable.ColumnsSaved) Then _
                dgvFieldsAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            If (Not dgvFieldsSelected.ColumnsSaved) Then _
                dgvFieldsSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ' Header sorting is blocked on the selected grid because Move Up and Move Down take
            ' its rows in display order, and that order must stay the Sequence order.
            dgvFieldsSelected.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable

            ButtonControlFields()
            SetMoveButtons()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub MoveFields(intAction As ListAction)

        Try
            ' Nothing happens when the source grid has no selection; trimming the trailing comma
            ' below relies on there being at least one ID.
            If (intAction = ListAction.Add AndAlso dgvFieldsAvailable.SelectedRows.Count = 0) OrElse
                (intAction = ListAction.Remove AndAlso dgvFieldsSelected.SelectedRows.Count = 0) Then Exit Sub
            DataChanged = True
            Cursor = Cursors.WaitCursor

            Dim intNewListValue As Integer
            Dim intNewSequenceValue As Integer
            Dim strFilter As String = String.Empty

            Select Case intAction
                Case ListAction.Add
                    intNewListValue = 1
                    ' Added fields are numbered after the highest Sequence among the selected
                    ' rows. For example, selected sequences 0, 1 and 2 give 3 to the first added
                    ' field and 4 to the next; with no row selected, numbering starts at 0.
                    For Each dr As DataRow In dvwFields.Table.Rows
                        If dr("Selected") = 1 AndAlso dr("Sequence") >= intNewSequenceValue Then _
                            intNewSequenceValue = dr("Sequence") + 1
                    Next dr

                    For Each row As DataGridViewRow In dgvFieldsAvailable.SelectedRows
                        strFilter = strFilter & row.Cells("ID").Value & ","
                    Next row
                    ' This drops the trailing comma, so IDs 5 and 7 give the filter "ID In (5,7)".
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"

                Case ListAction.Remove
                    ' Removed fields are numbered from 0 up; this does not affect their place in
                    ' the available grid, which sorts by Description.
                    intNewListValue = 0

                    For Each row As DataGridViewRow In dgvFieldsSelected.SelectedRows
                        strFilter = strFilter & row.Cells("ID").Value & ","
                    Next row
                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)
                    strFilter = "ID In (" & strFilter & ")"
            End Select

            ' Filtering by ID keeps every chosen row in the view while its Selected value changes,
            ' so the loop below visits each one.
            dvwFields.RowFilter = strFilter
            Dim drvField As DataRowView
            For Each drvField In dvwFields
                drvField.BeginEdit()
                drvField("Selected") = intNewListValue
                drvField("Sequence") = intNewSequenceValue
                intNewSequenceValue += 1
            Next drvField
            ' Commits the edits on the format's own field table before the grids are rebuilt from
            ' fresh copies of it.
            dvwFields.Table.AcceptChanges()

            FillFields()
            ButtonControlFields()

        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

    Private Sub MoveFieldsDown()

        Try
            Dim lstSelectedFields = New List(Of Integer)
            For Each row As DataGridViewRow In dgvFieldsSelected.SelectedRows
                ' The IDs of the selected rows are kept so the same rows can be selected again
                ' after renumbering.
                lstSelectedFields.Add(row.Cells("ID").Value)
            Next row
            ' The grid is sorted by Sequence, so its rows are taken in display order. Working from
            ' the bottom, each selected row changes places with the unselected row below it, so a
            ' block of selected rows moves as one; Sequence is then renumbered from 0 in the new
            ' order. SetMoveButtons disables this when the last row is selected.
            Dim lstOrder = New List(Of DataGridViewRow)
            For Each row As DataGridViewRow In dgvFieldsSelected.Rows
                lstOrder.Add(row)
            Next row
            ' For example, rows A, B, C, D with B and C selected: at index 2, C swaps with D,
            ' giving A, B, D, C; then at index 1, B swaps with D, giving A, D, B, C.
            For intIndex As Integer = lstOrder.Count - 2 To 0 Step -1
                If lstOrder(intIndex).Selected AndAlso Not lstOrder(intIndex + 1).Selected Then
                    Dim rowSwap As DataGridViewRow = lstOrder(intIndex + 1)
                    lstOrder(intIndex + 1) = lstOrder(intIndex)
                    lstOrder(intIndex) = rowSwap
                End If
            Next intIndex
            ' A set value can re-sort the grid's rows at once, so their data items are taken first.
            Dim lstItems As List(Of DataRowView) = lstOrder.ConvertAll(Function(row) CType(row.DataBoundItem, DataRowView))
            For intIndex As Integer = 0 To lstItems.Count - 1
                lstItems(intIndex)("Sequence") = intIndex
            Next intIndex
            ' These changes land in the grid's copy of the table; GetFieldValues later carries the
            ' new order into dvwFields.
            DirectCast(dgvFieldsSelected.DataSource, DataView).Table.AcceptChanges()
            ' Rows are selected again by field ID because the re-sort has moved them.
            dgvFieldsSelected.ClearSelection()
            For Each intFieldID In lstSelectedFields
                dgvFieldsSelected.SelectItem(intFieldID)
            Next
            SetMoveButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub MoveFieldsUp()

        Try
            Dim lstSelectedFields = New List(Of Integer)
            For Each row As DataGridViewRow In dgvFieldsSelected.SelectedRows
                lstSelectedFields.Add(row.Cells("ID").Value)
            Next row
            ' Mirror of MoveFieldsDown: working from the top, each selected row changes places with
            ' the unselected row above it, then Sequence is renumbered from 0. Move Up is disabled
            ' when row 0 is selected.
            Dim lstOrder = New List(Of DataGridViewRow)
            For Each row As DataGridViewRow In dgvFieldsSelected.Rows
                lstOrder.Add(row)
            Next row
            ' For example, rows A, B, C, D with C and D selected: at index 2, C swaps with B,
            ' giving A, C, B, D; then at index 3, D swaps with B, giving A, C, D, B.
            For intIndex As Integer = 1 To lstOrder.Count - 1
                If lstOrder(intIndex).Selected AndAlso Not lstOrder(intIndex - 1).Selected Then
                    Dim rowSwap As DataGridViewRow = lstOrder(intIndex - 1)
                    lstOrder(intIndex - 1) = lstOrder(intIndex)
                    lstOrder(intIndex) = rowSwap
                End If
            Next intIndex
            ' A set value can re-sort the grid's rows at once, so their data items are taken first.
            Dim lstItems As List(Of DataRowView) = lstOrder.ConvertAll(Function(row) CType(row.DataBoundItem, DataRowView))
            For intIndex As Integer = 0 To lstItems.Count - 1
                lstItems(intIndex)("Sequence") = intIndex
            Next intIndex
            DirectCast(dgvFieldsSelected.DataSource, DataView).Table.AcceptChanges()
            ' Rows are selected again by field ID because the re-sort has moved them.
            dgvFieldsSelected.ClearSelection()
            For Each intFieldID In lstSelectedFields
                dgvFieldsSelected.SelectItem(intFieldID)
            Next
            SetMoveButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetMoveButtons()

        Try
            ' Both move buttons are off when nothing is selected. Otherwise Up is off when the
            ' first row is selected and Down is off when the last row is, since those rows cannot
            ' move further.
            If dgvFieldsSelected.SelectedRows.Count = 0 Then
                btnMoveDown.Enabled = False
                btnMoveUp.Enabled = False
            Else
                btnMoveUp.Enabled = Not dgvFieldsSelected.Rows(0).Selected
                btnMoveDown.Enabled = Not dgvFieldsSelected.Rows(dgvFieldsSelected.Rows.Count - 1).Selected
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub SetTabs()

        Try
            ' The audit tab is taken out first and added back at the end, so after each call it
            ' sits last, behind any filter tabs.
            If tabItem.TabPages.Contains(tabAudit) Then
                tabItem.TabPages.Remove(tabAudit)
            End If
            ' Filter tabs appear only while the filter box is checked; the Contains checks stop a
            ' page from being added or removed twice.
            If chkSetFilter.Checked Then
                If Not tabItem.TabPages.Contains(tabBuildings) Then _
                    tabItem.TabPages.Add(tabBuildings)
                If Not tabItem.TabPages.Contains(tabStatuses) Then _
                    tabItem.TabPages.Add(tabStatuses)
                If Not tabItem.TabPages.Contains(tabEventTypes) Then _
                    tabItem.TabPages.Add(tabEventTypes)
                If Not tabItem.TabPages.Contains(tabGroupTypes) Then _
                    tabItem.TabPages.Add(tabGroupTypes)
            Else
                If tabItem.TabPages.Contains(tabBuildings) Then
                    tabItem.TabPages.Remove(tabBuildings)
                End If
                If tabItem.TabPages.Contains(tabStatuses) Then
                    tabItem.TabPages.Remove(tabStatuses)
                End If
                If tabItem.TabPages.Contains(tabEventTypes) Then
                    tabItem.TabPages.Remove(tabEventTypes)
                End If
                If tabItem.TabPages.Contains(tabGroupTypes) Then
                    tabItem.TabPages.Remove(tabGroupTypes)
                End If
            End If
            tabItem.TabPages.Add(tabAudit)
            ' The description tab is brought to the front after every change.
            tabItem.SelectedTab = tabDescription
        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub GetFieldValues()

        ' The base values are gathered first, then the description and the filter choice are
        ' copied into the CalendarFormat.
        MyBase.GetFieldValues()

        DirectCast(TELLERAObject, CalendarFormat).Description = txtDescription.Text

        DirectCast(TELLERAObject, CalendarFormat).ReportSetupRequired = chkSetFilter.Checked

        Dim intSequence As Integer

        ' Grid rows are written back to dvwFields one ID at a time, with column 1 of each grid
        ' taken as the ID; an ID with no match in dvwFields is skipped.
        For Each row As DataGridViewRow In dgvFieldsAvailable.Rows
            dvwFields.RowFilter = "ID = " & row.Cells(1).Value
            If dvwFields.Count <> 0 Then _
                dvwFields.Item(0)("Selected") = 0
        Next row

        ' Selected rows are numbered from 0 in the grid's display order, which is the order set by
        ' Move Up and Move Down. For example, three rows shown as C, A, B get 0, 1 and 2.
        For Each row As DataGridViewRow In dgvFieldsSelected.Rows
            dvwFields.RowFilter = "ID = " & row.Cells(1).Value
            If dvwFields.Count <> 0 Then
                With dvwFields.Item(0)
                    .Item("Selected") = 1
                    .Item("Sequence") = intSequence
                    intSequence += 1
                End With
            End If
        Next row

    End Sub

    Protected Overrides Sub SetLabels()

        MyBase.SetLabels()
        ' Tab captions use the configured titles; the group tab shows the singular group title
        ' followed by " Types".
        tabBuildings.Text = TELLERASettings.BuildingTitlePlural
        tabGroupTypes.Text = TELLERASettings.GroupTitleSingular & " Types"

    End Sub

#End Region

End Class
