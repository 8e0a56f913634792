''' <summary>
''' Orders BrowseField objects by the integer value of their Field and returns -1, 0 or 1; x must be
''' a BrowseField, while y may also be a bare value that CInt converts, such as a field type being
''' searched for.
''' </summary>
Public Class BrowseFieldComparer
    Implements IComparer

    Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
        Dim intResult As Integer

        Dim Xfield As Integer = CType(CType(x, BrowseField).Field, Integer)
        Dim Yfield As Integer
        If TypeOf y Is BrowseField Then
            Yfield = CType(CType(y, BrowseField).Field, Integer)
        Else
            Yfield = CInt(y)
        End If

        If Xfield > Yfield Then
            intResult = 1
        ElseIf Xfield = Yfield Then
            intResult = 0
        Else
            intResult = -1
        End If

        Return intResult
    End Function
End Class
