Imports TELLERA.Campus

''' <summary>
''' A campus term loaded through the loopback host in the place of the server.
''' </summary>
Public Class TermTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>The term has two excluded dates; every other call gets an empty table.</summary>
    Private Shared Function Reply(ByVal strRequest As String) As String
        If strRequest.Contains("tellera_CAM_Term_Edit_ExcludedDates") Then
            Return AppFacadeHost.Table({"Date:System.DateTime"}, "{""Date"":""2026-03-02T00:00:00""}", "{""Date"":""2026-03-03T00:00:00""}")
        End If
        Return Nothing
    End Function

    <Fact>
    Public Sub Load_Twice_HoldsEachExcludedDateOnce()
        Using host As New AppFacadeHost(AddressOf Reply), watcher As New MessageWatcher()
            Dim term As New Term()

            term.Load(5)
            term.Load(5)

            Assert.Equal({#3/2/2026#, #3/3/2026#}, term.ExcludedDates.Cast(Of Date)().ToArray())
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

End Class
