Imports System.Text.RegularExpressions
Imports TELLERA.Reservations

''' <summary>
''' Checks the SQL that a browse filter builds: GetSQL returns it without an exception, every shown
''' column has a caption, and every table or alias that the SQL names (tblX. or Alias.) is opened by
''' its FROM, a JOIN or an APPLY.
''' </summary>
Friend Module BrowseSqlCheck

    Private ReadOnly rgxOpened As New Regex("\b(?:FROM|JOIN)\s+(?:dbo\.)?([@#]?\w+)(?:\s+(?:AS\s+)?(?!(?:ON|WHERE|INNER|LEFT|RIGHT|OUTER|CROSS|FULL|JOIN|GROUP|ORDER|HAVING|UNION|SELECT|SET|INSERT|DECLARE|CREATE|AND|OR|WITH)\b)(\w+))?", RegexOptions.IgnoreCase)
    Private ReadOnly rgxApplied As New Regex("\bAPPLY\s+[\w.]+\s*\([^)]*\)\s+AS\s+(\w+)", RegexOptions.IgnoreCase)
    Private ReadOnly rgxNamed As New Regex("(?<![\w.@#])(?:dbo\.)?([#@]?[A-Za-z_]\w*)\.(?=[\w\[])")

    ''' <summary>The tables and aliases that the SQL names and nothing opens.</summary>
    Public Function UnopenedTables(ByVal strSQL As String) As List(Of String)
        Dim strCode As String = Regex.Replace(strSQL, "'[^']*'", "''")
        Dim hstOpened As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
        For Each m As Match In rgxOpened.Matches(strCode)
            hstOpened.Add(m.Groups(1).Value)
            If m.Groups(2).Success Then hstOpened.Add(m.Groups(2).Value)
        Next
        For Each m As Match In rgxApplied.Matches(strCode)
            hstOpened.Add(m.Groups(1).Value)
        Next
        Return rgxNamed.Matches(strCode).Cast(Of Match)().Select(Function(m) m.Groups(1).Value).
            Where(Function(s) Not s.Equals("dbo", StringComparison.OrdinalIgnoreCase) AndAlso Not hstOpened.Contains(s)).
            Distinct(StringComparer.OrdinalIgnoreCase).ToList()
    End Function

    ''' <summary>The SQL of a request that the data layer sent to the App Facade (its Sql value, unescaped).</summary>
    Public Function SentSQL(ByVal strRequest As String) As String
        Return Regex.Unescape(Regex.Match(strRequest, """Sql"":""((?:[^""\\]|\\.)*)""").Groups(1).Value)
    End Function

    ''' <summary>Runs the filter's GetSQL, checks it as above and returns it.</summary>
    Public Function CheckedSQL(ByVal objFilter As BrowseFilter) As String
        Dim strSQL As String = objFilter.GetSQL()
        For Each objField As BrowseField In objFilter.Fields
            If objField.Show Then Assert.False(String.IsNullOrEmpty(objField.FieldName), "No caption for " & objField.Field.ToString() & vbNewLine & strSQL)
        Next
        Dim lstMissing As List(Of String) = UnopenedTables(strSQL)
        Assert.True(lstMissing.Count = 0, "Not in FROM or JOIN: " & String.Join(", ", lstMissing) & vbNewLine & strSQL)
        Return strSQL
    End Function

End Module
