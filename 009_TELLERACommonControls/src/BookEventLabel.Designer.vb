Partial Class BookEventLabel
    Inherits BookLabel

    'Required by the Control Designer 
    Private components As System.ComponentModel.IContainer

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()

        'Required by the Control Designer Support
        Container.Add(Me)
    End Sub

    'Required by the Visual DB Designer
    Public Sub New()
        MyBase.New()

        'This call is required by the Visual DB Designer.
        InitializeComponent()
    End Sub

    'The label overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Visual DB Designer
    'It can be modified using the Visual DB Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

End Class
