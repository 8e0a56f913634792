''' <summary>
''' Turns Base64 text back into plaintext by decrypting it with Triple DES, using a key and IV built
''' inside the method. The one-argument overload passes False to the two-argument one.
''' </summary>
Public Class Functions

    Public Shared Function Decrypt(ByVal strData As String) As String

        Decrypt = Decrypt(strData, False)

    End Function

    ' Decrypts a string input and returns a string result.
    Public Shared Function Decrypt(ByVal strData As String, ByVal blnPAM As Boolean) As String

        Dim desKey() As Byte
        Dim desIV() As Byte
        Dim tripleDES As New System.Security.Cryptography.TripleDESCryptoServiceProvider
        Dim byt() As Byte
        Dim ms As System.IO.MemoryStream
        Dim objDecryptor As System.Security.Cryptography.ICryptoTransform
        Dim cs As System.Security.Cryptography.CryptoStream
        Dim sr As System.IO.StreamReader

        Try
            ' Empty input returns at once, before any Base64 or cipher work.
            If strData = "" Then Return ""

            desKey = New Byte() {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, _
                                 13, 14, 15, 16, 17, 18, 19, 20, 21, 22, 23, 24}

            desIV = New Byte() {1, 2, 3, 4, 5, 6, 7, 8}
            ' Text that is not valid Base64, or ciphertext that fails the padding check during
            ' ReadToEnd, throws and falls to the catch.
            byt = System.Convert.FromBase64String(strData)
            ms = New System.IO.MemoryStream(byt)
            objDecryptor = tripleDES.CreateDecryptor(desKey, desIV)
            cs = New System.Security.Cryptography.CryptoStream(ms, objDecryptor, System.Security.Cryptography.CryptoStreamMode.Read)
            ' The reader decodes the decrypted bytes as UTF-8 unless a byte-order mark says
            ' otherwise.
            sr = New System.IO.StreamReader(cs)
            Return (sr.ReadToEnd())
        Catch ex As Exception
            ' Failed to decrypt; return original input
            Return (strData)
        End Try
    End Function

End Class
