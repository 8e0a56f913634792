' Gives each hour gridline of a seven-day booking grid a text timestamp in its Tag, recomputed
' from the dteStartDate field whenever the report engine formats the ghBookingDate group header.
' The control for day N, hour H always receives dteStartDate plus N − 1 days plus H hours,
' rendered through VB's Format with the current TELLERAUser's FormatDateTimeShort string, and one
' closing control marks the instant exactly a week after the start. The method reads dteStartDate
' and the user settings and writes nothing but Tag values, so dteStartDate has to hold the
' intended start before the header formats, or the tags describe a different week. Failures go to
' Functions.ErrorHandler instead of escaping the Format event.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Imports TELLERA.Common.Globals

Partial Public Class rptBookWeekly
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Runs every time the ghBookingDate group header is formatted, which can happen more than once
    ''' per report. Every tag is rebuilt from dteStartDate alone, so repeated runs give the same
    ''' text as long as dteStartDate and the user's short format stay the same.
    ''' </summary>
    Private Sub ghBookingDate_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBookingDate.Format
        ' One try block covers every assignment. A single failing date therefore stops all the
        ' assignments after it, not just its own.
        Try

            ' Hour 0 of day one is dteStartDate itself with no offset, so whatever minutes and
            ' seconds the start carries are carried into every tag below. A 09:15 start puts every
            ' line at quarter past the hour, though whether the minutes show in the text depends
            ' on FormatDateTimeShort.
            linDayOneHour0.Tag = Format(dteStartDate, Variables.TELLERAUser.FormatDateTimeShort)
            ' The number in each control name is the count of hours added, not a clock hour. A
            ' Tuesday 06:00 start makes linDayOneHour1 Tuesday 07:00, and the names match
            ' wall-clock hours only when dteStartDate falls on midnight.
            linDayOneHour1.Tag = Format(dteStartDate.AddHours(1), Variables.TELLERAUser.FormatDateTimeShort)
            ' Format returns a String, so each Tag ends up holding text rather than a Date.
            ' Anything that reads a Tag back and wants a date would have to parse that text using
            ' the same format string.
            linDayOneHour2.Tag = Format(dteStartDate.AddHours(2), Variables.TELLERAUser.FormatDateTimeShort)
            ' Each line reads Variables.TELLERAUser.FormatDateTimeShort on its own. Switching the
            ' grid to another format therefore means changing every assignment, and a line left on
            ' the old format would render unlike its neighbours.
            linDayOneHour3.Tag = Format(dteStartDate.AddHours(3), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour4.Tag = Format(dteStartDate.AddHours(4), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour5.Tag = Format(dteStartDate.AddHours(5), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour6.Tag = Format(dteStartDate.AddHours(6), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour7.Tag = Format(dteStartDate.AddHours(7), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour8.Tag = Format(dteStartDate.AddHours(8), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour9.Tag = Format(dteStartDate.AddHours(9), Variables.TELLERAUser.FormatDateTimeShort)
            ' If FormatDateTimeShort shows no hour, neighbouring tags within one day format to the
            ' same text even though their values differ by an hour. Distinct text per line depends
            ' on the format including the time.
            linDayOneHour10.Tag = Format(dteStartDate.AddHours(10), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour11.Tag = Format(dteStartDate.AddHours(11), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour12.Tag = Format(dteStartDate.AddHours(12), Variables.TELLERAUser.FormatDateTimeShort)
            ' Offsets are whole hours, so a start that is not on the hour keeps that fraction on
            ' every line. A 23:30 start gives linDayOneHour13 12:30 the next day.
            linDayOneHour13.Tag = Format(dteStartDate.AddHours(13), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour14.Tag = Format(dteStartDate.AddHours(14), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour15.Tag = Format(dteStartDate.AddHours(15), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour16.Tag = Format(dteStartDate.AddHours(16), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour17.Tag = Format(dteStartDate.AddHours(17), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour18.Tag = Format(dteStartDate.AddHours(18), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour19.Tag = Format(dteStartDate.AddHours(19), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour20.Tag = Format(dteStartDate.AddHours(20), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour21.Tag = Format(dteStartDate.AddHours(21), Variables.TELLERAUser.FormatDateTimeShort)
            linDayOneHour22.Tag = Format(dteStartDate.AddHours(22), Variables.TELLERAUser.FormatDateTimeShort)
            ' linDayOneHour23 is 23 hours in. With a Tuesday 06:00 start it is Wednesday 05:00, so
            ' "day one" is the first 24-hour block from the start, not a calendar day, and a block
            ' can span two dates.
            linDayOneHour23.Tag = Format(dteStartDate.AddHours(23), Variables.TELLERAUser.FormatDateTimeShort)


            ' From day two on, each tag is dteStartDate plus (day − 1) days plus the hour.
            ' DateTime arithmetic adds a fixed number of ticks with no time-zone or
            ' daylight-saving shift. AddDays(1) here therefore equals AddHours(24), and
            ' neighbouring tags are always exactly one clock hour apart, even across a
            ' daylight-saving change.
            linDayTwoHour0.Tag = Format(dteStartDate.AddDays(1), Variables.TELLERAUser.FormatDateTimeShort)
            ' AddDays and AddHours each return a new value and leave dteStartDate unchanged. Every
            ' line below therefore starts again from the same base, and offsets never accumulate
            ' from line to line.
            linDayTwoHour1.Tag = Format(dteStartDate.AddDays(1).AddHours(1), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour2.Tag = Format(dteStartDate.AddDays(1).AddHours(2), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour3.Tag = Format(dteStartDate.AddDays(1).AddHours(3), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour4.Tag = Format(dteStartDate.AddDays(1).AddHours(4), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour5.Tag = Format(dteStartDate.AddDays(1).AddHours(5), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour6.Tag = Format(dteStartDate.AddDays(1).AddHours(6), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour7.Tag = Format(dteStartDate.AddDays(1).AddHours(7), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour8.Tag = Format(dteStartDate.AddDays(1).AddHours(8), Variables.TELLERAUser.FormatDateTimeShort)
            ' linDayTwoHour9 is 24 + 9 = 33 hours in, so a Sunday 12:00 start gives Monday 21:00.
            linDayTwoHour9.Tag = Format(dteStartDate.AddDays(1).AddHours(9), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour10.Tag = Format(dteStartDate.AddDays(1).AddHours(10), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour11.Tag = Format(dteStartDate.AddDays(1).AddHours(11), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour12.Tag = Format(dteStartDate.AddDays(1).AddHours(12), Variables.TELLERAUser.FormatDateTimeShort)
            ' linDayTwoHour13 is 37 hours in. The additions need no special handling at month or
            ' year ends, so a start late on a month's last day simply rolls into the next month.
            linDayTwoHour13.Tag = Format(dteStartDate.AddDays(1).AddHours(13), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour14.Tag = Format(dteStartDate.AddDays(1).AddHours(14), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour15.Tag = Format(dteStartDate.AddDays(1).AddHours(15), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour16.Tag = Format(dteStartDate.AddDays(1).AddHours(16), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour17.Tag = Format(dteStartDate.AddDays(1).AddHours(17), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour18.Tag = Format(dteStartDate.AddDays(1).AddHours(18), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour19.Tag = Format(dteStartDate.AddDays(1).AddHours(19), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour20.Tag = Format(dteStartDate.AddDays(1).AddHours(20), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour21.Tag = Format(dteStartDate.AddDays(1).AddHours(21), Variables.TELLERAUser.FormatDateTimeShort)
            linDayTwoHour22.Tag = Format(dteStartDate.AddDays(1).AddHours(22), Variables.TELLERAUser.FormatDateTimeShort)
            ' linDayTwoHour23 sits at 47 hours, exactly one hour before linDayThreeHour0 at 48.
            ' Consecutive day blocks therefore meet with neither a gap nor an overlap.
            linDayTwoHour23.Tag = Format(dteStartDate.AddDays(1).AddHours(23), Variables.TELLERAUser.FormatDateTimeShort)

            ' Day three starts 48 hours after dteStartDate. linDayThreeHour14 is 2 × 24 + 14 = 62
            ' hours after it, so a Monday 00:00 start gives Wednesday 14:00.
            linDayThreeHour0.Tag = Format(dteStartDate.AddDays(2), Variables.TELLERAUser.FormatDateTimeShort)
            ' Chaining adds 2 days and then 1 hour, 49 hours in total. Calling the two methods in
            ' the other order would reach the same instant.
            linDayThreeHour1.Tag = Format(dteStartDate.AddDays(2).AddHours(1), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour2.Tag = Format(dteStartDate.AddDays(2).AddHours(2), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour3.Tag = Format(dteStartDate.AddDays(2).AddHours(3), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour4.Tag = Format(dteStartDate.AddDays(2).AddHours(4), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour5.Tag = Format(dteStartDate.AddDays(2).AddHours(5), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour6.Tag = Format(dteStartDate.AddDays(2).AddHours(6), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour7.Tag = Format(dteStartDate.AddDays(2).AddHours(7), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour8.Tag = Format(dteStartDate.AddDays(2).AddHours(8), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour9.Tag = Format(dteStartDate.AddDays(2).AddHours(9), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour10.Tag = Format(dteStartDate.AddDays(2).AddHours(10), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour11.Tag = Format(dteStartDate.AddDays(2).AddHours(11), Variables.TELLERAUser.FormatDateTimeShort)
            ' Hour 12 of each block is its midpoint, here 48 + 12 = 60 hours in. A Monday 18:00
            ' start gives Thursday 06:00.
            linDayThreeHour12.Tag = Format(dteStartDate.AddDays(2).AddHours(12), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour13.Tag = Format(dteStartDate.AddDays(2).AddHours(13), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour14.Tag = Format(dteStartDate.AddDays(2).AddHours(14), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour15.Tag = Format(dteStartDate.AddDays(2).AddHours(15), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour16.Tag = Format(dteStartDate.AddDays(2).AddHours(16), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour17.Tag = Format(dteStartDate.AddDays(2).AddHours(17), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour18.Tag = Format(dteStartDate.AddDays(2).AddHours(18), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour19.Tag = Format(dteStartDate.AddDays(2).AddHours(19), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour20.Tag = Format(dteStartDate.AddDays(2).AddHours(20), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour21.Tag = Format(dteStartDate.AddDays(2).AddHours(21), Variables.TELLERAUser.FormatDateTimeShort)
            linDayThreeHour22.Tag = Format(dteStartDate.AddDays(2).AddHours(22), Variables.TELLERAUser.FormatDateTimeShort)
            ' linDayThreeHour23 at 71 hours closes day three. Day four's hour 0 follows at 72.
            linDayThreeHour23.Tag = Format(dteStartDate.AddDays(2).AddHours(23), Variables.TELLERAUser.FormatDateTimeShort)

            ' Day four covers offsets 72 to 95 hours after dteStartDate. For example,
            ' linDayFourHour10 is 3 × 24 + 10 = 82 hours in.
            linDayFourHour0.Tag = Format(dteStartDate.AddDays(3), Variables.TELLERAUser.FormatDateTimeShort)
            ' 3 days plus 1 hour is 73 hours. With a Friday 00:00 start, day four's lines already
            ' fall in the following week, and this one is Monday 01:00.
            linDayFourHour1.Tag = Format(dteStartDate.AddDays(3).AddHours(1), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour2.Tag = Format(dteStartDate.AddDays(3).AddHours(2), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour3.Tag = Format(dteStartDate.AddDays(3).AddHours(3), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour4.Tag = Format(dteStartDate.AddDays(3).AddHours(4), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour5.Tag = Format(dteStartDate.AddDays(3).AddHours(5), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour6.Tag = Format(dteStartDate.AddDays(3).AddHours(6), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour7.Tag = Format(dteStartDate.AddDays(3).AddHours(7), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour8.Tag = Format(dteStartDate.AddDays(3).AddHours(8), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour9.Tag = Format(dteStartDate.AddDays(3).AddHours(9), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour10.Tag = Format(dteStartDate.AddDays(3).AddHours(10), Variables.TELLERAUser.FormatDateTimeShort)
            ' At 83 hours, linDayFourHour11 with a Saturday 01:00 start is Tuesday 12:00.
            linDayFourHour11.Tag = Format(dteStartDate.AddDays(3).AddHours(11), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour12.Tag = Format(dteStartDate.AddDays(3).AddHours(12), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour13.Tag = Format(dteStartDate.AddDays(3).AddHours(13), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour14.Tag = Format(dteStartDate.AddDays(3).AddHours(14), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour15.Tag = Format(dteStartDate.AddDays(3).AddHours(15), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour16.Tag = Format(dteStartDate.AddDays(3).AddHours(16), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour17.Tag = Format(dteStartDate.AddDays(3).AddHours(17), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour18.Tag = Format(dteStartDate.AddDays(3).AddHours(18), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour19.Tag = Format(dteStartDate.AddDays(3).AddHours(19), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour20.Tag = Format(dteStartDate.AddDays(3).AddHours(20), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour21.Tag = Format(dteStartDate.AddDays(3).AddHours(21), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFourHour22.Tag = Format(dteStartDate.AddDays(3).AddHours(22), Variables.TELLERAUser.FormatDateTimeShort)
            ' linDayFourHour23 is 95 hours in, the last line before day five's 96-hour mark.
            linDayFourHour23.Tag = Format(dteStartDate.AddDays(3).AddHours(23), Variables.TELLERAUser.FormatDateTimeShort)

            ' Day five covers offsets 96 to 119 hours. With a Monday 00:00 start, linDayFiveHour0
            ' is Friday 00:00.
            linDayFiveHour0.Tag = Format(dteStartDate.AddDays(4), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour1.Tag = Format(dteStartDate.AddDays(4).AddHours(1), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour2.Tag = Format(dteStartDate.AddDays(4).AddHours(2), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour3.Tag = Format(dteStartDate.AddDays(4).AddHours(3), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour4.Tag = Format(dteStartDate.AddDays(4).AddHours(4), Variables.TELLERAUser.FormatDateTimeShort)
            ' This line is 4 × 24 + 5 = 101 hours in. With a start exactly 100 hours before
            ' DateTime.MaxValue, linDayFiveHour4 lands on MaxValue and still formats. This line is
            ' then the first to throw, so it and every later line keep their earlier tags.
            linDayFiveHour5.Tag = Format(dteStartDate.AddDays(4).AddHours(5), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour6.Tag = Format(dteStartDate.AddDays(4).AddHours(6), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour7.Tag = Format(dteStartDate.AddDays(4).AddHours(7), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour8.Tag = Format(dteStartDate.AddDays(4).AddHours(8), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour9.Tag = Format(dteStartDate.AddDays(4).AddHours(9), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour10.Tag = Format(dteStartDate.AddDays(4).AddHours(10), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour11.Tag = Format(dteStartDate.AddDays(4).AddHours(11), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour12.Tag = Format(dteStartDate.AddDays(4).AddHours(12), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour13.Tag = Format(dteStartDate.AddDays(4).AddHours(13), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour14.Tag = Format(dteStartDate.AddDays(4).AddHours(14), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour15.Tag = Format(dteStartDate.AddDays(4).AddHours(15), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour16.Tag = Format(dteStartDate.AddDays(4).AddHours(16), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour17.Tag = Format(dteStartDate.AddDays(4).AddHours(17), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour18.Tag = Format(dteStartDate.AddDays(4).AddHours(18), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour19.Tag = Format(dteStartDate.AddDays(4).AddHours(19), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour20.Tag = Format(dteStartDate.AddDays(4).AddHours(20), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour21.Tag = Format(dteStartDate.AddDays(4).AddHours(21), Variables.TELLERAUser.FormatDateTimeShort)
            linDayFiveHour22.Tag = Format(dteStartDate.AddDays(4).AddHours(22), Variables.TELLERAUser.FormatDateTimeShort)
            ' linDayFiveHour23 is 119 hours in, so a Monday 00:00 start gives Friday 23:00.
            linDayFiveHour23.Tag = Format(dteStartDate.AddDays(4).AddHours(23), Variables.TELLERAUser.FormatDateTimeShort)

            ' Day six covers offsets 120 to 143 hours. Its hour 0 line sits exactly 24 hours after
            ' linDayFiveHour0.
            linDaySixHour0.Tag = Format(dteStartDate.AddDays(5), Variables.TELLERAUser.FormatDateTimeShort)
            ' 5 days plus 1 hour is 121 hours. With a Wednesday 12:00 start, this is Monday 13:00.
            linDaySixHour1.Tag = Format(dteStartDate.AddDays(5).AddHours(1), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour2.Tag = Format(dteStartDate.AddDays(5).AddHours(2), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour3.Tag = Format(dteStartDate.AddDays(5).AddHours(3), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour4.Tag = Format(dteStartDate.AddDays(5).AddHours(4), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour5.Tag = Format(dteStartDate.AddDays(5).AddHours(5), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour6.Tag = Format(dteStartDate.AddDays(5).AddHours(6), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour7.Tag = Format(dteStartDate.AddDays(5).AddHours(7), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour8.Tag = Format(dteStartDate.AddDays(5).AddHours(8), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour9.Tag = Format(dteStartDate.AddDays(5).AddHours(9), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour10.Tag = Format(dteStartDate.AddDays(5).AddHours(10), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour11.Tag = Format(dteStartDate.AddDays(5).AddHours(11), Variables.TELLERAUser.FormatDateTimeShort)
            ' Day six hour 12 is 132 hours in, which is five and a half days. A Thursday 00:00
            ' start reaches Tuesday 12:00.
            linDaySixHour12.Tag = Format(dteStartDate.AddDays(5).AddHours(12), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour13.Tag = Format(dteStartDate.AddDays(5).AddHours(13), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour14.Tag = Format(dteStartDate.AddDays(5).AddHours(14), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour15.Tag = Format(dteStartDate.AddDays(5).AddHours(15), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour16.Tag = Format(dteStartDate.AddDays(5).AddHours(16), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour17.Tag = Format(dteStartDate.AddDays(5).AddHours(17), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour18.Tag = Format(dteStartDate.AddDays(5).AddHours(18), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour19.Tag = Format(dteStartDate.AddDays(5).AddHours(19), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour20.Tag = Format(dteStartDate.AddDays(5).AddHours(20), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour21.Tag = Format(dteStartDate.AddDays(5).AddHours(21), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySixHour22.Tag = Format(dteStartDate.AddDays(5).AddHours(22), Variables.TELLERAUser.FormatDateTimeShort)
            ' linDaySixHour23 at 143 hours is the last line of day six. Day seven's hour 0 follows
            ' at 144.
            linDaySixHour23.Tag = Format(dteStartDate.AddDays(5).AddHours(23), Variables.TELLERAUser.FormatDateTimeShort)

            ' Day seven covers offsets 144 to 167 hours and is the last full day. Its hour 23 line
            ' falls one hour before linDayEightHour0, which ends the grid.
            linDaySevenHour0.Tag = Format(dteStartDate.AddDays(6), Variables.TELLERAUser.FormatDateTimeShort)
            ' 6 days plus 1 hour is 145 hours. A Monday 00:00 start gives Sunday 01:00.
            linDaySevenHour1.Tag = Format(dteStartDate.AddDays(6).AddHours(1), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour2.Tag = Format(dteStartDate.AddDays(6).AddHours(2), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour3.Tag = Format(dteStartDate.AddDays(6).AddHours(3), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour4.Tag = Format(dteStartDate.AddDays(6).AddHours(4), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour5.Tag = Format(dteStartDate.AddDays(6).AddHours(5), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour6.Tag = Format(dteStartDate.AddDays(6).AddHours(6), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour7.Tag = Format(dteStartDate.AddDays(6).AddHours(7), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour8.Tag = Format(dteStartDate.AddDays(6).AddHours(8), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour9.Tag = Format(dteStartDate.AddDays(6).AddHours(9), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour10.Tag = Format(dteStartDate.AddDays(6).AddHours(10), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour11.Tag = Format(dteStartDate.AddDays(6).AddHours(11), Variables.TELLERAUser.FormatDateTimeShort)
            ' At 6 × 24 + 12 = 156 hours, this line is 12 hours short of the closing line at 168.
            linDaySevenHour12.Tag = Format(dteStartDate.AddDays(6).AddHours(12), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour13.Tag = Format(dteStartDate.AddDays(6).AddHours(13), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour14.Tag = Format(dteStartDate.AddDays(6).AddHours(14), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour15.Tag = Format(dteStartDate.AddDays(6).AddHours(15), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour16.Tag = Format(dteStartDate.AddDays(6).AddHours(16), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour17.Tag = Format(dteStartDate.AddDays(6).AddHours(17), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour18.Tag = Format(dteStartDate.AddDays(6).AddHours(18), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour19.Tag = Format(dteStartDate.AddDays(6).AddHours(19), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour20.Tag = Format(dteStartDate.AddDays(6).AddHours(20), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour21.Tag = Format(dteStartDate.AddDays(6).AddHours(21), Variables.TELLERAUser.FormatDateTimeShort)
            linDaySevenHour22.Tag = Format(dteStartDate.AddDays(6).AddHours(22), Variables.TELLERAUser.FormatDateTimeShort)
            ' linDaySevenHour23 is 6 × 24 + 23 = 167 hours in. With a Monday 00:00 start it is
            ' Sunday 23:00, and the closing line that follows lands on the next Monday 00:00.
            linDaySevenHour23.Tag = Format(dteStartDate.AddDays(6).AddHours(23), Variables.TELLERAUser.FormatDateTimeShort)


            ' This line closes the grid. It is 7 days, or 168 hours, after dteStartDate, so the
            ' grid holds 7 × 24 + 1 = 169 tagged lines. The last hour of day seven therefore has a
            ' line at both its start and its end. Only hour 0 of day eight is set; no other
            ' day-eight line gets a tag here.
            linDayEightHour0.Tag = Format(dteStartDate.AddDays(7), Variables.TELLERAUser.FormatDateTimeShort)


        Catch ex As Exception
            ' Any exception thrown above arrives here. That includes a date past DateTime.MaxValue
            ' from AddDays or AddHours, and a Nothing Variables.TELLERAUser. The assignments run
            ' top to bottom, so lines before the failing one already hold their new tags, while
            ' the rest keep whatever they held before this pass.
            Functions.ErrorHandler(ex)
        End Try
    End Sub


End Class
