' Edits one WebUser: FillForm copies its properties into the controls, and GetFieldValues copies
' the edited values back, including the groups, delegates and templates chosen here. Groups and
' delegates each use a pair of lists. The available DataView comes from the WebUser or from a list
' query, and a separate selected DataTable holds copies of rows. Which grid a row shows in depends
' only on its Selected column, matched by the two filter strings. FillForm must build both
' selected views before SetListBoxes runs, because FillGroups and FillDelegates filter and bind
' them. MoveGroups and MoveDelegates change Selected on both sides, then call the fill method
' again to refilter and rebind the grids.
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Variables


''' <summary>
''' The base form receives the WebUser in the constructor; every method here reads it back by
''' casting TELLERAObject to WebUser.
''' </summary>
Public Class frmWebUserEdit

    ''' <summary>
    ''' View of candidate groups bound to dgvGroupsAvailable; its RowFilter is repeatedly replaced
    ''' with ID filters during moves and restored by FillGroups.
    ''' </summary>
    Private dvwGroupsAvailable As DataView
    ''' <summary>
    ''' Holds a copy of every group row the user has had on the selected side. Rows are never
    ''' deleted when removed, only marked available, so FillGroups can carry each row's side across
    ''' a re-query.
    ''' </summary>
    Private dtbGroupsSelected As DataTable
    ''' <summary>
    ''' View over dtbGroupsSelected bound to dgvGroupsSelected and handed to the WebUser in
    ''' GetFieldValues.
    ''' </summary>
    Private dvwGroupsSelected As DataView
    Private dvwDelegatesAvailable As DataView
    Private dtbDelegatesSelected As DataTable
    Private dvwDelegatesSelected As DataView
    ''' <summary>
    ''' Row filter expressions on the Selected column. A row matching the AVAILABLE one shows in the
    ''' available grid and a row matching the SELECTED one shows in the selected grid.
    ''' </summary>
    Private strFilterAvailable As String = "Selected = " & Common.Constants.ListType.AVAILABLE
    Private strFilterSelected As String = "Selected = " & Common.Constants.ListType.SELECTED
    ''' <summary>
    ''' True only while SetListBoxes runs; FillGroups and FillDelegates read it only when asked to
    ''' refill, to skip checking the search criteria and load an unfiltered list.
    ''' </summary>
    Private blnInitializing As Boolean
    Private blnSkipTabCheck As Boolean


#Region " Constructor "

    ''' <summary>
    ''' The WebUser is passed to the base form before the designer controls are created.
    ''' </summary>
    Public Sub New(ByVal objWebUser As WebUser)
        MyBase.New(objWebUser)

        InitializeComponent()

    End Sub

#End Region

