' Stands in for Microsoft Word's automation classes (ProgId "Word.Application"), reached late bound
' by the Word merge of the confirmation. Word, a host program, is not rebuilt: a document here is a
' plain text or RTF file whose text is searched, replaced, given tables and saved back.
Imports System.Runtime.InteropServices

Namespace Word

    ''' <summary>
    ''' The Word program. Documents opened through Documents.Open; the last one opened is the active one.
    ''' </summary>
    <ProgId("Word.Application")>
    Public Class Application
        Private objDocuments As New Documents(Me)

        ''' <summary>
        ''' No window is shown either way; the value is kept.
        ''' </summary>
        Public Property Visible As Boolean

        Public ReadOnly Property Documents As Documents
            Get
                Return objDocuments
            End Get
        End Property

        Public ReadOnly Property ActiveDocument As Document
            Get
                Return objDocuments.Active
            End Get
        End Property

        ''' <summary>
        ''' 72 points to the inch.
        ''' </summary>
        Public Function InchesToPoints(ByVal Inches As Single) As Single
            Return Inches * 72
        End Function
    End Class

    Public Class Documents
        Private objApplication As Application
        Private lstOpen As New List(Of Document)

        Friend Sub New(ByVal app As Application)
            objApplication = app
        End Sub

        Friend ReadOnly Property Active As Document
            Get
                If lstOpen.Count = 0 Then Return Nothing
                Return lstOpen(lstOpen.Count - 1)
            End Get
        End Property

        ''' <summary>
        ''' Reads the file as text (UTF-8, a byte order mark kept on save) and makes it the active document.
        ''' </summary>
        Public Function Open(ByVal FileName As Object) As Document
            Dim doc As New Document(Me, CStr(FileName))
            lstOpen.Add(doc)
            Return doc
        End Function

        Friend Sub Remove(ByVal doc As Document)
            lstOpen.Remove(doc)
        End Sub
    End Class

    ''' <summary>
    ''' The text of one file. A file starting with "{\rtf" is RTF: text put into it is escaped, and
    ''' tables are written as RTF rows; any other file gets tab-separated lines for its tables.
    ''' </summary>
    Public Class Document
        Private objDocuments As Documents
        Private strPath As String
        Private blnBom As Boolean
        Friend Text As String
        Friend ReadOnly IsRtf As Boolean
        Friend ReadOnly TableList As New List(Of Table)
        Private objTables As Tables

        Friend Sub New(ByVal docs As Documents, ByVal path As String)
            objDocuments = docs
            strPath = path
            Dim bytBytes() As Byte = File.ReadAllBytes(path)
            blnBom = bytBytes.Length >= 3 AndAlso bytBytes(0) = &HEF AndAlso bytBytes(1) = &HBB AndAlso bytBytes(2) = &HBF
            Text = New UTF8Encoding(False).GetString(bytBytes, If(blnBom, 3, 0), bytBytes.Length - If(blnBom, 3, 0))
            IsRtf = Text.StartsWith("{\rtf")
            objTables = New Tables(Me)
        End Sub

        Public ReadOnly Property Content As Range
            Get
                Return New Range(Me, 0, Text.Length)
            End Get
        End Property

        Public Function Range() As Range
            Return New Range(Me, 0, Text.Length)
        End Function

        Public ReadOnly Property Tables As Tables
            Get
                Return objTables
            End Get
        End Property

        ''' <summary>
        ''' Writes the text back to the file it was opened from, each table in place of its mark.
        ''' </summary>
        Public Sub Save()
            Dim strOut As String = Text
            For Each tbl As Table In TableList
                strOut = strOut.Replace(tbl.Mark, tbl.Render(Me))
            Next
            File.WriteAllText(strPath, strOut, New UTF8Encoding(blnBom))
        End Sub

        ''' <summary>
        ''' Closes without saving; changes not saved are lost.
        ''' </summary>
        Public Sub Close()
            objDocuments.Remove(Me)
        End Sub

        ''' <summary>
        ''' Text as it is put into the file: RTF escapes \ { } and characters past ASCII.
        ''' </summary>
        Friend Function Encode(ByVal value As String) As String
            If Not IsRtf Then Return value
            Dim sb As New StringBuilder
            For Each ch As Char In value
                Select Case ch
                    Case "\"c, "{"c, "}"c
                        sb.Append("\"c).Append(ch)
                    Case ControlChars.Cr
                    Case ControlChars.Lf
                        sb.Append("\line ")
                    Case Else
                        If AscW(ch) > 127 Then
                            sb.Append("\u").Append(CShort(AscW(ch))).Append("?"c)
                        Else
                            sb.Append(ch)
                        End If
                End Select
            Next
            Return sb.ToString
        End Function
    End Class

    ''' <summary>
    ''' A stretch of the document's text, or the cells of a table (a cell's or a row's range).
    ''' </summary>
    Public Class Range
        Friend Document As Document
        Friend Start As Integer
        Friend [End] As Integer
        Friend Cells As List(Of Cell)
        Private blnBold As Boolean

        Friend Sub New(ByVal doc As Document, ByVal intStart As Integer, ByVal intEnd As Integer)
            Document = doc
            Start = intStart
            [End] = intEnd
        End Sub

        Friend Sub New(ByVal lstCells As List(Of Cell))
            Cells = lstCells
        End Sub

        Public ReadOnly Property Find As Find
            Get
                Return New Find(Me)
            End Get
        End Property

        Public ReadOnly Property Font As Font
            Get
                Return New Font(Me)
            End Get
        End Property

        Friend Property Bold As Boolean
            Get
                If Cells Is Nothing Then Return blnBold
                Return Cells.Count > 0 AndAlso Cells.TrueForAll(Function(c) c.Bold)
            End Get
            Set(ByVal value As Boolean)
                If Cells Is Nothing Then
                    blnBold = value
                Else
                    For Each c As Cell In Cells
                        c.Bold = value
                    Next
                End If
            End Set
        End Property

        ''' <summary>
        ''' Setting a cell range's text fills its first cell and empties the others.
        ''' </summary>
        Public Property Text As String
            Get
                If Cells IsNot Nothing Then Return String.Join(ControlChars.Tab, Cells.ConvertAll(Function(c) c.Text))
                Return Document.Text.Substring(Start, [End] - Start)
            End Get
            Set(ByVal value As String)
                If Cells IsNot Nothing Then
                    For i As Integer = 0 To Cells.Count - 1
                        Cells(i).Text = If(i = 0, value, String.Empty)
                    Next
                Else
                    Replace(Start, [End], value)
                End If
            End Set
        End Property

        ''' <summary>
        ''' Puts text (encoded for the file) in place of [intStart, intEnd) and fits this range to it.
        ''' </summary>
        Friend Sub Replace(ByVal intStart As Integer, ByVal intEnd As Integer, ByVal value As String, Optional ByVal blnEncode As Boolean = True)
            Dim strNew As String = If(blnEncode, Document.Encode(If(value, String.Empty)), value)
            Document.Text = Document.Text.Substring(0, intStart) & strNew & Document.Text.Substring(intEnd)
            [End] += strNew.Length - (intEnd - intStart)
        End Sub
    End Class

    Public Class Font
        Private objRange As Range

        Friend Sub New(ByVal rng As Range)
            objRange = rng
        End Sub

        ''' <summary>
        ''' Bold cells are written bold in an RTF document; plain text has no bold.
        ''' </summary>
        Public Property Bold As Boolean
            Get
                Return objRange.Bold
            End Get
            Set(ByVal value As Boolean)
                objRange.Bold = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Searches its range, ignoring case. Replace 2 replaces every match in the range, 1 the first;
    ''' without Replace the range is moved onto the first match. Execute returns whether it matched.
    ''' </summary>
    Public Class Find
        Private objRange As Range

        Friend Sub New(ByVal rng As Range)
            objRange = rng
        End Sub

        Public Property Text As String

        ''' <summary>
        ''' This find matches text only and keeps no formatting to clear.
        ''' </summary>
        Public Sub ClearFormatting()
        End Sub

        Public Function Execute(Optional ByVal FindText As Object = Nothing, Optional ByVal ReplaceWith As Object = Nothing, Optional ByVal Replace As Object = Nothing) As Boolean
            Dim strFind As String = If(FindText Is Nothing, Text, CStr(FindText))
            If String.IsNullOrEmpty(strFind) OrElse objRange.Cells IsNot Nothing Then Return False
            Dim intReplace As Integer = If(Replace Is Nothing, 0, CInt(Replace))
            Dim blnFound As Boolean
            Dim intFrom As Integer = objRange.Start

            Do
                Dim intAt As Integer = objRange.Document.Text.IndexOf(strFind, intFrom, objRange.End - intFrom, StringComparison.OrdinalIgnoreCase)
                If intAt < 0 OrElse intAt + strFind.Length > objRange.End Then Exit Do
                blnFound = True
                If intReplace = 0 Then
                    objRange.Start = intAt
                    objRange.End = intAt + strFind.Length
                    Exit Do
                End If
                Dim intEnd As Integer = objRange.End
                objRange.Replace(intAt, intAt + strFind.Length, If(ReplaceWith Is Nothing, String.Empty, CStr(ReplaceWith)))
                intFrom = intAt + (objRange.End - intEnd) + strFind.Length
                If intReplace = 1 Then Exit Do
            Loop

            Return blnFound
        End Function
    End Class

    Public Class Tables
        Private objDocument As Document

        Friend Sub New(ByVal doc As Document)
            objDocument = doc
        End Sub

        ''' <summary>
        ''' The table takes the place of the range's text; it is written out when the document is saved.
        ''' </summary>
        Public Function Add(ByVal Range As Range, ByVal NumRows As Integer, ByVal NumColumns As Integer) As Table
            Dim tbl As New Table(objDocument.TableList.Count, NumRows, NumColumns)
            objDocument.TableList.Add(tbl)
            Range.Replace(Range.Start, Range.End, tbl.Mark, False)
            Return tbl
        End Function
    End Class

    Public Class Table
        Friend ReadOnly Mark As String
        Private aCells(,) As Cell
        Private objRows As Rows
        Private objColumns As Columns

        Friend Sub New(ByVal intIndex As Integer, ByVal intRows As Integer, ByVal intColumns As Integer)
            Mark = ChrW(&HFFFC) & intIndex & ChrW(&HFFFC)
            ReDim aCells(intRows - 1, intColumns - 1)
            For r As Integer = 0 To intRows - 1
                For c As Integer = 0 To intColumns - 1
                    aCells(r, c) = New Cell
                Next
            Next
            objRows = New Rows(Me)
            objColumns = New Columns(intColumns)
        End Sub

        Friend ReadOnly Property RowCount As Integer
            Get
                Return aCells.GetLength(0)
            End Get
        End Property

        Friend Function RowCells(ByVal intRow As Integer) As List(Of Cell)
            Dim lst As New List(Of Cell)
            For c As Integer = 0 To aCells.GetLength(1) - 1
                lst.Add(aCells(intRow - 1, c))
            Next
            Return lst
        End Function

        ''' <summary>
        ''' Rows and columns count from 1.
        ''' </summary>
        Public Function Cell(ByVal Row As Integer, ByVal Column As Integer) As Cell
            Return aCells(Row - 1, Column - 1)
        End Function

        Public ReadOnly Property Rows As Rows
            Get
                Return objRows
            End Get
        End Property

        Public ReadOnly Property Columns As Columns
            Get
                Return objColumns
            End Get
        End Property

        ''' <summary>
        ''' RTF: one table row per row, each column as wide as its Width (points) says. Plain text: one
        ''' line per row, cells separated by tabs.
        ''' </summary>
        Friend Function Render(ByVal doc As Document) As String
            Dim sb As New StringBuilder
            For r As Integer = 1 To RowCount
                Dim lst As List(Of Cell) = RowCells(r)
                If doc.IsRtf Then
                    If r = 1 Then sb.Append("\par")
                    sb.Append("\trowd\trgaph108")
                    Dim intRight As Integer = 0
                    For c As Integer = 1 To lst.Count
                        intRight += CInt(objColumns.Item(c).Width * 20)
                        sb.Append("\cellx").Append(intRight)
                    Next
                    For Each cel As Cell In lst
                        Dim strText As String = doc.Encode(cel.Text)
                        sb.Append("\pard\intbl ").Append(If(cel.Bold, "{\b " & strText & "}", strText)).Append("\cell")
                    Next
                    sb.Append("\row\pard ")
                Else
                    If r > 1 Then sb.Append(ControlChars.CrLf)
                    sb.Append(String.Join(ControlChars.Tab, lst.ConvertAll(Function(c) c.Text)))
                End If
            Next
            Return sb.ToString
        End Function
    End Class

    Public Class Cell
        Friend Text As String = String.Empty
        Friend Bold As Boolean

        Public ReadOnly Property Range As Range
            Get
                Return New Range(New List(Of Cell) From {Me})
            End Get
        End Property
    End Class

    Public Class Rows
        Private objTable As Table

        Friend Sub New(ByVal tbl As Table)
            objTable = tbl
        End Sub

        ''' <summary>
        ''' Counts from 1.
        ''' </summary>
        Public Function Item(ByVal Index As Integer) As Row
            Return New Row(objTable.RowCells(Index))
        End Function
    End Class

    Public Class Row
        Private lstCells As List(Of Cell)

        Friend Sub New(ByVal lst As List(Of Cell))
            lstCells = lst
        End Sub

        Public ReadOnly Property Range As Range
            Get
                Return New Range(lstCells)
            End Get
        End Property
    End Class

    Public Class Columns
        Private lstColumns As New List(Of Column)

        Friend Sub New(ByVal intCount As Integer)
            For i As Integer = 1 To intCount
                lstColumns.Add(New Column)
            Next
        End Sub

        ''' <summary>
        ''' Counts from 1.
        ''' </summary>
        Public Function Item(ByVal Index As Integer) As Column
            Return lstColumns(Index - 1)
        End Function
    End Class

    Public Class Column
        ''' <summary>
        ''' Width in points; an inch until set.
        ''' </summary>
        Public Property Width As Single = 72
    End Class

End Namespace
