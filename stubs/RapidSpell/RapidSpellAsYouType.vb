' Stands in for Keyoti RapidSpell's RapidSpellAsYouType: checks the words of its text boxes as they
' change and underlines the misspelt ones.
Namespace Keyoti.RapidSpell

    Public Class RapidSpellAsYouType
        Inherits SpellCheckerBase

        Private aBoxes As AYTRichTextBox() = New AYTRichTextBox() {}
        Private blnCheckAsYouType As Boolean = True

        Public Property ShowAddMenuOption As Boolean
        Public Property ShowSuggestionsWhenTextIsSelected As Boolean
        Public Property UnderlineColor As Color = Color.Red
        Public Property UnderlineStyle As UnderlineStyle

        ''' <summary>
        ''' Turned off, the underlines go; turned on, every box is checked again.
        ''' </summary>
        Public Property CheckAsYouType As Boolean
            Get
                Return blnCheckAsYouType
            End Get
            Set(ByVal value As Boolean)
                blnCheckAsYouType = value
                If value Then CheckAll() Else ClearAllHighlights()
            End Set
        End Property

        ''' <summary>
        ''' The boxes checked. Setting it lets go of the earlier boxes and checks the new ones.
        ''' </summary>
        Public Property TextComponents As AYTRichTextBox()
            Get
                Return aBoxes
            End Get
            Set(ByVal value As AYTRichTextBox())
                For Each box As AYTRichTextBox In aBoxes
                    RemoveHandler box.TextChanged, AddressOf Box_TextChanged
                    box.Checker = Nothing
                    box.SetHighlights(New List(Of KeyValuePair(Of Integer, Integer)))
                Next
                aBoxes = If(value, New AYTRichTextBox() {}).Where(Function(b) b IsNot Nothing).ToArray
                For Each box As AYTRichTextBox In aBoxes
                    box.Checker = Me
                    AddHandler box.TextChanged, AddressOf Box_TextChanged
                Next
                CheckAll()
            End Set
        End Property

        ''' <summary>
        ''' One box to check: the first of TextComponents. Nothing checks none.
        ''' </summary>
        Public Property TextComponent As AYTRichTextBox
            Get
                Return aBoxes.FirstOrDefault
            End Get
            Set(ByVal value As AYTRichTextBox)
                TextComponents = If(value Is Nothing, New AYTRichTextBox() {}, New AYTRichTextBox() {value})
            End Set
        End Property

        Public Sub ClearAllHighlights()
            For Each box As AYTRichTextBox In aBoxes
                box.SetHighlights(New List(Of KeyValuePair(Of Integer, Integer)))
            Next
        End Sub

        Private Sub CheckAll()
            If Not blnCheckAsYouType Then Exit Sub
            For Each box As AYTRichTextBox In aBoxes
                CheckBox(box)
            Next
        End Sub

        Private Sub CheckBox(ByVal box As AYTRichTextBox)
            box.SetHighlights(Misspellings(box.Text))
        End Sub

        Private Sub Box_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            If blnCheckAsYouType Then CheckBox(CType(sender, AYTRichTextBox))
        End Sub

        Friend Sub IgnoreAll(ByVal strWord As String)
            IgnoredWords.Add(strWord)
            CheckAll()
        End Sub

        Friend Sub AddToDictionary(ByVal strWord As String)
            AddWord(strWord)
            CheckAll()
        End Sub

    End Class

End Namespace