#Region " Event Procedures "

    ''' <summary>
    ''' Clicking the button or double-clicking the selected grid both move the highlighted groups
    ''' back to the available side.
    ''' </summary>
    Private Sub btnGroupsRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnGroupsRemoveSelected.Click, dgvGroupsSelected.DoubleClick

        Try
            MoveGroups(Common.Constants.ListAction.Remove)

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Clicking the button or double-clicking the available grid both move the highlighted groups
    ''' to the selected side.
    ''' </summary>
    Private Sub btnAddGroupsSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnGroupsAddSelected.Click, dgvGroupsAvailable.DoubleClick

        Try
            MoveGroups(Common.Constants.ListAction.Add)

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Delegate counterpart of the group remove handler; the button and a double-click on the
    ''' selected grid both go through MoveDelegates.
    ''' </summary>
    Private Sub btnDelegatesRemoveSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnDelegatesRemoveSelected.Click, dgvDelegatesSelected.DoubleClick


        Try
            MoveDelegates(Common.Constants.ListAction.Remove)

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Delegate counterpart of the group add handler; the button and a double-click on the
    ''' available grid both go through MoveDelegates.
    ''' </summary>
    Private Sub btnAddDelegatesSelected_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnDelegatesAddSelected.Click, dgvDelegatesAvailable.DoubleClick

        Try
            MoveDelegates(Common.Constants.ListAction.Add)

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' One handler serves both group grids, and ButtonControlGroups re-evaluates both buttons, so a
    ''' selection change in either grid updates both.
    ''' </summary>
    Private Sub dgvGroupsAvailable_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles dgvGroupsAvailable.SelectionChanged, _
        dgvGroupsSelected.SelectionChanged


        Try
            ButtonControlGroups()

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Shared by both delegate grids; both move buttons are re-evaluated on every selection change.
    ''' </summary>
    Private Sub dgvDelegatesAvailable_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles dgvDelegatesAvailable.SelectionChanged, _
        dgvDelegatesSelected.SelectionChanged

        Try
            ButtonControlDelegates()

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Re-queries the available groups using the group type and search text; FillGroups(True)
    ''' reports a missing group type through its own error handler.
    ''' </summary>
    Private Sub btnGroupDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnGroupDisplay.Click

        Try
            FillGroups(True)

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Re-queries the available delegates using the search method and search text.
    ''' </summary>
    Private Sub btnDelegateDisplay_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles btnDelegateDisplay.Click
        Try
            FillDelegates(True)

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Any failure from the confirmation or the update is passed to the shared error handler.
    ''' </summary>
    Private Sub btnResetTwoFactorAuth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResetTwoFactorAuth.Click
        Try
            ResetTwoFactorAuth()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Not wired with Handles; FillForm attaches it as its last step, so tab changes made while
    ''' SetTabs rebuilds the pages during loading do not run it. It picks the AcceptButton, so Enter
    ''' triggers the search button on the Groups and Delegates tabs and OK elsewhere.
    ''' </summary>
    Private Sub tabItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' A Static local in an instance method keeps one value per form, so the UDF rows are
        ' auto-sized only the first time that tab is shown.
        Static resizedUDFsTab As Boolean

        Try


            'set the default button
            Select Case tabItem.SelectedTab.Text

                ' The group tab's caption comes from settings (SetLabels sets it to this same
                ' value), so the case compares against the setting rather than a literal.
                Case Common.Globals.Variables.TELLERASettings.GroupTitlePlural
                    Me.AcceptButton = btnGroupDisplay

                Case "Delegates"
                    Me.AcceptButton = btnDelegateDisplay

                Case "User Defined Fields"
                    'resize all rows - make more user friendly
                    If Not resizedUDFsTab Then
                        resizedUDFsTab = True
                        dgvUDFs.AutoResizeRows(DataGridViewAutoSizeRowsMode.AllCells)
                    End If
                    'assign the default button
                    Me.AcceptButton = btnOK

                Case Else
                    'assign the default button
                    Me.AcceptButton = btnOK

            End Select

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Keeps the window title equal to the user name as it is typed.
    ''' </summary>
    Private Sub txtUserName_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtUserName.TextChanged
        Try
            Me.Text = txtUserName.Text

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

#End Region

#Region "Protected methods"

    ''' <summary>
    ''' Copies the WebUser into the controls, builds the group and delegate selected tables, then
    ''' fills the lists and arranges the tabs. The cursor is reset in Finally even when a step
    ''' fails.
    ''' </summary>
    Protected Overrides Sub FillForm()

        Try
            Me.Cursor = Cursors.WaitCursor

            MyBase.FillForm()
            Me.lblExternalReference.Text = Common.Globals.Variables.TELLERASettings.ExternalReferenceTitle & ":"

            AddSpellCheckControls(Me.txtNotes)
            'Description info
            With CType(Me.TELLERAObject, WebUser)
                Me.txtUserName.Text = .UserName
                Me.txtPassword.Text = .Password
                Me.txtEmailAddress.Text = .EmailAddress
                Me.txtPhone.Text = .Phone
                Me.txtFax.Text = .Fax
                Me.txtNotes.Text = .Note
                Me.txtExternalReference.Text = .ExternalReference
                Me.txtNetworkID.Text = .NetworkID
                Me.txtCustomPAMPath.Text = .CustomPAMPath
                Me.cboTimeZone.SelectedValue = .TimeZoneID
                Me.chkEmailOptOut.Checked = .EmailOptOut
                ' A blank user name is taken as a new user, whose Validated box starts checked;
                ' existing users show their stored value.
                If Me.txtUserName.Text = String.Empty Then
                    chkValidated.Checked = True
                Else
                    Me.chkValidated.Checked = .Validation
                End If

                DisplayResetTwoFactorAuth()

                ' Example: with a limit of 2 the combo is always editable. With a limit of 1 it is
                ' editable only when the user has no time zone yet and no building rows with ID
                ' above 0 exist.
                If Common.Globals.Variables.TELLERASettings.TimeZoneLimit > 1 Then

                    'if more than 1 license has been purchased then the timezone will be company specific and can be changed
                    Me.cboTimeZone.Enabled = True

                Else
                    'if less than 2 licenses have been purchased, then the timezone can only be changed if no buildings are attached to the company. 
                    If .TimeZoneID = 0 Then

                        ' If Read returns no row, Enabled keeps whatever value it already had.
                        Dim dacBuildingCount As New Common.DataAccessComponent
                        Dim dtrBuildingCount As Data.DataTableReader

                        dtrBuildingCount = dacBuildingCount.ExecuteReader("SELECT COUNT(ID) AS BuildingCount FROM dbo.tblBuilding WHERE ID > 0")

                        If dtrBuildingCount.Read() Then
                            ' A count of 0 enables the combo; any positive count, for example 3,
                            ' disables it.
                            Me.cboTimeZone.Enabled = dtrBuildingCount("BuildingCount") = 0
                        End If

                        dtrBuildingCount.Close()
                        dtrBuildingCount = Nothing

                        dacBuildingCount.Dispose()

                    Else
                        Me.cboTimeZone.Enabled = False

                    End If


                End If

            End With

            ' Groups already held by the WebUser are reused; otherwise an unfiltered list is
            ' loaded with 0 for both IDs and an empty search.
            If CType(Me.TELLERAObject, WebUser).Groups IsNot Nothing Then
                dvwGroupsAvailable = CType(Me.TELLERAObject, WebUser).Groups
            Else
                dvwGroupsAvailable = Common.List.WebUserGroups( _
                                                      0, 0, _
                                                      String.Empty, _
                                                      TELLERAUser.GroupBrowseNumberOfRecords)
            End If

            ' The New DataTable created here is replaced by the schema clone below, so the
            ' selected table always has the available table's columns. The DataView object is kept
            ' and bound to that clone afterwards.
            dtbGroupsSelected = New DataTable("Data")
            dvwGroupsSelected = New DataView

            ' Create schema  
            dtbGroupsSelected = dvwGroupsAvailable.Table.Clone

            ' Add matching rows to selected table
            dvwGroupsAvailable.RowFilter = strFilterSelected
            ' Copies column by column from each available row whose Selected matches the selected
            ' filter. The available view is left filtered this way until FillGroups resets its
            ' RowFilter.
            For Each drvAvailable As DataRowView In dvwGroupsAvailable
                Dim drwSelected As DataRow = dtbGroupsSelected.NewRow
                For Each dtcSelected As DataColumn In dtbGroupsSelected.Columns
                    drwSelected.Item(dtcSelected.ColumnName) = drvAvailable.Row.Item(dtcSelected.ColumnName)
                Next
                dtbGroupsSelected.Rows.Add(drwSelected)
            Next
            ' Committing makes the copied rows Unchanged, so only the Selected column, not the row
            ' state, records which side a row is on.
            dtbGroupsSelected.AcceptChanges()

            ' Set selected table as data source for dvwSelected
            dvwGroupsSelected.Table = dtbGroupsSelected
            ' The grid shows groups ordered by the GroupName column, which must exist in the
            ' source table.
            dvwGroupsSelected.Sort = "GroupName"

            'Profile Template info
            With CType(Me.TELLERAObject, WebUser)
                Me.cboSecurityStatus.SelectedValue = .SecurityStatusID
                ' Only existing users (nonzero ID) have a stored template pushed into the combo;
                ' for a new user the combo keeps its default.
                If .WebUserID <> 0 Then
                    Me.cboTemplate.SelectNothingFlag = False
                    Me.cboTemplate.SelectedValue = .TemplateID
                End If

            End With

            ' Same construction as for groups, but delegate rows are matched by WebUserID rather
            ' than ID.
            If CType(Me.TELLERAObject, WebUser).Delegates IsNot Nothing Then
                dvwDelegatesAvailable = CType(Me.TELLERAObject, WebUser).Delegates
            Else
                dvwDelegatesAvailable = TELLERA.Common.List.Delegates(0, _
                                                          String.Empty, _
                                                          String.Empty, _
                                                          TELLERAUser.WebUserNumberOfRecords)
            End If

            dtbDelegatesSelected = New DataTable("Data")
            dvwDelegatesSelected = New DataView

            ' Create schema  
            dtbDelegatesSelected = dvwDelegatesAvailable.Table.Clone

            ' Add matching rows to selected table
            dvwDelegatesAvailable.RowFilter = strFilterSelected
            For Each drvAvailable As DataRowView In dvwDelegatesAvailable
                Dim drwSelected As DataRow = dtbDelegatesSelected.NewRow
                For Each dtcSelected As DataColumn In dtbDelegatesSelected.Columns
                    drwSelected.Item(dtcSelected.ColumnName) = drvAvailable.Row.Item(dtcSelected.ColumnName)
                Next
                dtbDelegatesSelected.Rows.Add(drwSelected)
            Next
            dtbDelegatesSelected.AcceptChanges()

            ' Set selected table as data source for dvwSelected
            dvwDelegatesSelected.Table = dtbDelegatesSelected
            ' Selected delegates are ordered by the column named "Web User".
            dvwDelegatesSelected.Sort = "Web User"

            ' set listboxes back to original, non filtered status for delegates
            If CType(Me.TELLERAObject, WebUser).Delegates IsNot Nothing Then dvwDelegatesAvailable = CType(Me.TELLERAObject, WebUser).Delegates

            pikTemplates.Items = CType(Me.TELLERAObject, WebUser).Templates

            ' SetListBoxes depends on the selected views built above; SetTabs runs after it. Last,
            ' FillForm attaches the tab handler so it only reacts to the user's tab changes.
            SetListBoxes()

            SetTabs()

            ' The delegate search defaults to display name, which FillDelegates reads when the
            ' Display button is clicked.
            cboSearchBy.SelectedValue = Common.Constants.WebSearchMethod.DisplayNameSearch

            'Set default button
            AddHandler Me.tabItem.SelectedIndexChanged, AddressOf tabItem_SelectedIndexChanged

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Runs its body only on the first activation of this form instance, because of the Static
    ''' flag.
    ''' </summary>
    Protected Overrides Sub FormActivated()

        Static isActivated As Boolean

        Try

            If Not isActivated Then
                isActivated = True
                ' A user with ID 0 is marked changed as soon as the form first appears, before any
                ' field is edited.
                If CType(Me.TELLERAObject, WebUser).WebUserID = 0 Then
                    DataChanged = True
                End If
                tabItem.TabStop = True
            End If


        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try

    End Sub

    ''' <summary>
    ''' Fills both dual lists from the views built in FillForm without re-querying, binds the UDF
    ''' grid and turns off column sorting on it.
    ''' </summary>
    Private Sub SetListBoxes()

        Try
            blnInitializing = True
            FillGroups()
            FillDelegates()
            ' The UDF grid is bound straight to the WebUser's UDFs, so edits there do not pass
            ' through GetFieldValues.
            dgvUDFs.DataSource = CType(Me.TELLERAObject, WebUser).UDFs
            Common.Controls.Functions.DisableSort(dgvUDFs)
            blnInitializing = False
        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Refilters and rebinds the group grids from the current views without querying again.
    ''' </summary>
    Private Sub FillGroups()
        FillGroups(False)
    End Sub

    ''' <summary>
    ''' With blnRefillList True the available list is queried again, and each selected row's
    ''' Selected value is copied onto the matching new row. Either way the method then applies the
    ''' available and selected filters, rebinds both grids, writes the row counts into the headers
    ''' and clears the selection.
    ''' </summary>
    Private Sub FillGroups(ByVal blnRefillList As Boolean)

        Try
            Me.Cursor = Cursors.WaitCursor
            ' if we need to refill the available listboxes (e.g. due to a change in the group type combobox value) when 
            ' loading the form or an event has been triggered by the display button being clicked
            If blnRefillList Then
                If Not blnInitializing Then
                    ' The exception raised here is caught by this method's own Catch and handed to
                    ' ErrorHandler, so the caller sees no exception; focus is left on the combo.
                    If Me.cboGroupType.Text Is Nothing OrElse Me.cboGroupType.Text.Length = 0 Then
                        Me.cboGroupType.Focus()
                        Throw New Exception(Common.Globals.Variables.TELLERASettings.GroupTitleSingular & " Type is required.", TELLERAException)
                    End If

                    ' The search text becomes a wildcard pattern: each * is turned into % and a %
                    ' is appended. For example "Fin" gives "Fin%" and "a*min" gives "a%min%".
                    dvwGroupsAvailable = TELLERA.Common.List.WebUserGroups( _
                                                          CType(Me.TELLERAObject, WebUser).WebUserID, CInt(Me.cboGroupType.SelectedValue), _
                                                          Me.txtGroupSearch.Text.Replace("*", "%") & "%", _
                                                          TELLERAUser.GroupBrowseNumberOfRecords)

                Else
                    ' While initializing, the list is loaded for this user with no group type and
                    ' an empty search.
                    dvwGroupsAvailable = TELLERA.Common.List.WebUserGroups(CType(Me.TELLERAObject, WebUser).WebUserID, 0, String.Empty, TELLERAUser.GroupBrowseNumberOfRecords)
                End If
                ' The filter is cleared so rows marked available by an earlier Remove are also
                ' applied to the new list, not just the currently selected ones.
                dvwGroupsSelected.RowFilter = Nothing
                For Each drvSelected As DataRowView In dvwGroupsSelected
                    ' First, find the ID of the groups that are assigned to the web user
                    If cboGroupType.SelectedValue = -1 Then
                        ' A group type of -1, the value set by default in SetFieldDataSources,
                        ' matches by ID alone; any other type also requires the row's GroupTypeID
                        ' to equal it.
                        dvwGroupsAvailable.RowFilter = "ID = " & drvSelected.Item("ID")
                    Else
                        dvwGroupsAvailable.RowFilter = "ID = " & drvSelected.Item("ID") & " AND GroupTypeID = " & CInt(cboGroupType.SelectedValue)
                    End If
                    ' Set the selected column for the available groups
                    ' so the rows will be filtered out of the available list
                    If dvwGroupsAvailable.Count > 0 Then
                        For Each drvAvailable As DataRowView In dvwGroupsAvailable
                            drvAvailable.Item("Selected") = drvSelected.Item("Selected")
                        Next
                    End If
                Next
            End If
            ' Inactive groups are left out of the available grid even when they are not selected.
            dvwGroupsAvailable.RowFilter = strFilterAvailable & " AND Active <> 0"
            dgvGroupsAvailable.DataSource = dvwGroupsAvailable
            ' Column 0 is the displayed column; its header carries the count, for example
            ' "Available (12)" when 12 rows pass the filter.
            dgvGroupsAvailable.Columns(0).HeaderText = "Available (" & _
                dgvGroupsAvailable.Rows.Count & ")"

            ' The grid is unbound before the selected view's filter is replaced, and bound again
            ' after it.
            dgvGroupsSelected.DataSource = Nothing
            dvwGroupsSelected.RowFilter = strFilterSelected
            dgvGroupsSelected.DataSource = dvwGroupsSelected
            dgvGroupsSelected.Columns(0).HeaderText = "Selected (" & _
                dgvGroupsSelected.Rows.Count & ")"

            ' With nothing selected, ButtonControlGroups leaves both move buttons disabled until
            ' the user picks a row.
            dgvGroupsAvailable.ClearSelection()
            dgvGroupsSelected.ClearSelection()

            ButtonControlGroups()

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Each move button is enabled only when its source grid has at least one selected row.
    ''' </summary>
    Private Sub ButtonControlGroups()

        Try
            btnGroupsAddSelected.Enabled = (dgvGroupsAvailable.SelectedRows.Count > 0)
            btnGroupsRemoveSelected.Enabled = (dgvGroupsSelected.SelectedRows.Count > 0)

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Moves rows between the group lists by changing Selected in both tables. It then marks the
    ''' form changed and calls FillGroups, which puts back the side filters that the ID filters used
    ''' here replaced.
    ''' </summary>
    Private Sub MoveGroups(ByVal intAction As Common.Constants.ListAction)

        Dim strIDs As String
        Dim drvAvailable As DataRowView
        Dim drwSelected As DataRow
        Dim dtcSelected As DataColumn

        Try
            Me.Cursor = Cursors.WaitCursor
            strIDs = String.Empty

            Select Case intAction

                Case Common.Constants.ListAction.AddAll
                    ' get each row from the available list
                    For Each drvAvailable In dvwGroupsAvailable
                        ' First, find the ID of the item in the selected list
                        dvwGroupsSelected.RowFilter = "ID = " & drvAvailable("ID")

                        ' Then add the row if it doesn't exist and/or set selected value appropriately
                        If dvwGroupsSelected.Count = 0 Then
                            drwSelected = dtbGroupsSelected.NewRow
                            For Each dtcSelected In dtbGroupsSelected.Columns
                                If dtcSelected.ColumnName = "Selected" Then
                                    drwSelected.Item(dtcSelected.ColumnName) = Common.Constants.ListType.SELECTED
                                Else
                                    drwSelected.Item(dtcSelected.ColumnName) = drvAvailable.Row.Item(dtcSelected.ColumnName)
                                End If
                            Next
                            dtbGroupsSelected.Rows.Add(drwSelected)
                        Else
                            For Each drvSelected As DataRowView In dvwGroupsSelected
                                drvSelected.BeginEdit()
                                drvSelected.Item("Selected") = Common.Constants.ListType.SELECTED
                            Next
                        End If

                        ' set available value to SELECTED both for the available list and for any other listbox on the form
                        drvAvailable.BeginEdit()
                        drvAvailable.Item("Selected") = Common.Constants.ListType.SELECTED
                    Next

                    dvwGroupsAvailable.Table.AcceptChanges()
                    dvwGroupsSelected.Table.AcceptChanges()

                ' The IDs come from cell 1 of each highlighted row, the ID column, since column 0
                ' holds the displayed name.
                Case Common.Constants.ListAction.Add

                    For Each drwListSelected As DataGridViewRow In dgvGroupsAvailable.SelectedRows
                        ' Get list of IDs to be moved
                        strIDs += drwListSelected.Cells(1).Value & ","
                    Next

                    ' Drops the trailing comma. For example rows 4 and 9 give "4,9," and then the
                    ' filter "ID In (4,9)".
                    strIDs = Mid(strIDs, 1, strIDs.Length - 1)
                    strIDs = "ID In (" & strIDs & ")"
                    dvwGroupsAvailable.RowFilter = strIDs

                    ' For each chosen available row, a row with the same ID in the selected table
                    ' is either created or flipped to SELECTED. A group removed earlier and added
                    ' again therefore reuses its old row, keeping one selected row per ID.
                    For Each drvAvailable In dvwGroupsAvailable
                        ' First, find the ID of the item in the selected list
                        dvwGroupsSelected.RowFilter = "ID = " & drvAvailable("ID")

                        ' Then add the row if it doesn't exist and/or change/set selected value appropriately
                        If dvwGroupsSelected.Count = 0 Then
                            ' New selected rows copy every column from the available row except
                            ' Selected, which is forced to SELECTED.
                            drwSelected = dtbGroupsSelected.NewRow
                            For Each dtcSelected In dtbGroupsSelected.Columns
                                If dtcSelected.ColumnName = "Selected" Then
                                    drwSelected.Item(dtcSelected.ColumnName) = Common.Constants.ListType.SELECTED
                                Else
                                    drwSelected.Item(dtcSelected.ColumnName) = drvAvailable.Row.Item(dtcSelected.ColumnName)
                                End If
                            Next
                            dtbGroupsSelected.Rows.Add(drwSelected)
                        Else
                            For Each drvSelected As DataRowView In dvwGroupsSelected
                                drvSelected.Item("Selected") = Common.Constants.ListType.SELECTED
                            Next
                        End If

                        ' set available value to SELECTED both for the available list and for any other listbox on the form
                        drvAvailable.BeginEdit()
                        drvAvailable.Item("Selected") = Common.Constants.ListType.SELECTED
                    Next

                    ' Both tables are committed, leaving all rows Unchanged after each move.
                    dvwGroupsAvailable.Table.AcceptChanges()
                    dvwGroupsSelected.Table.AcceptChanges()

                Case Common.Constants.ListAction.RemoveAll
                    For Each drvSelected As DataRowView In dvwGroupsSelected
                        ' create SELECTED = 0
                        drvSelected.BeginEdit()
                        drvSelected.Item("Selected") = Common.Constants.ListType.AVAILABLE

                        ' First, find the ID of the groups that are assigned to the web user
                        ' Set the selected column for the available groups 
                        ' so the rows will be filtered out of the available list
                        dvwGroupsAvailable.RowFilter = "ID = " & drvSelected.Item("ID")
                        If dvwGroupsAvailable.Count > 0 Then
                            For Each drvAvailable In dvwGroupsAvailable
                                drvAvailable.BeginEdit()
                                drvAvailable.Item("Selected") = Common.Constants.ListType.AVAILABLE
                            Next
                        End If
                    Next

                    dvwGroupsAvailable.Table.AcceptChanges()
                    dvwGroupsSelected.Table.AcceptChanges()

                ' The selected rows to move are found by the IDs in cell 1 of the highlighted rows
                ' of the selected grid.
                Case Common.Constants.ListAction.Remove

                    For Each drwListSelected As DataGridViewRow In dgvGroupsSelected.SelectedRows
                        ' Get list of IDs to be moved
                        strIDs += drwListSelected.Cells(1).Value & ","
                    Next

                    ' Same ID list as in Add, for example "ID In (7)" for a single row with ID 7.
                    strIDs = Mid(strIDs, 1, strIDs.Length - 1)
                    strIDs = "ID In (" & strIDs & ")"
                    dvwGroupsSelected.RowFilter = strIDs

                    ' Rows are marked AVAILABLE rather than deleted, so they drop out of the
                    ' selected grid but stay in dtbGroupsSelected for later re-queries and for the
                    ' WebUser.
                    For Each drvSelected As DataRowView In dvwGroupsSelected
                        ' create SELECTED = 0
                        drvSelected.BeginEdit()
                        drvSelected.Item("Selected") = Common.Constants.ListType.AVAILABLE

                        ' First, find the ID of the groups that are assigned to the web user
                        ' Set the selected column for the available groups 
                        ' so the rows will be filtered out of the available list
                        dvwGroupsAvailable.RowFilter = "ID = " & drvSelected.Item("ID")
                        ' If the group is not in the current available list (for example after a
                        ' narrower search), nothing changes there now; the next refill copies the
                        ' AVAILABLE value across.
                        If dvwGroupsAvailable.Count > 0 Then
                            For Each drvAvailable In dvwGroupsAvailable
                                drvAvailable.BeginEdit()
                                drvAvailable.Item("Selected") = Common.Constants.ListType.AVAILABLE
                            Next
                        End If
                    Next

                    dvwGroupsAvailable.Table.AcceptChanges()
                    dvwGroupsSelected.Table.AcceptChanges()


            End Select

            ' Any move counts as an edit, including one that leaves the lists as they were.
            DataChanged = True

            ' Calls FillGroups without refilling, because the rows already carry their new
            ' Selected values.
            FillGroups()

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        Finally
            Me.Cursor = Cursors.Default


        End Try

    End Sub

    ''' <summary>
    ''' Same flow as FillGroups, keyed by WebUserID. The available delegates are filtered only on
    ''' Selected, with no Active condition.
    ''' </summary>
    Private Sub FillDelegates(Optional ByVal blnRefillList As Boolean = False)

        Try
            Me.Cursor = Cursors.WaitCursor

            ' if we need to refill the available listboxes when 
            ' loading the form or an event has been triggered by the display button being clicked
            If blnRefillList Then
                If Not blnInitializing Then
                    ' The error goes to this method's Catch and ErrorHandler; the available list
                    ' is left as it was.
                    If Me.cboSearchBy.Text Is Nothing OrElse Me.cboSearchBy.Text.Length = 0 Then
                        Me.cboSearchBy.Focus()
                        Throw New Exception("Search By is required.", TELLERAException)
                    End If

                    ' The other name field gets "%" so it matches anything. A search method that
                    ' matches neither case leaves the available view unchanged but still applies
                    ' the selections.
                    Select Case CType(cboSearchBy.SelectedValue, Common.Constants.WebSearchMethod)

                        Case Common.Constants.WebSearchMethod.DisplayNameSearch
                            ' Example: search text "Jo" searches display names with "Jo%" and
                            ' logon names with "%".
                            dvwDelegatesAvailable = TELLERA.Common.List.Delegates(CType(Me.TELLERAObject, WebUser).WebUserID, _
                                                                  Me.txtDelegateSearch.Text.Replace("*", "%") & "%", _
                                                                  "%", _
                                                                  TELLERAUser.WebUserNumberOfRecords)

                        Case Common.Constants.WebSearchMethod.LogonNameSearch
                            dvwDelegatesAvailable = TELLERA.Common.List.Delegates(CType(Me.TELLERAObject, WebUser).WebUserID, _
                                                                  "%", _
                                                                  Me.txtDelegateSearch.Text.Replace("*", "%") & "%", _
                                                                  TELLERAUser.WebUserNumberOfRecords)

                    End Select


                Else
                    ' While initializing, the list is loaded for this user with empty search
                    ' strings.
                    dvwDelegatesAvailable = TELLERA.Common.List.Delegates(CType(Me.TELLERAObject, WebUser).WebUserID, _
                                                              String.Empty, _
                                                              String.Empty, _
                                                              TELLERAUser.WebUserNumberOfRecords)
                End If

                dvwDelegatesSelected.RowFilter = Nothing
                ' Copies Selected from every row in the selected table, including ones marked
                ' available, onto the row with the same WebUserID in the new list.
                For Each drvSelected As DataRowView In dvwDelegatesSelected

                    ' First, find the ID of the available delegates
                    dvwDelegatesAvailable.RowFilter = "WebUserID = " & drvSelected.Item("WebUserID")

                    ' Set the selected column for the available delegates
                    ' so the rows will be filtered out of the available list
                    If dvwDelegatesAvailable.Count > 0 Then
                        For Each drvAvailable As DataRowView In dvwDelegatesAvailable
                            drvAvailable.Item("Selected") = drvSelected.Item("Selected")
                        Next
                    End If

                Next
            End If

            ' The header counts show the rows left after filtering, as for groups.
            dvwDelegatesAvailable.RowFilter = strFilterAvailable
            dgvDelegatesAvailable.DataSource = dvwDelegatesAvailable
            dgvDelegatesAvailable.Columns(0).HeaderText = "Available (" & _
                dgvDelegatesAvailable.Rows.Count & ")"
            ' The first column is auto-sized only when the grid has no saved column layout.
            If Not dgvDelegatesAvailable.ColumnsSaved Then dgvDelegatesAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            dvwDelegatesSelected.RowFilter = strFilterSelected
            dgvDelegatesSelected.DataSource = dvwDelegatesSelected
            dgvDelegatesSelected.Columns(0).HeaderText = "Selected (" & _
                dgvDelegatesSelected.Rows.Count & ")"
            If Not dgvDelegatesSelected.ColumnsSaved Then dgvDelegatesSelected.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)


            dgvDelegatesAvailable.ClearSelection()
            dgvDelegatesSelected.ClearSelection()

            ButtonControlDelegates()

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        Finally
            Me.Cursor = Cursors.Default

        End Try
    End Sub

    ''' <summary>
    ''' Each delegate move button is enabled only when its source grid has a selected row.
    ''' </summary>
    Private Sub ButtonControlDelegates()

        Try
            btnDelegatesAddSelected.Enabled = (dgvDelegatesAvailable.SelectedRows.Count > 0)
            btnDelegatesRemoveSelected.Enabled = (dgvDelegatesSelected.SelectedRows.Count > 0)

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Delegate counterpart of MoveGroups: rows are matched by WebUserID and the IDs are read from
    ''' cell 2 of the grid rows.
    ''' </summary>
    Private Sub MoveDelegates(ByVal intAction As Common.Constants.ListAction)

        Dim strIDs As String
        Dim drvAvailable As DataRowView
        Dim drwSelected As DataRow
        Dim dtcSelected As DataColumn

        Try
            Me.Cursor = Cursors.WaitCursor
            strIDs = String.Empty

            Select Case intAction

                Case Common.Constants.ListAction.AddAll
                    ' get each row from the available list
                    For Each drvAvailable In dvwDelegatesAvailable
                        ' First, find the ID of the item in the selected list
                        dvwDelegatesSelected.RowFilter = "WebUserID = " & drvAvailable("WebUserID")

                        ' Then add the row if it doesn't exist and/or set selected value appropriately
                        If dvwDelegatesSelected.Count = 0 Then
                            drwSelected = dtbDelegatesSelected.NewRow
                            For Each dtcSelected In dtbDelegatesSelected.Columns
                                If dtcSelected.ColumnName = "Selected" Then
                                    drwSelected.Item(dtcSelected.ColumnName) = Common.Constants.ListType.SELECTED
                                Else
                                    drwSelected.Item(dtcSelected.ColumnName) = drvAvailable.Row.Item(dtcSelected.ColumnName)
                                End If
                            Next
                            dtbDelegatesSelected.Rows.Add(drwSelected)
                        Else
                            For Each drvSelected As DataRowView In dvwDelegatesSelected
                                drvSelected.BeginEdit()
                                drvSelected.Item("Selected") = Common.Constants.ListType.SELECTED
                            Next
                        End If

                        ' set available value to SELECTED both for the available list and for any other listbox on the form
                        drvAvailable.BeginEdit()
                        drvAvailable.Item("Selected") = Common.Constants.ListType.SELECTED
                    Next

                    dvwDelegatesAvailable.Table.AcceptChanges()
                    dvwDelegatesSelected.Table.AcceptChanges()

                ' Cell 2 of each highlighted available row holds the WebUserID used to build the
                ' filter.
                Case Common.Constants.ListAction.Add

                    For Each drwListSelected As DataGridViewRow In dgvDelegatesAvailable.SelectedRows
                        ' Get list of IDs to be moved
                        strIDs &= drwListSelected.Cells(2).Value & ","
                    Next

                    ' For example WebUserIDs 12 and 15 give "12,15," and then the filter
                    ' "WebUserID In (12,15)".
                    strIDs = Mid(strIDs, 1, strIDs.Length - 1)
                    strIDs = "WebUserID In (" & strIDs & ")"
                    dvwDelegatesAvailable.RowFilter = strIDs

                    ' Each chosen delegate gets a SELECTED row in the selected table, reusing an
                    ' existing row for that WebUserID instead of adding a second one.
                    For Each drvAvailable In dvwDelegatesAvailable

                        ' First, find the WebUserID of the item in the selected list
                        dvwDelegatesSelected.RowFilter = "WebUserID = " & drvAvailable("WebUserID")

                        ' Then add the row if it doesn't exist and/or change/set selected value appropriately
                        If dvwDelegatesSelected.Count = 0 Then
                            drwSelected = dtbDelegatesSelected.NewRow
                            For Each dtcSelected In dtbDelegatesSelected.Columns
                                If dtcSelected.ColumnName = "Selected" Then
                                    drwSelected.Item(dtcSelected.ColumnName) = Common.Constants.ListType.SELECTED
                                Else
                                    drwSelected.Item(dtcSelected.ColumnName) = drvAvailable.Row.Item(dtcSelected.ColumnName)
                                End If
                            Next
                            dtbDelegatesSelected.Rows.Add(drwSelected)
                        Else
                            For Each drvSelected As DataRowView In dvwDelegatesSelected
                                drvSelected.Item("Selected") = Common.Constants.ListType.SELECTED
                            Next
                        End If

                        ' set available value to SELECTED both for the available list and for any other listbox on the form
                        drvAvailable.BeginEdit()
                        drvAvailable.Item("Selected") = Common.Constants.ListType.SELECTED

                    Next

                    dvwDelegatesAvailable.Table.AcceptChanges()
                    dvwDelegatesSelected.Table.AcceptChanges()

                Case Common.Constants.ListAction.RemoveAll
                    For Each drvSelected As DataRowView In dvwDelegatesSelected
                        ' create SELECTED = 0
                        drvSelected.BeginEdit()
                        drvSelected.Item("Selected") = Common.Constants.ListType.AVAILABLE

                        ' First, find the ID of the delegates that are assigned to the web user
                        ' Set the selected column for the available delegates 
                        ' so the rows will be filtered out of the available list
                        dvwDelegatesAvailable.RowFilter = "WebUserID = " & drvSelected.Item("WebUserID")
                        If dvwDelegatesAvailable.Count > 0 Then
                            For Each drvAvailable In dvwDelegatesAvailable
                                drvAvailable.BeginEdit()
                                drvAvailable.Item("Selected") = Common.Constants.ListType.AVAILABLE
                            Next
                        End If
                    Next

                    dvwDelegatesAvailable.Table.AcceptChanges()
                    dvwDelegatesSelected.Table.AcceptChanges()

                ' WebUserIDs for removal come from cell 2 of the highlighted rows in the selected
                ' grid.
                Case Common.Constants.ListAction.Remove

                    For Each drwListSelected As DataGridViewRow In dgvDelegatesSelected.SelectedRows
                        ' Get list of IDs to be moved
                        strIDs &= drwListSelected.Cells(2).Value & ","
                    Next

                    strIDs = Mid(strIDs, 1, strIDs.Length - 1)
                    strIDs = "WebUserID In (" & strIDs & ")"
                    ' Matching selected rows are marked AVAILABLE and kept in the table; the
                    ' matching available rows, if any are loaded, are marked AVAILABLE too.
                    dvwDelegatesSelected.RowFilter = strIDs

                    For Each drvSelected As DataRowView In dvwDelegatesSelected
                        ' create SELECTED = 0
                        drvSelected.BeginEdit()
                        drvSelected.Item("Selected") = Common.Constants.ListType.AVAILABLE

                        ' First, find the ID of the delegates that are assigned to the web user
                        ' Set the selected value for the available delegates 
                        ' so the rows will be filtered out of the available list
                        dvwDelegatesAvailable.RowFilter = "WebUserID = " & drvSelected.Item("WebUserID")
                        If dvwDelegatesAvailable.Count > 0 Then
                            For Each drvAvailable In dvwDelegatesAvailable
                                drvAvailable.BeginEdit()
                                drvAvailable.Item("Selected") = Common.Constants.ListType.AVAILABLE
                            Next
                        End If
                    Next

                    dvwDelegatesAvailable.Table.AcceptChanges()
                    dvwDelegatesSelected.Table.AcceptChanges()

            End Select

            ' Marks the form changed and calls FillDelegates without refilling to restore the side
            ' filters and rebind.
            DataChanged = True

            FillDelegates()

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        Finally
            Me.Cursor = Cursors.Default


        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the tab order as Templates, Groups, Delegates, UDFs, Audit while the tab control is
    ''' hidden.
    ''' </summary>
    Private Sub SetTabs()

        Dim selectedTabIndex As Integer
        Try
            blnSkipTabCheck = True
            Me.tabItem.Hide()
            ' Only the index is kept, so after reordering the same position is reselected, which
            ' may be a different page.
            selectedTabIndex = tabItem.SelectedIndex

            ' Each page is removed only if present, so calling this again adds no duplicate pages.
            If tabItem.TabPages.Contains(tabGroups) Then tabItem.TabPages.Remove(tabGroups)

            If tabItem.TabPages.Contains(tabTemplates) Then tabItem.TabPages.Remove(tabTemplates)
            If tabItem.TabPages.Contains(tabUDFs) Then tabItem.TabPages.Remove(tabUDFs)

            tabItem.Controls.Remove(tabAudit)
            tabItem.Controls.Remove(tabDelegates)

            ' Adding the pages through Controls makes this array's order the display order.
            tabItem.Controls.AddRange(New Windows.Forms.Control() {tabTemplates, _
                                                                   tabGroups, tabDelegates, _
                                                                   tabUDFs, tabAudit})

            tabItem.SelectedIndex = selectedTabIndex


            Me.tabItem.Show()
            blnSkipTabCheck = False

        Catch ex As Exception
            Functions.ErrorHandler(ex)


        End Try
    End Sub

    ''' <summary>
    ''' Binds the lookup combos, using the WebUser's current values where a lookup depends on them.
    ''' PersistConnection is set before the lookups and cleared after them.
    ''' </summary>
    Protected Overrides Sub SetFieldDataSources()

        TELLERA.Common.DataAccessComponent.PersistConnection = True

        MyBase.SetFieldDataSources()

        Me.cboGroupType.DataSource = TELLERA.Common.List.GroupTypes(True, True)
        ' -1 is the group type that FillGroups treats as no type filter.
        Me.cboGroupType.SelectedValue = -1
        Me.cboTemplate.DataSource = TELLERA.Common.List.WebSecurityTemplates(False, True)
        Me.cboSearchBy.DataSource = TELLERA.Common.LocalList.WebSearchMethods

        'only show inactive status if this web user is inactive and the web login limit has not been exceeded.
        If TELLERA.Common.Globals.Functions.WebUserLimitExceeded(CType(Me.TELLERAObject, WebUser).WebUserID) AndAlso CType(Me.TELLERAObject, WebUser).SecurityStatusID <> 0 Then
            Me.cboSecurityStatus.DataSource = TELLERA.Common.LocalList.WebUserStatuses(False, False, False, False)
        Else
            Me.cboSecurityStatus.DataSource = TELLERA.Common.LocalList.WebUserStatuses(False, False, False, True)
        End If
        ' The status is selected only after the list is bound, so the value can be matched against
        ' the bound items.
        Me.cboSecurityStatus.SelectedValue = CType(Me.TELLERAObject, WebUser).SecurityStatusID

        ' The WebUser's current time zone ID is passed as the last argument of the lookup.
        Me.cboTimeZone.DataSource = TELLERA.Common.List.TimeZones(True, -1, False, False, True, 0, False, CType(Me.TELLERAObject, WebUser).TimeZoneID)

        TELLERA.Common.DataAccessComponent.PersistConnection = False

    End Sub

    ''' <summary>
    ''' Writes the edited controls back to the WebUser after the base form has written its own
    ''' fields.
    ''' </summary>
    Protected Overrides Sub GetFieldValues()
        MyBase.GetFieldValues()

        With CType(Me.TELLERAObject, WebUser)
            .Password = Me.txtPassword.Text
            .UserName = Me.txtUserName.Text
            .EmailAddress = txtEmailAddress.Text
            .Phone = txtPhone.Text
            .Fax = txtFax.Text
            .Note = txtNotes.Text
            .ExternalReference = txtExternalReference.Text
            .NetworkID = txtNetworkID.Text
            .CustomPAMPath = txtCustomPAMPath.Text
            .TemplateID = cboTemplate.CheckValueSelected()
            .SecurityStatusID = cboSecurityStatus.CheckValueSelected()
            .TimeZoneID = cboTimeZone.CheckValueSelected()
            .EmailOptOut = chkEmailOptOut.Checked
            .Validation = chkValidated.Checked

            ' The views handed over are filtered to selected rows by the last fill, but their
            ' tables still hold every row the user touched, including ones marked available.
            .Groups = dvwGroupsSelected
            .Delegates = dvwDelegatesSelected
            .Templates = pikTemplates.Items
        End With

    End Sub

    ''' <summary>
    ''' The group tab caption comes from settings, matching the case used in
    ''' tabItem_SelectedIndexChanged.
    ''' </summary>
    Protected Overrides Sub SetLabels()
        MyBase.SetLabels()
        tabGroups.Text = Common.Globals.Variables.TELLERASettings.GroupTitlePlural

    End Sub

    ''' <summary>
    ''' Clears the two-factor key, state and registered devices for this user, but only after the
    ''' user confirms; choosing No changes nothing.
    ''' </summary>
    Private Sub ResetTwoFactorAuth()
        Dim dacAccess As New Common.DataAccessComponent

        ' Yes is the default button, so pressing Enter confirms the reset.
        If MessageBox.Show("Two-Factor Authentication for all registered devices for this Everyday User will be reset. Are you sure you wish to continue?", "Reset Two-Factor Authentication", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            ' The statement goes through ExecuteReader and applies only to rows with this user's
            ' WebUserID.
            dacAccess.ExecuteReader("UPDATE dbo.sAPISecurity SET TwoFactorKey = NULL, TwoFactorState = NULL, UserDevices = NULL WHERE WebUserID = " & DirectCast(TELLERAObject, WebUser).WebUserID)
            MessageBox.Show("Two-Factor Authentication for all registered devices for this Everyday User has been reset.", "Reset Two-Factor Authentication", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Called from FillForm. The reset button is shown only when settings require mobile two-factor
    ''' authentication, and disabled when this user has no security row.
    ''' </summary>
    Private Sub DisplayResetTwoFactorAuth()
        Dim dacAccess As New Common.DataAccessComponent
        Dim dtrResetTwoFactorAuth As Data.DataTableReader = Nothing

        ' The query runs whatever the setting; its reader is used only to test for rows.
        dtrResetTwoFactorAuth = dacAccess.ExecuteReader("SELECT * FROM dbo.sAPISecurity WHERE WebUserID = " & DirectCast(TELLERAObject, WebUser).WebUserID)
        If TELLERA.Common.Globals.Variables.TELLERASettings.MobileRequire2FA Then
            btnResetTwoFactorAuth.Visible = True

            ' Example: with the setting on and no row for this user, the button is visible but
            ' disabled. When rows exist, its enabled state is left as it was.
            If Not dtrResetTwoFactorAuth.HasRows Then
                btnResetTwoFactorAuth.Enabled = False
            End If
        End If
    End Sub

#End Region

End Class
