' Builds the hover tooltip for a booking label in the Book control, prepares a label for a drag
' move or a swap, and fills the building and time zone drop-downs. SetBuildings loads buildings,
' areas and views, binds the chosen list to mcbBuilding, and calls SetTimeZone only when the
' user's default building is applied. SetTimeZone fills mcbTimeZone from the selected building.
' SetBookingToolTip then reads the time zone selection to decide how times are formatted. Shared
' fields such as objToolTip, lblBooking, treGoToBookingNode and the swap flags carry state between
' these methods and the rest of the class.
Option Explicit On

Imports System
Imports System.Data
Imports System.Drawing
Imports System.Windows.Forms
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Globals

Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

#Region "Private Variables"

#End Region

#Region "Private Methods - Set"

    ''' <summary>
    ''' Either hides the current tooltip or builds a new BookToolTip from the label's fields.
    ''' Building one means formatting dates and times for the selected time zone, placing it near
    ''' the cursor inside the host form, and showing it.
    ''' </summary>
    Private Sub SetBookingToolTip(ByVal lbl As Common.Controls.BookLabel, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' The tooltip is suppressed while a booking is opening, while this form is an MDI child
        ' that is not the active child, while the label is highlighted, or after the tooltip has
        ' been clicked.
        If blnOpeningBooking OrElse (ParentForm.MdiParent IsNot Nothing AndAlso Not ParentForm Is ParentForm.MdiParent.ActiveMdiChild) OrElse lbl.Highlighted OrElse objToolTip.Clicked Then
            objToolTip.Visible = False
        Else
            ' If a tooltip is already visible, it is kept as it is unless ReDraw is set, in which
            ' case it is hidden and rebuilt below.
            If objToolTip.Visible Then
                If objToolTip.ReDraw Then objToolTip.HideToolTip() Else Exit Sub
            End If
            ' A selected value of -1 is treated as all time zones. In that case every time is
            ' shown from the label's Actual times with the label's own abbreviation.
            Dim blnAllTimeZones As Boolean = (mcbTimeZone.SelectedValue = -1)
            ' A fresh tooltip is created on every rebuild and the previous one is disposed. The
            ' constructor flag is true only when the label's zone differs and a single zone is
            ' selected, which are the same cases where LocalReserved and LocalEventTime get
            ' filled.
            If objToolTip IsNot Nothing Then objToolTip.Dispose()
            objToolTip = New BookToolTip(lbl.TimeZoneIsDifferent AndAlso Not blnAllTimeZones)
            Dim eventLabel As Common.Controls.BookEventLabel = Nothing
            Dim setupTeardownLabel As Common.Controls.BookSetupTeardownLabel = Nothing
            ' Nz turns a database null in the selected row's Abbreviation column into an empty
            ' string, and an empty abbreviation leaves the times below without a suffix.
            Dim strTimeZoneAbbreviation As String = CStr(Functions.Nz(DirectCast(mcbTimeZone.SelectedItem, Data.DataRowView)("Abbreviation"), String.Empty))
            ' Single-line If/Else If: at most one of eventLabel and setupTeardownLabel is set, and
            ' a label of neither subtype leaves both Nothing.
            If TypeOf lbl Is Common.Controls.BookEventLabel Then eventLabel = CType(lbl, Common.Controls.BookEventLabel) Else If TypeOf lbl Is Common.Controls.BookSetupTeardownLabel Then setupTeardownLabel = CType(lbl, Common.Controls.BookSetupTeardownLabel)
            ' For an event label with an attached setup/teardown label, the booking date comes
            ' from the setup/teardown start instead of the event start.
            If eventLabel IsNot Nothing AndAlso eventLabel.SetupTeardownLabel IsNot Nothing Then
                objToolTip.BookingDate = Format(eventLabel.SetupTeardownLabel.StartDateTime, Variables.TELLERAUser.FormatDateShortPlusDay)
            Else
                objToolTip.BookingDate = Format(lbl.StartDateTime, Variables.TELLERAUser.FormatDateShortPlusDay)
            End If
            ' A nonzero CourseDatesID marks the booking as academic, and only then is
            ' TermPublished set to True. Otherwise it keeps the tooltip's own value.
            objToolTip.AcademicBook = (lbl.CourseDatesID <> 0)
            If objToolTip.AcademicBook Then objToolTip.TermPublished = True
            objToolTip.Building = lbl.Building
            objToolTip.Room = lbl.Room
            objToolTip.Group = lbl.GroupName
            objToolTip.EventName = lbl.EventName
            objToolTip.ContactName = lbl.ContactName
            objToolTip.ContactPhone = lbl.ContactPhone
            objToolTip.ContactFax = lbl.ContactFax
            objToolTip.ContactEmailAddress = lbl.ContactEmailAddress
            objToolTip.BillingReference = lbl.BillingReference
            objToolTip.ServiceOrdersExist = lbl.ServiceOrdersExist
            objToolTip.OutlookAppointment = lbl.OutlookAppointment
            objToolTip.EventType = lbl.EventType
            objToolTip.EventCoordinator = lbl.EventCoordinator
            objToolTip.Salesperson = lbl.Salesperson
            objToolTip.FirstBooking = Format(lbl.FirstBooking, Variables.TELLERAUser.FormatDateShortPlusDay)
            objToolTip.LastBooking = Format(lbl.LastBooking, Variables.TELLERAUser.FormatDateShortPlusDay)
            objToolTip.TotalBookings = lbl.TotalBookings
            objToolTip.CheckedIn = lbl.CheckedIn
            objToolTip.PhoneLabel = lbl.PhoneLabel
            objToolTip.FaxLabel = lbl.FaxLabel
            objToolTip.AltContactName = lbl.AltContactName
            objToolTip.AltContactPhone = lbl.AltContactPhone
            objToolTip.AltContactFax = lbl.AltContactFax
            objToolTip.AltContactEmailAddress = lbl.AltContactEmailAddress
            objToolTip.AltPhoneLabel = lbl.AltPhoneLabel
            objToolTip.AltFaxLabel = lbl.AltFaxLabel
            ' Reserved uses the attached setup/teardown label's span when there is one, otherwise
            ' the label's own times. With one zone selected and no abbreviation, or multiple time
            ' zones turned off, it reads "start to end". With an abbreviation it reads, for
            ' example, "9:00 to 11:00 (ABC)". With all zones it uses the Actual times and the
            ' label's abbreviation.
            If eventLabel IsNot Nothing AndAlso eventLabel.SetupTeardownLabel IsNot Nothing Then
                If Not blnAllTimeZones Then
                    If strTimeZoneAbbreviation = String.Empty OrElse Not Variables.TELLERASettings.MultipleTimeZones Then
                        objToolTip.Reserved = Format(eventLabel.SetupTeardownLabel.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(eventLabel.SetupTeardownLabel.EndDateTime, Variables.TELLERAUser.FormatTime)
                    Else
                        objToolTip.Reserved = Format(eventLabel.SetupTeardownLabel.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(eventLabel.SetupTeardownLabel.EndDateTime, Variables.TELLERAUser.FormatTime) & " (" & strTimeZoneAbbreviation & ")"
                    End If
                    ' The local line is added only when the label's zone differs from the selected
                    ' one. It shows the Actual times in the label's own zone.
                    If lbl.TimeZoneIsDifferent Then objToolTip.LocalReserved = Format(eventLabel.SetupTeardownLabel.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(eventLabel.SetupTeardownLabel.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & eventLabel.TimeZoneAbbreviation & ")"
                Else
                    objToolTip.Reserved = Format(eventLabel.SetupTeardownLabel.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(eventLabel.SetupTeardownLabel.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & eventLabel.TimeZoneAbbreviation & ")"
                End If
            Else
                If Not blnAllTimeZones Then
                    If strTimeZoneAbbreviation = String.Empty OrElse Not Variables.TELLERASettings.MultipleTimeZones Then
                        objToolTip.Reserved = Format(lbl.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.EndDateTime, Variables.TELLERAUser.FormatTime)
                    Else
                        objToolTip.Reserved = Format(lbl.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.EndDateTime, Variables.TELLERAUser.FormatTime) & " (" & strTimeZoneAbbreviation & ")"
                    End If
                    If lbl.TimeZoneIsDifferent Then objToolTip.LocalReserved = Format(lbl.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lbl.TimeZoneAbbreviation & ")"
                Else
                    objToolTip.Reserved = Format(lbl.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lbl.TimeZoneAbbreviation & ")"
                End If
            End If
            ' EventTime mirrors the Reserved logic. For a setup/teardown label it uses the booking
            ' label that the setup/teardown belongs to; otherwise it uses the label's own times.
            ' For a label without setup/teardown, Reserved and EventTime therefore get the same
            ' text.
            If setupTeardownLabel IsNot Nothing Then
                If Not blnAllTimeZones Then
                    If strTimeZoneAbbreviation = String.Empty OrElse Not Variables.TELLERASettings.MultipleTimeZones Then
                        objToolTip.EventTime = Format(setupTeardownLabel.BookingLabel.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(setupTeardownLabel.BookingLabel.EndDateTime, Variables.TELLERAUser.FormatTime)
                    Else
                        objToolTip.EventTime = Format(setupTeardownLabel.BookingLabel.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(setupTeardownLabel.BookingLabel.EndDateTime, Variables.TELLERAUser.FormatTime) & " (" & strTimeZoneAbbreviation & ")"
                    End If
                    If lbl.TimeZoneIsDifferent Then objToolTip.LocalEventTime = Format(setupTeardownLabel.BookingLabel.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(setupTeardownLabel.BookingLabel.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & setupTeardownLabel.TimeZoneAbbreviation & ")"
                Else
                    objToolTip.EventTime = Format(setupTeardownLabel.BookingLabel.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(setupTeardownLabel.BookingLabel.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & setupTeardownLabel.TimeZoneAbbreviation & ")"
                End If
            Else
                If Not blnAllTimeZones Then
                    If strTimeZoneAbbreviation = String.Empty OrElse Not Variables.TELLERASettings.MultipleTimeZones Then
                        objToolTip.EventTime = Format(lbl.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.EndDateTime, Variables.TELLERAUser.FormatTime)
                    Else
                        objToolTip.EventTime = Format(lbl.StartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.EndDateTime, Variables.TELLERAUser.FormatTime) & " (" & strTimeZoneAbbreviation & ")"
                    End If
                    If lbl.TimeZoneIsDifferent Then objToolTip.LocalEventTime = Format(lbl.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lbl.TimeZoneAbbreviation & ")"
                Else
                    objToolTip.EventTime = Format(lbl.ActualStartDateTime, Variables.TELLERAUser.FormatTime) & " to " & Format(lbl.ActualEndDateTime, Variables.TELLERAUser.FormatTime) & " (" & lbl.TimeZoneAbbreviation & ")"
                End If
            End If
            ' The setup type and count are combined into one string, for example a type "Theater"
            ' with count 50 gives "Theater (50)".
            objToolTip.SetupType = lbl.SetupType & " (" & lbl.SetupCount & ")"
            objToolTip.Status = lbl.Status
            objToolTip.ReservationID = CStr(lbl.ReservationID)
            objToolTip.BookingID = CStr(lbl.BookingID)
            ' SetLabels receives the label only after every property above has been assigned.
            objToolTip.SetLabels(lbl)
            ' Screen coordinates of the mouse, with Y moved up by the bookings header height
            ' before any fit checks.
            Dim p As Point = New Point(Control.MousePosition.X, Control.MousePosition.Y - pnlBookingsHeader.Height)
            ' The tip is placed 16 pixels right of and below the cursor, keeping a 48 pixel margin
            ' inside the MDI parent, or the form itself when it has none. If it would overflow on
            ' the right it flips to the left, and if it would overflow at the bottom it goes
            ' above. With a parent 1000 wide, intLeft 700 and a tip 300 wide, 1000 is more than
            ' 952, so LeftOffset is 700 - 300 - 16 = 384.
            Dim frmHost As Form = If(ParentForm.MdiParent, ParentForm)
            ' Horizontal cursor position relative to the host's left edge, plus 8. With the mouse
            ' at X 900 and the host at Left 200, intLeft is 708.
            Dim intLeft As Integer = p.X - frmHost.Left + 8
            ' When the tip fits both to the right and below, both offsets take the default 16
            ' pixel gap. Otherwise each axis is checked on its own, so a tip can flip on one axis
            ' only.
            If (intLeft + objToolTip.Width <= frmHost.Width - 48) AndAlso (p.Y + Me.Cursor.Size.Height + objToolTip.Height <= frmHost.Height - 48) Then
                objToolTip.LeftOffset = intLeft + 16
                objToolTip.TopOffset = p.Y + Me.Cursor.Size.Height + 16
            Else
                If intLeft + objToolTip.Width > frmHost.Width - 48 Then
                    objToolTip.LeftOffset = intLeft - objToolTip.Width - 16
                Else
                    objToolTip.LeftOffset = intLeft + 16
                End If
                If p.Y + Me.Cursor.Size.Height + objToolTip.Height > frmHost.Height - 48 Then
                    ' Placed above, the tip's bottom sits at the cursor Y with no gap. With p.Y
                    ' 700, a 32-pixel cursor, a 200-pixel tip and a host 800 high, 932 is more
                    ' than 752, so TopOffset is 500.
                    objToolTip.TopOffset = p.Y - objToolTip.Height
                Else
                    objToolTip.TopOffset = p.Y + Me.Cursor.Size.Height + 16
                End If
            End If
            objToolTip.ShowToolTip(frmHost)
        End If
    End Sub
    ''' <summary>
    ''' All three lists (buildings, areas, views) are always loaded and handed to mcbBuilding, so it
    ''' holds each list whichever type is shown. Only the list for the requested type becomes the
    ''' data source.
    ''' </summary>
    Private Sub SetBuildings(ByVal intBuildingViewType As BuildingViewType)
        Try
            Dim objAllBuildings As DataView = Common.List.Buildings(Variables.TELLERAUser.BookViewAllBuildings, False, Variables.TELLERAUser.ID)
            Dim objAllAreas As DataView = Common.List.Areas(Variables.TELLERAUser.ID, True)
            Dim objAllViews As DataView = Common.List.Views(False, Variables.TELLERAUser.ID, False, True)
            Dim objBuildingList As DataView
            ' set drop down based on user setting
            Select Case intBuildingViewType
                Case BuildingViewType.AllBuildings
                    ' The data source is a new DataView over the same table, copying the source
                    ' view's filter and sort. That keeps it a separate view object from the one
                    ' stored in Buildings, Areas or Views.
                    objBuildingList = New DataView(objAllBuildings.Table)
                    objBuildingList.RowFilter = objAllBuildings.RowFilter
                    objBuildingList.Sort = objAllBuildings.Sort
                Case BuildingViewType.Views
                    objBuildingList = New DataView(objAllViews.Table)
                    objBuildingList.RowFilter = objAllViews.RowFilter
                    objBuildingList.Sort = objAllViews.Sort
                Case BuildingViewType.Areas
                    objBuildingList = New DataView(objAllAreas.Table)
                    objBuildingList.RowFilter = objAllAreas.RowFilter
                    objBuildingList.Sort = objAllAreas.Sort
                ' An unrecognised view type leaves the building list unset.
                Case Else
                    objBuildingList = Nothing
            End Select
            ' set data source 
            mcbBuilding.DataSource = objBuildingList
            mcbBuilding.BuildingViewType = intBuildingViewType
            mcbBuilding.Areas = objAllAreas
            mcbBuilding.Buildings = objAllBuildings
            mcbBuilding.Views = objAllViews
            ' set display member
            mcbBuilding.DisplayMember = "Description"
            mcbBuilding.ValueMember = "ID"
            ' With no buildings, the time zone controls are disabled and any earlier selection is
            ' cleared. The method returns before any default building is chosen.
            If mcbBuilding.DataSource.Count = 0 Then
                lblTimeZone.Enabled = False
                mcbTimeZone.Enabled = False
                mcbTimeZone.SelectedIndex = -1 ' added to clear a prior selection
                Exit Sub
            End If
            lblTimeZone.Enabled = True
            mcbTimeZone.Enabled = True
            ' The user's default building is selected only when the requested type is the user's
            ' default type, no go-to-booking node is pending, and BookBuildingID is 0. Only that
            ' path calls SetTimeZone from here.
            If intBuildingViewType = Variables.TELLERAUser.DefaultBuildingType Then
                ' select default BuildingViewType
                If treGoToBookingNode Is Nothing AndAlso Variables.TELLERAUser.BookBuildingID = 0 Then
                    mcbBuilding.SelectedValue = Variables.TELLERAUser.DefaultBuildingID
                    SetTimeZone()
                End If
            End If
        Catch ex As Exception
            ' Any exception is passed to Functions.ErrorHandler instead of propagating to the
            ' caller, and the same holds in the other Try blocks below.
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub SetForwardBackDates()
        Try
            ' For a Date, Nothing is its default value, so an unset start date returns at once.
            If dteStartDate = Nothing Then Exit Sub
            Select Case intView
                Case BookView.DayView
                Case BookView.WeekView
                Case BookView.MonthView
            End Select
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Either keeps the label's whole text or clears it; it never truncates. MeasureString is
    ''' limited to a width of 5000. A label 80 wide whose text measures 120 ends up blank.
    ''' </summary>
    Private Sub SetLabelTextToSize(ByRef lbl As Label)
        Dim sngWidth As Single
        Using g As Graphics = Me.CreateGraphics
            sngWidth = g.MeasureString(lbl.Text, lbl.Font, 5000).Width
        End Using
        If lbl.Width < sngWidth Then lbl.Text = String.Empty
        Exit Sub
    End Sub

    ''' <summary>
    ''' Records the screen mouse position in intXOffSet and intYOffSet and brings the selected label
    ''' to the front. A setup/teardown label's booking label is also brought forward so it is not
    ''' hidden behind it. The move timer is then started only when every check below passes.
    ''' </summary>
    Private Sub SetLabelOffset()
        Try
            Dim p As Point = Control.MousePosition
            intXOffSet = p.X
            intYOffSet = p.Y
            lblBooking.BringToFront()
            If TypeOf lblBooking Is Common.Controls.BookSetupTeardownLabel Then CType(lblBooking, Common.Controls.BookSetupTeardownLabel).BookingLabel.BringToFront()
            ' A new booking can be moved with the move-new-bookings right. Any booking can be
            ' moved with the general move-bookings right.
            If (lblBooking.NewBooking AndAlso Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookMoveNewBookings)) OrElse Variables.TELLERAUser.SecurityAccess(SecurityProcess.BookMoveBookings) Then ' Book: Move Bookings is enabled for user
                ' Moving requires room and status access, and the label must be enabled unless its
                ' end time can be extended. Its start date must not be locked, and it must not be
                ' invoiced, a room component, or linked to a cross-list parent
                ' (ParentCrossListBookingID must be 0).
                If lblBooking.RoomAccess AndAlso lblBooking.StatusAccess AndAlso (Not lblBooking.Disabled OrElse lblBooking.EndTimeExtendable) AndAlso Not Functions.DateIsLocked(lblBooking.StartDateTime) AndAlso Not lblBooking.Invoiced AndAlso Not lblBooking.RoomComponent AndAlso lblBooking.ParentCrossListBookingID = 0 Then
                    ' Cursors are compared by their ToString text. A SizeWE cursor already set for
                    ' resizing is kept; any other cursor becomes SizeAll.
                    If Cursor.Current.ToString = Cursors.SizeWE.ToString = False Then Cursor.Current = Cursors.SizeAll
                    tmrMoveBooking.Enabled = True
                End If
            End If
        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Marks the current label as the swap source. It stores the label, highlights it, sets
    ''' blnSwapping, and records in blnSwappingCourse whether the swap is for a course.
    ''' </summary>
    Private Sub SetSwapBooking(ByVal blnCourse As Boolean)
        Try

            lblSwapBooking = lblBooking
            lblBooking.HighlightOn(True)
            blnSwapping = True
            blnSwappingCourse = blnCourse

        Catch ex As Exception
            Functions.ErrorHandler(ex)
        End Try
    End Sub
    Private Sub SetTimeZone()
        ' Returns without changes when the building list is empty, matching SetBuildings, which
        ' disables the time zone controls in that case.
        If mcbBuilding.DataSource.Count = 0 Then Exit Sub
        ' With no building selected, -1 is passed as the building argument instead of a building
        ' ID.
        If mcbBuilding.SelectedValue = Nothing Then
            mcbTimeZone.DataSource = Common.List.TimeZones(False, -1, True, False, False, Variables.TELLERAUser.ID, True)
        Else
            mcbTimeZone.DataSource = Common.List.TimeZones(False, CInt(mcbBuilding.SelectedValue), True, False, False, Variables.TELLERAUser.ID, True)
        End If
        ' set display member
        mcbTimeZone.DisplayMember = "ShortDescription"
        mcbTimeZone.ValueMember = "ID"
        ' Normally the user's own time zone is selected. When a go-to-booking node is pending, the
        ' first entry is selected instead.
        If treGoToBookingNode Is Nothing Then
            mcbTimeZone.SelectedValue = Variables.TELLERAUser.TimeZoneID
        Else
            mcbTimeZone.SelectedIndex = 0
        End If
        ' If the user's zone is not in the list, SelectedIndex stays -1. In that case the first
        ' entry is chosen whenever the list has any rows, so a non-empty list always ends with a
        ' selection.
        If mcbTimeZone.SelectedIndex = -1 AndAlso mcbTimeZone.DataSource.Count > 0 Then mcbTimeZone.SelectedIndex = 0
    End Sub
#End Region

End Class
