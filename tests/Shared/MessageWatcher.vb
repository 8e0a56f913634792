Imports System.Reflection

''' <summary>
''' Closes the message boxes that the code under test opens on this thread (the error handler's
''' and the error list's) and records their text. With AnswerYes set, a box that asks Yes or No is
''' answered Yes instead; one whose text holds AnswerNoTo is answered No.
''' </summary>
Friend NotInheritable Class MessageWatcher
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public AnswerYes As Boolean
    Public AnswerNoTo As String
    Private ReadOnly tmr As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler tmr.Tick, AddressOf Tick
        tmr.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If frm.GetType().Name = "MessageBoxForm" Then
                Dim fld As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Dim strText As String = If(fld Is Nothing, frm.Text, CStr(fld.GetValue(frm)))
                Messages.Add(strText)
                Dim btnYes As Button = frm.Controls.OfType(Of Button)().FirstOrDefault(Function(btn) btn.Text.Replace("&", String.Empty) = "Yes")
                Dim btnNo As Button = frm.Controls.OfType(Of Button)().FirstOrDefault(Function(btn) btn.Text.Replace("&", String.Empty) = "No")
                If AnswerNoTo IsNot Nothing AndAlso strText.Contains(AnswerNoTo) AndAlso btnNo IsNot Nothing Then
                    btnNo.PerformClick()
                ElseIf AnswerYes AndAlso btnYes IsNot Nothing Then
                    btnYes.PerformClick()
                Else
                    frm.Close()
                End If
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
        tmr.Dispose()
    End Sub

End Class
