''' <summary>
''' WebClient whose requests take a timeout in milliseconds (-1 waits without limit), may send
''' their body unbuffered, and share one connection group, so a dropped keep-alive connection can be
''' closed with ServicePoint.CloseConnectionGroup(ConnectionGroupName).
''' </summary>
Public Class ExtendedWebClient
    Inherits System.Net.WebClient

    Public Const ConnectionGroupName As String = "TELLERAAppFacadeConnectionGroup"

    Public Property Timeout As Integer = 100000

    ''' <summary>
    ''' Stands in front of WebClient's own property, which the framework keeps for its own use.
    ''' </summary>
    Public Shadows Property AllowWriteStreamBuffering As Boolean = True

    Protected Overrides Function GetWebRequest(ByVal address As Uri) As System.Net.WebRequest
        Dim request As System.Net.WebRequest = MyBase.GetWebRequest(address)
        request.Timeout = Timeout
        request.ConnectionGroupName = ConnectionGroupName
        Dim httpRequest = TryCast(request, System.Net.HttpWebRequest)
        If httpRequest IsNot Nothing Then httpRequest.AllowWriteStreamBuffering = AllowWriteStreamBuffering
        Return request
    End Function

End Class
