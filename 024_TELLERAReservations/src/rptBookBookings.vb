' Draws a booking chart for each room: every detail row is one room, and each of its bookings
' becomes a label placed between tick lines whose Tag holds a DateTime. The caller sets Bookings,
' Ticks, BookingDate and the other write-only properties before the report runs. ReportStart
' filters the shared booking view for every room, finds the largest booking count and creates that
' many hidden label pairs. Detail_Format then refilters the same view for the current room and
' hides every pair. For each booking it snaps the start and end to tick lines, showing a label
' over the event times and, when the booking runs past the event, a thin bar over the full booking
' times. The building group header picks the building name and can add a time zone suffix.
Partial Public Class rptBookBookings
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Private variables"

	''' <summary>
	''' Shared by ReportStart and Detail_Format; each one overwrites RowFilter with a single room's
	''' filter, so the filter left in place depends on which ran last.
	''' </summary>
	Private dvwBookings As DataView
	Private dteBookingDate As DateTime
	Private blnRoomCode As Boolean
	Private blnBuildingCode As Boolean
	Private blnMultipleTimeZones As Boolean
    ''' <summary>
    ''' ReportStart creates event labels and setup/teardown bars in pairs; index n in both lists
    ''' belongs to the n-th booking of the room being formatted.
    ''' </summary>
    Private alblEventLabels As New ArrayList()
    Private alblSetupTeardownLabels As New ArrayList()
	''' <summary>
	''' Each Line's Tag must hold a DateTime. Item 0 is the fallback left edge and the last item is
	''' the fallback right edge, so an empty list makes Item(0) throw into the error handler.
	''' </summary>
	Private alinTicks As ArrayList
    ''' <summary>
    ''' -1 selects the raw Time* columns; any other value selects the DisplayTime* columns.
    ''' </summary>
    Private intTimeZone As Integer
    Private intDisplayType As Common.Constants.BookDisplayText
    ''' <summary>
    ''' Hours added to BookingDate to open the filter window in Detail_Format and ReportStart.
    ''' </summary>
    Private intBookStartHour As Integer

#End Region

#Region "Properties"

    Public WriteOnly Property Ticks() As ArrayList
        Set(ByVal Value As ArrayList)
            Me.alinTicks = Value
        End Set
    End Property

	Public WriteOnly Property Bookings() As DataView
		Set(ByVal Value As DataView)
			Me.dvwBookings = Value
		End Set
	End Property

	Public WriteOnly Property BookingDate() As DateTime
		Set(ByVal Value As DateTime)
			Me.dteBookingDate = Value
		End Set
	End Property

	Public WriteOnly Property RoomCode() As Boolean
		Set(ByVal Value As Boolean)
			Me.blnRoomCode = Value
		End Set
	End Property

	Public WriteOnly Property BuildingCode() As Boolean
		Set(ByVal Value As Boolean)
			Me.blnBuildingCode = Value
		End Set
	End Property

	Public WriteOnly Property MultipleTimeZones() As Boolean
		Set(ByVal Value As Boolean)
            Me.blnMultipleTimeZones = Value
		End Set
	End Property

    Public WriteOnly Property TimeZoneID() As Integer
        Set(ByVal Value As Integer)
            Me.intTimeZone = Value
        End Set
    End Property

    Public WriteOnly Property DisplayTextType As Common.Constants.BookDisplayText
        Set(ByVal Value As Common.Constants.BookDisplayText)
            Me.intDisplayType = Value
        End Set
    End Property

    Public WriteOnly Property StartHour() As Integer
        Set(ByVal Value As Integer)
            Me.intBookStartHour = Value
        End Set
    End Property

