' Stands in for ActiveReports (DataDynamics): the report controls (TextBox, Label, Line, Picture,
' Shape, SubReport) with the properties the designers set. A control yields the text that the
' report run writes on its page; it draws nothing.

Imports System.ComponentModel

Namespace DataDynamics.ActiveReports

    ''' <summary>The four edges of a control's border.</summary>
    Public Class Border
        Public Property TopStyle As BorderLineStyle
        Public Property BottomStyle As BorderLineStyle
        Public Property LeftStyle As BorderLineStyle
        Public Property RightStyle As BorderLineStyle
        Public Property TopColor As Color = Color.Black
        Public Property BottomColor As Color = Color.Black
        Public Property LeftColor As Color = Color.Black
        Public Property RightColor As Color = Color.Black

        ''' <summary>Sets all four edges at once; reads the top edge.</summary>
        Public Property Style As BorderLineStyle
            Get
                Return TopStyle
            End Get
            Set(value As BorderLineStyle)
                TopStyle = value
                BottomStyle = value
                LeftStyle = value
                RightStyle = value
            End Set
        End Property
    End Class

    ''' <summary>Base of every control placed in a report section. Positions are in inches.</summary>
    Public Class ARControl
        Inherits Component
        Implements ISupportInitialize

        Private mName As String = String.Empty

        Public Property Name As String
            Get
                Return mName
            End Get
            Set(value As String)
                mName = If(value, String.Empty)
            End Set
        End Property

        Public Property Tag As Object
        Public Property Left As Single
        Public Property Top As Single
        Public Property Width As Single
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property DataField As String = String.Empty
        Public Property Border As New Border

        ''' <summary>The section that holds the control; set when it is added to the section.</summary>
        Friend mParent As Section

        Public Property Location As PointF
            Get
                Return New PointF(Left, Top)
            End Get
            Set(value As PointF)
                Left = value.X
                Top = value.Y
            End Set
        End Property

        Public Property Size As SizeF
            Get
                Return New SizeF(Width, Height)
            End Get
            Set(value As SizeF)
                Width = value.Width
                Height = value.Height
            End Set
        End Property

        ''' <summary>Moves the control to the end of its section's list, so it is written last.</summary>
        Public Sub BringToFront()
            If mParent Is Nothing Then Return
            mParent.Controls.Remove(Me)
            mParent.Controls.Add(Me)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>The text this control leaves on the page; Nothing when it leaves none.</summary>
        Friend Overridable Function PageText() As String
            Return Nothing
        End Function
    End Class

    ''' <summary>A control that shows text: the base of Label and TextBox.</summary>
    Public MustInherit Class TextControl
        Inherits ARControl

        Protected mText As String = String.Empty

        Public Property Alignment As TextAlignment
        Public Property VerticalAlignment As VerticalTextAlignment
        Public Property BackColor As Color = Color.Transparent
        Public Property ForeColor As Color = Color.Black
        Public Property Font As Font = New Font("Arial", 10.0!)
        Public Property MultiLine As Boolean = True
        Public Property WordWrap As Boolean = True
        Public Property Style As String = String.Empty

        Public Overridable Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = If(value, String.Empty)
            End Set
        End Property

        Friend Overrides Function PageText() As String
            Return Text
        End Function
    End Class

    Public Class Label
        Inherits TextControl

        Public Property HyperLink As String
    End Class

    ''' <summary>
    ''' Shows a value: the field named by DataField, or a summary of it (SummaryType), formatted by
    ''' OutputFormat. Setting Value sets the text; setting Text sets the value to that text.
    ''' </summary>
    Public Class TextBox
        Inherits TextControl

        Private mValue As Object

        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property DistinctField As String
        Public Property SummaryType As SummaryType
        Public Property SummaryRunning As SummaryRunning
        Public Property SummaryFunc As SummaryFunc
        Public Property SummaryGroup As String = String.Empty

        Public Property OutputFormat As String

        Public Overrides Property Text As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = If(value, String.Empty)
                mValue = mText
            End Set
        End Property

        Public Property Value As Object
            Get
                Return mValue
            End Get
            Set(value As Object)
                mValue = value
                mText = FormatValue(value, OutputFormat)
            End Set
        End Property

        ''' <summary>The text of a value under a format; the value's plain text when there is no format.</summary>
        Friend Shared Function FormatValue(value As Object, format As String) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return String.Empty
            If String.IsNullOrEmpty(format) Then Return value.ToString()
            Try
                If TypeOf value Is String Then
                    Dim dbl As Double
                    If Double.TryParse(CStr(value), dbl) Then Return dbl.ToString(format)
                    Dim dte As Date
                    If Date.TryParse(CStr(value), dte) Then Return dte.ToString(format)
                    Return CStr(value)
                End If
                If TypeOf value Is IFormattable Then Return CType(value, IFormattable).ToString(format, Nothing)
                Return value.ToString()
            Catch ex As FormatException
                Return value.ToString()
            End Try
        End Function
    End Class

    Public Class Line
        Inherits ARControl

        Public Property X1 As Single
        Public Property X2 As Single
        Public Property Y1 As Single
        Public Property Y2 As Single
        Public Property LineWeight As Single = 1.0!
        Public Property LineColor As Color = Color.Black
        Public Property AnchorBottom As Boolean
    End Class

    Public Class Picture
        Inherits ARControl

        Public Property Image As Image
        Public Property ImageData As System.IO.Stream
        Public Property SizeMode As SizeModes
        Public Property LineColor As Color = Color.Black
        Public Property LineWeight As Single = 1.0!
    End Class

    Public Class Shape
        Inherits ARControl

        Public Property RoundingRadius As Single
    End Class

    ''' <summary>
    ''' Holds another report. When its section is written, the report runs over the data source
    ''' the parent gave it and its pages' lines go on the parent's page.
    ''' </summary>
    Public Class SubReport
        Inherits ARControl

        Public Property Report As ActiveReport
        Public Property ReportName As String = String.Empty
        Public Property CloseBorder As Boolean

    End Class

End Namespace
