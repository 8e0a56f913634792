' Stands in for ActiveReports (DataDynamics): the Viewer control that shows a report document,
' here as the text of its pages, with a toolbar whose tools raise ToolClick.

Imports System.Collections.ObjectModel
Imports ReportDocument = DataDynamics.ActiveReports.Document.Document

Namespace DataDynamics.ActiveReports.Toolbar

    ''' <summary>A tool of the viewer's toolbar.</summary>
    Public MustInherit Class Tool
        Public Property Id As Long
        Public Property Caption As String = String.Empty
        Public Property ToolTip As String = String.Empty
        Public Property Enabled As Boolean = True
    End Class

    Public Class Button
        Inherits Tool

        Public Property ButtonStyle As Integer
    End Class

    Public Class Separator
        Inherits Tool
    End Class

    Public Class ToolCollection
        Inherits Collection(Of Tool)

        Friend Event Changed As EventHandler

        Protected Overrides Sub InsertItem(index As Integer, item As Tool)
            MyBase.InsertItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Sub SetItem(index As Integer, item As Tool)
            MyBase.SetItem(index, item)
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ToolClickEventArgs
        Inherits EventArgs

        Public Sub New(tool As Tool)
            Me.Tool = tool
        End Sub

        Public ReadOnly Property Tool As Tool
    End Class

    Public Delegate Sub ToolClickEventHandler(sender As Object, e As ToolClickEventArgs)

    ''' <summary>The viewer's toolbar: its tools and font.</summary>
    Public Class Toolbar
        Private ReadOnly mTools As New ToolCollection

        ''' <summary>
        ''' The stub stores Font but never applies it to the strip, unlike the ActiveReports
        ''' toolbar, which shows its tools in that font.
        ''' </summary>
        Public Property Font As Font

        Public ReadOnly Property Tools As ToolCollection
            Get
                Return mTools
            End Get
        End Property
    End Class

End Namespace

