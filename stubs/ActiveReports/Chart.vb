' Stands in for ActiveReports (DataDynamics): the chart control and its areas, axes, series,
' legends, titles and backdrops as the chart report's designer sets them. Nothing is drawn: on
' the page the chart leaves its titles and each series' points as text.

Imports System.Collections.ObjectModel
Imports System.Drawing.Drawing2D

Namespace DataDynamics.ActiveReports.Chart.Graphics

    Public Enum AntiAliasMode
        Graphics = 1
    End Enum

    Public Enum BackdropStyle
        ColorOnly = 1
    End Enum

    Public Enum GradientType
        Horizontal = 0
        ColorRange = 1
    End Enum

    Public Enum PicturePutStyle
        Tiling = 0
    End Enum

    Public Enum LineStyle
        Solid = 0
        Dotted = 1
    End Enum

    Public Enum ProjectionType
        Orthogonal = 0
    End Enum

    ''' <summary>A fill the designer sets; nothing is drawn, so nothing of it is kept.</summary>
    Public Class Backdrop
        Public Sub New(style As BackdropStyle, color As Color, color2 As Color, gradient As GradientType, hatch As HatchStyle, picture As String, pictureStyle As PicturePutStyle)
        End Sub

        Public Sub New(gradient As GradientType, color As Color, color2 As Color)
        End Sub
    End Class

    ''' <summary>A line the designer sets; nothing is drawn, so nothing of it is kept.</summary>
    Public Class Line
        Public Sub New()
        End Sub

        Public Sub New(color As Color)
        End Sub

        Public Sub New(color As Color, style As LineStyle)
        End Sub

        Public Sub New(color As Color, weight As Integer)
        End Sub

        Public Sub New(color As Color, weight As Integer, style As LineStyle)
        End Sub
    End Class

    Public Structure Point3d
        Public Sub New(x As Single, y As Single, z As Single)
        End Sub
    End Structure

End Namespace

