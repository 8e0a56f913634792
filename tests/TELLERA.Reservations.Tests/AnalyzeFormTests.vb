' Drives two reservation analysis dialogs on top of the globals that TestGlobals.SetUp installs.
' One hands frmAnalyze a two-row DataView and reads the rows back from the grid's view and from
' the DataGridView inside the grid control. The other opens frmAnalysisColumns once to take five
' distinct available fields. It then opens the dialog again with those fields chosen, moves rows
' up and down and saves, while a host answers every request with the same table.
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Constants
Imports TELLERA.Reservations

Public Class AnalyzeFormTests

    Public Sub New()
        ' xUnit builds a new instance for each test, so the shared globals are reset before every
        ' test.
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
            ' Typing Nothing as DXGridSettings binds the call to the constructor overload that
            ' takes grid settings.
            Dim frm As New frmAnalyze(New DataView(tbl), CType(Nothing, TELLERA.Common.BaseObjects.DXGridSettings), True)
            frm.Show()
            ' DoEvents runs the queued messages, so the form has loaded and laid out its grid
            ' before anything is read.
            Application.DoEvents()

            ' Find also searches nested controls and returns an array; indexing its first element
            ' throws if no grid has that name.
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

    ''' <summary>
    ''' Two chosen columns that are not next to each other each move one place up, then back down,
    ''' and OK hands back that order. The columns are the first five fields the dialog lists.
    ''' </summary>
    <Fact>
    Public Sub AnalysisColumnsMoveTwoApartColumnsOnePlaceEach()
        Dim strUDFs As String = AppFacadeHost.Table({"Description:System.String", "ID:System.Int32", "Active:System.Int32", "FieldType:System.Int32", "Sequence:System.Int32", "AllowMultiSelect:System.Int32"})
        Using host As New AppFacadeHost(Function(r) strUDFs), watcher As New MessageWatcher()
            Dim frmList As New frmAnalysisColumns(New List(Of TELLERA.Common.BaseObjects.AnalysisField))
            frmList.Show()
            Application.DoEvents()
            Dim lstColumns As New List(Of TELLERA.Common.BaseObjects.AnalysisField)
            ' Distinct keeps each field at its first position and Take caps the list at five; the
            ' row indexes used later, up to 4, need all five.
            For Each intField As BrowseFieldType In Find(Of DataGridView)(frmList, "dgvAvailable").Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.Cells("FieldID").Value, BrowseFieldType)).Distinct().Take(5)
                lstColumns.Add(New TELLERA.Common.BaseObjects.AnalysisField With {.Field = intField})
            Next
            frmList.Close()
            Dim aintFields() As BrowseFieldType = lstColumns.Select(Function(c) c.Field).ToArray()

            Dim frm As New frmAnalysisColumns(lstColumns)
            frm.Show()
            Application.DoEvents()
            Dim dgvSelected As DataGridView = Find(Of DataGridView)(frm, "dgvSelected")
            Dim fnOrder As Func(Of BrowseFieldType()) = Function() dgvSelected.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CType(r.Cells("FieldID").Value, BrowseFieldType)).ToArray()
            Assert.Equal(aintFields, fnOrder())

            dgvSelected.ClearSelection()
            dgvSelected.Rows(1).Selected = True
            dgvSelected.Rows(3).Selected = True
            ' Each selected row swaps with the one above it, so fields 0,1,2,3,4 become 1,0,3,2,4.
            Invoke(frm, "MoveFieldsUp")
            Assert.Equal({aintFields(1), aintFields(0), aintFields(3), aintFields(2), aintFields(4)}, fnOrder())

            dgvSelected.ClearSelection()
            dgvSelected.Rows(0).Selected = True
            dgvSelected.Rows(2).Selected = True
            ' Rows 0 and 2 now hold the original fields 1 and 3; moving them down restores
            ' 0,1,2,3,4.
            Invoke(frm, "MoveFieldsDown")
            Invoke(frm, "SaveColumns")
            ' The check reads lstColumns itself, the list the dialog was built with, so
            ' SaveColumns must have written the order back into it.
            Assert.Equal(aintFields, lstColumns.Select(Function(c) c.Field).ToArray())
        End Using
    End Sub

End Class
