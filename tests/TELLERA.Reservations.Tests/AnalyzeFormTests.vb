Imports TELLERA.Common.Globals
Imports TELLERA.Reservations

Public Class AnalyzeFormTests

    Public Sub New()
        TestGlobals.SetUp()
    End Sub

    <Fact>
    Public Sub AnalyzeShowsTheRowsItIsGiven()
        Dim tbl As New DataTable("Data")
        tbl.Columns.Add("EventName", GetType(String))
        tbl.Columns.Add("Bookings", GetType(Integer))
        tbl.Rows.Add("Spring Gala", 3)
        tbl.Rows.Add("Board Meeting", 5)

        Using watcher As New MessageWatcher()
            Dim frm As New frmAnalyze(New DataView(tbl), CType(Nothing, TELLERA.Common.BaseObjects.DXGridSettings), True)
            frm.Show()
            Application.DoEvents()

            Dim grd As DevExpress.XtraGrid.GridControl = CType(frm.Controls.Find("grdData", True)(0), DevExpress.XtraGrid.GridControl)
            Dim gv As DevExpress.XtraGrid.Views.Grid.GridView = CType(grd.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            Assert.Empty(watcher.Messages)
            Assert.Equal(2, gv.RowCount)
            Assert.Equal("Spring Gala", gv.GetRowCellDisplayText(0, "EventName"))
            Assert.Equal(5, gv.GetRowCellValue(1, "Bookings"))
            ' The rows are on screen, not only in the view.
            Dim dgv As DataGridView = grd.Controls.OfType(Of DataGridView)().Single()
            Assert.True(dgv.Visible)
            Assert.Equal(2, dgv.Rows.Count)
            Assert.Equal("Board Meeting", dgv.Rows(1).Cells(0).Value)
            frm.Close()
        End Using
    End Sub

End Class
