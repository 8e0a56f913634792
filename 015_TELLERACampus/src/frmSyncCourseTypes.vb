' Synchronizes course types between the campus web service and the local database through the
' shared sync form. CourseTypes signs in to the web service, fetches course types, converts them
' to XML and passes them to a stored procedure, which returns the rows shown in the grid. SetItems
' caches those rows in dvwItems and shows a filtered copy. DoNotImportItems, BuildNewItems and
' UnsyncItems change flags on cached rows for the selected grid rows and then redisplay them.
' UpdateItems sends the whole cached table back to the database and reloads the list from the web
' service.
Imports TELLERA.Common
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports System.Web.Services.Protocols
Imports System.Net
Imports TELLERA.Common.Constants

Public Class frmSyncCourseTypes
    Inherits TELLERA.Campus.frmSyncBase

    ''' <summary>
    ''' Holds the cached course type list; it stays Nothing until SetItems first loads it. The
    ''' row-editing methods leave a one-row RowFilter on it, so SetItems never binds it directly.
    ''' </summary>
    Private dvwItems As DataView

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Protected Overrides Sub FillForm()

        MyBase.FillForm()

    End Sub

    ''' <summary>
    ''' Exceptions from the web service or the database are not caught here; they reach the caller's
    ''' handlers, such as the SoapException and WebException branches in SetItems.
    ''' </summary>
    Private Function CourseTypes() As DataView

        Dim objWS As TELLERA.Common.TELLERACampusWebService.TelleraCampusService
        Dim strToken As String
        Dim dsCourseTypes As DataSet
        Dim prmRetrieve As SqlClient.SqlParameterCollection
        Dim oCol As DataColumn
        Dim dacSolus As DataAccessComponent
        Dim dvwRetrieve As DataView

        objWS = New TELLERA.Common.TELLERACampusWebService.TelleraCampusService

        Try
        objWS.Url = TELLERASettings.CampusWebServiceURL

        ' A network-authenticated user signs in by network ID; any other user signs in with the
        ' stored password, which is decrypted first. Either way, only the public token is passed
        ' to GetCourseTypes.
        If TELLERAUser.IALoggedIn Then
            strToken = GetPublicToken(objWS.AuthenticateNetworkUser(TELLERAUser.NetworkID))
        Else
            strToken = GetPublicToken(objWS.AuthenticateUser(TELLERAUser.UserName, Decrypt(TELLERAUser.Password)))
        End If

        dsCourseTypes = objWS.GetCourseTypes(strToken)

        ' Attribute mapping makes GetXml write each column as an attribute of its row element
        ' instead of as a child element, which is the XML shape passed to the procedure.
        For Each oCol In dsCourseTypes.Tables.Item(0).Columns
            oCol.ColumnMapping = MappingType.Attribute
        Next

        dacSolus = New DataAccessComponent

        prmRetrieve = dacSolus.ParameterCollection

        prmRetrieve.Add("@CourseTypeList", SqlDbType.Xml).Value = dsCourseTypes.GetXml

        dvwRetrieve = dacSolus.Retrieve("tellera_CAM_ImportSISCourseTypes", prmRetrieve)
        dacSolus.Dispose()

        Finally
            ' The web service proxy is disposed even when authentication or retrieval fails.
            objWS.Dispose()
        End Try

        Return dvwRetrieve

    End Function

    Protected Overrides Sub SetItems()

        Dim dvwDisplay As DataView

        Try
            ' Loads from the web service only on the first call; the action methods edit the cache
            ' and then redisplay it without another fetch.
            If dvwItems Is Nothing Then dvwItems = CourseTypes()

            ' A new view over a copy of the table drops any RowFilter left on dvwItems by the
            ' lookups and keeps grid filtering separate from the cache. Only the sort order is
            ' carried over.
            dvwDisplay = New DataView(dvwItems.Table.Copy)

            dvwDisplay.Sort = dvwItems.Sort

            If cboStatus.SelectedValue = CampusStatus.All Then
                dvwDisplay.RowFilter = String.Empty
            ElseIf cboStatus.SelectedValue = CampusStatus.AllNotSync Then
                dvwDisplay.RowFilter = "Status <> 'Synchronized'"
            Else
                ' Any other status filters on the combo's displayed text, so that text must match
                ' the Status values stored in the rows.
                dvwDisplay.RowFilter = "Status = '" & cboStatus.Text & "'"
            End If

            dgvItems.DataSource = dvwDisplay
            ' RowCount is read after binding, so the header gives the number of rows that passed
            ' the filter.
            dgvItems.Columns(0).HeaderText = "Status (" & dgvItems.RowCount & ")"

            If Not dgvItems.ColumnsSaved Then
                dgvItems.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If

        Catch objException As SoapException
            ' Connection and SOAP failures set SyncError instead of being handled generically, so
            ' the base form can tell that loading failed.
            ErrorHandler(objException, False)
            MessageBox.Show("TELLERA Campus Web Service error. See Event Log for details.", "SOAP Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True
        Catch objException As WebException
            ErrorHandler(objException, False)
            MessageBox.Show("Unable to connect to TELLERA Campus Web Service. Verify the web service URL.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True
        Catch objException As Exception
            ErrorHandler(objException)
        End Try

    End Sub

    Protected Overrides Sub DoNotImportItems()

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            For Each dgv As DataGridViewRow In dgvItems.SelectedRows
                ' The row ID is read from the cell at index ColumnsVisible. The filter narrows
                ' dvwItems to that single ID, so dvwItems(0) is the row to change; each pass
                ' through the loop replaces the previous filter.
                dvwItems.RowFilter = "ID = " & dgv.Cells(dgvItems.ColumnsVisible).Value
                With dvwItems(0)
                    .Item("ExcludeFromImport") = 1
                    .Item("Status") = GetCampusStatus(CampusStatus.DoNotSynchronize)
                End With
            Next

            ' Committing the edits makes Table.Copy in SetItems and UpdateItems carry the new
            ' values as unchanged rows.
            dvwItems.Table.AcceptChanges()

            SetItems()

        Catch objException As Exception
            ErrorHandler(objException)
        End Try

    End Sub

    Protected Overrides Sub BuildNewItems()

        Try
            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            For Each dgv As DataGridViewRow In dgvItems.SelectedRows
                dvwItems.RowFilter = "ID = " & dgv.Cells(dgvItems.ColumnsVisible).Value
                With dvwItems(0)
                    ' This reverses the exclusion set by DoNotImportItems, so a row can switch
                    ' between the two states any number of times before UpdateItems is run.
                    .Item("ExcludeFromImport") = 0
                    .Item("Status") = GetCampusStatus(CampusStatus.BuildNew)
                End With
            Next

            dvwItems.Table.AcceptChanges()

            SetItems()

        Catch objException As Exception
            ErrorHandler(objException)
        End Try

    End Sub

    Protected Overrides Sub UpdateItems()

        Dim dsCourseTypes As DataSet
        Dim dtbCourseTypes As DataTable
        Dim prmUpdate As SqlClient.SqlParameterCollection
        Dim oCol As DataColumn
        Dim dacTELLERA As DataAccessComponent = Nothing

        Try

            dsCourseTypes = New DataSet("CourseTypes")

            ' A copy is used because a DataTable can belong to only one DataSet, and because the
            ' cached table's column mappings must stay unchanged.
            dtbCourseTypes = dvwItems.Table.Copy

            dacTELLERA = New DataAccessComponent
            prmUpdate = dacTELLERA.ParameterCollection

            For Each oCol In dtbCourseTypes.Columns
                oCol.ColumnMapping = MappingType.Attribute
            Next

            dsCourseTypes.Tables.Add(dtbCourseTypes)

            prmUpdate.Add("@CourseTypeList", SqlDbType.Xml).Value = dsCourseTypes.GetXml
            ' The current user's name is sent along with the list so the procedure receives who
            ' made the update.
            prmUpdate.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name

            dacTELLERA.Execute("tellera_CAM_UpdateCourseTypes", prmUpdate)

            dacTELLERA.Dispose() : dacTELLERA = Nothing : prmUpdate = Nothing
            dtbCourseTypes.Dispose() : dtbCourseTypes = Nothing
            dsCourseTypes.Dispose() : dsCourseTypes = Nothing

            ' Reloads from the web service, so the grid shows the state after the procedure has
            ' run; all edits made to the previous cache are replaced.
            dvwItems = CourseTypes()

            SetItems()

            MessageBox.Show("Course Types successfully processed.", "Process", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch objException As Exception
            ErrorHandler(objException)
        Finally
            ' Disposes the data access component only when an exception stopped the method before
            ' the explicit dispose, since that line sets the variable to Nothing.
            If dacTELLERA IsNot Nothing Then dacTELLERA.Dispose()
        End Try

    End Sub

    Protected Overrides Sub UnsyncItems()

        Dim dsCourseTypes As DataSet
        Dim dtbCourseTypes As DataTable
        Dim drwCourseType As DataRow
        Dim dacTELLERA As DataAccessComponent = Nothing
        Dim prmCheck As SqlClient.SqlParameterCollection
        Dim blnUnsync As Boolean
        Dim rdr As DataTableReader

        Try

            If dgvItems.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            dsCourseTypes = New DataSet("CourseTypes")
            ' Builds a one-column XML list of the selected IDs, in the same attribute form as the
            ' other procedure calls.
            dtbCourseTypes = dsCourseTypes.Tables.Add("Data")

            dacTELLERA = New DataAccessComponent
            prmCheck = dacTELLERA.ParameterCollection

            dtbCourseTypes.Columns.Add("ID", Type.GetType("System.String"))

            For Each col As DataColumn In dtbCourseTypes.Columns
                col.ColumnMapping = MappingType.Attribute
            Next

            For Each dgv As DataGridViewRow In dgvItems.SelectedRows
                drwCourseType = dtbCourseTypes.NewRow
                drwCourseType("ID") = dgv.Cells("ID").Value
                dtbCourseTypes.Rows.Add(drwCourseType)
            Next

            prmCheck.Add("@CourseTypeList", SqlDbType.Xml).Value = dsCourseTypes.GetXml()

            rdr = dacTELLERA.ExecuteReader("tellera_CAM_UnsyncCourseTypesCheck", prmCheck)

            ' Only the first row's Unsync value is read. If the procedure returns no row,
            ' blnUnsync stays False and the unsync is refused.
            If rdr.Read Then blnUnsync = rdr("Unsync")

            rdr.Close() : rdr = Nothing

            dacTELLERA.Dispose() : dacTELLERA = Nothing
            prmCheck = Nothing
            dtbCourseTypes.Dispose() : dtbCourseTypes = Nothing
            dsCourseTypes.Dispose() : dsCourseTypes = Nothing

            If Not blnUnsync Then
                Throw New Exception("Cannot Unsync. One or more selected Course Types are being used by existing Course Dates.", TELLERAException)
            End If

            For Each dgv As DataGridViewRow In dgvItems.SelectedRows
                ' Only selected rows in Warning or DoNotSynchronize status, with an SISID other
                ' than "0", are flagged. Other selected rows are skipped without any message, so
                ' passing the check does not mean every selected row changes.
                If (dgv.Cells("Status").Value = GetCampusStatus(CampusStatus.Warning) _
                    OrElse dgv.Cells("Status").Value = GetCampusStatus(CampusStatus.DoNotSynchronize)) _
                    AndAlso dgv.Cells("SISID").Value <> "0" Then
                    dvwItems.RowFilter = "ID = " & dgv.Cells("ID").Value
                    With dvwItems(0)
                        .Item("Unsync") = 1
                        .Item("Status") = GetCampusStatus(CampusStatus.FlagUnsync)
                    End With
                End If
            Next

            dvwItems.Table.AcceptChanges()

            SetItems()

        Catch objException As Exception
            ErrorHandler(objException)
        Finally
            If dacTELLERA IsNot Nothing Then dacTELLERA.Dispose()
        End Try

    End Sub

End Class
