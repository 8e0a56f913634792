' Fetches the campus SIS subject list from the campus web service, sends it as XML to a stored
' procedure that returns the rows with an import status, and shows a filtered copy of those rows
' in the grid. The cached view in dvwItems is the state shared by every method. SetItems loads it
' once and rebuilds the displayed view from it. DoNotImportItems, BuildNewItems and UnsyncItems
' change flags on cached rows and then call SetItems. UpdateItems sends the whole cache back and
' then reloads it from the service.
Imports TELLERA.Common.TELLERACampusWebService

Public Class frmSyncSubjects
    Inherits frmSyncBase
    ''' <summary>
    ''' Cached result of Subjects(), Nothing until the first SetItems. The row-editing methods
    ''' change its RowFilter to find one row by ID, so it is never bound to the grid directly.
    ''' </summary>
    Private dvwItems As DataView

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Protected Overrides Sub FillForm()
        cboCampusCode.DataSource = Common.List.CampusSISSubjectCampusCodes
        ' "(all)" is the literal that SetItems and the combo handler treat as "no campus filter",
        ' so the three places must match.
        cboCampusCode.Text = "(all)"
        MyBase.FillForm()
        Text = "TELLERA Campus " & Common.Globals.Variables.TELLERASettings.SubjectTitlePlural
    End Sub

    Private Function Subjects() As DataView
        Dim wsCampus As New TelleraCampusService
        Dim dac As Common.DataAccessComponent = Nothing
        Try
        wsCampus.Url = Common.Globals.Variables.TELLERASettings.CampusWebServiceURL
        Dim wsToken As String
        ' A network-logged-in user authenticates by NetworkID; anyone else uses the user name and
        ' the decrypted password. Either reply goes through GetPublicToken.
        If Common.Globals.Variables.TELLERAUser.IALoggedIn Then
            wsToken = Common.Globals.Functions.GetPublicToken(wsCampus.AuthenticateNetworkUser(Common.Globals.Variables.TELLERAUser.NetworkID))
        Else
            wsToken = Common.Globals.Functions.GetPublicToken(wsCampus.AuthenticateUser(Common.Globals.Variables.TELLERAUser.UserName, Common.Functions.Decrypt(Common.Globals.Variables.TELLERAUser.Password)))
        End If
        Dim ds As DataSet = wsCampus.GetSubjects(wsToken)
        For Each dc As DataColumn In ds.Tables(0).Columns
            dc.ColumnMapping = MappingType.Attribute
        Next

        dac = New Common.DataAccessComponent
        Dim cms As SqlClient.SqlParameterCollection = dac.ParameterCollection
        cms.Add("@SubjectList", SqlDbType.Xml).Value = ds.GetXml()
        Dim dv As DataView = dac.Retrieve("tellera_CAM_ImportSISSubjects", cms)
        Return dv
        Finally
            If dac IsNot Nothing Then dac.Dispose()
            wsCampus.Dispose()
        End Try
    End Function

    Protected Overrides Sub SetItems()
        Try
            ' Loaded lazily once, so later filter changes reuse the cache without calling the web
            ' service; only UpdateItems replaces it.
            If dvwItems Is Nothing Then dvwItems = Subjects()
            ' The grid gets a view over a copy of the table, so the RowFilter changes made on
            ' dvwItems elsewhere never hide grid rows. Cache edits show up only when this method
            ' runs again.
            Dim dv As New DataView(dvwItems.Table.Copy())
            dv.Sort = dvwItems.Sort

            ' Status and campus filters are combined with AND. For example, Unsynchronized with
            ' campus "MAIN" gives "Status <> 'Synchronized' AND CampusCode = 'MAIN'". Any other
            ' status filters on the combo's display text.
            If cboStatus.SelectedValue = Common.Constants.CampusStatus.All Then
                dv.RowFilter = String.Empty
            ElseIf cboStatus.SelectedValue = Common.Constants.CampusStatus.Unsynchronized Then
                dv.RowFilter = "Status <> 'Synchronized'"
            Else
                dv.RowFilter = "Status = '" & cboStatus.Text & "'"
            End If
            If cboCampusCode.Text <> "(all)" Then
                If dv.RowFilter = String.Empty Then
                    dv.RowFilter = "CampusCode = '" & cboCampusCode.Text & "'"
                Else
                    dv.RowFilter &= " AND CampusCode = '" & cboCampusCode.Text & "'"
                End If
            End If
            dgvItems.DataSource = dv
            ' RowCount is read after binding, so the header shows how many rows passed the filter.
            dgvItems.Columns(0).HeaderText = "Status (" & dgvItems.RowCount & ")"
            dgvItems.Columns(1).HeaderText = Common.Globals.Variables.TELLERASettings.SubjectTitleSingular & " Code"
            dgvItems.Columns(2).HeaderText = Common.Globals.Variables.TELLERASettings.SubjectTitleSingular
            dgvItems.Columns(3).HeaderText = "Campus Code"
            dgvItems.Columns(4).HeaderText = "Department Code"
            dgvItems.Columns(5).HeaderText = "Division Code"
            dgvItems.Columns(6).HeaderText = "Level Code"
            dgvItems.Columns(7).HeaderText = "Custom Code 1"
            dgvItems.Columns(8).HeaderText = "Custom Code 2"

            ' Columns are auto-sized only when no saved layout exists, so the user's saved widths
            ' are kept.
            If Not dgvItems.ColumnsSaved Then
                dgvItems.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(1, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(2, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(3, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(4, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(5, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(6, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(7, DataGridViewAutoSizeColumnMode.DisplayedCells)
                dgvItems.AutoResizeColumn(8, DataGridViewAutoSizeColumnMode.DisplayedCells)
            End If
        Catch soapEx As Web.Services.Protocols.SoapException
            Common.Globals.Functions.ErrorHandler(soapEx, False)
            MessageBox.Show("TELLERA Campus Web Service error. See Event Log for details.", "SOAP Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True
        Catch ex As Net.WebException
            Common.Globals.Functions.ErrorHandler(ex, False)
            MessageBox.Show("Unable to connect to TELLERA Campus Web Service. Verify the web service URL.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            SyncError = True
        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub DoNotImportItems()
        Try
            ' For each selected row, the cache is filtered to that row's ID, read from the cell at
            ' index ColumnsVisible. The first match is then marked as excluded. This relies on
            ' every selected ID being present in the cache.
            If dgvItems.RowSelected Is Nothing Then Throw New System.Exception("Select (highlight) an item from the list.", Common.Globals.Variables.TELLERAException)
            For Each r As DataGridViewRow In dgvItems.SelectedRows
                dvwItems.RowFilter = "ID = " & r.Cells(dgvItems.ColumnsVisible).Value
                With dvwItems(0)
                    .Item("ExcludeFromImport") = 1
                    .Item("Status") = Common.Globals.Functions.GetCampusStatus(Common.Constants.CampusStatus.DoNotImport)
                End With
            Next
            ' Committing the edits leaves the cache filtered to the last ID. That does not affect
            ' the display, because SetItems copies the whole table, not the filtered view.
            dvwItems.Table.AcceptChanges()
            SetItems()
        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub BuildNewItems()
        Try
            ' Same lookup as DoNotImportItems, but it clears the exclusion flag and sets the
            ' create-new status.
            If dgvItems.RowSelected Is Nothing Then Throw New System.Exception("Select (highlight) an item from the list.", Common.Globals.Variables.TELLERAException)
            For Each r As DataGridViewRow In dgvItems.SelectedRows
                dvwItems.RowFilter = "ID = " & r.Cells(dgvItems.ColumnsVisible).Value
                With dvwItems(0)
                    .Item("ExcludeFromImport") = 0
                    .Item("Status") = Common.Globals.Functions.GetCampusStatus(Common.Constants.CampusStatus.CreateNewSIS)
                End With
            Next
            dvwItems.Table.AcceptChanges()
            SetItems()
        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sends every cached row, with its edited flags, plus the current user's name to the update
    ''' procedure. It then refetches through Subjects so the cache matches the server, and
    ''' redisplays the grid. Any failure goes to ErrorHandler and skips the reload and the success
    ''' message.
    ''' </summary>
    Protected Overrides Sub UpdateItems()
        Try
            Dim ds As New DataSet("Subjects")
            ' A copy is used because a table can belong to only one DataSet, and this keeps the
            ' cache table's column mappings unchanged.
            Dim dt As DataTable = dvwItems.Table.Copy
            Dim dac As New Common.DataAccessComponent
            Dim cms As SqlClient.SqlParameterCollection = dac.ParameterCollection
            Try
            For Each dc As DataColumn In dt.Columns
                dc.ColumnMapping = MappingType.Attribute
            Next
            ds.Tables.Add(dt)
            cms.Add("@SubjectList", SqlDbType.Xml).Value = ds.GetXml()
            cms.Add("@User", SqlDbType.NVarChar).Value = Common.Globals.Variables.TELLERAUser.Name
            dac.Execute("tellera_CAM_UpdateSubjects", cms)
            Finally
                dac.Dispose()
            End Try
            dac = Nothing
            cms = Nothing
            dt.Dispose()
            dt = Nothing
            ds.Dispose()
            ds = Nothing
            dvwItems = Subjects()
            SetItems()
            MessageBox.Show(Common.Globals.Variables.TELLERASettings.SubjectTitlePlural & " successfully processed.", "Process", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub UnsyncItems()
        Try
            If dgvItems.RowSelected Is Nothing Then Throw New System.Exception("Select (highlight) an item from the list.", Common.Globals.Variables.TELLERAException)
            ' Builds a one-column "Data" table of the selected IDs under a "Subjects" DataSet. Its
            ' XML goes to the check procedure, which decides whether the subjects can be
            ' unsynchronized.
            Dim ds As New DataSet("Subjects")
            Dim dt As DataTable = ds.Tables.Add("Data")
            Dim dr As DataRow
            Dim dac As New Common.DataAccessComponent
            Dim cms As SqlClient.SqlParameterCollection = dac.ParameterCollection
            dt.Columns.Add("ID", Type.GetType("System.String"))
            For Each dc As DataColumn In dt.Columns
                dc.ColumnMapping = MappingType.Attribute
            Next
            For Each r As DataGridViewRow In dgvItems.SelectedRows
                dr = dt.NewRow
                dr.Item("ID") = r.Cells("ID").Value
                dt.Rows.Add(dr)
            Next
            cms.Add("@SubjectList", SqlDbType.Xml).Value = ds.GetXml
            Dim unsync As Boolean
            Dim dtr As DataTableReader
            Try
                dtr = dac.ExecuteReader("tellera_CAM_UnsyncSubjectsCheck", cms)
            Finally
                dac.Dispose()
            End Try
            ' A DataTableReader reads an in-memory table, so it can still be read after the data
            ' component is disposed. If no row comes back, unsync stays False and the operation is
            ' refused.
            If dtr.Read Then
                unsync = dtr.Item("Unsync")
            End If
            dtr.Close()
            dtr = Nothing
            dac = Nothing
            cms = Nothing
            dt.Dispose()
            dt = Nothing
            ds.Dispose()
            ds = Nothing
            If unsync = False Then Throw New System.Exception("Cannot Unsync. One or more selected " & Common.Globals.Variables.TELLERASettings.SubjectTitlePlural & " are being used by existing Courses.", Common.Globals.Variables.TELLERAException)
            ' Only rows whose status is SIS_Only or DoNotImport are marked for deletion from the
            ' SIS; other selected rows are skipped without notice. The ID here comes from the "ID"
            ' cell, not from the ColumnsVisible index.
            For Each r As DataGridViewRow In dgvItems.SelectedRows
                If r.Cells("Status").Value = Common.Globals.Functions.GetCampusStatus(Common.Constants.CampusStatus.SIS_Only) OrElse _
                    r.Cells("Status").Value = Common.Globals.Functions.GetCampusStatus(Common.Constants.CampusStatus.DoNotImport) Then
                    dvwItems.RowFilter = "ID = " & r.Cells("ID").Value
                    With dvwItems(0)
                        .Item("Unsync") = 1
                        .Item("Status") = Common.Globals.Functions.GetCampusStatus(Common.Constants.CampusStatus.DeleteFromSIS)
                    End With
                End If
            Next
            dvwItems.Table.AcceptChanges()
            SetItems()
        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Private Sub cboCampusCode_SelectionChangeCommitted(ByVal sender As Object, ByVal e As EventArgs) Handles cboCampusCode.SelectionChangeCommitted, cboCampusCode.SelectedValueValidated
        ' Clearing the combo resets it to "(all)", so SetItems applies no campus filter.
        If cboCampusCode.Text = String.Empty Then cboCampusCode.Text = "(all)"
        SetItems()
    End Sub

End Class
