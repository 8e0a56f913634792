' Opens frmRoomInfo against a loopback App Facade host whose reply is chosen by the procedure name
' found in each request's text. The asserts run straight after the constructor, with no Show, so
' the notes, links and title are filled while the form is built.
Imports TELLERA.Reservations

''' <summary>
''' The room info window as its callers open it with a room: the server (a loopback App Facade
''' host) returns the room's details, setups and features.
''' </summary>
Public Class RoomInfoTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>The room's notes and links are shown, under a title naming the room.</summary>
    <Fact>
    Public Sub ARoomsNotesAndLinks_AreShown_UnderItsOwnTitle()
        ' One room row comes first, followed by an empty setup table and an empty feature table.
        Dim strRoom As String = AppFacadeHost.DataSet(
            AppFacadeHost.Table({"Room:System.String", "Notes:System.String", "RoomURL:System.String", "BuildingURL:System.String", "DefaultSetupTypeID:System.Int32"},
                                "{""Room"":""N-101"",""Notes"":""Piano on stage."",""RoomURL"":""http://rooms.example.com/n101"",""BuildingURL"":""http://rooms.example.com/nh"",""DefaultSetupTypeID"":0}"),
            AppFacadeHost.Table({"Setup Type:System.String"}),
            AppFacadeHost.Table({"Feature:System.String"}))
        Using host As New AppFacadeHost(Function(strRequest)
                                            If strRequest.Contains("tellera_RES_RoomInfo") Then Return strRoom
                                            ' The UDF request gets a table with the right columns
                                            ' but no rows, and every other request gets Nothing.
                                            If strRequest.Contains("tellera_CFG_Edit_UDFs") Then Return AppFacadeHost.Table({"Sequence:System.Int32", "ParentDescription:System.String", "ParentUDFID:System.Int32", "IsChild:System.Int32", "ChildSequence:System.Int32", "Field:System.String"})
                                            Return Nothing
                                        End Function)
            Using watcher As New MessageWatcher()
                Using frm As New frmRoomInfo(41)
                    Assert.Equal("Piano on stage.", FormReflection.Find(Of TELLERA.Common.Controls.RichTextBox)(frm, "txtNotes").Text)
                    Assert.Equal("http://rooms.example.com/n101", FormReflection.Find(Of TELLERA.Common.Controls.RichTextBox)(frm, "txtRoomURL").Text)
                    Assert.Equal("http://rooms.example.com/nh", FormReflection.Find(Of TELLERA.Common.Controls.RichTextBox)(frm, "txtBuildingURL").Text)
                    ' The title ends with the Room column's value in parentheses, here "(N-101)".
                    Assert.EndsWith("(N-101)", frm.Text)
                End Using
            End Using
        End Using
    End Sub

End Class
