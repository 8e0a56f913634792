''' <summary>
''' User control around the inner text box txtSearch: its Text property reads and writes that box,
''' and it re-raises the box's TextChanged and KeyUp as its own events.
''' </summary>
<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class MenuTextBox

    Delegate Sub TextChangedEventHandler(ByVal sender As Object, ByVal e As System.EventArgs)
    Public Event TextChanged As TextChangedEventHandler

    Delegate Sub KeyupEventHandler(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
    Public Event Keyup As KeyupEventHandler

    Public Property Text() As String
        Get
            Return Me.txtSearch.Text
        End Get
        Set(ByVal Value As String)
            Me.txtSearch.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' When the control gains focus, focus passes to txtSearch with all its text selected, so
    ''' typing replaces the existing text.
    ''' </summary>
    Private Sub MenuTextBox_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Enter
        Me.txtSearch.Focus()
        Me.txtSearch.SelectAll()

    End Sub


    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        RaiseEvent TextChanged(Me, e)

    End Sub

    Private Sub txtSearch_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        ' Unlike TextChanged, which passes Me, handlers receive txtSearch as sender rather than
        ' this control.
        RaiseEvent KeyUp(sender, e)

    End Sub



End Class
