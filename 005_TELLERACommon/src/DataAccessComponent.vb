' Routes database calls through one class. Each public Retrieve, RetrieveDataset, Execute,
' ExecuteReader or GetSchemaTable overload either sends a SqlRequestDto to DataConverter when
' AppFacadeUrl is set, or fills an in-memory DataTable or DataSet over a SqlConnection. That
' connection comes from GetConnection: a shared one kept open while PersistConnection is on, or
' the instance's own, closed after each call unless the instance keeps it. Overloads that take a
' SqlConnection use the caller's connection and leave it open. VerifyConnectionSettings prompts
' for and tests the shared settings and fills the server information fields, and parameters are
' lent to each command and handed back afterwards.
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.SqlDtos

''' <summary>
''' The program's data layer: one SQL Server connection built from the settings the splash reads
''' from HKCU\Software\TELLERA Software\Version 44.1 (Server, Database, FailoverServer,
''' UseAuthentication…), stored procedures by name with SqlParameters, and results as DataView,
''' DataTableReader, DataTable or DataSet. With an App Facade URL the same calls go to the App
''' Facade service instead.
''' </summary>
Partial Public Class DataAccessComponent
    Implements IDisposable

    ''' <summary>
    ''' Key under HKEY_CURRENT_USER where PromptForServer saves the chosen Server and Database.
    ''' </summary>
    Public Const RegistryPath As String = "Software\TELLERA Software\Version 44.1"

#Region "Connection settings"

    ''' <summary>
    ''' Connection strings are built from these shared values each time one is requested, so a
    ''' change affects connections created afterwards but not a connection object GetConnection
    ''' already holds.
    ''' </summary>
    Public Shared Server As String = String.Empty
    Public Shared Database As String = String.Empty
    ''' <summary>
    ''' Becomes the failover partner only in strings for the main Server; see TempConnectionString.
    ''' </summary>
    Public Shared FailoverServer As String = String.Empty
    Public Shared SQLAuthentication As Boolean
    Public Shared CloudSingleDatabase As Boolean
    Public Shared AllowChangeDatabase As Boolean = True
    Public Shared AppFacadeUrl As String = String.Empty
    ''' <summary>
    ''' When UserServer is non-empty, App Facade requests carry a connection string to UserServer
    ''' and UserDatabase, unless the instance sets UseAppFacadeConnection.
    ''' </summary>
    Public Shared UserServer As String = String.Empty
    Public Shared UserDatabase As String = String.Empty
    Public Shared ReportingServer As String = String.Empty
    Public Shared ReportingDatabase As String = String.Empty
    Public Shared ReportingDatabaseConnection As SqlConnection
    Public Shared TaskID As Integer
    Public Shared OBBEVODomain As Boolean
    ''' <summary>
    ''' Sets CommandTimeout to 0 on every direct command and is also copied into every App Facade
    ''' request.
    ''' </summary>
    Public Shared NoTimeOut As Boolean
    ''' <summary>
    ''' Set by VerifyConnectionSettings whenever it gives up without a working connection, except
    ''' when the user cancels a Change Database prompt.
    ''' </summary>
    Public Shared ForceQuit As Boolean
    Public Shared SaveNewUserConnection As Boolean
    Public Shared PromptForRegistration As Boolean
    Public Shared BaseForm As Form
    Public Shared CurrentUserID As Integer
    Public Shared CurrentDomainID As Integer
    Public Shared UserTimeZoneOffsetMinutes As Integer = -1

#End Region

#Region "Server information (read by VerifyConnectionSettings and CheckSQLExpress)"

    Public Shared SQLVersion As Integer
    Public Shared IsSQLExpress As Boolean
    Public Shared SQLExpressUseOBBEVOSaUser As Boolean
    Public Shared ClientSQLInterface As Integer
    Public Shared VirtualSQLInterface As Integer
    Public Shared ServerVersion As Double
    Public Shared ServerMajorVersion As Integer
    Public Shared ServerMinorVersion As Integer
    Public Shared PatchNumber As Integer
    Public Shared GMTConversion As Boolean
    Public Shared UpgradeClient As Boolean
    Public Shared DatabaseScriptVersion As String = String.Empty

#End Region

    ''' <summary>
    ''' Shared by all instances while PersistConnection is on; GetConnection creates and opens it
    ''' lazily, and DestroyConnection releases it.
    ''' </summary>
    Private Shared cnnPersistent As SqlConnection
    Private Shared blnPersistConnection As Boolean
    Private Shared dtoDatabaseInfo As DatabaseInfoDto

    ''' <summary>
    ''' Used when persistence is off; Dispose releases it and sets it back to Nothing.
    ''' </summary>
    Private cnnConnection As SqlConnection
    Private blnKeepConnection As Boolean
    Private blnQuit As Boolean

    ''' <summary>Set on an instance to run against the App Facade's own database, not the user's choice.</summary>
    Public UseAppFacadeConnection As Boolean

