' Stands in for Microsoft Outlook's automation classes (ProgId "Outlook.Application"), reached late
' bound by TELLERA.Outlook.Appointment and TELLERA.Outlook.Message. Outlook, a host program, is not
' rebuilt: a sent mail is written as an .eml file to the Outbox folder, and a displayed appointment
' is kept in the Calendar folder as an .ics file, both under the user's temp folder.
Imports System.Runtime.InteropServices
Imports System.Net.Mail

Namespace Outlook

    ''' <summary>
    ''' The mail program. CreateItem(0) makes a mail, CreateItem(1) an appointment.
    ''' </summary>
    <ProgId("Outlook.Application")>
    Public Class Application

        ''' <summary>
        ''' The folder the items are written to: %TEMP%\Outlook.
        ''' </summary>
        Public Shared ReadOnly Property Folder As String
            Get
                Return Path.Combine(Path.GetTempPath(), "Outlook")
            End Get
        End Property

        ''' <summary>
        ''' Outlook also accepts other item types here, such as 2 for a contact and 3 for a task.
        ''' This stub throws for any value other than 0 and 1.
        ''' </summary>
        Public Function CreateItem(ByVal ItemType As Integer) As Object
            Select Case ItemType
                Case 0
                    Return New MailItem
                Case 1
                    Return New AppointmentItem
                Case Else
                    Throw New ArgumentException("Unknown item type " & ItemType & ".")
            End Select
        End Function
    End Class

    Public Class MailItem
        Public Property [To] As String
        Public Property CC As String
        Public Property BCC As String
        Public Property Subject As String
        Public Property Body As String
        Public Property HTMLBody As String
        Public Property UseSignature As Boolean
        Public ReadOnly Property Attachments As New Attachments

        ''' <summary>
        ''' Writes the message as an .eml file to the Outbox folder.
        ''' </summary>
        Public Sub Send()
            If String.IsNullOrEmpty([To]) AndAlso String.IsNullOrEmpty(CC) AndAlso String.IsNullOrEmpty(BCC) Then
                Throw New InvalidOperationException("There must be at least one name or address in the To, Cc, or Bcc box.")
            End If
            Dim strOutbox As String = Path.Combine(Application.Folder, "Outbox")
            Directory.CreateDirectory(strOutbox)
            Using msg As New MailMessage()
                msg.From = New MailAddress(Environment.UserName & "@localhost")
                AddAddresses(msg.To, [To])
                AddAddresses(msg.CC, CC)
                AddAddresses(msg.Bcc, BCC)
                msg.Subject = If(Subject, String.Empty)
                If Not String.IsNullOrEmpty(HTMLBody) Then
                    msg.Body = HTMLBody
                    msg.IsBodyHtml = True
                Else
                    msg.Body = If(Body, String.Empty)
                End If
                For Each strFile As String In Attachments.Files
                    msg.Attachments.Add(New Attachment(strFile))
                Next
                Using smtp As New SmtpClient()
                    smtp.DeliveryMethod = SmtpDeliveryMethod.SpecifiedPickupDirectory
                    smtp.PickupDirectoryLocation = strOutbox
                    smtp.Send(msg)
                End Using
            End Using
        End Sub

        Private Shared Sub AddAddresses(ByVal col As MailAddressCollection, ByVal strList As String)
            If String.IsNullOrEmpty(strList) Then Exit Sub
            For Each strAddress As String In strList.Split(New Char() {";"c, ","c}, StringSplitOptions.RemoveEmptyEntries)
                If strAddress.Trim <> String.Empty Then col.Add(strAddress.Trim)
            Next
        End Sub
    End Class

    Public Class Attachments
        Friend ReadOnly Files As New List(Of String)

        ''' <summary>
        ''' Outlook's Attachments.Add also takes an optional type, position and display name, and
        ''' returns the new Attachment. This stub keeps only the path and returns nothing.
        ''' </summary>
        Public Sub Add(ByVal Source As String)
            If Not File.Exists(Source) Then Throw New FileNotFoundException("Cannot find the attachment.", Source)
            Files.Add(Source)
        End Sub
    End Class

    Public Class AppointmentItem
        Public Property Subject As String
        Public Property Location As String
        Public Property Body As String
        Public Property Start As Date
        Public Property [End] As Date
        ''' <summary>
        ''' 0 appointment, 1 meeting.
        ''' </summary>
        Public Property MeetingStatus As Integer
        Private objPattern As RecurrencePattern

        Public Function GetRecurrencePattern() As RecurrencePattern
            If objPattern Is Nothing Then objPattern = New RecurrencePattern
            Return objPattern
        End Function

        ''' <summary>
        ''' Keeps the item in the Calendar folder as an .ics file; no window is shown.
        ''' </summary>
        Public Sub Display()
            Dim strCalendar As String = Path.Combine(Application.Folder, "Calendar")
            Directory.CreateDirectory(strCalendar)
            Dim sb As New StringBuilder
            sb.AppendLine("BEGIN:VCALENDAR")
            sb.AppendLine("VERSION:2.0")
            sb.AppendLine("BEGIN:VEVENT")
            sb.AppendLine("UID:" & Guid.NewGuid.ToString)
            sb.AppendLine("DTSTART:" & Start.ToString("yyyyMMdd\THHmmss"))
            sb.AppendLine("DTEND:" & [End].ToString("yyyyMMdd\THHmmss"))
            sb.AppendLine("SUMMARY:" & Subject)
            sb.AppendLine("LOCATION:" & Location)
            If Not String.IsNullOrEmpty(Body) Then sb.AppendLine("DESCRIPTION:" & Body.Replace(vbCrLf, "\n").Replace(vbTab, " "))
            If MeetingStatus = 1 Then sb.AppendLine("METHOD:REQUEST")
            If objPattern IsNot Nothing Then sb.AppendLine(objPattern.ToRule())
            sb.AppendLine("END:VEVENT")
            sb.AppendLine("END:VCALENDAR")
            File.WriteAllText(Path.Combine(strCalendar, Guid.NewGuid.ToString & ".ics"), sb.ToString)
        End Sub
    End Class

    ''' <summary>
    ''' RecurrenceType: 1 daily, 2 weekly, 3 monthly, 4 Nth weekday of the month.
    ''' </summary>
    Public Class RecurrencePattern
        ''' <summary>
        ''' Outlook numbers these from 0: 0 daily, 1 weekly, 2 monthly, 3 Nth weekday, 5 and 6
        ''' yearly. Here the values follow the summary, and ToRule makes any other value, yearly
        ''' included, a monthly rule.
        ''' </summary>
        Public Property RecurrenceType As Integer
        Public Property Interval As Integer = 1
        Public Property PatternStartDate As Date
        Public Property PatternEndDate As Date
        ''' <summary>
        ''' Weekday bits, 1 Sunday up to 64 Saturday.
        ''' </summary>
        Public Property DayOfWeekMask As Integer
        Public Property DayOfMonth As Integer
        Public Property Instance As Integer
        ''' <summary>
        ''' In Outlook, Exceptions holds read-only Exception objects made by changing or deleting
        ''' occurrences. Here it is a plain list of dates that the caller fills, each written out as
        ''' an EXDATE.
        ''' </summary>
        Public ReadOnly Property Exceptions As New List(Of Date)

        Friend Function ToRule() As String
            Dim strFreq As String
            Select Case RecurrenceType
                Case 1 : strFreq = "DAILY"
                Case 2 : strFreq = "WEEKLY"
                Case Else : strFreq = "MONTHLY"
            End Select
            Dim sb As New StringBuilder("RRULE:FREQ=" & strFreq & ";INTERVAL=" & Interval & ";UNTIL=" & PatternEndDate.ToString("yyyyMMdd"))
            Dim days As New List(Of String)
            Dim names() As String = {"SU", "MO", "TU", "WE", "TH", "FR", "SA"}
            For i As Integer = 0 To 6
                If (DayOfWeekMask And (1 << i)) <> 0 Then days.Add(names(i))
            Next
            If RecurrenceType = 3 Then sb.Append(";BYMONTHDAY=" & DayOfMonth)
            If days.Count > 0 AndAlso RecurrenceType <> 3 Then sb.Append(";BYDAY=" & String.Join(",", days))
            If RecurrenceType = 4 Then sb.Append(";BYSETPOS=" & If(Instance = 5, -1, Instance))
            For Each dte As Date In Exceptions
                sb.Append(vbCrLf & "EXDATE:" & dte.ToString("yyyyMMdd"))
            Next
            Return sb.ToString
        End Function
    End Class

End Namespace
