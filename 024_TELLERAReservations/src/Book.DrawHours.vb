' Builds the time ruler of the booking view one day per call: hour ticks, hour and day labels and
' the day or month header bars go into the header panel, and a vertical divider line for each hour
' goes into the body panel. A call with intDay 0 resets three fields that carry the header
' position, the tracked month and a header flag from one call to the next. Later days are drawn
' with rising intDay, so each header bar continues where the previous one ended. For each hour it
' places a main tick, a sub-header label and a body line, then column labels with minute ticks
' between them, moving a running x that the function returns. Header bars are added at midnight
' crossings, or in month view at month changes, and the view's last day closes with a final
' separator and header.
#Region " Imports "

Imports System.Data.SqlClient
Imports TELLERA.Common.DataAccess.SqlClientFactory
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Data.SqlClient
Imports TELLERA.QueryRequestDtos
Imports TELLERA.Common.Structures
Imports TELLERA.Common.Support
Imports TELLERA.Common.Controls
Imports TELLERA.Configuration
Imports TELLERA.Outlook.Outlook
Imports Constants = TELLERA.Common.Constants

#End Region

Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

#Region " Private Declarations "

    ''' <summary>
    ''' Running x of the header-bar row, kept across calls: each day or month header and separator
    ''' starts here, and the value moves past each one that is added.
    ''' </summary>
    Private intCurrentXHR As Integer
    ''' <summary>
    ''' Month at the last header boundary; in month view a header bar is drawn only at a midnight
    ''' whose month differs from this value.
    ''' </summary>
    Private intCurrentMonth As Integer
    ''' <summary>
    ''' Becomes True once a header bar has been added since the intDay 0 reset; month view reads it
    ''' to decide whether a separator comes before the next month bar and how that bar's width is
    ''' worked out.
    ''' </summary>
    Private boolMonthStartLabelIsPartOfWeek As Boolean


#End Region

    ''' <summary>
    ''' Draws one day's ruler starting at x intLeftOffset and returns the x after its last tick.
    ''' intDay is the column index within the view, intDrawHourInterval is the hour step between
    ''' drawn ticks, and intDisplayHourInterval picks which of those ticks are visible. The 24 tick
    ''' closes the day; the loop reaches it only when intDrawHourInterval divides 24, and only then
    ''' are the closing labels drawn.
    ''' </summary>
    Private Function DrawBookHours(ByVal dteDate As Date, ByVal intDisplayHourInterval As Integer, ByVal intLeftOffset As Integer, ByVal intDay As Integer, ByVal intDrawHourInterval As Integer) As Integer

        Dim lblHour As BookIntervalTick
        Dim lblBookingInterval As BookIntervalTick
        Dim lblDivider As System.Windows.Forms.Label
        Dim lblSubHeaderLabel As BookHeaderLabel
        Dim lblSubHeaderLabelDay As BookHeaderLabel = Nothing

        Dim lblHeaderHours As BookHeaderLabel = Nothing
        Dim lblMonthFirstDayLabel As BookHeaderLabel = Nothing
        Dim lblHeaderDivider As BookHeaderLabel = Nothing
        Dim lblFirstHourHeader As BookHeaderLabel = Nothing

        Dim intHour As Integer
        Dim intCurrentX As Integer
        Dim i As Integer
        Dim intActualDayHour As Integer
        Dim boolVisible As Boolean

        ' Header text colour; after a header bar is drawn in this call it switches to
        ' clrHeaderDayBar, so the hour labels that follow in the same call use that colour.
        Dim clrHeader As Color = SystemColors.ControlText
        Dim clrBody As Color = Color.LightGray
        Dim clrMidnightDivider As Color = SystemColors.ControlDark
        Dim clrHeaderDayBar As Color = Color.Blue

        ' Cleared on each call and then set from the first tick this call creates, so after the
        ' call it holds the start time of this day's ruler.
        dteBookStartTime = Nothing

        intCurrentX = intLeftOffset

        ' Day 0 starts a new drawing: the shared header position, tracked month and header flag
        ' are reset so nothing carries over from an earlier layout.
        If intDay = 0 Then
            Me.intCurrentXHR = 0
            Me.intCurrentMonth = Month(dteDate)
            boolMonthStartLabelIsPartOfWeek = False
        End If

        For intHour = 0 To 24 Step intDrawHourInterval

            ' On later days in week and month view the midnight tick is not drawn and x only moves
            ' by Globals.BookIntervalWidth, because the previous day's 24 tick already closed that
            ' boundary.
            If intDay > 0 And intHour = 0 And intView <> Constants.BookView.Day Then
                intCurrentX = intCurrentX + Globals.BookIntervalWidth

                Continue For
            End If

            ' Day view shows every drawn tick; in other views the first tick always shows and the
            ' rest only on multiples of intDisplayHourInterval, e.g. step 1 with display 3 shows
            ' hours 0, 3, 6 and so on.
            If intView = Constants.BookView.Day Or intHour = 0 Then
                boolVisible = True
            Else
                boolVisible = ((intHour Mod intDisplayHourInterval) = 0)
            End If

            ' Offsets the loop by the configured day start, so with intDayStartHour 7 loop hour 0
            ' is 07:00 and hour 24 is 07:00 on the next date.
            intActualDayHour = intHour + intDayStartHour

            If intView = Constants.BookView.Month And intActualDayHour = 12 Then
                'create booking interval tick invisibly at 12 hours so we has an accurate reference to ticks for monthview in case the day starts at some other numerical hour value
                lblHour = NewBookIntervalTick(True)
            Else
                'create booking interval tick
                lblHour = NewBookIntervalTick()
            End If

            lblHour.DateTime = DateAdd(DateInterval.Hour, intActualDayHour, dteDate)
            lblHour.Left = intCurrentX
            lblHour.Name = "lblInterval" & intHour

            If dteBookStartTime = Nothing Then dteBookStartTime = lblHour.DateTime

            'assign booking interval tick to hour label array
            pnlBookingsHeader.Controls.Add(lblHour)
            ' alblHours gathers every tick from left to right, main ticks and minute ticks alike.
            alblHours.Add(lblHour)

            lblHour.Visible = boolVisible

            'create booking subheader related to the interval
            lblSubHeaderLabel = New BookHeaderLabel
            lblSubHeaderLabel.Name = "lblSubHeader" & intDay & intHour
            lblSubHeaderLabel.DateTime = lblHour.DateTime

            ' In month view only the 12 o'clock label gets a tooltip and mouse handlers, plus a
            ' second label for the weekday, and the two labels are linked to each other through
            ' SetAssociatedLabel; other views give every hour label a full date-time tooltip.
            If intView = Constants.BookView.Month Then
                If Hour(lblHour.DateTime) = 12 Then
                    tipBook.SetToolTip(lblSubHeaderLabel, Format(lblHour.DateTime, Variables.TELLERAUser.FormatDateLong))

                    AddHandler lblSubHeaderLabel.MouseUp, AddressOf lblHeader_MouseUp
                    AddHandler lblSubHeaderLabel.MouseMove, AddressOf lblHeader_MouseMove
                    AddHandler lblSubHeaderLabel.MouseLeave, AddressOf lblHeader_MouseLeave

                    lblSubHeaderLabelDay = New BookHeaderLabel
                    lblSubHeaderLabelDay.Name = "lblSubHeaderDay" & intDay & intHour
                    lblSubHeaderLabelDay.DateTime = lblHour.DateTime
                    tipBook.SetToolTip(lblSubHeaderLabelDay, Format(lblHour.DateTime, Variables.TELLERAUser.FormatDateLong))
                    AddHandler lblSubHeaderLabelDay.MouseUp, AddressOf lblHeader_MouseUp
                    AddHandler lblSubHeaderLabelDay.MouseMove, AddressOf lblHeader_MouseMove
                    AddHandler lblSubHeaderLabelDay.MouseLeave, AddressOf lblHeader_MouseLeave

                    lblSubHeaderLabel.SetAssociatedLabel(lblSubHeaderLabelDay)
                    lblSubHeaderLabelDay.SetAssociatedLabel(lblSubHeaderLabel)
                End If
            Else
                tipBook.SetToolTip(lblSubHeaderLabel, Format(lblHour.DateTime, Variables.TELLERAUser.FormatDateTimeFull))
            End If

            'create hours label with text displaying each hour
            If Hour(lblHour.DateTime) > 12 Then
                ' Afternoon hours show as 13 to 23 with MilitaryTime and otherwise have 12 taken
                ' off, e.g. 15 becomes 3.
                If Variables.TELLERAUser.MilitaryTime Then
                    lblSubHeaderLabel.Text = Hour(lblHour.DateTime)
                Else
                    lblSubHeaderLabel.Text = Hour(lblHour.DateTime) - 12
                End If
            ElseIf Hour(lblHour.DateTime) = 0 Then

                ' Month view gives midnight labels no text, because they are drawn as separators
                ' further down.
                If intView <> Constants.BookView.Month Then
                    If Variables.TELLERAUser.MilitaryTime = True Then
                        lblSubHeaderLabel.Text = "0"
                    Else
                        lblSubHeaderLabel.Text = "12a"
                    End If
                End If

                ' A header bar is added at a midnight after the ruler's first tick, that is, where
                ' the ruler crosses into the next date; in month view this happens only when that
                ' midnight also starts a new month. The bar runs from intCurrentXHR to this point
                ' and carries dteDate, the date being closed.
                If intHour > 0 AndAlso (intView <> Constants.BookView.Month OrElse (intView = Constants.BookView.Month AndAlso Month(lblHour.DateTime) <> Me.intCurrentMonth)) Then

