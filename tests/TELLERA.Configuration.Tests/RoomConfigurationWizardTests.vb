' Sets the shared patch number to the value from which FillForm shows the room size box. It then
' fills frmRoomConfigurationWizard with room size 250 and one selected room, against a host
' answering Nothing. SaveProperties must send exactly one room configuration request, and it is
' checked for @SetRoomSize and @RoomSize 250.
Imports TELLERA.Common
Imports TELLERA.Configuration

''' <summary>
''' The room configuration wizard's save: each ticked group reaches the procedure.
''' </summary>
Public Class RoomConfigurationWizardTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub RoomSize_OnADatabaseAtTheCutoffPatch_IsSaved()
        ' Kept so Finally can restore the shared static value that other tests read.
        Dim intPatchNumber As Integer = DataAccessComponent.PatchNumber
        Try
            ' FillForm shows the size box from this patch on.
            DataAccessComponent.PatchNumber = 201705182
            Using host As New AppFacadeHost(Function(r) Nothing), watcher As New MessageWatcher()
                Using frm As New frmRoomConfigurationWizard()
                    Find(Of CheckBox)(frm, "chkRoomSize").Checked = True
                    Find(Of TELLERA.Common.Controls.NumericTextBox)(frm, "numRoomSize").Value = 250
                    Dim dtbRooms As New DataTable
                    dtbRooms.Columns.Add("ID", GetType(Integer))
                    dtbRooms.Columns.Add("Selected", GetType(Integer))
                    dtbRooms.Rows.Add(7, 1)
                    Dim rpRooms As Control = Find(Of Control)(frm, "rpRooms")
                    ' Room 7, marked Selected, is placed in the room picker's view.
                    Member(rpRooms, "dvwRoomsSelected").SetValue(rpRooms, New DataView(dtbRooms))

                    Invoke(frm, "SaveProperties")

                    ' Exactly one room configuration request is expected from the save.
                    Dim strSave As String = Assert.Single(host.Requests, Function(r) r.Contains("tellera_CFG_RoomConfiguration"))
                    Assert.Contains("""ParameterName"":""@SetRoomSize""", strSave)
                    Assert.Contains("""ParameterName"":""@RoomSize"",""Value"":250", strSave)
                End Using
            End Using
        Finally
            DataAccessComponent.PatchNumber = intPatchNumber
        End Try
    End Sub

End Class
