' Lets an administrator grant or revoke users' access to one chosen value of a security type: a
' category, process, academic process, status, or a room for conference center hosts. Choosing a
' type fills the value combo, and choosing a value loads a users DataView whose Selected column
' marks membership. The Move procedures flip Selected (and ViewOnly) on rows of that one shared
' table, and SetListBoxes rebuilds the grids from copies of it. Nothing is written until SaveUsers
' compares Selected with OriginalValue and calls the stored procedure for each changed row.
' SaveUsers runs before every reload, type change, building change and on closing, so the previous
' value's edits are saved before dvwUsers is replaced.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants

Public Class frmUserSecurity
    ''' <summary>
    ''' Shared view over the user table of the currently loaded value. It is Nothing when no value
    ''' is loaded, and SaveUsers then does nothing. Its RowFilter is reassigned by every Move and
    ''' Save call, so it never keeps a fixed filter.
    ''' </summary>
    Private dvwUsers As DataView
    ''' <summary>
    ''' Concatenating 0 gives the filter text "Selected = 0 AND Active &lt;&gt; 0": users not yet
    ''' granted and still active.
    ''' </summary>
    Private strFilterAvailable As String = "Selected = " & 0 & " AND Active <> 0"
    Private strFilterSelected As String = "Selected = " & 1
    ''' <summary>
    ''' Type sent to List.Users and to the stored procedure. For AcademicProcess, SetValues stores
    ''' Process here instead.
    ''' </summary>
    Private intSecurityType As TELLERA.Common.Constants.UserSecurityType
    ''' <summary>
    ''' Value id captured when users are loaded. Saves use it rather than the combo's current value,
    ''' so rows are written against the value they were loaded for.
    ''' </summary>
    Private intValue As Integer

#Region " Form Event Procedures "

    Private Sub frmUserSecurity_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub
    ''' <summary>
    ''' Both the commit and the validated event rebuild the value list; SetValues saves any pending
    ''' edits before clearing.
    ''' </summary>
    Private Sub cboType_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectionChangeCommitted, cboType.SelectedValueValidated

        SetValues()

    End Sub
    Private Sub cboBuilding_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBuilding.SelectionChangeCommitted, cboBuilding.SelectedValueValidated

        SetRooms()

    End Sub
    Private Sub cboValue_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboValue.SelectionChangeCommitted, cboValue.SelectedValueValidated

        LoadUsers()

    End Sub
    ''' <summary>
    ''' One handler for all three grids keeps every add and remove button in step with the current
    ''' selection.
    ''' </summary>
    Private Sub dgvAvailable_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvAvailable.SelectionChanged, dgvSelected.SelectionChanged, dgvSelectedViewOnly.SelectionChanged

        ButtonControl()

    End Sub
    Private Sub btnAddAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddAll.Click

        MoveUsers(ListAction.Add)

    End Sub
    Private Sub btnAddSelected_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddSelected.Click, dgvAvailable.DoubleClick

        Try

            ' For conference center hosts a double-click on the available grid does nothing, so
            ' the user must pick either the regular or the view-only add button.
            If sender Is btnAddSelected OrElse (sender Is dgvAvailable AndAlso CInt(cboType.SelectedValue) <> UserSecurityType.ConferenceCenterHost) Then MoveUsers(ListAction.AddSelected)

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    Private Sub btnRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick

        MoveUsers(ListAction.RemoveSelected)

    End Sub
    Private Sub btnRemoveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRemoveAll.Click

        MoveUsers(ListAction.Remove)

    End Sub
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub
    ''' <summary>
    ''' Writes the pending changes for the value currently shown.
    ''' </summary>
    Private Sub frmUserSecurity_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        SaveUsers()

    End Sub
#End Region

