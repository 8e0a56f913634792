' Saves SMTP settings through the email configuration program's main form, then opens a fresh form
' on the same Ui.Run thread and reads them back from the settings file. One test checks that each
' edited field survives the restart. The other checks that a saved Authenticated (Specific) mode
' is shown again and written back unchanged.
Imports TELLERA.EmailConfig

Public Class EmailConfigTests

    <Fact>
    Public Sub SmtpSettingsAreSavedAndShownAfterRestart()
        ' Deleting the file first means the second form can show only what the first form saved.
        Dim file = Ui.SettingsFile(GetType(frmMain), "EmailNotification.Config")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim shown As New List(Of String)

        Ui.Run(Sub()
                   Dim frm As New frmMain()
                   frm.Show()
                   Ui.Ctl(Of ComboBox)(frm, "cboSMTPMode").SelectedIndex = 2   ' Unauthenticated
                   Ui.Ctl(Of TextBox)(frm, "txtSMTPServer").Text = "relay.example.org"
                   Ui.Ctl(Of NumericUpDown)(frm, "numSMTPPort").Value = 2525
                   Ui.Ctl(Of CheckBox)(frm, "chkSMTPUseSSL").Checked = True
                   Ui.Ctl(Of NumericUpDown)(frm, "numInterval").Value = 30
                   Ui.Ctl(Of Button)(frm, "btnOK").PerformClick()

                   Dim again As New frmMain()
                   again.Show()
                   shown.AddRange(Ui.Rows(Ui.Ctl(Of ListView)(again, "lvwDatabases")))
                   shown.Add(Ui.Ctl(Of TextBox)(again, "txtSMTPServer").Text)
                   shown.Add(Ui.Ctl(Of NumericUpDown)(again, "numSMTPPort").Value.ToString())
                   shown.Add(Ui.Ctl(Of CheckBox)(again, "chkSMTPUseSSL").Checked.ToString())
                   shown.Add(Ui.Ctl(Of NumericUpDown)(again, "numInterval").Value.ToString())
                   again.Dispose()
               End Sub)

        ' The list holds one server/database row, which the test never edits. The four saved
        ' values follow it, in the order they were read.
        Assert.Equal({"server/database", "relay.example.org", "2525", "True", "30"}, shown)
    End Sub

    <Fact>
    Public Sub SavedSmtpModeIsShownOnNextStartAndSavedBackUnchanged()
        Dim shown = Ui.SmtpModeAfterRestart(Function() New frmMain(), Ui.SettingsFile(GetType(frmMain), "EmailNotification.Config"))

        Assert.Equal({"Authenticated (Specific)", "True", "1"}, shown)
    End Sub

End Class
