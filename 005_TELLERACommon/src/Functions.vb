Public Class Functions

  Public Shared Function Decrypt(ByVal strData As String) As String

    Return Decrypt(strData, False, Constants.PasswordEncryptionMethod.TripleDES)

  End Function
  Public Shared Function Decrypt(ByVal strData As String, ByVal blnPAM As Boolean) As String

    Return Decrypt(strData, blnPAM, Constants.PasswordEncryptionMethod.TripleDES)

  End Function
  Public Shared Function Decrypt(ByVal strData As String, ByVal blnPAM As Boolean, ByVal intPasswordEncryptionMethod As Constants.PasswordEncryptionMethod) As String

    Try

      If strData = String.Empty Then
        Return String.Empty
      End If

      Select Case intPasswordEncryptionMethod

        Case Constants.PasswordEncryptionMethod.DES

          Dim key_pam() As Byte = {8, 7, 6, 5, 4, 3, 2, 1}

          Dim iv_pam() As Byte = {123, 47, 56, 86, 94, 156, 207, 111}

          Dim key() As Byte = {1, 2, 3, 4, 5, 6, 7, 8}

          Dim iv() As Byte = {218, 42, 58, 116, 184, 122, 152, 140}

          Dim keyData() As Byte
          Dim ivData() As Byte

          If blnPAM Then
            keyData = key_pam
            ivData = iv_pam
          Else
            keyData = key
            ivData = iv
          End If

          ' Create a DES CryptoServiceProvider.
          Dim provDES As New Security.Cryptography.DESCryptoServiceProvider

          ' Convert the Base 64 string to a byte array.
          Dim arrByteTemp As Byte() = Convert.FromBase64String(strData)

          ' Create a Memory Stream from the a temporary byte[] array.
          Dim msDESEncrypt As New System.IO.MemoryStream(arrByteTemp)

          ' Create Crypto Stream that can read bytes from the Memory Stream.
          Dim csStream As New System.Security.Cryptography.CryptoStream(msDESEncrypt, _
            provDES.CreateDecryptor(keyData, ivData), _
            System.Security.Cryptography.CryptoStreamMode.Read)

          ' Read from the DES decrypt stream.
          Dim srDESDecrypt As New System.IO.StreamReader(csStream)

          Return srDESDecrypt.ReadToEnd()

        Case Constants.PasswordEncryptionMethod.TripleDES

          Dim key() As Byte = {1, 2, 3, 4, 5, 6, 7, 8, _
            9, 10, 11, 12, 13, 14, 15, 16, _
            17, 18, 19, 20, 21, 22, 23, 24}

          Dim iv() As Byte = {254, 47, 12, 157, 4, 212, 101, 17}

          'read buffer into string

          ' Create a TripleDES CryptoServiceProvider.
          Dim provTripleDES As New Security.Cryptography.TripleDESCryptoServiceProvider

          ' Convert the Base 64 string to a byte array.
          Dim arrByteTemp As Byte() = Convert.FromBase64String(strData)

          ' Create a Memory Stream from the a temporary byte[] array.
          Dim msDESEncrypt As New System.IO.MemoryStream(arrByteTemp)

          ' Create Crypto Stream that can read bytes from the Memory Stream.
          Dim csStream As New System.Security.Cryptography.CryptoStream(msDESEncrypt, provTripleDES.CreateDecryptor(key, iv), System.Security.Cryptography.CryptoStreamMode.Read)

          ' Read from the DES decrypt stream.
          Dim srDESDecrypt As New System.IO.StreamReader(csStream)

          'catch failure so we can try to do a DES decrypt on the data
          'convert from triple DES back to DES
          Try
            Return srDESDecrypt.ReadToEnd()
          Catch ex As Exception
            Dim des_dec_string As String = Decrypt(strData, blnPAM, Constants.PasswordEncryptionMethod.DES)
            If des_dec_string <> strData Then
              Return des_dec_string
            Else
              Return strData
            End If
          End Try

        Case Else

          Return String.Empty

      End Select

    Catch ex As Exception
      Return strData
    End Try

  End Function
  Public Shared Function Encrypt(ByVal strData As String) As String

    Return Encrypt(strData, Constants.PasswordEncryptionMethod.TripleDES)

  End Function
  Public Shared Function Encrypt(ByVal strData As String, ByVal intPasswordEncryptionMethod As Constants.PasswordEncryptionMethod) As String

    Try

      If strData = String.Empty Then
        Return String.Empty
      End If

      Select Case intPasswordEncryptionMethod

        Case Constants.PasswordEncryptionMethod.DES

          Dim key() As Byte = {1, 2, 3, 4, 5, 6, 7, 8}

          Dim iv() As Byte = {218, 42, 58, 116, 184, 122, 152, 140}

          ' Create a DES CryptoServiceProvider.
          Dim provDES As New Security.Cryptography.DESCryptoServiceProvider

          ' Create a Memory Stream.
          Dim msDESEncrypt As New System.IO.MemoryStream

          ' Create a Crypto Stream that encrypts the source.
          Dim csDESEncrypt As New System.Security.Cryptography.CryptoStream(msDESEncrypt, provDES.CreateEncryptor(key, iv), System.Security.Cryptography.CryptoStreamMode.Write)

          ' Create a Stream Writer to make it easy to write into the crypto stream.
          Dim swDESEncrypt As New System.IO.StreamWriter(csDESEncrypt)

          ' Write String to the DES Encrypt stream.
          swDESEncrypt.Write(strData)

          ' Clear the buffer.
          swDESEncrypt.Flush()

          ' Save the data.
          csDESEncrypt.FlushFinalBlock()
          msDESEncrypt.Flush()

          ' Return the encrypted data.
          Return Convert.ToBase64String(msDESEncrypt.GetBuffer(), 0, Convert.ToInt32(msDESEncrypt.Length))

        Case Constants.PasswordEncryptionMethod.TripleDES

          Dim key() As Byte = {1, 2, 3, 4, 5, 6, 7, 8, _
            9, 10, 11, 12, 13, 14, 15, 16, _
            17, 18, 19, 20, 21, 22, 23, 24}

          Dim iv() As Byte = {254, 47, 12, 157, 4, 212, 101, 17}

          ' Create a TripleDES CryptoServiceProvider.
          Dim provTripleDES As New Security.Cryptography.TripleDESCryptoServiceProvider

          ' Create a Memory Stream.
          Dim msDESEncrypt As New System.IO.MemoryStream

          ' Create a Crypto Stream that encrypts the source.
          Dim csDESEncrypt As New System.Security.Cryptography.CryptoStream(msDESEncrypt, provTripleDES.CreateEncryptor(key, iv), System.Security.Cryptography.CryptoStreamMode.Write)

          ' Create a Stream Writer to make it easy to write into the crypto stream.
          Dim swDESEncrypt As New System.IO.StreamWriter(csDESEncrypt)

          ' Write String to the DES Encrypt stream.
          swDESEncrypt.Write(strData)

          ' Clear the buffer.
          swDESEncrypt.Flush()

          ' Save the data.
          csDESEncrypt.FlushFinalBlock()
          msDESEncrypt.Flush()

          ' Return the encrypted data.

          'convert back to string
          Return Convert.ToBase64String(msDESEncrypt.GetBuffer(), 0, Convert.ToInt32(msDESEncrypt.Length))

        Case Else

          Return String.Empty

      End Select

    Catch ex As Exception
      Return String.Empty
    End Try

  End Function
  Public Shared Function GetWebUserCount() As Integer
    '------------------------------------------------
    'NOTES: Returns the total number of Web Users
    '------------------------------------------------
    ' No error handling, let the consuming method handle the exception
    Dim dac As DataAccessComponent = New DataAccessComponent
    Dim dtrReader As DataTableReader = Nothing

    Try

      Dim intWebUsers As Integer
      dtrReader = dac.ExecuteReaderVerified("endpoint_command29")
      If dtrReader.Read = True Then
        intWebUsers = dtrReader("WebUsers")
      End If
      dtrReader.Close()

      dtrReader = dac.ExecuteReaderVerified("endpoint_command30")
      If dtrReader.Read = True Then
        intWebUsers += dtrReader("WebUsers")
      End If
      dtrReader.Close()

      Return intWebUsers

    Catch ex As Exception
      If Not dtrReader Is Nothing Then
        dtrReader.Close()
      End If
      Throw ex
    Finally
      dac.Dispose()
      dac = Nothing
      dtrReader = Nothing
    End Try

  End Function

  Public Shared Function GetIDsXML(ByVal gintIDs As List(Of Integer), ByVal strDataSetName As String) As String

    ' Purpose   : Get an Xml string for use with APL

    Dim ds As New DataSet(strDataSetName)
    Dim dt As DataTable = ds.Tables.Add("Data")

    Try

      dt.Columns.Add("ID", System.Type.GetType("System.Int32"))

      Dim dr As DataRow
      Dim intID As Integer

      For Each intID In gintIDs
        dr = dt.NewRow
        dr("ID") = intID
        dt.Rows.Add(dr)
      Next

      Return ds.GetXml

    Catch ex As Exception

      Throw ex

    Finally

      dt.Dispose()
      ds.Dispose()

      dt = Nothing
      ds = Nothing

    End Try


  End Function

  Public Shared Function GetValuesXML(ByVal gstrValues As List(Of String), ByVal strDataSetName As String) As String

    ' Purpose   : Get an Xml string for use with APL

    Dim ds As New DataSet(strDataSetName)
    Dim dt As DataTable = ds.Tables.Add("Data")

    Try

      dt.Columns.Add("Value", System.Type.GetType("System.String"))

      Dim dr As DataRow
      Dim strValue As String

      For Each strValue In gstrValues
        dr = dt.NewRow
        dr("Value") = strValue
        dt.Rows.Add(dr)
      Next

      Return ds.GetXml

    Catch ex As Exception

      Throw ex

    Finally

      dt.Dispose()
      ds.Dispose()

      dt = Nothing
      ds = Nothing

    End Try


  End Function

  Public Shared Function GetTodayOffSet() As Date

    'return date in the users current timezone

    If DataAccessComponent.UserTimeZoneOffsetMinutes = -1 Then

      Return Date.Today

    Else
      ' first get the server time in UTC (Server time is stored in UTC time)
      Dim utc_time As Date = Date.Now.ToUniversalTime

      'Then add the number of minutes you need to get the users time
      Return DateOnly(utc_time.AddMinutes(DataAccessComponent.UserTimeZoneOffsetMinutes))

    End If

  End Function

  Public Shared Function GetNowOffSet() As Date

    'return date in the users current timezone

    If DataAccessComponent.UserTimeZoneOffsetMinutes = -1 Then

      Return Date.Now

    Else
      ' first get the server time in UTC (Server time is stored in UTC time)
      Dim utc_time As Date = Date.Now.ToUniversalTime

      'Then add the number of minutes you need to get the users time
      Return utc_time.AddMinutes(DataAccessComponent.UserTimeZoneOffsetMinutes)

    End If

  End Function

  Public Shared Function DateOnly(ByVal dteDateTime As DateTime) As DateTime

    Dim dteTemp As DateTime = DateSerial(1900, 1, 1)

    dteTemp = DateAdd(DateInterval.Year, DateDiff(DateInterval.Year, _
            dteTemp, dteDateTime), dteTemp)

    dteTemp = DateAdd(DateInterval.Month, DateDiff(DateInterval.Month, _
            dteTemp, dteDateTime), dteTemp)

    dteTemp = DateAdd(DateInterval.Day, DateDiff(DateInterval.Day, _
            dteTemp, dteDateTime), dteTemp)

    Return dteTemp

  End Function

  Public Shared Function FormatPatchNumber(ByVal intPatchNumber As Integer) As String

    'converts an integer such as "200903011" to "2009.03.01.1"

    If intPatchNumber.ToString.Length >= 9 Then
      Return CStr(Left(intPatchNumber.ToString, 4)) & "." & intPatchNumber.ToString.Substring(4, 2) & "." & intPatchNumber.ToString.Substring(6, 2) & "." & intPatchNumber.ToString.Substring(8)
    Else
      Return intPatchNumber.ToString
    End If

  End Function



End Class
