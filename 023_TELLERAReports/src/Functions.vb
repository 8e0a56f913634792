' Resolves and opens report setups by name, and points the shared DataAccessComponent reporting
' settings at the server and database stored for a report type. RunReport builds a ReportSetup
' subclass through reflection and hands it the parent form. SetReportingDatabase reads the server
' and database pair from tblReportingDatabase, then ValidateReportingDatabase test-opens it and
' remembers each pair that opened, so later checks of that pair skip the test. After a failed
' lookup or test, ReportingDatabaseConnection is left as Nothing, which the report classes take as
' the cue to use the default connection.
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Constants

Public Class Functions
    Inherits TELLERA.Common.Globals.Functions

    ''' <summary>
    ''' Server and database pairs that opened successfully in this process; created on first
    ''' validation and never cleared here.
    ''' </summary>
    Private Shared ReportingDatabases As List(Of ReportingDatabase)

    Public Shared Sub RunReport(ByVal strProjectName As String, ByVal strReportName As String, ByVal frmBase As Form)

        ' The assembly must be named TELLERA.<project> and must hold the type
        ' TELLERA.<project>.<report>. That type must derive from ReportSetup and have a public
        ' constructor that takes no arguments or only Optional ones.
        Dim rptSetup As ReportSetup = CType(Activator.CreateInstance(System.Reflection.Assembly.Load("TELLERA." & strProjectName).GetType("TELLERA." & strProjectName & "." & strReportName), Reflection.BindingFlags.CreateInstance Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance Or Reflection.BindingFlags.OptionalParamBinding, Nothing, Nothing, Nothing), ReportSetup)

        If rptSetup IsNot Nothing Then
            rptSetup.ShowForm(frmBase)
        End If

    End Sub

    Public Shared Sub SetReportingDatabase(ByVal intReportID As ReportType)

        ' The enum's numeric value is concatenated into the query and only the first matching row
        ' is read; with no row both names stay empty, so validation fails.
        Dim drReportingDatabase As DataTableReader = New DataAccessComponent().ExecuteReader("SELECT ServerName, DatabaseName FROM tblReportingDatabase WHERE ReportID = " & CStr(CInt(intReportID)))
        Dim strServer As String = String.Empty
        Dim strDatabase As String = String.Empty

        If drReportingDatabase.Read() Then
            strServer = CStr(drReportingDatabase("ServerName"))
            strDatabase = CStr(drReportingDatabase("DatabaseName"))
        End If

        drReportingDatabase.Close()

        ' ValidateReportingDatabase's Finally block disposes and clears the shared connection even
        ' when it returns True from the cache, so a fresh, unopened connection has to be built
        ' here after a True result.
        If ValidateReportingDatabase(strServer, strDatabase) Then
            DataAccessComponent.ReportingServer = strServer
            DataAccessComponent.ReportingDatabase = strDatabase
            DataAccessComponent.ReportingDatabaseConnection = New SqlConnection(DataAccessComponent.ConnectionString_Reporting)
        End If

    End Sub

    Private Shared Function ValidateReportingDatabase(ByVal strServer As String, ByVal strDatabase As String) As Boolean

        Try

            If ReportingDatabases Is Nothing Then
                ReportingDatabases = New List(Of ReportingDatabase)
            End If

            If strServer = String.Empty OrElse strDatabase = String.Empty Then
                Return False
            End If

            ' A pair already in the list returns True without opening anything; the Finally block
            ' still runs.
            For Each rdb As ReportingDatabase In ReportingDatabases
                If rdb.Server = strServer AndAlso rdb.Database = strDatabase Then
                    Return True
                End If
            Next

            ' The shared settings are written before the test open so ConnectionString_Reporting
            ' reflects this pair; if Open throws, the Catch returns False but these settings keep
            ' the failed values.
            DataAccessComponent.ReportingServer = strServer
            DataAccessComponent.ReportingDatabase = strDatabase
            DataAccessComponent.ReportingDatabaseConnection = New SqlConnection(DataAccessComponent.ConnectionString_Reporting)
            DataAccessComponent.ReportingDatabaseConnection.Open()
            DataAccessComponent.ReportingDatabaseConnection.Close()

            ' Only a pair whose Open succeeded is remembered.
            ReportingDatabases.Add(New ReportingDatabase With {.Server = strServer, .Database = strDatabase})

            Return True

        Catch ex As Exception
            Return False
        Finally
            If DataAccessComponent.ReportingDatabaseConnection IsNot Nothing Then
                If DataAccessComponent.ReportingDatabaseConnection.State = ConnectionState.Open Then
                    DataAccessComponent.ReportingDatabaseConnection.Close()
                End If
                DataAccessComponent.ReportingDatabaseConnection.Dispose()
                DataAccessComponent.ReportingDatabaseConnection = Nothing
            End If
        End Try

    End Function

    Private Structure ReportingDatabase
        Public Server As String
        Public Database As String
    End Structure

End Class
