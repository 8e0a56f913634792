Imports TELLERA.Common.Globals
Imports TELLERA.Glance

''' <summary>A profile's save against a loopback App Facade host that refuses it as another user's edit.</summary>
Public Class ProfileSaveTests

    ''' <summary>A list of one changed row, with the columns the save reads.</summary>
    Private Shared Function Changed(ByVal strColumn As String) As DataView
        Dim dtb As New DataTable("Data")
        For Each strName As String In {"ID", "Setting", "ActualValue", "ValueDisplay", "OriginalValue", strColumn}
            dtb.Columns.Add(strName)
        Next
        dtb.Rows.Add(4, "Polling", "5", "5", 0, 1)
        Return New DataView(dtb)
    End Function

    <Fact>
    Public Sub Save_RefusedAsAnotherUsersEdit_WritesNoRoomsEventTypesOrSettings()
        Dim objSettings As Settings = Variables.TELLERASettings
        Dim objUser As User = Variables.TELLERAUser
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User
        Try
            ' The new profile's lists are empty; the profile's own procedure answers the update with Success 0.
            Using host As New AppFacadeHost(Function(r) If(r.Contains("""DRS_Profile_Edit"""), AppFacadeHost.Table({"Success:System.Int32"}, "{""Success"":0}"),
                                                         AppFacadeHost.Table({"ID:System.Int32", "Room:System.String", "Description:System.String", "Area:System.String"})))
                Dim objProfile As New Profile With {.ID = 9, .Description = "Lobby", .Columns = New DataTable,
                                                    .Rooms = Changed("Selected"), .EventTypes = Changed("Selected"), .Settings = Changed("Edited")}
                host.Requests.Clear()

                Assert.Contains("Another user has made changes", Assert.Throws(Of Exception)(Function() objProfile.Save()).Message)
                Assert.DoesNotContain(host.Requests, Function(r) r.Contains("DRS_Profile_Edit_"))
            End Using
        Finally
            Variables.TELLERASettings = objSettings
            Variables.TELLERAUser = objUser
        End Try
    End Sub

End Class
