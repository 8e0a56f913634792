Imports System.Text.RegularExpressions

''' <summary>
''' Turns the property names that the App Facade's DTOs carry into the column captions the grids
''' show: words run together are split, so DateSent gives "Date Sent" and EmailSourceID gives
''' "Email Source ID", while an all-capital name such as CC or ID stays as it is.
''' </summary>
Public NotInheritable Class Translation

    Private Sub New()
    End Sub

    Public Shared Function Translate(ByVal name As String) As String
        If String.IsNullOrEmpty(name) Then Return name
        Return Regex.Replace(name, "(?<=[a-z0-9])(?=[A-Z])|(?<=[A-Z])(?=[A-Z][a-z])", " ")
    End Function

End Class