#Region "Properties"

    ''' <summary>
    ''' Nothing until the setter runs; the getter tests only for Nothing, so an empty string that
    ''' was set is returned as it is rather than replaced by the fallback.
    ''' </summary>
    Private Shared strTELLERAProduct As String

    ''' <summary>The product name the licence sets; until then the name and version of the running program.</summary>
    Public Shared Property TELLERAProduct() As String
        Get
            If strTELLERAProduct IsNot Nothing Then Return strTELLERAProduct
            Dim asm As Reflection.Assembly = If(Reflection.Assembly.GetEntryAssembly(), GetType(DataAccessComponent).Assembly)
            Dim ver As Version = asm.GetName().Version
            Return "TELLERA Software V" & ver.Major & "." & ver.Minor
        End Get
        Set(ByVal value As String)
            strTELLERAProduct = value
        End Set
    End Property

    ''' <summary>Keeps one connection open between calls until it is set to False or DestroyConnection.</summary>
    Public Shared Property PersistConnection() As Boolean
        Get
            Return blnPersistConnection
        End Get
        Set(ByVal value As Boolean)
            blnPersistConnection = value
            ' Turning persistence off disposes the shared connection and clears all pools; turning
            ' it on opens nothing until the next call.
            If Not value Then DestroyConnection()
        End Set
    End Property

    Public Shared Function UseAppFacadeUrl() As Boolean
        ' Every choice between direct and service access below rests on this test; a URL of spaces
        ' only still counts as set.
        Return Not String.IsNullOrEmpty(AppFacadeUrl)
    End Function

    Public Shared ReadOnly Property AppFacadeServer() As String
        Get
            Return GetDatabaseInfo().Server
        End Get
    End Property

    Public Shared ReadOnly Property AppFacadeDatabase() As String
        Get
            Return GetDatabaseInfo().Database
        End Get
    End Property

    Private Shared Function GetDatabaseInfo() As DatabaseInfoDto
        ' The first read asks DataConverter and caches the object; AppFacadeServer and
        ' AppFacadeDatabase then reuse it while the field is set.
        If dtoDatabaseInfo Is Nothing Then dtoDatabaseInfo = DataConverter.GetDatabaseInfo()
        Return dtoDatabaseInfo
    End Function

    Public Shared ReadOnly Property LocalConnectionName() As String
        Get
            ' Example: Server SQL01 and Database Main give SQL01|Main.
            Return Server & "|" & Database
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionString() As String
        Get
            ' Recomputed on each read from the current shared settings.
            Return TempConnectionString(Server, Database, SQLAuthentication)
        End Get
    End Property

    Public Shared ReadOnly Property ConnectionString_Reporting() As String
        Get
            ' Uses the same login choice as the main connection; a failover partner is added only
            ' when ReportingServer equals Server.
            Return TempConnectionString(ReportingServer, ReportingDatabase, SQLAuthentication)
        End Get
    End Property

    ''' <summary>True once a connection to the database has been opened with the current settings.</summary>
    Public Shared ValidConnection As Boolean

    ''' <summary>Set by VerifyConnectionSettings when the user cancels the server prompt.</summary>
    Public ReadOnly Property Quit() As Boolean
        Get
            Return blnQuit
        End Get
    End Property

#End Region

#Region "Connection strings"

    Public Shared Function TempConnectionString(ByVal strServer As String, ByVal strDatabase As String) As String
        ' The login choice comes from the shared SQLAuthentication.
        Return TempConnectionString(strServer, strDatabase, SQLAuthentication)
    End Function

    ''' <summary>
    ''' blnSQLLogin: the program's SQL login instead of the Windows account (Integrated Security).
    ''' </summary>
    Public Shared Function TempConnectionString(ByVal strServer As String, ByVal strDatabase As String, ByVal blnSQLLogin As Boolean) As String
        Dim csb As New SqlConnectionStringBuilder
        csb.DataSource = strServer
        csb.InitialCatalog = strDatabase
        If blnSQLLogin Then
            ' The login name and password are decrypted on each call.
            csb.UserID = Functions.Decrypt("ZgM0QyQFAu4=")
            csb.Password = Functions.Decrypt("QouFU7F1EH6a1dMnsQK5Eh==")
        Else
            csb.IntegratedSecurity = True
        End If
        ' Failover applies only to the main server, compared without regard to case: with Server
        ' SQL1, a string for sql1 gets the partner, while one for a reporting or user server on
        ' another name does not.
        If Not String.IsNullOrEmpty(FailoverServer) AndAlso String.Compare(strServer, Server, True) = 0 Then
            csb.FailoverPartner = FailoverServer
        End If
        ' The application name shows in the server's session listings and tells these connections
        ' apart.
        csb.ApplicationName = "TELLERA"
        Return csb.ConnectionString
    End Function

    ''' <summary>The older form of the string: Windows account unless blnSQLLogin, no failover partner.</summary>
    Public Shared Function TempConnectionString_Old(ByVal strServer As String, ByVal strDatabase As String, ByVal blnSQLLogin As Boolean) As String
        ' Unlike TempConnectionString, it sets no failover partner and no application name.
        If blnSQLLogin Then
            Return "Server=" & strServer & ";Database=" & strDatabase & ";User ID=" & Functions.Decrypt("ZgM0QyQFAu4=") & ";Password=" & Functions.Decrypt("QouFU7F1EH6a1dMnsQK5Eh==") & ";"
        Else
            Return "Data Source=" & strServer & ";Integrated Security=SSPI;Initial Catalog=" & strDatabase
        End If
    End Function

    ''' <summary>Gives an App Facade request the connection of the database the user chose, if any.</summary>
    Public Shared Sub SetTempConnectionString(ByVal request As Object, ByVal strConnectionString As String)
        ' A string passed in, even an empty one, is used unchanged; only Nothing falls back to the
        ' user's server, and with UserServer empty the request gets Nothing.
        If strConnectionString Is Nothing AndAlso Not String.IsNullOrEmpty(UserServer) Then
            strConnectionString = TempConnectionString(UserServer, UserDatabase)
        End If
        ' request is typed Object, so this assignment is bound at run time and throws
        ' MissingMemberException for an object with no writable TempConnectionString.
        request.TempConnectionString = strConnectionString
    End Sub

    ''' <summary>Returns an empty string when a connection to the database opens, otherwise the error text.</summary>
    Public Function TestDatabaseConnection(ByVal strServer As String, ByVal strDatabase As String) As String
        ' Opens a throwaway connection with the shared SQLAuthentication choice and closes it at
        ' once; any exception, not only SQL errors, becomes the returned message.
        Try
            Using cnn As New SqlConnection(TempConnectionString(strServer, strDatabase))
                cnn.Open()
            End Using
            Return String.Empty
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

