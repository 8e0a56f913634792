' Exercises the statement report setup two ways: reading its format list and title from a new
' object, and opening its setup form inside a shown MDI parent to read the starting account. The
' constructor resets the shared globals, so each test starts from the same settings.
Imports TELLERA.Billing

''' <summary>
''' The statement formats: summary and detail, by account or by contact, and the account format
''' names follow the configured account title.
''' </summary>
Public Class StatementTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Formats_NameTheConfiguredAccountTitle_WithIDsThatCastToReportFormats()
        Using watcher As New MessageWatcher()
            Dim objStatement As New Statement()

            Assert.Equal({"By Account (Summary)=1", "By Contact (Summary)=2", "By Account (Detail)=3", "By Contact (Detail)=4", "By Account, By Contact (Detail)=5"}, TestGlobals.FormatList(objStatement))
            Assert.Equal("Statements", objStatement.Title)
        End Using
    End Sub

    <Fact>
    Public Sub Setup_WithNoSavedAccount_StartsOnAllAccounts()
        Using watcher As New MessageWatcher()
            Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
            frmBase.Show()
            Dim objStatement As New Statement()
            objStatement.ShowForm(frmBase)
            Application.DoEvents()

            ' -1 stands for all accounts. The test server does not answer, so no saved account can
            ' be loaded.
            Assert.Equal(-1, CType(objStatement.Form, frmReportSetupBilling).GroupID)
            frmBase.Close()
        End Using
    End Sub

End Class
