' Supplies the Book control with its booking and building-hours data, and builds the BookLabel
' cells drawn as backgrounds, markers and selection shadows. Bookings and BuildingHours both read
' the building, view interval and selected date from the form's controls. Each turns the view into
' a start and end range and fetches a DataView through DataAccessComponent stored procedures,
' returning Nothing when a required selection is missing. BookIntervals supplies the Daily, Weekly
' and Monthly rows whose IDs drive that range switch. ClearBook disposes the previous draw's
' booking labels and empties the shared label lists before a redraw, leaving painting suspended.
' Option Strict Off lets the Object-typed SelectedValue be assigned and compared without casts.
Option Strict Off
Imports System.Data.SqlClient
Imports TELLERA.Common
Imports TELLERA.Common.Controls
Imports TELLERA.Common.BaseObjects
Imports TELLERA.Common.Config
Imports Globals = TELLERA.Common.Globals

Partial Public Class Book
    Inherits UserControl

    ''' <summary>
    ''' Returns the bookings for the selected building and visible period, sorted by StatusTypeID
    ''' descending. Room type, floor and academic-only filters come from class fields; display,
    ''' colour and room-count options come from the current user's settings.
    ''' </summary>
    Private Function Bookings() As DataView

        Dim objAccess As New DataAccessComponent
        Dim objParameters As SqlParameterCollection
        Dim dtmStartDate As Date
        Dim dtmEndDate As Date

        'Obtain Parameter Collection object
        objParameters = objAccess.ParameterCollection

        'Return No Data if there is no selected item
        If mcbBuilding.SelectedValue Is Nothing OrElse mcbTimeZone.SelectedValue Is Nothing Then
            ' A time zone is required as well as a building because it is passed to the procedure;
            ' callers get Nothing rather than an empty view.
            Return Nothing
        End If

        'Store search parameters
        objParameters.Add("@BuildingID", SqlDbType.Int).Value = mcbBuilding.SelectedValue
        objParameters.Add("@AcademicOnly", SqlDbType.Bit).Value = blnAcademicOnly
        objParameters.Add("@GroupingID", SqlDbType.Int).Value = intRoomTypeID
        objParameters.Add("@FloorID", SqlDbType.Int).Value = intFloorID

        '====================================
        'GET BOOKING START AND END DATE/TIMES
        '====================================
        Select Case CType(mcbView.SelectedValue, BookDisplayInterval)
            Case BookDisplayInterval.Day
                ' Day view starts at intDayStartHour on the selected date and ends 23 hours later,
                ' e.g. a start hour of 7 gives 07:00 to 06:00 the next day.
                dtmStartDate = DateAdd(DateInterval.Hour, intDayStartHour, mdtDate.DateSelected)
                dtmEndDate = DateAdd(DateInterval.Hour, intDayStartHour + 23, mdtDate.DateSelected)
            Case BookDisplayInterval.Week
                dtmStartDate = mdtDate.DateSelected
                ' Adding 6 days and then 1439 minutes ends the week one minute before midnight on
                ' the seventh day, e.g. a Monday 00:00 start ends Sunday 23:59.
                dtmEndDate = DateAdd(DateInterval.Day, 6, mdtDate.DateSelected).AddMinutes(24 * 60 - 1)
            Case BookDisplayInterval.Month
                dtmStartDate = mdtDate.DateSelected
                ' Month view always spans 31 days from the selected date, whatever the length of
                ' the calendar month.
                dtmEndDate = DateAdd(DateInterval.Day, 31, mdtDate.DateSelected)
        End Select

        objParameters.Add("@StartDate", SqlDbType.DateTime).Value = dtmStartDate
        objParameters.Add("@EndDate", SqlDbType.DateTime).Value = dtmEndDate
        objParameters.Add("@TimeZoneID", SqlDbType.Int).Value = mcbTimeZone.SelectedValue
        objParameters.Add("@UserID", SqlDbType.Int).Value = Globals.Variables.TELLERAUser.ID
        objParameters.Add("@DisplayType", SqlDbType.Int).Value = Globals.Variables.TELLERAUser.BookDisplayText
        objParameters.Add("@UseEventTypeColors", SqlDbType.Bit).Value = (Globals.Variables.TELLERAUser.BookBookingColorsBasedOn = Constants.BookBookingColorsBasedOn.EventType)
        ' Check-in status colours are requested only in Day view; in Week and Month views this
        ' flag is False even when the user chose check-in colouring.
        objParameters.Add("@UseCheckInStatusColors", SqlDbType.Bit).Value = (Globals.Variables.TELLERAUser.BookBookingColorsBasedOn = Constants.BookBookingColorsBasedOn.CheckStatus AndAlso _
                                                                             CInt(mcbView.SelectedValue) = Common.Controls.Globals.BookDisplayInterval.Day)
        objParameters.Add("@NumberOfRooms", SqlDbType.Int).Value = Globals.Variables.TELLERAUser.BookMaxRooms
        objParameters.Add("@BookRoomDisplay", SqlDbType.Int).Value = Globals.Variables.TELLERAUser.BookRoomDisplay

        Return objAccess.Retrieve("tellera_RES_Book_Bookings", "StatusTypeID DESC", objParameters)

    End Function

    ''' <summary>
    ''' Builds the fixed interval list in memory. Each row's ID holds a BookDisplayInterval value,
    ''' so a selection from a list bound to it can be cast straight back to that enum, as Bookings
    ''' and BuildingHours do.
    ''' </summary>
    Private Function BookIntervals() As DataView

        Dim dtData As New DataTable("Data")
        Dim dvData As New DataView
        Dim drData As DataRow

        dtData.Columns.Add("Description", Type.GetType("System.String"))
        dtData.Columns.Add("ID", Type.GetType("System.Int32"))

        'Add records to table
        drData = dtData.NewRow
        drData(0) = "Daily"
        drData(1) = BookDisplayInterval.Day
        dtData.Rows.Add(drData)

        drData = dtData.NewRow
        drData(0) = "Weekly"
        drData(1) = BookDisplayInterval.Week
        dtData.Rows.Add(drData)

        drData = dtData.NewRow
        drData(0) = "Monthly"
        drData(1) = BookDisplayInterval.Month
        dtData.Rows.Add(drData)

        dvData.Table = dtData
        dvData.Sort = "ID"
        ' Adding and deleting rows through the view are turned off; editing is left at its
        ' default.
        dvData.AllowNew = False
        dvData.AllowDelete = False

        Return dvData

    End Function

    ''' <summary>
    ''' Fetches opening hours for the selected building over the visible period; no time zone is
    ''' sent, so only the building selection is checked.
    ''' </summary>
    Private Function BuildingHours() As DataView

        Dim objAccess As New DataAccessComponent
        Dim objParameters As SqlParameterCollection
        Dim dtmStartDate As Date
        Dim dtmEndDate As Date

        'Obtain Parameter Collection object
        objParameters = objAccess.ParameterCollection

        'Return No Data if there is no selected item
        If mcbBuilding.SelectedValue Is Nothing Then
            Return Nothing
        End If

        'Store search parameters
        objParameters.Add("@BuildingID", SqlDbType.Int).Value = mcbBuilding.SelectedValue

        '====================================================================
        '====================================================================
        'COPIED FROM BOOKINGS PROC, SETS BOOKING START AND END DATE/TIMES
        '====================================================================
        '====================================================================
        Select Case CType(mcbView.SelectedValue, BookDisplayInterval)
            Case BookDisplayInterval.Day
                dtmStartDate = DateAdd(DateInterval.Hour, intDayStartHour, mdtDate.DateSelected)
                dtmEndDate = DateAdd(DateInterval.Hour, intDayStartHour + 23, mdtDate.DateSelected)
            Case BookDisplayInterval.Week
                dtmStartDate = mdtDate.DateSelected
                ' The week end here is six days after the start, without the extra 1439 minutes
                ' Bookings adds, and both ends pass through DateOnly before being sent.
                dtmEndDate = DateAdd(DateInterval.Day, 6, mdtDate.DateSelected)
            Case BookDisplayInterval.Month
                dtmStartDate = mdtDate.DateSelected
                dtmEndDate = DateAdd(DateInterval.Day, 31, mdtDate.DateSelected)
        End Select

        objParameters.Add("@StartDate", SqlDbType.DateTime).Value = DateOnly(dtmStartDate)
        objParameters.Add("@EndDate", SqlDbType.DateTime).Value = DateOnly(dtmEndDate)

        Return objAccess.Retrieve("tellera_RES_Book_BuildingHours", objParameters)

    End Function

    ''' <summary>
    ''' Overload for a plain open or closed cell, treating the day as neither weekend nor holiday.
    ''' </summary>
    Private Function BuildingHoursLabel(ByVal blnClosed As Boolean) As BookLabel

        Return BuildingHoursLabel(blnClosed, False, False)

    End Function

    Private Function BuildingHoursLabel(ByVal blnClosed As Boolean, ByVal blnWeekend As Boolean, ByVal blnHoliday As Boolean) As BookLabel

        Dim lblBack As New BookLabel

        lblBack.BuildingHoursLabel = True
        lblBack.BuildingClosed = blnClosed
        lblBack.BorderStyle = BorderStyle.None
        lblBack.TextAlign = ContentAlignment.TopCenter
        ' Colour precedence is closed, then holiday, then weekend, then normal; e.g. a closed
        ' holiday gets BuildingClosedColor with window-coloured text and never the holiday colour.
        If blnClosed Then
            lblBack.ForeColor = SystemColors.Window
            lblBack.BackColor = BuildingClosedColor
        ElseIf blnHoliday Then
            lblBack.ForeColor = SystemColors.ControlDarkDark
            lblBack.BackColor = Globals.Variables.TELLERASettings.BookHolidayColor
        ElseIf blnWeekend Then
            lblBack.ForeColor = SystemColors.ControlDarkDark
            lblBack.BackColor = Globals.Variables.TELLERASettings.BookWeekendColor
        Else
            lblBack.ForeColor = SystemColors.ControlDarkDark
            ' An ordinary open day takes the bookings panel background, so the cell blends into
            ' the body.
            lblBack.BackColor = pnlBookingsBody.BackColor
        End If

        Return lblBack

    End Function

    ''' <summary>
    ''' Marks weekend columns with window-coloured text on the weekend colour, unlike the dark text
    ''' BuildingHoursLabel puts on that same background.
    ''' </summary>
    Private Function WeekendLabel() As BookLabel

        Dim lblBack As New BookLabel
        With lblBack
            .WeekendLabel = True
            .BorderStyle = BorderStyle.None
            .TextAlign = ContentAlignment.TopCenter
            .ForeColor = SystemColors.Window
            .BackColor = Globals.Variables.TELLERASettings.BookWeekendColor
        End With
        Return lblBack

    End Function

    Private Function HolidayLabel() As BookLabel

        Dim lblBack As New BookLabel
        With lblBack
            .HolidayLabel = True
            .BorderStyle = BorderStyle.None
            .TextAlign = ContentAlignment.TopCenter
            .ForeColor = SystemColors.ControlDarkDark
            .BackColor = Globals.Variables.TELLERASettings.BookHolidayColor
        End With
        Return lblBack

    End Function

    ''' <summary>
    ''' Marker label for the current time, flagged by CurrentTimeLabel and drawn in the system
    ''' hot-track colour.
    ''' </summary>
    Private Function CurrentTimeLabel() As BookLabel

        Dim lblBack As New BookLabel
        With lblBack
            .CurrentTimeLabel = True
            .BorderStyle = BorderStyle.None
            .TextAlign = ContentAlignment.TopCenter
            .ForeColor = SystemColors.Window
            .BackColor = SystemColors.HotTrack
        End With
        Return lblBack

    End Function

    ''' <summary>
    ''' The default shadow is the non-previous variant, drawn in ControlDark.
    ''' </summary>
    Private Function SelectedBookingShadowLabel() As BookLabel

        Return SelectedBookingShadowLabel(False)

    End Function

    Private Function SelectedBookingShadowLabel(ByVal blnPrevious As Boolean) As BookLabel

        Dim lblBack As New BookLabel

        lblBack.SelectedBookingShadowLabel = True
        lblBack.BorderStyle = BorderStyle.None
        lblBack.TextAlign = ContentAlignment.TopCenter
        If blnPrevious Then
            lblBack.BackColor = SystemColors.Highlight
        Else
            lblBack.BackColor = SystemColors.ControlDark
        End If
        lblBack.Top = 0
        ' Height spans every building header and room row at a pitch of lblRooms.Height + 2, minus
        ' 4: it reduces to n * (h + 2) - 4 with n = buildings + rooms, e.g. h = 20 with 1 building
        ' and 9 rooms gives 10 * 22 - 4 = 216.
        lblBack.Height = (lblRooms.Height + 2 + (((alblBuildings.Count + intRoomsCount) - 1) * (lblRooms.Height + 2))) - 4

        Return lblBack

    End Function

    ''' <summary>
    ''' Removes the labels of the previous draw so the book can be rebuilt from fresh data.
    ''' </summary>
    Private Sub ClearBook()

        ' DoEvents processes pending messages before the wait cursor is shown; the cursor is not
        ' restored in this method.
        Application.DoEvents()
        Me.Cursor = Cursors.WaitCursor

        Dim objLabel As Control
        Dim intIdx As Integer

        ' WM_SETREDRAW with wParam 0 stops this control painting while labels are removed.
        ' Painting stays off after this method returns until it is sent again with 1.
        SendMessage(Me.Handle, WM_SETREDRAW, 0, 0)

        Dim alblTempBookings As New ArrayList

        ' The temporary room panel is rebuilt only when the selected building differs from
        ' intBuildingID, so redraws for the same building keep it.
        If Not intBuildingID = mcbBuilding.SelectedValue Then
            InitializeTempRoomPanel()
        End If

        For Each objLabel In alblBookingLabels
            objLabel.Dispose()
            objLabel = Nothing
        Next

        ' Clearing after the dispose loop leaves no reference to a disposed label in the list.
        alblBookingLabels.Clear()

        ' Matching labels are collected first and disposed afterwards, because disposing a control
        ' removes it from its parent's Controls collection, which must not change while being
        ' enumerated.
        For Each objLabel In pnlBookingTemp.Controls
            ' InStr returns the 1-based position or 0, so any name containing lblBooking counts as
            ' a match.
            If InStr(objLabel.Name, "lblBooking") Then
                alblTempBookings.Add(objLabel)
            End If
        Next

        If alblTempBookings.Count > 0 Then
            For intIdx = alblTempBookings.Count - 1 To 0 Step -1
                objLabel = CType(alblTempBookings(intIdx), Control)
                objLabel.Dispose()
                objLabel = Nothing
            Next
        End If

        alblTempBookings.Clear()
        alblTempBookings = Nothing

        ' These lists are only emptied here; their labels are not disposed in this method.
        alblComboRoomComponents.Clear()
        alblCrossListBookings.Clear()
        alblBuildingHours.Clear()
        alblWeekendLabels.Clear()
        alblHolidayLabels.Clear()

    End Sub

    ''' <summary>
    ''' Moves the selected date by the given number of days, negative values going back; any
    ''' exception goes to the shared error handler instead of propagating.
    ''' </summary>
    Private Sub DisplayForwardBackwardDay(ByVal intNumberOfDays As Integer)

        Try
            mdtDate.DateSelected = DateAdd(DateInterval.Day, intNumberOfDays, mdtDate.DateSelected)
        Catch objExcept As System.Exception
            Globals.Functions.ErrorHandler(objExcept)
        End Try

    End Sub

    Private Function DrawBookHours(ByVal dteDate As Date, ByVal intDisplayHourInterval As Integer, ByVal intLeftOffset As Integer) As Integer

        ' Passes 0 and 1 as the last two arguments of the five-argument overload.
        Return DrawBookHours(dteDate, intDisplayHourInterval, intLeftOffset, 0, 1)

    End Function

    Private Function DrawBookHours(ByVal dteDate As Date, ByVal intDisplayHourInterval As Integer, ByVal intLeftOffset As Integer, ByVal intDay As Integer) As Integer

        ' Passes the caller's day value and 1 as the final argument of the five-argument overload.
        Return DrawBookHours(dteDate, intDisplayHourInterval, intLeftOffset, intDay, 1)

    End Function

#Region " Controls and components "

#End Region

End Class
