' Fixed-size image button. The constructor applies the NewContact image and a 24 by 22 size.
' SetControl reapplies empty text, that image and that size when the control is created and after
' every resize, so any resize or caption change is reverted. Exceptions raised there go to the
' shared error handler.
Imports System.ComponentModel

<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class NewButton
    Inherits Button

    'Required by the Windows Form Designer
    Private Components As System.ComponentModel.IContainer

    Public Sub New(ByVal Container As System.ComponentModel.IContainer)
        MyClass.New()
        'Required for Win.Form Designer Support
        Container.Add(Me)
    End Sub
    Public Sub New()
        MyBase.New()

        'This call is required by the Win Form Designer.
        InitializeComponent()

        Dim Resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(NewButton))

    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        '
        'New_Button
        '
        Me.SuspendLayout()
        Me.AutoEllipsis = False
        Me.ForeColor = System.Drawing.SystemColors.Control
        Me.Image = My.Resources.Resources.NewContact
        Me.Size = New System.Drawing.Size(24, 22)
        Me.ResumeLayout(False)

    End Sub

    Protected Overloads Overrides Sub OnCreateControl()
        SetControl()
    End Sub

    ''' <summary>
    ''' Each resize snaps the button back to 24 by 22; setting the same size again does not change
    ''' it a second time.
    ''' </summary>
    Private Sub NewButton_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        SetControl()
    End Sub

    Private Sub SetControl()
        Try
            Me.Text = String.Empty
            Me.Image = My.Resources.NewContact
            Me.Height = 22
            Me.Width = 24
        Catch ex As System.Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
