' Shows web user records in a grid, filtered by status, web template, group type, city and either
' name or email search text, and lets the user add, edit, delete, export, print, count and email
' them. Load fills the filter combos and shows a first capped list of active users. It then counts
' every sWebUser row to decide whether later searches must include search text. Each filtered
' fetch goes through ValidateFields, then through List, ReportData or LocalList, and turns "*"
' into "%" with a trailing "%". The record cap and the template-only option are kept on
' Variables.TELLERAUser, both when a menu item is clicked and again when the form closes.
Option Explicit On

Imports System.ComponentModel
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmWebUserBrowse

    ''' <summary>
    ''' Set in FillForm to True only when the total sWebUser row count is above 10000 (10001 sets
    ''' it, 10000 does not). ValidateFields then rejects a search with empty search text.
    ''' </summary>
    Private blnSearchTextRequired As Boolean

#Region " Form Events "

    Private Sub frmWebUserBrowse_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillForm()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Writes the checked cap back to the user settings. If none of the three items is checked, the
    ''' stored value is left as it was.
    ''' </summary>
    Private Sub frmWebUserBrowse_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Try
            If mnu1000.Checked Then
                Variables.TELLERAUser.WebUserNumberOfRecords = 1000
            ElseIf mnu5000.Checked Then
                Variables.TELLERAUser.WebUserNumberOfRecords = 5000
            ElseIf mnu10000.Checked Then
                Variables.TELLERAUser.WebUserNumberOfRecords = 10000
            End If
            Variables.TELLERAUser.OnlyDisplayWebUsersAssignedToSecurityTemplate = mnuOnlyDisplayWebUsersAssignedToSecurityTemplate.Checked
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub btnDisplay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisplay.Click
        FillList()
    End Sub

    ''' <summary>
    ''' Makes the three cap items act like radio buttons: it checks the clicked item, stores its
    ''' number and unchecks its siblings.
    ''' </summary>
    Private Sub mnuNumber_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnu1000.Click, mnu5000.Click, mnu10000.Click
        Dim mnuContext As MenuItem = CType(sender, MenuItem)
        mnuContext.Checked = True
        Dim mnuMain As MenuItem
        ' The cap is parsed from the menu caption, so each caption must be a plain number such as
        ' "5000".
        Variables.TELLERAUser.WebUserNumberOfRecords = CType(mnuContext.Text, Int32)
        For Each mnuMain In mnuContext.Parent.MenuItems
            If Not mnuMain Is mnuContext Then
                mnuMain.Checked = False
            End If
        Next
    End Sub

    Private Sub btnExport_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExport.Click
        ExportWebUsers()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        DeleteItem()
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        NewItem()
    End Sub

    ''' <summary>
    ''' A double-click on the grid opens the same edit path as the Edit button.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgvBrowse.DoubleClick
        EditItem()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        ' Drops the print menu at the button's lower-left corner, using pnlControls coordinates.
        ctxPrint.Show(pnlControls, New Point(btnPrint.Left, btnPrint.Top + btnPrint.Height))
    End Sub

    Private Sub ListToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListToolStripMenuItem.Click
        PrintWebUserList()
    End Sub

    Private Sub WebDelegatesToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebDelegatesToolStripMenuItem.Click
        PrintWebDelegates()
    End Sub

    Private Sub WebDelegatesByWebUserToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles WebDelegatesByWebUserToolStripMenuItem.Click
        PrintWebDelegates(True)
    End Sub

    Private Sub btnMore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMore.Click
        ctxMore.Show(pnlControls, New Point(btnMore.Left, btnMore.Top + btnMore.Height))
    End Sub

    Private Sub CreateGroupToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CreateGroupToolStripMenuItem.Click
        CreateGroup()
    End Sub

    Private Sub EmailToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailToolStripMenuItem.Click
        EmailWebUsers()
    End Sub

    ''' <summary>
    ''' Keeps the first-activation setup from running again when the form is reactivated later, so
    ''' an existing selection survives.
    ''' </summary>
    Private blnInitialActivation As Boolean
    Private Sub frmWebUserBrowse_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        Try
            If Not blnInitialActivation Then
                blnInitialActivation = True
                dgvBrowse.ClearSelection()
                ActiveControl = txtSearch
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvBrowse_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgvBrowse.KeyUp
        Try
            ' The Delete key follows the Delete button's enabled and visible state, so it adds no
            ' access the button would not give.
            If e.KeyCode = Keys.Delete AndAlso btnDelete.Enabled AndAlso btnDelete.Visible AndAlso dgvBrowse.RowSelected IsNot Nothing Then
                DeleteItem()
            End If
            If e.KeyCode = Keys.Insert AndAlso btnNew.Enabled AndAlso btnNew.Visible Then
                NewItem()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub dgvBrowse_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvBrowse.SelectionChanged
        EnableButtons()
    End Sub

    Private Sub CreateContactToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateContactToolStripMenuItem.Click
        CreateContact()
    End Sub

    Private Sub mnuOnlyDisplayWebUsersAssignedToSecurityTemplate_Click(sender As System.Object, e As System.EventArgs) Handles mnuOnlyDisplayWebUsersAssignedToSecurityTemplate.Click
        ' Only the setting changes here. The grid is not refilled, so the new option applies on
        ' the next FillList.
        mnuOnlyDisplayWebUsersAssignedToSecurityTemplate.Checked = Not mnuOnlyDisplayWebUsersAssignedToSecurityTemplate.Checked
        Variables.TELLERAUser.OnlyDisplayWebUsersAssignedToSecurityTemplate = mnuOnlyDisplayWebUsersAssignedToSecurityTemplate.Checked
    End Sub

    Private Sub btnCount_Click(sender As Object, e As EventArgs) Handles btnCount.Click
        SetWebUserCount()
    End Sub

#End Region

#Region " Private Functions & Subroutines "

    ''' <summary>
    ''' Sets up the combos and options first, then loads the initial list, and only then finds out
    ''' whether search text will be required. Any failure goes to ErrorHandler and skips the rest of
    ''' the setup.
    ''' </summary>
    Private Sub FillForm()
        Try
            btnCount.Visible = True
            Dim dvBrowse As DataView
            Dim strFind As String

            dgvBrowse.DateFormat = Variables.TELLERAUser.FormatDateTimeShort

            ' Display user count with limit
            lblWebUsersInUse.Text = "Users In Use: " & TELLERA.Common.Functions.GetWebUserCount()
            lblWebUserLimit.Text = "User License Limit: " & Variables.TELLERASettings.WebUserLimit

            ' Display options
            mnuOptions.ContextMenu = ctxOptions
            ' For any stored cap other than 1000, 5000 or 10000 (for example 0), the menu checks
            ' keep their designer state.
            Select Case Variables.TELLERAUser.WebUserNumberOfRecords
                Case 1000
                    mnu1000.Checked = True
                    mnu5000.Checked = False
                    mnu10000.Checked = False
                Case 5000
                    mnu1000.Checked = False
                    mnu5000.Checked = True
                    mnu10000.Checked = False
                Case 10000
                    mnu1000.Checked = False
                    mnu5000.Checked = False
                    mnu10000.Checked = True
            End Select
            mnuOnlyDisplayWebUsersAssignedToSecurityTemplate.Checked = Variables.TELLERAUser.OnlyDisplayWebUsersAssignedToSecurityTemplate

            ' Make form options groups aware
            lblGroupType.Text = Variables.TELLERASettings.GroupTitleSingular & " Type:"
            CreateGroupToolStripMenuItem.Text = "Create " & Variables.TELLERASettings.GroupTitleSingular
            pnlFilterGroups.Visible = Variables.TELLERASettings.LinkWebUsersToGroups

            ' Set lists
            cboGroupType.DataSource = List.GroupTypes(True, True)
            cboSearchBy.DataSource = LocalList.WebSearchMethods
            cboStatus.DataSource = LocalList.WebUserStatuses(True, True, False, True)
            ' The template view is expected to hold a row with ID -1. It is filtered to that row
            ' so its Description can be relabelled "(all)", and the original filter is then
            ' restored so the combo shows every row.
            dvBrowse = Nothing
            dvBrowse = List.WebTemplates(True)
            strFind = dvBrowse.RowFilter
            dvBrowse.RowFilter = "ID = " & -1
            dvBrowse.Item(0).Item("Description") = "(all)"
            dvBrowse.RowFilter = strFind
            cboWebTemplate.DataSource = dvBrowse
            ' -1 is the "(all)" choice for group type and web template.
            cboGroupType.SelectedValue = -1
            cboSearchBy.SelectedValue = Constants.WebSearchMethod.Name
            cboStatus.SelectedValue = Constants.WebUserStatus.Active
            cboWebTemplate.SelectedValue = -1

            ' Group and city columns mean nothing unless web users are linked to groups, so they
            ' are hidden in that case.
            If Not Variables.TELLERASettings.LinkWebUsersToGroups Then
                dgvBrowse.HiddenColumns.Add(ColumnWebUserBrowse.TELLERAProcessType)
                dgvBrowse.HiddenColumns.Add(ColumnWebUserBrowse.City)
            End If
            ' The initial load skips validation and uses only the status and the record cap, not
            ' the combo values just set.
            FillList(True)
            CheckWebUserLimit()
            Dim dr As DataTableReader
            Dim webUserCount As Integer
            Dim dba As New DataAccessComponent
            ' Counts every web user, ignoring all filters, to set the search-text rule.
            dr = dba.ExecuteReader("SELECT COUNT(WebUserID) AS WebUserCount FROM sWebUser")
            If dr.Read Then
                webUserCount = CInt(dr("WebUserCount"))
            End If
            dr.Close()
            blnSearchTextRequired = webUserCount > 10000
            dr = Nothing
            dba.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each failure throws an exception that the caller's handler reports, which stops the search
    ''' or count before any query runs. The search box gets focus before its check throws.
    ''' </summary>
    Private Sub ValidateFields()
        If cboSearchBy.CheckValueSelected = Constants.EMSIDNothing Then
            Throw New Exception("Search By is required.", Variables.TELLERAException)
        End If

        If cboStatus.CheckValueSelected = Constants.EMSIDNothing Then
            Throw New Exception("Status is required.", Variables.TELLERAException)
        End If

        If cboWebTemplate.CheckValueSelected = Constants.EMSIDNothing Then
            Throw New Exception("Web Template is required.", Variables.TELLERAException)
        End If

        If cboGroupType.CheckValueSelected = Constants.EMSIDNothing Then
            Throw New Exception(Variables.TELLERASettings.GroupTitleSingular & " Type is required.", Variables.TELLERAException)
        End If
        '   Check for a valid search by search text
        If blnSearchTextRequired AndAlso txtSearch.Text = String.Empty Then
            txtSearch.Focus()
            Throw New Exception("Search text is required.", Variables.TELLERAException)
        End If
    End Sub

    Private Sub FillList()
        FillList(False)
    End Sub

    ''' <summary>
    ''' With blnInitialLoad True, it fetches active users with empty name and email patterns.
    ''' Otherwise it validates the filters and builds LIKE patterns: "Sm*th" becomes "Sm%th%", and
    ''' the field not searched gets "%". City is built the same way, so an empty city becomes "%".
    ''' </summary>
    Private Sub FillList(ByVal blnInitialLoad As Boolean)
        Try
            ' WaitCursor here and Cursors.Default in Finally bracket the whole fetch, including
            ' the error paths.
            Cursor = Cursors.WaitCursor
            ' Hides any earlier count result, because it may no longer match the new list.
            lblWebUserCount.Visible = False

            Dim dvBrowse As DataView = Nothing

            If Not blnInitialLoad Then
                ValidateFields()
                Select Case cboSearchBy.SelectedValue
                    Case Constants.WebSearchMethod.Name
                        dvBrowse = List.WebUsers(cboStatus.SelectedValue,
                                                 txtSearch.Text.Replace("*", "%") & "%", "%",
                                                 Variables.TELLERAUser.WebUserNumberOfRecords,
                                                 cboWebTemplate.SelectedValue,
                                                 Variables.TELLERASettings.LinkWebUsersToGroups,
                                                 cboGroupType.SelectedValue, txtCity.Text.Replace("*", "%") & "%")
                    Case Constants.WebSearchMethod.EmailAddress
                        dvBrowse = List.WebUsers(cboStatus.SelectedValue,
                                                 "%", txtSearch.Text.Replace("*", "%") & "%",
                                                 Variables.TELLERAUser.WebUserNumberOfRecords,
                                                 cboWebTemplate.SelectedValue,
                                                 Variables.TELLERASettings.LinkWebUsersToGroups,
                                                 cboGroupType.SelectedValue, txtCity.Text.Replace("*", "%") & "%")
                End Select
            Else
                dvBrowse = List.WebUsers(Constants.WebUserStatus.Active, String.Empty, String.Empty, Variables.TELLERAUser.WebUserNumberOfRecords)
            End If

            ' The template-only option is applied on the client. An existing filter is wrapped in
            ' parentheses so its own OR terms stay grouped, for example "A OR B" becomes "(A OR B)
            ' AND ...".
            If Variables.TELLERAUser.OnlyDisplayWebUsersAssignedToSecurityTemplate Then
                If dvBrowse.RowFilter = String.Empty Then
                    dvBrowse.RowFilter = "[Security Template] Is Not Null AND [Security Template] <> ''"
                Else
                    dvBrowse.RowFilter = "(" & dvBrowse.RowFilter & ") AND [Security Template] Is Not Null AND [Security Template] <> ''"
                End If
            End If

            ' Display hard coded web user max from options menu
            If Variables.TELLERAUser.WebUserNumberOfRecords = 0 Then
                Text = "Everyday Users"
            Else
                Dim strFind As String
                ' The client filter is removed for a moment so that Count gives the number of rows
                ' the query returned. If that equals the cap (1000 rows with a cap of 1000), the
                ' result may be cut off and the title says "(First 1000 Records)"; 999 rows gives
                ' the plain title. The filter is then restored.
                strFind = dvBrowse.RowFilter
                dvBrowse.RowFilter = String.Empty
                If dvBrowse.Count = Variables.TELLERAUser.WebUserNumberOfRecords Then
                    Text = "Everyday Users" & " (First " & CType(Variables.TELLERAUser.WebUserNumberOfRecords, String) & " Records)"
                Else
                    Text = "Everyday Users"
                End If
                dvBrowse.RowFilter = strFind
            End If

            dgvBrowse.DataSource = dvBrowse
            ' The header count uses the grid rows, so it reflects the template-only filter.
            dgvBrowse.Columns(ColumnWebUserBrowse.WebUser).HeaderText = "Everyday Users" & " (" & dgvBrowse.Rows.Count & ")"
            dgvBrowse.Columns(ColumnWebUserBrowse.TELLERAProcessType).HeaderText = Variables.TELLERASettings.GroupTitleSingular
            dgvBrowse.Columns(ColumnWebUserBrowse.ExternalReference).HeaderText = Variables.TELLERASettings.ExternalReferenceTitle
            ' Column widths are auto-sized only when the grid has no saved layout, so a saved
            ' layout is not overwritten.
            If Not dgvBrowse.ColumnsSaved Then
                dgvBrowse.AutoResizeColumn(ColumnWebUserBrowse.WebUser, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBrowse.AutoResizeColumn(ColumnWebUserBrowse.TELLERAProcessType, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvBrowse.AutoResizeColumn(ColumnWebUserBrowse.ExternalReference, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
            EnableButtons()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Copies only the user name and email cells of every grid row, not just the selected ones,
    ''' into a temporary grid. That grid is sent to Excel and then disposed.
    ''' </summary>
    Private Sub ExportWebUsers()
        Try
            '   Copy the contents of the datagrid contents to another datagrid
            '   do not export the ID Number
            Dim dgvList As New Common.Controls.DataGridView
            dgvList.ColumnsVisible = 2
            dgvList.Columns.Add("Web User", "Web User")
            dgvList.Columns.Add("Email Address", "Email Address")

            For Each dgrItem As DataGridViewRow In dgvBrowse.Rows
                dgvList.Rows.Add(dgrItem.Cells("User Name").Value, dgrItem.Cells("Email Address").Value)
            Next

            Common.BaseObjects.Functions.OutputToExcel(dgvList, "Everyday User List")
            dgvList.Dispose()
            dgvList = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub EnableButtons()
        ' Edit and Delete stay enabled when no row is selected. EditItem and DeleteItem check
        ' RowSelected themselves and report the missing selection.
        btnEdit.Enabled = dgvBrowse.Rows.Count > 0 AndAlso dgvBrowse.SelectedRows.Count <= 1
        btnDelete.Enabled = dgvBrowse.Rows.Count > 0 AndAlso dgvBrowse.SelectedRows.Count <= 1
        btnPrint.Enabled = dgvBrowse.Rows.Count > 0
        btnExport.Enabled = dgvBrowse.Rows.Count > 0
        ' Creating a group or contact needs exactly one selected row and DefineEditGroups access.
        CreateGroupToolStripMenuItem.Enabled = dgvBrowse.SelectedRows.Count = 1 AndAlso
                                          Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[DefineEditGroups])
        CreateContactToolStripMenuItem.Enabled = dgvBrowse.SelectedRows.Count = 1 AndAlso
                                           Variables.TELLERAUser.SecurityAccess(Constants.SecurityProcess.[DefineEditGroups])
    End Sub

    ''' <summary>
    ''' The edit dialog gets a new WebUser. On OK, its WebUserID is read after the dialog so that
    ''' the refreshed list can reselect the saved record.
    ''' </summary>
    Private Sub NewItem()
        Try
            Cursor = Cursors.WaitCursor

            Dim objBusinessObject As New WebUser
            Dim frmNewForm As New frmWebUserEdit(objBusinessObject)

            If frmNewForm.ShowDialog(MdiParent) = DialogResult.OK Then
                Dim lngWebUser As Integer = objBusinessObject.WebUserID
                FillList()
                ' Adding a user can reach the licence limit, so New is rechecked after the refill.
                CheckWebUserLimit()
                dgvBrowse.SelectItem(lngWebUser)
            End If

            ' A form shown with ShowDialog is not disposed when it closes, so it is disposed here.
            frmNewForm.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub EditItem()
        Try
            Cursor = Cursors.WaitCursor
            If dgvBrowse.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim objBusinessObject As New WebUser
            Dim dgrList As DataGridViewRow
            dgrList = dgvBrowse.RowSelected
            ' The record key is read from the cell whose index equals dgvBrowse.ColumnsVisible.
            ' The full WebUser is loaded before the dialog opens.
            objBusinessObject.Load(CType(dgrList.Cells(dgvBrowse.ColumnsVisible).Value, Int32))
            Dim frmNewForm As New frmWebUserEdit(objBusinessObject)

            If frmNewForm.ShowDialog(MdiParent) = DialogResult.OK Then
                Dim lngWebUser As Integer = objBusinessObject.WebUserID
                FillList()
                CheckWebUserLimit()
                dgvBrowse.SelectItem(lngWebUser)
            End If

            frmNewForm.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub DeleteItem()
        Try
            Cursor = Cursors.WaitCursor
            If dgvBrowse.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim objBusinessObject As New WebUser
            Dim dgrList As DataGridViewRow
            dgrList = dgvBrowse.RowSelected
            ' The list is refreshed and the limit rechecked only when Delete returns True. A
            ' removed user can bring the count back under the limit and re-enable New.
            If objBusinessObject.Delete(CType(dgrList.Cells(dgvBrowse.ColumnsVisible).Value, Int32)) Then
                FillList()
                CheckWebUserLimit()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub CheckWebUserLimit()
        Try
            ' New is disabled whenever WebUserLimitExceeded returns True. An exception there is
            ' reported and leaves the button as it was.
            btnNew.Enabled = Not (WebUserLimitExceeded())
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Checks the combo texts rather than calling ValidateFields, and the report ignores the record
    ''' cap and the template-only option. The report and its data are set before RunReport, which
    ''' uses them.
    ''' </summary>
    Private Sub PrintWebUserList()
        Try
            Cursor = Cursors.WaitCursor

            If cboSearchBy.Text Is Nothing OrElse cboSearchBy.Text.Length = 0 Then
                Throw New Exception("Search By is required.", Variables.TELLERAException)
            End If

            If cboStatus.Text Is Nothing OrElse cboStatus.Text.Length = 0 Then
                Throw New Exception("Status is required.", Variables.TELLERAException)
            End If

            Report = New rptWebUsers
            Select Case cboSearchBy.SelectedValue
                Case Constants.WebSearchMethod.Name
                    ReportDataSource = ReportData.WebUsers(cboStatus.SelectedValue, Replace(txtSearch.Text, "*", "%") & "%", "%", cboWebTemplate.SelectedValue, Variables.TELLERASettings.LinkWebUsersToGroups, cboGroupType.SelectedValue, txtCity.Text.Replace("*", "%") & "%")
                    ' The report's template data is fetched with the same name and email patterns
                    ' as its main rows, so the two match.
                    CType(Report, rptWebUsers).ProcessTemplates = ReportData.WebUsersWebTemplates(Replace(txtSearch.Text, "*", "%") & "%", "%")
                Case Constants.WebSearchMethod.EmailAddress
                    ReportDataSource = ReportData.WebUsers(cboStatus.SelectedValue, "%", Replace(txtSearch.Text, "*", "%") & "%", cboWebTemplate.SelectedValue, Variables.TELLERASettings.LinkWebUsersToGroups, cboGroupType.SelectedValue, txtCity.Text.Replace("*", "%") & "%")
                    CType(Report, rptWebUsers).ProcessTemplates = ReportData.WebUsersWebTemplates("%", Replace(txtSearch.Text, "*", "%") & "%")
            End Select

            RunReport()
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub PrintWebDelegates()
        PrintWebDelegates(False)
    End Sub

    ''' <summary>
    ''' blnByWebUser is passed inverted as the first argument. In by-user mode, a second view over
    ''' the same table, sorted by DelegateUserName, feeds the report's Delegates while dvDelegates
    ''' stays the main data source.
    ''' </summary>
    Private Sub PrintWebDelegates(ByVal blnByWebUser As Boolean)
        Try
            Dim dvDelegates As DataView = Nothing
            Select Case cboSearchBy.SelectedValue
                Case Constants.WebSearchMethod.Name
                    dvDelegates = ReportData.WebUserDelegates(Not blnByWebUser, cboStatus.SelectedValue, Replace(txtSearch.Text, "*", "%") & "%", "%", cboWebTemplate.SelectedValue, Variables.TELLERASettings.LinkWebUsersToGroups, cboGroupType.SelectedValue, txtCity.Text.Replace("*", "%") & "%")
                Case Constants.WebSearchMethod.EmailAddress
                    dvDelegates = ReportData.WebUserDelegates(Not blnByWebUser, cboStatus.SelectedValue, "%", Replace(txtSearch.Text, "*", "%") & "%", cboWebTemplate.SelectedValue, Variables.TELLERASettings.LinkWebUsersToGroups, cboGroupType.SelectedValue, txtCity.Text.Replace("*", "%") & "%")
            End Select
            ' An empty result stops here with a message, so no empty report is run.
            If dvDelegates.Count = 0 Then
                Throw New Exception("No data to print.", Variables.TELLERAException)
            End If

            If blnByWebUser Then
                Dim dvWebUsers As DataView = New DataView(dvDelegates.Table)
                dvWebUsers.Sort = "DelegateUserName"
                Dim rpt As New rptWebDelegatesByWebUser
                rpt.Delegates = dvWebUsers
                Report = rpt
                ReportDataSource = dvDelegates
            Else
                Dim rpt As New rptWebDelegates()
                ReportDataSource = dvDelegates
                Report = rpt
            End If
            RunReport()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the selected user's full record and passes its name, email, phone, fax and external
    ''' reference to the parent form so it can start a new group. The parent must be a BaseForm for
    ''' the cast to work.
    ''' </summary>
    Private Sub CreateGroup()
        Try
            If dgvBrowse.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim objWebUser As New WebUser
            Dim dgrList As DataGridViewRow
            dgrList = dgvBrowse.RowSelected
            objWebUser.Load(CType(dgrList.Cells(dgvBrowse.ColumnsVisible).Value, Int32))

            ' The cast applies only when the form is an MDI child of a BaseForm.
            CType(MdiParent, Common.BaseObjects.BaseForm).AddNewGroup(objWebUser.UserName, objWebUser.EmailAddress, objWebUser.Phone, objWebUser.Fax, objWebUser.ExternalReference)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Works like CreateGroup but calls AddNewContact on the parent form.
    ''' </summary>
    Private Sub CreateContact()
        Try
            If dgvBrowse.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim objBusinessObject As New WebUser
            Dim dgrList As DataGridViewRow
            dgrList = dgvBrowse.RowSelected
            objBusinessObject.Load(CType(dgrList.Cells(dgvBrowse.ColumnsVisible).Value, Int32))

            CType(MdiParent, Common.BaseObjects.BaseForm).AddNewContact(objBusinessObject.UserName, objBusinessObject.EmailAddress, objBusinessObject.Phone, objBusinessObject.Fax, objBusinessObject.ExternalReference)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Joins the non-empty email cells of all selected rows with ";" and drops the trailing
    ''' separator. Selected values A, blank and B give "A;B;" and then "A;B".
    ''' </summary>
    Private Sub EmailWebUsers()
        Try
            If dgvBrowse.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim strEmailAddresses As String = String.Empty
            Dim dgrItem As DataGridViewRow
            For Each dgrItem In dgvBrowse.SelectedRows
                If Nz(dgrItem.Cells("Email Address").Value, String.Empty) <> String.Empty Then
                    strEmailAddresses &= dgrItem.Cells("Email Address").Value & ";"
                End If
            Next
            strEmailAddresses = strEmailAddresses.TrimEnd(";"c)

            ' If every selected row had a blank email, nothing is opened.
            If strEmailAddresses = String.Empty Then
                Throw New Exception("Valid Email Address(es) required.", Variables.TELLERAException)
            End If
            CType(MdiParent, Common.BaseObjects.BaseForm).OpenEmail(strEmailAddresses)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Asks the server for a count using the same validated filters plus the template-only flag,
    ''' with no record cap. If the result does not have exactly one row, the count stays 0.
    ''' </summary>
    Private Sub SetWebUserCount()
        Try
            Cursor = Cursors.WaitCursor
            Dim dvCount As DataView = Nothing
            Dim intCount As Integer

            ValidateFields()
            Select Case cboSearchBy.SelectedValue
                Case Constants.WebSearchMethod.Name
                    dvCount = List.WebUserCount(cboStatus.SelectedValue, txtSearch.Text.Replace("*", "%") & "%", "%", cboWebTemplate.SelectedValue, Variables.TELLERASettings.LinkWebUsersToGroups, cboGroupType.SelectedValue, txtCity.Text.Replace("*", "%") & "%", Variables.TELLERAUser.OnlyDisplayWebUsersAssignedToSecurityTemplate)
                Case Constants.WebSearchMethod.EmailAddress
                    dvCount = List.WebUserCount(cboStatus.SelectedValue, "%", txtSearch.Text.Replace("*", "%") & "%", cboWebTemplate.SelectedValue, Variables.TELLERASettings.LinkWebUsersToGroups, cboGroupType.SelectedValue, txtCity.Text.Replace("*", "%") & "%", Variables.TELLERAUser.OnlyDisplayWebUsersAssignedToSecurityTemplate)
            End Select

            If dvCount.Count = 1 Then
                ' The value is converted to Integer implicitly when it is assigned.
                intCount = dvCount(0).Item("WebUserCount")
            End If

            ' The format adds thousands separators and keeps a single zero, so 12345 shows "12,345
            ' Users" and 0 shows "0 Users".
            lblWebUserCount.Text = Format(intCount, "###,###,###,##0") & " Users"
            lblWebUserCount.Visible = True
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try

    End Sub

#End Region


End Class
