' Loads the notification database settings (server, database, authentication mode, service event
' logging flag and sender address) from a DataRowView, lets a form edit them through properties,
' and writes them back to the row. Load copies the row into a private structure, and the
' properties read and write that structure. Save validates the values, test-opens a SQL connection
' through Connect, and only then writes the row. A row must be given to the constructor or to Load
' before Save, because Save writes to it. When Save rejects input it throws, and SelectedFieldTag
' names the field at fault.
Option Explicit On
Option Strict On
Option Infer Off

Imports System.Data.SqlClient

Public Class NotificationDatabase

#Region "Structures"

    ''' <summary>
    ''' In-memory copy of one settings row; edits stay here until Save writes them to drvDatabase.
    ''' </summary>
    Private Structure stcDatabase
        Public Server As String
        Public Database As String
        Public ConnectionMode As NotificationDatabase.DatabaseConnectionMode
        Public EnableServiceEventLogging As Boolean
        Public EmailFrom As String
    End Structure

#End Region

#Region "Enumerators"

    ''' <summary>
    ''' Stored in the row's ConnectionMode column as an integer: Save writes CInt and Load converts
    ''' back with CType.
    ''' </summary>
    Friend Enum DatabaseConnectionMode
        TELLERAAuthentication = 0
        WindowsAuthentication = 1
    End Enum

#End Region

#Region "Declarations"

    ' The encrypted default password is held by no file; left empty here
    Friend Const DEFAULT_DATABASE_PASSWORD As String = ""

    Private stcCurrentDatabase As stcDatabase
    Private strSelectedFieldTag As String   'holds the control name of the field selected when an error occurs
    ''' <summary>
    ''' The row that Load reads and Save writes.
    ''' </summary>
    Private drvDatabase As DataRowView

#End Region

#Region "Properties"

    Friend ReadOnly Property SelectedFieldTag() As String
        Get
            Return strSelectedFieldTag
        End Get
    End Property


    Friend Property Server() As String
        Get
            Return stcCurrentDatabase.Server
        End Get
        Set(ByVal Value As String)
            stcCurrentDatabase.Server = Value
        End Set
    End Property


    Friend Property Database() As String
        Get
            Return stcCurrentDatabase.Database
        End Get
        Set(ByVal Value As String)
            stcCurrentDatabase.Database = Value
        End Set
    End Property


    Friend Property ConnectionMode() As DatabaseConnectionMode
        Get
            Return stcCurrentDatabase.ConnectionMode
        End Get
        Set(ByVal Value As DatabaseConnectionMode)
            stcCurrentDatabase.ConnectionMode = Value
        End Set
    End Property


    Friend Property EnableServiceEventLogging() As Boolean
        Get
            Return stcCurrentDatabase.EnableServiceEventLogging
        End Get
        Set(ByVal Value As Boolean)
            stcCurrentDatabase.EnableServiceEventLogging = Value
        End Set
    End Property


    Friend Property EmailFrom() As String
        Get
            Return stcCurrentDatabase.EmailFrom
        End Get
        Set(ByVal Value As String)
            stcCurrentDatabase.EmailFrom = Value
        End Set
    End Property
#End Region

