' Prepares a week-long booking grid when the report starts. It fills the company and product
' captions, writes a date and a weekday name over seven day columns that begin at dteStartDate,
' and labels twenty-four hour columns that begin intStartHour hours later, in 24-hour or 12-hour
' style according to the current user's setting. It also collects the 97 quarter-hour tick labels
' into glinTicks in time order and stores each tick's formatted date and time in its Tag. SetTicks
' and SetBookings are called only after all of these captions, Tags and list entries are in place.
' An exception at any step goes to the shared error handler, and the steps after it are skipped.
Imports TELLERA.Common
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.Functions
Imports TELLERA.Common.Objects
Imports TELLERA.Reservations.Objects

Partial Public Class rptAcademicBook
    Inherits DataDynamics.ActiveReports.ActiveReport


    ''' <summary>
    ''' Runs as the report begins. dteStartDate and intStartHour must already hold their values at
    ''' this point, because every caption and Tag below is derived from them.
    ''' </summary>
    Private Sub rptAcademicBook_ReportStart(sender As Object, e As System.EventArgs) Handles Me.ReportStart
        ' One Try wraps every step. If a step fails part-way, for example one of the date formats,
        ' the later labels keep their designer values and SetTicks and SetBookings are not
        ' reached.
        Try

            ' Header captions come from global settings and the data access component, not from
            ' report data, and they are set only once here.
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblTELLERA.Text = DataAccessComponent.TELLERAProduct

            ' Each day column shows dteStartDate plus the column number minus one day, in the
            ' user's short date format. If the start is a Monday, lblDay1 shows that Monday and
            ' lblDay7 shows the following Sunday.
            lblDay1.Text = Format(dteStartDate, Globals.Variables.TELLERAUser.FormatDateShort)
            lblDay2.Text = Format(dteStartDate.AddDays(1), Globals.Variables.TELLERAUser.FormatDateShort)
            lblDay3.Text = Format(dteStartDate.AddDays(2), Globals.Variables.TELLERAUser.FormatDateShort)
            lblDay4.Text = Format(dteStartDate.AddDays(3), Globals.Variables.TELLERAUser.FormatDateShort)
            lblDay5.Text = Format(dteStartDate.AddDays(4), Globals.Variables.TELLERAUser.FormatDateShort)
            lblDay6.Text = Format(dteStartDate.AddDays(5), Globals.Variables.TELLERAUser.FormatDateShort)
            lblDay7.Text = Format(dteStartDate.AddDays(6), Globals.Variables.TELLERAUser.FormatDateShort)

            ' The "dddd" pattern gives the full weekday name from the current culture, so this row
            ' does not depend on the user's short date format.
            lblDayName1.Text = Format(dteStartDate, "dddd")
            lblDayName2.Text = Format(dteStartDate.AddDays(1), "dddd")
            lblDayName3.Text = Format(dteStartDate.AddDays(2), "dddd")
            lblDayName4.Text = Format(dteStartDate.AddDays(3), "dddd")
            lblDayName5.Text = Format(dteStartDate.AddDays(4), "dddd")
            lblDayName6.Text = Format(dteStartDate.AddDays(5), "dddd")
            lblDayName7.Text = Format(dteStartDate.AddDays(6), "dddd")

            ' Ticks are added strictly in time order. Counting from lblTick0, a label's position
            ' equals the number of quarter hours past the start hour: 0 is lblTick0, 4 is lblTick1
            ' and 96 is lblTick24. That makes 97 entries, one more than the 96 quarter hours in a
            ' day, because both ends of the span get a tick. Inserting, dropping or reordering any
            ' Add here shifts every later position.
            glinTicks.Add(lblTick0)
            glinTicks.Add(lblTick015)
            glinTicks.Add(lblTick030)
            glinTicks.Add(lblTick045)
            glinTicks.Add(lblTick1)
            glinTicks.Add(lblTick115)
            glinTicks.Add(lblTick130)
            glinTicks.Add(lblTick145)
            glinTicks.Add(lblTick2)
            glinTicks.Add(lblTick215)
            glinTicks.Add(lblTick230)
            glinTicks.Add(lblTick245)
            glinTicks.Add(lblTick3)
            glinTicks.Add(lblTick315)
            glinTicks.Add(lblTick330)
            glinTicks.Add(lblTick345)
            glinTicks.Add(lblTick4)
            glinTicks.Add(lblTick415)
            glinTicks.Add(lblTick430)
            glinTicks.Add(lblTick445)
            glinTicks.Add(lblTick5)
            glinTicks.Add(lblTick515)
            glinTicks.Add(lblTick530)
            glinTicks.Add(lblTick545)
            glinTicks.Add(lblTick6)
            glinTicks.Add(lblTick615)
            glinTicks.Add(lblTick630)
            glinTicks.Add(lblTick645)
            glinTicks.Add(lblTick7)
            glinTicks.Add(lblTick715)
            glinTicks.Add(lblTick730)
            glinTicks.Add(lblTick745)
            glinTicks.Add(lblTick8)
            glinTicks.Add(lblTick815)
            glinTicks.Add(lblTick830)
            glinTicks.Add(lblTick845)
            glinTicks.Add(lblTick9)
            glinTicks.Add(lblTick915)
            glinTicks.Add(lblTick930)
            glinTicks.Add(lblTick945)
            glinTicks.Add(lblTick10)
            glinTicks.Add(lblTick1015)
            glinTicks.Add(lblTick1030)
            glinTicks.Add(lblTick1045)
            glinTicks.Add(lblTick11)
            glinTicks.Add(lblTick1115)
            glinTicks.Add(lblTick1130)
            glinTicks.Add(lblTick1145)
            glinTicks.Add(lblTick12)
            glinTicks.Add(lblTick1215)
            glinTicks.Add(lblTick1230)
            glinTicks.Add(lblTick1245)
            glinTicks.Add(lblTick13)
            glinTicks.Add(lblTick1315)
            glinTicks.Add(lblTick1330)
            glinTicks.Add(lblTick1345)
            glinTicks.Add(lblTick14)
            glinTicks.Add(lblTick1415)
            glinTicks.Add(lblTick1430)
            glinTicks.Add(lblTick1445)
            glinTicks.Add(lblTick15)
            glinTicks.Add(lblTick1515)
            glinTicks.Add(lblTick1530)
            glinTicks.Add(lblTick1545)
            glinTicks.Add(lblTick16)
            glinTicks.Add(lblTick1615)
            glinTicks.Add(lblTick1630)
            glinTicks.Add(lblTick1645)
            glinTicks.Add(lblTick17)
            glinTicks.Add(lblTick1715)
            glinTicks.Add(lblTick1730)
            glinTicks.Add(lblTick1745)
            glinTicks.Add(lblTick18)
            glinTicks.Add(lblTick1815)
            glinTicks.Add(lblTick1830)
            glinTicks.Add(lblTick1845)
            glinTicks.Add(lblTick19)
            glinTicks.Add(lblTick1915)
            glinTicks.Add(lblTick1930)
            glinTicks.Add(lblTick1945)
            glinTicks.Add(lblTick20)
            glinTicks.Add(lblTick2015)
            glinTicks.Add(lblTick2030)
            glinTicks.Add(lblTick2045)
            glinTicks.Add(lblTick21)
            glinTicks.Add(lblTick2115)
            glinTicks.Add(lblTick2130)
            glinTicks.Add(lblTick2145)
            glinTicks.Add(lblTick22)
            glinTicks.Add(lblTick2215)
            glinTicks.Add(lblTick2230)
            glinTicks.Add(lblTick2245)
            glinTicks.Add(lblTick23)
            glinTicks.Add(lblTick2315)
            glinTicks.Add(lblTick2330)
            glinTicks.Add(lblTick2345)
            ' lblTick24 closes the span at the same clock time as lblTick0, one day later.
            glinTicks.Add(lblTick24)

            ' dte is reused below for the tick tags, from dteStartDate.
            Dim dte As DateTime
            ' str is assigned the integer results of Hour, which are converted to text on
            ' assignment.
            Dim str As String
            ' Starts as Nothing. The Select Case below has a branch for every value from 0 to 23,
            ' so lbl is assigned before its Text is set on each pass.
            Dim lbl As DataDynamics.ActiveReports.Label = Nothing

            For intLabel As Integer = 0 To 23
                ' dte is dteStartDate advanced by intStartHour + intLabel hours, and Hour reads
                ' its clock hour, which wraps past midnight. With a midnight start date and
                ' intStartHour = 7, intLabel 16 gives hour 23 and intLabel 17 gives hour 0.
                dte = dteStartDate.AddHours(intLabel + intStartHour)

                ' Covers hours 13 to 23. In 24-hour style the hour is shown as is; otherwise
                ' twelve is subtracted with no suffix, so hour 15 shows as "15" or "3".
                If Hour(dte) > 12 Then
                    If Globals.Variables.TELLERAUser.MilitaryTime Then
                        str = Hour(dte)
                    Else
                        str = Hour(dte) - 12
                    End If
                ElseIf Hour(dte) = 0 Then
                    ' Hour gives 0 at midnight, so 24-hour users see "0" and 12-hour users get the
                    ' explicit text "12a".
                    If Globals.Variables.TELLERAUser.MilitaryTime Then
                        str = "0"
                    Else
                        str = "12a"
                    End If
                ElseIf Hour(dte) = 12 Then
                    ' In 12-hour style noon is shown as "12p", which keeps it distinct from
                    ' midnight's "12a". 24-hour users see "12".
                    If Globals.Variables.TELLERAUser.MilitaryTime Then
                        str = "12"
                    Else
                        str = "12p"
                    End If
                Else
                    ' Hours 1 to 11 read the same in both styles, so the number is used unchanged
                    ' with no suffix.
                    str = Hour(dte)
                End If

                ' Maps the loop position to its designer label, from lblHour0 for the start hour
                ' up to lblHour23.
                Select Case intLabel
                    Case 0
                        lbl = lblHour0
                    Case 1
                        lbl = lblHour1
                    Case 2
                        lbl = lblHour2
                    Case 3
                        lbl = lblHour3
                    Case 4
                        lbl = lblHour4
                    Case 5
                        lbl = lblHour5
                    Case 6
                        lbl = lblHour6
                    Case 7
                        lbl = lblHour7
                    Case 8
                        lbl = lblHour8
                    Case 9
                        lbl = lblHour9
                    Case 10
                        lbl = lblHour10
                    Case 11
                        lbl = lblHour11
                    Case 12
                        lbl = lblHour12
                    Case 13
                        lbl = lblHour13
                    Case 14
                        lbl = lblHour14
                    Case 15
                        lbl = lblHour15
                    Case 16
                        lbl = lblHour16
                    Case 17
                        lbl = lblHour17
                    Case 18
                        lbl = lblHour18
                    Case 19
                        lbl = lblHour19
                    Case 20
                        lbl = lblHour20
                    Case 21
                        lbl = lblHour21
                    Case 22
                        lbl = lblHour22
                    Case 23
                        lbl = lblHour23
                End Select

                lbl.Text = str

            Next
            ' The closing label falls 24 hours after the first, which is the same clock hour, so
            ' its text is copied instead of recomputed. With a start hour of 7, both labels read
            ' "7".
            lblHour24.Text = lblHour0.Text


            ' From here dte stays at dteStartDate and each Tag adds its own offset, so no Tag
            ' depends on the one before it.
            dte = dteStartDate
            ' Each Tag holds a full date and time in the user's short date-time format: lblTickHmm
            ' is the start date plus intStartHour + H hours plus mm minutes. With a midnight start
            ' date and intStartHour 7, lblTick0 stands for 07:00 on the start date, lblTick1730
            ' for 00:30 the next day, and lblTick24 for 07:00 the next day.
            lblTick0.Tag = Format(dte.AddHours(intStartHour), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick015.Tag = Format(dte.AddHours(intStartHour).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick030.Tag = Format(dte.AddHours(intStartHour).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick045.Tag = Format(dte.AddHours(intStartHour).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            ' Whole-hour ticks add the hour offset to intStartHour directly. The three quarter
            ' ticks after each one add 15, 30 or 45 minutes to that same hour.
            lblTick1.Tag = Format(dte.AddHours(intStartHour + 1), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick115.Tag = Format(dte.AddHours(intStartHour + 1).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick130.Tag = Format(dte.AddHours(intStartHour + 1).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick145.Tag = Format(dte.AddHours(intStartHour + 1).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2.Tag = Format(dte.AddHours(intStartHour + 2), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick215.Tag = Format(dte.AddHours(intStartHour + 2).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick230.Tag = Format(dte.AddHours(intStartHour + 2).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick245.Tag = Format(dte.AddHours(intStartHour + 2).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick3.Tag = Format(dte.AddHours(intStartHour + 3), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick315.Tag = Format(dte.AddHours(intStartHour + 3).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick330.Tag = Format(dte.AddHours(intStartHour + 3).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick345.Tag = Format(dte.AddHours(intStartHour + 3).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick4.Tag = Format(dte.AddHours(intStartHour + 4), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick415.Tag = Format(dte.AddHours(intStartHour + 4).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick430.Tag = Format(dte.AddHours(intStartHour + 4).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick445.Tag = Format(dte.AddHours(intStartHour + 4).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick5.Tag = Format(dte.AddHours(intStartHour + 5), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick515.Tag = Format(dte.AddHours(intStartHour + 5).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick530.Tag = Format(dte.AddHours(intStartHour + 5).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick545.Tag = Format(dte.AddHours(intStartHour + 5).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick6.Tag = Format(dte.AddHours(intStartHour + 6), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick615.Tag = Format(dte.AddHours(intStartHour + 6).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick630.Tag = Format(dte.AddHours(intStartHour + 6).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick645.Tag = Format(dte.AddHours(intStartHour + 6).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick7.Tag = Format(dte.AddHours(intStartHour + 7), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick715.Tag = Format(dte.AddHours(intStartHour + 7).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick730.Tag = Format(dte.AddHours(intStartHour + 7).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick745.Tag = Format(dte.AddHours(intStartHour + 7).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick8.Tag = Format(dte.AddHours(intStartHour + 8), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick815.Tag = Format(dte.AddHours(intStartHour + 8).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick830.Tag = Format(dte.AddHours(intStartHour + 8).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick845.Tag = Format(dte.AddHours(intStartHour + 8).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick9.Tag = Format(dte.AddHours(intStartHour + 9), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick915.Tag = Format(dte.AddHours(intStartHour + 9).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick930.Tag = Format(dte.AddHours(intStartHour + 9).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick945.Tag = Format(dte.AddHours(intStartHour + 9).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick10.Tag = Format(dte.AddHours(intStartHour + 10), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1015.Tag = Format(dte.AddHours(intStartHour + 10).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1030.Tag = Format(dte.AddHours(intStartHour + 10).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1045.Tag = Format(dte.AddHours(intStartHour + 10).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick11.Tag = Format(dte.AddHours(intStartHour + 11), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1115.Tag = Format(dte.AddHours(intStartHour + 11).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1130.Tag = Format(dte.AddHours(intStartHour + 11).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1145.Tag = Format(dte.AddHours(intStartHour + 11).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            ' The second half of the span follows the same pattern. For a midnight start date, the
            ' date part of these Tags moves to the next day once intStartHour plus the offset
            ' reaches 24.
            lblTick12.Tag = Format(dte.AddHours(intStartHour + 12), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1215.Tag = Format(dte.AddHours(intStartHour + 12).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1230.Tag = Format(dte.AddHours(intStartHour + 12).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1245.Tag = Format(dte.AddHours(intStartHour + 12).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick13.Tag = Format(dte.AddHours(intStartHour + 13), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1315.Tag = Format(dte.AddHours(intStartHour + 13).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1330.Tag = Format(dte.AddHours(intStartHour + 13).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1345.Tag = Format(dte.AddHours(intStartHour + 13).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick14.Tag = Format(dte.AddHours(intStartHour + 14), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1415.Tag = Format(dte.AddHours(intStartHour + 14).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1430.Tag = Format(dte.AddHours(intStartHour + 14).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1445.Tag = Format(dte.AddHours(intStartHour + 14).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick15.Tag = Format(dte.AddHours(intStartHour + 15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1515.Tag = Format(dte.AddHours(intStartHour + 15).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1530.Tag = Format(dte.AddHours(intStartHour + 15).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1545.Tag = Format(dte.AddHours(intStartHour + 15).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick16.Tag = Format(dte.AddHours(intStartHour + 16), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1615.Tag = Format(dte.AddHours(intStartHour + 16).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1630.Tag = Format(dte.AddHours(intStartHour + 16).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1645.Tag = Format(dte.AddHours(intStartHour + 16).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick17.Tag = Format(dte.AddHours(intStartHour + 17), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1715.Tag = Format(dte.AddHours(intStartHour + 17).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1730.Tag = Format(dte.AddHours(intStartHour + 17).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1745.Tag = Format(dte.AddHours(intStartHour + 17).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick18.Tag = Format(dte.AddHours(intStartHour + 18), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1815.Tag = Format(dte.AddHours(intStartHour + 18).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1830.Tag = Format(dte.AddHours(intStartHour + 18).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1845.Tag = Format(dte.AddHours(intStartHour + 18).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick19.Tag = Format(dte.AddHours(intStartHour + 19), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1915.Tag = Format(dte.AddHours(intStartHour + 19).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1930.Tag = Format(dte.AddHours(intStartHour + 19).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick1945.Tag = Format(dte.AddHours(intStartHour + 19).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick20.Tag = Format(dte.AddHours(intStartHour + 20), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2015.Tag = Format(dte.AddHours(intStartHour + 20).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2030.Tag = Format(dte.AddHours(intStartHour + 20).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2045.Tag = Format(dte.AddHours(intStartHour + 20).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick21.Tag = Format(dte.AddHours(intStartHour + 21), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2115.Tag = Format(dte.AddHours(intStartHour + 21).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2130.Tag = Format(dte.AddHours(intStartHour + 21).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2145.Tag = Format(dte.AddHours(intStartHour + 21).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick22.Tag = Format(dte.AddHours(intStartHour + 22), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2215.Tag = Format(dte.AddHours(intStartHour + 22).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2230.Tag = Format(dte.AddHours(intStartHour + 22).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2245.Tag = Format(dte.AddHours(intStartHour + 22).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick23.Tag = Format(dte.AddHours(intStartHour + 23), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2315.Tag = Format(dte.AddHours(intStartHour + 23).AddMinutes(15), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2330.Tag = Format(dte.AddHours(intStartHour + 23).AddMinutes(30), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            lblTick2345.Tag = Format(dte.AddHours(intStartHour + 23).AddMinutes(45), Globals.Variables.TELLERAUser.FormatDateTimeShort)
            ' The last Tag is exactly one day after lblTick0's moment, just as lblHour24 repeats
            ' lblHour0.
            lblTick24.Tag = Format(dte.AddHours(intStartHour + 24), Globals.Variables.TELLERAUser.FormatDateTimeShort)

            ' Called only after the day and hour captions are written and every tick is in
            ' glinTicks with its Tag, so all of these are in place when it runs.
            SetTicks()
            ' Runs last inside the Try. If SetTicks throws, SetBookings is never called.
            SetBookings()


        Catch ex As Exception
            ' The exception goes to the shared handler instead of leaving this event directly.
            ' Labels filled before the failure keep the values they were given.
            Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub


End Class
