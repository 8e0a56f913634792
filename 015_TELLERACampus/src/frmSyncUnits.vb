' Pulls academic units from the campus web service, stages them through a stored procedure into
' the cached view dvwItems, and lets the user review and change them before sending them back.
' SetItems must fill dvwItems before the row actions run, because those actions look rows up in
' it. The row actions mark selected rows as excluded, assigned to a domain or unsynced by editing
' dvwItems in memory and then redrawing the grid. UpdateItems sends the whole table as XML to a
' second procedure and reloads from the service. The grid always shows a filtered copy, so its
' status filter and the per-ID lookups on dvwItems do not disturb each other.
Imports TELLERA.Common.Globals

Public Class frmSyncUnits

    Private dvwItems As DataView

#Region " Form Methods "

    Protected Overrides Sub FillForm()
        MyBase.FillForm()
        Me.Text = "TELLERA Campus " & Variables.TELLERASettings.AcademicUnitTitlePlural
    End Sub

#End Region

#Region " Data Methods "

    ''' <summary>
    ''' Authenticates with the network ID when IALoggedIn is set, otherwise with the user name and
    ''' decrypted password, and turns the result into a token for GetUnits.
    ''' </summary>
    Private Function Units() As DataView
        Dim instance As New Common.TELLERACampusWebService.TelleraCampusService()
        Dim token As String
        Try
        instance.Url = Variables.TELLERASettings.CampusWebServiceURL
        If Variables.TELLERAUser.IALoggedIn Then
            token = Functions.GetPublicToken(instance.AuthenticateNetworkUser(Variables.TELLERAUser.NetworkID))
        Else
            token = Functions.GetPublicToken(instance.AuthenticateUser(Variables.TELLERAUser.UserName, Common.Functions.Decrypt(Variables.TELLERAUser.Password)))
        End If
        Dim dsCol As System.Data.DataColumn
        Dim dsItems As DataSet = instance.GetUnits(token)
        For Each dsCol In dsItems.Tables(0).Columns
            ' Attribute mapping makes GetXml write each row as one element carrying its column
            ' values as attributes, which is the shape sent in @UnitList.
            dsCol.ColumnMapping = MappingType.Attribute
        Next dsCol
        Dim da As Common.DataAccessComponent
        da = New Common.DataAccessComponent
        Dim prms As SqlClient.SqlParameterCollection
        prms = da.ParameterCollection
        prms.Add("@UnitList", SqlDbType.Xml).Value = dsItems.GetXml
        Units = da.Retrieve("tellera_CAM_ImportSISUnits", prms)
        da.Dispose()
        Finally
            ' The service proxy is disposed even when authentication or the call fails.
            instance.Dispose()
        End Try
    End Function

    Protected Overrides Sub SetItems()
        Try
            ' Units are fetched only on the first call; later calls reuse dvwItems, keeping
            ' in-memory edits until UpdateItems reloads.
            If dvwItems Is Nothing Then dvwItems = Units()
            ' Table.Copy holds every row regardless of dvwItems.RowFilter, so filtering dv leaves
            ' the row lookups in the other methods unaffected.
            Dim dv As DataView = New DataView(dvwItems.Table.Copy)
            dv.Sort = dvwItems.Sort
            ' A value of -1 shows all rows, -2 shows every row not yet Synchronized, and any other
            ' value shows rows whose Status equals the combo text.
            If cboStatus.SelectedValue = -1 Then
                dv.RowFilter = String.Empty
            ElseIf cboStatus.SelectedValue = -2 Then
                dv.RowFilter = "Status <> 'Synchronized'"
            Else
                dv.RowFilter = "Status = '" & cboStatus.Text & "'"
            End If
            dgvItems.DataSource = dv
            ' RowCount reflects the filtered view, so 12 visible rows produce the header "Status
            ' (12)".
            dgvItems.Columns(0).HeaderText = "Status (" & dgvItems.RowCount & ")"
            dgvItems.Columns(1).HeaderText = Variables.TELLERASettings.AcademicUnitTitleSingular & " Code"
            dgvItems.Columns(2).HeaderText = Variables.TELLERASettings.AcademicUnitTitleSingular
            dgvItems.Columns(3).HeaderText = Variables.TELLERASettings.DomainTitleSingular
            ' Columns are auto-sized only when no saved layout exists, so a user's stored widths
            ' are kept.
            If Not dgvItems.ColumnsSaved Then
                dgvItems.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch exp As Web.Services.Protocols.SoapException
            ' Web service failures are logged with False passed to ErrorHandler, a specific
            ' message is shown, and SyncError is set.
            Functions.ErrorHandler(exp, False)
            MessageBox.Show("TELLERA Campus Web Service error. See Event Log for details.", "SOAP Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True
        Catch exp As Net.WebException
            Functions.ErrorHandler(exp, False)
            MessageBox.Show("Unable to connect to TELLERA Campus Web Service. Verify the web service URL.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True
        Catch exp As Exception
            Functions.ErrorHandler(exp)
        End Try
    End Sub

    Protected Overrides Sub DoNotImportItems()
        Try
            If dgvItems.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            For Each row As DataGridViewRow In dgvItems.SelectedRows
                ' The row ID is read from the cell at index ColumnsVisible; narrowing the filter
                ' to that ID leaves a single row, edited through dvwItems(0).
                dvwItems.RowFilter = "ID = " & row.Cells(dgvItems.ColumnsVisible).Value
                With dvwItems(0)
                    .Item("ExcludeFromImport") = 1
                    .Item("Status") = Functions.GetCampusStatus(Common.Constants.CampusStatus.DoNotImport)
                End With
            Next row
            ' AcceptChanges makes the edited values the rows' current unchanged state before
            ' SetItems redraws from a fresh copy.
            dvwItems.Table.AcceptChanges()
            SetItems()
        Catch exp As Exception
            Functions.ErrorHandler(exp)
        End Try
    End Sub

    Protected Overrides Sub BuildNewItems()
        Dim dlg As frmDomainPicker = Nothing
        Try
            If dgvItems.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            dlg = New frmDomainPicker
            ' Cancelling the picker leaves the selected rows untouched; the dialog is disposed in
            ' Finally either way.
            If dlg.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then
                For Each row As DataGridViewRow In dgvItems.SelectedRows
                    dvwItems.RowFilter = "ID = " & row.Cells(dgvItems.ColumnsVisible).Value
                    With dvwItems(0)
                        .Item("ExcludeFromImport") = 0
                        .Item("Status") = Functions.GetCampusStatus(Common.Constants.CampusStatus.NotSynchronized)
                        .Item("Domain") = dlg.Domain
                        .Item("DomainID") = dlg.DomainID
                    End With
                Next row
                dvwItems.Table.AcceptChanges()
                SetItems()
            End If
        Catch exp As Exception
            Functions.ErrorHandler(exp)
        Finally
            If dlg IsNot Nothing Then
                dlg.Dispose()
                dlg = Nothing
            End If
        End Try
    End Sub

    Protected Overrides Sub UpdateItems()
        Try
            Dim dsData As New DataSet("Units")
            Dim table As DataTable
            ' The table is copied into a DataSet named Units, so that name becomes the XML root
            ' element sent in @UnitList.
            table = dvwItems.Table.Copy()
            Dim da As Common.DataAccessComponent
            da = New Common.DataAccessComponent
            Dim prms As SqlClient.SqlParameterCollection
            prms = da.ParameterCollection
            Dim dsCol As System.Data.DataColumn
            For Each dsCol In table.Columns
                dsCol.ColumnMapping = MappingType.Attribute
            Next dsCol
            dsData.Tables.Add(table)
            prms.Add("@UnitList", SqlDbType.Xml).Value = dsData.GetXml
            prms.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name
            ' The inner Try releases the data component even when the update procedure fails,
            ' before the outer handler reports the error.
            Try
                da.Execute("tellera_CAM_UpdateUnits", prms)
            Finally
                da.Dispose()
            End Try
            da = Nothing
            prms = Nothing
            table.Dispose()
            table = Nothing
            dsData.Dispose()
            dsData = Nothing
            ' Reloading from the service rather than keeping local edits makes the grid show the
            ' statuses as they stand after the procedure.
            dvwItems = Units()
            SetItems()
            MessageBox.Show(Variables.TELLERASettings.AcademicUnitTitlePlural & " successfully processed.", "Process", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch exp As Exception
            Functions.ErrorHandler(exp)
        End Try
    End Sub

    Protected Overrides Sub UnsyncItems()
        Dim dsData As DataSet
        Dim tbl As DataTable
        Dim row As DataRow
        Dim da As Common.DataAccessComponent = Nothing
        Dim prms As SqlClient.SqlParameterCollection
        Dim drdData As DataTableReader
        Dim blnUnsync As Boolean
        Dim gdr As DataGridViewRow
        Dim col As DataColumn
        Try
            If dgvItems.RowSelected Is Nothing Then Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            'Update Unit table to check if Unit is being used.
            dsData = New DataSet("Units")
            ' A one-column table holds the selected IDs, serialized as attribute-style XML for the
            ' usage check.
            tbl = dsData.Tables.Add("Data")
            da = New Common.DataAccessComponent
            prms = da.ParameterCollection
            tbl.Columns.Add("ID", System.Type.GetType("System.String"))
            For Each col In tbl.Columns
                col.ColumnMapping = MappingType.Attribute
            Next col
            For Each gdr In dgvItems.SelectedRows
                row = tbl.NewRow()
                row("ID") = gdr.Cells("ID").Value
                tbl.Rows.Add(row)
            Next gdr
            prms.Add("@UnitList", SqlDbType.Xml).Value = dsData.GetXml
            drdData = da.ExecuteReader("tellera_CAM_UnsyncUnitsCheck", prms)
            If drdData.Read() Then
                ' Only the first returned row's Unsync flag is read; if no row comes back,
                ' blnUnsync stays False and the unsync is refused.
                blnUnsync = drdData("Unsync")
            End If
            drdData.Close()
            drdData = Nothing
            da.Dispose()
            da = Nothing
            prms = Nothing
            tbl.Dispose()
            tbl = Nothing
            dsData.Dispose()
            dsData = Nothing
            If Not blnUnsync Then Throw New Exception("Cannot Unsync. One or more selected " & Variables.TELLERASettings.AcademicUnitTitlePlural & " are being used by existing Users.", Variables.TELLERAException)

            For Each gdr In dgvItems.SelectedRows
                ' Only rows that are Synchronized or marked Do Not Import are flagged; other
                ' selected rows are skipped without a message.
                If gdr.Cells("Status").Value = Functions.GetCampusStatus(Common.Constants.CampusStatus.Synchronized) OrElse gdr.Cells("Status").Value = Functions.GetCampusStatus(Common.Constants.CampusStatus.DoNotImport) Then
                    dvwItems.RowFilter = "ID = " & gdr.Cells("ID").Value
                    With dvwItems(0)
                        .Item("Unsync") = 1
                        .Item("Status") = Functions.GetCampusStatus(Common.Constants.CampusStatus.NotSynchronizedUnsync)
                    End With
                End If
            Next gdr
            dvwItems.Table.AcceptChanges()
            SetItems()
        Catch exp As Exception
            Functions.ErrorHandler(exp)
        Finally
            ' da is set to Nothing on the normal path, so this disposal only takes effect when an
            ' exception interrupts before that point.
            If da IsNot Nothing Then da.Dispose()
        End Try
    End Sub

#End Region

End Class
