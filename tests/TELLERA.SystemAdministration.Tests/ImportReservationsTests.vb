Imports System.Reflection
Imports TELLERA.SystemAdministration

''' <summary>
''' Import Reservations keeps the rows of the file that it cannot use (here a row without an event
''' name) and shows them in the error report's preview, titled with the report's name.
''' </summary>
Public Class ImportReservationsTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared Function Item(Of T)(ByVal frm As Form, ByVal strName As String) As T
        Return CType(frm.GetType().GetProperty(strName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm, Nothing), T)
    End Function

    <Fact>
    Public Sub RowsThatCannotBeImported_AreShownInTheErrorReport()
        Dim strFile As String = IO.Path.GetTempFileName()
        IO.File.WriteAllLines(strFile, {
            String.Join(vbTab, "1/15/2027", "0900", "1000", "Main", "101", "Staff Meeting", "Chess Club", "Ann", "10", "R1", "B1"),
            String.Join(vbTab, "1/16/2027", "0900", "1000", "Main", "101", "", "Chess Club", "Ann", "10", "R2", "B2")})
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim frm As New frmImportReservations With {.MdiParent = frmBase, .SessionID = 1, .Session = "Spring"}
            Try
                frm.Show()
                Application.DoEvents()
                ' The file dialog fills the file name; Next then loads the file.
                Item(Of TextBox)(frm, "txtFileName").Text = strFile
                GetType(frmImportReservations).GetMethod("MoveNext", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)
                Application.DoEvents()

                ' The accepted row goes to the server, which does not answer here.
                Assert.Contains(watcher.Messages, Function(s) s.StartsWith("1 records cannot be imported"))
                Assert.Contains(watcher.Messages, Function(s) s.Contains("SNI"))
                watcher.Messages.Clear()

                Item(Of Button)(frm, "btnViewErrors").PerformClick()
                Application.DoEvents()

                Assert.Empty(watcher.Messages)
                Dim frmPreview As Form = frmBase.MdiChildren.Single(Function(f) TypeOf f Is TELLERA.Common.BaseObjects.ReportPreviewForm)
                Assert.Equal("Reservation Import Errors", frmPreview.Text)
                frmPreview.Close()
            Finally
                frm.Close()
                IO.File.Delete(strFile)
            End Try
        End Using
        frmBase.Close()
    End Sub

End Class
