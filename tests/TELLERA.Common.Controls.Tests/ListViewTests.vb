' Checks that binding a list view to a table whose second column is named Day Of The Week shows
' that date as its weekday name, and that no message box is raised while binding.
Imports TELLERA.Common.Controls

Public Class ListViewTests
    Inherits ControlTest

    <Fact>
    Public Sub DataSource_WithADayOfTheWeekColumn_ShowsTheWeekday()
        Using frm As New Form, lvw As New ListView With {.ColorColumns = "", .ColumnsVisible = 2}
            frm.Controls.Add(lvw)
            frm.Show()
            Dim dtb As New DataTable
            dtb.Columns.Add("Room", GetType(String))
            dtb.Columns.Add("Day Of The Week", GetType(Date))
            dtb.Rows.Add("Hall", New Date(2024, 3, 15))

            Dim lstShown = MessageBoxes.Capture(Sub() lvw.DataSource = New DataView(dtb))

            Assert.Empty(lstShown)
            Assert.Equal("Friday", lvw.Items(0).SubItems(1).Text)
        End Using
    End Sub

End Class