#End Region

#Region "Connection"

    Private Function GetConnection() As SqlConnection
        ' The shared connection wins whenever persistence is on, even for an instance built to
        ' keep its own.
        If blnPersistConnection Then
            ' Its connection string is fixed when it is created, so new settings reach it only
            ' after DestroyConnection.
            If cnnPersistent Is Nothing Then cnnPersistent = New SqlConnection(ConnectionString)
            If cnnPersistent.State <> ConnectionState.Open Then cnnPersistent.Open()
            Return cnnPersistent
        End If
        ' After Dispose sets the field to Nothing, the next call builds a new connection from the
        ' current ConnectionString, so one instance can serve many calls.
        If cnnConnection Is Nothing Then cnnConnection = New SqlConnection(ConnectionString)
        If cnnConnection.State <> ConnectionState.Open Then cnnConnection.Open()
        Return cnnConnection
    End Function

    ''' <summary>
    ''' Used for caller-supplied connections: a closed one is opened and left open, and closing it
    ''' is up to the caller.
    ''' </summary>
    Private Shared Function OpenConnection(ByVal cnn As SqlConnection) As SqlConnection
        If cnn.State <> ConnectionState.Open Then cnn.Open()
        Return cnn
    End Function

    Public Shared Sub DestroyConnection()
        If cnnPersistent IsNot Nothing Then
            cnnPersistent.Dispose()
            cnnPersistent = Nothing
        End If
        ' Clearing all pools also drops idle pooled connections for every connection string, so
        ' the next open starts a new server session.
        SqlConnection.ClearAllPools()
    End Sub

    ''' <summary>
    ''' Releases only this instance's connection and leaves the shared persistent one alone; a
    ''' second call does nothing because the field is already Nothing.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If cnnConnection IsNot Nothing Then
            cnnConnection.Dispose()
            cnnConnection = Nothing
        End If
    End Sub

    ''' <summary>
    ''' Makes sure a server and database are set and a connection opens: prompts with
    ''' frmPromptForServer where none is set or the connection fails, saves the choice to the
    ''' registry, and reads the server's version information. Quit is set when the user cancels.
    ''' blnChangeDatabase asks for another server and database first (Change Database).
    ''' </summary>
    Public Sub VerifyConnectionSettings(Optional ByVal blnChangeDatabase As Boolean = False)
        ' Both flags are reset first, so afterwards they reflect only this call.
        blnQuit = False
        ValidConnection = False
        ' Through the App Facade nothing is prompted: one read of server information through the
        ' service decides between success and a forced quit.
        If UseAppFacadeUrl() Then
            Try
                ReadServerInformation()
                ValidConnection = True
                Exit Sub
            Catch ex As Exception
                MessageBox.Show("Unable to reach the TELLERA service at '" & AppFacadeUrl & "'." & vbCrLf & vbCrLf & ex.Message, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                blnQuit = True
                ForceQuit = True
                Exit Sub
            End Try
        End If
        ' Cancelling the Change Database prompt sets Quit but not ForceQuit and keeps the previous
        ' settings, with ValidConnection False.
        If blnChangeDatabase AndAlso Not PromptForServer() Then
            blnQuit = True
            Exit Sub
        End If
        ' Repeats until a connection opens and the server information reads, or the user cancels a
        ' prompt; after each failure the error is shown and the user is prompted again.
        Do
            If String.IsNullOrEmpty(Server) OrElse String.IsNullOrEmpty(Database) Then
                If Not PromptForServer() Then Exit Do
            End If
            Try
                ' A throwaway open tests the settings before ReadServerInformation, whose own
                ' queries go through GetConnection; a failure in either lands in the same Catch.
                Using cnn As New SqlConnection(ConnectionString)
                    cnn.Open()
                End Using
                ReadServerInformation()
                ValidConnection = True
                Exit Sub
            Catch ex As Exception
                MessageBox.Show("Unable to connect to database '" & Database & "' on server '" & Server & "'." & vbCrLf & vbCrLf & ex.Message, "Connection Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                If Not PromptForServer() Then Exit Do
            End Try
        Loop
        ' Reached only when the user cancelled a prompt.
        blnQuit = True
        ForceQuit = True
    End Sub

    Private Shared Function PromptForServer() As Boolean
        Using frm As New frmPromptForServer
            ' Cancel leaves Server, Database and the registry unchanged.
            If frm.ShowDialog() <> DialogResult.OK Then Return False
            Server = frm.Server
            Database = frm.Database
        End Using
        ' CreateSubKey opens the key or creates it; only Server and Database are saved, not
        ' FailoverServer or the login choice.
        Dim key As RegistryKey = Registry.CurrentUser.CreateSubKey(RegistryPath)
        key.SetValue("Server", Server)
        key.SetValue("Database", Database)
        key.Close()
        Return True
    End Function

    ''' <summary>The server's major version, and the columns of tblServerVersion the program reads.</summary>
    Private Sub ReadServerInformation()
        ' PARSENAME part 4 is the leftmost part of a four-part dotted name, so ProductVersion
        ' 15.0.2000.5 gives SQLVersion 15.
        Dim rdr As DataTableReader = ExecuteReader("SELECT CAST(PARSENAME(CAST(SERVERPROPERTY('ProductVersion') AS nvarchar(128)), 4) AS int) AS SQLVersion")
        If rdr.Read() Then SQLVersion = CInt(rdr("SQLVersion"))
        rdr.Close()
        ' Only the row with ID 1 is read.
        rdr = ExecuteReader("SELECT * FROM dbo.tblServerVersion WHERE ID = 1")
        If rdr.Read() Then
            For i As Integer = 0 To rdr.FieldCount - 1
                If rdr.IsDBNull(i) Then Continue For
                ' Column names are matched without regard to case and unknown columns are ignored;
                ' a NULL column or a missing row leaves the field at its previous value.
                Select Case rdr.GetName(i).ToLower
                    Case "serverversion" : ServerVersion = CDbl(rdr(i))
                    Case "clientsqlinterface" : ClientSQLInterface = CInt(rdr(i))
                    Case "virtualsqlinterface" : VirtualSQLInterface = CInt(rdr(i))
                    Case "servermajorversion" : ServerMajorVersion = CInt(rdr(i))
                    Case "serverminorversion" : ServerMinorVersion = CInt(rdr(i))
                    Case "patchnumber" : PatchNumber = CInt(rdr(i))
                    Case "gmtconversion" : GMTConversion = CBool(rdr(i))
                    Case "upgradeclient" : UpgradeClient = CBool(rdr(i))
                    Case "databasescriptversion" : DatabaseScriptVersion = CStr(rdr(i))
                End Select
            Next
        End If
        rdr.Close()
    End Sub

    ''' <summary>
    ''' Reads whether the server is SQL Server Express (engine edition 4) and, on Express, whether
    ''' the program's SQL login opens the database (SQLExpressUseOBBEVOSaUser).
    ''' </summary>
    Public Sub CheckSQLExpress()
        Dim rdr As DataTableReader = ExecuteReader("SELECT CAST(SERVERPROPERTY('EngineEdition') AS int) AS EngineEdition")
        If rdr.Read() Then IsSQLExpress = (CInt(rdr("EngineEdition")) = 4)
        rdr.Close()
        ' Reset before the test, so a server that is not Express, or access through the App
        ' Facade, leaves it False.
        SQLExpressUseOBBEVOSaUser = False
        If IsSQLExpress AndAlso Not UseAppFacadeUrl() Then
            Try
                ' Tests the main Server and Database with the SQL login whatever SQLAuthentication
                ' says; only a SqlException means no, and other exceptions reach the caller.
                Using cnn As New SqlConnection(TempConnectionString(Server, Database, True))
                    cnn.Open()
                End Using
                SQLExpressUseOBBEVOSaUser = True
            Catch ex As SqlException
            End Try
        End If
    End Sub

    Public Function LoginAppFacade(ByVal strUserName As String, ByVal strPassword As String) As Tuple(Of String, DateTime)
        Return DataConverter.Login(strUserName, strPassword)
    End Function

