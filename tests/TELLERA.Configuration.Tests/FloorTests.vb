' Loads a floor through AppFacadeHost, which answers every request with the same one-row table for
' floor 3. The test checks that Load copies Description and Active from that row.
Imports TELLERA.Configuration

''' <summary>
''' A floor loaded through the loopback host in the place of the server.
''' </summary>
Public Class FloorTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Load_AnInactiveFloor_StaysInactiveForTheNextSave()
        ' In this row Active is false, ChangeCounter is 4, and both dates are strings.
        Using host As New AppFacadeHost(Function(r) AppFacadeHost.Table(
                {"ID:System.Int32", "Description:System.String", "SeqNo:System.Int32", "Active:System.Boolean", "DateAdded:System.String",
                 "AddedBy:System.String", "DateChanged:System.String", "ChangedBy:System.String", "ChangeCounter:System.Int32"},
                "{""ID"":3,""Description"":""Mezzanine"",""SeqNo"":2,""Active"":false,""DateAdded"":""1/5/2026"",""AddedBy"":""admin"",""DateChanged"":""1/6/2026"",""ChangedBy"":""admin"",""ChangeCounter"":4}"))
            Dim objFloor As New Floor()

            objFloor.Load(3)

            Assert.Equal("Mezzanine", objFloor.Description)
            ' A false Active here shows that Load took the row's value for the floor.
            Assert.False(objFloor.Active)
        End Using
    End Sub

End Class
