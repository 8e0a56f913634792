Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

''' <summary>
''' Summary description for rptBookWeeklyBookings.
''' </summary>
Partial Public Class rptBookWeeklyBookings
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The RowFilter of this view is overwritten for every room, both here and in ReportStart, so
    ''' any filter the caller set is lost.
    ''' </summary>
    Private dvwBookings As DataView
    Private dteStartingDate As Date
    Private blnRoomCode As Boolean
    Private blnBuildingCode As Boolean
    Private blnMultipleTimeZones As Boolean
    Private alblEventLabels As New ArrayList
    Private alblSetupTeardownLabels As New ArrayList
    ''' <summary>
    ''' Supplied by the caller in left-to-right order, each with a Date in its Tag. It must hold at
    ''' least one tick because element 0 is read.
    ''' </summary>
    Private alinTicks As ArrayList
    ''' <summary>
    ''' -1 selects the stored booking times. Any other value selects the Display* columns.
    ''' </summary>
    Private intTimeZone As Integer
    Private intDisplayType As BookDisplayText

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'Write-only property for Ticks.
    Public WriteOnly Property Ticks() As ArrayList
        Set(ByVal Value As ArrayList)
            ' Must be set before the report runs.
            alinTicks = Value
        End Set
    End Property

    'Write-only property for Bookings.
    Public WriteOnly Property Bookings() As DataView
        Set(ByVal Value As DataView)
            dvwBookings = Value
        End Set
    End Property

    'Write-only property for StartDate.
    Public WriteOnly Property StartDate() As Date
        Set(ByVal Value As Date)
            ' First day of the seven-day window. Bookings ending on or after it and starting
            ' before day 7 are shown.
            dteStartingDate = Value
        End Set
    End Property

    'Write-only property for RoomCode.
    Public WriteOnly Property RoomCode() As Boolean
        Set(ByVal Value As Boolean)
            blnRoomCode = Value
        End Set
    End Property

    'Write-only property for BuildingCode.
    Public WriteOnly Property BuildingCode() As Boolean
        Set(ByVal Value As Boolean)
            blnBuildingCode = Value
        End Set
    End Property

    'Write-only property for MultipleTimeZones.
    Public WriteOnly Property MultipleTimeZones() As Boolean
        Set(ByVal Value As Boolean)
            blnMultipleTimeZones = Value
        End Set
    End Property

    'Write-only property for TimeZoneID.
    Public WriteOnly Property TimeZoneID() As Integer
        Set(ByVal Value As Integer)
            intTimeZone = Value
        End Set
    End Property

    'Write-only property for DisplayTextType.
    Public WriteOnly Property DisplayTextType() As BookDisplayText
        Set(ByVal Value As BookDisplayText)
            intDisplayType = Value
        End Set
    End Property

    'This procedure formats the individual time booking for each cubicle.
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format

        Try
            'Declare variables.
            Dim intCubicleCounter As Integer
            ' intCubicleCounter is a local, so it restarts at 0 for every room row.
            Dim intHour, intMinute As Integer
            Dim intEndHour, intEndMinute As Integer
            Dim lblEvent As DataDynamics.ActiveReports.Label
            Dim lblSetupTeardown As DataDynamics.ActiveReports.Label
            Dim lnBookingLeft As DataDynamics.ActiveReports.Line
            Dim lnBookingRight As DataDynamics.ActiveReports.Line
            Dim lnTempTick As DataDynamics.ActiveReports.Line
            Dim lnStartingTick As DataDynamics.ActiveReports.Line
            Dim dteTempTime As Date
            Dim dteStartTime As Date
            Dim dteEndTime As Date
            Dim blnTooEarly As Boolean
            Dim drwBookingRow As DataRowView

            'Initialize variables.
            lnTempTick = Nothing
            lnStartingTick = Nothing

            'Set the rowfilter for the bookings dataview.
            dvwBookings.RowFilter = "TimeBookingEnd >= '" & dteStartingDate & "' AND TimeBookingStart < '" & dteStartingDate.AddDays(7) & "' AND (RoomAccess <> 0 OR RoomViewable <> 0) AND AssociatedRoomID = " & Me.Fields("ID").Value

            'Make all time bar labels invisible.
            For Each lblEvent In alblEventLabels
                ' The label pool is shared by every room row, so all bars are hidden first.
                ' Otherwise a room with fewer bookings would still show the previous room's extra
                ' bars.
                lblEvent.Visible = False
            Next

            'Make all time bar labels invisible.
            For Each lblSetupTeardown In alblSetupTeardownLabels
                lblSetupTeardown.Visible = False
            Next

            'Loop While there are rows in the bookings dataview to process.
            For Each drwBookingRow In dvwBookings

                'Reset variables.
                lnBookingLeft = Nothing
                lnBookingRight = Nothing

                'Does this event have a setup and/or teardown?
                If drwBookingRow("TimeBookingStart") < drwBookingRow("TimeEventStart") OrElse _
                      drwBookingRow("TimeBookingEnd") > drwBookingRow("TimeEventEnd") Then

                    'Format the time bar label.
                    lblSetupTeardown = alblSetupTeardownLabels(intCubicleCounter)
                    ' The thin bar spans 0.125 to 0.188, centred at about 0.157. The event bar
                    ' spans 0.063 to 0.251, centred at about 0.157. Both bars share a midline
                    ' inside the 0.322 row.
                    lblSetupTeardown.Top = 0.125
                    lblSetupTeardown.Height = 0.063

                    'Set the background color.
                    lblSetupTeardown.BackColor = System.Drawing.Color.FromArgb(drwBookingRow("ReservationColor"))

                    'Specify the foreground color based on the attendee's security access to the room.
                    If Me.Fields("ComboRoomComponent").Value <> 0 AndAlso _
                        drwBookingRow("RoomID") <> Me.Fields("ID").Value Then
                        ' Bookings that belong to another room of a combined room are greyed on
                        ' this room's row.
                        lblSetupTeardown.ForeColor = Drawing.Color.Silver
                    Else
                        lblSetupTeardown.ForeColor = Drawing.SystemColors.ControlText
                    End If

                    'Set the position of this room status indicator.
                    Select Case CInt(drwBookingRow("StatusTypeID"))
                        Case -11
                            ' Both bars of a booking get the same shift for these statuses, so
                            ' they stay lined up.
                            lblSetupTeardown.Top -= 0.05
                        Case -13
                            lblSetupTeardown.Top += 0.05
                    End Select

                    'Do we display the actual times or the display times?
                    If intTimeZone = -1 Then
                        ' With -1 the stored times are used, otherwise the display-time columns.
                        dteStartTime = drwBookingRow("TimeBookingStart")
                        dteEndTime = drwBookingRow("TimeBookingEnd")
                    Else
                        dteStartTime = drwBookingRow("DisplayTimeBookingStart")
                        dteEndTime = drwBookingRow("DisplayTimeBookingEnd")
                    End If

                    'Retrieve the time parts.
                    intHour = Hour(dteStartTime)
                    intMinute = Minute(dteStartTime)
                    intEndHour = Hour(dteEndTime)
                    intEndMinute = Minute(dteEndTime)

                    'increment the hour if it is more than 52 minutes.
                    If intMinute > 52 Then
                        ' Minutes above 52 round up to the next hour, so 9:53 lands on the 10
                        ' tick. Lower minutes are dropped, so 9:30 lands on the 9 tick.
                        intHour += 1
                        intMinute = 0
                    End If

                    'Is it midnight?
                    If intHour = 24 Then
                        ' Rounding 23:53 or later gives hour 24. The date moves to the next day at
                        ' hour 0 so a tick can match.
                        dteStartTime = DateAdd(DateInterval.Day, 1, TELLERA.Common.Functions.DateOnly(dteStartTime))
                        intHour = 0
                    End If

                    'increment the hour if it is more than 52 minutes.
                    If intEndMinute > 52 Then
                        intEndHour += 1
                    End If

                    'Is it midnight?
                    If intEndHour = 24 Then
                        dteEndTime = DateAdd(DateInterval.Day, 1, TELLERA.Common.Functions.DateOnly(dteEndTime))
                        intEndHour = 0
                    End If

                    'Initialize variables.
                    lnStartingTick = alinTicks(0)

                    'Loop While there are time bar ticks.
                    For Each lnTempTick In alinTicks
                        ' The Tag is converted to Date here, so every tick must carry one.
                        dteTempTime = lnTempTick.Tag

                        'Does the starting time label have to be on the first tick?
                        If DateSerial(Year(dteTempTime), Month(dteTempTime), DateAndTime.Day(dteTempTime)) = DateSerial(Year(dteStartTime), Month(dteStartTime), DateAndTime.Day(dteStartTime)) Then
                            ' A start in the 11 o'clock hour also matches a 12:00 tick. Because
                            ' only the first match is kept, an earlier 11 tick still wins.
                            If Hour(dteTempTime) = intHour OrElse _
                                  (intHour = 11 AndAlso Hour(dteTempTime) = 12 AndAlso Minute(dteTempTime) = 0) Then
                                ' Ticks are in order, so the first match is the leftmost.
                                If lnBookingLeft Is Nothing Then lnBookingLeft = lnTempTick
                            End If
                        End If

                        'Find the right-most tick for this time bar.
                        If DateSerial(Year(dteTempTime), Month(dteTempTime), DateAndTime.Day(dteTempTime)) = DateSerial(Year(dteEndTime), Month(dteEndTime), IIf(intEndHour = 24, DateAndTime.Day(dteEndTime.AddDays(1)), DateAndTime.Day(dteEndTime))) OrElse _
                              DateSerial(Year(dteTempTime), Month(dteTempTime), DateAndTime.Day(dteTempTime)) = DateSerial(Year(dteEndTime), Month(dteEndTime), IIf(intEndHour = 24, DateAndTime.Day(dteEndTime.AddDays(1)), DateAndTime.Day(dteEndTime))).AddMonths(1) Then
                            ' The day test above also accepts the same day one month later. When
                            ' the end rolls past a month's last day, Day(AddDays(1)) is 1 but the
                            ' month stays the same. For example, Jan 31 with hour 24 gives
                            ' DateSerial(y, 1, 1), and AddMonths(1) turns that into Feb 1, the
                            ' tick that is really wanted. An end hour of 24 then matches that
                            ' day's hour 0 tick.
                            If Hour(dteTempTime) = IIf(intEndHour = 24, 0, intEndHour) OrElse _
                                  (intEndHour = 11 AndAlso Hour(dteTempTime) = 12 AndAlso Minute(dteTempTime) = 0) Then
                                If lnBookingRight Is Nothing Then lnBookingRight = lnTempTick
                            End If
                        End If
                    Next

                    'Was a lnBookingLeft found?
                    If lnBookingLeft Is Nothing Then

                        'Is this event really over today?
                        If TELLERA.Common.Functions.DateOnly(dteStartTime) > dteStartTime Then

                            'This is an event that ended before midnight the previous day.
                            blnTooEarly = True
                        Else

                            'Initialize to the left-most tick.
                            lnBookingLeft = lnStartingTick
                        End If
                    End If

                    'Was the rightmost tick found?
                    If lnBookingRight Is Nothing Then
                        ' After the loop, lnTempTick and dteTempTime still hold the last tick. If
                        ' the end falls on that tick's day but no hour matched, the bar runs to
                        ' the last tick. Otherwise the end lies outside the ticks and falls back
                        ' to the first one.
                        If DateSerial(Year(dteTempTime), Month(dteTempTime), DateAndTime.Day(dteTempTime)) = DateSerial(Year(dteEndTime), Month(dteEndTime), DateAndTime.Day(dteEndTime)) Then
                            lnBookingRight = lnTempTick
                        Else
                            ' The end lies before the ticks' days, so the bar collapses onto the
                            ' first tick.
                            lnBookingRight = lnStartingTick
                        End If
                    End If

                    'Is this a booking that starts before midnight?
                    If blnTooEarly Then
                        ' The left edge takes the right tick, so the bar is drawn with zero width
                        ' instead of reaching back to the first tick.
                        lnBookingLeft = lnBookingRight
                        blnTooEarly = False
                    End If

                    'Format the time bar label.
                    lblSetupTeardown.Left = lnBookingLeft.Left
                    lblSetupTeardown.Width = lnBookingRight.Left - lnBookingLeft.Left
                    lblSetupTeardown.Visible = True
                End If

                ' Cleared so the event bar does not reuse the ticks found for the setup/teardown
                ' bar.
                lnBookingLeft = Nothing
                lnBookingRight = Nothing

                'Format the time bar label.
                lblEvent = alblEventLabels(intCubicleCounter)
                lblEvent.Top = 0.063
                lblEvent.Height = 0.188
                ' A null display text shows as an empty bar.
                lblEvent.Text = Functions.Nz(drwBookingRow("DisplayText"), String.Empty)

                'Set the background color.
                lblEvent.BackColor = System.Drawing.Color.FromArgb(drwBookingRow("EventColor"))

                'Specify the foreground color based on the attendee's security access to the room.
                If Me.Fields("ComboRoomComponent").Value <> 0 AndAlso _
                    drwBookingRow("RoomID") <> Me.Fields("ID").Value Then
                    lblEvent.ForeColor = Drawing.Color.Silver
                Else
                    lblEvent.ForeColor = Drawing.SystemColors.ControlText
                End If

                'Set the position of this room status indicator.
                Select Case CInt(drwBookingRow("StatusTypeID"))
                    Case -11
                        lblEvent.Top -= 0.05
                    Case -13
                        lblEvent.Top += 0.05
                End Select

                'Do we display the actual times or the display times?
                If intTimeZone = -1 Then
                    dteStartTime = drwBookingRow("TimeEventStart")
                    dteEndTime = drwBookingRow("TimeEventEnd")
                Else
                    dteStartTime = drwBookingRow("DisplayTimeEventStart")
                    dteEndTime = drwBookingRow("DisplayTimeEventEnd")
                End If

                'Retrieve the time parts.
                intHour = Hour(dteStartTime)
                intMinute = Minute(dteStartTime)
                ' In the event bar only the end hour is rounded up, and it is not wrapped at
                ' midnight. An end hour of 24 is handled by the IIf checks in the loop, and 9:55
                ' as a start stays on the 9 tick.
                intEndHour = Hour(dteEndTime)

                'increment the hour if it is more than 52 minutes.
                If Minute(dteEndTime) > 52 Then
                    intEndHour += 1
                End If

                'Initialize variables.
                lnStartingTick = alinTicks(0)

                'Loop While there are time bar ticks.
                For Each lnTempTick In alinTicks

                    'Get the value of the Tag property for this tick.
                    dteTempTime = lnTempTick.Tag

                    'Does the starting time label have to be on the first tick?
                    If DateSerial(Year(dteTempTime), Month(dteTempTime), DateAndTime.Day(dteTempTime)) = DateSerial(Year(dteStartTime), Month(dteStartTime), DateAndTime.Day(dteStartTime)) Then
                        If Hour(dteTempTime) = intHour OrElse _
                              (intHour = 11 AndAlso Hour(dteTempTime) = 12 AndAlso Minute(dteTempTime) = 0) Then
                            If lnBookingLeft Is Nothing Then lnBookingLeft = lnTempTick
                        End If
                    End If

                    'Find the right-most tick for this time bar.
                    If DateSerial(Year(dteTempTime), Month(dteTempTime), DateAndTime.Day(dteTempTime)) = DateSerial(Year(dteEndTime), Month(dteEndTime), IIf(intEndHour = 24, DateAndTime.Day(dteEndTime.AddDays(1)), DateAndTime.Day(dteEndTime))) OrElse _
                          DateSerial(Year(dteTempTime), Month(dteTempTime), DateAndTime.Day(dteTempTime)) = DateSerial(Year(dteEndTime), Month(dteEndTime), IIf(intEndHour = 24, DateAndTime.Day(dteEndTime.AddDays(1)), DateAndTime.Day(dteEndTime))).AddMonths(1) Then
                        If Hour(dteTempTime) = IIf(intEndHour = 24, 0, intEndHour) OrElse _
                              (intEndHour = 11 AndAlso Hour(dteTempTime) = 12 AndAlso Minute(dteTempTime) = 0) Then
                            If lnBookingRight Is Nothing Then lnBookingRight = lnTempTick
                        End If
                    End If
                Next

                'Was a booking left tick found?
                If lnBookingLeft Is Nothing Then

                    'Is this event really over today?
                    If TELLERA.Common.Functions.DateOnly(dteStartTime) > dteStartTime Then

                        'This is an event that ended before midnight the previous day.
                        blnTooEarly = True
                    Else

                        'Initialize to the left-most tick.
                        lnBookingLeft = lnStartingTick
                    End If
                End If

                'Was the rightmost tick found?
                If lnBookingRight Is Nothing Then
                    If DateSerial(Year(dteTempTime), Month(dteTempTime), DateAndTime.Day(dteTempTime)) = DateSerial(Year(dteEndTime), Month(dteEndTime), DateAndTime.Day(dteEndTime)) Then
                        lnBookingRight = lnTempTick
                    Else
                        lnBookingRight = lnStartingTick
                    End If
                End If

                'Is this a booking that starts before midnight?
                If blnTooEarly Then
                    lnBookingLeft = lnBookingRight
                    blnTooEarly = False
                End If

                'Format the time bar label.
                lblEvent.Left = lnBookingLeft.Left
                lblEvent.Width = lnBookingRight.Left - lnBookingLeft.Left
                lblEvent.Visible = True
                ' Each booking uses the label pair at this index. Its setup/teardown label stays
                ' hidden when the booking has no setup or teardown.
                intCubicleCounter += 1
            Next
        Catch exError As Exception
            ' An error stops the remaining bookings of this room from being drawn, but the row
            ' still prints.
            ErrorHandler(exError)
        End Try
    End Sub

    ''' <summary>
    ''' Sizes the label pools before any row is formatted. Bookings and StartDate must already be
    ''' set, and DataSource must yield DataRowView rows.
    ''' </summary>
    Private Sub rptBookWeeklyBookings_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim intMax As Integer
        Dim lblEventLabel As DataDynamics.ActiveReports.Label
        Dim lblSetupTeardownLabel As DataDynamics.ActiveReports.Label

        Try

            'Do we use Room or Description for the Room name?
            If blnRoomCode Then
                ' The DataField is switched here, before any row is bound.
                txtRoom.DataField = "Room"
            Else
                txtRoom.DataField = "Description"
            End If

            'Do we use BuildingCode or Description for the building name?
            If blnBuildingCode Then
                txtBuilding.DataField = "BuildingCode"
            Else
                txtBuilding.DataField = "BuildingDescription"
            End If

            'Loop through all the records.
            For Each drwCurrent As DataRowView In DataSource

                'Set the rowfilter for the bookings dataview.
                dvwBookings.RowFilter = "TimeBookingEnd >= '" & dteStartingDate & "' AND TimeBookingStart < '" & dteStartingDate.AddDays(7) & "' AND (RoomAccess <> 0 OR RoomViewable <> 0) AND AssociatedRoomID = " & drwCurrent("ID")
                ' The pool must hold as many label pairs as the busiest room has bookings. It uses
                ' the same filter as Detail_Format, so the counter there never runs past the pool.
                ' If no room has bookings, no labels are made.
                If dvwBookings.Count > intMax Then intMax = dvwBookings.Count
            Next

            ' Each slot gets a setup/teardown label and an event label, added in that order.
            For intCubicleCounter As Integer = 1 To intMax
                lblSetupTeardownLabel = New DataDynamics.ActiveReports.Label
                lblSetupTeardownLabel.Visible = False
                lblSetupTeardownLabel.Font = New Font(lblSetupTeardownLabel.Font.Name, 8)
                lblSetupTeardownLabel.MultiLine = False
                lblSetupTeardownLabel.WordWrap = False
                Detail.Controls.Add(lblSetupTeardownLabel)
                alblSetupTeardownLabels.Add(lblSetupTeardownLabel)

                'Add a label control to the detail section that will define the event time bar.
                lblEventLabel = New DataDynamics.ActiveReports.Label
                lblEventLabel.Visible = False
                lblEventLabel.Font = New Font(lblEventLabel.Font.Name, 8)
                lblEventLabel.MultiLine = False
                lblEventLabel.WordWrap = False
                Detail.Controls.Add(lblEventLabel)
                alblEventLabels.Add(lblEventLabel)
            Next
        Catch exError As Exception
            ErrorHandler(exError)
        End Try
    End Sub

    ''' <summary>
    ''' Falls back to the description when the building code is blank. When several time zones are
    ''' shown, it appends the zone abbreviation, for example "Main (PST)".
    ''' </summary>
    Private Sub ghBuildingID_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ghBuildingID.Format
        Try

            'Do we add the Building Code or Description to the Building name?
            If txtBuilding.DataField = "BuildingCode" AndAlso txtBuilding.Text = String.Empty Then
                ' Only in code mode, since a blank description has nothing to fall back to.
                txtBuilding.Text = Me.Fields("BuildingDescription").Value
            End If
            'Are we displaying multiple time zones?
            If blnMultipleTimeZones AndAlso Nz(Me.Fields("TimeZoneAbbreviation").Value, String.Empty) <> String.Empty Then
                ' Added only when multiple zones are shown and the abbreviation is not blank.
                txtBuilding.Text &= " (" & Me.Fields("TimeZoneAbbreviation").Value & ")"
            End If
        Catch exError As Exception
            ErrorHandler(exError)
        End Try
    End Sub
End Class
