' Lets the user map room types from the SIS to TELLERA room types. RoomTypes fetches the SIS list
' from the campus web service and passes it through an import stored procedure. The result is
' cached in dvwItems, and SetItems shows a filtered copy of it in the grid. AssignItems,
' DoNotImportItems, BuildNewItems and UnsyncItems edit the cached rows in memory and redraw the
' grid. Nothing is written to the database until UpdateItems sends the whole table back and
' reloads it from the service. The edit actions index dvwItems directly, so they need SetItems to
' have loaded it first.
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports Functions = TELLERA.Common.Globals.Functions

Partial Class frmSyncRoomTypes

#Region " Form Code "
    ''' <summary>
    ''' Full room type list returned by the import procedure. Its RowFilter is pointed at one ID at
    ''' a time so rows can be edited, which is why the grid is bound to a copy instead.
    ''' </summary>
    Private dvwItems As DataView

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Protected Overrides Sub FillForm()
        MyBase.FillForm()
        Me.Text = "TELLERA Campus " & Variables.TELLERASettings.RoomTitleSingular & " Types"
    End Sub

    Private Function RoomTypes() As DataView

        ' The service is disposed in Finally even when authentication or the fetch throws. SOAP
        ' and connection errors still reach the caller's handlers.
        Dim service As New TELLERACampusWebService.TelleraCampusService
        Try
        service.Url = Variables.TELLERASettings.CampusWebServiceURL
        Dim funcToken As String

        ' Network-authenticated users sign in with their network ID, and everyone else with their
        ' user name and the stored password after it is decrypted. Either way, the result goes
        ' through GetPublicToken before it is passed to GetRoomTypes.
        If Variables.TELLERAUser.IALoggedIn Then
            funcToken = Functions.GetPublicToken(service.AuthenticateNetworkUser(Variables.TELLERAUser.NetworkID))
        Else
            funcToken = Functions.GetPublicToken(service.AuthenticateUser(Variables.TELLERAUser.UserName, TELLERA.Common.Functions.Decrypt(Variables.TELLERAUser.Password)))
        End If
        Dim ds As DataSet = service.GetRoomTypes(funcToken)

        'Attributes
        For Each dcCurrent As DataColumn In ds.Tables(0).Columns
            ' With attribute mapping, GetXml writes each column as an attribute of its row element
            ' instead of as a child element.
            dcCurrent.ColumnMapping = MappingType.Attribute
        Next

        Dim da As New DataAccessComponent
        Dim paramcol As SqlClient.SqlParameterCollection = da.ParameterCollection
        paramcol.Add("@RoomTypeList", SqlDbType.Xml).Value = ds.GetXml
        ' The procedure takes the web service rows as XML and returns the rows this form shows and
        ' edits, including the Status, ID and TELLERA mapping columns used below.
        Dim dv As DataView = da.Retrieve("tellera_CAM_ImportSISRoomTypes", paramcol)
        da.Dispose()

        Return dv
        Finally
            service.Dispose()
        End Try

    End Function

    Protected Overrides Sub SetItems()

        Try

            'set the items 
            If dvwItems Is Nothing Then
                ' Loaded only once. Later calls reuse the cache until UpdateItems replaces it with
                ' a fresh result.
                dvwItems = RoomTypes()
            End If

            ' Table.Copy takes every row whatever dvwItems.RowFilter holds, so the single-ID
            ' filter left behind by the edit methods never hides rows in the grid. The status
            ' filter below applies only to the copy.
            Dim dvwView As New DataView(dvwItems.Table.Copy)

            dvwView.Sort = dvwItems.Sort

            'set the filter
            If cboStatus.SelectedValue = Constants.CampusStatus.All Then
                'set filter to nothing
                dvwView.RowFilter = String.Empty
            ElseIf cboStatus.SelectedValue = Constants.CampusStatus.Unsynchronized Then
                ' Unsynchronized means any status other than Synchronized. Every other choice
                ' matches the combo's visible text exactly, so that text has to equal the Status
                ' strings in the data.
                dvwView.RowFilter = "Status <> 'Synchronized'"
            Else
                dvwView.RowFilter = "Status = '" & cboStatus.Text & "'"
            End If

            dgvItems.DataSource = dvwView

            ' RowCount is read after binding, so the header counts only the rows left by the
            ' filter; with 12 matches it reads "Status (12)".
            dgvItems.Columns(0).HeaderText = "Status (" & dgvItems.RowCount & ")"
            dgvItems.Columns(1).HeaderText = Variables.TELLERASettings.SISTitle & " " & Variables.TELLERASettings.RoomTitleSingular & " Type"
            dgvItems.Columns(2).HeaderText = "TELLERA " & Variables.TELLERASettings.RoomTitleSingular & " Type"
            ' Columns are auto-sized only when no saved layout exists, so widths the user saved
            ' are kept.
            If Not dgvItems.ColumnsSaved Then
                dgvItems.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch ex As Web.Services.Protocols.SoapException
            Functions.ErrorHandler(ex, False)
            MessageBox.Show("TELLERA Campus Web Service error. See Event Log for details.", "SOAP Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' SyncError is set only for service and connection failures. Other exceptions go to
            ' the general handler without setting it.
            SyncError = True
        Catch ex As Net.WebException
            Functions.ErrorHandler(ex, False)
            MessageBox.Show("Unable to connect to TELLERA Campus Web Service. Verify the web service URL.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub AssignItems()

        Dim frm As frmRoomTypePicker = Nothing

        Try

            ' Checked before the picker opens. Throwing sends the message through the same
            ' ErrorHandler as any other failure.
            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            frm = New frmRoomTypePicker
            If frm.ShowDialog(Me.MdiParent) = DialogResult.OK Then
                Dim room As New Configuration.RoomType
                ' The chosen room type is loaded once, and its ID and description are copied into
                ' each selected row.
                room.Load(frm.RoomTypeID)
                Dim row As DataGridViewRow
                For Each row In dgvItems.SelectedRows
                    ' The ID comes from the grid cell at index ColumnsVisible. Filtering dvwItems
                    ' to that ID makes dvwItems(0) the matching cached row.
                    dvwItems.RowFilter = "ID = " & row.Cells(dgvItems.ColumnsVisible).Value
                    With dvwItems(0)
                        .Item("ExcludeFromImport") = 0
                        .Item("TELLERARoomType") = room.Description
                        .Item("TELLERARoomTypeID") = room.ID
                        .Item("Status") = Functions.GetCampusStatus(Constants.CampusStatus.Reimport)
                    End With
                Next
                ' AcceptChanges commits the edits. SetItems then rebuilds the grid from a new
                ' copy, so the new statuses show and the status filter is applied again.
                dvwItems.Table.AcceptChanges()
                SetItems()
            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        Finally
            If frm IsNot Nothing Then
                frm.Dispose()
                frm = Nothing
            End If
        End Try

    End Sub

    Protected Overrides Sub DoNotImportItems()

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim row As DataGridViewRow
            For Each row In dgvItems.SelectedRows
                dvwItems.RowFilter = "ID = " & row.Cells(dgvItems.ColumnsVisible).Value
                With dvwItems(0)
                    ' Marks the row to be skipped on import. Any existing TELLERA mapping on the
                    ' row is left as it was.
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

    Protected Overrides Sub BuildNewItems()

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim row As DataGridViewRow
            For Each row In dgvItems.SelectedRows
                dvwItems.RowFilter = "ID = " & row.Cells(dgvItems.ColumnsVisible).Value
                With dvwItems(0)
                    .Item("ExcludeFromImport") = 0
                    ' Clears the mapping to an empty description and ID 0. ExcludeFromImport is
                    ' reset in case the row was marked Do Not Import earlier.
                    .Item("TELLERARoomType") = String.Empty
                    .Item("TELLERARoomTypeID") = 0
                    .Item("Status") = Functions.GetCampusStatus(Constants.CampusStatus.BuildNew)
                End With
            Next

            dvwItems.Table.AcceptChanges()
            SetItems()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub UpdateItems()

        'save the data back to the database

        Try

            ' The DataSet name becomes the root element of the XML, with one attribute-only
            ' element per row inside it.
            Dim ds As New DataSet("RoomTypes")
            ' Working on a copy leaves the cached table's column mappings untouched. It also
            ' avoids adding a table that may already belong to another DataSet.
            Dim dt As DataTable = dvwItems.Table.Copy

            Dim da As New DataAccessComponent
            Dim paramcol As SqlClient.SqlParameterCollection = da.ParameterCollection

            'Attributes
            For Each dcCurrent As DataColumn In dt.Columns
                dcCurrent.ColumnMapping = MappingType.Attribute
            Next

            ds.Tables.Add(dt)

            paramcol.Add("@RoomTypeList", SqlDbType.Xml).Value = ds.GetXml
            paramcol.Add("@User", SqlDbType.NVarChar).Value = Variables.TELLERAUser.Name

            Try
                da.Execute("tellera_CAM_UpdateRoomTypes", paramcol)
            Finally
                da.Dispose()
            End Try

            da = Nothing
            paramcol = Nothing
            dt.Dispose()
            dt = Nothing
            ds.Dispose()
            ds = Nothing

            ' After saving, the list is fetched from the web service and run through the import
            ' procedure again. This replaces the cache, so the grid shows the statuses as stored.
            dvwItems = RoomTypes()
            SetItems()

            MessageBox.Show(Variables.TELLERASettings.RoomTitleSingular & " Types successfully processed.", "Process", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub UnsyncItems()

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            Dim ds As New DataSet("RoomTypes")
            ' Only the IDs of the selected rows are sent, each as a Data element with an ID
            ' attribute under a RoomTypes root.
            Dim dt As DataTable = ds.Tables.Add("Data")
            Dim da As New DataAccessComponent
            Dim paramcol As SqlClient.SqlParameterCollection = da.ParameterCollection
            Dim dr As DataRow

            dt.Columns.Add("ID", Type.GetType("System.String"))

            'Attributes
            For Each dcCurrent As DataColumn In dt.Columns
                dcCurrent.ColumnMapping = MappingType.Attribute
            Next

            Dim row As DataGridViewRow
            For Each row In dgvItems.SelectedRows
                dr = dt.NewRow
                dr("ID") = row.Cells("ID").Value
                dt.Rows.Add(dr)
            Next
            paramcol.Add("@RoomTypeList", SqlDbType.Xml).Value = ds.GetXml

            Dim drd As DataTableReader = da.ExecuteReader("tellera_CAM_UnsyncRoomTypesCheck", paramcol)
            Dim unsync As Boolean
            Try
                ' Only the first row's Unsync value is read. If the procedure returns no rows,
                ' unsync stays False and the request is refused.
                If drd.Read Then
                    unsync = CBool(drd("Unsync"))
                End If
            Finally
                drd.Close()
                da.Dispose()
            End Try
            drd = Nothing
            da = Nothing
            paramcol = Nothing
            dt.Dispose()
            dt = Nothing
            ds.Dispose()
            ds = Nothing

            If unsync = False Then
                Throw New Exception("Cannot Unsync. One or more selected " & Variables.TELLERASettings.RoomTitleSingular & " Types have " & Variables.TELLERASettings.RoomTitlePlural & " that are still Synchronized.", Variables.TELLERAException)
            End If

            For Each row In dgvItems.SelectedRows
                ' Only Synchronized and Do Not Import rows are flagged. Selected rows with other
                ' statuses pass the check but keep their values.
                If row.Cells("Status").Value = Functions.GetCampusStatus(Constants.CampusStatus.Synchronized) OrElse row.Cells("Status").Value = Functions.GetCampusStatus(Constants.CampusStatus.DoNotImport) Then
                    ' Here the ID is read from the grid column named ID, not from the
                    ' ColumnsVisible index the other actions use.
                    dvwItems.RowFilter = "ID = " & row.Cells("ID").Value
                    With dvwItems(0)
                        .Item("Unsync") = 1
                        .Item("Status") = Functions.GetCampusStatus(Constants.CampusStatus.Unsync)
                    End With
                End If
            Next
            dvwItems.Table.AcceptChanges()
            SetItems()

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
