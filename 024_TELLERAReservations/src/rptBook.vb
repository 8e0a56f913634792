''' <summary>
''' Prints a reservation book: each BookingDate row of the report's data gets a group header with a
''' 24-hour timeline of 97 tick lines at 15-minute steps, and a detail band whose subreport draws
''' the rooms' bookings. Callers set everything through write-only properties before the run, since
''' ReportStart reads StartDate and StartHour to label the hours and gathers the tick lines into
''' alinTicks in time order. For each date, ghBookingDate_Format stamps each tick's Tag with its
''' date-time, then Detail_Format hands that list and the options to a new subreport. Each handler
''' catches its own exceptions and sends them to the shared error handler.
''' </summary>
Public Class rptBook

#Region " Class Level Declarations "

    ''' <summary>
    ''' Fixed title exposed through ReportName; nothing in the class changes it.
    ''' </summary>
    Private strReportName As String = "Reservation Book"

    ''' <summary>
    ''' Room rows, given whole as the DataSource of every subreport created in Detail_Format; this
    ''' report never reads them itself.
    ''' </summary>
    Private dvwRooms As DataView
    ''' <summary>
    ''' Booking rows, passed unchanged to each subreport; this report applies no date filter to
    ''' them.
    ''' </summary>
    Private dvwBookings As DataView
    ''' <summary>
    ''' Hour offset added to the start of the day. It shifts the hour labels in ReportStart and the
    ''' tick Tags in ghBookingDate_Format, and it is also forwarded to the subreport, so all three
    ''' agree on where the timeline begins. For example, 7 makes the first column 7:00 and the
    ''' closing tick 7:00 the next day.
    ''' </summary>
    Private intStartHour As Integer
    ''' <summary>
    ''' Used only in ReportStart to derive the hour labels. Only its clock hour after adding the
    ''' offsets matters, so any date whose time part is zero yields the same labels.
    ''' </summary>
    Private dteStartDate As Date

    ''' <summary>
    ''' These flags are only stored and forwarded to each subreport; this report does not use them
    ''' for its own layout.
    ''' </summary>
    Private blnRoomCode As Boolean
    Private blnBuildingCode As Boolean
    Private blnMultipleTimeZones As Boolean

    ''' <summary>
    ''' Holds the 97 timeline line controls in time order, with linHour1 first and linHour0 last. It
    ''' is filled in ReportStart and handed to every subreport, carrying whatever Tags the latest
    ''' date group header stamped on the lines.
    ''' </summary>
    Private alinTicks As New ArrayList
    ''' <summary>
    ''' Numeric zone id forwarded to subreports; the printed zone caption comes separately through
    ''' the TimeZone property.
    ''' </summary>
    Private intTimeZone As Integer
    ''' <summary>
    ''' Chooses which text the subreport shows for bookings; it is stored here and only forwarded.
    ''' </summary>
    Private intDisplayType As Common.Constants.BookDisplayText

#End Region

#Region " Public Properties "

    Public ReadOnly Property ReportName() As String
        Get
            Return strReportName
        End Get
    End Property

    ''' <summary>
    ''' Setters only: the stored values are consumed later by the format events, so they must be
    ''' assigned before the report runs.
    ''' </summary>
    Public WriteOnly Property Rooms() As DataView
        Set(ByVal Value As DataView)
            dvwRooms = Value
        End Set
    End Property

    Public WriteOnly Property Bookings() As DataView
        Set(ByVal Value As DataView)
            dvwBookings = Value
        End Set
    End Property

    Public WriteOnly Property StartHour() As Integer
        Set(ByVal Value As Integer)
            intStartHour = Value
        End Set
    End Property

    Public WriteOnly Property StartDate() As Date
        Set(ByVal Value As Date)
            dteStartDate = Value
        End Set
    End Property

    Public WriteOnly Property RoomCode() As Boolean
        Set(ByVal Value As Boolean)
            blnRoomCode = Value
        End Set
    End Property

    Public WriteOnly Property BuildingCode() As Boolean
        Set(ByVal Value As Boolean)
            blnBuildingCode = Value
        End Set
    End Property

    Public WriteOnly Property MultipleTimeZones() As Boolean
        Set(ByVal Value As Boolean)
            blnMultipleTimeZones = Value
        End Set
    End Property

    Public WriteOnly Property TimeZoneID() As Integer
        Set(ByVal Value As Integer)
            intTimeZone = Value
        End Set
    End Property

    ''' <summary>
    ''' Unlike the other setters, this one writes straight to a control. It prefixes the caption and
    ''' sets the text box Visible, so the zone line shows once a caller assigns this property.
    ''' </summary>
    Public WriteOnly Property TimeZone() As String
        Set(ByVal Value As String)
            txtTimeZone.Text = "Time Zone: " & Value
            txtTimeZone.Visible = True
        End Set
    End Property

    Public WriteOnly Property DisplayTextType() As Common.Constants.BookDisplayText
        Set(ByVal Value As Common.Constants.BookDisplayText)
            intDisplayType = Value
        End Set
    End Property

