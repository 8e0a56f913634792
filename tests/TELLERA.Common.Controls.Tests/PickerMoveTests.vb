' Extends PickerTests with sequencing and empty-highlight cases. Rows builds a table of active
' rows whose IDs follow the argument order, viewed sorted by description. InSequence reads the
' selected rows back in Sequence order. Both work through the same table the picker was given, so
' they see what MoveItems or the move-up button changed.
Imports System.Reflection
Imports TELLERA.Common
Imports TELLERA.Common.Controls

Partial Public Class PickerTests

    ''' <summary>
    ''' Active rows sorted by description; each is given as its description, list and sequence.
    ''' </summary>
    Private Shared Function Rows(ByVal ParamArray aRows() As (Description As String, List As Constants.ListType, Sequence As Integer)) As DataView
        Dim dtb As New DataTable
        dtb.Columns.Add("Description", GetType(String))
        dtb.Columns.Add("ID", GetType(Integer))
        dtb.Columns.Add("Selected", GetType(Integer))
        dtb.Columns.Add("Active", GetType(Integer))
        dtb.Columns.Add("Sequence", GetType(Integer))
        For Each r In aRows
            ' Rows.Count grows with each added row, so the IDs are 1, 2, 3 in argument order;
            ' every row is marked active.
            dtb.Rows.Add(r.Description, dtb.Rows.Count + 1, r.List, 1, r.Sequence)
        Next
        Return New DataView(dtb) With {.Sort = "Description"}
    End Function

    ''' <summary>
    ''' The selected rows' descriptions in sequence order.
    ''' </summary>
    Private Shared Function InSequence(ByVal dvw As DataView) As String
        ' Selects from the table, not the view, so the view's description sort does not affect the
        ' order read back.
        Return String.Join(",", dvw.Table.Select("Selected = " & CInt(Constants.ListType.Selected), "Sequence").Select(Function(r) CStr(r("Description"))))
    End Function

    <Fact>
    Public Sub MoveItems_AddAllWithSequencing_KeepsTheOrderOfRowsAlreadySelected()
        Using frm As New Form, pck As New Picker With {.SequenceSelectedItems = True}
            Dim dvw As DataView = Rows(("Alpha", Constants.ListType.Available, 0), ("Beta", Constants.ListType.Available, 0),
                                       ("Gamma", Constants.ListType.Selected, 1), ("Zeta", Constants.ListType.Selected, 0))
            Filled(frm, pck, dvw)

            pck.MoveItems(Constants.ListAction.AddAll)

            ' The rows already selected keep their order, Zeta with sequence 0 before Gamma with
            ' 1, and the added rows follow in description order.
            Assert.Equal("Zeta,Gamma,Alpha,Beta", InSequence(dvw))
        End Using
    End Sub

    <Fact>
    Public Sub MoveUp_SwapsTheRowWithTheOneAboveItInTheGrid()
        Using frm As New Form, pck As New Picker With {.SequenceSelectedItems = True}
            Dim dvw As DataView = Rows(("Alpha", Constants.ListType.Selected, 0), ("Charlie", Constants.ListType.Selected, 1),
                                       ("Beta", Constants.ListType.Selected, 2))
            Filled(frm, pck, dvw)
            ' The selected grid lists by Sequence, not by description: Beta, with sequence 2, is
            ' third.
            Assert.Equal("Beta", pck.SelectedDataGridView.Rows(2).Cells("Description").Value)

            pck.SelectedDataGridView.Rows(2).Selected = True
            Dim btn As Control = pck.Controls.Find("btnMoveUp", True)(0)
            ' OnClick is protected, so the button's click is raised by reflection; Beta swaps with
            ' Charlie above it, giving Alpha, Beta, Charlie.
            GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(btn, New Object() {EventArgs.Empty})

            Assert.Equal("Alpha,Beta,Charlie", InSequence(dvw))
        End Using
    End Sub

    <Fact>
    Public Sub MoveItems_AddWithNoRowHighlighted_DoesNothing()
        Using frm As New Form, pck As New Picker
            Dim dvw As DataView = Items()
            Filled(frm, pck, dvw)

            Dim lstShown = MessageBoxes.Capture(Sub() pck.MoveItems(Constants.ListAction.Add))

            Assert.Empty(lstShown)
            Assert.Equal({3}, IDs(pck.SelectedItems))
        End Using
    End Sub

End Class
