' Stands in for ActiveReports (DataDynamics): one run of a report. Goes through the sections in
' order (report header, page header, group headers, detail, group footers, page footer, report
' footer) over the rows of the data source, or over FetchData where the report feeds itself;
' fills each TextBox from its DataField or from the summary it asks for; breaks groups on their
' GroupHeader.DataField; starts a new page when the sections written no longer fit the page; and
' writes each section's text as lines of the current page.

Namespace DataDynamics.ActiveReports

    ''' <summary>
    ''' Pages in this stub hold text lines only. Each section becomes the text of its visible
    ''' controls, with controls whose tops lie within half a line of the first one on that line
    ''' joined by tabs, and each subreport's lines placed at its position. ActiveReports instead
    ''' lays out and draws every control at its own position and size.
    ''' </summary>
    Friend Class ReportRun

        Private Const LineHeight As Single = 0.17!

        Private ReadOnly mReport As ActiveReport
        Private ReadOnly mAsSubReport As Boolean
        Private ReadOnly mPageCountToken As String = ChrW(&HE000) & Guid.NewGuid().ToString("N") & ChrW(&HE001)

        Private mRows As List(Of Dictionary(Of String, Object))
        Private ReadOnly mRecords As New List(Of Dictionary(Of String, Object))
        Private mCurrent As Integer = -1

        Private mReportHeader As Section
        Private mReportFooter As Section
        Private mPageHeader As Section
        Private mPageFooter As Section
        Private mDetail As Section
        Private ReadOnly mGroupHeaders As New List(Of GroupHeader)
        Private ReadOnly mGroupFooters As New List(Of GroupFooter)
        Private mGroupStarts() As Integer
        Private ReadOnly mRepeatLines As New Dictionary(Of GroupHeader, List(Of String))

        Private ReadOnly mPages As New List(Of Global.DataDynamics.ActiveReports.Document.Page)
        Private mPage As Global.DataDynamics.ActiveReports.Document.Page
        Private mPageUsed As Single
        Private mPageHasBody As Boolean
        Private mPageStartRecord As Integer = -1
        Private mBreakBeforeNext As Boolean
        Private mInPageBand As Boolean

        Friend Sub New(report As ActiveReport, asSubReport As Boolean)
            mReport = report
            mAsSubReport = asSubReport
        End Sub

        Friend ReadOnly Property PageNumber As Integer
            Get
                Return mPages.Count
            End Get
        End Property

