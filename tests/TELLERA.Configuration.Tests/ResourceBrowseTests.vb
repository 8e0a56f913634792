''' <summary>
''' The resource list's search box: a * typed between words asks for rows holding both parts, as
''' a view takes wildcards only at a pattern's ends.
''' </summary>
Public Class ResourceBrowseTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub Search_WithAWildcardBetweenWords_ListsTheRowsHoldingBoth()
        Dim dtb As New DataTable
        dtb.Columns.Add("Description", GetType(String))
        dtb.Columns.Add("Active", GetType(Integer))
        For Each strDescription As String In {"Desk Lamp", "Standing desk 2", "Desk", "Projector 2"}
            dtb.Rows.Add(strDescription, 1)
        Next
        Using frm As New TELLERA.Configuration.frmResourceBrowse()
            Dim dgvBrowse As DataGridView = CType(FormReflection.Member(frm, "_dgvBrowse").GetValue(frm), DataGridView)
            dgvBrowse.DataSource = New DataView(dtb)
            FormReflection.Member(frm, "strFilter").SetValue(frm, "Active = 1")
            frm.Controls.Find("txtSearch", True)(0).Text = "desk*2"

            Assert.Equal({"Standing desk 2"}, CType(dgvBrowse.DataSource, DataView).Cast(Of DataRowView).Select(Function(r) CStr(r("Description"))).ToArray())
        End Using
    End Sub

End Class
