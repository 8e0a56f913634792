Imports TELLERA.Common

Public Class ComboBoxTests
    Inherits ControlTest

    ''' <summary>
    ''' A list whose ID column holds Integers, set to an enum value, as Book's view picker is set to
    ''' the user's book view: the row whose ID is the enum's value is selected.
    ''' </summary>
    <Fact>
    Public Sub SelectedValue_AnEnumValue_SelectsTheRowWithItsIntegerID()
        Using frm As New Form, cbo As New Controls.ComboBox
            Dim dtb As New DataTable
            dtb.Columns.Add("Description", GetType(String))
            dtb.Columns.Add("ID", GetType(Integer))
            dtb.Rows.Add("Daily", 0)
            dtb.Rows.Add("Weekly", 1)
            dtb.Rows.Add("Monthly", 2)
            frm.Controls.Add(cbo)
            frm.Show()
            cbo.DataSource = New DataView(dtb)
            cbo.DisplayMember = "Description"
            cbo.ValueMember = "ID"

            cbo.SelectedValue = Constants.BookView.Weekly

            Assert.Equal("Weekly", cbo.Text)
            Assert.Equal(1, cbo.SelectedValue)
        End Using
    End Sub

End Class