#End Region

#Region "Parameters and commands"

    Public Shared Function ParameterCollection() As SqlParameterCollection
        ' SqlParameterCollection has no public constructor, so the empty collection of a throwaway
        ' command is handed out; that command is never run.
        Return New SqlCommand().Parameters
    End Function

    Private Shared Function IsStoredProcedure(ByVal strCommand As String) As Boolean
        ' A command with no whitespace after trimming is taken as a procedure name:
        ' tellera_RES_Reminders runs as StoredProcedure, while SELECT * FROM t runs as Text.
        Return strCommand.Trim.IndexOfAny(New Char() {" "c, vbCr, vbLf, vbTab}) < 0
    End Function

    ''' <summary>The parameters as a list; a parameter collection is emptied so they can join a command.</summary>
    Private Shared Function TakeParameters(ByVal parameters As IEnumerable) As List(Of SqlParameter)
        Dim lst As New List(Of SqlParameter)
        ' A String is an IEnumerable of its characters, so it is treated as no parameters instead
        ' of being cast character by character.
        If parameters Is Nothing OrElse TypeOf parameters Is String Then Return lst
        For Each prm As SqlParameter In parameters
            lst.Add(prm)
        Next
        ' A SqlParameter can belong to only one collection at a time, so the caller's collection
        ' is emptied before its parameters join the new command; a List needs no emptying.
        If TypeOf parameters Is SqlParameterCollection Then CType(parameters, SqlParameterCollection).Clear()
        Return lst
    End Function

    ''' <summary>Hands the parameters back to the caller's collection after the command ran.</summary>
    Private Shared Sub ReturnParameters(ByVal cmd As SqlCommand, ByVal parameters As IEnumerable, ByVal lst As List(Of SqlParameter))
        ' Every caller runs this in a Finally, so even after a failure the parameters leave the
        ' command and go back to the caller's collection with any output values set.
        cmd.Parameters.Clear()
        If TypeOf parameters Is SqlParameterCollection Then
            For Each prm As SqlParameter In lst
                CType(parameters, SqlParameterCollection).Add(prm)
            Next
        End If
    End Sub

    Private Shared Function NewCommand(ByVal cnn As SqlConnection, ByVal strCommand As String, ByVal lst As List(Of SqlParameter)) As SqlCommand
        Dim cmd As New SqlCommand(strCommand, cnn)
        cmd.CommandType = If(IsStoredProcedure(strCommand), CommandType.StoredProcedure, CommandType.Text)
        ' A CommandTimeout of 0 waits without limit; otherwise the command keeps its default.
        If NoTimeOut Then cmd.CommandTimeout = 0
        For Each prm As SqlParameter In lst
            cmd.Parameters.Add(prm)
        Next
        Return cmd
    End Function

    Private Shared Function FillTable(ByVal cnn As SqlConnection, ByVal strCommand As String, ByVal parameters As IEnumerable, ByVal blnWithKey As Boolean) As DataTable
        OpenConnection(cnn)
        Dim lst As List(Of SqlParameter) = TakeParameters(parameters)
        Dim cmd As SqlCommand = NewCommand(cnn, strCommand, lst)
        Try
            Dim dtb As New DataTable("Data")
            Using adp As New SqlDataAdapter(cmd)
                ' AddWithKey also loads the primary key and column constraints, which editing rows
                ' and saving them back need.
                If blnWithKey Then adp.MissingSchemaAction = MissingSchemaAction.AddWithKey
                adp.Fill(dtb)
            End Using
            Return dtb
        Finally
            ReturnParameters(cmd, parameters, lst)
        End Try
    End Function

    Private Shared Function FillDataSet(ByVal cnn As SqlConnection, ByVal strCommand As String, ByVal parameters As IEnumerable) As DataSet
        OpenConnection(cnn)
        Dim lst As List(Of SqlParameter) = TakeParameters(parameters)
        Dim cmd As SqlCommand = NewCommand(cnn, strCommand, lst)
        Try
            Dim dts As New DataSet("Data")
            Using adp As New SqlDataAdapter(cmd)
                ' A second and third result set become tables Data1 and Data2 after the first
                ' table, Data.
                adp.Fill(dts, "Data")
            End Using
            Return dts
        Finally
            ReturnParameters(cmd, parameters, lst)
        End Try
    End Function

    Private Shared Function ExecuteNonQuery(ByVal cnn As SqlConnection, ByVal strCommand As String, ByVal parameters As IEnumerable) As Integer
        OpenConnection(cnn)
        Dim lst As List(Of SqlParameter) = TakeParameters(parameters)
        Dim cmd As SqlCommand = NewCommand(cnn, strCommand, lst)
        Try
            ' Returns the rows affected; a procedure that sets NOCOUNT on yields -1.
            Return cmd.ExecuteNonQuery()
        Finally
            ReturnParameters(cmd, parameters, lst)
        End Try
    End Function

    Private Shared Function SchemaTable(ByVal cnn As SqlConnection, ByVal strCommand As String, ByVal parameters As IEnumerable) As DataTable
        OpenConnection(cnn)
        Dim lst As List(Of SqlParameter) = TakeParameters(parameters)
        Dim cmd As SqlCommand = NewCommand(cnn, strCommand, lst)
        Try
            ' SchemaOnly returns column metadata without rows; KeyInfo adds key and base-table
            ' details, with one schema row per result column.
            Using rdr As SqlDataReader = cmd.ExecuteReader(CommandBehavior.SchemaOnly Or CommandBehavior.KeyInfo)
                Return rdr.GetSchemaTable()
            End Using
        Finally
            ReturnParameters(cmd, parameters, lst)
        End Try
    End Function

    Private Shared Function MakeView(ByVal dtb As DataTable, ByVal strSort As String, ByVal strFilter As String) As DataView
        Dim dvw As New DataView(dtb)
        ' An empty or Nothing sort or filter leaves the view in table order and unfiltered.
        If Not String.IsNullOrEmpty(strSort) Then dvw.Sort = strSort
        If Not String.IsNullOrEmpty(strFilter) Then dvw.RowFilter = strFilter
        Return dvw
    End Function

