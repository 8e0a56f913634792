' A dialog for copying preferences from one term to another. On load, FillForm labels the domain
' selectors, picks a starting domain for both combos, fills the source-term grid and the
' target-term grid, and locks the domain selectors for users without Set Terms access. Committing
' a copy domain forces the paste domain to match and refills both grids. OK checks that a row is
' selected in each grid and asks the user to confirm the overwrite. It then runs the copy stored
' procedure and closes with DialogResult OK only if the procedure succeeds.
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions

Public Class frmTermCopyPreferences

#Region "Private Events"

    Private Sub frmTermCopyPreferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        FillForm()

    End Sub

    ''' <summary>
    ''' Runs for both committed and validated selections, so keyboard and mouse changes both keep
    ''' the two grids in step with the chosen domain.
    ''' </summary>
    Private Sub cboCopyDomain_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboCopyDomain.SelectedValueValidated, cboCopyDomain.SelectionChangeCommitted

        Try

            ' An empty selection falls back to the first domain, so the term queries below always
            ' get a domain value.
            If cboCopyDomain.CheckValueSelected() = Constants.EMSIDNothing Then ' if nothing is selected after clicking in the combo 
                cboCopyDomain.SelectedIndex = 0
            End If

            ' The paste domain always follows the copy domain here, so any separate paste-domain
            ' choice is replaced whenever the copy domain changes.
            cboPasteDomain.SelectedValue = cboCopyDomain.SelectedValue
            FillListCopyTerms()
            FillListPasteTerms()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally


        End Try

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Close()

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        CopyPreferences()

    End Sub

#End Region

#Region "Private Methods"

    Private Sub FillForm()

        Try

            lblCopyDomain.Text = Variables.TELLERASettings.DomainTitleSingular & ":"
            lblPasteDomain.Text = Variables.TELLERASettings.DomainTitleSingular & ":"

            dgvCopyTerm.DateFormat = Variables.TELLERAUser.FormatDateShort
            dgvPasteTerm.DateFormat = Variables.TELLERAUser.FormatDateShort

            cboCopyDomain.DataSource = List.CampusDomains(False)
            cboPasteDomain.DataSource = List.CampusDomains(False)

            ' setup the domain combo so it shows current domain
            If Variables.TELLERAUser.Type = UserType.System Then
                cboCopyDomain.SelectedValue = Variables.TELLERAUser.DefaultDomainID
                cboPasteDomain.SelectedValue = Variables.TELLERAUser.DefaultDomainID
            ElseIf Variables.TELLERAUser.DomainID <> 0 Then
                cboCopyDomain.SelectedValue = Variables.TELLERAUser.DomainID
                cboPasteDomain.SelectedValue = Variables.TELLERAUser.DomainID
            Else
                cboCopyDomain.SelectedIndex = 0
                cboPasteDomain.SelectedIndex = 0
            End If

            FillListCopyTerms()
            FillListPasteTerms()

            ' Disable the domain selectors if the user doesn't have admin permission
            ' for Set Terms.
            If Variables.TELLERAUser.Type <> UserType.System AndAlso
                    Not Variables.TELLERAUser.SecurityAccess(SecurityProcess.SetTerms) Then
                lblCopyDomain.Enabled = False
                cboCopyDomain.Enabled = False
                lblPasteDomain.Enabled = False
                cboPasteDomain.Enabled = False
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        Finally


        End Try

    End Sub

    Private Sub FillListCopyTerms()

        Try

            Cursor = Cursors.WaitCursor

            Dim oDataView As DataView = List.CampusTerms(cboCopyDomain.SelectedValue, _
                                                     False, True, True, False, _
                                                     -9999, _
                                                     Variables.TELLERAUser.Type, _
                                                     Variables.TELLERAUser.AcademicType)

            ' The brackets are needed because the column name contains a space. Terms sharing a
            ' start date are ordered by description.
            oDataView.Sort = "[Start Date], Description"

            dgvCopyTerm.DataSource = oDataView
            ' The header shows the bound row count, so 12 terms display as "Term Code (12)".
            dgvCopyTerm.Columns(0).HeaderText = "Term Code (" & dgvCopyTerm.Rows.Count & ")"

            ' Set the column width only if it is not a saved grid
            If Not dgvCopyTerm.ColumnsSaved Then
                dgvCopyTerm.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub FillListPasteTerms()

        Try

            Cursor = Cursors.WaitCursor

            Dim oDataView As DataView = List.CampusTerms(cboPasteDomain.SelectedValue, _
                                                     False, True, True, False, _
                                                     -9999, _
                                                     Variables.TELLERAUser.Type, _
                                                     Variables.TELLERAUser.AcademicType)

            ' The target list keeps only terms whose SetPreferences is nonzero.
            If oDataView.RowFilter = String.Empty Then
                oDataView.RowFilter = "SetPreferences <> 0"
            Else
                ' The existing filter is wrapped in parentheses so AND cannot split it: "A OR B"
                ' becomes "(A OR B) AND SetPreferences <> 0" rather than letting A alone pass.
                oDataView.RowFilter = "(" & oDataView.RowFilter & ") AND SetPreferences <> 0"
            End If

            oDataView.Sort = "[Start Date], Description"

            dgvPasteTerm.DataSource = oDataView
            dgvPasteTerm.Columns(0).HeaderText = "Term Code (" & dgvPasteTerm.Rows.Count & ")"

            If Not dgvPasteTerm.ColumnsSaved Then
                dgvPasteTerm.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Cursor = Cursors.Default

        End Try

    End Sub

    Private Sub CopyPreferences()

        Try

            ' Focus moves to the grid that lacks a selection before the exception is raised, so
            ' the user sees where to pick a row once ErrorHandler reports it.
            If dgvCopyTerm.RowSelected Is Nothing Then
                dgvCopyTerm.Focus()
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            If dgvPasteTerm.RowSelected Is Nothing Then
                dgvPasteTerm.Focus()
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            ' Answering No leaves the form open with nothing changed, and the outer Finally still
            ' resets the cursor.
            If MessageBox.Show("Copying Preferences will overwrite any existing Preferences. Is it OK to continue?", "Copy Preferences", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then Return

            Cursor = Cursors.WaitCursor

            Dim oDAC As New DataAccessComponent()

            Dim cmd As SqlClient.SqlParameterCollection = oDAC.ParameterCollection()

            ' The term ID is read from the cell indexed by ColumnsVisible in the selected row, not
            ' from a visible column.
            cmd.Add("@CopyDomainTermID", SqlDbType.Int).Value = dgvCopyTerm.RowSelected.Cells(dgvCopyTerm.ColumnsVisible).Value
            cmd.Add("@PasteDomainTermID", SqlDbType.Int).Value = dgvPasteTerm.RowSelected.Cells(dgvPasteTerm.ColumnsVisible).Value
            cmd.Add("@MatchingInstructorsOnly", SqlDbType.Bit).Value = chkMatchingInstructorsOnly.Checked

            ' The inner Finally disposes the data access component even when the procedure fails.
            ' The exception then reaches the outer Catch, so the form stays open and DialogResult
            ' is not set.
            Try
                oDAC.Execute("tellera_CAM_CopyTermPreferences", cmd)
            Finally
                oDAC.Dispose()
            End Try
            cmd = Nothing

            ' DialogResult is set to OK only after the procedure returns without error, so callers
            ' can tell a completed copy from a cancel.
            DialogResult = Windows.Forms.DialogResult.OK

            Close()

        Catch ex As Exception

            ErrorHandler(ex)

        Finally

            Cursor = Cursors.Default

        End Try

    End Sub

#End Region

End Class
