' Loads term records from the campus web service, passes them as XML to a stored procedure that
' matches them against the local database, and shows the returned rows in a grid that can be
' filtered by status. The cached view dvwItems is shared by every method. SetItems fills it on
' first use and binds a filtered copy to the grid. The ignore, include and unsync actions edit its
' rows in place and then call SetItems to refresh. UpdateItems sends the whole table back to the
' database and reloads it from the service.
Imports TELLERA.Common
Imports TELLERA.Common.Globals

Public Class frmSyncTerms
    Inherits Campus.frmSyncBase


    ''' <summary>
    ''' Cached result of Terms. It is Nothing until the first SetItems call, and its RowFilter is
    ''' changed by the row-editing actions.
    ''' </summary>
    Private dvwItems As DataView


#Region " Private Methods "

    ''' <summary>
    ''' Authenticates against the campus service, fetches its terms and returns the rows produced by
    ''' the import procedure. Exceptions reach the caller, but the service proxy and the data
    ''' component are disposed in every case.
    ''' </summary>
    Private Function Terms() As DataView
        Dim campusWebService As New TELLERA.Common.TELLERACampusWebService.TelleraCampusService
        Dim token As String
        Dim dsTerms As DataSet
        Dim oldParameters As System.Data.SqlClient.SqlParameterCollection
        Dim dmod As DataAccessComponent = Nothing

        Try
        campusWebService.Url = Variables.TELLERASettings.CampusWebServiceURL

        ' Users logged in by network identity authenticate by network ID; all others send their
        ' user name and decrypted password.
        If Variables.TELLERAUser.IALoggedIn Then
            token = Globals.Functions.GetPublicToken(campusWebService.AuthenticateNetworkUser(Variables.TELLERAUser.NetworkID))
        Else
            'Authenticate user and get security token.
            token = Globals.Functions.GetPublicToken(campusWebService.AuthenticateUser(Variables.TELLERAUser.UserName, Common.Functions.Decrypt(Variables.TELLERAUser.Password)))
        End If
        dsTerms = campusWebService.GetTerms(token)

        Dim column As DataColumn
        ' Attribute mapping makes GetXml write each row as one element with its column values as
        ' attributes, which is the shape sent in @TermList.
        For Each column In dsTerms.Tables(0).Columns
            column.ColumnMapping = MappingType.Attribute
        Next

        dmod = New DataAccessComponent
        oldParameters = dmod.ParameterCollection
        oldParameters.Add("@TermList", SqlDbType.Xml).Value = dsTerms.GetXml

        Terms = dmod.Retrieve("tellera_CAM_ImportSISTerms", oldParameters)
        Finally
            campusWebService.Dispose()
            If dmod IsNot Nothing Then dmod.Dispose()
        End Try

    End Function

#End Region


#Region " Class Overrides "

    Protected Overrides Sub SetItems()

        Dim dvwStatus As DataView

        Try
            ' Only the first call fetches from the service. Later calls reuse the cached table, so
            ' status edits made by the actions survive a refresh. UpdateItems forces a fresh fetch
            ' by reassigning dvwItems before calling this method.
            If dvwItems Is Nothing Then
                dvwItems = Terms()
            End If

            ' The grid binds a separate view over a copy of the cached table, keeping the cached
            ' view's sort. Filtering this copy leaves the cached view unchanged.
            dvwStatus = New DataView(dvwItems.Table.Copy())
            dvwStatus.Sort = dvwItems.Sort

            ' A value of -1 shows all rows and -2 shows every row not Synchronized. Any other
            ' value filters on the combo's displayed text, so choosing "Ignored" gives "Status =
            ' 'Ignored'".
            If cboStatus.SelectedValue = -1 Then
                dvwStatus.RowFilter = String.Empty
            ElseIf cboStatus.SelectedValue = -2 Then
                dvwStatus.RowFilter = "Status <> 'Synchronized'"
            Else
                dvwStatus.RowFilter = "Status = '" & cboStatus.Text & "'"
            End If

            dgvItems.DataSource = dvwStatus

            ' The header counts the rows left after filtering, for example "Status (12)".
            dgvItems.Columns(0).HeaderText = "Status (" & CStr(dgvItems.RowCount) & ")"
            dgvItems.Columns(1).HeaderText = "Term Code"
            dgvItems.Columns(2).HeaderText = "Term"

            ' Columns are auto-sized only when no saved layout exists, so saved widths are kept.
            If Not dgvItems.ColumnsSaved Then
                dgvItems.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch excWebService As System.Web.Services.Protocols.SoapException
            Globals.Functions.ErrorHandler(excWebService, False)
            MessageBox.Show("TELLERA Campus Web Service error. See Event Log for details.", "SOAP Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True
        Catch excNetWebservice As Net.WebException
            Globals.Functions.ErrorHandler(excNetWebservice, False)
            MessageBox.Show("Unable to connect to TELLERA Campus Web Service. Verify the web service URL.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True
        Catch exc As Exception
            Globals.Functions.ErrorHandler(exc)
        End Try


    End Sub

    ''' <summary>
    ''' Marks each selected row as excluded from import with Ignored status, in the cached table
    ''' only. Nothing is written to the database until UpdateItems runs.
    ''' </summary>
    Protected Overrides Sub DoNotImportItems()
        Dim row As DataGridViewRow
        Dim drw As DataRowView

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            'Set Items to Ignored in DataView.
            For Each row In dgvItems.SelectedRows
                ' The row's ID is read from the cell at index ColumnsVisible. Filtering the cached
                ' view to that ID leaves the matching row at position 0. The filter stays set
                ' afterwards, which does not affect the grid because SetItems binds its own view.
                dvwItems.RowFilter = "ID = " & row.Cells(dgvItems.ColumnsVisible).Value
                drw = dvwItems(0)
                drw("ExcludeFromImport") = 1
                drw("Status") = Globals.Functions.GetCampusStatus(Constants.CampusStatus.Ignored)
            Next

            ' Committing the edits makes them part of the table that later copies in SetItems and
            ' UpdateItems carry.
            dvwItems.Table.AcceptChanges()

            ' Refresh dgv with new status.
            SetItems()

        Catch exc As Exception
            Globals.Functions.ErrorHandler(exc)
        End Try


    End Sub

    ''' <summary>
    ''' The reverse of DoNotImportItems: it clears the exclusion flag and marks each selected row as
    ''' a new entry to import.
    ''' </summary>
    Protected Overrides Sub BuildNewItems()

        Dim row As DataGridViewRow
        Dim drw As DataRowView

        Try

            If dgvItems.RowSelected Is Nothing Then
                throw new Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If
            
            'Include selected rows the are ignored or sync problem to be New.
            For Each row In dgvItems.SelectedRows
                dvwItems.RowFilter = "ID = " & row.Cells(dgvItems.ColumnsVisible).Value
                drw = dvwItems(0)
                drw("ExcludeFromImport") = 0
                drw("Status") = Globals.Functions.GetCampusStatus(Constants.CampusStatus.NewEntry)
            Next

            dvwItems.Table.AcceptChanges()

            ' Refresh dgv with new status.
            SetItems()

        Catch exc As Exception
            Globals.Functions.ErrorHandler(exc)
        End Try

    End Sub

    ''' <summary>
    ''' Sends the full cached table, including the flags set by the actions, to the update procedure
    ''' along with the user's name. It then refetches the terms so the grid shows the database's new
    ''' state.
    ''' </summary>
    Protected Overrides Sub UpdateItems()

        Dim dsTerms As DataSet
        Dim dtbTerms As DataTable
        Dim oldParameters As System.Data.SqlClient.SqlParameterCollection
        Dim dmod As DataAccessComponent = Nothing

        Try

            dsTerms = New DataSet("Terms")
            ' Copying gives a table with no owning DataSet, so it can be added to dsTerms without
            ' detaching the cached table.
            dtbTerms = dvwItems.Table.Copy
            dmod = New DataAccessComponent
            oldParameters = dmod.ParameterCollection

            Dim column As DataColumn
            For Each column In dtbTerms.Columns
                column.ColumnMapping = MappingType.Attribute
            Next

            dsTerms.Tables.Add(dtbTerms)
            oldParameters.Add("@TermList", SqlDbType.Xml).Value = dsTerms.GetXml
            oldParameters.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            dmod.Execute("tellera_CAM_UpdateTerms", oldParameters)

            ' The explicit dispose is followed by setting dmod to Nothing, so the Finally block
            ' does not dispose it a second time.
            dmod.Dispose()
            dmod = Nothing
            oldParameters = Nothing
            dtbTerms.Dispose()
            dtbTerms = Nothing
            dsTerms.Dispose()
            dsTerms = Nothing

            'Reload terms.
            dvwItems = Terms()
            ' dvwItems has already been replaced, so SetItems binds the fresh rows rather than
            ' fetching again.
            SetItems()

            MessageBox.Show("Terms successfully processed.", "Process", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch exc As Exception
            Globals.Functions.ErrorHandler(exc)
        Finally
            If dmod IsNot Nothing Then dmod.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' Builds an XML list of the selected IDs and asks the database whether unsyncing them is
    ''' allowed. If it is, selected rows that are Synchronized or Ignored are flagged Unsync; rows
    ''' with any other status are left unchanged.
    ''' </summary>
    Protected Overrides Sub UnsyncItems()

        Dim dsTerms As DataSet
        Dim dtbTerms As DataTable
        Dim drwItems As DataRow
        Dim oldParameters As System.Data.SqlClient.SqlParameterCollection
        Dim dmod As DataAccessComponent = Nothing
        Dim blnUnsync As Boolean
        Dim rdr As DataTableReader
        Dim row As DataGridViewRow
        Dim drw As DataRowView

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            dsTerms = New DataSet("Terms")
            dtbTerms = dsTerms.Tables.Add("Data")
            dmod = New DataAccessComponent
            oldParameters = dmod.ParameterCollection

            dtbTerms.Columns.Add("ID", Type.GetType("System.String"))

            Dim column As DataColumn
            For Each column In dtbTerms.Columns
                column.ColumnMapping = MappingType.Attribute
            Next

            For Each row In dgvItems.SelectedRows
                drwItems = dtbTerms.NewRow
                drwItems("ID") = row.Cells("ID").Value
                dtbTerms.Rows.Add(drwItems)
            Next

            'Check if unsync willl delete Terms with existing Courses.
            oldParameters.Add("@TermList", SqlDbType.Xml).Value = dsTerms.GetXml
            rdr = dmod.ExecuteReader("tellera_CAM_UnsyncTermsCheck", oldParameters)

            If rdr.Read Then
                ' If the check returns no row, blnUnsync stays False and the unsync is refused.
                blnUnsync = rdr("Unsync")
            End If
            rdr.Close()
            rdr = Nothing


            dmod.Dispose()
            dmod = Nothing
            oldParameters = Nothing
            dtbTerms.Dispose()
            dtbTerms = Nothing
            dsTerms.Dispose()
            dsTerms = Nothing

            ' The refusal is thrown before any row is edited, so a rejected request leaves the
            ' cached table unchanged.
            If Not blnUnsync Then
                Throw New Exception("Cannot Unsync. One or more selected Terms are being used by existing Courses.", Variables.TELLERAException)
            End If

            For Each row In dgvItems.SelectedRows
                ' Only Synchronized or Ignored rows are flagged; selected rows in other states are
                ' skipped without a message.
                If row.Cells("Status").Value = Globals.Functions.GetCampusStatus(Constants.CampusStatus.Synchronized) OrElse row.Cells("Status").Value = Globals.Functions.GetCampusStatus(Constants.CampusStatus.Ignored) Then
                    dvwItems.RowFilter = "ID = " & row.Cells("ID").Value
                    drw = dvwItems(0)
                    drw("Unsync") = 1
                    drw("Status") = Globals.Functions.GetCampusStatus(Constants.CampusStatus.Unsync)
                End If
            Next

            dvwItems.Table.AcceptChanges()

            ' Refresh dgv with new status.
            SetItems()

        Catch exc As Exception
            Globals.Functions.ErrorHandler(exc)
        Finally
            If dmod IsNot Nothing Then dmod.Dispose()
        End Try

    End Sub

#End Region

End Class
