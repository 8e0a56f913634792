Partial Class DataGrid
    Inherits System.Windows.Forms.DataGrid

    'Component overrides dispose to clean up component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    'Required by the Component Designer
    'It can be modified using the Component Designer
    '  Do not modify it using the code editor.
    <DebuggerStepThrough()> Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'DataGrid
        '
        Me.CaptionVisible = False
        Me.RowHeadersVisible = False
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
