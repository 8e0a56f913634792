Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.SystemAdministration

''' <summary>
''' The security processes that User Security offers: never the retired ones, and the conference
''' center ones only under their licence.
''' </summary>
Public Class UserSecurityTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    Private Shared Function OfferedProcesses() As List(Of Integer)
        Using frm As New frmUserSecurity()
            Dim dvw As DataView = CType(GetType(frmUserSecurity).GetMethod("SecurityProcesses", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing), DataView)
            Return dvw.Cast(Of DataRowView).Select(Function(r) CInt(r("ID"))).ToList()
        End Using
    End Function

    <Fact>
    Public Sub ConferenceCenterProcesses_AreOfferedOnlyUnderTheConferenceCenterLicence()
        Dim lstWithout As List(Of Integer) = OfferedProcesses()
        Assert.DoesNotContain(CInt(TELLERA.Common.Constants.SecurityProcess.RoomStateCriteriaMaintenance), lstWithout)
        Assert.DoesNotContain(CInt(TELLERA.Common.Constants.SecurityProcess.ConferenceCenterClientOrganizationsMaster), lstWithout)
        Assert.DoesNotContain(CInt(TELLERA.Common.Constants.SecurityProcess.NoneFullAccess), lstWithout)
        Assert.DoesNotContain(CInt(TELLERA.Common.Constants.SecurityProcess.TELLERADiagnosticCenter), lstWithout)

        Globals.Variables.TELLERASettings.LicenseKeys.Add(LicenseEnums.LicenseKey.ConferenceCenter)
        Dim lstWith As List(Of Integer) = OfferedProcesses()
        Assert.Contains(CInt(TELLERA.Common.Constants.SecurityProcess.RoomStateCriteriaMaintenance), lstWith)
        Assert.Contains(CInt(TELLERA.Common.Constants.SecurityProcess.ConferenceCenterClientOrganizationsMaster), lstWith)
        ' The catalogue processes have their own licence, which this one does not give.
        Assert.DoesNotContain(CInt(TELLERA.Common.Constants.SecurityProcess.CatalogProductMasterMaintenance), lstWith)
        Assert.DoesNotContain(CInt(TELLERA.Common.Constants.SecurityProcess.TELLERADiagnosticCenter), lstWith)
    End Sub

End Class