#Region "Methods"

    Friend Sub New()

        stcCurrentDatabase = New stcDatabase

    End Sub

    Friend Sub New(ByVal drv As DataRowView)
        Me.New()
        drvDatabase = drv
    End Sub

    ''' <summary>
    ''' Returns True only if a connection built from the current settings opens. If building the
    ''' connection throws, the outer handler shows a message and the function returns its default of
    ''' False.
    ''' </summary>
    Friend Function Connect() As Boolean

        Try

            Dim strConnection As String
            Dim blnSuccessfulConnection As Boolean = True

            ' Windows mode uses the process's own Windows identity, so no credentials go into the
            ' string; the other mode supplies a SQL login through Functions.Decrypt.
            If stcCurrentDatabase.ConnectionMode = DatabaseConnectionMode.WindowsAuthentication Then
                strConnection = "Data Source=" & stcCurrentDatabase.Server & ";Integrated Security=SSPI;Initial Catalog=" & stcCurrentDatabase.Database
            Else
                strConnection = "Server=" & stcCurrentDatabase.Server & ";Database=" & stcCurrentDatabase.Database & ";User ID=" & Functions.Decrypt("ZgM0QyQFAu4=") & ";Password=" & Functions.Decrypt("") & ";"
            End If

            Dim objConnection As New SqlConnection(strConnection)

            ' Open failures are caught here so that an unreachable server gives False instead of a
            ' message box.
            Try
                objConnection.Open()
                objConnection.Close()
            Catch tmpException As Exception
                blnSuccessfulConnection = False
            End Try

            objConnection.Dispose()
            objConnection = Nothing

            Return blnSuccessfulConnection

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Function

    ''' <summary>
    ''' Each cast throws if its column is missing or DBNull. The handler then shows the error, and
    ''' the fields before the failing one keep their new values.
    ''' </summary>
    Friend Sub Load(ByRef drv As DataRowView)

        Try

            drvDatabase = drv

            stcCurrentDatabase.Server = CStr(drvDatabase("Server"))
            stcCurrentDatabase.Database = CStr(drvDatabase("Database"))
            stcCurrentDatabase.ConnectionMode = CType(drvDatabase("ConnectionMode"), DatabaseConnectionMode)
            stcCurrentDatabase.EnableServiceEventLogging = CBool(drvDatabase("EnableServiceEventLogging"))
            stcCurrentDatabase.EmailFrom = CStr(drvDatabase("EmailFrom"))

        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True on success and never returns False: every rejection is an exception. The checks
    ''' run in order (Server, Database, connection, EmailFrom), so an empty address with a bad
    ''' server reports Server.
    ''' </summary>
    Friend Function Save() As Boolean

        strSelectedFieldTag = String.Empty

        If stcCurrentDatabase.Server = String.Empty Then
            strSelectedFieldTag = "Server"
            Throw New Exception("Server is required.")
        End If

        If stcCurrentDatabase.Database = String.Empty Then
            strSelectedFieldTag = "Database"
            Throw New Exception("Database is required")
        End If

        'test a connection using the provided server and database information
        If Connect() = False Then
            strSelectedFieldTag = "Server"
            Throw New Exception("SQL Connection failed. Please verify SQL Server information.")
        End If

        If stcCurrentDatabase.EmailFrom = String.Empty Then
            strSelectedFieldTag = "EmailFrom"
            Throw New Exception("Email From is required.")
        End If

        ' "@host" and "ops" are rejected; "ops@" passes, since only the position of "@" is
        ' checked.
        If stcCurrentDatabase.EmailFrom.IndexOf("@") = -1 OrElse stcCurrentDatabase.EmailFrom.StartsWith("@") Then
            strSelectedFieldTag = "EmailFrom"
            Throw New Exception("Email From must be a valid email address.")
        End If


        ' The edit is opened only after every check has passed, so a rejected Save leaves the row
        ' unchanged.
        drvDatabase.BeginEdit()
        drvDatabase("Server") = stcCurrentDatabase.Server
        drvDatabase("Database") = stcCurrentDatabase.Database
        drvDatabase("ConnectionMode") = CInt(stcCurrentDatabase.ConnectionMode)
        ' CInt of a VB Boolean gives -1 for True and 0 for False.
        drvDatabase("EnableServiceEventLogging") = CInt(stcCurrentDatabase.EnableServiceEventLogging)

        drvDatabase("EmailFrom") = stcCurrentDatabase.EmailFrom
        ' The local part before "@": for "ops@host", IndexOf returns 3 and Mid(…, 1, 3) gives
        ' "ops". The check above ensures the length is at least 1.
        drvDatabase("EmailFromInternal") = Mid(stcCurrentDatabase.EmailFrom, 1, stcCurrentDatabase.EmailFrom.IndexOf("@"))

        drvDatabase.EndEdit()

        Return True

    End Function

#End Region

End Class
