Imports TELLERA.Configuration
Imports TELLERA.Common.Constants

''' <summary>
''' The room card format's rules: a shown room or date needs its font, the first field is
''' required, and each chosen field needs a font. The schema holds no Description, so the
''' duplicate check (a database call) is not reached.
''' </summary>
Public Class RoomCardFormatTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared ReadOnly fntCard As New Font("Arial", 10.0!)

    <Fact>
    Public Sub Validated_ShownRoomWithoutFontNoFirstFieldAndAFontlessSecondField_ListsEach()
        Dim objFormat As New RoomCardFormat()
        objFormat.Columns = TestGlobals.Columns("Landscape", 1, False)
        objFormat.ShowRoom = True
        objFormat.ShowDate = False
        objFormat.Field1 = RoomCardField.None
        objFormat.Field2 = RoomCardField.EventName

        Using watcher As New MessageWatcher()
            Assert.False(objFormat.Validated())
        End Using

        Assert.Equal({"Room Font is required.",
                      "First Field is required.",
                      "Second Field Font is required."}, TestGlobals.Errors(objFormat.ErrorList))
        Assert.Equal("FontRoom", objFormat.SelectedFieldName)
    End Sub

    <Fact>
    Public Sub Validated_HiddenRoomAndDateNeedNoFont_AndAFirstFieldWithItsFontPasses()
        Dim objFormat As New RoomCardFormat()
        objFormat.Columns = TestGlobals.Columns("Landscape", 1, False)
        objFormat.ShowRoom = False
        objFormat.ShowDate = False
        objFormat.Field1 = RoomCardField.GroupName
        objFormat.FontField1 = fntCard

        Using watcher As New MessageWatcher()
            Assert.True(objFormat.Validated())
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

End Class