#End Region

#Region "App Facade requests"

    Private Function NewRequest(ByVal strCommand As String, ByVal parameters As IEnumerable, ByVal prmOutput As SqlParameter) As SqlRequestDto
        Dim req As New SqlRequestDto
        req.AppFacadeUrl = AppFacadeUrl
        If IsStoredProcedure(strCommand) Then req.StoredProcedure = strCommand Else req.Sql = strCommand
        Dim lst As New List(Of SqlParameterDto)
        If parameters IsNot Nothing AndAlso Not TypeOf parameters Is String Then
            For Each prm As SqlParameter In parameters
                ' Without an explicit prmOutput, the first parameter whose direction is not Input
                ' becomes the one that gets the output value back.
                If prm.Direction <> ParameterDirection.Input AndAlso prmOutput Is Nothing Then prmOutput = prm
                ' DBNull travels as Nothing; TakeResult turns a returned Nothing back into DBNull.
                lst.Add(New SqlParameterDto With {.ParameterName = prm.ParameterName, .Value = If(prm.Value Is DBNull.Value, Nothing, prm.Value), .Direction = prm.Direction})
            Next
        End If
        req.SqlParameters = lst
        req.OutputParameter = prmOutput
        req.NoTimeOut = NoTimeOut
        ' UseAppFacadeConnection keeps the request on the service's own database even when the
        ' user chose another server.
        If Not UseAppFacadeConnection AndAlso Not String.IsNullOrEmpty(UserServer) Then
            req.TempConnectionString = TempConnectionString(UserServer, UserDatabase)
        End If
        Return req
    End Function

    Private Shared Function TakeResult(ByVal dto As ExecuteDto, ByVal req As SqlRequestDto) As Integer
        If dto.OutputParameter IsNot Nothing AndAlso req.OutputParameter IsNot Nothing Then
            ' req.OutputParameter is the caller's own SqlParameter, so setting its Value hands the
            ' result straight to the caller.
            req.OutputParameter.Value = If(dto.OutputParameter.Value, DBNull.Value)
        End If
        Return dto.RecordsAffected
    End Function

