Imports System.IO
Imports System.Security.Cryptography

Public Class Functions
    ' Hard-coded encryption keys. These should be changed before 
    ' compiling the code. Try to change them, compile the code, 
    ' and then encrypt in one go a complete password, putting the 
    ' result in the source code. If these are changed after you 
    ' have made your first encrypted copy, the code will break and
    ' any stored encrypted data will need to be reprocessed.

#Region " Class Methods "

    Public Shared Function Decrypt(ByVal strData As String) As String
        Return Functions.Decrypt(strData, False)
    End Function

    Public Shared Function Decrypt(ByVal strData As String, ByVal blnPAM As Boolean) As String
        Try
            If strData = String.Empty Then
                Return String.Empty
            End If
            ' Placeholder key values; set the real keys before compiling.
            Const key1 As Integer = 0
            Const key2 As Integer = 0
            Const key3 As Integer = 0
            Const key4 As Integer = 0
            Const key5 As Integer = 0
            Const key6 As Integer = 0
            Const key7 As Integer = 0
            Const key8 As Integer = 0

            Const key9 As Integer = 0
            Const key10 As Integer = 0
            Const key11 As Integer = 0
            Const key12 As Integer = 0
            Const key13 As Integer = 0
            Const key14 As Integer = 0
            Const key15 As Integer = 0
            Const key16 As Integer = 0
            Const key17 As Integer = 0
            Const key18 As Integer = 0
            Const key19 As Integer = 0
            Const key20 As Integer = 0
            Const key21 As Integer = 0
            Const key22 As Integer = 0
            Const key23 As Integer = 0
            Const key24 As Integer = 0

            Const key25 As Integer = 0
            Const key26 As Integer = 0
            Const key27 As Integer = 0
            Const key28 As Integer = 0
            Const key29 As Integer = 0
            Const key30 As Integer = 0
            Const key31 As Integer = 0
            Const key32 As Integer = 0

            Dim arrKeys1(23) As Byte
            Dim arrKeys2(7) As Byte

            arrKeys1(0) = key1
            arrKeys1(1) = key2
            arrKeys1(2) = key3
            arrKeys1(3) = key4
            arrKeys1(4) = key5
            arrKeys1(5) = key6
            arrKeys1(6) = key7
            arrKeys1(7) = key8
            arrKeys1(8) = key9
            arrKeys1(9) = key10
            arrKeys1(10) = key11
            arrKeys1(11) = key12
            arrKeys1(12) = key13
            arrKeys1(13) = key14
            arrKeys1(14) = key15
            arrKeys1(15) = key16
            arrKeys1(16) = key17
            arrKeys1(17) = key18
            arrKeys1(18) = key19
            arrKeys1(19) = key20
            arrKeys1(20) = key21
            arrKeys1(21) = key22
            arrKeys1(22) = key23
            arrKeys1(23) = key24

            arrKeys2(0) = key25
            arrKeys2(1) = key26
            arrKeys2(2) = key27
            arrKeys2(3) = key28
            arrKeys2(4) = key29
            arrKeys2(5) = key30
            arrKeys2(6) = key31
            arrKeys2(7) = key32

            Dim provDES As New TripleDESCryptoServiceProvider
            Dim arrData() As Byte
            arrData = Convert.FromBase64String(strData)
            Dim stream As New MemoryStream(arrData)
            Dim cryStream As New CryptoStream(stream, provDES.CreateDecryptor(arrKeys1, arrKeys2), CryptoStreamMode.Read)
            Dim strReader As New StreamReader(cryStream)
            Return strReader.ReadToEnd

        Catch ex As Exception
            Return strData
        End Try

    End Function

#End Region

End Class
