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

    <Fact>
    Public Sub TheAuditTimeZoneOptionIsSavedWithThePreferences()
        Variables.TELLERAException = New Exception("TELLERA Error")
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User With {.PaperSize = Constants.PaperSize.A4, .TimeZoneID = 1, .DefaultStatusID = 1, .DefaultEventTypeID = 1, .DefaultReservationSourceID = 1, .DefaultCurrencyID = 1}
        Variables.TELLERAWindowSettings = CType(System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(WindowSettings)), WindowSettings)
        NoSavedGrids()
        ' Every list the form fills holds one row, ID 1, which is the user's saved choice.
        Dim strList As String = AppFacadeHost.Table({"ID:System.Int32", "Description:System.String", "ShortDescription:System.String", "UserID:System.Int32", "PublicRecord:System.Boolean", "Active:System.Boolean", "Symbol:System.String"}, "{""ID"":1,""Description"":""One"",""ShortDescription"":""One"",""UserID"":0,""PublicRecord"":true,""Active"":true,""Symbol"":""$""}")
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) strList)
            Using frm As New TELLERA.frmPreferences
                frm.Show()
                ' The user ticks the audit-time option; it goes to the server with the other preferences.
                FormReflection.Find(Of CheckBox)(frm, "chkDisplayAuditTimesDefaultTimeZone").Checked = True
                FormReflection.Find(Of Button)(frm, "btnOK").PerformClick()
            End Using
            Assert.Contains(host.Requests, Function(r) r.Contains("tellera_SYS_SaveUserPreferences") AndAlso r.Contains("UseDefaultTimeZoneForAuditTimes\"" OptionValue=\""1\"""))
        End Using
    End Sub

End Class
