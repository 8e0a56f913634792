' The TELLERA.DC.Core names the Reservation Wizard and Functions use and no part holds: the PAM
' time zone, connection settings and appointment data, and the integrator that writes an
' appointment to an external calendar. TelleraExchangeConnector stands in for the connection to a
' Microsoft Exchange server (a host that does not run here): it reports every write as failed, so
' the wizard takes its own "connection to Exchange has failed" path.

Namespace Global.TELLERA.DC.Core.DTO

    ''' <summary>
    ''' One row of the PAM time zone table (vems_Pam_TimezoneInfo) for a time zone and date.
    ''' </summary>
    Public Class PAMTimezoneInfoDTO
        Public Property Id As Integer
        Public Property TimezoneName As String
        Public Property TimeZoneId As String
        Public Property DaylightSavings As Integer
        Public Property TimeZoneStart As Nullable(Of DateTime)
        Public Property TimezoneMinutes As Nullable(Of Integer)
        Public Property DaylightStart As DateTime
        Public Property DaylightMinutes As Integer
    End Class

    ''' <summary>
    ''' Where and as whom the calendar connector signs in.
    ''' </summary>
    Public Class PAMSettingsDTO
        Public Property Username As String
        Public Property Password As String
        Public Property ServiceUrl As String
        Public Property NetworkCredentials As System.Net.NetworkCredential
        Public Property AuthType As Integer
    End Class

    ''' <summary>
    ''' One appointment (single or recurring) to write to an external calendar.
    ''' </summary>
    Public Class TELLERAAppointmentDTO
        Public Property AttachmentContentType As String
        Public Property AttachmentName As String
        Public Property AttendeeEmailAddresses As List(Of String)
        Public Property Base64AttachmentData As String
        Public Property Bias As Integer
        Public Property BusyStatus As String
        Public Property CustomCalendarOverride As String
        Public Property DatesFromRecurrences As List(Of Date)
        Public Property DaylightBias As Integer
        Public Property DayOfMonth As Integer
        Public Property DayOfWeekIndex As Integer
        Public Property DeylightStartDate As Date
        Public Property EmailOfUserMakingRequest As String
        Public Property EndTime As Date
        Public Property GmtEnds As List(Of Date)
        Public Property GmtStarts As List(Of Date)
        Public Property Location As String
        Public Property MarkPrivate As Boolean
        Public Property MessageBody As String
        Public Property MonthlyDayOfWeek As Integer
        Public Property NumberOfOccurencies As Integer
        Public Property RangeEndDate As Date
        Public Property RangeStartDate As Date
        Public Property RangeType As Integer
        Public Property RecurrenceRule As String
        Public Property RecurrencyInterval As Integer
        Public Property RecurrencyType As Integer
        Public Property ReminderMinutesBeforeStart As Integer
        Public Property ReservationID As Integer
        Public Property StandardBias As Integer
        Public Property StandardTimeStartDate As Date
        Public Property StartTime As Date
        Public Property Subject As String
        Public Property TimeZoneName As String
        Public Property WeeklyDaysOfWeek As String
    End Class

End Namespace

Namespace Global.TELLERA.DC.Core.Connectors

    ''' <summary>
    ''' Stand-in for the Exchange calendar connection: no Exchange server is reachable here, so
    ''' every write fails.
    ''' </summary>
    Public Class TelleraExchangeConnector
        Private ReadOnly objSettings As TELLERA.DC.Core.DTO.PAMSettingsDTO

        Public Sub New(ByVal settings As TELLERA.DC.Core.DTO.PAMSettingsDTO)
            objSettings = settings
        End Sub

        Public Function CreateAppointment(ByVal appointment As TELLERA.DC.Core.DTO.TELLERAAppointmentDTO) As Boolean
            Return False
        End Function
    End Class

End Namespace

Namespace Global.TELLERA.DC.Core.Integrators

    ''' <summary>
    ''' Writes appointments to the external calendar its connector reaches.
    ''' </summary>
    Public Class TelleraExtIntegrator
        Private ReadOnly objConnector As TELLERA.DC.Core.Connectors.TelleraExchangeConnector

        Public Sub New(ByVal connector As TELLERA.DC.Core.Connectors.TelleraExchangeConnector)
            objConnector = connector
        End Sub

        ''' <summary>
        ''' True when the appointment was written; False when it could not be.
        ''' </summary>
        Public Function CreateAppointmentOnExternalPoint(ByVal appointment As TELLERA.DC.Core.DTO.TELLERAAppointmentDTO) As Boolean
            If appointment Is Nothing Then Return False
            Return objConnector.CreateAppointment(appointment)
        End Function
    End Class

End Namespace
