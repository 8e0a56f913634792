Imports System.Data.SqlClient
Imports TELLERA.Common.Globals

Public Class frmReportSetupMemorized

    '*****************************************************************************************
    '
    ' This form Browses, Edits and Deletes Memorized Report Setups.
    '
    '*****************************************************************************************


#Region "Local Variables"

    ''' <summary>
    ''' This is set to True after any confirmed edit or delete, so the caller knows to refresh.
    ''' </summary>
    Private blnDataChanged As Boolean
    Private dvwMemorizedReports As DataView
    Private strFilter As String
    ''' <summary>
    ''' -1 means the all-users mode. Any other value limits the list to that user's setups.
    ''' </summary>
    Private intUserID As Integer = -1
#End Region

#Region "Local Properties"

    Public ReadOnly Property DataChanged() As Boolean
        Get
            Return blnDataChanged
        End Get
    End Property

    ''' <summary>
    ''' This must be set before Load when UserID is set, because FillForm and SetListBox use it
    ''' directly.
    ''' </summary>
    Public WriteOnly Property MemorizedReports() As DataView
        Set(ByVal Value As DataView)
            dvwMemorizedReports = Value
        End Set
    End Property

    Public WriteOnly Property UserID() As Integer
        Set(ByVal Value As Integer)
            intUserID = Value
        End Set
    End Property

#End Region