#Region " Procedures "

    Private Sub btnViewOnlyAddAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewOnlyAddAll.Click

        MoveUsersViewOnly(ListAction.Add)

    End Sub
    Private Sub btnViewOnlyAddSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewOnlyAddSelected.Click

        MoveUsersViewOnly(ListAction.AddSelected)

    End Sub
    Private Sub btnViewOnlyRemoveAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewOnlyRemoveAll.Click

        MoveUsersViewOnly(ListAction.Remove)

    End Sub
    Private Sub btnViewOnlyRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewOnlyRemoveSelected.Click, dgvSelectedViewOnly.DoubleClick

        MoveUsersViewOnly(ListAction.RemoveSelected)

    End Sub
    ''' <summary>
    ''' An "all" button is enabled when its source grid has any rows; a "selected" button is enabled
    ''' when that grid has selected rows. The view-only add buttons read dgvAvailable, the same
    ''' source as the regular add buttons.
    ''' </summary>
    Private Sub ButtonControl()

        Try

            btnAddAll.Enabled = (dgvAvailable.Rows.Count > 0)
            btnAddSelected.Enabled = (dgvAvailable.SelectedRows.Count > 0)
            btnRemoveAll.Enabled = (dgvSelected.Rows.Count > 0)
            btnRemoveSelected.Enabled = (dgvSelected.SelectedRows.Count > 0)

            btnViewOnlyAddAll.Enabled = (dgvAvailable.Rows.Count > 0)
            btnViewOnlyAddSelected.Enabled = (dgvAvailable.SelectedRows.Count > 0)
            btnViewOnlyRemoveAll.Enabled = (dgvSelectedViewOnly.Rows.Count > 0)
            btnViewOnlyRemoveSelected.Enabled = (dgvSelectedViewOnly.SelectedRows.Count > 0)

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Category is the default type. SetValues is called directly, and because dvwUsers is still
    ''' Nothing, its SaveUsers call exits at once.
    ''' </summary>
    Private Sub FillForm()

        Try

            cboType.DataSource = LocalList.UserSecurityTypes()
            cboType.DisplayMember = "Description"
            cboType.ValueMember = "ID"
            cboType.SelectedValue = UserSecurityType.Category

            cboBuilding.DataSource = List.Buildings(False, True)
            cboBuilding.DisplayMember = "Description"
            cboBuilding.ValueMember = "ID"
            lblBuilding.Text = Variables.TELLERASettings.BuildingTitleSingular & ":"

            SetValues()
            ButtonControl()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    Private Sub LoadUsers()

        Try

            ' Saving must come before intValue and dvwUsers are replaced; otherwise the old
            ' value's rows would be written against the new value id.
            SaveUsers()

            intValue = cboValue.SelectedValue

            dvwUsers = List.Users(UserParentType.Person, intSecurityType, intValue)

            SetListBoxes()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Builds a RowFilter matching the rows to move, sets Selected to 1 (add) or 0 (remove) on
    ''' each, then commits and redraws. For selected rows, the second cell supplies each ID; rows 12
    ''' and 15 give "12,15," and then "ID In (12,15)" once Mid drops the trailing comma.
    ''' </summary>
    Private Sub MoveUsers(ByVal intAction As ListAction)

        Try

            Dim strFilter As String = String.Empty
            Dim intSelected As Integer

            Select Case intAction

                Case ListAction.Add

                    intSelected = 1

                    If intSecurityType = UserSecurityType.ConferenceCenterHost Then
                        ' For hosts, Add All skips rows that have Administrator or ViewOnly set,
                        ' so only plain users join the view-and-book list.
                        strFilter = strFilterAvailable & " AND Administrator = 0 AND ViewOnly = 0"
                    Else
                        strFilter = strFilterAvailable
                    End If

                Case ListAction.AddSelected

                    intSelected = 1

                    ' Without this check the filter would stay empty and Mid would be asked for a
                    ' negative length.
                    If dgvAvailable.SelectedRows.Count = 0 Then Exit Sub

                    For Each dgrRow As DataGridViewRow In dgvAvailable.SelectedRows
                        strFilter += dgrRow.Cells(1).Value & ","
                    Next

                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)

                    strFilter = "ID In (" & strFilter & ")"

                Case ListAction.Remove

                    intSelected = 0

                    If intSecurityType = UserSecurityType.ConferenceCenterHost Then
                        ' For hosts, Remove All clears only view-and-book users and leaves
                        ' view-only users selected, matching what dgvSelected shows.
                        strFilter = strFilterSelected & " AND Administrator = 0 AND ViewOnly = 0"
                    Else
                        strFilter = strFilterSelected
                    End If

                Case ListAction.RemoveSelected

                    intSelected = 0

                    If dgvSelected.SelectedRows.Count = 0 Then Exit Sub

                    For Each dgrRow As DataGridViewRow In dgvSelected.SelectedRows
                        strFilter += dgrRow.Cells(1).Value & ","
                    Next

                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)

                    strFilter = "ID In (" & strFilter & ")"

            End Select

            dvwUsers.RowFilter = strFilter

            ' BeginEdit keeps each change as a proposed value, so rows stay in the filtered view
            ' while the loop runs even though Selected no longer matches the filter.
            For Each drvUser As DataRowView In dvwUsers

                drvUser.BeginEdit()
                drvUser("Selected") = intSelected

            Next

            ' AcceptChanges ends the pending edits and commits them. Pending saves are not lost,
            ' because SaveUsers compares against the OriginalValue column rather than row
            ' versions.
            dvwUsers.Table.AcceptChanges()

            SetListBoxes()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Same flow as MoveUsers, but Selected and ViewOnly are set together. A view-only add marks
    ''' both 1, and a removal clears both.
    ''' </summary>
    Private Sub MoveUsersViewOnly(ByVal intAction As ListAction)

        Try

            Dim strFilter As String = String.Empty
            Dim intSelected As Integer

            Select Case intAction

                Case ListAction.Add

                    intSelected = 1

                    ' Add All to view-only takes every available non-administrator, whatever its
                    ' ViewOnly flag.
                    strFilter = strFilterAvailable & " AND Administrator = 0"

                Case ListAction.AddSelected

                    intSelected = 1

                    For Each dgrRow As DataGridViewRow In dgvAvailable.SelectedRows
                        strFilter += dgrRow.Cells(1).Value & ","
                    Next

                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)

                    strFilter = "ID In (" & strFilter & ")"

                Case ListAction.Remove

                    intSelected = 0

                    ' Remove All from the view-only list touches only selected rows that are
                    ' marked view-only.
                    strFilter = strFilterSelected & " AND ViewOnly = 1"

                Case ListAction.RemoveSelected

                    intSelected = 0

                    If dgvSelectedViewOnly.SelectedRows.Count = 0 Then Exit Sub

                    For Each dgrRow As DataGridViewRow In dgvSelectedViewOnly.SelectedRows
                        strFilter += dgrRow.Cells(1).Value & ","
                    Next

                    strFilter = Mid(strFilter, 1, strFilter.Length - 1)

                    ' The ViewOnly = 1 condition keeps the removal limited to rows that really are
                    ' view-only.
                    strFilter = "ID In (" & strFilter & ") AND ViewOnly = 1"

            End Select

            dvwUsers.RowFilter = strFilter

            For Each drvUser As DataRowView In dvwUsers

                drvUser.BeginEdit()
                drvUser("Selected") = intSelected
                drvUser("ViewOnly") = intSelected

            Next

            dvwUsers.Table.AcceptChanges()

            SetListBoxes()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Writes only the differences: each row whose Selected differs from OriginalValue becomes an
    ''' Add or Delete call with the current type, intValue and the row's ID. One parameter
    ''' collection is reused and cleared before each row. Every caller replaces or discards dvwUsers
    ''' afterwards, so the filter left behind here does no harm.
    ''' </summary>
    Private Sub SaveUsers()

        Try

            If dvwUsers Is Nothing Then Exit Sub

            Dim cmdCommand As New DataAccessComponent
            Dim prmParameters As SqlClient.SqlParameterCollection

            prmParameters = cmdCommand.ParameterCollection()

            ' Hosts need three passes. The first deletes the view-only grant for rows that were
            ' view-only and changed. The second adds a view-only grant for rows now view-only and
            ' changed. The third handles ordinary grants for rows that were not view-only before
            ' and are not now. Example: a user with OriginalValue 0 who was added as view-only has
            ' Selected 1 and ViewOnly 1, so only the second pass adds a view-only grant.
            If intSecurityType = UserSecurityType.ConferenceCenterHost Then

                ' If the loaded table has no OriginalViewOnly column, nothing is written for this
                ' type.
                If Not dvwUsers.Table.Columns.Contains("OriginalViewOnly") Then Exit Sub

                dvwUsers.RowFilter = "OriginalValue <> Selected AND OriginalViewOnly = 1"

                For Each drvUser As DataRowView In dvwUsers

                    prmParameters.Clear()

                    prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                    prmParameters.Add("@SecurityType", SqlDbType.Int).Value = UserSecurityType.ConferenceCenterHostViewOnly
                    prmParameters.Add("@Value", SqlDbType.Int).Value = intValue
                    prmParameters.Add("@UserID", SqlDbType.Int).Value = drvUser("ID")

                    cmdCommand.Execute("tellera_ADM_UserSecurity_Users", prmParameters)

                Next

                dvwUsers.RowFilter = "OriginalValue <> Selected AND ViewOnly = 1"

                For Each drvUser As DataRowView In dvwUsers

                    prmParameters.Clear()

                    prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                    prmParameters.Add("@SecurityType", SqlDbType.Int).Value = UserSecurityType.ConferenceCenterHostViewOnly
                    prmParameters.Add("@Value", SqlDbType.Int).Value = intValue
                    prmParameters.Add("@UserID", SqlDbType.Int).Value = drvUser("ID")

                    cmdCommand.Execute("tellera_ADM_UserSecurity_Users", prmParameters)

                Next

                dvwUsers.RowFilter = "OriginalValue <> Selected AND ViewOnly = 0 AND OriginalViewOnly = 0"

                For Each drvUser As DataRowView In dvwUsers

                    prmParameters.Clear()

                    ' Selected is read back as Object and compared with 1 through late binding; 1
                    ' means add, anything else means delete.
                    If drvUser("Selected") = 1 Then

                        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                        prmParameters.Add("@SecurityType", SqlDbType.Int).Value = intSecurityType
                        prmParameters.Add("@Value", SqlDbType.Int).Value = intValue
                        prmParameters.Add("@UserID", SqlDbType.Int).Value = drvUser("ID")

                    Else

                        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                        prmParameters.Add("@SecurityType", SqlDbType.Int).Value = intSecurityType
                        prmParameters.Add("@Value", SqlDbType.Int).Value = intValue
                        prmParameters.Add("@UserID", SqlDbType.Int).Value = drvUser("ID")

                    End If

                    cmdCommand.Execute("tellera_ADM_UserSecurity_Users", prmParameters)

                Next

            Else

                ' Non-host types have no view-only state, so one pass over the changed rows is
                ' enough.
                dvwUsers.RowFilter = "OriginalValue <> Selected"

                For Each drvUser As DataRowView In dvwUsers

                    prmParameters.Clear()

                    If drvUser("Selected") = 1 Then

                        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Add
                        prmParameters.Add("@SecurityType", SqlDbType.Int).Value = intSecurityType
                        prmParameters.Add("@Value", SqlDbType.Int).Value = intValue
                        prmParameters.Add("@UserID", SqlDbType.Int).Value = drvUser("ID")

                    Else

                        prmParameters.Add("@EditType", SqlDbType.Int).Value = EditType.Delete
                        prmParameters.Add("@SecurityType", SqlDbType.Int).Value = intSecurityType
                        prmParameters.Add("@Value", SqlDbType.Int).Value = intValue
                        prmParameters.Add("@UserID", SqlDbType.Int).Value = drvUser("ID")

                    End If

                    cmdCommand.Execute("tellera_ADM_UserSecurity_Users", prmParameters)

                Next

            End If

            prmParameters = Nothing

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Binds each grid to its own copy of the table, so each grid's filter is independent and
    ''' dvwUsers' RowFilter is left alone. Grids are therefore display-only, and every change goes
    ''' through dvwUsers in the Move procedures. With no data, or no value chosen, the grids are
    ''' cleared instead.
    ''' </summary>
    Private Sub SetListBoxes()

        Try

            If dvwUsers Is Nothing OrElse cboValue.CheckValueSelected = TELLERA.Common.Constants.EMSIDNothing Then

                SetEmptyColumns()
                Exit Sub

            End If

            Dim dvwAvailableUsers As New DataView(dvwUsers.Table.Copy)
            Dim dvwSelectedUsers As New DataView(dvwUsers.Table.Copy)
            Dim dvwSelectedUsersNonViewOnly As New DataView(dvwUsers.Table.Copy)
            Dim dvwAdministrators As New DataView(dvwUsers.Table.Copy)

            ' The copies take over dvwUsers' sort order so all the grids list users the same way.
            dvwAvailableUsers.Sort = dvwUsers.Sort
            dvwSelectedUsers.Sort = dvwUsers.Sort
            dvwSelectedUsersNonViewOnly.Sort = dvwUsers.Sort
            dvwAdministrators.Sort = dvwUsers.Sort

            ' Administrators are never listed as available or selected; they appear only in the
            ' administrator grid.
            dvwAvailableUsers.RowFilter = strFilterAvailable & " AND Administrator = 0"

            dgvAvailable.DataSource = dvwAvailableUsers
            ' Headers show row counts, such as "Users (7)", and are rebuilt on every refresh.
            dgvAvailable.Columns(0).HeaderText = "Users (" & dgvAvailable.Rows.Count & ")"
            ' Columns are auto-sized only when no saved column layout exists for the grid.
            If dgvAvailable.ColumnsSaved = False Then dgvAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            If intSecurityType = UserSecurityType.ConferenceCenterHost Then

                dvwSelectedUsers.RowFilter = strFilterSelected & " AND Administrator = 0 AND ViewOnly = 0"

                dgvSelected.DataSource = dvwSelectedUsers
                ' The header wording depends on the AdvancedResourceOptions license key, the same
                ' key that shows the view-only panel.
                If Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.AdvancedResourceOptions) Then
                    dgvSelected.Columns(0).HeaderText = "View And Book Users (" & dgvSelected.Rows.Count & ")"
                Else
                    dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"
                End If
                If dgvSelected.ColumnsSaved = False Then dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

                ' This view holds selected users with ViewOnly set, and it feeds the view-only
                ' grid.
                dvwSelectedUsersNonViewOnly.RowFilter = strFilterSelected & " AND Administrator = 0 AND ViewOnly <> 0"

                dgvSelectedViewOnly.DataSource = dvwSelectedUsersNonViewOnly
                dgvSelectedViewOnly.Columns(0).HeaderText = "View Only Users (" & dgvSelectedViewOnly.Rows.Count & ")"
                If dgvSelectedViewOnly.ColumnsSaved = False Then dgvSelectedViewOnly.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            Else

                dvwSelectedUsers.RowFilter = strFilterSelected & " AND Administrator = 0"

                dgvSelected.DataSource = dvwSelectedUsers
                dgvSelected.Columns(0).HeaderText = "Users (" & dgvSelected.Rows.Count & ")"
                If dgvSelected.ColumnsSaved = False Then dgvSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            End If

            ' Active administrators are listed whatever their Selected value.
            dvwAdministrators.RowFilter = "Administrator <> 0 AND Active <> 0"

            dgvAdministrator.DataSource = dvwAdministrators
            dgvAdministrator.Columns(0).HeaderText = "Administrators (" & dgvAdministrator.Rows.Count & ")"
            If dgvAdministrator.ColumnsSaved = False Then dgvAdministrator.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            ButtonControl()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Unbinds all four grids so nothing from a previous value stays visible.
    ''' </summary>
    Private Sub SetEmptyColumns()

        Try

            dgvAvailable.DataSource = Nothing
            dgvSelected.DataSource = Nothing
            dgvAdministrator.DataSource = Nothing
            dgvSelectedViewOnly.DataSource = Nothing

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Saves and clears the current users, then loads the rooms of the chosen building. The third
    ''' argument to List.Rooms is True only when the building id is -10.
    ''' </summary>
    Private Sub SetRooms()

        Try

            SaveUsers()
            SetEmptyColumns()
            dvwUsers = Nothing

            cboValue.DataSource = List.Rooms(cboBuilding.SelectedValue, False, CInt(cboBuilding.SelectedValue) = -10)
            cboValue.DisplayMember = "Description"
            cboValue.ValueMember = "ID"
            ' No room is chosen afterwards, so users load only once a room is picked.
            cboValue.SelectNothing()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub
    ''' <summary>
    ''' Saves and clears the current users, resets the building controls and hides the view-only
    ''' panel, then loads the value list for the new type. The building combo and the view-only
    ''' panel come back only for conference center hosts.
    ''' </summary>
    Private Sub SetValues()

        Try

            SaveUsers()
            SetEmptyColumns()
            dvwUsers = Nothing

            intSecurityType = cboType.SelectedValue
            cboBuilding.SelectNothing()
            cboBuilding.Enabled = False
            lblBuilding.Enabled = False
            splViewOnly.Visible = False
            pnlViewOnly.Visible = False

            Select Case intSecurityType

                Case UserSecurityType.Category

                    cboValue.DataSource = List.Categories(False)
                    lblValue.Text = "Category:"

                Case UserSecurityType.Process

                    cboValue.DataSource = SecurityProcesses()
                    lblValue.Text = "Process:"

                Case UserSecurityType.AcademicProcess

                    cboValue.DataSource = AcademicSecurityProcesses()
                    lblValue.Text = "Academic Process:"
                    ' Academic processes are loaded and saved under the Process type, while
                    ' cboType still shows AcademicProcess.
                    intSecurityType = UserSecurityType.Process

                Case UserSecurityType.ConferenceCenterHost

                    cboBuilding.Enabled = True
                    lblBuilding.Enabled = True
                    lblValue.Text = Variables.TELLERASettings.RoomTitleSingular & ":"
                    splViewOnly.Visible = Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.AdvancedResourceOptions)
                    pnlViewOnly.Visible = Variables.TELLERASettings.LicenseKeys.Contains(TELLERA.Common.LicenseEnums.LicenseKey.AdvancedResourceOptions)

                    ' The room list stays empty until a building is chosen, because SetRooms fills
                    ' it.
                    cboValue.DataSource = Nothing

                Case UserSecurityType.Status

                    cboValue.DataSource = List.Statuses(False, True, False)
                    lblValue.Text = "Status:"
            End Select

            ' The display and value members are set only when a list exists; in the host case the
            ' data source is Nothing.
            If Not cboValue.DataSource Is Nothing Then

                cboValue.DisplayMember = "Description"
                cboValue.ValueMember = "ID"

            End If

            cboValue.SelectNothing()

        Catch ex As Exception

            ErrorHandler(ex)

        End Try

    End Sub

