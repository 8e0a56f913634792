' Holds one set of SQL Server connection settings backed by a DataRowView row. Load copies the
' row's Server, Database, ConnectionMode and EnableServiceEventLogging columns into properties.
' The edit form then sets those properties and calls Save, which validates them, tests them
' through Connect, and only then writes them back. A failed check throws and leaves
' SelectedFieldTag naming the field to focus.
Option Explicit On
Option Strict On

Imports System.Data
Imports System.Data.SqlClient

Public Class TELLERADatabase

    Private strSelectedFieldTag As String

    Private Const strUserName As String = "ENCRYPTED_SQL_USER_NAME"
    Private Const strPassword As String = "ENCRYPTED_SQL_PASSWORD"

    Private drvDatabase As DataRowView

    Friend ReadOnly Property SelectedFieldTag() As String
        Get
            Return Me.strSelectedFieldTag
        End Get
    End Property

    ''' <summary>
    ''' Leaves the row Nothing, so Load or the other constructor must supply a row before Save
    ''' reaches BeginEdit.
    ''' </summary>
    Friend Sub New()

        Me.New(Nothing)

    End Sub

    Friend Sub New(ByVal drv As DataRowView)

        drvDatabase = drv

    End Sub

    ''' <summary>
    ''' Returns True only if a connection built from the current properties opens. Windows mode uses
    ''' SSPI, and any other mode uses the decrypted constant credentials.
    ''' </summary>
    Friend Function Connect() As Boolean
        Dim objConnection As SqlConnection = Nothing
        Dim strConnection As String

        Try

            Dim blnConnected As Boolean = True

            If _ConnectionMode = DatabaseConnectionMode.WindowsAuthentication Then
                strConnection = "Data Source=" & Server _
                    & ";Integrated Security=SSPI;Initial Catalog=" & Database
            Else
                strConnection = "Server=" & Server _
                    & ";Database=" & Database _
                    & ";User ID=" & Functions.Decrypt(strUserName) _
                    & ";Password=" & Functions.Decrypt(strPassword) & ";"
            End If

            objConnection = New SqlConnection(strConnection)

            Try
                objConnection.Open()
                objConnection.Close()
            Catch ex As Exception
                blnConnected = False
            End Try

            objConnection.Dispose()
            objConnection = Nothing

            Return blnConnected

        Catch ex As Exception

            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Return False

        End Try
    End Function

    Friend Enum DatabaseConnectionMode
        TELLERAAuthentication = 0
        WindowsAuthentication = 1
    End Enum

    Friend Sub Load(ByRef drv As DataRowView)

        Try

            drvDatabase = drv

            Server = CStr(drvDatabase.Item("Server"))
            Database = CStr(drvDatabase.Item("Database"))
            ' The column holds an integer, and the cast does not check it, so a value other than 0
            ' or 1 is kept as is.
            _ConnectionMode = CType(CInt(drvDatabase.Item("ConnectionMode")), DatabaseConnectionMode)
            _EnableServiceEventLogging = CBool(drvDatabase.Item("EnableServiceEventLogging"))

        Catch exError As System.Exception

            MessageBox.Show(exError.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try

    End Sub

    Friend Function Save() As Boolean

        ' Cleared first so that a tag from an earlier failed save cannot steer focus after a
        ' different failure.
        strSelectedFieldTag = String.Empty

        'Edits
        If Server = String.Empty Then
            strSelectedFieldTag = "Server"
            Throw New Exception("Server is required.")
        End If

        If Database = String.Empty Then
            strSelectedFieldTag = "Database"
            Throw New Exception("Database is required")
        End If

        If Not Connect() Then
            strSelectedFieldTag = "Server"
            Throw New Exception("SQL Connection failed. Please verify SQL Server information.")
        End If

        drvDatabase.BeginEdit()
        drvDatabase("Server") = Server
        drvDatabase("Database") = Database
        drvDatabase("ConnectionMode") = CInt(_ConnectionMode)
        ' CInt(True) is -1 in VB, so the column gets -1 or 0. Load reads it back with CBool, which
        ' treats any nonzero value as True.
        drvDatabase("EnableServiceEventLogging") = CInt(_EnableServiceEventLogging)
        drvDatabase.EndEdit()

        Return True

    End Function

    Friend Property Server As String
    Friend Property Database As String
    Friend Property ConnectionMode As DatabaseConnectionMode
    Friend Property EnableServiceEventLogging As Boolean

End Class
