Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.Common.Globals

''' <summary>
''' The base screen's menu catalogue (SecurityProcessMenu) for a user's type and the licence keys,
''' and the names each entry opens through GetForm / RunReport.
''' </summary>
Public Class SecurityProcessMenuTests

    ''' <summary>
    ''' A user of the given type with the given rights; both are only set by a log-in against the
    ''' server (Login, GetSecurityProcesses).
    ''' </summary>
    Private Shared Function UserOfType(ByVal intType As Constants.UserType, ByVal gintRights As List(Of Constants.SecurityProcess)) As User
        Dim objUser As New User
        GetType(User).GetField("gintSecurityProcesses", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(objUser, gintRights)
        Dim fld As FieldInfo = GetType(User).GetField("stcUser", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The boxed settings are changed inside the argument array: Visual Basic copies a boxed
        ' structure wherever it is passed as Object.
        Dim args() As Object = {fld.GetValue(objUser), intType}
        GetType(FieldInfo).GetMethod("SetValue", New Type() {GetType(Object), GetType(Object)}).Invoke(fld.FieldType.GetField("Type"), args)
        fld.SetValue(objUser, args(0))
        Assert.Equal(intType, objUser.Type)
        Return objUser
    End Function

    Private Shared Function Menu(ByVal intType As Constants.UserType, ByVal gintRights As List(Of Constants.SecurityProcess), ByVal ParamArray keys() As LicenseEnums.LicenseKey) As DataView
        Variables.TELLERASettings = New Settings
        Variables.TELLERASettings.LicenseKeys.AddRange(keys)
        Variables.TELLERAUser = UserOfType(intType, gintRights)
        Return New TELLERA.SecurityProcessMenu().SecurityProcesses()
    End Function

    Private Shared Function Rows(ByVal dvw As DataView, ByVal strFilter As String) As Integer
        Return dvw.Table.Select(strFilter).Length
    End Function

    <Fact>
    Public Sub AdministratorGetsSystemAdministrationStandardUserDoesNot()
        Dim dvwAdmin As DataView = Menu(Constants.UserType.Administrator, New List(Of Constants.SecurityProcess))
        Assert.NotNull(dvwAdmin)
        Assert.Equal(1, Rows(dvwAdmin, "Description = 'System Administration'"))
        Assert.True(Rows(dvwAdmin, "Form = 'frmUserBrowse'") > 0)

        Dim dvwStandard As DataView = Menu(Constants.UserType.Standard, New List(Of Constants.SecurityProcess))
        Assert.Equal(0, Rows(dvwStandard, "Description = 'System Administration'"))
        Assert.Equal(0, Rows(dvwStandard, "Form = 'frmUserBrowse'"))
    End Sub

    <Fact>
    Public Sub RightsDecideTheDashboardEntry()
        Dim dvwNone As DataView = Menu(Constants.UserType.Standard, New List(Of Constants.SecurityProcess))
        Assert.Equal(0, Rows(dvwNone, "Form = 'frmDashboard'"))
        Dim dvwRight As DataView = Menu(Constants.UserType.Standard, New List(Of Constants.SecurityProcess) From {Constants.SecurityProcess.DashboardServices})
        Assert.Equal(1, Rows(dvwRight, "Form = 'frmDashboard' AND Project = 'Reservations'"))
    End Sub

    <Fact>
    Public Sub LicenceKeysAddTheirModules()
        Dim dvwPlain As DataView = Menu(Constants.UserType.Administrator, New List(Of Constants.SecurityProcess))
        Assert.Equal(0, Rows(dvwPlain, "Description = 'Academic Planning'"))
        Assert.Equal(0, Rows(dvwPlain, "Report = 'VideoDisplayInterface'"))

        Dim dvwLicensed As DataView = Menu(Constants.UserType.Administrator, New List(Of Constants.SecurityProcess), LicenseEnums.LicenseKey.LicensedModule_TELLERACampus, LicenseEnums.LicenseKey.LicensedModule_VideoDisplayInterface)
        Assert.Equal(1, Rows(dvwLicensed, "Description = 'Academic Planning'"))
        Assert.Equal(1, Rows(dvwLicensed, "Report = 'VideoDisplayInterface' AND Project = 'SystemAdministration'"))
    End Sub

    ''' <summary>
    ''' With every licence key, each entry that names a project resolves by GetForm's rule
    ''' (assembly TELLERA.project, type TELLERA.project.form, a Form) or RunReport's rule (a ReportSetup),
    ''' and RunReport creates each report setup and opens its form in the (hidden) base screen.
    ''' </summary>
    <Fact>
    Public Sub EveryEntryResolvesInItsModule()
        Dim keys As LicenseEnums.LicenseKey() = CType([Enum].GetValues(GetType(LicenseEnums.LicenseKey)), LicenseEnums.LicenseKey())
        Dim gintAll As New List(Of Constants.SecurityProcess)(CType([Enum].GetValues(GetType(Constants.SecurityProcess)), Constants.SecurityProcess()))
        Dim dvw As DataView = Menu(Constants.UserType.Administrator, gintAll, keys)
        ' The setups read the database, whose server does not answer here: each call fails at once.
        DataAccessComponent.AppFacadeUrl = String.Empty
        DataAccessComponent.Server = "localhost,1"
        DataAccessComponent.Database = "TELLERA"
        Dim frmBase As New Form With {.IsMdiContainer = True}
        Dim watcher As New MessageWatcher()
        Dim unresolved As New List(Of String)
        Dim intChecked As Integer
        For Each drv As DataRowView In dvw
            Dim strProject As String = If(IsDBNull(drv("Project")), String.Empty, CStr(drv("Project")))
            If strProject = String.Empty Then Continue For
            Dim blnForm As Boolean = Not IsDBNull(drv("Form")) AndAlso CStr(drv("Form")) <> String.Empty
            For Each strColumn As String In New String() {"Form", "Report"}
                If IsDBNull(drv(strColumn)) OrElse CStr(drv(strColumn)) = String.Empty Then Continue For
                Dim strName As String = CStr(drv(strColumn))
                ' The base screen opens the form where one is named (GetForm); a report beside it is
                ' the form's print (GetReport); a report alone runs through RunReport's setup.
                Dim typBase As Type = If(strColumn = "Form", GetType(Form), If(blnForm, GetType(DataDynamics.ActiveReports.ActiveReport), GetType(TELLERA.Common.BaseObjects.ReportSetup)))
                Dim typ As Type = Nothing
                Try
                    typ = Assembly.Load("TELLERA." & strProject).GetType("TELLERA." & strProject & "." & strName)
                Catch ex As Exception
                End Try
                intChecked += 1
                If typ Is Nothing OrElse Not typBase.IsAssignableFrom(typ) Then
                    unresolved.Add(strProject & "." & strName & " (" & strColumn & ")")
                ElseIf typBase Is GetType(TELLERA.Common.BaseObjects.ReportSetup) Then
                    Try
                        TELLERA.Reports.Functions.RunReport(strProject, strName, frmBase)
                        If frmBase.MdiChildren.Length = 0 Then unresolved.Add(strProject & "." & strName & " (no setup form)")
                    Catch ex As Exception
                        unresolved.Add(strProject & "." & strName & " (" & ex.GetType().Name & ")")
                    End Try
                    For Each frmSetup As Form In frmBase.MdiChildren
                        frmSetup.Dispose()
                    Next
                End If
            Next
        Next
        watcher.Dispose()
        frmBase.Dispose()
        Assert.True(intChecked > 100)
        Assert.True(unresolved.Count = 0, "Unresolved: " & String.Join(", ", unresolved))
    End Sub

    ''' <summary>
    ''' The rights the database holds are the first commit's processes (0 and below). Each menu entry's
    ''' right is one of them with its User Security description, or one of the few the program adds for
    ''' which no process exists.
    ''' </summary>
    <Fact>
    Public Sub EveryMenuRightIsADescribedProcess()
        Dim keys As LicenseEnums.LicenseKey() = CType([Enum].GetValues(GetType(LicenseEnums.LicenseKey)), LicenseEnums.LicenseKey())
        Dim gintAll As New List(Of Constants.SecurityProcess)(CType([Enum].GetValues(GetType(Constants.SecurityProcess)), Constants.SecurityProcess()))
        Dim dvw As DataView = Menu(Constants.UserType.Administrator, gintAll, keys)
        Dim added As New List(Of Constants.SecurityProcess) From {
            Constants.SecurityProcess.DashboardReservations, Constants.SecurityProcess.DashboardUnconfirmedBookings,
            Constants.SecurityProcess.DashboardExceptions, Constants.SecurityProcess.WaitListStatusBrowse,
            Constants.SecurityProcess.ReconfirmStatusBrowse, Constants.SecurityProcess.DashboardServices,
            Constants.SecurityProcess.CheckInBooking, Constants.SecurityProcess.DefineEditRoomTypes}
        Dim wrong As New List(Of String)
        For Each drv As DataRowView In dvw
            If IsDBNull(drv("ID")) Then Continue For
            Dim intProcess As Constants.SecurityProcess = CType(CInt(drv("ID")), Constants.SecurityProcess)
            ' The first commit gives the Final Exam Course List report's process no description.
            If intProcess = Constants.SecurityProcess.NoneFullAccess OrElse intProcess = Constants.SecurityProcess.CampusFinalExamCourseListReport OrElse added.Contains(intProcess) Then Continue For
            If CInt(intProcess) > 0 OrElse Functions.GetSecurityProcess(intProcess) = String.Empty Then wrong.Add(drv("Description") & " (" & CInt(intProcess) & ")")
        Next
        Assert.True(wrong.Count = 0, "Not a described process: " & String.Join(", ", wrong.Distinct()))
    End Sub

    ''' <summary>
    ''' A standard user who holds every first-commit process gets every toolbar button that a right
    ''' enables (SetToolbarButtons reads the rights from gintProcesses, filled at log-in).
    ''' </summary>
    <Fact>
    Public Sub ToolbarButtonsFollowTheFirstCommitRights()
        Dim keys As LicenseEnums.LicenseKey() = CType([Enum].GetValues(GetType(LicenseEnums.LicenseKey)), LicenseEnums.LicenseKey())
        Dim gintHeld As New List(Of Constants.SecurityProcess)(CType([Enum].GetValues(GetType(Constants.SecurityProcess)), Constants.SecurityProcess()).Where(Function(p) CInt(p) < 0))
        Variables.TELLERAException = New Exception("TELLERA Error")
        Menu(Constants.UserType.Standard, New List(Of Constants.SecurityProcess), keys)
        Variables.TELLERASettings.WebUserLimit = 10
        Using watcher As New MessageWatcher()
            Using frm As New TELLERA.frmBase
                GetType(TELLERA.frmBase).GetField("gintProcesses", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(frm, gintHeld)
                GetType(TELLERA.frmBase).GetMethod("SetToolbarButtons", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)
                Dim disabled As New List(Of String)
                For Each strButton As String In New String() {"tbnBook32", "tbnWizard32", "tbnGroups32", "tbnOpenReservation32", "tbnBrowser32", "tbnCalendar32", "tbnAcademicBook32", "tbnAcademicBrowser32", "tbnManageTerms32", "tbnHotelingWizard32", "tbnServiceManagement32"}
                    Dim tbn As ToolStripItem = CType(GetType(TELLERA.frmBase).GetProperty(strButton, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm, Nothing), ToolStripItem)
                    If Not tbn.Enabled Then disabled.Add(strButton)
                Next
                Dim tbnWeb As ToolStripItem = CType(GetType(TELLERA.frmBase).GetProperty("tbnWebReservations32", BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).GetValue(frm, Nothing), ToolStripItem)
                If Not tbnWeb.Available Then disabled.Add("tbnWebReservations32 (hidden)")
                Assert.True(disabled.Count = 0, "Disabled: " & String.Join(", ", disabled) & " " & String.Join("; ", watcher.Messages))
            End Using
        End Using
    End Sub

    ''' <summary>With every licence key, each entry that runs a report (no form) is captioned with its report's name (GetReportType).</summary>
    <Fact>
    Public Sub EveryReportEntryHasACaption()
        Dim keys As LicenseEnums.LicenseKey() = CType([Enum].GetValues(GetType(LicenseEnums.LicenseKey)), LicenseEnums.LicenseKey())
        Dim dvw As DataView = Menu(Constants.UserType.Administrator, New List(Of Constants.SecurityProcess), keys)
        Dim blank As New List(Of String)
        For Each drv As DataRowView In dvw
            If IsDBNull(drv("Form")) AndAlso Not IsDBNull(drv("Report")) AndAlso (IsDBNull(drv("Description")) OrElse CStr(drv("Description")) = String.Empty) Then blank.Add(CStr(drv("Report")))
        Next
        Assert.True(blank.Count = 0, "Without a caption: " & String.Join(", ", blank))
    End Sub

End Class
