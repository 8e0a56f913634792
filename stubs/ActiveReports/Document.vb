' Stands in for ActiveReports (DataDynamics): the document a report run fills, its pages (each
' keeps the text lines written on it), margins, orientation and printer.

Imports System.Collections.ObjectModel
Imports System.Drawing.Printing

Namespace DataDynamics.ActiveReports.Document

    Public Enum PageOrientation
        Portrait = 1
        Landscape = 2
    End Enum

    ''' <summary>Page margins in inches.</summary>
    Public Class Margins
        Public Property Left As Single
        Public Property Right As Single
        Public Property Top As Single
        Public Property Bottom As Single

        Public Sub New()
            Me.New(1.0!, 1.0!, 1.0!, 1.0!)
        End Sub

        Public Sub New(left As Single, right As Single, top As Single, bottom As Single)
            Me.Left = left
            Me.Right = right
            Me.Top = top
            Me.Bottom = bottom
        End Sub
    End Class

    ''' <summary>One page of a document: the text lines written on it, top to bottom.</summary>
    Public Class Page
        Private ReadOnly mLines As New List(Of String)

        Public ReadOnly Property Lines As List(Of String)
            Get
                Return mLines
            End Get
        End Property

        ''' <summary>The page's lines joined by line breaks.</summary>
        Public ReadOnly Property Text As String
            Get
                Return String.Join(Environment.NewLine, mLines)
            End Get
        End Property
    End Class

    ''' <summary>The pages of a document. Raises Changed whenever a page is added or removed.</summary>
    Public Class PagesCollection
        Inherits Collection(Of Page)

        Public Event Changed As EventHandler

        Public Sub AddRange(pages As IEnumerable(Of Page))
            If pages Is Nothing Then Return
            ' A copy, so that a document's pages can be appended to itself.
            For Each pg As Page In New List(Of Page)(pages)
                Add(pg)
            Next
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As Page)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ''' <summary>The printer a document goes to.</summary>
    Public Class Printer
        Private mSettings As PrinterSettings

        ''' <summary>The printer's settings, made when first asked for.</summary>
        Public ReadOnly Property PrinterSettings As PrinterSettings
            Get
                If mSettings Is Nothing Then mSettings = New PrinterSettings
                Return mSettings
            End Get
        End Property
    End Class

    ''' <summary>The pages a report run produced.</summary>
    Public Class Document
        Private ReadOnly mPages As New PagesCollection
        Private ReadOnly mPrinter As New Printer

        Public Sub New()
            Me.New(String.Empty)
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Name As String

        Public ReadOnly Property Pages As PagesCollection
            Get
                Return mPages
            End Get
        End Property

        Public ReadOnly Property Printer As Printer
            Get
                Return mPrinter
            End Get
        End Property

        ''' <summary>Prints the pages' text, one document page to a printed page.</summary>
        Public Sub Print(showPrintDialog As Boolean, showPrintProgressDialog As Boolean, usePrintingThread As Boolean)
            Using doc As New PrintDocument
                doc.PrinterSettings = mPrinter.PrinterSettings
                If showPrintDialog Then
                    Using dlg As New System.Windows.Forms.PrintDialog
                        dlg.Document = doc
                        If dlg.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return
                    End Using
                End If
                Dim index As Integer = 0
                AddHandler doc.PrintPage,
                    Sub(sender As Object, e As PrintPageEventArgs)
                        If index < mPages.Count Then
                            Using fnt As New Font("Courier New", 9.0!)
                                e.Graphics.DrawString(mPages(index).Text, fnt, Brushes.Black, e.MarginBounds)
                            End Using
                        End If
                        index += 1
                        e.HasMorePages = index < mPages.Count
                    End Sub
                doc.Print()
            End Using
        End Sub
    End Class

End Namespace
