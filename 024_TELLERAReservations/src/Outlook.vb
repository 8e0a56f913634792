' The program's own TELLERA.Outlook classes, written from their callers: an appointment or meeting
' for the user's desktop calendar and an e-mail sent through the desktop mail program. Both reach
' Outlook (a host program) late bound through CreateObject("Outlook.Application"), which a plain
' stand-in under stubs/Outlook answers here.

Namespace Global.TELLERA.Outlook

    ''' <summary>
    ''' One appointment, or a meeting when Meeting is set, with an optional recurrence pattern.
    ''' </summary>
    Public Class Appointment

        ''' <summary>
        ''' The recurrence kinds the booking date pattern stores. Yearly and YearlyCalendar both
        ''' name the pattern of the Nth weekday (MonthWeekday, MonthNthWeek).
        ''' </summary>
        Public Enum RecurrenceType
            NoRecurrence = 0
            Daily = 1
            Weekly = 2
            Monthly = 3
            Yearly = 4
            YearlyCalendar = Yearly
        End Enum

        Public Property Subject As String = String.Empty
        Public Property Location As String = String.Empty
        Public Property Body As String = String.Empty
        Public Property StartDateTime As Date
        Public Property EndDateTime As Date
        Public Property Meeting As Boolean

        Public Property UseRecurrence As Boolean
        Public Property RecurrencePattern As RecurrenceType = RecurrenceType.NoRecurrence
        Public Property Interval As Integer = 1
        Public Property PatternEndDate As Date
        Public Property MonthDay As Integer
        ''' <summary>
        ''' Weekday bit value (1 Sunday up to 64 Saturday) of the Nth-weekday pattern.
        ''' </summary>
        Public Property MonthWeekday As Integer
        Public Property MonthNthWeek As Integer
        ''' <summary>
        ''' Weekday bit values (1 Sunday up to 64 Saturday) of a weekly pattern.
        ''' </summary>
        Public ReadOnly Property WeekDays As New List(Of Integer)
        Public ReadOnly Property ExceptionDates As New List(Of Date)

        ''' <summary>
        ''' Creates the item in the desktop calendar and shows it for the user to save or send.
        ''' </summary>
        Public Sub CreateAppointment()
            Dim objOutlook As Object = CreateObject("Outlook.Application")
            Dim objItem As Object = objOutlook.CreateItem(1)

            objItem.Subject = Subject
            objItem.Location = Location
            objItem.Body = Body
            objItem.Start = StartDateTime
            objItem.End = EndDateTime
            If Meeting Then objItem.MeetingStatus = 1

            If UseRecurrence AndAlso RecurrencePattern <> RecurrenceType.NoRecurrence Then
                Dim objPattern As Object = objItem.GetRecurrencePattern()
                Dim intMask As Integer = 0
                For Each intDay As Integer In WeekDays
                    intMask = intMask Or intDay
                Next
                objPattern.RecurrenceType = CInt(RecurrencePattern)
                objPattern.Interval = Interval
                objPattern.PatternStartDate = StartDateTime.Date
                objPattern.PatternEndDate = PatternEndDate.Date
                objPattern.DayOfWeekMask = intMask
                Select Case RecurrencePattern
                    Case RecurrenceType.Monthly
                        objPattern.DayOfMonth = MonthDay
                    Case RecurrenceType.Yearly
                        objPattern.DayOfWeekMask = MonthWeekday
                        objPattern.Instance = MonthNthWeek
                End Select
                For Each dteException As Date In ExceptionDates
                    objPattern.Exceptions.Add(dteException)
                Next
            End If

            objItem.Display()
        End Sub
    End Class

    ''' <summary>
    ''' An e-mail message sent through the desktop mail program.
    ''' </summary>
    Public Class Message
        Inherits TELLERA.Common.BaseObjects.OutlookMessage

        Public Overrides Sub Send()
            Dim objOutlook As Object = CreateObject("Outlook.Application")
            Dim objMail As Object = objOutlook.CreateItem(0)

            objMail.To = EmailTo
            objMail.CC = EmailCC
            objMail.BCC = EmailBCC
            objMail.Subject = Subject
            If HTML Then
                objMail.HTMLBody = Body
            Else
                objMail.Body = Body
            End If
            objMail.UseSignature = EmailSignature
            If Attachments IsNot Nothing Then
                For Each strFile As String In Attachments
                    objMail.Attachments.Add(strFile)
                Next
            End If
            objMail.Send()
            Sent = True
        End Sub
    End Class

End Namespace
