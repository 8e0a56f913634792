' Stands in for Keyoti RapidSpell: the word checking shared by the as-you-type checker and the dialog.
' Words are looked up, ignoring case, in plain word lists: the main dictionary (DictFilePath, or
' en-US.dic in the folder of the user dictionary file when DictFilePath is not set) and the user's words
' (the user dictionary file and userDictionary.dic beside it). A list has one word a line; text after
' a "/" on a line and lines of digits only are skipped.
Namespace Keyoti.RapidSpell

    ''' <summary>
    ''' The options both components have, and the checking they share.
    ''' </summary>
    Public MustInherit Class SpellCheckerBase
        Inherits Component

        Private Shared dctCache As New Dictionary(Of String, KeyValuePair(Of Date, HashSet(Of String)))(StringComparer.Ordinal)
        Private Shared ReadOnly rgxWord As New Regex("(?<![\w'’-])[\p{L}'’]+(?:-[\p{L}'’]+)*(?![\w-])")

        ''' <summary>
        ''' Words ignored for the rest of the session ("Ignore All").
        ''' </summary>
        Friend ReadOnly IgnoredWords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)

        Public Property CheckCompoundWords As Boolean
        ''' <summary>
        ''' Kept; every check here looks at the whole text.
        ''' </summary>
        Public Property ConsiderationRange As Integer
        Public Property DictFilePath As String
        Public Property GUILanguage As LanguageType
        Public Property IgnoreCapitalizedWords As Boolean
        Public Property IncludeUserDictionaryInSuggestions As Boolean
        Public Property LanguageParser As LanguageType
        Public Property LookIntoHyphenatedText As Boolean
        Public Property SeparateHyphenWords As Boolean
        Public Property SuggestionsMethod As SuggestionsMethodType
        Public Property SuggestSplitWords As Boolean
        Public Property UserDictionaryFile As String

#Region "Dictionaries"
        Private Shared Function LocalPath(ByVal strPath As String) As String
            Return strPath.Replace("\"c, Path.DirectorySeparatorChar)
        End Function

        Private Function DictionaryFolder() As String
            If Not String.IsNullOrEmpty(UserDictionaryFile) Then Return Path.GetDirectoryName(LocalPath(UserDictionaryFile))
            Return Path.GetDirectoryName(GetType(SpellCheckerBase).Assembly.Location)
        End Function

        Private Function MainDictionary() As HashSet(Of String)
            If Not String.IsNullOrEmpty(DictFilePath) Then Return LoadWords(LocalPath(DictFilePath))
            Return LoadWords(Path.Combine(DictionaryFolder, "en-US.dic"))
        End Function

        Private Function UserWords() As List(Of HashSet(Of String))
            Dim lst As New List(Of HashSet(Of String))
            If Not String.IsNullOrEmpty(UserDictionaryFile) Then lst.Add(LoadWords(LocalPath(UserDictionaryFile)))
            lst.Add(LoadWords(Path.Combine(DictionaryFolder, "userDictionary.dic")))
            Return lst
        End Function

        ''' <summary>
        ''' The words of a list file, read again when the file has changed; a missing file has none.
        ''' </summary>
        Private Shared Function LoadWords(ByVal strFile As String) As HashSet(Of String)
            SyncLock dctCache
                Dim dteWritten As Date = If(File.Exists(strFile), File.GetLastWriteTimeUtc(strFile), Date.MinValue)
                Dim kvp As KeyValuePair(Of Date, HashSet(Of String)) = Nothing
                If dctCache.TryGetValue(strFile, kvp) AndAlso kvp.Key = dteWritten Then Return kvp.Value

                Dim hs As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
                If dteWritten <> Date.MinValue Then
                    For Each strLine As String In File.ReadAllLines(strFile)
                        Dim strWord As String = strLine
                        If strWord.IndexOf("/"c) >= 0 Then strWord = strWord.Substring(0, strWord.IndexOf("/"c))
                        strWord = strWord.Trim.Replace("’"c, "'"c)
                        If strWord.Length > 0 AndAlso Not strWord.All(AddressOf Char.IsDigit) Then hs.Add(strWord)
                    Next
                End If
                dctCache(strFile) = New KeyValuePair(Of Date, HashSet(Of String))(dteWritten, hs)
                Return hs
            End SyncLock
        End Function

        ''' <summary>
        ''' Appends the word to the user dictionary file (userDictionary.dic beside the main dictionary
        ''' when no user file is set).
        ''' </summary>
        Friend Sub AddWord(ByVal strWord As String)
            Dim strFile As String = If(String.IsNullOrEmpty(UserDictionaryFile), Path.Combine(DictionaryFolder, "userDictionary.dic"), LocalPath(UserDictionaryFile))
            If Not String.IsNullOrEmpty(Path.GetDirectoryName(strFile)) Then Directory.CreateDirectory(Path.GetDirectoryName(strFile))
            File.AppendAllText(strFile, strWord & Environment.NewLine)
        End Sub
#End Region

#Region "Checking"
        Private Function IsWord(ByVal strWord As String, ByVal hsMain As HashSet(Of String), ByVal lstUser As List(Of HashSet(Of String))) As Boolean
            strWord = strWord.Replace("’"c, "'"c).Trim("'"c)
            If strWord.Length = 0 OrElse hsMain.Contains(strWord) OrElse IgnoredWords.Contains(strWord) Then Return True
            For Each hs As HashSet(Of String) In lstUser
                If hs.Contains(strWord) Then Return True
            Next
            Return False
        End Function

        Private Function IsCorrect(ByVal strWord As String, ByVal hsMain As HashSet(Of String), ByVal lstUser As List(Of HashSet(Of String))) As Boolean
            If IgnoreCapitalizedWords AndAlso Char.IsUpper(strWord(0)) Then Return True
            If IsWord(strWord, hsMain, lstUser) Then Return True
            If LookIntoHyphenatedText AndAlso strWord.Contains("-") Then
                If strWord.Split("-"c).All(Function(s) IsWord(s, hsMain, lstUser)) Then Return True
            End If
            If CheckCompoundWords Then
                For i As Integer = 2 To strWord.Length - 2
                    If IsWord(strWord.Substring(0, i), hsMain, lstUser) AndAlso IsWord(strWord.Substring(i), hsMain, lstUser) Then Return True
                Next
            End If
            Return False
        End Function

        ''' <summary>
        ''' The misspelt words of the text, in order, as (start, length). With blnIgnoreXml the text
        ''' inside &lt;...&gt; is skipped. With SeparateHyphenWords each part of a hyphenated word is a word.
        ''' </summary>
        Friend Function Misspellings(ByVal strText As String, Optional ByVal blnIgnoreXml As Boolean = False) As List(Of KeyValuePair(Of Integer, Integer))
            Dim lst As New List(Of KeyValuePair(Of Integer, Integer))
            If String.IsNullOrEmpty(strText) Then Return lst
            If blnIgnoreXml Then strText = Regex.Replace(strText, "<[^>]*>", Function(m) New String(" "c, m.Length))
            Dim hsMain As HashSet(Of String) = MainDictionary()
            Dim lstUser As List(Of HashSet(Of String)) = UserWords()

            For Each m As Match In rgxWord.Matches(strText)
                If SeparateHyphenWords AndAlso m.Value.Contains("-") Then
                    Dim intAt As Integer = m.Index
                    For Each strPart As String In m.Value.Split("-"c)
                        If Not IsCorrect(strPart, hsMain, lstUser) Then lst.Add(New KeyValuePair(Of Integer, Integer)(intAt, strPart.Length))
                        intAt += strPart.Length + 1
                    Next
                ElseIf Not IsCorrect(m.Value, hsMain, lstUser) Then
                    lst.Add(New KeyValuePair(Of Integer, Integer)(m.Index, m.Length))
                End If
            Next
            Return lst
        End Function

        ''' <summary>
        ''' Up to ten dictionary words one edit (delete, swap, change or insert a letter) from the word,
        ''' or two edits when none is one away; then, with SuggestSplitWords, the word split in two
        ''' words. The user's words count only with IncludeUserDictionaryInSuggestions. A capital first
        ''' letter is kept.
        ''' </summary>
        Friend Function Suggestions(ByVal strWord As String) As List(Of String)
            Dim hsMain As HashSet(Of String) = MainDictionary()
            Dim lstUser As List(Of HashSet(Of String)) = If(IncludeUserDictionaryInSuggestions, UserWords(), New List(Of HashSet(Of String)))
            Dim strLower As String = strWord.ToLowerInvariant.Replace("’"c, "'"c)
            Dim lstFound As New List(Of String)
            Dim hsOne As HashSet(Of String) = Edits(strLower)

            Dim blnWord As Func(Of String, Boolean) = Function(s) s.Trim("'"c) = s AndAlso s.Length > 0 AndAlso IsWord(s, hsMain, lstUser)

            For Each s As String In hsOne
                If blnWord(s) Then lstFound.Add(s)
            Next
            If lstFound.Count = 0 Then
                For Each s As String In hsOne
                    For Each s2 As String In Edits(s)
                        If Not lstFound.Contains(s2) AndAlso blnWord(s2) Then lstFound.Add(s2)
                    Next
                Next
            End If
            lstFound.Remove(strLower)
            lstFound.Sort(StringComparer.Ordinal)
            If SuggestSplitWords Then
                For i As Integer = 1 To strLower.Length - 1
                    If IsWord(strLower.Substring(0, i), hsMain, lstUser) AndAlso IsWord(strLower.Substring(i), hsMain, lstUser) Then lstFound.Add(strLower.Substring(0, i) & " " & strLower.Substring(i))
                Next
            End If
            If lstFound.Count > 10 Then lstFound.RemoveRange(10, lstFound.Count - 10)
            If strWord.Length > 0 AndAlso Char.IsUpper(strWord(0)) Then
                lstFound = lstFound.ConvertAll(Function(s) Char.ToUpper(s(0)) & s.Substring(1))
            End If
            Return lstFound
        End Function

        Private Shared Function Edits(ByVal s As String) As HashSet(Of String)
            Const LETTERS As String = "abcdefghijklmnopqrstuvwxyz'"
            Dim hs As New HashSet(Of String)
            For i As Integer = 0 To s.Length
                If i < s.Length Then hs.Add(s.Remove(i, 1))
                If i < s.Length - 1 Then hs.Add(s.Substring(0, i) & s(i + 1) & s(i) & s.Substring(i + 2))
                For Each c As Char In LETTERS
                    If i < s.Length Then hs.Add(s.Substring(0, i) & c & s.Substring(i + 1))
                    hs.Add(s.Insert(i, c))
                Next
            Next
            hs.Remove(String.Empty)
            Return hs
        End Function
#End Region

    End Class

End Namespace
