Imports TELLERA.Campus
Imports TELLERA.Common.Constants

''' <summary>
''' Moving items between the available and selected lists of the course type / room type matching
''' screen. The form is built but not shown, so both lists are empty.
''' </summary>
Public Class MatchCourseTypesRoomTypesTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>A double-click on a list with no row selected moves nothing and reports nothing.</summary>
    <Theory>
    <InlineData(ListAction.Add)>
    <InlineData(ListAction.Remove)>
    Public Sub MoveItems_WithNoRowSelected_DoesNothing(ByVal intAction As ListAction)
        Using watcher As New MessageWatcher(), frm As New frmMatchCourseTypesRoomTypes()
            FormReflection.Invoke(frm, "MoveItems", intAction)
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

End Class
