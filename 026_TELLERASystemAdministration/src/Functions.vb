Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Common.LocalData
Imports TELLERA.Common.DataAccess
Imports System.Data.SqlClient
Imports TELLERA.Common.Data
Imports TELLERA.Common.Controls
Imports TELLERA.Configuration
Imports System.IO
Imports System.Text

#Region "Enumerations"
#End Region

#Region "Global Functions"

Public Class Functions
    Inherits TELLERA.Common.Globals.Functions

#Region "Events"

    Public Shared strLogFile As String = "DatabaseManagementLog.txt"
    Private Shared blnScriptComplete As Boolean

#End Region

#Region "Subroutines"

    ''' <summary>
    ''' Executes a SQL Statement.
    ''' </summary>
    ''' <param name="strFileName">File Name on the Dissemination Drive.</param>
    ''' <param name="strDatabase">Name of destination database in the command.</param>
    ''' <param name="strLogFileName">Filename to log the script execution.</param>
    Public Shared Sub ExecuteSQLFile(ByVal strFileName As String, ByVal strDatabase As String, ByVal strLogFileName As String, ByVal prgScripting As ProgressBar)
        Dim strSmallSql As StringBuilder = New StringBuilder

        Dim DBA As DataAccessComponent = New DataAccessComponent
        Dim cntConnection As SqlConnection = New SqlConnection(DataAccessComponent.TempConnectionString(DataAccessComponent.Server, strDatabase, True))

        Dim strReader As String
        ' This first stream is read only to count GO markers. srTempSQL closes it, so the file is
        ' opened again below for the line-by-line pass.
        Dim fstSQLFile As New FileStream(strFileName, FileMode.Open)
        Dim srdSQLFile As StreamReader = New StreamReader(fstSQLFile)

        Dim intLoopNumber As Integer
        Dim intLoopCode As Integer
        Dim blnLoading As Boolean

        ' Count the number of GO statements.
        Dim srTempSQL As New StreamReader(fstSQLFile)
        Dim strWholeScript As String = srTempSQL.ReadToEnd()
        Dim intIndex As Integer = 1
        ' strLogFile is shared, so this choice also applies to later calls of the one-argument
        ' LogAction overload.
        strLogFile = strLogFileName

        srTempSQL.Close()

        fstSQLFile = New FileStream(strFileName, FileMode.Open)
        srdSQLFile = New StreamReader(fstSQLFile)
        Try

            ' Counts every occurrence of the uppercase text GO, including inside other words. For
            ' "SELECT 1" GO "SELECT 2" GO on four lines the count is 2. The result only sets the
            ' progress bar maximum.
            While intIndex <> 0
                intIndex = InStr(intIndex, strWholeScript, "GO")
                If intIndex <> 0 Then
                    intIndex = intIndex + 1
                    intLoopNumber = intLoopNumber + 1
                End If
            End While


            ' Setup the progress bar.
            prgScripting.Maximum = intLoopNumber + 1
            prgScripting.Value = 0
            prgScripting.Visible = True

            intLoopNumber = 0
            If cntConnection.State = ConnectionState.Closed Then
                cntConnection.Open()
            End If

            Do
                strReader = srdSQLFile.ReadLine
                ' At a GO statement, so execute the script.
                If Trim(strReader) = "GO" Then
                    DBA.Execute(cntConnection, strSmallSql.ToString)
                    strSmallSql.Remove(0, strSmallSql.ToString.Length)
                    blnLoading = False
                    ' Entering a new script block.
                Else
                    ' Log the script execution in case there are errors.
                    If Not blnLoading AndAlso strReader <> String.Empty Then
                        Functions.LogAction(strReader)
                        intLoopCode += 1
                        prgScripting.Value = intLoopCode
                        ' Lets the form repaint the progress bar while the script runs on the UI
                        ' thread.
                        Application.DoEvents()
                        prgScripting.FindForm.Cursor = Cursors.WaitCursor
                        blnLoading = True
                    End If
                    ' Add to the script.
                    strSmallSql.Append(strReader & vbNewLine)
                End If
            Loop Until strReader Is Nothing

            blnScriptComplete = True
            ' Execute any remaining SQL
            If strSmallSql.ToString <> String.Empty Then
                DBA.Execute(cntConnection, strSmallSql.ToString)
            End If

        Finally
            ' Close the open files.
            srdSQLFile.Close()
            fstSQLFile.Close()
            cntConnection.Dispose()
        End Try
        ' Dispose of objects.
        strSmallSql = Nothing
        fstSQLFile = Nothing
        srdSQLFile = Nothing

    End Sub