#Region " Security Processes "

    ''' <summary>
    ''' Adds a row for each SecurityProcess enum value except a fixed exclusion list and the values
    ''' gated by a license the site lacks. The result is a read-only view sorted by description.
    ''' </summary>
    Private Function SecurityProcesses() As DataView

        Dim tblProcesses As New DataTable("Data")
        Dim drwProcess As DataRow
        Dim dvwProcess As New DataView

        tblProcesses.Columns.Add("Description", Type.GetType("System.String"))
        tblProcesses.Columns.Add("ID", Type.GetType("System.Int32"))

        For Each intProcess As SecurityProcess In [Enum].GetValues(GetType(SecurityProcess))

            Select Case intProcess

                Case SecurityProcess.[NoneFullAccess],
                     SecurityProcess.MRFMaintenanceUtilityRestaurantCoursesMaster,
                     SecurityProcess.MRFMaintenanceUtilityRestaurantMealPeriodsMaster,
                     SecurityProcess.MRFMaintenanceUtilityRestaurantMenuItemsMaster,
                     SecurityProcess.ConferenceCenter_EaseSetupFileUtility,
                     SecurityProcess.ConferenceCenter_SalesLeadUtility,
                     SecurityProcess.TELLERADiagnosticCenter,
                     SecurityProcess.TELLERAIntegrationManager

                    ' Continue For inside the Select skips adding the row for the excluded
                    ' processes.
                    Continue For

                Case SecurityProcess.RoomStateCriteriaMaintenance,
                     SecurityProcess.ConferenceCenterClientOrganizationsMaster

                    ' These processes are offered only when the BasicConferenceCenter license is
                    ' present.
                    If Not License.BasicConferenceCenter Then Continue For

                Case SecurityProcess.CatalogProductMasterMaintenance,
                     SecurityProcess.CatalogProductTypeMasterMaintenance

                    ' These processes are offered only when the CatalogModule license is present.
                    If Not License.CatalogModule Then Continue For

            End Select

            Dim drwNewRow As DataRow = tblProcesses.NewRow

            drwNewRow("Description") = GetSecurityProcess(intProcess)
            drwNewRow("ID") = intProcess

            tblProcesses.Rows.Add(drwNewRow)

        Next

        dvwProcess.Table = tblProcesses
        dvwProcess.Sort = "Description"
        dvwProcess.AllowNew = False
        dvwProcess.AllowDelete = False

        Return dvwProcess

    End Function
    ''' <summary>
    ''' Works as the reverse of SecurityProcesses: only the seven listed enum values are added. Two
    ''' of them, the courses and menu items masters, are excluded from the general list but offered
    ''' here.
    ''' </summary>
    Private Function AcademicSecurityProcesses() As DataView

        Dim tblProcesses As New DataTable("Data")
        Dim drwProcess As DataRow
        Dim dvwProcess As New DataView

        tblProcesses.Columns.Add("Description", Type.GetType("System.String"))
        tblProcesses.Columns.Add("ID", Type.GetType("System.Int32"))

        For Each intProcess As SecurityProcess In [Enum].GetValues(GetType(SecurityProcess))

            Select Case intProcess

                Case SecurityProcess.MRFSetupUtilityRestaurantMealPeriodMaster,
                     SecurityProcess.MRFMaintenanceUtilityRestaurantCoursesMaster,
                     SecurityProcess.MRFMaintenanceUtilityRestaurantMenuItemsMaster,
                     SecurityProcess.DietaryRestrictionsMaintenanceUtility,
                     SecurityProcess.DietaryRestrictionGroupsMaintenanceUtility,
                     SecurityProcess.NutritionAndAllergenGroupsMaintenanceUtility,
                     SecurityProcess.NutritionAndAllergenFactorsMaintenanceUtility

                    drwProcess = tblProcesses.NewRow

                    drwProcess("Description") = GetSecurityProcess(intProcess)
                    drwProcess("ID") = intProcess

                    tblProcesses.Rows.Add(drwProcess)

            End Select

        Next intProcess

        ' Sorting by Description orders the combo alphabetically, and disallowing new or deleted
        ' rows keeps the bound list fixed.
        dvwProcess.Table = tblProcesses
        dvwProcess.Sort = "Description"
        dvwProcess.AllowNew = False
        dvwProcess.AllowDelete = False

        Return dvwProcess

    End Function

#End Region

#End Region

End Class
