' Opens the Customize Toolbar dialog against a stubbed App Facade host and checks that pressing OK
' with no edits sends no toolbar-save request.
Imports TELLERA.Common.Globals

''' <summary>
''' Customize Toolbar: OK saves the user's toolbar buttons only when something was changed in the
''' dialog.
''' </summary>
Public Class CustomizeToolbarTests

    <Fact>
    Public Sub OKWithoutAChangeSavesNothing()
        Variables.TELLERAException = New Exception("TELLERA Error")
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User
        Dim strButtons As String = AppFacadeHost.Table({"ToolbarButton:System.String", "Hide:System.Int32", "ToolbarIndex:System.Int32"})
        ' The host answers every request with the column-only table built above, and records each
        ' request for the check below.
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) strButtons)
            Using frm As New TELLERA.frmCustomizeToolbar(New ToolStrip().Items, New ImageList)
                frm.Show()
                FormReflection.Find(Of Button)(frm, "btnOK").PerformClick()
            End Using
            ' The check runs after the form is disposed, so requests sent while closing are
            ' counted too.
            Assert.DoesNotContain(host.Requests, Function(r) r.Contains("tellera_SYS_SaveUserToolbarButtons"))
        End Using
    End Sub

End Class