Namespace DataDynamics.ActiveReports.Chart

    Public Enum Alignment
        Center = 0
        North = 1
        South = 2
        East = 3
        West = 4
    End Enum

    Public Enum AxisType
        Categorical = 1
    End Enum

    Public Enum ChartType
        Line = 0
        SplineArea = 1
        Pie3D = 2
    End Enum

    Public Enum ColorPalette
        Standard = 1
        Modern = 2
    End Enum

    Public Enum DockType
        Bottom = 1
    End Enum

    Public Enum LegendMode
        Values = 1
        Categories = 2
    End Enum

    Public Enum LightType
        InfiniteDirectional = 0
    End Enum

    Public Enum MarkerStyle
        Arrow = 1
        Box = 2
        Diamond = 3
        Sphere = 4
        Triangle = 5
    End Enum

    <Flags>
    Public Enum UIOptions
        None = 0
        Animation = 1
    End Enum

    Public Class BackdropItem
        Inherits Global.DataDynamics.ActiveReports.Chart.Graphics.Backdrop

        Public Sub New(style As Global.DataDynamics.ActiveReports.Chart.Graphics.BackdropStyle, color As Color, color2 As Color, gradient As Global.DataDynamics.ActiveReports.Chart.Graphics.GradientType, hatch As HatchStyle, picture As String, pictureStyle As Global.DataDynamics.ActiveReports.Chart.Graphics.PicturePutStyle)
            MyBase.New(style, color, color2, gradient, hatch, picture, pictureStyle)
        End Sub

        Public Sub New(color As Color, alpha As Byte)
            MyBase.New(Global.DataDynamics.ActiveReports.Chart.Graphics.BackdropStyle.ColorOnly, color, color, Global.DataDynamics.ActiveReports.Chart.Graphics.GradientType.Horizontal, HatchStyle.DottedGrid, Nothing, Global.DataDynamics.ActiveReports.Chart.Graphics.PicturePutStyle.Tiling)
        End Sub
    End Class

    Public Class Border
        Public Sub New(line As Global.DataDynamics.ActiveReports.Chart.Graphics.Line, shadowWidth As Integer, shadowColor As Color)
        End Sub
    End Class

    Public Class FontInfo
        Public Sub New(color As Color, font As Font)
            Me.New(color, font, 0.0!)
        End Sub

        ''' <summary>
        ''' Only the angle is kept here; the color and font passed in are dropped, whereas the
        ''' library's FontInfo carries its color and font.
        ''' </summary>
        Public Sub New(color As Color, font As Font, angle As Single)
            Me.Angle = angle
        End Sub

        Public Property Angle As Single
    End Class

    Public Class GridLayout
        Public Sub New(rows As Integer, columns As Integer)
        End Sub
    End Class

    Public Class Tick
        Public Sub New(line As Global.DataDynamics.ActiveReports.Chart.Graphics.Line, gridLine As Global.DataDynamics.ActiveReports.Chart.Graphics.Line, tickStep As Double, length As Single, gridVisible As Boolean)
        End Sub
    End Class

    Public Class Light
        Public Sub New(source As Global.DataDynamics.ActiveReports.Chart.Graphics.Point3d, type As LightType, ambient As Single)
        End Sub
    End Class

    Public Class Projection
        Public Sub New(type As Global.DataDynamics.ActiveReports.Chart.Graphics.ProjectionType, projectionDX As Single, projectionDY As Single, horizontalRotation As Single, verticalRotation As Single)
            Me.ProjectionDX = projectionDX
            Me.ProjectionDY = projectionDY
            Me.HorizontalRotation = horizontalRotation
            Me.VerticalRotation = verticalRotation
        End Sub

        Public Property ProjectionDX As Single
        Public Property ProjectionDY As Single
        Public Property HorizontalRotation As Single
        Public Property VerticalRotation As Single
    End Class

    Public Class PlaneItem
        Public Sub New(backdrop As Global.DataDynamics.ActiveReports.Chart.Graphics.Backdrop)
        End Sub

        Public Property Visible As Boolean = True
    End Class

    Public Class KeyValuePair
        ''' <summary>
        ''' The key and value are dropped, so a CustomProperties list built from these pairs holds
        ''' entries that cannot be read back; the library's pair keeps both.
        ''' </summary>
        Public Sub New(key As String, value As Object)
        End Sub
    End Class

    Public Class CustomProperties
        Inherits Collection(Of KeyValuePair)

        Public Sub New(pairs As KeyValuePair())
            If pairs Is Nothing Then Return
            For Each pair As KeyValuePair In pairs
                Add(pair)
            Next
        End Sub
    End Class

    Public Class LabelInfo
        Public Sub New()
        End Sub

        Public Sub New(line As Global.DataDynamics.ActiveReports.Chart.Graphics.Line, backdrop As Global.DataDynamics.ActiveReports.Chart.Graphics.Backdrop, font As FontInfo, format As String, alignment As Alignment)
        End Sub
    End Class

    Public Class Marker
        Public Property Backdrop As Global.DataDynamics.ActiveReports.Chart.Graphics.Backdrop
        Public Property Line As Global.DataDynamics.ActiveReports.Chart.Graphics.Line
        Public Property Label As LabelInfo
        Public Property Size As Integer
        Public Property Style As MarkerStyle
    End Class

    ''' <summary>The Y values of a point, read from text: one number, or several separated by semicolons.</summary>
    Public Class DoubleArray
        Inherits List(Of Double)

        Public Sub New(values As String)
            If String.IsNullOrEmpty(values) Then Return
            Dim one As Double
            If Double.TryParse(values, one) Then
                Add(one)
                Return
            End If
            For Each part As String In values.Split(";"c)
                If Double.TryParse(part, one) Then Add(one)
            Next
        End Sub
    End Class

    Public Class DataPoint
        ''' <summary>
        ''' Only the X value and the Y values are kept; isEmpty, showInLegend and legendText are
        ''' ignored here, while the library's data point keeps them.
        ''' </summary>
        Public Sub New(xValue As Object, yValues As DoubleArray, isEmpty As Boolean, showInLegend As Boolean, legendText As String)
            Me.XValue = xValue
            Me.YValues = yValues
        End Sub

        Public Property XValue As Object
        Public Property YValues As DoubleArray
    End Class

    Public Class Title
        Public Property Name As String = String.Empty
        Public Property Text As String = String.Empty
        Public Property Alignment As Alignment
        Public Property Backdrop As Global.DataDynamics.ActiveReports.Chart.Graphics.Backdrop
        Public Property Border As Border
        Public Property DockArea As ChartArea
        Public Property Docking As DockType
        Public Property Font As FontInfo
        Public Property Visible As Boolean = True
    End Class

    Public Class Legend
        Public Property Name As String = String.Empty
        Public Property Alignment As Alignment
        Public Property Backdrop As Global.DataDynamics.ActiveReports.Chart.Graphics.Backdrop
        Public Property Border As Border
        Public Property DockArea As ChartArea
        Public Property Header As Title
        Public Property Footer As Title
        Public Property GridLayout As GridLayout
        Public Property LabelsFont As FontInfo
        Public Property Visible As Boolean = True
    End Class

    Public Class AxisBase
        Public Property AxisType As AxisType
        Public Property Title As String = String.Empty
        Public Property TitleFont As FontInfo
        Public Property LabelFont As FontInfo
        Public Property LabelsGap As Integer
        Public Property LabelsVisible As Boolean = True
        Public Property Line As Global.DataDynamics.ActiveReports.Chart.Graphics.Line
        Public Property MajorTick As Tick
        Public Property MinorTick As Tick
        Public Property Position As Single
        Public Property TickOffset As Single
        Public Property Visible As Boolean = True
        Public Property Max As Double = Double.NaN
    End Class

    Public Class Axis
        Inherits AxisBase
    End Class

    ''' <summary>
    ''' The axes of an area. An axis answers to the name of its place in the designer's order:
    ''' AxisX, SecondaryX, AxisY, SecondaryY, AxisZ.
    ''' </summary>
    Public Class AxisCollection
        Inherits Collection(Of AxisBase)

        Private Shared ReadOnly PlaceNames As String() = {"AxisX", "SecondaryX", "AxisY", "SecondaryY", "AxisZ"}

        Public Sub AddRange(axes As AxisBase())
            If axes Is Nothing Then Return
            For Each ax As AxisBase In axes
                Add(ax)
            Next
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As AxisBase
            Get
                For i As Integer = 0 To Count - 1
                    If i < PlaceNames.Length AndAlso String.Equals(PlaceNames(i), name, StringComparison.OrdinalIgnoreCase) Then Return Items(i)
                Next
                Return Nothing
            End Get
        End Property
    End Class

    Public Class ChartArea
        Private ReadOnly mAxes As New AxisCollection

        Public Property Name As String = String.Empty
        Public Property AntiAliasMode As Global.DataDynamics.ActiveReports.Chart.Graphics.AntiAliasMode
        Public Property Backdrop As Global.DataDynamics.ActiveReports.Chart.Graphics.Backdrop
        Public Property Border As Border
        Public Property Light As Light
        Public Property Projection As Projection
        Public Property WallXY As PlaneItem
        Public Property WallXZ As PlaneItem
        Public Property WallYZ As PlaneItem
        Public Property ZDepthRatio As Single

        Public ReadOnly Property Axes As AxisCollection
            Get
                Return mAxes
            End Get
        End Property
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
    End Class

    ''' <summary>
    ''' A series of points. One added without an area or axes takes its chart's first area and
    ''' that area's AxisX and AxisY.
    ''' </summary>
    Public Class Series
        Private ReadOnly mPoints As New DataPointCollection
        Private mAxisX As AxisBase
        Private mAxisY As AxisBase
        Private mChartArea As ChartArea
        Friend mOwner As Global.DataDynamics.ActiveReports.ChartControl

        Public Property Name As String = String.Empty

        Public Property ChartArea As ChartArea
            Get
                If mChartArea Is Nothing AndAlso mOwner IsNot Nothing AndAlso mOwner.ChartAreas.Count > 0 Then Return mOwner.ChartAreas(0)
                Return mChartArea
            End Get
            Set(value As ChartArea)
                mChartArea = value
            End Set
        End Property

        Public Property AxisX As AxisBase
            Get
                If mAxisX Is Nothing AndAlso ChartArea IsNot Nothing Then Return ChartArea.Axes("AxisX")
                Return mAxisX
            End Get
            Set(value As AxisBase)
                mAxisX = value
            End Set
        End Property

        Public Property AxisY As AxisBase
            Get
                If mAxisY Is Nothing AndAlso ChartArea IsNot Nothing Then Return ChartArea.Axes("AxisY")
                Return mAxisY
            End Get
            Set(value As AxisBase)
                mAxisY = value
            End Set
        End Property
        Public Property ColorPalette As ColorPalette
        Public Property Legend As Legend
        Public Property LegendItemsMode As LegendMode
        Public Property LegendText As String = String.Empty
        Public Property Properties As CustomProperties
        Public Property Type As ChartType
        Public Property ValueMembersY As String
        Public Property ValueMemberX As String
        Public Property Marker As Marker

        Public ReadOnly Property Points As DataPointCollection
            Get
                Return mPoints
            End Get
        End Property
    End Class

    ''' <summary>The series of a chart; each knows its chart.</summary>
    Public Class SeriesCollection
        Inherits ChartCollection(Of Series)

        Private ReadOnly mOwner As Global.DataDynamics.ActiveReports.ChartControl

        Friend Sub New(owner As Global.DataDynamics.ActiveReports.ChartControl)
            mOwner = owner
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            MyBase.InsertItem(index, item)
            If item IsNot Nothing Then item.mOwner = mOwner
        End Sub
    End Class

    ''' <summary>A list of chart parts that the designer fills with AddRange.</summary>
    Public Class ChartCollection(Of T)
        Inherits Collection(Of T)

        Public Sub AddRange(items As T())
            If items Is Nothing Then Return
            For Each item As T In items
                Add(item)
            Next
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports

    ''' <summary>A chart in a report section; on the page it leaves its titles and its series' points.</summary>
    Public Class ChartControl
        Inherits ARControl

        Private ReadOnly mChartAreas As New Global.DataDynamics.ActiveReports.Chart.ChartCollection(Of Global.DataDynamics.ActiveReports.Chart.ChartArea)
        Private ReadOnly mLegends As New Global.DataDynamics.ActiveReports.Chart.ChartCollection(Of Global.DataDynamics.ActiveReports.Chart.Legend)
        Private ReadOnly mSeries As Global.DataDynamics.ActiveReports.Chart.SeriesCollection
        Private ReadOnly mTitles As New Global.DataDynamics.ActiveReports.Chart.ChartCollection(Of Global.DataDynamics.ActiveReports.Chart.Title)

        Public Property AutoRefresh As Boolean
        Public Property Backdrop As Global.DataDynamics.ActiveReports.Chart.Graphics.Backdrop
        Public Property ChartBorder As Global.DataDynamics.ActiveReports.Chart.Border
        Public Property UIOptions As Global.DataDynamics.ActiveReports.Chart.UIOptions

        Public ReadOnly Property ChartAreas As Global.DataDynamics.ActiveReports.Chart.ChartCollection(Of Global.DataDynamics.ActiveReports.Chart.ChartArea)
            Get
                Return mChartAreas
            End Get
        End Property

        Public ReadOnly Property Legends As Global.DataDynamics.ActiveReports.Chart.ChartCollection(Of Global.DataDynamics.ActiveReports.Chart.Legend)
            Get
                Return mLegends
            End Get
        End Property

        Public Sub New()
            mSeries = New Global.DataDynamics.ActiveReports.Chart.SeriesCollection(Me)
        End Sub

        Public ReadOnly Property Series As Global.DataDynamics.ActiveReports.Chart.SeriesCollection
            Get
                Return mSeries
            End Get
        End Property

        Public ReadOnly Property Titles As Global.DataDynamics.ActiveReports.Chart.ChartCollection(Of Global.DataDynamics.ActiveReports.Chart.Title)
            Get
                Return mTitles
            End Get
        End Property

        Friend Overrides Function PageText() As String
            Dim lines As New List(Of String)
            For Each ttl As Global.DataDynamics.ActiveReports.Chart.Title In mTitles
                If ttl.Visible AndAlso Not String.IsNullOrEmpty(ttl.Text) Then lines.Add(ttl.Text)
            Next
            For Each ser As Global.DataDynamics.ActiveReports.Chart.Series In mSeries
                Dim points As New List(Of String)
                For Each pt As Global.DataDynamics.ActiveReports.Chart.DataPoint In ser.Points
                    Dim values As New List(Of String)
                    If pt.YValues IsNot Nothing Then
                        For Each y As Double In pt.YValues
                            values.Add(y.ToString())
                        Next
                    End If
                    points.Add(Convert.ToString(pt.XValue) & "=" & String.Join(";", values))
                Next
                lines.Add(ser.Name & ": " & String.Join(vbTab, points))
            Next
            Return String.Join(vbLf, lines)
        End Function
    End Class

End Namespace
