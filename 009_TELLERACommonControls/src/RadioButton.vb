' A standard Windows Forms radio button with designer support: it can add itself to a component
' container on construction, and it disposes its private components container along with itself.
Option Strict On
Option Explicit On
Imports System.ComponentModel

<ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class RadioButton
    Inherits System.Windows.Forms.RadioButton

#Region "Constructors"
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New(ByVal Container As IContainer)
        MyClass.New()

        Container.Add(Me)
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub
#End Region

    Private components As System.ComponentModel.IContainer
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Owned components are released only on explicit disposal, not during finalization.
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        components = New System.ComponentModel.Container
    End Sub

End Class
