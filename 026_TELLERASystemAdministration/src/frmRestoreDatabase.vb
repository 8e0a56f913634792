' Lets an administrator choose a scheduled or manual backup of the TELLERA data, then restore it
' or delete a manual backup file. On load, and whenever the source combo changes, FillList loads
' tellera_SYS_ListDatabaseBackups into the grid and records in blnManualBackup which kind of
' backup is shown. Restore and DeleteDevice act on the highlighted row and read the file path from
' its second cell. A successful restore recreates the TELLERAUser database user in the restored
' database and then exits the whole application.
Option Explicit On

Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports System.Data
Imports System.Data.SqlClient
Imports System.Globalization


Public Class frmRestoreDatabase

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#Region " Form Level Variables "

    ''' <summary>
    ''' Database whose backups are listed and restored. Nothing in this form reassigns it, so a
    ''' non-master restore always targets TELLERAData.
    ''' </summary>
    Private strDatabase As String = "TELLERAData" 'default
    ''' <summary>
    ''' Set by FillList from the combo text and passed to Functions.RestoreDatabase, so it matches
    ''' the list currently shown. It stays False until a list is loaded as Manual Backup.
    ''' </summary>
    Private blnManualBackup As Boolean

#End Region
#Region " Event Handlers "

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub btnRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRestore.Click

        Restore()

    End Sub

    Private Sub frmRestoreDatabase_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        FillForm()

    End Sub

    ''' <summary>
    ''' Either event reloads the grid, so the list, the Delete button and blnManualBackup follow the
    ''' chosen source.
    ''' </summary>
    Private Sub cboFrom_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFrom.SelectedValueValidated, cboFrom.SelectionChangeCommitted

        FillList()

    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        DeleteDevice()

    End Sub

