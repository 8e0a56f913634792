' The form shows rooms from the student information system beside their TELLERA matches, lets the
' user match, create, skip or unsync them, and then sends the edited set to the database. Rooms()
' fetches the rooms from the campus web service and passes them as XML to a stored procedure; the
' DataView it returns becomes dvwItems, the working set every action shares. Each action edits
' rows of dvwItems through a RowFilter on ID, calls AcceptChanges, then calls SetItems, which
' binds a filtered copy to the grid. UpdateItems posts the whole table and reloads it from the
' service.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Common
Imports TELLERA.Configuration

Public Class frmSyncRooms
    Inherits frmSyncBase

    ''' <summary>
    ''' Working set for the form. Its RowFilter is overwritten by each action to reach one row, so
    ''' the grid is never bound to it directly, only to copies made in SetItems.
    ''' </summary>
    Private dvwItems As DataView
    Private intBuildingID As Integer = -1

#Region " Fill form "

    ''' <summary>
    ''' Load the Building and Status dropdowns
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub FillForm()

        ' Building combo
        cboBuildingCode.DataSource = List.CampusSISBuildings
        ' "(all)" is the sentinel that SetItems and the combo handler read as "no building
        ' filter".
        cboBuildingCode.Text = "(all)"

        MyBase.FillForm()

        Me.Text = "TELLERA Campus " & TELLERASettings.RoomTitlePlural
        lblBuildingCode.Text = TELLERASettings.BuildingTitleSingular & " Code:"

    End Sub

    ''' <summary>
    ''' Load or refresh the grid items
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub SetItems()

        Try

            If dvwItems Is Nothing Then                                         'Dataview is nothing first time only
                dvwItems = Rooms()
            End If

            ' The grid gets a view over a copy of the table, so later RowFilter changes on
            ' dvwItems cannot change what the grid shows. The sort is carried over so row order is
            ' kept.
            Dim dvwItemsTemp As New DataView(dvwItems.Table.Copy)
            dvwItemsTemp.Sort = dvwItems.Sort

            ' Any status other than All or NotSynchronized is matched against the combo's
            ' displayed text, so Status values in the table must match that text exactly.
            If cboStatus.SelectedValue = CampusStatus.All Then
                dvwItemsTemp.RowFilter = String.Empty
            ElseIf cboStatus.SelectedValue = CampusStatus.NotSynchronized Then
                dvwItemsTemp.RowFilter = "Status <> 'Synchronized'"
            Else
                dvwItemsTemp.RowFilter = "Status = '" & cboStatus.Text & "'"
            End If

            ' The building condition is ANDed onto any status condition. For example, a status
            ' text S and building B give "Status = 'S' AND SISBuilding = 'B'". With All selected,
            ' only the building condition remains.
            If cboBuildingCode.Text <> "(all)" Then
                If dvwItemsTemp.RowFilter = String.Empty Then
                    dvwItemsTemp.RowFilter = "SISBuilding = '" & cboBuildingCode.Text & "'"
                Else
                    dvwItemsTemp.RowFilter &= " AND SISBuilding = '" & cboBuildingCode.Text & "'"
                End If
            End If

            dgvItems.DataSource = dvwItemsTemp
            ' Headers are set by position, so the view must return status, SIS building, SIS room
            ' code, SIS room, TELLERA building, TELLERA room code and TELLERA room as its first
            ' seven columns. The count is the number of rows left after filtering.
            dgvItems.Columns(0).HeaderText = "Status (" & dgvItems.RowCount & ")"
            dgvItems.Columns(1).HeaderText = TELLERASettings.SISTitle & " " & TELLERASettings.BuildingTitleSingular
            dgvItems.Columns(2).HeaderText = TELLERASettings.SISTitle & " " & TELLERASettings.RoomTitleSingular & " Code"
            dgvItems.Columns(3).HeaderText = TELLERASettings.SISTitle & " " & TELLERASettings.RoomTitleSingular
            dgvItems.Columns(4).HeaderText = "TELLERA " & TELLERASettings.BuildingTitleSingular
            dgvItems.Columns(5).HeaderText = "TELLERA " & TELLERASettings.RoomTitleSingular & " Code"
            dgvItems.Columns(6).HeaderText = "TELLERA " & TELLERASettings.RoomTitleSingular

            ' Widths are fitted to the displayed cells only when the grid has no saved column
            ' layout, so a saved layout is not overwritten.
            If Not dgvItems.ColumnsSaved Then
                dgvItems.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch soap As System.Web.Services.Protocols.SoapException
            Functions.ErrorHandler(soap, False)
            MessageBox.Show("TELLERA Campus Web Service error. See Event Log for details.", "SOAP Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True

        Catch exWeb As Net.WebException
            Functions.ErrorHandler(exWeb, False)
            MessageBox.Show("Unable to connect to TELLERA Campus Web Service. Verify the web service URL.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True

        Catch ex As Exception
            Functions.ErrorHandler(ex)

        End Try

    End Sub

#End Region

#Region " Sync actions "

    ''' <summary>
    ''' Matches selected SIS items with an existing TELLERA room.
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub AssignItems()

        Dim rpRoomPicker As Reservations.frmRoomPicker = Nothing

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            ' Opens the picker on the row's TELLERA building, and LockBuilding keeps the choice
            ' within it.
            rpRoomPicker = New Reservations.frmRoomPicker(BuildingViewType.All, CInt(dgvItems.RowSelected.Cells("TELLERABuildingID").Value))
            rpRoomPicker.LockBuilding = True

            ' The picker is owned by the MDI parent. Nothing changes unless the user confirms with
            ' OK.
            If rpRoomPicker.ShowDialog(Me.MdiParent) = Windows.Forms.DialogResult.OK Then

                'Throw execption if TELLERA room is already matched with another SIS room
                dvwItems.RowFilter = "TELLERARoomID = " & rpRoomPicker.RoomID & " AND ID <> " & dgvItems.RowSelected.Cells("ID").Value
                If dvwItems.Count > 0 Then
                    SetItems()
                    Throw New Exception("TELLERA " & TELLERASettings.RoomTitleSingular & " is already matched with another SIS " & TELLERASettings.RoomTitleSingular & ".", TELLERAException)
                End If

                'Set TELLERA room values
                Dim telleraRoom As New Room(0)
                ' The full room record is loaded, so its code, description and building can be
                ' copied onto the row.
                telleraRoom.Load(rpRoomPicker.RoomID)

                'Set this items values
                dvwItems.RowFilter = "ID = " & dgvItems.RowSelected.Cells("ID").Value
                With dvwItems(0)
                    .Item("ExcludeFromImport") = 0
                    .Item("TELLERARoomCode") = telleraRoom.Room
                    .Item("TELLERARoom") = telleraRoom.Description
                    .Item("TELLERARoomID") = telleraRoom.ID
                    .Item("TELLERABuilding") = rpRoomPicker.BuildingName
                    .Item("BuildingID") = telleraRoom.BuildingID
                    .Item("Status") = Functions.GetCampusStatus(CampusStatus.OKToAdd)
                End With

                ' Commits the edits in memory only. The database is unchanged until UpdateItems
                ' sends the table.
                dvwItems.Table.AcceptChanges()
                SetItems()

            End If

        Catch ex As Exception
            Functions.ErrorHandler(ex)

        Finally
            ' The picker is disposed whether the dialog was confirmed, cancelled or an exception
            ' was thrown.
            If rpRoomPicker IsNot Nothing Then
                rpRoomPicker.Dispose()
                rpRoomPicker = Nothing
            End If

        End Try

    End Sub

    ''' <summary>
    ''' Resets the row and makes no changes to the database
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub DoNotImportItems()

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            ' Every selected row is marked, not only the highlighted one. Here the row's ID is
            ' read from the cell at index dgvItems.ColumnsVisible, whereas AssignItems reads the
            ' "ID" column by name.
            For Each row As DataGridViewRow In dgvItems.SelectedRows
                dvwItems.RowFilter = "ID = " & row.Cells(dgvItems.ColumnsVisible).Value
                With dvwItems(0)
                    ' A flag of 1 keeps the row out of the import. Assigning or building the row
                    ' again sets it back to 0.
                    .Item("ExcludeFromImport") = 1
                    .Item("Status") = Functions.GetCampusStatus(CampusStatus.DoNotim)
                End With
            Next

            dvwItems.Table.AcceptChanges()
            SetItems()

        Catch ex As Exception
            Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Resets the row and makes no changes to the database
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub BuildNewItems()

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            ' Each selected row is reset to "new in TELLERA". Its TELLERA building comes from the
            ' grid row's own TELLERABuildingDescription and TELLERABuildingID cells.
            For Each row As DataGridViewRow In dgvItems.SelectedRows
                dvwItems.RowFilter = "ID = " & row.Cells(dgvItems.ColumnsVisible).Value
                With dvwItems(0)
                    .Item("ExcludeFromImport") = 0
                    .Item("TELLERARoomCode") = String.Empty
                    .Item("TELLERARoom") = String.Empty
                    ' Room ID 0 with empty code and name means no TELLERA room yet; the row keeps
                    ' its TELLERA building.
                    .Item("TELLERARoomID") = 0
                    .Item("Status") = Functions.GetCampusStatus(CampusStatus.NewTELLERA)
                    .Item("TELLERABuilding") = row.Cells("TELLERABuildingDescription").Value
                    .Item("BuildingID") = row.Cells("TELLERABuildingID").Value
                End With
            Next

            dvwItems.Table.AcceptChanges()
            SetItems()

        Catch ex As Exception
            Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Process the all items with Status of OK to Update, OK to Add, Blank Update, Missing Data or Does not exist in TELLERA
    ''' </summary>
    ''' <remarks></remarks>
    Protected Overrides Sub UpdateItems()

        Try

            Dim ds As New DataSet("Rooms")
            ' The working table is copied because a DataTable can belong to only one DataSet.
            Dim dt As DataTable = dvwItems.Table.Copy
            Dim dac As New DataAccessComponent
            Dim parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection

            ' With attribute mapping, GetXml writes each row as one element whose columns are
            ' attributes. This is the shape passed in @RoomList, and Rooms() and UnsyncItems use
            ' the same shape.
            For Each dc As DataColumn In dt.Columns
                dc.ColumnMapping = MappingType.Attribute
            Next
            ds.Tables.Add(dt)

            parameters.Add("@RoomList", SqlDbType.Xml).Value = ds.GetXml()
            parameters.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            Try
                ' The data access component is disposed even if the procedure fails. The exception
                ' still reaches the outer handler, so no success message is shown.
                dac.Execute("tellera_CAM_UpdateRooms", parameters)
            Finally
                dac.Dispose()
            End Try
            dac = Nothing
            parameters = Nothing
            dt.Dispose()
            dt = Nothing
            ds.Dispose()
            ds = Nothing

            'Refresh the grid
            dvwItems = Rooms()
            SetItems()

            MessageBox.Show(TELLERASettings.RoomTitlePlural & " successfully processed.", "Process", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception
            Functions.ErrorHandler(ex)

        End Try

    End Sub

    ''' <summary>
    ''' Check if TELLERA room is being used by existing course dates.
    ''' </summary>
    ''' <remarks>if it is, let user know and prevent unsyncronization from going through</remarks>
    Protected Overrides Sub UnsyncItems()

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim ds As New DataSet("Rooms")
            ' The check sends only the IDs of the selected rows, each as an attribute in the same
            ' XML layout used by UpdateItems.
            Dim dt As DataTable = ds.Tables.Add("Data")
            Dim dr As DataRow
            Dim dac As New DataAccessComponent
            Dim parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim dtrRead As DataTableReader
            Dim blnUnsync As Boolean

            dt.Columns.Add("ID", Type.GetType("System.String"))
            For Each dc As DataColumn In dt.Columns
                dc.ColumnMapping = MappingType.Attribute
            Next

            For Each row As DataGridViewRow In dgvItems.SelectedRows
                dr = dt.NewRow
                dr("ID") = row.Cells("ID").Value
                dt.Rows.Add(dr)
            Next

            parameters.Add("@RoomList", SqlDbType.Xml).Value = ds.GetXml()
            Try
                ' The reader is taken before the component is disposed in Finally, and it is read
                ' after that.
                dtrRead = dac.ExecuteReader("tellera_CAM_UnsyncRoomsCheck", parameters)
            Finally
                dac.Dispose()
            End Try

            ' Only the first row's Unsync value is used. If no row comes back, blnUnsync stays
            ' False and the unsync is refused.
            If dtrRead.Read Then
                blnUnsync = dtrRead("Unsync")
            End If

            dtrRead.Close()
            dtrRead = Nothing

            dac = Nothing
            parameters = Nothing
            dt.Dispose()
            dt = Nothing
            ds.Dispose()
            ds = Nothing

            If blnUnsync = False Then
                Throw New Exception("Cannot Unsync. One or more selected " & TELLERASettings.RoomTitlePlural & " are being used by existing Course Dates.", TELLERAException)
            Else
                For Each row As DataGridViewRow In dgvItems.SelectedRows
                    ' Only selected rows that are Synchronized or DoNotim are marked. Other
                    ' selected rows keep their status, even when the check passes.
                    If row.Cells("Status").Value = Functions.GetCampusStatus(CampusStatus.Synchronized) OrElse row.Cells("Status").Value = Functions.GetCampusStatus(CampusStatus.DoNotim) Then
                        dvwItems.RowFilter = "ID = " & row.Cells("ID").Value
                        With dvwItems(0)
                            ' Unsync = 1 marks the row for the next UpdateItems. As with the other
                            ' actions, only the in-memory table changes here.
                            .Item("Unsync") = 1
                            .Item("Status") = Functions.GetCampusStatus(CampusStatus.ReadyforUnsync)
                        End With
                    End If
                Next
            End If


            dvwItems.Table.AcceptChanges()
            SetItems()

        Catch ex As Exception
            Functions.ErrorHandler(ex)

        End Try

    End Sub

#End Region

    ''' <summary>
    ''' The items to display on the grid
    ''' </summary>
    ''' <returns>Returns a DataView of items</returns>
    ''' <remarks></remarks>
    Private Function Rooms() As DataView

        ' The service proxy is disposed in Finally, whether loading succeeds or throws.
        Dim ws As New TELLERACampusWebService.TelleraCampusService
        Try
        ws.Url = TELLERASettings.CampusWebServiceURL
        Dim strToken As String
        ' Integrated logins authenticate with the network ID; other users authenticate with their
        ' user name and decrypted password. Either result goes through GetPublicToken before
        ' GetRooms is called.
        If TELLERAUser.IALoggedIn Then
            strToken = GetPublicToken(ws.AuthenticateNetworkUser(TELLERAUser.NetworkID))
        Else
            strToken = GetPublicToken(ws.AuthenticateUser(TELLERAUser.UserName, Decrypt(TELLERAUser.Password)))
        End If

        'Get room dataset
        Dim ds As DataSet = ws.GetRooms(strToken)

        'Establish attribute mapping
        For Each dc As DataColumn In ds.Tables(0).Columns
            ' Columns are mapped to attributes so the XML sent to the procedure has the same
            ' layout as the other room lists.
            dc.ColumnMapping = MappingType.Attribute
        Next

        'Get populated view
        Dim dac As New DataAccessComponent
        Dim parameters As SqlClient.SqlParameterCollection = dac.ParameterCollection
        parameters.Add("@RoomList", SqlDbType.Xml).Value = ds.GetXml()
        ' The procedure's result, not the raw service data, is what the grid and every action work
        ' on.
        Dim dv As DataView = dac.Retrieve("tellera_CAM_ImportSISRooms", parameters)
        dac.Dispose()

        Return dv
        Finally
            ws.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Runs both when a choice is committed and when the value is validated. Clearing the text
    ''' restores the "(all)" sentinel, so SetItems drops the building filter.
    ''' </summary>
    Private Sub cboBuildingCode_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBuildingCode.SelectionChangeCommitted, cboBuildingCode.SelectedValueValidated
        If cboBuildingCode.Text = String.Empty Then
            cboBuildingCode.Text = "(all)"
        End If
        SetItems()
    End Sub

End Class
