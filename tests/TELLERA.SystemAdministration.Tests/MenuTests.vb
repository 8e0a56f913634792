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
    <InlineData("frmEmailSettings")>
    <InlineData("frmUserSecurity")>
    <InlineData("frmGroupChangeWizard")>
    <InlineData("frmRoomAdministrationWizard")>
    <InlineData("frmDeleteOldData")>
    <InlineData("frmCurrencyConfigurationWizard")>
    <InlineData("frmCreateCalendaringTBDRooms")>
    <InlineData("frmRestoreDatabase")>
    <InlineData("frmPatch")>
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
            Assert.Contains(watcher.Messages, Function(s) s.Contains("SNI"))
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
