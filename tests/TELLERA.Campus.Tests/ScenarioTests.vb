Imports TELLERA.Campus

''' <summary>
''' A scenario saved through the loopback host in the place of the server.
''' </summary>
Public Class ScenarioTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>The save procedure gives the new scenario ID 9; every other call gets an empty table.</summary>
    Private Shared Function Reply(ByVal strRequest As String) As String
        If strRequest.Contains("/GetDataTable ") AndAlso strRequest.Contains("tellera_CAM_Scenario_Edit") Then
            Return AppFacadeHost.Table({"NextCounter:System.Int32"}, "{""NextCounter"":9}")
        End If
        Return Nothing
    End Function

    <Fact>
    Public Sub Save_ANewScenario_IsWrittenAndTakesItsID()
        Using host As New AppFacadeHost(AddressOf Reply), watcher As New MessageWatcher()
            Dim scenario As New Scenario(3, 1) With {.Description = "Fall plan", .StandardWeights = New DataView(New DataTable()), .PreferenceWeights = New DataView(New DataTable())}

            Assert.True(scenario.Save())
            Assert.Equal(9, scenario.ID)
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

End Class
