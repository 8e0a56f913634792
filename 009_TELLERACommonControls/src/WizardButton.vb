' Small image-only button: the constructor loads its picture from the class's embedded resources,
' and SetControl clears the text and fixes the size at 24 by 22 on creation and on every resize.
' The bitmap is drawn again at the top-left corner after each paint message and whenever Enabled
' changes. Exceptions in these steps go to ErrorHandler instead of propagating.
Imports System.Windows.Forms
Imports System.Drawing
Imports System.ComponentModel
Imports TELLERA.Common.Globals.Functions

<ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> Public Class WizardButton
    Inherits Button

    Public Sub New(ByVal Container As IContainer)
        MyClass.New()
        Container.Add(Me)
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        Dim ResMan As New Resources.ResourceManager(GetType(WizardButton))
        bmpImage = CType(ResMan.GetObject("$this.Image"), Bitmap)

    End Sub

    Private bmpImage As Bitmap

    Protected Overrides Sub OnCreateControl()
        SetControl()
    End Sub

    Private Sub SearchButton_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        SetControl()
    End Sub

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)

        Try
            MyBase.WndProc(m)
            ' Drawing after the base handler puts the bitmap on top of the button the base just
            ' painted.
            If m.Msg = 15 Then
                ' WM_PAINT
                PaintImage()
            End If
        Catch exp As Exception
            ErrorHandler(exp)
        End Try

    End Sub

    Private Sub WizardButton_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.EnabledChanged
        PaintImage()
    End Sub

    Private Sub PaintImage()
        Try
            Dim gfx As Graphics
            If Not bmpImage Is Nothing Then
                ' Drawing goes straight to the window surface, so the image lasts only until the
                ' next repaint, which WndProc covers.
                gfx = CreateGraphics()
                gfx.DrawImage(bmpImage, 0, 0)
                gfx.Dispose()
            End If
        Catch exp As Exception
            ErrorHandler(exp)
        End Try
    End Sub

    Private Sub SetControl()
        Try
            Me.Text = String.Empty

            Me.Image = bmpImage

            Me.Height = 22
            Me.Width = 24

        Catch exp As Exception
            ErrorHandler(exp)
        End Try
    End Sub

End Class
