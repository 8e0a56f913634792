' Writes an iCalendar file for one reservation into the current user's temp folder and returns
' True once the file is complete. CreateICSFile runs one stored procedure that returns five result
' sets: rows that block the export, the event's start, end and recurrence row, weekday flags,
' exception dates and a time zone row. It then writes the calendar text line by line. The time
' zone block is built either from the machine's own zone (when the zone row's TimeZoneID is 0) or
' from offsets and start dates stored in that row. The event follows, with a recurrence rule,
' EXDATE lines and descriptive fields. The class member intBookingID is sent to the query and also
' decides whether some rows abort the export.
Imports DevExpress.XtraGrid.Views.Grid
Imports TELLERA.Common
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Globals
Imports TELLERA.Configuration
Imports TELLERA.Outlook
Imports System.Text
Imports System.IO
Imports System.Globalization
Imports WinFormHtmlEditor
Imports System.TimeZone
Imports TELLERA.Common.LocalData

Partial Public Class Confirmation
    Inherits ReportSetup


#Region "   Confirmation Letter"

#Region "       ICS File"

    ''' <summary>
    ''' Creates a .ics file from the MAPI for Outlook Appointment class for a given Reservation/
    ''' </summary>
    Private Function CreateICSFile(ByVal intReservationID As Integer) As Boolean

        ' Any exception raised by the query, by the two deliberate pattern checks or by the file
        ' writing is caught below. The function then ends with its default False, so callers must
        ' test the result before using the file.
        Try

            Dim drw As DataRow
            Dim drwTimeZone As DataRow
            Dim sqlparamc As SqlClient.SqlParameterCollection
            ' The empty DataSet created here is discarded when RetrieveDataset returns its own
            ' set.
            Dim dtsDates As New DataSet("Dates")
            Dim dtbStartEnd As DataTable
            Dim dtbException As DataTable
            Dim dtbMinStartMaxEnd As DataTable
            Dim dtbWeekDays As DataTable
            Dim dtbTimeZone As DataTable
            Dim sqlString As StringBuilder
            Dim dacDates As DataAccessComponent
            Dim strMonth As String
            ' intWeek and strMonth are shared by every BYDAY calculation below. strMonth holds a
            ' two-letter weekday code, and each transition block overwrites both variables before
            ' writing its RRULE.
            Dim intWeek As Integer

            ' A new data-access component is created on each call; its own parameter collection
            ' receives the three values below and is handed back to RetrieveDataset.
            dacDates = New DataAccessComponent

            sqlparamc = dacDates.ParameterCollection
            sqlString = New StringBuilder

            With sqlparamc
                .Add("@ReservationID", SqlDbType.Int).Value = intReservationID
                .Add("@UserID", SqlDbType.Int).Value = Variables.TELLERAUser.ID
                ' intBookingID is the class-level value rather than a parameter, so it must
                ' already hold the intended booking before this method is called.
                .Add("@BookingID", SqlDbType.Int).Value = intBookingID
            End With

            ' The result sets are read by position: 0 holds the blocking rows, 1 the event row, 2
            ' the weekday flags, 3 the exception dates and 4 the time zone row. Changing the order
            ' of the stored procedure's output breaks every table index below.
            dtsDates = dacDates.RetrieveDataset("tellera_RES_GetOutlookDatePattern", sqlparamc)

            dtbStartEnd = dtsDates.Tables(0)

            ' When intBookingID is 0, any row in the first result set stops the export before a
            ' file is opened. With a nonzero intBookingID those rows are ignored.
            If intBookingID = 0 AndAlso dtbStartEnd.Rows.Count > 0 Then
                Throw New Exception("ICS File could not be created. Some Bookings do not fall into a pattern.", Variables.TELLERAException)
            End If


            dtbMinStartMaxEnd = dtsDates.Tables(1)
            dtbWeekDays = dtsDates.Tables(2)
            dtbException = dtsDates.Tables(3)
            dtbTimeZone = dtsDates.Tables(4)

            strMonth = String.Empty

            ' If the event result set is empty, nothing is written, no file is touched and the
            ' function returns False without raising an error.
            If dtbMinStartMaxEnd.Rows.Count > 0 Then

                drw = dtbMinStartMaxEnd.Rows(0)

                'Check for a booking having more than 10 occurences

                If intBookingID = 0 AndAlso CInt(drw("Recurrence")) = 0 AndAlso dtbException.Rows.Count > 10 Then
                    ' This check counts exception rows, not occurrences. With intBookingID 0 and a
                    ' Recurrence of 0, eleven exception rows abort the export while ten pass.
                    Throw New Exception("ICS File could not be created. Some Bookings do not fall into a pattern.", Variables.TELLERAException)
                End If

                ' The file name is fixed and the path is built by plain concatenation, so
                ' TempFilePath must already end with a directory separator. Each call replaces the
                ' previous Confirmation.ics.
                Using icsFile As New StreamWriter(Variables.TELLERAUser.TempFilePath & "Confirmation.ics")
                ' Exception dates are collected here and written as a single EXDATE line near the
                ' end of the event.
                Dim strExceptionDates As String = String.Empty

                ' The calendar header lines are fixed text and do not depend on the reservation.
                icsFile.WriteLine("BEGIN:VCALENDAR")
                icsFile.WriteLine("PRODID:-//Microsoft Corporation//Outlook 11.0 MIMEDIR//EN")
                icsFile.WriteLine("VERSION:2.0")
                icsFile.WriteLine("METHOD:PUBLISH")

                ' strTimeZone stays empty when the time zone result set has no row. Later, that
                ' makes DTSTART and DTEND be written without a TZID parameter.
                Dim strTimeZone As String = String.Empty

                If dtbTimeZone.Rows.Count > 0 Then
                    drwTimeZone = dtbTimeZone.Rows(0)

                    ' A TimeZoneID of 0 selects the machine's own time zone. Any other value
                    ' builds the VTIMEZONE from the offsets and start dates stored in the row.
                    If drwTimeZone("TimeZoneID") = 0 Then
                        'Handle System default time zone

                        'Create the Time Zone for the Event
                        Dim tz As TimeZone = TimeZone.CurrentTimeZone

                        'Set the Appointment Start Date As Needed for 
                        'the Daylight Savings Time Check Routine
                        Dim dtmAppStart As Date = drw("Start")

                        'Calculate the GMT Offset Including the 
                        'Appointment Time Specific Daylight Savings Offset
                        Dim intMinutes As Integer = CInt(tz.GetUtcOffset(dtmAppStart).TotalMinutes)

                        'Get the Daylight Savings Change Information for 
                        'the Appointment Year
                        Dim dst As DaylightTime = tz.GetDaylightChanges(dtmAppStart.Year)

                        ' These defaults apply when the zone has no daylight saving. The STANDARD
                        ' block then starts on 1980-01-01 at 02:00, a Tuesday whose previous week
                        ' falls in 1979, which gives BYDAY=1TU;BYMONTH=1. TZOFFSETFROM also equals
                        ' TZOFFSETTO, because intDaylightMinutes starts out equal to intMinutes.
                        Dim dtmStandard As New Date(1980, 1, 1, 2, 0, 0)
                        Dim dtmDaylight As Date = Date.MinValue
                        Dim intTempMinutes As Integer = 0
                        Dim intDaylightMinutes As Integer = intMinutes
                        ' Daylight rules are used only when the year has both a start and an end
                        ' and a nonzero delta. If any of the three is missing or zero, the
                        ' standard-only defaults above are kept.
                        Dim boolHasDaylight As Boolean = (dst.Start <> Date.MinValue AndAlso dst.End <> Date.MinValue AndAlso dst.Delta <> TimeSpan.FromTicks(0))

                        ' The zone's standard name becomes the TZID, and the event's DTSTART and
                        ' DTEND must name this same text to refer to the block.
                        strTimeZone = tz.StandardName

                        icsFile.WriteLine("BEGIN:VTIMEZONE")
                        icsFile.WriteLine("TZID:" & strTimeZone)

                        If boolHasDaylight Then
                            ' Standard time begins where daylight time ends, so the STANDARD block
                            ' takes dst.End as its DTSTART instead of the 1980 default.
                            dtmStandard = dst.End

                            'Establish the Daylignt Savings Start Date & Time
                            dtmDaylight = New Date(dst.Start.Year, dst.Start.Month, dst.Start.Day, dst.Start.Hour, dst.Start.Minute, 0, DateTimeKind.Unspecified)

                            'Get the Daylight Savings Offset Minutes
                            intTempMinutes = CInt(dst.Delta.TotalMinutes) * -1

                            'When the Appointment Date Occurs During
                            'Daylight Savings Time Adjust the Temporary 
                            'Time Zone Minutes Into the Daylight Offset

                            If tz.IsDaylightSavingTime(dtmAppStart) = True Then
                                ' After this branch, intMinutes always holds the standard offset
                                ' and intDaylightMinutes the daylight offset, whichever period the
                                ' appointment falls in. For example, with a 60-minute delta an
                                ' appointment in daylight time reads -240, so intDaylightMinutes
                                ' keeps -240 and intMinutes becomes -300.
                                intDaylightMinutes = intMinutes

                                intMinutes += intTempMinutes
                            Else
                                ' Outside daylight time, intMinutes is already the standard
                                ' offset, for example -300. Subtracting intTempMinutes (-60) gives
                                ' the daylight offset of -240.
                                intDaylightMinutes = intMinutes - intTempMinutes
                            End If

                        End If


                        'Write the Standard Savings Time Settings for the Zone
                        icsFile.WriteLine("BEGIN:STANDARD")
                        ' The DTSTART of the STANDARD sub-component is the moment of transition,
                        ' or the 1980 default when the zone has no daylight saving.
                        icsFile.WriteLine("DTSTART:" & OutlookDate(dtmStandard))

                        ' The week ordinal counts how many whole weeks back still fall in the same
                        ' month. For the 10th, seven days earlier is in the month but fourteen
                        ' days earlier is not, so intWeek is 2. Days 22 to 28 give 4, and the 29th
                        ' or later gives -1, meaning the last such weekday.
                        If Month(dtmStandard.AddDays(-7)) <> Month(dtmStandard) Then
                            'First Week of the Month
                            intWeek = 1
                        ElseIf Month(dtmStandard.AddDays(-14)) <> Month(dtmStandard) Then
                            'Second Week of the Month
                            intWeek = 2
                        ElseIf Month(dtmStandard.AddDays(-21)) <> Month(dtmStandard) Then
                            'Third Week of the Month
                            intWeek = 3
                        ElseIf Month(dtmStandard.AddDays(-28)) <> Month(dtmStandard) Then
                            'Fourth Week of the Month
                            intWeek = 4
                        Else
                            'Last Week of the Month
                            intWeek = -1
                        End If

                        ' Weekday with Sunday as the first day returns 1 for Sunday through 7 for
                        ' Saturday, and each number maps to its BYDAY code.
                        Select Case Weekday(dtmStandard, FirstDayOfWeek.Sunday)
                            Case 1
                                strMonth = "SU"
                            Case 2
                                strMonth = "MO"
                            Case 3
                                strMonth = "TU"
                            Case 4
                                strMonth = "WE"
                            Case 5
                                strMonth = "TH"
                            Case 6
                                strMonth = "FR"
                            Case 7
                                strMonth = "SA"
                        End Select

                        ' A transition on a Sunday falling on the 29th or later of October, for
                        ' example, produces BYDAY=-1SU;BYMONTH=10, repeating every year.
                        icsFile.WriteLine("RRULE:FREQ=YEARLY;INTERVAL=1;BYDAY=" & intWeek & strMonth.ToUpper() & ";BYMONTH=" & Month(dtmStandard))

                        ' Offsets are written as hhmm numbers with a 0000 format. Whole hours use
                        ' minutes/60*100, so -300 becomes -500 and is written -0500.
                        If intDaylightMinutes Mod 60 = 0 Then
                            icsFile.WriteLine("TZOFFSETFROM:" & Format((intDaylightMinutes / 60) * 100, "0000"))
                        Else
                            ' Other offsets add the leftover minutes to the hours: 330 gives
                            ' 5*100+30, written 0530. Integer division truncates toward zero, so
                            ' -210 gives -300 plus -30, written -0330.
                            icsFile.WriteLine("TZOFFSETFROM:" & Format(((intDaylightMinutes \ 60) * 100) + (intDaylightMinutes - ((intDaylightMinutes \ 60) * 60)), "0000"))
                        End If

                        ' In the STANDARD block, TZOFFSETFROM is the daylight offset and
                        ' TZOFFSETTO the standard offset, describing the change from daylight to
                        ' standard time.
                        If intMinutes Mod 60 = 0 Then
                            icsFile.WriteLine("TZOFFSETTO:" & Format((intMinutes / 60) * 100, "0000"))
                        Else
                            icsFile.WriteLine("TZOFFSETTO:" & Format(((intMinutes \ 60) * 100) + (intMinutes - ((intMinutes \ 60) * 60)), "0000"))
                        End If

                        icsFile.WriteLine("TZNAME:Standard Time")
                        icsFile.WriteLine("END:STANDARD")

                        ' Only zones with a real daylight change get a DAYLIGHT sub-component.
                        ' Otherwise the VTIMEZONE contains just the single STANDARD block.
                        If boolHasDaylight Then
                            'If the zone observes daylight savings write
                            'the daylight saving time settings for the zone

                            icsFile.WriteLine("BEGIN:DAYLIGHT")
                            ' The DAYLIGHT block starts at the year's daylight start, and its week
                            ' ordinal and weekday are derived the same way as for the standard
                            ' transition.
                            icsFile.WriteLine("DTSTART:" & OutlookDate(dst.Start))

                            ' The same week-ordinal rule is applied to dst.Start. A start on the
                            ' 25th gives 4, because 28 days earlier falls in the previous month,
                            ' while a start on the 29th gives -1.
                            If Month(dst.Start.AddDays(-7)) <> Month(dst.Start) Then
                                'First Week of the Month
                                intWeek = 1
                            Else
                                If Month(dst.Start.AddDays(-14)) <> Month(dst.Start) Then
                                    'Second Week of the Month
                                    intWeek = 2
                                Else
                                    If Month(dst.Start.AddDays(-21)) <> Month(dst.Start) Then
                                        'Third Week of the Month
                                        intWeek = 3
                                    Else
                                        If Month(dst.Start.AddDays(-28)) <> Month(dst.Start) Then
                                            'Fourth Week of the Month
                                            intWeek = 4
                                        Else
                                            'Last Week of the Month
                                            intWeek = -1
                                        End If
                                    End If
                                End If
                            End If

                            ' The weekday of dst.Start sets the BYDAY code, so the rule repeats on
                            ' that weekday in later years.
                            Select Case Weekday(dst.Start, FirstDayOfWeek.Sunday)
                                Case 1
                                    strMonth = "SU"
                                Case 2
                                    strMonth = "MO"
                                Case 3
                                    strMonth = "TU"
                                Case 4
                                    strMonth = "WE"
                                Case 5
                                    strMonth = "TH"
                                Case 6
                                    strMonth = "FR"
                                Case 7
                                    strMonth = "SA"
                            End Select

                            icsFile.WriteLine("RRULE:FREQ=YEARLY;INTERVAL=1;BYDAY=" & intWeek & strMonth.ToUpper() & ";BYMONTH=" & Month(dst.Start))

                            ' Here the roles are reversed: TZOFFSETFROM is the standard offset and
                            ' TZOFFSETTO the daylight offset, as the clock moves into daylight
                            ' time.
                            If intMinutes Mod 60 = 0 Then
                                icsFile.WriteLine("TZOFFSETFROM:" & Format((intMinutes / 60) * 100, "0000"))
                            Else
                                icsFile.WriteLine("TZOFFSETFROM:" & Format(((intMinutes \ 60) * 100) + (intMinutes - ((intMinutes \ 60) * 60)), "0000"))
                            End If

                            If intDaylightMinutes Mod 60 = 0 Then
                                icsFile.WriteLine("TZOFFSETTO:" & Format((intDaylightMinutes / 60) * 100, "0000"))
                            Else
                                icsFile.WriteLine("TZOFFSETTO:" & Format(((intDaylightMinutes \ 60) * 100) + (intDaylightMinutes - ((intDaylightMinutes \ 60) * 60)), "0000"))
                            End If

                            icsFile.WriteLine("TZNAME:Daylight Savings Time")
                            icsFile.WriteLine("END:DAYLIGHT")
                        End If

                        ' The machine-zone VTIMEZONE closes here. The stored-zone branch below
                        ' writes its own closing line.
                        icsFile.WriteLine("END:VTIMEZONE")
                    Else
                        ' TimeZoneName, passed through Nz with an empty default, becomes the TZID.
                        ' An empty result later drops TZID from the event times.
                        strTimeZone = Nz(drwTimeZone("TimeZoneName"), String.Empty)

                        icsFile.WriteLine("BEGIN:VTIMEZONE")
                        icsFile.WriteLine("TZID:" & strTimeZone)

                        ' DaylightSavings and StandardFirst are compared with 0, so any nonzero
                        ' value counts as set. StandardFirst decides which transition takes
                        ' PreviousTimeZoneStart and which takes TimeZoneStart.
                        If drwTimeZone("DaylightSavings") <> 0 Then
                            If drwTimeZone("StandardFirst") <> 0 Then

                                'Standard First

                                Dim dtStart As DateTime = CDate(drwTimeZone("PreviousTimeZoneStart"))

                                icsFile.WriteLine("BEGIN:STANDARD")
                                ' In the standard-first layout, PreviousTimeZoneStart dates the
                                ' STANDARD block and TimeZoneStart dates the DAYLIGHT block
                                ' written after it.
                                icsFile.WriteLine("DTSTART:" & OutlookDate(dtStart))

                                ' This is the week ordinal of PreviousTimeZoneStart: days 1 to 7
                                ' give 1, days 8 to 14 give 2, and so on, with the 29th or later
                                ' giving -1.
                                If Month(dtStart.AddDays(-7)) <> Month(dtStart) Then
                                    'First Week of the Month
                                    intWeek = 1
                                Else
                                    If Month(dtStart.AddDays(-14)) <> Month(dtStart) Then
                                        'Second Week of the Month
                                        intWeek = 2
                                    Else
                                        If Month(dtStart.AddDays(-21)) <> Month(dtStart) Then
                                            'Third Week of the Month
                                            intWeek = 3
                                        Else
                                            If Month(dtStart.AddDays(-28)) <> Month(dtStart) Then
                                                'Fourth Week of the Month
                                                intWeek = 4
                                            Else
                                                'Last Week of the Month
                                                intWeek = -1
                                            End If
                                        End If
                                    End If
                                End If

                                ' The weekday of the stored start date becomes the BYDAY code, so
                                ' the transition repeats on that weekday each year in the same
                                ' month.
                                Select Case Weekday(dtStart, FirstDayOfWeek.Sunday)
                                    Case 1
                                        strMonth = "SU"
                                    Case 2
                                        strMonth = "MO"
                                    Case 3
                                        strMonth = "TU"
                                    Case 4
                                        strMonth = "WE"
                                    Case 5
                                        strMonth = "TH"
                                    Case 6
                                        strMonth = "FR"
                                    Case 7
                                        strMonth = "SA"
                                End Select

                                icsFile.WriteLine("RRULE:FREQ=YEARLY;INTERVAL=1;BYDAY=" & intWeek & strMonth.ToUpper() & ";BYMONTH=" & Month(dtStart))

                                ' This STANDARD block moves from TimeZoneMinutes to
                                ' PreviousTimeZoneMinutes. The DAYLIGHT block below uses the same
                                ' two columns in the opposite direction.
                                Dim intTempMinutes As Integer = drwTimeZone("TimeZoneMinutes")

                                If intTempMinutes Mod 60 = 0 Then
                                    icsFile.WriteLine("TZOFFSETFROM:" & Format((intTempMinutes / 60) * 100, "0000"))
                                Else
                                    icsFile.WriteLine("TZOFFSETFROM:" & Format(((intTempMinutes \ 60) * 100) + (intTempMinutes - ((intTempMinutes \ 60) * 60)), "0000"))
                                End If

                                intTempMinutes = drwTimeZone("PreviousTimeZoneMinutes")

                                If intTempMinutes Mod 60 = 0 Then
                                    icsFile.WriteLine("TZOFFSETTO:" & Format((intTempMinutes / 60) * 100, "0000"))
                                Else
                                    icsFile.WriteLine("TZOFFSETTO:" & Format(((intTempMinutes \ 60) * 100) + (intTempMinutes - ((intTempMinutes \ 60) * 60)), "0000"))
                                End If

                                icsFile.WriteLine("TZNAME:Standard Time")
                                icsFile.WriteLine("END:STANDARD")

                                ' dtStart is reused for the second transition and is now read from
                                ' TimeZoneStart.
                                dtStart = CDate(drwTimeZone("TimeZoneStart"))

                                icsFile.WriteLine("BEGIN:DAYLIGHT")
                                icsFile.WriteLine("DTSTART:" & OutlookDate(dtStart))

                                ' The same week-ordinal rule is applied to TimeZoneStart, so this
                                ' DAYLIGHT rule can fall in a different week and month from the
                                ' STANDARD rule above.
                                If Month(dtStart.AddDays(-7)) <> Month(dtStart) Then
                                    'First Week of the Month
                                    intWeek = 1
                                Else
                                    If Month(dtStart.AddDays(-14)) <> Month(dtStart) Then
                                        'Second Week of the Month
                                        intWeek = 2
                                    Else
                                        If Month(dtStart.AddDays(-21)) <> Month(dtStart) Then
                                            'Third Week of the Month
                                            intWeek = 3
                                        Else
                                            If Month(dtStart.AddDays(-28)) <> Month(dtStart) Then
                                                'Fourth Week of the Month
                                                intWeek = 4
                                            Else
                                                'Last Week of the Month
                                                intWeek = -1
                                            End If
                                        End If
                                    End If
                                End If

                                Select Case Weekday(dtStart, FirstDayOfWeek.Sunday)
                                    Case 1
                                        strMonth = "SU"
                                    Case 2
                                        strMonth = "MO"
                                    Case 3
                                        strMonth = "TU"
                                    Case 4
                                        strMonth = "WE"
                                    Case 5
                                        strMonth = "TH"
                                    Case 6
                                        strMonth = "FR"
                                    Case 7
                                        strMonth = "SA"
                                End Select

                                icsFile.WriteLine("RRULE:FREQ=YEARLY;INTERVAL=1;BYDAY=" & intWeek & strMonth.ToUpper() & ";BYMONTH=" & Month(dtStart))

                                ' The DAYLIGHT block goes from PreviousTimeZoneMinutes to
                                ' TimeZoneMinutes, the reverse of the STANDARD block above.
                                intTempMinutes = drwTimeZone("PreviousTimeZoneMinutes")

                                If intTempMinutes Mod 60 = 0 Then
                                    icsFile.WriteLine("TZOFFSETFROM:" & Format((intTempMinutes / 60) * 100, "0000"))
                                Else
                                    icsFile.WriteLine("TZOFFSETFROM:" & Format(((intTempMinutes \ 60) * 100) + (intTempMinutes - ((intTempMinutes \ 60) * 60)), "0000"))
                                End If

                                intTempMinutes = drwTimeZone("TimeZoneMinutes")

                                If intTempMinutes Mod 60 = 0 Then
                                    icsFile.WriteLine("TZOFFSETTO:" & Format((intTempMinutes / 60) * 100, "0000"))
                                Else
                                    icsFile.WriteLine("TZOFFSETTO:" & Format(((intTempMinutes \ 60) * 100) + (intTempMinutes - ((intTempMinutes \ 60) * 60)), "0000"))
                                End If

                                icsFile.WriteLine("TZNAME:Daylight Savings Time")
                                icsFile.WriteLine("END:DAYLIGHT")
                            Else

                                'Daylight First

                                Dim dtStart As DateTime = CDate(drwTimeZone("PreviousTimeZoneStart"))

                                ' In the daylight-first layout, PreviousTimeZoneStart dates the
                                ' DAYLIGHT block and TimeZoneStart dates the STANDARD block, the
                                ' opposite of the branch above.
                                icsFile.WriteLine("BEGIN:DAYLIGHT")
                                icsFile.WriteLine("DTSTART:" & OutlookDate(dtStart))

                                ' This is the week ordinal of PreviousTimeZoneStart, computed
                                ' exactly as in the standard-first branch.
                                If Month(dtStart.AddDays(-7)) <> Month(dtStart) Then
                                    'First Week of the Month
                                    intWeek = 1
                                Else
                                    If Month(dtStart.AddDays(-14)) <> Month(dtStart) Then
                                        'Second Week of the Month
                                        intWeek = 2
                                    Else
                                        If Month(dtStart.AddDays(-21)) <> Month(dtStart) Then
                                            'Third Week of the Month
                                            intWeek = 3
                                        Else
                                            If Month(dtStart.AddDays(-28)) <> Month(dtStart) Then
                                                'Fourth Week of the Month
                                                intWeek = 4
                                            Else
                                                'Last Week of the Month
                                                intWeek = -1
                                            End If
                                        End If
                                    End If
                                End If

                                Select Case Weekday(dtStart, FirstDayOfWeek.Sunday)
                                    Case 1
                                        strMonth = "SU"
                                    Case 2
                                        strMonth = "MO"
                                    Case 3
                                        strMonth = "TU"
                                    Case 4
                                        strMonth = "WE"
                                    Case 5
                                        strMonth = "TH"
                                    Case 6
                                        strMonth = "FR"
                                    Case 7
                                        strMonth = "SA"
                                End Select

                                icsFile.WriteLine("RRULE:FREQ=YEARLY;INTERVAL=1;BYDAY=" & intWeek & strMonth.ToUpper() & ";BYMONTH=" & Month(dtStart))

                                ' This DAYLIGHT block also goes from TimeZoneMinutes to
                                ' PreviousTimeZoneMinutes. In both layouts, the first block
                                ' written uses that direction and the second uses the opposite
                                ' one.
                                Dim intTempMinutes As Integer = drwTimeZone("TimeZoneMinutes")

                                If intTempMinutes Mod 60 = 0 Then
                                    icsFile.WriteLine("TZOFFSETFROM:" & Format((intTempMinutes / 60) * 100, "0000"))
                                Else
                                    icsFile.WriteLine("TZOFFSETFROM:" & Format(((intTempMinutes \ 60) * 100) + (intTempMinutes - ((intTempMinutes \ 60) * 60)), "0000"))
                                End If

                                intTempMinutes = drwTimeZone("PreviousTimeZoneMinutes")

                                If intTempMinutes Mod 60 = 0 Then
                                    icsFile.WriteLine("TZOFFSETTO:" & Format((intTempMinutes / 60) * 100, "0000"))
                                Else
                                    icsFile.WriteLine("TZOFFSETTO:" & Format(((intTempMinutes \ 60) * 100) + (intTempMinutes - ((intTempMinutes \ 60) * 60)), "0000"))
                                End If

                                icsFile.WriteLine("TZNAME:Daylight Savings Time")
                                icsFile.WriteLine("END:DAYLIGHT")

                                ' The STANDARD block that follows takes its date from
                                ' TimeZoneStart.
                                dtStart = CDate(drwTimeZone("TimeZoneStart"))

                                icsFile.WriteLine("BEGIN:STANDARD")
                                icsFile.WriteLine("DTSTART:" & OutlookDate(dtStart))

                                ' The same week-ordinal rule is applied to TimeZoneStart for the
                                ' STANDARD rule.
                                If Month(dtStart.AddDays(-7)) <> Month(dtStart) Then
                                    'First Week of the Month
                                    intWeek = 1
                                Else
                                    If Month(dtStart.AddDays(-14)) <> Month(dtStart) Then
                                        'Second Week of the Month
                                        intWeek = 2
                                    Else
                                        If Month(dtStart.AddDays(-21)) <> Month(dtStart) Then
                                            'Third Week of the Month
                                            intWeek = 3
                                        Else
                                            If Month(dtStart.AddDays(-28)) <> Month(dtStart) Then
                                                'Fourth Week of the Month
                                                intWeek = 4
                                            Else
                                                'Last Week of the Month
                                                intWeek = -1
                                            End If
                                        End If
                                    End If
                                End If

                                Select Case Weekday(dtStart, FirstDayOfWeek.Sunday)
                                    Case 1
                                        strMonth = "SU"
                                    Case 2
                                        strMonth = "MO"
                                    Case 3
                                        strMonth = "TU"
                                    Case 4
                                        strMonth = "WE"
                                    Case 5
                                        strMonth = "TH"
                                    Case 6
                                        strMonth = "FR"
                                    Case 7
                                        strMonth = "SA"
                                End Select

                                icsFile.WriteLine("RRULE:FREQ=YEARLY;INTERVAL=1;BYDAY=" & intWeek & strMonth.ToUpper() & ";BYMONTH=" & Month(dtStart))

                                ' This STANDARD block moves from PreviousTimeZoneMinutes to
                                ' TimeZoneMinutes.
                                intTempMinutes = drwTimeZone("PreviousTimeZoneMinutes")

                                If intTempMinutes Mod 60 = 0 Then
                                    icsFile.WriteLine("TZOFFSETFROM:" & Format((intTempMinutes / 60) * 100, "0000"))
                                Else
                                    icsFile.WriteLine("TZOFFSETFROM:" & Format(((intTempMinutes \ 60) * 100) + (intTempMinutes - ((intTempMinutes \ 60) * 60)), "0000"))
                                End If

                                intTempMinutes = drwTimeZone("TimeZoneMinutes")

                                If intTempMinutes Mod 60 = 0 Then
                                    icsFile.WriteLine("TZOFFSETTO:" & Format((intTempMinutes / 60) * 100, "0000"))
                                Else
                                    icsFile.WriteLine("TZOFFSETTO:" & Format(((intTempMinutes \ 60) * 100) + (intTempMinutes - ((intTempMinutes \ 60) * 60)), "0000"))
                                End If

                                icsFile.WriteLine("TZNAME:Standard Time")
                                icsFile.WriteLine("END:STANDARD")
                            End If
                        Else
                            'Time Zone Does not observe Daylight Savings Time
                            Dim dtStart As DateTime = CDate(drwTimeZone("TimeZoneStart"))

                            ' Without daylight saving, a single STANDARD block is written, dated
                            ' by TimeZoneStart, and the Previous columns are not read.
                            icsFile.WriteLine("BEGIN:STANDARD")
                            icsFile.WriteLine("DTSTART:" & OutlookDate(dtStart))

                            ' The week ordinal and weekday of TimeZoneStart still produce a yearly
                            ' RRULE, even though the offset never changes.
                            If Month(dtStart.AddDays(-7)) <> Month(dtStart) Then
                                'First Week of the Month
                                intWeek = 1
                            Else
                                If Month(dtStart.AddDays(-14)) <> Month(dtStart) Then
                                    'Second Week of the Month
                                    intWeek = 2
                                Else
                                    If Month(dtStart.AddDays(-21)) <> Month(dtStart) Then
                                        'Third Week of the Month
                                        intWeek = 3
                                    Else
                                        If Month(dtStart.AddDays(-28)) <> Month(dtStart) Then
                                            'Fourth Week of the Month
                                            intWeek = 4
                                        Else
                                            'Last Week of the Month
                                            intWeek = -1
                                        End If
                                    End If
                                End If
                            End If

                            Select Case Weekday(dtStart, FirstDayOfWeek.Sunday)
                                Case 1
                                    strMonth = "SU"
                                Case 2
                                    strMonth = "MO"
                                Case 3
                                    strMonth = "TU"
                                Case 4
                                    strMonth = "WE"
                                Case 5
                                    strMonth = "TH"
                                Case 6
                                    strMonth = "FR"
                                Case 7
                                    strMonth = "SA"
                            End Select

                            icsFile.WriteLine("RRULE:FREQ=YEARLY;INTERVAL=1;BYDAY=" & intWeek & strMonth.ToUpper() & ";BYMONTH=" & Month(dtStart))

                            ' TZOFFSETFROM and TZOFFSETTO both come from TimeZoneMinutes, so the
                            ' block declares a constant offset: 60, for example, is written 0100
                            ' on both lines.
                            Dim intTempMinutes As Integer = drwTimeZone("TimeZoneMinutes")

                            If intTempMinutes Mod 60 = 0 Then
                                icsFile.WriteLine("TZOFFSETFROM:" & Format((intTempMinutes / 60) * 100, "0000"))
                            Else
                                icsFile.WriteLine("TZOFFSETFROM:" & Format(((intTempMinutes \ 60) * 100) + (intTempMinutes - ((intTempMinutes \ 60) * 60)), "0000"))
                            End If

                            intTempMinutes = drwTimeZone("TimeZoneMinutes")

                            If intTempMinutes Mod 60 = 0 Then
                                icsFile.WriteLine("TZOFFSETTO:" & Format((intTempMinutes / 60) * 100, "0000"))
                            Else
                                icsFile.WriteLine("TZOFFSETTO:" & Format(((intTempMinutes \ 60) * 100) + (intTempMinutes - ((intTempMinutes \ 60) * 60)), "0000"))
                            End If

                            icsFile.WriteLine("TZNAME:Standard Time")
                            icsFile.WriteLine("END:STANDARD")
                        End If

                        ' The stored-zone VTIMEZONE closes here. When there is no time zone row,
                        ' no VTIMEZONE is written at all.
                        icsFile.WriteLine("END:VTIMEZONE")
                    End If
                End If

                ' The event block is written whether or not a VTIMEZONE was produced above.
                icsFile.WriteLine("BEGIN:VEVENT")

                ' Without a zone name, the times are written without TZID. Otherwise, the quoted
                ' TZID must match the TZID line of the VTIMEZONE written above.
                If strTimeZone = String.Empty Then
                    icsFile.WriteLine("DTSTART:" & OutlookDate(CType(drw("Start"), DateTime)))
                    icsFile.WriteLine("DTEND:" & OutlookDate(CType(drw("End"), DateTime)))
                Else
                    icsFile.WriteLine("DTSTART;TZID=""" & strTimeZone & """:" & OutlookDate(CType(drw("Start"), DateTime)))
                    icsFile.WriteLine("DTEND;TZID=""" & strTimeZone & """:" & OutlookDate(CType(drw("End"), DateTime)))
                End If

                ' Recurrence values other than the four cases listed write no RRULE, which leaves
                ' a single event apart from any EXDATE line.
                Select Case CInt(drw("Recurrence"))
                    Case Appointment.RecurrenceType.Daily

                        'Daily Recurring Event
                        If intBookingID = 0 AndAlso drw("End") <> drw("PatternEndDate") Then
                            ' A daily rule is written only when intBookingID is 0 and the event
                            ' row's End differs from PatternEndDate. Otherwise the daily case
                            ' produces a single event.
                            icsFile.WriteLine("RRULE:FREQ=DAILY;UNTIL=" & OutlookDate(CType(drw("PatternEndDate"), DateTime), True) & ";INTERVAL=" & drw("Interval") & ";WKST=SU")
                        End If

                    Case Appointment.RecurrenceType.Weekly

                        'Weekly Recurring Event

                        Dim strDayOfWeek As String = String.Empty

                        ' Each Weekday value is a single bit flag, from 1 for Sunday doubling up
                        ' to 64 for Saturday. Any other value, including a combined mask such as
                        ' 3, adds nothing; rows holding 2 and 8 build MO,WE, here.
                        For Each drwWeekly As DataRow In dtbWeekDays.Rows
                            Select Case CInt(drwWeekly("Weekday"))
                                Case 1
                                    strDayOfWeek += "SU" & ","
                                Case 2
                                    strDayOfWeek += "MO" & ","
                                Case 4
                                    strDayOfWeek += "TU" & ","
                                Case 8
                                    strDayOfWeek += "WE" & ","
                                Case 16
                                    strDayOfWeek += "TH" & ","
                                Case 32
                                    strDayOfWeek += "FR" & ","
                                Case 64
                                    strDayOfWeek += "SA" & ","
                            End Select
                        Next

                        ' The trailing comma is cut, so MO,WE, becomes MO,WE. With no matching
                        ' rows, the weekly rule is written with an empty BYDAY.
                        If strDayOfWeek.Length > 0 Then
                            strDayOfWeek = Mid(strDayOfWeek, 1, strDayOfWeek.Length - 1)
                        End If

                        icsFile.WriteLine("RRULE:FREQ=WEEKLY;UNTIL=" & OutlookDate(CType(drw("PatternEndDate"), DateTime), True) & ";INTERVAL=" & drw("Interval") & ";BYDAY=" & strDayOfWeek & ";WKST=SU")

                    ' The monthly rule repeats on the day number held in MonthDay, every Interval
                    ' months, until PatternEndDate.
                    Case Appointment.RecurrenceType.Monthly

                        'Monthly Recurring Event
                        icsFile.WriteLine("RRULE:FREQ=MONTHLY;UNTIL=" & OutlookDate(CType(drw("PatternEndDate"), DateTime), True) & ";INTERVAL=" & drw("Interval") & ";BYMONTHDAY=" & drw("MonthDay") & ";WKST=SU")

                    ' The yearly case writes a rule that picks one weekday by position. For
                    ' example, MonthWeekday 16 with NthWeeK 3 gives BYDAY=TH;BYSETPOS=3.
                    Case Appointment.RecurrenceType.Yearly

                        'Yearly Recurring Event
                        Dim strWeek As String = String.Empty
                        Dim NthWeek As String = String.Empty

                        ' MonthWeekday uses the same bit flags as the weekly rows, and an
                        ' unmatched value leaves BYDAY empty.
                        Select Case CInt(drw("MonthWeekday"))
                            Case 1
                                strWeek = "SU"
                            Case 2
                                strWeek = "MO"
                            Case 4
                                strWeek = "TU"
                            Case 8
                                strWeek = "WE"
                            Case 16
                                strWeek = "TH"
                            Case 32
                                strWeek = "FR"
                            Case 64
                                strWeek = "SA"
                        End Select

                        ' An NthWeeK of 5 becomes -1, meaning the last matching weekday. NthWeek
                        ' is a String, so the number is written as text.
                        If drw("NthWeeK") = 5 Then
                            NthWeek = -1
                        Else
                            NthWeek = drw("NthWeeK")
                        End If

                        icsFile.WriteLine("RRULE:FREQ=MONTHLY;UNTIL=" & OutlookDate(CType(drw("PatternEndDate"), DateTime), True) & ";INTERVAL=" & drw("Interval") & ";BYDAY=" & strWeek & ";BYSETPOS=" & NthWeek & ";WKST=SU")

                End Select

                'Excptions for the Appointment
                For Each drwException As DataRow In dtbException.Rows
                    ' Each exception date is appended followed by a comma, so two dates build
                    ' first,second, before the trim below.
                    strExceptionDates += OutlookDate(CType(drwException("Exception"), DateTime)) & ","
                Next

                'Remove last comma
                If dtbException.Rows.Count > 0 Then
                    ' The EXDATE line is written only when at least one exception exists, once the
                    ' trailing comma has been removed.
                    strExceptionDates = Mid(strExceptionDates, 1, strExceptionDates.Length - 1)
                    icsFile.WriteLine("EXDATE:" & strExceptionDates)
                End If

                ' LOCATION and SUMMARY take the row's Location and EventName exactly as stored.
                icsFile.WriteLine("LOCATION:" & drw("Location"))
                icsFile.WriteLine("TRANSP:OPAQUE")
                icsFile.WriteLine("SEQUENCE:0")
                ' A new GUID on each call gives every generated file a distinct UID, while
                ' SEQUENCE stays fixed at 0.
                icsFile.WriteLine("UID:" & Guid.NewGuid().ToString().ToLower())
                ' DTSTAMP comes from GetNowOffSet, passed through OutlookDate with True, the same
                ' form used for the UNTIL values.
                icsFile.WriteLine("DTSTAMP:" & OutlookDate(GetNowOffSet(), True))
                icsFile.WriteLine("SUMMARY:" & drw("EventName"))
                icsFile.WriteLine("PRIORITY:5")
                icsFile.WriteLine("X-MICROSOFT-CDO-IMPORTANCE:1")
                icsFile.WriteLine("CLASS:PUBLIC")
                icsFile.WriteLine("END:VEVENT")

                icsFile.WriteLine("END:VCALENDAR")

                ' The file is only complete on disk once End Using closes the writer.
                End Using

                ' The disposal and the True result run only after the writer has closed, so an
                ' exception before this point leaves the function's default False.
                dtsDates.Dispose()
                dtbMinStartMaxEnd.Dispose()
                dtbStartEnd.Dispose()
                dtbWeekDays.Dispose()
                dtbException.Dispose()

                ' Returning True is the only success signal. Every other exit, including an empty
                ' event result set, returns False.
                CreateICSFile = True

            End If

        Catch ex As Exception

            ' ErrorHandler receives every exception raised above, including the two pattern-check
            ' exceptions, and the method then returns False.
            ErrorHandler(ex)

        End Try

    End Function

#End Region

#End Region

End Class
