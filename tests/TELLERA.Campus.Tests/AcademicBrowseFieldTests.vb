Imports System.Reflection
Imports TELLERA.Campus
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

''' <summary>
''' The term and domain filters that the academic browser adds when the user picks a term or a
''' domain, read back as SetField builds them. The form is built but not shown.
''' </summary>
Public Class AcademicBrowseFieldTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Theory>
    <InlineData("cboTerm", 7, "tblCampusDomainTerm.ID = 7")>
    <InlineData("cboDomain", 2, "tblCampusDomain.ID = 2")>
    Public Sub PickingATermOrDomainFiltersItsColumn(ByVal strCombo As String, ByVal intID As Integer, ByVal strWhere As String)
        Using New MessageWatcher()
            Dim frm As New frmAcademicBrowse()
            frm.BindingContext = New BindingContext()
            Member(frm, "objFilter").SetValue(frm, New BrowseFilter(BrowseMode.Academic))
            Member(frm, "intCurrentFilterMode").SetValue(frm, frmBrowse.BrowseFilterMode.QuickMode)
            Dim tbl As New DataTable("Data")
            tbl.Columns.Add("Description", GetType(String))
            tbl.Columns.Add("ID", GetType(Integer))
            tbl.Rows.Add("(all)", -1)
            tbl.Rows.Add("Fall", intID)
            Dim cbo As System.Windows.Forms.ComboBox = CType(frm.Controls.Find(strCombo, True)(0), System.Windows.Forms.ComboBox)
            cbo.DataSource = New DataView(tbl)
            cbo.DisplayMember = "Description"
            cbo.ValueMember = "ID"
            cbo.SelectedValue = intID

            ' The user commits the choice; the list raises it to the form on its timer's tick.
            GetType(System.Windows.Forms.ComboBox).GetMethod("OnSelectionChangeCommitted", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cbo, {EventArgs.Empty})
            For i As Integer = 1 To 10
                System.Threading.Thread.Sleep(20)
                Application.DoEvents()
            Next

            Dim objFilter As BrowseFilter = CType(Member(frm, "objFilter").GetValue(frm), BrowseFilter)
            Dim objField As BrowseField = objFilter.Fields.Cast(Of BrowseField)().Single(Function(f) f.GetWhereSQL().Contains(intID.ToString()))
            Assert.NotEqual(String.Empty, objField.FieldName)
            Assert.Equal(strWhere, objField.GetWhereSQL().Trim())
        End Using
    End Sub

End Class
