Partial Class BookLabel

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        AutoEllipsis = False
    End Sub

End Class
