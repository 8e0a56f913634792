Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' Preferences: the paper size rows are the sizes the printing code reads, so the user's saved
''' size is shown by its caption and OK gets past the paper size check.
''' </summary>
Public Class PreferencesTests

    <Fact>
    Public Sub TheSavedPaperSizeIsShownAndPassesTheRequiredCheck()
        Variables.TELLERAException = New Exception("TELLERA Error")
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User With {.PaperSize = Constants.PaperSize.A4}
        Variables.TELLERAWindowSettings = CType(System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(WindowSettings)), WindowSettings)
        NoSavedGrids()
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) Nothing)
            Using frm As New TELLERA.frmPreferences
                frm.Show()
                Assert.Equal("A4", FormReflection.Find(Of ComboBox)(frm, "cboPaperSize").Text)
                FormReflection.Find(Of Button)(frm, "btnOK").PerformClick()
                For i As Integer = 1 To 5
                    Application.DoEvents()
                    Threading.Thread.Sleep(100)
                Next
            End Using
            Assert.DoesNotContain("Paper Size is required.", watcher.Messages)
        End Using
    End Sub

End Class
