' Renders one week row of a calendar, with seven day-number boxes and seven event subreports for
' consecutive days beginning at StartDate. Callers set the write-only properties before the report
' runs. ReportStart then fills in the day numbers, greys or hides days outside CalendarMonth and
' records a grey-out flag per column. Detail_Format filters the shared event view for each day in
' turn and gives every day that has matching rows its own rptEventCalendarEvent subreport, passing
' on that column's flag.
Imports TELLERA.Common.Globals
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Public Class rptEventCalendarDates

#Region "Properties"
    ''' <summary>
    ''' The same view object is stored here, and Detail_Format overwrites its RowFilter for each
    ''' day, so the caller's filter does not survive formatting.
    ''' </summary>
    Public WriteOnly Property Events() As System.Data.DataView
        Set(ByVal Value As Data.DataView)
            dvwEvents = Value
        End Set
    End Property
    ''' <summary>
    ''' Column N shows StartDate plus N-1 days, so StartDate is the date in the first column.
    ''' </summary>
    Public WriteOnly Property StartDate() As Date
        Set(ByVal Value As Date)
            dteStartDate = Value
        End Set
    End Property
    Public WriteOnly Property ShowAdjacentDays() As Boolean
        Set(ByVal Value As Boolean)
            blnShowAdjacentDays = Value
        End Set
    End Property
    Public WriteOnly Property GreyOutAdjacentDays() As Boolean
        Set(ByVal Value As Boolean)
            blnGreyOutAdjacentDays = Value
        End Set
    End Property
    ''' <summary>
    ''' Each day is compared only against this month number, to decide whether it falls outside the
    ''' month.
    ''' </summary>
    Public WriteOnly Property CalendarMonth() As Integer
        Set(ByVal Value As Integer)
            intMonth = Value
        End Set
    End Property
    ''' <summary>
    ''' Zero means no room filter; any other value limits events to that room, plus holidays.
    ''' </summary>
    Public WriteOnly Property RoomID() As Integer
        Set(ByVal Value As Integer)
            intRoomID = Value
        End Set
    End Property
    Public WriteOnly Property UseEventDate() As Boolean
        Set(ByVal Value As Boolean)
            blnUseEventDate = Value
        End Set
    End Property
#End Region

