' Drives the report-delivery configuration form through Ui.Run and checks what survives a restart.
' The settings file is deleted first, so the list starts with its default "server/database" row.
' The body adds a database, edits the default row and deletes the added one, then saves with OK. A
' second frmMain then reads back what was saved. The two handlers after the body fill the server
' dialogs that btnNew and btnEdit open, in that order.
Imports TELLERA.AutomatedReportConfig

Public Class AutomatedReportConfigTests

    ''' <summary>
    ''' Types the server and database into the dialog's text boxes and accepts it.
    ''' </summary>
    Private Shared Sub Fill(ByVal dlg As Form, ByVal server As String, ByVal database As String)
        Ui.Ctl(Of TextBox)(dlg, "txtServer").Text = server
        Ui.Ctl(Of TextBox)(dlg, "txtDatabase").Text = database
        Ui.Ctl(Of Button)(dlg, "btnOK").PerformClick()
    End Sub

    <Fact>
    Public Sub AddEditDeleteAndSmtpAreSavedAndShownAfterRestart()
        Dim file = Ui.SettingsFile(GetType(frmMain), "AutomatedReportDelivery.Config")
        If IO.File.Exists(file) Then IO.File.Delete(file)
        Dim shown As New List(Of String)
        Dim smtp As String() = Nothing

        Ui.Run(Sub()
                   Dim frm As New frmMain()
                   frm.Show()
                   Dim lvw = Ui.Ctl(Of ListView)(frm, "lvwDatabases")
                   shown.AddRange(Ui.Rows(lvw))

                   Ui.Ctl(Of Button)(frm, "btnNew").PerformClick()
                   ' Trace: New adds sqlhost1/ReportsDb, and Edit turns the default row into
                   ' sqlhost2/ArchiveDb. The Delete further down removes the sqlhost1 row, leaving
                   ' one row.
                   Ui.SelectRow(lvw, "server")
                   Ui.Ctl(Of Button)(frm, "btnEdit").PerformClick()
                   Ui.SelectRow(lvw, "sqlhost1")
                   Ui.Ctl(Of Button)(frm, "btnDelete").PerformClick()

                   Ui.Ctl(Of ComboBox)(frm, "cboSMTPMode").SelectedIndex = 0   ' Authenticated (Specific)
                   Ui.Ctl(Of TextBox)(frm, "txtSMTPServer").Text = "mail.example.org"
                   Ui.Ctl(Of TextBox)(frm, "txtSMTPUserName").Text = "reports"
                   Ui.Ctl(Of TextBox)(frm, "txtSMTPPassword").Text = "s3cret"
                   Ui.Ctl(Of NumericUpDown)(frm, "numSMTPPort").Value = 587
                   Ui.Ctl(Of Button)(frm, "btnOK").PerformClick()

                   Dim again As New frmMain()
                   again.Show()
                   ' "|" separates the rows seen before saving from those seen after the restart.
                   shown.Add("|")
                   shown.AddRange(Ui.Rows(Ui.Ctl(Of ListView)(again, "lvwDatabases")))
                   smtp = {Ui.Ctl(Of TextBox)(again, "txtSMTPServer").Text, Ui.Ctl(Of TextBox)(again, "txtSMTPUserName").Text,
                           Ui.Ctl(Of TextBox)(again, "txtSMTPPassword").Text, Ui.Ctl(Of NumericUpDown)(again, "numSMTPPort").Value.ToString()}
                   again.Dispose()
               End Sub,
               Sub(dlg) Fill(dlg, "sqlhost1", "ReportsDb"),
               Sub(dlg) Fill(dlg, "sqlhost2", "ArchiveDb"))

        Assert.Equal({"server/database", "|", "sqlhost2/ArchiveDb"}, shown)
        Assert.Equal({"mail.example.org", "reports", "s3cret", "587"}, smtp)
        ' The password reappears in the form after the restart but does not appear as plain text
        ' in the file.
        Assert.DoesNotContain("s3cret", IO.File.ReadAllText(file))
    End Sub

    <Fact>
    Public Sub SavedSmtpModeIsShownOnNextStartAndSavedBackUnchanged()
        ' The helper's three strings are compared as one array against the expected mode and its
        ' stored values.
        Dim shown = Ui.SmtpModeAfterRestart(Function() New frmMain(), Ui.SettingsFile(GetType(frmMain), "AutomatedReportDelivery.Config"))

        Assert.Equal({"Authenticated (Specific)", "True", "1"}, shown)
    End Sub

End Class
