' Stands in for DevExpress (DevExpress.Utils, DevExpress.LookAndFeel): small value types,
' appearances and an image collection, written from what the project's files call.

Namespace DevExpress.Utils

    ''' <summary>
    ''' This stub has no DefaultBoolean.Default member, unlike DevExpress, where Default (2) follows
    ''' True and False, so code cannot name the inherit-the-default choice here.
    ''' </summary>
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
    End Enum

    Public Enum FormatType
        None = 0
        Numeric = 1
        DateTime = 2
        Custom = 3
    End Enum

    ''' <summary>
    ''' This stub has no HorzAlignment.Default member, unlike DevExpress, where Default is 0; a
    ''' TextOptions whose HAlignment is never set therefore holds 0, a value none of these members
    ''' names.
    ''' </summary>
    Public Enum HorzAlignment
        Near = 1
        Center = 2
        Far = 3
    End Enum

    ''' <summary>A point with single precision coordinates (report units).</summary>
    <Serializable()>
    Public Structure PointFloat
        Private _x As Single
        Private _y As Single

        Public Sub New(ByVal x As Single, ByVal y As Single)
            _x = x
            _y = y
        End Sub

        Public Property X As Single
            Get
                Return _x
            End Get
            Set(ByVal value As Single)
                _x = value
            End Set
        End Property

        Public Property Y As Single
            Get
                Return _y
            End Get
            Set(ByVal value As Single)
                _y = value
            End Set
        End Property
    End Structure

    ''' <summary>How a value is formatted for display.</summary>
    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = String.Empty

        Public Function GetDisplayText(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return String.Empty
            If FormatType = FormatType.None OrElse String.IsNullOrEmpty(FormatString) Then Return value.ToString()
            If FormatString.Contains("{0") Then Return String.Format(FormatString, value)
            If TypeOf value Is IFormattable Then Return CType(value, IFormattable).ToString(FormatString, Nothing)
            Return value.ToString()
        End Function
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
    End Class

    ''' <summary>Colours, font and text options of a painted element.</summary>
    Public Class AppearanceObject
        Private _font As Font
        Private _foreColor As Color = Color.Empty
        Private _backColor As Color = Color.Empty
        Private ReadOnly _options As New AppearanceOptions
        Private ReadOnly _textOptions As New TextOptions

        Public Property Font As Font
            Get
                Return _font
            End Get
            Set(ByVal value As Font)
                _font = value
                _options.UseFont = value IsNot Nothing
            End Set
        End Property

        Public Property ForeColor As Color
            Get
                Return _foreColor
            End Get
            Set(ByVal value As Color)
                _foreColor = value
                _options.UseForeColor = Not value.IsEmpty
            End Set
        End Property

        Public Property BackColor As Color
            Get
                Return _backColor
            End Get
            Set(ByVal value As Color)
                _backColor = value
                _options.UseBackColor = Not value.IsEmpty
            End Set
        End Property

        Public Property BackColor2 As Color = Color.Empty

        Public ReadOnly Property Options As AppearanceOptions
            Get
                Return _options
            End Get
        End Property

        Public ReadOnly Property TextOptions As TextOptions
            Get
                Return _textOptions
            End Get
        End Property

        ''' <summary>Writes the colours and font that are set here onto a grid cell style.</summary>
        Friend Sub ApplyTo(ByVal style As DataGridViewCellStyle)
            If _options.UseFont AndAlso _font IsNot Nothing Then style.Font = _font
            If _options.UseForeColor AndAlso Not _foreColor.IsEmpty Then style.ForeColor = _foreColor
            If _options.UseBackColor AndAlso Not _backColor.IsEmpty Then style.BackColor = _backColor
            Select Case _textOptions.HAlignment
                Case HorzAlignment.Near : style.Alignment = DataGridViewContentAlignment.MiddleLeft
                Case HorzAlignment.Center : style.Alignment = DataGridViewContentAlignment.MiddleCenter
            End Select
        End Sub
    End Class

    ''' <summary>A list of images of one size.</summary>
    Public Class ImageCollection
        Inherits Component

        Private ReadOnly _images As New List(Of Image)

        Public Property ImageSize As Size = New Size(16, 16)

        Public ReadOnly Property Count As Integer
            Get
                Return _images.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Image
            Get
                Return _images(index)
            End Get
        End Property

        Public Sub AddImage(ByVal image As Image)
            _images.Add(image)
        End Sub
    End Class

End Namespace

Namespace DevExpress.LookAndFeel

    ''' <summary>Look and feel settings of a control; kept and handed back.</summary>
    Public Class UserLookAndFeel
        Public Property UseDefaultLookAndFeel As Boolean = True
    End Class

End Namespace

Namespace DevExpress.Utils

    ''' <summary>Reads the rows and fields of a data source (DataView, DataTable, DataSet, lists, objects).</summary>
    Friend Module DataSourceReader

        Friend Function GetList(ByVal dataSource As Object, ByVal dataMember As String) As IList
            If dataSource Is Nothing Then Return Nothing
            Dim ds As DataSet = TryCast(dataSource, DataSet)
            If ds IsNot Nothing Then
                If Not String.IsNullOrEmpty(dataMember) AndAlso ds.Tables.Contains(dataMember) Then Return ds.Tables(dataMember).DefaultView
                If ds.Tables.Count > 0 Then Return ds.Tables(0).DefaultView
                Return Nothing
            End If
            Dim dt As DataTable = TryCast(dataSource, DataTable)
            If dt IsNot Nothing Then Return dt.DefaultView
            Dim ls As IListSource = TryCast(dataSource, IListSource)
            If ls IsNot Nothing Then Return ls.GetList()
            Dim l As IList = TryCast(dataSource, IList)
            If l IsNot Nothing Then Return l
            Dim en As IEnumerable = TryCast(dataSource, IEnumerable)
            If en IsNot Nothing AndAlso Not TypeOf dataSource Is String Then
                Dim a As New ArrayList
                For Each o As Object In en
                    a.Add(o)
                Next
                Return a
            End If
            Return New ArrayList From {dataSource}
        End Function

        Friend Function GetItemProperties(ByVal list As IList) As PropertyDescriptorCollection
            If list Is Nothing Then Return Nothing
            Dim typed As ITypedList = TryCast(list, ITypedList)
            If typed IsNot Nothing Then Return typed.GetItemProperties(Nothing)
            If list.Count > 0 AndAlso list(0) IsNot Nothing Then Return TypeDescriptor.GetProperties(list(0))
            Dim t As Type = list.GetType()
            If t.IsGenericType Then Return TypeDescriptor.GetProperties(t.GetGenericArguments()(0))
            Return Nothing
        End Function
    End Module

End Namespace