#End Region

#Region "Retrieve (DataView)"

    Public Function Retrieve(ByVal strSQL As String) As DataView
        ' The cast fixes which overload Nothing binds to, since a bare Nothing fits String and
        ' IEnumerable parameters alike.
        Return Retrieve(strSQL, String.Empty, String.Empty, CType(Nothing, IEnumerable))
    End Function

    Public Function Retrieve(ByVal strSQL As String, ByVal strSort As String) As DataView
        Return Retrieve(strSQL, strSort, String.Empty, CType(Nothing, IEnumerable))
    End Function

    Public Function Retrieve(ByVal strSQL As String, ByVal parameters As IEnumerable) As DataView
        Return Retrieve(strSQL, String.Empty, String.Empty, parameters)
    End Function

    Public Function Retrieve(ByVal strSQL As String, ByVal strSort As String, ByVal strFilter As String) As DataView
        Return Retrieve(strSQL, strSort, strFilter, CType(Nothing, IEnumerable))
    End Function

    Public Function Retrieve(ByVal strSQL As String, ByVal strSort As String, ByVal parameters As IEnumerable) As DataView
        Return Retrieve(strSQL, strSort, String.Empty, parameters)
    End Function

    Public Function Retrieve(ByVal strSQL As String, ByVal strSort As String, ByVal strFilter As String, ByVal parameters As IEnumerable) As DataView
        Return Retrieve(strSQL, strSort, strFilter, parameters, False, False)
    End Function

    Public Function Retrieve(ByVal strSQL As String, ByVal strSort As String, ByVal parameters As IEnumerable, ByVal blnEditing As Boolean, ByVal blnReadOnly As Boolean) As DataView
        Return Retrieve(strSQL, strSort, String.Empty, parameters, blnEditing, blnReadOnly)
    End Function

    ''' <summary>
    ''' blnEditing loads the table with its key information so rows can be edited and saved back;
    ''' blnReadOnly forbids adding, editing and deleting through the view.
    ''' </summary>
    Public Function Retrieve(ByVal strSQL As String, ByVal strSort As String, ByVal strFilter As String, ByVal parameters As IEnumerable, ByVal blnEditing As Boolean, ByVal blnReadOnly As Boolean) As DataView
        Dim dtb As DataTable
        If UseAppFacadeUrl() Then
            ' In App Facade mode blnEditing has no effect and no connection is opened here.
            dtb = DataConverter.GetDataTable(NewRequest(strSQL, parameters, Nothing))
        Else
            dtb = FillTable(GetConnection(), strSQL, parameters, blnEditing)
            ' Closes the instance's connection after each call unless the shared one is in use or
            ' the instance keeps its own.
            If Not (blnPersistConnection OrElse blnKeepConnection) Then Dispose()
        End If
        Dim dvw As DataView = MakeView(dtb, strSort, strFilter)
        ' Applies in both modes, because the view is built after either path.
        If blnReadOnly Then
            dvw.AllowNew = False
            dvw.AllowEdit = False
            dvw.AllowDelete = False
        End If
        Return dvw
    End Function

    Public Function Retrieve(ByVal cnn As SqlConnection, ByVal strSQL As String) As DataView
        Return Retrieve(cnn, strSQL, String.Empty, CType(Nothing, IEnumerable))
    End Function

    Public Function Retrieve(ByVal cnn As SqlConnection, ByVal strSQL As String, ByVal parameters As IEnumerable) As DataView
        Return Retrieve(cnn, strSQL, String.Empty, parameters)
    End Function

    Public Function Retrieve(ByVal cnn As SqlConnection, ByVal strSQL As String, ByVal strSort As String) As DataView
        Return Retrieve(cnn, strSQL, strSort, CType(Nothing, IEnumerable))
    End Function

    Public Function Retrieve(ByVal cnn As SqlConnection, ByVal strSQL As String, ByVal strSort As String, ByVal parameters As IEnumerable) As DataView
        ' Overloads that take a connection always run directly, even when an App Facade URL is
        ' set, and they never close that connection.
        Return MakeView(FillTable(cnn, strSQL, parameters, False), strSort, String.Empty)
    End Function

    Public Function Retrieve(ByVal cnn As SqlConnection, ByVal strSQL As String, ByVal strSort As String, ByVal strFilter As String, ByVal parameters As IEnumerable) As DataView
        Return MakeView(FillTable(cnn, strSQL, parameters, False), strSort, strFilter)
    End Function

