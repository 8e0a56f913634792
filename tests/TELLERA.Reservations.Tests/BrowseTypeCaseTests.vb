Imports System.Reflection
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' Each browse screen as the base screen opens it, with the data layer pointed at the loopback App
''' Facade host: the row it starts on, and for every built-in row that its own BrowseTypes offers,
''' the default columns that selecting the row builds without asking the server for a saved query.
''' </summary>
Public Class BrowseTypeCaseTests

    Private Const SavedQuery As String = "Open requests"

    Public Sub New()
        TestGlobals.SetUp()
        ' The user's saved grid layouts, rights and browse type are read from the server at log-in;
        ' here the user has no layouts, the rights the browse screens ask for, and Bookings saved.
        NoSavedGrids()
        GetType(User).GetField("gintSecurityProcesses", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Variables.TELLERAUser, New List(Of SecurityProcess) From {SecurityProcess.TELLERAWebUser_Requests, SecurityProcess.CampusOpenNavigator})
        Variables.TELLERAUser.BrowseMode = BrowseType.Bookings
        Variables.TELLERASettings.WebUserLimit = 5
    End Sub

    ''' <summary>
    ''' The server's answers: one saved query, of the Query Builder's Reservations filter type; one
    ''' course date for a browse query; empty lists for the rest.
    ''' </summary>
    Private Shared Function Reply(ByVal strRequest As String) As String
        If strRequest.Contains("tellera_COM_List_Queries") Then
            Return AppFacadeHost.Table({"Description:System.String", "ID:System.Int32", "Active:System.Int32", "DisplayInBrowser:System.Int32", "FilterType:System.Int32"},
                                       "{""Description"":""" & SavedQuery & """,""ID"":6,""Active"":1,""DisplayInBrowser"":1,""FilterType"":0}")
        ElseIf strRequest.Contains("tellera_CAM_List_Terms") Then
            Return AppFacadeHost.Table({"Description:System.String", "DomainTermID:System.Int32", "ID:System.Int32", "Published:System.Int32", "Active:System.Int32", "AvailableToUnits:System.Int32", "Start Date:System.DateTime"},
                                       "{""Description"":""Spring"",""DomainTermID"":7,""ID"":2,""Published"":0,""Active"":1,""AvailableToUnits"":1,""Start Date"":""2024-01-08T00:00:00""}")
        ElseIf Not strRequest.Contains("""Sql"":null") Then
            Return AppFacadeHost.Table({"Course ID:System.Int32", "Course Dates ID:System.Int32", "Reservation ID:System.Int32"}, "{""Course ID"":3,""Course Dates ID"":4,""Reservation ID"":0}")
        ElseIf strRequest.Contains("tellera_RES_UserDefinedFields") Then
            Return AppFacadeHost.Table({"Deleted:System.Int32", "Sequence:System.Int32", "ParentDescription:System.String", "ParentUDFID:System.Int32", "IsChild:System.Int32", "ChildSequence:System.Int32", "Field:System.String"})
        End If
        Return AppFacadeHost.Table({"Description:System.String", "ID:System.Int32", "Active:System.Int32", "PublicRecord:System.Int32", "ResourceCategoryTypeCode:System.String", "StatusTypeID:System.Int32"})
    End Function

    <Theory>
    <InlineData("Browse", "Bookings")>
    <InlineData("Everyday User Reservations", "Everyday User Reservations")>
    <InlineData("Calendar", "Bookings")>
    <InlineData("Resource Calendar", "Resources")>
    <InlineData("Academic", "Courses")>
    <InlineData("Billing", "Transactions")>
    Public Sub EachScreenStartsOnItsRowAndEachOfferedRowBuildsItsDefaultColumns(ByVal strScreen As String, ByVal strStart As String)
        Using watcher As New MessageWatcher()
            Using host As New AppFacadeHost(AddressOf Reply)
                Dim frm As frmBrowse
                Select Case strScreen
                    Case "Browse"
                        frm = New frmBrowse()
                    Case "Everyday User Reservations"
                        ' As the base screen's NewReservationBrowse(-5) creates it.
                        frm = New frmBrowse(Nothing, CType(-5, BrowseType))
                    Case "Calendar", "Resource Calendar"
                        frm = New frmBrowseCalendar() With {.ResourceCalendar = (strScreen = "Resource Calendar")}
                    Case "Academic"
                        frm = New TELLERA.Campus.frmAcademicBrowse()
                    Case Else
                        frm = New TELLERA.Billing.frmBrowseTransactions()
                End Select
                frm.Show()
                Application.DoEvents()
                Dim mcb As TELLERA.Common.Controls.MenuComboBox = CType(Member(frm, "_mcbBrowse").GetValue(frm), TELLERA.Common.Controls.MenuComboBox)
                Dim drvRows As List(Of DataRowView) = CType(mcb.DataSource, DataView).Cast(Of DataRowView)().ToList()
                Assert.Equal(strStart, drvRows.First(Function(r) CInt(r("ID")) = CInt(mcb.SelectedValue))("Description"))
                Dim lstRows As List(Of String) = drvRows.Select(Function(r) CStr(r("Description"))).ToList()
                ' The reservation browse lists the saved reservation query after its own rows.
                Assert.Equal(strScreen = "Browse" OrElse strScreen = "Everyday User Reservations", lstRows.Contains(SavedQuery))

                For Each strRow As String In lstRows.Where(Function(s) s <> SavedQuery)
                    mcb.SelectedValue = drvRows.First(Function(r) CStr(r("Description")) = strRow)("ID")
                    ' As the user's choice of the row raises it.
                    Invoke(frm, "mcbBrowse_Updated")
                    Assert.NotEmpty(CType(Member(frm, "objFilter").GetValue(frm), BrowseFilter).Fields)
                Next
                Assert.DoesNotContain(host.Requests, Function(r) r.Contains("tellera_RES_DataExtractionFilter"))
                Assert.True(watcher.Messages.Count = 0, String.Join(vbNewLine, watcher.Messages))

                Select Case strScreen
                    Case "Billing"
                        Assert.True(CType(Member(frm, "_ReprintInvoicesToolStripMenuItem").GetValue(frm), ToolStripMenuItem).Enabled)
                    Case "Academic"
                        ' A course date that the "Course Dates" browse (the last row) finds opens in the course
                        ' navigator, which loads its course.
                        watcher.AnswerYes = True
                        Invoke(frm, "GetDataClick")
                        Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = CType(Member(frm, "_gvData").GetValue(frm), DevExpress.XtraGrid.Views.Grid.GridView)
                        gv.FocusedRowHandle = 0
                        Invoke(frm, "EnableOpenButton")
                        Invoke(frm, "OpenItem", gv, gv.GetDataRow(0))
                        Assert.Contains(host.Requests, Function(r) r.Contains("tellera_CAM_Course_Edit") AndAlso r.Contains("""@ID"",""Value"":3,"))
                End Select
                For Each frmOpen As Form In Application.OpenForms.Cast(Of Form)().ToList()
                    frmOpen.Dispose()
                Next
            End Using
        End Using
    End Sub

End Class
