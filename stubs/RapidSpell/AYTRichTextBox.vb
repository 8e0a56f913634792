' Stands in for Keyoti RapidSpell's AYTRichTextBox: a rich text box whose misspelt words the
' as-you-type checker underlines, with a right-click menu of suggestions and of cut, copy and paste.
Namespace Keyoti.RapidSpell

    Public Class AYTRichTextBox
        Inherits System.Windows.Forms.RichTextBox

        Private Const WM_PAINT As Integer = &HF

        ''' <summary>
        ''' The checker this box is one of the text components of, if any.
        ''' </summary>
        Friend Checker As RapidSpellAsYouType
        ''' <summary>
        ''' Misspelt words as (start, length), drawn underlined.
        ''' </summary>
        Friend Highlights As New List(Of KeyValuePair(Of Integer, Integer))

        ''' <summary>
        ''' Adds Cut, Copy and Paste to the right-click menu.
        ''' </summary>
        Public Property ShowCutCopyPasteContextMenuStrip As Boolean

        Friend Sub SetHighlights(ByVal lst As List(Of KeyValuePair(Of Integer, Integer)))
            Highlights = lst
            Invalidate()
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            MyBase.WndProc(m)
            If m.Msg = WM_PAINT AndAlso Highlights.Count > 0 AndAlso Checker IsNot Nothing AndAlso IsHandleCreated Then
                Using g As Graphics = CreateGraphics()
                    DrawHighlights(g)
                End Using
            End If
        End Sub

        Private Sub DrawHighlights(ByVal g As Graphics)
            Using pen As New Pen(Checker.UnderlineColor)
                For Each kvp As KeyValuePair(Of Integer, Integer) In Highlights
                    If kvp.Key + kvp.Value > TextLength Then Continue For
                    Dim pt As Point = GetPositionFromCharIndex(kvp.Key)
                    Dim intWidth As Integer = TextRenderer.MeasureText(g, Text.Substring(kvp.Key, kvp.Value), Font, Size.Empty, TextFormatFlags.NoPadding).Width
                    Dim intY As Integer = pt.Y + Font.Height - 2
                    If intY < 0 OrElse pt.Y > ClientSize.Height Then Continue For
                    Dim lstPoints As New List(Of Point)
                    For x As Integer = 0 To intWidth Step 2
                        lstPoints.Add(New Point(pt.X + x, intY + If((x \ 2) Mod 2 = 0, 0, 2)))
                    Next
                    If lstPoints.Count > 1 Then g.DrawLines(pen, lstPoints.ToArray)
                Next
            End Using
        End Sub

        ''' <summary>
        ''' The right-click menu: for a misspelt word under the pointer, its suggestions, Ignore All
        ''' and (when the checker allows it) Add to Dictionary; then Cut, Copy and Paste when shown.
        ''' </summary>
        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button <> MouseButtons.Right OrElse ContextMenuStrip IsNot Nothing Then Exit Sub

            Dim mnu As New ContextMenuStrip
            Dim intAt As Integer = GetCharIndexFromPosition(e.Location)
            If Checker IsNot Nothing AndAlso (SelectionLength = 0 OrElse Checker.ShowSuggestionsWhenTextIsSelected) Then
                For Each kvp As KeyValuePair(Of Integer, Integer) In Highlights
                    If intAt >= kvp.Key AndAlso intAt < kvp.Key + kvp.Value AndAlso kvp.Key + kvp.Value <= TextLength Then
                        Dim intStart As Integer = kvp.Key
                        Dim strWord As String = Text.Substring(kvp.Key, kvp.Value)
                        Dim lstSuggestions As List(Of String) = Checker.Suggestions(strWord)
                        If lstSuggestions.Count = 0 Then mnu.Items.Add("(no suggestions)").Enabled = False
                        For Each strSuggestion As String In lstSuggestions
                            Dim strNew As String = strSuggestion
                            mnu.Items.Add(strNew, Nothing, Sub()
                                                               [Select](intStart, strWord.Length)
                                                               SelectedText = strNew
                                                           End Sub)
                        Next
                        mnu.Items.Add(New ToolStripSeparator)
                        mnu.Items.Add("Ignore All", Nothing, Sub() Checker.IgnoreAll(strWord))
                        If Checker.ShowAddMenuOption Then mnu.Items.Add("Add to Dictionary", Nothing, Sub() Checker.AddToDictionary(strWord))
                        Exit For
                    End If
                Next
            End If
            If ShowCutCopyPasteContextMenuStrip Then
                If mnu.Items.Count > 0 Then mnu.Items.Add(New ToolStripSeparator)
                mnu.Items.Add("Cut", Nothing, Sub() Cut()).Enabled = SelectionLength > 0 AndAlso Not [ReadOnly]
                mnu.Items.Add("Copy", Nothing, Sub() Copy()).Enabled = SelectionLength > 0
                mnu.Items.Add("Paste", Nothing, Sub() Paste()).Enabled = Not [ReadOnly]
            End If
            If mnu.Items.Count > 0 Then mnu.Show(Me, e.Location)
        End Sub

    End Class

End Namespace