#End Region

#Region "RetrieveDataset"

    Public Function RetrieveDataset(ByVal strSQL As String) As DataSet
        Return RetrieveDataset(strSQL, CType(Nothing, IEnumerable))
    End Function

    Public Function RetrieveDataset(ByVal strSQL As String, ByVal parameters As IEnumerable) As DataSet
        If UseAppFacadeUrl() Then Return DataConverter.GetDataSet(NewRequest(strSQL, parameters, Nothing))
        Dim dts As DataSet = FillDataSet(GetConnection(), strSQL, parameters)
        If Not (blnPersistConnection OrElse blnKeepConnection) Then Dispose()
        Return dts
    End Function

    Public Function RetrieveDataset(ByVal cnn As SqlConnection, ByVal strSQL As String) As DataSet
        ' Nothing as parameters means the command runs with none.
        Return FillDataSet(cnn, strSQL, Nothing)
    End Function

    Public Function RetrieveDataset(ByVal cnn As SqlConnection, ByVal strSQL As String, ByVal parameters As IEnumerable) As DataSet
        Return FillDataSet(cnn, strSQL, parameters)
    End Function

#End Region

#Region "Execute"

    Public Function Execute(ByVal strSQL As String) As Integer
        Return Execute(strSQL, CType(Nothing, IEnumerable), Nothing)
    End Function

    Public Function Execute(ByVal strSQL As String, ByVal parameters As IEnumerable) As Integer
        Return Execute(strSQL, parameters, Nothing)
    End Function

    ''' <summary>Runs the command and returns the rows affected; prmOutput (one of the parameters) receives its output value.</summary>
    Public Function Execute(ByVal strSQL As String, ByVal parameters As IEnumerable, ByVal prmOutput As SqlParameter) As Integer
        ' Through the service only the one output parameter chosen by NewRequest gets a value
        ' back; directly, every output parameter in the caller's collection is filled, since the
        ' same objects ran in the command.
        If UseAppFacadeUrl() Then
            Dim req As SqlRequestDto = NewRequest(strSQL, parameters, prmOutput)
            Return TakeResult(DataConverter.Execute(req), req)
        End If
        Dim intResult As Integer = ExecuteNonQuery(GetConnection(), strSQL, parameters)
        If Not (blnPersistConnection OrElse blnKeepConnection) Then Dispose()
        Return intResult
    End Function

    Public Function Execute(ByVal cnn As SqlConnection, ByVal strSQL As String) As Integer
        Return ExecuteNonQuery(cnn, strSQL, Nothing)
    End Function

    Public Function Execute(ByVal cnn As SqlConnection, ByVal strSQL As String, ByVal parameters As IEnumerable) As Integer
        Return ExecuteNonQuery(cnn, strSQL, parameters)
    End Function

#End Region

#Region "ExecuteReader (DataTableReader)"

    Public Function ExecuteReader(ByVal strSQL As String) As DataTableReader
        Return ExecuteReader(strSQL, CType(Nothing, IEnumerable))
    End Function

    Public Function ExecuteReader(ByVal strSQL As String, ByVal parameters As IEnumerable) As DataTableReader
        If UseAppFacadeUrl() Then Return DataConverter.GetDataReader(NewRequest(strSQL, parameters, Nothing))
        ' The whole result is loaded into memory first, so the returned reader still works after
        ' the connection is closed.
        Dim dtb As DataTable = FillTable(GetConnection(), strSQL, parameters, False)
        If Not (blnPersistConnection OrElse blnKeepConnection) Then Dispose()
        Return dtb.CreateDataReader()
    End Function

    Public Function ExecuteReader(ByVal cnn As SqlConnection, ByVal strSQL As String) As DataTableReader
        Return FillTable(cnn, strSQL, Nothing, False).CreateDataReader()
    End Function

    Public Function ExecuteReader(ByVal cnn As SqlConnection, ByVal strSQL As String, ByVal parameters As IEnumerable) As DataTableReader
        Return FillTable(cnn, strSQL, parameters, False).CreateDataReader()
    End Function

#End Region

#Region "GetSchemaTable and DataAdapter"

    Public Function GetSchemaTable(ByVal strSQL As String, ByVal parameters As IEnumerable) As DataTable
        If UseAppFacadeUrl() Then Return DataConverter.GetSchemaTable(NewRequest(strSQL, parameters, Nothing))
        Dim dtb As DataTable = SchemaTable(GetConnection(), strSQL, parameters)
        If Not (blnPersistConnection OrElse blnKeepConnection) Then Dispose()
        Return dtb
    End Function

    Public Function GetSchemaTable(ByVal cnn As SqlConnection, ByVal strSQL As String, ByVal parameters As IEnumerable) As DataTable
        ' Nothing for cnn falls back to the instance's own connection handling, or to the service.
        If cnn Is Nothing Then Return GetSchemaTable(strSQL, parameters)
        Return SchemaTable(cnn, strSQL, parameters)
    End Function

    ''' <summary>An adapter over the SQL with its insert, update and delete commands built for it.</summary>
    Public Function DataAdapter(ByVal strSQL As String) As SqlDataAdapter
        ' The adapter keeps the connection from GetConnection and no Dispose follows, so it stays
        ' open until the instance is disposed or persistence ends; this path never goes through
        ' the App Facade.
        Dim adp As New SqlDataAdapter(strSQL, GetConnection())
        ' The builder reads the SELECT's schema from the server; update and delete commands need a
        ' key or unique column in the result, or generating them throws.
        Dim bld As New SqlCommandBuilder(adp)
        adp.InsertCommand = bld.GetInsertCommand()
        adp.UpdateCommand = bld.GetUpdateCommand()
        adp.DeleteCommand = bld.GetDeleteCommand()
        Return adp
    End Function

