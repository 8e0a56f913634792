' Checks frmPromptForServer shown modelessly. Show followed by Application.DoEvents lets Load run,
' which fills the fields from DataAccessComponent's shared Server and Database. Each test
' therefore sets those values, and clears AppFacadeUrl, before creating the form. Find searches
' nested controls by name and takes the first match.
Imports TELLERA.Common

''' <summary>frmPromptForServer, opened as the data layer opens it where no server is set.</summary>
Public Class PromptForServerTests

    Private Shared Function Find(ByVal frm As Form, ByVal strName As String) As Control
        ' Passing True searches child containers too; if no control has the name, indexing the
        ' empty result throws.
        Return frm.Controls.Find(strName, True)(0)
    End Function

    <Fact>
    Public Sub Load_ShowsTheServerAndDatabaseOfTheSettings()
        DataAccessComponent.AppFacadeUrl = String.Empty
        DataAccessComponent.Server = "SQL01"
        DataAccessComponent.Database = "TELLERAData"

        Using frm As New frmPromptForServer
            frm.Show()
            Application.DoEvents()

            Assert.Equal("SQL01", frm.Server)
            Assert.Equal("TELLERAData", frm.Database)
        End Using
    End Sub

    <Fact>
    Public Sub OK_WithoutAServerName_SaysItIsRequired_AndStaysOpen()
        DataAccessComponent.AppFacadeUrl = String.Empty
        DataAccessComponent.Server = String.Empty
        DataAccessComponent.Database = "TELLERAData"

        Using frm As New frmPromptForServer
            frm.Show()
            Application.DoEvents()
            ' The watcher is created after Show, so it catches only the message box and leaves the
            ' already open form alone.
            Using watcher As New MessageWatcher()
                CType(Find(frm, "btnOK"), Button).PerformClick()

                Assert.Equal(New String() {"Server Name is required."}, watcher.Messages.ToArray())
            End Using
            ' After the required-field message the form stays open and no OK result is set.
            Assert.True(frm.Visible)
            Assert.NotEqual(DialogResult.OK, frm.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub OK_WithServerAndDatabase_ClosesWithOK()
        DataAccessComponent.AppFacadeUrl = String.Empty
        DataAccessComponent.Server = String.Empty
        DataAccessComponent.Database = String.Empty

        Using frm As New frmPromptForServer
            frm.Show()
            Application.DoEvents()
            Find(frm, "txtServer").Text = "SQL01"
            Find(frm, "txtDatabase").Text = "TELLERAData"
            ' OK reads the typed values, so Server reports the text box contents and the dialog
            ' result becomes OK.
            CType(Find(frm, "btnOK"), Button).PerformClick()

            Assert.Equal(DialogResult.OK, frm.DialogResult)
            Assert.Equal("SQL01", frm.Server)
        End Using
    End Sub

End Class