#Region "Run"

        ''' <summary>Runs the report and puts its pages into its document.</summary>
        Friend Sub Execute()
            Dim previous As ReportRun = mReport.mRun
            mReport.mRun = Me
            mReport.mCancelled = False
            Try
                mReport.OnReportStart()
                If mReport.mCancelled Then Return
                CollectSections()
                mRows = ReadRows(mReport.DataSource)
                ReDim mGroupStarts(mGroupHeaders.Count - 1)

                If mRows IsNot Nothing AndAlso mRows.Count = 0 Then
                    mReport.OnNoData()
                    If mReport.mCancelled Then Return
                End If

                ' The report header sees the first row's fields.
                If mRows IsNot Nothing AndAlso mRows.Count > 0 Then LoadFields(mRows(0))
                WriteSection(mReportHeader)
                If mReport.mCancelled Then Return

                Dim first As Boolean = True
                Do
                    Dim args As ActiveReport.FetchEventArgs
                    If mRows IsNot Nothing Then
                        If mRecords.Count >= mRows.Count Then Exit Do
                        LoadFields(mRows(mRecords.Count))
                        args = New ActiveReport.FetchEventArgs(False)
                        mReport.OnFetchData(args)
                        If args.EOF Then Exit Do
                    Else
                        ' A report without a data source writes its detail once, or for as long
                        ' as its FetchData handler clears EOF.
                        args = New ActiveReport.FetchEventArgs(True)
                        mReport.OnFetchData(args)
                        If args.EOF AndAlso Not first Then Exit Do
                    End If
                    WriteRecord(SnapshotFields())
                    If mReport.mCancelled Then Return
                    If mRows Is Nothing AndAlso args.EOF Then Exit Do
                    first = False
                Loop

                If mRecords.Count > 0 Then
                    RestoreFields(mRecords.Count - 1)
                    WriteFooters(0)
                End If
                WriteSection(mReportFooter)
                If mReport.mCancelled Then Return
                FinishPage()
                mReport.OnReportEnd()
            Finally
                mReport.mRun = previous
                If mReport.mCancelled Then mPages.Clear()
                For Each pg As Global.DataDynamics.ActiveReports.Document.Page In mPages
                    For i As Integer = 0 To pg.Lines.Count - 1
                        pg.Lines(i) = pg.Lines(i).Replace(mPageCountToken, mPages.Count.ToString())
                    Next
                Next
                mReport.Document.Pages.AddRange(mPages)
            End Try
        End Sub

        ''' <summary>Runs the report as a subreport and returns the lines it wrote.</summary>
        Friend Shared Function RunLines(report As ActiveReport) As List(Of String)
            Dim runner As New ReportRun(report, True)
            report.Document.Pages.Clear()
            runner.Execute()
            Dim lines As New List(Of String)
            For Each pg As Global.DataDynamics.ActiveReports.Document.Page In runner.mPages
                lines.AddRange(pg.Lines)
            Next
            Return lines
        End Function

        Private Sub CollectSections()
            For Each sec As Section In mReport.Sections
                If TypeOf sec Is ReportHeader Then
                    mReportHeader = sec
                ElseIf TypeOf sec Is ReportFooter Then
                    mReportFooter = sec
                ElseIf TypeOf sec Is PageHeader Then
                    mPageHeader = sec
                ElseIf TypeOf sec Is PageFooter Then
                    mPageFooter = sec
                ElseIf TypeOf sec Is Detail Then
                    mDetail = sec
                ElseIf TypeOf sec Is GroupHeader Then
                    mGroupHeaders.Add(CType(sec, GroupHeader))
                ElseIf TypeOf sec Is GroupFooter Then
                    mGroupFooters.Add(CType(sec, GroupFooter))
                End If
            Next
        End Sub

        ''' <summary>Writes one row: footers of the groups it closes, headers of the groups it opens, its detail.</summary>
        Private Sub WriteRecord(record As Dictionary(Of String, Object))
            Dim index As Integer = mRecords.Count
            Dim level As Integer = 0
            If index > 0 Then
                level = BreakLevel(mRecords(index - 1), record)
                If level < mGroupHeaders.Count Then
                    RestoreFields(index - 1)
                    WriteFooters(level)
                    LoadFields(record)
                End If
            End If
            mRecords.Add(record)
            mCurrent = index
            For k As Integer = level To mGroupHeaders.Count - 1
                mGroupStarts(k) = index
                WriteSection(mGroupHeaders(k))
                If mReport.mCancelled Then Return
            Next
            WriteSection(mDetail)
        End Sub

        ''' <summary>The outermost group whose DataField changes between two rows; the group count when none does.</summary>
        Private Function BreakLevel(previous As Dictionary(Of String, Object), record As Dictionary(Of String, Object)) As Integer
            For k As Integer = 0 To mGroupHeaders.Count - 1
                Dim field As String = mGroupHeaders(k).DataField
                If Not String.IsNullOrEmpty(field) AndAlso Not Object.Equals(ValueOf(previous, field), ValueOf(record, field)) Then Return k
            Next
            Return mGroupHeaders.Count
        End Function

        ''' <summary>Writes the footers of the groups from the innermost out to the given level.</summary>
        Private Sub WriteFooters(level As Integer)
            For k As Integer = mGroupHeaders.Count - 1 To level Step -1
                Dim footer As Section = FooterOf(k)
                If footer IsNot Nothing Then WriteSection(footer)
                mRepeatLines.Remove(mGroupHeaders(k))
                If mReport.mCancelled Then Return
            Next
        End Sub

        ''' <summary>The footer paired with group header k: footers are added innermost first.</summary>
        Private Function FooterOf(k As Integer) As GroupFooter
            Dim f As Integer = mGroupFooters.Count - 1 - k
            If f < 0 OrElse f >= mGroupFooters.Count Then Return Nothing
            Return mGroupFooters(f)
        End Function

