' Lets the user pick web users to assign to one or more groups, using two grids that show
' Available and Selected users. Search results are loaded into dvwAvailable, while dtbSelected is
' a separate table with the same columns that keeps chosen users across searches. Rows are never
' moved between tables; instead their Selected column is flagged, and each grid shows its view
' filtered on that flag. FillForm must run first to build dtbSelected and dvwSelected, and
' FillWebUsers then rebinds the grids after each search or move. AssignGroup sends the Selected
' users and the group IDs as XML to a stored procedure and closes the form on success.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Partial Public Class frmGroupAssignWebUsers
    Inherits TELLERA.Common.BaseObjects.GenericForm

#Region " Class Member Declarations"
    ''' <summary>
    ''' Group IDs given to the constructor; every ID is sent together with the chosen users in
    ''' AssignGroup.
    ''' </summary>
    Private gintGroupIDs As List(Of Integer)
    ''' <summary>
    ''' View over the latest search result; it is replaced on each search, so the chosen state lives
    ''' in dtbSelected and is copied back after each refill.
    ''' </summary>
    Private dvwAvailable As DataView
    ''' <summary>
    ''' Has the same columns as the search result and holds every user chosen in this session;
    ''' removed users stay here as rows flagged Available rather than being deleted.
    ''' </summary>
    Private dtbSelected As DataTable
    Private dvwSelected As DataView
    ''' <summary>
    ''' Concatenating the enum gives its numeric value, so these filters read "Selected = n" on the
    ''' Selected column; applying one or the other to a view decides which grid shows a row.
    ''' </summary>
    Private strFilterAvailable As String = "Selected = " & ListType.Available
    Private strFilterSelected As String = "Selected = " & ListType.Selected
    ''' <summary>
    ''' While True, the first FillWebUsers call reloads the list even when asked not to and skips
    ''' the Search By check; FillForm clears it at the end.
    ''' </summary>
    Private blnInitializing As Boolean = True
#End Region

#Region " Constructors "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

#End Region

#Region " Event Procedures"

    ''' <summary>
    ''' FillForm builds the Selected table before any grid binding; FillWebUsers and MoveWebUsers
    ''' rely on dvwSelected existing.
    ''' </summary>
    Private Sub frmGroupAssignWebUsers_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

#Region " Button Controls"

    ''' <summary>
    ''' Exit
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Assign GroupWebUsers Data To Database
    ''' </summary>
    Private Sub btnFinish_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFinish.Click
        AssignGroup()
    End Sub

#End Region

#Region " Search Controls"

    ''' <summary>
    ''' Display Search Results
    ''' </summary>
    Private Sub btnDisplay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDisplay.Click
        FillWebUsers(True)
    End Sub

#End Region

