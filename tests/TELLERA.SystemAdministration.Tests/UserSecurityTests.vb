Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.SystemAdministration

''' <summary>
''' User Security: the processes it offers (never the retired ones, the conference center ones only
''' under their licence), and its room type.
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

    ''' <summary>
    ''' Each process that User Security offers is listed under its own description: the menu's Visitors,
    ''' Resource Calendar and Language Translations rights by theirs.
    ''' </summary>
    <Fact>
    Public Sub OfferedProcesses_AreListedUnderTheirOwnDescriptions()
        Dim rows As List(Of DataRowView)
        Using frm As New frmUserSecurity()
            Dim dvw As DataView = CType(GetType(frmUserSecurity).GetMethod("SecurityProcesses", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing), DataView)
            rows = dvw.Cast(Of DataRowView).ToList()
        End Using
        Dim Description = Function(intProcess As TELLERA.Common.Constants.SecurityProcess) CStr(rows.Single(Function(r) CInt(r("ID")) = CInt(intProcess))("Description"))
        Assert.Equal("Visitors", Description(TELLERA.Common.Constants.SecurityProcess.Visitors))
        Assert.Equal("Resource Calendar Inquiry", Description(TELLERA.Common.Constants.SecurityProcess.ResourceCalendarInquiry))
        Assert.Equal("Define & Edit Language Translations", Description(TELLERA.Common.Constants.SecurityProcess.DefineEditWebTranslations))
    End Sub

    ''' <summary>
    ''' Reset Administrator Security (Recovery) sends every process but "no process" (0), so the
    ''' Undefined Setups report's right (-3) is reset with the rest; the request is caught by a loopback App Facade host.
    ''' </summary>
    <Fact>
    Public Sub ResetAdministrators_SendsEveryProcessButNone()
        Using host As New AppFacadeHost(Function(strRequest) Nothing)
            Using watcher As New MessageWatcher()
                Using frm As New frmRecoveryBrowse()
                    GetType(frmRecoveryBrowse).GetMethod("ResetAdministrators", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)
                End Using
            End Using
            Dim strRequest As String = Assert.Single(host.Requests.Where(Function(r) r.Contains("tellera_SYS_ResetAdministrators")))
            Assert.Contains("ID=\""-3\""", strRequest)
            Assert.DoesNotContain("ID=\""0\""", strRequest)
        End Using
    End Sub

    ''' <summary>
    ''' The type list's room row opens the building list and takes rooms as its values: the handler
    ''' reaches the room host branch. The buildings come from the server, here an empty list.
    ''' </summary>
    <Fact>
    Public Sub RoomType_EnablesTheBuildingList()
        Using host As New AppFacadeHost(Function(r) AppFacadeHost.Table({"Description:System.String", "ID:System.Int32", "Active:System.Boolean"}))
            Using watcher As New MessageWatcher()
                Using frm As New frmUserSecurity()
                    frm.Show()
                    Application.DoEvents()
                    Dim cboType As ComboBox = CType(frm.Controls.Find("cboType", True)(0), ComboBox)
                    cboType.SelectedValue = CType(cboType.DataSource, DataView).Cast(Of DataRowView).Single(Function(r) CStr(r("Description")) = "Space")("ID")
                    GetType(frmUserSecurity).GetMethod("cboType_SelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {cboType, EventArgs.Empty})

                    Assert.True(frm.Controls.Find("cboBuilding", True)(0).Enabled)
                    Assert.Equal("Space:", frm.Controls.Find("lblValue", True)(0).Text)
                    Assert.Empty(watcher.Messages)
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Moves are saved once, under the type and value they were made on: switching the type saves
    ''' them, and closing the form afterwards sends no save under the new type.
    ''' </summary>
    <Fact>
    Public Sub SwitchingType_SavesTheMovesOnceUnderTheirOwnType()
        NoSavedGrids()
        Dim strUsers As String = AppFacadeHost.Table({"User:System.String", "ID:System.Int32", "Selected:System.Int32", "Active:System.Int32", "Administrator:System.Int32", "ViewOnly:System.Int32", "OriginalValue:System.Int32"}, "{""User"":""Ann"",""ID"":4,""Selected"":0,""Active"":1,""Administrator"":0,""ViewOnly"":0,""OriginalValue"":0}")
        Dim strList As String = AppFacadeHost.Table({"Description:System.String", "ID:System.Int32", "Active:System.Int32"}, "{""Description"":""Lectures"",""ID"":5,""Active"":1}")
        Using host As New AppFacadeHost(Function(r) If(r.Contains("tellera_ADM_UserSecurity_Users"), strUsers, strList))
            Using watcher As New MessageWatcher()
                Using frm As New frmUserSecurity()
                    frm.Show()
                    Application.DoEvents()
                    Dim cboValue As TELLERA.Common.Controls.ComboBox = Find(Of TELLERA.Common.Controls.ComboBox)(frm, "cboValue")
                    cboValue.SelectedValue = 5
                    cboValue.SelectNothingFlag = False
                    Invoke(frm, "cboValue_SelectionChangeCommitted", cboValue, EventArgs.Empty)
                    Invoke(frm, "btnAddAll_Click", Nothing, EventArgs.Empty)
                    Find(Of TELLERA.Common.Controls.ComboBox)(frm, "cboType").SelectedValue = TELLERA.Common.Constants.UserSecurityType.Process
                    Invoke(frm, "cboType_SelectionChangeCommitted", Nothing, EventArgs.Empty)
                    Invoke(frm, "frmUserSecurity_Closing", frm, New System.ComponentModel.CancelEventArgs())
                    Assert.Empty(watcher.Messages)
                End Using
            End Using
            Dim strSave As String = Assert.Single(host.Requests.Where(Function(r) r.StartsWith("/AppFacadeService.svc/Execute ")))
            Assert.Contains("""ParameterName"":""@SecurityType"",""Value"":" & CInt(TELLERA.Common.Constants.UserSecurityType.Category) & ",", strSave)
            Assert.Contains("""ParameterName"":""@Value"",""Value"":5,", strSave)
        End Using
    End Sub

End Class
