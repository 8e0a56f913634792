Partial Class ListView
    Inherits System.Windows.Forms.ListView

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
        tmrAutoSizeColumns = New System.Windows.Forms.Timer(components)
        tmrDoubleClick = New System.Windows.Forms.Timer(components)
        tmrInvalidate = New System.Windows.Forms.Timer(components)
        '
        'tmrAutoSizeColumns
        '
        Me.tmrAutoSizeColumns.Interval = 1
        '
        'tmrDoubleClick
        '
        Me.tmrDoubleClick.Interval = 250
        '
        'tmrInvalidate
        '
        Me.tmrInvalidate.Interval = 1
        '
        'ListView
        '
        Me.FullRowSelect = True
        Me.HideSelection = False
        Me.View = System.Windows.Forms.View.Details

    End Sub

    Friend WithEvents tmrAutoSizeColumns As System.Windows.Forms.Timer
    Friend WithEvents tmrDoubleClick As System.Windows.Forms.Timer
    Friend WithEvents tmrInvalidate As System.Windows.Forms.Timer

End Class
