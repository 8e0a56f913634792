Imports System.Reflection
Imports TELLERA.Configuration

''' <summary>
''' A database connection whose name holds a single quote, saved through the loopback host. No
''' server answers here, so each save stops at the connection test after the duplicate check.
''' </summary>
Public Class DatabaseConnectionTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Save_ANameWithAQuoteTwice_KeepsTheNameAndQuotesItOnceInEachDuplicateCheck()
        ' The App Facade's own database, which the data layer otherwise asks the service for.
        Dim fldInfo As FieldInfo = GetType(TELLERA.Common.DataAccessComponent).GetField("dtoDatabaseInfo", BindingFlags.NonPublic Or BindingFlags.Static)
        Dim objInfo As Object = Activator.CreateInstance(fldInfo.FieldType)
        objInfo.Server = "main"
        objInfo.Database = "TELLERA"
        fldInfo.SetValue(Nothing, objInfo)
        Try
            Using host As New AppFacadeHost(Function(r) Nothing)
                Using New MessageWatcher()
                    Dim objConnection As New DatabaseConnection With {.Server = "localhost,1", .Database = "O'Brien"}
                    objConnection.Columns = TestGlobals.Columns("Server", 128, False, "Database", 128, False)

                    objConnection.Save()
                    objConnection.Save()

                    Assert.Equal("O'Brien", objConnection.Database)
                    Assert.Equal(2, host.Requests.Where(Function(s) s.Contains("[Database] = 'O''Brien'")).Count())
                End Using
            End Using
        Finally
            fldInfo.SetValue(Nothing, Nothing)
        End Try
    End Sub

End Class
