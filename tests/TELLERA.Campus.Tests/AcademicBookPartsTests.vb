Imports TELLERA.Campus
Imports TELLERA.Common.Constants

''' <summary>
''' The Academic Book's week, its building-hours labels and its bookings, driven through its own
''' methods on a book that is built but not shown. The server is a loopback App Facade host.
''' </summary>
Public Class AcademicBookPartsTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    ''' <summary>Binds one of the book's menu lists to the rows given and picks the first.</summary>
    Private Shared Sub Bind(ByVal book As AcademicBook, ByVal strName As String, ByVal tbl As DataTable)
        Dim mcb As TELLERA.Common.Controls.MenuComboBox = CType(FormReflection.Member(book, strName).GetValue(book), TELLERA.Common.Controls.MenuComboBox)
        mcb.DataSource = New DataView(tbl)
        mcb.SelectedIndex = 0
    End Sub

    ''' <summary>With a Monday campus week, a term that starts on a Sunday opens on the Monday after it.</summary>
    <Fact>
    Public Sub PickingATermThatStartsOnSunday_OpensTheWeekOnMonday()
        TELLERA.Common.Globals.Variables.TELLERASettings.CampusFirstDayOfWeek = CInt(CampusFirstDayOfWeek.Monday)
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("DomainTermID", GetType(Integer))
        tbl.Columns.Add("Description", GetType(String))
        tbl.Columns.Add("Start Date", GetType(Date))
        tbl.Columns.Add("EndDate", GetType(Date))
        tbl.Rows.Add(1, "Spring", #1/5/2025#, #5/2/2025#)
        Using watcher As New MessageWatcher(), host As New AppFacadeHost(Function(r) Nothing)
            Using book As New AcademicBook
                Bind(book, "_mcbTerm", tbl)
                FormReflection.Invoke(book, "mcbTerm_Updated")
                Assert.Equal(#1/6/2025#, CType(FormReflection.Member(book, "_mdtDate").GetValue(book), TELLERA.Common.Controls.MenuCalendarDropDown).DateSelected)
            End Using
        End Using
    End Sub

End Class
