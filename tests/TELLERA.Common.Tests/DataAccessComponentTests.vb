' Tests DataAccessComponent's shared connection settings and how it behaves when no database
' answers. xUnit builds a new instance of this class for each test, so the constructor resets
' every setting that is read through the type name. Without that reset, one test's server or
' authentication choice would carry into the next. The connection-string tests parse the built
' string with SqlConnectionStringBuilder, so keyword spelling and order do not matter. The other
' tests aim at a port where nothing listens, and MessageWatcher closes the boxes and prompt forms
' that appear.
Imports System.Data.SqlClient
Imports TELLERA.Common

''' <summary>
''' The data layer without a database server: the connection strings built from the settings the
''' splash reads from the registry, and calls that end in the connection error.
''' </summary>
Public Class DataAccessComponentTests
    Implements IDisposable

    Public Sub New()
        DataAccessComponent.AppFacadeUrl = String.Empty
        DataAccessComponent.UserServer = String.Empty
        DataAccessComponent.FailoverServer = String.Empty
        DataAccessComponent.SQLAuthentication = False
        DataAccessComponent.ForceQuit = False
        DataAccessComponent.PersistConnection = False
        ' Nothing listens on port 1 here, so every database call fails at once.
        DataAccessComponent.Server = "localhost,1"
        DataAccessComponent.Database = "TELLERA"
    End Sub

    ''' <summary>
    ''' The cancelled-prompt test sets the shared ForceQuit flag to True, and this resets it so
    ''' later tests start clear.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        DataAccessComponent.ForceQuit = False
    End Sub

    <Fact>
    Public Sub ConnectionString_UsesTheWindowsAccountAndTheFailoverServerOfTheSettings()
        DataAccessComponent.Server = "SQL01\TELLERA"
        DataAccessComponent.Database = "TELLERAData"
        DataAccessComponent.FailoverServer = "SQL02\TELLERA"

        ' The builder reads the string back into typed properties, so the assertions check meaning
        ' rather than exact text.
        Dim csb As New SqlConnectionStringBuilder(DataAccessComponent.ConnectionString)

        Assert.Equal("SQL01\TELLERA", csb.DataSource)
        Assert.Equal("TELLERAData", csb.InitialCatalog)
        Assert.True(csb.IntegratedSecurity)
        Assert.Equal("SQL02\TELLERA", csb.FailoverPartner)
    End Sub

    <Fact>
    Public Sub TempConnectionString_ForAnotherServer_HasNoFailoverPartner()
        DataAccessComponent.Server = "SQL01"
        DataAccessComponent.FailoverServer = "SQL02"

        ' TempConnectionString takes its server and database as arguments. The failover server
        ' from the settings is not carried into it, so the builder reports an empty
        ' FailoverPartner.
        Dim csb As New SqlConnectionStringBuilder(DataAccessComponent.TempConnectionString("REPORTS01", "TELLERAData"))

        Assert.Equal("REPORTS01", csb.DataSource)
        Assert.Equal(String.Empty, csb.FailoverPartner)
    End Sub

    <Fact>
    Public Sub ConnectionString_WithUseAuthentication_SignsInWithTheProgramsSqlLogin()
        DataAccessComponent.SQLAuthentication = True

        Dim csb As New SqlConnectionStringBuilder(DataAccessComponent.ConnectionString)

        Assert.False(csb.IntegratedSecurity)
        ' With SQL authentication on, the string carries a user ID instead of integrated security.
        ' Only its presence is checked, not its value.
        Assert.NotEqual(String.Empty, csb.UserID)
    End Sub

    <Fact>
    Public Sub Execute_WithoutAServer_EndsInTheConnectionError_AndLeavesTheParametersWithTheCaller()
        Dim dac As New DataAccessComponent
        Dim prm As SqlParameterCollection = dac.ParameterCollection
        prm.Add("@ID", SqlDbType.Int).Value = 7

        ' ThrowsAny also accepts types derived from SqlException.
        Assert.ThrowsAny(Of SqlException)(Sub() dac.Execute("tellera_SYS_ResetCounters", prm))

        ' After the failed call, the caller's collection still holds its one parameter with value
        ' 7.
        Assert.Equal(1, prm.Count)
        Assert.Equal(7, CInt(prm("@ID").Value))
    End Sub

    <Fact>
    Public Sub Retrieve_WithoutAServer_EndsInTheConnectionError()
        Dim dac As New DataAccessComponent

        Assert.ThrowsAny(Of SqlException)(Function() dac.Retrieve("tellera_COM_List_Statuses", "Description"))
    End Sub

    <Fact>
    Public Sub VerifyConnectionSettings_WithNoServerSet_PromptsForOne_AndQuitsWhenCancelled()
        ' With an empty Server, VerifyConnectionSettings opens the prompt. The watcher closes it
        ' without OK, which ends as a cancel: the instance's Quit and the shared ForceQuit both
        ' become True.
        DataAccessComponent.Server = String.Empty
        Dim dac As New DataAccessComponent

        Using watcher As New MessageWatcher("frmPromptForServer")
            dac.VerifyConnectionSettings()

            Assert.Single(watcher.FormsSeen)
            ' The prompt is the only interface shown; no message box comes before it.
            Assert.Empty(watcher.Messages)
        End Using
        Assert.True(dac.Quit)
        Assert.True(DataAccessComponent.ForceQuit)
    End Sub

    <Fact>
    Public Sub VerifyConnectionSettings_WhenTheServerCannotBeReached_ReportsItAndPromptsAgain()
        Dim dac As New DataAccessComponent

        Using watcher As New MessageWatcher("frmPromptForServer")
            ' With a server set but unreachable, a message naming the database and server appears
            ' first. The prompt follows, and closing it leaves Quit True.
            dac.VerifyConnectionSettings()

            Assert.Single(watcher.Messages)
            Assert.Contains("Unable to connect to database 'TELLERA' on server 'localhost,1'", watcher.Messages(0))
            Assert.Single(watcher.FormsSeen)
        End Using
        Assert.True(dac.Quit)
    End Sub

End Class
