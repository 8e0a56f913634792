Imports System.Reflection

''' <summary>
''' The controls report refused input with a modal MessageBox. While a test runs an action, a
''' timer closes every message box that opens and keeps its text, so the test can check what was
''' reported without a hand at the keyboard.
''' </summary>
Friend NotInheritable Class MessageBoxes

    Private Sub New()
    End Sub

    Public Shared Function Capture(ByVal action As Action) As List(Of String)
        Dim lstShown As New List(Of String)
        Dim tmr As New Timer With {.Interval = 50}
        AddHandler tmr.Tick, Sub()
                                 For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                                     If frm.Modal AndAlso frm.GetType.Name.Contains("MessageBox") Then
                                         lstShown.Add(MessageText(frm))
                                         frm.Close()
                                     End If
                                 Next
                             End Sub
        tmr.Start()
        Try
            action()
        Finally
            tmr.Stop()
            tmr.Dispose()
        End Try
        Return lstShown
    End Function

    ''' <summary>
    ''' The box's caption plus any text it holds in its fields.
    ''' </summary>
    Private Shared Function MessageText(ByVal frm As Form) As String
        Dim strText As String = frm.Text
        For Each fld As FieldInfo In frm.GetType.GetFields(BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
            If fld.FieldType Is GetType(String) Then
                strText &= "|" & CStr(fld.GetValue(frm))
            End If
        Next
        For Each ctl As Control In frm.Controls
            strText &= "|" & ctl.Text
        Next
        Return strText
    End Function

End Class