#End Region

	''' <summary>
	''' Runs once per room row. Any exception, including running out of pre-made labels, goes to
	''' ErrorHandler and leaves the rest of that room's bookings unplaced.
	''' </summary>
	Private Sub Detail_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail.Format
		Try
			Dim intEventLabelCount As Integer
			Dim intEventHour As Integer
			Dim intEventMinute As Integer
			Dim intSessionHour As Integer
			Dim intSessionMinute As Integer
			Dim objLine As DataDynamics.ActiveReports.Line
			Dim objStartLine As DataDynamics.ActiveReports.Line
			Dim objEndLine As DataDynamics.ActiveReports.Line
			' Four ticks per hour gives a snap half-width of 60/4/2 = 7.5 minutes, used in every
			' tick test below.
			Dim intTickCount As Integer = 4
			Dim dteStart As DateTime
			Dim dteEnd As DateTime
			Dim dteTick As DateTime
			Dim objLine2 As DataDynamics.ActiveReports.Line
			Dim objLine1 As DataDynamics.ActiveReports.Line
			Dim booMoveToNextDay As Boolean
			Dim dteDay As DateTime

			objLine1 = Nothing
			objLine2 = Nothing

			' With StartHour 6, the lower bound is BookingDate 06:00. The upper bound is 29 hours
			' plus 1439 minutes after BookingDate midnight, which is 04:59 two days on. Dates
			' enter the filter text through VB string concatenation, so their format follows the
			' current culture.
			dvwBookings.RowFilter = "TimeBookingEnd >= '" & dteBookingDate.AddHours(intBookStartHour) & "' AND TimeBookingStart < '" & dteBookingDate.AddHours(intBookStartHour + 23).AddMinutes(1439) & "' AND (RoomAccess <> 0 OR RoomViewable <> 0) AND AssociatedRoomID = " & Me.Fields("ID").Value

			' Labels are reused from row to row, so whatever the previous room showed is hidden
			' first; pairs this room doesn't need stay hidden.
			For Each lblEvent As DataDynamics.ActiveReports.Label In alblEventLabels
				lblEvent.Visible = False
			Next

            For Each lblSetupTeardown As DataDynamics.ActiveReports.Label In alblSetupTeardownLabels
                lblSetupTeardown.Visible = False
            Next

			' intEventLabelCount advances only at the end of each pass, so a booking's bar and
			' label share one index.
			For Each drvBookings As DataRowView In dvwBookings
                ' Cleared for each booking so ticks found for the previous booking are not carried
                ' over.
                objLine1 = Nothing
                objLine2 = Nothing

                ' The bar appears only when the booking starts before or ends after the event, and
                ' it spans the whole booking period.
                If drvBookings("TimeBookingStart") < drvBookings("TimeEventStart") OrElse drvBookings("TimeBookingEnd") > drvBookings("TimeEventEnd") Then
                    Dim lblSetupTeardown As DataDynamics.ActiveReports.Label = CType(alblSetupTeardownLabels.Item(intEventLabelCount), DataDynamics.ActiveReports.Label)

                    ' The bar's band (0.125 to 0.188) lies inside the event label's band (0.063 to
                    ' 0.251).
                    lblSetupTeardown.Top = 0.125
                    lblSetupTeardown.Height = 0.063
                    ' ReservationColor is read as a packed ARGB integer.
                    lblSetupTeardown.BackColor = Color.FromArgb(drvBookings("ReservationColor"))

                    ' In a combined room, bookings whose RoomID is a different component room are
                    ' drawn with silver text.
                    If Me.Fields("ComboRoomComponent").Value <> 0 AndAlso drvBookings("RoomID") <> Me.Fields("ID").Value Then
                        lblSetupTeardown.ForeColor = Color.Silver
                    Else
                        lblSetupTeardown.ForeColor = SystemColors.ControlText
                    End If

                    ' Tentative bookings drop 0.05 and wait-listed ones rise 0.05; other statuses
                    ' keep the base position.
                    Select Case CType(drvBookings("StatusTypeID"), Common.Constants.StatusType)
                        Case Common.Constants.StatusType.Tentative
                            lblSetupTeardown.Top += 0.05
                        Case Common.Constants.StatusType.WaitList
                            lblSetupTeardown.Top -= 0.05
                    End Select

                    If intTimeZone = -1 Then
                        dteStart = drvBookings("TimeBookingStart")
                        dteEnd = drvBookings("TimeBookingEnd")
                    Else
                        dteStart = drvBookings("DisplayTimeBookingStart")
                        dteEnd = drvBookings("DisplayTimeBookingEnd")
                    End If

                    intEventHour = Hour(dteStart)
                    intEventMinute = Minute(dteStart)
                    intSessionHour = Hour(dteEnd)
                    intSessionMinute = Minute(dteEnd)

                    ' Minutes above 52 round up to the next whole hour, so 10:55 becomes 11:00 and
                    ' lands on the hour tick.
                    If intEventMinute > 52 Then
                        intEventHour += 1
                        intEventMinute = 0
                    End If

                    ' Rounding 23:55 gives hour 24, which wraps to 00 on the next date so the tick
                    ' date test uses the following day.
                    If intEventHour = 24 Then
                        dteStart = DateAdd(DateInterval.Day, 1, Common.Functions.DateOnly(dteStart))
                        intEventHour = 0
                    End If

                    If intSessionMinute > 52 Then
                        intSessionHour += 1
                        intSessionMinute = 0
                    End If

                    If intSessionHour = 24 Then
                        dteEnd = DateAdd(DateInterval.Day, 1, Common.Functions.DateOnly(dteEnd))
                        intSessionHour = 0
                    End If

                    ' First tick, used as the left edge when the start matches no tick.
                    objEndLine = CType(alinTicks.Item(0), DataDynamics.ActiveReports.Line)

                    ' Each tick is tested for the start and then for the end; only the first match
                    ' of each is kept.
                    For Each objLine In alinTicks
                        dteTick = CType(objLine.Tag, DateTime)

                        ' The start test needs the same date and hour, then a minute window around
                        ' the tick. CInt rounds 7.5 to even, so a tick at minute 15 takes minutes
                        ' 9 through 22, and a 10:20 start snaps to the 10:15 tick.
                        If DateSerial(Year(dteTick), Month(dteTick), Microsoft.VisualBasic.Day(dteTick)) = DateSerial(Year(dteStart), Month(dteStart), Microsoft.VisualBasic.Day(dteStart)) Then
                            ' An hour-11 time also matches a 12:00 tick. Minute of 11:59 is 59, so
                            ' every minute passes the middle clause; because only the first match
                            ' is kept, this applies only when no earlier tick matched.
                            If Hour(dteTick) = intEventHour OrElse (intEventHour = 11 AndAlso Hour(dteTick) = 12 AndAlso Minute(dteTick) = 0) Then
                                If ((intEventMinute > CInt(Minute(dteTick) - (60 / intTickCount / 2)) AndAlso intEventMinute <= Minute(dteTick)) _
                                 OrElse (intEventHour = 11 AndAlso Hour(dteTick) = 12 AndAlso Minute(dteTick) = 0 AndAlso intEventMinute <= Minute(DateAdd(DateInterval.Minute, -1, dteTick))) _
                                 OrElse (intEventMinute <= CInt(Minute(dteTick) + (60 / intTickCount / 2)) AndAlso intEventMinute >= Minute(dteTick))) Then
                                    If objLine1 Is Nothing Then
                                        objLine1 = objLine

                                    End If
                                End If
                            End If
                        End If

                        ' This comes after the start test, so a tick on another date can still
                        ' serve as the start. A tick whose date differs from the end date skips
                        ' the end test, except one dated exactly a month after the end.
                        If DateSerial(Year(dteTick), Month(dteTick), Microsoft.VisualBasic.Day(dteTick)) <> DateSerial(Year(dteEnd), Month(dteEnd), IIf(intSessionHour = 24, Microsoft.VisualBasic.Day(dteEnd.AddDays(1)), Microsoft.VisualBasic.Day(dteEnd))) Then
                            dteDay = DateSerial(Year(dteTick), Month(dteTick), Microsoft.VisualBasic.Day(dteTick))
                            Dim dteDayEnd As DateTime = DateSerial(Year(dteEnd), Month(dteEnd), IIf(intSessionHour = 24, Microsoft.VisualBasic.Day(dteEnd.AddDays(1)), Microsoft.VisualBasic.Day(dteEnd)))

                            If dteDay <> dteDayEnd.AddMonths(1) Then
                                Continue For
                            End If
                        End If

                        ' The end test mirrors the start test, using the end hour and minute.
                        If Hour(dteTick) = IIf(intSessionHour = 24, 0, intSessionHour) OrElse (intSessionHour = 11 AndAlso Hour(dteTick) = 12 AndAlso Minute(dteTick) = 0) Then
                            If ((intSessionMinute > CInt(Minute(dteTick) - (60 / intTickCount / 2)) AndAlso intSessionMinute <= Minute(dteTick)) _
                             OrElse (intSessionHour = 11 AndAlso Hour(dteTick) = 12 AndAlso Minute(dteTick) = 0 AndAlso intSessionMinute <= Minute(DateAdd(DateInterval.Minute, -1, dteTick))) _
                             OrElse (intSessionMinute <= CInt(Minute(dteTick) + (60 / intTickCount / 2)) AndAlso intSessionMinute >= Minute(dteTick))) Then
                                If objLine2 Is Nothing Then
                                    objLine2 = objLine
                                End If
                            End If
                        End If
                    Next

                    ' For an unmatched start, a booking dated after BookingDate is flagged to
                    ' collapse onto its end tick; otherwise it starts at the first tick.
                    If objLine1 Is Nothing Then
                        If Common.Functions.DateOnly(dteStart) > dteBookingDate Then
                            booMoveToNextDay = True
                        Else
                            objLine1 = objEndLine
                        End If
                    End If

                    ' After the loop, dteTick and objLine hold the last tick. An end past the last
                    ' tick on the same or a later date stretches to it; otherwise the first tick is used.
                    If objLine2 Is Nothing Then
                        If DateSerial(Year(dteTick), Month(dteTick), Microsoft.VisualBasic.Day(dteTick)) <= DateSerial(Year(dteEnd), Month(dteEnd), Microsoft.VisualBasic.Day(dteEnd)) Then
                            objLine2 = objLine
                        Else
                            objLine2 = objEndLine
                        End If
                    End If

                    ' Collapsing sets Left to the end tick and Width to zero. For example, a
                    ' booking dated the day after BookingDate with no matching start tick is shown
                    ' with no width.
                    If booMoveToNextDay Then
                        objLine1 = objLine2

                        booMoveToNextDay = False
                    End If

                    lblSetupTeardown.Left = objLine1.Left
                    ' Width is the distance between the chosen ticks' Left positions, so the bar
                    ' runs from the start tick to the end tick.
                    lblSetupTeardown.Width = objLine2.Left - objLine1.Left
                    lblSetupTeardown.Visible = True
                End If

                ' Reset so the event label's tick search doesn't inherit the bar's matches.
                objLine1 = Nothing
                objLine2 = Nothing

                Dim lblEvent As DataDynamics.ActiveReports.Label = CType(alblEventLabels.Item(intEventLabelCount), DataDynamics.ActiveReports.Label)

                ' The taller label's band contains the bar's band.
                lblEvent.Top = 0.063
                lblEvent.Height = 0.188
                ' Nz turns a null DisplayText into empty text.
                lblEvent.Text = Common.Globals.Functions.Nz(drvBookings("DisplayText"), String.Empty)
                ' EventColor, like ReservationColor, is a packed ARGB integer.
                lblEvent.BackColor = Color.FromArgb(drvBookings("EventColor"))

                If Me.Fields("ComboRoomComponent").Value <> 0 AndAlso drvBookings("RoomID") <> Me.Fields("ID").Value Then
                    lblEvent.ForeColor = Color.Silver
                Else
                    lblEvent.ForeColor = SystemColors.ControlText
                End If

                Select Case CType(drvBookings("StatusTypeID"), Common.Constants.StatusType)
                    Case Common.Constants.StatusType.Tentative
                        lblEvent.Top += 0.05
                    Case Common.Constants.StatusType.WaitList
                        lblEvent.Top -= 0.05
                End Select

                ' The label uses event times, while the bar above used booking times.
                If intTimeZone = -1 Then
                    dteStart = drvBookings("TimeEventStart")
                    dteEnd = drvBookings("TimeEventEnd")
                Else
                    dteStart = drvBookings("DisplayTimeEventStart")
                    dteEnd = drvBookings("DisplayTimeEventEnd")
                End If

                intEventHour = Hour(dteStart)
                intEventMinute = Minute(dteStart)
                intSessionHour = Hour(dteEnd)
                intSessionMinute = Minute(dteEnd)

                ' Same rounding as for the bar: minutes above 52 move to the next hour, and hour
                ' 24 wraps to the next day.
                If intEventMinute > 52 Then
                    intEventHour += 1
                    intEventMinute = 0
                End If

                If intEventHour = 24 Then
                    dteStart = DateAdd(DateInterval.Day, 1, Common.Functions.DateOnly(dteStart))
                    intEventHour = 0
                End If

                If intSessionMinute > 52 Then
                    intSessionHour += 1
                    intSessionMinute = 0
                End If

                If intSessionHour = 24 Then
                    dteEnd = DateAdd(DateInterval.Day, 1, Common.Functions.DateOnly(dteEnd))
                    intSessionHour = 0
                End If

                ' Fallback left edge for the event label; it is the same item as the bar's
                ' fallback.
                objStartLine = CType(alinTicks.Item(0), DataDynamics.ActiveReports.Line)

                For Each objLine In alinTicks
                    dteTick = CType(objLine.Tag, DateTime)

                    If DateSerial(Year(dteTick), Month(dteTick), Microsoft.VisualBasic.Day(dteTick)) = DateSerial(Year(dteStart), Month(dteStart), Microsoft.VisualBasic.Day(dteStart)) Then
                        If Hour(dteTick) = intEventHour OrElse (intEventHour = 11 AndAlso Hour(dteTick) = 12 AndAlso Minute(dteTick) = 0) Then
                            If ((intEventMinute > CInt(Minute(dteTick) - (60 / intTickCount / 2)) AndAlso intEventMinute <= Minute(dteTick)) _
                             OrElse (intEventHour = 11 AndAlso Hour(dteTick) = 12 AndAlso Minute(dteTick) = 0 AndAlso intEventMinute <= Minute(DateAdd(DateInterval.Minute, -1, dteTick))) _
                             OrElse (intEventMinute <= CInt(Minute(dteTick) + (60 / intTickCount / 2)) AndAlso intEventMinute >= Minute(dteTick))) Then
                                If objLine1 Is Nothing Then
                                    objLine1 = objLine
                                End If
                            End If
                        End If
                    End If

                    ' Same date gate as for the bar: ticks on other dates never become the event's
                    ' end.
                    If DateSerial(Year(dteTick), Month(dteTick), Microsoft.VisualBasic.Day(dteTick)) <> DateSerial(Year(dteEnd), Month(dteEnd), IIf(intSessionHour = 24, Microsoft.VisualBasic.Day(dteEnd.AddDays(1)), Microsoft.VisualBasic.Day(dteEnd))) Then
                        dteDay = DateSerial(Year(dteTick), Month(dteTick), Microsoft.VisualBasic.Day(dteTick))
                        Dim dteDayEnd As DateTime = DateSerial(Year(dteEnd), Month(dteEnd), IIf(intSessionHour = 24, Microsoft.VisualBasic.Day(dteEnd.AddDays(1)), Microsoft.VisualBasic.Day(dteEnd)))

                        If dteDay <> dteDayEnd.AddMonths(1) Then
                            Continue For
                        End If
                    End If

                    If CType(Hour(dteTick) = IIf(intSessionHour = 24, 0, intSessionHour), Boolean) OrElse (intSessionHour = 11 AndAlso Hour(dteTick) = 12 AndAlso Minute(dteTick) = 0) Then
                        If ((intSessionMinute > CInt(Minute(dteTick) - (60 / intTickCount / 2)) AndAlso intSessionMinute <= Minute(dteTick)) _
                         OrElse (intSessionHour = 11 AndAlso Hour(dteTick) = 12 AndAlso Minute(dteTick) = 0 AndAlso intSessionMinute <= Minute(DateAdd(DateInterval.Minute, -1, dteTick))) _
                         OrElse (intSessionMinute <= CInt(Minute(dteTick) + (60 / intTickCount / 2)) AndAlso intSessionMinute >= Minute(dteTick))) Then
                            If objLine2 Is Nothing Then
                                objLine2 = objLine
                            End If
                        End If
                    End If
                Next

                ' Same fallbacks as for the bar; the note above about the last tick applies to
                ' objLine2 here too.
                If objLine1 Is Nothing Then
                    If Common.Functions.DateOnly(dteStart) > dteBookingDate Then
                        booMoveToNextDay = True
                    Else
                        objLine1 = objStartLine
                    End If
                End If

                If objLine2 Is Nothing Then
                    If DateSerial(Year(dteTick), Month(dteTick), Microsoft.VisualBasic.Day(dteTick)) <= DateSerial(Year(dteEnd), Month(dteEnd), Microsoft.VisualBasic.Day(dteEnd)) Then
                        objLine2 = objLine
                    Else
                        objLine2 = objStartLine
                    End If
                End If

                If booMoveToNextDay Then
                    objLine1 = objLine2

                    booMoveToNextDay = False
                End If

                lblEvent.Left = objLine1.Left
                lblEvent.Width = objLine2.Left - objLine1.Left
                lblEvent.Visible = True

                ' The next booking takes the next pair. A room with more bookings than pairs makes
                ' Item throw, and the handler ends that row.
                intEventLabelCount += 1
            Next
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
	End Sub

	''' <summary>
	''' Runs before any row is formatted, so the label pool exists before Detail_Format indexes into
	''' it.
	''' </summary>
	Private Sub rptBookBookings_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.ReportStart
		Try
			Dim lblEvent As DataDynamics.ActiveReports.Label
            Dim lblSetupTeardown As DataDynamics.ActiveReports.Label
			Dim intBookingCount As Integer

            ' RoomCode chooses the Room column; otherwise Description is bound.
            If Me.blnRoomCode Then
                Me.txtRoom.DataField = "Room"
            Else
                Me.txtRoom.DataField = "Description"
            End If

            If Me.blnBuildingCode Then
                Me.txtBuilding.DataField = "BuildingCode"
            Else
                Me.txtBuilding.DataField = "BuildingDescription"
            End If

            ' Applies Detail_Format's filter to every room in the data source and keeps the
            ' largest count. Rooms with 2, 5 and 3 bookings give 5 label pairs.
            For Each drvBooking As DataRowView In Me.DataSource
                dvwBookings.RowFilter = "TimeBookingEnd >= '" & dteBookingDate.AddHours(intBookStartHour) & "' AND TimeBookingStart < '" & dteBookingDate.AddHours(intBookStartHour + 23).AddMinutes(1439) & "' AND (RoomAccess <> 0 OR RoomViewable <> 0) AND AssociatedRoomID = " & drvBooking("ID")

                If dvwBookings.Count > intBookingCount Then
                    intBookingCount = dvwBookings.Count
                End If
            Next

            ' If no room has a booking, no labels are created and Detail_Format has nothing to
            ' place.
            For intControlCount As Integer = 1 To intBookingCount
                lblSetupTeardown = New DataDynamics.ActiveReports.Label
                lblSetupTeardown.Visible = False
                ' 8-point font in the default face; with MultiLine and WordWrap off, the text
                ' stays on one line.
                lblSetupTeardown.Font = New Font(lblSetupTeardown.Font.Name, 8)
                lblSetupTeardown.MultiLine = False
                lblSetupTeardown.WordWrap = False

                ' Added to the Detail section so the label renders in each detail row; the list
                ' keeps the reference for repositioning.
                Me.Detail.Controls.Add(lblSetupTeardown)

                ' List position matches creation order, which is the index Detail_Format uses.
                alblSetupTeardownLabels.Add(lblSetupTeardown)

                lblEvent = New DataDynamics.ActiveReports.Label
                lblEvent.Visible = False
                lblEvent.Font = New Font(lblEvent.Font.Name, 8)
                lblEvent.MultiLine = False
                lblEvent.WordWrap = False

                Me.Detail.Controls.Add(lblEvent)

                alblEventLabels.Add(lblEvent)
            Next
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
	End Sub

	''' <summary>
	''' Formats the building caption for each building group.
	''' </summary>
	Private Sub ghBuildingID_Format(ByVal sender As Object, ByVal e As EventArgs) Handles ghBuildingID.Format
		Try
            ' When codes are shown but the building's code is empty, the description is shown
            ' instead.
            If Me.txtBuilding.DataField = "BuildingCode" AndAlso Me.txtBuilding.Text = String.Empty Then
                Me.txtBuilding.Text = Me.Fields("BuildingDescription").Value
            End If

            ' When the report spans several time zones, the zone abbreviation is appended in
            ' parentheses after the name; a null or blank abbreviation adds nothing.
            If Me.blnMultipleTimeZones AndAlso Common.Globals.Functions.Nz(Me.Fields("TimeZoneAbbreviation").Value, String.Empty) <> String.Empty Then
                Me.txtBuilding.Text &= " (" & Me.Fields("TimeZoneAbbreviation").Value & ")"
            End If
        Catch ex As Exception
            Common.Globals.Functions.ErrorHandler(ex)
        End Try
	End Sub

End Class