#End Region

#Region "Data"

        ''' <summary>The rows of a DataView, DataTable, DataSet, data reader or list; Nothing without a data source.</summary>
        Private Shared Function ReadRows(source As Object) As List(Of Dictionary(Of String, Object))
            If source Is Nothing Then Return Nothing
            Dim rows As New List(Of Dictionary(Of String, Object))
            If TypeOf source Is DataSet Then
                Dim dst As DataSet = CType(source, DataSet)
                If dst.Tables.Count = 0 Then Return rows
                source = dst.Tables(0)
            End If
            If TypeOf source Is DataTable Then source = CType(source, DataTable).DefaultView
            If TypeOf source Is DataView Then
                Dim dvw As DataView = CType(source, DataView)
                For Each drv As DataRowView In dvw
                    rows.Add(RowOf(drv.Row, drv.Row.Table.Columns, drv.RowVersion))
                Next
            ElseIf TypeOf source Is IDataReader Then
                Dim rdr As IDataReader = CType(source, IDataReader)
                While rdr.Read()
                    Dim row As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                    For i As Integer = 0 To rdr.FieldCount - 1
                        row(rdr.GetName(i)) = rdr.GetValue(i)
                    Next
                    rows.Add(row)
                End While
            ElseIf TypeOf source Is IEnumerable Then
                For Each item As Object In CType(source, IEnumerable)
                    If TypeOf item Is DataRowView Then
                        Dim drv As DataRowView = CType(item, DataRowView)
                        rows.Add(RowOf(drv.Row, drv.Row.Table.Columns, drv.RowVersion))
                    ElseIf TypeOf item Is DataRow Then
                        Dim drw As DataRow = CType(item, DataRow)
                        rows.Add(RowOf(drw, drw.Table.Columns, DataRowVersion.Default))
                    ElseIf item IsNot Nothing Then
                        Dim row As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
                        For Each prop As System.ComponentModel.PropertyDescriptor In System.ComponentModel.TypeDescriptor.GetProperties(item)
                            row(prop.Name) = prop.GetValue(item)
                        Next
                        rows.Add(row)
                    End If
                Next
            End If
            Return rows
        End Function

        Private Shared Function RowOf(drw As DataRow, columns As DataColumnCollection, version As DataRowVersion) As Dictionary(Of String, Object)
            Dim row As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each col As DataColumn In columns
                row(col.ColumnName) = drw(col, version)
            Next
            Return row
        End Function

        Private Sub LoadFields(row As Dictionary(Of String, Object))
            For Each pair As KeyValuePair(Of String, Object) In row
                mReport.Fields(pair.Key).Value = pair.Value
            Next
        End Sub

        Private Sub RestoreFields(index As Integer)
            LoadFields(mRecords(index))
        End Sub

        Private Function SnapshotFields() As Dictionary(Of String, Object)
            Dim row As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)
            For Each fld As Field In mReport.Fields
                row(fld.Name) = fld.Value
            Next
            Return row
        End Function

        Private Shared Function ValueOf(row As Dictionary(Of String, Object), field As String) As Object
            Dim value As Object = Nothing
            If row IsNot Nothing AndAlso row.TryGetValue(field, value) Then Return value
            Return Nothing
        End Function

        ''' <summary>A field's value in row i: as the run saw it, or from the data source for rows still ahead.</summary>
        Private Function RecordValue(i As Integer, field As String) As Object
            If i < mRecords.Count Then Return ValueOf(mRecords(i), field)
            If mRows IsNot Nothing AndAlso i < mRows.Count Then Return ValueOf(mRows(i), field)
            Return Nothing
        End Function

        ''' <summary>The last row of the current instance of group k, looking ahead in the data source.</summary>
        Private Function GroupEnd(k As Integer) As Integer
            Dim last As Integer = Math.Max(mCurrent, mRecords.Count - 1)
            If mRows Is Nothing Then Return last
            Dim start As Integer = mGroupStarts(k)
            Dim i As Integer = Math.Max(start, mCurrent)
            While i + 1 < mRows.Count
                For j As Integer = 0 To k
                    Dim field As String = mGroupHeaders(j).DataField
                    If Not String.IsNullOrEmpty(field) AndAlso Not Object.Equals(RecordValue(start, field), RecordValue(i + 1, field)) Then Return i
                Next
                i += 1
            End While
            Return i
        End Function

        Private Function LastRecord() As Integer
            If mRows IsNot Nothing Then Return mRows.Count - 1
            Return mRecords.Count - 1
        End Function

#End Region

#Region "Values"

        ''' <summary>Fills the section's text boxes from their fields or summaries.</summary>
        Private Sub BindSection(sec As Section)
            For Each ctl As ARControl In sec.Controls
                Dim txt As TextBox = TryCast(ctl, TextBox)
                If txt Is Nothing Then Continue For
                If txt.SummaryType = SummaryType.PageCount Then
                    If txt.SummaryRunning = SummaryRunning.None Then
                        txt.Value = mPageCountToken
                    Else
                        txt.Value = PageNumber
                    End If
                ElseIf String.IsNullOrEmpty(txt.DataField) Then
                    Continue For
                ElseIf txt.SummaryType = SummaryType.None Then
                    If mReport.Fields.Contains(txt.DataField) Then txt.Value = mReport.Fields(txt.DataField).Value
                Else
                    txt.Value = Summary(txt, sec)
                End If
            Next
        End Sub

        ''' <summary>The summary a text box asks for, over the rows its type and running mode cover.</summary>
        Private Function Summary(txt As TextBox, sec As Section) As Object
            Dim first As Integer = 0
            Dim last As Integer = mCurrent
            Dim group As Integer = GroupOf(txt, sec)
            Select Case txt.SummaryType
                Case SummaryType.GrandTotal
                    If txt.SummaryRunning = SummaryRunning.None Then last = LastRecord()
                Case SummaryType.SubTotal
                    If txt.SummaryRunning <> SummaryRunning.All AndAlso group >= 0 Then
                        first = mGroupStarts(group)
                        If txt.SummaryRunning = SummaryRunning.None Then last = GroupEnd(group)
                    ElseIf txt.SummaryRunning = SummaryRunning.None Then
                        last = LastRecord()
                    End If
                Case SummaryType.PageTotal
                    If mPageStartRecord < 0 Then Return Aggregate(txt, 0, -1)
                    first = mPageStartRecord
            End Select
            Return Aggregate(txt, first, last)
        End Function

        ''' <summary>The group a subtotal belongs to: its SummaryGroup, else its own section's group, else (in the detail) the innermost; -1 for the whole report.</summary>
        Private Function GroupOf(txt As TextBox, sec As Section) As Integer
            For k As Integer = 0 To mGroupHeaders.Count - 1
                If Not String.IsNullOrEmpty(txt.SummaryGroup) AndAlso String.Equals(mGroupHeaders(k).Name, txt.SummaryGroup, StringComparison.OrdinalIgnoreCase) Then Return k
            Next
            For k As Integer = 0 To mGroupHeaders.Count - 1
                If sec Is mGroupHeaders(k) OrElse sec Is FooterOf(k) Then Return k
            Next
            ' In the report's or a page's header or footer, a subtotal covers the whole report.
            If Not TypeOf sec Is Detail Then Return -1
            Return mGroupHeaders.Count - 1
        End Function

        Private Function Aggregate(txt As TextBox, first As Integer, last As Integer) As Object
            Dim count As Integer = 0
            Dim sum As Decimal = 0D
            Dim sumDbl As Double = 0.0
            Dim useDouble As Boolean = False
            Dim seen As New HashSet(Of Object)
            For i As Integer = Math.Max(first, 0) To last
                Dim value As Object = RecordValue(i, txt.DataField)
                If value Is Nothing OrElse TypeOf value Is DBNull Then Continue For
                If Not String.IsNullOrEmpty(txt.DistinctField) Then
                    Dim key As Object = RecordValue(i, txt.DistinctField)
                    If key Is Nothing OrElse TypeOf key Is DBNull OrElse Not seen.Add(key) Then Continue For
                End If
                count += 1
                If txt.SummaryFunc = SummaryFunc.Count Then Continue For
                Dim dbl As Double
                If TypeOf value Is String Then
                    If Not Double.TryParse(CStr(value), dbl) Then Continue For
                Else
                    Try
                        dbl = Convert.ToDouble(value)
                    Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException
                        Continue For
                    End Try
                End If
                sumDbl += dbl
                If Not useDouble Then
                    Try
                        sum += Convert.ToDecimal(value)
                    Catch ex As Exception When TypeOf ex Is OverflowException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException
                        useDouble = True
                    End Try
                End If
            Next
            Select Case txt.SummaryFunc
                Case SummaryFunc.Count
                    Return count
                Case SummaryFunc.Avg
                    If count = 0 Then Return Nothing
                    If useDouble Then Return sumDbl / count
                    Return sum / count
                Case Else
                    If useDouble Then Return sumDbl
                    Return sum
            End Select
        End Function

