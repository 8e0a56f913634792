' Polls the open forms on a WinForms timer while the code under test runs. It records a message
' box's text and closes it, and it records and closes any form whose type name was passed in.
' Forms already open when the watcher was created are left alone. The timer ticks only while the
' thread pumps messages, as inside a modal dialog or DoEvents. Dispose stops it.
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Closes the message boxes (and any other dialog of the given names) that the code under test
''' opens on this thread, and records their text.
''' </summary>
Friend NotInheritable Class MessageWatcher
    Implements IDisposable

    Public ReadOnly Messages As New List(Of String)
    Public ReadOnly FormsSeen As New List(Of String)
    Private ReadOnly tmr As New Timer With {.Interval = 100}
    Private ReadOnly astrClose() As String
    ''' <summary>
    ''' Taken when the instance is constructed, before the constructor starts the timer.
    ''' </summary>
    Private ReadOnly lstOpenBefore As List(Of Form) = Application.OpenForms.Cast(Of Form).ToList()

    Public Sub New(ByVal ParamArray astrCloseForms() As String)
        astrClose = astrCloseForms
        AddHandler tmr.Tick, AddressOf Tick
        tmr.Start()
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each frm As Form In Application.OpenForms.Cast(Of Form).Except(lstOpenBefore).ToList()
            Dim strName As String = frm.GetType().Name
            If strName = "MessageBoxForm" Then
                Dim fld As FieldInfo = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                ' Where the msgbox_text field is not found, the form's caption is recorded
                ' instead.
                Messages.Add(If(fld Is Nothing, frm.Text, CStr(fld.GetValue(frm))))
                frm.Close()
            ElseIf astrClose.Contains(strName) Then
                FormsSeen.Add(strName)
                frm.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        tmr.Stop()
        tmr.Dispose()
    End Sub

End Class
