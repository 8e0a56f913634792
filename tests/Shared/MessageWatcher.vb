Imports System.Reflection

''' <summary>
''' Closes the message boxes that the code under test opens on this thread (the error handler's
''' and the error list's) and records their text. With AnswerYes set, a box that asks Yes or No is
''' answered Yes instead.
''' </summary>
Friend NotInheritable Class MessageWatcher
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public AnswerYes As Boolean
    Private ReadOnly tmr As New Timer With {.Interval = 100}

    Public Sub New()
        AddHandler tmr.Tick, AddressOf Tick
        tmr.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
            If frm.GetType().Name = "MessageBoxForm" Then
                Dim fld As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                Messages.Add(If(fld Is Nothing, frm.Text, CStr(fld.GetValue(frm))))
                Dim btnYes As Button = frm.Controls.OfType(Of Button)().FirstOrDefault(Function(btn) btn.Text.Replace("&", String.Empty) = "Yes")
                If AnswerYes AndAlso btnYes IsNot Nothing Then btnYes.PerformClick() Else frm.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
        tmr.Dispose()
    End Sub

End Class
