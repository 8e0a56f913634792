' Raises its own Click event at most once per burst of clicks. A flag blocks re-raising until a
' timer tick clears it.
Imports TELLERA.Common.Globals

<System.Drawing.ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> Partial Public Class Button
    Inherits System.Windows.Forms.Button

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

#Region " Event Handlers "

    Private blnClicked As Boolean
    Public Event Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    Private Sub Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Click

        Try

            ' A click arriving before tmrClick ticks is swallowed. Each click re-enables the
            ' timer.
            If Not (blnClicked) Then
                blnClicked = True
                RaiseEvent Click(Me, e)
            End If

            tmrClick.Enabled = True

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

    Private Sub tmrClick_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClick.Tick

        Try

            ' Pending messages are processed before the flag resets, so clicks already queued are
            ' still ignored.
            System.Windows.Forms.Application.DoEvents()

            tmrClick.Enabled = False
            blnClicked = False

        Catch ex As Exception
            ErrorHandler(ex)
        End Try

    End Sub

#End Region

End Class
