' Stands in for ActiveReports (DataDynamics): SpreadBuilder (a workbook of sheets of cells, saved
' as an Excel XML spreadsheet file) and the style sheet rules (DDCssLib) that report designers add.

Imports System.IO
Imports System.Text
Imports System.Xml

Namespace DataDynamics.SpreadBuilder.Style

    Public Enum BorderLineStyle
        Thin = 1
    End Enum

End Namespace

Namespace DataDynamics.SpreadBuilder

    ''' <summary>One cell of a sheet: its value and format.</summary>
    Public Class Cell
        Public Property Value As Object
        Public Property NumberFormat As String = String.Empty
        Public Property FontName As String = "Arial"
        Public Property FontSize As Double = 10.0
        Public Property FontBold As Boolean
        Public Property BorderBottomStyle As Global.DataDynamics.SpreadBuilder.Style.BorderLineStyle

        Public Sub SetValue(value As Object)
            Me.Value = value
        End Sub
    End Class

    ''' <summary>One column of a sheet; Width is in twips.</summary>
    Public Class Column
        Public Property Width As Single
    End Class

    Public Class ColumnCollection
        Private ReadOnly mColumns As New Dictionary(Of Short, Column)

        Default Public ReadOnly Property Item(index As Short) As Column
            Get
                If Not mColumns.ContainsKey(index) Then mColumns(index) = New Column
                Return mColumns(index)
            End Get
        End Property

        Friend Function Width(index As Integer) As Single
            If index < Short.MinValue OrElse index > Short.MaxValue OrElse Not mColumns.ContainsKey(CShort(index)) Then Return 0
            Return mColumns(CShort(index)).Width
        End Function
    End Class

    Public Class DDSheet
        Private ReadOnly mCells As New Dictionary(Of Long, Cell)
        Private ReadOnly mColumns As New ColumnCollection

        Public Property Name As String = "Sheet1"

        Public ReadOnly Property Columns As ColumnCollection
            Get
                Return mColumns
            End Get
        End Property

        Public Function Cell(row As Integer, column As Integer) As Cell
            Dim key As Long = CLng(row) << 16 Or CLng(column And &HFFFF)
            If Not mCells.ContainsKey(key) Then mCells(key) = New Cell
            Return mCells(key)
        End Function

        ''' <summary>
        ''' Only each cell's value, and bold in row 0, reach the saved file. NumberFormat, FontName,
        ''' FontSize and BorderBottomStyle are stored but never written, unlike SpreadBuilder, which
        ''' writes cell formatting into the workbook. One bold cell in row 0 makes the whole first
        ''' row bold.
        ''' </summary>
        Friend Function Data() As SheetData
            Dim rows As New List(Of String())
            Dim cells As New Dictionary(Of Long, Cell)(mCells)
            Dim maxRow As Integer = -1, maxCol As Integer = -1
            For Each key As Long In cells.Keys
                maxRow = Math.Max(maxRow, CInt(key >> 16))
                maxCol = Math.Max(maxCol, CInt(key And &HFFFF))
            Next
            Dim sheet As New SheetData(Name, rows)
            For r As Integer = 0 To maxRow
                Dim values(maxCol) As String
                For c As Integer = 0 To maxCol
                    Dim cel As Cell = Nothing
                    If cells.TryGetValue(CLng(r) << 16 Or CLng(c), cel) AndAlso cel.Value IsNot Nothing Then
                        values(c) = Convert.ToString(cel.Value, Globalization.CultureInfo.InvariantCulture)
                        If r = 0 AndAlso cel.FontBold Then sheet.BoldFirstRow = True
                    End If
                Next
                rows.Add(values)
            Next
            For c As Integer = 0 To maxCol
                sheet.ColumnWidths.Add(mColumns.Width(c) / 20.0!)
            Next
            Return sheet
        End Function
    End Class

    Public Class SheetCollection
        Inherits System.Collections.ObjectModel.Collection(Of DDSheet)

        Public Function AddNew() As DDSheet
            Dim sheet As New DDSheet With {.Name = "Sheet" & (Count + 1)}
            Add(sheet)
            Return sheet
        End Function
    End Class

    ''' <summary>The rows of one sheet as text, ready to be written.</summary>
    Friend Class SheetData
        Friend Sub New(name As String, rows As List(Of String()))
            Me.Name = name
            Me.Rows = rows
        End Sub

        Friend ReadOnly Property Name As String
        Friend ReadOnly Property Rows As List(Of String())
        Friend ReadOnly Property ColumnWidths As New List(Of Single)
        Friend Property BoldFirstRow As Boolean
    End Class

    Public Class Workbook
        Private ReadOnly mSheets As New SheetCollection

        Public ReadOnly Property Sheets As SheetCollection
            Get
                Return mSheets
            End Get
        End Property

        Public Sub Save(fileName As String)
            Dim data As New List(Of SheetData)
            For Each sheet As DDSheet In mSheets
                data.Add(sheet.Data())
            Next
            WriteXml(fileName, data)
        End Sub

        ''' <summary>Writes sheets as an Excel XML (SpreadsheetML) workbook; numbers stay numbers.</summary>
        Friend Shared Sub WriteXml(fileName As String, sheets As List(Of SheetData))
            Const ss As String = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim settings As New XmlWriterSettings With {.Indent = True, .Encoding = New UTF8Encoding(False)}
            Using writer As XmlWriter = XmlWriter.Create(fileName, settings)
                writer.WriteStartDocument()
                writer.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
                writer.WriteStartElement("Workbook", ss)
                writer.WriteAttributeString("xmlns", "ss", Nothing, ss)
                writer.WriteStartElement("Styles", ss)
                writer.WriteStartElement("Style", ss)
                writer.WriteAttributeString("ss", "ID", ss, "bold")
                writer.WriteStartElement("Font", ss)
                writer.WriteAttributeString("ss", "Bold", ss, "1")
                writer.WriteEndElement()
                writer.WriteEndElement()
                writer.WriteEndElement()
                If sheets.Count = 0 Then sheets.Add(New SheetData("Sheet1", New List(Of String())))
                Dim names As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                For Each sheet As SheetData In sheets
                    Dim name As String = If(String.IsNullOrEmpty(sheet.Name), "Sheet", sheet.Name)
                    For Each bad As Char In "\/?*[]:"
                        name = name.Replace(bad, "_"c)
                    Next
                    If name.Length > 31 Then name = name.Substring(0, 31)
                    Dim unique As String = name
                    Dim n As Integer = 1
                    While Not names.Add(unique)
                        n += 1
                        unique = name & n
                    End While
                    writer.WriteStartElement("Worksheet", ss)
                    writer.WriteAttributeString("ss", "Name", ss, unique)
                    writer.WriteStartElement("Table", ss)
                    For Each width As Single In sheet.ColumnWidths
                        writer.WriteStartElement("Column", ss)
                        If width > 0 Then writer.WriteAttributeString("ss", "Width", ss, width.ToString(Globalization.CultureInfo.InvariantCulture))
                        writer.WriteEndElement()
                    Next
                    For r As Integer = 0 To sheet.Rows.Count - 1
                        writer.WriteStartElement("Row", ss)
                        For Each value As String In sheet.Rows(r)
                            writer.WriteStartElement("Cell", ss)
                            If r = 0 AndAlso sheet.BoldFirstRow Then writer.WriteAttributeString("ss", "StyleID", ss, "bold")
                            writer.WriteStartElement("Data", ss)
                            Dim number As Double
                            ' The type is chosen by parsing the cell's text again, so a String
                            ' value such as "0012" is written as a Number. SpreadBuilder instead
                            ' takes the type from the value the cell was given.
                            Dim isNumber As Boolean = value IsNot Nothing AndAlso Double.TryParse(value, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, number)
                            writer.WriteAttributeString("ss", "Type", ss, If(isNumber, "Number", "String"))
                            writer.WriteString(If(value, String.Empty))
                            writer.WriteEndElement()
                            writer.WriteEndElement()
                        Next
                        writer.WriteEndElement()
                    Next
                    writer.WriteEndElement()
                    writer.WriteEndElement()
                Next
                writer.WriteEndElement()
                writer.WriteEndDocument()
            End Using
        End Sub
    End Class

End Namespace

Namespace DDCssLib

    ''' <summary>A named style of a report's style sheet: its CSS text and the style it is based on.</summary>
    Public Class StyleSheetRule
        Public Sub New(cssText As String, name As String, Optional parent As String = "")
        End Sub
    End Class

End Namespace
