Imports System.Text.RegularExpressions
Imports System.Web.UI.WebControls
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals
Imports TELLERA.Outlook.Framework
Imports TELLERA.Reports

Imports System.Windows.Forms.ListView
Imports System.Windows.Forms.ListViewItem
Imports TELLERA.AppFacadeTranslator
Imports TELLERA.DC.Core.DTO
Imports TELLERA.QueryRequestDtos

Partial Public Class Functions

    Public Shared Function GetBrowseTableJoins(ByVal aobjJoins As ArrayList, Optional ByVal userID As Integer = 0) As String
        Dim strSql As New System.Text.StringBuilder
        Dim strJoinSql As String

        aobjJoins.Sort(New BrowseTableComparer)
        For Each objsBrowseTableJoin As BrowseTableJoin In aobjJoins
            'Prevent duplication of joins.  Duplicate joining tables can cause the ESR Parameter Page to be slow.
            strJoinSql = objsBrowseTableJoin.GetSql(userID)
            If InStr(strSql.ToString, strJoinSql) = 0 Then
                strSql.Append(strJoinSql)
            End If
        Next

        Return strSql.ToString
    End Function

    Public Shared Function GetUSDateTimeSQL(ByVal dte As DateTime) As String
        Dim strDate As String

        If dte.Year = 1 Then
            strDate = "1/1/1900 " & dte.Hour.ToString & ":" & dte.Minute.ToString
        Else
            strDate = dte.Month.ToString & "/" & dte.Day.ToString & "/" & dte.Year.ToString & " " & dte.Hour.ToString & ":" & dte.Minute.ToString
        End If
        Return strDate
    End Function

    Public Shared Function GetUSDateSQL(ByVal dte As DateTime) As String
        Return dte.Month.ToString & "/" & dte.Day.ToString & "/" & dte.Year.ToString
    End Function

    ''' <summary>
    ''' Retrieve timezone information from NON-LOTUS TimeStone table
    ''' </summary>
    ''' <returns>PAMTimezoneInfoDTO</returns>
    Public Shared Function PamGetTimezone(ByVal timezoneId As Integer, ByVal eventStart As DateTime) As PAMTimezoneInfoDTO
        Dim objPamTimezone As New PAMTimezoneInfoDTO()
        Try
            Using dac As New TELLERA.Common.DataAccessComponent

                Dim params As SqlClient.SqlParameterCollection = dac.ParameterCollection
                params.Add("@TimeZoneID", SqlDbType.Int).Value = timezoneId
                params.Add("@EventStart", SqlDbType.DateTime).Value = eventStart
                params.Add("@IsLotus", SqlDbType.Bit).Value = 0

                Using dr As DataTableReader = dac.ExecuteReader("vems_Pam_TimezoneInfo", params)

                    If dr.HasRows Then
                        If (dr.Read()) Then
                            objPamTimezone.Id = timezoneId
                            objPamTimezone.TimezoneName = Convert.ToString(dr("TimeZoneName"))
                            objPamTimezone.TimeZoneId = Convert.ToString(dr("TimeZoneId"))
                            objPamTimezone.DaylightSavings = Convert.ToInt32(dr("DaylightSavings"))
                            If Not IsDBNull(dr("TimezoneStart")) Then
                                objPamTimezone.TimeZoneStart = CType(Convert.ToDateTime(dr("TimezoneStart"), System.Globalization.CultureInfo.InvariantCulture), DateTime)
                            End If
                            objPamTimezone.TimezoneMinutes = CType(Convert.ToInt32(dr("TimezoneMinutes")), Integer)
                            If Not IsDBNull(dr("DaylightStart")) Then
                                objPamTimezone.DaylightStart = Convert.ToDateTime(dr("DaylightStart"), System.Globalization.CultureInfo.InvariantCulture)
                            End If
                            If Not IsDBNull(dr("DaylightMinutes")) Then
                                objPamTimezone.DaylightMinutes = Convert.ToInt32(dr("DaylightMinutes"))
                            End If
                        End If

                    End If

                End Using

            End Using
            Return objPamTimezone
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
        Return Nothing
    End Function


    ''' <summary>
    ''' Format an email subject line based on the group notification rule setup
    ''' </summary>
    ''' <param name="drv">Reservation information as known at the time of processing the notification rule</param>
    ''' <param name="strDescription">String describing the notification rule</param>
    ''' <returns>Formatted string</returns>
    Public Shared Function FormatEmailSubjectLine(ByVal drv As Data.DataRowView, ByVal strDescription As String) As String

        Return FormatEmailSubjectLine(drv, strDescription, False)

    End Function

    ''' <summary>
    ''' Format an email subject line based on the group notification rule setup
    ''' </summary>
    ''' <param name="drv">Reservation information as known at the time of processing the notification rule</param>
    ''' <param name="strDescription">String describing the notification rule</param>
    ''' <param name="blnGroupNotificationRule">Flag indicating that this is a group notification rule</param>
    ''' <returns>Formatted string</returns>
    Public Shared Function FormatEmailSubjectLine(ByVal drv As Data.DataRowView, ByVal strDescription As String, ByVal blnGroupNotificationRule As Boolean) As String

        Return FormatEmailSubjectLine(drv, TELLERA.Common.Globals.Variables.TELLERAUser, strDescription, blnGroupNotificationRule)

    End Function

    ''' <summary>
    ''' Format an email subject line based on the group notification rule setup
    ''' </summary>
    ''' <param name="drv">Reservation information as known at the time of processing the notification rule</param>
    ''' <param name="strDescription">String describing the notification rule</param>
    ''' <param name="blnGroupNotificationRule">Flag indicating that this is a group notification rule</param>
    ''' <returns>Formatted string</returns>
    Public Shared Function FormatEmailSubjectLine(ByVal drv As Data.DataRowView, ByVal TELLERAUser As TELLERA.Common.Globals.User, ByVal strDescription As String, ByVal blnGroupNotificationRule As Boolean) As String

        Dim strSubject As String = Nz(drv("EmailSubjectLine"), String.Empty)
        Dim strDateYMD As String = "yyyy-MM-dd"
        Dim strDateMMM_yyyy As String = "dd MMM yyyy"
        Dim strFormatDateShort As String = TELLERAUser.FormatDateShortPlusDay
        Select Case (TELLERA.Common.Globals.Variables.TELLERASettings.GroupNotificationsDateFormat)
            Case Constants.GroupNotificationsDateFormat.German
                strFormatDateShort = TELLERAUser.FormatDateShortPlusDay
            Case Constants.GroupNotificationsDateFormat.YYYY_MM_DD
                strFormatDateShort = strDateYMD
            Case Constants.GroupNotificationsDateFormat.DD_MMM_YYYY
                strFormatDateShort = strDateMMM_yyyy
        End Select

        If strSubject = String.Empty Then
            'If no email subject line is defined, then use the rule description
            strSubject = strDescription
        Else
            'An email subject is defined.  Replace the placeholders with information as known when applying the notification rule

            strSubject = strSubject.Replace("%1%", drv("ReservationID"))   'Reservation ID
            strSubject = strSubject.Replace("%2%", drv("GroupName"))       'Account name
            strSubject = strSubject.Replace("%3%", drv("EventName"))       'Event name

            If Not (TELLERA.Common.Globals.Functions.IsNull(drv("FirstBooking"))) Then
                strSubject = strSubject.Replace("%4%", Format(drv("FirstBooking"), strFormatDateShort))           'Event booking start
            Else
                strSubject = strSubject.Replace("%4%", String.Empty)           'Event booking start
            End If

            strSubject = strSubject.Replace("%5%", Nz(drv("BuildingCode"), String.Empty))      'Building code
            strSubject = strSubject.Replace("%6%", Nz(drv("RoomCode"), String.Empty))          'Room code
            strSubject = strSubject.Replace("%7%", Nz(drv("Location"), String.Empty))          'This (%7%) must be equal to '%5% %6%'
        End If

        Return strSubject

    End Function

    ''' <summary>
    ''' Log an exception that occured during processing of Email Notifications
    ''' </summary>
    ''' <param name="ex">The exception that was raised and caught</param>
    Public Shared Sub LogEmailNotificationError(ByVal ex As Exception)
        LogEmailNotificationError(ex, String.Empty)
    End Sub

    ''' <summary>
    ''' Log an exception that occured during processing of Email Notifications
    ''' </summary>
    ''' <param name="ex">The exception that was raised and caught</param>
    ''' <param name="strInvalidEmailAddress">The email address that is causing an exception to be thrown</param>
    Public Shared Sub LogEmailNotificationError(ByVal ex As Exception, ByVal strInvalidEmailAddress As String)

        Dim el As New Diagnostics.EventLog("Application", Environment.MachineName, "TELLERA Email Notification (Version 44)")
        Dim strError As New System.Text.StringBuilder
        Dim exTmp As Exception

        If strInvalidEmailAddress <> String.Empty Then
            strError.Append("Invalid email address: " & strInvalidEmailAddress)
            strError.Append(ControlChars.CrLf)
        End If

        If Not ex.InnerException Is Nothing Then
            exTmp = ex.InnerException

            strError.Append(ex.Message)
            strError.Append(ControlChars.CrLf)

            While Not exTmp Is Nothing
                strError.Append(exTmp.Message)
                strError.Append(ControlChars.CrLf)
                exTmp = exTmp.InnerException
            End While
            strError.Append(ex.StackTrace)
        Else
            strError.Append(ex.Message)
            strError.Append(ControlChars.CrLf & ControlChars.CrLf)
            strError.Append(ex.StackTrace)
        End If

        el.WriteEntry(strError.ToString, EventLogEntryType.Error)
        el.Dispose()
        el = Nothing
        strError = Nothing

    End Sub

    Private Shared Function GetLinkAction(ByVal intAction As NotificationRuleLinkAction) As String

        Dim strAction As String

        Select Case intAction
            Case NotificationRuleLinkAction.Cancel
                strAction = "cancel"

            Case NotificationRuleLinkAction.Reconfirm
                strAction = "reconfirm"

            Case NotificationRuleLinkAction.View
                strAction = "view"

            Case NotificationRuleLinkAction.CheckIn
                strAction = "checkin"

            Case Else
                strAction = String.Empty

        End Select

        Return strAction

    End Function


    ''' <summary>
    ''' Return a hyperlink for the user to cancel or view the reservation
    ''' </summary>
    ''' <param name="intReservationID">Reservation to which the link should be pointing</param>
    ''' <returns>Hyperlink</returns>
    Public Shared Function GetNotificationLink(ByVal intReservationID As Integer) As String

        Return GetNotificationLink(Variables.TELLERASettings.VirtualURL, DataAccessComponent.Server, DataAccessComponent.Database, intReservationID)

    End Function

    Private Shared Function GetNotificationLink(ByVal strVirtualURL As String, ByVal strServer As String, ByVal strDatabase As String, ByVal intReservationID As Integer) As String

        Return GetNotificationLink(strVirtualURL, strServer, strDatabase, NotificationRuleLinkAction.View, 0, intReservationID, -9999)

    End Function

    Private Shared Function GetNotificationLink(ByVal strVirtualURL As String, ByVal strServer As String, ByVal strDatabase As String, ByVal intAction As NotificationRuleLinkAction, ByVal intBookingID As Integer) As String

        Return GetNotificationLink(strVirtualURL, strServer, strDatabase, intAction, intBookingID, 0, -9999)

    End Function

    Private Shared Function GetNotificationLink(ByVal strVirtualURL As String, ByVal strServer As String, ByVal strDatabase As String, ByVal intAction As NotificationRuleLinkAction, ByVal intBookingID As Integer, ByVal intStatusID As Integer) As String

        Return GetNotificationLink(strVirtualURL, strServer, strDatabase, intAction, intBookingID, 0, intStatusID)

    End Function

    Private Shared Function GetNotificationLink(ByVal strVirtualURL As String, ByVal strServer As String, ByVal strDatabase As String, ByVal intAction As NotificationRuleLinkAction, ByVal intBookingID As Integer, ByVal intReservationID As Integer, ByVal intStatusID As Integer) As String

        Dim strData As String = "dbs=" & strServer & "&dbn=" & strDatabase & "&action=" & GetLinkAction(intAction)
        If intBookingID <> 0 Then strData &= "&bookingId=" & intBookingID
        If intReservationID <> 0 Then strData &= "&reservationId=" & intReservationID
        If intStatusID <> -9999 Then strData &= "&statusId=" & intStatusID

        Dim strLink As String

        ' Create a new TripleDESCryptoServiceProvider.
        Dim TDESalg As New System.Security.Cryptography.TripleDESCryptoServiceProvider

        Dim key() As Byte = {1, 2, 3, 4, 5, 6, 7, 8}
        Dim strKey As String = "LINK_ENCRYPTION_KEY_PLACEHOLDER"

        'encrypt the link data
        Dim Buffer() As Byte = System.Text.ASCIIEncoding.ASCII.GetBytes(strData)
        Dim DerivedPass As New System.Security.Cryptography.PasswordDeriveBytes(strKey, Nothing)
        Try
            TDESalg.Key = DerivedPass.CryptDeriveKey("TripleDES", "SHA1", 192, key)
        Catch ex As NotSupportedException
            ' Mono has no CryptoAPI. The key is derived as CryptoAPI documents it: the SHA-1 hash of
            ' the key text, XORed into 64 bytes of &H36 and into 64 bytes of &H5C, each hashed, and
            ' the first 24 bytes of the two hashes.
            Dim bytHash() As Byte = System.Security.Cryptography.SHA1.Create().ComputeHash(System.Text.Encoding.UTF8.GetBytes(strKey))
            Dim bytInner(63) As Byte, bytOuter(63) As Byte
            For i As Integer = 0 To 63
                bytInner(i) = If(i < bytHash.Length, bytHash(i), CByte(0)) Xor CByte(&H36)
                bytOuter(i) = If(i < bytHash.Length, bytHash(i), CByte(0)) Xor CByte(&H5C)
            Next
            TDESalg.Key = System.Security.Cryptography.SHA1.Create().ComputeHash(bytInner).Concat(System.Security.Cryptography.SHA1.Create().ComputeHash(bytOuter)).Take(24).ToArray()
        End Try
        TDESalg.IV = key
        Dim strEncryptData As String = Convert.ToBase64String(TDESalg.CreateEncryptor().TransformFinalBlock(Buffer, 0, Buffer.Length))

        'add the encrypted data into the URL
        strLink = strVirtualURL & "/linklander.aspx?data=" & strEncryptData

        Return strLink

    End Function

End Class
