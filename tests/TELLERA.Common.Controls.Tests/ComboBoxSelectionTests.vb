Imports System.Reflection

Public Class ComboBoxSelectionTests
    Inherits ControlTest

    Private Shared Function Shown(ByVal frm As Form, ByVal ParamArray astrItems() As String) As Controls.ComboBox
        Dim cbo As New Controls.ComboBox
        cbo.Items.AddRange(astrItems)
        frm.Controls.Add(cbo)
        frm.Show()
        Return cbo
    End Function

    Private Shared Sub Raise(ByVal cbo As Controls.ComboBox, ByVal strMethod As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(strMethod, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cbo, New Object() {e})
    End Sub

    ''' <summary>
    ''' The user picks Weekly, then types over it text that names no item, and leaves.
    ''' </summary>
    <Fact>
    Public Sub Leave_WithTextOfNoItem_ClearsTheSelectionAndText()
        Using frm As New Form
            Dim cbo As Controls.ComboBox = Shown(frm, "Daily", "Weekly", "Monthly")
            cbo.SelectedIndex = 1
            cbo.Text = "Yearly"

            Raise(cbo, "OnLeave", EventArgs.Empty)

            Assert.Equal(-1, cbo.SelectedIndex)
            Assert.Equal(String.Empty, cbo.Text)
        End Using
    End Sub

    ''' <summary>
    ''' "Bana" was typed and completed to "Banana" with "na" highlighted; the key's release matches
    ''' the typed "Bana" again, not "Ba".
    ''' </summary>
    <Fact>
    Public Sub KeyUp_WithACompletedTailThatOccursEarlier_KeepsTheTypedPrefix()
        Using frm As New Form
            Dim cbo As Controls.ComboBox = Shown(frm, "Bacon", "Banana")
            cbo.Text = "Banana"
            cbo.Select(4, 2)

            Raise(cbo, "OnKeyUp", New KeyEventArgs(Keys.A))

            Assert.Equal("Banana", cbo.SelectedItem)
        End Using
    End Sub

End Class
