''' <summary>
''' Each System Administration menu entry of the base screen opens its form by name in the base
''' screen, and the form goes to the database through the data layer, whose server does not
''' answer here.
''' </summary>
Public Class MenuTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Theory>
    <InlineData("frmConfirmationEmailSubjectLine")>
    <InlineData("frmReservationRequiredFields")>
    <InlineData("frmUserTemplateBrowse")>
    <InlineData("frmUserAcademicTemplateBrowse")>
    <InlineData("frmUserBrowse")>
    <InlineData("frmUserSecurity")>
    <InlineData("frmRoomAdministrationWizard")>
    <InlineData("frmCurrencyConfigurationWizard")>
    <InlineData("frmCreateCalendaringTBDRooms")>
    <InlineData("frmRestoreDatabase")>
    <InlineData("frmOBBEVOOnlyCopyBookingsUtility")>
    Public Sub MenuEntry_OpensItsFormWhichAsksTheDatabase(ByVal strForm As String)
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim frm As Form = Common.Globals.Functions.GetForm("SystemAdministration", strForm)
            frm.MdiParent = frmBase
            frm.Show()
            Application.DoEvents()

            Assert.True(frm.Visible)
            Assert.Contains(watcher.Messages, Function(s) s.Contains("SNI") OrElse s.Contains("server"))
            frm.Close()
        End Using
        frmBase.Close()
    End Sub

    ' These read nothing when they open: they go to the database when their action runs.
    <Theory>
    <InlineData("frmEmailSettings")>
    <InlineData("frmGroupChangeWizard")>
    <InlineData("frmDeleteOldData")>
    <InlineData("frmPatch")>
    <InlineData("frmBackupDatabase")>
    Public Sub MenuEntry_OpensItsFormWithoutAnError(ByVal strForm As String)
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim frm As Form = Common.Globals.Functions.GetForm("SystemAdministration", strForm)
            frm.MdiParent = frmBase
            frm.Show()
            Application.DoEvents()

            Assert.True(frm.Visible)
            Assert.Empty(watcher.Messages)
            frm.Close()
        End Using
        frmBase.Close()
    End Sub

    <Fact>
    Public Sub VideoDisplayInterfaceEntry_OpensTheExportSetupInTheBaseScreen()
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            TELLERA.Reports.Functions.RunReport("SystemAdministration", "VideoDisplayInterface", frmBase)
            Application.DoEvents()

            Dim frmSetup As Form = frmBase.MdiChildren.Single()
            Assert.IsType(Of TELLERA.SystemAdministration.frmReportSetupVDI)(frmSetup)
            Assert.True(frmSetup.Visible)
            Assert.NotEmpty(watcher.Messages)
            frmSetup.Close()
        End Using
        frmBase.Close()
    End Sub

End Class