#End Region

#Region "Pages"

        ''' <summary>
        ''' Writes a section: fills its text boxes, raises Format, then (if it is still visible) moves
        ''' to a new page where it does not fit, raises BeforePrint, writes its lines and raises AfterPrint.
        ''' </summary>
        Private Sub WriteSection(sec As Section)
            If sec Is Nothing OrElse mReport.mCancelled Then Return
            BindSection(sec)
            sec.RaiseFormat()
            If Not sec.Visible Then Return

            ' Subreports run once, here; their lines are kept for the section's second reading.
            Dim subLines As New Dictionary(Of SubReport, List(Of String))
            Dim lines As List(Of String) = SectionLines(sec, subLines)
            ' Page breaks rest on this estimate: the section's designed height or 0.17 for each
            ' text line, whichever is larger. Three lines in a 0.25-high section count as 0.51.
            ' ActiveReports measures the rendered controls instead, so pages here can break at
            ' other rows.
            Dim height As Single = Math.Max(sec.Height, lines.Count * LineHeight)

            If Not mAsSubReport Then
                If mPage Is Nothing Then StartPage(Not TypeOf sec Is ReportHeader)
                If mPageHasBody AndAlso (mBreakBeforeNext OrElse sec.NewPage = NewPage.Before OrElse mPageUsed + height > BodyHeight()) Then
                    FinishPage()
                    StartPage()
                End If
            ElseIf mPage Is Nothing Then
                StartPage()
            End If
            mBreakBeforeNext = False

            sec.RaiseBeforePrint()
            ' BeforePrint handlers may change the text (e.g. "Page 1 of 3"), so the lines are read again.
            lines = SectionLines(sec, subLines)
            mPage.Lines.AddRange(lines)
            mPageUsed += height
            If lines.Count > 0 OrElse sec.Height > 0 Then mPageHasBody = True
            If TypeOf sec Is Detail AndAlso mPageStartRecord < 0 Then mPageStartRecord = mCurrent
            If TypeOf sec Is GroupHeader AndAlso CType(sec, GroupHeader).RepeatStyle <> RepeatStyle.None Then
                mRepeatLines(CType(sec, GroupHeader)) = lines
            End If
            sec.RaiseAfterPrint()
            ' The report header comes first on the first page, above the page header.
            If TypeOf sec Is ReportHeader AndAlso Not mAsSubReport Then WritePageBand(mPageHeader)
            If sec.NewPage = NewPage.After Then mBreakBeforeNext = True
        End Sub

        ''' <summary>The height left for body sections on a page.</summary>
        Private Function BodyHeight() As Single
            Dim settings As PageSettings = mReport.PageSettings
            Dim paper As Single = If(settings.Orientation = Global.DataDynamics.ActiveReports.Document.PageOrientation.Landscape,
                                     Math.Min(settings.PaperWidth, settings.PaperHeight), settings.PaperHeight)
            Dim body As Single = paper - settings.Margins.Top - settings.Margins.Bottom
            If mPageFooter IsNot Nothing AndAlso mPageFooter.Visible Then body -= mPageFooter.Height
            Return Math.Max(body, LineHeight)
        End Function

        Private Sub StartPage(Optional withPageHeader As Boolean = True)
            mPage = New Global.DataDynamics.ActiveReports.Document.Page
            mPages.Add(mPage)
            mPageUsed = 0
            mPageHasBody = False
            mPageStartRecord = -1
            If mAsSubReport Then Return
            mReport.OnPageStart()
            If withPageHeader Then WritePageBand(mPageHeader)
            ' Group headers that repeat on each page are written again under the page header.
            For Each header As GroupHeader In mGroupHeaders
                Dim lines As List(Of String) = Nothing
                If mRepeatLines.TryGetValue(header, lines) Then
                    mPage.Lines.AddRange(lines)
                    mPageUsed += Math.Max(header.Height, lines.Count * LineHeight)
                End If
            Next
        End Sub

        Private Sub FinishPage()
            If mPage Is Nothing Then Return
            If Not mAsSubReport Then WritePageBand(mPageFooter)
            mPage = Nothing
        End Sub

        ''' <summary>Writes the page header or footer onto the current page.</summary>
        Private Sub WritePageBand(sec As Section)
            If sec Is Nothing OrElse mInPageBand Then Return
            mInPageBand = True
            Try
                BindSection(sec)
                sec.RaiseFormat()
                If Not sec.Visible Then Return
                sec.RaiseBeforePrint()
                Dim lines As List(Of String) = SectionLines(sec, New Dictionary(Of SubReport, List(Of String)))
                mPage.Lines.AddRange(lines)
                If TypeOf sec Is PageHeader Then mPageUsed += Math.Max(sec.Height, lines.Count * LineHeight)
                sec.RaiseAfterPrint()
            Finally
                mInPageBand = False
            End Try
        End Sub

        ''' <summary>
        ''' The text lines of a section: visible controls in order of position (top, then left, then
        ''' the designer's order), those at about the same height on one line separated by tabs;
        ''' a subreport's lines go in at its place.
        ''' </summary>
        Private Function SectionLines(sec As Section, subLines As Dictionary(Of SubReport, List(Of String))) As List(Of String)
            Dim ordered As New List(Of ARControl)
            For Each ctl As ARControl In sec.Controls
                If ctl IsNot Nothing AndAlso ctl.Visible Then ordered.Add(ctl)
            Next
            Dim indexes As New Dictionary(Of ARControl, Integer)
            For i As Integer = 0 To ordered.Count - 1
                indexes(ordered(i)) = i
            Next
            ordered.Sort(Function(a As ARControl, b As ARControl)
                             Dim c As Integer = a.Top.CompareTo(b.Top)
                             If c = 0 Then c = a.Left.CompareTo(b.Left)
                             If c = 0 Then c = indexes(a).CompareTo(indexes(b))
                             Return c
                         End Function)

            Dim lines As New List(Of String)
            Dim parts As New List(Of String)
            Dim lineTop As Single = Single.NaN
            For Each ctl As ARControl In ordered
                Dim subRpt As SubReport = TryCast(ctl, SubReport)
                If subRpt IsNot Nothing Then
                    If parts.Count > 0 Then lines.Add(String.Join(vbTab, parts)) : parts.Clear()
                    lineTop = Single.NaN
                    If subRpt.Report IsNot Nothing Then
                        If Not subLines.ContainsKey(subRpt) Then subLines(subRpt) = RunLines(subRpt.Report)
                        lines.AddRange(subLines(subRpt))
                    End If
                    Continue For
                End If
                Dim text As String = ctl.PageText()
                If String.IsNullOrEmpty(text) Then Continue For
                If Not Single.IsNaN(lineTop) AndAlso ctl.Top - lineTop >= LineHeight / 2 AndAlso parts.Count > 0 Then
                    lines.Add(String.Join(vbTab, parts))
                    parts.Clear()
                    lineTop = Single.NaN
                End If
                If Single.IsNaN(lineTop) Then lineTop = ctl.Top
                parts.Add(text)
            Next
            If parts.Count > 0 Then lines.Add(String.Join(vbTab, parts))
            Return lines
        End Function

#End Region

    End Class

End Namespace
