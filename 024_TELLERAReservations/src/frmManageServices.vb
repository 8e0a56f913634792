' Shows service orders for a date range, building, category, statuses and states in a grid, and
' lets the user open, review or change the state of the selected orders. Every filter change ends
' in GetData. GetData first calls SaveSOSettings to copy the on-screen selections into the user's
' saved lists, then sends those lists as XML to a stored procedure and rebuilds the grid. Loading
' is staged: FillForm sets up the combos, tmrLoad fills the filter lists and runs the first query,
' and tmrPostLoad sizes columns. Actions that change data turn off the refresh timer and reselect
' the affected rows after reloading.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.BaseObjects

Public Class frmManageServices
    Inherits GenericForm
    ''' <summary>
    ''' Set when closing starts so that any GetData fired while the form is shutting down returns at
    ''' once instead of querying and resaving settings.
    ''' </summary>
    Private blnClosing As Boolean
    ''' <summary>
    ''' Sentinel ID given to the "(multiple)" row that SetCategories adds to the category combo.
    ''' Selecting it means the category filter comes from the user's ManageServicesCategories list
    ''' instead of a single ID.
    ''' </summary>
    Private Const MultipleSelections As Integer = -98
    ''' <summary>
    ''' Raised by gvData_ColumnPositionChanged when the user moves or resizes a column; GetData and
    ''' FormClosing save the grid layout only when it is set.
    ''' </summary>
    Private blnSaveGridView As Boolean
    ''' <summary>
    ''' Last start and end dates that were queried, so the date handlers can skip a reload when
    ''' validation leaves the date unchanged.
    ''' </summary>
    Private dteStartDate As Date
    Private dteEndDate As Date

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' blnClosing must be set before SaveSOSettings so that events raised while saving or disposing
    ''' can't start a new GetData.
    ''' </summary>
    Private Sub frmManageServices_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        blnClosing = True
        Me.SaveSOSettings()
        If blnSaveGridView = True Then
            Common.Controls.Variables.TELLERAGridSettings.Save(Me, Me.gvData, String.Empty, 0, Nothing)
        End If
    End Sub
    Private Sub frmManageServices_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.FillForm()
    End Sub
    ''' <summary>
    ''' Double-clicking the results grid opens the order just like the Open button; OpenServiceOrder
    ''' returns early when the button is disabled, so the permission check also applies to
    ''' double-clicks.
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles dgvResults.DoubleClick, btnOpen.Click
        Me.OpenServiceOrder()
    End Sub
    Private Sub btnChangeState_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnChangeState.Click
        Me.ChangeState()
    End Sub
    ''' <summary>
    ''' Handler for the context-menu items built in SetCategoryStates; each item's Tag holds the
    ''' state ID to apply to the selected orders.
    ''' </summary>
    Private Sub MenuChangeState_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.ChangeSOState(CInt(CType(sender, ToolStripMenuItem).Tag))
    End Sub
    Private Sub btnUnreviewed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnUnreviewed.Click, MarkAsUnreviewedToolStripMenuItem.Click
        Me.MarkAsReviewed(False)
    End Sub
    Private Sub btnReviewed_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnReviewed.Click, MarkAsReviewedToolStripMenuItem.Click
        Me.MarkAsReviewed(True)
    End Sub
    Private Sub tmrRefresh_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRefresh.Tick
        Me.RefreshData()
    End Sub
    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefresh.Click
        Me.GetData()
    End Sub
    ''' <summary>
    ''' Any check change in the status list or the state list reloads the grid right away.
    ''' </summary>
    Private Sub dgvStatuses_CheckChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs, ByVal blnChecked As Boolean) Handles dgvStatuses.CheckChanged, dgvStates.CheckChanged
        Me.GetData()
    End Sub
    Private Sub mnuOptions_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuOptions.Click
        Me.SetOptions()
    End Sub
    Private Sub gvData_CustomDrawFooterCell(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.FooterCellCustomDrawEventArgs) Handles gvData.CustomDrawFooterCell
        Try
            ' Count summaries are left-aligned in the footer; other summary types keep their
            ' default alignment.
            If e.Column.SummaryItem.SummaryType = DevExpress.Data.SummaryItemType.Count Then
                e.Appearance.TextOptions.HAlignment = DevExpress.Utils.HorzAlignment.Near
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub gvData_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles gvData.FocusedRowChanged
        Try
            ' Handles below zero are group rows, so the detail panel is refreshed only when a data
            ' row gets focus.
            If e.FocusedRowHandle >= 0 Then
                Me.SetServiceOrderDetails()
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub gvData_RowCellStyle(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Grid.RowCellStyleEventArgs) Handles gvData.RowCellStyle
        Try
            ' StateColor holds an ARGB integer as display text. It is read only when that column
            ' exists and the cell is not blank, because CInt on an empty string would throw.
            If e.RowHandle >= 0 AndAlso Me.gvData.Columns.ColumnByFieldName("StateColor") IsNot Nothing AndAlso Me.gvData.GetRowCellDisplayText(e.RowHandle, Me.gvData.Columns("StateColor")) <> String.Empty Then
                Dim intColor As Integer = CInt(Me.gvData.GetRowCellDisplayText(e.RowHandle, Me.gvData.Columns("StateColor")))
                ' Zero means no color. Only the State cell is painted, not the whole row; both
                ' back colors are set so gradients draw as one solid color.
                If intColor <> 0 AndAlso e.Column.FieldName = "State" Then
                    e.Appearance.BackColor = Color.FromArgb(intColor)
                    e.Appearance.BackColor2 = Color.FromArgb(intColor)
                End If
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub calStartDate_DateValidated() Handles calStartDate.DateValidated
        Try
            ' SetDates may move the end date forward to the start date before the comparison, so
            ' the reload also picks up that adjusted end date.
            Me.SetDates()
            If Me.dteStartDate <> Me.calStartDate.DateSelected Then
                Me.dteStartDate = Me.calStartDate.DateSelected
                Me.GetData()
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub calEndDate_DateValidated() Handles calEndDate.DateValidated
        Try
            ' The end date handler does not call SetDates; an end date earlier than the start date
            ' is rejected later by ValidateFields.
            If Me.dteEndDate <> Me.calEndDate.DateSelected Then
                Me.dteEndDate = Me.calEndDate.DateSelected
                Me.GetData()
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub cboBuilding_Updated() Handles cboBuilding.Updated
        ' Changing the building reloads its categories with reset on, which clears a "(multiple)"
        ' or empty category selection, because a category list picked for another building does
        ' not apply.
        Me.SetCategories(True)
        Me.GetData()
    End Sub
    Private Sub cboCategory_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboCategory.SelectionChangeCommitted, cboCategory.SelectedValueValidated
        ' Choosing the "(multiple)" row opens the picker. Choosing any other row clears the saved
        ' category list, so GetData falls back to the single @CategoryID parameter.
        If cboCategory.CheckValueSelected = MultipleSelections Then
            Me.GetMultipleCategories()
        Else
            Variables.TELLERAUser.ManageServicesCategories.Clear()
        End If
        ' States depend on the category selection, so the state list is rebuilt before reloading.
        Me.SetStates()
        Me.GetData()
    End Sub
    ''' <summary>
    ''' One-shot timer that FillForm starts, so the heavy loading runs after the form is shown
    ''' rather than inside Load.
    ''' </summary>
    Private Sub tmrLoad_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrLoad.Tick
        Try
            tmrLoad.Enabled = False
            Me.dgvStatuses.Clear()
            Me.dgvStatuses.DataSource = Common.List.Statuses(False, True, False, True, True, True, True, -9999, 0, True)
            ' The header shows how many statuses are listed; for example, 7 rows gives "Status
            ' (7)".
            Me.dgvStatuses.Columns(1).HeaderText = "Status (" & Me.dgvStatuses.Rows.Count & ")"
            If Me.dgvStatuses.ColumnsSaved = False Then
                Me.dgvStatuses.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
            Me.dgvStatuses.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            Me.dgvStatuses.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            For Each row As DataGridViewRow In Me.dgvStatuses.Rows
                ' Restores the statuses the user checked last time from the saved ID list.
                If (Variables.TELLERAUser.ManageServicesStatuses.Contains(CInt(row.Cells("ID").Value))) Then
                    row.Cells("Checked").Value = True
                End If
            Next
            Me.SetStates()
            ' The first row acts as a check-all switch: if it was saved as checked, every row is
            ' checked to match.
            If CBool(Common.Globals.Functions.Nz(Me.dgvStatuses.Rows(0).Cells("Checked").Value, False)) Then
                Me.dgvStatuses.CheckAll()
            End If
            Me.GetData()
            ' Column widths are adjusted on a further timer tick, after the grids have laid out
            ' their rows.
            Me.tmrPostLoad.Enabled = True
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub tmrPostLoad_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrPostLoad.Tick
        Me.tmrPostLoad.Enabled = False
        Me.dgvStatuses.SetLastColumnWidth()
        Me.dgvStates.SetLastColumnWidth()
    End Sub
    ''' <summary>
    ''' The Change State submenu is rebuilt each time the context menu opens, so it matches the
    ''' current selection.
    ''' </summary>
    Private Sub ctxReview_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ctxReview.Opening
        Me.SetCategoryStates()
    End Sub
    Private Sub dgvItems_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvItems.SelectionChanged
        SetServiceOrderDetailHistory()
    End Sub
    Private Sub btnGetCategories_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnGetCategories.Click
        ' Setting the combo to the sentinel first keeps it showing "(multiple)" while the picker
        ' is open.
        cboCategory.SelectedValue = MultipleSelections
        GetMultipleCategories()
        SetStates()
        GetData()
    End Sub
    ''' <summary>
    ''' Wired up and removed in code by GetData rather than with Handles, so the grid rebuild itself
    ''' never marks the layout as changed.
    ''' </summary>
    Private Sub gvData_ColumnPositionChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        blnSaveGridView = True
    End Sub
    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrint.Click
        Me.Print()
    End Sub
    ''' <summary>
    ''' Sets date formats and defaults, fills the building combo and restores the saved building and
    ''' category, then starts tmrLoad for the rest of the load.
    ''' </summary>
    Private Sub FillForm()
        Try
            Me.calStartDate.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            Me.calEndDate.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            Me.dteStartDate = Common.Functions.GetTodayOffSet()
            Me.dteEndDate = Common.Functions.GetTodayOffSet()
            Me.calStartDate.DateSelected = Me.dteStartDate
            Me.calEndDate.DateSelected = Me.dteEndDate
            Me.dgvHistory.DateFormat = Variables.TELLERAUser.FormatDateTimeShort
            ' The combo's DataSource is a second view over the same table, with the same filter
            ' and sort, so that it stays apart from the view passed in as Buildings.
            Dim dvBuildings As DataView = Common.List.Buildings(True, False, Variables.TELLERAUser.ID)
            Dim dvActive As New DataView(dvBuildings.Table)
            dvActive.RowFilter = dvBuildings.RowFilter
            dvActive.Sort = dvBuildings.Sort
            Me.cboBuilding.DataSource = dvActive
            ' The view type is set to Areas while the area, building and view lists are supplied,
            ' and only then switched to the user's saved view type.
            Me.cboBuilding.BuildingViewType = BuildingViewType.Areas
            Me.cboBuilding.Areas = Common.List.Areas(Variables.TELLERAUser.ID, True)
            Me.cboBuilding.Buildings = dvBuildings
            Me.cboBuilding.Views = Common.List.Views(False, Variables.TELLERAUser.ID, False, True)
            Me.cboBuilding.BuildingViewType = Variables.TELLERAUser.ManageServicesBuildingViewType
            Me.cboBuilding.SelectedValue = Variables.TELLERAUser.ManageServicesBuildingID
            ' Categories are loaded for the restored building without reset so the saved category,
            ' including the "(multiple)" sentinel, can still be selected.
            Me.SetCategories(False)
            Me.cboCategory.SelectedValue = Variables.TELLERAUser.ManageServicesCategoryID
            ' The detail panel stays collapsed until SetServiceOrderDetails finds exactly one data
            ' row selected.
            Me.splResults.Panel2Collapsed = True
            Me.btnOpen.Enabled = Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ManageServices])
            Me.tmrLoad.Enabled = True
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Reloads the category combo for the current building, adds a "(multiple)" row and tries to
    ''' keep the previous selection. With blnReset, a previous "(multiple)" choice or an empty
    ''' selection is replaced by -1 and the saved category list is cleared.
    ''' </summary>
    Private Sub SetCategories(ByVal blnReset As Boolean)
        Dim intCurrentCategoryID As Integer
        ' The current category is read only if the combo already has data; on the first call the
        ' ID stays 0.
        If Me.cboCategory.DataSource Is Nothing = False Then
            intCurrentCategoryID = CType(Me.cboCategory.CheckValueSelected, Integer)
        End If
        Dim dvCategories As DataView = Common.List.BuildingCategories(CType(cboBuilding.SelectedValue, Integer),
                                                               True, True, True, False, False, False, False, True, False)
        ' The sentinel row is added to the table behind the view, so it is listed with the real
        ' categories and can be selected by ID.
        Dim drow As DataRow = dvCategories.Table.NewRow
        drow("ID") = MultipleSelections
        drow("Description") = "(multiple)"
        drow("ResourceCategoryTypeCode") = "RES"
        drow("Active") = True
        dvCategories.Table.Rows.Add(drow)
        Me.cboCategory.DataSource = dvCategories
        Me.cboCategory.SelectedValue = intCurrentCategoryID

        ' intCurrentCategoryID is the value captured before reloading, so a "(multiple)" choice is
        ' cleared even if re-selecting it worked.
        If blnReset AndAlso (intCurrentCategoryID = MultipleSelections OrElse Me.cboCategory.CheckValueSelected = Common.Constants.EMSIDNothing) Then
            Me.cboCategory.SelectedValue = -1
            Variables.TELLERAUser.ManageServicesCategories.Clear()
            Me.SetStates()
        End If
    End Sub
    ''' <summary>
    ''' Builds an empty, read-only view with Description and ID columns, sorted by Description.
    ''' </summary>
    Private Function Processes() As DataView
        Dim dt As New DataTable("Data")
        Dim dv As New DataView
        dt.Columns.Add("Description", Type.GetType("System.String"))
        dt.Columns.Add("ID", Type.GetType("System.Int32"))
        dv.Table = dt
        dv.Sort = "Description"
        dv.AllowNew = False
        dv.AllowDelete = False
        Return dv

    End Function
    Private Sub OpenServiceOrder()
        Try
            ' Double-click uses this path too, so a disabled Open button also blocks opening by
            ' double-click.
            If Me.btnOpen.Enabled = False Then Exit Sub
            If Me.gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            ' A focused group row has no data row, so nothing is opened.
            If Me.gvData.IsGroupRow(Me.gvData.FocusedRowHandle) = False Then
                Dim drow As DataRow = Me.gvData.GetFocusedDataRow
                ' The parent MDI form opens a navigator for the focused row's reservation, booking
                ' and service order IDs.
                CType(Me.MdiParent, BaseForm).NewNavigator(CType(drow("ReservationID"), Integer), CType(drow("BookingID"), Integer),
                                                  CType(drow("ServiceOrderID"), Integer))
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Marks the selected orders reviewed (True) or unreviewed (False) after server-side validation
    ''' and a confirmation. Auto-refresh is paused for the whole operation.
    ''' </summary>
    Private Sub MarkAsReviewed(ByVal blnReviewed As Boolean)
        Dim intCategoryID As Integer
        Try
            ' Stops the timer so that a refresh can't rebuild the grid and change the selection
            ' while the user is in the dialogs.
            Me.tmrRefresh.Enabled = False
            If Me.gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            Dim strCategory As String = String.Empty
            Dim strError As String = String.Empty
            Dim strStatus As String = "Reviewed"
            Dim alIDs As New List(Of Integer)
            If blnReviewed = False Then strStatus = "Unreviewed"
            ' Checks whether the orders can be reviewed (blnCheckReviewable True); any message in
            ' strError aborts before the prompt.
            Me.ValidateServiceOrders(strError, intCategoryID, strCategory, True, False)
            If strError <> String.Empty Then
                Throw New Exception(strError, Variables.TELLERAException)
            End If
            ' The default button is No. Exit Sub here still runs the Finally block, so the timer
            ' is restarted.
            If MessageBox.Show("Are you sure you want to mark the selected Service Orders as '" & strStatus & "'?", "Mark As " & strStatus, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.No Then Exit Sub

            Dim dac As New Common.DataAccessComponent
            Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
            ' Group rows and invalid handles in the selection are skipped; only data rows add
            ' their ServiceOrderID.
            For Each intRow As Integer In Me.gvData.GetSelectedRows
                If Me.gvData.IsGroupRow(intRow) = False AndAlso Me.gvData.IsValidRowHandle(intRow) Then
                    alIDs.Add(CType(Me.gvData.GetRowCellDisplayText(intRow, "ServiceOrderID"), Integer))
                End If
            Next
            prms.Add("@ServiceOrderList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(alIDs, "ServiceOrders")
            prms.Add("@UserName", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            prms.Add("@Reviewed", SqlDbType.Bit).Value = blnReviewed
            prms.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            dac.Execute("tellera_RES_ServiceOrders_MarkAsReviewed", prms)
            dac.Dispose()
            dac = Nothing
            prms = Nothing
            ' After reloading, the same orders are reselected by ID, since row handles are not
            ' valid across a rebuild.
            Me.GetData()
            Common.BaseObjects.Functions.SelectGridViewRows(Me.gvData, "ServiceOrderID", alIDs)

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            ' The timer is restarted only when auto-refresh is on (interval not 0), whether the
            ' method succeeded, failed or exited early.
            If Variables.TELLERAUser.ManageServicesTimerInterval <> 0 Then Me.tmrRefresh.Enabled = True
        End Try
    End Sub
    Private Sub ChangeState()
        Dim intCategoryID As Integer
        Try
            Me.tmrRefresh.Enabled = False
            If Me.gvData.SelectedRowsCount = 0 Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            Dim strCategory As String = String.Empty
            Dim strError As String = String.Empty
            ' This validation checks the category state and returns the single category the
            ' selected orders share; that ID and name are passed to the state picker dialog.
            Me.ValidateServiceOrders(strError, intCategoryID, strCategory, False, True)
            If strError <> String.Empty Then
                Throw New Exception(strError, Variables.TELLERAException)
            End If
            Dim frm As New frmChangeCategoryState(intCategoryID, strCategory)
            ' ChangeSOState runs only if the dialog returns OK; on cancel nothing changes.
            If frm.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                Me.ChangeSOState(frm.CategoryStateID)
            End If
            frm.Dispose()
            frm = Nothing
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            If Variables.TELLERAUser.ManageServicesTimerInterval <> 0 Then Me.tmrRefresh.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Copies the current filter UI into the user's saved settings: checked status and state IDs,
    ''' building view type, building and category. It then saves them. GetData calls it first,
    ''' because the query parameters are built from these saved lists.
    ''' </summary>
    Private Sub SaveSOSettings()
        Try
            ' Both lists are cleared first so unchecked rows drop out; for example, checks on IDs
            ' 2 and 5 save exactly [2, 5].
            Variables.TELLERAUser.ManageServicesStatuses.Clear()
            Variables.TELLERAUser.ManageServicesStates.Clear()
            ' If the first row is checked, every row is checked first, so the saved list holds
            ' every status ID.
            If CBool(Common.Globals.Functions.Nz(Me.dgvStatuses.Rows(0).Cells("Checked").Value, False)) Then Me.dgvStatuses.CheckAll()
            For Each row As DataGridViewRow In Me.dgvStatuses.Rows
                ' EditedFormattedValue is read so that a check box still being edited, and not yet
                ' committed, is counted.
                If CBool(row.Cells("Checked").EditedFormattedValue) = True Then
                    Variables.TELLERAUser.ManageServicesStatuses.Add(CInt(row.Cells("ID").Value))
                End If
            Next
            ' The state list may be empty when the category has no states, so it is read only if
            ' it has rows.
            If Me.dgvStates.RowCount > 0 Then
                If CBool(Common.Globals.Functions.Nz(Me.dgvStates.Rows(0).Cells("Checked").Value, False)) Then
                    Me.dgvStates.CheckAll()
                End If
                For Each row As DataGridViewRow In Me.dgvStates.Rows
                    If CBool(row.Cells("Checked").EditedFormattedValue) = True Then
                        Variables.TELLERAUser.ManageServicesStates.Add(CInt(row.Cells("ID").Value))
                    End If
                Next
            End If
            Variables.TELLERAUser.ManageServicesBuildingViewType = Me.cboBuilding.BuildingViewType
            Variables.TELLERAUser.ManageServicesBuildingID = CType(Me.cboBuilding.SelectedValue, Integer)
            ' When no category is selected, -1 is saved instead of reading SelectedValue.
            If cboCategory.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Variables.TELLERAUser.ManageServicesCategoryID = -1
            Else
                Variables.TELLERAUser.ManageServicesCategoryID = CType(Me.cboCategory.SelectedValue, Integer)
            End If
            My.Settings.Save()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Timer refresh: remembers the selected ServiceOrderIDs, reloads, then reselects them so the
    ''' refresh doesn't lose the selection.
    ''' </summary>
    Private Sub RefreshData()
        Try
            Dim alIDs As New List(Of Integer)
            For Each intRow As Integer In Me.gvData.GetSelectedRows
                If Me.gvData.IsGroupRow(intRow) = False AndAlso Me.gvData.IsValidRowHandle(intRow) Then
                    alIDs.Add(CType(Me.gvData.GetRowCellDisplayText(intRow, "ServiceOrderID"), Integer))
                End If
            Next
            Me.GetData()
            Common.BaseObjects.Functions.SelectGridViewRows(gvData, "ServiceOrderID", alIDs)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds the results grid: saves the filters, validates them, sends them to the stored
    ''' procedure, then rebuilds the grid columns, formatting, editors and grouping. It keeps the
    ''' user's sort and grouping across the rebuild.
    ''' </summary>
    Private Sub GetData()
        Try
            Me.tmrRefresh.Enabled = False
            ' Runs after the timer is turned off, so a call during closing leaves auto-refresh
            ' stopped.
            If Me.blnClosing = True Then Exit Sub
            Me.SaveSOSettings()
            ' ValidateFields has already shown its message when it returns False, so this only
            ' aborts.
            If Me.ValidateFields = False Then Exit Sub
            Dim dac As New Common.DataAccessComponent
            Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim dsList As New DataSet("Statuses")
            Dim dtList As DataTable = dsList.Tables.Add("Data")
            Dim strSort As String = String.Empty
            ' The current grid sort becomes the sort string for the data view; for example, Date
            ' ascending and Room descending gives "[Date],[Room] DESC".
            If Me.dgvResults.DataSource Is Nothing = False AndAlso Me.gvData.SortedColumns.Count > 0 Then
                For Each col As DevExpress.XtraGrid.Columns.GridColumn In Me.gvData.SortedColumns
                    If strSort = String.Empty Then
                        strSort = "[" & col.FieldName & "]"
                    Else
                        strSort &= ",[" & col.FieldName & "]"
                    End If
                    If col.SortOrder = DevExpress.Data.ColumnSortOrder.Descending Then
                        strSort &= " DESC"
                    End If
                Next
            End If
            ' If no grid column is sorted, the sort of the current view is kept; on the first load
            ' the default is date, then start time.
            If strSort = String.Empty Then
                If Me.dgvResults.DataSource Is Nothing = False Then
                    strSort = CType(Me.dgvResults.DataSource, DataView).Sort
                Else
                    strSort = "Date, [Time Start]"
                End If
            End If

            ' Each filter list becomes a one-column DataSet whose GetXml output is passed as an
            ' XML parameter; the DataSet name becomes the root element.
            dtList.Columns.Add("ID", Type.GetType("System.Int32"))

            Dim intID As Integer
            For Each intID In Variables.TELLERAUser.ManageServicesStatuses
                Dim drow As DataRow = dtList.NewRow
                drow("ID") = intID
                dtList.Rows.Add(drow)
            Next

            Dim dsStateList As New DataSet("States")
            Dim dtStateList As DataTable = dsStateList.Tables.Add("Data")
            dtStateList.Columns.Add("ID", Type.GetType("System.Int32"))
            For Each intID In Variables.TELLERAUser.ManageServicesStates
                Dim drow As DataRow = dtStateList.NewRow
                drow("ID") = intID
                dtStateList.Rows.Add(drow)
            Next

            Dim dsCategoryList As New DataSet("Categories")
            Dim dtCategoryList As DataTable = dsCategoryList.Tables.Add("Data")
            dtCategoryList.Columns.Add("ID", Type.GetType("System.Int32"))
            For Each intID In Variables.TELLERAUser.ManageServicesCategories
                Dim drow As DataRow = dtCategoryList.NewRow
                drow("ID") = intID
                dtCategoryList.Rows.Add(drow)
            Next

            prms.Add("@StartDate", SqlDbType.DateTime).Value = Me.calStartDate.DateSelected
            ' Adding 1439 minutes (23 h 59 min) to the end date makes the range cover the whole
            ' end day when the selected value is at midnight; for example, 00:00 becomes 23:59 on
            ' the same day.
            prms.Add("@EndDate", SqlDbType.DateTime).Value = Me.calEndDate.DateSelected.AddMinutes(1439)
            prms.Add("@BuildingID", SqlDbType.Int).Value = Me.cboBuilding.SelectedValue
            ' A multi-category list goes as @CategoryList; otherwise the single combo value goes
            ' as @CategoryID. The procedure gets one of the two, never both.
            If Variables.TELLERAUser.ManageServicesCategories.Count > 0 Then
                prms.Add("@CategoryList", SqlDbType.Xml).Value = dsCategoryList.GetXml
            Else
                prms.Add("@CategoryID", SqlDbType.Int).Value = Me.cboCategory.SelectedValue
            End If
            prms.Add("@StatusList", SqlDbType.Xml).Value = dsList.GetXml
            prms.Add("@StatesList", SqlDbType.Xml).Value = dsStateList.GetXml
            prms.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            prms.Add("@ShowDeleted", SqlDbType.Bit).Value = Variables.TELLERAUser.ManageServicesShowDeleted
            prms.Add("@RESTimeDisplay", SqlDbType.Int).Value = Variables.TELLERAUser.ManageServicesRESTimeDisplay
            prms.Add("@HighlightHours", SqlDbType.Int).Value = Variables.TELLERAUser.ManageServicesHighlightHours
            Dim dv As DataView = dac.Retrieve("tellera_RES_ServiceOrderManagement", strSort, prms)
            ' The numbers are grid column positions for the shared SetGridView helper; they depend
            ' on the column order the procedure returns.
            Dim Settings As New DXGridSettings
            Settings.DateFormat = Variables.TELLERAUser.FormatDateShortPlusDay
            Settings.DateTimeFormat = Variables.TELLERAUser.FormatDateTimeShort
            Settings.TimeFormat = Variables.TELLERAUser.FormatTime
            Settings.BrowseListType = BrowseType.ServiceOrderManagementResults
            Settings.DateColumns.Add(3)
            Settings.TimeColumns.Add(9)
            Settings.TimeColumns.Add(10)
            Settings.DateTimeColumns.Add(11)
            Settings.ColumnsVisible = 16
            Settings.MultiSelect = True
            Settings.HiddenColumns.Add(13)
            Settings.HiddenColumns.Add(14)
            ' When a specific building or category is chosen (positive ID), column 5 or 7 is
            ' hidden.
            If Me.cboBuilding.SelectedValue > 0 Then Settings.HiddenColumns.Add(5)
            If Me.cboCategory.SelectedValue > 0 Then Settings.HiddenColumns.Add(7)
            Settings.Captions.Add(New DXGridCaption("GroupName", Variables.TELLERASettings.GroupTitleSingular))
            Settings.Captions.Add(New DXGridCaption("Building", Variables.TELLERASettings.BuildingTitleSingular))
            Settings.Captions.Add(New DXGridCaption("Room", Variables.TELLERASettings.RoomTitleSingular))
            Settings.Captions.Add(New DXGridCaption("Pic", " "))
            ' Grouped columns are recorded by handle before the columns are cleared, so grouping
            ' can be restored after the rebuild.
            Dim alGroups As New List(Of Integer)
            If Me.gvData.GroupedColumns.Count > 0 Then
                For i As Integer = 0 To Me.gvData.GroupedColumns.Count - 1
                    alGroups.Add(Me.gvData.GroupedColumns(i).ColumnHandle)
                Next
            End If
            ' Handlers are removed so that clearing and recreating columns does not set
            ' blnSaveGridView. Any layout change the user made is saved before the columns are
            ' cleared.
            RemoveHandler Me.gvData.ColumnPositionChanged, AddressOf gvData_ColumnPositionChanged
            RemoveHandler Me.gvData.ColumnWidthChanged, AddressOf gvData_ColumnPositionChanged
            If Me.blnSaveGridView Then Common.Controls.Variables.TELLERAGridSettings.Save(Me, Me.gvData, String.Empty, 0, Nothing)
            Me.blnSaveGridView = False
            Me.gvData.Columns.Clear()
            Me.gvData.GroupSummary.Clear()
            Me.dgvResults.DataSource = Nothing

            ' Date Changed values are shifted by the server time zone offset and converted for
            ' display before the view is bound.
            For Each drow As DataRowView In dv
                drow("Date Changed") = Common.Globals.Functions.ConvertAuditDate(CDate(drow("Date Changed")).AddMinutes(Variables.TELLERASettings.ServerTimeZoneOffsetMinutes))
            Next
            Me.dgvResults.DataSource = dv
            ' Column 1 gets a count footer, which gvData_CustomDrawFooterCell left-aligns; for
            ' example, 42 rows show "42 Records".
            Me.gvData.Columns(1).SummaryItem.SetSummary(DevExpress.Data.SummaryItemType.Count, "{0} Records")

            Common.BaseObjects.Functions.SetGridView(Me.gvData, Settings)
            ' The user's saved layout is applied after the default settings, so it overrides them.
            Common.Controls.Variables.TELLERAGridSettings.SetGrid(Me, Me.gvData, String.Empty, 0, Nothing)
            AddHandler Me.gvData.ColumnPositionChanged, AddressOf gvData_ColumnPositionChanged
            AddHandler Me.gvData.ColumnWidthChanged, AddressOf gvData_ColumnPositionChanged
            Me.gvData.BeginUpdate()
            Me.dgvResults.RepositoryItems.Clear()
            ' The Pic column shows an icon for its value: 1 shows image 0 (Changed) and 2 shows
            ' image 1 (Deleted). The collection is 12 by 12 to fit the 24-pixel column.
            Dim riComboBox As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox = TryCast(Me.dgvResults.RepositoryItems.Add("ImageComboBoxEdit"), DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox)
            Dim TestImages As New DevExpress.Utils.ImageCollection
            TestImages.ImageSize = New Size(12, 12)
            TestImages.AddImage(Functions.GetImageFromResource("Changed"))
            TestImages.AddImage(Functions.GetImageFromResource("Deleted"))
            riComboBox.SmallImages = TestImages
            riComboBox.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Changed", 1, 0))
            riComboBox.Items.Add(New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Deleted", 2, 1))
            riComboBox.GlyphAlignment = DevExpress.Utils.HorzAlignment.Center
            Me.gvData.Columns("Pic").ColumnEdit = riComboBox
            Me.gvData.Columns("Pic").ShowButtonMode = DevExpress.XtraGrid.Views.Base.ShowButtonModeEnum.ShowOnlyInEditor
            Me.gvData.Columns("Pic").Width = 24
            ' Rows whose StatusTypeID is the Deleted status type are struck through; rows whose
            ' Deleted flag is set are shown in italic and struck through.
            Dim fcsDeleted As New DevExpress.XtraGrid.StyleFormatCondition
            fcsDeleted.Appearance.Font = New Font(Me.gvData.GridControl.Font, FontStyle.Strikeout)
            fcsDeleted.Appearance.Options.UseFont = True
            fcsDeleted.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            fcsDeleted.Expression = "[StatusTypeID] = " & StatusType.Deleted
            Me.gvData.FormatConditions.Add(fcsDeleted)
            Dim fcsDeleted2 As New DevExpress.XtraGrid.StyleFormatCondition
            fcsDeleted2.Appearance.Font = New Font(Me.gvData.GridControl.Font, FontStyle.Italic Or FontStyle.Strikeout)
            fcsDeleted2.Appearance.Options.UseFont = True
            fcsDeleted2.Condition = DevExpress.XtraGrid.FormatConditionEnum.Expression
            fcsDeleted2.Expression = "[Deleted] <> 0 "
            Me.gvData.FormatConditions.Add(fcsDeleted2)
            Me.gvData.EndUpdate()
            ' Grouping by dragging to the group panel is allowed only when auto-refresh is off.
            If Variables.TELLERAUser.ManageServicesTimerInterval = 0 Then
                Me.gvData.OptionsView.ShowGroupPanel = True
            Else
                Me.gvData.OptionsView.ShowGroupPanel = False
            End If
            ' Regrouping uses the recorded handles as indexes into the rebuilt column collection,
            ' then expands all groups.
            For Each intColHandle As Integer In alGroups
                Me.gvData.Columns(intColHandle).Group()
            Next
            If alGroups.Count > 0 Then Me.gvData.ExpandAllGroups()
            Me.gvData.Invalidate()
            Me.gvData.Focus()
            ' The detail panel is refreshed for whatever selection remains after the rebuild.
            Me.SetServiceOrderDetails()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        Finally
            If Variables.TELLERAUser.ManageServicesTimerInterval <> 0 Then Me.tmrRefresh.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only if both dates are set, the end date is not before the start date, and a
    ''' category is chosen. On failure the bad control gets focus, the error is shown, and the
    ''' function returns the default False.
    ''' </summary>
    Private Function ValidateFields() As Boolean
        Try
            If Me.calStartDate.DateSelected = CDate(Nothing) Then
                Me.calStartDate.Focus()
                Throw New Exception("Start Date is required.", Variables.TELLERAException)
            End If
            If Me.calEndDate.DateSelected = CDate(Nothing) Then
                Me.calEndDate.Focus()
                Throw New Exception("End Date is required.", Variables.TELLERAException)
            End If
            If Me.calEndDate.DateSelected < Me.calStartDate.DateSelected Then
                Me.calEndDate.Focus()
                Throw New Exception("End Date must be later than Start Date.", Variables.TELLERAException)
            End If
            If cboCategory.CheckValueSelected = Common.Constants.EMSIDNothing Then
                Me.cboCategory.Focus()
                Throw New Exception("Category is required.", Variables.TELLERAException)
            End If
            Return True
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Function
    ''' <summary>
    ''' Opens the options dialog with the saved values. On OK it stores the new values, resets the
    ''' timer and group panel, and reloads, because the options are query parameters too.
    ''' </summary>
    Private Sub SetOptions()
        Try
            Dim frm As New frmManageServicesOptions
            frm.Minutes = Variables.TELLERAUser.ManageServicesTimerInterval
            frm.RESTimeDisplay = Variables.TELLERAUser.ManageServicesRESTimeDisplay
            frm.Hours = Variables.TELLERAUser.ManageServicesHighlightHours
            frm.ShowDeleted = Variables.TELLERAUser.ManageServicesShowDeleted
            If frm.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                Variables.TELLERAUser.ManageServicesTimerInterval = frm.Minutes
                Variables.TELLERAUser.ManageServicesRESTimeDisplay = frm.RESTimeDisplay
                Variables.TELLERAUser.ManageServicesHighlightHours = frm.Hours
                Variables.TELLERAUser.ManageServicesShowDeleted = frm.ShowDeleted
                Me.SetTimerInterval()
                If Variables.TELLERAUser.ManageServicesTimerInterval = 0 Then
                    Me.gvData.OptionsView.ShowGroupPanel = True
                Else
                    Me.gvData.OptionsView.ShowGroupPanel = False
                End If
                Me.GetData()
            End If
            frm.Dispose()
            frm = Nothing
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Interval is in minutes; 0 turns auto-refresh off. For example, 5 gives 5 * 60000 = 300000
    ''' ms. With 0 the interval is set to 60000 only to keep it valid, and the timer stays off.
    ''' </summary>
    Private Sub SetTimerInterval()
        Try
            tmrRefresh.Enabled = False
            If Variables.TELLERAUser.ManageServicesTimerInterval = 0 Then
                Me.tmrRefresh.Interval = 60000
            Else
                tmrRefresh.Interval = (Variables.TELLERAUser.ManageServicesTimerInterval) * 60000
                tmrRefresh.Enabled = True
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the items and history of the focused order in the lower split panel, but only when
    ''' exactly one data row is selected; otherwise the panel is collapsed.
    ''' </summary>
    Private Sub SetServiceOrderDetails()
        Try
            If Me.gvData.SelectedRowsCount <> 1 OrElse Me.gvData.IsGroupRow(Me.gvData.GetSelectedRows(0)) = True Then
                Me.splResults.Panel2Collapsed = True
                Exit Sub
            End If
            Me.splItems.Panel2Collapsed = True
            Dim Node As New Common.Controls.ServiceOrderNode
            ' The shared NavigatorNode.ShowDeleted flag is set to this form's option while details
            ' load, then set back to its previous value.
            Dim blnShowDeleted As Boolean = Common.Controls.NavigatorNode.ShowDeleted
            Dim ctyCategoryID As Common.Constants.CategoryType = Common.Globals.Functions.GetCategoryType(CStr(Me.gvData.GetFocusedDataRow("ResourceCategoryTypeCode")))
            Common.Controls.NavigatorNode.ShowDeleted = Variables.TELLERAUser.ManageServicesShowDeleted
            Node.ID = CInt(Me.gvData.GetFocusedDataRow("ServiceOrderID"))
            Node.Deleted = CType(Me.gvData.GetFocusedDataRow("Deleted"), Boolean)
            Node.CategoryType = ctyCategoryID
            Node.Refresh = True
            Me.dgvItems.Clear(True)
            Me.dgvItems.NavigatorNode = Node
            Me.dgvItems.ListType = NavigatorListType.Fixed
            ' The number of visible item columns depends on the category type; for Rentals,
            ' columns 2 and 3 are also shown as times.
            Select Case ctyCategoryID
                Case CategoryType.AV, CategoryType.Shipping
                    Me.dgvItems.ColumnsVisible = 5
                Case CategoryType.Event
                    Me.dgvItems.ColumnsVisible = 8
                Case CategoryType.Rentals
                    Me.dgvItems.ColumnsVisible = 5
                    Me.dgvItems.TimeColumns.Add(2)
                    Me.dgvItems.TimeColumns.Add(3)
                Case Else
                    Me.dgvItems.ColumnsVisible = 8
            End Select
            Me.dgvItems.HiddenColumns.Add(1)
            Me.dgvItems.DataSource = Node.GetServiceOrderDetails
            Me.dgvHistory.DataSource = Common.LocalList.AllHistory(HistoryType.ServiceOrder, Node.ID)
            Me.splResults.Panel2Collapsed = False
            Common.Controls.NavigatorNode.ShowDeleted = blnShowDeleted
            ' Selection is cleared so that no item history shows until the user picks an item.
            Me.dgvItems.ClearSelection()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    'checks permission to perform functions
    Private Sub ValidateServiceOrders(ByRef strError As String, ByRef intCategoryID As Integer,
                               ByRef strCategory As String, ByVal blnCheckReviewable As Boolean,
                               ByVal blnCheckCategoryState As Boolean)
        'security check
        If Variables.TELLERAUser.SecurityAccess(SecurityProcess.[ManageServices]) = False Then
            ' Without access the method stops before any database call.
            strError = "One or more Service Orders are locked or you do not have access."
            Exit Sub
        End If
        Dim alIDs As New List(Of Integer)
        Dim dac As New Common.DataAccessComponent
        Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
        For Each intRow As Integer In Me.gvData.GetSelectedRows
            If Me.gvData.IsGroupRow(intRow) = False AndAlso Me.gvData.IsValidRowHandle(intRow) Then
                alIDs.Add(CType(Me.gvData.GetRowCellDisplayText(intRow, "ServiceOrderID"), Integer))
                ' A deleted order among the selection stops validation in the form, before the
                ' database call, with a fixed message.
                If CBool(Me.gvData.GetRowCellDisplayText(intRow, "Deleted")) = True Then strError = "One or more Service Orders are deleted and cannot be changed." : dac.Dispose() : Exit Sub
            End If
        Next
        prms.Add("@ServiceOrderList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(alIDs, "ServiceOrders")
        prms.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
        prms.Add("@CheckReviewable", SqlDbType.Bit).Value = blnCheckReviewable
        prms.Add("@CheckCategoryState", SqlDbType.Bit).Value = blnCheckCategoryState
        Dim dtr As DataTableReader = dac.ExecuteReader("tellera_RES_ServiceOrderValidation", prms)
        ' Only the first result row is read. It has either an Error text or the shared CategoryID
        ' and Category. If no row comes back, the ByRef outputs keep the values they came in with.
        If dtr.Read Then
            If Common.Globals.Functions.Nz(dtr("Error"), String.Empty) <> String.Empty Then
                strError = CStr(dtr("Error"))
            Else
                intCategoryID = CType(Common.Globals.Functions.Nz(dtr("CategoryID"), 0), Integer)
                strCategory = CType(Common.Globals.Functions.Nz(dtr("Category"), String.Empty), String)
            End If
        End If
        dtr.Close()
        dtr = Nothing
        dac.Dispose()
        dac = Nothing
        prms = Nothing
    End Sub
    ''' <summary>
    ''' Loads the state filter list. With more than one category saved, it fetches states for the
    ''' whole list; otherwise it uses the combo's single category. It adds "(all)" (ID -1) and
    ''' "(none)" (ID 0) rows when any states exist, and restores the saved checks.
    ''' </summary>
    Private Sub SetStates()
        Try
            Dim dvStates As DataView
            If Variables.TELLERAUser.ManageServicesCategories.Count > 1 Then
                Dim dac As New Common.DataAccessComponent
                Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
                Dim dsCategories As New DataSet("Categories")
                Dim dtCategories As DataTable = dsCategories.Tables.Add("Data")
                dtCategories.Columns.Add("ID", Type.GetType("System.Int32"))
                Dim intID As Integer
                For Each intID In Variables.TELLERAUser.ManageServicesCategories
                    Dim drow As DataRow = dtCategories.NewRow
                    drow("ID") = intID
                    dtCategories.Rows.Add(drow)
                Next
                prms.Add("@CategoryList", SqlDbType.Xml).Value = dsCategories.GetXml
                dvStates = dac.Retrieve("tellera_RES_CategoryStates", "Description", prms)
            Else
                dvStates = Common.List.CategoryStates(CInt(Me.cboCategory.SelectedValue))
            End If
            If dvStates.Count > 0 Then
                Dim drow As DataRow = dvStates.Table.NewRow
                drow("Description") = "(all)"
                drow("ID") = -1
                dvStates.Table.Rows.Add(drow)
                drow = dvStates.Table.NewRow
                drow("Description") = "(none)"
                drow("ID") = 0
                dvStates.Table.Rows.Add(drow)
            End If
            Me.dgvStates.Clear()
            Me.dgvStates.DataSource = dvStates
            Me.dgvStates.Columns(1).HeaderText = "State (" & Me.dgvStates.Rows.Count & ")"
            If Me.dgvStates.ColumnsSaved = False Then
                Me.dgvStates.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
            Me.dgvStates.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            Me.dgvStates.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            ' With no states the whole state panel is hidden, so SaveSOSettings then saves an
            ' empty state list.
            If dvStates.Count = 0 Then
                Me.splFilter.Panel2Collapsed = True
            Else
                Me.splFilter.Panel2Collapsed = False
                Dim blnChecked As Boolean
                For Each row As DataGridViewRow In Me.dgvStates.Rows
                    If Variables.TELLERAUser.ManageServicesStates.Contains(CInt(row.Cells("ID").Value)) Then
                        row.Cells("Checked").Value = True
                        blnChecked = True
                    End If
                Next
                ' If none of the saved state IDs is listed, the first row is checked so that the
                ' list is never left with no checks.
                If blnChecked = False Then
                    Me.dgvStates.Rows(0).Cells("Checked").Value = True
                End If
                ' A checked first row is the check-all switch, the same as in the status list.
                If CBool(Common.Globals.Functions.Nz(Me.dgvStates.Rows(0).Cells("Checked").Value, False)) Then
                    Me.dgvStates.CheckAll()
                End If
            End If

        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Fills the Change State submenu with one item per state of the selected orders' shared
    ''' category, tagging each with its state ID. The submenu is hidden when validation fails or
    ''' nothing is selected.
    ''' </summary>
    Private Sub SetCategoryStates()
        Try
            Me.ChangeStateToolStripMenuItem.DropDownItems.Clear()
            If Me.gvData.SelectedRowsCount <> 0 Then
                Dim intCategoryID As Integer
                Dim strCategory As String = String.Empty
                Dim strError As String = String.Empty
                Me.ValidateServiceOrders(strError, intCategoryID, strCategory, False, True)
                If strError = String.Empty Then
                    Dim menuItem As ToolStripMenuItem
                    Dim dv As DataView = Common.List.CategoryStates(intCategoryID, True)
                    For Each drow As DataRowView In dv
                        menuItem = New ToolStripMenuItem
                        menuItem.Text = CStr(drow("Description"))
                        menuItem.Tag = drow("ID")
                        Me.ChangeStateToolStripMenuItem.DropDownItems.Add(menuItem)
                        ' Every click goes through MenuChangeState_Click, which reads the Tag; the
                        ' items are cleared and rebuilt each time the menu opens.
                        AddHandler menuItem.Click, AddressOf Me.MenuChangeState_Click
                    Next
                End If
            End If
            Me.ChangeStateToolStripMenuItem.Visible = Me.ChangeStateToolStripMenuItem.DropDownItems.Count > 0
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Applies the state to every selected data row in one procedure call, then reloads, reselects
    ''' the orders by ID and refreshes the detail panel.
    ''' </summary>
    Private Sub ChangeSOState(ByVal intStateID As Integer)
        Try
            Dim alIDs As New List(Of Integer)
            Dim dac As New Common.DataAccessComponent
            Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
            For Each intRow As Integer In Me.gvData.GetSelectedRows
                If Me.gvData.IsGroupRow(intRow) = False AndAlso Me.gvData.IsValidRowHandle(intRow) Then
                    alIDs.Add(CType(Me.gvData.GetRowCellDisplayText(intRow, "ServiceOrderID"), Integer))
                End If
            Next
            prms.Add("@ServiceOrderList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(alIDs, "ServiceOrders")
            prms.Add("@UserName", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            prms.Add("@StateID", SqlDbType.Int).Value = intStateID
            prms.Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
            dac.Execute("tellera_RES_ServiceOrders_ChangeState", prms)
            dac.Dispose()
            dac = Nothing
            prms = Nothing
            Me.GetData()
            Common.BaseObjects.Functions.SelectGridViewRows(gvData, "ServiceOrderID", alIDs)
            Me.SetServiceOrderDetails()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shows the history of the single selected item; with zero or several items selected the
    ''' history panel is collapsed.
    ''' </summary>
    Private Sub SetServiceOrderDetailHistory()
        Try
            If dgvItems.SelectedRows.Count <> 1 Then
                splItems.Panel2Collapsed = True
                Exit Sub
            End If
            Dim intID As Integer = CInt(dgvItems.SelectedRows(0).Cells("ID").Value)
            Me.dgvItemHistory.DataSource = Common.LocalList.History(ParentType.ServiceOrderDetail, intID, False)
            splItems.Panel2Collapsed = False
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the category picker below the combo, with its right edge lined up with the combo's
    ''' right edge. For example, combo Left 100 and Width 150 with a picker 300 wide gives Left =
    ''' 100 - 150 = -50.
    ''' </summary>
    Private Sub GetMultipleCategories()
        Try
            Dim frm As New frmCategoryPicker(CInt(Me.cboBuilding.SelectedValue))
            frm.Top = Me.cboCategory.Top + Me.cboCategory.Height
            frm.Left = Me.cboCategory.Left - (frm.Width - Me.cboCategory.Width)
            If frm.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                ' One picked category is treated as a single selection and the list is cleared. No
                ' categories, or one equal to -1, resets to -1. Two or more keep the list and save
                ' the "(multiple)" sentinel as the category ID.
                If Variables.TELLERAUser.ManageServicesCategories.Count = 1 Then
                    Me.cboCategory.SelectedValue = Variables.TELLERAUser.ManageServicesCategories(0)
                    Variables.TELLERAUser.ManageServicesCategoryID = Variables.TELLERAUser.ManageServicesCategories(0)
                    Variables.TELLERAUser.ManageServicesCategories.Clear()
                ElseIf Variables.TELLERAUser.ManageServicesCategories.Count = 0 OrElse Variables.TELLERAUser.ManageServicesCategories.Contains(-1) = True Then
                    Me.cboCategory.SelectedValue = -1
                    Variables.TELLERAUser.ManageServicesCategoryID = -1
                    Variables.TELLERAUser.ManageServicesCategories.Clear()
                Else
                    Variables.TELLERAUser.ManageServicesCategoryID = MultipleSelections
                End If
                My.Settings.Save()
            End If
            frm.Dispose()
            frm = Nothing
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' The report is bound to the same DataView as the grid, so it prints the rows of the last
    ''' query in the view's sort order.
    ''' </summary>
    Private Sub Print()
        Try
            If Me.gvData.RowCount = 0 Then Throw New Exception("No data to print.", Variables.TELLERAException)
            Dim rpt As New rptServiceOrderManagement
            rpt.DataSource = Me.dgvResults.DataSource
            Me.Report = rpt
            Me.RunReport()
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub SetDates()
        Try
            'set the calendars here so people don't have to keep hitting enter after extending the end date
            If Me.DesignMode = False Then
                ' A start date that is unset or equal to this fixed value stops the method, so the
                ' end date is left alone.
                If Me.calStartDate.DateSelected = CDate(Nothing) OrElse Me.calStartDate.DateSelected = #1/2/1900# Then Return
                ' An empty end date takes the start date; for example, start 5 March with no end
                ' date gives an end date of 5 March.
                If Me.calEndDate.DateSelected = CDate(Nothing) OrElse Me.calEndDate.DateSelected = #1/2/1900# Then
                    Me.calEndDate.DateSelected = Me.calStartDate.DateSelected
                End If
                ' An end date earlier than the start date is moved up to the start date instead of
                ' being rejected later.
                If Me.calStartDate.DateSelected <> CDate(Nothing) AndAlso Me.calEndDate.DateSelected <> CDate(Nothing) AndAlso Me.calEndDate.DateSelected < Me.calStartDate.DateSelected Then
                    Me.calEndDate.DateSelected = Me.calStartDate.DateSelected
                End If
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub
End Class
