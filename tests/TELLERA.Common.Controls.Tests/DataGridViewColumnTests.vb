' Checks column setup that depends on when the grid is bound: percent formatting on a grid bound
' after its form is shown, and a leading check box column on a grid bound before it is placed on a
' form. Bound builds a one-row table and the grid settings both tests share, then lets its flag
' order the binding and the showing.
Imports TELLERA.Common.Controls

Public Class DataGridViewColumnTests
    Inherits ControlTest

    ''' <summary>
    ''' A grid bound as the forms bind it, without saved layouts: on its shown form, or with
    ''' blnShowFirst False bound before it is placed on the form.
    ''' </summary>
    Private Shared Function Bound(ByVal frm As Form, ByVal dgv As DataGridView, ByVal blnShowFirst As Boolean) As DataGridView
        Dim dtb As New DataTable
        dtb.Columns.Add("Event", GetType(String))
        dtb.Columns.Add("Discount", GetType(Double))
        dtb.Columns.Add("ID", GetType(Integer))
        dtb.Rows.Add("Board meeting", 0.125, 7)
        dgv.SaveColumns = False
        dgv.DateFormat = "yyyy-MM-dd"
        dgv.TimeFormat = "HH:mm"
        dgv.ColumnsVisible = 2
        ' The flag decides whether the form is shown before or after DataSource is set, so one
        ' helper covers both binding orders.
        If blnShowFirst Then
            frm.Controls.Add(dgv)
            frm.Show()
        End If
        dgv.DataSource = dtb.DefaultView
        If Not blnShowFirst Then
            frm.Controls.Add(dgv)
            frm.Show()
        End If
        Return dgv
    End Function

    <Fact>
    Public Sub PercentColumns_ShowTheFractionAsAPercentage()
        Using frm As New Form, dgv As New DataGridView
            dgv.PercentColumns = New List(Of Integer) From {1}

            Bound(frm, dgv, True)

            ' Column 1 holds 0.125, which reads 12.5% as a percentage under the en-US culture that
            ' ControlTest sets.
            Assert.Equal("12.5%", dgv.Rows(0).Cells(1).FormattedValue)
        End Using
    End Sub

    <Fact>
    Public Sub CheckBoxes_OnTheFirstBinding_AddTheCheckBoxColumnFirst()
        Using frm As New Form, dgv As New DataGridView
            dgv.CheckBoxes = True

            Bound(frm, dgv, False)

            Assert.IsType(Of DataGridViewCheckBoxColumn)(dgv.Columns(0))
            Assert.Equal("Checked", dgv.Columns(0).DataPropertyName)
        End Using
    End Sub

End Class