#Region "Create Header Hour Divider Label"
                    Select Case intView
                        Case Constants.BookView.Day
                            lblFirstHourHeader = New BookHeaderLabel
                            lblFirstHourHeader.Width = intCurrentX
                        Case Constants.BookView.Week
                            ' Week view places a 2-pixel sunken separator before each day's
                            ' header, shifted by the left margin on the first day, and moves
                            ' intCurrentXHR past it so the header starts just to its right.
                            lblHeaderDivider = New BookHeaderLabel
                            lblHeaderDivider.Height = DaySeparatorLabelTop
                            lblHeaderDivider.Width = 2
                            lblHeaderDivider.BorderStyle = BorderStyle.Fixed3D
                            If intDay = 0 Then
                                lblHeaderDivider.Left = Me.intCurrentXHR + BookLeftRightMarginWidth
                                Me.intCurrentXHR += BookLeftRightMarginWidth + 2
                            Else
                                lblHeaderDivider.Left = Me.intCurrentXHR
                                Me.intCurrentXHR += 2
                            End If
                            pnlBookingsHeader.Controls.Add(lblHeaderDivider)
                            lblFirstHourHeader = New BookHeaderLabel
                            ' The width runs from the header start to the current tick, so the bar
                            ' covers the whole day column.
                            lblFirstHourHeader.Width = intCurrentX - Me.intCurrentXHR
                        Case Constants.BookView.Month
                            ' A separator comes before a month bar only when an earlier header
                            ' exists; the first month bar starts at the left edge with none.
                            If boolMonthStartLabelIsPartOfWeek = True Then
                                lblHeaderDivider = New BookHeaderLabel
                                lblHeaderDivider.Height = DaySeparatorLabelTop
                                lblHeaderDivider.Width = 2
                                lblHeaderDivider.BorderStyle = BorderStyle.Fixed3D
                                lblHeaderDivider.Left = Me.intCurrentXHR
                                Me.intCurrentXHR += 2
                                pnlBookingsHeader.Controls.Add(lblHeaderDivider)
                            End If
                            lblFirstHourHeader = New BookHeaderLabel
                            If boolMonthStartLabelIsPartOfWeek = True Then
                                lblFirstHourHeader.SetTickLabel(lblHeaderDivider)
                                'width + the difference from the last month divider to the previous day. 2 is the amount added for the vertical bar.
                                lblFirstHourHeader.Width = (intDay * Globals.BookDayWidth) - 2
                            Else
                                ' The first month bar starts at intCurrentXHR, which is 0 after
                                ' the reset, so a width of intCurrentX makes it end at this tick.
                                lblFirstHourHeader.Width = intCurrentX
                            End If
                    End Select
