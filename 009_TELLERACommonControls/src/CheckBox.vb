' Check box that runs its designer setup and, when given a container, also registers itself with
' that container.
Imports System.ComponentModel


<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> Public Class CheckBox

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
