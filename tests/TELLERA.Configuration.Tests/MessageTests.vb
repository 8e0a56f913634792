' Loads message 5 with every request answered by the one row that Reply builds. The test checks
' that the properties and the column schema are filled from that row.
Imports TELLERA.Configuration

''' <summary>A message opens in its editor: Load without a connection of its own reads the row through the data layer.</summary>
Public Class MessageTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>
    ''' The same row answers every request, so both the row read and the schema read get data.
    ''' HTMLMessage is null in this row.
    ''' </summary>
    Private Shared Function Reply(ByVal strRequest As String) As String
        Return AppFacadeHost.Table(
            {"ID:System.Int32", "Description:System.String", "Message:System.String", "HTMLMessage:System.String", "DateAdded:System.DateTime",
             "AddedBy:System.String", "DateChanged:System.DateTime", "ChangedBy:System.String", "Active:System.Boolean", "ChangeCounter:System.Int32"},
            "{""ID"":5,""Description"":""Welcome"",""Message"":""Hello"",""HTMLMessage"":null,""DateAdded"":""2026-01-05T00:00:00"",""AddedBy"":""Ann"",""DateChanged"":""2026-01-05T00:00:00"",""ChangedBy"":""Ann"",""Active"":true,""ChangeCounter"":2}")
    End Function

    <Fact>
    Public Sub Load_WithoutAConnection_ReadsTheMessageAndItsSchema()
        Using host As New AppFacadeHost(AddressOf Reply)
            Dim objMessage As New Message()
            objMessage.Load(5)

            Assert.Equal("Welcome", objMessage.Description)
            Assert.Equal(2, objMessage.ChangeCounter)
            ' A non-null Columns shows that the schema read ran as well as the row read.
            Assert.NotNull(objMessage.Columns)
        End Using
    End Sub

End Class
