' Sends one rule's no-show emails and applies the rule's status change to each of its bookings.
' ProcessNoShowBookings opens its own connection, loads settings and sets up an EmailSender. It
' then reads the details for the rule's snapshot of booking IDs, sorted so that rows sharing a
' group and reservation sit next to each other. Each run of such rows becomes one HTML message: a
' message is sent when the next run starts, and the last one after the loop. Each booking's status
' is updated as its row is read, and the batch is then recorded through a stored procedure.
' EncodeHtmlText escapes the database text placed in message bodies.
Imports System.Data.SqlClient
Imports TELLERA.Common.Globals
Imports TELLERA.Common.DataAccess
Imports TELLERA.Common
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Data.Email.Functions

Imports DevExpress.XtraEditors
Imports TELLERA.Reservations.Email
Imports System.Net

Partial Public Class Functions

#Region "No Show Notifications"

    ''' <summary>
    ''' Runs once per rule entry, started without an await by GenerateNoShowNotifications, so
    ''' several calls can be in flight at once. Each call builds its own connection, settings,
    ''' sender and message, so nothing here is shared between rules except static members such as
    ''' ServicePointManager.SecurityProtocol and UserTimeZoneOffsetMinutes.
    ''' </summary>
    Private Shared Async Function ProcessNoShowBookings(toBeProcessed As ToBeProcessed, intSMTPMode As TELLERA.Common.Constants.SMTPMode, strSMTPServer As String, strSMTPUserName As String, _
strSMTPPassword As String, intSMTPPort As Integer, blnSMTPUseSSL As Boolean, strServer As String, strDatabase As String, intConnectionMode As DatabaseConnectionMode, strEmailFrom As String, strEmailFromInternal As String) As Task


        ' The caller builds this list as a fresh copy for each entry, so it can be read here
        ' without seeing other rules' bookings.
        Dim lstBookingIds As List(Of Integer) = toBeProcessed.BookingIds
        Dim rule As NoShowRule = toBeProcessed.Rule

        ' An empty snapshot ends the call at once, before any connection is opened.
        If lstBookingIds.Count > 0 Then
            Dim db As New TELLERA.Common.DataAccessComponent

            Dim Parameters As SqlClient.SqlParameterCollection = db.ParameterCollection()
            Dim message As EmailMessage = Nothing
            Dim Connection As SqlClient.SqlConnection

            Dim dateFormatNotificationCurrent As String = "yyyy-MM-dd"
            Dim dateFormatNotificationLegacy As String = "dd MMM yyyy"
            Dim GroupID As Integer = 0
            Dim ReservationID As Integer = 0

            ' Inline styles are written on each cell so the layout does not depend on any
            ' stylesheet.
            Dim spanStart As String = "<DIV style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;"">"
            Dim columnStart As String = "<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 10%;"">"
            Dim columnHeaderStart As String = "<TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 10%;BORDER-BOTTOM: black thin solid;"">"
            Dim tableColumnEnd As String = "</TD><TD style=""FONT-SIZE: 10pt; FONT-FAMILY: Arial; TEXT-ALIGN: left;width: 50%;"">"
            Dim cancelLink As String = String.Empty
            Dim checkinLink As String = String.Empty
            Dim virtualWebLink As String = "%VirtualWebLink%"
            Dim GroupEmail As String = String.Empty

            ' Builds the connection string the same way the caller does, because this method gets
            ' only the server, database and mode, not an open connection.
            If intConnectionMode = DatabaseConnectionMode.TELLERAAuthentication Then
                Connection = New SqlClient.SqlConnection(DataAccessComponent.TempConnectionString(strServer, strDatabase, True))
            Else
                Connection = New SqlClient.SqlConnection("Data Source=" & strServer & ";Integrated Security=SSPI;Initial Catalog=" & strDatabase)
            End If

            ' Everything after the open runs inside Try/Finally, so the connection is disposed
            ' even when an exception escapes to the caller's Task.WhenAll.
            Connection.Open()
            Try

            ' Settings are loaded into a local object for this task, not into
            ' Variables.TELLERASettings.
            Dim settings As New TELLERA.Common.Globals.Settings
            settings.Load(Connection)

            Dim isGMail As Boolean = (strSMTPServer = "smtp.gmail.com")
            If isGMail Then
                intSMTPPort = 587
                blnSMTPUseSSL = True
            Else
                'do this if the caller doesn't provide SMTP settings
                If intSMTPPort = -9999 OrElse intSMTPPort = 0 Then
                    intSMTPPort = settings.SMTPServerPort
                End If
            End If

            Dim sender As New EmailSender(strSMTPServer, intSMTPPort)
            sender.EnableSsl = blnSMTPUseSSL
            ' Protocol code 0 leaves the process setting as it is, unless the server is Gmail.
            ' Codes 1 to 4 map to TLS 1.0, SSLv3, TLS 1.1 and TLS 1.2, and any other code changes
            ' nothing. The setting is process-wide, so it also applies to rule tasks running at
            ' the same time.
            If settings.SMTPSecurityProtocol <> 0 OrElse isGMail Then
                If settings.SMTPSecurityProtocol = 1 OrElse isGMail Then
                    'TLS 1.0
                    System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls
                ElseIf settings.SMTPSecurityProtocol = 2 Then
                    'SSLv3
                    System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Ssl3
                ElseIf settings.SMTPSecurityProtocol = 3 Then
                    'Tls11
                    System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls11
                ElseIf settings.SMTPSecurityProtocol = 4 Then
                    'Tls12
                    System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
                End If
            End If

            Dim _user As New User
            _user.Name = strEmailFromInternal
            _user.SetDateTimeFormats()

            TELLERA.Common.DataAccessComponent.UserTimeZoneOffsetMinutes = -1
            If TELLERA.Common.Globals.Variables.TELLERAException Is Nothing Then
                TELLERA.Common.Globals.Variables.TELLERAException = New Exception("TELLERA Error")
            End If

            Dim dateFormat As String = _user.FormatDateShortPlusDay
            ' Codes outside 0 to 2 keep the default assigned on the line above.
            Select Case settings.GroupNotificationsDateFormat
                Case 0
                    dateFormat = _user.FormatDateShortPlusDay
                Case 1
                    dateFormat = dateFormatNotificationCurrent
                Case 2
                    dateFormat = dateFormatNotificationLegacy
            End Select

            ' TELLERAAuth sends the passed user name and password. AppAccount uses the process
            ' account. Any other mode sets no credentials.
            Select Case intSMTPMode
                Case TELLERA.Common.Constants.SMTPMode.TELLERAAuth
                    Dim basicAuth As New NetworkCredential(strSMTPUserName, strSMTPPassword)
                    sender.Credentials = basicAuth
                Case TELLERA.Common.Constants.SMTPMode.AppAccount
                    sender.UseDefaultCredentials = True
                Case Else
                    'Nothing to do
            End Select

            Parameters.Add("@RuleID", SqlDbType.Int).Value = rule.ID
            Parameters.Add("@BookingList", SqlDbType.Xml).Value = TELLERA.Common.Functions.GetIDsXML(lstBookingIds, "BookingIDs")
            ' The sort order is what makes the grouping work. For example, rows (G5,R10),
            ' (G5,R10), (G5,R11) give two messages, the first with two booking rows.
            Dim dvBookingDetails As DataView = db.Retrieve(Connection, "tellera_RES_NoShowNotifications_Bookings", "GroupID, ReservationID, TimeBookingStart, Building, Room", Parameters)

            ' Each row first extends or starts a message, then applies the status change, inside
            ' its own Try.
            For Each drv As DataRowView In dvBookingDetails
                Try
                    If rule.SendEmail Then
                        ' GroupID and ReservationID start at 0, so the first row starts a message
                        ' whenever either of its IDs is non-zero. A change in either ID ends the
                        ' current message.
                        If drv("GroupID") <> GroupID OrElse drv("ReservationID") <> ReservationID Then
                            ' Closes the previous run's message: ends the open booking table, adds
                            ' the footer and virtual link, then sends, saves and disposes it.
                            If message IsNot Nothing Then
                                message.Body += "</TBODY>" & vbNewLine
                                message.Body += "</TABLE><BR>" & vbNewLine

                                ' An HTML footer takes priority. A plain footer has each LF turned
                                ' into <BR>.
                                If rule.FooterHTML <> String.Empty Then
                                    message.Body += "<BR>" & spanStart & rule.FooterHTML & "</DIV><BR>"
                                ElseIf rule.Footer <> String.Empty Then
                                    message.Body += "<BR>" & spanStart & rule.Footer.Replace(vbLf, "<BR>") & "</DIV><BR>"
                                End If

                                If rule.IncludeVirtualLink Then
                                    message.Body += "<BR>" & spanStart & "<a href=""" _
                                        & virtualWebLink & """>" & settings.VirtualWebLinkHyperlinkText & "</a></DIV>"
                                    message.Body = message.Body.Replace(virtualWebLink, GetNotificationLink(settings.VirtualURL, strServer, strDatabase, ReservationID))
                                End If

                                ' A message with no collected recipients is not sent or saved, but
                                ' it is still disposed below.
                                If GroupEmail <> String.Empty Then
                                    sender.Send(message, AddressOf LogEmailNotificationError)
                                    Try
                                        ' A failed save is logged and does not stop disposal or
                                        ' the next run.
                                        message.Save(Connection, _user)
                                    Catch ex As Exception
                                        LogEmailNotificationError(ex)
                                    End Try
                                End If
                                If message IsNot Nothing Then
                                    message.Dispose()
                                End If
                                message = Nothing
                                ' Reset so the next run collects only its own recipients.
                                GroupEmail = String.Empty
                            End If

                            GroupID = CType(drv("GroupID"), Integer)
                            ReservationID = CType(drv("ReservationID"), Integer)
                            message = New EmailMessage
                            message.IsBodyHtml = True

                            If rule.EmailFrom <> String.Empty Then
                                'create a potential From email address based on the current user.
                                message.From = New System.Net.Mail.MailAddress(rule.EmailFrom)

                                'Set username to the name from the rule.EmailFrom string if exists
                                'rule.EmailFrom is the Notification rule wizards, Advanced Options "Notifications will be sent from" field,
                                'an email address; the user name is the part before the @
                                _user.Name = Mid(rule.EmailFrom, 1, rule.EmailFrom.IndexOf("@"))
                            Else
                                message.From = New System.Net.Mail.MailAddress(strEmailFrom)
                                'Set username to the internal sender name
                                _user.Name = strEmailFromInternal
                            End If
                            ' Recipients build up as a ;-separated string in this order: group,
                            ' contact, alternate contact, web user. An address is skipped when it
                            ' exactly matches an entry already there. The match is case-sensitive,
                            ' so a@x and A@x are both kept.
                            If rule.EmailGroup Then
                                If TELLERA.Common.Globals.Functions.Nz(drv("GroupEmailAddress"), String.Empty) <> String.Empty Then
                                    GroupEmail = drv("GroupEmailAddress")
                                End If
                            End If
                            If rule.EmailContact Then
                                If TELLERA.Common.Globals.Functions.Nz(drv("ContactEmailAddress"), String.Empty) <> String.Empty Then
                                    If GroupEmail = String.Empty Then
                                        GroupEmail = drv("ContactEmailAddress")
                                    ElseIf Array.IndexOf(GroupEmail.Split(";"c), CStr(drv("ContactEmailAddress"))) < 0 Then
                                        GroupEmail = GroupEmail & ";" & drv("ContactEmailAddress")
                                    End If
                                End If
                            End If
                            If rule.EmailAltContact Then
                                If TELLERA.Common.Globals.Functions.Nz(drv("AltContactEmailAddress"), String.Empty) <> String.Empty Then
                                    If GroupEmail = String.Empty Then
                                        GroupEmail = drv("AltContactEmailAddress")
                                    ElseIf Array.IndexOf(GroupEmail.Split(";"c), CStr(drv("AltContactEmailAddress"))) < 0 Then
                                        GroupEmail = GroupEmail & ";" & drv("AltContactEmailAddress")
                                    End If
                                End If
                            End If
                            If rule.EmailAltContact Then
                                If TELLERA.Common.Globals.Functions.Nz(drv("AltContactEmailAddress"), String.Empty) <> String.Empty Then
                                    If GroupEmail = String.Empty Then
                                        GroupEmail = drv("AltContactEmailAddress")
                                    ElseIf Array.IndexOf(GroupEmail.Split(";"c), CStr(drv("AltContactEmailAddress"))) < 0 Then
                                        GroupEmail = GroupEmail & ";" & drv("AltContactEmailAddress")
                                    End If
                                End If
                            End If
                            If rule.EmailWebUser Then
                                If TELLERA.Common.Globals.Functions.Nz(drv("WebUserEmailAddress"), String.Empty) <> String.Empty Then
                                    If GroupEmail = String.Empty Then
                                        GroupEmail = drv("WebUserEmailAddress")
                                    ElseIf Array.IndexOf(GroupEmail.Split(";"c), CStr(drv("WebUserEmailAddress"))) < 0 Then
                                        GroupEmail = GroupEmail & ";" & drv("WebUserEmailAddress")
                                    End If
                                End If
                            End If
                            ' The header and tables are written only when someone will receive the
                            ' message.
                            If GroupEmail <> String.Empty Then
                                Dim TempEmailArry As String() = GroupEmail.Split(";")
                                For Each email As String In TempEmailArry
                                    ' A bad address is logged together with that address, and the
                                    ' remaining addresses are still added.
                                    Try
                                        ' When OBBEVODomain is False every address is added. When
                                        ' it is True, only addresses ending in the suffix tested
                                        ' below are added, and the rest are dropped without a log
                                        ' entry.
                                        If DataAccessComponent.OBBEVODomain = False Then
                                            message.To.Add(email)
                                        ElseIf email.EndsWith("@vendor.example") Then
                                            message.To.Add(email)
                                        End If
                                    Catch ex As Exception
                                        LogEmailNotificationError(ex, email)
                                    End Try
                                Next
                                message.Subject = FormatEmailSubjectLine(drv, _user, rule.Description, True)

                                ' The header follows the same rule as the footer: HTML first,
                                ' otherwise plain text with LF turned into <BR>.
                                If rule.HeaderHTML <> String.Empty Then
                                    message.Body = spanStart & rule.HeaderHTML & "</DIV><BR>"
                                ElseIf rule.Header <> String.Empty Then
                                    message.Body = spanStart & rule.Header.Replace(vbLf, "<BR>") & "</DIV><BR>"
                                End If

                                message.Body += "<TABLE style=""width: 100%"">" & vbNewLine
                                message.Body += "<TBODY>" & vbNewLine
                                message.Body &= "<TR>" & columnStart & "Reservation No.: " & tableColumnEnd & drv("ReservationID") & "</TD></TR>" & vbNewLine
                                message.Body &= "<TR>" & columnStart & settings.GroupTitleSingular & ": " & tableColumnEnd & EncodeHtmlText(drv("GroupName")) & "</TD></TR>" & vbNewLine
                                message.Body += "</TBODY>" & vbNewLine
                                message.Body += "</TABLE><BR>" & vbNewLine

                                message.Body += "<TABLE style=""width: 100%"">" & vbNewLine
                                message.Body += "<TBODY>" & vbNewLine

                                ' With multiple time zones an extra Tz column is added. The header
                                ' here and every row written below must use the same choice.
                                If settings.MultipleTimeZones Then
                                    message.Body += "<TR>" & columnHeaderStart & "Date</TD>" & columnHeaderStart & "Start</TD>" & columnHeaderStart & "End</TD>" & columnHeaderStart & "Tz</TD>" & columnHeaderStart & settings.BuildingTitleSingular & "</TD>" & columnHeaderStart & settings.RoomTitleSingular & "</TD>" & columnHeaderStart & "Event</TD></TR>"

                                Else
                                    message.Body += "<TR>" & columnHeaderStart & "Date</TD>" & columnHeaderStart & "Start</TD>" & columnHeaderStart & "End</TD>" & columnHeaderStart & settings.BuildingTitleSingular & "</TD>" & columnHeaderStart & settings.RoomTitleSingular & "</TD>" & columnHeaderStart & "Event</TD></TR>"
                                End If

                                If settings.MultipleTimeZones Then
                                    message.Body &= "<TR>" & columnStart & Format(drv("BookingDate"), dateFormat) & "</TD>" & columnStart & Format(drv("TimeEventStart"), _user.FormatTime) & "</TD>" & columnStart & Format(drv("TimeEventEnd"), _user.FormatTime) & "</TD>" & columnStart & EncodeHtmlText(drv("Time Zone")) & "</TD>" & columnStart & EncodeHtmlText(drv("Building")) & "</TD>" & columnStart & EncodeHtmlText(drv("Room")) & "</TD>" & columnStart & EncodeHtmlText(drv("EventName")) & "</TD>"
                                Else
                                    message.Body &= "<TR>" & columnStart & Format(drv("BookingDate"), dateFormat) & "</TD>" & columnStart & Format(drv("TimeEventStart"), _user.FormatTime) & "</TD>" & columnStart & Format(drv("TimeEventEnd"), _user.FormatTime) & "</TD>" & columnStart & EncodeHtmlText(drv("Building")) & "</TD>" & columnStart & EncodeHtmlText(drv("Room")) & "</TD>" & columnStart & EncodeHtmlText(drv("EventName")) & "</TD>"
                                End If
                                ' With neither link enabled the row closes as it is. Otherwise
                                ' Cancel and Check In cells are added, built from this booking's
                                ' ID.
                                If rule.IncludeCancelLink = False AndAlso rule.IncludeCheckInLink = False Then
                                    message.Body += "</TR>"
                                Else
                                    If rule.IncludeCancelLink Then
                                        cancelLink = GetNotificationLink(settings.VirtualURL, strServer, strDatabase, NotificationRuleLinkAction.Cancel, CInt(drv("ID")))
                                        message.Body += columnStart & "<a href=""" & cancelLink & """>Cancel</a></TD>"
                                    End If

                                    If rule.IncludeCheckInLink Then
                                        checkinLink = GetNotificationLink(settings.VirtualURL, strServer, strDatabase, NotificationRuleLinkAction.CheckIn, CInt(drv("ID")))
                                        message.Body += columnStart & "<a href=""" & checkinLink & """>Check In</a></TD>"
                                    End If
                                    message.Body += "</TR>"
                                End If
                            End If

                        Else
                            ' A row in the same group and reservation as the previous row only
                            ' adds its booking line to the open table.
                            If settings.MultipleTimeZones Then
                                message.Body &= "<TR>" & columnStart & Format(drv("BookingDate"), dateFormat) & "</TD>" & columnStart & Format(drv("TimeEventStart"), _user.FormatTime) & "</TD>" & columnStart & Format(drv("TimeEventEnd"), _user.FormatTime) & "</TD>" & columnStart & EncodeHtmlText(drv("Time Zone")) & "</TD>" & columnStart & EncodeHtmlText(drv("Building")) & "</TD>" & columnStart & EncodeHtmlText(drv("Room")) & "</TD>" & columnStart & EncodeHtmlText(drv("EventName")) & "</TD>"
                            Else
                                message.Body &= "<TR>" & columnStart & Format(drv("BookingDate"), dateFormat) & "</TD>" & columnStart & Format(drv("TimeEventStart"), _user.FormatTime) & "</TD>" & columnStart & Format(drv("TimeEventEnd"), _user.FormatTime) & "</TD>" & columnStart & EncodeHtmlText(drv("Building")) & "</TD>" & columnStart & EncodeHtmlText(drv("Room")) & "</TD>" & columnStart & EncodeHtmlText(drv("EventName")) & "</TD>"
                            End If
                            If rule.IncludeCancelLink = False AndAlso rule.IncludeCheckInLink = False Then
                                message.Body += "</TR>"
                            Else
                                If rule.IncludeCancelLink Then
                                    cancelLink = GetNotificationLink(settings.VirtualURL, strServer, strDatabase, NotificationRuleLinkAction.Cancel, CInt(drv("ID")))
                                    message.Body += columnStart & "<a href=""" & cancelLink & """>Cancel</a></TD>"
                                End If

                                If rule.IncludeCheckInLink Then
                                    checkinLink = GetNotificationLink(settings.VirtualURL, strServer, strDatabase, NotificationRuleLinkAction.CheckIn, CInt(drv("ID")))
                                    message.Body += columnStart & "<a href=""" & checkinLink & """>Check In</a></TD>"
                                End If
                                message.Body += "</TR>"
                            End If
                        End If
                    End If

                    ' This runs whether or not an email is sent. A cancel-type rule also stamps
                    ' the cancel date, who cancelled it and the reason. An exception earlier in
                    ' this row's email code goes straight to the Catch, so this row's status is
                    ' then left unchanged.
                    If rule.ChangeStatus Then
                        If rule.StatusTypeID = Constants.StatusType.Cancel Then
                            db.Execute(Connection, "UPDATE tblBooking SET StatusID = " & rule.StatusID & ", CancelDate = GETDATE(), CancelBy = 'TELLERA No Show Notification Service', CancelReasonID = " & rule.CancelReasonID & ", DateChanged = GETDATE(), ChangedBy = 'TELLERA No Show Notification Service' WHERE ID = " & drv("ID"))
                        Else
                            db.Execute(Connection, "UPDATE tblBooking SET StatusID = " & rule.StatusID & ", DateChanged = GETDATE(), ChangedBy = 'TELLERA No Show Notification Service' WHERE ID = " & drv("ID"))
                        End If
                    End If

                Catch ex As Exception
                    ' Errors are logged per row and the loop moves on to the next booking.
                    LogEmailNotificationError(ex)
                End Try
            Next


            'This block of code will check to see if we should send an email for the last loop
            'We don't want to wait for the iteration after the last reservation to send the email
            'we already know all the data we need to send it in the loop so do it then.
            Try
                If rule.SendEmail Then
                    If message IsNot Nothing AndAlso GroupEmail <> String.Empty Then
                        message.Body += "</TBODY>" & vbNewLine
                        message.Body += "</TABLE><BR>" & vbNewLine


                        If rule.FooterHTML <> String.Empty Then
                            message.Body += "<BR>" & spanStart & rule.FooterHTML & "</DIV><BR>"
                        ElseIf rule.Footer <> String.Empty Then
                            message.Body += "<BR>" & spanStart & rule.Footer.Replace(vbLf, "<BR>") & "</DIV><BR>"
                        End If

                        If rule.IncludeVirtualLink Then
                            message.Body += "<BR>" & spanStart & "<a href=""" & virtualWebLink & """>" & settings.VirtualWebLinkHyperlinkText & "</a></DIV>"
                            ' ReservationID here is the last row's, which is the reservation this
                            ' final message describes.
                            message.Body = message.Body.Replace(virtualWebLink, GetNotificationLink(settings.VirtualURL, strServer, strDatabase, ReservationID))
                        End If

                        sender.Send(message, AddressOf LogEmailNotificationError)

                        Try
                            message.Save(Connection, _user)
                        Catch ex As Exception
                            LogEmailNotificationError(ex)
                        End Try
                        If message IsNot Nothing Then
                            message.Dispose()
                        End If
                        message = Nothing
                        GroupEmail = String.Empty
                    End If
                End If
            Catch ex As Exception
                LogEmailNotificationError(ex)
            End Try

            If lstBookingIds.Count > 0 Then
                ' Runs with the same @RuleID and @BookingList used for the details query, so it
                ' covers the whole snapshot regardless of how individual emails went.
                db.Execute(Connection, "tellera_RES_NoShowNotification_EmailSent", Parameters)
            End If
            Finally
                ' Disposal happens on every path once the connection has been opened, including
                ' exceptions from settings.Load or Retrieve, which then reach the caller.
                Connection.Dispose()
            End Try
        End If
    End Function

    ''' <summary>
    ''' Escapes database values before they go into HTML bodies. Nothing and DBNull give an empty
    ''' string, and for example "A &amp; B" becomes "A &amp;amp; B". Header, footer and link text
    ''' are inserted without this escaping.
    ''' </summary>
    Private Shared Function EncodeHtmlText(value As Object) As String
        If value Is Nothing OrElse IsDBNull(value) Then
            Return String.Empty
        End If
        Return WebUtility.HtmlEncode(CStr(value))
    End Function


#End Region

End Class
