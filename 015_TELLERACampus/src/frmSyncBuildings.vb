' Lets the user match buildings from the campus web service against local buildings and then write
' the result to the database. Buildings fetches the list from the web service, passes it through
' an import stored procedure and returns a DataView, which is cached in dvwItems. AssignItems,
' DoNotImportItems, BuildNewItems and UnsyncItems change rows of that cached table in memory only.
' Each ends with AcceptChanges and SetItems, which rebinds the grid to a filtered copy.
' UnsyncItems first asks the database whether the selected rows may be unsynced. No change reaches
' the database until UpdateItems sends the whole table as XML and reloads the list.
Imports System.Data.SqlClient
Imports System.Web.Services.Protocols
Imports TELLERA.Common.Globals
Imports Constants = TELLERA.Common.Constants
Imports DataAccessComponent = TELLERA.Common.DataAccessComponent

Public Class frmSyncBuildings

#Region " Class Member Declarations "

    ''' <summary>
    ''' Holds the working list of buildings. It is loaded lazily by SetItems and reloaded by
    ''' UpdateItems. The edit methods set its RowFilter to a single ID, so its filter is left
    ''' pointing at whichever row was edited last.
    ''' </summary>
    Private dvwItems As DataView

#End Region

    Protected Overrides Sub FillForm()

        MyBase.FillForm()

        ' The window title follows the configured plural name for buildings.
        Me.Text = "TELLERA Campus " & Variables.TELLERASettings.BuildingTitlePlural

    End Sub

    ''' <summary>
    ''' Binds the grid to a copy of the cached table. Grid filtering therefore never disturbs
    ''' dvwItems.RowFilter, and Table.Copy takes every row whatever that filter is. If the cache is
    ''' empty, it first loads from the web service, and that path can raise the SOAP and network
    ''' errors handled below.
    ''' </summary>
    Protected Overrides Sub SetItems()

        Try

            If dvwItems Is Nothing Then
                dvwItems = Buildings()
            End If

            Dim dvwGrid As New DataView(dvwItems.Table.Copy)

            dvwGrid.Sort = dvwItems.Sort

            '---get count of all unsynchronized/imported
            dvwGrid.RowFilter = "Status <> 'Do Not Import' AND Status <> 'New'"
            ' BuildingCount counts rows whose status is neither "Do Not Import" nor "New". For
            ' example, rows with the statuses Synchronized, New, Do Not Import and Imported give a
            ' count of 2.
            BuildingCount = dvwGrid.Count

            ' The status combo picks the grid filter. "All" clears it, "Unsynchronized" hides only
            ' Synchronized rows, and any other choice matches the combo's display text exactly.
            If cboStatus.SelectedValue = Constants.CampusStatus.All Then           '--all
                dvwGrid.RowFilter = String.Empty
            ElseIf cboStatus.SelectedValue = Constants.CampusStatus.Unsynchronized Then      '--unsynchronized
                dvwGrid.RowFilter = "Status <> 'Synchronized'"
            Else
                dvwGrid.RowFilter = "Status = '" & cboStatus.Text & "'"
            End If

            dgvItems.DataSource = dvwGrid

            ' RowCount is read after binding, so the Status header shows how many rows pass the
            ' current filter. Columns 0 to 4 are labelled by position, which assumes the procedure
            ' returns status first, then the two web service columns, then the two local ones.
            dgvItems.Columns(0).HeaderText = "Status (" & dgvItems.RowCount & ")"
            dgvItems.Columns(1).HeaderText = Variables.TELLERASettings.SISTitle & " " & Variables.TELLERASettings.BuildingTitleSingular & " Code"
            dgvItems.Columns(2).HeaderText = Variables.TELLERASettings.SISTitle & " " & Variables.TELLERASettings.BuildingTitleSingular
            dgvItems.Columns(3).HeaderText = "TELLERA " & Variables.TELLERASettings.BuildingTitleSingular & " Code"
            dgvItems.Columns(4).HeaderText = "TELLERA " & Variables.TELLERASettings.BuildingTitleSingular
            ' Columns are auto-sized to their displayed cells only when the grid is not keeping
            ' saved widths.
            If dgvItems.SaveColumns = False Then
                dgvItems.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch ex As SoapException
            ' Web service faults are logged and reported with their own message, and SyncError is
            ' set so the failure is recorded on the form.
            Functions.ErrorHandler(ex, False)
            MessageBox.Show("TELLERA Campus Web Service error. See Event Log for details.", "SOAP Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True

        Catch ex As Net.WebException
            Functions.ErrorHandler(ex, False)
            MessageBox.Show("Unable to connect to TELLERA Campus Web Service. Verify the web service URL.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Links each selected row to one existing local building chosen in a picker, and marks the row
    ''' Synchronized.
    ''' </summary>
    Protected Overrides Sub AssignItems()

        Dim frmPicker As frmBuildingPicker = Nothing
        Dim bldPicker As Configuration.Building

        Try

            ' With no selection, the exception goes straight to ErrorHandler and no dialog opens.
            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            frmPicker = New frmBuildingPicker
            ' Rows change only when the picker closes with OK; cancelling leaves the data as it
            ' was.
            If frmPicker.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then

                bldPicker = New Configuration.Building
                bldPicker.Load(frmPicker.BuildingID)

                For Each row As DataGridViewRow In dgvItems.SelectedRows

                    ' Each grid row is found in the cached table by filtering on its ID. Item(0)
                    ' needs that filter to match a row. If it matches none, the index raises, rows
                    ' already edited keep their changes, and the rebind is skipped.
                    dvwItems.RowFilter = "ID = " & row.Cells.Item(dgvItems.ColumnsVisible).Value
                    With dvwItems.Item(0)
                        .Item("ExcludeFromImport") = 0
                        .Item("TELLERABuildingCode") = bldPicker.BuildingCode
                        .Item("TELLERABuilding") = bldPicker.Description
                        .Item("TELLERABuildingID") = bldPicker.ID
                        ' The time zone is copied from the picked building, replacing any time
                        ' zone set earlier by BuildNewItems.
                        .Item("Time Zone") = bldPicker.TimeZone
                        .Item("TimeZoneID") = bldPicker.TimeZoneID
                        .Item("Status") = Functions.GetCampusStatus(Constants.CampusStatus.Synchronized)
                    End With
                Next

                ' AcceptChanges commits the edits locally only. The database sees them when
                ' UpdateItems serialises the table.
                dvwItems.Table.AcceptChanges()
                SetItems()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            ' The picker is disposed in Finally, so it is released even when loading the building
            ' or editing a row fails.
            If frmPicker IsNot Nothing Then
                frmPicker.Dispose()
                frmPicker = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Marks the selected rows as excluded from import. Any local building fields already on a row
    ''' are left in place.
    ''' </summary>
    Protected Overrides Sub DoNotImportItems()

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            For Each row As DataGridViewRow In dgvItems.SelectedRows

                dvwItems.RowFilter = "ID = " & row.Cells.Item("ID").Value
                With dvwItems.Item(0)
                    .Item("ExcludeFromImport") = 1
                    .Item("Status") = Functions.GetCampusStatus(Constants.CampusStatus.DoNotImport)
                End With
            Next

            dvwItems.Table.AcceptChanges()
            SetItems()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Marks the selected rows as new imports with no linked local building. Its ID is 0 and its
    ''' code and name are empty, and each row gets the time zone chosen in a picker.
    ''' </summary>
    Protected Overrides Sub BuildNewItems()

        Dim frmPicker As frmTimeZonePicker = Nothing

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            frmPicker = New frmTimeZonePicker
            If frmPicker.ShowDialog(MdiParent) = Windows.Forms.DialogResult.OK Then

                For Each row As DataGridViewRow In dgvItems.SelectedRows

                    ' The same ID lookup as in AssignItems, with the same need for a matching row.
                    dvwItems.RowFilter = "ID = " & row.Cells.Item("ID").Value
                    With dvwItems.Item(0)
                        .Item("ExcludeFromImport") = 0
                        .Item("TELLERABuildingCode") = String.Empty
                        .Item("TELLERABuilding") = String.Empty
                        .Item("TELLERABuildingID") = 0
                        .Item("Status") = Functions.GetCampusStatus(Constants.CampusStatus.NewImport)
                        .Item("Time Zone") = frmPicker.TimeZone
                        .Item("TimeZoneID") = frmPicker.TimeZoneID
                    End With
                Next

                dvwItems.Table.AcceptChanges()
                SetItems()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            If frmPicker IsNot Nothing Then
                frmPicker.Dispose()
                frmPicker = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Sends every cached row, whatever its status or selection, to the update procedure, then
    ''' reloads from the web service.
    ''' </summary>
    Protected Overrides Sub UpdateItems()

        Dim dsBuildings As DataSet
        Dim tblBuildings As DataTable
        Dim dac As DataAccessComponent = Nothing
        Dim prmCollection As SqlParameterCollection

        Try

            dsBuildings = New DataSet("Buildings")

            ' Copying the table leaves the cached table and its columns untouched by the mapping
            ' change and by the disposal below.
            tblBuildings = dvwItems.Table.Copy

            dac = New DataAccessComponent
            prmCollection = dac.ParameterCollection

            '---change all column mappings to attributes
            For Each column As DataColumn In tblBuildings.Columns
                ' Attribute mapping makes GetXml write each row as one element with its columns as
                ' attributes, inside a root element named "Buildings".
                column.ColumnMapping = MappingType.Attribute
            Next

            '---add table to dataset
            dsBuildings.Tables.Add(tblBuildings)

            '---parameters
            prmCollection.Add("@BuildingList", SqlDbType.Xml).Value = dsBuildings.GetXml
            ' The current user's name goes with the list, beside the XML.
            prmCollection.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name

            '---update everything to the db
            dac.Execute("tellera_CAM_UpdateBuildings", prmCollection)

            ' dac is set to Nothing after disposal so that the Finally block does not dispose it a
            ' second time.
            dac.Dispose()
            dac = Nothing
            prmCollection = Nothing

            '---get rid of all the tables
            tblBuildings.Dispose()
            tblBuildings = Nothing

            '---get rid of the dataset
            dsBuildings.Dispose()
            dsBuildings = Nothing

            '---refresh with all the new items from the db
            dvwItems = Buildings()

            '---rebind the grid
            SetItems()

            '---all done
            MessageBox.Show(Variables.TELLERASettings.BuildingTitlePlural & " successfully processed.", "Process", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            If dac IsNot Nothing Then
                dac.Dispose()
                dac = Nothing
            End If
        End Try

    End Sub

    ''' <summary>
    ''' Asks the database whether the selected buildings can be unsynced, then flags the eligible
    ''' rows for unsyncing in memory.
    ''' </summary>
    Protected Overrides Sub UnsyncItems()

        Dim dsBuildings As DataSet
        Dim tblBuildings As DataTable
        Dim rowBuilding As DataRow
        Dim dac As DataAccessComponent
        Dim prmCollection As SqlParameterCollection
        Dim dtrReader As DataTableReader
        Dim blnUnsync As Boolean

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            dsBuildings = New DataSet("Buildings")

            '---add table
            tblBuildings = dsBuildings.Tables.Add("Data")

            dac = New DataAccessComponent
            prmCollection = dac.ParameterCollection

            '---build new columns
            tblBuildings.Columns.Add("ID", Type.GetType("System.String"))

            '---change all column mappings to attributes
            For Each column As DataColumn In tblBuildings.Columns
                ' With attribute mapping and the table named "Data", the XML takes the form of a
                ' "Buildings" root holding one "Data" element per selected row, each with an ID
                ' attribute.
                column.ColumnMapping = MappingType.Attribute
            Next

            '---add rows
            For Each row As DataGridViewRow In dgvItems.SelectedRows

                rowBuilding = tblBuildings.NewRow
                ' IDs are taken from the grid's ID column and stored as strings.
                rowBuilding.Item("ID") = row.Cells.Item("ID").Value

                tblBuildings.Rows.Add(rowBuilding)

            Next row

            '---setup params
            prmCollection.Add("@BuildingList", SqlDbType.Xml).Value = dsBuildings.GetXml

            '---can we unsync it (i.e. we still have an active room that is synced)?
            dtrReader = dac.ExecuteReader("tellera_CAM_UnsyncBuildingsCheck", prmCollection)
            ' Only the first row of the check result is read. If no row comes back, blnUnsync
            ' stays False and the unsync is refused.
            If dtrReader.Read Then
                blnUnsync = dtrReader.Item("Unsync")
            End If
            dtrReader.Close()
            dtrReader = Nothing

            '---cleanup after ourselves
            dac.Dispose()
            dac = Nothing
            prmCollection = Nothing
            tblBuildings.Dispose()
            tblBuildings = Nothing
            dsBuildings.Dispose()
            dsBuildings = Nothing

            '---start if false one error
            If blnUnsync = False Then
                ' The error names the configured plural terms for buildings and rooms.
                Throw New Exception("Cannot Unsync. One or more selected " & Variables.TELLERASettings.BuildingTitlePlural & " have " & Variables.TELLERASettings.RoomTitlePlural & " that are still Synchronized.", Variables.TELLERAException)
            End If

            For Each row As DataGridViewRow In dgvItems.SelectedRows
                ' Only selected rows whose status is Imported or Do Not Import are flagged. For
                ' example, if Imported, Synchronized and Do Not Import rows are selected, two are
                ' flagged and the Synchronized row is left as it is.
                If row.Cells.Item("Status").Value = Functions.GetCampusStatus(Constants.CampusStatus.Imported) OrElse row.Cells.Item("Status").Value = Functions.GetCampusStatus(Constants.CampusStatus.DoNotImport) Then
                    dvwItems.RowFilter = "ID = " & row.Cells.Item("ID").Value
                    With dvwItems.Item(0)
                        .Item("Unsync") = 1
                        .Item("Status") = Functions.GetCampusStatus(Constants.CampusStatus.UnSynchronize)
                    End With
                End If
            Next

            dvwItems.Table.AcceptChanges()
            SetItems()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub

#Region " Helper Functions "

    ''' <summary>
    ''' Authenticates to the campus web service, fetches its buildings, and runs them through the
    ''' import procedure. The procedure's result is returned as the working DataView. There is no
    ''' Catch, so web service and database errors reach the caller.
    ''' </summary>
    Private Function Buildings() As DataView

        Dim svc As New TELLERA.Common.TELLERACampusWebService.TelleraCampusService
        Dim dsResult As DataSet
        Dim dac As DataAccessComponent = Nothing
        Dim prmCollection As SqlParameterCollection

        Try

        svc.Url = Variables.TELLERASettings.CampusWebServiceURL
        Dim PublicToken As String

        ' Users marked IALoggedIn authenticate by network ID. Everyone else authenticates with
        ' user name and decrypted password. Either way, the resulting token is used for
        ' GetBuildings.
        If Variables.TELLERAUser.IALoggedIn Then
            PublicToken = Functions.GetPublicToken(svc.AuthenticateNetworkUser(Variables.TELLERAUser.NetworkID))
        Else
            PublicToken = Functions.GetPublicToken(svc.AuthenticateUser(Variables.TELLERAUser.UserName, TELLERA.Common.Functions.Decrypt(Variables.TELLERAUser.Password)))
        End If

        dsResult = svc.GetBuildings(PublicToken)

        '---change all column mappings to attributes
        For Each column As DataColumn In dsResult.Tables(0).Columns
            ' Only the first returned table is given attribute mapping before the XML is built.
            column.ColumnMapping = MappingType.Attribute
        Next

        '---go and process all the records that have been returned
        dac = New DataAccessComponent
        prmCollection = dac.ParameterCollection

        prmCollection.Add("@BuildingList", SqlDbType.Xml).Value = dsResult.GetXml

        Buildings = dac.Retrieve("tellera_CAM_ImportSISBuildings", prmCollection)

        Finally
            ' The service client and data access component are disposed whether or not the fetch
            ' or import succeeds.
            svc.Dispose()
            If dac IsNot Nothing Then
                dac.Dispose()
            End If
        End Try

    End Function

#End Region

End Class
