' Stands in for ActiveReports (DataDynamics): the exports of a report document. Each writes a
' simple valid file of its kind holding the text lines of the document's pages.

Imports System.ComponentModel
Imports System.IO
Imports System.Text
Imports DocumentPage = DataDynamics.ActiveReports.Document.Page
Imports ReportDocument = DataDynamics.ActiveReports.Document.Document

Namespace DataDynamics.ActiveReports.Export

    ''' <summary>Shared writing of the export files.</summary>
    Friend NotInheritable Class ExportWriter

        Private Sub New()
        End Sub

        Friend Shared Function PagesOf(document As ReportDocument) As List(Of DocumentPage)
            Dim pages As New List(Of DocumentPage)
            If document IsNot Nothing Then pages.AddRange(document.Pages)
            Return pages
        End Function

        ''' <summary>A PDF file: one PDF page for each document page, its lines in Courier.</summary>
        Friend Shared Sub WritePdf(document As ReportDocument, fileName As String)
            ' Only the pages' text lines go into this PDF, in 8-point Courier from the top left of
            ' a letter-size page. ActiveReports' PdfExport draws each page as the report laid it
            ' out, with its controls, fonts, lines and images.
            Dim pages As List(Of DocumentPage) = PagesOf(document)
            If pages.Count = 0 Then pages.Add(New DocumentPage)
            Dim enc As Encoding = Encoding.GetEncoding(1252)
            Dim objects As New List(Of Byte())
            ' 1: catalog, 2: pages, 3: font, then a page and its content stream for each page.
            Dim kids As New StringBuilder
            For i As Integer = 0 To pages.Count - 1
                kids.Append(4 + i * 2).Append(" 0 R ")
            Next
            objects.Add(enc.GetBytes("<< /Type /Catalog /Pages 2 0 R >>"))
            objects.Add(enc.GetBytes("<< /Type /Pages /Kids [" & kids.ToString() & "] /Count " & pages.Count & " >>"))
            objects.Add(enc.GetBytes("<< /Type /Font /Subtype /Type1 /BaseFont /Courier /Encoding /WinAnsiEncoding >>"))
            For i As Integer = 0 To pages.Count - 1
                Dim content As New StringBuilder
                content.Append("BT /F1 8 Tf 10 TL 36 756 Td" & vbLf)
                For Each line As String In pages(i).Lines
                    For Each part As String In line.Replace(vbTab, "  ").Split(New String() {vbCrLf, vbLf}, StringSplitOptions.None)
                        content.Append("(" & PdfEscape(part) & ") Tj T*" & vbLf)
                    Next
                Next
                content.Append("ET")
                Dim stream As Byte() = enc.GetBytes(content.ToString())
                objects.Add(enc.GetBytes("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 612 792] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (5 + i * 2) & " 0 R >>"))
                Using ms As New MemoryStream
                    Dim head As Byte() = enc.GetBytes("<< /Length " & stream.Length & " >>" & vbLf & "stream" & vbLf)
                    ms.Write(head, 0, head.Length)
                    ms.Write(stream, 0, stream.Length)
                    Dim tail As Byte() = enc.GetBytes(vbLf & "endstream")
                    ms.Write(tail, 0, tail.Length)
                    objects.Add(ms.ToArray())
                End Using
            Next
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write)
                Dim offsets As New List(Of Long)
                WriteAscii(fs, "%PDF-1.4" & vbLf)
                For i As Integer = 0 To objects.Count - 1
                    offsets.Add(fs.Position)
                    WriteAscii(fs, (i + 1) & " 0 obj" & vbLf)
                    fs.Write(objects(i), 0, objects(i).Length)
                    WriteAscii(fs, vbLf & "endobj" & vbLf)
                Next
                Dim xref As Long = fs.Position
                WriteAscii(fs, "xref" & vbLf & "0 " & (objects.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each offset As Long In offsets
                    WriteAscii(fs, offset.ToString("0000000000") & " 00000 n " & vbLf)
                Next
                WriteAscii(fs, "trailer" & vbLf & "<< /Size " & (objects.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xref & vbLf & "%%EOF" & vbLf)
            End Using
        End Sub

        Private Shared Function PdfEscape(text As String) As String
            Dim sb As New StringBuilder
            For Each ch As Char In text
                Select Case ch
                    Case "("c, ")"c, "\"c
                        sb.Append("\"c).Append(ch)
                    Case Else
                        sb.Append(If(AscW(ch) < 32, " "c, ch))
                End Select
            Next
            Return sb.ToString()
        End Function

        Private Shared Sub WriteAscii(fs As Stream, text As String)
            Dim bytes As Byte() = Encoding.ASCII.GetBytes(text)
            fs.Write(bytes, 0, bytes.Length)
        End Sub

        ''' <summary>An RTF file: the pages' lines as paragraphs, a page break between pages.</summary>
        Friend Shared Sub WriteRtf(document As ReportDocument, fileName As String)
            Dim sb As New StringBuilder
            sb.Append("{\rtf1\ansi\deff0{\fonttbl{\f0 Arial;}}\f0\fs18" & vbCrLf)
            Dim pages As List(Of DocumentPage) = PagesOf(document)
            For i As Integer = 0 To pages.Count - 1
                If i > 0 Then sb.Append("\page" & vbCrLf)
                For Each line As String In pages(i).Lines
                    sb.Append(RtfEscape(line)).Append("\par" & vbCrLf)
                Next
            Next
            sb.Append("}")
            File.WriteAllText(fileName, sb.ToString(), Encoding.ASCII)
        End Sub

        Private Shared Function RtfEscape(text As String) As String
            Dim sb As New StringBuilder
            For Each ch As Char In text
                Select Case ch
                    Case "\"c, "{"c, "}"c
                        sb.Append("\"c).Append(ch)
                    Case vbTab(0)
                        sb.Append("\tab ")
                    Case vbCr(0)
                    Case vbLf(0)
                        sb.Append("\line ")
                    Case Else
                        If AscW(ch) > 127 Then
                            sb.Append("\u").Append(CShort(AscW(ch) - If(AscW(ch) > 32767, 65536, 0))).Append("?"c)
                        Else
                            sb.Append(ch)
                        End If
                End Select
            Next
            Return sb.ToString()
        End Function

        ''' <summary>An HTML file: each page's lines in a preformatted block.</summary>
        Friend Shared Sub WriteHtml(document As ReportDocument, fileName As String)
            Dim sb As New StringBuilder
            sb.Append("<!DOCTYPE html>" & vbCrLf & "<html><head><meta charset=""utf-8""><title>")
            sb.Append(Net.WebUtility.HtmlEncode(If(document Is Nothing, String.Empty, document.Name)))
            sb.Append("</title></head><body>" & vbCrLf)
            For Each pg As DocumentPage In PagesOf(document)
                sb.Append("<pre>").Append(Net.WebUtility.HtmlEncode(pg.Text)).Append("</pre><hr>" & vbCrLf)
            Next
            sb.Append("</body></html>" & vbCrLf)
            File.WriteAllText(fileName, sb.ToString(), New UTF8Encoding(False))
        End Sub

        ''' <summary>A text file: the pages' lines, a form feed between pages.</summary>
        Friend Shared Sub WriteText(document As ReportDocument, fileName As String, encoding As Encoding)
            Dim sb As New StringBuilder
            Dim pages As List(Of DocumentPage) = PagesOf(document)
            For i As Integer = 0 To pages.Count - 1
                If i > 0 Then sb.Append(vbFormFeed)
                For Each line As String In pages(i).Lines
                    sb.Append(line).Append(vbCrLf)
                Next
            Next
            File.WriteAllText(fileName, sb.ToString(), If(encoding, Encoding.UTF8))
        End Sub

        ''' <summary>A spreadsheet (Excel XML) file: one row for each line, one cell for each tab-separated part.</summary>
        Friend Shared Sub WriteSpreadsheet(document As ReportDocument, fileName As String)
            ' This makes one row for each text line, split into cells on tabs. ActiveReports'
            ' XlsExport maps the controls' positions on the page to cells instead.
            Dim rows As New List(Of String())
            For Each pg As DocumentPage In PagesOf(document)
                For Each line As String In pg.Lines
                    rows.Add(line.Split(vbTab(0)))
                Next
            Next
            Dim sheet As New Global.DataDynamics.SpreadBuilder.SheetData("Sheet1", rows)
            Global.DataDynamics.SpreadBuilder.Workbook.WriteXml(fileName, New List(Of Global.DataDynamics.SpreadBuilder.SheetData) From {sheet})
        End Sub

        ''' <summary>A TIFF image (black and white, uncompressed) with a frame for each page, the page's lines drawn on it.</summary>
        Friend Shared Sub WriteTiff(document As ReportDocument, fileName As String)
            ' Only the page text is drawn here, in a monospace font inside fixed margins.
            ' ActiveReports' TiffExport renders each page's controls at their laid-out positions.
            Const width As Integer = 816, height As Integer = 1056
            Dim pages As List(Of DocumentPage) = PagesOf(document)
            If pages.Count = 0 Then pages.Add(New DocumentPage)
            Dim rowBytes As Integer = (width + 7) \ 8
            Using fs As New FileStream(fileName, FileMode.Create, FileAccess.Write), bw As New BinaryWriter(fs)
                bw.Write(New Byte() {&H49, &H49, 42, 0})
                ' Where the offset of the next frame's directory goes: the header first, then each directory's end.
                Dim link As Long = fs.Position
                bw.Write(CInt(0))
                For Each pg As DocumentPage In pages
                    Dim bits(rowBytes * height - 1) As Byte
                    Using bmp As New Bitmap(width, height, Imaging.PixelFormat.Format32bppArgb)
                        Using g As Graphics = Graphics.FromImage(bmp), fnt As New Font(FontFamily.GenericMonospace, 8.0!)
                            g.Clear(Color.White)
                            g.DrawString(pg.Text.Replace(vbTab, "  "), fnt, Brushes.Black, New RectangleF(48, 48, 720, 960))
                        End Using
                        Dim data As Imaging.BitmapData = bmp.LockBits(New Rectangle(0, 0, width, height), Imaging.ImageLockMode.ReadOnly, Imaging.PixelFormat.Format32bppArgb)
                        Dim pixels(data.Stride * height - 1) As Byte
                        Runtime.InteropServices.Marshal.Copy(data.Scan0, pixels, 0, pixels.Length)
                        bmp.UnlockBits(data)
                        ' One bit a pixel, 1 for white (BlackIsZero).
                        For y As Integer = 0 To height - 1
                            For x As Integer = 0 To width - 1
                                Dim i As Integer = y * data.Stride + x * 4
                                If CInt(pixels(i)) + pixels(i + 1) + pixels(i + 2) > 384 Then
                                    bits(y * rowBytes + (x >> 3)) = bits(y * rowBytes + (x >> 3)) Or CByte(&H80 >> (x And 7))
                                End If
                            Next
                        Next
                    End Using
                    ' The image data, the resolution (96/1), then the directory of this frame.
                    Dim dataOffset As Long = fs.Position
                    bw.Write(bits)
                    If (fs.Position And 1) = 1 Then bw.Write(CByte(0))
                    Dim resOffset As Long = fs.Position
                    bw.Write(CInt(96))
                    bw.Write(CInt(1))
                    Dim ifdOffset As Long = fs.Position
                    bw.Write(CShort(11))
                    WriteTag(bw, 256, 3, width)
                    WriteTag(bw, 257, 3, height)
                    WriteTag(bw, 258, 3, 1)
                    WriteTag(bw, 259, 3, 1)
                    WriteTag(bw, 262, 3, 1)
                    WriteTag(bw, 273, 4, CInt(dataOffset))
                    WriteTag(bw, 277, 3, 1)
                    WriteTag(bw, 278, 3, height)
                    WriteTag(bw, 279, 4, bits.Length)
                    WriteTag(bw, 282, 5, CInt(resOffset))
                    WriteTag(bw, 283, 5, CInt(resOffset))
                    Dim nextLink As Long = fs.Position
                    bw.Write(CInt(0))
                    fs.Position = link
                    bw.Write(CInt(ifdOffset))
                    fs.Position = fs.Length
                    link = nextLink
                Next
            End Using
        End Sub

        Private Shared Sub WriteTag(bw As BinaryWriter, tag As Integer, type As Short, value As Integer)
            bw.Write(CShort(tag))
            bw.Write(type)
            bw.Write(CInt(1))
            If type = 3 Then
                bw.Write(CShort(value))
                bw.Write(CShort(0))
            Else
                bw.Write(value)
            End If
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Pdf

    Public Class PdfExport
        Inherits Component

        Public Sub Export(document As ReportDocument, filePath As String)
            ExportWriter.WritePdf(document, filePath)
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Rtf

    Public Class RtfExport
        Inherits Component

        ''' <summary>
        ''' EnableShapes is never read in this stub. In ActiveReports' RtfExport, this property
        ''' decides whether shapes are exported.
        ''' </summary>
        Public Property EnableShapes As Boolean

        Public Sub Export(document As ReportDocument, filePath As String)
            ExportWriter.WriteRtf(document, filePath)
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Html

    Public Enum HtmlOutputType
        LegacyHtml = 1
    End Enum

    Public Class HtmlExport
        Inherits Component

        ''' <summary>
        ''' OutputType is never read in this stub, so the output is always the same preformatted
        ''' text. ActiveReports' HtmlExport uses it to choose the kind of HTML it writes.
        ''' </summary>
        Public Property OutputType As HtmlOutputType

        Public Sub Export(document As ReportDocument, filePath As String)
            ExportWriter.WriteHtml(document, filePath)
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Text

    Public Class TextExport
        Inherits Component

        Public Property Encoding As System.Text.Encoding

        Public Sub Export(document As ReportDocument, filePath As String)
            ExportWriter.WriteText(document, filePath, Encoding)
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Xls

    Public Class XlsExport
        Inherits Component

        ''' <summary>
        ''' RemoveVerticalSpace, Tweak and UseCellMerging are never read in this stub.
        ''' ActiveReports' XlsExport uses them to shape how the layout becomes cells.
        ''' </summary>
        Public Property RemoveVerticalSpace As Boolean
        Public Property Tweak As Integer
        Public Property UseCellMerging As Boolean

        Public Sub Export(document As ReportDocument, filePath As String)
            ExportWriter.WriteSpreadsheet(document, filePath)
        End Sub
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Export.Tiff

    Public Class TiffExport
        Inherits Component

        Public Sub Export(document As ReportDocument, filePath As String)
            ExportWriter.WriteTiff(document, filePath)
        End Sub
    End Class

End Namespace