#End Region
#Region " Private Methods "

    Private Sub FillForm()

        ' Dates in the grid use the current culture's full date and time pattern.
        dgvFiles.DateFormat = DateTimeFormatInfo.CurrentInfo.FullDateTimePattern

        FillList()

    End Sub

    Private Sub FillList()

        Try

            Dim objDAC As New DataAccessComponent
            Dim objParams As SqlParameterCollection = objDAC.ParameterCollection
            Dim objConn As SqlConnection

            ' The same shared SQLExpressUseOBBEVOSaUser setting picks the connection string
            ' builder here, in DeleteDevice and in Restore.
            If DataAccessComponent.SQLExpressUseOBBEVOSaUser Then
                objConn = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString(DataAccessComponent.Server, strDatabase, True))
            Else
                objConn = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString_Old(DataAccessComponent.Server, strDatabase, True))
            End If

            ' An empty combo falls back to scheduled backups, which makes the first load show
            ' them.
            If cboFrom.Text = String.Empty Then
                cboFrom.Text = "Scheduled Backup"
            End If

            objParams.Add("@DatabaseName", SqlDbType.NVarChar).Value = strDatabase

            ' Only these two texts match. Any other text adds no @ManualBackups parameter and
            ' leaves the Delete button and blnManualBackup unchanged. Deleting is enabled only for
            ' manual backups.
            Select Case cboFrom.Text
                Case "Scheduled Backup"
                    objParams.Add("@ManualBackups", SqlDbType.Bit).Value = 0
                    btnDelete.Enabled = False
                    blnManualBackup = False
                Case "Manual Backup"
                    objParams.Add("@ManualBackups", SqlDbType.Bit).Value = 1
                    btnDelete.Enabled = True
                    blnManualBackup = True
            End Select

            Try

                dgvFiles.DataSource = objDAC.Retrieve(objConn, "tellera_SYS_ListDatabaseBackups", "File", objParams)

                ' The header shows the row count, e.g. 12 backups give "File (12)".
                dgvFiles.Columns(0).HeaderText = "File (" & dgvFiles.Rows.Count & ")"

                ' The first column is autosized only while ColumnsSaved is False.
                If dgvFiles.ColumnsSaved = False Then
                    dgvFiles.AutoResizeColumn(0, DataGridViewAutoSizeColumnMode.DisplayedCells)
                End If

            Catch ex As Exception

                Functions.ErrorHandler(ex)

            Finally

                ' The connection and component are released even when Retrieve fails. The outer
                ' Catch handles errors raised while they are being created.
                If objConn.State = ConnectionState.Open Then
                    objConn.Close()
                End If

                objConn.Dispose()
                objConn = Nothing
                objDAC.Dispose()

            End Try

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        End Try

    End Sub

    Private Sub DeleteDevice()

        Try

            ' Cell 1 of the highlighted row holds the backup file path used below.
            If dgvFiles.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            ' The default button is No, so pressing Enter does not delete.
            If MessageBox.Show("Are you sure you want to delete this Backup File?", "Delete Backup File", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then

                Cursor.Current = Cursors.WaitCursor

                Dim objDAC As New DataAccessComponent
                Dim objConn As SqlConnection

                If DataAccessComponent.SQLExpressUseOBBEVOSaUser Then
                    objConn = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString(DataAccessComponent.Server, strDatabase, True))
                Else
                    objConn = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString_Old(DataAccessComponent.Server, strDatabase, True))
                End If

                'quotes are removed or doubled so the file name cannot leave the command
                Dim strFileName As String = Convert.ToString(dgvFiles.RowSelected.Cells(1).Value).Replace("""", String.Empty).Replace("'", "''")

                Try
                    ' The del command runs through xp_cmdshell, so the path is resolved on the SQL
                    ' Server machine. The list is reloaded afterwards so the removed file
                    ' disappears.
                    objDAC.Execute(objConn, "exec master..xp_cmdshell 'del """ & strFileName & """'")
                Finally
                    objConn.Dispose()
                    objDAC.Dispose()
                End Try

                FillList()

            End If

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Sub

    Private Sub Restore()

        ' This is set before the Try, so the Finally resets it on every exit, including the early
        ' Return after No.
        Cursor.Current = Cursors.WaitCursor

        Try

            If dgvFiles.RowSelected Is Nothing Then
                Throw New Exception("Select (highlight) an item from the list.", Variables.TELLERAException)
            End If

            If MessageBox.Show("You are about to restore and overwrite ALL of the data in TELLERA." & vbNewLine & vbNewLine & "Are you sure you want to continue?", "Restore Database", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = DialogResult.No Then
                Return
            End If

            Dim blnRestoreOK As Boolean
            Dim strDatabase_Restored As String

            'TELLERA_Master backup

            If dgvFiles.RowSelected.Cells(0).Value.ToString().Contains("TELLERA_Master") Then

                ' A row whose first cell contains TELLERA_Master is restored into TELLERA_Master.
                ' Any other row goes into strDatabase.
                strDatabase_Restored = "TELLERA_Master"
                blnRestoreOK = Functions.RestoreDatabase("TELLERA_Master", CType(dgvFiles.RowSelected.Cells(1).Value, String), blnManualBackup)

            Else
                'standard restore

                strDatabase_Restored = strDatabase
                blnRestoreOK = Functions.RestoreDatabase(strDatabase, CType(dgvFiles.RowSelected.Cells(1).Value, String), blnManualBackup)

            End If

            ' When RestoreDatabase returns False, nothing further happens and the form stays open.
            If blnRestoreOK Then

                Dim _dac As DataAccessComponent
                Dim _objConn As SqlConnection

                _dac = New DataAccessComponent

                If DataAccessComponent.SQLExpressUseOBBEVOSaUser Then
                    ' This connects to the database just restored, not to strDatabase, so the user
                    ' steps below also apply after a TELLERA_Master restore.
                    _objConn = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString(DataAccessComponent.Server, strDatabase_Restored, True))
                Else
                    _objConn = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString_Old(DataAccessComponent.Server, strDatabase_Restored, True))
                End If

                Try
                    ' Any TELLERAUser carried in by the backup is dropped first, so
                    ' tellera_SYS_CreateTELLERAUserLogin creates the user afresh in the restored
                    ' database.
                    _dac.Execute(_objConn, "IF EXISTS (select name from sysusers where name = 'TELLERAUser') EXEC sp_dropuser TELLERAUser")
                    _dac.Execute(_objConn, "tellera_SYS_CreateTELLERAUserLogin")
                Finally
                    _objConn.Close()
                    _objConn.Dispose()
                    _objConn = Nothing
                    _dac.Dispose()
                End Try

                MessageBox.Show("Database successfully restored!" & vbNewLine & vbNewLine & "TELLERA will shut down and will need to be restarted.", "Restore Database", MessageBoxButtons.OK, MessageBoxIcon.Information)

                ' This exits the whole application, as the message tells the user.
                Application.Exit()

            End If

        Catch ex As Exception

            Functions.ErrorHandler(ex)

        Finally

            Cursor.Current = Cursors.Default

        End Try

    End Sub

#End Region

End Class
