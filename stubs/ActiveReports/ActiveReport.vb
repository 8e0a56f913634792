' Stands in for ActiveReports (DataDynamics): the report base class. Run() goes through the
' sections over the DataSource (or over FetchData where the report feeds itself), raises the
' report's and sections' events, fills the controls and writes the text lines onto the pages of
' Document. It renders nothing; the pages keep text.

Imports System.ComponentModel
Imports System.Collections.ObjectModel

Namespace DataDynamics.ActiveReports

    ''' <summary>Paper, orientation and margins of a report, in inches.</summary>
    Public Class PageSettings
        Public Property Margins As New Global.DataDynamics.ActiveReports.Document.Margins
        Public Property Orientation As Global.DataDynamics.ActiveReports.Document.PageOrientation
        Public Property PaperWidth As Single = 8.5!
        Public Property PaperHeight As Single = 11.0!
        Public Property PaperName As String = String.Empty
        Public Property DefaultPaperSize As Boolean = True

        Private mPaperKind As System.Drawing.Printing.PaperKind = System.Drawing.Printing.PaperKind.Letter

        ''' <summary>Sets the paper size of a known kind (Letter, Legal, A4).</summary>
        Public Property PaperKind As System.Drawing.Printing.PaperKind
            Get
                Return mPaperKind
            End Get
            Set(value As System.Drawing.Printing.PaperKind)
                mPaperKind = value
                Select Case value
                    Case System.Drawing.Printing.PaperKind.Letter
                        PaperWidth = 8.5! : PaperHeight = 11.0!
                    Case System.Drawing.Printing.PaperKind.Legal
                        PaperWidth = 8.5! : PaperHeight = 14.0!
                    Case System.Drawing.Printing.PaperKind.A4
                        PaperWidth = 8.27! : PaperHeight = 11.69!
                End Select
            End Set
        End Property
    End Class

    ''' <summary>The report's style sheet: the named styles the designer adds.</summary>
    Public Class StyleSheet
        Inherits Collection(Of Global.DDCssLib.StyleSheetRule)
    End Class

    Public Class ActiveReport
        Inherits Component
        Implements ISupportInitialize

        ''' <summary>Arguments of FetchData; a report that feeds itself sets EOF when it has no more rows.</summary>
        Public Class FetchEventArgs
            Inherits EventArgs

            Public Property EOF As Boolean

            Friend Sub New(eof As Boolean)
                Me.EOF = eof
            End Sub
        End Class

        Public Delegate Sub FetchEventHandler(sender As Object, eArgs As FetchEventArgs)

        ''' <summary>The designer's component container, disposed by the report's Dispose.</summary>
        Protected components As IContainer

        Private ReadOnly mSections As New SectionCollection
        Private ReadOnly mFields As New FieldCollection
        Private ReadOnly mPageSettings As New PageSettings
        Private ReadOnly mStyleSheet As New StyleSheet
        Private ReadOnly mDocument As New Global.DataDynamics.ActiveReports.Document.Document
        Friend mRun As ReportRun
        Friend mCancelled As Boolean

        Public Event ReportStart As EventHandler
        Public Event ReportEnd As EventHandler
        Public Event FetchData As FetchEventHandler
        Public Event NoData As EventHandler
        Public Event PageStart As EventHandler

        Public Property DataSource As Object
        Public Property PrintWidth As Single
        Public Property MasterReport As Boolean = True
        Public Property Watermark As Image
        Public Property WatermarkPrintOnPages As String = String.Empty
        Public Property WatermarkSizeMode As SizeModes

        Public ReadOnly Property Sections As SectionCollection
            Get
                Return mSections
            End Get
        End Property

        Public ReadOnly Property Fields As FieldCollection
            Get
                Return mFields
            End Get
        End Property

        Public ReadOnly Property PageSettings As PageSettings
            Get
                Return mPageSettings
            End Get
        End Property

        Public ReadOnly Property StyleSheet As StyleSheet
            Get
                Return mStyleSheet
            End Get
        End Property

        Public ReadOnly Property Document As Global.DataDynamics.ActiveReports.Document.Document
            Get
                Return mDocument
            End Get
        End Property

        ''' <summary>The number of the page being written (1 for the first); 0 outside a run.</summary>
        Public ReadOnly Property PageNumber As Integer
            Get
                If mRun Is Nothing Then Return 0
                Return mRun.PageNumber
            End Get
        End Property

        ''' <summary>Runs the report: the document's pages are replaced by the pages of this run.</summary>
        Public Sub Run()
            mDocument.Pages.Clear()
            Dim runner As New ReportRun(Me, False)
            runner.Execute()
        End Sub

        ''' <summary>Stops the run in progress; a cancelled report keeps no pages.</summary>
        Public Sub Cancel()
            mCancelled = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend Sub OnReportStart()
            RaiseEvent ReportStart(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnReportEnd()
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnFetchData(args As FetchEventArgs)
            RaiseEvent FetchData(Me, args)
        End Sub

        Friend Sub OnNoData()
            RaiseEvent NoData(Me, EventArgs.Empty)
        End Sub

        Friend Sub OnPageStart()
            RaiseEvent PageStart(Me, EventArgs.Empty)
        End Sub
    End Class

End Namespace