#End Region

#Region "Verified commands (named server endpoints)"

    Private Function ToList(ByVal parameters() As SqlParameter) As List(Of SqlParameter)
        ' A ParamArray given an explicit Nothing yields an empty list.
        Return If(parameters Is Nothing, New List(Of SqlParameter), New List(Of SqlParameter)(parameters))
    End Function

    Public Function ExecuteReaderVerified(ByVal strCommand As String) As DataTableReader
        Return ExecuteReaderVerified(Nothing, strCommand, Nothing)
    End Function

    Public Function ExecuteReaderVerified(ByVal cnn As SqlConnection, ByVal strCommand As String, ByVal parameters As IEnumerable) As DataTableReader
        ' In App Facade mode this calls DataConverter's verified endpoint; directly it runs
        ' exactly as the plain ExecuteReader does.
        If UseAppFacadeUrl() Then Return DataConverter.GetDataReaderVerified(NewRequest(strCommand, parameters, Nothing))
        If cnn IsNot Nothing Then Return ExecuteReader(cnn, strCommand, parameters)
        Return ExecuteReader(strCommand, parameters)
    End Function

    Public Function ExecuteVerified(ByVal strCommand As String) As Integer
        Return ExecuteVerified(strCommand, CType(Nothing, IEnumerable))
    End Function

    Public Function ExecuteVerified(ByVal strCommand As String, ByVal ParamArray parameters() As SqlParameter) As Integer
        Return ExecuteVerified(strCommand, CType(ToList(parameters), IEnumerable))
    End Function

    Public Function ExecuteVerified(ByVal strCommand As String, ByVal parameters As IEnumerable, ByVal ParamArray more() As SqlParameter) As Integer
        ' Parameters from both arguments are merged in order into one list: the collection first,
        ' then the ParamArray.
        Dim lst As New List(Of SqlParameter)
        If parameters IsNot Nothing Then
            For Each prm As SqlParameter In parameters
                lst.Add(prm)
            Next
        End If
        lst.AddRange(ToList(more))
        If UseAppFacadeUrl() Then
            Dim req As SqlRequestDto = NewRequest(strCommand, lst, Nothing)
            Return TakeResult(DataConverter.ExecuteVerified(req), req)
        End If
        Return Execute(strCommand, lst)
    End Function

    Public Function RetrieveVerified(ByVal strCommand As String, ByVal ParamArray parameters() As SqlParameter) As DataView
        Dim lst As List(Of SqlParameter) = ToList(parameters)
        ' Through the service the table's DefaultView comes back with no sort, no filter and no
        ' read-only setting.
        If UseAppFacadeUrl() Then Return DataConverter.GetDataTableVerified(NewRequest(strCommand, lst, Nothing)).DefaultView
        Return Retrieve(strCommand, lst)
    End Function

    Public Function RetrieveDatasetVerified(ByVal strCommand As String, ByVal parameters As IEnumerable) As DataSet
        If UseAppFacadeUrl() Then Return DataConverter.GetDataSetVerified(NewRequest(strCommand, parameters, Nothing))
        Return RetrieveDataset(strCommand, parameters)
    End Function

#End Region

End Class
