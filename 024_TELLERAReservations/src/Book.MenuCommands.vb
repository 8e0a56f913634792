' Event handlers for the Book control's menus, timers, splitter, focus, scrolling and printing,
' plus the mouse code that starts a new booking. Most menu and timer handlers share one order:
' GetAutoScrollPosition saves the scroll offset, FillBook reloads the grid, and focusing
' pnlBookingTemp raises GotFocus, which calls SetAutoScrollPosition to restore it. The flags
' blnInitialLoad, blnResizing, blnSplitterHAutoSize, blnEventLocked, blnRefreshRoomData and
' blnRedrawRooms are class state that these handlers set and clear for one another. lblBooking
' holds the current booking label: AddNewBooking assigns it and AddAppointment reads it.
Imports System.ComponentModel
Imports TELLERA.Common.Constants
Imports TELLERA.Common.Functions
Imports TELLERA.Common.DataAccessComponent
Imports TELLERA.Common.Globals
Imports TELLERA.Common.Globals.Functions

Partial Public Class Book
    Inherits System.Windows.Forms.UserControl

#Region " Private Fields "

#End Region

#Region " Windows Form Designer generated code "

#End Region

#Region " Private Events "

    ''' <summary>
    ''' One-shot startup handler. The timer is disabled first so the load runs once, and
    ''' blnInitialLoad stays True only while SetupBook and FillBook run. WM_SETREDRAW with 1 turns
    ''' window redraw back on, and Invalidate(True) repaints the control and its children. Whatever
    ''' happens, the Finally block puts the cursor back to the default.
    ''' </summary>
    Private Sub tmrInitialLoad_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrInitialLoad.Tick
        Try
            tmrInitialLoad.Enabled = False
            blnInitialLoad = True
            SetupBook()
            SendMessage(Me.Handle, WM_SETREDRAW, 1, 0)
            Me.Invalidate(True)
            Dim intBuildingCount As Integer = mcbBuilding.DataSource.Count
            ' AndAlso binds tighter than OrElse, so a pending treGoToBookingNode loads the book
            ' even when BookStartupAlwaysPrompt is set. Otherwise, with prompting off, a load
            ' needs one of these: a stored building ID other than -1 or 0, exactly one building,
            ' or default view with two entries and BookViewAllBuildings on.
            If Not Variables.TELLERAUser.BookStartupAlwaysPrompt AndAlso (Variables.TELLERAUser.BookBuildingID <> -1 AndAlso Variables.TELLERAUser.BookBuildingID <> 0 OrElse intBuildingCount = 1 OrElse (mcbBuilding.BuildingViewType = BuildingViewType.DefaultBuilding AndAlso intBuildingCount = 2 AndAlso Variables.TELLERAUser.BookViewAllBuildings)) OrElse treGoToBookingNode IsNot Nothing Then

                ' With two entries and all buildings in view, the second entry is selected rather
                ' than the first.
                If intBuildingCount = 2 AndAlso Variables.TELLERAUser.BookViewAllBuildings AndAlso mcbBuilding.BuildingViewType = BuildingViewType.DefaultBuilding Then
                    mcbBuilding.SelectedIndex = 1
                End If

                If intBuildingCount = 1 Then
                    mcbBuilding.SelectedIndex = 0
                End If

                ' FillBook runs only if a building ended up selected. Otherwise the book stays
                ' empty.
                If mcbBuilding.SelectedValue IsNot Nothing Then
                    FillBook()
                End If
            ElseIf Not Variables.TELLERAUser.BookStartupAlwaysPrompt Then
                mcbBuilding.DroppedDown = True
            Else
                FilterRooms()
            End If
            FocusOnBook()
            blnInitialLoad = False
            ' PersistConnection is turned off only after the whole first load has finished.
            PersistConnection = False
        Catch ex As Exception
            ErrorHandler(ex)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Runs on each drag step. SplitterMoved does the same resize once the drag ends, and the width
    ''' check skips assignments that would change nothing.
    ''' </summary>
    Private Sub splBook_SplitterMoving(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splBook.SplitterMoving
        Try
            If grdRoomsTemp.DataSource IsNot Nothing AndAlso grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width <> pnlRoomsBody.Width + 2 Then
                grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width = pnlRoomsBody.Width + 2 'Keeps the GridColumnStyle sized to the Book pane
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub splBook_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles splBook.SplitterMoved
        Try
            ' A move caused by the double-click auto-size is not saved as the user's preference.
            ' The flag is cleared straight after, so the next manual drag is saved.
            If Not blnSplitterHAutoSize Then
                Variables.TELLERAUser.BookSplitterHPosition = splBook.SplitPosition
            End If
            blnSplitterHAutoSize = False
            If grdRoomsTemp.DataSource IsNot Nothing AndAlso grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width <> pnlRoomsBody.Width + 2 Then
                grdRoomsTemp.TableStyles(0).GridColumnStyles(0).Width = pnlRoomsBody.Width + 2 'Keeps the GridColumnStyle sized to the Book pane
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stores 0 as the split preference and moves the splitter to intAutoSizeSplitterHPosition. The
    ''' flag tells SplitterMoved not to overwrite that 0 with the auto-size position.
    ''' </summary>
    Private Sub splBook_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles splBook.DoubleClick
        Try
            blnSplitterHAutoSize = True
            Variables.TELLERAUser.BookSplitterHPosition = 0
            splBook.SplitPosition = intAutoSizeSplitterHPosition
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuAddAppointment_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuAddAppointment.Click
        AddAppointment()
    End Sub

    ''' <summary>
    ''' One-shot focus timer. DoEvents lets pending messages finish before the scroll offset is
    ''' read. Keyboard focus goes to the transparent booking panel only when it has height, meaning
    ''' a book is shown. Otherwise it goes to the building list.
    ''' </summary>
    Private Sub tmrBookFocus_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrBookFocus.Tick
        Try
            tmrBookFocus.Enabled = False
            Application.DoEvents()
            GetAutoScrollPosition()
            If pnlBookingTemp IsNot Nothing AndAlso pnlBookingTemp.Height > 0 Then
                'Set focus on the single transparent pnlBookingTemp panel to active keydowns
                ActiveControl = pnlBookingTemp
            Else
                ActiveControl = mcbBuilding
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Each time the booking panel gets focus, the scroll offset saved by the last
    ''' GetAutoScrollPosition is restored.
    ''' </summary>
    Private Sub pnlBookingTemp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlBookingTemp.GotFocus
        SetAutoScrollPosition()
    End Sub

    ''' <summary>
    ''' Book_Resize sets blnResizing, so the LostFocus that follows a resize does not overwrite the
    ''' saved offset. That LostFocus clears the flag, and the next LostFocus saves the offset as
    ''' usual.
    ''' </summary>
    Private Sub pnlBookingTemp_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlBookingTemp.LostFocus
        If Not blnResizing Then
            GetAutoScrollPosition()
        Else
            blnResizing = False
        End If
    End Sub

    ''' <summary>
    ''' The sender must be a BookHeaderLabel, since its DateTime picks the holiday day. In default
    ''' building view the selected building is passed; in any other view -1 is passed.
    ''' </summary>
    Private Sub lblHoliday_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Try
            Dim intBuildingID As Integer
            Select Case mcbBuilding.BuildingViewType
                Case BuildingViewType.DefaultBuilding
                    intBuildingID = mcbBuilding.SelectedValue
                Case Else
                    intBuildingID = -1
            End Select
            ViewHolidays(CType(sender, TELLERA.Common.Controls.BookHeaderLabel).DateTime, intBuildingID)
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Marks that a resize is under way for the LostFocus handler, then reapplies the saved scroll
    ''' offset.
    ''' </summary>
    Private Sub Book_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        Try
            If Not blnResizing Then
                blnResizing = True
            End If
            SetAutoScrollPosition()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuSendInvitation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuSendInvitation.Click
        AddAppointment(True)
    End Sub

    ''' <summary>
    ''' Moves to today's date, as offset by GetTodayOffSet, and sets the horizontal scroll to zero.
    ''' The book is reloaded and refocused only when that date differs from dteStartDate, the start
    ''' of the loaded data.
    ''' </summary>
    Private Sub mnuToday_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuToday.Click
        Try
            mdtDate.DateSelected = GetTodayOffSet()
            pnlBookingsBodyBase.AutoScrollPosition = New Point(0, pnlBookingsBodyBase.AutoScrollPosition.Y)
            If dteStartDate <> mdtDate.DateSelected Then
                GetAutoScrollPosition()
                FillBook()
                pnlBookingTemp.Focus()
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Throws a TELLERAException when no rooms view has been loaded, and ErrorHandler reports it.
    ''' FillBook runs first so the report gets fresh dvwRooms and dvwBookings.
    ''' </summary>
    Private Sub mnuPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuPrint.Click
        Try
            If dvwRooms Is Nothing Then Throw New Exception("No data to print.", Variables.TELLERAException)

            GetAutoScrollPosition()
            mnuRefresh.Focus()
            FillBook()
            Application.DoEvents()
            ' The Day and Week reports get the same properties. StartHour is set only for Day, and
            ' only when the view's value is 0. For a view that is neither Day nor Week, this
            ' method assigns no report.
            Select Case CType(mcbView.SelectedValue, BookView)
                Case BookView.Day
                    Dim rptBook As New rptBook
                    rptBook.StartDate = mdtDate.DateSelected
                    rptBook.Rooms = dvwRooms
                    rptBook.Bookings = dvwBookings
                    rptBook.RoomCode = Variables.TELLERAUser.BookRoomDisplay = RoomDisplay.Code
                    rptBook.BuildingCode = Variables.TELLERAUser.BookBuildingDisplay = BuildingDisplay.Code
                    rptBook.TimeZoneID = CType(mcbTimeZone.SelectedValue, Integer)
                    rptBook.MultipleTimeZones = mcbTimeZone.DataSource.Count > 1
                    If Variables.TELLERASettings.MultipleTimeZones Then rptBook.TimeZone = mcbTimeZone.Text
                    rptBook.DisplayTextType = Variables.TELLERAUser.BookDisplayText
                    If CInt(mcbView.SelectedValue) = 0 Then rptBook.StartHour = intDayStartHour
                    CType(ParentForm, TELLERA.Common.BaseObjects.GenericForm).Report = rptBook
                Case BookView.Week
                    Dim rptBookWeekly As New rptBookWeekly
                    rptBookWeekly.StartDate = mdtDate.DateSelected
                    rptBookWeekly.Rooms = dvwRooms
                    rptBookWeekly.Bookings = dvwBookings
                    rptBookWeekly.RoomCode = Variables.TELLERAUser.BookRoomDisplay = RoomDisplay.Code
                    rptBookWeekly.BuildingCode = Variables.TELLERAUser.BookBuildingDisplay = BuildingDisplay.Code
                    rptBookWeekly.TimeZoneID = CType(mcbTimeZone.SelectedValue, Integer)
                    rptBookWeekly.MultipleTimeZones = mcbTimeZone.DataSource.Count > 1
                    If Variables.TELLERASettings.MultipleTimeZones Then rptBookWeekly.TimeZone = mcbTimeZone.Text
                    rptBookWeekly.DisplayTextType = Variables.TELLERAUser.BookDisplayText
                    CType(ParentForm, TELLERA.Common.BaseObjects.GenericForm).Report = rptBookWeekly
            End Select
            ' The parent form's report data source is a one-column table. For Day and Week it
            ' holds one row with BookingDate set to the selected date. For any other view it is
            ' empty.
            Dim dtbDummy As New DataTable("Data")
            Dim dvwDummy As New DataView
            Dim drDummy As DataRow
            dtbDummy.Columns.Add("BookingDate", System.Type.GetType("System.DateTime"))
            Select Case CType(mcbView.SelectedValue, BookView)
                Case BookView.Day, BookView.Week
                    drDummy = dtbDummy.NewRow
                    drDummy("BookingDate") = mdtDate.DateSelected
                    dtbDummy.Rows.Add(drDummy)
            End Select
            dvwDummy.Table = dtbDummy

            CType(ParentForm, TELLERA.Common.BaseObjects.GenericForm).ReportDataSource = dvwDummy
            CType(ParentForm, TELLERA.Common.BaseObjects.GenericForm).RunReport()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Handler for the items of the next-month menu. After the jump, the menus on both month
    ''' buttons are cleared.
    ''' </summary>
    Private Sub NextMonths_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Index 0 jumps to the current month and keeps the selected day. A day past the end
            ' of the current month is clamped, so day 31 in a 30-day month lands on the 30th.
            ' Index n moves n - 1 months ahead: index 3 is two months. AddMonths clamps to
            ' the month's last day.
            If CType(sender, MenuItem).Index = 0 Then
                mdtDate.DateSelected = DateSerial(GetTodayOffSet.Year, GetTodayOffSet.Month, Math.Min(mdtDate.DateSelected.Day, DateTime.DaysInMonth(GetTodayOffSet.Year, GetTodayOffSet.Month)))
            Else
                mdtDate.DateSelected = mdtDate.DateSelected.AddMonths(CType(sender, MenuItem).Index - 1)
            End If
            GetAutoScrollPosition()
            FillBook()
            pnlBookingTemp.Focus()
            mnuNextMonth.ContextMenu = Nothing
            mnuPreviousMonth.ContextMenu = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Mirror of NextMonths_Click. Index 0 behaves the same way. Index n moves n - 1 months back,
    ''' so index 2 calls AddMonths(-1), and AddMonths clamps the day to the month's last day.
    ''' </summary>
    Private Sub PreviousMonths_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If CType(sender, MenuItem).Index = 0 Then
                mdtDate.DateSelected = DateSerial(GetTodayOffSet.Year, GetTodayOffSet.Month, Math.Min(mdtDate.DateSelected.Day, DateTime.DaysInMonth(GetTodayOffSet.Year, GetTodayOffSet.Month)))
            Else
                mdtDate.DateSelected = mdtDate.DateSelected.AddMonths((CType(sender, MenuItem).Index - 1) * -1)
            End If
            GetAutoScrollPosition()
            FillBook()
            pnlBookingTemp.Focus()
            mnuNextMonth.ContextMenu = Nothing
            mnuPreviousMonth.ContextMenu = Nothing
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuChangeStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuChangeStatus.Click
        ChangeStatus()
    End Sub

    Private Sub mnuCopyBooking_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCopyBooking.Click
        CopyBooking()
    End Sub

    ''' <summary>
    ''' The three settings that affect room layout are copied before the dialog opens, so a change
    ''' can be detected once OK is pressed. The dialog is disposed whether or not OK was chosen.
    ''' </summary>
    Private Sub mnuOptions_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOptions.Click
        Try
            Dim intMaxRooms As Integer = Variables.TELLERAUser.BookMaxRooms
            Dim rdpBookRoomDisplay As RoomDisplay = Variables.TELLERAUser.BookRoomDisplay
            Dim bdpBookBuildingDisplay As BuildingDisplay = Variables.TELLERAUser.BookBuildingDisplay
            Dim frmBookOptions As New frmBookOptions
            If frmBookOptions.ShowDialog(ParentForm.MdiParent) = DialogResult.OK Then
                Dim intOldBuildingID As Integer = mcbBuilding.SelectedValue
                mcbBuilding.Buildings = TELLERA.Common.List.Buildings(Variables.TELLERAUser.BookViewAllBuildings, False, Variables.TELLERAUser.ID)
                ' A change to max rooms, room display or building display sets blnRefreshRoomData.
                ' This method never sets it back to False.
                If Variables.TELLERAUser.BookMaxRooms <> intMaxRooms OrElse Variables.TELLERAUser.BookRoomDisplay <> rdpBookRoomDisplay OrElse Variables.TELLERAUser.BookBuildingDisplay <> bdpBookBuildingDisplay Then blnRefreshRoomData = True
                ' In default building view, with no room refresh pending, the building list is
                ' rebound.
                If mcbBuilding.BuildingViewType = BuildingViewType.DefaultBuilding AndAlso Not blnRefreshRoomData Then
                    mcbBuilding.DataSource = TELLERA.Common.List.Buildings(Variables.TELLERAUser.BookViewAllBuildings, False, Variables.TELLERAUser.ID)
                    ' If the class-level intBuildingID is -1 and not all buildings are visible,
                    ' the selection is cleared. The book is then emptied by zeroing both body
                    ' panels, and the building list is opened for a new choice.
                    If intBuildingID = -1 AndAlso Variables.TELLERAUser.BookViewAllBuildings = False Then
                        mcbBuilding.SelectedIndex = -1
                        SetupBook()
                        pnlBookingsBody.Height = 0
                        pnlRoomsBody.Height = 0
                        mcbBuilding.DroppedDown = True
                        SendMessage(Me.Handle, WM_SETREDRAW, 1, 0)
                        Me.Invalidate(True)
                    Else
                        ' Otherwise the building chosen before the dialog is selected again, and
                        ' the time zone and book are rebuilt at the same scroll offset.
                        mcbBuilding.SelectedValue = intOldBuildingID
                        GetAutoScrollPosition()
                        pnlBookingTemp.Focus()
                        SetTimeZone()
                        blnRedrawRooms = True
                        FillBook()
                        SetAutoScrollPosition()
                    End If
                Else
                    ' In other views, or when room data must be refreshed, the rooms are redrawn
                    ' and the book is refilled. The scroll offset is kept.
                    GetAutoScrollPosition()
                    pnlBookingTemp.Focus()
                    blnRedrawRooms = True
                    FillBook()
                    SetAutoScrollPosition()
                End If
            End If
            frmBookOptions.Dispose()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub tmrRefreshBook_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrRefreshBook.Tick
        RefreshBook()
    End Sub

    Private Sub mnuFilterRooms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFilterRooms.Click
        FilterRooms()
    End Sub

    Private Sub mnuResetRooms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuResetRooms.Click
        ResetRoomFilter()
    End Sub

    ''' <summary>
    ''' Escape closes the hosting form, but only when that form is the active MDI child.
    ''' </summary>
    Private Sub pnlBookingTemp_PreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles pnlBookingTemp.PreviewKeyDown
        Try
            'Close this Form
            If e.KeyCode = Keys.Escape AndAlso Me.ParentForm.MdiParent.ActiveMdiChild Is Me.FindForm Then FindForm.Close()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub mnuEndNow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuEndNow.Click
        EndNow()
    End Sub

    Private Sub mnuCheckIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCheckIn.Click
        CheckIn()
    End Sub

    ''' <summary>
    ''' Starts a new booking at the mouse point, as long as the user may add bookings. When the
    ''' sender is a child of pnlBookingTemp rather than the panel itself, its Left and Top are added
    ''' so the point is in pnlBookingTemp coordinates.
    ''' </summary>
    Private Sub AddNewBooking(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        Try
            objToolTip.HideToolTip()
            If Not Variables.TELLERAUser.SecurityAccess(SecurityProcess.AddBookings) Then Exit Sub
            Dim lblTemp As Label
            Dim lblRoom As TELLERA.Common.Controls.BookRoomLabel = Nothing
            Dim lblDate As TELLERA.Common.Controls.BookIntervalTick = Nothing
            Dim intMouseXadj As Integer = e.X
            Dim intMouseYadj As Integer = e.Y
            If sender IsNot pnlBookingTemp Then
                intMouseYadj = intMouseYadj + CType(sender, Object).Top
                intMouseXadj = intMouseXadj + CType(sender, Object).Left
            End If
            Dim intTickIterator As Integer
            ' Scans upward one pixel at a time from the mouse Y in the rooms column at x = 0 until
            ' a BookRoomLabel is found. If any point on the way is not a Label, the method exits
            ' and nothing is created.
            Do
                If pnlRoomsTemp.GetChildAtPoint(New Point(0, intMouseYadj + intTickIterator)) IsNot Nothing AndAlso TypeOf (pnlRoomsTemp.GetChildAtPoint(New Point(0, intMouseYadj + intTickIterator))) Is Label Then
                    lblTemp = CType(pnlRoomsTemp.GetChildAtPoint(New Point(0, intMouseYadj + intTickIterator)), Label)
                    If TypeOf lblTemp Is TELLERA.Common.Controls.BookRoomLabel Then
                        lblRoom = CType(lblTemp, TELLERA.Common.Controls.BookRoomLabel)
                    End If
                    intTickIterator -= 1
                Else
                    Exit Sub
                End If
            Loop Until lblRoom IsNot Nothing
            ' Header rows and rooms without access create nothing and reset the cursor.
            If Not lblRoom.HeaderLabel AndAlso lblRoom.RoomAccess Then
                ' Searches the header for an interval tick near the mouse X. At each offset it
                ' tries three rows in turn: intTickTop, then intTickTopQuarterHour, then
                ' intTickTopMinute. The offset starts at the value the room scan left behind and
                ' decreases until it equals -(BookIntervalWidth / 2) - 1. It then jumps to 1 and
                ' increases. With a width of 20, the search turns at -11.
                Do
                    lblTemp = CType(pnlBookingsHeader.GetChildAtPoint(New Point(intMouseXadj + intTickIterator, intTickTop)), Label)
                    If TypeOf lblTemp Is TELLERA.Common.Controls.BookIntervalTick Then
                        lblDate = CType(lblTemp, TELLERA.Common.Controls.BookIntervalTick)
                    End If
                    If lblDate Is Nothing Then
                        lblTemp = CType(pnlBookingsHeader.GetChildAtPoint(New Point(intMouseXadj + intTickIterator, intTickTopQuarterHour)), Label)
                        If TypeOf lblTemp Is TELLERA.Common.Controls.BookIntervalTick Then
                            lblDate = CType(lblTemp, TELLERA.Common.Controls.BookIntervalTick)
                        End If
                    End If
                    If lblDate Is Nothing Then
                        lblTemp = CType(pnlBookingsHeader.GetChildAtPoint(New Point(intMouseXadj + intTickIterator, intTickTopMinute)), Label)
                        If TypeOf lblTemp Is TELLERA.Common.Controls.BookIntervalTick Then
                            lblDate = CType(lblTemp, TELLERA.Common.Controls.BookIntervalTick)
                        End If
                    End If
                    If intTickIterator = (-1 * (TELLERA.Common.Controls.Globals.BookIntervalWidth / 2)) - 1 Then
                        intTickIterator = 1
                    ElseIf intTickIterator <= 0 Then
                        intTickIterator = intTickIterator - 1
                    Else
                        intTickIterator = intTickIterator + 1
                    End If
                Loop Until lblDate IsNot Nothing
                ' Bookings are created only on dates that are not locked. The new label starts 2
                ' pixels wide, with start and end both at the tick's time.
                If Not DateIsLocked(lblDate.DateTime) Then
                    lblBooking = New TELLERA.Common.Controls.BookEventLabel
                    lblBooking.Name = "lblBookingNew"
                    alblBookingLabels.Add(lblBooking)
                    ' Vertical placement: the top is one sixth of the room label's height below
                    ' its top, and the height is four sixths of lblRooms' height. For a height of
                    ' 30 that gives an offset of 5 and a height of 20.
                    lblBooking.Top = CInt(lblRoom.Top + lblRoom.Height / 6)
                    lblBooking.Width = 2
                    lblBooking.NewBooking = True
                    lblBooking.Height = CInt(lblRooms.Height / 6 * 4)
                    lblBooking.TimeZoneID = CType(mcbTimeZone.SelectedValue, Integer)
                    lblBooking.StartDateTime = lblDate.DateTime
                    lblBooking.EndDateTime = lblDate.DateTime
                    lblBooking.StatusTypeID = StatusType.Informational
                    lblBooking.SetTimeInterval(lblDate)
                    lblBooking.SetRoom(lblRoom)
                    lblBooking.RoomAccess = True
                    lblBooking.StatusAccess = True
                    lblBooking.BookStartTime = dteBookStartTime
                    lblBooking.BorderStyle = BorderStyle.FixedSingle
                    lblBooking.BackColor = SystemColors.Highlight
                    pnlBookingTemp.Controls.Add(lblBooking)
                    lblBooking.Visible = True
                    lblBooking.BringToFront()
                    ' The SizeWE cursor marks the label as ready to be dragged wider, to set its
                    ' end time.
                    lblBooking.Cursor = Cursors.SizeWE
                    pnlBookingTemp.Cursor = Cursors.SizeWE
                    SetLabelOffset()
                    SetSelectedBookingShadow()
                End If
            Else
                pnlBookingTemp.Cursor = Cursors.Default
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    Private Sub AddAppointment()
        AddAppointment(False)
    End Sub

    ''' <summary>
    ''' Builds a TELLERA.Outlook appointment from the current lblBooking. For a setup/teardown
    ''' label, the start and end come from the booking label it belongs to, not from its own times.
    ''' When blnMeeting is True, the appointment is flagged as a meeting.
    ''' </summary>
    Private Sub AddAppointment(ByVal blnMeeting As Boolean)
        Try
            Dim appAdd As New TELLERA.Outlook.Appointment
            appAdd.Subject = lblBooking.EventName
            appAdd.Location = lblBooking.Room
            If TypeOf lblBooking Is TELLERA.Common.Controls.BookSetupTeardownLabel Then
                appAdd.StartDateTime = CType(CType(lblBooking, TELLERA.Common.Controls.BookSetupTeardownLabel).BookingLabel, TELLERA.Common.Controls.BookLabel).StartDateTime
                appAdd.EndDateTime = CType(CType(lblBooking, TELLERA.Common.Controls.BookSetupTeardownLabel).BookingLabel, TELLERA.Common.Controls.BookLabel).EndDateTime
            Else
                appAdd.StartDateTime = lblBooking.StartDateTime
                appAdd.EndDateTime = lblBooking.EndDateTime
            End If
            If blnMeeting Then appAdd.Meeting = True
            appAdd.CreateAppointment()
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Keeps the rooms column and header scrolled in step with the bookings body: the rooms column
    ''' follows its vertical offset and the header follows its horizontal offset. AutoScrollPosition
    ''' reads back as negative values, so Math.Abs turns them into the positive values the setter
    ''' takes. blnEventLocked blocks re-entry from the Paint handlers that call back into this
    ''' method.
    ''' </summary>
    Private Sub AdjustAutoScroll()
        Try
            If Not blnEventLocked Then
                blnEventLocked = True
                ' The header is 16 pixels wider than intBookingsHeaderWidth whenever the body is
                ' scrolled horizontally.
                If pnlBookingsBodyBase.AutoScrollPosition.X = 0 Then
                    pnlBookingsHeader.Width = intBookingsHeaderWidth
                Else
                    pnlBookingsHeader.Width = intBookingsHeaderWidth + 16
                End If
                pnlRoomsBodyBase.AutoScrollPosition = New Point(0, Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.Y))
                pnlBookingsHeaderBase.AutoScrollPosition = New Point(Math.Abs(pnlBookingsBodyBase.AutoScrollPosition.X), 0)
                pnlBookingsBodyBase.Refresh()
                pnlRoomsBodyBase.Refresh()
                pnlBookingsHeaderBase.Refresh()
                ' The panels whose Paint comes back here paint now, while the flag is set (on Windows
                ' Refresh has already painted them; Mono paints them only when asked).
                pnlBookingsBody.Update()
                pnlRoomsBody.Update()
                pnlBookingsHeader.Update()
                pnlBookingTemp.Update()
                blnEventLocked = False
            End If
        Catch ex As Exception
            ErrorHandler(ex)
        End Try
    End Sub

#End Region

End Class
