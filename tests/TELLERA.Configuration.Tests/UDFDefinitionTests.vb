Imports TELLERA.Configuration

''' <summary>
''' Saving a pick list's items as Save does (SaveItems with Save's data access component), through
''' a loopback App Facade host that holds the list Red (ID 7) and Green (ID 8), answers an added
''' item with its new ID and any other item edit with success.
''' </summary>
Public Class UDFDefinitionTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared Function Reply(ByVal strRequest As String) As String
        If Not strRequest.Contains("tellera_CFG_UDFDefinition_Edit_Items") Then Return Nothing
        If strRequest.Contains("@ItemDescription") AndAlso strRequest.Contains("@UDFTypeID") Then Return AppFacadeHost.Table({"NextCounter:System.Int32"}, "{""NextCounter"":12}")
        If strRequest.Contains("@ItemDescription") Then Return AppFacadeHost.Table({"Success:System.Int32"}, "{""Success"":1}")
        Return AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "Sequence:System.Int32", "PreExisting:System.Int32", "Edited:System.Int32"},
                                   "{""ID"":7,""Description"":""Red"",""Sequence"":1,""PreExisting"":1,""Edited"":0}",
                                   "{""ID"":8,""Description"":""Green"",""Sequence"":2,""PreExisting"":1,""Edited"":0}")
    End Function

    ''' <summary>
    ''' A new item (which sorts first) and a renamed Red, the default: Red is saved as a change, the
    ''' default stays Red, and the items the editor shows stay whole.
    ''' </summary>
    <Fact>
    Public Sub SaveItems_ANewItemAndTheRenamedDefault_KeepTheDefaultAndTheList()
        Using New AppFacadeHost(AddressOf Reply)
            Dim objUDF As New UDFDefinition()
            objUDF.DefaultValue = "7"
            ' As the editor marks a new row and an edited one.
            objUDF.Items.Table.Rows.Add(-10000, "Blue", 0, 0, 1)
            Dim drwRed As DataRow = objUDF.Items.Table.Select("ID = 7")(0)
            drwRed("Description") = "Crimson"
            drwRed("Edited") = 1
            Member(objUDF, "dac").SetValue(objUDF, New TELLERA.Common.DataAccessComponent(True))

            objUDF.SaveItems()

            Assert.Equal("7", objUDF.DefaultValue)
            ' (none), Blue, Crimson and Green.
            Assert.Equal(4, objUDF.Items.Count)
        End Using
    End Sub

End Class
