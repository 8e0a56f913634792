' Exercises the licence checks, the reading of registration data, and the limit-exceeded and
' registration forms with no reachable database and no valid licence. Each path is therefore
' expected to end in a refusal, an exception or a warning. The constructor resets the shared
' global and data-layer state. MessageWatcher closes and records the dialogs the code opens so a
' modal box never blocks the test thread. Reflection helpers create and configure forms and reach
' methods that are not public. One test routes its count through a loopback App Facade host
' instead of the server.
Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.Common.Globals
Imports TELLERA.License

''' <summary>
''' The licence rules that need no database server. No test holds or makes a licence: every path
''' starts in front of the checks and must be refused by them.
''' </summary>
Public Class LicenseTests

    ''' <summary>
    ''' xUnit makes a new instance of the class for each test, so this runs before each one. It
    ''' undoes whatever an earlier test left in the shared Variables and DataAccessComponent fields.
    ''' </summary>
    Public Sub New()
        ' The registration test compares against this very object with Assert.Same, so a fresh
        ' instance is put in place here.
        Variables.TELLERAException = New Exception("TELLERA Error")
        Variables.TELLERAUser = Nothing
        Variables.TELLERASettings = Nothing
        DataAccessComponent.AppFacadeUrl = String.Empty
        DataAccessComponent.PromptForRegistration = False
        DataAccessComponent.UserTimeZoneOffsetMinutes = -1
        ' Nothing listens on port 1 here, so every database call fails at once.
        DataAccessComponent.Server = "localhost,1"
        DataAccessComponent.Database = "TELLERA"
    End Sub

    Private Shared Function NewForm(ByVal strName As String, ByVal ParamArray args() As Object) As Form
        ' The form is looked up by its full name in the licence assembly, found through
        ' Registration. The binding flags let Activator pick a non-public constructor whose
        ' parameters match args.
        Dim typ As Type = GetType(Registration).Assembly.GetType("TELLERA.License." & strName)
        Return CType(Activator.CreateInstance(typ, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic, Nothing, args, Nothing), Form)
    End Function

    Private Shared Sub SetProperty(ByVal frm As Form, ByVal strName As String, ByVal value As Object)
        ' GetProperty gives Nothing for a name the form does not have, and the test then fails on
        ' SetValue.
        frm.GetType().GetProperty(strName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic).SetValue(frm, value)
    End Sub

    Private Shared Function Find(ByVal frm As Form, ByVal strName As String) As Control
        ' The search includes nested containers. A name that is not found leaves an empty array,
        ' and indexing it throws.
        Return frm.Controls.Find(strName, True)(0)
    End Function

    <Fact>
    Public Sub ValidateRegistration_WithoutADatabase_IsRefusedAndEveryCountCheckFails()
        ' The watcher also closes the registration form if it opens, so an empty FormsSeen shows
        ' that it did not.
        Using watcher As New MessageWatcher("frmRegistration")
            Assert.False(Functions.ValidateRegistration())

            Assert.Single(watcher.Messages)
            ' Exactly one message is shown, and it is not the import prompt, so the refusal is not
            ' the empty-licence case.
            Assert.NotEqual("Please import your registration information.", watcher.Messages(0))
            Assert.Empty(watcher.FormsSeen)
        End Using
        ' These run outside any watcher, so they must return False without opening a dialog. A
        ' modal box here would hold the test thread.
        Assert.False(Functions.VerifyUserCount())
        Assert.False(Functions.ValidateBuildingCount())
        Assert.False(Functions.ValidateKioskProfileCount())
        Assert.False(Functions.ChangeDatabase)
    End Sub

    <Fact>
    Public Sub ReadRegistration_WithNoLicenceData_IsRefusedAsANewRegistration()
        Dim objRegistration As New Registration

        ' An empty licence string is the new-registration case. It throws with the shared
        ' TELLERAException as the inner exception.
        Dim ex As Exception = Assert.Throws(Of Exception)(Sub() objRegistration.ReadRegistration(String.Empty))

        Assert.Equal("Please import your registration information.", ex.Message)
        Assert.Same(Variables.TELLERAException, ex.InnerException)
        Assert.True(objRegistration.NewRegistration)
        Assert.False(objRegistration.Validated)
    End Sub

    <Fact>
    Public Sub ReadRegistration_WithUnencryptedLicenceText_IsRefused()
        Dim strPlain As String =
            "<NewDataSet><License><CompanyName>C</CompanyName><Address1 /><Address2 /><Address3 /><Address4 />" &
            "<Edition>E</Edition><LogoCode>Enterprise</LogoCode><UserLimit>9999</UserLimit><BuildingLimit>9999</BuildingLimit>" &
            "<TimeZoneLimit>9999</TimeZoneLimit><CategoryByCategoryTypeLimit>9999</CategoryByCategoryTypeLimit>" &
            "<WebProcessTemplateLimit>9999</WebProcessTemplateLimit><WebUserLimit>9999999</WebUserLimit>" &
            "<KioskProfileLimit>9999</KioskProfileLimit><SISConnectionsLimit>0</SISConnectionsLimit>" &
            "<StudentCount>0</StudentCount><ShowCampusOptions>false</ShowCampusOptions></License>" &
            "<Keys><LicenseKey>BASE</LicenseKey></Keys></NewDataSet>"
        Dim objRegistration As New Registration

        Using watcher As New MessageWatcher()
            ' Well-formed but unencrypted licence XML gives a message instead of an exception.
            ' None of its values is taken: LicenseData stays empty and UserLimit stays 0, though
            ' the XML says 9999.
            objRegistration.ReadRegistration(strPlain)

            Assert.Single(watcher.Messages)
            Assert.StartsWith("Registration information is invalid.", watcher.Messages(0))
            Assert.EndsWith("The license data could not be decrypted.", watcher.Messages(0))
        End Using
        Assert.False(objRegistration.Validated)
        Assert.Equal(String.Empty, objRegistration.LicenseData)
        Assert.Equal(0, objRegistration.UserLimit)
    End Sub

    <Fact>
    Public Sub VerifyUserCount_WithAUserLimitAndNoDatabase_DoesNotPass()
        Variables.TELLERASettings = New Settings With {.UserLimit = 5}
        Dim objRegistration As New Registration With {.UserLimit = 5}

        ' ThrowsAny accepts any exception type. The test requires only that the count check cannot
        ' finish while port 1 refuses connections.
        Assert.ThrowsAny(Of Exception)(Function() objRegistration.VerifyUserCount())
    End Sub

    <Fact>
    Public Sub ValidateExpirationDate_OnTheExpirationDay_IsRefused()
        ' The expiration day itself counts as expired, not only the days after it.
        Dim objRegistration As New Registration With {.ExpirationDate = Date.Today}

        Using watcher As New MessageWatcher()
            Assert.False(objRegistration.ValidateExpirationDate())

            Assert.Single(watcher.Messages)
            Assert.StartsWith("Your license has expired.", watcher.Messages(0))
        End Using
    End Sub

    <Fact>
    Public Sub ValidateExpirationDate_WithinTenDays_PassesWithAWarning()
        ' Three days ahead falls inside the warning window. The check passes, and the single
        ' message names the day count.
        Dim objRegistration As New Registration With {.ExpirationDate = Date.Today.AddDays(3)}

        Using watcher As New MessageWatcher()
            Assert.True(objRegistration.ValidateExpirationDate())

            Assert.Equal({"License will expire in 3 days."}, watcher.Messages.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ItemLimitExceeded_BuildingViolation_SaysTELLERACannotRunAndLetsNothingBeDeregistered()
        Dim frm As Form = NewForm("frmItemLimitExceeded")
        ' Violation is the building case. Twelve buildings against ten licensed must say that
        ' TELLERA cannot run, and deregistering must stay disabled.
        SetProperty(frm, "Violation", True)
        SetProperty(frm, "ActualCount", 12)
        SetProperty(frm, "LicensedCount", 10)

        Try
            ' Show and DoEvents run inside the watcher, so any dialog raised while the form loads
            ' is closed instead of blocking.
            Using watcher As New MessageWatcher()
                frm.Show()
                Application.DoEvents()
            End Using

            Assert.Equal("Building Limit Exceeded", frm.Text)
            Assert.Equal("BUILDING LICENSE VIOLATION! The number of buildings defined in the current database exceeds the number of buildings licensed. TELLERA cannot be run using the current database.", Find(frm, "lblMessage").Text)
            Assert.Equal("Total number of buildings in 'TELLERA': 12", Find(frm, "lblBuildingCount").Text)
            Assert.Equal("Total number of buildings licensed: 10", Find(frm, "lblLicensedCount").Text)
            Assert.False(Find(frm, "btnDeregister").Enabled)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ItemLimitExceeded_RegisteredTimeZonesOverTheLimit_AsksForDeregisteringButNotWithoutAUser()
        Dim frm As Form = NewForm("frmItemLimitExceeded")
        ' The time zone case asks for deregistering even with equal counts of 2 and 2, because the
        ' message counts already registered zones together with the database's. With TELLERAUser
        ' cleared in the constructor, the button stays disabled.
        SetProperty(frm, "TimeZoneViolation", True)
        SetProperty(frm, "ActualCount", 2)
        SetProperty(frm, "LicensedCount", 2)

        Try
            Using watcher As New MessageWatcher()
                frm.Show()
                Application.DoEvents()
            End Using

            Assert.Equal("Time Zone Limit Exceeded", frm.Text)
            Assert.Equal("The number of already registered time zones plus the number of time zones defined in the current database exceeds the number of time zones licensed. One or more time zones must be deregistered in order to run TELLERA with the current database.", Find(frm, "lblMessage").Text)
            Assert.Equal("Registered Buildings:", Find(frm, "lblTitle").Text)
            Assert.False(Find(frm, "btnDeregister").Enabled)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub RegistrationForm_ForAnUnregisteredCopy_OpensOnTheImportPanel()
        ' A new Registration carries no licence. The form is given it through the constructor that
        ' NewForm finds by reflection.
        Dim frm As Form = NewForm("frmRegistration", New Registration)

        Try
            Using watcher As New MessageWatcher()
                frm.Show()
                Application.DoEvents()

                Assert.Empty(watcher.Messages)
            End Using

            Assert.True(Find(frm, "pnlNoLicense").Visible)
            Assert.False(Find(frm, "pnlLicense").Visible)
            Assert.Equal("No Access", Find(frm, "txtUserLimit").Text)
        Finally
            frm.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub ExceedsRegistration_WithAnExpiredLicence_IsExceededBeforeAnyCountCheck()
        ' Yesterday's date makes ExceedsRegistration return True on the expiry message alone,
        ' before any count would need the database.
        Dim objRegistration As New Registration With {.ExpirationDate = Date.Today.AddDays(-1)}

        Using watcher As New MessageWatcher()
            Assert.True(objRegistration.ExceedsRegistration())

            Assert.Single(watcher.Messages)
            Assert.StartsWith("Your license has expired.", watcher.Messages(0))
        End Using
    End Sub

    <Fact>
    Public Sub CreateRegistration_WithAnExpiredLicence_SavesNothing()
        ' LicenseData is not empty, so the empty-data refusal is not taken. The past date then
        ' stops the registration at the expiry check and Validated stays False.
        Dim objRegistration As New Registration With {.LicenseData = "not a licence", .ExpirationDate = Date.Today.AddDays(-1)}

        Using watcher As New MessageWatcher()
            objRegistration.CreateRegistration()

            ' Only the expiry message: nothing went on to the count checks or the database.
            Assert.Single(watcher.Messages)
            Assert.StartsWith("Your license has expired.", watcher.Messages(0))
        End Using
        Assert.False(objRegistration.Validated)
    End Sub

    <Fact>
    Public Sub VerifyTimeZoneCount_WithATimeZoneLimitAndNoDatabase_DoesNotPass()
        Dim objRegistration As New Registration With {.TimeZoneLimit = 2}
        ' The method is not public, so it is found with NonPublic and run through Invoke. Invoke
        ' wraps whatever the method throws in TargetInvocationException, and the inner
        ' SqlException shows the count query reached for the closed port.
        Dim mth As MethodInfo = GetType(Registration).GetMethod("VerifyTimeZoneCount", BindingFlags.Instance Or BindingFlags.NonPublic)

        Dim ex As Exception = Assert.Throws(Of TargetInvocationException)(Function() mth.Invoke(objRegistration, Nothing))

        Assert.IsType(Of SqlClient.SqlException)(ex.InnerException)
    End Sub

    <Fact>
    Public Sub VerifyTimeZoneCount_WithUnlimitedTimeZones_PassesWithoutTheDatabase()
        ' A limit of 9999 passes without a query, so Invoke returns True although no server
        ' answers.
        Dim objRegistration As New Registration With {.TimeZoneLimit = 9999}
        Dim mth As MethodInfo = GetType(Registration).GetMethod("VerifyTimeZoneCount", BindingFlags.Instance Or BindingFlags.NonPublic)

        Assert.True(CBool(mth.Invoke(objRegistration, Nothing)))
    End Sub

    ''' <summary>
    ''' With OBBEVODomain set, more time zones in use than the licence allows still refuse the
    ''' registration: the counts come from the data layer (here through the App Facade URL).
    ''' </summary>
    <Fact>
    Public Sub VerifyTimeZoneCount_WithOBBEVODomainAndTooManyTimeZones_DoesNotPass()
        Dim objRegistration As New Registration With {.TimeZoneLimit = 2}
        Dim mth As MethodInfo = GetType(Registration).GetMethod("VerifyTimeZoneCount", BindingFlags.Instance Or BindingFlags.NonPublic)
        ' The constructor does not reset this flag, so the Finally block must set it back or later
        ' tests would also go through the App Facade path.
        DataAccessComponent.OBBEVODomain = True
        Try
            ' The host answers any request naming TimeZoneCount with a one-row table holding 3,
            ' one over the limit of 2. Every other request gets Nothing.
            Using New AppFacadeHost(Function(strRequest) If(strRequest.Contains("TimeZoneCount"), AppFacadeHost.Table({"TimeZoneCount:System.Int32"}, "{""TimeZoneCount"":3}"), Nothing))
                Using watcher As New MessageWatcher("frmItemLimitExceeded")
                    Assert.False(CBool(mth.Invoke(objRegistration, Nothing)))

                    ' A False result is not enough on its own. The limit form must also have
                    ' opened, which the watcher records before closing it.
                    Assert.Contains("frmItemLimitExceeded", watcher.FormsSeen)
                End Using
            End Using
        Finally
            DataAccessComponent.OBBEVODomain = False
        End Try
    End Sub

End Class
