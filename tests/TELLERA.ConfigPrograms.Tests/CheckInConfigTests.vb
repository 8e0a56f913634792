' Drives the check-in configuration program's main form inside Ui.Run, which gives it an STA
' thread. Each test saves settings through one form and then opens a second form, so the values
' read back come from the settings file the first form wrote. Deleting the file first means no
' earlier run's file is read. Ui.Messages holds the text of any message box that appears, for the
' asserts.
Imports TELLERA.CheckInConfig

Public Class CheckInConfigTests

    ' Deleting the last database leaves an empty table, which a plain WriteXml drops from the file.
    <Fact>
    Public Sub SettingsWithNoDatabaseLeftOpenAgainAfterRestart()
        ' The file lies beside the program's assembly, so the test has to delete it there before
        ' the first form opens.
        Dim file = Ui.SettingsFile(GetType(frmMain), "NoShowNotification.Config")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim shown As New List(Of String)
        Dim interval As Decimal

        Ui.Run(Sub()
                   Dim frm As New frmMain()
                   frm.Show()
                   Dim lvw = Ui.Ctl(Of ListView)(frm, "lvwDatabases")
                   shown.AddRange(Ui.Rows(lvw))
                   Ui.SelectRow(lvw, "server")
                   Ui.Ctl(Of Button)(frm, "btnDelete").PerformClick()

                   Ui.Ctl(Of ComboBox)(frm, "cboSMTPMode").SelectedIndex = 2   ' Unauthenticated
                   Ui.Ctl(Of TextBox)(frm, "txtSMTPServer").Text = "smtp.example.org"
                   Ui.Ctl(Of NumericUpDown)(frm, "numInterval").Value = 15
                   Ui.Ctl(Of Button)(frm, "btnOK").PerformClick()

                   ' Clearing here keeps only the messages raised while the second form loads, so
                   ' the "Cannot find table" assert checks the reload alone.
                   Ui.Messages.Clear()
                   Dim again As New frmMain()
                   again.Show()
                   ' A "|" marker splits the rows read before the delete from those read after the
                   ' restart. The expected list ends with "|" and then the server text, so the
                   ' reloaded database list must be empty.
                   shown.Add("|")
                   shown.AddRange(Ui.Rows(Ui.Ctl(Of ListView)(again, "lvwDatabases")))
                   shown.Add(Ui.Ctl(Of TextBox)(again, "txtSMTPServer").Text)
                   interval = Ui.Ctl(Of NumericUpDown)(again, "numInterval").Value
                   again.Dispose()
               End Sub)

        Assert.DoesNotContain(Ui.Messages, Function(m) m.Contains("Cannot find table"))
        Assert.Equal({"server/database", "|", "smtp.example.org"}, shown)
        Assert.Equal(15D, interval)
    End Sub

    <Fact>
    Public Sub SavedSmtpModeIsShownOnNextStartAndSavedBackUnchanged()
        ' The helper saves mode index 0 and starts the form again. It returns the mode text shown,
        ' whether the specific-user panel is enabled, and the stored mode value, which is "1"
        ' here.
        Dim shown = Ui.SmtpModeAfterRestart(Function() New frmMain(), Ui.SettingsFile(GetType(frmMain), "NoShowNotification.Config"))

        Assert.Equal({"Authenticated (Specific)", "True", "1"}, shown)
    End Sub

End Class