#Region " User Controls"

    ''' <summary>
    ''' Available/Selected - Selection Changed
    ''' </summary>
    Private Sub dgvAvailable_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgvAvailable.SelectionChanged, dgvSelected.SelectionChanged
        ' One handler serves both grids, so the Add and Remove buttons follow whichever grid's
        ' selection changed.
        ButtonControlWebUsers()
    End Sub

    ''' <summary>
    ''' Available - Mouse Double Click
    ''' </summary>
    Private Sub dgvAvailable_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnAddSelected.Click, dgvAvailable.DoubleClick
        ' Handles both the Add button and a double-click on the Available grid.
        MoveWebUsers(ListAction.AddItem)
    End Sub

    ''' <summary>
    ''' Selected - Mouse Double Click
    ''' </summary>
    Private Sub dgvSelected_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles btnRemoveSelected.Click, dgvSelected.DoubleClick
        ' Handles both the Remove button and a double-click on the Selected grid.
        MoveWebUsers(ListAction.RemoveItem)
    End Sub

#End Region

#End Region

#Region " Public Methods"

    ''' <summary>
    ''' gintGroups must not be Nothing, because Count is read at once; one group puts its
    ''' description in the title, while zero or several groups get the plural title.
    ''' </summary>
    Public Sub New(ByVal gintGroups As List(Of Integer), ByVal strDescription As String)
        Me.New()
        gintGroupIDs = gintGroups
        If gintGroupIDs.Count = 1 Then
            Me.Text = "Assign " & Variables.TELLERASettings.GroupTitleSingular & " - " & strDescription
        Else
            Me.Text = "Assign " & Variables.TELLERASettings.GroupTitlePlural
        End If
    End Sub

#End Region

#Region " Private Methods"

    ''' <summary>
    ''' Fill Form
    ''' </summary>
    Private Sub FillForm()

        'Local Declarations
        Dim drwPopulate As DataRow
        Dim drwCurrent As DataRowView

        Try
            dgvAvailable.DateFormat = Variables.TELLERAUser.FormatDateTimeShort

            'Fill Web Combos
            cboSearchBy.DataSource = LocalList.WebSearchMethods
            cboSearchBy.DisplayMember = "Description"
            cboSearchBy.ValueMember = "ID"
            cboSearchBy.SelectedValue = WebSearchMethod.WebUserName

            'Fill GroupWebUsers
            dvwAvailable = WebUsers(String.Empty, String.Empty)
            ' The load above uses empty search texts; its rows already flagged Selected are copied
            ' below into dtbSelected, which gets the result's columns but no rows from Clone, so
            ' copying column by column by name lines up.
            dtbSelected = New DataTable("Data")
            dvwSelected = New DataView

            'Copy dvwAvailable's Structure To dtbSelected
            dtbSelected = dvwAvailable.Table().Clone

            'Set RowFilter dvwAvailable To Show Existing Selected GroupWebUsers
            dvwAvailable.RowFilter = strFilterSelected

            'Add Selected GroupWebUsers To dtbSelected
            For Each drwCurrent In dvwAvailable
                ' Only rows flagged Selected are visited here because of the filter set just
                ' above; each one is copied value by value into a new row.
                drwPopulate = dtbSelected.NewRow
                For Each dclColumn As DataColumn In dtbSelected.Columns
                    drwPopulate(dclColumn.ColumnName) = drwCurrent.Row(dclColumn.ColumnName)
                Next
                dtbSelected.Rows.Add(drwPopulate)
            Next

            'Populate dvwSelected With dtbSelected
            dtbSelected.AcceptChanges()
            ' dvwSelected is bound to the table only after the copy; its Sort relies on the result
            ' having a column named "Web User".
            dvwSelected.Table = dtbSelected
            dvwSelected.Sort = "Web User"

            'Display GroupWebUsers
            FillWebUsers(False)
            ' The FillWebUsers(False) call above still fetched the list again, because this flag
            ' was True, and copied flags from dtbSelected; clearing it makes later calls with
            ' False only rebind.
            blnInitializing = False

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Display GroupWebUsers
    ''' </summary>
    Private Sub FillWebUsers(ByVal blnRefillList As Boolean)

        'Local Declarations
        Dim drwCurrent As DataRowView
        Dim drwAdd As DataRowView

        Try
            Cursor = Cursors.WaitCursor
            ' A new fetch happens for a search or during startup; a plain move only rebinds the
            ' current views.
            If blnRefillList OrElse blnInitializing Then
                If Not blnInitializing Then
                    ' An empty Search By raises an error that the Catch below passes to
                    ' ErrorHandler, so the grids keep their previous content.
                    If (cboSearchBy.Text Is Nothing OrElse (cboSearchBy.Text.Length = 0)) Then
                        cboSearchBy.Focus()
                        Throw New Exception("Search By is required.", Variables.TELLERAException)
                    Else
                        Select Case CType(cboSearchBy.SelectedValue, WebSearchMethod)
                            Case WebSearchMethod.WebUserName
                                ' Asterisks become percent signs and a percent is appended; for
                                ' example "sm*th" is sent as "sm%th%", with "%" as the e-mail
                                ' text.
                                dvwAvailable = WebUsers(txtSearch.Text.Replace("*", "%") & "%", "%")
                            Case WebSearchMethod.WebUser
                                dvwAvailable = WebUsers("%", txtSearch.Text.Replace("*", "%") & "%")
                        End Select
                    End If
                Else
                    dvwAvailable = WebUsers(String.Empty, String.Empty)
                End If

                'Clear dvwSelected RowFilter
                dvwSelected.RowFilter = Nothing

                'Update dvwAvailable Selected Flags From dvwSelected
                For Each drwCurrent In dvwSelected
                    'Set dvwAvailable RowFilter
                    dvwAvailable.RowFilter = "WebUserID = " & drwCurrent.Item("WebUserID")
                    ' The loop runs over dvwSelected with its filter cleared, so every row in
                    ' dtbSelected, even one flagged Available after removal, copies its flag onto
                    ' the matching rows of the fresh result; users missing from the new result
                    ' stay only in dtbSelected.
                    If (dvwAvailable.Count > 0) Then
                        For Each drwAdd In dvwAvailable
                            drwAdd.Item("Selected") = drwCurrent.Item("Selected")
                        Next
                    End If
                Next
            End If

            'Load GroupWebUsers Grid
            dvwAvailable.RowFilter = strFilterAvailable
            dgvAvailable.DataSource = dvwAvailable
            ' Because the two views use opposite flag filters, each row lands in the grid matching
            ' its flag; the header counts the filtered rows, so 12 fetched rows with 3 flagged
            ' Selected give "Available (9)".
            dgvAvailable.Columns(0).HeaderText = "Available (" & dgvAvailable.Rows.Count & ")"
            If Not dgvAvailable.ColumnsSaved Then dgvAvailable.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)

            'Load Selected GroupWebUsers Grid
            dvwSelected.RowFilter = strFilterSelected
            dgvSelected.DataSource = dvwSelected
            dgvSelected.Columns(0).HeaderText = "Selected (" & dgvSelected.Rows.Count & ")"

            'Button Controls
            ButtonControlWebUsers()

            'Deselect Grids
            dgvAvailable.ClearSelection()
            dgvSelected.ClearSelection()

            'Enable Finish
            EnableFinish()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' Restores the cursor even when the Search By check throws.
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Retrieve Web Users
    ''' </summary>
    Private Function WebUsers(ByVal strUserSearchText As String, ByVal strEmailAddressSearchText As String) As DataView

        'Local Declarations
        Dim clsComponent As DataAccessComponent
        Dim sprParameters As SqlParameterCollection
        Dim dvwGroupWebUsers As DataView

        clsComponent = New DataAccessComponent
        sprParameters = clsComponent.ParameterCollection

        'Add Parameters
        sprParameters.Add("@WebUserSearchText", SqlDbType.NVarChar).Value = strUserSearchText
        ' Both patterns go to the procedure as NVarChar text built by the caller; FillForm passes
        ' empty strings.
        sprParameters.Add("@EmailSearchText", SqlDbType.NVarChar).Value = strEmailAddressSearchText

        'Retrieve GroupWebUsers
        dvwGroupWebUsers = clsComponent.Retrieve("tellera_CFG_WebTemplate_WebUsers", "Web User", sprParameters)
        clsComponent.Dispose()
        sprParameters = Nothing
        Return (dvwGroupWebUsers)

    End Function

    ''' <summary>
    ''' Button Control Actions
    ''' </summary>
    Private Sub ButtonControlWebUsers()

        Try
            btnAddSelected.Enabled = (dgvAvailable.SelectedRows.Count > 0)
            btnRemoveSelected.Enabled = (dgvSelected.SelectedRows.Count > 0)
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Assign GroupWebUsers To Groups
    ''' </summary>
    Private Sub AssignGroup()

        'Local Declarations
        Dim clsComponent As DataAccessComponent = Nothing
        Dim sprParameters As SqlParameterCollection
        Dim dstWebUsers As DataSet
        Dim dstGroups As DataSet
        Dim drwAdd As DataRow
        Dim drwCurrent As DataRowView
        Dim intGroupID As Integer

        Try
            'Get DataAccessComponent
            clsComponent = New DataAccessComponent
            sprParameters = clsComponent.ParameterCollection

            'WebUsers DataSet
            dstWebUsers = New DataSet("WebUsers")

            'Groups DataSet
            dstGroups = New DataSet("Groups")

            'Set Table
            dstWebUsers.Tables.Add("Data")
            dstGroups.Tables.Add("Data")

            'Add Columns
            dstWebUsers.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute
            ' Mapping each ID column as an attribute makes GetXml write every row as a Data
            ' element with an ID attribute; for example, users 3 and 7 give <WebUsers><Data ID="3"
            ' /><Data ID="7" /></WebUsers>.
            dstGroups.Tables("Data").Columns.Add("ID", Type.GetType("System.String")).ColumnMapping = MappingType.Attribute

            'Fill GroupWebUsers DataSet With Selected GroupWebUsers
            For Each drwCurrent In dvwSelected
                ' dvwSelected still carries the Selected filter left by FillWebUsers, so users
                ' removed earlier, though still rows of dtbSelected, are not sent.
                drwAdd = dstWebUsers.Tables("Data").NewRow
                drwAdd("ID") = drwCurrent.Item("WebUserID")
                dstWebUsers.Tables("Data").Rows.Add(drwAdd)
            Next drwCurrent

            'Fill Groups DataSet With Selected Groups
            For Each intGroupID In gintGroupIDs
                ' Every group ID goes into a string column of its own list, and the procedure
                ' receives all groups and all users in one call.
                drwAdd = dstGroups.Tables("Data").NewRow
                drwAdd("ID") = intGroupID
                dstGroups.Tables("Data").Rows.Add(drwAdd)
            Next intGroupID

            'Set Parameters
            sprParameters.Add("@WebUserList", SqlDbType.NVarChar).Value = dstWebUsers.GetXml
            sprParameters.Add("@GroupList", SqlDbType.NVarChar).Value = dstGroups.GetXml
            clsComponent.Execute("tellera_RES_Group_AssignWebUsers", sprParameters)

            'Show Message
            MessageBox.Show(Variables.TELLERASettings.GroupTitleSingular & " assigned successfully.", "Assign " & Variables.TELLERASettings.GroupTitleSingular, MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            'Dispose
            dstWebUsers.Dispose()
            sprParameters = Nothing
            ' The form closes only after the call succeeds; on error the handler runs and the form
            ' stays open, while Finally disposes the component either way.
            Me.Close()
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            If clsComponent IsNot Nothing Then clsComponent.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Move GroupWebUsers Between Available And Selected
    ''' </summary>
    Private Sub MoveWebUsers(ByVal intAction As ListAction)

        'Local Declarations
        Dim strIDList As String
        Dim drwCurrent As DataRowView
        Dim drwAdd As DataRow
        Dim dclColumn As DataColumn
        Dim drwAvailable As DataGridViewRow
        Dim drwSelected As DataGridViewRow

        Try
            Cursor = Cursors.WaitCursor
            strIDList = String.Empty

            'Add/Remove
            Select Case intAction
                ' AddAll walks every row of dvwAvailable under its current filter, adds users not
                ' yet in dtbSelected, flags existing ones Selected, and then flags the available
                ' row too.
                Case ListAction.AddAll
                    'Loop Through Available GroupWebUsers
                    For Each drwCurrent In dvwAvailable
                        'Check If GroupWebUser Was Previously Added
                        dvwSelected.RowFilter = "WebUserID = " & drwCurrent.Item("WebUserID")
                        ' The ID filter finds any existing row for this user; a count of zero
                        ' means the user is chosen for the first time.
                        If (dvwSelected.Count = 0) Then
                            'Add GroupWebUser To dtbSelected
                            drwAdd = dtbSelected.NewRow
                            For Each dclColumn In dtbSelected.Columns
                                If (dclColumn.ColumnName = "Selected") Then
                                    drwAdd(dclColumn.ColumnName) = ListType.Selected
                                Else
                                    drwAdd(dclColumn.ColumnName) = drwCurrent.Row(dclColumn.ColumnName)
                                End If
                            Next
                            dtbSelected.Rows.Add(drwAdd)
                        Else
                            'Update Selected Field
                            For Each drwSelectedItem As DataRowView In dvwSelected
                                drwSelectedItem.BeginEdit()
                                drwSelectedItem.Item("Selected") = ListType.Selected
                            Next
                        End If

                        'Update Selected Field
                        drwCurrent.BeginEdit()
                        drwCurrent.Item("Selected") = ListType.Selected
                    Next

                    'Accept Changes
                    dvwAvailable.Table.AcceptChanges()
                    ' AcceptChanges on each table ends the row edits started by BeginEdit and
                    ' marks the rows unchanged before the grids rebind.
                    dvwSelected.Table.AcceptChanges()

                Case ListAction.AddItem
                    'Build Filter Criteria
                    For Each drwAvailable In dgvAvailable.SelectedRows
                        ' Builds a comma-separated list from the selected grid rows; IDs 3 and 7
                        ' give "3,7,", which is trimmed to "3,7" and wrapped as "WebUserID In
                        ' (3,7)".
                        strIDList += drwAvailable.Cells("WebUserID").Value & ","
                    Next drwAvailable

                    'Nothing Selected
                    If strIDList.Length = 0 Then Exit Select

                    ' An empty list means nothing was selected, and Exit Select above skips the
                    ' move, although FillWebUsers still rebinds; otherwise Mid drops the trailing
                    ' comma.
                    strIDList = Mid(strIDList, 1, strIDList.Length - 1)
                    strIDList = "WebUserID In (" & strIDList & ")"

                    'Add Filter
                    dvwAvailable.RowFilter = strIDList

                    'Loop Through Available GroupWebUsers
                    For Each drwCurrent In dvwAvailable
                        'Check If GroupWebUser Was Previously Added
                        dvwSelected.RowFilter = "WebUserID = " & drwCurrent.Item("WebUserID")
                        ' The ID-list filter limits the loop to the chosen users; because it
                        ' filters on WebUserID, changing Selected inside the loop keeps the rows
                        ' in the view.
                        If (dvwSelected.Count = 0) Then
                            'Add GroupWebUser To dtbSelected
                            drwAdd = dtbSelected.NewRow
                            For Each dclColumn In dtbSelected.Columns
                                If (dclColumn.ColumnName = "Selected") Then
                                    drwAdd(dclColumn.ColumnName) = ListType.Selected
                                Else
                                    drwAdd(dclColumn.ColumnName) = drwCurrent.Row(dclColumn.ColumnName)
                                End If
                            Next
                            dtbSelected.Rows.Add(drwAdd)
                        Else
                            'Update Selected Field
                            For Each drwSelectedItem As DataRowView In dvwSelected
                                drwSelectedItem.Item("Selected") = ListType.Selected
                            Next
                        End If

                        'Update Selected Field
                        drwCurrent.BeginEdit()
                        drwCurrent.Item("Selected") = ListType.Selected
                    Next

                    'Accept Changes
                    dvwAvailable.Table.AcceptChanges()
                    dvwSelected.Table.AcceptChanges()

                ' RemoveAll flags every row in dvwSelected under its current filter as Available
                ' in both tables; the rows stay in dtbSelected, so a later search carries the
                ' Available flag onto them again.
                Case ListAction.RemoveAll
                    'Loop Through Selected GroupWebUsers
                    For Each drwCurrent In dvwSelected
                        'Update Selected Field
                        drwCurrent.BeginEdit()
                        drwCurrent.Item("Selected") = ListType.Available

                        'Set Filter
                        dvwAvailable.RowFilter = "WebUserID = " & drwCurrent.Item("WebUserID")
                        ' The matching row in the current result is flagged too, so the user
                        ' reappears in the Available grid.
                        If (dvwAvailable.Count > 0) Then
                            For Each drwAvailableItem As DataRowView In dvwAvailable
                                'Update Selected Field
                                drwAvailableItem.BeginEdit()
                                drwAvailableItem.Item("Selected") = ListType.Available
                            Next
                        End If
                    Next

                    'Accept Changes
                    dvwAvailable.Table.AcceptChanges()
                    dvwSelected.Table.AcceptChanges()

                ' Removal builds the same ID filter as AddItem but only changes flags, and nothing
                ' is deleted from dtbSelected.
                Case ListAction.RemoveItem
                    'Build Filter Criteria
                    For Each drwSelected In dgvSelected.SelectedRows
                        strIDList += drwSelected.Cells("WebUserID").Value & ","
                    Next drwSelected

                    'Nothing Selected
                    If strIDList.Length = 0 Then Exit Select

                    strIDList = Mid(strIDList, 1, strIDList.Length - 1)
                    strIDList = "WebUserID In (" & strIDList & ")"

                    'Add Filter
                    dvwSelected.RowFilter = strIDList

                    'Loop Through Selected GroupWebUsers
                    For Each drwCurrent In dvwSelected
                        'Update Selected Field
                        drwCurrent.BeginEdit()
                        drwCurrent.Item("Selected") = ListType.Available

                        'Set Filter
                        dvwAvailable.RowFilter = "WebUserID = " & drwCurrent.Item("WebUserID")
                        If (dvwAvailable.Count > 0) Then
                            For Each drwAvailableItem As DataRowView In dvwAvailable
                                'Update Selected Field
                                drwAvailableItem.BeginEdit()
                                drwAvailableItem.Item("Selected") = ListType.Available
                            Next
                        End If
                    Next

                    'Accept Changes
                    dvwAvailable.Table.AcceptChanges()
                    dvwSelected.Table.AcceptChanges()
            End Select

            'Show Changes
            FillWebUsers(False)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' Restores the cursor even if a move throws; the FillWebUsers(False) call above resets
            ' both views to the flag filters and refreshes the counts and buttons.
            Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Enable/Disable Finish Button
    ''' </summary>
    Private Sub EnableFinish()

        Try
            ' Finish needs at least one user in the Selected grid, counted among the rows shown
            ' under the Selected filter.
            If dgvSelected.Rows.Count > 0 Then
                btnFinish.Enabled = True
            Else
                btnFinish.Enabled = False
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
