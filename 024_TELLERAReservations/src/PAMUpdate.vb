' Pushes a reservation's room, time or cancellation changes to an external calendar. Callers set
' the write-only properties and then call one of the Update overloads. Update first looks up the
' reservation's calendar system, web user and recurrence pattern in the database. It then queues
' background work that either calls the platform REST service (Gregorian) or reads and rewrites or
' cancels the item through the PAM web service. SyncERSMeeting sends a list of GMT dates to PAM
' the same way. Neither method waits for the remote call, and failures inside the background work
' only reach ErrorHandler.
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals.Variables
Imports TELLERA.Common.Globals.Functions
Imports TELLERA.Common.LicenseEnums
Imports TELLERA.Common
Imports TELLERA.AppFacadeTranslator.PlatformServices

Public Class PAMUpdate
    Private strRoom As String
    Private strStatus As String
    Private strEmailAddress As String
    Private strCustomPAMPath As String
    Private strCalendarUID As String
    Private strPAMID As String
    ''' <summary>
    ''' The local start and end are sent to PAM's UpdateCalendarItem together with the GMT pair. The
    ''' REST path uses only the GMT values.
    ''' </summary>
    Private dteStartDateTime As Date
    Private dteEndDateTime As Date
    Private dteGMTStartDateTime As Date
    Private dteGMTEndDateTime As Date
    ''' <summary>
    ''' Identifies the occurrence to edit or cancel. Left unset it keeps the Date default
    ''' (MinValue), which sends the PAM path to its cancel-only branch and keeps
    ''' blnIsRecurrenceSeries False.
    ''' </summary>
    Private dteOriginalGMTStartDateTime As Date
    Private intReservationID As Integer

    Writeonly Property Room() As String
        Set(ByVal value As String)
            strRoom = value
        End Set
    End Property
    Writeonly Property Status() As String
        Set(ByVal value As String)
            strStatus = value
        End Set
    End Property
    Writeonly Property ReservationID() As Integer
        Set(ByVal value As Integer)
            intReservationID = value
        End Set
    End Property
    Writeonly Property EmailAddress() As String
        Set(ByVal value As String)
            strEmailAddress = value
        End Set
    End Property
    Writeonly Property OriginalGMTStartDateTime() As DateTime
        Set(ByVal value As DateTime)
            dteOriginalGMTStartDateTime = value
        End Set
    End Property
    Writeonly Property StartDateTime() As Date
        Set(ByVal value As Date)
            dteStartDateTime = value
        End Set
    End Property
    Writeonly Property EndDateTime() As Date
        Set(ByVal value As Date)
            dteEndDateTime = value
        End Set
    End Property
    Writeonly Property GMTStartDateTime() As Date
        Set(ByVal value As Date)
            dteGMTStartDateTime = value
        End Set
    End Property
    Writeonly Property GMTEndDateTime() As Date
        Set(ByVal value As Date)
            dteGMTEndDateTime = value
        End Set
    End Property
    Writeonly Property CustomPAMPath() As String
        Set(ByVal value As String)
            strCustomPAMPath = Value
        End Set
    End Property
    Writeonly Property PAMID() As String
        Set(ByVal value As String)
            strPAMID = value
        End Set
    End Property
    Writeonly Property CalendarUID() As String
        Set(ByVal value As String)
            strCalendarUID = Value
        End Set
    End Property

    ''' <summary>
    ''' Defaults to a room and time change, so the edit branch is always taken and never the cancel
    ''' branch.
    ''' </summary>
    Public Function Update() As Boolean
        Return Update(False, True, True)
    End Function
    ''' <summary>
    ''' Passes a room change only when not cancelling, so a cancel is not taken over by the edit
    ''' branch below.
    ''' </summary>
    Public Function Update(ByVal blnCancel As Boolean) As Boolean
        Return Update(blnCancel, Not blnCancel, False)
    End Function
    ''' <summary>
    ''' Time change is off here, so a call with both flags False does nothing on the PAM path unless
    ''' blnCancel is True.
    ''' </summary>
    Public Function Update(ByVal blnCancel As Boolean, ByVal blnChangeRoom As Boolean) As Boolean
        Return Update(blnCancel, blnChangeRoom, False)
    End Function
    ''' <summary>
    ''' Edit flags win over blnCancel: REST edits on room, time or reconfirmed, and PAM edits on
    ''' room, time or a non-empty strEventName. Cancel runs only when none of these is set, so
    ''' Update(True, True) edits rather than cancels.
    ''' </summary>
    Public Function Update(ByVal blnCancel As Boolean, ByVal blnChangeRoom As Boolean, ByVal blnChangeTime As Boolean, Optional ByVal blnReconfirmed As Boolean = False, Optional ByVal strEventName As String = "") As Boolean

        Try

            Dim enmCalendarSystem As CalendarSystem = 0
            Dim intUserWebID As Integer
            ' Shadows the field of the same name: the user's address read from sWebUser goes to
            ' the REST calls, while every PAM call uses Me.strEmailAddress.
            Dim strEmailAddress As String = ""
            Dim strRecurrencePattern As String = ""
            Dim blnIsRecurrenceSeries As Boolean = False


            ' The lookup runs only with the rpt license key and a patch number of at least
            ' 201711150. Otherwise enmCalendarSystem, intUserWebID and the address keep their
            ' initial values.
            If TELLERASettings.LicenseKeys.Contains(LicenseKey.rpt) AndAlso DataAccessComponent.PatchNumber >= 201711150 Then
                Dim objDac = New DataAccessComponent
                ' Looks up the row by intReservationID, so ReservationID must be set before Update
                ' is called.
                Dim dtrReader = objDac.ExecuteReader("SELECT R.CalendarSystem, R.WebUserID, R.RecurrencePattern, WU.EmailAddress FROM dbo.tblReservation AS R INNER JOIN sWebUser AS WU ON R.WebUserID = WU.WebUserID WHERE R.ID = " & intReservationID.ToString())
                Try
                If dtrReader.Read Then
                    enmCalendarSystem = Nz(dtrReader("CalendarSystem"), "0")
                    intUserWebID = Nz(dtrReader("WebUserID"), String.Empty)
                    strEmailAddress = Nz(dtrReader("EmailAddress"), String.Empty)
                    strRecurrencePattern = Nz(dtrReader("RecurrencePattern"), String.Empty)
                End If
                ' A series edit needs all three: Gregorian, a stored recurrence pattern and a set
                ' original start. Equals(Nothing) compares against the Date default, so an unset
                ' original start leaves the flag False.
                If enmCalendarSystem = CalendarSystem.Gregorian AndAlso Not String.IsNullOrEmpty(strRecurrencePattern) Then
                    If Not dteOriginalGMTStartDateTime.Equals(Nothing) Then
                       blnIsRecurrenceSeries = True
                    End If
                End If
                Finally
                ' Runs in Finally, so the reader closes and the component is disposed even when
                ' reading a column throws.
                dtrReader.Close()
                dtrReader = Nothing
                objDac.Dispose()
                End Try
            End If


            ' The work is started and not awaited. It reads Me's fields when it runs, not when
            ' Update is called, so values set on this instance afterwards can be the ones sent.
            Task.Run(Function()
                         Dim rowCounter As Integer
                         Try
                             If enmCalendarSystem = CalendarSystem.Gregorian Then
                                 Dim restClient = New RestClient(TELLERASettings.PlatformURL, TELLERASettings.PlatformServicesDesktopSecretKey)

                                 If blnChangeRoom OrElse blnChangeTime OrElse blnReconfirmed Then
                                     restClient.EditCalendaringEvent(intUserWebID, strEmailAddress, Me.strPAMID,Me.dteGMTStartDateTime,Me.dteGMTEndDateTime,Me.dteOriginalGMTStartDateTime, blnIsRecurrenceSeries)
                                 ElseIf blnCancel Then
                                     restClient.CancelCalendaringEvent(intUserWebID, strEmailAddress, Me.strPAMID,Me.dteOriginalGMTStartDateTime, blnIsRecurrenceSeries)
                                 End If
                             Else
                                 Dim objPAM As New TELLERA.Reservations.PAMWebService.Service
                                 Dim dtsEvents As DataSet
                                 objPAM.Url = TELLERASettings.PAMWebServiceURL

                                 ' BASIC decrypts the stored calling password for each call.
                                 ' Anonymous leaves the proxy's default credentials untouched.
                                 Select Case TELLERASettings.PAMServiceAuthenticationType
                                     Case PAMServiceAuthenticationType.AD
                                         objPAM.UseDefaultCredentials = True

                                     Case PAMServiceAuthenticationType.BASIC
                                         objPAM.Credentials = New System.Net.NetworkCredential(TELLERASettings.PAMCallingUser, Decrypt(TELLERASettings.PAMCallingPassword))

                                     Case PAMServiceAuthenticationType.Anonymous
                                         ' leave defaults

                                 End Select

                                 ' With an original start the edit or cancel targets that
                                 ' occurrence. Without one only a cancel is possible, and it
                                 ' passes Nothing as the occurrence date.
                                 If Me.dteOriginalGMTStartDateTime <> DateTime.MinValue Then


                                     If blnChangeRoom OrElse blnChangeTime OrElse Not String.IsNullOrEmpty(strEventName) Then

                                         ' Table 0 holds the existing item (its body and subject
                                         ' are reused below). Table 1 lists the attendees by
                                         ' Email.
                                         dtsEvents = objPAM.GetCalendarItem(TELLERASettings.PAMExchangeUser, TELLERASettings.PAMExchangePassword, Me.strEmailAddress, Me.strCustomPAMPath, Me.strCalendarUID, Me.strPAMID, Me.dteOriginalGMTStartDateTime)

                                         ' This Return only ends the background work; Update has
                                         ' already returned True.
                                         If dtsEvents.Tables.Count = 0 OrElse dtsEvents.Tables(0).Rows.Count = 0 Then Return False

                                         Dim row As DataRow = dtsEvents.Tables(0).Rows(0)
                                         If row Is Nothing Then Return False

                                         'make collection of email addresses for whom we are syncing
                                         Dim emailArray(dtsEvents.Tables(1).Rows.Count - 1) As String
                                         ' The array is sized from table 1's row count, e.g. 3
                                         ' rows give indices 0 to 2, filled in order by
                                         ' rowCounter.
                                         For Each emailRow As DataRow In dtsEvents.Tables(1).Rows
                                             emailArray(rowCounter) = emailRow.Item("Email")
                                             rowCounter += 1
                                         Next


                                         ' Keeps the item's body and subject (DBNull becomes
                                         ' Nothing). A non-empty strEventName replaces the
                                         ' subject. The attendee array is passed in two positions.
                                         objPAM.UpdateCalendarItem(TELLERASettings.PAMExchangeUser, TELLERASettings.PAMExchangePassword,
                                             Me.strEmailAddress,
                                             Me.strCustomPAMPath,
                                             Me.strCalendarUID,
                                             Me.strPAMID,
                                             Me.strRoom,
                                             Me.dteStartDateTime,
                                             Me.dteEndDateTime,
                                             Me.dteOriginalGMTStartDateTime,
                                             emailArray,
                                             IIf(IsDBNull(row.Item("body")), Nothing, row.Item("body")),
                                             IIf(String.IsNullOrEmpty(strEventName), IIf(IsDBNull(row.Item("subject")), Nothing, row.Item("subject")), strEventName),
                                             True,
                                             Me.intReservationID,
                                             Me.dteGMTStartDateTime,
                                             Me.dteGMTEndDateTime,
                                             emailArray)
                                     ElseIf blnCancel Then
                                         objPAM.CancelCalendarItem(TELLERASettings.PAMExchangeUser, TELLERASettings.PAMExchangePassword, Me.strEmailAddress, Me.strCustomPAMPath, Me.strCalendarUID, Me.strPAMID, True, Me.dteOriginalGMTStartDateTime)
                                     End If
                                 Else
                                     If blnCancel Then
                                         objPAM.CancelCalendarItem(TELLERASettings.PAMExchangeUser, TELLERASettings.PAMExchangePassword, Me.strEmailAddress, Me.strCustomPAMPath, Me.strCalendarUID, Me.strPAMID, True, Nothing)
                                     End If
                                 End If
                             End If

                         Catch ex As Exception
                             ' Errors here only reach ErrorHandler with False; the caller already
                             ' has its result.
                             ErrorHandler(ex, False)
                         End Try
                     End Function)
            ' True means the work was queued, not that the calendar changed.
            Return True


        Catch ex As Exception
            ErrorHandler(ex, False)
        End Try

    End Function


    ''' <summary>
    ''' Sends every given GMT date for the reservation to PAM, which syncs the meeting dates and
    ''' sends invitations on a started task that is not awaited.
    ''' </summary>
    Public Sub SyncERSMeeting(ByVal reservationId As Integer, ByVal gmtDates As List(Of DateTime))
        Try
            Dim objPAM As New TELLERA.Reservations.PAMWebService.Service
            objPAM.Url = TELLERASettings.PAMWebServiceURL
            Select Case TELLERASettings.PAMServiceAuthenticationType
                Case PAMServiceAuthenticationType.AD
                    objPAM.UseDefaultCredentials = True
                Case PAMServiceAuthenticationType.BASIC
                    objPAM.Credentials = New System.Net.NetworkCredential(TELLERASettings.PAMCallingUser, Decrypt(TELLERASettings.PAMCallingPassword))
                Case PAMServiceAuthenticationType.Anonymous
            End Select

            ' Copies the list into an array in list order. An empty list gives New Date(-1) {}, a
            ' zero-length array.
            Dim dateList = New Date(gmtDates.Count - 1) {}
            Dim index As Integer = 0
            For Each gmtDate As DateTime In gmtDates
                dateList(index) = gmtDate
                index += 1
            Next

            ' Setup errors above reach ErrorHandler with its default argument, while errors from
            ' the remote call are handled inside the task with False.
            Dim task1 As Task = New Task(Sub()
                                             Try
                                                 objPAM.SyncMeetingDatesAndSendInvitations(reservationId, dateList)
                                             Catch ex As Exception
                                                 ErrorHandler(ex, False)
                                             End Try
                                         End Sub)
            task1.Start()

        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

End Class
