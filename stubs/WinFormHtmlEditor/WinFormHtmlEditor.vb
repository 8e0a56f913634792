' Stands in for SpiceLogic WinFormHtmlEditor's WinFormHtmlEditor control: the HTML of the document's
' body is edited as text in a box, under two toolbars whose buttons put tags around the selected text,
' over a footer showing the tags open at the caret. BodyHtml gives back the edited body.
Imports SpiceLogic.HtmlEditorControl.Domain.BOs

Namespace SpiceLogic.WinHTMLEditor.WinForm

    Public Class WinFormHtmlEditor
        Inherits UserControl

        Private Shared ReadOnly rgxBody As New Regex("(<body[^>]*>)(.*)(</body\s*>)", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        Private Shared ReadOnly aInlineTags As String() = {"b", "i", "u", "s", "sub", "sup", "em", "strong", "code", "small", "big", "mark", "q", "cite", "abbr", "span", "a", "font", "tt", "kbd"}
        Private Shared ReadOnly aBlockTags As String() = {"p", "h1", "h2", "h3", "h4", "h5", "h6", "div", "blockquote", "pre", "ul", "ol", "li", "table", "tr", "td", "th", "center", "address", "dl", "dt", "dd", "caption", "thead", "tbody"}

        ''' <summary>
        ''' This stub edits the body's HTML as raw text in a rich text box, unlike the SpiceLogic
        ''' control, which shows the document rendered for WYSIWYG editing; the tag buttons only
        ''' wrap the selected text in tag text.
        ''' </summary>
        Private WithEvents rtbEditor As New RichTextBox With {.Dock = DockStyle.Fill, .DetectUrls = False, .AcceptsTab = True, .BorderStyle = BorderStyle.None}
        Private tsToolbar1 As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private tsToolbar2 As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private tsFooter As New ToolStrip With {.Dock = DockStyle.Bottom, .GripStyle = ToolStripGripStyle.Hidden}
        Private lblTags As New ToolStripLabel
        Private strDocument As String = String.Empty
        Private objOptions As New EditorOptions
        Private objSpellCheckOptions As New SpellCheckOptions
        Private enmScrollBars As ScrollBarVisibility = ScrollBarVisibility.Auto
        Private objHorizontalScroll As HScrollProperties
        Private objVerticalScroll As VScrollProperties

        ''' <summary>
        ''' Raised whenever the HTML changes, by typing or by setting it.
        ''' </summary>
        Public Event HtmlChanged As EventHandler

        Public Sub New()
            For Each strTag As String In aInlineTags
                tsToolbar1.Items.Add(TagButton(strTag))
            Next
            For Each strTag As String In aBlockTags
                tsToolbar2.Items.Add(TagButton(strTag))
            Next
            tsFooter.Items.Add(lblTags)
            Controls.Add(rtbEditor)
            Controls.Add(tsFooter)
            Controls.Add(tsToolbar2)
            Controls.Add(tsToolbar1)
            Size = New Size(400, 250)
            ScrollBarSetting = ScrollBarVisibility.Auto
        End Sub

        Private Function TagButton(ByVal strTag As String) As ToolStripButton
            Dim btn As New ToolStripButton("<" & strTag & ">") With {.ToolTipText = "Put <" & strTag & "> around the selection"}
            AddHandler btn.Click, Sub()
                                      If rtbEditor.ReadOnly Then Exit Sub
                                      rtbEditor.SelectedText = "<" & strTag & ">" & rtbEditor.SelectedText & "</" & strTag & ">"
                                      rtbEditor.Focus()
                                  End Sub
            Return btn
        End Function

#Region "Html"
        ''' <summary>
        ''' The HTML inside the document's body: what is edited.
        ''' </summary>
        Public Property BodyHtml As String
            Get
                Return rtbEditor.Text
            End Get
            Set(ByVal value As String)
                rtbEditor.Text = If(value, String.Empty)
            End Set
        End Property

        ''' <summary>
        ''' The whole document with the edited body. Setting it takes its body (all of it when it has no
        ''' body element) for editing and keeps the rest around it.
        ''' </summary>
        Public Property DocumentHtml As String
            Get
                If rgxBody.IsMatch(strDocument) Then
                    Return rgxBody.Replace(strDocument, Function(m) m.Groups(1).Value & BodyHtml & m.Groups(3).Value, 1)
                End If
                Return "<html><head><title>" & DocumentTitle & "</title></head><body" & If(String.IsNullOrEmpty(BodyStyle), String.Empty, " style=""" & BodyStyle & """") & ">" & BodyHtml & "</body></html>"
            End Get
            Set(ByVal value As String)
                strDocument = If(value, String.Empty)
                Dim m As Match = rgxBody.Match(strDocument)
                BodyHtml = If(m.Success, m.Groups(2).Value, strDocument)
            End Set
        End Property

        Private Sub rtbEditor_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rtbEditor.TextChanged
            RaiseEvent HtmlChanged(Me, e)
            ShowOpenTags()
        End Sub

        Private Sub rtbEditor_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rtbEditor.SelectionChanged
            ShowOpenTags()
        End Sub

        ''' <summary>
        ''' The footer names the elements open before the caret, outermost first.
        ''' </summary>
        Private Sub ShowOpenTags()
            Dim lst As New List(Of String)
            For Each m As Match In Regex.Matches(rtbEditor.Text.Substring(0, Math.Min(rtbEditor.SelectionStart, rtbEditor.TextLength)), "<(/?)([a-zA-Z][a-zA-Z0-9]*)[^>]*?(/?)>")
                Dim strName As String = m.Groups(2).Value.ToLowerInvariant
                If m.Groups(1).Value = "/" Then
                    Dim i As Integer = lst.LastIndexOf(strName)
                    If i >= 0 Then lst.RemoveRange(i, lst.Count - i)
                ElseIf m.Groups(3).Value = String.Empty AndAlso strName <> "br" AndAlso strName <> "hr" AndAlso strName <> "img" Then
                    lst.Add(strName)
                End If
            Next
            lblTags.Text = "<body> " & String.Join(" ", lst.ConvertAll(Function(s) "<" & s & ">"))
            If objOptions.FooterTagNavigatorFont IsNot Nothing Then lblTags.Font = objOptions.FooterTagNavigatorFont
            lblTags.ForeColor = objOptions.FooterTagNavigatorTextColor
        End Sub

        ''' <summary>
        ''' This editor never puts spell check marks into the HTML, so there are none to remove.
        ''' </summary>
        Public Sub CleanUpInlineSpellCheckMarkers()
        End Sub
#End Region

#Region "Parts"
        Public ReadOnly Property Toolbar1 As ToolStrip
            Get
                Return tsToolbar1
            End Get
        End Property

        Public ReadOnly Property Toolbar2 As ToolStrip
            Get
                Return tsToolbar2
            End Get
        End Property

        Public ReadOnly Property ToolbarFooter As ToolStrip
            Get
                Return tsFooter
            End Get
        End Property

        Public Property ToolbarContextMenuStrip As ContextMenuStrip
            Get
                Return tsToolbar1.ContextMenuStrip
            End Get
            Set(ByVal value As ContextMenuStrip)
                tsToolbar1.ContextMenuStrip = value
                tsToolbar2.ContextMenuStrip = value
            End Set
        End Property

        Public Property EditorContextMenuStrip As ContextMenuStrip
            Get
                Return rtbEditor.ContextMenuStrip
            End Get
            Set(ByVal value As ContextMenuStrip)
                rtbEditor.ContextMenuStrip = value
            End Set
        End Property

        Public ReadOnly Property Options As EditorOptions
            Get
                Return objOptions
            End Get
        End Property

        Public ReadOnly Property SpellCheckOptions As SpellCheckOptions
            Get
                Return objSpellCheckOptions
            End Get
        End Property

        Public Property ScrollBarSetting As ScrollBarVisibility
            Get
                Return enmScrollBars
            End Get
            Set(ByVal value As ScrollBarVisibility)
                enmScrollBars = value
                Select Case value
                    Case ScrollBarVisibility.Never
                        rtbEditor.ScrollBars = RichTextBoxScrollBars.None
                    Case ScrollBarVisibility.Both
                        rtbEditor.ScrollBars = RichTextBoxScrollBars.ForcedBoth
                    Case Else
                        rtbEditor.ScrollBars = RichTextBoxScrollBars.Both
                End Select
            End Set
        End Property

        Public Property EditorMode As EditorModes

        Protected Overrides Sub OnGotFocus(ByVal e As EventArgs)
            MyBase.OnGotFocus(e)
            rtbEditor.Focus()
        End Sub
#End Region

#Region "Kept values"
        ' Kept as given: the document's look and where it comes from; the text box shows none of it.
        Public Property BackgroundImagePath As String
        Public Property BaseUrl As String
        Public Property BodyColor As Color = Color.White
        Public Property BodyCSSClassName As String
        Public Property BodyStyle As String
        Public Property Charset As String
        Public Property DefaultFontFamily As String
        Public Shadows Property DefaultForeColor As Color = Color.Black
        Public Property DocumentCSSFilePath As String
        Public Property DocumentTitle As String
        Public Property HeaderStyleContent As String
        Public Property HeaderStyleContentElementID As String
        Public Property z__ignore As Boolean

        Public Shadows Property HorizontalScroll As HScrollProperties
            Get
                Return If(objHorizontalScroll, MyBase.HorizontalScroll)
            End Get
            Set(ByVal value As HScrollProperties)
                objHorizontalScroll = value
            End Set
        End Property

        Public Shadows Property VerticalScroll As VScrollProperties
            Get
                Return If(objVerticalScroll, MyBase.VerticalScroll)
            End Get
            Set(ByVal value As VScrollProperties)
                objVerticalScroll = value
            End Set
        End Property
#End Region

    End Class

End Namespace