#Region "Function Procedures"

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'Purpose: This closes the Report Setup Memorized form when the user clicks the close button.
        Me.Close()
    End Sub

    Private Sub frmReportSetupMemorized_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Purpose: This procedure fills the form with data.

        FillForm()

    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        'Purpose: This executes the Delete Memorized Report Setup procedure when the user clicks the Delete button.
        Delete()
    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, dgvReportSetups.DoubleClick
        'Purpose: This executes the Edit Memorized Report Setup procedure when the user clicks the Edit button or
        '         double-clicks in the list box.
        EditReportSetup()
    End Sub

    Private Sub dgvReportSetups_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvReportSetups.SelectionChanged
        'Purpose: The this procedure disables the Edit button when the user selects more than one Memorized
        '         Report Setup.
        Try
            ' Edit acts only on RowSelected, a single row, so it is turned off for
            ' multi-selection. Delete still works on all selected rows.
            If dgvReportSetups.SelectedRows.Count > 1 Then
                btnEdit.Enabled = False
            Else
                btnEdit.Enabled = True
            End If
        Catch ex As Exception
            'Error - Function: Selection Changed
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboReportType_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboReportType.SelectionChangeCommitted, cboReportType.SelectedValueValidated
        'Purpose: This checks the Report Type dropdown list for a selection of (New Value) and executes the appropriate
        '         procedure.
        Try
            'New processes - If the user clicked <ADD NEW> from the dropdown list, change the selection to <BROWSE>.
            If cboReportType.CheckValueSelected = Constants.EMSIDNothing Then
                ' Turn the add-new choice back into a plain selection, so nothing is created from
                ' this screen.
                cboReportType.SelectedValue = 0
            End If

            'Reset the Memorized Report Setup list.
            SetListBox()

        Catch ex As Exception
            'Error - Function: Filter Select Changed
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#Region "Form Specific Procedures"

    Private Sub Delete()
        'Purpose: This procedure deletes a Memorized Report Setup from the Memorized Report Setup table.

        Dim dac As DataAccessComponent = Nothing
        Dim prmParameters As SqlParameterCollection
        Dim strWarning As String
        Dim dtrReader As DataTableReader = Nothing

        Try
            'Create the Data Access Component object
            dac = New DataAccessComponent

            'Create the parameter collection
            prmParameters = dac.ParameterCollection()

            'Don't let the user delete unless something is highlighted.
            If dgvReportSetups.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'If the logged on user is NOT the administrator and the user is attempting to delete a report setup
            'created by another user, throw an error.
            If Not TELLERAUser.Type = Constants.UserType.Administrator Then
                For Each drv As DataGridViewRow In dgvReportSetups.SelectedRows
                    ' In the per-user layout column 4 holds the owner's user ID. One row owned by
                    ' someone else aborts the whole delete before anything is removed.
                    If drv.Cells(4).Value <> intUserID Then
                        Throw New Exception("Deletion of Report Setups created by another user is not allowed.", TELLERAException)
                    End If
                Next
            End If

            'Ask if user really wants to delete
            strWarning = "Are you sure you wish to delete the selected Saved Report Setups?"

            Dim lstReportSetupIDs As New List(Of Integer)
            For Each drv As DataGridViewRow In dgvReportSetups.SelectedRows
                If intUserID = -1 Then
                    lstReportSetupIDs.Add(CInt(drv.Cells(4).Value))
                Else
                    lstReportSetupIDs.Add(CInt(drv.Cells(3).Value))
                End If
            Next
            ' All selected IDs go in one XML parameter, so a single call decides whether the
            ' stronger warning is shown. If no row comes back, the plain warning stays.
            prmParameters.Add("@MemorizedSetupsList", SqlDbType.Xml).Value = Common.Functions.GetIDsXML(lstReportSetupIDs, "MemorizedSetups")
            dtrReader = dac.ExecuteReader("tellera_RPT_AutomatedReportsTiedToMemorizedSetups", prmParameters)
            If dtrReader.Read Then
                If dtrReader("AutomatedReportsExist") > 0 Then
                    strWarning = "Automated Reports tied to any of these Saved Report Setups will also be deleted.  Is it OK to delete these Saved Report Setups?"
                End If
            End If


            ' The default button is No, so pressing Enter does not delete.
            If MessageBox.Show(strWarning, "Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then

                'Delete
                For Each drv As DataGridViewRow In dgvReportSetups.SelectedRows
                    If intUserID = -1 Then
                        dac.Execute("DELETE FROM tblReportSetup WHERE tblReportSetup.ID = " & CInt(drv.Cells(4).Value))
                    Else
                        dac.Execute("DELETE FROM tblReportSetup WHERE tblReportSetup.ID = " & CInt(drv.Cells(3).Value))
                        ' Only in per-user mode, remove the row from the caller's view as well, so
                        ' the caller's data matches the table. AcceptChanges drops the row rather
                        ' than leaving it pending. The filter changed here is put back by
                        ' SetListBox.
                        dvwMemorizedReports.RowFilter = "ID = " & drv.Cells(3).Value
                        If dvwMemorizedReports.Count > 0 Then
                            dvwMemorizedReports(0).Delete()
                            dvwMemorizedReports.Table.AcceptChanges()
                        End If
                    End If
                Next
                'Reset the Memorized Report Setup list.
                SetListBox()
                blnDataChanged = True
            End If

            ' The form closes once no rows remain, including when nothing was deleted because the
            ' list was already empty.
            If dgvReportSetups.Rows.Count = 0 Then
                Me.Close()
            End If

        Catch ex As Exception
            'Error - Function: Delete
            Globals.Functions.ErrorHandler(ex)
        Finally
            If dtrReader IsNot Nothing Then dtrReader.Dispose()
            If dac IsNot Nothing Then dac.Dispose()
        End Try

    End Sub

    Private Sub EditReportSetup()
        'Purpose: This procedure starts the Edit Memorized Report Setup process.
        Dim frmReportSetupMemorize As frmReportSetupMemorize = Nothing
        Dim dac As DataAccessComponent = Nothing
        Dim drvMemorizedReport As DataRowView
        Try

            If dgvReportSetups.SelectedRows.Count = 0 Then
                MessageBox.Show("Select (highlight) an item from the list.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

            'If the logged on user is NOT the administrator and the user is attempting to edit a report setup
            'created by another user, throw an error.
            If Not TELLERAUser.Type = Constants.UserType.Administrator Then
                If dgvReportSetups.RowSelected.Cells(4).Value <> intUserID Then
                    Throw New Exception("Editing Report Setups created by another user is not allowed.", TELLERAException)
                End If
            End If

            'Create a Report Setup Memorized Update form object
            frmReportSetupMemorize = New frmReportSetupMemorize(dgvReportSetups.DataSource)
            If intUserID = -1 Then
                frmReportSetupMemorize.Description = dgvReportSetups.RowSelected.Cells(1).Value
                frmReportSetupMemorize.PublicRecord = dgvReportSetups.RowSelected.Cells(6).Value
                frmReportSetupMemorize.ID = dgvReportSetups.RowSelected.Cells(4).Value
                frmReportSetupMemorize.UserID = dgvReportSetups.RowSelected.Cells(5).Value
                frmReportSetupMemorize.ShowOwner = True
            Else
                frmReportSetupMemorize.Description = dgvReportSetups.RowSelected.Cells(0).Value
                frmReportSetupMemorize.PublicRecord = dgvReportSetups.RowSelected.Cells(5).Value
                frmReportSetupMemorize.ID = dgvReportSetups.RowSelected.Cells(3).Value
            End If

            'Show frmReportSetupMemorize.
            If frmReportSetupMemorize.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then

                'Create the Data Access Component object
                dac = New DataAccessComponent

                'Update the description and Public Record properties for
                If intUserID = -1 Then
                    ' Single quotes are doubled to keep the description inside the N'...' Unicode
                    ' literal. Only the all-users mode also writes the owner chosen on the edit
                    ' form.
                    dac.Execute("UPDATE tblReportSetup SET Description = N'" & frmReportSetupMemorize.Description.Replace("'", "''") & "', PublicRecord = " & CInt(frmReportSetupMemorize.PublicRecord) & ", UserID = " & frmReportSetupMemorize.UserID & " WHERE ID = " & CInt(dgvReportSetups.RowSelected.Cells(4).Value))
                Else
                    dac.Execute("UPDATE tblReportSetup SET Description = N'" & frmReportSetupMemorize.Description.Replace("'", "''") & "', PublicRecord = " & CInt(frmReportSetupMemorize.PublicRecord) & " WHERE ID = " & CInt(dgvReportSetups.RowSelected.Cells(3).Value))
                End If

                ' Only the per-user view is patched by hand, because the all-users mode re-queries
                ' in SetListBox.
                If intUserID <> -1 Then
                    dvwMemorizedReports.RowFilter = "ID = " & dgvReportSetups.RowSelected.Cells(3).Value
                    If dvwMemorizedReports.Count > 0 Then
                        drvMemorizedReport = dvwMemorizedReports.Item(0)
                        drvMemorizedReport.Item("Description") = frmReportSetupMemorize.Description
                        drvMemorizedReport.Item("PublicRecord") = frmReportSetupMemorize.PublicRecord
                        If frmReportSetupMemorize.PublicRecord = True Then
                            ' The display column holds "Yes" or an empty string, not a boolean.
                            drvMemorizedReport.Item("Available To All Users") = "Yes"
                        Else
                            drvMemorizedReport.Item("Available To All Users") = ""
                        End If
                        dvwMemorizedReports.Table.AcceptChanges()
                    End If
                End If

                'Reload the listbox
                SetListBox()

                'Hilight the description that has been edited.
                dgvReportSetups.SelectItem(frmReportSetupMemorize.ID)
                blnDataChanged = True
            End If

        Catch ex As Exception
            'Error - Function: Edit Memorized Report Setup
            Globals.Functions.ErrorHandler(ex)
        Finally
            If dac IsNot Nothing Then dac.Dispose()
            If frmReportSetupMemorize IsNot Nothing Then frmReportSetupMemorize.Dispose()
        End Try

    End Sub

    Private Sub FillForm()
        'Purpose: This procedure fills the Filter and ListBox.
        Dim reportTypes As List(Of Constants.ReportType)
        Dim dvwReports As DataView, strRowFilter As String
        Try
            'If Memorized Report Setups are being mantained as the administrator then list everyone's reports and enable the filter option and listbox
            If intUserID = -1 Then 'Browse - Not the Administrator
                pnlFilter.Visible = True
                dgvReportSetups.ColumnsVisible = 4
                'Load the Memorized Report Setups
                dvwMemorizedReports = MemorizedSetups()

                reportTypes = New List(Of Constants.ReportType)
                For Each row As DataRowView In dvwMemorizedReports
                    ' Collect each report type only once, so the dropdown offers only types that
                    ' have setups.
                    If Not reportTypes.Contains(CType(row("ReportID"), Constants.ReportType)) Then
                        reportTypes.Add(CType(row("ReportID"), Constants.ReportType))
                    End If
                Next

                dvwReports = LocalList.ReportTypes
                If dvwMemorizedReports.Count = 0 Then
                    ' With no setups, the IN list would be empty and invalid, so this filter is
                    ' used instead.
                    strRowFilter = "ID = " + CStr(-9999)
                Else
                    strRowFilter = "ID IN ("
                    For Each rt As Constants.ReportType In reportTypes
                        strRowFilter = strRowFilter & CStr(rt) & ","
                    Next rt
                    ' Drop the trailing comma left by the loop.
                    strRowFilter = strRowFilter.TrimEnd(CChar(",")) & ")"
                End If
                strRowFilter = strRowFilter & " OR ID = " + CStr(0)
                dvwReports.RowFilter = strRowFilter

                cboReportType.DataSource = dvwReports
                cboReportType.SelectedValue = 0
            Else
                ' In per-user mode, the caller's own filter becomes the base that SetListBox
                ' restores each time.
                strFilter = dvwMemorizedReports.RowFilter
            End If

            'Set the List Box based on filtered data
            SetListBox()

        Catch ex As Exception
            'Error - Function: Fill Form
            Globals.Functions.ErrorHandler(ex)
        End Try

    End Sub

    Private Function MemorizedSetups() As DataView
        'Purpose: This function gets the data for Memorized Report Setups.
        Dim dac As DataAccessComponent
        Dim prmParameters As SqlParameterCollection
        Dim dvwSetups As DataView

        dac = New DataAccessComponent
        prmParameters = dac.ParameterCollection()
        prmParameters.Add("@UserID", SqlDbType.Int).Value = intUserID
        dvwSetups = dac.Retrieve("tellera_RPT_MemorizedSetups", prmParameters)
        dvwSetups.RowFilter = "ID <> 0"
        If intUserID = -1 Then
            For Each row As DataRowView In dvwSetups
                row("Report") = Globals.Functions.GetReportType(CType(row("ReportID"), Constants.ReportType))
            Next
            strFilter = dvwSetups.RowFilter
        End If

        dac.Dispose()
        dac = Nothing
        prmParameters = Nothing

        Return dvwSetups

    End Function


    Private Sub SetListBox()
        'Purpose: This procedure fills the ListBox based on the row filter.
        '         It also sorts the data base on the Report Filter dropdown and column type selected.
        Dim dvwSetups As DataView

        dvwMemorizedReports.RowFilter = strFilter
        If intUserID = -1 Then
            ' The all-users mode reloads from the database on every refresh, so it needs no local
            ' bookkeeping after an edit or delete.
            dvwMemorizedReports = MemorizedSetups()
            'Filter the data
            If cboReportType.SelectedValue <> 0 Then
                If dvwMemorizedReports.RowFilter = String.Empty Then
                    dvwMemorizedReports.RowFilter = "ReportID = " & cboReportType.SelectedValue
                Else
                    dvwMemorizedReports.RowFilter &= " AND ReportID = " & cboReportType.SelectedValue
                End If
            End If
        Else
            If Not TELLERAUser.SecurityAccess(Constants.SecurityProcess.[DefinePublicMemorizedReportSetups]) = True Then
                ' This appends with AND, so in per-user mode the view handed in through
                ' MemorizedReports must already carry a row filter.
                dvwMemorizedReports.RowFilter &= " AND PublicRecord = 0"
            End If
        End If

        ' The grid is bound to a copy of the table, so sorting or changes in the grid never reach
        ' the caller's view. The sort and filter are copied across by hand because a new view
        ' starts with neither.
        dvwSetups = New DataView(dvwMemorizedReports.Table.Copy)
        dvwSetups.Sort = dvwMemorizedReports.Sort
        dvwSetups.RowFilter = dvwMemorizedReports.RowFilter

        dgvReportSetups.DataSource = dvwSetups
        ' The header shows the visible row count, for example "Saved Report Setups (12)".
        dgvReportSetups.Columns(0).HeaderText = "Saved Report Setups (" & dgvReportSetups.Rows.Count & ")"
        'Fit Columns to their content
        If dgvReportSetups.ColumnsSaved = False Then dgvReportSetups.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)


        'Reset the old Row Filter
        dvwMemorizedReports.RowFilter = strFilter

    End Sub

#End Region

End Class
