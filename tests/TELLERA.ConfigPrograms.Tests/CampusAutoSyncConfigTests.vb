' Drives the sync configuration form through Ui.Run against one settings-file path computed once
' for the class. The first test saves an interval and operating hours and reads them back from a
' second form. The second shows that an end time before the start time is refused with a message
' and leaves the file unchanged. The third checks that TimeDropDown wraps 11 PM plus one hour to
' midnight of its 1/1/1900 date rather than into the next day.
Imports TELLERA.CampusAutoSyncConfig

Public Class CampusAutoSyncConfigTests

    Private Shared ReadOnly File As String = Ui.SettingsFile(GetType(frmMain), "CampusAutoSync.Config")

    <Fact>
    Public Sub IntervalHoursAndDeletionAreSavedAndShownAfterRestart()
        ' Deleted so the first form starts from defaults with the single "server/database" row.
        If IO.File.Exists(File) Then IO.File.Delete(File)
        Dim shown As New List(Of String)

        Ui.Run(Sub()
                   Dim frm As New frmMain()
                   frm.Show()
                   Dim lvw = Ui.Ctl(Of ListView)(frm, "lvwDatabases")
                   shown.AddRange(Ui.Rows(lvw))
                   Ui.SelectRow(lvw, "server")
                   ' That single row is deleted, so nothing is listed between "|" and the interval
                   ' after the restart.
                   Ui.Ctl(Of Button)(frm, "btnDelete").PerformClick()
                   Ui.Ctl(Of NumericUpDown)(frm, "numInterval").Value = 10
                   Ui.Ctl(Of TimeDropDown)(frm, "timStart").TimeSelected = #1/1/1900 8:00:00 AM#
                   Ui.Ctl(Of TimeDropDown)(frm, "timEnd").TimeSelected = #1/1/1900 6:00:00 PM#
                   Ui.Ctl(Of Button)(frm, "btnOK").PerformClick()

                   Dim again As New frmMain()
                   again.Show()
                   shown.Add("|")
                   shown.AddRange(Ui.Rows(Ui.Ctl(Of ListView)(again, "lvwDatabases")))
                   shown.Add(Ui.Ctl(Of NumericUpDown)(again, "numInterval").Value.ToString())
                   ' "HH:mm" is a 24-hour format, so 6 PM reads back as 18:00.
                   shown.Add(Ui.Ctl(Of TimeDropDown)(again, "timStart").TimeSelected.ToString("HH:mm"))
                   shown.Add(Ui.Ctl(Of TimeDropDown)(again, "timEnd").TimeSelected.ToString("HH:mm"))
                   again.Dispose()
               End Sub)

        Assert.Equal({"server/database", "|", "10", "08:00", "18:00"}, shown)
    End Sub

    <Fact>
    Public Sub EndBeforeStartIsRefusedAndNothingIsWritten()
        If IO.File.Exists(File) Then IO.File.Delete(File)
        Dim before As String = Nothing
        Dim stillOpen As Boolean

        Ui.Run(Sub()
                   Dim frm As New frmMain()
                   frm.Show()
                   ' Read after Show, because the file deleted above exists again by then; its
                   ' contents are the baseline compared at the end.
                   before = IO.File.ReadAllText(File)
                   Ui.Ctl(Of TimeDropDown)(frm, "timStart").TimeSelected = #1/1/1900 6:00:00 PM#
                   Ui.Ctl(Of TimeDropDown)(frm, "timEnd").TimeSelected = #1/1/1900 8:00:00 AM#
                   Ui.Ctl(Of Button)(frm, "btnOK").PerformClick()
                   stillOpen = frm.Visible
                   frm.Dispose()
               End Sub)

        ' Ui.Messages holds the texts of the message boxes shown during the run.
        Assert.Contains("Operation End Time must be less than Start Time.", Ui.Messages)
        ' The form stays open after the refusal, and the file still matches the text read before
        ' the OK click.
        Assert.True(stillOpen)
        Assert.Equal(before, IO.File.ReadAllText(File))
    End Sub

    <Fact>
    Public Sub MidnightReachedByAddingAnHourAtElevenPmIsKept()
        Dim strShown As String = Nothing
        Dim dteRead As Date

        Ui.Run(Sub()
                   Using tim As New TimeDropDown()
                       tim.TimeSelected = #1/1/1900 11:00:00 PM#
                       tim.AddHourToTime()
                       dteRead = tim.TimeSelected
                       strShown = tim.Controls("txtTime").Text
                   End Using
               End Sub)

        Assert.Empty(Ui.Messages)
        ' 11 PM plus an hour gives 1/1/1900 at midnight, with no message and a time still shown in
        ' the text box.
        Assert.Equal(#1/1/1900#, dteRead)
        Assert.NotEqual(String.Empty, strShown)
    End Sub

End Class
