' Lets a user review instructor records fetched from a campus web service and mark each one for
' import, exclusion or unsync before saving. Instructors authenticates to the service, fetches the
' instructor list and sends it as XML to an import procedure; the returned view is cached in
' dvwItems. SetItems shows a filtered copy of that cache in the grid. The marking methods edit
' cached rows in place and then redraw, and UpdateItems sends the whole cache to the database and
' reloads it. The other methods dereference dvwItems, so SetItems must have filled it first.
Imports System.Windows.Forms
Imports System.Web.Services.Protocols
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions

Public Class frmSyncInstructors
    Inherits frmSyncBase

    ''' <summary>
    ''' Loaded once by SetItems and replaced only after UpdateItems, so marks made by the marking
    ''' methods survive filter changes until they are saved.
    ''' </summary>
    Private dvwItems As DataView

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub FillForm()
        MyBase.FillForm()
    End Sub

    ''' <summary>
    ''' The token depends on the login mode: a network login authenticates by NetworkID, and any
    ''' other login uses the user name with the decrypted stored password. The service and the data
    ''' access component are both disposed in Finally blocks, and exceptions reach the caller.
    ''' </summary>
    Private Function Instructors() As DataView
        Dim serviceCampus As New TELLERA.Common.TELLERACampusWebService.TelleraCampusService
        Try
            serviceCampus.Url = TELLERASettings.CampusWebServiceURL
            Dim token As String

            If TELLERAUser.IALoggedIn Then
                token = GetPublicToken(serviceCampus.AuthenticateNetworkUser(TELLERAUser.NetworkID))
            Else
                token = GetPublicToken(serviceCampus.AuthenticateUser(TELLERAUser.UserName, TELLERA.Common.Functions.Decrypt(TELLERAUser.Password)))
            End If

            Dim ds As DataSet = serviceCampus.GetInstructors(token)

            ' Attribute mapping makes GetXml write each field as an attribute of its row element
            ' rather than as a child element.
            For Each col As DataColumn In ds.Tables(0).Columns
                col.ColumnMapping = MappingType.Attribute
            Next

            Dim dac As New TELLERA.Common.DataAccessComponent
            Try
                Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection

                prms.Add("@InstructorList", SqlDbType.Xml).Value = ds.GetXml
                Instructors = dac.Retrieve("tellera_CAM_ImportSISInstructors", prms)
            Finally
                dac.Dispose()
            End Try
        Finally
            serviceCampus.Dispose()
        End Try
    End Function

    Protected Overrides Sub SetItems()
        Try
            If dvwItems Is Nothing Then
                dvwItems = Me.Instructors()
            End If
            ' Filtering a copy leaves dvwItems.RowFilter alone, since the marking methods use that
            ' filter to find single rows; the sort order is carried over.
            Dim dvwFiltered As New DataView(dvwItems.Table.Copy)
            dvwFiltered.Sort = dvwItems.Sort

            ' Any choice other than All or NotSynchronized matches Status against the combo's
            ' displayed text, so that text must equal the stored status string.
            If cboStatus.SelectedValue = CampusStatus.All Then
                dvwFiltered.RowFilter = String.Empty
            ElseIf cboStatus.SelectedValue = CampusStatus.NotSynchronized Then
                dvwFiltered.RowFilter = "Status <> 'Synchronized'"
            Else
                dvwFiltered.RowFilter = "Status = '" & cboStatus.Text & "'"
            End If
            dgvItems.DataSource = dvwFiltered
            ' RowCount is read after binding, so the header counts only the filtered rows, for
            ' example "Status (12)".
            dgvItems.Columns(0).HeaderText = "Status (" & dgvItems.RowCount & ")"
            ' Auto-sizing happens only when no saved column layout exists, so saved widths are
            ' kept.
            If Not dgvItems.ColumnsSaved Then
                dgvItems.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch ex As SoapException
            ErrorHandler(ex, False)
            MessageBox.Show("TELLERA Campus Web Service error. See Event Log for details.", "SOAP Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Only SOAP and connection failures set SyncError; other exceptions go to ErrorHandler
            ' without setting it.
            SyncError = True
        Catch ex As Net.WebException
            ErrorHandler(ex, False)
            MessageBox.Show("Unable to connect to TELLERA Campus Web Service. Verify the web service URL.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub
    Protected Overrides Sub DoNotImportItems()

        Try
            If dgvItems.RowSelected Is Nothing Then
                Throw New System.Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            For Each row As DataGridViewRow In dgvItems.SelectedRows
                ' The ID comes from the cell at index ColumnsVisible; filtering on it leaves the
                ' matching cached row at Item(0).
                dvwItems.RowFilter = "ID = " & row.Cells(dgvItems.ColumnsVisible).Value
                With dvwItems.Item(0)
                    .Item("ExcludeFromImport") = 1
                    .Item("Status") = GetCampusStatus(CampusStatus.DoNotImport)
                End With
            Next
            ' Committing the edits before SetItems means the copy it shows carries the new
            ' statuses.
            dvwItems.Table.AcceptChanges()
            Me.SetItems()
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub BuildNewItems()

        Try
            If dgvItems.RowSelected Is Nothing Then
                Throw New System.Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            ' Same lookup as DoNotImportItems, but it clears the exclusion flag and resets the
            ' status to New.
            For Each row As DataGridViewRow In dgvItems.SelectedRows
                dvwItems.RowFilter = "ID = " & row.Cells(dgvItems.ColumnsVisible).Value
                With dvwItems.Item(0)
                    .Item("ExcludeFromImport") = 0
                    .Item("Status") = GetCampusStatus(CampusStatus.New)
                End With
            Next

            dvwItems.Table.AcceptChanges()
            Me.SetItems()
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Protected Overrides Sub UpdateItems()
        Try
            ' The table copy goes into a DataSet named "Instructors", which names the root element
            ' of the XML sent below.
            Dim ds As New DataSet("Instructors")
            Dim dt As DataTable = dvwItems.Table.Copy
            Dim dac As New TELLERA.Common.DataAccessComponent
            Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection

            For Each col As DataColumn In dt.Columns
                col.ColumnMapping = MappingType.Attribute
            Next

            ds.Tables.Add(dt)

            prms.Add("@InstructorList", SqlDbType.Xml).Value = ds.GetXml
            ' The current user's name is sent with the full list of cached rows, edited or not.
            prms.Add("@User", SqlDbType.NVarChar).Value = TELLERAUser.Name
            Try
                dac.Execute("tellera_CAM_UpdateInstructors", prms)
            Finally
                dac.Dispose()
            End Try
            dac = Nothing
            prms = Nothing

            dt.Dispose()
            dt = Nothing
            ds.Dispose()
            ds = Nothing

            'Refresh the local cache.
            dvwItems = Me.Instructors()

            ' Redraws from the reloaded cache, so the grid reflects what the database now reports.
            Me.SetItems()
            MessageBox.Show("Instructors successfully processed.", "Process", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Works in two phases: the database first checks whether every selected ID may be unsynced,
    ''' and only then are the cached rows marked.
    ''' </summary>
    Protected Overrides Sub UnsyncItems()

        Try
            If dgvItems.RowSelected Is Nothing Then
                Throw New System.Exception("Select (highlight) an item from the list.", TELLERAException)
            End If

            Dim ds As New DataSet("Instructors")
            Dim dt As DataTable = ds.Tables.Add("Data")
            Dim dac As New TELLERA.Common.DataAccessComponent
            Dim prms As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Dim row As DataRow

            ' One attribute-mapped ID column makes the XML a list of Data elements, each carrying
            ' an ID attribute.
            dt.Columns.Add("ID", Type.GetType("System.String"))
            For Each col As DataColumn In dt.Columns
                col.ColumnMapping = MappingType.Attribute
            Next

            For Each rowGrid As DataGridViewRow In dgvItems.SelectedRows
                row = dt.NewRow
                ' Unlike the other marking methods, this reads the ID cell by column name.
                row("ID") = rowGrid.Cells("ID").Value
                dt.Rows.Add(row)
            Next

            prms.Add("@InstructorList", SqlDbType.Xml).Value = ds.GetXml

            Dim rdr As DataTableReader = Nothing
            ' Defaults to False, so if the check returns no row the unsync is refused.
            Dim canUnsync As Boolean
            Try
                rdr = dac.ExecuteReader("tellera_CAM_UnsyncInstructorsCheck", prms)
                If rdr.Read Then 'only one row returned
                    canUnsync = CType(rdr.Item("Unsync"), Boolean)
                End If
            Finally
                If rdr IsNot Nothing Then rdr.Close()
                dac.Dispose()
            End Try
            rdr = Nothing

            dac = Nothing
            prms = Nothing

            dt.Dispose()
            dt = Nothing
            ds.Dispose()
            ds = Nothing

            If Not canUnsync Then
                Throw New System.Exception("Cannot Unsync. One or more selected Instructors are being used by existing Courses.", TELLERAException)
            End If

            For Each rowGrid As DataGridViewRow In dgvItems.SelectedRows
                ' Only Synchronized or DoNotImport rows with an SISID other than "0" are marked;
                ' other selected rows are skipped, so a New row stays New.
                If (rowGrid.Cells("Status").Value = GetCampusStatus(CampusStatus.Synchronized) OrElse rowGrid.Cells("Status").Value = GetCampusStatus(CampusStatus.DoNotImport)) AndAlso rowGrid.Cells("SISID").Value <> "0" Then
                    dvwItems.RowFilter = "ID = " & rowGrid.Cells("ID").Value
                    With dvwItems.Item(0)
                        ' The flag stays in the cache until UpdateItems sends the table to the
                        ' database.
                        .Item("Unsync") = 1
                        .Item("Status") = GetCampusStatus(CampusStatus.Unsynced)
                    End With
                End If
            Next

            dvwItems.Table.AcceptChanges()
            Me.SetItems()
        Catch ex As System.Exception
            ErrorHandler(ex)
        End Try

    End Sub

End Class