#Region "Logging"
    ''' <summary>Writes the Action to a log file.</summary>
    ''' <param name="strAction">Message to be written to the log file.</param>
    ''' <param name="strLogFileName">File name (and extension) to be written to.</param>
    Public Shared Sub LogAction(ByVal strAction As String, ByVal strLogFileName As String)
        LogAction(strAction, strLogFileName, False)
    End Sub

    ''' <summary>Logs the action to the current file name.</summary>
    Public Shared Sub LogAction(ByVal strAction As String)
        LogAction(strAction, strLogFile, False)
    End Sub

    ''' <summary>
    ''' Logs the action to the working file name, but allows you to overwrite the existing log file.
    ''' </summary>
    ''' <param name="strAction">The action to be logged.</param>
    ''' <param name="blnOverwriteLogFile">Whether to overwrite or not. True means overwrite, false means append to the file.</param>
    Public Shared Sub LogAction(ByVal strAction As String, ByVal blnOverwriteLogFile As Boolean)
        LogAction(strAction, strLogFile, blnOverwriteLogFile)
    End Sub

    ''' <summary>Logs the action to the specified file name/extension.</summary>
    Public Shared Sub LogAction(ByVal strAction As String, ByVal strLogFileName As String, ByVal blnOverwriteLogFile As Boolean)
        Try
            ' Append is the inverse of blnOverwriteLogFile. The file sits beside the executable,
            ' and each call opens and closes it so every line is written at once.
            Dim writLog As New IO.StreamWriter(Application.StartupPath & "\" & strLogFileName, Not blnOverwriteLogFile)

            writLog.WriteLine(strAction)
            writLog.Close()
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

#End Region

#Region "Functions"

    ''' <summary>
    ''' Returns a single row holding the current database name with the ID Database.Data (0).
    ''' </summary>
    Public Shared Function Databases() As DataView
        Dim dtData As DataTable = New DataTable("Data")
        Dim drTemp As DataRow
        Dim dvData As DataView = New DataView

        dtData.Columns.Add("Description", Type.GetType("System.String"))
        dtData.Columns.Add("ID", Type.GetType("System.Int32"))

        drTemp = dtData.NewRow
        drTemp.Item("Description") = DataAccessComponent.Database
        drTemp.Item("ID") = Database.Data
        dtData.Rows.Add(drTemp)

        dvData.Table = dtData
        Return dvData
    End Function

    ''' <summary>
    ''' This function figures out if a database has an SPID (the value will be > 0) that's held a lock on the database. Any database with an SPID
    ''' must be killed before the database is restored according to standard MSSQL practices.
    ''' </summary>
    ''' <param name="strDatabase">The database that we're restoring.</param>
    ''' <param name="strFileName">The file that we've got the backup in.</param>
    Public Shared Function RestoreDatabase(ByVal strDatabase As String, ByVal strFileName As String, ByVal blnManualBackup As Boolean) As Boolean
        Dim DBA As DataAccessComponent = New DataAccessComponent
        Dim blnRestoreComplete As Boolean
        Dim cntConnection As SqlConnection
        ' Connects to master, because a database cannot be restored while a connection is using
        ' it.
        If DataAccessComponent.SQLExpressUseOBBEVOSaUser Then
            cntConnection = New SqlConnection(DataAccessComponent.TempConnectionString(DataAccessComponent.Server, "master", True))
        Else
            cntConnection = New SqlConnection(DataAccessComponent.TempConnectionString_Old(DataAccessComponent.Server, "master", True))
        End If

        Dim arbSPID As ArrayList = New ArrayList
        Dim drBackupDatabase As DataTableReader
        'Loop check 
        Dim blnResultFound As Boolean

        ' The automatic backup runs only when blnManualBackup is False. It always backs up
        ' TELLERAData, whatever strDatabase is.
        If Not blnManualBackup Then
            Dim objParameterCollection As SqlParameterCollection = DBA.ParameterCollection()
            Dim cnnConnection As SqlConnection = Nothing
            If DataAccessComponent.SQLExpressUseOBBEVOSaUser Then
                cnnConnection = New SqlConnection(DataAccessComponent.TempConnectionString(DataAccessComponent.Server, "TELLERAData", True))
            Else
                cnnConnection = New SqlConnection(DataAccessComponent.TempConnectionString_Old(DataAccessComponent.Server, "TELLERAData", True))
            End If
            objParameterCollection.Add("@DatabaseName", SqlDbType.VarChar).Value = "TELLERAData"
            DBA.Execute(cnnConnection, "tellera_SYS_BackupDatabases", objParameterCollection)
            cnnConnection.Close()
            cnnConnection.Dispose()
            cnnConnection = Nothing
            objParameterCollection.Clear()
            objParameterCollection = Nothing
        End If


        ' Returns one row per lock held in the target database, so a session can be listed more
        ' than once.
        drBackupDatabase = DBA.ExecuteReader(cntConnection, "SELECT sys.dm_tran_locks.request_session_id AS spid FROM sys.dm_tran_locks INNER JOIN sys.databases ON sys.dm_tran_locks.resource_database_id = sys.databases.database_id WHERE sys.databases.name = '" & Replace(strDatabase, "'", "''") & "'")

        ' All SPIDs mark here.
        While drBackupDatabase.Read
            If Not arbSPID.Contains(drBackupDatabase("spid")) Then
                arbSPID.Add(drBackupDatabase("spid"))
            End If
        End While

        drBackupDatabase.Close()

        ' Kill all SPIDs.
        For Each intSPID As Integer In arbSPID
            DBA.Execute(cntConnection, "KILL " & intSPID)
        Next

        Try
            ' Closing brackets are doubled inside the name and quotes are doubled inside the path.
            ' WITH REPLACE overwrites the existing database.
            DBA.Execute(cntConnection, "RESTORE DATABASE [" & Replace(strDatabase, "]", "]]") & "] FROM DISK = '" & Replace(strFileName, "'", "''") & "' WITH REPLACE")

            blnRestoreComplete = True
        Catch exSql As SqlClient.SqlException
            ' Any SQL error during the restore is reported as a missing file. The function then
            ' returns False.
            MessageBox.Show("No Backup Database file exists.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

        cntConnection.Close()
        'Use connect specific to database being restored (not Master)
        If DataAccessComponent.SQLExpressUseOBBEVOSaUser Then
            cntConnection = New SqlConnection(DataAccessComponent.TempConnectionString(DataAccessComponent.Server, strDatabase, True))
        Else
            cntConnection = New SqlConnection(DataAccessComponent.TempConnectionString_Old(DataAccessComponent.Server, strDatabase, True))
        End If


        ' After a successful restore, retries with no delay or limit until the lock query returns
        ' a row. SQL errors while the database is unavailable are ignored.
        Do While Not blnResultFound AndAlso blnRestoreComplete
            Try
                drBackupDatabase = DBA.ExecuteReader(cntConnection, "SELECT sys.dm_tran_locks.request_session_id AS spid FROM sys.dm_tran_locks INNER JOIN sys.databases ON sys.dm_tran_locks.resource_database_id = sys.databases.database_id WHERE sys.databases.name = '" & Replace(strDatabase, "'", "''") & "'")

                If drBackupDatabase.Read Then
                    blnResultFound = True
                End If

                drBackupDatabase.Close()
            Catch exSql As SqlClient.SqlException
                ' Do nothing.

            Catch ex As Exception
                Throw ex
            End Try
        Loop


        drBackupDatabase.Close()

        ' Close the connection.
        If cntConnection.State = ConnectionState.Open Then
            cntConnection.Close()
        End If

        cntConnection.Dispose()
        cntConnection = Nothing

        Return blnRestoreComplete

    End Function

#End Region

#Region "Enumeration"

    ''' <summary>
    ''' Data (0) is the ID given to the single row returned by Databases.
    ''' </summary>
    Public Enum Database As Integer
        Data = 0
        License = 1
    End Enum

#End Region ' of Enumerations

#Region "Structures"
#End Region ' of Structures

#Region "Classes"
#End Region 'of Classes

End Class

#End Region ' of Global Functions
