Imports System.Reflection
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' The SQL that the browse form builds for each reservation-mode browse type from its own default
''' columns: GetSQL runs, each shown column has a caption and every table it names is joined.
''' </summary>
Public Class BrowseSqlTests

    Public Sub New()
        TestGlobals.SetUp()
        Variables.TELLERASettings.ExternalReferenceTitle = "External Reference"
    End Sub

    <Theory>
    <InlineData("Reservations")>
    <InlineData("Bookings")>
    <InlineData("Service Orders")>
    <InlineData("Resources")>
    <InlineData("Everyday User Reservations")>
    Public Sub EachReservationBrowseTypeBuildsSQLThatJoinsEveryTableItNames(ByVal strRow As String)
        Variables.TELLERASettings.WebUserLimit = 5
        GetType(User).GetField("gintSecurityProcesses", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(Variables.TELLERAUser, New List(Of SecurityProcess) From {SecurityProcess.TELLERAWebUser_Requests})
        Using New MessageWatcher()
            Dim frm As New frmBrowse(New BrowseFilter(BrowseMode.Reservation), BrowseType.NotSet)
            ' The browse-type combo holds the form's own rows (the server, here the loopback host,
            ' adds no saved query), with the chosen one selected.
            Dim mcb As TELLERA.Common.Controls.MenuComboBox = CType(Member(frm, "_mcbBrowse").GetValue(frm), TELLERA.Common.Controls.MenuComboBox)
            Using New AppFacadeHost(Function(r) AppFacadeHost.Table({"Description:System.String", "ID:System.Int32", "Active:System.Int32", "DisplayInBrowser:System.Int32", "FilterType:System.Int32"}))
                mcb.DataSource = frm.BrowseTypes()
            End Using
            mcb.ValueMember = "ID"
            mcb.SelectedValue = CType(mcb.DataSource, DataView).Cast(Of DataRowView)().First(Function(r) CStr(r("Description")) = strRow)("ID")

            frm.GetType().GetMethod("InitializeFilter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)

            Dim objFilter As BrowseFilter = CType(Member(frm, "objFilter").GetValue(frm), BrowseFilter)
            Dim strSQL As String = BrowseSqlCheck.CheckedSQL(objFilter)
            ' The grid and the navigator read the booking key by its caption.
            Assert.Contains("AS [Booking ID]", strSQL)
        End Using
    End Sub

End Class
