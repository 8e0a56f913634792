''' <summary>
''' A Windows Forms label that defaults to middle-left alignment with ellipsis. When its text
''' changes on a taller label, it moves the text to the top, and it can paint a 2-pixel solid border
''' in HighlighColor over the normal drawing.
''' </summary>
<ToolboxBitmap("C:\dev\TELLERA .NET\TELLERA.ico")> _
Public Class Label
    Inherits System.Windows.Forms.Label

    Private blnHighlightBorder As Boolean
    Public Property HighlightBorder() As Boolean
        Get
            Return blnHighlightBorder
        End Get
        Set(ByVal Value As Boolean)
            blnHighlightBorder = Value
        End Set
    End Property

    ''' <summary>
    ''' This stays Color.Empty until assigned, so set it whenever HighlightBorder is turned on.
    ''' </summary>
    Private _HighlighColor As Color
    Public Property HighlighColor() As Color
        Get
            Return _HighlighColor
        End Get
        Set(ByVal Value As Color)
            _HighlighColor = Value
        End Set
    End Property

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        '
        'Label
        '
            Me.SuspendLayout()
            Me.AutoEllipsis = True
            Me.TextAlign = Drawing.ContentAlignment.MiddleLeft
            Me.ResumeLayout(False)
    End Sub
    Private Sub Label_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
        Try
            ' The check runs only on text changes, so resizing alone does not realign the text. A
            ' height of 31 or more switches to TopLeft, while 30 keeps MiddleLeft. Nothing here
            ' ever switches the alignment back.
            If MyBase.Height > 30 AndAlso TextAlign = ContentAlignment.MiddleLeft Then
                TextAlign = ContentAlignment.TopLeft
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        Try
            ' The base label paints first, so the border is drawn on top of the text and
            ' background.
            MyBase.OnPaint(e)

            If blnHighlightBorder Then
                Dim intShapeWidth As Integer = 2
                Dim objColor As Color = HighlighColor
                ' The border follows ClientRectangle, which always covers the whole label, even on a
                ' partial repaint. All four sides are 2 pixels wide and solid.
                ControlPaint.DrawBorder(e.Graphics, Me.ClientRectangle, HighlighColor, intShapeWidth, ButtonBorderStyle.Solid, objColor, intShapeWidth, ButtonBorderStyle.Solid, objColor, intShapeWidth, ButtonBorderStyle.Solid, objColor, intShapeWidth, ButtonBorderStyle.Solid)
            End If
        Catch ex As Exception
            TELLERA.Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

End Class
