' Stands in for DevExpress (DevExpress.XtraPrinting): paddings, alignments, borders, export
' options, the printing system of a report and its pages, and the writers that exports use
' (a text-only PDF of a report's pages; an HTML table for a grid's spreadsheet export).


Namespace DevExpress.XtraPrinting

    Public Enum TextAlignment
        TopLeft = 1
        TopCenter = 2
        TopRight = 4
        MiddleRight = 64
    End Enum

    <Flags()>
    Public Enum BorderSide
        Bottom = 8
    End Enum

    Public Enum ImageSizeMode
        ZoomImage = 4
    End Enum

    Public Enum TextExportMode
        Value = 0
        Text = 1
    End Enum

    ''' <summary>Inner spacing of a report element, in its own units (dpi); the text pages do not use it.</summary>
    <Serializable()>
    Public Structure PaddingInfo
        Public Sub New(ByVal left As Integer, ByVal right As Integer, ByVal top As Integer, ByVal bottom As Integer, ByVal dpi As Single)
        End Sub
    End Structure

    Public Class XlsExportOptions
        Public Property TextExportMode As TextExportMode = TextExportMode.Value
    End Class

    Public Class XlsxExportOptions
        Public Property TextExportMode As TextExportMode = TextExportMode.Value
    End Class

    ''' <summary>One printed page: its lines of text, top to bottom.</summary>
    Public Class Page
        Private ReadOnly _lines As New List(Of String)

        Public ReadOnly Property Lines As List(Of String)
            Get
                Return _lines
            End Get
        End Property

        ''' <summary>The page's text, one printed line to a line.</summary>
        Public ReadOnly Property Text As String
            Get
                Return String.Join(Environment.NewLine, _lines)
            End Get
        End Property
    End Class

    ''' <summary>The pages of a document.</summary>
    Public Class PageList
        Inherits System.Collections.ObjectModel.Collection(Of Page)

        Public Sub AddRange(ByVal pages As IEnumerable(Of Page))
            For Each p As Page In pages.ToList()
                Add(p)
            Next
        End Sub

        Public Sub AddRange(ByVal pages As PageList)
            AddRange(DirectCast(pages, IEnumerable(Of Page)))
        End Sub
    End Class

    ''' <summary>Holds the document a report made and writes it to files.</summary>
    Public Class PrintingSystem
        Inherits Component

        Private ReadOnly _pages As New PageList

        Public Property ContinuousPageNumbering As Boolean = True

        Public ReadOnly Property Pages As PageList
            Get
                Return _pages
            End Get
        End Property

        Public Sub ExportToPdf(ByVal filePath As String)
            Using fs As New FileStream(filePath, FileMode.Create, FileAccess.Write)
                ExportWriter.WritePagesAsPdf(fs, Pages)
            End Using
        End Sub

    End Class

    ''' <summary>Writes pages and tables to the files exports ask for.</summary>
    Friend Module ExportWriter

        ''' <summary>A PDF with one page (Letter, Helvetica 9 pt) for each page, holding its lines of text.</summary>
        Friend Sub WritePagesAsPdf(ByVal stream As Stream, ByVal pages As PageList)
            Dim enc As Encoding = Encoding.GetEncoding(1252)
            Dim objects As New List(Of String)
            Dim pageCount As Integer = Math.Max(pages.Count, 1)
            ' 1 catalog, 2 page tree, 3 font, then a page and its content for each page.
            objects.Add("<< /Type /Catalog /Pages 2 0 R >>")
            Dim kids As New StringBuilder
            For i As Integer = 0 To pageCount - 1
                kids.Append(4 + i * 2).Append(" 0 R ")
            Next
            objects.Add("<< /Type /Pages /Kids [" & kids.ToString() & "] /Count " & pageCount & " >>")
            objects.Add("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>")
            For i As Integer = 0 To pageCount - 1
                Dim content As New StringBuilder("BT /F1 9 Tf 11 TL 40 752 Td" & vbLf)
                If i < pages.Count Then
                    For Each line As String In pages(i).Lines
                        Dim text As String = line.Replace(vbTab, "    ").Replace("\", "\\").Replace("(", "\(").Replace(")", "\)")
                        content.Append("(").Append(text).Append(") Tj T*").Append(vbLf)
                    Next
                End If
                content.Append("ET")
                objects.Add("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + i * 2) & " 0 R >>")
                objects.Add("<< /Length " & enc.GetByteCount(content.ToString()) & " >>" & vbLf & "stream" & vbLf & content.ToString() & vbLf & "endstream")
            Next
            Dim ms As New MemoryStream
            Dim write = Sub(t As String)
                            Dim b As Byte() = enc.GetBytes(t)
                            ms.Write(b, 0, b.Length)
                        End Sub
            write("%PDF-1.4" & vbLf)
            Dim offsets As New List(Of Long)
            For i As Integer = 0 To objects.Count - 1
                offsets.Add(ms.Position)
                write((i + 1) & " 0 obj" & vbLf & objects(i) & vbLf & "endobj" & vbLf)
            Next
            Dim xref As Long = ms.Position
            write("xref" & vbLf & "0 " & (objects.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
            For Each o As Long In offsets
                write(o.ToString("0000000000") & " 00000 n " & vbLf)
            Next
            write("trailer" & vbLf & "<< /Size " & (objects.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            ms.WriteTo(stream)
        End Sub

    End Module

    ''' <summary>Headers and rows of text that a grid export writes.</summary>
    Friend Class ExportTable
        Public ReadOnly Property Headers As New List(Of String)
        Public ReadOnly Property Rows As New List(Of List(Of String))

        ''' <summary>An HTML table (spreadsheet programs open it as a sheet).</summary>
        Public Sub WriteHtml(ByVal filePath As String)
            Dim sb As New StringBuilder("<html><body><table border=""1""><tr>")
            For Each h As String In Headers
                sb.Append("<th>").Append(Net.WebUtility.HtmlEncode(h)).Append("</th>")
            Next
            sb.Append("</tr>")
            For Each r As List(Of String) In Rows
                sb.Append("<tr>")
                For Each cell As String In r
                    sb.Append("<td>").Append(Net.WebUtility.HtmlEncode(cell)).Append("</td>")
                Next
                sb.Append("</tr>")
            Next
            sb.Append("</table></body></html>")
            File.WriteAllText(filePath, sb.ToString(), Encoding.UTF8)
        End Sub
    End Class

End Namespace
