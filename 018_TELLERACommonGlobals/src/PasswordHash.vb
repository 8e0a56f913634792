Imports System.Security.Cryptography
Imports System.Text

Public Class PasswordHash

    ' Hash type (can be: SHA1, SHA256, SHA384, and SHA512)
    Private Shared _hashAlgorithm As String = "SHA1"


    ''' <summary>
    ''' Creates a hash of the password
    ''' </summary>
    ''' <param name="password">Password</param>
    ''' <param name="saltBytes">Salt</param>
    ''' <returns>A string representing the hashed value of the password</returns>
    Public Shared Function ComputeHash(ByVal password As String, ByVal saltBytes() As Byte) As String
        ' If salt is not specified, generate it on the fly.
        If saltBytes Is Nothing Then
            ' Define min and max salt sizes.
            Dim MinSaltByteCount As Integer = 4
            Dim MaxSaltByteCount As Integer = 8

            ' Generate a random number for the size of the salt.
    
            ' Allocate a byte array, which will hold the salt.
            saltBytes = New Byte((New Random()).Next(MinSaltByteCount, MaxSaltByteCount) - 1) {}

            ' Initialize a random number generator.
            Dim rng As New RNGCryptoServiceProvider()

            ' Fill the salt with cryptographically strong byte values.
            rng.GetNonZeroBytes(saltBytes)
        End If

        ' Convert plain text into a byte array.
        Dim plainTextBytes() As Byte = Encoding.UTF8.GetBytes(password)

        ' Allocate array, which will hold plain text and salt.
        Dim plainTextWithSaltBytes As Byte() = _
            New Byte(plainTextBytes.Length + saltBytes.Length - 1) {}

        ' Copy plain text bytes into resulting array.
        For i = 0 To plainTextBytes.Length - 1
            plainTextWithSaltBytes(i) = plainTextBytes(i)
        Next

        ' Append salt bytes to the resulting array.
        For i = 0 To saltBytes.Length - 1
            plainTextWithSaltBytes(plainTextBytes.Length + i) = saltBytes(i)
        Next

        ' Because we support multiple hashing algorithms, we must define
        ' hash object as a common (abstract) base class. We will specify the
        ' actual hashing algorithm class later during object creation.
        Dim hash As HashAlgorithm

        ' Make sure hashing algorithm name is specified.
        If _hashAlgorithm Is Nothing Then
            _hashAlgorithm = ""
        End If

        ' Initialize appropriate hashing algorithm class.
        Select Case _hashAlgorithm.ToUpper()

            Case "SHA1"
                hash = New SHA1Managed()

            Case "SHA256"
                hash = New SHA256Managed()

            Case "SHA384"
                hash = New SHA384Managed()

            Case "SHA512"
                hash = New SHA512Managed()

            Case Else
                hash = New MD5CryptoServiceProvider()

        End Select

        ' Compute hash value of our plain text with appended salt.
        Dim hashBytes As Byte() = hash.ComputeHash(plainTextWithSaltBytes)

        ' Create array which will hold hash and original salt bytes.
        Dim hashWithSaltBytes As Byte() = _
            New Byte(hashBytes.Length + saltBytes.Length - 1) {}

        ' Copy hash bytes into resulting array.
        For i = 0 To hashBytes.Length - 1
            hashWithSaltBytes(i) = hashBytes(i)
        Next

        ' Append salt bytes to the result.
        For i = 0 To saltBytes.Length - 1
            hashWithSaltBytes(hashBytes.Length + i) = saltBytes(i)
        Next

        ' Convert result into a base64-encoded string.
        Dim hashValue As String = Convert.ToBase64String(hashWithSaltBytes)

        ' Return the result.
        Return hashValue
    End Function

    ''' <summary>
    ''' Check if plain text matches the provided hash. <paramref name="hashValue"/> is a base64 string generated with ComputeHash.
    ''' </summary>
    ''' <param name="plainText">The text that you are checking does it match with the hash password.</param>
    ''' <param name="hashValue">Hash password to verify with.</param>
    Public Shared Function VerifyHash(plainText As String, hashValue As String) As Boolean
        ' Convert base64-encoded hash value into a byte array.
        Dim hashWithSaltBytes As Byte() = Convert.FromBase64String(hashValue)

        ' Make sure hashing algorithm name is specified.
        If _hashAlgorithm Is Nothing Then
            _hashAlgorithm = ""
        End If

        ' Get size of hash (in bits).
        Dim hashSizeInBits As Integer

        ' Size of hash is based on the specified algorithm.
        Select Case _hashAlgorithm.ToUpper()

            Case "SHA1"
                hashSizeInBits = 160

            Case "SHA256"
                hashSizeInBits = 256

            Case "SHA384"
                hashSizeInBits = 384

            Case "SHA512"
                hashSizeInBits = 512

            Case Else ' Must be MD5
                hashSizeInBits = 128

        End Select

        ' Convert size of hash from bits to bytes.
        Dim hashSizeInBytes As Integer = (hashSizeInBits / 8)

        ' Make sure that the specified hash value is long enough.
        If hashWithSaltBytes.Length < hashSizeInBytes Then
            Return False
        End If

        ' Allocate array to hold original salt bytes retrieved from hash.
        Dim saltBytes As Byte() = New Byte(hashWithSaltBytes.Length - hashSizeInBytes - 1) {}

        ' Copy salt from the end of the hash to the new array.
        For i As Integer = 0 To saltBytes.Length - 1
            saltBytes(i) = hashWithSaltBytes(hashSizeInBytes + i)
        Next

        ' Compute a new hash string.
        Dim expectedHashString As String = _
            PasswordHash.ComputeHash(plainText, saltBytes)

        ' If the computed hash matches the specified hash,
        ' the plain text value must be correct.
        Return (hashValue = expectedHashString)
    End Function
End Class
