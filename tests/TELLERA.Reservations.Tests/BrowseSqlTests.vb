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
        Variables.TELLERAWindowSettings = CType(System.Runtime.Serialization.FormatterServices.GetUninitializedObject(GetType(WindowSettings)), WindowSettings)
    End Sub

    <Theory>
    <InlineData(BrowseType.Reservation)>
    <InlineData(BrowseType.Booking)>
    <InlineData(BrowseType.SOR)>
    <InlineData(BrowseType.TransactionItem)>
    <InlineData(BrowseType.ReservationDetails)>
    Public Sub EachReservationBrowseTypeBuildsSQLThatJoinsEveryTableItNames(ByVal intType As BrowseType)
        Using New MessageWatcher()
            Dim frm As New frmBrowse(New BrowseFilter(BrowseMode.Reservation), intType)
            ' The browse-type combo holds the chosen type (the form adds the saved queries from
            ' the server).
            Dim tbl As New DataTable("Data")
            tbl.Columns.Add("Description", GetType(String))
            tbl.Columns.Add("ID", GetType(Integer))
            tbl.Rows.Add(intType.ToString(), CInt(intType))
            Dim mcb As TELLERA.Common.Controls.MenuComboBox = CType(Member(frm, "_mcbBrowse").GetValue(frm), TELLERA.Common.Controls.MenuComboBox)
            mcb.DataSource = New DataView(tbl)
            mcb.ValueMember = "ID"
            mcb.SelectedValue = CInt(intType)

            frm.GetType().GetMethod("InitializeFilter", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing)

            Dim objFilter As BrowseFilter = CType(Member(frm, "objFilter").GetValue(frm), BrowseFilter)
            Dim strSQL As String = BrowseSqlCheck.CheckedSQL(objFilter)
            ' The grid and the navigator read the booking key by its caption.
            Assert.Contains("AS [Booking ID]", strSQL)
        End Using
    End Sub

End Class
