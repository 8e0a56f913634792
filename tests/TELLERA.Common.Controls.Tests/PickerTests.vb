' Checks how Picker moves the rows of one DataView between its available and selected grids. Items
' supplies four rows. Filled turns off saved layouts, shows the form and assigns the view. Each
' test highlights grid rows, calls MoveItems, and reads the Selected column back through IDs,
' ListOf or the grids' row counts.
Imports TELLERA.Common
Imports TELLERA.Common.Controls

Public Class PickerTests
    Inherits ControlTest

    ''' <summary>
    ''' Alpha and Beta available, Gamma selected, Old available but inactive.
    ''' </summary>
    Private Shared Function Items() As DataView
        Dim dtb As New DataTable
        dtb.Columns.Add("Description", GetType(String))
        dtb.Columns.Add("ID", GetType(Integer))
        dtb.Columns.Add("Selected", GetType(Integer))
        dtb.Columns.Add("Active", GetType(Integer))
        dtb.Columns.Add("Sequence", GetType(Integer))
        dtb.Rows.Add("Alpha", 1, Constants.ListType.Available, 1, 0)
        dtb.Rows.Add("Beta", 2, Constants.ListType.Available, 1, 0)
        dtb.Rows.Add("Gamma", 3, Constants.ListType.Selected, 1, 5)
        dtb.Rows.Add("Old", 4, Constants.ListType.Available, 0, 0)
        Return New DataView(dtb) With {.Sort = "Description"}
    End Function

    Private Shared Function Filled(ByVal frm As Form, ByVal pck As Picker, ByVal dvw As DataView) As Picker
        ' Both grids get the same settings before the picker is placed on the form and given its
        ' items.
        For Each dgv As DataGridView In {pck.AvailableDataGridView, pck.SelectedDataGridView}
            dgv.SaveColumns = False
            dgv.DateFormat = "yyyy-MM-dd"
            dgv.TimeFormat = "HH:mm"
        Next
        frm.Controls.Add(pck)
        frm.Show()
        pck.Items = dvw
        Return pck
    End Function

    Private Shared Function IDs(ByVal dvw As DataView) As Integer()
        ' The IDs are sorted so the assertions do not depend on the order of the view.
        Return dvw.Cast(Of DataRowView).Select(Function(r) CInt(r("ID"))).OrderBy(Function(i) i).ToArray()
    End Function

    Private Shared Function ListOf(ByVal dvw As DataView, ByVal intID As Integer) As Constants.ListType
        ' Reads from the table, so a row is found whichever list holds it.
        Return CType(dvw.Table.Select("ID = " & intID)(0)("Selected"), Constants.ListType)
    End Function

    <Fact>
    Public Sub MoveItems_Add_MovesTheHighlightedAvailableRow()
        Using frm As New Form, pck As New Picker
            Dim dvw As DataView = Items()
            Filled(frm, pck, dvw)
            ' Old is inactive, so only Alpha and Beta are listed as available.
            Assert.Equal(2, pck.AvailableDataGridView.Rows.Count)

            pck.AvailableDataGridView.Rows(0).Selected = True
            pck.MoveItems(Constants.ListAction.Add)

            ' Row 0 is Alpha in description order, so ID 1 joins 3.
            Assert.Equal({1, 3}, IDs(pck.SelectedItems))
            Assert.Equal(1, pck.AvailableDataGridView.Rows.Count)
            Assert.Equal(2, pck.SelectedDataGridView.Rows.Count)
        End Using
    End Sub

    <Fact>
    Public Sub MoveItems_AddAll_LeavesInactiveRowsAndRemoveAllTakesThemBack()
        Using frm As New Form, pck As New Picker
            Dim dvw As DataView = Items()
            Filled(frm, pck, dvw)

            pck.MoveItems(Constants.ListAction.AddAll)
            Assert.Equal({1, 2, 3}, IDs(pck.SelectedItems))
            Assert.Equal(Constants.ListType.Available, ListOf(dvw, 4))

            pck.MoveItems(Constants.ListAction.RemoveAll)
            Assert.Empty(IDs(pck.SelectedItems))
            ' RemoveAll also returns Gamma, which was selected from the start, to available.
            Assert.Equal(Constants.ListType.Available, ListOf(dvw, 3))
        End Using
    End Sub

    <Fact>
    Public Sub MoveItems_WhileLocked_MovesNothing()
        Using frm As New Form, pck As New Picker
            Dim dvw As DataView = Items()
            Filled(frm, pck, dvw)
            pck.LockSelection = True

            pck.AvailableDataGridView.Rows(0).Selected = True
            pck.MoveItems(Constants.ListAction.Add)
            pck.MoveItems(Constants.ListAction.RemoveAll)

            ' While LockSelection is set, neither the Add nor the RemoveAll changes anything, so
            ' only Gamma stays selected.
            Assert.Equal({3}, IDs(pck.SelectedItems))
        End Using
    End Sub

    <Fact>
    Public Sub MoveItems_WithSequencing_AddsAfterTheLastAndRenumbersFromTheBase()
        Using frm As New Form, pck As New Picker With {.SequenceSelectedItems = True, .SequenceBaseIndex = 1}
            Dim dvw As DataView = Items()
            Filled(frm, pck, dvw)

            pck.AvailableDataGridView.Rows(0).Selected = True
            pck.MoveItems(Constants.ListAction.Add)

            Dim dtb As DataTable = dvw.Table
            ' With SequenceBaseIndex 1, Gamma's sequence of 5 is renumbered to 1, and the added
            ' Alpha follows at 2.
            Assert.Equal(1, CInt(dtb.Select("ID = 3")(0)("Sequence")))
            Assert.Equal(2, CInt(dtb.Select("ID = 1")(0)("Sequence")))
        End Using
    End Sub

End Class