#End Region

                    lblFirstHourHeader.Height = DaySeparatorLabelTop
                    lblFirstHourHeader.Left = Me.intCurrentXHR

                    'where and how we create the header labels is dependant
                    'on our bookview. we need to keep track of this current positioning
                    Select Case intView
                        Case Constants.BookView.Day
                            lblFirstHourHeader.DateTime = dteDate
                            lblFirstHourHeader.TextAlign = ContentAlignment.MiddleLeft
                            lblFirstHourHeader.Text = Format(dteDate, Variables.TELLERAUser.FormatDateLong)
                            tipBook.SetToolTip(lblFirstHourHeader, Format(dteDate, Variables.TELLERAUser.FormatDateLong))

                            lblFirstHourHeader.Name = "lblHeader0"
                            Me.intCurrentXHR = intCurrentX
                        Case Constants.BookView.Week
                            lblFirstHourHeader.DateTime = dteDate
                            lblFirstHourHeader.TextAlign = ContentAlignment.MiddleCenter
                            lblFirstHourHeader.Text = Format(dteDate, Variables.TELLERAUser.FormatDateShortPlusDay)
                            tipBook.SetToolTip(lblFirstHourHeader, Format(dteDate, Variables.TELLERAUser.FormatDateLong))
                            lblFirstHourHeader.Name = "lblHeader" & intDay
                            AddHandler lblFirstHourHeader.MouseUp, AddressOf lblHeader_MouseUp
                            AddHandler lblFirstHourHeader.MouseMove, AddressOf lblHeader_MouseMove
                            AddHandler lblFirstHourHeader.MouseLeave, AddressOf lblHeader_MouseLeave

                            Me.intCurrentXHR = intCurrentX
                        Case Constants.BookView.Month
                            lblFirstHourHeader.DateTime = dteStartDate
                            lblFirstHourHeader.TextAlign = ContentAlignment.MiddleLeft
                            lblFirstHourHeader.Text = Format(dteDate, "MMMM") & " " & Year(dteDate)
                            lblFirstHourHeader.MonthHeader = True
                            tipBook.SetToolTip(lblFirstHourHeader, Format(dteDate, "MMMM") & " " & Year(dteDate))
                            lblFirstHourHeader.Name = "lblHeader" & intDay
                            ' After a later month bar the header position moves to that bar's
                            ' right edge; after the first bar it moves to the current tick.
                            If boolMonthStartLabelIsPartOfWeek = True Then
                                Me.intCurrentXHR = lblFirstHourHeader.Left + lblFirstHourHeader.Width
                            Else
                                Me.intCurrentXHR = intCurrentX
                            End If
                    End Select

                    SetLabelTextToSize(lblFirstHourHeader)

                    'add the label header group to the top of the page
                    pnlBookingsHeader.Controls.Add(lblFirstHourHeader)

                    'add the label header to the array
                    alblHeaderLabels.Add(lblFirstHourHeader)

                    clrHeader = clrHeaderDayBar
                    ' Records the month now starting, so month view adds no further bar until the
                    ' next month change.
                    Me.intCurrentMonth = Month(lblHour.DateTime)

                    ' Set in every view, but read only by the month-view branches.
                    boolMonthStartLabelIsPartOfWeek = True
                End If

            ElseIf Hour(lblHour.DateTime) = 12 Then

                If intView = Constants.BookView.Month Then
                    ' Month view's 12 o'clock label shows the day of the month, e.g. "5" on the
                    ' 5th, and its paired label shows the first letter of the short weekday name.
                    lblSubHeaderLabel.Text = DateAndTime.Day(lblHour.DateTime)
                    If lblSubHeaderLabelDay Is Nothing = False Then
                        lblSubHeaderLabelDay.Text = Mid(Format(lblHour.DateTime, "ddd"), 1, 1)
                    End If
                Else
                    If Variables.TELLERAUser.MilitaryTime Then
                        lblSubHeaderLabel.Text = "12"
                    Else
                        lblSubHeaderLabel.Text = "12p"

                    End If
                End If
            Else
                lblSubHeaderLabel.Text = Hour(lblHour.DateTime)
            End If

            'position subheader
            If intView = Constants.BookView.Month AndAlso Hour(lblHour.DateTime) <> 12 Then '12 will be monthview's place holder interval
                ' In month view every tick except 12 o'clock turns into a 2-pixel sunken vertical
                ' bar that separates the days.
                lblSubHeaderLabel.BorderStyle = BorderStyle.Fixed3D
                lblSubHeaderLabel.Width = 2
                lblSubHeaderLabel.Left = intCurrentX
                lblSubHeaderLabel.Height = DaySeparatorLabelTop

                ' The day width is learned once, at the 24 tick of the first day drawn: x minus
                ' the left margin plus 2. For example, x 110 with a margin of 10 gives 102. The
                ' first day's label, made before this width was known, is then resized to 98 and
                ' its weekday label aligned to it.
                If intHour = 24 AndAlso Globals.BookDayWidth = 0 Then
                    Globals.BookDayWidth = intCurrentX - BookLeftRightMarginWidth + 2

                    If lblMonthFirstDayLabel Is Nothing = False Then
                        lblMonthFirstDayLabel.Width = Globals.BookDayWidth - 4
                        If lblMonthFirstDayLabel.AssociatedLabel Is Nothing = False Then
                            lblMonthFirstDayLabel.AssociatedLabel.Left = lblMonthFirstDayLabel.Left
                            lblMonthFirstDayLabel.AssociatedLabel.Width = lblMonthFirstDayLabel.Width
                        End If
                    End If
                End If
            Else

                If intView <> Constants.BookView.Week Then
                    ' Week view keeps the label's default fore colour.
                    lblSubHeaderLabel.ForeColor = clrHeader
                End If

                If intView = Constants.BookView.Month Then
                    ' On the first day BookDayWidth is still 0, so the label is parked at x 12 and
                    ' kept in lblMonthFirstDayLabel to be resized once the 24 tick sets the width.
                    If Globals.BookDayWidth = 0 Then
                        lblMonthFirstDayLabel = lblSubHeaderLabel
                        lblSubHeaderLabel.Left = 12 'SET MONTHVIEW TEXT MONTH
                    Else
                        lblSubHeaderLabel.Width = Globals.BookDayWidth - 2
                        ' Centres the label on the 12 o'clock tick: with BookDayWidth 102 the
                        ' width is 100, and at x 500 the label's left is 450.
                        lblSubHeaderLabel.Left = intCurrentX - (lblSubHeaderLabel.Width / 2)
                    End If
                    lblSubHeaderLabel.TextAlign = ContentAlignment.TopCenter
                    lblSubHeaderLabel.Height = 16
                Else
                    ' Other views measure the drawn text so the autosized label sits centred over
                    ' its tick; text 14 pixels wide at x 200 starts at 193.
                    Dim sizLabel As Single
                    Using grfLabel As Graphics = lblSubHeaderLabel.CreateGraphics
                        sizLabel = grfLabel.MeasureString(lblSubHeaderLabel.Text, lblSubHeaderLabel.Font).Width
                    End Using

                    lblSubHeaderLabel.AutoSize = True
                    lblSubHeaderLabel.Left = intCurrentX - (sizLabel / 2)
                End If

                ' The weekday label takes the same width and centring and sits just below the day
                ' number.
                If lblSubHeaderLabelDay Is Nothing = False Then
                    lblSubHeaderLabelDay.ForeColor = clrHeader
                    lblSubHeaderLabelDay.TextAlign = ContentAlignment.TopCenter
                    lblSubHeaderLabelDay.Width = Globals.BookDayWidth - 2
                    lblSubHeaderLabelDay.Height = 16
                    lblSubHeaderLabelDay.Left = intCurrentX - (lblSubHeaderLabelDay.Width / 2)
                    lblSubHeaderLabelDay.Top = 20 + lblSubHeaderLabel.Height
                End If
            End If

            lblSubHeaderLabel.Top = 20

            If intView = Constants.BookView.Month AndAlso lblSubHeaderLabelDay Is Nothing = False Then
                ' The Contains checks keep each month-view label listed once in
                ' alblSubHeaderLabels; other views add no hour labels to that list.
                If alblSubHeaderLabels.Contains(lblSubHeaderLabel) = False Then alblSubHeaderLabels.Add(lblSubHeaderLabel)
                If alblSubHeaderLabels.Contains(lblSubHeaderLabelDay) = False Then alblSubHeaderLabels.Add(lblSubHeaderLabelDay)
            End If

            'add label to top of page
            pnlBookingsHeader.Controls.Add(lblSubHeaderLabel)

            lblSubHeaderLabel.Visible = boolVisible
            lblSubHeaderLabel.BringToFront()
            If lblSubHeaderLabelDay Is Nothing = False Then
                pnlBookingsHeader.Controls.Add(lblSubHeaderLabelDay)
                lblSubHeaderLabelDay.Visible = boolVisible
                lblSubHeaderLabelDay.BringToFront()
                ' Cleared so the next iteration does not treat this pair as its own; the checks
                ' above rely on it being Nothing for every month-view tick except 12 o'clock.
                lblSubHeaderLabelDay = Nothing
            End If


            'create the hour divider
            lblBookingInterval = New BookIntervalTick
            lblBookingInterval.DateTime = lblHour.DateTime
            lblBookingInterval.Top = 0
            ' The body line spans the full height and is anchored top and bottom, so it stretches
            ' when the body resizes; BookBodyOffset shifts header x into body x.
            lblBookingInterval.Height = pnlBookingsBody.Height
            lblBookingInterval.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Bottom
            lblBookingInterval.Width = 1

            lblBookingInterval.Left = intCurrentX - Globals.BookBodyOffset

            ' Midnight lines take the darker colour so day boundaries stand out in the body.
            If Hour(lblBookingInterval.DateTime) = 0 Then
                lblBookingInterval.BackColor = clrMidnightDivider
            Else
                lblBookingInterval.BackColor = clrBody
            End If

            'add hour divider to body
            pnlBookingTemp.Controls.Add(lblBookingInterval)
            lblBookingInterval.Visible = boolVisible
            lblBookingInterval.BringToFront()

            ' Steps past the 2-pixel main tick before the columns are laid out.
            intCurrentX = intCurrentX + 2

            ' The 24 tick closes the day and gets no columns after it.
            If intHour <> 24 Then

                'create divisions
                For i = 0 To Globals.BookColumnDivision - 1

                    lblDivider = New Label
                    lblDivider.Height = pnlBookingsHeader.Height - DaySeparatorLabelTop
                    lblDivider.Top = 20
                    lblDivider.Width = Globals.BookIntervalBaseWidth
                    lblDivider.Left = intCurrentX
                    pnlBookingsHeader.Controls.Add(lblDivider)

                    intCurrentX = intCurrentX + Globals.BookIntervalBaseWidth

                    If i <> Globals.BookColumnDivision - 1 Then

                        lblHour = NewBookIntervalTick(True)
                        lblHour.DateTime = DateAdd(DateInterval.Hour, intActualDayHour, dteDate)
                        ' The minute offset is 60 / BookColumnDivision × (i + 1); with 4 divisions
                        ' the ticks fall at 15, 30 and 45.
                        lblHour.DateTime = DateAdd(DateInterval.Minute, (60 / Globals.BookColumnDivision * (i + 1)), lblHour.DateTime)
                        lblHour.Left = intCurrentX

                        lblHour.Name = "lblIntervalDivision" & intHour & i

                        ' Quarter-hour ticks are raised and lengthened by a third of their height
                        ' so they stand out, and intTickTopQuarterHour keeps the resulting top.
                        If Minute(lblHour.DateTime) = 15 OrElse Minute(lblHour.DateTime) = 30 OrElse Minute(lblHour.DateTime) = 45 Then
                            lblHour.Top -= lblHour.Height / 3
                            lblHour.Height += lblHour.Height / 3

                            intTickTopQuarterHour = lblHour.Top
                        End If

                        'add to both the header and the hour list
                        pnlBookingsHeader.Controls.Add(lblHour)
                        alblHours.Add(lblHour)
                        intCurrentX = intCurrentX + 2

                    End If
                Next
            Else

                ' Only after the view's last column (the single day, day 6 of a week or day 30 of
                ' a month) are a closing separator and a final header drawn, covering the span
                ' since the last header bar.
                If intView = Constants.BookView.Day OrElse
                    (intView = Constants.BookView.Week AndAlso intDay = 6) OrElse
                    (intView = Constants.BookView.Month AndAlso intDay = 30) Then

#Region "Create Ending Day Separator Label"
                    lblHeaderDivider = New BookHeaderLabel
                    lblHeaderDivider.Height = DaySeparatorLabelTop
                    lblHeaderDivider.Width = 2
                    lblHeaderDivider.BorderStyle = BorderStyle.Fixed3D
                    lblHeaderDivider.Left = Me.intCurrentXHR
                    Me.intCurrentXHR += 2

                    pnlBookingsHeader.Controls.Add(lblHeaderDivider)
#End Region

#Region "Create Ending Header Hours Label"
                    lblHeaderHours = New BookHeaderLabel
                    lblHeaderHours.SetTickLabel(lblHeaderDivider)

                    lblHeaderHours.Height = DaySeparatorLabelTop
                    lblHeaderHours.DateTime = dteDate

                    ' Day view labels the span after the last header bar with the next date, and
                    ' month view labels it with dteDate's month; the week case sets no text here.
                    Select Case intView
                        Case Constants.BookView.Day
                            lblHeaderHours.DateTime = dteDate.AddDays(1)
                            lblHeaderHours.TextAlign = ContentAlignment.MiddleLeft
                            lblHeaderHours.Text = Format(dteDate.AddDays(1), Variables.TELLERAUser.FormatDateLong)
                            tipBook.SetToolTip(lblHeaderHours, Format(dteDate.AddDays(1), Variables.TELLERAUser.FormatDateLong))

                            lblHeaderHours.Name = "lblHeader1"
                            alblHeaderLabels.Add(lblHeaderHours)
                        Case Constants.BookView.Month
                            lblHeaderHours.TextAlign = ContentAlignment.MiddleLeft
                            lblHeaderHours.Text = Format(dteDate, "MMMM") & " " & Year(dteDate)
                            lblHeaderHours.MonthHeader = True
                            tipBook.SetToolTip(lblHeaderHours, Format(dteDate, "MMMM") & " " & Year(dteDate))
                            lblHeaderHours.Name = "lblHeader" & intDay
                            alblHeaderLabels.Add(lblHeaderHours)
                    End Select

                    lblHeaderHours.Left = Me.intCurrentXHR
                    ' Ends the header 2 pixels before the final x, which is the left edge of the
                    ' 24 tick just placed.
                    lblHeaderHours.Width = intCurrentX - 2 - Me.intCurrentXHR

                    SetLabelTextToSize(lblHeaderHours)

                    pnlBookingsHeader.Controls.Add(lblHeaderHours)
#End Region

                End If

            End If

        Next

        ' This is the right edge of the 24 tick, or of the last drawn tick when the step skips 24.
        Return intCurrentX

    End Function

End Class
