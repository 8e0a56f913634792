' Stands in for DevExpress (DevExpress.XtraReports.UI): reports made of bands and controls.
' CreateDocument runs the bands over the report's DataSource (sorted and grouped by the group
' headers' GroupFields), fills the bound controls from each row, raises BeforePrint on the
' report, bands and controls, and lays the printed rows out on pages whose text can be read
' (Pages(i).Text / Pages(i).Lines). Exports write that text to the file asked for.

Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    Public Enum PageBreak
        BeforeBandExceptFirstEntry = 3
    End Enum

    Public Enum SummaryRunning
        None = 0
        Group = 1
    End Enum

    ''' <summary>Which style values a control takes from itself rather than from its parent.</summary>
    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseBorderWidth As Boolean = True
        Public Property UseTextAlignment As Boolean = True
    End Class

    ''' <summary>Binds a property of a control to a field of a data source.</summary>
    Public Class XRBinding
        Public Sub New(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String)
            Me.PropertyName = propertyName
            Me.DataSource = dataSource
            Me.DataMember = dataMember
            Me.FormatString = formatString
        End Sub

        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property DataSource As Object
        Public ReadOnly Property DataMember As String
        Public Property FormatString As String

        Friend Function Format(ByVal value As Object) As String
            If value Is Nothing OrElse IsDBNull(value) Then Return String.Empty
            If String.IsNullOrEmpty(FormatString) Then Return Convert.ToString(value)
            Return String.Format(FormatString, value)
        End Function
    End Class

    Public Class XRBindingCollection
        Inherits System.Collections.ObjectModel.Collection(Of XRBinding)

        ''' <summary>Adds a binding; a later binding of the same property takes the place of the earlier one.</summary>
        Public Overloads Function Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String) As XRBinding
            Return Add(propertyName, dataSource, dataMember, String.Empty)
        End Function

        Public Overloads Function Add(ByVal propertyName As String, ByVal dataSource As Object, ByVal dataMember As String, ByVal formatString As String) As XRBinding
            Dim b As New XRBinding(propertyName, dataSource, dataMember, formatString)
            Add(b)
            Return b
        End Function

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal binding As XRBinding)
            Dim old As XRBinding = Me.Item(binding.PropertyName)
            If old IsNot Nothing Then
                index = IndexOf(old)
                RemoveAt(index)
            End If
            MyBase.InsertItem(Math.Min(index, Count), binding)
        End Sub

        Default Public Overloads ReadOnly Property Item(ByVal propertyName As String) As XRBinding
            Get
                For Each b As XRBinding In Me
                    If String.Equals(b.PropertyName, propertyName, StringComparison.OrdinalIgnoreCase) Then Return b
                Next
                Return Nothing
            End Get
        End Property
    End Class

    ''' <summary>How a label sums a bound field over a group, page or report.</summary>
    Public Class XRSummary
        Public Property Running As SummaryRunning = SummaryRunning.None
        Public Property FormatString As String = String.Empty

        ''' <summary>The sum of the values.</summary>
        Friend Function Calculate(ByVal values As IEnumerable(Of Object)) As Object
            ' This stub always sums: values that are null, DBNull or not parseable as an
            ' invariant-culture decimal are skipped, and it returns 0 when none remain. It has no
            ' Func property, whereas the DevExpress XRSummary can also count, average and apply
            ' other summary functions.
            Dim list As List(Of Object) = values.Where(Function(v) v IsNot Nothing AndAlso Not IsDBNull(v)).ToList()
            Dim nums As New List(Of Decimal)
            For Each v As Object In list
                Dim d As Decimal
                If Decimal.TryParse(Convert.ToString(v, Globalization.CultureInfo.InvariantCulture), Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, d) Then nums.Add(d)
            Next
            Return nums.Sum()
        End Function
    End Class

    ''' <summary>A field that a group header groups (and sorts) the report's rows by.</summary>
    Public Class GroupField
        Public Sub New(ByVal fieldName As String)
            Me.FieldName = fieldName
        End Sub

        Public Property FieldName As String = String.Empty
    End Class

    Public Class GroupFieldCollection
        Inherits System.Collections.ObjectModel.Collection(Of GroupField)
    End Class

    Public Class XRControlCollection
        Inherits System.Collections.ObjectModel.Collection(Of XRControl)

        Private ReadOnly _owner As XRControl

        Public Sub New(ByVal owner As XRControl)
            _owner = owner
        End Sub

        Public Sub AddRange(ByVal controls As XRControl())
            For Each c As XRControl In controls
                Add(c)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As XRControl)
            item.Parent = _owner
            MyBase.InsertItem(index, item)
        End Sub
    End Class

    ''' <summary>The base of every report element: bounds, text, style, bindings and child controls.</summary>
    Public Class XRControl
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly _controls As XRControlCollection
        Private ReadOnly _bindings As New XRBindingCollection
        Private ReadOnly _stylePriority As New StylePriority
        Private _location As PointFloat
        Private _size As New SizeF(100.0F, 23.0F)
        Private _font As Font

        Public Event BeforePrint As PrintEventHandler

        Public Sub New()
            _controls = New XRControlCollection(Me)
        End Sub

        Public Property Name As String = String.Empty
        Public Property Visible As Boolean = True
        Public Property CanShrink As Boolean
        Public Property ForeColor As Color = Color.Black
        Public Property Borders As BorderSide
        Public Property BorderWidth As Single = 1.0F
        Public Property Padding As PaddingInfo
        Public Property TextAlignment As TextAlignment = TextAlignment.TopLeft
        Public Property Multiline As Boolean
        Public Property Parent As XRControl

        Private _text As String = String.Empty
        Public Overridable Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = If(value, String.Empty)
            End Set
        End Property

        Public Property Font As Font
            Get
                If _font IsNot Nothing Then Return _font
                If Parent IsNot Nothing Then Return Parent.Font
                Return New Font("Times New Roman", 9.75F)
            End Get
            Set(ByVal value As Font)
                _font = value
            End Set
        End Property

        Public ReadOnly Property StylePriority As StylePriority
            Get
                Return _stylePriority
            End Get
        End Property

        Public ReadOnly Property Controls As XRControlCollection
            Get
                Return _controls
            End Get
        End Property

        Public ReadOnly Property DataBindings As XRBindingCollection
            Get
                Return _bindings
            End Get
        End Property

        Public Property LocationFloat As PointFloat
            Get
                Return _location
            End Get
            Set(ByVal value As PointFloat)
                _location = value
            End Set
        End Property

        Public Property SizeF As SizeF
            Get
                Return _size
            End Get
            Set(ByVal value As SizeF)
                _size = value
            End Set
        End Property

        Public Overridable Property HeightF As Single
            Get
                Return _size.Height
            End Get
            Set(ByVal value As Single)
                _size = New SizeF(_size.Width, value)
            End Set
        End Property

        Public ReadOnly Property Band As Band
            Get
                Dim c As XRControl = Me
                While c IsNot Nothing AndAlso Not TypeOf c Is Band
                    c = c.Parent
                End While
                Return TryCast(c, Band)
            End Get
        End Property

        ''' <summary>Raises BeforePrint; True when a handler cancelled printing of this element.</summary>
        Friend Function RaiseBeforePrint() As Boolean
            Dim e As New PrintEventArgs
            OnBeforePrint(e)
            Return e.Cancel
        End Function

        Protected Overridable Sub OnBeforePrint(ByVal e As PrintEventArgs)
            RaiseEvent BeforePrint(Me, e)
        End Sub

        ''' <summary>Sets the bound properties from the current row of the running report.</summary>
        Friend Overridable Sub ApplyBindings(ByVal run As ReportRun)
            For Each b As XRBinding In _bindings
                Dim value As Object = run.ValueFor(b)
                ApplyBinding(b, value)
            Next
        End Sub

        Protected Friend Overridable Sub ApplyBinding(ByVal binding As XRBinding, ByVal value As Object)
            ' Only Text and Visible bindings take effect in this stub, and a binding to any other
            ' property is silently ignored, whereas DevExpress sets whichever control property the
            ' binding names.
            Select Case binding.PropertyName.ToLowerInvariant()
                Case "text" : Text = binding.Format(value)
                Case "visible" : If value IsNot Nothing AndAlso Not IsDBNull(value) Then Visible = CBool(value)
            End Select
        End Sub

        ''' <summary>The text this control prints (empty for lines and pictures).</summary>
        Friend Overridable Function PrintedText(ByVal run As ReportRun) As String
            Return Text
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class XRLabel
        Inherits XRControl

        Public Property Summary As XRSummary = New XRSummary

        Public Sub New()
            Padding = New PaddingInfo(2, 2, 0, 0, 100.0F)
        End Sub

        Friend Overrides Sub ApplyBindings(ByVal run As ReportRun)
            If Summary IsNot Nothing AndAlso Summary.Running <> SummaryRunning.None Then
                Dim b As XRBinding = DataBindings("Text")
                If b IsNot Nothing Then
                    Dim total As Object = Summary.Calculate(run.SummaryValues(b, Summary.Running, Me))
                    If total Is Nothing Then
                        Text = String.Empty
                    ElseIf Not String.IsNullOrEmpty(Summary.FormatString) Then
                        Text = String.Format(Summary.FormatString, total)
                    Else
                        Text = b.Format(total)
                    End If
                    For Each other As XRBinding In DataBindings
                        If other IsNot b Then ApplyBinding(other, run.ValueFor(other))
                    Next
                    Return
                End If
            End If
            MyBase.ApplyBindings(run)
        End Sub
    End Class

    Public Class XRLine
        Inherits XRControl

        Friend Overrides Function PrintedText(ByVal run As ReportRun) As String
            Return String.Empty
        End Function
    End Class

    ''' <summary>Prints the page number and count.</summary>
    Public Class XRPageInfo
        Inherits XRControl

        Public Property Format As String = String.Empty

        Friend Overrides Function PrintedText(ByVal run As ReportRun) As String
            ' Page numbers are filled in once the pages are known.
            Return ReportRun.PageInfoMarker & Name & ReportRun.PageInfoMarker
        End Function

        Friend Function PageText(ByVal pageNumber As Integer, ByVal pageCount As Integer) As String
            Return If(String.IsNullOrEmpty(Format), String.Format("{0} / {1}", pageNumber, pageCount), String.Format(Format, pageNumber, pageCount))
        End Function
    End Class

    Public Class XRPictureBox
        Inherits XRControl

        Public Property Sizing As ImageSizeMode

        Friend Overrides Function PrintedText(ByVal run As ReportRun) As String
            Return String.Empty
        End Function
    End Class

    ''' <summary>Rich text: set as HTML or RTF, printed as its plain text.</summary>
    Public Class XRRichText
        Inherits XRControl

        Private _html As String = String.Empty
        Private _rtf As String = String.Empty

        Public Property Html As String
            Get
                Return _html
            End Get
            Set(ByVal value As String)
                _html = If(value, String.Empty)
                _rtf = String.Empty
                MyBase.Text = HtmlToText(_html)
            End Set
        End Property

        Public Property SerializableRtfString As String
            Get
                Return _rtf
            End Get
            Set(ByVal value As String)
                _rtf = If(value, String.Empty)
                _html = String.Empty
                MyBase.Text = RtfToText(_rtf)
            End Set
        End Property

        Protected Friend Overrides Sub ApplyBinding(ByVal binding As XRBinding, ByVal value As Object)
            Select Case binding.PropertyName.ToLowerInvariant()
                Case "html" : Html = binding.Format(value)
                Case Else : MyBase.ApplyBinding(binding, value)
            End Select
        End Sub

        Friend Shared Function HtmlToText(ByVal html As String) As String
            If String.IsNullOrEmpty(html) Then Return String.Empty
            Dim s As String = Regex.Replace(html, "<(script|style|head)[^>]*>.*?</\1>", String.Empty, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            s = Regex.Replace(s, "[\r\n]+", " ")
            s = Regex.Replace(s, "<br\s*/?>|</p>|</div>|</tr>|</h\d>|</li>", vbLf, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "</td>|</th>", vbTab, RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "<[^>]+>", String.Empty)
            s = Net.WebUtility.HtmlDecode(s).Replace(ChrW(160), " "c)
            Dim lines As IEnumerable(Of String) = s.Split(ControlChars.Lf).Select(Function(l) Regex.Replace(l, "[ ]{2,}", " ").Trim(" "c, ControlChars.Tab))
            Return String.Join(vbLf, lines.Where(Function(l) l.Length > 0))
        End Function

        Friend Shared Function RtfToText(ByVal rtf As String) As String
            If String.IsNullOrEmpty(rtf) Then Return String.Empty
            If Not rtf.TrimStart().StartsWith("{\rtf", StringComparison.Ordinal) Then Return rtf
            Dim s As String = Regex.Replace(rtf, "\{\\\*[^{}]*(\{[^{}]*\}[^{}]*)*\}", String.Empty)
            s = Regex.Replace(s, "\{\\(fonttbl|colortbl|stylesheet|info)[^{}]*(\{[^{}]*\}[^{}]*)*\}", String.Empty)
            s = Regex.Replace(s, "\\par[d]?\b ?", vbLf)
            s = Regex.Replace(s, "\\'([0-9a-fA-F]{2})", Function(m) ChrW(Convert.ToInt32(m.Groups(1).Value, 16)).ToString())
            s = Regex.Replace(s, "\\[a-zA-Z]+-?\d* ?", String.Empty)
            s = s.Replace("{", String.Empty).Replace("}", String.Empty).Replace("\\", "\")
            Dim lines As IEnumerable(Of String) = s.Split(ControlChars.Lf).Select(Function(l) l.Trim())
            Return String.Join(vbLf, lines.Where(Function(l) l.Length > 0))
        End Function
    End Class

    ''' <summary>Prints another report (ReportSource) inside the band that holds it.</summary>
    Public Class XRSubreport
        Inherits XRControl

        Public Property ReportSource As XtraReport

        Friend Overrides Function PrintedText(ByVal run As ReportRun) As String
            Return String.Empty
        End Function
    End Class

    ''' <summary>A horizontal strip of a report.</summary>
    Public Class Band
        Inherits XRControl

        Public Sub New()
            HeightF = 100.0F
            Padding = New PaddingInfo(0, 0, 0, 0, 100.0F)
        End Sub

        Public Property PageBreak As PageBreak
        Public Property Level As Integer
    End Class

    Public Class DetailBand
        Inherits Band

    End Class

    Public Class TopMarginBand
        Inherits Band
    End Class

    Public Class BottomMarginBand
        Inherits Band
    End Class

    Public Class PageHeaderBand
        Inherits Band
    End Class

    Public Class PageFooterBand
        Inherits Band
    End Class

    Public Class GroupHeaderBand
        Inherits Band

        Private ReadOnly _groupFields As New GroupFieldCollection

        Public ReadOnly Property GroupFields As GroupFieldCollection
            Get
                Return _groupFields
            End Get
        End Property

        Public Property RepeatEveryPage As Boolean
    End Class

    Public Class GroupFooterBand
        Inherits Band

    End Class

    Public Class BandCollection
        Inherits System.Collections.ObjectModel.Collection(Of Band)

        Private ReadOnly _owner As XtraReport

        Public Sub New(ByVal owner As XtraReport)
            _owner = owner
        End Sub

        Public Sub AddRange(ByVal bands As Band())
            For Each b As Band In bands
                Add(b)
            Next
        End Sub

        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As Band)
            item.Parent = _owner
            MyBase.InsertItem(index, item)
        End Sub

        ''' <summary>The first band of the given kind, or Nothing.</summary>
        Friend Function OfKind(Of T As Band)() As T
            Return Me.OfType(Of T)().FirstOrDefault()
        End Function

    End Class

    Public Class Watermark
        Public Property Text As String = String.Empty
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Red
    End Class

    ''' <summary>A report: bands over a data source, made into pages by CreateDocument.</summary>
    Public Class XtraReport
        Inherits Band

        Private ReadOnly _bands As BandCollection
        Private ReadOnly _printingSystem As New PrintingSystem
        Private ReadOnly _watermark As New Watermark
        Private _run As ReportRun

        Public Sub New()
            _bands = New BandCollection(Me)
            Font = New Font("Times New Roman", 9.75F)
        End Sub

        Public Property DataSource As Object
        Public Property Version As String = String.Empty
        Public Property Margins As Margins = New Margins(100, 100, 100, 100)

        Public ReadOnly Property Bands As BandCollection
            Get
                Return _bands
            End Get
        End Property

        Public ReadOnly Property Watermark As Watermark
            Get
                Return _watermark
            End Get
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystem
            Get
                Return _printingSystem
            End Get
        End Property

        ''' <summary>The pages made by CreateDocument.</summary>
        Public ReadOnly Property Pages As PageList
            Get
                Return _printingSystem.Pages
            End Get
        End Property

        ''' <summary>The height of the report's (Letter) page, in hundredths of an inch.</summary>
        Friend Const PageHeight As Integer = 1100

        ''' <summary>Runs the report over its data and makes its pages.</summary>
        Public Sub CreateDocument()
            Dim run As New ReportRun(Me)
            _run = run
            Dim pages As List(Of Page) = run.MakePages()
            _printingSystem.Pages.Clear()
            _printingSystem.Pages.AddRange(pages)
        End Sub

        Private Sub EnsureDocument()
            If _printingSystem.Pages.Count = 0 Then CreateDocument()
        End Sub

        ''' <summary>Makes the subreport's rows (without page bands) for a band that holds it.</summary>
        Friend Function RunAsSubreport() As List(Of PrintedLine)
            Dim run As New ReportRun(Me)
            _run = run
            Return run.BodyLines()
        End Function

        ''' <summary>The named column's value in the row being printed.</summary>
        Public Function GetCurrentColumnValue(ByVal columnName As String) As Object
            If _run Is Nothing Then Return Nothing
            Return _run.CurrentValue(columnName)
        End Function

        Public Sub ExportToPdf(ByVal path As String)
            EnsureDocument()
            _printingSystem.ExportToPdf(path)
        End Sub

    End Class

    ''' <summary>Report helpers called as module functions.</summary>
    Public Module XtraReportExtensions

        ''' <summary>Asks for a printer and prints the report's pages there.</summary>
        <Extension()>
        Public Function PrintDialog(ByVal report As XtraReport) As DialogResult
            If report.Pages.Count = 0 Then report.CreateDocument()
            Using doc As PrintDocument = ReportPreview.MakePrintDocument(report)
                Using dlg As New System.Windows.Forms.PrintDialog With {.Document = doc, .UseEXDialog = True}
                    Dim result As DialogResult = dlg.ShowDialog()
                    If result = DialogResult.OK Then doc.Print()
                    Return result
                End Using
            End Using
        End Function
    End Module

    ''' <summary>A print document for a report's pages.</summary>
    Friend Module ReportPreview

        Friend Function MakePrintDocument(ByVal report As XtraReport) As PrintDocument
            Dim doc As New PrintDocument
            Dim index As Integer = 0
            doc.DefaultPageSettings.Margins = report.Margins
            AddHandler doc.PrintPage,
                Sub(s As Object, e As PrintPageEventArgs)
                    If index >= report.Pages.Count Then
                        e.HasMorePages = False
                        Return
                    End If
                    ' Each page prints only its text lines, in Arial 9 pt, left-aligned at the
                    ' margin and stacked one font height apart from the top margin. This ignores
                    ' the report's fonts, positions, borders, pictures and watermark, which the
                    ' DevExpress print path renders.
                    Using font As New Font("Arial", 9.0F)
                        Dim y As Single = e.MarginBounds.Top
                        For Each line As String In report.Pages(index).Lines
                            e.Graphics.DrawString(line.Replace(vbTab, "    "), font, Brushes.Black, e.MarginBounds.Left, y)
                            y += font.GetHeight(e.Graphics)
                        Next
                    End Using
                    index += 1
                    e.HasMorePages = index < report.Pages.Count
                End Sub
            Return doc
        End Function
    End Module

End Namespace
