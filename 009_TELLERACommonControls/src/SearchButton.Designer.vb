Partial Class SearchButton
    Inherits Button

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SearchButton))

        Me.SuspendLayout()
        '
        'SearchButton
        '
        Me.AutoEllipsis = False
        Me.ForeColor = System.Drawing.SystemColors.Control
        Me.Image = CType(My.Resources.Resources.Browser, System.Drawing.Image)
        Me.Size = New System.Drawing.Size(24, 22)
        Me.ResumeLayout(False)

    End Sub

End Class
