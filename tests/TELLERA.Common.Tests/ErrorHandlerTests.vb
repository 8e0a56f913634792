' Checks which text Functions.ErrorHandler shows for each kind of exception. Message boxes are
' captured by MessageWatcher. The constructor sets the shared TELLERAException marker and clears
' the settings, so every test starts from the same state. Shown runs the handler inside a watcher
' and returns the texts it collected.
Imports TELLERA.Common.Globals

''' <summary>How Functions.ErrorHandler routes an exception to the user.</summary>
Public Class ErrorHandlerTests

    Public Sub New()
        Variables.TELLERAException = New Exception("TELLERA Error")
        Variables.TELLERASettings = Nothing
    End Sub

    Private Shared Function Shown(ByVal ex As Exception, Optional ByVal blnShowMessage As Boolean = True) As String()
        Using watcher As New MessageWatcher()
            Common.Globals.Functions.ErrorHandler(ex, blnShowMessage)
            Return watcher.Messages.ToArray()
        End Using
    End Function

    <Fact>
    Public Sub AnExpectedError_ShowsItsOwnMessageOnly()
        ' The inner exception is the shared marker instance, so the error counts as expected and
        ' only its own text is shown.
        Assert.Equal(New String() {"Name is required."}, Shown(New Exception("Name is required.", Variables.TELLERAException)))
    End Sub

    <Fact>
    Public Sub AnUnexpectedErrorWithACause_ShowsBothMessages()
        ' An ordinary inner exception adds its message on a new line after the outer one.
        Assert.Equal(New String() {"Save failed." & vbCrLf & "Disk full."}, Shown(New Exception("Save failed.", New Exception("Disk full."))))
    End Sub

    <Fact>
    Public Sub AWebError401_SaysTheUserNameOrPasswordIsWrong()
        Assert.Equal(New String() {"Invalid Username or Password."}, Shown(New Net.WebException("The remote server returned an error: (401) Unauthorized.")))
    End Sub

    <Fact>
    Public Sub ADisposedObject_OrAQuietCall_ShowsNothing()
        Assert.Empty(Shown(New ObjectDisposedException("frmBase")))
        ' Passing False suppresses the box even for an unexpected error.
        Assert.Empty(Shown(New Exception("Save failed."), False))
    End Sub

End Class
