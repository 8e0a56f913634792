' Stands in for the request-signing provider of the App Facade web service: the service's own key
' and scheme for the HMACContent header are not available here, so this gives a plain digest of the
' body's XML form (SHA-256, base64), which changes with every body.

''' <summary>
''' Makes the HMACContent header value that the App Facade client sends with a request body.
''' </summary>
Public Class EncryptionProvider

    Public Function EncryptXML(ByVal xml As String) As String
        Using sha As New System.Security.Cryptography.SHA256Managed()
            Return Convert.ToBase64String(sha.ComputeHash(System.Text.Encoding.UTF8.GetBytes(If(xml, String.Empty))))
        End Using
    End Function

End Class
