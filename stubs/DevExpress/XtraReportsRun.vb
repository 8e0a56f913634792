' Stands in for DevExpress (DevExpress.XtraReports.UI): the run of one report. It reads the rows
' of the report's DataSource, sorts and groups them by the group headers' GroupFields, prints
' the bands (bindings filled, BeforePrint raised) into blocks of text lines and lays the blocks
' out on pages with the page header and footer of each page.

Imports DevExpress.Utils
Imports DevExpress.XtraPrinting

Namespace DevExpress.XtraReports.UI

    ''' <summary>One printed line of text and the height it takes on the page.</summary>
    Friend Class PrintedLine
        Public Sub New(ByVal text As String, ByVal height As Single)
            Me.Text = text
            Me.Height = height
        End Sub

        Public ReadOnly Property Text As String
        Public ReadOnly Property Height As Single
    End Class

    ''' <summary>One printed instance of a band.</summary>
    Friend Class PrintedBlock
        Public ReadOnly Lines As New List(Of PrintedLine)
        Public Height As Single
        Public BreakBefore As Boolean
        Public RowIndex As Integer
        Public RepeatHeaders As New List(Of PrintedBlock)
    End Class

    Friend Class ReportRun
        Friend Const PageInfoMarker As Char = ChrW(1)

        Private ReadOnly _report As XtraReport
        Private _source As Object
        Private _list As IList
        Private ReadOnly _rows As New List(Of Object)
        Private _current As Integer = -1
        Private ReadOnly _groups As New List(Of GroupHeaderBand)
        Private _groupStart As Integer()
        Private ReadOnly _pageInfos As New Dictionary(Of String, XRPageInfo)
        Private _cancelled As Boolean

        Public Sub New(ByVal report As XtraReport)
            _report = report
        End Sub

        Public ReadOnly Property RowCount As Integer
            Get
                Return _rows.Count
            End Get
        End Property

        Public ReadOnly Property CurrentRow As Object
            Get
                If _current < 0 OrElse _current >= _rows.Count Then Return Nothing
                Return _rows(_current)
            End Get
        End Property

        ''' <summary>Raises the report's BeforePrint, then reads, sorts and groups the rows.</summary>
        Private Sub Prepare()
            _cancelled = _report.RaiseBeforePrint()
            _source = _report.DataSource
            If _source Is Nothing Then _source = FirstBindingSource(_report)
            If _source IsNot Nothing Then
                _list = DataSourceReader.GetList(_source, Nothing)
                For Each item As Object In _list
                    _rows.Add(item)
                Next
            Else
                ' A report without data prints its detail once.
                _rows.Add(Nothing)
            End If
            _groups.AddRange(From b As Band In _report.Bands Where TypeOf b Is GroupHeaderBand Order By -b.Level Select CType(b, GroupHeaderBand))
            ReDim _groupStart(_groups.Count - 1)
            Dim sortFields As New List(Of GroupField)
            For Each g As GroupHeaderBand In _groups
                sortFields.AddRange(g.GroupFields)
            Next
            sortFields = sortFields.Where(Function(f) Not String.IsNullOrEmpty(f.FieldName)).ToList()
            If sortFields.Count > 0 AndAlso _rows.Count > 1 Then
                ' Rows are always sorted in ascending order by every group field, with null or
                ' DBNull values first. GroupField.SortOrder is never read, unlike DevExpress,
                ' which sorts descending for Descending and leaves the rows in source order for
                ' None.
                Dim sorted As List(Of Object) = _rows.OrderBy(Function(r) r, New RowComparer(Me, sortFields)).ToList()
                _rows.Clear()
                _rows.AddRange(sorted)
            End If
        End Sub

        Private Shared Function FirstBindingSource(ByVal control As XRControl) As Object
            For Each b As XRBinding In control.DataBindings
                If b.DataSource IsNot Nothing Then Return b.DataSource
            Next
            Dim report As XtraReport = TryCast(control, XtraReport)
            If report IsNot Nothing Then
                For Each band As Band In report.Bands
                    Dim s As Object = FirstBindingSource(band)
                    If s IsNot Nothing Then Return s
                Next
            End If
            For Each c As XRControl In control.Controls
                Dim s As Object = FirstBindingSource(c)
                If s IsNot Nothing Then Return s
            Next
            Return Nothing
        End Function

        Private Class RowComparer
            Implements IComparer(Of Object)
            Private ReadOnly _run As ReportRun
            Private ReadOnly _fields As List(Of GroupField)

            Public Sub New(ByVal run As ReportRun, ByVal fields As List(Of GroupField))
                _run = run
                _fields = fields
            End Sub

            Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer(Of Object).Compare
                For Each f As GroupField In _fields
                    Dim r As Integer = CompareValues(ValueOf(x, f.FieldName), ValueOf(y, f.FieldName))
                    If r <> 0 Then Return r
                Next
                Return 0
            End Function
        End Class

        Private Shared Function CompareValues(ByVal a As Object, ByVal b As Object) As Integer
            Dim an As Boolean = a Is Nothing OrElse IsDBNull(a)
            Dim bn As Boolean = b Is Nothing OrElse IsDBNull(b)
            If an OrElse bn Then Return If(an AndAlso bn, 0, If(an, -1, 1))
            Try
                Return System.Collections.Comparer.Default.Compare(a, b)
            Catch ex As ArgumentException
                Return String.Compare(a.ToString(), b.ToString(), StringComparison.CurrentCulture)
            End Try
        End Function

        ''' <summary>The value of a field of a data item (DataRowView, DataRow or object).</summary>
        Friend Shared Function ValueOf(ByVal item As Object, ByVal field As String) As Object
            If item Is Nothing OrElse String.IsNullOrEmpty(field) Then Return Nothing
            Dim drv As DataRowView = TryCast(item, DataRowView)
            If drv IsNot Nothing Then
                If drv.Row.Table.Columns.Contains(field) Then Return drv(field)
                Return Nothing
            End If
            Dim dr As DataRow = TryCast(item, DataRow)
            If dr IsNot Nothing Then
                If dr.Table.Columns.Contains(field) Then Return dr(field)
                Return Nothing
            End If
            Dim pd As ComponentModel.PropertyDescriptor = ComponentModel.TypeDescriptor.GetProperties(item).Find(field, True)
            If pd Is Nothing Then Return Nothing
            Return pd.GetValue(item)
        End Function

        Public Function CurrentValue(ByVal field As String) As Object
            Return ValueOf(CurrentRow, field)
        End Function

        Private Function IsReportSource(ByVal source As Object) As Boolean
            If source Is Nothing OrElse source Is _source OrElse source Is _report.DataSource Then Return True
            Return _list IsNot Nothing AndAlso DataSourceReader.GetList(source, Nothing) Is _list
        End Function

        ''' <summary>The value a binding gives for the current row (other data sources give their first row).</summary>
        Public Function ValueFor(ByVal binding As XRBinding) As Object
            If IsReportSource(binding.DataSource) Then Return CurrentValue(binding.DataMember)
            Dim l As IList = DataSourceReader.GetList(binding.DataSource, String.Empty)
            If l Is Nothing Then Return ValueOf(binding.DataSource, binding.DataMember)
            If l.Count = 0 Then Return Nothing
            Return ValueOf(l(0), binding.DataMember)
        End Function

        ''' <summary>The bound values a summary adds up: the rows of the group, or of the report so far.</summary>
        Public Function SummaryValues(ByVal binding As XRBinding, ByVal running As SummaryRunning, ByVal label As XRControl) As IEnumerable(Of Object)
            Dim first As Integer = 0
            ' Only Group restarts the range here. Page and every other running mode add up from
            ' the report's first row, unlike DevExpress, where a Page summary restarts on each
            ' printed page.
            If running = SummaryRunning.Group AndAlso _groups.Count > 0 Then
                Dim g As Integer = _groups.Count - 1
                Dim band As Band = label.Band
                If TypeOf band Is GroupHeaderBand OrElse TypeOf band Is GroupFooterBand Then
                    For i As Integer = 0 To _groups.Count - 1
                        If _groups(i).Level = band.Level Then g = i
                    Next
                End If
                first = _groupStart(g)
            End If
            Dim values As New List(Of Object)
            If Not IsReportSource(binding.DataSource) Then
                values.Add(ValueFor(binding))
                Return values
            End If
            For i As Integer = first To Math.Min(_current, _rows.Count - 1)
                values.Add(ValueOf(_rows(i), binding.DataMember))
            Next
            Return values
        End Function

        Private Function GroupKey(ByVal g As Integer, ByVal rowIndex As Integer) As String
            Dim parts As New List(Of String)
            For Each f As GroupField In _groups(g).GroupFields
                Dim v As Object = ValueOf(_rows(rowIndex), f.FieldName)
                parts.Add(If(v Is Nothing OrElse IsDBNull(v), ChrW(0), Convert.ToString(v, Globalization.CultureInfo.InvariantCulture)))
            Next
            Return String.Join(ChrW(31), parts)
        End Function

        ''' <summary>First group (outermost first) whose key differs between two rows; the group count when none does.</summary>
        Private Function FirstChangedGroup(ByVal a As Integer, ByVal b As Integer) As Integer
            For g As Integer = 0 To _groups.Count - 1
                If GroupKey(g, a) <> GroupKey(g, b) Then Return g
            Next
            Return _groups.Count
        End Function

        Private Function FooterFor(ByVal header As GroupHeaderBand) As GroupFooterBand
            For Each b As Band In _report.Bands
                If TypeOf b Is GroupFooterBand AndAlso b.Level = header.Level Then Return CType(b, GroupFooterBand)
            Next
            Return Nothing
        End Function

        ''' <summary>Prints the report header, groups, details and report footer.</summary>
        Private Function BodyBlocks() As List(Of PrintedBlock)
            Dim blocks As New List(Of PrintedBlock)
            If _cancelled Then Return blocks
            Dim active(_groups.Count - 1) As PrintedBlock
            Dim headerCount(_groups.Count - 1) As Integer
            Dim footerCount(_groups.Count - 1) As Integer
            _current = If(_rows.Count > 0, 0, -1)
            Dim detail As Band = _report.Bands.OfKind(Of DetailBand)()
            ' Only group headers, details and group footers are printed per row here. No
            ' ReportHeaderBand or ReportFooterBand is printed, unlike DevExpress, which prints the
            ' report header once before the first group and the report footer once after the last.
            For i As Integer = 0 To _rows.Count - 1
                _current = i
                Dim startGroup As Integer = If(i = 0, 0, FirstChangedGroup(i - 1, i))
                For g As Integer = startGroup To _groups.Count - 1
                    _groupStart(g) = i
                    active(g) = Nothing
                    Dim header As GroupHeaderBand = _groups(g)
                    Dim block As PrintedBlock = PrintBand(header)
                    If block IsNot Nothing Then
                        ApplyPageBreak(block, header.PageBreak, headerCount(g) = 0)
                        headerCount(g) += 1
                        Add(blocks, block, ActiveHeaders(active, g))
                        If header.RepeatEveryPage Then active(g) = block
                    End If
                Next
                Add(blocks, PrintBand(detail), ActiveHeaders(active, _groups.Count))
                Dim endGroup As Integer = If(i = _rows.Count - 1, 0, FirstChangedGroup(i, i + 1))
                For g As Integer = _groups.Count - 1 To endGroup Step -1
                    Dim footer As GroupFooterBand = FooterFor(_groups(g))
                    Dim block As PrintedBlock = PrintBand(footer)
                    If block IsNot Nothing Then
                        ApplyPageBreak(block, footer.PageBreak, footerCount(g) = 0)
                        footerCount(g) += 1
                        Add(blocks, block, ActiveHeaders(active, g + 1))
                    End If
                    active(g) = Nothing
                Next
            Next
            Return blocks
        End Function

        Private Shared Function ActiveHeaders(ByVal active As PrintedBlock(), ByVal count As Integer) As List(Of PrintedBlock)
            Dim l As New List(Of PrintedBlock)
            For g As Integer = 0 To Math.Min(count, active.Length) - 1
                If active(g) IsNot Nothing Then l.Add(active(g))
            Next
            Return l
        End Function

        Private Shared Sub ApplyPageBreak(ByVal block As PrintedBlock, ByVal pageBreak As PageBreak, ByVal firstEntry As Boolean)
            ' Only BeforeBandExceptFirstEntry sets a break in this stub. BeforeBand, AfterBand and
            ' AfterBandExceptLastEntry are ignored, unlike DevExpress, which starts a new page
            ' before or after the band for them.
            Select Case pageBreak
                Case PageBreak.BeforeBandExceptFirstEntry : block.BreakBefore = Not firstEntry
            End Select
        End Sub

        Private Sub Add(ByVal blocks As List(Of PrintedBlock), ByVal block As PrintedBlock, ByVal repeatHeaders As List(Of PrintedBlock))
            If block Is Nothing Then Return
            If repeatHeaders IsNot Nothing Then block.RepeatHeaders = repeatHeaders
            blocks.Add(block)
        End Sub

        Private Class ControlText
            Public Control As XRControl
            Public Lines As String()
            Public Subreport As List(Of PrintedLine)
            Public Printed As Boolean
        End Class

        ''' <summary>Prints one band for the current row: bindings, BeforePrint, then its rows of text.</summary>
        Private Function PrintBand(ByVal band As Band) As PrintedBlock
            If band Is Nothing Then Return Nothing
            For Each c As XRControl In band.Controls
                c.ApplyBindings(Me)
            Next
            If band.RaiseBeforePrint() OrElse Not band.Visible Then Return Nothing
            Dim items As New List(Of ControlText)
            For Each c As XRControl In band.Controls.OrderBy(Function(x) x.LocationFloat.Y).ThenBy(Function(x) x.LocationFloat.X)
                Dim ct As New ControlText With {.Control = c}
                If c.Visible AndAlso Not c.RaiseBeforePrint() AndAlso c.Visible Then
                    ct.Printed = True
                    Dim subreport As XRSubreport = TryCast(c, XRSubreport)
                    If subreport IsNot Nothing Then
                        If subreport.ReportSource IsNot Nothing Then ct.Subreport = subreport.ReportSource.RunAsSubreport()
                        ct.Lines = New String() {}
                    Else
                        Dim text As String = c.PrintedText(Me)
                        Dim pageInfo As XRPageInfo = TryCast(c, XRPageInfo)
                        If pageInfo IsNot Nothing Then _pageInfos(pageInfo.Name) = pageInfo
                        ct.Lines = If(String.IsNullOrEmpty(text), New String() {}, text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Split(ControlChars.Lf))
                    End If
                Else
                    ct.Lines = New String() {}
                End If
                items.Add(ct)
            Next
            Dim block As New PrintedBlock With {.RowIndex = Math.Max(_current, 0)}
            Dim height As Single = band.HeightF
            Dim i As Integer = 0
            While i < items.Count
                ' Controls starting at (about) the same height make one printed row.
                Dim rowTop As Single = items(i).Control.LocationFloat.Y
                Dim row As New List(Of ControlText)
                While i < items.Count AndAlso items(i).Control.LocationFloat.Y - rowTop < 5.0F
                    row.Add(items(i))
                    i += 1
                End While
                Dim rowHeight As Single = row.Max(Function(x) x.Control.HeightF)
                Dim lineCount As Integer = row.Max(Function(x) x.Lines.Length)
                Dim grown As Single = rowHeight
                For Each ct As ControlText In row
                    ' A multi-line text always grows the row here, whatever the control's CanGrow
                    ' is, unlike DevExpress, which keeps a control with CanGrow off at its
                    ' designed height and clips the text.
                    If ct.Lines.Length > 1 Then grown = Math.Max(grown, ct.Lines.Length * LineHeight(ct.Control.Font))
                Next
                Dim empty As Boolean = row.All(Function(x) Not x.Printed OrElse (x.Lines.Length = 0 AndAlso x.Subreport Is Nothing AndAlso x.Control.CanShrink))
                If empty Then
                    height -= rowHeight
                    Continue While
                End If
                height += grown - rowHeight
                For l As Integer = 0 To lineCount - 1
                    Dim parts As New List(Of String)
                    For Each ct As ControlText In row
                        If l < ct.Lines.Length AndAlso ct.Lines(l).Length > 0 Then parts.Add(ct.Lines(l))
                    Next
                    block.Lines.Add(New PrintedLine(String.Join(vbTab, parts), grown / Math.Max(lineCount, 1)))
                Next
                For Each ct As ControlText In row.Where(Function(x) x.Subreport IsNot Nothing)
                    Dim subHeight As Single = ct.Subreport.Sum(Function(x) x.Height)
                    block.Lines.AddRange(ct.Subreport)
                    If subHeight > ct.Control.HeightF OrElse ct.Control.CanShrink Then height += subHeight - ct.Control.HeightF
                Next
            End While
            block.Height = Math.Max(height, 0.0F)
            Return block
        End Function

        Private Shared Function LineHeight(ByVal font As Font) As Single
            ' Estimates a text line as 1.2 times the font size, in hundredths of an inch. For
            ' example, 10 pt gives 10 / 72 × 100 × 1.2 ≈ 16.7. DevExpress instead measures the
            ' text with the font.
            Return font.SizeInPoints / 72.0F * 100.0F * 1.2F
        End Function

        ''' <summary>The lines a subreport adds to the band that holds it.</summary>
        Public Function BodyLines() As List(Of PrintedLine)
            Prepare()
            Dim lines As New List(Of PrintedLine)
            For Each b As PrintedBlock In BodyBlocks()
                lines.AddRange(b.Lines)
                Dim rest As Single = b.Height - b.Lines.Sum(Function(x) x.Height)
                If rest > 0 Then lines.Add(New PrintedLine(Nothing, rest))
            Next
            Return lines
        End Function

        ''' <summary>Runs the report and lays its blocks out on pages.</summary>
        Public Function MakePages() As List(Of Page)
            Prepare()
            Dim blocks As List(Of PrintedBlock) = BodyBlocks()
            Dim pageHeader As Band = _report.Bands.OfKind(Of PageHeaderBand)()
            Dim pageFooter As Band = _report.Bands.OfKind(Of PageFooterBand)()
            ' The page height is one shared value for every report here. Each DevExpress report
            ' takes its PageHeight from its own paper kind and orientation.
            Dim bodyHeight As Single = XtraReport.PageHeight - _report.Margins.Top - _report.Margins.Bottom
            If pageHeader IsNot Nothing Then bodyHeight -= pageHeader.HeightF
            If pageFooter IsNot Nothing Then bodyHeight -= pageFooter.HeightF
            bodyHeight = Math.Max(bodyHeight, 50.0F)

            Dim bodies As New List(Of List(Of PrintedLine))
            Dim firstRows As New List(Of Integer)
            Dim body As List(Of PrintedLine) = Nothing
            Dim used As Single = 0
            Dim breakPending As Boolean = True
            Dim pageBase As Single = 0
            ' Starts a page; a page that continues the report repeats the group headers marked RepeatEveryPage.
            Dim newPage = Sub(block As PrintedBlock)
                              Dim continuing As Boolean = body IsNot Nothing
                              body = New List(Of PrintedLine)
                              bodies.Add(body)
                              firstRows.Add(block.RowIndex)
                              used = 0
                              If continuing AndAlso block.RepeatHeaders.Sum(Function(h) h.Height) < bodyHeight Then
                                  For Each h As PrintedBlock In block.RepeatHeaders
                                      body.AddRange(h.Lines)
                                      used += h.Height
                                  Next
                              End If
                              pageBase = used
                          End Sub
            For Each block As PrintedBlock In blocks
                Dim fitsAPage As Boolean = block.Height <= bodyHeight
                If breakPending OrElse (block.BreakBefore AndAlso used > pageBase) OrElse (fitsAPage AndAlso used > pageBase AndAlso used + block.Height > bodyHeight) Then newPage(block)
                breakPending = False
                If used + block.Height <= bodyHeight Then
                    body.AddRange(block.Lines)
                    used += block.Height
                Else
                    ' Taller than the room left: split it line by line over pages.
                    For Each line As PrintedLine In block.Lines
                        If used > pageBase AndAlso used + line.Height > bodyHeight Then newPage(block)
                        body.Add(line)
                        used += line.Height
                    Next
                    used += Math.Max(0, block.Height - block.Lines.Sum(Function(x) x.Height))
                End If
            Next
            If bodies.Count = 0 Then
                bodies.Add(New List(Of PrintedLine))
                firstRows.Add(0)
            End If

            Dim pages As New List(Of Page)
            Dim pageCount As Integer = bodies.Count
            For p As Integer = 0 To pageCount - 1
                _current = If(_rows.Count > 0, Math.Min(firstRows(p), _rows.Count - 1), -1)
                Dim page As New Page
                Dim all As New List(Of PrintedLine)
                If Not String.IsNullOrEmpty(_report.Watermark.Text) Then all.Add(New PrintedLine(_report.Watermark.Text, 0))
                AddBand(all, _report.Bands.OfKind(Of TopMarginBand)())
                AddBand(all, pageHeader)
                all.AddRange(bodies(p))
                AddBand(all, pageFooter)
                AddBand(all, _report.Bands.OfKind(Of BottomMarginBand)())
                For Each line As PrintedLine In all
                    If line.Text Is Nothing Then Continue For
                    page.Lines.Add(FillPageInfo(line.Text, p + 1, pageCount))
                Next
                pages.Add(page)
            Next
            Return pages
        End Function

        Private Sub AddBand(ByVal lines As List(Of PrintedLine), ByVal band As Band)
            Dim block As PrintedBlock = PrintBand(band)
            If block IsNot Nothing Then lines.AddRange(block.Lines)
        End Sub

        Private Function FillPageInfo(ByVal text As String, ByVal pageNumber As Integer, ByVal pageCount As Integer) As String
            If text.IndexOf(PageInfoMarker) < 0 Then Return text
            For Each kv As KeyValuePair(Of String, XRPageInfo) In _pageInfos
                text = text.Replace(PageInfoMarker & kv.Key & PageInfoMarker, kv.Value.PageText(pageNumber, pageCount))
            Next
            Return text
        End Function
    End Class

End Namespace
