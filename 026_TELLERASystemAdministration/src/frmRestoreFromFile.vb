' Restores one of two databases, TELLERAData or TELLERA_Master as chosen by a radio button, from a
' .bak file onto the given MDF and LDF paths. The OK button drives a single method that checks the
' three paths, asks for confirmation, backs up TELLERAData and ends the sessions locking the
' target. It then runs RESTORE over a connection to master, polls the restored database until it
' answers, recreates the TELLERAUser database user and closes the application. Cancel closes the
' form without touching any database.
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Data
Imports TELLERA.Common.DataAccessComponent
Public Class frmRestoreFromFile
    Inherits TELLERA.Common.BaseObjects.GenericForm
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        RestoreDatabase()
    End Sub

    ''' <summary>
    ''' Steps run in a fixed order: validate paths, confirm, back up TELLERAData, end the sessions
    ''' holding locks on the target, restore, wait until the database answers, recreate TELLERAUser,
    ''' then exit. A failure at any step skips the rest, and earlier steps are not undone.
    ''' </summary>
    Private Sub RestoreDatabase()
        Try
            ' Each path is checked for being empty before its existence is checked, and the first
            ' failing check wins. The exception carries TELLERAException as its inner exception
            ' and ends up in the outer Catch.
            If txtBAKFileLocation.Text = String.Empty Then Throw New Exception("Back Up File Location is required.", TELLERAException)
            If My.Computer.FileSystem.FileExists(txtBAKFileLocation.Text) = False Then Throw New Exception("Back Up File does not exist.", TELLERAException)
            If txtMDFFileLocation.Text = String.Empty Then Throw New Exception("MDF File Location is required.", TELLERAException)
            If My.Computer.FileSystem.FileExists(txtMDFFileLocation.Text) = False Then Throw New Exception("MDF File does not exist.", TELLERAException)
            If txtLDFFileLocation.Text = String.Empty Then Throw New Exception("LDF File Location is required.", TELLERAException)
            If My.Computer.FileSystem.FileExists(txtLDFFileLocation.Text) = False Then Throw New Exception("LDF File does not exist.", TELLERAException)
            ' Button2 (No) is the default, so pressing Enter cancels. Answering No leaves before
            ' any connection is created.
            If MessageBox.Show("You are about to restore and overwrite ALL of the data in TELLERA." + ControlChars.CrLf + ControlChars.CrLf + "Are you sure you want to continue?", "Restore Database", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then Exit Sub
            Dim tempDAC As New DataAccessComponent
            Dim tempSQLConnection As SqlClient.SqlConnection
            ' The SQLExpressUseOBBEVOSaUser flag picks the connection string builder, and every
            ' later connection repeats the same choice. This one opens on master, so the session
            ' that runs KILL and RESTORE holds no lock on the database being replaced.
            If SQLExpressUseOBBEVOSaUser Then
                tempSQLConnection = New SqlClient.SqlConnection(TempConnectionString(tempDAC.Server, "master", True))
            Else
                tempSQLConnection = New SqlClient.SqlConnection(TempConnectionString_Old(tempDAC.Server, "master", True))
            End If
            Dim tempSessionIDs As New List(Of Integer)
            ' The collection belongs to tempDAC. It is cleared after the backup call so no later
            ' call picks up the @DatabaseName parameter.
            Dim tempParameters As SqlClient.SqlParameterCollection = tempDAC.ParameterCollection
            Dim tempBackupSQLConnection As SqlClient.SqlConnection = Nothing
            If SQLExpressUseOBBEVOSaUser Then
                tempBackupSQLConnection = New SqlClient.SqlConnection(TempConnectionString(tempDAC.Server, "TELLERAData", True))
            Else
                tempBackupSQLConnection = New SqlClient.SqlConnection(TempConnectionString_Old(tempDAC.Server, "TELLERAData", True))
            End If
            ' This backup always targets TELLERAData, whichever database is selected for the
            ' restore.
            tempParameters.Add("@DatabaseName", SqlDbType.VarChar).Value = "TELLERAData"
            ' The backup runs before any session is killed, so if it fails the restore stops and
            ' the current data is left as it was.
            tempDAC.Execute(tempBackupSQLConnection, "tellera_SYS_BackupDatabases", tempParameters)
            tempBackupSQLConnection.Close()
            tempBackupSQLConnection.Dispose()
            tempBackupSQLConnection = Nothing
            tempParameters.Clear()
            tempParameters = Nothing
            ' Lists each session holding a lock on the target database. The name comes from
            ' rdoTELLERAData: TELLERAData when it is checked, TELLERA_Master otherwise.
            Dim tempDataTableReader As DataTableReader = tempDAC.ExecuteReader(tempSQLConnection, "SELECT sys.dm_tran_locks.request_session_id AS spid FROM sys.dm_tran_locks INNER JOIN sys.databases ON sys.dm_tran_locks.resource_database_id = sys.databases.database_id WHERE sys.databases.name = '" + IIf(rdoTELLERAData.Checked, "TELLERAData", "TELLERA_Master") + "'")
            While tempDataTableReader.Read = True
                ' One session can hold several locks and so appear on several rows. For example,
                ' spid 53 with three locks is added once and so killed once.
                If Not tempSessionIDs.Contains(CType(tempDataTableReader("spid"), Integer)) Then tempSessionIDs.Add(CType(tempDataTableReader("spid"), Integer))
            End While
            tempDataTableReader.Close()
            For Each tempSessionID As Integer In tempSessionIDs
                tempDAC.Execute(tempSQLConnection, "KILL " + tempSessionID.ToString)
            Next
            ' Single quotes in the paths are doubled, so C:\O'Neil\x.bak becomes C:\O''Neil\x.bak
            ' and stays inside its N'...' literal. MOVE sends the logical files named after the
            ' database, and that name plus _log, to the chosen MDF and LDF paths. REPLACE lets the
            ' restore overwrite the existing database.
            Dim tempRestoreSQL As String = "RESTORE DATABASE [" + IIf(rdoTELLERAData.Checked, "TELLERAData", "TELLERA_Master") + "] FROM DISK = N'" + txtBAKFileLocation.Text.Replace("'", "''") + "' WITH FILE = 1, Move N'" + IIf(rdoTELLERAData.Checked, "TELLERAData", "TELLERA_Master") + "' TO N'" + txtMDFFileLocation.Text.Replace("'", "''") + "', Move N'" + IIf(rdoTELLERAData.Checked, "TELLERAData", "TELLERA_Master") + "_log' TO N'" + txtLDFFileLocation.Text.Replace("'", "''") + "', NOUNLOAD, Replace, STATS = 10"
            tempDAC.Execute(tempSQLConnection, tempRestoreSQL)
            tempSQLConnection.Close()
            If SQLExpressUseOBBEVOSaUser Then
                ' Opens on the restored database itself, not on master, so the query below can
                ' succeed only once that database accepts connections.
                tempSQLConnection = New SqlClient.SqlConnection(TempConnectionString(tempDAC.Server, IIf(rdoTELLERAData.Checked, "TELLERAData", "TELLERA_Master"), True))
            Else
                tempSQLConnection = New SqlClient.SqlConnection(TempConnectionString_Old(tempDAC.Server, IIf(rdoTELLERAData.Checked, "TELLERAData", "TELLERA_Master"), True))
            End If
            Dim tempDatabaseOnline As Boolean
            ' The database counts as answering once the lock query returns at least one row. An
            ' empty result, or a SqlException raised while the database is not yet usable, sends
            ' the loop round to query again at once. Any other exception is rethrown to the outer
            ' handler.
            While True
                Try
                    tempDataTableReader = tempDAC.ExecuteReader(tempSQLConnection, "SELECT sys.dm_tran_locks.request_session_id AS spid FROM sys.dm_tran_locks INNER JOIN sys.databases ON sys.dm_tran_locks.resource_database_id = sys.databases.database_id WHERE sys.databases.name = '" + IIf(rdoTELLERAData.Checked, "TELLERAData", "TELLERA_Master") + "'")
                    If tempDataTableReader.Read = True Then
                        tempDatabaseOnline = True
                    End If
                    tempDataTableReader.Close()
                Catch ex As SqlClient.SqlException

                Catch ex As Exception
                    Throw ex
                End Try
                If tempDatabaseOnline = True Then
                    Exit While
                End If
            End While
            tempDataTableReader.Close()
            If tempSQLConnection.State = ConnectionState.Open Then tempSQLConnection.Close()
            tempSQLConnection.Dispose()
            tempSQLConnection = Nothing
            ' A fresh DataAccessComponent and a new connection to the restored database carry out
            ' the user setup.
            tempDAC = New DataAccessComponent
            If SQLExpressUseOBBEVOSaUser Then
                tempSQLConnection = New SqlClient.SqlConnection(TempConnectionString(tempDAC.Server, IIf(rdoTELLERAData.Checked, "TELLERAData", "TELLERA_Master"), True))
            Else
                tempSQLConnection = New SqlClient.SqlConnection(TempConnectionString_Old(tempDAC.Server, IIf(rdoTELLERAData.Checked, "TELLERAData", "TELLERA_Master"), True))
            End If
            ' Drops any TELLERAUser database user that came in with the backup, so
            ' tellera_SYS_CreateTELLERAUserLogin can create it again.
            tempDAC.Execute(tempSQLConnection, "IF EXISTS (select name from sysusers where name = 'TELLERAUser') EXEC sp_dropuser TELLERAUser")
            tempDAC.Execute(tempSQLConnection, "tellera_SYS_CreateTELLERAUserLogin")
            tempSQLConnection.Close()
            tempSQLConnection.Dispose()
            tempSQLConnection = Nothing
            tempDAC.Dispose()
            tempDAC = Nothing
            MessageBox.Show("Database successfully restored!" + ControlChars.CrLf + ControlChars.CrLf + "TELLERA will shut down and will need to be restarted.", "Restore Database", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' The user has been told TELLERA will shut down and must be restarted.
            Application.Exit()
        Catch ex As Exception
            ' Validation exceptions and SQL errors both end here. No success message is shown and
            ' the application is not closed.
            ErrorHandler(ex)
        End Try
    End Sub
End Class
