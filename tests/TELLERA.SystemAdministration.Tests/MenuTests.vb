' Tests open System Administration forms by name through Common.Globals.Functions.GetForm, each as
' an MDI child of a new base form, and judge them by the messages the watcher gathered. Forms in
' the first theory must report the connection error as they open, and those in the second must
' open without any message. The change reservation wizard is driven through a property choice and
' then Next. The Video Display Interface entry is opened through Reports.Functions.RunReport with
' the base form as its parent, not through GetForm.
Imports System.Reflection

''' <summary>
''' Each System Administration menu entry of the base screen opens its form by name in the base
''' screen, and the form goes to the database through the data layer, whose server does not
''' answer here.
''' </summary>
Public Class MenuTests

    ''' <summary>
    ''' Each test case gets a new instance, so the globals are set again before every form opens.
    ''' </summary>
    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared Function Item(Of T)(ByVal frm As Form, ByVal strName As String) As T
        Return CType(frm.GetType().GetProperty(strName, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm, Nothing), T)
    End Function

    ''' <summary>
    ''' Each InlineData row runs as its own case with the form name as strForm.
    ''' </summary>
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
    <InlineData("frmBumpUtility")>
    <InlineData("frmReservationImportSessionBrowse")>
    <InlineData("frmBookingMoveChangeStatusWizard")>
    Public Sub MenuEntry_OpensItsFormWhichAsksTheDatabase(ByVal strForm As String)
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim frm As Form = Common.Globals.Functions.GetForm("SystemAdministration", strForm)
            ' MdiParent is set before Show, so the form opens inside frmBase.
            frm.MdiParent = frmBase
            frm.Show()
            ' Pumps the messages so that the Load handlers run, which is where these forms read
            ' from the database.
            Application.DoEvents()

            Assert.True(frm.Visible)
            ' Either word matches the connection error for the port that nothing listens on.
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
    <InlineData("frmReservationChangeWizard")>
    Public Sub MenuEntry_OpensItsFormWithoutAnError(ByVal strForm As String)
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim frm As Form = Common.Globals.Functions.GetForm("SystemAdministration", strForm)
            frm.MdiParent = frmBase
            frm.Show()
            Application.DoEvents()

            Assert.True(frm.Visible)
            ' An empty list shows that opening the form did no database read.
            Assert.Empty(watcher.Messages)
            frm.Close()
        End Using
        frmBase.Close()
    End Sub

    ''' <summary>
    ''' Change Reservation Wizard builds its list of properties itself; Next asks the database for
    ''' the values of the chosen property that reservations use.
    ''' </summary>
    <Fact>
    Public Sub ChangeReservationWizardEntry_NextAsksTheDatabaseForTheChosenPropertysValues()
        Dim frmBase As New TELLERA.Common.BaseObjects.BaseForm With {.IsMdiContainer = True}
        Using watcher As New MessageWatcher()
            frmBase.Show()
            Dim frm As Form = Common.Globals.Functions.GetForm("SystemAdministration", "frmReservationChangeWizard")
            frm.MdiParent = frmBase
            frm.Show()
            Application.DoEvents()
            Dim cbo As ComboBox = Item(Of ComboBox)(frm, "cboProperty")
            ' Setting SelectedIndex from code does not raise SelectionChangeCommitted, so that
            ' event is raised separately through the protected method.
            cbo.SelectedIndex = cbo.FindStringExact("Source")
            ' As the user's choice does: the control passes it on after its timer.
            GetType(ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cbo, New Object() {EventArgs.Empty})
            ' Pumps messages for about 200 ms (10 × 20 ms) so that the timer can fire and pass the
            ' choice on.
            For i As Integer = 1 To 10
                Application.DoEvents()
                System.Threading.Thread.Sleep(20)
            Next
            ' Choosing the property alone reads nothing from the database.
            Assert.Empty(watcher.Messages)

            Item(Of Button)(frm, "btnNext").PerformClick()
            Application.DoEvents()

            ' Next does go to the database, and the wizard still moves on to the old-value panel
            ' after the error.
            Assert.Contains(watcher.Messages, Function(s) s.Contains("SNI"))
            Assert.True(Item(Of Panel)(frm, "pnlOldValue").Visible)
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

            ' Single fails unless RunReport opened exactly one MDI child.
            Dim frmSetup As Form = frmBase.MdiChildren.Single()
            Assert.IsType(Of TELLERA.SystemAdministration.frmReportSetupVDI)(frmSetup)
            Assert.True(frmSetup.Visible)
            ' Unlike the forms that open silently, the setup form reports at least one message.
            Assert.NotEmpty(watcher.Messages)
            frmSetup.Close()
        End Using
        frmBase.Close()
    End Sub

End Class
