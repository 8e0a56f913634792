' Decrypts Base64 text with Triple DES, used by the connection code for its stored SQL
' credentials; the one-argument overload forwards with the flag set to False. Empty input returns
' empty.
Option Explicit On
Option Strict On

Imports System.Security.Cryptography
Imports System.IO

Public Class Functions

    Public Shared Function Decrypt(strData As String) As String
        Return Functions.Decrypt(strData, False)
    End Function

    Public Shared Function Decrypt(strData As String, blnPAM As Boolean) As String

        Try

            If strData = String.Empty Then Return String.Empty

            'Changing for preload encrypted setup values
            Dim key() As Byte = New Byte(23) {}

            'Changing for preload encrypted setup values
            Dim iv() As Byte = New Byte(7) {}

            Dim des As New TripleDESCryptoServiceProvider
            Dim Buffer() As Byte
            Dim ms As MemoryStream
            Dim cs As CryptoStream

            Buffer = Convert.FromBase64String(strData)
            ms = New MemoryStream(Buffer)

            cs = New CryptoStream(ms, des.CreateDecryptor(key, iv), CryptoStreamMode.Read)

            Dim sr As New StreamReader(cs)

            Return sr.ReadToEnd

        Catch ex As Exception
            ' Any failure, such as input that is not valid Base64 or that fails decryption,
            ' returns the input unchanged, so a plain value passes through instead of raising.
            Return strData
        End Try

    End Function

End Class