#Region "Class Level Variables"

    Dim dvwEvents As Data.DataView
    Dim dteStartDate As Date
    Dim blnShowAdjacentDays As Boolean
    Dim blnGreyOutAdjacentDays As Boolean
    ''' <summary>
    ''' Holds the result for the current loop day only.
    ''' </summary>
    Dim blnGreyOut As Boolean
    Dim intMonth As Integer
    Dim intYear As Integer
    Dim intRoomID As Integer
    ''' <summary>
    ''' These seven flags start False and are set only for out-of-month days. Detail_Format reads
    ''' them after ReportStart has run.
    ''' </summary>
    Dim blnColumn1GreyOut As Boolean
    Dim blnColumn2GreyOut As Boolean
    Dim blnColumn3GreyOut As Boolean
    Dim blnColumn4GreyOut As Boolean
    Dim blnColumn5GreyOut As Boolean
    Dim blnColumn6GreyOut As Boolean
    Dim blnColumn7GreyOut As Boolean
    Dim blnUseEventDate As Boolean
#End Region

    Private Sub rptEventCalendarDates_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Try
            Dim txtDay As DataDynamics.ActiveReports.TextBox = Nothing

            ' Each box shows only the day of the month, for example 30 rather than the full date.
            txtDay1.Text = CStr(Microsoft.VisualBasic.DateAndTime.Day(dteStartDate))
            txtDay2.Text = CStr(Microsoft.VisualBasic.DateAndTime.Day(dteStartDate.AddDays(1)))
            txtDay3.Text = CStr(Microsoft.VisualBasic.DateAndTime.Day(dteStartDate.AddDays(2)))
            txtDay4.Text = CStr(Microsoft.VisualBasic.DateAndTime.Day(dteStartDate.AddDays(3)))
            txtDay5.Text = CStr(Microsoft.VisualBasic.DateAndTime.Day(dteStartDate.AddDays(4)))
            txtDay6.Text = CStr(Microsoft.VisualBasic.DateAndTime.Day(dteStartDate.AddDays(5)))
            txtDay7.Text = CStr(Microsoft.VisualBasic.DateAndTime.Day(dteStartDate.AddDays(6)))

            ' The counter picks the matching box, so box N+1 always pairs with StartDate plus N
            ' days.
            For intCounter As Integer = 0 To 6
                Select Case intCounter
                    Case 0
                        txtDay = txtDay1
                    Case 1
                        txtDay = txtDay2
                    Case 2
                        txtDay = txtDay3
                    Case 3
                        txtDay = txtDay4
                    Case 4
                        txtDay = txtDay5
                    Case 5
                        txtDay = txtDay6
                    Case 6
                        txtDay = txtDay7
                End Select

                Dim dteDate As Date = dteStartDate.AddDays(intCounter)
                ' Example: with StartDate 28 April and CalendarMonth 5, days 28 to 30 are greyed
                ' and 1 to 4 display normally.
                blnGreyOut = Not (dteDate.Month = intMonth)
                If blnGreyOut = True Then
                    txtDay.ForeColor = System.Drawing.SystemColors.GrayText
                    ' An out-of-month day stays visible in grey only when ShowAdjacentDays is set;
                    ' otherwise it is hidden.
                    txtDay.Visible = blnShowAdjacentDays
                    If txtDay Is txtDay1 Then
                        ' The flag is True when adjacent days are hidden, or when they are shown
                        ' with GreyOutAdjacentDays set. It is False only when they are shown
                        ' without greying.
                        blnColumn1GreyOut = ((blnShowAdjacentDays = False) OrElse (blnGreyOutAdjacentDays = True))
                    ElseIf txtDay Is txtDay2 Then
                        blnColumn2GreyOut = ((blnShowAdjacentDays = False) OrElse (blnGreyOutAdjacentDays = True))
                    ElseIf txtDay Is txtDay3 Then
                        blnColumn3GreyOut = ((blnShowAdjacentDays = False) OrElse (blnGreyOutAdjacentDays = True))
                    ElseIf txtDay Is txtDay4 Then
                        blnColumn4GreyOut = ((blnShowAdjacentDays = False) OrElse (blnGreyOutAdjacentDays = True))
                    ElseIf txtDay Is txtDay5 Then
                        blnColumn5GreyOut = ((blnShowAdjacentDays = False) OrElse (blnGreyOutAdjacentDays = True))
                    ElseIf txtDay Is txtDay6 Then
                        blnColumn6GreyOut = ((blnShowAdjacentDays = False) OrElse (blnGreyOutAdjacentDays = True))
                    ElseIf txtDay Is txtDay7 Then
                        blnColumn7GreyOut = ((blnShowAdjacentDays = False) OrElse (blnGreyOutAdjacentDays = True))
                    End If
                Else
                    ' In-month days are always visible in the normal text colour.
                    txtDay.ForeColor = System.Drawing.SystemColors.ControlText
                    txtDay.Visible = True
                End If
            Next
        Catch ex As Exception
            ' An exception is passed to ErrorHandler, and the remaining columns are left as they
            ' are.
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Try

            ' With no events view, none of the seven subreport controls is assigned a report.
            If dvwEvents IsNot Nothing Then
                Dim rptSubReportEvent As rptEventCalendarEvent

                For intCounter As Integer = 0 To 6

                    ' Each of the four branches filters on EventDate or Date for the single day,
                    ' and a room filter is added only when RoomID is non-zero.
                    If intRoomID = 0 Then
                        If blnUseEventDate Then
                            ' The date is put into the filter string through Visual Basic's
                            ' default Date-to-String conversion.
                            dvwEvents.RowFilter = "EventDate = '" & dteStartDate.AddDays(intCounter) & "'"
                        Else
                            dvwEvents.RowFilter = "Date = '" & dteStartDate.AddDays(intCounter) & "'"
                        End If
                    Else
                        If blnUseEventDate Then
                            ' Rows of other rooms are still kept when their Holiday value is
                            ' non-zero.
                            dvwEvents.RowFilter = "EventDate = '" & dteStartDate.AddDays(intCounter) & "' AND (RoomID = " & intRoomID & " OR Holiday <> 0)"     ' Include generic holidays
                        Else    ' Room and date should be used when blnUseEventDate = false as in Calendar Venues screen
                            dvwEvents.RowFilter = "Date = '" & dteStartDate.AddDays(intCounter) & "' AND (RoomID = " & intRoomID & " OR Holiday <> 0)"     ' Include generic holidays
                        End If
                    End If
                    ' A day with no matching rows gets no subreport, so its column stays empty.
                    If dvwEvents.Count > 0 Then
                        Dim dvwTempView As New Data.DataView

                        rptSubReportEvent = New rptEventCalendarEvent
                        rptSubReportEvent.UseEventDate = blnUseEventDate
                        rptSubReportEvent.RoomID = intRoomID
                        ' The subreport receives its own day as StartDate, not the week's first
                        ' day.
                        rptSubReportEvent.StartDate = dteStartDate.AddDays(intCounter)
                        rptSubReportEvent.ShowAdjacentDays = blnShowAdjacentDays

                        ' The subreport gets a copy of the table because the shared view is
                        ' refiltered for the next day on the following loop pass.
                        dvwTempView.Table = dvwEvents.Table.Copy

                        ' The copy is given the current day's filter and the shared view's sort,
                        ' so it shows the same rows in the same order.
                        dvwTempView.RowFilter = dvwEvents.RowFilter
                        dvwTempView.Sort = dvwEvents.Sort

                        rptSubReportEvent.DataSource = dvwTempView

                        ' The counter selects both the grey-out flag and the subreport control for
                        ' the same column as the matching day box.
                        Select Case intCounter
                            Case 0
                                rptSubReportEvent.ColumnGreyOut = blnColumn1GreyOut
                                subEventsDay1.Report = rptSubReportEvent
                            Case 1
                                rptSubReportEvent.ColumnGreyOut = blnColumn2GreyOut
                                subEventsDay2.Report = rptSubReportEvent
                            Case 2
                                rptSubReportEvent.ColumnGreyOut = blnColumn3GreyOut
                                subEventsDay3.Report = rptSubReportEvent
                            Case 3
                                rptSubReportEvent.ColumnGreyOut = blnColumn4GreyOut
                                subEventsDay4.Report = rptSubReportEvent
                            Case 4
                                rptSubReportEvent.ColumnGreyOut = blnColumn5GreyOut
                                subEventsDay5.Report = rptSubReportEvent
                            Case 5
                                rptSubReportEvent.ColumnGreyOut = blnColumn6GreyOut
                                subEventsDay6.Report = rptSubReportEvent
                            Case 6
                                rptSubReportEvent.ColumnGreyOut = blnColumn7GreyOut
                                subEventsDay7.Report = rptSubReportEvent
                        End Select
                    End If
                Next

            End If

        Catch ex As Exception
            ' Any error goes to ErrorHandler, and later days in the week get no subreport.
            ErrorHandler(ex)
        End Try
    End Sub
End Class