Namespace DataDynamics.ActiveReports.Viewer

    Public Enum ViewType
        Normal = 0
    End Enum

    ''' <summary>The page view's settings.</summary>
    Public Class ReportViewer
        ''' <summary>
        ''' These settings are only stored. The stub always shows every page, and its status label
        ''' always reads 1/count. The ActiveReports viewer, by contrast, moves to the page given and
        ''' lays pages out by these settings.
        ''' </summary>
        Public Property CurrentPage As Integer
        Public Property MultiplePageCols As Integer = 1
        Public Property MultiplePageRows As Integer = 1
        Public Property ViewType As ViewType
    End Class

    ''' <summary>
    ''' The stub has no table-of-contents pane, so Text and Width change nothing on screen, unlike
    ''' the ActiveReports viewer.
    ''' </summary>
    Public Class TableOfContents
        Public Property Text As String = String.Empty
        Public Property Width As Integer = 200
    End Class

    ''' <summary>
    ''' Shows a document as the text of its pages, refreshed whenever pages are added. Its children
    ''' are the page text, the toolbar and a status bar whose second label shows "page/pages".
    ''' </summary>
    Public Class Viewer
        Inherits UserControl

        Private ReadOnly mText As New System.Windows.Forms.TextBox
        Private ReadOnly mStrip As New ToolStrip
        Private ReadOnly mStatus As New Panel
        Private ReadOnly mPageCaption As New System.Windows.Forms.Label
        Private ReadOnly mPageLabel As New System.Windows.Forms.Label
        Private ReadOnly mToolbar As New Global.DataDynamics.ActiveReports.Toolbar.Toolbar
        Private ReadOnly mReportViewer As New ReportViewer
        Private ReadOnly mTableOfContents As New TableOfContents
        Private mDocument As ReportDocument

        Public Event ToolClick As Global.DataDynamics.ActiveReports.Toolbar.ToolClickEventHandler

        Public Sub New()
            mText.Multiline = True
            mText.ReadOnly = True
            mText.ScrollBars = ScrollBars.Both
            mText.WordWrap = False
            mText.Font = New Font(FontFamily.GenericMonospace, 9.0!)
            mText.Dock = DockStyle.Fill
            mStrip.Dock = DockStyle.Top
            mStatus.Dock = DockStyle.Bottom
            mStatus.Height = 20
            mPageCaption.Text = "Page"
            mPageCaption.AutoSize = True
            mPageCaption.Dock = DockStyle.Left
            mPageLabel.AutoSize = True
            mPageLabel.Dock = DockStyle.Left
            mStatus.Controls.Add(mPageCaption)
            mStatus.Controls.Add(mPageLabel)
            Controls.Add(mText)
            Controls.Add(mStrip)
            Controls.Add(mStatus)

            For Each caption As String In New String() {"Table of Contents", "-", "Print", "-", "Copy", "Find", "-",
                                                        "Single Page", "Multiple Pages", "Continuous", "-", "Zoom Out",
                                                        "Zoom In", "-", "Previous Page", "Next Page", "Page", "-",
                                                        "Back", "Forward", "-", "Annotations"}
                If caption = "-" Then
                    mToolbar.Tools.Add(New Global.DataDynamics.ActiveReports.Toolbar.Separator)
                Else
                    mToolbar.Tools.Add(New Global.DataDynamics.ActiveReports.Toolbar.Button With {.Caption = caption, .ToolTip = caption, .Id = mToolbar.Tools.Count})
                End If
            Next
            AddHandler mToolbar.Tools.Changed, AddressOf Tools_Changed
            BuildStrip()
            Document = New ReportDocument
        End Sub

        Public ReadOnly Property Toolbar As Global.DataDynamics.ActiveReports.Toolbar.Toolbar
            Get
                Return mToolbar
            End Get
        End Property

        Public ReadOnly Property ReportViewer As ReportViewer
            Get
                Return mReportViewer
            End Get
        End Property

        Public ReadOnly Property TableOfContents As TableOfContents
            Get
                Return mTableOfContents
            End Get
        End Property

        Public Property TabTitleLength As Integer

        Public Property Document As ReportDocument
            Get
                Return mDocument
            End Get
            Set(value As ReportDocument)
                If mDocument IsNot Nothing Then RemoveHandler mDocument.Pages.Changed, AddressOf Pages_Changed
                mDocument = value
                If mDocument IsNot Nothing Then AddHandler mDocument.Pages.Changed, AddressOf Pages_Changed
                ShowDocument()
            End Set
        End Property

        ''' <summary>Once the control is shown, a run that adds many pages refreshes the text once, after it.</summary>
        Private Sub Pages_Changed(sender As Object, e As EventArgs)
            If Not IsHandleCreated Then
                ShowDocument()
            ElseIf Not mRefreshPending Then
                mRefreshPending = True
                BeginInvoke(New MethodInvoker(Sub()
                                                  mRefreshPending = False
                                                  ShowDocument()
                                              End Sub))
            End If
        End Sub

        Private mRefreshPending As Boolean

        Private Sub Tools_Changed(sender As Object, e As EventArgs)
            BuildStrip()
        End Sub

        ''' <summary>Shows every page's text, pages divided by a rule, and the page count.</summary>
        Private Sub ShowDocument()
            Dim parts As New List(Of String)
            Dim count As Integer = 0
            If mDocument IsNot Nothing Then
                count = mDocument.Pages.Count
                For i As Integer = 0 To count - 1
                    parts.Add(mDocument.Pages(i).Text.Replace(vbLf, vbCrLf).Replace(vbCr & vbCrLf, vbCrLf))
                Next
            End If
            mText.Text = String.Join(vbCrLf & New String("-"c, 80) & vbCrLf, parts)
            mPageLabel.Text = If(count = 0, "0/0", "1/" & count)
            BuildStrip()
        End Sub

        Private Sub BuildStrip()
            mStrip.Items.Clear()
            For Each tool As Global.DataDynamics.ActiveReports.Toolbar.Tool In mToolbar.Tools
                If TypeOf tool Is Global.DataDynamics.ActiveReports.Toolbar.Separator Then
                    mStrip.Items.Add(New ToolStripSeparator)
                Else
                    Dim item As New ToolStripButton(tool.Caption) With {.ToolTipText = tool.ToolTip, .Enabled = tool.Enabled, .Tag = tool}
                    AddHandler item.Click, AddressOf Tool_Click
                    mStrip.Items.Add(item)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Clicking any tool only raises ToolClick, and that includes built-in tools such as Print,
        ''' Zoom In or Next Page. The stub carries out none of their actions, whereas the
        ''' ActiveReports viewer performs them itself.
        ''' </summary>
        Private Sub Tool_Click(sender As Object, e As EventArgs)
            Dim tool As Global.DataDynamics.ActiveReports.Toolbar.Tool = CType(CType(sender, ToolStripItem).Tag, Global.DataDynamics.ActiveReports.Toolbar.Tool)
            RaiseEvent ToolClick(Me, New Global.DataDynamics.ActiveReports.Toolbar.ToolClickEventArgs(tool))
        End Sub
    End Class

End Namespace
