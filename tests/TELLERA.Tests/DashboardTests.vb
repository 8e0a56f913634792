Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

''' <summary>
''' The Dashboard's options and the base screen's indicator: a category the options save as
''' "Automatically" is checked in the background once the dashboard closes, and lights the
''' indicator when the check finds items.
''' </summary>
Public Class DashboardTests

    <Fact>
    Public Sub RemindersSetToAutomatically_AreCheckedAndLightTheIndicatorWhenTheDashboardCloses()
        Variables.TELLERAException = New Exception("TELLERA Error")
        Variables.TELLERASettings = New Settings
        Variables.TELLERAUser = New User
        ' The reminders right is granted at log-in (GetSecurityProcesses).
        FormReflection.Member(Variables.TELLERAUser, "gintSecurityProcesses").SetValue(Variables.TELLERAUser, New List(Of Constants.SecurityProcess) From {Constants.SecurityProcess.AccessReminders})
        DataAccessComponent.RemindersExist = False
        Using watcher As New MessageWatcher()
            Using frmBase As New TELLERA.frmBase
                Dim tmrIndicator As Timer = CType(FormReflection.Member(frmBase, "_tmrDashboardIndicator").GetValue(frmBase), Timer)
                ' Startup's first call: nothing to show yet.
                frmBase.SetDashboardIndicator()
                Assert.False(tmrIndicator.Enabled)

                Using frmOptions As New frmDashboardOptions
                    frmOptions.Show()
                    FormReflection.Find(Of CheckBox)(frmOptions, "chkShowReminders").Checked = True
                    FormReflection.Find(Of RadioButton)(frmOptions, "rdoRemindersAuto").Checked = True
                    FormReflection.Find(Of Button)(frmOptions, "btnOK").PerformClick()
                End Using

                ' The background check finds reminders; then the dashboard closes.
                DataAccessComponent.RemindersExist = True
                Using frmDashboard As New frmDashboard With {.MdiParent = frmBase}
                    FormReflection.Invoke(frmDashboard, "frmDashboard_FormClosing", frmDashboard, New FormClosingEventArgs(CloseReason.UserClosing, False))
                End Using
                Assert.True(DataAccessComponent.RemindersCheck)
                Assert.True(tmrIndicator.Enabled)
            End Using
            Assert.Empty(watcher.Messages)
        End Using
    End Sub

End Class
