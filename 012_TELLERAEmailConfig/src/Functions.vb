' Decrypts Base64 text with Triple DES, using a key and initialization vector taken from fixed
' ASCII strings, and reads the plaintext back as a string through a CryptoStream. The one-argument
' overload forwards to the two-argument one with the Boolean set to False.
Imports System.IO
Imports System.Security.Cryptography

Public Class Functions
    Public Shared Function Decrypt(ByVal strData As String) As String
        Return Decrypt(strData, False)
    End Function
    ''' <summary>
    ''' Decrypt a passed string
    ''' </summary>
    ''' <returns>Decrypted string</returns>
    ''' <remarks>If decryption fails, the original data string is returned after the exception</remarks>
    Public Shared Function Decrypt(ByVal strData As String, ByVal blnPAM As Boolean) As String
        Try
            ' Empty input returns empty at once, so no Base64 parse or cipher setup is attempted.
            If strData = String.Empty Then Return String.Empty
            Dim btKey() As Byte = Text.Encoding.ASCII.GetBytes("REPLACE_WITH_24_BYTE_KEY")
            Dim btVector() As Byte = Text.Encoding.ASCII.GetBytes("IV_PLACE")
            Dim TDESProvider As New TripleDESCryptoServiceProvider
            Dim btInput() As Byte = Convert.FromBase64String(strData)
            Dim stmStream As New MemoryStream(btInput)
            Dim csDecryptStream As New CryptoStream(stmStream, TDESProvider.CreateDecryptor(btKey, btVector), CryptoStreamMode.Read)
            Dim stmOutput As New StreamReader(csDecryptStream)

            ' Assigning to the function name sets the return value, which is returned when the Try
            ' block ends normally.
            Decrypt = stmOutput.ReadToEnd
        Catch exError As Exception
            Return strData
        End Try
    End Function
End Class