#End Region

#Region " Private Methods "

    ''' <summary>
    ''' Fills the footer's date label from the shared report-footer date helper each time the footer
    ''' formats.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Try
            lblReportFooterDate.Text = Common.Globals.Functions.GetReportFooterDate
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Builds the "Page X of Y" caption at BeforePrint time from the two page-number text boxes,
    ''' using the values they hold when the footer is printed rather than when it was formatted.
    ''' </summary>
    Private Sub PageFooter_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.BeforePrint
        Try
            lblPages.Text = "Page " & txtPageNumber.Text & " of " & txtNumberOfPages.Text
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs once before any data. It sets the header captions from global settings, collects the
    ''' tick lines, and writes the 25 hour labels across the top of the timeline.
    ''' </summary>
    Private Sub rptBook_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            ' The captions are read from global settings at report start, so later changes to
            ' those settings do not show in this run.
            lblCompanyName.Text = Common.Globals.Variables.TELLERASettings.CompanyName
            lblRooms.Text = Common.Globals.Variables.TELLERASettings.RoomTitlePlural
            lblTELLERA.Text = Common.DataAccessComponent.TELLERAProduct
            ' The booking-date text box uses the current user's long date format.
            txtBookingDate.OutputFormat = Common.Globals.Variables.TELLERAUser.FormatDateLong
            ' The order of these Add calls fixes each tick's index: four ticks per hour column (on
            ' the hour, :15, :30, :45) for columns 1 to 24, then linHour0. Index k therefore
            ' stands for StartHour plus 15*k minutes; for example, index 5 (linHour215) is
            ' StartHour + 1:15.
            alinTicks.Add(linHour1)
            alinTicks.Add(linHour115)
            alinTicks.Add(linHour130)
            alinTicks.Add(linHour145)
            alinTicks.Add(linHour2)
            alinTicks.Add(linHour215)
            alinTicks.Add(linHour230)
            alinTicks.Add(linHour245)
            alinTicks.Add(linHour3)
            alinTicks.Add(linHour315)
            alinTicks.Add(linHour330)
            alinTicks.Add(linHour345)
            alinTicks.Add(linHour4)
            alinTicks.Add(linHour415)
            alinTicks.Add(linHour430)
            alinTicks.Add(linHour445)
            alinTicks.Add(linHour5)
            alinTicks.Add(linHour515)
            alinTicks.Add(linHour530)
            alinTicks.Add(linHour545)
            alinTicks.Add(linHour6)
            alinTicks.Add(linHour615)
            alinTicks.Add(linHour630)
            alinTicks.Add(linHour645)
            alinTicks.Add(linHour7)
            alinTicks.Add(linHour715)
            alinTicks.Add(linHour730)
            alinTicks.Add(linHour745)
            alinTicks.Add(linHour8)
            alinTicks.Add(linHour815)
            alinTicks.Add(linHour830)
            alinTicks.Add(linHour845)
            alinTicks.Add(linHour9)
            alinTicks.Add(linHour915)
            alinTicks.Add(linHour930)
            alinTicks.Add(linHour945)
            alinTicks.Add(linHour10)
            alinTicks.Add(linHour1015)
            alinTicks.Add(linHour1030)
            alinTicks.Add(linHour1045)
            alinTicks.Add(linHour11)
            alinTicks.Add(linHour1115)
            alinTicks.Add(linHour1130)
            alinTicks.Add(linHour1145)
            alinTicks.Add(linHour12)
            alinTicks.Add(linHour1215)
            alinTicks.Add(linHour1230)
            alinTicks.Add(linHour1245)
            alinTicks.Add(linHour13)
            alinTicks.Add(linHour1315)
            alinTicks.Add(linHour1330)
            alinTicks.Add(linHour1345)
            alinTicks.Add(linHour14)
            alinTicks.Add(linHour1415)
            alinTicks.Add(linHour1430)
            alinTicks.Add(linHour1445)
            alinTicks.Add(linHour15)
            alinTicks.Add(linHour1515)
            alinTicks.Add(linHour1530)
            alinTicks.Add(linHour1545)
            alinTicks.Add(linHour16)
            alinTicks.Add(linHour1615)
            alinTicks.Add(linHour1630)
            alinTicks.Add(linHour1645)
            alinTicks.Add(linHour17)
            alinTicks.Add(linHour1715)
            alinTicks.Add(linHour1730)
            alinTicks.Add(linHour1745)
            alinTicks.Add(linHour18)
            alinTicks.Add(linHour1815)
            alinTicks.Add(linHour1830)
            alinTicks.Add(linHour1845)
            alinTicks.Add(linHour19)
            alinTicks.Add(linHour1915)
            alinTicks.Add(linHour1930)
            alinTicks.Add(linHour1945)
            alinTicks.Add(linHour20)
            alinTicks.Add(linHour2015)
            alinTicks.Add(linHour2030)
            alinTicks.Add(linHour2045)
            alinTicks.Add(linHour21)
            alinTicks.Add(linHour2115)
            alinTicks.Add(linHour2130)
            alinTicks.Add(linHour2145)
            alinTicks.Add(linHour22)
            alinTicks.Add(linHour2215)
            alinTicks.Add(linHour2230)
            alinTicks.Add(linHour2245)
            alinTicks.Add(linHour23)
            alinTicks.Add(linHour2315)
            alinTicks.Add(linHour2330)
            alinTicks.Add(linHour2345)
            alinTicks.Add(linHour24)
            alinTicks.Add(linHour2415)
            alinTicks.Add(linHour2430)
            alinTicks.Add(linHour2445)
            ' Added last so it sits at index 96, which is 96 quarter-hours, or 24 hours, after the
            ' start. This matches the Tag it gets in ghBookingDate_Format.
            alinTicks.Add(linHour0)

            Dim dteHour As Date
            Dim strHour As String
            Dim lblHour As DataDynamics.ActiveReports.Label = Nothing
            Dim intHour As Integer
            ' Stays False until a column after the first has clock hour 0. Once set to True it is
            ' never reset, so every later label is highlighted as belonging to the next day.
            Dim blnHighPM As Boolean

            ' One pass per hour column: intHour 0 to 23 maps to lblHour1 to lblHour24, and each
            ' label shows the clock hour StartHour + intHour.
            For intHour = 0 To 23
                ' AddHours rolls past midnight into the next day, so Hour() wraps around; with
                ' StartHour 8, intHour 16 gives hour 0.
                dteHour = dteStartDate.AddHours(intHour + intStartHour)
                ' Hour() yields 0 to 23, so this branch covers 13 to 23. In 12-hour mode these
                ' print as 1 to 11 with no suffix; for example, 15 becomes "3".
                If Hour(dteHour) > 12 Then
                    If Common.Globals.Variables.TELLERAUser.MilitaryTime Then
                        ' strHour is a String; the integer hour is converted implicitly here, at
                        ' 228 and at 244.
                        strHour = Hour(dteHour)
                    Else
                        strHour = Hour(dteHour) - 12
                    End If
                ElseIf Hour(dteHour) = 0 Then
                    ' Apart from noon, midnight is the only hour that gets a suffix in 12-hour
                    ' mode ("12a"), which marks where the timeline crosses into the next day.
                    If Common.Globals.Variables.TELLERAUser.MilitaryTime Then
                        strHour = "0"
                    Else
                        strHour = "12a"
                    End If
                    ' Midnight in the first column is the start of the booking day itself, so it
                    ' is not highlighted. At any later column it means the timeline has wrapped,
                    ' so highlighting begins here and covers this label and every label after it.
                    ' For example, StartHour 8 turns highlighting on at intHour 16 (lblHour17).
                    blnHighPM = If(intHour = 0, False, True)
                ElseIf Hour(dteHour) = 12 Then
                    ' Noon prints as "12" or "12p". In 12-hour mode the suffix is what separates
                    ' the morning labels from the afternoon labels, since 1 to 11 otherwise look
                    ' the same.
                    If Common.Globals.Variables.TELLERAUser.MilitaryTime Then
                        strHour = "12"
                    Else
                        strHour = "12p"
                    End If
                Else
                    ' Hours 1 to 11 print the same in both modes.
                    strHour = Hour(dteHour)
                End If
                ' The Select covers every value of intHour from 0 to 23, so lblHour is never left
                ' as Nothing when its Text is set below.
                Select Case intHour
                    Case 0
                        lblHour = lblHour1
                    Case 1
                        lblHour = lblHour2
                    Case 2
                        lblHour = lblHour3
                    Case 3
                        lblHour = lblHour4
                    Case 4
                        lblHour = lblHour5
                    Case 5
                        lblHour = lblHour6
                    Case 6
                        lblHour = lblHour7
                    Case 7
                        lblHour = lblHour8
                    Case 8
                        lblHour = lblHour9
                    Case 9
                        lblHour = lblHour10
                    Case 10
                        lblHour = lblHour11
                    Case 11
                        lblHour = lblHour12
                    Case 12
                        lblHour = lblHour13
                    Case 13
                        lblHour = lblHour14
                    Case 14
                        lblHour = lblHour15
                    Case 15
                        lblHour = lblHour16
                    Case 16
                        lblHour = lblHour17
                    Case 17
                        lblHour = lblHour18
                    Case 18
                        lblHour = lblHour19
                    Case 19
                        lblHour = lblHour20
                    Case 20
                        lblHour = lblHour21
                    Case 21
                        lblHour = lblHour22
                    Case 22
                        lblHour = lblHour23
                    Case 23
                        lblHour = lblHour24
                End Select
                lblHour.Text = strHour
                ' The color is only ever changed to Highlight and never set back, so labels before
                ' the wrap keep whatever color they already have.
                If blnHighPM Then
                    lblHour.ForeColor = Drawing.SystemColors.Highlight
                End If
            Next
            ' The closing label sits over linHour0, 24 hours after the start. Its clock hour
            ' equals the first column's, so it copies lblHour1's text.
            lblHour0.Text = lblHour1.Text
            ' The closing label is always highlighted because it always falls on the following
            ' day.
            lblHour0.ForeColor = Drawing.SystemColors.Highlight
        Catch ex As Exception
            ' Any failure here is handed to the shared handler and not rethrown, so the report
            ' continues with whatever labels were already written.
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs for each detail record. It builds a fresh subreport instance so no state carries over
    ''' between rows, fills it from this report's fields and the current BookingDate, and installs
    ''' it in the subreport control.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try
            Dim rpt As New rptBookBookings

            ' The tick lines are handed over with the Tags most recently stamped by
            ' ghBookingDate_Format for this record's date.
            rpt.Ticks = alinTicks
            ' Every subreport gets the whole room view as its rows, with one run per detail
            ' record.
            rpt.DataSource = dvwRooms
            rpt.Bookings = dvwBookings
            ' Read from this report's current record, so the report's data must expose a
            ' BookingDate field, the same one ghBookingDate_Format reads to stamp the ticks.
            rpt.BookingDate = Fields("BookingDate").Value
            rpt.RoomCode = blnRoomCode
            rpt.BuildingCode = blnBuildingCode
            rpt.TimeZoneID = intTimeZone
            rpt.DisplayTextType = intDisplayType
            rpt.MultipleTimeZones = blnMultipleTimeZones
            rpt.StartHour = intStartHour
            ' Assigned only after every property is set, so the control receives a fully
            ' configured instance.
            rsubBook.Report = rpt
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Runs when each booking-date group header formats. It rewrites all 97 tick Tags for that date
    ''' before the group's detail rows build their subreports.
    ''' </summary>
    Private Sub ghBookingDate_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBookingDate.Format
        Try
            ' The timeline starts at this value plus StartHour, so any time of day the field
            ' carries shifts every tick by the same amount.
            Dim dteTime As Date = Fields("BookingDate").Value
            ' Each Tag is a string in the user's short date-time format, not a Date. With
            ' StartHour 7, linHour1 gets 7:00 on the booking date and linHour145 gets 7:45.
            linHour1.Tag = Format(dteTime.AddHours(intStartHour), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour115.Tag = Format(dteTime.AddHours(intStartHour).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour130.Tag = Format(dteTime.AddHours(intStartHour).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour145.Tag = Format(dteTime.AddHours(intStartHour).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            ' Hour column k (linHour2 is k = 1) starts at StartHour + k hours, and its three
            ' quarter ticks fall 15, 30 and 45 minutes later.
            linHour2.Tag = Format(dteTime.AddHours(intStartHour + 1), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour215.Tag = Format(dteTime.AddHours(intStartHour + 1).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour230.Tag = Format(dteTime.AddHours(intStartHour + 1).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour245.Tag = Format(dteTime.AddHours(intStartHour + 1).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour3.Tag = Format(dteTime.AddHours(intStartHour + 2), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour315.Tag = Format(dteTime.AddHours(intStartHour + 2).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour330.Tag = Format(dteTime.AddHours(intStartHour + 2).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour345.Tag = Format(dteTime.AddHours(intStartHour + 2).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour4.Tag = Format(dteTime.AddHours(intStartHour + 3), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour415.Tag = Format(dteTime.AddHours(intStartHour + 3).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour430.Tag = Format(dteTime.AddHours(intStartHour + 3).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour445.Tag = Format(dteTime.AddHours(intStartHour + 3).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour5.Tag = Format(dteTime.AddHours(intStartHour + 4), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour515.Tag = Format(dteTime.AddHours(intStartHour + 4).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour530.Tag = Format(dteTime.AddHours(intStartHour + 4).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour545.Tag = Format(dteTime.AddHours(intStartHour + 4).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour6.Tag = Format(dteTime.AddHours(intStartHour + 5), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour615.Tag = Format(dteTime.AddHours(intStartHour + 5).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour630.Tag = Format(dteTime.AddHours(intStartHour + 5).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour645.Tag = Format(dteTime.AddHours(intStartHour + 5).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour7.Tag = Format(dteTime.AddHours(intStartHour + 6), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour715.Tag = Format(dteTime.AddHours(intStartHour + 6).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour730.Tag = Format(dteTime.AddHours(intStartHour + 6).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour745.Tag = Format(dteTime.AddHours(intStartHour + 6).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour8.Tag = Format(dteTime.AddHours(intStartHour + 7), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour815.Tag = Format(dteTime.AddHours(intStartHour + 7).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour830.Tag = Format(dteTime.AddHours(intStartHour + 7).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour845.Tag = Format(dteTime.AddHours(intStartHour + 7).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour9.Tag = Format(dteTime.AddHours(intStartHour + 8), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour915.Tag = Format(dteTime.AddHours(intStartHour + 8).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour930.Tag = Format(dteTime.AddHours(intStartHour + 8).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour945.Tag = Format(dteTime.AddHours(intStartHour + 8).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour10.Tag = Format(dteTime.AddHours(intStartHour + 9), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1015.Tag = Format(dteTime.AddHours(intStartHour + 9).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1030.Tag = Format(dteTime.AddHours(intStartHour + 9).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1045.Tag = Format(dteTime.AddHours(intStartHour + 9).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour11.Tag = Format(dteTime.AddHours(intStartHour + 10), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1115.Tag = Format(dteTime.AddHours(intStartHour + 10).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1130.Tag = Format(dteTime.AddHours(intStartHour + 10).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1145.Tag = Format(dteTime.AddHours(intStartHour + 10).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour12.Tag = Format(dteTime.AddHours(intStartHour + 11), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1215.Tag = Format(dteTime.AddHours(intStartHour + 11).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1230.Tag = Format(dteTime.AddHours(intStartHour + 11).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1245.Tag = Format(dteTime.AddHours(intStartHour + 11).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour13.Tag = Format(dteTime.AddHours(intStartHour + 12), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1315.Tag = Format(dteTime.AddHours(intStartHour + 12).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1330.Tag = Format(dteTime.AddHours(intStartHour + 12).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1345.Tag = Format(dteTime.AddHours(intStartHour + 12).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour14.Tag = Format(dteTime.AddHours(intStartHour + 13), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1415.Tag = Format(dteTime.AddHours(intStartHour + 13).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1430.Tag = Format(dteTime.AddHours(intStartHour + 13).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1445.Tag = Format(dteTime.AddHours(intStartHour + 13).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour15.Tag = Format(dteTime.AddHours(intStartHour + 14), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1515.Tag = Format(dteTime.AddHours(intStartHour + 14).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1530.Tag = Format(dteTime.AddHours(intStartHour + 14).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1545.Tag = Format(dteTime.AddHours(intStartHour + 14).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour16.Tag = Format(dteTime.AddHours(intStartHour + 15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1615.Tag = Format(dteTime.AddHours(intStartHour + 15).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1630.Tag = Format(dteTime.AddHours(intStartHour + 15).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1645.Tag = Format(dteTime.AddHours(intStartHour + 15).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour17.Tag = Format(dteTime.AddHours(intStartHour + 16), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1715.Tag = Format(dteTime.AddHours(intStartHour + 16).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1730.Tag = Format(dteTime.AddHours(intStartHour + 16).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1745.Tag = Format(dteTime.AddHours(intStartHour + 16).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour18.Tag = Format(dteTime.AddHours(intStartHour + 17), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1815.Tag = Format(dteTime.AddHours(intStartHour + 17).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1830.Tag = Format(dteTime.AddHours(intStartHour + 17).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1845.Tag = Format(dteTime.AddHours(intStartHour + 17).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour19.Tag = Format(dteTime.AddHours(intStartHour + 18), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1915.Tag = Format(dteTime.AddHours(intStartHour + 18).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1930.Tag = Format(dteTime.AddHours(intStartHour + 18).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour1945.Tag = Format(dteTime.AddHours(intStartHour + 18).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour20.Tag = Format(dteTime.AddHours(intStartHour + 19), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2015.Tag = Format(dteTime.AddHours(intStartHour + 19).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2030.Tag = Format(dteTime.AddHours(intStartHour + 19).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2045.Tag = Format(dteTime.AddHours(intStartHour + 19).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour21.Tag = Format(dteTime.AddHours(intStartHour + 20), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2115.Tag = Format(dteTime.AddHours(intStartHour + 20).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2130.Tag = Format(dteTime.AddHours(intStartHour + 20).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2145.Tag = Format(dteTime.AddHours(intStartHour + 20).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour22.Tag = Format(dteTime.AddHours(intStartHour + 21), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2215.Tag = Format(dteTime.AddHours(intStartHour + 21).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2230.Tag = Format(dteTime.AddHours(intStartHour + 21).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2245.Tag = Format(dteTime.AddHours(intStartHour + 21).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour23.Tag = Format(dteTime.AddHours(intStartHour + 22), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2315.Tag = Format(dteTime.AddHours(intStartHour + 22).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2330.Tag = Format(dteTime.AddHours(intStartHour + 22).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2345.Tag = Format(dteTime.AddHours(intStartHour + 22).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            ' The last column is StartHour + 23; with StartHour 7, its ticks read 6:00 to 6:45 on
            ' the following day.
            linHour24.Tag = Format(dteTime.AddHours(intStartHour + 23), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2415.Tag = Format(dteTime.AddHours(intStartHour + 23).AddMinutes(15), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2430.Tag = Format(dteTime.AddHours(intStartHour + 23).AddMinutes(30), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            linHour2445.Tag = Format(dteTime.AddHours(intStartHour + 23).AddMinutes(45), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
            ' The closing tick is 24 hours after the start, for example 7:00 the next day for
            ' StartHour 7. This matches linHour0's last place in alinTicks.
            linHour0.Tag = Format(dteTime.AddHours(intStartHour + 24), Common.Globals.Variables.TELLERAUser.FormatDateTimeShort)
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
